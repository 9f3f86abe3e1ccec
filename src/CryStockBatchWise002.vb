'''<summary>
'''CryStockBatchWise002 - the class generated from the report layout CryStockBatchWise002.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryStockBatchWise002
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryStockBatchWise002.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
