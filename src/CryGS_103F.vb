'''<summary>
'''CryGS_103F - the class generated from the report layout CryGS_103F.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_103F
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_103F.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
