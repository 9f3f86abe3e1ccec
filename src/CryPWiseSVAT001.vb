'''<summary>
'''CryPWiseSVAT001 - the class generated from the report layout CryPWiseSVAT001.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryPWiseSVAT001
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryPWiseSVAT001.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
