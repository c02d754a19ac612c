''' <summary>
''' Tests for choosing and printing labels. Each test starts from a sample of three records with 2,
''' 1 and 3 copies and two typed heading texts, then drives the form through Session by typing,
''' ticking boxes, selecting rows and clicking buttons. Button15 lists matching records in
''' DataGridView2. Button10 adds all of them to the chosen list DataGridView3, and Button9 adds the
''' selected one. Button1 previews the chosen labels and Button14 prints them. A report's text is
''' the report file name, the two headings, then one tab-separated line per label.
''' </summary>
Public Class PrintingTests

    ' B-1 is stored before A-1, so only a sort puts A-1 first.
    Private Shared Function Sample() As Session
        Dim s As New Session()
        s.AddRecord("B-1", "王五", "2024-06-03", "云南大理", "Rosaceae", copies:=2)
        s.AddRecord("A-1", "张三", "2023-04-01", "云南昆明", "Rosaceae", copies:=1)
        s.AddRecord("A-2", "李四", "2024-05-02", "四川成都", "Pinaceae", copies:=3)
        ' These two texts come back as the second and third lines of every preview and printout.
        s.Type("TextBox33", "山地植物所")
        s.Type("TextBox32", "标本馆")
        Return s
    End Function

    ' The collection numbers of a report's labels, the third value of each label line.
    Private Shared Function Numbers(ByVal lines As String()) As String()
        ' Skip(3) passes over the report name and the two headings, and sorting makes the check
        ' independent of label order: the first sample gives A-1, A-2, A-2, A-2, B-1, B-1.
        Return lines.Skip(3).Select(Function(line) line.Split(vbTab)(2)).OrderBy(Function(n) n).ToArray()
    End Function

    <Fact>
    Public Sub SearchListsNumberAndCollectorSortedByNumberWhenAsked()
        Using s As Session = Sample()
            ' Only A-1 and B-1 are Rosaceae; ticking CheckBox1 sorts them, while stored order
            ' would give B-1 first.
            s.Type("TextBox14", "Rosaceae")
            s.Find(Of CheckBox)("CheckBox1").Checked = True
            s.Click("Button15")
            Assert.Equal({"A-1", "B-1"}, s.Column("DataGridView2"))
            Assert.Equal({"张三", "王五"}, s.Column("DataGridView2", 1))
            Assert.Equal("2", s.Text("Label20"))
        End Using
    End Sub

    <Fact>
    Public Sub ChoosingAddsEachRecordOnceAndRemovesOrClearsThem()
        Using s As Session = Sample()
            ' 重选 first binds the list before it has columns.
            s.Click("Button2")
            s.Click("Button15")
            s.Click("Button10")
            ' A second click adds nothing, because each record is chosen at most once.
            s.Click("Button10")
            Assert.Equal({"B-1", "A-1", "A-2"}, s.Column("DataGridView3"))
            Assert.Equal("3", s.Text("Label21"))
            ' Row 1 is A-1, so Button5 removes it and keeps the order of the rest.
            s.SelectRow("DataGridView3", 1)
            s.Click("Button5")
            Assert.Equal({"B-1", "A-2"}, s.Column("DataGridView3"))
            ' Unsorted results keep stored order, so row 1 is again A-1; the second Button9 click
            ' is ignored and A-1 is appended once at the end.
            s.SelectRow("DataGridView2", 1)
            s.Click("Button9")
            s.Click("Button9")
            Assert.Equal({"B-1", "A-2", "A-1"}, s.Column("DataGridView3"))
            s.Click("Button2")
            Assert.Empty(s.Column("DataGridView3"))
            Assert.Equal("0", s.Text("Label21"))
        End Using
    End Sub

    <Fact>
    Public Sub PreviewShowsALabelPerSpecimenCopyUnderTheHeadings()
        Using s As Session = Sample()
            s.Click("Button1")
            ' With nothing chosen, only this message appears and no question is asked, so the
            ' Click call needs no answer.
            Assert.Equal({"您还未选择要打印的标签"}, s.Messages)
            s.Click("Button15")
            s.Click("Button10")
            s.Click("Button1", DialogResult.Yes)
            Dim labels As String() = s.Preview()
            Assert.Equal({"chCollLabel_C.rpt", "山地植物所", "标本馆"}, labels.Take(3))
            ' Copies 1, 3 and 2 give six labels.
            Assert.Equal({"A-1", "A-2", "A-2", "A-2", "B-1", "B-1"}, Numbers(labels))
        End Using
    End Sub

    <Fact>
    Public Sub OnlyOneCopyGivesALabelEachAndEnglishUsesTheEnglishReport()
        Using s As Session = Sample()
            s.Click("Button15")
            s.Click("Button10")
            ' CheckBox2 makes one label per record whatever its copies, and RadioButton2 switches
            ' to EnCollLabel.rpt.
            s.Find(Of CheckBox)("CheckBox2").Checked = True
            s.Find(Of RadioButton)("RadioButton2").Checked = True
            s.Click("Button1", DialogResult.Yes)
            Dim labels As String() = s.Preview()
            Assert.Equal({"EnCollLabel.rpt", "山地植物所", "标本馆"}, labels.Take(3))
            Assert.Equal({"A-1", "A-2", "B-1"}, Numbers(labels))
        End Using
    End Sub

    <Fact>
    Public Sub PrintSendsTheSameLabelsToThePrinterAfterAsking()
        Using s As Session = Sample()
            s.Click("Button15")
            s.SelectRow("DataGridView2", 0)
            s.Click("Button9")
            ' Answering No sends nothing to the printer, while B-1 stays chosen for the next
            ' click.
            Assert.Empty(s.Printed("Button14", DialogResult.No))
            Dim labels As String() = s.Printed("Button14", DialogResult.Yes)
            Assert.Equal({"chCollLabel_C.rpt", "山地植物所", "标本馆"}, labels.Take(3))
            ' B-1 alone was chosen, and its two copies give two lines.
            Assert.Equal({"B-1", "B-1"}, Numbers(labels))
        End Using
    End Sub
End Class
