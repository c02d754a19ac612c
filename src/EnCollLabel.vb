''' <summary>
''' Crystal Reports report class naming the EnCollLabel.rpt resource; assigning ResourceName has no
''' effect.
''' </summary>
Public Class EnCollLabel
    Inherits CrystalDecisions.CrystalReports.Engine.ReportClass

    Public Overrides Property ResourceName() As String
        Get
            Return "EnCollLabel.rpt"
        End Get
        Set(ByVal value As String)
            '不执行任何操作
        End Set
    End Property
End Class
