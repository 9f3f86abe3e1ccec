#Region "CryCrossListT1_003_Old"
'''<summary>
'''CryCrossListT1_003_Old - Auto-generated Class
'''</summary>
Public Class CryCrossListT1_003_Old
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    ''' <summary>
    ''' ReportClass locates the embedded report layout by this name, so it must match the .rpt
    ''' resource built into the assembly. The setter ignores assignments, keeping it fixed at
    ''' "CryCrossListT1_003_Old.rpt".
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CryCrossListT1_003_Old.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Browsable(false) hides the property from the property grid, and
    ''' DesignerSerializationVisibility.Hidden keeps it out of designer-written code. The section is
    ''' taken from the loaded layout rather than stored.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections is zero-based: Section1 is index 0 and Section5 is index 4. Each getter
            ' reads ReportDefinition on every call, and the five accessors assume the layout
            ' defines at least five sections.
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
            ' Index 4, the fifth section and the last one given an accessor.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class
#End Region
