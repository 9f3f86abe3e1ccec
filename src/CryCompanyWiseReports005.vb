'''<summary>
'''CryCompanyWiseReports005 - the class generated from the report layout CryCompanyWiseReports005.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryCompanyWiseReports005
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryCompanyWiseReports005.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
