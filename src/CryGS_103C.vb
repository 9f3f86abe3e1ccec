'''<summary>
'''CryGS_103C - the class generated from the report layout CryGS_103C.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_103C
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_103C.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
