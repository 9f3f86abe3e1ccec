'''<summary>
'''CryGS_110E - the class generated from the report layout CryGS_110E.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_110E
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_110E.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
