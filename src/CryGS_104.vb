'''<summary>
'''CryGS_104 - the class generated from the report layout CryGS_104.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_104
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_104.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
