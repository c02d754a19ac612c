' Keeps collection records in the collhis table of a Jet database and prints chosen ones as
' Crystal Reports labels. Records can be entered, searched, edited, deleted and imported from an
' Excel sheet. Every database access goes through dbQuery, which builds a new connection to
' dbFileName on each call. A search fills DataGridView2 (Button3 or Button15), ChooseColl copies
' rows into dtCollC, and CollLabelReport refills the coll table from collhis for those numbers
' before binding the report. Each save also extends the collector, geog, species and family
' tables, and labelconfig.cg carries the two report headings from LabelMaker_Closing to the next
' LabelMaker_Load.
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports Microsoft.Office.Interop
Partial Public Class LabelMaker
    Inherits System.Windows.Forms.Form

    ' The working database: LabelMaker_Load copies Label.mdb here on first run.
    Dim dbFileName As String = "c:\EasyLabels\label.mdb"
    ''' <summary>
    ''' dtColl holds the last Button3 search, which is bound to two grids. dtCollC is the chosen
    ''' list; it starts with no columns until ChooseColl adds them, and collCShow can replace it
    ''' with a query result.
    ''' </summary>
    Dim dtColl As DataTable, dtCollC As New DataTable, dtIden As New DataTable
    Dim AllowSelect As Boolean
    Dim idenId As Integer
    ''' <summary>
    ''' Button12 refuses to import while collFileName is empty.
    ''' </summary>
    Dim collFileName, idenFileName, speciesFileName As String

    ''' <summary>
    ''' Writes one collhis row from the entry boxes, then records the collector, the place and, when
    ''' typed, the species and family in their suggestion tables.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' 采集人 (TextBox65) and 采集号 (TextBox66) must both be filled; every other box may stay empty.
        If TextBox65.Text = "" Or TextBox66.Text = "" Then
            MessageBox.Show("采集人和采集号为必填项")
            Exit Sub
        End If
        Try
            ' TextBox62 gets the same quote doubling as SqlText, but unlike the other fields it is
            ' also trimmed when inserted.
            Dim cap As String = Replace(TextBox62.Text, "'", "''")
            ' Every value except 标本份数 is a quoted text literal with its quotes doubled, so ab'c is
            ' sent as 'ab''c'. Num1.Value goes in unquoted as a number.
            dbQuery("insert into collhis(采集人,采集日期,采集号,产地,海拔,经纬度,生境,习性,俗名,科名,学名,备注,标本份数) values('" _
              & SqlText(TextBox65.Text) & "','" & SqlText(TextBox25.Text) & "','" & SqlText(TextBox66.Text) & "','" & SqlText(TextBox64.Text) & "','" _
              & SqlText(TextBox63.Text) & "','" & Trim(cap) & "','" & SqlText(TextBox60.Text) & "','" & SqlText(TextBox54.Text) & "','" _
              & SqlText(TextBox55.Text) & "','" & SqlText(TextBox59.Text) & "','" & SqlText(TextBox58.Text) & "','" & SqlText(TextBox47.Text) & "'," _
              & Num1.Value & ")")
            ' The suggestion inserts run only after the collhis insert succeeded, because a throw
            ' there jumps straight to Catch.
            If IsNewName("collector", "coll", TextBox65.Text) Then dbQuery("insert into collector(coll) values('" & SqlText(TextBox65.Text) & "')")
            If IsNewName("geog", "geog", TextBox64.Text) Then dbQuery("insert into geog(geog) values('" & SqlText(TextBox64.Text) & "')")
            ' A species row is added only when a scientific name was typed, and a family row only
            ' when a family was typed; a name already listed is not added again.
            If TextBox58.Text <> "" AndAlso IsNewName("species", "sp", TextBox58.Text) Then
                ' The species row stores the family typed with it, which may be empty.
                dbQuery("insert into species(sp,family) values('" & SqlText(TextBox58.Text) & "','" & SqlText(TextBox59.Text) & "')")
            End If
            If TextBox59.Text <> "" AndAlso IsNewName("family", "family", TextBox59.Text) Then
                dbQuery("insert into family(family) values('" & SqlText(TextBox59.Text) & "')")
            End If
            MessageBox.Show("保存成功")
        Catch ex As Exception

            ' Every exception ends here with this one message. That includes one raised by a
            ' suggestion insert after the collhis row was already written.
            MessageBox.Show("采集号重复，无法保存。")

        End Try
    End Sub
    ''' <summary>
    ''' Counts the rows of the named table; the single result cell is converted to Integer on
    ''' return.
    ''' </summary>
    Private Function RecordCounter(ByVal table As String) As Integer
        Dim dt As DataTable = dbQuery("select count(*) from " + table)
        Return dt.Rows(0)(0)
    End Function

    ''' <summary>
    ''' True when the name is not yet in the suggestion table, where each name is kept once. Table
    ''' and column are concatenated into the SQL, as in RecordCounter.
    ''' </summary>
    Private Function IsNewName(ByVal table As String, ByVal column As String, ByVal name As String) As Boolean
        ' The name is bound as a parameter and compared as given, without trimming.
        Return dbQuery("select count(*) from " & table & " where " & column & "=?", name).Rows(0)(0) = 0
    End Function

    ''' <summary>
    ''' True when the header is a whole name of the comma-separated fields and not yet in taken, the
    ''' comma-led column list that an import builds.
    ''' </summary>
    Private Function IsFreeField(ByVal fields As String, ByVal taken As String, ByVal header As Object) As Boolean
        ' Wrapping both sides in commas makes only whole names match. With fields "采集人,采集号" and
        ' header " 采集号 ", name is ",采集号," and is found; a header 采集 gives ",采集," and is not found.
        ' If taken already ends in ",采集号", then taken & "," contains the name, so the result is
        ' False.
        Dim name As String = "," & Trim(header) & ","
        Return InStr("," & fields & ",", name) > 0 And InStr(taken & ",", name) = 0
    End Function

    ''' <summary>
    ''' Previews the labels of the chosen list in a viewer window.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' On Error Resume Next skips any failing statement and goes on, so the viewer still opens
        ' if building the report fails.
        On Error Resume Next
        ' Label21 holds the chosen-row count written by ShowCollC; "0" means nothing is chosen.
        If Label21.Text = "0" Then
            MsgBox("您还未选择要打印的标签")
            Exit Sub
        End If
        If MessageBox.Show("显示预览需要较长时间请您耐心等候,要继续吗?", "打印预览", MessageBoxButtons.YesNo) = DialogResult.No Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        Dim reports As New bsdLabelReports
        reports.ReportView1.ReportSource = CollLabelReport()
        Cursor.Current = Cursors.Default
        reports.Show()
    End Sub

    ''' <summary>
    ''' Prints the same report that the preview shows, with no viewer.
    ''' </summary>
    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        If Label21.Text = "0" Then
            MsgBox("您还未选择要打印的标签")
            Exit Sub
        End If
        If MessageBox.Show("确定要打印吗?", "打印", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        Cursor.Current = Cursors.WaitCursor
        Dim crpt As ReportDocument = CollLabelReport()
        Cursor.Current = Cursors.Default
        ' One copy, not collated; pages 0 to 0 tell Crystal Reports to print every page.
        crpt.PrintToPrinter(1, False, 0, 0)
    End Sub

    ''' <summary>
    ''' The collection labels of the chosen records (dtCollC) in the Chinese or the English report,
    ''' the two heading texts as its parameters.
    ''' </summary>
    Private Function CollLabelReport() As ReportDocument
        ' A failing insert is skipped and the loop continues with the next record.
        On Error Resume Next
        Dim drC As DataRow, dt As DataTable, i As Integer
        ' coll is a scratch table emptied on each call, so a report never carries rows from an
        ' earlier one.
        dbQuery("delete from coll")
        dt = New DataTable
        ' With CheckBox2 checked each chosen record gives one label; otherwise it is copied into
        ' coll 标本份数 times. For example, 3 gives three identical rows and three labels.
        If CheckBox2.Checked = True Then
            For Each drC In dtCollC.Rows
                ' drC(0) is the 采集号 column, which ChooseColl puts first.
                Dim sqlString As String = "insert into coll  select id,采集人 as coll,采集号 as coll_no,采集日期 as coll_dt,产地 as coll_site,生境 as envir,海拔 as sea_l,经纬度 as lonlat,科名 as family,学名 as species,俗名 as c_sp,习性 as habit,备注 as notes,标本份数 as copies from collhis where 采集号='" & SqlText(drC(0)) & "'"
                dbQuery(sqlString)
            Next
        Else
            For Each drC In dtCollC.Rows
                dt = dbQuery("select 标本份数 from collhis where 采集号='" & SqlText(drC(0)) & "'")
                Dim sqlString As String = "insert into coll  select id,采集人 as coll,采集号 as coll_no,采集日期 as coll_dt,产地 as coll_site,生境 as envir,海拔 as sea_l,经纬度 as lonlat,科名 as family,学名 as species,俗名 as c_sp,习性 as habit,备注 as notes,标本份数 as copies from collhis where 采集号='" & SqlText(drC(0)) & "'"
                ' A 标本份数 of 0 makes the loop run no times, so that record gets no label.
                For i = 1 To dt.Rows(0)(0)
                    dbQuery(sqlString)
                Next
            Next

        End If
        ' dt may still hold the last 标本份数 query; it is cleared and replaced by the filled coll
        ' table.
        dt.Clear()
        dt = dbQuery("select *  from coll")
        Dim crpt As ReportDocument
        ' RadioButton1 picks chCollLabel_C, otherwise EnCollLabel. Parameters 0 and 1 take the
        ' TextBox33 and TextBox32 headings kept in labelconfig.cg.
        If RadioButton1.Checked = True Then
            crpt = New chCollLabel_C
        Else
            crpt = New EnCollLabel
        End If
        crpt.SetDataSource(dt)
        crpt.SetParameterValue(0, TextBox33.Text)
        crpt.SetParameterValue(1, TextBox32.Text)
        Return crpt
    End Function

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        ' Matched as Button3 matches its own fields, the values bound to the ? placeholders.
        Dim where As String = "", values As New List(Of Object)
        If TextBox12.Text <> "" Then
            where += " and 采集人 like ?"
            ' 采集人 matches anywhere in the value; 采集日期 and 产地 match by prefix ("abc" becomes
            ' "abc%"); 采集号 and 科名 must be equal. Each clause and its value are added together, so
            ' the ? order always matches values.
            values.Add("%" + Trim(TextBox12.Text) + "%")
        End If
        If TextBox15.Text <> "" Then
            where += " and 采集号 = ?"
            values.Add(Trim(TextBox15.Text))
        End If
        If TextBox13.Text <> "" Then
            where += " and 采集日期 like ?"
            values.Add(Trim(TextBox13.Text) + "%")
        End If
        If TextBox16.Text <> "" Then
            where += " and 产地 like ?"
            values.Add(Trim(TextBox16.Text) + "%")
        End If
        If TextBox14.Text <> "" Then
            where += " and 科名 = ?"
            values.Add(Trim(TextBox14.Text))
        End If
        Dim sql As String = "select 采集号,采集人 from collhis"
        ' Only the first "and " is removed, so " and 采集人 like ? and 科名 = ?" becomes " 采集人 like ?
        ' and 科名 = ?". With no filter every row is returned.
        If where <> "" Then sql += " where " + Replace(where, "and ", "", 1, 1)
        If CheckBox1.Checked Then sql += " order by 采集号"
        Me.DataGridView2.DataSource = dbQuery(sql, values.ToArray())
        Label20.Text = DataGridView2.RowCount
    End Sub

    ' dtCollC, the chosen list, holds a 采集号 once; 采集号 comes first, as CollLabelReport reads it.
    Private Sub ChooseColl(ByVal row As DataGridViewRow)
        If dtCollC.Columns.Count = 0 Then
            dtCollC.Columns.Add("采集号")
            dtCollC.Columns.Add("采集人")
            dtCollC.PrimaryKey = New DataColumn() {dtCollC.Columns(0)}
        End If
        ' Rows.Find looks up the primary key, so a record chosen twice is added once.
        If dtCollC.Rows.Find(row.Cells(0).Value) Is Nothing Then dtCollC.Rows.Add(row.Cells(0).Value, row.Cells(1).Value)
    End Sub

    Private Sub ShowCollC()
        ' Unbinding first lets the grid take the columns that ChooseColl added after an earlier binding.
        DataGridView3.DataSource = Nothing
        DataGridView3.DataSource = dtCollC
        ' Label21 is the count that Button1 and Button14 test against "0".
        Label21.Text = dtCollC.Rows.Count
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' Adds the current search row to the chosen list.
        If DataGridView2.CurrentRow Is Nothing Then Exit Sub
        ChooseColl(DataGridView2.CurrentRow)
        ShowCollC()
    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        ' Adds every search row; rows already chosen are skipped by ChooseColl.
        For Each row As DataGridViewRow In DataGridView2.Rows
            ChooseColl(row)
        Next
        ShowCollC()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If DataGridView3.CurrentRow Is Nothing Then Exit Sub
        ' Finds the chosen row by the 采集号 in the first cell of the current DataGridView3 row and
        ' removes it.
        dtCollC.Rows.Remove(dtCollC.Rows.Find(DataGridView3.CurrentRow.Cells(0).Value))
        ShowCollC()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Clear empties the rows but keeps the columns and primary key, so ChooseColl does not add
        ' them again.
        dtCollC.Clear()
        ShowCollC()
    End Sub

    Private Sub LabelMaker_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.SkinEngine1.SkinFile = "DiamondBlue.ssk"
        Dim strDirectory, strFile As String
        ' The help file is looked up in the current directory, as are labelconfig.cg and
        ' Label.mdb.
        strDirectory = System.IO.Directory.GetCurrentDirectory()
        strFile = Path.Combine(strDirectory, "easylabels-help.rtf")
        Me.RichTextBox2.LoadFile(strFile, RichTextBoxStreamType.RichText)
        Me.RichTextBox1.Text = "    可导入EXCEL文件，数据表首行为字段名；字段名与下列名称相同的数据才能导入，顺序可以不同。" + vbCrLf + "字段名：采集人,采集号,采集日期,产地,生境,海拔,经纬度,科名,学名,俗名,习性,标本份数,备注。"
        Me.RichTextBox3.Text = vbCrLf + "    可导入EXCEL文件，数据表首行为字段名，必须包括学名、鉴定人和鉴定日期三个字段。注意EXCEL数据表中每列的数据类型应保持一致，否则有些数据将无法导入。"
        Me.RichTextBox5.Text = vbCrLf + "    可导入EXCEL文件，数据表首行为字段名，必须包括学名和科名两个字段名。"
        Me.RichTextBox4.Text = vbCrLf + "    全部采集记录将被保存至EXCEL文件中，点击导出按钮执行此操作。"
        Me.RichTextBox6.Text = "    执行整个数据库的备份与恢复，执行恢复操作后现有数据将被覆盖。"
        Me.DateTimePicker4.Value = Today
        Me.DateTimePicker1.Value = Today
        ' Mono's DateTimePicker never raises CloseUp, so a picked date also comes through ValueChanged.
        AddHandler DateTimePicker4.ValueChanged, AddressOf DateTimePicker4_CloseUp
        AddHandler DateTimePicker1.ValueChanged, AddressOf DateTimePicker1_CloseUp
        '读取设置信息
        If File.Exists("labelconfig.cg") Then
            Dim fp As StreamReader
            fp = File.OpenText("labelconfig.cg")
            Dim line As String = ""
            While fp.Peek() <> -1
                line = fp.ReadLine()
            End While
            fp.Close()
            Dim values() As String
            values = Split(line, "#")
            Me.TextBox33.Text = values(0)
            Me.TextBox32.Text = values(1)
        End If
        ' An existing database is never overwritten; the copy happens only when the target file is
        ' missing.
        If Not File.Exists("c:\EasyLabels\label.mdb") Then
            Directory.CreateDirectory("c:\EasyLabels")
            File.Copy("Label.mdb", "c:\EasyLabels\label.mdb")
        End If
    End Sub

    Private Sub collShow(ByVal str As String)
        On Error Resume Next
        ' dtColl is reloaded only when the selected page's TabIndex is 1. Label33 is refreshed
        ' with the coll row count either way.
        If Tab1.SelectedTab.TabIndex = 1 Then
            dtColl = New DataTable
            dtColl = dbQuery(str)
        End If

        Label33.Text = "总记录数：" & RecordCounter("coll")
    End Sub
    Private Sub collCShow(ByVal str As String)
        On Error Resume Next
        ' When the TabIndex is 3, dtCollC is replaced by the query result, and its columns replace
        ' the ones ChooseColl set.
        If Tab1.SelectedTab.TabIndex = 3 Then
            dtCollC = New DataTable
            dtCollC = dbQuery(str)
        End If
        Label33.Text = "总记录数：" & RecordCounter("coll_c")
    End Sub
    Private Sub Tab1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Tab1.SelectedIndexChanged
        getIdenLabel()
    End Sub
    ''' <summary>
    ''' Reloads the iden grid when the selected page's TabIndex is 0.
    ''' </summary>
    Private Sub getIdenLabel()
        On Error Resume Next

        If Tab1.SelectedTab.TabIndex = 0 Then
            Dim dt As New DataTable
            dt = dbQuery("select 学名,鉴定人,鉴定日期,份数,id from iden  order by 学名")
            ' AllowSelect is cleared before the grid is rebound.
            AllowSelect = False
            DataGridView4.DataSource = dt
            Label35.Text = DataGridView4.RowCount
            ' Column 4 is the id, which is fetched but hidden from view.
            DataGridView4.Columns.Item(4).Visible = False
        End If

    End Sub

    ''' <summary>
    ''' A new connection is built per call, and Fill opens and closes it itself. Statements that
    ''' return no row set (insert, delete) leave ds without tables, so the result is Nothing and
    ''' callers ignore it. A failing statement throws to the caller. The values are bound in order
    ''' to the ? placeholders of str.
    ''' </summary>
    Public Function dbQuery(ByVal str As String, ByVal ParamArray values() As Object) As DataTable
        Dim myConn As New System.Data.OleDb.OleDbConnection
        myConn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & dbFileName
        Dim adapter As New System.Data.OleDb.OleDbDataAdapter(str, myConn)
        For Each value As Object In values
            ' OleDb placeholders are positional, so the "?" name is ignored and only the order of
            ' values counts.
            adapter.SelectCommand.Parameters.AddWithValue("?", value)
        Next
        Dim ds As New DataSet()
        adapter.Fill(ds)
        If ds.Tables.Count = 0 Then Return Nothing
        Return ds.Tables(0)
    End Function

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a '...' literal: a'b becomes a''b.
    ''' Convert.ToString turns Nothing and DBNull into "".
    ''' </summary>
    Private Function SqlText(ByVal value As Object) As String
        Return Replace(Convert.ToString(value), "'", "''")
    End Function

    Private Sub DateTimePicker1_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker1.CloseUp
        ' The picked Date is converted to text in the current culture's format.
        Me.TextBox3.Text = Me.DateTimePicker1.Value
    End Sub

    ''' <summary>
    ''' Shapes typed digits into year-month-day form. Four digits get "-" appended, with the caret
    ''' after it.
    ''' </summary>
    Private Sub TextBox3_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles TextBox3.KeyUp
        Dim str1, str2 As String
        str1 = Me.TextBox3.Text
        If str1.Length = 4 Then
            If IsNumeric(str1.Substring(0, 4)) Then
                Me.TextBox3.Text = str1 + "-"
                Me.TextBox3.SelectionStart = 5
            End If
        End If
        ' A single month digit 2 to 9 is padded, so "-5" becomes "-05-". A 1 or 0 waits for a
        ' second digit.
        If str1.Length = 6 Then
            If IsNumeric(str1.Substring(5, 1)) Then
                str2 = str1.Substring(5, 1)
                If str2 > 1 And str2 < 10 Then
                    str1 = Microsoft.VisualBasic.Left(str1, 5) + "0" + str2
                    Me.TextBox3.Text = str1 + "-"
                    Me.TextBox3.SelectionStart = 8
                End If
            End If
        End If
        ' This also runs just after padding, since str1 then has length 7; it writes the same text
        ' again.
        If str1.Length = 7 Then
            If IsNumeric(str1.Substring(5, 2)) Then
                Me.TextBox3.Text = str1 + "-"
                Me.TextBox3.SelectionStart = 8
            End If
        End If
        ' A day digit 4 to 9 is padded to "-07" form; 0 to 3 waits for a second digit.
        If str1.Length = 9 Then
            If IsNumeric(str1.Substring(8, 1)) Then
                str2 = str1.Substring(8, 1)
                If str2 > 3 Then
                    str1 = Microsoft.VisualBasic.Left(str1, 8) + "0" + str2
                    Me.TextBox3.Text = str1
                End If
                Me.TextBox3.SelectionStart = 10
            End If
        End If
    End Sub

    Private Sub DateTimePicker4_CloseUp(ByVal sender As Object, ByVal e As System.EventArgs) Handles DateTimePicker4.CloseUp
        Me.TextBox25.Text = Me.DateTimePicker4.Value

    End Sub
    ''' <summary>
    ''' Without a Handles clause, this runs only when attached with AddHandler.
    ''' </summary>
    Private Sub TextBox48_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ControlChars.Cr Then
            Me.TextBox65.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter steps through the entry boxes in order: 66, 25, 64, 63, 62, 60, 58, 59; and separately
    ''' 55, 54, 47, then the save button.
    ''' </summary>
    Private Sub TextBox66_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox66.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.TextBox25.Focus()
        End If

    End Sub

    Private Sub TextBox25_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox25.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.TextBox64.Focus()
        End If
    End Sub

    Private Sub TextBox64_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox64.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.TextBox63.Focus()
        End If
    End Sub

    Private Sub TextBox58_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox58.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.TextBox59.Focus()
        End If
    End Sub

    Private Sub TextBox63_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox63.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.TextBox62.Focus()
        End If

    End Sub

    Private Sub TextBox62_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox62.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.TextBox60.Focus()
        End If

    End Sub

    Private Sub TextBox60_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox60.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.TextBox58.Focus()
        End If

    End Sub

    Private Sub TextBox55_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox55.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.TextBox54.Focus()
        End If
    End Sub
    Private Sub TextBox54_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox54.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.TextBox47.Focus()
        End If
    End Sub

    Private Sub TextBox47_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox47.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.Button4.Focus()
            ' Handled keeps the text box from processing the Enter key itself after focus has
            ' moved to Button4.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter steps through the Button3 search boxes: 4, 2, 5.
    ''' </summary>
    Private Sub TextBox4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox4.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.TextBox2.Focus()
        End If
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        If e.KeyChar = ControlChars.Cr Then
            Me.TextBox5.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Like TextBox48_KeyPress, this needs AddHandler to run.
    ''' </summary>
    Private Sub TextBox23_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If e.KeyChar = ControlChars.Cr Then
            Me.Button4.Focus()
        End If
    End Sub

    Private Sub LabelMaker_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        ' Write errors are skipped, so closing the form is never blocked.
        On Error Resume Next
        ' StreamWriter replaces the whole file, leaving the one "heading#heading" line that
        ' LabelMaker_Load reads.
        Dim fp As New StreamWriter("labelconfig.cg")
        fp.Write(Me.TextBox33.Text + "#" + Me.TextBox32.Text)
        fp.Close()


    End Sub

    Private Sub TextBox33_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox33.TextChanged
        ' The label gives a live preview of the trimmed heading.
        Me.Label38.Text = Trim(TextBox33.Text)
    End Sub

    Private Sub TextBox32_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox32.TextChanged
        Me.Label39.Text = Trim(TextBox32.Text)
    End Sub

    ''' <summary>
    ''' Returns the name of the first sheet table in the workbook. The restriction array keeps only
    ''' TABLE_TYPE "TABLE" rows, and column 2 of the schema table is TABLE_NAME.
    ''' </summary>
    Public Function GetExcelTableNames(ByVal fn As String) As String

        Dim dt As DataTable
        Dim strConn As String
        strConn = "Provider=Microsoft.Jet.OLEDB.4.0" + ";" + "Data Source=" + fn + ";" + "Extended Properties=Excel 12.0;"
        Dim connExcel As New OleDb.OleDbConnection
        connExcel.ConnectionString = strConn
        connExcel.Open()
        dt = connExcel.GetOleDbSchemaTable(OleDb.OleDbSchemaGuid.Tables, New Object() {Nothing, Nothing, Nothing, "TABLE"})
        connExcel.Close()

        Return dt.Rows(0)(2)
    End Function

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If collFileName = "" Then
            MsgBox("请选择选择导入文件")
            Exit Sub
        End If

        Dim xlApp As Excel.Application = Nothing
        Dim xlWorkBook As Excel.Workbook = Nothing
        Try
            Dim xlWorkSheet As Excel.Worksheet
            Dim irow, icol As Integer
            xlApp = New Excel.ApplicationClass

            ' Excel itself opens the file through COM automation, hidden and with alerts off. Only
            ' the first sheet is read.
            xlWorkBook = xlApp.Workbooks.Open(collFileName)
            xlApp.Visible = False
            xlApp.DisplayAlerts = False
            xlApp.ShowWindowsInTaskbar = False

            xlWorkSheet = xlWorkBook.Sheets(1)
            irow = xlWorkSheet.UsedRange.Rows.Count
            icol = xlWorkSheet.UsedRange.Columns.Count
            Dim strTitle As String = ""
            ' Indexes 1 to 13 serve the 13 field names, and index 0 is unused. IsFreeField rejects
            ' repeats, so ir never reaches an index above 13.
            Dim intArr(13) As Integer
            Dim j As Integer = 0, ir As Integer = 1
            ' intArr maps import position to sheet column, so headers may be in any order. Headers
            ' that are not a whole field name, blank ones included, or that repeat an earlier one
            ' are skipped.
            For i As Integer = 1 To icol
                If IsFreeField("采集人,采集号,采集日期,产地,生境,海拔,经纬度,科名,学名,俗名,习性,标本份数,备注", strTitle, xlWorkSheet.Cells(1, i).value) Then
                    strTitle += "," + xlWorkSheet.Cells(1, i).value
                    If Trim(xlWorkSheet.Cells(1, i).value) = "标本份数" Then
                        ' j remembers which import position holds 标本份数, so its values are written
                        ' as numbers.
                        j = ir
                    End If
                    ' With headers 学名, x, 采集号, the result is strTitle "学名,采集号", intArr(1)=1 and
                    ' intArr(2)=3.
                    intArr(ir) = i
                    ir += 1
                Else
                End If

            Next
            strTitle = Replace(strTitle, ",", "", 1, 1)

            ProgressBar1.Visible = True
            ProgressBar1.Minimum = 1
            ProgressBar1.Maximum = irow
            ' Row 1 holds the headers, so data starts at row 2. A sheet with only headers inserts
            ' nothing.
            For i As Integer = 2 To irow
                Dim row As String = ""
                For ii As Integer = 1 To ir - 1
                    If ii = j Then

                        If Trim(xlWorkSheet.Cells(i, intArr(ii)).value) = "" Then
                            ' An empty 标本份数 cell counts as one specimen; other values go through
                            ' Val, so "3 " becomes 3.
                            row += ",1"
                        Else
                            row += "," + Str(Val(Trim(xlWorkSheet.Cells(i, intArr(ii)).value)))
                        End If
                    Else
                        row += ",'" + SqlText(Trim(xlWorkSheet.Cells(i, intArr(ii)).value)) + "'"
                    End If
                Next
                row = Replace(row, ",", "", 1, 1)

                ' Each sheet row is its own insert. A failing row jumps to Catch, and the rows
                ' before it stay in collhis.
                dbQuery("insert into collhis(" + strTitle + ") values(" + row + ")")

                ProgressBar1.Value = i
            Next
            xlWorkSheet = Nothing
            xlWorkBook.Close()
            xlWorkBook = Nothing
            xlApp.Quit()
            xlApp = Nothing
            MsgBox("成功导入")
            ProgressBar1.Visible = False

        Catch ex As Exception
            ProgressBar1.Visible = False
            ' Closes Excel after a failure too, so no hidden instance is left running.
            If xlWorkBook IsNot Nothing Then xlWorkBook.Close()
            If xlApp IsNot Nothing Then xlApp.Quit()
            MsgBox("检查EXCEL文件字段名是否正确! " & ex.ToString)
        Finally

        End Try

    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' where starts as Nothing. Appending treats it as "", and the where = "" test is True for
        ' Nothing, so with no filter every record is listed.
        Dim where As String
        If TextBox4.Text <> "" Then
            ' Same matching as Button15, but the values are inlined as quoted literals through
            ' SqlText.
            where = " and 采集人 like '%" + SqlText(Trim(TextBox4.Text)) + "%'"
        End If
        If TextBox2.Text <> "" Then
            where = where + " and 采集号 = '" + SqlText(Trim(TextBox2.Text)) + "'"
        End If
        If TextBox5.Text <> "" Then
            where = where + " and 采集日期 like '" + SqlText(Trim(TextBox5.Text)) + "%'"
        End If
        If TextBox6.Text <> "" Then
            where = where + " and 产地 like '" + SqlText(Trim(TextBox6.Text)) + "%'"
        End If
        If TextBox11.Text <> "" Then
            where = where + " and 科名 = '" + SqlText(Trim(TextBox11.Text)) + "'"
        End If
        If where = "" Then
            dtColl = dbQuery("select 采集号,采集人 from collhis order by 采集号")
        Else
            dtColl = dbQuery("select 采集号,采集人 from collhis where " + Replace(where, "and ", "", 1, 1) + " order by 采集号")
        End If
        ' The grids are still rebound to the empty result after the message.
        If dtColl.Rows.Count = 0 Then
            MessageBox.Show("没有检索到数据")
        End If
        Me.DataGridView1.DataSource = dtColl
        ' Both the edit grid and the label search grid show the same table.
        Me.DataGridView2.DataSource = dtColl
        Label22.Text = DataGridView1.RowCount
        Label20.Text = DataGridView2.RowCount
    End Sub

    Private Sub DataGridView1_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridView1.SelectionChanged
        ' With no current row, or a DBNull field that cannot become text, the failing assignment
        ' is skipped and that box keeps its earlier text.
        On Error Resume Next
        Dim dt As DataTable
        dt = dbQuery("select * from collhis where 采集号 = '" & SqlText(DataGridView1.CurrentRow.Cells(0).Value) & "'")
        Me.TextBox9.Text = dt.Rows(0)("采集人")
        Me.TextBox10.Text = dt.Rows(0)("采集号")
        Me.TextBox7.Text = dt.Rows(0)("采集日期")
        Me.TextBox8.Text = dt.Rows(0)("产地")
        Me.TextBox17.Text = dt.Rows(0)("海拔")
        Me.TextBox19.Text = dt.Rows(0)("生境")
        Me.TextBox23.Text = dt.Rows(0)("习性")
        Me.TextBox18.Text = dt.Rows(0)("经纬度")
        Me.TextBox21.Text = dt.Rows(0)("俗名")
        Me.TextBox20.Text = dt.Rows(0)("科名")
        Me.TextBox22.Text = dt.Rows(0)("学名")
        Me.TextBox24.Text = dt.Rows(0)("备注")
        Me.TextBox26.Text = dt.Rows(0)("标本份数")
    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        ' The record is the one whose collection number the read-only TextBox10 shows.
        dbQuery("update collhis set 采集人=?,采集日期=?,产地=?,海拔=?,生境=?,习性=?,经纬度=?,俗名=?,科名=?,学名=?,备注=?,标本份数=? where 采集号=?", _
          TextBox9.Text, TextBox7.Text, TextBox8.Text, TextBox17.Text, TextBox19.Text, TextBox23.Text, TextBox18.Text, _
          TextBox21.Text, TextBox20.Text, TextBox22.Text, TextBox24.Text, TextBox26.Text, TextBox10.Text)
        ' The 13 values bind in order to the 13 placeholders, with TextBox10 last for the where
        ' clause.
        MessageBox.Show("变更已保存")
        ' Rerunning the Button3 search refreshes both grids with the current filters.
        Button3_Click_1(sender, e)
    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        If MessageBox.Show("确定要删除采集号为" & TextBox10.Text & "的记录吗?", "删除当前记录", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        ' Deletes by the 采集号 shown in TextBox10, then refreshes the grids.
        dbQuery("delete from collhis where 采集号=?", TextBox10.Text)
        Button3_Click_1(sender, e)
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        If MessageBox.Show("确定要删除所有采集记录吗?", "删除所有记录", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        ' Only collhis is emptied; the suggestion tables and coll keep their rows.
        dbQuery("delete from collhis")
        Button3_Click_1(sender, e)
    End Sub

End Class
