#Region "CachedCryCrossListBlank002"
'''<summary>
'''CachedCryCrossListBlank002
'''</summary>
<Global.System.Drawing.ToolboxBitmapAttribute(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCryCrossListBlank002
    Inherits Global.System.ComponentModel.Component
    Implements Global.CrystalDecisions.ReportSource.ICachedReport
    
    ''' <summary>
    ''' Parameterless constructor; nothing else needs setting up, because each ICachedReport member
    ''' returns a constant or creates a report.
    ''' </summary>
    Public Sub New()
        MyBase.New
    End Sub
    
    ''' <summary>
    ''' Always returns true, so the report may be cached. Values given to the empty setter are
    ''' discarded. BrowsableAttribute(false) keeps it out of the property grid.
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
    ''' The getter is fixed at false, so cached CryCrossListBlank002 reports do not share database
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
    ''' Returns the library's DEFAULT_TIMEOUT constant; an assigned TimeSpan is ignored.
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
    ''' Returns a new CryCrossListBlank002 on every call. That class loads its layout from the
    ''' resource "CryCrossListBlank002.rpt".
    ''' </summary>
    Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim rpt As CryCrossListBlank002 = New CryCrossListBlank002
        ' Hands this component's Site to the report so both live in the same container.
        rpt.Site = Me.Site
        Return rpt
    End Function
    
    ''' <summary>
    ''' The request argument is never read and Nothing is returned every time, so no customized key
    ''' is supplied.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String = Nothing
        Return key
    End Function
End Class
#End Region
