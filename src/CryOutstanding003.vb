'''<summary>
'''CryOutstanding003 - the class generated from the report layout CryOutstanding003.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryOutstanding003
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryOutstanding003.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
