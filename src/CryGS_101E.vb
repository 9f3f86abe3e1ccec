'''<summary>
'''CryGS_101E - the class generated from the report layout CryGS_101E.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_101E
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_101E.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
