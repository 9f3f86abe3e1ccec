'''<summary>
'''CryPRegister004 - the class generated from the report layout CryPRegister004.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryPRegister004
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryPRegister004.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
