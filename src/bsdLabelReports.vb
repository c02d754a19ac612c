<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class bsdLabelReports
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.ReportView1 = New CrystalDecisions.Windows.Forms.CrystalReportViewer
        Me.SuspendLayout()
        'ReportView1
        Me.ReportView1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ReportView1.Name = "ReportView1"
        'bsdLabelReports
        Me.ClientSize = New System.Drawing.Size(640, 480)
        Me.Controls.Add(Me.ReportView1)
        Me.Name = "bsdLabelReports"
        Me.Text = "标签预览"
        Me.ResumeLayout(False)
    End Sub
    ''' <summary>
    ''' Fills the whole form; callers assign its ReportSource before the form is shown.
    ''' </summary>
    Friend WithEvents ReportView1 As CrystalDecisions.Windows.Forms.CrystalReportViewer
End Class
