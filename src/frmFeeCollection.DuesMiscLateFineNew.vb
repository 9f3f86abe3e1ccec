' Two routines of the fee collection form fill fee fields from shared form state. The first works
' out outstanding miscellaneous dues for the entered admission number: total recorded dues minus
' what has been collected under the configured head. It writes the result to txtFeeMiscDues. The
' second builds a late fine for each month of an April-to-March year from flags, a fixed rate and
' the receipt date, then writes the total into the text box of the configured late-fine head. Both
' overwrite the shared fields Var1 and Var2, and the first also replaces mytable.
Imports System.Management
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic.Compatibility
Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

    Private Sub FeeDuesMisc()
        ' An empty or "None" head skips all work and leaves txtFeeMiscDues unchanged.
        If FeeDuesMiscHead <> "" And FeeDuesMiscHead <> "None" Then
            ' Single quotes are doubled so the admission number can sit inside a quoted SQL
            ' literal; the same escaped value is reused by every query below.
            Dim admNoSql As String = Replace(txtAdmNo.Text, "'", "''")
            ' SUM over no matching rows gives NULL, so the cell holds DBNull; its ToString is
            ' empty, and Val later reads that as 0.
            mytable = getSQLResult("Select Sum(Amount) from tblFeeDues where AdmNo='" & admNoSql & "'", False)
            Var1 = mytable.Rows(0)(0).ToString
            ' Each line maps a head name to its column FHeadNN in tblFeeCollection, and at most
            ' one can match.
            If FeeDuesMiscHead = "Head01" Then mytable = getSQLResult("Select Sum(FHead01) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head02" Then mytable = getSQLResult("Select Sum(FHead02) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head03" Then mytable = getSQLResult("Select Sum(FHead03) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head04" Then mytable = getSQLResult("Select Sum(FHead04) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head05" Then mytable = getSQLResult("Select Sum(FHead05) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head06" Then mytable = getSQLResult("Select Sum(FHead06) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head07" Then mytable = getSQLResult("Select Sum(FHead07) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head08" Then mytable = getSQLResult("Select Sum(FHead08) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head09" Then mytable = getSQLResult("Select Sum(FHead09) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head10" Then mytable = getSQLResult("Select Sum(FHead10) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head11" Then mytable = getSQLResult("Select Sum(FHead11) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head12" Then mytable = getSQLResult("Select Sum(FHead12) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head13" Then mytable = getSQLResult("Select Sum(FHead13) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head14" Then mytable = getSQLResult("Select Sum(FHead14) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            If FeeDuesMiscHead = "Head15" Then mytable = getSQLResult("Select Sum(FHead15) from tblFeeCollection where AdmNo='" & admNoSql & "'", False) : Var2 = mytable.Rows(0)(0).ToString
            ' Val reads both sums, and the difference is shown to two decimals. For example, dues
            ' 1500 and collected 1200 give "300.00". Collecting more than the dues gives a
            ' negative figure.
            txtFeeMiscDues.Text = Format(CDec(Val(Var1) - Val(Var2)), "0.00")
        Else
        End If
    End Sub
    ''' <summary>
    ''' Works entirely on form-level fields: the twelve month flags Apr..Mar, LateFineRs,
    ''' LateFineDays, LateFineHead and the twelve LateFineXxx strings it overwrites.
    ''' </summary>
    Private Sub FeeLateFineNew()
        ' Every month starts at the same rate LateFineRs, kept as a string, before the flags and
        ' the date remove months.
        LateFineApr = LateFineRs
        LateFineMay = LateFineRs
        LateFineJun = LateFineRs
        LateFineJul = LateFineRs
        LateFineAug = LateFineRs
        LateFineSep = LateFineRs
        LateFineOct = LateFineRs
        LateFineNov = LateFineRs
        LateFineDec = LateFineRs
        LateFineJan = LateFineRs
        LateFineFeb = LateFineRs
        LateFineMar = LateFineRs
        ' A month whose flag is False carries no fine, whatever the date.
        If Apr = False Then LateFineApr = "0"
        If May = False Then LateFineMay = "0"
        If Jun = False Then LateFineJun = "0"
        If Jul = False Then LateFineJul = "0"
        If Aug = False Then LateFineAug = "0"
        If Sep = False Then LateFineSep = "0"
        If Oct = False Then LateFineOct = "0"
        If Nov = False Then LateFineNov = "0"
        If Dec = False Then LateFineDec = "0"
        If Jan = False Then LateFineJan = "0"
        If Feb = False Then LateFineFeb = "0"
        If Mar = False Then LateFineMar = "0"

        ' The date is read by character position: chars 4-6 are taken as a three-letter month name
        ' and chars 1-2 as the day. This relies on a day-first display format with a separator
        ' after the day.
        Var1 = Mid(dtpDated.Text, 4, 3)
        Var2 = Mid(dtpDated.Text, 1, 2)
        ' For the receipt month, months later in the April-to-March order are zeroed. The receipt
        ' month itself is zeroed while the day is still within LateFineDays. Example: LateFineDays
        ' 10 in Jul. Day 12 keeps Jul's fine because 10 >= 12 is false, while day 08 clears it.
        ' Flagged months Apr to Jun keep theirs either way.
        If Var1 = "Apr" Then
            If Val(LateFineDays) >= Val(Var2) Then LateFineApr = "0"
            LateFineMay = "0" : LateFineJun = "0" : LateFineJul = "0" : LateFineAug = "0" : LateFineSep = "0" : LateFineOct = "0" : LateFineNov = "0" : LateFineDec = "0" : LateFineJan = "0" : LateFineFeb = "0" : LateFineMar = "0"
        ElseIf Var1 = "May" Then
            If Val(LateFineDays) >= Val(Var2) Then LateFineMay = "0"
            LateFineJun = "0" : LateFineJul = "0" : LateFineAug = "0" : LateFineSep = "0" : LateFineOct = "0" : LateFineNov = "0" : LateFineDec = "0" : LateFineJan = "0" : LateFineFeb = "0" : LateFineMar = "0"
        ElseIf Var1 = "Jun" Then
            If Val(LateFineDays) >= Val(Var2) Then LateFineJun = "0"
            LateFineJul = "0" : LateFineAug = "0" : LateFineSep = "0" : LateFineOct = "0" : LateFineNov = "0" : LateFineDec = "0" : LateFineJan = "0" : LateFineFeb = "0" : LateFineMar = "0"
        ElseIf Var1 = "Jul" Then
            If Val(LateFineDays) >= Val(Var2) Then LateFineJul = "0"
            LateFineAug = "0" : LateFineSep = "0" : LateFineOct = "0" : LateFineNov = "0" : LateFineDec = "0" : LateFineJan = "0" : LateFineFeb = "0" : LateFineMar = "0"
        ElseIf Var1 = "Aug" Then
            If Val(LateFineDays) >= Val(Var2) Then LateFineAug = "0"
            LateFineSep = "0" : LateFineOct = "0" : LateFineNov = "0" : LateFineDec = "0" : LateFineJan = "0" : LateFineFeb = "0" : LateFineMar = "0"
        ElseIf Var1 = "Sep" Then
            If Val(LateFineDays) >= Val(Var2) Then LateFineSep = "0"
            LateFineOct = "0" : LateFineNov = "0" : LateFineDec = "0" : LateFineJan = "0" : LateFineFeb = "0" : LateFineMar = "0"
        ElseIf Var1 = "Oct" Then
            If Val(LateFineDays) >= Val(Var2) Then LateFineOct = "0"
            LateFineNov = "0" : LateFineDec = "0" : LateFineJan = "0" : LateFineFeb = "0" : LateFineMar = "0"
        ElseIf Var1 = "Nov" Then
            If Val(LateFineDays) >= Val(Var2) Then LateFineNov = "0"
            LateFineDec = "0" : LateFineJan = "0" : LateFineFeb = "0" : LateFineMar = "0"
        ElseIf Var1 = "Dec" Then
            If Val(LateFineDays) >= Val(Var2) Then LateFineDec = "0"
            LateFineJan = "0" : LateFineFeb = "0" : LateFineMar = "0"
        ElseIf Var1 = "Jan" Then
            If Val(LateFineDays) >= Val(Var2) Then LateFineJan = "0"
            LateFineFeb = "0" : LateFineMar = "0"
        ElseIf Var1 = "Feb" Then
            If Val(LateFineDays) >= Val(Var2) Then LateFineFeb = "0"
            LateFineMar = "0"
        ElseIf Var1 = "Mar" Then
            If Val(LateFineDays) >= Val(Var2) Then LateFineMar = "0"
        End If
        ' Val turns each string into a number, so "0" and the rate add up directly. Example: rate
        ' "50", with Apr, May and Jul flagged and a receipt day in Jul past the grace days, gives
        ' 150.
        TotalLatefine = Val(LateFineApr) + Val(LateFineMay) + Val(LateFineJun) + Val(LateFineJul) + Val(LateFineAug) + Val(LateFineSep) + Val(LateFineOct) + Val(LateFineNov) + Val(LateFineDec) + Val(LateFineJan) + Val(LateFineFeb) + Val(LateFineMar)
        ' Only Head05 to Head15 have a target box, and Exit Sub stops at the first match. For any
        ' other head name the total is computed but shown nowhere.
        If LateFineHead = "Head05" Then txtHead05.Text = TotalLatefine : Exit Sub
        If LateFineHead = "Head06" Then txtHead06.Text = TotalLatefine : Exit Sub
        If LateFineHead = "Head07" Then txtHead07.Text = TotalLatefine : Exit Sub
        If LateFineHead = "Head08" Then txtHead08.Text = TotalLatefine : Exit Sub
        If LateFineHead = "Head09" Then txtHead09.Text = TotalLatefine : Exit Sub
        If LateFineHead = "Head10" Then txtHead10.Text = TotalLatefine : Exit Sub
        If LateFineHead = "Head11" Then txtHead11.Text = TotalLatefine : Exit Sub
        If LateFineHead = "Head12" Then txtHead12.Text = TotalLatefine : Exit Sub
        If LateFineHead = "Head13" Then txtHead13.Text = TotalLatefine : Exit Sub
        If LateFineHead = "Head14" Then txtHead14.Text = TotalLatefine : Exit Sub
        If LateFineHead = "Head15" Then txtHead15.Text = TotalLatefine : Exit Sub
    End Sub

End Class
