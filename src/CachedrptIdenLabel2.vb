' Wraps the rptIdenLabel2 report as a component that the Crystal Reports caching layer can use:
' CreateReport builds a new report instance on each call, and the properties supply the cache
' settings. Every property getter returns a fixed value, so assigning to these properties changes
' nothing.
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Drawing.Printing
Imports System.ComponentModel


<ToolboxBitmap(GetType(ExportOptions), "report.bmp")> _
Public Class CachedrptIdenLabel2
    Inherits Component
    Implements ICachedReport

    Public Sub New()
        MyBase.New
    End Sub
#Region " Exposed ICachedReport overridable methods "
public overridable function GetCustomizedCacheKey(request As  CrystalDecisions.Shared.RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
		' No key is built from the request, so the function always returns Nothing.
		dim cachekey as string = Nothing
		Return cachekey
end function

Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
		Dim newReport As New rptIdenLabel2()
        ' Gives the new report the same Site as this component.
        newReport.Site = Me.Site
		Return newReport
End function

Public Overridable Property CacheTimeOut As System.TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
		get 
			' Always the library's default timeout, because the setter discards any assigned
			' value.
			return CachedReportConstants.DEFAULT_TIMEOUT
		end get
		set
		end set
end property

Public Overridable Property ShareDBLogonInfo As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
		get 
			return False
		end get
		set
			'The Default is false
		end set
end property

Public Overridable Property IsCacheable As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
		get 
			' Always reports the report as cacheable, whatever value is assigned.
			return True
		end get
		set
			'the Default is True
		end set
end property
#End Region
End Class
