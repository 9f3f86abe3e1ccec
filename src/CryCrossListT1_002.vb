#Region "CryCrossListT1_002"
'''<summary>
'''CryCrossListT1_002 - Auto-generated Class
'''</summary>
Public Class CryCrossListT1_002
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    ''' <summary>
    ''' ReportClass loads the embedded report layout by this name, so it must match the .rpt
    ''' resource compiled into the assembly. Assigned values are dropped, so the name stays
    ''' "CryCrossListT1_002.rpt".
    ''' </summary>
    Public Overrides Property ResourceName() As String
        Get
            Return "CryCrossListT1_002.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
    
    ''' <summary>
    ''' Browsable(false) hides the property from the property grid, and
    ''' DesignerSerializationVisibility.Hidden stops the designer from serializing it. The value is
    ''' read from the loaded layout each time.
    ''' </summary>
    <Global.System.ComponentModel.Browsable(false),  _
     Global.System.ComponentModel.DesignerSerializationVisibility(Global.System.ComponentModel.DesignerSerializationVisibility.Hidden)>  _
    Public ReadOnly Property Section1() As Global.CrystalDecisions.CrystalReports.Engine.Section
        Get
            ' Sections is zero-based, so SectionN maps to index N minus 1; for example Section1
            ' reads index 0 and Section5 reads index 4. The five getters assume at least five
            ' sections exist.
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
            ' Index 4, the fifth section and the last one exposed here.
            Return Me.ReportDefinition.Sections(4)
        End Get
    End Property
End Class
#End Region
