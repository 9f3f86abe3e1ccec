Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>The late fine of each month of the receipt (FeeLateFineNew) and their sum.</summary>
    Dim LateFineApr, LateFineMay, LateFineJun, LateFineJul, LateFineAug, LateFineSep, LateFineOct, LateFineNov, LateFineDec, LateFineJan, LateFineFeb, LateFineMar As String
    Dim TotalLatefine As String

End Class
