Imports System.ComponentModel

Public Class IdentificationTests

    ''' <summary>
    ''' Builds a session holding two iden rows, Rosa chinensis with 2 copies and Abies fabri with 1,
    ''' and shows the grid's tab. The caller owns the returned session and disposes it through
    ''' Using.
    ''' </summary>
    Private Shared Function Sample() As Session
        Dim s As New Session()
        s.Query("insert into iden(学名,鉴定人,鉴定日期,份数) values('Rosa chinensis','李四','2024-05-01',2)")
        s.Query("insert into iden(学名,鉴定人,鉴定日期,份数) values('Abies fabri','赵六','2024-06-01',1)")
        s.ShowTab(s.Find(Of Control)("DataGridView4"))
        Return s
    End Function

    <Fact>
    Public Sub OpeningTheTabListsTheRecordsAndClickingOneFillsTheBoxes()
        Using s As Session = Sample()
            ' The grid lists Abies fabri first, and Label35 shows the row count, 2.
            Assert.Equal({"Abies fabri", "Rosa chinensis"}, s.Column("DataGridView4"))
            Assert.Equal("2", s.Text("Label35"))
            s.SelectRow("DataGridView4", 1)
            Assert.Equal({"Rosa chinensis", "李四", "2024-05-01"}, {s.Text("TextBox27"), s.Text("TextBox28"), s.Text("TextBox3")})
            ' Row 1 is Rosa chinensis, so Num2 takes its 份数, 2.
            Assert.Equal(2D, s.Find(Of NumericUpDown)("Num2").Value)
        End Using
    End Sub

    <Fact>
    Public Sub DatePickerFillsTheDateAndSpeciesSuggestionsFillTheName()
        Using s As Session = Sample()
            s.Query("insert into species(sp,family) values('Rosa chinensis','Rosaceae')")
            Dim picker As DateTimePicker = s.Find(Of DateTimePicker)("DateTimePicker1")
            picker.Value = New Date(2024, 7, 8)
            ' Setting the picker writes the date's default string form into TextBox3.
            Assert.Equal(CStr(New Date(2024, 7, 8)), s.Text("TextBox3"))
            ' Enter or Down before any name is listed leaves the focus in the box.
            Dim box As TextBox = s.Find(Of TextBox)("TextBox27")
            box.Focus()
            Session.Raise(box, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Session.Raise(box, "OnKeyDown", New KeyEventArgs(Keys.Down))
            ' Neither Enter nor Down moves the focus while the list is empty.
            Assert.Equal("TextBox27", s.Form.ActiveControl.Name)
            s.Type("TextBox27", "Rosa")
            Dim list As ListBox = s.Find(Of ListBox)("ListBox1")
            Assert.Equal({"Rosa chinensis"}, list.Items.Cast(Of String)())
            list.Focus()
            list.SelectedIndex = 0
            Session.Raise(list, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
            Assert.Equal("Rosa chinensis", s.Text("TextBox27"))
            Assert.False(list.Visible)
            ' A pick by click or Enter goes on to 鉴定人.
            Assert.Equal("TextBox28", s.Form.ActiveControl.Name)
            s.Type("TextBox27", "Rosa")
            list.Focus()
            list.SelectedIndex = 0
            Session.Raise(list, "OnKeyPress", New KeyPressEventArgs(ChrW(13)))
            Assert.Equal({"Rosa chinensis", "TextBox28"}, {s.Text("TextBox27"), s.Form.ActiveControl.Name})
        End Using
    End Sub

    <Fact>
    Public Sub AddModifyAndDeleteTouchOnlyTheClickedRecordAndDeleteAllAsks()
        Using s As Session = Sample()
            s.Type("TextBox27", "Pinus armandii")
            s.Type("TextBox28", "王五")
            s.Type("TextBox3", "2024-08-01")
            s.Find(Of NumericUpDown)("Num2").Value = 3
            ' Button8 adds a third record, which sorts between the existing two and raises Label35
            ' to 3.
            s.Click("Button8")
            Assert.Equal({"Abies fabri", "Pinus armandii", "Rosa chinensis"}, s.Column("DataGridView4"))
            Assert.Equal("3", s.Text("Label35"))

            s.SelectRow("DataGridView4", 2)
            s.Type("TextBox28", "钱七")
            s.Click("Button7")
            ' Row 2 is Rosa chinensis in sorted order, and column 1 shows that only its 鉴定人
            ' changed.
            Assert.Equal({"赵六", "王五", "钱七"}, s.Column("DataGridView4", 1))

            s.SelectRow("DataGridView4", 0)
            s.Click("Button11")
            ' Deleting row 0 removes only Abies fabri.
            Assert.Equal({"Pinus armandii", "Rosa chinensis"}, s.Column("DataGridView4"))

            s.Click("Button13", DialogResult.No)
            ' Answering No to Button13 leaves both records.
            Assert.Equal(2, s.Column("DataGridView4").Length)
            s.Click("Button13", DialogResult.Yes)
            Assert.Empty(s.Column("DataGridView4"))
            ' Answering Yes empties both the grid and the table.
            Assert.Equal(0, s.Query("select count(*) from iden").Rows(0)(0))
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingFillsThePrintListAndReselectingEmptiesIt()
        Using s As Session = Sample()
            ' 重选 first binds the list before it has columns.
            s.Click("Button22")
            s.SelectRow("DataGridView4", 1)
            s.Click("Button6")
            Assert.Equal({"Rosa chinensis"}, s.Column("DataGridView5"))
            ' Choosing row 1 puts Rosa chinensis alone in the print list, and Label37 counts 1.
            Assert.Equal("1", s.Text("Label37"))
            s.Click("Button25")
            ' Button25 puts every record in the print list.
            Assert.Equal({"Abies fabri", "Rosa chinensis"}, s.Column("DataGridView5"))
            s.Click("Button22")
            Assert.Empty(s.Column("DataGridView5"))
            Assert.Equal("0", s.Text("Label37"))
        End Using
    End Sub

    <Fact>
    Public Sub PrintAndPreviewGiveALabelPerCopy()
        Using s As Session = Sample()
            s.Click("Button21")
            ' Printing with an empty print list shows one message and nothing more.
            Assert.Equal({"您还未选择要打印的标签"}, s.Messages)
            s.Click("Button25")
            ' The report's file name comes first, then one tab-joined line per copy, so Rosa
            ' chinensis, with 份数 2, appears twice and Abies fabri once.
            Dim expected As String() = {"rptIdenLabel2.rpt", "Abies fabri" & vbTab & "赵六" & vbTab & "2024-06-01",
                                        "Rosa chinensis" & vbTab & "李四" & vbTab & "2024-05-01", "Rosa chinensis" & vbTab & "李四" & vbTab & "2024-05-01"}
            Assert.Equal(expected, s.Printed("Button21", DialogResult.Yes))
            s.Click("Button20")
            ' The preview yields the same lines as printing.
            Assert.Equal(expected, s.Preview())
        End Using
    End Sub

    <Fact>
    Public Sub CachedReportCreatesAnIdentificationReportInItsSite()
        Using container As New Container()
            Dim cached As New CachedrptIdenLabel2()
            ' Adding the cached report to a Container gives it a Site.
            container.Add(cached)
            Dim report As CrystalDecisions.CrystalReports.Engine.ReportDocument = cached.CreateReport()
            Assert.IsType(Of rptIdenLabel2)(report)
            ' The report that CreateReport returns shares that same Site object.
            Assert.Same(cached.Site, report.Site)
        End Using
    End Sub
End Class
