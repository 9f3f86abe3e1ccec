'''<summary>
'''CryC_014 - the class generated from the report layout CryC_014.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryC_014
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryC_014.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
