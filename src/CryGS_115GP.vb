'''<summary>
'''CryGS_115GP - the class generated from the report layout CryGS_115GP.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_115GP
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_115GP.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
