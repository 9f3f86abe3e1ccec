'''<summary>
'''CryInterest001 - the class generated from the report layout CryInterest001.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryInterest001
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryInterest001.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
