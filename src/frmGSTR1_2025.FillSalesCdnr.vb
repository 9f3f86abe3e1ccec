' Rebuilds the tblReports scratch table as a list of GST credit and debit note rows for the date
' range in DtpDate1 and dtpDate2, with one row per note and tax rate. FillSales_cdnr first empties
' tblReports. It then makes four passes in a fixed order: credit note masters, debit note masters,
' cash book credit notes and cash book debit notes. Each pass reads rows through getSQLResult,
' reshapes them into the same working variables and writes them through getSQLResultReports, with
' T4 holding C or D. An exception stops the remaining passes and shows its message, leaving any
' rows already inserted.
Partial Public Class frmGSTR1_2025
    Inherits System.Windows.Forms.Form

#Region "Declaration"


#End Region

#Region "All user defined function"

    ''' <summary>
    ''' Every insert uses the same column layout: T1 GSTIN, T2 account name, T3 note number, T4 note
    ''' type, T5 state, the fixed 'N' and 'Regular B2B' in T6 and T7, C1 note value, C2 rate, C3
    ''' taxable value, C4 cess and D1 date.
    ''' </summary>
    Private Sub FillSales_cdnr()
        Try

            ' Clearing first makes each call replace the previous report instead of adding to it,
            ' so readers of tblReports see only this run's rows.
            getSQLResultReports("Delete from tblReports", False)
            ' The DetailsFrom filter is appended only to the two note master queries; the cash
            ' book queries below do not use it.
            Where = " and DetailsFrom ='Invoice'"
            ' For Credit Note 

            strQuery = "select TIN,InvNo,Dated,State,StateCode,Total,VatAmt,AccountName,SplDiscAmt from tblCreditNoteMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1

                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                ' The date is reformatted as text with a two-digit day, an abbreviated month and a
                ' two-digit year before it goes into D1; a value CDate cannot parse raises an
                ' exception that ends the whole fill.
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                ' The code comes before the name, so a code 07 and a state named X give "07-X".
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                ' The note value is Total + VatAmt - SplDiscAmt, so 1000 + 180 - 20 gives
                ' "1160.00". Val turns blank or non-numeric fields into 0, so a missing discount
                ' simply drops out.
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(8).ToString)), "0.00")
                AccountName = mytable2.Rows(i).Item(7).ToString
                'Below for loop is used for GST Values 0 ,3 ,5 ,12 ,18 ,28
                GST = "0"
                ' j is compared with string literals, which VB converts, so the six passes pick
                ' the rates 0.00, 3.00, 5.00, 12.00, 18.00 and 28.00 in that order. The rate text
                ' must match the VAT column's stored text exactly, because the detail query
                ' compares it as a quoted string.
                For j = 1 To 6
                    If j = "1" Then GST = "0.00"
                    If j = "2" Then GST = "3.00"
                    If j = "3" Then GST = "5.00"
                    If j = "4" Then GST = "12.00"
                    If j = "5" Then GST = "18.00"
                    If j = "6" Then GST = "28.00"
                    ' Sums this note's detail lines at one rate. When no lines match, the sums
                    ' come back null, ToString gives empty text and Val gives 0, so that rate
                    ' yields zeros and is skipped below.
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblCreditNoteDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ' ZeroTaxableValue is the line Amount less the special discount, so 500 - 50
                    ' gives "450.00"; it is used only for the 0% rate.
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString)), "0.00")

                    ' At the 0% rate the VATOn sum is replaced by the discounted line amount
                    ' computed above.
                    If Val(GST) = 0 Then
                        If Val(GST) = 0 Then TaxableValue = ZeroTaxableValue
                    End If
                    ' A rate row is written only when it carries taxable value or cess, so a note
                    ' with lines at two rates produces two rows, each repeating the whole note
                    ' value in C1.
                    If Val(TaxableValue) <> 0 Or Val(CessAmt) <> 0 Then
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & Replace(GSTIN, "'", "''") & "','" & Replace(AccountName, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','C','" & Replace(StateAndStateCode, "'", "''") & "','N','Regular B2B','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)
                    End If

                Next j
            Next i

            'For Debit Note 
            strQuery = "select TIN,InvNo,Dated,State,StateCode,VatOnAmt,VatAmt,AccountName,SplDiscAmt from tblDebitNoteMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1

                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                ' The debit note value uses VatOnAmt in place of Total: VatOnAmt + VatAmt -
                ' SplDiscAmt.
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(8).ToString)), "0.00")
                AccountName = mytable2.Rows(i).Item(7).ToString
                'Below for loop is used for GST Values 0 ,3 ,5 ,12 ,18 ,28
                GST = "0"
                For j = 1 To 6
                    If j = "1" Then GST = "0.00"
                    If j = "2" Then GST = "3.00"
                    If j = "3" Then GST = "5.00"
                    If j = "4" Then GST = "12.00"
                    If j = "5" Then GST = "18.00"
                    If j = "6" Then GST = "28.00"
                    ' Same per-rate summing as in the credit note pass, but against
                    ' tblDebitNoteDetails, with the row tagged D.
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblDebitNoteDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString)), "0.00")
                    If Val(GST) = 0 Then TaxableValue = ZeroTaxableValue

                    If Val(TaxableValue) <> 0 Or Val(CessAmt) <> 0 Then
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & Replace(GSTIN, "'", "''") & "','" & Replace(AccountName, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','D','" & Replace(StateAndStateCode, "'", "''") & "','N','Regular B2B','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)
                    End If

                Next j
            Next i

            'For Account Receipt
            strQuery = "select GSTIN,EntryNo,Dated,State,StateCode,Debit,Credit,GST,Mode,Remarks1,AcName from tblCashBook where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and GSTIN<>'' and GST<>0 and Mode='Credit Note'"
            ' Cash book entries need a GSTIN and a nonzero GST rate; unlike in the note passes,
            ' each selected entry is inserted without a zero-value check.
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1

                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                Var1 = Val(mytable2.Rows(i).Item(5).ToString)
                Var2 = Val(mytable2.Rows(i).Item(6).ToString)
                ' GST holds the entry's own rate as read, so C2 carries whatever the cash book
                ' stores rather than one of the six fixed rates.
                GST = Val(mytable2.Rows(i).Item(7).ToString)
                Var3 = mytable2.Rows(i).Item(8).ToString
                ' Val keeps only a leading number from Remarks1, so "42 abc" gives 42 and text
                ' with no leading digit gives 0.
                Var4 = Val(mytable2.Rows(i).Item(9).ToString)
                AccountName = mytable2.Rows(i).Item(10).ToString
                ' In Debit Note mode the entry number is replaced by the Remarks1 number;
                ' otherwise the row keeps EntryNo and is tagged C.
                If Var3 = "Debit Note" Then
                    Var3 = "D"
                    InvNo = Var4
                Else
                    Var3 = "C"
                End If
                ' The amount is the Debit column when it is nonzero, otherwise the Credit column,
                ' so Debit 0 and Credit 250 give "250.00".
                If Val(Var1) <> 0 Then
                    TaxableValue = Var1
                Else
                    TaxableValue = Var2
                End If
                TaxableValue = Format(CDec(Val(TaxableValue)), "0.00")
                ' C1 and C3 both receive this same amount and cess is fixed at zero, since a cash
                ' book entry carries no separate gross value or cess.
                VATValue = TaxableValue
                CessAmt = "0.00"
                strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & Replace(GSTIN, "'", "''") & "','" & Replace(AccountName, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & Var3 & "','" & Replace(StateAndStateCode, "'", "''") & "','N','Regular B2B','" & TaxableValue & "','" & GST & "','" & VATValue & "','" & CessAmt & "','" & Dated & "')"
                getSQLResultReports(strQuery, False)
            Next i

            'For Account Payment
            strQuery = "select GSTIN,EntryNo,Dated,State,StateCode,Debit,Credit,GST,Mode,Remarks1,AcName from tblCashBook where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and GSTIN<>'' and GST<>0 and Mode='Debit Note' "
            ' Same reshaping as the cash book credit note pass, but selecting Mode='Debit Note',
            ' so these rows take the Remarks1 number as InvNo and are tagged D.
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
                If Var3 = "Debit Note" Then
                    InvNo = Var4
                    Var3 = "D"
                Else
                    Var3 = "C"
                End If
                If Val(Var1) <> 0 Then
                    TaxableValue = Var1
                Else
                    TaxableValue = Var2
                End If
                TaxableValue = Format(CDec(Val(TaxableValue)), "0.00")
                VATValue = TaxableValue
                CessAmt = "0.00"
                strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & Replace(GSTIN, "'", "''") & "','" & Replace(AccountName, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & Var3 & "','" & Replace(StateAndStateCode, "'", "''") & "','N','Regular B2B','" & TaxableValue & "','" & GST & "','" & VATValue & "','" & CessAmt & "','" & Dated & "')"
                getSQLResultReports(strQuery, False)
            Next i

        Catch ex As Exception
            ' The message box is the only error report, and rows inserted before the failure stay
            ' in tblReports.
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

End Class
