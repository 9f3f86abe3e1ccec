'''<summary>
'''CryGS_103H - the class generated from the report layout CryGS_103H.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_103H
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_103H.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
