'''<summary>
'''CryPaymentRegister - the class generated from the report layout CryPaymentRegister.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryPaymentRegister
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryPaymentRegister.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
