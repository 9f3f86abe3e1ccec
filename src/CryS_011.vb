'''<summary>
'''CryS_011 - the class generated from the report layout CryS_011.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryS_011
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryS_011.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
