'''<summary>
'''CryGS_101L - the class generated from the report layout CryGS_101L.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_101L
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_101L.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
