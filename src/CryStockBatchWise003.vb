'''<summary>
'''CryStockBatchWise003 - the class generated from the report layout CryStockBatchWise003.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryStockBatchWise003
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryStockBatchWise003.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
