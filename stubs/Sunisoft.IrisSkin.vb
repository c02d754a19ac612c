' Stand-in for Sunisoft.IrisSkin, a skinning renderer that is not rebuilt here: the SkinEngine keeps
' the serial number and the skin file it is given and paints nothing, so no skin file is needed.
Namespace Global.Sunisoft.IrisSkin

    Public Class SkinEngine
        Inherits System.ComponentModel.Component

        Public Sub New(ByVal owner As System.ComponentModel.Component)
        End Sub

        Public Property SerialNumber As String
        Public Property SkinFile As String
    End Class
End Namespace
