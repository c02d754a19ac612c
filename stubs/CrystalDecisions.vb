' Stand-in for Crystal Reports (CrystalDecisions): a report renderer and a printer are not rebuilt
' here. No .rpt file is read; a report is plain text: its ResourceName, its parameter values, then
' each data row's values. CrystalReportViewer shows that text, and PrintToPrinter writes it to
' standard output in place of a printer.
Namespace Global.CrystalDecisions.CrystalReports.Engine

    Public Class ReportDocument
        Inherits System.ComponentModel.Component

        Private data As DataTable
        Private ReadOnly parameters As New SortedDictionary(Of Integer, Object)

        Public Overridable Property ResourceName As String
        Public ReadOnly Property ReportDefinition As New ReportDefinition

        Public Sub SetDataSource(ByVal dataSource As DataTable)
            data = dataSource
        End Sub

        Public Sub SetParameterValue(ByVal index As Integer, ByVal value As Object)
            parameters(index) = value
        End Sub

        Public Sub PrintToPrinter(ByVal nCopies As Integer, ByVal collated As Boolean, ByVal startPageN As Integer, ByVal endPageN As Integer)
            For copy As Integer = 1 To nCopies
                Console.Write(ToText())
            Next
        End Sub

        Friend Function ToText() As String
            Dim text As New System.Text.StringBuilder
            text.AppendLine(ResourceName)
            For Each value As Object In parameters.Values
                text.AppendLine(Convert.ToString(value))
            Next
            For Each row As DataRow In data.Rows
                text.AppendLine(String.Join(vbTab, row.ItemArray))
            Next
            Return text.ToString()
        End Function
    End Class

    Public Class ReportClass
        Inherits ReportDocument
    End Class

    Public Class ReportDefinition
        Public ReadOnly Property Sections As New List(Of Section)
    End Class

    Public Class Section
    End Class
End Namespace

Namespace Global.CrystalDecisions.Shared

    Public Class ExportOptions
    End Class

    Public Class RequestContext
    End Class
End Namespace

Namespace Global.CrystalDecisions.ReportSource

    Public Interface ICachedReport
        Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As String
        Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument
        Property CacheTimeOut As TimeSpan
        Property ShareDBLogonInfo As Boolean
        Property IsCacheable As Boolean
    End Interface

    Public NotInheritable Class CachedReportConstants
        Public Shared ReadOnly DEFAULT_TIMEOUT As TimeSpan = TimeSpan.FromMinutes(10)
    End Class
End Namespace

Namespace Global.CrystalDecisions.Windows.Forms

    ' Shows its ReportSource as text, read when the viewer is shown, so that parameters set after
    ' ReportSource show too.
    Public Class CrystalReportViewer
        Inherits System.Windows.Forms.TextBox

        Public Sub New()
            Multiline = True
            [ReadOnly] = True
            WordWrap = False
            ScrollBars = System.Windows.Forms.ScrollBars.Both
        End Sub

        Public Property ReportSource As Object

        Protected Overrides Sub OnHandleCreated(ByVal e As EventArgs)
            MyBase.OnHandleCreated(e)
            Text = CType(ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument).ToText()
        End Sub
    End Class
End Namespace
