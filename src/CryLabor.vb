'''<summary>
'''CryLabor - the class generated from the report layout CryLabor.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryLabor
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryLabor.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
