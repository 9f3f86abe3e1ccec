'''<summary>
'''CryStockBatchWise005 - the class generated from the report layout CryStockBatchWise005.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryStockBatchWise005
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryStockBatchWise005.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
