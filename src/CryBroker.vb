'''<summary>
'''CryBroker - the class generated from the report layout CryBroker.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryBroker
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryBroker.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
