'''<summary>
'''CryProductWiseSalesSummary - the class generated from the report layout CryProductWiseSalesSummary.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryProductWiseSalesSummary
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryProductWiseSalesSummary.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
