'''<summary>
'''CryGS_101F - the class generated from the report layout CryGS_101F.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_101F
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_101F.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
