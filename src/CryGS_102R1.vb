'''<summary>
'''CryGS_102R1 - the class generated from the report layout CryGS_102R1.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_102R1
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_102R1.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
