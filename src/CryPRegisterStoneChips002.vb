'''<summary>
'''CryPRegisterStoneChips002 - the class generated from the report layout CryPRegisterStoneChips002.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryPRegisterStoneChips002
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryPRegisterStoneChips002.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
