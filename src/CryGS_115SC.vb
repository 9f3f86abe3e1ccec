'''<summary>
'''CryGS_115SC - the class generated from the report layout CryGS_115SC.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_115SC
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_115SC.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
