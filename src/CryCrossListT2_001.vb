#Region "CryCrossListT2_001"
'''<summary>
'''CryCrossListT2_001 - Auto-generated Class
'''</summary>
Public Class CryCrossListT2_001
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    ''' <summary>
    ''' ReportClass finds the embedded report layout by this name, so it must match the .rpt
    ''' resource in the assembly. The empty setter keeps the value fixed at
    ''' "CryCrossListT2_001.rpt".
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CryCrossListT2_001.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Browsable(false) hides the property from the property grid, and
    ''' DesignerSerializationVisibility.Hidden keeps it out of designer serialization. The value
    ''' comes from the loaded layout on each read.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Section indices are zero-based, so Section1 reads index 0 and Section5 reads index
            ' 4. ReportDefinition is consulted on every call, and the layout is assumed to contain
            ' at least five sections.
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
            ' Index 4, the fifth section and the last one exposed by this class.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class
#End Region
