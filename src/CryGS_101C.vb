'''<summary>
'''CryGS_101C - the class generated from the report layout CryGS_101C.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_101C
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_101C.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
