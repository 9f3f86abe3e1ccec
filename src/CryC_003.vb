'''<summary>
'''CryC_003 - the class generated from the report layout CryC_003.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryC_003
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryC_003.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
