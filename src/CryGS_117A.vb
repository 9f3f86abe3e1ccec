'''<summary>
'''CryGS_117A - the class generated from the report layout CryGS_117A.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_117A
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_117A.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
