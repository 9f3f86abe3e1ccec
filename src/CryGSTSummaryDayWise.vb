'''<summary>
'''CryGSTSummaryDayWise - the class generated from the report layout CryGSTSummaryDayWise.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGSTSummaryDayWise
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGSTSummaryDayWise.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
