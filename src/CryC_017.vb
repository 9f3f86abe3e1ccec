'''<summary>
'''CryC_017 - the class generated from the report layout CryC_017.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryC_017
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryC_017.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
