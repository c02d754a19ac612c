''' <summary>
''' Drives the form's import, export, backup and restore buttons through a Session, then checks the
''' messages shown and the rows that SQL queries return. Imports read workbooks that the session
''' builds, and headers pick the columns. The tests cover a header order that differs from the
''' table, empty cells, values already stored and a round trip through export. Each test works in
''' its own Session, which is disposed at the end of its Using block.
''' </summary>
Public Class DataTests

    ''' <summary>
    ''' Joins each row's values with "|" in column order, so a whole result set compares as one
    ''' string array; for example, a row holding K-1 and 3 gives "K-1|3".
    ''' </summary>
    Private Shared Function Rows(ByVal table As DataTable) As String()
        Return table.Rows.Cast(Of DataRow)().Select(Function(r) String.Join("|", r.ItemArray)).ToArray()
    End Function

    <Fact>
    Public Sub CollectionImportStoresEachRowByItsHeadersInAnyOrder()
        Using s As New Session()
            ' The header row has an empty cell and lists its columns in another order than
            ' collhis. The second data row holds the number 1002 where the first holds text and
            ' leaves 标本份数 empty, which the later assertion shows stored as 1.
            Dim book As String = s.Workbook("coll.xlsx",
                {"产地", "采集号", "颜色", Nothing, "采集", "采集人", "标本份数"},
                {"云南昆明", "K-1", "红", "x", "y", "张三", 3},
                {"Tai'an", 1002, "蓝", "x", "y", "O'Neil", Nothing})
            ' Importing before Button23 has been given a file shows exactly one message and
            ' nothing more.
            s.Click("Button12")
            Assert.Equal({"请选择选择导入文件"}, s.Messages)
            ' Button23 takes the workbook's path, and the next Button12 click imports from it.
            s.Click("Button23", book)
            s.Click("Button12")
            Assert.Equal("成功导入", s.Messages.Last())
            ' Each value lands in the column its header names rather than its position, and
            ' apostrophes in values come through intact.
            Assert.Equal({"1002|O'Neil|Tai'an|1", "K-1|张三|云南昆明|3"},
                         Rows(s.Query("select 采集号,采集人,产地,标本份数 from collhis order by 采集号")))
            ' Numbers already stored are not taken again, and the import says so.
            s.Click("Button12")
            ' The same workbook is imported a second time, and the count of 2 shows that neither
            ' number was stored again.
            Assert.StartsWith("检查EXCEL文件字段名是否正确!", s.Messages.Last())
            Assert.Equal(2, s.Query("select count(*) from collhis").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub IdentificationImportRefusesAWrongHeaderAndStoresOneCopyEach()
        Using s As New Session()
            ' 鉴定者 is not a header the import accepts, while 鉴定人 in the third workbook is.
            s.Click("Button26", s.Workbook("wrong.xls", {"学名", "鉴定者", "鉴定日期"}, {"Abies fabri", "赵六", "2024-06-01"}))
            s.Click("Button27")
            ' A one-message list means a refused header stops the import before any success
            ' message.
            Assert.Equal({"字段名[鉴定者]不正确无法导入"}, s.Messages)
            ' A header that an earlier cell has taken is refused too.
            s.Click("Button26", s.Workbook("twice.xls", {"学名", "学名", "鉴定日期"}, {"Abies fabri", "赵六", "2024-06-01"}))
            s.Click("Button27")
            Assert.Equal("字段名[学名]不正确无法导入", s.Messages.Last())
            ' Neither refused workbook stored a row.
            Assert.Equal(0, s.Query("select count(*) from iden").Rows(0)(0))
            s.Click("Button26", s.Workbook("iden.xls", {"鉴定人", "学名", "鉴定日期"}, {"赵六", "Abies fabri", "2024-06-01"}))
            s.Click("Button27")
            Assert.Equal("成功导入", s.Messages.Last())
            ' The date is kept as the text given, and 份数 is 1 although the sheet has no such
            ' column.
            Assert.Equal({"Abies fabri|赵六|2024-06-01|1"}, Rows(s.Query("select 学名,鉴定人,鉴定日期,份数 from iden")))
        End Using
    End Sub

    <Fact>
    Public Sub SpeciesImportStoresEachNameWithItsFamily()
        Using s As New Session()
            s.Click("Button28", s.Workbook("species.xlsx", {"科名", "学名"}, {"Rosaceae", "Rosa chinensis"}, {"Pinaceae", "Abies fabri"}, {"Rosaceae", "Rosa rugosa"}))
            s.Click("Button30")
            Assert.Equal({"成功导入"}, s.Messages)
            ' Three names fall under two families, and each species keeps its own family.
            Assert.Equal({"Abies fabri|Pinaceae", "Rosa chinensis|Rosaceae", "Rosa rugosa|Rosaceae"}, Rows(s.Query("select sp,family from species order by sp")))
            ' Rosaceae appears twice in the sheet but is stored once in the family table.
            Assert.Equal({"Pinaceae", "Rosaceae"}, Rows(s.Query("select family from family order by family")))
        End Using
    End Sub

    <Fact>
    Public Sub ExportWritesEveryRecordSoThatItImportsAgain()
        Using s As New Session()
            s.AddRecord("A-1", "O'Neil", "2024-05-02", "Tai'an", "Rosaceae", copies:=2)
            s.AddRecord("B-1", "张三", "2023-04-01", "云南昆明", "Pinaceae")
            ' All thirteen columns are compared, including empty ones, so any field that export or
            ' import drops or changes fails the test.
            Dim all As String = "select 采集人,采集号,采集日期,产地,生境,海拔,经纬度,科名,学名,俗名,习性,标本份数,备注 from collhis order by 采集号"
            Dim before As String() = Rows(s.Query(all))
            Dim book As String = Path.Combine(s.Folder, "export.xls")
            s.Click("Button19", book)
            Assert.Equal({"数据已导出!"}, s.Messages)
            ' Emptying collhis first means every row found after the import came from the exported
            ' file.
            s.Query("delete from collhis")
            s.Click("Button23", book)
            s.Click("Button12")
            Assert.Equal(before, Rows(s.Query(all)))
        End Using
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabaseAndRestoreBringsItBack()
        Using s As New Session()
            s.AddRecord("A-1", "张三", "2023-04-01", "云南昆明", "Rosaceae")
            Dim backup As String = Path.Combine(s.Folder, "backup.mdb")
            ' Backing up to a given path with OK writes the file that the later restore reads.
            s.Click("Button31", backup, DialogResult.OK)
            Assert.Equal("数据已备份!", s.Messages.Last())
            s.Query("delete from collhis")
            ' Cancel in either dialog leaves the backup and the database as they are.
            Dim saved As Byte() = File.ReadAllBytes(backup)
            s.Click("Button31", DialogResult.Cancel)
            s.Click("Button29", DialogResult.Cancel)
            Assert.Equal(saved, File.ReadAllBytes(backup))
            Assert.Equal(0, s.Query("select count(*) from collhis").Rows(0)(0))
            ' The count of 2 covers the backup click and both cancelled clicks together.
            Assert.Equal(2, s.Messages.Count)
            s.Click("Button29", backup)
            Assert.Equal("数据已恢复!", s.Messages.Last())
            ' The restore brings back the single record that was there at backup time, replacing
            ' the emptied table.
            Assert.Equal({"A-1"}, Rows(s.Query("select 采集号 from collhis")))
        End Using
    End Sub
End Class
