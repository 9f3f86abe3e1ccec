'''<summary>
'''CryGC_102 - the class generated from the report layout CryGC_102.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGC_102
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGC_102.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
