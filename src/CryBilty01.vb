'''<summary>
'''CryBilty01 - the class generated from the report layout CryBilty01.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryBilty01
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryBilty01.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
