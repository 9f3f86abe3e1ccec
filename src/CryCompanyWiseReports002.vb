'''<summary>
'''CryCompanyWiseReports002 - the class generated from the report layout CryCompanyWiseReports002.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryCompanyWiseReports002
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryCompanyWiseReports002.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
