'''<summary>
'''CryGS_101 - the class generated from the report layout CryGS_101.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_101
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_101.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
