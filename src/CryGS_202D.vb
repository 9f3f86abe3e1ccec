'''<summary>
'''CryGS_202D - the class generated from the report layout CryGS_202D.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_202D
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_202D.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
