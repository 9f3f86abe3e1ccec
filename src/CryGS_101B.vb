'''<summary>
'''CryGS_101B - the class generated from the report layout CryGS_101B.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_101B
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_101B.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
