'''<summary>
'''CryStockStatement - the class generated from the report layout CryStockStatement.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryStockStatement
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryStockStatement.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
