'''<summary>
'''CryS_008 - the class generated from the report layout CryS_008.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryS_008
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryS_008.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
