'''<summary>
'''CryGSDM_100 - the class generated from the report layout CryGSDM_100.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGSDM_100
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGSDM_100.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
