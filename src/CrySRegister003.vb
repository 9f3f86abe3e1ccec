'''<summary>
'''CrySRegister003 - the class generated from the report layout CrySRegister003.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CrySRegister003
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CrySRegister003.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
