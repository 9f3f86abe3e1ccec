'''<summary>
'''CryGS_110G - the class generated from the report layout CryGS_110G.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_110G
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_110G.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
