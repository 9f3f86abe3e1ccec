'''<summary>
'''CryS_015 - the class generated from the report layout CryS_015.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryS_015
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryS_015.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
