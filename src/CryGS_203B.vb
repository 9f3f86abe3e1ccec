'''<summary>
'''CryGS_203B - the class generated from the report layout CryGS_203B.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_203B
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_203B.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
