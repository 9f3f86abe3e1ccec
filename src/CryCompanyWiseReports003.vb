'''<summary>
'''CryCompanyWiseReports003 - the class generated from the report layout CryCompanyWiseReports003.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryCompanyWiseReports003
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryCompanyWiseReports003.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
