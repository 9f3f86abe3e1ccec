'''<summary>
'''CryGS_101CS3 - the class generated from the report layout CryGS_101CS3.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_101CS3
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_101CS3.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
