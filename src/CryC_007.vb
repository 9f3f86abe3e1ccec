'''<summary>
'''CryC_007 - the class generated from the report layout CryC_007.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryC_007
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryC_007.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
