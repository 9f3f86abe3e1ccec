'''<summary>
'''CryLedgerSQL - the class generated from the report layout CryLedgerSQL.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryLedgerSQL
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryLedgerSQL.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
