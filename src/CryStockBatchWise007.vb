'''<summary>
'''CryStockBatchWise007 - the class generated from the report layout CryStockBatchWise007.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryStockBatchWise007
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryStockBatchWise007.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
