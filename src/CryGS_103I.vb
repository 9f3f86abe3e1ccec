'''<summary>
'''CryGS_103I - the class generated from the report layout CryGS_103I.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_103I
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_103I.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
