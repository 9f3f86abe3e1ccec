'''<summary>
'''CryGS_101A - the class generated from the report layout CryGS_101A.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_101A
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_101A.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
