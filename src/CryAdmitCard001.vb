'''<summary>
'''CryAdmitCard001 - the class generated from the report layout CryAdmitCard001.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryAdmitCard001
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryAdmitCard001.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
