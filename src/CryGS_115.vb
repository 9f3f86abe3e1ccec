'''<summary>
'''CryGS_115 - the class generated from the report layout CryGS_115.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_115
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_115.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
