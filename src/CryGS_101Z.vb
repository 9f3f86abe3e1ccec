'''<summary>
'''CryGS_101Z - the class generated from the report layout CryGS_101Z.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_101Z
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_101Z.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
