'''<summary>
'''CryGS_110D - the class generated from the report layout CryGS_110D.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_110D
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_110D.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
