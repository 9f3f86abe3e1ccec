'''<summary>
'''CryGS_202C - the class generated from the report layout CryGS_202C.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_202C
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_202C.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
