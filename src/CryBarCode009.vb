'''<summary>
'''CryBarCode009 - the class generated from the report layout CryBarCode009.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryBarCode009
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryBarCode009.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
