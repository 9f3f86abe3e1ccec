'''<summary>
'''CryGS_101H - the class generated from the report layout CryGS_101H.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_101H
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_101H.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
