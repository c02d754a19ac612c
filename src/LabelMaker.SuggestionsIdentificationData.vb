' Runs a data-entry tab for identification records: typing in several text boxes lists matching
' names from the lookup tables geog, collector, family and species, and a pick copies the name
' back and moves focus on. Rows of iden are added, changed and deleted through dbQuery, and a grid
' click fills the edit boxes and sets idenId. Chosen grid rows are copied into dtIden, shown in
' DataGridView5 and expanded into one rpiden row per copy for the label report. Imports need a
' file picked first, and the last handlers export collection history and copy the database file
' out or back.
Imports System.Data.OleDb
Imports Microsoft
Imports Microsoft.Office
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Imports System.IO
Imports System.Drawing.Printing
Imports System.Windows.Forms.DataGrid
Imports GemBox.Spreadsheet
Imports System.Drawing.Drawing2D

Partial Public Class LabelMaker
    Inherits System.Windows.Forms.Form

    Private Sub ListBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListBox4.KeyPress
        ' Any key pressed in the list, not only Enter, takes the selected item.
        TextBox64.Text = ListBox4.SelectedItem
        ' The assignment above has already raised TextChanged while AllowSelect was still True, so
        ' the list may have been refilled; hiding it afterwards keeps it closed.
        ListBox4.Visible = False
        ' With AllowSelect False, later text set by code, such as a grid click filling the boxes,
        ' opens no list until the box is entered again.
        AllowSelect = False
        TextBox63.Focus()
    End Sub

    Private Sub ListBox4_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox4.MouseClick
        TextBox64.Text = ListBox4.SelectedItem
        ListBox4.Visible = False
        AllowSelect = False
        TextBox63.Focus()
    End Sub

    Private Sub TextBox64_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox64.TextChanged
        ' Empty text lists nothing, which also keeps the clear buttons and double-click clearing
        ' from running queries.
        If TextBox64.Text = "" Or AllowSelect = False Then Exit Sub
        ' The typed text is trimmed and given a trailing wildcard, so " Yun" becomes "Yun%" and
        ' matches every geog starting with "Yun"; the value fills the ? marker in the statement.
        ShowSuggestions(ListBox4, dbQuery("select geog from geog where geog like ? order by geog", Trim(TextBox64.Text) & "%"))
    End Sub

    Private Sub TextBox64_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox64.KeyDown
        ' Selecting index 0 is valid whenever the list is visible, because ShowSuggestions shows
        ' it only after adding at least one item.
        If e.KeyCode = Keys.Down And ListBox4.Visible Then
            ListBox4.Focus()
            ListBox4.SelectedIndex = 0
        End If
    End Sub

    Private Sub TextBox65_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox65.TextChanged
        ' Runs on any non-empty text; AllowSelect is not checked here.
        If TextBox65.Text = "" Then Exit Sub
        ' Single quotes are doubled before the text goes into the literal, so d'A becomes like
        ' 'd''A%'.
        ShowSuggestions(ListBox5, dbQuery("select coll from collector where coll like '" & Replace(Trim(TextBox65.Text), "'", "''") & "%' order by coll"))
    End Sub

    ' Lists the names found under a box, or hides the list when there are none.
    Private Sub ShowSuggestions(ByVal list As ListBox, ByVal dtNames As DataTable)
        ' On an empty result the old items stay in the list but it is hidden, so Down and Enter
        ' will not move into it.
        If dtNames.Rows.Count > 0 Then
            list.Items.Clear()
            For Each rName As DataRow In dtNames.Rows
                list.Items.Add(rName(0))
            Next
            list.Visible = True
            ' The height is fixed at 200 whatever the number of names.
            list.Height = 200
        Else
            list.Visible = False
        End If
    End Sub

    Private Sub TextBox65_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox65.Enter
        ' Entering the box switches suggestions back on after a pick turned them off.
        AllowSelect = True
    End Sub

    Private Sub TextBox65_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox65.KeyPress
        ' Enter skips the list and goes straight to TextBox66.
        If e.KeyChar = ControlChars.Cr Then TextBox66.Focus()
    End Sub

    Private Sub TextBox65_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox65.KeyDown
        If e.KeyCode = Keys.Down And ListBox5.Visible Then
            ListBox5.Focus()
            ListBox5.SelectedIndex = 0
        End If
    End Sub

    Private Sub ListBox5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListBox5.KeyPress
        TextBox65.Text = ListBox5.SelectedItem
        ListBox5.Visible = False
        AllowSelect = False
        TextBox66.Focus()
    End Sub

    Private Sub ListBox5_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox5.MouseClick
        TextBox65.Text = ListBox5.SelectedItem
        ListBox5.Visible = False
        AllowSelect = False
        TextBox66.Focus()
    End Sub

    Private Sub TextBox59_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox59.TextChanged
        If TextBox59.Text = "" Or AllowSelect = False Then Exit Sub
        ShowSuggestions(ListBox6, dbQuery("select family from family where family like '" & Replace(Trim(TextBox59.Text), "'", "''") & "%' order by family"))
    End Sub

    ''' <summary>
    ''' One handler covers both boxes, so entering TextBox64 also switches suggestions on for
    ''' ListBox4.
    ''' </summary>
    Private Sub TextBox59_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox59.Enter, TextBox64.Enter
        AllowSelect = True
    End Sub

    Private Sub TextBox59_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox59.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            ' Into the suggestions while they show, else on to the next field.
            If ListBox6.Visible Then
                ListBox6.Focus()
                ListBox6.SelectedIndex = 0
            Else
                TextBox55.Focus()
            End If
        End If
    End Sub

    Private Sub TextBox59_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox59.KeyDown
        If e.KeyCode = Keys.Down And ListBox6.Visible Then
            ListBox6.Focus()
            ListBox6.SelectedIndex = 0
        End If
    End Sub

    Private Sub ListBox6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListBox6.KeyPress
        ' Setting the text raises TextChanged, whose list is then hidden below.
        TextBox59.Text = ListBox6.SelectedItem
        ListBox6.Visible = False
        AllowSelect = False
        TextBox55.Focus()
    End Sub

    Private Sub ListBox6_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox6.MouseClick
        TextBox59.Text = ListBox6.SelectedItem
        ListBox6.Visible = False
        AllowSelect = False
        TextBox55.Focus()
    End Sub

    Private Sub TextBox27_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox27.TextChanged
        If TextBox27.Text = "" Or AllowSelect = False Then Exit Sub
        ShowSuggestions(ListBox1, dbQuery("select sp from species where sp like '" & Replace(Trim(TextBox27.Text), "'", "''") & "%' order by sp"))
    End Sub

    Private Sub TextBox27_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox27.Enter
        AllowSelect = True
    End Sub

    Private Sub TextBox27_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox27.KeyPress
        ' Enter does nothing while no suggestions show; it only moves into a visible list.
        If e.KeyChar = ControlChars.Cr And ListBox1.Visible Then
            ListBox1.Focus()
            ListBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub TextBox27_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox27.KeyDown
        If e.KeyCode = Keys.Down And ListBox1.Visible Then
            ListBox1.Focus()
            ListBox1.SelectedIndex = 0
        End If
    End Sub

    Private Sub ListBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ListBox1.KeyPress
        ' Same pick pattern as the other lists: copy, hide, block suggestions, move to TextBox28.
        TextBox27.Text = ListBox1.SelectedItem
        ListBox1.Visible = False
        AllowSelect = False
        TextBox28.Focus()
    End Sub

    Private Sub ListBox1_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ListBox1.MouseClick
        TextBox27.Text = ListBox1.SelectedItem
        ListBox1.Visible = False
        AllowSelect = False
        TextBox28.Focus()
    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        ' Every box emptied here stops at the empty-text test in its TextChanged handler, so no
        ' suggestion query runs.
        TextBox65.Text = ""
        TextBox25.Text = ""
        TextBox66.Text = ""
        TextBox64.Text = ""
        TextBox62.Text = ""
        TextBox63.Text = ""
        TextBox60.Text = ""
        TextBox54.Text = ""
        TextBox55.Text = ""
        TextBox59.Text = ""
        TextBox58.Text = ""
        TextBox47.Text = ""
        ' The count goes back to 1 rather than 0.
        Num1.Value = 1
    End Sub

    Private Sub TextBox65_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox65.MouseDoubleClick
        ' An emptied box runs no suggestion query, and a list already shown stays as it is.
        TextBox65.Text = ""
    End Sub

    Private Sub TextBox66_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox66.MouseDoubleClick
        TextBox66.Text = ""
    End Sub

    Private Sub TextBox64_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox64.MouseDoubleClick
        TextBox64.Text = ""
    End Sub

    Private Sub TextBox62_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox62.MouseDoubleClick
        TextBox62.Text = ""
    End Sub

    Private Sub TextBox63_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox63.MouseDoubleClick
        TextBox63.Text = ""
    End Sub

    Private Sub TextBox60_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox60.MouseDoubleClick
        TextBox60.Text = ""
    End Sub

    Private Sub TextBox54_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox54.MouseDoubleClick
        TextBox54.Text = ""
    End Sub

    Private Sub TextBox55_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox55.MouseDoubleClick
        TextBox55.Text = ""
    End Sub

    Private Sub TextBox59_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox59.MouseDoubleClick
        TextBox59.Text = ""
    End Sub

    Private Sub TextBox47_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox47.MouseDoubleClick
        TextBox47.Text = ""
    End Sub

    Private Sub TextBox27_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox27.MouseDoubleClick
        TextBox27.Text = ""
    End Sub

    Private Sub TextBox28_MouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TextBox28.MouseDoubleClick
        TextBox28.Text = ""
    End Sub

    Private Sub DataGridView4_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DataGridView4.CurrentCellChanged
        ' While the grid has no current cell, each line below fails and is skipped, leaving the
        ' boxes and idenId as they were.
        On Error Resume Next
        ' Columns 0 to 4 are read as 学名, 鉴定人, 鉴定日期, 份数 and the record id, so the grid must be
        ' loaded in that column order.
        TextBox27.Text = DataGridView4.Item(0, DataGridView4.CurrentCell.RowIndex).Value
        TextBox28.Text = DataGridView4.Item(1, DataGridView4.CurrentCell.RowIndex).Value
        TextBox3.Text = DataGridView4.Item(2, DataGridView4.CurrentCell.RowIndex).Value
        Num2.Value = DataGridView4.Item(3, DataGridView4.CurrentCell.RowIndex).Value
        ' Later updates and deletes act on this id.
        idenId = DataGridView4.Item(4, DataGridView4.CurrentCell.RowIndex).Value
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Values follow the statement in the order of its ? markers; each change to iden is then
        ' followed by getIdenLabel.
        dbQuery("insert into iden(学名,鉴定人,鉴定日期,份数) values(?,?,?,?)", TextBox27.Text, TextBox28.Text, TextBox3.Text, Num2.Value)
        getIdenLabel()
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        ' idenId is the id of the record last clicked in DataGridView4.
        dbQuery("update iden set 学名=?,鉴定人=?,鉴定日期=?,份数=? where id=?", TextBox27.Text, TextBox28.Text, TextBox3.Text, Num2.Value, idenId)
        getIdenLabel()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' idenId keeps the deleted id until another grid row is clicked.
        dbQuery("delete from iden where id=?", idenId)
        getIdenLabel()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' Only the Yes answer reaches the delete; the statement has no where clause and removes
        ' every iden row.
        If MessageBox.Show("确定要删除全部鉴定记录吗?", "全部删除", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        dbQuery("delete from iden")
        getIdenLabel()
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Without a current row there is nothing to add.
        If DataGridView4.CurrentRow Is Nothing Then Exit Sub
        ' Each click appends a new row, so clicking the same record twice lists it twice.
        ChooseIden(DataGridView4.CurrentRow.Index)
        ShowIden()
    End Sub

    Private Sub Button22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button22.Click
        ' Clear drops the rows but keeps the columns, so ChooseIden does not add them again.
        dtIden.Clear()
        ShowIden()
    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ' A row that fails to copy is skipped and the loop goes on with the next one.
        On Error Resume Next
        dtIden.Clear()
        Dim I As Integer
        For I = 0 To DataGridView4.Rows.Count - 1
            ChooseIden(I)
        Next
        ShowIden()
    End Sub

    ' Adds row I of DataGridView4 to the print list, dtIden.
    Private Sub ChooseIden(ByVal I As Integer)
        ' Columns are made on the first call only; added by name alone, they hold strings,
        ' including 份数.
        If dtIden.Columns.Count = 0 Then
            dtIden.Columns.Add("学名")
            dtIden.Columns.Add("鉴定人")
            dtIden.Columns.Add("鉴定日期")
            dtIden.Columns.Add("份数")
        End If
        Dim row0 As DataRow
        row0 = dtIden.NewRow
        ' Only grid columns 0 to 3 are copied; the id in column 4 is not kept in the print list.
        row0(0) = DataGridView4.Item(0, I).Value
        row0(1) = DataGridView4.Item(1, I).Value
        row0(2) = DataGridView4.Item(2, I).Value
        row0(3) = DataGridView4.Item(3, I).Value
        dtIden.Rows.Add(row0)
    End Sub

    Private Sub ShowIden()
        ' Unbinding first lets the grid take the columns that ChooseIden added after an earlier binding.
        DataGridView5.DataSource = Nothing
        DataGridView5.DataSource = dtIden
        ' Label37 holds the count as text, which the print and preview buttons test against "0".
        Label37.Text = DataGridView5.RowCount
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ' An empty print list stops here before any report is built.
        If Label37.Text = "0" Then
            MsgBox("您还未选择要打印的标签")
            Exit Sub
        End If
        If MessageBox.Show("确定要打印吗?", "打印预览", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If
        ' Building the report runs one insert per label, so the wait cursor covers that work.
        Cursor.Current = Cursors.WaitCursor
        Dim objReport As rptIdenLabel2 = IdenLabelReport()
        Cursor.Current = Cursors.Default
        ' The arguments ask for one copy, not collated, pages 1 to 1.
        objReport.PrintToPrinter(1, False, 1, 1)
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If Label37.Text = "0" Then
            MsgBox("您还未选择要打印的标签")
            Exit Sub
        End If
        Cursor.Current = Cursors.WaitCursor
        ' The preview shows the same report without asking for confirmation, since nothing goes to
        ' the printer here.
        Dim frmReports As bsdLabelReports = New bsdLabelReports
        frmReports.ReportView1.ReportSource = IdenLabelReport()
        Cursor.Current = Cursors.Default
        frmReports.Show()
    End Sub

    ' The identification labels of the print list: 份数 labels for each record.
    Private Function IdenLabelReport() As rptIdenLabel2
        ' rpiden is emptied first so labels from an earlier run are not printed again.
        dbQuery("delete * from rpiden")
        Dim I, j As Integer
        ' Rows are read from DataGridView5, which shows dtIden, so the report follows the print
        ' list.
        For j = 0 To DataGridView5.Rows.Count - 1
            For I = 0 To DataGridView5.Item(3, j).Value - 1
                ' Each value is converted to text and its quotes doubled before it goes into the
                ' literal.
                dbQuery("insert into rpiden(学名,鉴定人,鉴定日期) values('" & Replace(Convert.ToString(DataGridView5.Item(0, j).Value), "'", "''") & "','" & Replace(Convert.ToString(DataGridView5.Item(1, j).Value), "'", "''") & "','" & Replace(Convert.ToString(DataGridView5.Item(2, j).Value), "'", "''") & "')")
            Next
        Next
        ' Every row of rpiden, now one per label, becomes the report's data.
        Dim dt As DataTable = dbQuery("select * from rpiden")

        Dim objReport As rptIdenLabel2 = New rptIdenLabel2
        objReport.SetDataSource(dt)
        Return objReport
    End Function

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click
        ' idenFileName is set only by Button26.
        If idenFileName = "" Then
            MsgBox("请选择选择导入文件")
            Exit Sub
        End If
        ' Both start as Nothing so the catch can tell which of them were opened.
        Dim xlApp As Excel.Application = Nothing
        Dim xlWorkBook As Excel.Workbook = Nothing
        Try
            xlApp = New Excel.Application
            Dim xlWorkSheet As Excel.Worksheet
            xlWorkBook = xlApp.Workbooks.Open(idenFileName)
            ' Excel stays hidden and does not ask questions while the file is read.
            xlApp.Visible = False
            xlApp.DisplayAlerts = False
            xlApp.ShowWindowsInTaskbar = False
            ' Only the first sheet is read.
            xlWorkSheet = xlWorkBook.Sheets(1)
            Dim row0, col0 As Integer
            ' The used row count sets the last data row; row 1 holds the headers and data starts
            ' at row 2.
            row0 = xlWorkSheet.UsedRange.Rows.Count
            col0 = xlWorkSheet.UsedRange.Columns.Count
            Dim cl, j As Integer, sql0, vl As String
            sql0 = ""
            For cl = 1 To 3
                ' Each of the first three header cells must be one of the three field names, not
                ' taken by an earlier cell. The column list follows the sheet's own order, so the
                ' values of each row line up with it.
                If IsFreeField("学名,鉴定人,鉴定日期", sql0, xlWorkSheet.Cells(1, cl).value) Then
                    ' A leading comma is added before each name and stripped once the loop ends.
                    sql0 = sql0 & "," & xlWorkSheet.Cells(1, cl).value

                Else
                    Dim badField As String = Trim(xlWorkSheet.Cells(1, cl).value)
                    ' Excel is closed and quit before the message, since Exit Sub leaves the Try
                    ' and the catch does not run.
                    xlWorkSheet = Nothing
                    xlWorkBook.Close()
                    xlWorkBook = Nothing
                    xlApp.Quit()
                    xlApp = Nothing
                    MessageBox.Show("字段名[" & badField & "]不正确无法导入")
                    Exit Sub
                End If
            Next
            ' Only the first comma is removed; headers 鉴定人, 学名, 鉴定日期 give the list "鉴定人,学名,鉴定日期".
            sql0 = Replace(sql0, ",", "", 1, 1)
            ProgressBar2.Visible = True
            ProgressBar2.Minimum = 1
            ' The bar runs from 1 to the last row; the loop sets values from 2 up, and a sheet
            ' with only a header inserts nothing.
            ProgressBar2.Maximum = row0
            For j = 2 To row0
                vl = ""
                For cl = 1 To 3
                    ' Each cell is trimmed and its quotes doubled, then wrapped in quotes, giving
                    ' ",'a','b','c'" before the first comma is stripped.
                    vl = vl & ",'" & Replace(Trim(xlWorkSheet.Cells(j, cl).value), "'", "''") & "'"
                Next
                vl = Replace(vl, ",", "", 1, 1)

                ' Only the three header fields are filled; 份数 is not part of the import.
                dbQuery("insert into iden(" & sql0 & ") values(" & vl & ")")
                ProgressBar2.Value = j
            Next
            xlWorkSheet = Nothing
            xlWorkBook.Close()
            xlWorkBook = Nothing
            xlApp.Quit()
            xlApp = Nothing
            MsgBox("成功导入")
            ProgressBar2.Visible = False
        Catch exp As Exception
            ProgressBar2.Visible = False
            ' Rows inserted before the failure stay in iden; only the workbook and Excel are
            ' closed here, if they were opened.
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close()
            If xlApp IsNot Nothing Then xlApp.Quit()
            MsgBox("检查EXCEL文件字段名是否正确! " + exp.ToString)
        Finally

        End Try
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        ' One filter entry lets both .xls and .xlsx files be chosen.
        OpenFileDialog1.Filter = "Microsoft Excel files(*.xls)|*.xls;*.xlsx"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If OpenFileDialog1.FileName = "" Then Exit Sub
        ' The import button reads this name, so a file must be picked before importing.
        idenFileName = OpenFileDialog1.FileName
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        OpenFileDialog1.Filter = "Microsoft Excel files(*.xls)|*.xls;*.xlsx"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If OpenFileDialog1.FileName = "" Then Exit Sub
        ' Only the chosen path is stored in collFileName; nothing is read here.
        collFileName = OpenFileDialog1.FileName
    End Sub

    Private Sub Button28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button28.Click
        OpenFileDialog1.Filter = "Excel files |*.xlsx;*.xls"
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        If OpenFileDialog1.FileName = "" Then Exit Sub
        ' Button30 reads this path, so the species file must be picked first.
        speciesFileName = OpenFileDialog1.FileName
    End Sub

    Private Sub Button30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button30.Click
        If speciesFileName = "" Then
            MsgBox("请选择选择导入文件")
            Exit Sub
        End If
        Dim strSQL As String = ""
        Dim oleConn As OleDbConnection
        Dim oleDap As OleDbDataAdapter
        Dim dS As DataSet
        Dim strConn As String
        ' HDR=yes makes the sheet's first row the column names, which are looked up below as 学名
        ' and 科名.
        strConn = " Provider = Microsoft.Jet.OLEDB.4.0 ; Data Source =" & speciesFileName & ";Extended Properties=""Excel 12.0;HDR=yes"""
        oleConn = New OleDbConnection(strConn)
        ' The sheet name is wrapped in brackets to form the table name of the select.
        Dim tableName As String = GetExcelTableNames(speciesFileName)
        strSQL = "SELECT * FROM [" & tableName & "]"
        oleConn.Open()
        oleDap = New OleDbDataAdapter(strSQL, oleConn)
        dS = New DataSet
        Try
            If dS.Tables.Count > 0 Then dS.Tables(0).Clear()
            ' All rows of the sheet land in one table inside the new data set.
            oleDap.Fill(dS, "hi")
            ProgressBar3.Visible = True
            ProgressBar3.Minimum = 0
            ' Value runs from 0 to Rows.Count - 1, matching this range; a sheet with no rows keeps 0.
            ProgressBar3.Maximum = Math.Max(dS.Tables(0).Rows.Count - 1, 0)
            Dim r As Integer
            For r = 0 To dS.Tables(0).Rows.Count - 1
                ' The sheet must have 学名 and 科名 columns. A missing one raises an exception, and
                ' the catch reports it while the rows already inserted remain.
                ' A name already listed, such as a family shared by several species, is not added again.
                If IsNewName("species", "sp", dS.Tables(0).Rows(r)("学名").ToString) Then dbQuery("insert into species(sp,family) values('" & Replace(dS.Tables(0).Rows(r)("学名").ToString, "'", "''") & "','" & Replace(dS.Tables(0).Rows(r)("科名").ToString, "'", "''") & "')")
                ' The family is checked on its own, so a row whose species already exists can
                ' still add a new family; two species sharing one 科名 add that family once.
                If IsNewName("family", "family", dS.Tables(0).Rows(r)("科名").ToString) Then dbQuery("insert into family(family) values('" & Replace(dS.Tables(0).Rows(r)("科名").ToString, "'", "''") & "')")
                ' The bar's value follows the row index, which stays within the range set above.
                ProgressBar3.Value = r
            Next
            MsgBox("成功导入")
            ProgressBar3.Visible = False
            oleConn.Close()
        Catch exp As Exception
            ProgressBar3.Visible = False
            MsgBox("检查EXCEL文件字段名是否正确! " + exp.ToString)
        Finally
            oleConn.Close()
        End Try
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        With SaveFileDialog1
            .Title = "指定导出文件的路径和文件名"
            .DefaultExt = "xls"
            .Filter = "Microsoft Excel files(*.xls)|*.xls"
            ' No prompt to create the file; overwriting an existing one asks first.
            .CreatePrompt = False
            .OverwritePrompt = True
        End With
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        ' The headers are the collection import's field names, so the file imports again.
        Dim xls As New ExcelFile
        xls.Worksheets.Add("采集记录").InsertDataTable(dbQuery("select 采集人,采集号,采集日期,产地,生境,海拔,经纬度,科名,学名,俗名,习性,标本份数,备注 from collhis"), "A1", True)
        ' SaveXls writes the older .xls format, matching the default extension and filter.
        xls.SaveXls(SaveFileDialog1.FileName)
        MessageBox.Show("数据已导出!")
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        Dim strTempDBName As String
        With SaveFileDialog1
            .CheckPathExists = True
            .DefaultExt = "mdb"
            .Title = "指定备份文件的路径和文件名"
            .Filter = "文件类型(*.mdb)|*.mdb"
            ' The dialog asks before creating a new file and before overwriting one, so the copy
            ' below may overwrite.
            .CreatePrompt = True
            .OverwritePrompt = True
        End With
        If SaveFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub

        strTempDBName = SaveFileDialog1.FileName
        If strTempDBName = "" Then Exit Sub
        ' The whole database file is copied, replacing any file already at the chosen path.
        File.Copy(dbFileName, strTempDBName, True)
        MessageBox.Show("数据已备份!")
    End Sub

    Private Sub Button29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button29.Click
        Dim strTempDBName As String
        With OpenFileDialog1
            .CheckPathExists = True
            .Title = "选择备份文件"
            .DefaultExt = "mdb"
            .Filter = "文件类型(*.mdb)|*.mdb"
            ' The dialog shows a read-only check box.
            .ShowReadOnly = True
        End With
        If OpenFileDialog1.ShowDialog() <> Windows.Forms.DialogResult.OK Then Exit Sub
        strTempDBName = OpenFileDialog1.FileName
        If strTempDBName = "" Then Exit Sub
        ' The chosen backup replaces the working database file; grids and lists already on screen
        ' are not reloaded here.
        File.Copy(strTempDBName, dbFileName, True)

        MessageBox.Show("数据已恢复!")
    End Sub

End Class
