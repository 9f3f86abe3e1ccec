'''<summary>
'''CrySRegister006 - the class generated from the report layout CrySRegister006.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CrySRegister006
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CrySRegister006.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
