#Region "CachedCryCrossListT1_003_Old"
'''<summary>
'''CachedCryCrossListT1_003_Old
'''</summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCryCrossListT1_003_Old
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
    ''' The getter always returns true, so instances may be cached. The setter drops assigned
    ''' values. BrowsableAttribute(false) keeps it out of the property grid.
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
    ''' Fixed at false, so cached CryCrossListT1_003_Old reports are marked as not sharing database
    ''' logon information; setting it changes nothing.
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
    ''' Returns the library's DEFAULT_TIMEOUT constant; an assigned TimeSpan is discarded.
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
    ''' Returns a new CryCrossListT1_003_Old on every call. That class loads
    ''' "CryCrossListT1_003_Old.rpt".
    ''' </summary>
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As CryCrossListT1_003_Old = New CryCrossListT1_003_Old
        ' Copies this component's Site onto the report so both share a container.
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    ''' <summary>
    ''' Never reads the request and returns Nothing each time, so no custom cache key is supplied.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
#End Region
