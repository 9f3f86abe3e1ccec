'''<summary>
'''CryGS_203F - the class generated from the report layout CryGS_203F.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_203F
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_203F.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
