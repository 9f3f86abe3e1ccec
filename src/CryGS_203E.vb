'''<summary>
'''CryGS_203E - the class generated from the report layout CryGS_203E.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_203E
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_203E.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
