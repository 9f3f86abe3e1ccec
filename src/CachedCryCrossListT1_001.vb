#Region "CachedCryCrossListT1_001"
'''<summary>
'''CachedCryCrossListT1_001
'''</summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCryCrossListT1_001
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    
    ''' <summary>
    ''' Parameterless constructor; nothing else needs setting up, since each ICachedReport member
    ''' returns a fixed value or a new report.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' The getter always returns true, so instances may be kept in the cache. The empty setter
    ''' discards any value. BrowsableAttribute(false) hides it from the property grid.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return true
        End Get
        Set
        End Set
    End Property
    
    ''' <summary>
    ''' Fixed at false, so cached CryCrossListT1_001 reports are marked as not sharing database
    ''' logon information; assignments are dropped.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return false
        End Get
        Set
        End Set
    End Property
    
    ''' <summary>
    ''' Returns the library's DEFAULT_TIMEOUT constant; an assigned TimeSpan has no effect.
    ''' </summary>
    <Global.System.ComponentModel.BrowsableAttribute(false)>  _
    Public Overridable Property CacheTimeOut() As Global.System.TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set
        End Set
    End Property
    
    ''' <summary>
    ''' Creates a new CryCrossListT1_001 for each call. That class reads its layout from
    ''' "CryCrossListT1_001.rpt".
    ''' </summary>
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As CryCrossListT1_001 = New CryCrossListT1_001
        ' Copies this component's Site so the report joins the same container.
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    ''' <summary>
    ''' Returns Nothing for every request without reading it, so no custom cache key is supplied.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
#End Region
