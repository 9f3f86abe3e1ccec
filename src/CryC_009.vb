'''<summary>
'''CryC_009 - the class generated from the report layout CryC_009.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryC_009
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryC_009.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
