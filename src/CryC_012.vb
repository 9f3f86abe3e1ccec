'''<summary>
'''CryC_012 - the class generated from the report layout CryC_012.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryC_012
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryC_012.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
