'''<summary>
'''CryOutstanding004 - the class generated from the report layout CryOutstanding004.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryOutstanding004
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryOutstanding004.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
