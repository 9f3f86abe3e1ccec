'''<summary>
'''CryGS_102CS - the class generated from the report layout CryGS_102CS.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryGS_102CS
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryGS_102CS.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
