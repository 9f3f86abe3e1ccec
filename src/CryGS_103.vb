'''<summary>
'''CryGS_103 - the class generated from the report layout CryGS_103.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_103
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_103.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
