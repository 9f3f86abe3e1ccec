'''<summary>
'''CrySRegister005 - the class generated from the report layout CrySRegister005.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CrySRegister005
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CrySRegister005.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
