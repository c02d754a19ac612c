''' <summary>
''' Tests for finding, editing and deleting records. The sample includes a record whose number,
''' collector and place contain apostrophes. Search fields are typed and Button3 fills
''' DataGridView1, with the count shown in Label22 and Label20. Selecting a row copies that record
''' into edit boxes, where Button16 saves changes. Button17 deletes the shown record and Button18
''' deletes every record, each only after a Yes.
''' </summary>
Public Class SearchTests

    Private Shared Function Sample() As Session
        Dim s As New Session()
        s.AddRecord("A-1", "张三", "2023-04-01", "云南昆明", "Rosaceae")
        s.AddRecord("A-2", "李张", "2024-05-02", "四川成都", "Pinaceae")
        s.AddRecord("B-1", "王五", "2024-06-03", "云南大理", "Rosaceae")
        s.AddRecord("C'1", "O'Neil", "2024-07-04", "Tai'an", "Rosaceae")
        Return s
    End Function

    <Fact>
    Public Sub SearchFillsBothListsAndSelectingShowsTheRecord()
        Using s As Session = Sample()
            ' "张" is found inside both 张三 and 李张, so the collector is matched anywhere in the
            ' name.
            s.Type("TextBox4", "张")
            s.Click("Button3")
            Assert.Equal({"A-1", "A-2"}, s.Column("DataGridView1"))
            Assert.Equal("2", s.Text("Label22"))
            Assert.Equal("2", s.Text("Label20"))
            s.SelectRow("DataGridView1", 1)
            ' TextBox26 shows the copy count, which is 1 by default.
            Assert.Equal({"A-2", "李张", "四川成都", "Pinaceae", "1"},
                         {s.Text("TextBox10"), s.Text("TextBox9"), s.Text("TextBox8"), s.Text("TextBox20"), s.Text("TextBox26")})
            s.Type("TextBox4", "赵")
            s.Click("Button3")
            ' A search with no match shows this message and leaves the grid empty.
            Assert.Equal({"没有检索到数据"}, s.Messages)
            Assert.Empty(s.Column("DataGridView1"))
        End Using
    End Sub

    ''' <summary>
    ''' Number and family must match whole values, date and place must match from the start, and the
    ''' collector is matched anywhere. So "昆明" misses 云南昆明, "2024" finds three records, and the
    ''' apostrophe in "O'N" still finds C'1.
    ''' </summary>
    <Theory>
    <InlineData("TextBox2", "A-", "")>
    <InlineData("TextBox5", "2024", "A-2,B-1,C'1")>
    <InlineData("TextBox6", "昆明", "")>
    <InlineData("TextBox11", "Rosa", "")>
    <InlineData("TextBox4", "O'N", "C'1")>
    Public Sub SearchMatchesCollectorInPartNumberAndFamilyExactlyDateAndPlaceAsPrefix(ByVal box As String, ByVal value As String, ByVal found As String)
        Using s As Session = Sample()
            s.Type(box, value)
            s.Click("Button3")
            Assert.Equal(found, String.Join(",", s.Column("DataGridView1")))
        End Using
    End Sub

    <Fact>
    Public Sub SearchJoinsItsFields()
        Using s As Session = Sample()
            s.Type("TextBox2", "B-1")
            s.Type("TextBox5", "2024")
            s.Type("TextBox6", "云南")
            s.Type("TextBox11", "Rosaceae")
            ' The fields are combined so that all must match, and only B-1 meets every one.
            s.Click("Button3")
            Assert.Equal({"B-1"}, s.Column("DataGridView1"))
        End Using
    End Sub

    <Fact>
    Public Sub SavingChangesAndDeletingTouchTheShownRecordOrAfterAskingAll()
        Using s As Session = Sample()
            s.Click("Button3")
            s.SelectRow("DataGridView1", 0)
            s.Type("TextBox8", "云南丽江")
            s.Type("TextBox26", "4")
            s.Click("Button16")
            Assert.Equal({"变更已保存"}, s.Messages)
            Assert.Equal({"云南丽江", "4"}, s.Query("select 产地,标本份数 from collhis where 采集号='A-1'").Rows(0).ItemArray.Select(AddressOf Convert.ToString))
            ' Saving changes only the shown record, so B-1 keeps its place.
            Assert.Equal("云南大理", s.Query("select 产地 from collhis where 采集号='B-1'").Rows(0)(0))

            s.SelectRow("DataGridView1", 1)
            s.Click("Button17", DialogResult.No)
            ' Answering No leaves all four records.
            Assert.Equal(4, s.Column("DataGridView1").Length)
            ' Row 1 is A-2, the record deleted here.
            s.Click("Button17", DialogResult.Yes)
            Assert.Equal({"A-1", "B-1", "C'1"}, s.Column("DataGridView1"))

            s.Click("Button18", DialogResult.Yes)
            Assert.Empty(s.Column("DataGridView1"))
            ' The delete empties the collhis table itself, not just the grid.
            Assert.Equal(0, s.Query("select count(*) from collhis").Rows(0)(0))
        End Using
    End Sub
End Class
