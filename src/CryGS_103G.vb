'''<summary>
'''CryGS_103G - the class generated from the report layout CryGS_103G.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_103G
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_103G.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
