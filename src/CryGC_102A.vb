'''<summary>
'''CryGC_102A - the class generated from the report layout CryGC_102A.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGC_102A
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGC_102A.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
