'''<summary>
'''CryDayWiseSalesSummary - the class generated from the report layout CryDayWiseSalesSummary.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryDayWiseSalesSummary
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryDayWiseSalesSummary.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
