'''<summary>
'''CryGC_101H - the class generated from the report layout CryGC_101H.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGC_101H
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGC_101H.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
