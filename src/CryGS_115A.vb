'''<summary>
'''CryGS_115A - the class generated from the report layout CryGS_115A.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_115A
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_115A.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
