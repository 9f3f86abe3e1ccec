'''<summary>
'''CryS_004 - the class generated from the report layout CryS_004.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryS_004
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryS_004.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
