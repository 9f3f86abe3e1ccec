' Lets the report cache create CryStockShortList001 reports through ICachedReport, answering every
' query with a fixed value. The cache reads the policy properties, calls CreateReport when it
' needs a report object, and asks GetCustomizedCacheKey for each request. No member keeps state
' between calls.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel

<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), ("report.bmp"))> _
Public Class CachedCryStockShortList001
    Inherits Component
    Implements ICachedReport

    ''' <summary>
    ''' The getter is constant and the setter drops its value, so assigning False changes nothing.
    ''' To change caching, override the property in a subclass.
    ''' </summary>
    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            Return True
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            ' Do nothing
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal value As TimeSpan)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' Builds a new CryStockShortList001 on every call and copies this component's Site onto it.
    ''' The caller owns the returned instance.
    ''' </summary>
    Public Overridable Function CreateReport() As CrystalDecisions.CrystalReports.Engine.ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As New CryStockShortList001
        report.Site = Me.Site
        Return report
    End Function

    ''' <summary>
    ''' Returns Nothing for every request and never reads request.
    ''' </summary>
    Public Overridable Function GetCustomizedCacheKey(ByVal request As CrystalDecisions.Shared.RequestContext) As System.String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        Dim key As String
        key = Nothing

        Return key
    End Function
End Class
