' Builds rows in tblReports for three tax-rate summaries: unregistered credit and debit notes,
' B2CL invoices, and B2C totals per state. Each method first deletes every row in tblReports, so
' the table holds only the summary filled last, and a caller must read it before filling another.
' Each method then reads master rows or state codes through getSQLResult and walks the six rate
' strings from 0.00 to 28.00. For each rate it sums the matching detail rows and inserts a row
' through getSQLResultReports only when the value or cess is nonzero. Any exception is shown in a
' message box and ends the method, and rows inserted before it stay in the table.
Imports System.Math
Partial Public Class frmGSTR1_2025
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reports credit notes and then debit notes that have an empty TIN, dated between the two
    ''' pickers inclusive. Each note yields up to six rows, one per rate with a nonzero taxable
    ''' value or cess, and every row carries the note's whole invoice value in C1.
    ''' </summary>
    Private Sub FillSales_cdnur()
        Try
            ' Clearing first keeps rows from an earlier run or another summary out of this one; if
            ' a later step throws, the table is left empty or partly filled.
            getSQLResultReports("Delete from tblReports", False)
            ' Where is appended to both master queries, so only rows whose DetailsFrom is
            ' 'Invoice' are read.
            Where = " and DetailsFrom ='Invoice'"
            ' The picker texts go inside # delimiters as date literals, so the range is read in
            ' whatever text form the pickers show; TIN='' keeps only notes without a tax number.
            strQuery = "select TIN,InvNo,Dated,State,StateCode,VatOnAmt,VatAmt,SplDiscAmt,BillNo,BillDate from tblCreditNoteMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN='' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                ' Given the TIN='' filter, the GSTIN read here is empty, and it is replaced by
                ' B2CL or B2CS before any insert. A Dated value that CDate cannot parse jumps to
                ' the Catch.
                GSTIN = mytable2.Rows(i).Item(0).ToString() : InvNo = mytable2.Rows(i).Item(1).ToString() : Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString()), "dd-MMM-yy")
                ' BillNo and BillDate are the invoice the note's Adjust set it against (empty when it
                ' has none); the Adjust saves BillDate as dd-MMM-yy text.
                BillNo = mytable2.Rows(i).Item(8).ToString() : BillDate = mytable2.Rows(i).Item(9).ToString()
                ' The code comes first: state code 27 with state Maharashtra gives
                ' '27-Maharashtra'.
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString + "-" + mytable2.Rows(i).Item(3).ToString
                ' Invoice value is VatOnAmt plus VatAmt less SplDiscAmt, so 1000 + 180 - 10 gives
                ' '1170.00'; Val turns empty text from a null column into 0.
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(7).ToString)), "0.00")
                GST = "0"
                ' Rates are matched against the detail VAT column as exact text, so a detail row
                ' counts only when its VAT equals one of these two-decimal strings.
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
                    ' An aggregate with no matching rows still returns one row of nulls, so
                    ' Rows(0) exists and each sum below comes out as 0.00.
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue)  from tblCreditNoteDetails where InvNo='" & InvNo.Replace("'", "''") & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString())), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString()) + Val(mytable.Rows(0).Item(2).ToString())), "0.00")
                    ' ZeroTaxableValue is Amount less SplDiscValue; it replaces the VATOn sum only
                    ' on the 0.00 pass.
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString()) - Val(mytable.Rows(0).Item(4).ToString())), "0.00")
                    ' Val("0.00") is 0, so only the first pass of j takes the Amount-based value.
                    If Val(GST) = "0" Then
                        If Val(GST) = "0" Then
                            TaxableValue = ZeroTaxableValue
                        End If
                    End If
                    ' Rates with neither taxable value nor cess produce no row. The B2CL/B2CS
                    ' split tests this rate's taxable value, not the whole note: 300000.00 at
                    ' 18.00 gives B2CL, while 1000.00 at 5.00 on the same note gives B2CS.
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        If Val(TaxableValue) >= 250000 Then : GSTIN = "B2CL"
                        Else : GSTIN = "B2CS"
                        End If
                        ' T4 is 'C' for credit notes and 'D' for debit notes. Otherwise the column
                        ' layout is the same in both loops; T8 and T9 hold the adjusted invoice.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1,T8,T9) values('" & GSTIN & "','" & InvNo.Replace("'", "''") & "','" & Dated & "','C','Sales Return','" & StateAndStateCode.Replace("'", "''") & "','N','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "','" & BillNo.Replace("'", "''") & "','" & BillDate.Replace("'", "''") & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
            ' Debit notes go through the same steps against tblDebitNoteMaster and
            ' tblDebitNoteDetails, and their rows are added after the credit-note rows without
            ' clearing them.
            strQuery = "select TIN,InvNo,Dated,State,StateCode,VatOnAmt,VatAmt,SplDiscAmt,BillNo,BillDate from tblDebitNoteMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN='' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString() : InvNo = mytable2.Rows(i).Item(1).ToString() : Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString()), "dd-MMM-yy")
                ' The debit note keeps BillDate as a date, so it is written in the same form as Dated.
                BillNo = mytable2.Rows(i).Item(8).ToString() : BillDate = mytable2.Rows(i).Item(9).ToString()
                ' An empty BillDate stays empty; any other value must parse as a date, or the
                ' Catch ends the method.
                If BillDate <> "" Then BillDate = Format(CDate(BillDate), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString + "-" + mytable2.Rows(i).Item(3).ToString
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(7).ToString)), "0.00")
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
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue)  from tblDebitNoteDetails where InvNo='" & InvNo.Replace("'", "''") & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString())), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString()) + Val(mytable.Rows(0).Item(2).ToString())), "0.00")
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString()) - Val(mytable.Rows(0).Item(4).ToString())), "0.00")
                    If Val(GST) = "0" Then
                        If Val(GST) = "0" Then
                            TaxableValue = ZeroTaxableValue
                        End If
                    End If
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        If Val(TaxableValue) >= 250000 Then : GSTIN = "B2CL"
                        Else : GSTIN = "B2CS"
                        End If
                        ' These rows are tagged 'D' and 'Purchase Return'. BillDate is written
                        ' without quote doubling because at this point it is either empty or a
                        ' dd-MMM-yy date.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1,T8,T9) values('" & GSTIN & "','" & InvNo.Replace("'", "''") & "','" & Dated & "','D','Purchase Return','" & StateAndStateCode.Replace("'", "''") & "','N','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "','" & BillNo.Replace("'", "''") & "','" & BillDate & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
        Catch ex As Exception : MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists sales invoices whose ReturnType is 'b2cl', one row per nonzero rate, and keeps the
    ''' master GSTIN in T1. Unlike the note rows, T3 holds the state, T7 the date, and C1 the
    ''' invoice-level VatOnAmt.
    ''' </summary>
    Private Sub FillSales_b2cl()
        Try
            getSQLResultReports("Delete from tblReports", False)
            Where = " and DetailsFrom ='Invoice'" ''''''''''''Sales Details
            strQuery = "select TIN,InvNo,Dated,State,StateCode,VatOnAmt from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cl' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString() : InvNo = mytable2.Rows(i).Item(1).ToString() : Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString()), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString + "-" + mytable2.Rows(i).Item(3).ToString
                ' TaxableValue comes from the master, so every rate row of one invoice repeats the
                ' same C1 total.
                TaxableValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString)), "0.00")
                GST = "0"
                ' The loop starts at 2, so the 0.00 rate is never queried and the j = 1 branch
                ' does not run here.
                For j = 2 To 6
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
                    ' Cess here is CessOnValue plus Cess2Value, whereas the note queries sum
                    ' CessValue.
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails where InvNo='" & InvNo.Replace("'", "''") & "' and VAT='" & GST & "'", False)
                    ' VATValue is this rate's Sum(VATOn) and goes to C3 as the per-rate value.
                    VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString())), "0.00") : CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString()) + Val(mytable.Rows(0).Item(2).ToString())), "0.00")
                    If Val(VATValue) <> "0" Or Val(CessAmt) <> "0" Then
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & GSTIN.Replace("'", "''") & "','" & InvNo.Replace("'", "''") & "','" & StateAndStateCode.Replace("'", "''") & "','N','Regular','','" & Dated & "','" & TaxableValue & "','" & GST & "','" & VATValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
        Catch ex As Exception : MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Totals B2C sales by state and rate instead of by invoice. It combines detail rows from
    ''' tblSalesDetails and tblSalesDetails3 that are dated in range, have ReturnType 'b2cs' and
    ''' have an empty GSTIN.
    ''' </summary>
    Private Sub FillSales_b2cs()
        Try
            getSQLResultReports("Delete from tblReports", False)
            Where = " and DetailsFrom ='Invoice'"
            ' The state list drives the outer loop, so sales whose StateCode is not listed under
            ' 'State Code' in tblGeneralMaster are never counted.
            mytable2 = getSQLResult("select Name,C1 from tblGeneralMaster where Groupp='State Code'", False)
            ' With no states the method stops after tblReports has already been cleared, leaving
            ' the table empty.
            If mytable2.Rows.Count = "0" Then
                MsgBox("State and State Code not available") : Exit Sub
            End If
            For i = 0 To mytable2.Rows.Count - 1
                StateCode = mytable2.Rows(i).Item(1).ToString()
                StateAndStateCode = mytable2.Rows(i).Item(1).ToString + "-" + mytable2.Rows(i).Item(0).ToString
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
                    ' At 0.00 the value is Amount less SplDiscValue; at other rates it is
                    ' Sum(VATOn). Both cases add the second table's sums to the first, so 400.00
                    ' plus 100.00 gives '500.00'.
                    If Val(GST) = "0" Then
                        strQuery = "Select Sum(Amount),Sum(CessOnValue),Sum(Cess2Value),Sum(SplDiscValue) from tblSalesDetails where VAT='" & GST & "' and StateCode='" & StateCode.Replace("'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where
                        mytable = getSQLResult(strQuery, False)
                        VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString()) - Val(mytable.Rows(0).Item(3).ToString())), "0.00") : CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString()) + Val(mytable.Rows(0).Item(2).ToString())), "0.00")
                        strQuery = "Select Sum(Amount),Sum(CessOnValue),Sum(Cess2Value),Sum(SplDiscValue) from tblSalesDetails3 where VAT='" & GST & "' and StateCode='" & StateCode.Replace("'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where
                        mytable = getSQLResult(strQuery, False)
                        VATValue = Format(CDec(Val(VATValue) + Val(Val(mytable.Rows(0).Item(0).ToString()) - Val(mytable.Rows(0).Item(3).ToString()))), "0.00") : CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(1).ToString()) + Val(mytable.Rows(0).Item(2).ToString())), "0.00")
                    Else
                        '''sales
                        strQuery = "Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails where VAT='" & GST & "' and StateCode='" & StateCode.Replace("'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where
                        mytable = getSQLResult(strQuery, False)
                        VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString())), "0.00") : CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString()) + Val(mytable.Rows(0).Item(2).ToString())), "0.00")
                        '''sales
                        strQuery = "Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails3 where VAT='" & GST & "' and StateCode='" & StateCode.Replace("'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where
                        mytable = getSQLResult(strQuery, False)
                        VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString())), "0.00") : CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(1).ToString()) + Val(mytable.Rows(0).Item(2).ToString())), "0.00")

                    End If
                    If Val(VATValue) <> "0" Or Val(CessAmt) <> "0" Then
                        ' Each row is labelled 'OE' with an empty T3. For example, state 27 at
                        ' 18.00 with a value of 500.00 and no cess gives
                        ' ('OE','27-Maharashtra','','18.00','500.00','0.00').
                        strQuery = "Insert into tblReports(T1,T2,T3,C1,C2,C3) values('OE','" & StateAndStateCode.Replace("'", "''") & "','','" & GST & "','" & VATValue & "','" & CessAmt & "')"                         'GST
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
        Catch ex As Exception : MsgBox(ex.Message)
        End Try
    End Sub

End Class
