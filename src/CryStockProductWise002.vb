'''<summary>
'''CryStockProductWise002 - the class generated from the report layout CryStockProductWise002.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryStockProductWise002
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryStockProductWise002.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
