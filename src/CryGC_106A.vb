'''<summary>
'''CryGC_106A - the class generated from the report layout CryGC_106A.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGC_106A
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGC_106A.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
