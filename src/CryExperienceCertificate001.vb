' Ties one Crystal Reports layout, embedded as an .rpt resource, to a typed report class, and
' supplies a component that report viewers or report sources use to create and cache that report.
' The report class reaches the layout's first five sections by position. The cached component
' returns a new report each time and keeps fixed cache settings.
Option Strict Off
Option Explicit On

Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.ComponentModel


Public Class CryExperienceCertificate001
    Inherits ReportClass

    Public Overrides Property ResourceName() As String
        Get
            ' Loading uses the embedded resource with exactly this name, so a renamed .rpt file
            ' needs this string updated. Setting the property changes nothing.
            Return "CryExperienceCertificate001.rpt"
        End Get
        Set(ByVal value As String)
            ' Do nothing
        End Set
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section1() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Positions are zero-based, so Section1 is index 0 and Section5 is index 4. The layout
            ' must have five or more sections for every property to work. The attributes hide
            ' these properties from the property grid and from designer-generated code.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section2() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False)> _
    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Section4() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <DesignerSerializationVisibility(System.ComponentModel.DesignerSerializationVisibility.Hidden)> _
    <Browsable(False)> _
    Public ReadOnly Property Section5() As CrystalDecisions.CrystalReports.Engine.Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

End Class

''' <summary>
''' The toolbox icon is read from the report.bmp resource in the assembly that defines
''' ExportOptions.
''' </summary>
<ToolboxBitmapAttribute(GetType(CrystalDecisions.Shared.ExportOptions), "report.bmp")> _
Public Class CachedCryExperienceCertificate001
    Inherits Component
    Implements ICachedReport
    Public Overridable Function CreateReport() As ReportDocument Implements CrystalDecisions.ReportSource.ICachedReport.CreateReport
        Dim report As CryExperienceCertificate001 = New CryExperienceCertificate001

        ' Every call produces its own report instance. Copying Site places it in this component's
        ' container, or leaves it unsited when this component has no site.
        report.Site = Me.Site

        Return report
    End Function

    Public Overridable Property IsCacheable() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.IsCacheable
        Get
            ' Fixed at true, so the caching layer may keep and reuse reports of this type.
            Return True
        End Get
        Set(ByVal Value As Boolean)
            ' Do nothing. Cacheability is embedded in this class
        End Set
    End Property

    Public Overridable Property ShareDBLogonInfo() As Boolean Implements CrystalDecisions.ReportSource.ICachedReport.ShareDBLogonInfo
        Get
            ' Fixed at false, so database logon info is not shared through the cache.
            Return False
        End Get
        Set(ByVal Value As Boolean)
            ' Do nothing. ShareDBLogonInfo is embedded in this class
        End Set
    End Property

    Public Overridable Property CacheTimeOut() As TimeSpan Implements CrystalDecisions.ReportSource.ICachedReport.CacheTimeOut
        Get
            Return CachedReportConstants.DEFAULT_TIMEOUT
        End Get
        Set(ByVal Value As TimeSpan)
            ' Do nothing.	CacheTimeOut is embedded in this class.
        End Set
    End Property

    Public Overridable Function GetCustomizedCacheKey(ByVal request As RequestContext) As String Implements CrystalDecisions.ReportSource.ICachedReport.GetCustomizedCacheKey
        ' Returning Nothing gives no custom key, leaving cache keying to the framework default.
        Dim key As String = Nothing

        Return key
    End Function


End Class
