'''<summary>
'''CryGS_108C - the class generated from the report layout CryGS_108C.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_108C
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_108C.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
