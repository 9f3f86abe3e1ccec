'''<summary>
'''CryBilty02 - the class generated from the report layout CryBilty02.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryBilty02
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryBilty02.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
