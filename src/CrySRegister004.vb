'''<summary>
'''CrySRegister004 - the class generated from the report layout CrySRegister004.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CrySRegister004
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CrySRegister004.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
