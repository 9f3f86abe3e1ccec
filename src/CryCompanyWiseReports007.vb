'''<summary>
'''CryCompanyWiseReports007 - the class generated from the report layout CryCompanyWiseReports007.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryCompanyWiseReports007
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryCompanyWiseReports007.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
