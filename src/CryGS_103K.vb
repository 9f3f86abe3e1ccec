'''<summary>
'''CryGS_103K - the class generated from the report layout CryGS_103K.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_103K
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_103K.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
