'''<summary>
'''CryGS_203K - the class generated from the report layout CryGS_203K.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_203K
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_203K.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
