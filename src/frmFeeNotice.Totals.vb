' Works out the amounts on a fee notice for one admission number by reading fee sums from
' tblFeeStatus, tblFeeDues and tblFeeCollection and reducing them to per-head amounts, a back-pay
' balance and a grand total. TotalPreviousAndMisc and TotalFreeCandidate filter their queries on
' AdmNo and leave their results in the shared FHead fields and BackPay as plain numeric text with
' no fixed decimals. TotalNew then rewrites those same fields as two-decimal strings, adds them
' into Total, copies the total to PayAmount and fills InWords through NumToWord. All three methods
' share the FHead fields, BackPay, AdmNo and mytable.
Partial Public Class frmFeeNotice
    Inherits System.Windows.Forms.Form
    Dim strQuery As String
    ''' <summary>
    ''' Reused by every query below, so each new getSQLResult call replaces the previous result.
    ''' </summary>
    Dim mytable As DataTable
    ''' <summary>
    ''' Holds the grand total as two-decimal text once TotalNew has run.
    ''' </summary>
    Dim Total As String
    ''' <summary>
    ''' Starts as the summed back pay read from tblFeeCollection, then becomes the back-pay balance.
    ''' </summary>
    Dim BackPay As String
    Dim Head01, Head02, Head03, Head04, Head05, Head06, Head07, Head08, Head09 As String
    Dim Head10, Head11, Head12, Head13, Head14, Head15 As String
    ''' <summary>
    ''' Per-head amounts kept as text; they are parsed with Val or CType whenever arithmetic is
    ''' needed.
    ''' </summary>
    Dim FHead01, FHead02, FHead03, FHead04, FHead05, FHead06, FHead07, FHead08, FHead09 As String
    Dim FHead10, FHead11, FHead12, FHead13, FHead14, FHead15, FHead16 As String
    Dim FHead17, FHead18, FHead19, FHead20, FHead21, FHead22, FHead23, FHead24 As String
    Dim FHead25, FHead26, FHead27, FHead28, FHead29, FHead30 As String
    ''' <summary>
    ''' Admission number whose rows every query in this file sums.
    ''' </summary>
    Dim AdmNo As String

    Private Sub TotalNew()
        ' An empty or Nothing head becomes "0.00", since VB treats Nothing as equal to "". Any
        ' other value is parsed to Decimal and rounded to two places, so "1200.5" becomes
        ' "1200.50". Text that cannot be parsed makes CType throw, and the heads after it keep
        ' their old values.
        If FHead01 = "" Then FHead01 = "0.00" Else FHead01 = Format(CType(FHead01, Decimal), "0.00")
        If FHead02 = "" Then FHead02 = "0.00" Else FHead02 = Format(CType(FHead02, Decimal), "0.00")
        If FHead03 = "" Then FHead03 = "0.00" Else FHead03 = Format(CType(FHead03, Decimal), "0.00")
        If FHead04 = "" Then FHead04 = "0.00" Else FHead04 = Format(CType(FHead04, Decimal), "0.00")
        If FHead05 = "" Then FHead05 = "0.00" Else FHead05 = Format(CType(FHead05, Decimal), "0.00")

        If FHead06 = "" Then FHead06 = "0.00" Else FHead06 = Format(CType(FHead06, Decimal), "0.00")
        If FHead07 = "" Then FHead07 = "0.00" Else FHead07 = Format(CType(FHead07, Decimal), "0.00")
        If FHead08 = "" Then FHead08 = "0.00" Else FHead08 = Format(CType(FHead08, Decimal), "0.00")
        If FHead09 = "" Then FHead09 = "0.00" Else FHead09 = Format(CType(FHead09, Decimal), "0.00")
        If FHead10 = "" Then FHead10 = "0.00" Else FHead10 = Format(CType(FHead10, Decimal), "0.00")

        If FHead11 = "" Then FHead11 = "0.00" Else FHead11 = Format(CType(FHead11, Decimal), "0.00")
        If FHead12 = "" Then FHead12 = "0.00" Else FHead12 = Format(CType(FHead12, Decimal), "0.00")
        If FHead13 = "" Then FHead13 = "0.00" Else FHead13 = Format(CType(FHead13, Decimal), "0.00")
        If FHead14 = "" Then FHead14 = "0.00" Else FHead14 = Format(CType(FHead14, Decimal), "0.00")
        If FHead15 = "" Then FHead15 = "0.00" Else FHead15 = Format(CType(FHead15, Decimal), "0.00")

        If FHead16 = "" Then FHead16 = "0.00" Else FHead16 = Format(CType(FHead16, Decimal), "0.00")
        If FHead17 = "" Then FHead17 = "0.00" Else FHead17 = Format(CType(FHead17, Decimal), "0.00")
        If FHead18 = "" Then FHead18 = "0.00" Else FHead18 = Format(CType(FHead18, Decimal), "0.00")
        If FHead19 = "" Then FHead19 = "0.00" Else FHead19 = Format(CType(FHead19, Decimal), "0.00")
        If FHead20 = "" Then FHead20 = "0.00" Else FHead20 = Format(CType(FHead20, Decimal), "0.00")

        If FHead21 = "" Then FHead21 = "0.00" Else FHead21 = Format(CType(FHead21, Decimal), "0.00")
        If FHead22 = "" Then FHead22 = "0.00" Else FHead22 = Format(CType(FHead22, Decimal), "0.00")
        If FHead23 = "" Then FHead23 = "0.00" Else FHead23 = Format(CType(FHead23, Decimal), "0.00")
        If FHead24 = "" Then FHead24 = "0.00" Else FHead24 = Format(CType(FHead24, Decimal), "0.00")
        If FHead25 = "" Then FHead25 = "0.00" Else FHead25 = Format(CType(FHead25, Decimal), "0.00")

        If FHead26 = "" Then FHead26 = "0.00" Else FHead26 = Format(CType(FHead26, Decimal), "0.00")
        If FHead27 = "" Then FHead27 = "0.00" Else FHead27 = Format(CType(FHead27, Decimal), "0.00")
        If FHead28 = "" Then FHead28 = "0.00" Else FHead28 = Format(CType(FHead28, Decimal), "0.00")
        If FHead29 = "" Then FHead29 = "0.00" Else FHead29 = Format(CType(FHead29, Decimal), "0.00")
        If FHead30 = "" Then FHead30 = "0.00" Else FHead30 = Format(CType(FHead30, Decimal), "0.00")

        ' BackPay gets the same normalisation, so the raw number left by TotalPreviousAndMisc,
        ' such as "600", becomes "600.00" here.
        If BackPay = "" Then BackPay = "0.00" Else BackPay = Format(CType(BackPay, Decimal), "0.00")

        ' Val parses each normalised string as a Double, and the sum is then cast to Decimal and
        ' formatted. With FHead01 "1200.50", BackPay "300.00" and every other head "0.00", Total
        ' is "1500.50".
        Total = Format(CType(Val(FHead01) + Val(FHead02) + Val(FHead03) + Val(FHead04) + Val(FHead05) + Val(FHead06) + Val(FHead07) + Val(FHead08) + Val(FHead09) + Val(FHead10) + Val(FHead11) + Val(FHead12) + Val(FHead13) + Val(FHead14) + Val(FHead15) + Val(FHead16) + Val(FHead17) + Val(FHead18) + Val(FHead19) + Val(FHead20) + Val(FHead21) + Val(FHead22) + Val(FHead23) + Val(FHead24) + Val(FHead25) + Val(FHead26) + Val(FHead27) + Val(FHead28) + Val(FHead29) + Val(FHead30) + Val(BackPay), Decimal), "0.00")
        ' PayAmount is set before NumToWord runs, and InWords is converted to proper case only
        ' after that call.
        PayAmount = Total
        NumToWord()
        InWords = StrConv(InWords, VbStrConv.ProperCase, 3)
        If Total = "" Then Total = "0.00"

    End Sub

    Private Sub TotalPreviousAndMisc()
        Dim Prev, PaidPrevious As String
        ' Doubling single quotes keeps the admission number inside the SQL string literal; for
        ' example O'Neil becomes O''Neil.
        Dim admKey As String = Replace(AdmNo, "'", "''")

        ' An aggregate without GROUP BY returns exactly one row, so Rows(0) exists even when the
        ' student has no rows. In that case SUM gives NULL, DBNull.ToString gives "", and Val
        ' turns it into 0, which formats as "0.00".
        strQuery = "select Sum(Previous) from tblFeeStatus  where AdmNo='" & admKey & "'"
        mytable = getSQLResult(strQuery, False)
        Prev = Format(CType(Val(mytable.Rows(0).Item(0).ToString), Decimal), "0.00")

        ' One query returns both sums: column 0 is the total of Dues and column 1 is the total of
        ' BackPay, both over all collection rows for the student.
        mytable = getSQLResult("select Sum(Dues),Sum(BackPay) from tblFeeCollection  where AdmNo='" & admKey & "'", False)
        PaidPrevious = Format(CType(Val(mytable.Rows(0).Item(0).ToString), Decimal), "0.00")
        BackPay = Format(CType(Val(mytable.Rows(0).Item(1).ToString), Decimal), "0.00")

        ' The arithmetic is numeric, not string joining, because Val(Prev) is a Double and the
        ' string is converted to match. With Prev 500, PaidPrevious 200 and BackPay 100, the
        ' result is 600. It is stored as "600", without fixed decimals, until TotalNew formats it.
        BackPay = Val(Val(Prev) + PaidPrevious) - Val(BackPay)

        ' Var1 is the student's total from tblFeeDues. Whatever FeeDuesMiscHead names decides
        ' which single head receives that total less what has already been collected for it.
        mytable = getSQLResult("Select Sum(Amount) from tblFeeDues where AdmNo='" & admKey & "'", False)
        Var1 = mytable.Rows(0).Item(0).ToString
        ' Only the values "Head01" to "Head15" are matched. Any other value leaves every FHead
        ' unchanged, and exactly one head changes when a value matches.
        If FeeDuesMiscHead = "Head01" Then
            mytable = getSQLResult("Select Sum(FHead01) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            ' A student with 1000 in dues and 400 collected under this head gets FHead01 = "600".
            ' If nothing has been collected, Var2 is "" and the full 1000 remains.
            FHead01 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head02" Then
            mytable = getSQLResult("Select Sum(FHead02) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead02 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head03" Then
            mytable = getSQLResult("Select Sum(FHead03) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead03 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head04" Then
            mytable = getSQLResult("Select Sum(FHead04) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead04 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head05" Then
            mytable = getSQLResult("Select Sum(FHead05) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead05 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head06" Then
            mytable = getSQLResult("Select Sum(FHead06) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead06 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head07" Then
            mytable = getSQLResult("Select Sum(FHead07) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead07 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head08" Then
            mytable = getSQLResult("Select Sum(FHead08) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead08 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head09" Then
            mytable = getSQLResult("Select Sum(FHead09) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead09 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head10" Then
            mytable = getSQLResult("Select Sum(FHead10) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead10 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head11" Then
            mytable = getSQLResult("Select Sum(FHead11) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead11 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head12" Then
            mytable = getSQLResult("Select Sum(FHead12) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead12 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head13" Then
            mytable = getSQLResult("Select Sum(FHead13) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead13 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head14" Then
            mytable = getSQLResult("Select Sum(FHead14) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead14 = Val(Var1) - Val(Var2)
        End If
        If FeeDuesMiscHead = "Head15" Then
            mytable = getSQLResult("Select Sum(FHead15) from tblFeeCollection where AdmNo='" & admKey & "'", False)
            Var2 = mytable.Rows(0).Item(0).ToString
            FHead15 = Val(Var1) - Val(Var2)
        End If

    End Sub

    ''' <summary>
    ''' Reduces each of the first fifteen heads by the amount already collected under it, one SUM
    ''' query per head. The FHead fields must already hold the amounts charged, because the
    ''' subtraction starts from their current values. Heads 16 to 30 and BackPay are left as they
    ''' are.
    ''' </summary>
    Private Sub TotalFreeCandidate()
        Dim admKey As String = Replace(AdmNo, "'", "''")
        mytable = getSQLResult("Select Sum(FHead01) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        ' With FHead01 "2500" and 1000 collected, the result is "1500". If FHead01 is empty, Val
        ' gives 0, so the result is the collected amount made negative. Values stay unformatted
        ' until TotalNew runs.
        FHead01 = Val(FHead01) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead02) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead02 = Val(FHead02) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead03) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead03 = Val(FHead03) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead04) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead04 = Val(FHead04) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead05) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead05 = Val(FHead05) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead06) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead06 = Val(FHead06) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead07) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead07 = Val(FHead07) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead08) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead08 = Val(FHead08) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead09) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead09 = Val(FHead09) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead10) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead10 = Val(FHead10) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead11) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead11 = Val(FHead11) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead12) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead12 = Val(FHead12) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead13) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead13 = Val(FHead13) - Val(Var2)
        mytable = getSQLResult("Select Sum(FHead14) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead14 = Val(FHead14) - Val(Var2)
        ' The last head handled here is FHead15, which matches the fifteen heads that
        ' TotalPreviousAndMisc can also select.
        mytable = getSQLResult("Select Sum(FHead15) from tblFeeCollection where AdmNo='" & admKey & "'", False)
        Var2 = mytable.Rows(0).Item(0).ToString
        FHead15 = Val(FHead15) - Val(Var2)

    End Sub

End Class
