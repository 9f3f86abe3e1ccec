'''<summary>
'''CryStockProductWise003 - the class generated from the report layout CryStockProductWise003.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryStockProductWise003
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryStockProductWise003.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
