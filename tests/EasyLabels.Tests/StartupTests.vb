''' <summary>
''' Tests what the form does on start and the database call the other tests rely on. A first session
''' in a fresh folder shows the help text, copies the database and stores the typed headings. A
''' second session reusing that folder must show those headings again and still hold the row added
''' to the database.
''' </summary>
Public Class StartupTests

    <Fact>
    Public Sub StartShowsHelpCopiesTheDatabaseOnceAndKeepsTheHeadings()
        Dim folder As String
        Using first As New Session()
            folder = first.Folder
            Assert.Contains("使用说明", first.Text("RichTextBox2"))
            ' On Windows, Path.Combine returns a rooted second path unchanged; elsewhere that name
            ' is a file inside the folder.
            Assert.True(File.Exists(Path.Combine(folder, "c:\EasyLabels\label.mdb")))
            first.Query("insert into collector(coll) values('张三')")
            first.Type("TextBox33", "山地植物所")
            first.Type("TextBox32", "标本馆")
            Assert.Equal("山地植物所", first.Text("Label38"))
            Assert.Equal("标本馆", first.Text("Label39"))
        End Using
        ' Passing the folder skips the fresh copy, so a count of 1 shows the start did not copy
        ' over the database that had been changed.
        Using second As New Session(folder)
            Assert.Equal("山地植物所", second.Text("TextBox33"))
            Assert.Equal("标本馆", second.Text("TextBox32"))
            Assert.Equal(1, second.Query("select count(*) from collector where coll='张三'").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub DbQueryRunsGivenSqlOnTheShippedDatabase()
        Using session As New Session()
            ' A statement that is not a query returns Nothing.
            Assert.Null(session.Query("insert into iden(学名,鉴定人,鉴定日期) values('Pinus armandii','李四','2024-05-01')"))
            Dim row As DataRow = session.Query("select 学名,鉴定人,份数 from iden").Rows(0)
            ' 份数 was not given and comes back as 1; a Long value is turned into an Integer before
            ' comparing.
            Assert.Equal({"Pinus armandii", "李四", 1}, row.ItemArray.Select(Function(v) CObj(If(TypeOf v Is Long, CInt(v), v))))
            ' A failing statement is not passed over in silence.
            Assert.ThrowsAny(Of Exception)(Function() session.Query("select * from no_such_table"))
            Assert.Null(session.Query("delete * from iden"))
            Assert.Equal(0, session.Query("select count(*) from iden").Rows(0)(0))
        End Using
    End Sub
End Class
