'''<summary>
'''CryStockBatchWise008 - the class generated from the report layout CryStockBatchWise008.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryStockBatchWise008
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryStockBatchWise008.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
