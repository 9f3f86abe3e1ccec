'''<summary>
'''CryGS_108D - the class generated from the report layout CryGS_108D.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_108D
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_108D.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
