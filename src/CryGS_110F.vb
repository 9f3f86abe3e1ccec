'''<summary>
'''CryGS_110F - the class generated from the report layout CryGS_110F.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_110F
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_110F.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
