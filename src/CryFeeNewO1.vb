'''<summary>
'''CryFeeNewO1 - the class generated from the report layout CryFeeNewO1.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryFeeNewO1
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryFeeNewO1.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
