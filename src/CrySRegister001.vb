'''<summary>
'''CrySRegister001 - the class generated from the report layout CrySRegister001.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CrySRegister001
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CrySRegister001.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
