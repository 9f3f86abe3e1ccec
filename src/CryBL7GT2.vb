#Region "CryBL7GT2"
'''<summary>
'''CryBL7GT2 - Auto-generated Class
'''</summary>
Public Class CryBL7GT2
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    ''' <summary>
    ''' ReportClass uses this name to locate the embedded report layout, so it must match the .rpt
    ''' resource built into the assembly. The setter ignores assignments, which keeps the name fixed
    ''' at "CryBL7GT2.rpt".
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CryBL7GT2.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Browsable(false) hides the property from the property grid, and
    ''' DesignerSerializationVisibility.Hidden keeps it out of designer-written code. The value
    ''' comes from the loaded layout, not from stored state.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections is zero-based, so Section1 maps to index 0 and Section5 to index 4.
            ' ReportDefinition is read again on every call, and the five accessors assume the
            ' layout defines at least five sections.
            Return Me.ReportDefinition.Sections(0)
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section2() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 1, the second section of the layout.
            Return Me.ReportDefinition.Sections(1)
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section3() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 2, the third section.
            Return Me.ReportDefinition.Sections(2)
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section4() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 3, the fourth section.
            Return Me.ReportDefinition.Sections(3)
        End Get
    End Property
    
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section5() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Index 4, the fifth and last section exposed here. Sections beyond it have no
            ' accessor.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class
#End Region
