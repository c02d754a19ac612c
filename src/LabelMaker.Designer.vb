<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LabelMaker
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LabelMaker))
        Me.Tab1 = New System.Windows.Forms.TabControl
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Button18 = New System.Windows.Forms.Button
        Me.Button17 = New System.Windows.Forms.Button
        Me.Button16 = New System.Windows.Forms.Button
        Me.TextBox26 = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.TextBox24 = New System.Windows.Forms.TextBox
        Me.TextBox23 = New System.Windows.Forms.TextBox
        Me.TextBox22 = New System.Windows.Forms.TextBox
        Me.TextBox21 = New System.Windows.Forms.TextBox
        Me.TextBox20 = New System.Windows.Forms.TextBox
        Me.TextBox19 = New System.Windows.Forms.TextBox
        Me.TextBox18 = New System.Windows.Forms.TextBox
        Me.TextBox17 = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.TextBox7 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.TextBox9 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.TextBox10 = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Button3 = New System.Windows.Forms.Button
        Me.TextBox4 = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.TextBox5 = New System.Windows.Forms.TextBox
        Me.TextBox11 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox6 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label6 = New System.Windows.Forms.Label
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.CheckBox2 = New System.Windows.Forms.CheckBox
        Me.Button5 = New System.Windows.Forms.Button
        Me.Button2 = New System.Windows.Forms.Button
        Me.GroupBox7 = New System.Windows.Forms.GroupBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Button15 = New System.Windows.Forms.Button
        Me.TextBox12 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.TextBox15 = New System.Windows.Forms.TextBox
        Me.TextBox16 = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.RadioButton2 = New System.Windows.Forms.RadioButton
        Me.RadioButton1 = New System.Windows.Forms.RadioButton
        Me.Button14 = New System.Windows.Forms.Button
        Me.Button1 = New System.Windows.Forms.Button
        Me.Button10 = New System.Windows.Forms.Button
        Me.Button9 = New System.Windows.Forms.Button
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.DataGridView3 = New System.Windows.Forms.DataGridView
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.DataGridView2 = New System.Windows.Forms.DataGridView
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.Button24 = New System.Windows.Forms.Button
        Me.ListBox6 = New System.Windows.Forms.ListBox
        Me.ListBox5 = New System.Windows.Forms.ListBox
        Me.ListBox4 = New System.Windows.Forms.ListBox
        Me.ListBox3 = New System.Windows.Forms.ListBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Num1 = New System.Windows.Forms.NumericUpDown
        Me.TextBox25 = New System.Windows.Forms.TextBox
        Me.TextBox32 = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.TextBox33 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label52 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.TextBox47 = New System.Windows.Forms.TextBox
        Me.Label60 = New System.Windows.Forms.Label
        Me.Button4 = New System.Windows.Forms.Button
        Me.Label63 = New System.Windows.Forms.Label
        Me.Label64 = New System.Windows.Forms.Label
        Me.Label65 = New System.Windows.Forms.Label
        Me.Label66 = New System.Windows.Forms.Label
        Me.Label68 = New System.Windows.Forms.Label
        Me.Label69 = New System.Windows.Forms.Label
        Me.Label70 = New System.Windows.Forms.Label
        Me.Label71 = New System.Windows.Forms.Label
        Me.Label72 = New System.Windows.Forms.Label
        Me.TextBox54 = New System.Windows.Forms.TextBox
        Me.TextBox55 = New System.Windows.Forms.TextBox
        Me.TextBox58 = New System.Windows.Forms.TextBox
        Me.TextBox59 = New System.Windows.Forms.TextBox
        Me.TextBox60 = New System.Windows.Forms.TextBox
        Me.TextBox62 = New System.Windows.Forms.TextBox
        Me.TextBox63 = New System.Windows.Forms.TextBox
        Me.TextBox64 = New System.Windows.Forms.TextBox
        Me.TextBox65 = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.TextBox66 = New System.Windows.Forms.TextBox
        Me.DateTimePicker4 = New System.Windows.Forms.DateTimePicker
        Me.Label44 = New System.Windows.Forms.Label
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.Button25 = New System.Windows.Forms.Button
        Me.Button22 = New System.Windows.Forms.Button
        Me.Button21 = New System.Windows.Forms.Button
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.Button20 = New System.Windows.Forms.Button
        Me.ListBox2 = New System.Windows.Forms.ListBox
        Me.Button6 = New System.Windows.Forms.Button
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.DataGridView5 = New System.Windows.Forms.DataGridView
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.DataGridView4 = New System.Windows.Forms.DataGridView
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Num2 = New System.Windows.Forms.NumericUpDown
        Me.Label45 = New System.Windows.Forms.Label
        Me.Button13 = New System.Windows.Forms.Button
        Me.Button11 = New System.Windows.Forms.Button
        Me.TextBox28 = New System.Windows.Forms.TextBox
        Me.TextBox27 = New System.Windows.Forms.TextBox
        Me.Button8 = New System.Windows.Forms.Button
        Me.Button7 = New System.Windows.Forms.Button
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.ProgressBar3 = New System.Windows.Forms.ProgressBar
        Me.Button28 = New System.Windows.Forms.Button
        Me.RichTextBox5 = New System.Windows.Forms.RichTextBox
        Me.Button30 = New System.Windows.Forms.Button
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.Button31 = New System.Windows.Forms.Button
        Me.RichTextBox6 = New System.Windows.Forms.RichTextBox
        Me.Button29 = New System.Windows.Forms.Button
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.RichTextBox4 = New System.Windows.Forms.RichTextBox
        Me.Button19 = New System.Windows.Forms.Button
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.ProgressBar2 = New System.Windows.Forms.ProgressBar
        Me.Button26 = New System.Windows.Forms.Button
        Me.RichTextBox3 = New System.Windows.Forms.RichTextBox
        Me.Button27 = New System.Windows.Forms.Button
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.ProgressBar1 = New System.Windows.Forms.ProgressBar
        Me.Button23 = New System.Windows.Forms.Button
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox
        Me.Button12 = New System.Windows.Forms.Button
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.RichTextBox2 = New System.Windows.Forms.RichTextBox
        Me.connectionstr = New System.Data.OleDb.OleDbConnection
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.Folder = New System.Windows.Forms.FolderBrowserDialog
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Label33 = New System.Windows.Forms.Label
        Me.OpenFileDialog2 = New System.Windows.Forms.OpenFileDialog
        Me.SkinEngine1 = New Sunisoft.IrisSkin.SkinEngine(CType(Me, System.ComponentModel.Component))
        Me.Tab1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.GroupBox7.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox5.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage4.SuspendLayout()
        CType(Me.Num1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox9.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox8.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        CType(Me.Num2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage6.SuspendLayout()
        Me.GroupBox13.SuspendLayout()
        Me.GroupBox14.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.SuspendLayout()
        'Tab1
        Me.Tab1.Controls.Add(Me.TabPage2)
        Me.Tab1.Controls.Add(Me.TabPage3)
        Me.Tab1.Controls.Add(Me.TabPage4)
        Me.Tab1.Controls.Add(Me.TabPage1)
        Me.Tab1.Controls.Add(Me.TabPage6)
        Me.Tab1.Controls.Add(Me.TabPage5)
        Me.Tab1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Tab1.Location = New System.Drawing.Point(6, 18)
        Me.Tab1.Name = "Tab1"
        Me.Tab1.SelectedIndex = 0
        Me.Tab1.Size = New System.Drawing.Size(782, 553)
        Me.Tab1.TabIndex = 2
        'TabPage2
        Me.TabPage2.Controls.Add(Me.GroupBox4)
        Me.TabPage2.Controls.Add(Me.GroupBox3)
        Me.TabPage2.Controls.Add(Me.GroupBox2)
        Me.TabPage2.Location = New System.Drawing.Point(4, 24)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(774, 525)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "采集记录签检索与修改"
        Me.TabPage2.UseVisualStyleBackColor = True
        'GroupBox4
        Me.GroupBox4.Controls.Add(Me.Label42)
        Me.GroupBox4.Controls.Add(Me.Label41)
        Me.GroupBox4.Controls.Add(Me.Label39)
        Me.GroupBox4.Controls.Add(Me.Label38)
        Me.GroupBox4.Controls.Add(Me.Button18)
        Me.GroupBox4.Controls.Add(Me.Button17)
        Me.GroupBox4.Controls.Add(Me.Button16)
        Me.GroupBox4.Controls.Add(Me.TextBox26)
        Me.GroupBox4.Controls.Add(Me.Label32)
        Me.GroupBox4.Controls.Add(Me.TextBox24)
        Me.GroupBox4.Controls.Add(Me.TextBox23)
        Me.GroupBox4.Controls.Add(Me.TextBox22)
        Me.GroupBox4.Controls.Add(Me.TextBox21)
        Me.GroupBox4.Controls.Add(Me.TextBox20)
        Me.GroupBox4.Controls.Add(Me.TextBox19)
        Me.GroupBox4.Controls.Add(Me.TextBox18)
        Me.GroupBox4.Controls.Add(Me.TextBox17)
        Me.GroupBox4.Controls.Add(Me.Label23)
        Me.GroupBox4.Controls.Add(Me.Label24)
        Me.GroupBox4.Controls.Add(Me.Label25)
        Me.GroupBox4.Controls.Add(Me.Label26)
        Me.GroupBox4.Controls.Add(Me.Label28)
        Me.GroupBox4.Controls.Add(Me.Label29)
        Me.GroupBox4.Controls.Add(Me.Label30)
        Me.GroupBox4.Controls.Add(Me.Label31)
        Me.GroupBox4.Controls.Add(Me.Label14)
        Me.GroupBox4.Controls.Add(Me.TextBox7)
        Me.GroupBox4.Controls.Add(Me.Label10)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.TextBox8)
        Me.GroupBox4.Controls.Add(Me.TextBox9)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.TextBox10)
        Me.GroupBox4.Location = New System.Drawing.Point(323, 85)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(436, 437)
        Me.GroupBox4.TabIndex = 31
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "详细"
        'Label42
        Me.Label42.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label42.Location = New System.Drawing.Point(28, 355)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(45, 16)
        Me.Label42.TabIndex = 131
        Me.Label42.Text = "表头二"
        Me.Label42.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label41
        Me.Label41.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label41.Location = New System.Drawing.Point(28, 334)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(45, 16)
        Me.Label41.TabIndex = 130
        Me.Label41.Text = "表头一"
        Me.Label41.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label39
        Me.Label39.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.DimGray
        Me.Label39.Location = New System.Drawing.Point(78, 355)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(303, 16)
        Me.Label39.TabIndex = 129
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label38
        Me.Label38.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.DimGray
        Me.Label38.Location = New System.Drawing.Point(78, 334)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(303, 16)
        Me.Label38.TabIndex = 128
        Me.Label38.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Button18
        Me.Button18.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button18.Location = New System.Drawing.Point(152, 384)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(94, 42)
        Me.Button18.TabIndex = 127
        Me.Button18.Text = "删除所有记录"
        'Button17
        Me.Button17.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button17.Location = New System.Drawing.Point(31, 384)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(94, 42)
        Me.Button17.TabIndex = 126
        Me.Button17.Text = "删除当前记录"
        'Button16
        Me.Button16.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button16.Location = New System.Drawing.Point(333, 384)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(94, 42)
        Me.Button16.TabIndex = 125
        Me.Button16.Text = "保存当前变更"
        'TextBox26
        Me.TextBox26.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox26.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox26.Location = New System.Drawing.Point(385, 118)
        Me.TextBox26.Name = "TextBox26"
        Me.TextBox26.Size = New System.Drawing.Size(42, 21)
        Me.TextBox26.TabIndex = 124
        'Label32
        Me.Label32.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label32.Location = New System.Drawing.Point(287, 118)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(80, 16)
        Me.Label32.TabIndex = 123
        Me.Label32.Text = "同号份数"
        Me.Label32.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox24
        Me.TextBox24.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox24.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox24.Location = New System.Drawing.Point(76, 305)
        Me.TextBox24.Name = "TextBox24"
        Me.TextBox24.Size = New System.Drawing.Size(351, 21)
        Me.TextBox24.TabIndex = 122
        'TextBox23
        Me.TextBox23.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox23.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox23.Location = New System.Drawing.Point(76, 273)
        Me.TextBox23.Name = "TextBox23"
        Me.TextBox23.Size = New System.Drawing.Size(351, 21)
        Me.TextBox23.TabIndex = 121
        'TextBox22
        Me.TextBox22.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox22.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox22.Location = New System.Drawing.Point(77, 243)
        Me.TextBox22.Name = "TextBox22"
        Me.TextBox22.Size = New System.Drawing.Size(351, 21)
        Me.TextBox22.TabIndex = 120
        'TextBox21
        Me.TextBox21.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox21.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox21.Location = New System.Drawing.Point(302, 213)
        Me.TextBox21.Name = "TextBox21"
        Me.TextBox21.Size = New System.Drawing.Size(126, 21)
        Me.TextBox21.TabIndex = 119
        'TextBox20
        Me.TextBox20.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox20.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox20.Location = New System.Drawing.Point(77, 213)
        Me.TextBox20.Name = "TextBox20"
        Me.TextBox20.Size = New System.Drawing.Size(169, 21)
        Me.TextBox20.TabIndex = 118
        'TextBox19
        Me.TextBox19.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox19.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox19.Location = New System.Drawing.Point(77, 181)
        Me.TextBox19.Name = "TextBox19"
        Me.TextBox19.Size = New System.Drawing.Size(351, 21)
        Me.TextBox19.TabIndex = 117
        'TextBox18
        Me.TextBox18.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox18.Location = New System.Drawing.Point(78, 150)
        Me.TextBox18.Name = "TextBox18"
        Me.TextBox18.Size = New System.Drawing.Size(351, 21)
        Me.TextBox18.TabIndex = 116
        'TextBox17
        Me.TextBox17.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox17.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox17.Location = New System.Drawing.Point(78, 117)
        Me.TextBox17.Name = "TextBox17"
        Me.TextBox17.Size = New System.Drawing.Size(168, 21)
        Me.TextBox17.TabIndex = 115
        'Label23
        Me.Label23.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label23.Location = New System.Drawing.Point(28, 306)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 16)
        Me.Label23.TabIndex = 114
        Me.Label23.Text = "附记"
        Me.Label23.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label24
        Me.Label24.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label24.Location = New System.Drawing.Point(252, 214)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(44, 16)
        Me.Label24.TabIndex = 113
        Me.Label24.Text = "俗名"
        Me.Label24.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label25
        Me.Label25.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label25.Location = New System.Drawing.Point(12, 243)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(59, 16)
        Me.Label25.TabIndex = 112
        Me.Label25.Text = "学名"
        Me.Label25.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label26
        Me.Label26.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label26.Location = New System.Drawing.Point(24, 214)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(48, 16)
        Me.Label26.TabIndex = 111
        Me.Label26.Text = "科名"
        Me.Label26.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label28
        Me.Label28.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label28.Location = New System.Drawing.Point(28, 274)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(42, 16)
        Me.Label28.TabIndex = 110
        Me.Label28.Text = "习性"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label29
        Me.Label29.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label29.Location = New System.Drawing.Point(23, 181)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(48, 16)
        Me.Label29.TabIndex = 109
        Me.Label29.Text = "生境"
        Me.Label29.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label30
        Me.Label30.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label30.Location = New System.Drawing.Point(16, 151)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(54, 16)
        Me.Label30.TabIndex = 108
        Me.Label30.Text = "经纬度"
        Me.Label30.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label31
        Me.Label31.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label31.Location = New System.Drawing.Point(21, 118)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(48, 16)
        Me.Label31.TabIndex = 107
        Me.Label31.Text = "海拔"
        Me.Label31.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label14
        Me.Label14.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label14.Location = New System.Drawing.Point(226, 58)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 16)
        Me.Label14.TabIndex = 106
        Me.Label14.Text = "采集日期"
        Me.Label14.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox7
        Me.TextBox7.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(289, 56)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(141, 21)
        Me.TextBox7.TabIndex = 105
        'Label10
        Me.Label10.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label10.Location = New System.Drawing.Point(498, 129)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(80, 16)
        Me.Label10.TabIndex = 104
        Me.Label10.Text = "同号份数"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label11
        Me.Label11.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label11.Location = New System.Drawing.Point(29, 86)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 16)
        Me.Label11.TabIndex = 103
        Me.Label11.Text = "产地"
        Me.Label11.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label12
        Me.Label12.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label12.Location = New System.Drawing.Point(12, 21)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(57, 16)
        Me.Label12.TabIndex = 102
        Me.Label12.Text = "采集人"
        Me.Label12.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox8
        Me.TextBox8.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox8.Location = New System.Drawing.Point(79, 86)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(351, 21)
        Me.TextBox8.TabIndex = 101
        'TextBox9
        Me.TextBox9.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(79, 20)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(351, 21)
        Me.TextBox9.TabIndex = 99
        'Label13
        Me.Label13.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label13.Location = New System.Drawing.Point(12, 57)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(58, 16)
        Me.Label13.TabIndex = 98
        Me.Label13.Text = "采集号"
        Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox10
        Me.TextBox10.BackColor = System.Drawing.Color.LightSalmon
        Me.TextBox10.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(79, 56)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.ReadOnly = True
        Me.TextBox10.Size = New System.Drawing.Size(141, 21)
        Me.TextBox10.TabIndex = 97
        'GroupBox3
        Me.GroupBox3.Controls.Add(Me.Label22)
        Me.GroupBox3.Controls.Add(Me.DataGridView1)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 85)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(300, 437)
        Me.GroupBox3.TabIndex = 30
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "检索结果"
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.ForeColor = System.Drawing.Color.Red
        Me.Label22.Location = New System.Drawing.Point(166, 1)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(14, 14)
        Me.Label22.TabIndex = 2
        Me.Label22.Text = "0"
        'DataGridView1
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(6, 21)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersWidth = 12
        Me.DataGridView1.RowTemplate.Height = 23
        Me.DataGridView1.Size = New System.Drawing.Size(288, 410)
        Me.DataGridView1.TabIndex = 0
        'GroupBox2
        Me.GroupBox2.Controls.Add(Me.Button3)
        Me.GroupBox2.Controls.Add(Me.TextBox4)
        Me.GroupBox2.Controls.Add(Me.Label15)
        Me.GroupBox2.Controls.Add(Me.TextBox5)
        Me.GroupBox2.Controls.Add(Me.TextBox11)
        Me.GroupBox2.Controls.Add(Me.Label9)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.TextBox2)
        Me.GroupBox2.Controls.Add(Me.TextBox6)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 3)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(754, 74)
        Me.GroupBox2.TabIndex = 29
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "检索"
        'Button3
        Me.Button3.BackColor = System.Drawing.Color.ForestGreen
        Me.Button3.Location = New System.Drawing.Point(633, 16)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(106, 44)
        Me.Button3.TabIndex = 29
        Me.Button3.Text = "检索"
        Me.Button3.UseVisualStyleBackColor = False
        'TextBox4
        Me.TextBox4.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox4.Location = New System.Drawing.Point(61, 16)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(158, 23)
        Me.TextBox4.TabIndex = 2
        'Label15
        Me.Label15.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label15.Location = New System.Drawing.Point(227, 46)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 16)
        Me.Label15.TabIndex = 28
        Me.Label15.Text = "科"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox5
        Me.TextBox5.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox5.Location = New System.Drawing.Point(509, 16)
        Me.TextBox5.MaxLength = 4
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(53, 23)
        Me.TextBox5.TabIndex = 3
        'TextBox11
        Me.TextBox11.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox11.Location = New System.Drawing.Point(281, 44)
        Me.TextBox11.Name = "TextBox11"
        Me.TextBox11.Size = New System.Drawing.Size(117, 23)
        Me.TextBox11.TabIndex = 9
        'Label9
        Me.Label9.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label9.Location = New System.Drawing.Point(14, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(41, 16)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "产地"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label7
        Me.Label7.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label7.Location = New System.Drawing.Point(11, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(46, 16)
        Me.Label7.TabIndex = 20
        Me.Label7.Text = "采集人"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox2
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox2.Location = New System.Drawing.Point(281, 16)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(117, 23)
        Me.TextBox2.TabIndex = 0
        'TextBox6
        Me.TextBox6.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox6.Location = New System.Drawing.Point(61, 43)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(158, 23)
        Me.TextBox6.TabIndex = 4
        'Label8
        Me.Label8.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label8.Location = New System.Drawing.Point(407, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 17)
        Me.Label8.TabIndex = 21
        Me.Label8.Text = "采集日期(年)"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label6
        Me.Label6.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label6.Location = New System.Drawing.Point(227, 18)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(50, 16)
        Me.Label6.TabIndex = 1
        Me.Label6.Text = "采集号"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TabPage3
        Me.TabPage3.Controls.Add(Me.CheckBox2)
        Me.TabPage3.Controls.Add(Me.Button5)
        Me.TabPage3.Controls.Add(Me.Button2)
        Me.TabPage3.Controls.Add(Me.GroupBox7)
        Me.TabPage3.Controls.Add(Me.RadioButton2)
        Me.TabPage3.Controls.Add(Me.RadioButton1)
        Me.TabPage3.Controls.Add(Me.Button14)
        Me.TabPage3.Controls.Add(Me.Button1)
        Me.TabPage3.Controls.Add(Me.Button10)
        Me.TabPage3.Controls.Add(Me.Button9)
        Me.TabPage3.Controls.Add(Me.GroupBox6)
        Me.TabPage3.Controls.Add(Me.GroupBox5)
        Me.TabPage3.Location = New System.Drawing.Point(4, 24)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(774, 525)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "采集记录签打印筛选"
        Me.TabPage3.UseVisualStyleBackColor = True
        'CheckBox2
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(666, 312)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(96, 18)
        Me.CheckBox2.TabIndex = 110
        Me.CheckBox2.Text = "只打印一份"
        Me.CheckBox2.UseVisualStyleBackColor = True
        'Button5
        Me.Button5.Location = New System.Drawing.Point(276, 372)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(96, 38)
        Me.Button5.TabIndex = 109
        Me.Button5.Text = "< 单选"
        Me.Button5.UseVisualStyleBackColor = True
        'Button2
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button2.Location = New System.Drawing.Point(666, 366)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(81, 31)
        Me.Button2.TabIndex = 108
        Me.Button2.Text = "重  选"
        'GroupBox7
        Me.GroupBox7.Controls.Add(Me.CheckBox1)
        Me.GroupBox7.Controls.Add(Me.Button15)
        Me.GroupBox7.Controls.Add(Me.TextBox12)
        Me.GroupBox7.Controls.Add(Me.Label4)
        Me.GroupBox7.Controls.Add(Me.TextBox13)
        Me.GroupBox7.Controls.Add(Me.TextBox14)
        Me.GroupBox7.Controls.Add(Me.Label16)
        Me.GroupBox7.Controls.Add(Me.Label17)
        Me.GroupBox7.Controls.Add(Me.TextBox15)
        Me.GroupBox7.Controls.Add(Me.TextBox16)
        Me.GroupBox7.Controls.Add(Me.Label18)
        Me.GroupBox7.Controls.Add(Me.Label19)
        Me.GroupBox7.Location = New System.Drawing.Point(17, 12)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Size = New System.Drawing.Size(736, 74)
        Me.GroupBox7.TabIndex = 52
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "检索"
        'CheckBox1
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.CheckBox1.Location = New System.Drawing.Point(419, 49)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.CheckBox1.Size = New System.Drawing.Size(96, 16)
        Me.CheckBox1.TabIndex = 30
        Me.CheckBox1.Text = "按采集号排序"
        Me.CheckBox1.UseVisualStyleBackColor = True
        'Button15
        Me.Button15.BackColor = System.Drawing.Color.ForestGreen
        Me.Button15.Location = New System.Drawing.Point(607, 14)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(113, 46)
        Me.Button15.TabIndex = 29
        Me.Button15.Text = "检索"
        Me.Button15.UseVisualStyleBackColor = False
        'TextBox12
        Me.TextBox12.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox12.Location = New System.Drawing.Point(61, 17)
        Me.TextBox12.Name = "TextBox12"
        Me.TextBox12.Size = New System.Drawing.Size(158, 23)
        Me.TextBox12.TabIndex = 2
        'Label4
        Me.Label4.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label4.Location = New System.Drawing.Point(227, 46)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 16)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "科"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox13
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox13.Location = New System.Drawing.Point(494, 19)
        Me.TextBox13.MaxLength = 4
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(53, 23)
        Me.TextBox13.TabIndex = 3
        'TextBox14
        Me.TextBox14.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox14.Location = New System.Drawing.Point(281, 44)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(117, 23)
        Me.TextBox14.TabIndex = 9
        'Label16
        Me.Label16.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label16.Location = New System.Drawing.Point(11, 44)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(41, 16)
        Me.Label16.TabIndex = 22
        Me.Label16.Text = "产地"
        Me.Label16.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label17
        Me.Label17.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label17.Location = New System.Drawing.Point(11, 19)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(46, 16)
        Me.Label17.TabIndex = 20
        Me.Label17.Text = "采集人"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox15
        Me.TextBox15.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox15.Location = New System.Drawing.Point(281, 17)
        Me.TextBox15.Name = "TextBox15"
        Me.TextBox15.Size = New System.Drawing.Size(117, 23)
        Me.TextBox15.TabIndex = 0
        'TextBox16
        Me.TextBox16.BackColor = System.Drawing.SystemColors.Info
        Me.TextBox16.Location = New System.Drawing.Point(61, 43)
        Me.TextBox16.Name = "TextBox16"
        Me.TextBox16.Size = New System.Drawing.Size(158, 23)
        Me.TextBox16.TabIndex = 4
        'Label18
        Me.Label18.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label18.Location = New System.Drawing.Point(390, 21)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(98, 14)
        Me.Label18.TabIndex = 21
        Me.Label18.Text = "采集日期(年)"
        Me.Label18.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label19
        Me.Label19.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label19.Location = New System.Drawing.Point(227, 19)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 16)
        Me.Label19.TabIndex = 1
        Me.Label19.Text = "采集号"
        Me.Label19.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'RadioButton2
        Me.RadioButton2.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.RadioButton2.Location = New System.Drawing.Point(666, 145)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(81, 38)
        Me.RadioButton2.TabIndex = 107
        Me.RadioButton2.Text = "英文标签"
        'RadioButton1
        Me.RadioButton1.Checked = True
        Me.RadioButton1.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.RadioButton1.Location = New System.Drawing.Point(666, 101)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(81, 38)
        Me.RadioButton1.TabIndex = 106
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "中文标签"
        'Button14
        Me.Button14.Location = New System.Drawing.Point(666, 484)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(81, 29)
        Me.Button14.TabIndex = 51
        Me.Button14.Text = "直接打印"
        Me.Button14.UseVisualStyleBackColor = True
        'Button1
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(666, 425)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(81, 31)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "打印预览"
        'Button10
        Me.Button10.Location = New System.Drawing.Point(276, 290)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(96, 38)
        Me.Button10.TabIndex = 34
        Me.Button10.Text = ">> 全选"
        Me.Button10.UseVisualStyleBackColor = True
        'Button9
        Me.Button9.Location = New System.Drawing.Point(276, 216)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(96, 38)
        Me.Button9.TabIndex = 33
        Me.Button9.Text = "> 单选"
        Me.Button9.UseVisualStyleBackColor = True
        'GroupBox6
        Me.GroupBox6.Controls.Add(Me.Label21)
        Me.GroupBox6.Controls.Add(Me.DataGridView3)
        Me.GroupBox6.Location = New System.Drawing.Point(388, 93)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Size = New System.Drawing.Size(242, 427)
        Me.GroupBox6.TabIndex = 32
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "已选择打印标签"
        'Label21
        Me.Label21.AutoSize = True
        Me.Label21.ForeColor = System.Drawing.Color.Red
        Me.Label21.Location = New System.Drawing.Point(175, 0)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(14, 14)
        Me.Label21.TabIndex = 2
        Me.Label21.Text = "0"
        'DataGridView3
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle1.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView3.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.DataGridView3.Location = New System.Drawing.Point(6, 20)
        Me.DataGridView3.MultiSelect = False
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.ReadOnly = True
        Me.DataGridView3.RowHeadersWidth = 12
        Me.DataGridView3.RowTemplate.Height = 23
        Me.DataGridView3.Size = New System.Drawing.Size(230, 401)
        Me.DataGridView3.TabIndex = 0
        'GroupBox5
        Me.GroupBox5.Controls.Add(Me.Label20)
        Me.GroupBox5.Controls.Add(Me.DataGridView2)
        Me.GroupBox5.Location = New System.Drawing.Point(18, 92)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(236, 428)
        Me.GroupBox5.TabIndex = 31
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "待选择打印标签"
        'Label20
        Me.Label20.AutoSize = True
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(173, 1)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(14, 14)
        Me.Label20.TabIndex = 1
        Me.Label20.Text = "0"
        'DataGridView2
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle2.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        DataGridViewCellStyle2.NullValue = Nothing
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.Desktop
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView2.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.DataGridView2.Location = New System.Drawing.Point(6, 21)
        Me.DataGridView2.MultiSelect = False
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.RowHeadersWidth = 30
        Me.DataGridView2.RowTemplate.Height = 23
        Me.DataGridView2.Size = New System.Drawing.Size(224, 401)
        Me.DataGridView2.TabIndex = 0
        'TabPage4
        Me.TabPage4.Controls.Add(Me.Button24)
        Me.TabPage4.Controls.Add(Me.ListBox6)
        Me.TabPage4.Controls.Add(Me.ListBox5)
        Me.TabPage4.Controls.Add(Me.ListBox4)
        Me.TabPage4.Controls.Add(Me.ListBox3)
        Me.TabPage4.Controls.Add(Me.Label43)
        Me.TabPage4.Controls.Add(Me.Label34)
        Me.TabPage4.Controls.Add(Me.Num1)
        Me.TabPage4.Controls.Add(Me.TextBox25)
        Me.TabPage4.Controls.Add(Me.TextBox32)
        Me.TabPage4.Controls.Add(Me.Label36)
        Me.TabPage4.Controls.Add(Me.TextBox33)
        Me.TabPage4.Controls.Add(Me.Label40)
        Me.TabPage4.Controls.Add(Me.Label52)
        Me.TabPage4.Controls.Add(Me.Label53)
        Me.TabPage4.Controls.Add(Me.TextBox47)
        Me.TabPage4.Controls.Add(Me.Label60)
        Me.TabPage4.Controls.Add(Me.Button4)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.Label68)
        Me.TabPage4.Controls.Add(Me.Label69)
        Me.TabPage4.Controls.Add(Me.Label70)
        Me.TabPage4.Controls.Add(Me.Label71)
        Me.TabPage4.Controls.Add(Me.Label72)
        Me.TabPage4.Controls.Add(Me.TextBox54)
        Me.TabPage4.Controls.Add(Me.TextBox55)
        Me.TabPage4.Controls.Add(Me.TextBox58)
        Me.TabPage4.Controls.Add(Me.TextBox59)
        Me.TabPage4.Controls.Add(Me.TextBox60)
        Me.TabPage4.Controls.Add(Me.TextBox62)
        Me.TabPage4.Controls.Add(Me.TextBox63)
        Me.TabPage4.Controls.Add(Me.TextBox64)
        Me.TabPage4.Controls.Add(Me.TextBox65)
        Me.TabPage4.Controls.Add(Me.Label73)
        Me.TabPage4.Controls.Add(Me.TextBox66)
        Me.TabPage4.Controls.Add(Me.DateTimePicker4)
        Me.TabPage4.Controls.Add(Me.Label44)
        Me.TabPage4.Location = New System.Drawing.Point(4, 24)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(774, 525)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "采集记录签录入"
        Me.TabPage4.UseVisualStyleBackColor = True
        'Button24
        Me.Button24.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button24.Location = New System.Drawing.Point(377, 403)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(92, 46)
        Me.Button24.TabIndex = 114
        Me.Button24.Text = "清 空"
        'ListBox6
        Me.ListBox6.FormattingEnabled = True
        Me.ListBox6.ItemHeight = 14
        Me.ListBox6.Location = New System.Drawing.Point(101, 297)
        Me.ListBox6.Name = "ListBox6"
        Me.ListBox6.Size = New System.Drawing.Size(278, 4)
        Me.ListBox6.TabIndex = 113
        Me.ListBox6.Visible = False
        'ListBox5
        Me.ListBox5.FormattingEnabled = True
        Me.ListBox5.ItemHeight = 14
        Me.ListBox5.Location = New System.Drawing.Point(101, 62)
        Me.ListBox5.Name = "ListBox5"
        Me.ListBox5.Size = New System.Drawing.Size(542, 4)
        Me.ListBox5.TabIndex = 112
        Me.ListBox5.Visible = False
        'ListBox4
        Me.ListBox4.FormattingEnabled = True
        Me.ListBox4.ItemHeight = 14
        Me.ListBox4.Location = New System.Drawing.Point(100, 140)
        Me.ListBox4.Name = "ListBox4"
        Me.ListBox4.Size = New System.Drawing.Size(542, 4)
        Me.ListBox4.TabIndex = 111
        Me.ListBox4.Visible = False
        'ListBox3
        Me.ListBox3.FormattingEnabled = True
        Me.ListBox3.ItemHeight = 14
        Me.ListBox3.Location = New System.Drawing.Point(100, 259)
        Me.ListBox3.Name = "ListBox3"
        Me.ListBox3.Size = New System.Drawing.Size(542, 4)
        Me.ListBox3.TabIndex = 110
        Me.ListBox3.Visible = False
        'Label43
        Me.Label43.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.DimGray
        Me.Label43.Location = New System.Drawing.Point(106, 494)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(239, 18)
        Me.Label43.TabIndex = 109
        Me.Label43.Text = "此处可修改或取消，程序退出时自动保存。"
        Me.Label43.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'Label34
        Me.Label34.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label34.Location = New System.Drawing.Point(375, 417)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(64, 16)
        Me.Label34.TabIndex = 108
        Me.Label34.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Num1
        Me.Num1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Num1.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Num1.Location = New System.Drawing.Point(603, 74)
        Me.Num1.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Num1.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Num1.Name = "Num1"
        Me.Num1.Size = New System.Drawing.Size(37, 26)
        Me.Num1.TabIndex = 105
        Me.Num1.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'TextBox25
        Me.TextBox25.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox25.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox25.Location = New System.Drawing.Point(342, 73)
        Me.TextBox25.MaxLength = 10
        Me.TextBox25.Name = "TextBox25"
        Me.TextBox25.ReadOnly = True
        Me.TextBox25.Size = New System.Drawing.Size(126, 26)
        Me.TextBox25.TabIndex = 56
        'TextBox32
        Me.TextBox32.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox32.Location = New System.Drawing.Point(118, 468)
        Me.TextBox32.Name = "TextBox32"
        Me.TextBox32.Size = New System.Drawing.Size(193, 23)
        Me.TextBox32.TabIndex = 103
        Me.TextBox32.Text = "藏品室(EX)"
        'Label36
        Me.Label36.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label36.Location = New System.Drawing.Point(36, 471)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(76, 16)
        Me.Label36.TabIndex = 102
        Me.Label36.Text = "表头第二行:"
        Me.Label36.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox33
        Me.TextBox33.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox33.Location = New System.Drawing.Point(118, 439)
        Me.TextBox33.Name = "TextBox33"
        Me.TextBox33.Size = New System.Drawing.Size(193, 23)
        Me.TextBox33.TabIndex = 101
        Me.TextBox33.Text = "示范自然学院"
        'Label40
        Me.Label40.ForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.Label40.Location = New System.Drawing.Point(36, 444)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(76, 16)
        Me.Label40.TabIndex = 100
        Me.Label40.Text = "表头第一行:"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label52
        Me.Label52.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label52.Location = New System.Drawing.Point(519, 75)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(80, 22)
        Me.Label52.TabIndex = 96
        Me.Label52.Text = "同号份数"
        Me.Label52.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label53
        Me.Label53.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label53.Location = New System.Drawing.Point(35, 350)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(45, 26)
        Me.Label53.TabIndex = 94
        Me.Label53.Text = "附记"
        Me.Label53.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox47
        Me.TextBox47.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox47.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox47.Location = New System.Drawing.Point(100, 349)
        Me.TextBox47.Multiline = True
        Me.TextBox47.Name = "TextBox47"
        Me.TextBox47.Size = New System.Drawing.Size(541, 34)
        Me.TextBox47.TabIndex = 93
        'Label60
        Me.Label60.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label60.Location = New System.Drawing.Point(394, 276)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(48, 23)
        Me.Label60.TabIndex = 85
        Me.Label60.Text = "俗名"
        Me.Label60.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Button4
        Me.Button4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button4.Location = New System.Drawing.Point(522, 403)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(92, 46)
        Me.Button4.TabIndex = 3
        Me.Button4.Text = "保 存"
        'Label63
        Me.Label63.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label63.Location = New System.Drawing.Point(21, 236)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(59, 23)
        Me.Label63.TabIndex = 82
        Me.Label63.Text = "学名"
        Me.Label63.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label64
        Me.Label64.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label64.Location = New System.Drawing.Point(33, 276)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(48, 23)
        Me.Label64.TabIndex = 81
        Me.Label64.Text = "科名"
        Me.Label64.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label65
        Me.Label65.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label65.Location = New System.Drawing.Point(38, 315)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(42, 23)
        Me.Label65.TabIndex = 80
        Me.Label65.Text = "习性"
        Me.Label65.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label66
        Me.Label66.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label66.Location = New System.Drawing.Point(32, 200)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(48, 16)
        Me.Label66.TabIndex = 79
        Me.Label66.Text = "生境"
        Me.Label66.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label68
        Me.Label68.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label68.Location = New System.Drawing.Point(250, 158)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(68, 23)
        Me.Label68.TabIndex = 77
        Me.Label68.Text = "经纬度"
        Me.Label68.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label69
        Me.Label69.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label69.Location = New System.Drawing.Point(35, 158)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(48, 23)
        Me.Label69.TabIndex = 76
        Me.Label69.Text = "海拔"
        Me.Label69.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label70
        Me.Label70.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label70.Location = New System.Drawing.Point(43, 117)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(40, 23)
        Me.Label70.TabIndex = 75
        Me.Label70.Text = "产地"
        Me.Label70.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label71
        Me.Label71.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label71.Location = New System.Drawing.Point(247, 75)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(98, 22)
        Me.Label71.TabIndex = 74
        Me.Label71.Text = "采集日期"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label72
        Me.Label72.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label72.Location = New System.Drawing.Point(15, 39)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(75, 23)
        Me.Label72.TabIndex = 73
        Me.Label72.Text = "采集人"
        Me.Label72.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox54
        Me.TextBox54.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox54.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox54.Location = New System.Drawing.Point(100, 312)
        Me.TextBox54.Name = "TextBox54"
        Me.TextBox54.Size = New System.Drawing.Size(541, 26)
        Me.TextBox54.TabIndex = 67
        'TextBox55
        Me.TextBox55.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox55.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox55.Location = New System.Drawing.Point(448, 273)
        Me.TextBox55.Name = "TextBox55"
        Me.TextBox55.Size = New System.Drawing.Size(194, 26)
        Me.TextBox55.TabIndex = 66
        'TextBox58
        Me.TextBox58.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox58.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox58.Location = New System.Drawing.Point(100, 233)
        Me.TextBox58.Name = "TextBox58"
        Me.TextBox58.Size = New System.Drawing.Size(541, 26)
        Me.TextBox58.TabIndex = 63
        'TextBox59
        Me.TextBox59.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox59.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox59.Location = New System.Drawing.Point(101, 273)
        Me.TextBox59.Name = "TextBox59"
        Me.TextBox59.Size = New System.Drawing.Size(278, 26)
        Me.TextBox59.TabIndex = 62
        'TextBox60
        Me.TextBox60.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox60.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox60.Location = New System.Drawing.Point(100, 197)
        Me.TextBox60.Name = "TextBox60"
        Me.TextBox60.Size = New System.Drawing.Size(542, 26)
        Me.TextBox60.TabIndex = 61
        'TextBox62
        Me.TextBox62.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox62.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox62.Location = New System.Drawing.Point(324, 155)
        Me.TextBox62.Name = "TextBox62"
        Me.TextBox62.Size = New System.Drawing.Size(317, 26)
        Me.TextBox62.TabIndex = 59
        'TextBox63
        Me.TextBox63.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox63.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox63.Location = New System.Drawing.Point(100, 155)
        Me.TextBox63.Name = "TextBox63"
        Me.TextBox63.Size = New System.Drawing.Size(141, 26)
        Me.TextBox63.TabIndex = 58
        'TextBox64
        Me.TextBox64.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox64.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox64.Location = New System.Drawing.Point(100, 114)
        Me.TextBox64.Name = "TextBox64"
        Me.TextBox64.Size = New System.Drawing.Size(541, 26)
        Me.TextBox64.TabIndex = 57
        'TextBox65
        Me.TextBox65.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox65.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox65.Location = New System.Drawing.Point(100, 36)
        Me.TextBox65.Name = "TextBox65"
        Me.TextBox65.Size = New System.Drawing.Size(543, 26)
        Me.TextBox65.TabIndex = 55
        'Label73
        Me.Label73.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label73.Location = New System.Drawing.Point(18, 75)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(72, 22)
        Me.Label73.TabIndex = 54
        Me.Label73.Text = "采集号"
        Me.Label73.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'TextBox66
        Me.TextBox66.BackColor = System.Drawing.Color.WhiteSmoke
        Me.TextBox66.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox66.Location = New System.Drawing.Point(100, 72)
        Me.TextBox66.Name = "TextBox66"
        Me.TextBox66.Size = New System.Drawing.Size(141, 26)
        Me.TextBox66.TabIndex = 53
        'DateTimePicker4
        Me.DateTimePicker4.CalendarFont = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DateTimePicker4.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DateTimePicker4.Location = New System.Drawing.Point(462, 73)
        Me.DateTimePicker4.Name = "DateTimePicker4"
        Me.DateTimePicker4.Size = New System.Drawing.Size(24, 26)
        Me.DateTimePicker4.TabIndex = 104
        Me.DateTimePicker4.Value = New Date(2016, 2, 2, 0, 0, 0, 0)
        'Label44
        Me.Label44.Font = New System.Drawing.Font("宋体", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.DimGray
        Me.Label44.Location = New System.Drawing.Point(99, 397)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(239, 18)
        Me.Label44.TabIndex = 115
        Me.Label44.Text = "双击文本框可清空其内容"
        Me.Label44.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        'TabPage1
        Me.TabPage1.Controls.Add(Me.Button25)
        Me.TabPage1.Controls.Add(Me.Button22)
        Me.TabPage1.Controls.Add(Me.Button21)
        Me.TabPage1.Controls.Add(Me.ListBox1)
        Me.TabPage1.Controls.Add(Me.Button20)
        Me.TabPage1.Controls.Add(Me.ListBox2)
        Me.TabPage1.Controls.Add(Me.Button6)
        Me.TabPage1.Controls.Add(Me.GroupBox9)
        Me.TabPage1.Controls.Add(Me.GroupBox8)
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Location = New System.Drawing.Point(4, 24)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(774, 525)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "鉴定标签"
        Me.TabPage1.UseVisualStyleBackColor = True
        'Button25
        Me.Button25.Location = New System.Drawing.Point(659, 232)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(87, 38)
        Me.Button25.TabIndex = 59
        Me.Button25.Text = "全选"
        Me.Button25.UseVisualStyleBackColor = True
        'Button22
        Me.Button22.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button22.Location = New System.Drawing.Point(659, 290)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(87, 38)
        Me.Button22.TabIndex = 58
        Me.Button22.Text = "重 选"
        'Button21
        Me.Button21.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button21.Location = New System.Drawing.Point(659, 472)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(87, 34)
        Me.Button21.TabIndex = 57
        Me.Button21.Text = "直接打印"
        'ListBox1
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 14
        Me.ListBox1.Location = New System.Drawing.Point(78, 50)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(382, 4)
        Me.ListBox1.TabIndex = 54
        Me.ListBox1.Visible = False
        'Button20
        Me.Button20.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button20.Location = New System.Drawing.Point(659, 418)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(87, 38)
        Me.Button20.TabIndex = 56
        Me.Button20.Text = "打印预览"
        'ListBox2
        Me.ListBox2.FormattingEnabled = True
        Me.ListBox2.ItemHeight = 14
        Me.ListBox2.Location = New System.Drawing.Point(78, 85)
        Me.ListBox2.Name = "ListBox2"
        Me.ListBox2.Size = New System.Drawing.Size(169, 4)
        Me.ListBox2.TabIndex = 55
        Me.ListBox2.Visible = False
        'Button6
        Me.Button6.Location = New System.Drawing.Point(659, 172)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(87, 38)
        Me.Button6.TabIndex = 34
        Me.Button6.Text = "选择"
        Me.Button6.UseVisualStyleBackColor = True
        'GroupBox9
        Me.GroupBox9.Controls.Add(Me.Label37)
        Me.GroupBox9.Controls.Add(Me.DataGridView5)
        Me.GroupBox9.Location = New System.Drawing.Point(6, 333)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Size = New System.Drawing.Size(620, 183)
        Me.GroupBox9.TabIndex = 32
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "待打印鉴定签"
        'Label37
        Me.Label37.AutoSize = True
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(119, 0)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 14)
        Me.Label37.TabIndex = 2
        Me.Label37.Text = "0"
        'DataGridView5
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.AllowUserToDeleteRows = False
        Me.DataGridView5.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView5.Location = New System.Drawing.Point(6, 20)
        Me.DataGridView5.MultiSelect = False
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.ReadOnly = True
        Me.DataGridView5.RowHeadersWidth = 12
        Me.DataGridView5.RowTemplate.Height = 23
        Me.DataGridView5.Size = New System.Drawing.Size(599, 157)
        Me.DataGridView5.TabIndex = 0
        'GroupBox8
        Me.GroupBox8.Controls.Add(Me.Label35)
        Me.GroupBox8.Controls.Add(Me.DataGridView4)
        Me.GroupBox8.Location = New System.Drawing.Point(6, 152)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Size = New System.Drawing.Size(620, 175)
        Me.GroupBox8.TabIndex = 31
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "可用鉴定签"
        'Label35
        Me.Label35.AutoSize = True
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(166, 1)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(14, 14)
        Me.Label35.TabIndex = 2
        Me.Label35.Text = "0"
        'DataGridView4
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView4.Location = New System.Drawing.Point(6, 20)
        Me.DataGridView4.MultiSelect = False
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.RowHeadersWidth = 12
        Me.DataGridView4.RowTemplate.Height = 23
        Me.DataGridView4.Size = New System.Drawing.Size(599, 149)
        Me.DataGridView4.TabIndex = 0
        'GroupBox1
        Me.GroupBox1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupBox1.Controls.Add(Me.Num2)
        Me.GroupBox1.Controls.Add(Me.Label45)
        Me.GroupBox1.Controls.Add(Me.Button13)
        Me.GroupBox1.Controls.Add(Me.Button11)
        Me.GroupBox1.Controls.Add(Me.TextBox28)
        Me.GroupBox1.Controls.Add(Me.TextBox27)
        Me.GroupBox1.Controls.Add(Me.Button8)
        Me.GroupBox1.Controls.Add(Me.Button7)
        Me.GroupBox1.Controls.Add(Me.TextBox3)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.DateTimePicker1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(749, 137)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "编辑"
        'Num2
        Me.Num2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Num2.Font = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.Num2.Location = New System.Drawing.Point(568, 24)
        Me.Num2.Maximum = New Decimal(New Integer() {99, 0, 0, 0})
        Me.Num2.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.Num2.Name = "Num2"
        Me.Num2.Size = New System.Drawing.Size(37, 26)
        Me.Num2.TabIndex = 106
        Me.Num2.Value = New Decimal(New Integer() {1, 0, 0, 0})
        'Label45
        Me.Label45.Location = New System.Drawing.Point(477, 29)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(85, 17)
        Me.Label45.TabIndex = 57
        Me.Label45.Text = "打印份数："
        Me.Label45.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Button13
        Me.Button13.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button13.Location = New System.Drawing.Point(276, 102)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(92, 27)
        Me.Button13.TabIndex = 55
        Me.Button13.Text = "全部删除"
        'Button11
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(162, 102)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(92, 27)
        Me.Button11.TabIndex = 54
        Me.Button11.Text = "删除"
        'TextBox28
        Me.TextBox28.Location = New System.Drawing.Point(72, 58)
        Me.TextBox28.Name = "TextBox28"
        Me.TextBox28.Size = New System.Drawing.Size(169, 23)
        Me.TextBox28.TabIndex = 53
        'TextBox27
        Me.TextBox27.Location = New System.Drawing.Point(72, 23)
        Me.TextBox27.Name = "TextBox27"
        Me.TextBox27.Size = New System.Drawing.Size(382, 23)
        Me.TextBox27.TabIndex = 52
        'Button8
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button8.Location = New System.Drawing.Point(628, 36)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(92, 43)
        Me.Button8.TabIndex = 51
        Me.Button8.Text = "添加"
        'Button7
        Me.Button7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button7.Location = New System.Drawing.Point(387, 102)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(92, 27)
        Me.Button7.TabIndex = 50
        Me.Button7.Text = "修改"
        'TextBox3
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBox3.Font = New System.Drawing.Font("宋体", 10.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(332, 58)
        Me.TextBox3.MaxLength = 10
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.ReadOnly = True
        Me.TextBox3.Size = New System.Drawing.Size(104, 23)
        Me.TextBox3.TabIndex = 4
        'Label3
        Me.Label3.Location = New System.Drawing.Point(260, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 19)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "鉴定日期："
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label2
        Me.Label2.Location = New System.Drawing.Point(10, 60)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 19)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "鉴定人："
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'Label1
        Me.Label1.Location = New System.Drawing.Point(12, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 17)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "学名："
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'DateTimePicker1
        Me.DateTimePicker1.CalendarFont = New System.Drawing.Font("宋体", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(134, Byte))
        Me.DateTimePicker1.Location = New System.Drawing.Point(430, 58)
        Me.DateTimePicker1.MinDate = New Date(2010, 12, 10, 0, 0, 0, 0)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(24, 23)
        Me.DateTimePicker1.TabIndex = 7
        Me.DateTimePicker1.Value = New Date(2010, 12, 10, 0, 0, 0, 0)
        'TabPage6
        Me.TabPage6.Controls.Add(Me.GroupBox13)
        Me.TabPage6.Controls.Add(Me.GroupBox14)
        Me.TabPage6.Controls.Add(Me.GroupBox12)
        Me.TabPage6.Controls.Add(Me.GroupBox11)
        Me.TabPage6.Controls.Add(Me.GroupBox10)
        Me.TabPage6.Location = New System.Drawing.Point(4, 24)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(774, 525)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "数据管理"
        Me.TabPage6.UseVisualStyleBackColor = True
        'GroupBox13
        Me.GroupBox13.Controls.Add(Me.ProgressBar3)
        Me.GroupBox13.Controls.Add(Me.Button28)
        Me.GroupBox13.Controls.Add(Me.RichTextBox5)
        Me.GroupBox13.Controls.Add(Me.Button30)
        Me.GroupBox13.Location = New System.Drawing.Point(17, 234)
        Me.GroupBox13.Name = "GroupBox13"
        Me.GroupBox13.Size = New System.Drawing.Size(741, 101)
        Me.GroupBox13.TabIndex = 59
        Me.GroupBox13.TabStop = False
        Me.GroupBox13.Text = "学名导入"
        'ProgressBar3
        Me.ProgressBar3.Location = New System.Drawing.Point(379, 74)
        Me.ProgressBar3.Name = "ProgressBar3"
        Me.ProgressBar3.Size = New System.Drawing.Size(249, 16)
        Me.ProgressBar3.TabIndex = 53
        Me.ProgressBar3.Visible = False
        'Button28
        Me.Button28.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button28.Location = New System.Drawing.Point(634, 20)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(92, 32)
        Me.Button28.TabIndex = 55
        Me.Button28.Text = "打开文件"
        'RichTextBox5
        Me.RichTextBox5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox5.ForeColor = System.Drawing.Color.DarkRed
        Me.RichTextBox5.Location = New System.Drawing.Point(6, 20)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.ReadOnly = True
        Me.RichTextBox5.Size = New System.Drawing.Size(622, 70)
        Me.RichTextBox5.TabIndex = 54
        Me.RichTextBox5.Text = "    可导入EXCEL文件，数据表首行为字段名，必须包括学名和科名两个字段名。"
        'Button30
        Me.Button30.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button30.Location = New System.Drawing.Point(634, 58)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(92, 32)
        Me.Button30.TabIndex = 49
        Me.Button30.Text = "开始导入"
        'GroupBox14
        Me.GroupBox14.Controls.Add(Me.Button31)
        Me.GroupBox14.Controls.Add(Me.RichTextBox6)
        Me.GroupBox14.Controls.Add(Me.Button29)
        Me.GroupBox14.Location = New System.Drawing.Point(18, 443)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(741, 74)
        Me.GroupBox14.TabIndex = 58
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "备份与恢复"
        'Button31
        Me.Button31.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button31.Location = New System.Drawing.Point(489, 22)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(92, 31)
        Me.Button31.TabIndex = 55
        Me.Button31.Text = "备份"
        'RichTextBox6
        Me.RichTextBox6.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox6.ForeColor = System.Drawing.Color.DarkRed
        Me.RichTextBox6.Location = New System.Drawing.Point(6, 20)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.ReadOnly = True
        Me.RichTextBox6.Size = New System.Drawing.Size(401, 38)
        Me.RichTextBox6.TabIndex = 54
        Me.RichTextBox6.Text = ""
        'Button29
        Me.Button29.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button29.Location = New System.Drawing.Point(634, 22)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(92, 31)
        Me.Button29.TabIndex = 50
        Me.Button29.Text = "恢复"
        'GroupBox12
        Me.GroupBox12.Controls.Add(Me.RichTextBox4)
        Me.GroupBox12.Controls.Add(Me.Button19)
        Me.GroupBox12.Location = New System.Drawing.Point(18, 345)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(741, 74)
        Me.GroupBox12.TabIndex = 56
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "采集记录导出"
        'RichTextBox4
        Me.RichTextBox4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox4.ForeColor = System.Drawing.Color.DarkRed
        Me.RichTextBox4.Location = New System.Drawing.Point(6, 20)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.ReadOnly = True
        Me.RichTextBox4.Size = New System.Drawing.Size(622, 38)
        Me.RichTextBox4.TabIndex = 54
        Me.RichTextBox4.Text = ""
        'Button19
        Me.Button19.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button19.Location = New System.Drawing.Point(634, 22)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(92, 31)
        Me.Button19.TabIndex = 50
        Me.Button19.Text = "导出"
        'GroupBox11
        Me.GroupBox11.Controls.Add(Me.ProgressBar2)
        Me.GroupBox11.Controls.Add(Me.Button26)
        Me.GroupBox11.Controls.Add(Me.RichTextBox3)
        Me.GroupBox11.Controls.Add(Me.Button27)
        Me.GroupBox11.Location = New System.Drawing.Point(18, 123)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(741, 101)
        Me.GroupBox11.TabIndex = 55
        Me.GroupBox11.TabStop = False
        Me.GroupBox11.Text = "鉴定记录导入"
        'ProgressBar2
        Me.ProgressBar2.Location = New System.Drawing.Point(379, 74)
        Me.ProgressBar2.Name = "ProgressBar2"
        Me.ProgressBar2.Size = New System.Drawing.Size(249, 16)
        Me.ProgressBar2.TabIndex = 53
        Me.ProgressBar2.Visible = False
        'Button26
        Me.Button26.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button26.Location = New System.Drawing.Point(634, 20)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(92, 32)
        Me.Button26.TabIndex = 55
        Me.Button26.Text = "打开文件"
        'RichTextBox3
        Me.RichTextBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox3.ForeColor = System.Drawing.Color.DarkRed
        Me.RichTextBox3.Location = New System.Drawing.Point(6, 20)
        Me.RichTextBox3.Name = "RichTextBox3"
        Me.RichTextBox3.ReadOnly = True
        Me.RichTextBox3.Size = New System.Drawing.Size(622, 70)
        Me.RichTextBox3.TabIndex = 54
        Me.RichTextBox3.Text = "    可导入EXCEL文件，数据表首行为字段名，必须包括学名、鉴定人和鉴定日期三个字段。注意E" & _
            "XCEL数据表中每列的数据类型应保持一致，否则有些数据将无法导入。"
        'Button27
        Me.Button27.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button27.Location = New System.Drawing.Point(634, 58)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(92, 32)
        Me.Button27.TabIndex = 49
        Me.Button27.Text = "开始导入"
        'GroupBox10
        Me.GroupBox10.Controls.Add(Me.ProgressBar1)
        Me.GroupBox10.Controls.Add(Me.Button23)
        Me.GroupBox10.Controls.Add(Me.RichTextBox1)
        Me.GroupBox10.Controls.Add(Me.Button12)
        Me.GroupBox10.Location = New System.Drawing.Point(18, 13)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(741, 101)
        Me.GroupBox10.TabIndex = 54
        Me.GroupBox10.TabStop = False
        Me.GroupBox10.Text = "采集记录导入"
        'ProgressBar1
        Me.ProgressBar1.Location = New System.Drawing.Point(379, 73)
        Me.ProgressBar1.Name = "ProgressBar1"
        Me.ProgressBar1.Size = New System.Drawing.Size(249, 16)
        Me.ProgressBar1.TabIndex = 53
        Me.ProgressBar1.Visible = False
        'Button23
        Me.Button23.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button23.Location = New System.Drawing.Point(634, 19)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(92, 32)
        Me.Button23.TabIndex = 55
        Me.Button23.Text = "打开文件"
        'RichTextBox1
        Me.RichTextBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ForeColor = System.Drawing.Color.DarkRed
        Me.RichTextBox1.Location = New System.Drawing.Point(6, 20)
        Me.RichTextBox1.Margin = New System.Windows.Forms.Padding(30, 3, 3, 3)
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.Size = New System.Drawing.Size(622, 69)
        Me.RichTextBox1.TabIndex = 54
        Me.RichTextBox1.Text = "    可导入EXCEL文件，数据表首行为字段名；字段名与下列名称相同的数据才能导入，顺序可以不同。注意EXC" & _
            "EL数据表中每列的数据类型应保持一致，否则有些数据将无法导入。"
        'Button12
        Me.Button12.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button12.Location = New System.Drawing.Point(634, 57)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(92, 32)
        Me.Button12.TabIndex = 49
        Me.Button12.Text = "开始导入"
        'TabPage5
        Me.TabPage5.Controls.Add(Me.RichTextBox2)
        Me.TabPage5.Location = New System.Drawing.Point(4, 24)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(774, 525)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "帮助"
        Me.TabPage5.UseVisualStyleBackColor = True
        'RichTextBox2
        Me.RichTextBox2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.RichTextBox2.Location = New System.Drawing.Point(3, 3)
        Me.RichTextBox2.Name = "RichTextBox2"
        Me.RichTextBox2.ReadOnly = True
        Me.RichTextBox2.Size = New System.Drawing.Size(768, 519)
        Me.RichTextBox2.TabIndex = 0
        Me.RichTextBox2.Text = ""
        'connectionstr
        Me.connectionstr.ConnectionString = resources.GetString("connectionstr.ConnectionString")
        'Label33
        Me.Label33.ForeColor = System.Drawing.Color.Maroon
        Me.Label33.Location = New System.Drawing.Point(26, 426)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(138, 16)
        Me.Label33.TabIndex = 48
        Me.Label33.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        'OpenFileDialog2
        Me.OpenFileDialog2.FileName = "OpenFileDialog2"
        'SkinEngine1
        Me.SkinEngine1.SerialNumber = ""
        Me.SkinEngine1.SkinFile = Nothing
        'LabelMaker
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 14)
        Me.ClientSize = New System.Drawing.Size(800, 573)
        Me.Controls.Add(Me.Tab1)
        Me.Controls.Add(Me.Label33)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "LabelMaker"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "EasyLabels  3.0.1"
        Me.Tab1.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.Num1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.Num2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage6.ResumeLayout(False)
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox10.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Tab1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Button18 As System.Windows.Forms.Button
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents TextBox26 As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents TextBox24 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox23 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox22 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox21 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox20 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox19 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox18 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox17 As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents TextBox7 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox11 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents GroupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents TextBox12 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents TextBox15 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox16 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents GroupBox6 As System.Windows.Forms.GroupBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents DataGridView3 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox5 As System.Windows.Forms.GroupBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents DataGridView2 As System.Windows.Forms.DataGridView
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents Button24 As System.Windows.Forms.Button
    Friend WithEvents ListBox6 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox5 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Num1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents TextBox25 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox32 As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents TextBox33 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents TextBox47 As System.Windows.Forms.TextBox
    Friend WithEvents Label60 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents Label68 As System.Windows.Forms.Label
    Friend WithEvents Label69 As System.Windows.Forms.Label
    Friend WithEvents Label70 As System.Windows.Forms.Label
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents TextBox54 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox55 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox58 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox59 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox60 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox62 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox63 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox64 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox65 As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents TextBox66 As System.Windows.Forms.TextBox
    Friend WithEvents DateTimePicker4 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents DataGridView5 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents DataGridView4 As System.Windows.Forms.DataGridView
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Num2 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents TextBox28 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox27 As System.Windows.Forms.TextBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox13 As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar3 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox5 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents GroupBox14 As System.Windows.Forms.GroupBox
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox6 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents GroupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents RichTextBox4 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    Friend WithEvents GroupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar2 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox3 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents ProgressBar1 As System.Windows.Forms.ProgressBar
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents RichTextBox1 As System.Windows.Forms.RichTextBox
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents RichTextBox2 As System.Windows.Forms.RichTextBox
    Friend WithEvents connectionstr As System.Data.OleDb.OleDbConnection
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Folder As System.Windows.Forms.FolderBrowserDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog2 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SkinEngine1 As Sunisoft.IrisSkin.SkinEngine
    End Class
