'''<summary>
'''CryGC_101CS - the class generated from the report layout CryGC_101CS.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGC_101CS
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGC_101CS.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
