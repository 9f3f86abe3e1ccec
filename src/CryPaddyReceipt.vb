'''<summary>
'''CryPaddyReceipt - the class generated from the report layout CryPaddyReceipt.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryPaddyReceipt
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryPaddyReceipt.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
