'''<summary>
'''CryGS_103B - the class generated from the report layout CryGS_103B.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_103B
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_103B.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
