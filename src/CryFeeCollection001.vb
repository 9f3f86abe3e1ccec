'''<summary>
'''CryFeeCollection001 - the class generated from the report layout CryFeeCollection001.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryFeeCollection001
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryFeeCollection001.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
