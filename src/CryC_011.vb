'''<summary>
'''CryC_011 - the class generated from the report layout CryC_011.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryC_011
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryC_011.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
