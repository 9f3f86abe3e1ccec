'''<summary>
'''CryGS_203H - the class generated from the report layout CryGS_203H.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_203H
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_203H.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
