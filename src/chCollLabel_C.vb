''' <summary>
''' Crystal Reports report class naming the chCollLabel_C.rpt resource; assigning ResourceName has
''' no effect.
''' </summary>
Public Class chCollLabel_C
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "chCollLabel_C.rpt"
        End Get
        Set(ByVal value As String)
            '不执行任何操作
        End Set
    End Property
End Class
