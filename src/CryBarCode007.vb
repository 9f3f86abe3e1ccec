'''<summary>
'''CryBarCode007 - the class generated from the report layout CryBarCode007.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryBarCode007
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryBarCode007.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
