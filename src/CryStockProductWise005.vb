'''<summary>
'''CryStockProductWise005 - the class generated from the report layout CryStockProductWise005.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryStockProductWise005
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryStockProductWise005.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
