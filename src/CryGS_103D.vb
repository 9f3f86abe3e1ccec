'''<summary>
'''CryGS_103D - the class generated from the report layout CryGS_103D.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_103D
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_103D.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
