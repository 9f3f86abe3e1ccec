'''<summary>
'''CryPVATForm001 - the class generated from the report layout CryPVATForm001.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryPVATForm001
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryPVATForm001.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
