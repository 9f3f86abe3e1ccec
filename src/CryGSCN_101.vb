'''<summary>
'''CryGSCN_101 - the class generated from the report layout CryGSCN_101.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGSCN_101
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGSCN_101.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
