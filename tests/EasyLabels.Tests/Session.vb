Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The real LabelMaker form, started as the program starts it, with a working directory of its own
''' that holds what the program's folder holds. Buttons are clicked on their tab as a user clicks
''' them, and the modal forms that a click opens are answered from a WinForms timer: a message box
''' with only an OK button is acknowledged and its text kept in Messages; a question takes the next
''' answer (a DialogResult), a file dialog the next path, or Cancel.
''' </summary>
Friend Class Session
    Implements IDisposable

    Public ReadOnly Folder As String
    Public ReadOnly Form As LabelMaker
    Public ReadOnly Messages As New List(Of String)
    Private ReadOnly answers As New Queue(Of Object)
    Private ReadOnly answered As New HashSet(Of Form)
    Private deadline As Date
    Private WithEvents timer As New Timer With {.Interval = 50}

    ' The folders are kept: Mono's file dialog opens in the last folder used, and refuses to work
    ' in one that no longer exists.
    Public Sub New(Optional ByVal folder As String = Nothing)
        If folder Is Nothing Then
            folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
            Directory.CreateDirectory(folder)
            For Each name As String In {"Label.mdb", "easylabels-help.rtf"}
                File.Copy(Path.Combine(Path.GetDirectoryName(Me.GetType().Assembly.Location), name), Path.Combine(folder, name))
            Next
        End If
        Me.Folder = folder
        Directory.SetCurrentDirectory(folder)
        Form = New LabelMaker()
        Form.Show()
        Application.DoEvents()
    End Sub


    Public Function Find(Of T As Control)(ByVal name As String) As T
        Return CType(Form.Controls.Find(name, True).Single(), T)
    End Function

    Public Function Text(ByVal name As String) As String
        Return Find(Of Control)(name).Text
    End Function

    Public Sub Type(ByVal name As String, ByVal value As String)
        Dim box As Control = Find(Of Control)(name)
        Raise(box, "OnEnter", EventArgs.Empty)
        box.Text = value
    End Sub

    ' Raises a control's event through its protected On... method, as the control does itself.
    Public Shared Sub Raise(ByVal target As Control, ByVal method As String, ByVal e As EventArgs)
        target.GetType().GetMethod(method, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

    Public Sub ShowTab(ByVal control As Control)
        Dim page As Control = control
        Do Until TypeOf page Is TabPage
            page = page.Parent
        Loop
        Find(Of TabControl)("Tab1").SelectedTab = page
        Application.DoEvents()
    End Sub

    Public Sub Click(ByVal name As String, ByVal ParamArray answers() As Object)
        Dim button As Button = Find(Of Button)(name)
        ShowTab(button)
        For Each answer As Object In answers
            Me.answers.Enqueue(answer)
        Next
        deadline = Date.Now.AddSeconds(20)
        timer.Start()
        Try
            button.PerformClick()
        Finally
            timer.Stop()
        End Try
        Application.DoEvents()
        Assert.Empty(Me.answers)
    End Sub

    Public Function Query(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Return Form.dbQuery(sql, values)
    End Function

    Public Sub AddRecord(ByVal number As String, ByVal collector As String, ByVal day As String, ByVal place As String, ByVal family As String, Optional ByVal copies As Integer = 1)
        Query("insert into collhis(采集人,采集号,采集日期,产地,科名,学名,标本份数) values(?,?,?,?,?,?,?)", collector, number, day, place, family, "sp " & number, copies)
    End Sub

    ' The values of a grid's column, row by row.
    Public Function Column(ByVal grid As String, Optional ByVal index As Integer = 0) As String()
        Return Find(Of DataGridView)(grid).Rows.Cast(Of DataGridViewRow)().Select(Function(r) Convert.ToString(r.Cells(index).Value)).ToArray()
    End Function

    ' The lines of the label preview that the last click opened, which is then closed.
    Public Function Preview() As String()
        Dim reports As Form = Application.OpenForms.Cast(Of Form)().Single(Function(f) f.Name = "bsdLabelReports")
        Dim text As String = reports.Controls.Find("ReportView1", True).Single().Text
        reports.Close()
        Return text.Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ' The lines that a click sends to the printer, which the report stand-in writes to standard output.
    Public Function Printed(ByVal name As String, ByVal ParamArray answers() As Object) As String()
        Dim output As New StringWriter(), standard As TextWriter = Console.Out
        Console.SetOut(output)
        Try
            Click(name, answers)
        Finally
            Console.SetOut(standard)
        End Try
        Return output.ToString().Split({vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
    End Function

    ' Writes a workbook (.xls or .xlsx) of one sheet into the folder; Nothing leaves a cell empty.
    Public Function Workbook(ByVal name As String, ByVal ParamArray rows As Object()()) As String
        Dim book As NPOI.SS.UserModel.IWorkbook
        If name.EndsWith(".xlsx") Then book = New NPOI.XSSF.UserModel.XSSFWorkbook() Else book = New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim sheet As NPOI.SS.UserModel.ISheet = book.CreateSheet("Sheet1")
        For r As Integer = 0 To rows.Length - 1
            Dim row As NPOI.SS.UserModel.IRow = sheet.CreateRow(r)
            For c As Integer = 0 To rows(r).Length - 1
                If TypeOf rows(r)(c) Is String Then
                    row.CreateCell(c).SetCellValue(CStr(rows(r)(c)))
                ElseIf rows(r)(c) IsNot Nothing Then
                    row.CreateCell(c).SetCellValue(CDbl(rows(r)(c)))
                End If
            Next
        Next
        Dim file As String = Path.Combine(Folder, name)
        Using stream As New FileStream(file, FileMode.Create)
            book.Write(stream)
        End Using
        Return file
    End Function

    Public Sub SelectRow(ByVal grid As String, ByVal index As Integer)
        Dim view As DataGridView = Find(Of DataGridView)(grid)
        view.CurrentCell = view.Rows(index).Cells(0)
    End Sub

    Private Sub AnswerModalForm() Handles timer.Tick
        Dim modal As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal)
        If modal Is Nothing Then Return
        If Date.Now > deadline Then
            ' A form that the answers did not close is cancelled, so that the test fails, not hangs.
            Messages.Add("no answer: " & modal.Text)
            modal.DialogResult = DialogResult.Cancel
            Return
        End If
        If answered.Contains(modal) Then Return
        answered.Add(modal)
        AddHandler modal.VisibleChanged, AddressOf ForgetWhenHidden
        Dim message As FieldInfo = modal.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
        If message IsNot Nothing AndAlso modal.Controls.OfType(Of Button)().Count() = 1 Then
            Messages.Add(message.GetValue(modal))
            modal.DialogResult = DialogResult.OK
        ElseIf message IsNot Nothing Then
            Messages.Add(message.GetValue(modal))
            modal.DialogResult = answers.Dequeue()
        ElseIf TypeOf answers.Peek() Is DialogResult Then
            modal.DialogResult = answers.Dequeue()
        Else
            ' A file dialog: the path goes into its file name box, then its Open or Save button.
            Dim nameBox As ComboBox = AllControls(modal).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown)
            nameBox.Text = answers.Dequeue()
            modal.BeginInvoke(New MethodInvoker(AddressOf CType(modal.AcceptButton, Button).PerformClick))
        End If
    End Sub

    ' Mono shows a file dialog's form again on the next ShowDialog, which is then answered anew.
    Private Sub ForgetWhenHidden(ByVal sender As Object, ByVal e As EventArgs)
        Dim modal As Form = sender
        If modal.Visible Then Return
        answered.Remove(modal)
        RemoveHandler modal.VisibleChanged, AddressOf ForgetWhenHidden
    End Sub

    Private Shared Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        For Each other As Form In Application.OpenForms.Cast(Of Form)().ToArray()
            If other IsNot Form Then other.Close()
        Next
        Form.Close()
        Form.Dispose()
        timer.Dispose()
    End Sub
End Class
