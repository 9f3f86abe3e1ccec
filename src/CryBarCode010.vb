'''<summary>
'''CryBarCode010 - the class generated from the report layout CryBarCode010.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryBarCode010
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryBarCode010.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
