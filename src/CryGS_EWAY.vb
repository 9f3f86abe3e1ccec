'''<summary>
'''CryGS_EWAY - the class generated from the report layout CryGS_EWAY.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_EWAY
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_EWAY.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
