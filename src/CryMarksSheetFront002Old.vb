'''<summary>
'''CryMarksSheetFront002Old - the class generated from the report layout CryMarksSheetFront002Old.rpt (the layout itself is not in the repository)
'''</summary>
Public Class CryMarksSheetFront002Old
    Inherits Global.CrystalDecisions.CrystalReports.Engine.ReportClass
    
    Public Overrides Property ResourceName() As String
        Get
            Return "CryMarksSheetFront002Old.rpt"
        End Get
        Set
            'Do nothing
        End Set
    End Property
End Class
