'''<summary>
'''CryPurchasePaddy - the class generated from the report layout CryPurchasePaddy.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryPurchasePaddy
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryPurchasePaddy.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
