' Wraps an embedded Crystal Reports layout as a strongly typed ReportClass. The engine finds the
' layout through the resource name returned here. The five section properties then read from the
' loaded ReportDefinition by position, so they depend on that layout having been found.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.ComponentModel

Public Class CryGS_101N
    Inherits ReportClass

    ' Methods
    Public Sub New()
        MyBase.New
    End Sub


    ' Properties
    Public Overrides Property ResourceName As String
        Get
            ' This value is fixed because the setter below discards whatever is assigned, so the
            ' layout name cannot be changed at run time.
            Return "CryGS_101N.rpt"
        End Get
        Set(ByVal Value As String)
            ' Do nothing
        End Set
    End Property

    ''' <summary>
    ''' This is kept out of the property grid and out of designer-generated code. SectionN reads
    ''' zero-based index N-1, so Section1 is index 0.
    ''' </summary>
    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Section1 As Section
        Get
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Section2 As Section
        Get
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section3 As Section
        Get
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property

    <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)> _
    Public ReadOnly Property Section4 As Section
        Get
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property

    <DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden), Browsable(False)> _
    Public ReadOnly Property Section5 As Section
        Get
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property

End Class
