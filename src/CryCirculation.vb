'''<summary>
'''CryCirculation - the class generated from the report layout CryCirculation.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryCirculation
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryCirculation.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
