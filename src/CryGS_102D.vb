'''<summary>
'''CryGS_102D - the class generated from the report layout CryGS_102D.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_102D
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_102D.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
