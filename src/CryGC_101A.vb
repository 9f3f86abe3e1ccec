'''<summary>
'''CryGC_101A - the class generated from the report layout CryGC_101A.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGC_101A
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGC_101A.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
