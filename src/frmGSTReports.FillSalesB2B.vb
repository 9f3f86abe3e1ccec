' Rebuilds tblReports as a B2B sales listing for the chosen date range. It clears the table, then
' walks invoices with a non-empty TIN, first from tblSalesMaster3 and then from tblSalesMaster.
' For each invoice it sums the detail lines at each of six fixed GST rates and inserts one row per
' rate that has a taxable value or cess. Both passes write to the same variables, which are
' declared outside this method, and the Where filter set once at the start applies to both.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmGSTReports
    Inherits System.Windows.Forms.Form

    Private Sub FillSales_b2b()
        Try
            ' Clearing first keeps rows from an earlier run out of this report, since both passes
            ' only append.
            getSQLResultReports("Delete from tblReports", False)
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                ' Doubling single quotes keeps the chosen text inside the SQL string literal.
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If
            ' The dates use Access-style # delimiters, and TIN<>'' limits the list to invoices
            ' that carry a buyer TIN.
            strQuery = "select TIN,InvNo,Dated,State,StateCode,Total,VatAmt,AccountName,SplDiscAmt from tblSalesMaster3 where Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                ' The code comes before the name, so state code 27 with state Maharashtra gives
                ' "27-Maharashtra".
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                ' Invoice value is Total + VatAmt - SplDiscAmt, for example 1000 + 180 - 50 =
                ' 1130.00, and it repeats on every rate row of this invoice.
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(8).ToString)), "0.00")
                Var1 = mytable2.Rows(i).Item(7).ToString
                GST = "0"
                ' The rate strings are matched as text against the VAT column, so the "0.00" /
                ' "18.00" format must match how the detail rows store VAT.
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
                    ' A Sum query returns one row even when no detail lines match, and Val of an
                    ' empty sum gives 0, so Rows(0) is present.
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblSalesDetails3 where InvNo='" & Replace(InvNo, "'", "''") & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ' For the 0% rate the taxable value is Amount minus SplDiscValue rather than
                    ' VATOn, for example 500 - 20 = 480.00.
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString)), "0.00")
                    If Val(GST) = "0" Then TaxableValue = ZeroTaxableValue
                    ' A rate with neither a taxable value nor cess produces no row.
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        Dim RC As String
                        ' The reverse-charge flag is Y only for the 0.00 rate when the
                        ' GSTReverseCharge setting is "True".
                        If GSTReverseCharge = "True" And GST = "0.00" Then RC = "Y" Else RC = "N"
                        ' T1 holds the GSTIN, T2 the invoice number, T3 the state, T4 the
                        ' reverse-charge flag, T7 and D1 the date, T8 the account name, C1 the
                        ' invoice value, C2 the rate, C3 the taxable value and C4 the cess.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T8,C1,C2,C3,C4,D1) " & _
                                "values('" & Replace(GSTIN, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & Replace(StateAndStateCode, "'", "''") & "','" & RC & "','Regular','','" & Dated & "','" & Replace(Var1, "'", "''") & "','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
            ' This second pass repeats the first on tblSalesMaster and tblSalesDetails, so a
            ' change to either pass must be mirrored in the other.
            strQuery = "select TIN,InvNo,Dated,State,StateCode,Total,VatAmt,AccountName,SplDiscAmt from tblSalesMaster where Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                InvNo = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                InvValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString) - Val(mytable2.Rows(i).Item(8).ToString)), "0.00")
                Var1 = mytable2.Rows(i).Item(7).ToString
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
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and VAT='" & GST & "'", False)
                    TaxableValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ZeroTaxableValue = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) - Val(mytable.Rows(0).Item(4).ToString)), "0.00")
                    If Val(GST) = "0" Then TaxableValue = ZeroTaxableValue
                    If Val(TaxableValue) <> "0" Or Val(CessAmt) <> "0" Then
                        Dim RC As String
                        If GSTReverseCharge = "True" And GST = "0.00" Then RC = "Y" Else RC = "N"
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T8,C1,C2,C3,C4,D1) " & _
                                "values('" & Replace(GSTIN, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & Replace(StateAndStateCode, "'", "''") & "','" & RC & "','Regular','','" & Dated & "','" & Replace(Var1, "'", "''") & "','" & InvValue & "','" & GST & "','" & TaxableValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
        Catch ex As Exception
            ' Only the message is shown, and rows inserted before the error stay in tblReports.
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
