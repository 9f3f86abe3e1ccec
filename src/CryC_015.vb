'''<summary>
'''CryC_015 - the class generated from the report layout CryC_015.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryC_015
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryC_015.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
