'''<summary>
'''CryGS_101J - the class generated from the report layout CryGS_101J.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_101J
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_101J.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
