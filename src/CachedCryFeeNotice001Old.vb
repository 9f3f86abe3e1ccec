''' <summary>
''' Lets the Crystal Reports cache build and hold VeldeTra.CryFeeNotice001Old reports: CreateReport
''' makes each new instance, and the fixed getters decide that copies are cached, for how long, and
''' without shared database logon.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCryFeeNotice001Old
  Inherits Global.System.ComponentModel.Component
  Implements Global.CrystalDecisions.ReportSource.ICachedReport

  ''' <summary>
  ''' The empty setter drops any value, so this report stays cacheable whatever is assigned.
  ''' </summary>
  Public Overridable Property IsCacheable() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.IsCacheable
    Get
      Return True
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  Public Overridable Property ShareDBLogonInfo() As Boolean Implements Global.CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
    Get
      Return False
    End Get
    Set(ByVal value As Boolean)
    End Set
  End Property

  ''' <summary>
  ''' The timeout is pinned to the library default constant; assigned values are lost.
  ''' </summary>
  Public Overridable Property CacheTimeOut() As TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(ByVal value As TimeSpan)
    End Set
  End Property

  Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
    Dim tempReport As Global.VeldeTra.CryFeeNotice001Old = New Global.VeldeTra.CryFeeNotice001Old
    ' Sharing this component's Site places the report in the same container; it is Nothing when
    ' the wrapper is unsited.
    tempReport.Site = Me.Site
    Return tempReport
  End Function

  Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Nothing means no custom cache key, so the request argument plays no part.
    Dim key As String = Nothing
    Return key
  End Function
End Class
