'''<summary>
'''CryGS_103E - the class generated from the report layout CryGS_103E.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_103E
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_103E.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
