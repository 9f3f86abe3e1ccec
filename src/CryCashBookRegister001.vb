'''<summary>
'''CryCashBookRegister001 - the class generated from the report layout CryCashBookRegister001.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryCashBookRegister001
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryCashBookRegister001.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
