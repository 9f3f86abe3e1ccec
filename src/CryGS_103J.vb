'''<summary>
'''CryGS_103J - the class generated from the report layout CryGS_103J.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_103J
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_103J.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
