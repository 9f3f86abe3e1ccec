'''<summary>
'''CryIssue - the class generated from the report layout CryIssue.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryIssue
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryIssue.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
