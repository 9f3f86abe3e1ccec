'''<summary>
'''CryGS_101K - the class generated from the report layout CryGS_101K.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_101K
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_101K.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
