'''<summary>
'''CryPurchaseSplPaddy - the class generated from the report layout CryPurchaseSplPaddy.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryPurchaseSplPaddy
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryPurchaseSplPaddy.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
