'''<summary>
'''CryGC_202B - the class generated from the report layout CryGC_202B.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGC_202B
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGC_202B.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
