'''<summary>
'''CryStockBatchWise009 - the class generated from the report layout CryStockBatchWise009.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryStockBatchWise009
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryStockBatchWise009.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
