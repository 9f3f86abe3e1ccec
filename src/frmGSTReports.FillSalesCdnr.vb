' Rebuilds the tblReports table with GST credit and debit note rows for the date range chosen on
' the form. It reads four sources in order: credit note masters, debit note masters, then cash
' book entries whose Mode is 'Credit Note' and then 'Debit Note'. Each note master is checked
' against six fixed rates, and its detail lines are summed per rate, while each cash book entry
' gives exactly one row. Every pass reuses the same form fields, such as GSTIN, InvNo and
' TaxableValue. Any exception stops the fill with a message, and the rows already inserted stay in
' the table.
Option Explicit On
Imports CrystalDecisions.Shared
Partial Public Class frmGSTReports
    Inherits System.Windows.Forms.Form

    Private Sub FillSales_cdnr()
        Try
            ' The table is emptied first so that rows from an earlier run cannot mix with this
            ' one.
            getSQLResultReports("Delete from tblReports", False)
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                ' This DetailsFrom filter is appended to both note master queries, but the cash
                ' book queries below ignore it. Quotes in the text are doubled for the SQL
                ' literal.
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If
            ' The date bounds are the pickers' text between # delimiters. The condition TIN<>''
            ' leaves out notes without a GSTIN.
            strQuery = "select TIN,InvNo,Dated,State,StateCode,Total,VatAmt,AccountName,SplDiscAmt,BillNo,BillDate from tblCreditNoteMaster where Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                ' CDate works on the column's text, so a Dated value that cannot be parsed throws
                ' and ends the whole fill through the Catch.
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                ' BillNo and BillDate are the invoice the note's Adjust set it against (empty when it
                ' has none); the Adjust saves BillDate as dd-MMM-yy text.
                BillNo = mytable2.Rows(i).Item(9).ToString : BillDate = mytable2.Rows(i).Item(10).ToString
                ' The state code comes before the state name, so StateCode 27 and State X give
                ' "27-X".
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                ' The note value is Total plus VatAmt minus SplDiscAmt, so 1000 + 180 - 50 gives
                ' "1130.00". Val turns any non-numeric text into 0.
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(8).ToString)), "0.00")
                AccountName = mytable2.Rows(i).Item(7).ToString
                GST = "0"
                ' Each j from 1 to 6 selects one rate string. The string must match the text
                ' stored in the details' VAT column, such as "18.00", or the sums find no lines.
                For j = 1 To 6
                    If j = "1" Then
                        GST = "0.00"
                    ElseIf j = "2" Then
                        GST = "3.00"
                    ElseIf j = "3" Then
                        GST = "5.00"
                    ElseIf j = "4" Then
                        GST = "12.00"
                    ElseIf j = "5" Then
                        GST = "18.00"
                    ElseIf j = "6" Then
                        GST = "28.00"
                    End If
                    ' This sums one note's detail lines at one rate. When no lines match, the
                    ' query still returns one row of nulls, and Val reads those nulls as 0.
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblCreditNoteDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ' ZeroTaxableValue is Amount less SplDiscValue, so Amount 500 and SplDiscValue
                    ' 20 give "480.00".
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString)), "0.00")
                    ' Only at the 0.00 rate is VATOn set aside and ZeroTaxableValue used as the
                    ' taxable value.
                    If Val(GST) = "0" Then
                        If Val(GST) = "0" Then TaxableValue = ZeroTaxableValue
                    End If
                    ' A row is written only for rates with a nonzero taxable value or cess. A note
                    ' with lines at 5% and 18% therefore gives two rows that share the same
                    ' InvValue.
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        ' In the inserted row, T4 'C' marks a credit note. C1 holds the note
                        ' value, C2 the rate, C3 the taxable value and C4 the cess. D1 repeats
                        ' Dated, and T8 and T9 carry the linked bill.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1,T8,T9) values('" & Replace(GSTIN, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & Dated & "','C','" & Replace(AccountName, "'", "''") & "','" & Replace(StateAndStateCode, "'", "''") & "','N','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "','" & Replace(BillNo, "'", "''") & "','" & BillDate & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
            ' This pass mirrors the credit note pass. The differences are that VatOnAmt replaces
            ' Total in the note value and that T4 is written as 'D'.
            strQuery = "select TIN,InvNo,Dated,State,StateCode,VatOnAmt,VatAmt,AccountName,SplDiscAmt,BillNo,BillDate from tblDebitNoteMaster where Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                ' The debit note keeps BillDate as a date, so it is written in the same form as Dated.
                BillNo = mytable2.Rows(i).Item(9).ToString : BillDate = mytable2.Rows(i).Item(10).ToString
                ' An empty BillDate stays empty. Any other value must be parseable by CDate, or
                ' the fill stops.
                If BillDate <> "" Then BillDate = Format(CDate(BillDate), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(8).ToString)), "0.00")
                AccountName = mytable2.Rows(i).Item(7).ToString
                GST = "0"
                For j = 1 To 6
                    If j = "1" Then
                        GST = "0.00"
                    ElseIf j = "2" Then
                        GST = "3.00"
                    ElseIf j = "3" Then
                        GST = "5.00"
                    ElseIf j = "4" Then
                        GST = "12.00"
                    ElseIf j = "5" Then
                        GST = "18.00"
                    ElseIf j = "6" Then
                        GST = "28.00"
                    End If
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblDebitNoteDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString)), "0.00")
                    If Val(GST) = "0" Then TaxableValue = ZeroTaxableValue
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1,T8,T9) values('" & Replace(GSTIN, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & Dated & "','D','" & Replace(AccountName, "'", "''") & "','" & Replace(StateAndStateCode, "'", "''") & "','N','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "','" & Replace(BillNo, "'", "''") & "','" & BillDate & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
            ' Cash book credit notes ignore the DetailsFrom filter. The condition GST<>0 leaves
            ' out zero-rate entries.
            strQuery = "select GSTIN,EntryNo,Dated,State,StateCode,Debit,Credit,GST,Mode,Remarks1,AcName from tblCashBook where Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and GSTIN<>'' and GST<>0 and Mode='Credit Note'"
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                Var1 = Val(mytable2.Rows(i).Item(5).ToString)
                Var2 = Val(mytable2.Rows(i).Item(6).ToString)
                ' Here the rate comes from the entry itself, not from the fixed six-rate loop.
                GST = Val(mytable2.Rows(i).Item(7).ToString)
                Var3 = mytable2.Rows(i).Item(8).ToString
                Var4 = Val(mytable2.Rows(i).Item(9).ToString)
                AccountName = mytable2.Rows(i).Item(10).ToString
                ' Because the query only selects Mode 'Credit Note', rows in this pass take the
                ' 'C' branch.
                If Var3 = "Debit Note" Then
                    Var3 = "D"
                    ' Remarks1 was read through Val, so a remark that is not a number makes InvNo
                    ' "0".
                    InvNo = Var4
                Else
                    Var3 = "C"
                End If
                ' The Debit amount is used when it is nonzero, otherwise the Credit amount. For
                ' example, Debit 0 and Credit 250 give "250.00".
                If Val(Var1) <> "0" Then TaxableValue = Var1 Else TaxableValue = Var2
                TaxableValue = Format(CDec(Val(TaxableValue)), "0.00")
                ' For cash book rows, C1 and C3 get the same amount, and the cess is fixed at
                ' "0.00".
                VATValue = TaxableValue
                CessAmt = "0.00"
                ' Cash book rows leave T8 and T9 unset, because they have no linked bill.
                strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & Replace(GSTIN, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & Dated & "','" & Var3 & "','" & Replace(AccountName, "'", "''") & "','" & Replace(StateAndStateCode, "'", "''") & "','N','" & TaxableValue & "','" & GST & "','" & VATValue & "','" & CessAmt & "','" & Dated & "')"
                getSQLResultReports(strQuery, False)
            Next
            strQuery = "select GSTIN,EntryNo,Dated,State,StateCode,Debit,Credit,GST,Mode,Remarks1,AcName from tblCashBook where Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and GSTIN<>'' and GST<>0 and Mode='Debit Note' "
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                Var1 = Val(mytable2.Rows(i).Item(5).ToString)
                Var2 = Val(mytable2.Rows(i).Item(6).ToString)
                GST = Val(mytable2.Rows(i).Item(7).ToString)
                Var3 = mytable2.Rows(i).Item(8).ToString
                Var4 = Val(mytable2.Rows(i).Item(9).ToString)
                AccountName = mytable2.Rows(i).Item(10).ToString
                ' Because the query only selects Mode 'Debit Note', rows in this pass take the 'D'
                ' branch. That branch replaces InvNo with the numeric value of Remarks1.
                If Var3 = "Debit Note" Then
                    InvNo = Var4
                    Var3 = "D"
                Else
                    Var3 = "C"
                End If
                If Val(Var1) <> "0" Then TaxableValue = Var1 Else TaxableValue = Var2
                TaxableValue = Format(CDec(Val(TaxableValue)), "0.00")
                VATValue = TaxableValue
                CessAmt = "0.00"
                strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & Replace(GSTIN, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & Dated & "','" & Var3 & "','" & Replace(AccountName, "'", "''") & "','" & Replace(StateAndStateCode, "'", "''") & "','N','" & TaxableValue & "','" & GST & "','" & VATValue & "','" & CessAmt & "','" & Dated & "')"
                getSQLResultReports(strQuery, False)
            Next
        Catch ex As Exception
            ' Only the message is shown. The rows inserted before the failure remain in
            ' tblReports.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
