Partial Public Class frmFeeNotice
    Inherits System.Windows.Forms.Form

    ''' <summary>The notice's months: M1 to M2 (cboMonth), their flags in April-to-March order and their count.</summary>
    Dim Apr, May, Jun, Jul, Aug, Sep, Oct, Nov, Dec, Jan, Feb, Mar As Boolean
    ''' <summary>
    ''' M1 is the first month still due, from FirstDuesMonth, and M2 is the month chosen in
    ''' cboMonth. cmdPrint_Click resets VarMonth to "0" for each student before the month flags are
    ''' worked out.
    ''' </summary>
    Dim M1, M2, VarMonth As String
    ''' <summary>
    ''' These hold the amounts of heads 16 to 30 from the student's tblFeeStructure row, and
    ''' cmdPrint_Click overwrites them for each student.
    ''' </summary>
    Dim Head16, Head17, Head18, Head19, Head20, Head21, Head22, Head23, Head24, Head25, Head26, Head27, Head28, Head29, Head30 As String
    ''' <summary>The pay mode of each head (tblFeeHead.PayMode01..30): Monthly, a month name or Optional.</summary>
    Dim PM01, PM02, PM03, PM04, PM05, PM06, PM07, PM08, PM09, PM10, PM11, PM12, PM13, PM14, PM15 As String
    ''' <summary>
    ''' They are filled once per print from the first tblFeeHead row, and every student of that run
    ''' shares them.
    ''' </summary>
    Dim PM16, PM17, PM18, PM19, PM20, PM21, PM22, PM23, PM24, PM25, PM26, PM27, PM28, PM29, PM30 As String
    ''' <summary>
    ''' Each month's late fine is kept as text, and FeeLateFineNew sets each one to either
    ''' LateFineRs or "0".
    ''' </summary>
    Dim LateFineApr, LateFineMay, LateFineJun, LateFineJul, LateFineAug, LateFineSep, LateFineOct, LateFineNov, LateFineDec, LateFineJan, LateFineFeb, LateFineMar As String
    ''' <summary>
    ''' The twelve monthly fines are added with Val, and the sum is stored back here as text.
    ''' </summary>
    Dim TotalLatefine As String

    ''' <summary>
    ''' The late fine of the notice, as frmFeeCollection reckons it for a receipt: LateFineRs for each
    ''' month due up to the notice date's month (that month only once its day passes LateFineDays),
    ''' written to the LateFineHead head.
    ''' </summary>
    Private Sub FeeLateFineNew()
        ' Every month starts with the full fine. Two passes then cut it back: first the months
        ' outside the notice range, then the months later than the notice date.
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
        ' A month whose flag is False is not part of this notice, so it carries no fine.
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

        ' Var1 takes characters 4 to 6 of the date text and Var2 takes characters 1 and 2, so a
        ' display of the form dd-MMM-yyyy is expected. If Var1 matches none of the twelve
        ' abbreviations below, no branch runs and no month is cleared by date.
        Var1 = Mid(dtpDated.Text, 4, 3)
        Var2 = Mid(dtpDated.Text, 1, 2)
        ' For the notice month, the fine stays only once the day is past LateFineDays. With
        ' LateFineDays 10, day 15 keeps the fine because 10 >= 15 is false, while day 10 clears
        ' it. Every month after it in April-to-March order is cleared.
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
            ' March closes the session, so no later month is left to clear.
            If Val(LateFineDays) >= Val(Var2) Then LateFineMar = "0"
        End If
        ' For example, take LateFineRs "50" with Jul and Aug flagged, and a notice dated day 20 of
        ' August with LateFineDays 10. Both months keep 50, so the total is 50 + 50 = 100.
        TotalLatefine = Val(LateFineApr) + Val(LateFineMay) + Val(LateFineJun) + Val(LateFineJul) + Val(LateFineAug) + Val(LateFineSep) + Val(LateFineOct) + Val(LateFineNov) + Val(LateFineDec) + Val(LateFineJan) + Val(LateFineFeb) + Val(LateFineMar)
        ' Only heads 05 to 15 are matched, and the first match stores the total and leaves. Any
        ' other LateFineHead value leaves every FHead as it was.
        If LateFineHead = "Head05" Then FHead05 = TotalLatefine : Exit Sub
        If LateFineHead = "Head06" Then FHead06 = TotalLatefine : Exit Sub
        If LateFineHead = "Head07" Then FHead07 = TotalLatefine : Exit Sub
        If LateFineHead = "Head08" Then FHead08 = TotalLatefine : Exit Sub
        If LateFineHead = "Head09" Then FHead09 = TotalLatefine : Exit Sub
        If LateFineHead = "Head10" Then FHead10 = TotalLatefine : Exit Sub
        If LateFineHead = "Head11" Then FHead11 = TotalLatefine : Exit Sub
        If LateFineHead = "Head12" Then FHead12 = TotalLatefine : Exit Sub
        If LateFineHead = "Head13" Then FHead13 = TotalLatefine : Exit Sub
        If LateFineHead = "Head14" Then FHead14 = TotalLatefine : Exit Sub
        If LateFineHead = "Head15" Then FHead15 = TotalLatefine : Exit Sub
    End Sub

End Class
