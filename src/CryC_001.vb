'''<summary>
'''CryC_001 - the class generated from the report layout CryC_001.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryC_001
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryC_001.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
