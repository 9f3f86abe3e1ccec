'''<summary>
'''CryDO - the class generated from the report layout CryDO.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryDO
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryDO.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
