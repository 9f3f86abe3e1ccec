'''<summary>
'''CryGC_101D - the class generated from the report layout CryGC_101D.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGC_101D
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGC_101D.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
