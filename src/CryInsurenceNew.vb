'''<summary>
'''CryInsurenceNew - the class generated from the report layout CryInsurenceNew.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryInsurenceNew
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryInsurenceNew.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
