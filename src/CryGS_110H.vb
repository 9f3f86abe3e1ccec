'''<summary>
'''CryGS_110H - the class generated from the report layout CryGS_110H.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_110H
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_110H.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
