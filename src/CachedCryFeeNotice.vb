''' <summary>
''' Lets the Crystal Reports cache build and hold VeldeTra.CryFeeNotice reports: CreateReport makes
''' each new instance, and the fixed getters decide that copies are cached, for how long, and
''' without shared database logon.
''' </summary>
<Global.System.Drawing.ToolboxBitmap(GetType(Global.CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCryFeeNotice
  Inherits Global.System.ComponentModel.Component
  Implements Global.CrystalDecisions.ReportSource.ICachedReport

  ''' <summary>
  ''' The getter always returns True; the empty setter means caching cannot be turned off by
  ''' assignment.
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
  ''' Any TimeSpan written here is discarded, so the timeout stays the library default.
  ''' </summary>
  Public Overridable Property CacheTimeOut() As TimeSpan Implements Global.CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
    Get
      Return Global.CrystalDecisions.ReportSource.CachedReportConstants.DEFAULT_TIMEOUT
    End Get
    Set(ByVal value As TimeSpan)
    End Set
  End Property

  Public Overridable Function CreateReport() As Global.CrystalDecisions.CrystalReports.Engine.ReportDocument Implements Global.CrystalDecisions.ReportSource.ICachedReport.CreateReport
    Dim tempReport As Global.VeldeTra.CryFeeNotice = New Global.VeldeTra.CryFeeNotice
    ' Passing on this component's Site puts the report in the same container; an unsited wrapper
    ' passes Nothing.
    tempReport.Site = Me.Site
    Return tempReport
  End Function

  Public Overridable Function GetCustomizedCacheKey(ByVal request As Global.CrystalDecisions.Shared.RequestContext) As String Implements Global.CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
    ' Returning Nothing gives no custom key, so the request argument is never consulted.
    Dim key As String = Nothing
    Return key
  End Function
End Class
