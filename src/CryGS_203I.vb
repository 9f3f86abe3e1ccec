'''<summary>
'''CryGS_203I - the class generated from the report layout CryGS_203I.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_203I
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_203I.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
