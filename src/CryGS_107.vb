'''<summary>
'''CryGS_107 - the class generated from the report layout CryGS_107.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_107
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_107.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
