'''<summary>
'''CryBarCode008 - the class generated from the report layout CryBarCode008.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryBarCode008
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryBarCode008.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
