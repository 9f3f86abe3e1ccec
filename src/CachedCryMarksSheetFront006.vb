''' <summary>
''' Supplies the Crystal Reports caching layer with CryMarksSheetFront006 documents through the
''' ICachedReport interface. CreateReport builds a new VeldeTra.CryMarksSheetFront006 on each call
''' and gives it this component's Site, so the report sits in the same hosting container. The
''' getters return fixed values: cacheable is true, logon sharing is false, and the timeout is the
''' library's DEFAULT_TIMEOUT. Their setters are empty, so assigning these properties changes
''' nothing. GetCustomizedCacheKey never reads the request and returns Nothing.
''' </summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> Public Class CachedCryMarksSheetFront006
    Inherits Global.System.ComponentModel.Component
Implements Global.CrystalDecisions.ReportSource.ICachedReport

    
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean  Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan  Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property

    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As New VeldeTra.CryMarksSheetFront006
        rpt.Site = Me.Site
        Return rpt
    End Function

    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
