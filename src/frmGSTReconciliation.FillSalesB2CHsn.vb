' Builds the rows of one GST return section at a time in tblReports: large B2C invoices, B2C
' totals per state, exempt supplies, or an HSN summary. Each method first empties tblReports. It
' then builds an optional DetailsFrom filter from cboDetailsFrom and reads sales tables through
' getSQLResult for the range DtpDate1 to dtpDate2. It writes each result row through
' getSQLResultReports. All methods share the form-level fields Where, strQuery, mytable, mytable2
' and the amount strings, and each call overwrites them. Any exception ends the fill part-way and
' only shows its message, so the rows already inserted stay in tblReports.
Partial Public Class frmGSTReconciliation
    Inherits System.Windows.Forms.Form

    Friend Sub FillSales_b2cl()
        Try

            ' Clearing first means tblReports holds only this section's rows; every later
            ' statement only appends.
            getSQLResultReports("Delete from tblReports", False)

            ' "All" means no filter. Otherwise quotes are doubled so the value stays inside the
            ' SQL literal, e.g. Shop's becomes Shop''s.
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If

            ' Both ends of the range are inclusive. The pickers' display text goes between #
            ' delimiters, Access-style date literals, so the query relies on that text being a
            ' date the database can parse.
            strQuery = "select TIN,InvNo,Dated,State,StateCode,VatOnAmt from tblSalesMaster where Dated >=  #" _
            & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cl' " & Where

            mytable2 = getSQLResult(strQuery, False)

            ' Each b2cl invoice in the master can yield up to five report rows, one for each tax
            ' rate that has tax or cess.
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString

                InvNo = mytable2.Rows(i).Item(1).ToString
                ' The date goes through CDate on its string form and is reformatted as
                ' day-month-year text, which is used for both T7 and D1.
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                ' Code comes first, then name: code 07 and state X give "07-X".
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString & "-" & mytable2.Rows(i).Item(3).ToString
                ' Val reads the leading numeric part and returns 0 for empty or non-numeric text,
                ' so a null VatOnAmt becomes "0.00".
                TaxableValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString)), "0.00")
                GST = "0"
                ' j starts at 2, so the "0.00" branch is never reached here; only the rates 3, 5,
                ' 12, 18 and 28 are queried for each invoice.
                For j = 2 To 6
                    If j = CDbl("1") Then
                        GST = "0.00"
                    ElseIf j = CDbl("2") Then
                        GST = "3.00"
                    ElseIf j = CDbl("3") Then
                        GST = "5.00"
                    ElseIf j = CDbl("4") Then
                        GST = "12.00"
                    ElseIf j = CDbl("5") Then
                        GST = "18.00"
                    ElseIf j = CDbl("6") Then
                        GST = "28.00"
                    End If

                    ' VAT is compared as text, so a stored rate must read exactly like "18.00" to
                    ' match. A SUM with no GROUP BY returns one row even when nothing matches, so
                    ' Rows(0) exists and its nulls go through Val to 0.
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and VAT='" & GST & "'", False)
                    VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    ' The two cess columns are merged into one cess amount.
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    ' A rate with neither tax nor cess on this invoice adds no row.
                    If Val(VATValue) <> CDbl("0") Or Val(CessAmt) <> CDbl("0") Then
                        ' C1 is the whole invoice's VatOnAmt and repeats on every rate row, while
                        ' C3 is the VATOn sum at this rate. An invoice with 1000 at 12% and 500 at
                        ' 18% gives two rows with the same C1, and C3 values of 1000.00 and
                        ' 500.00.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & Replace(GSTIN, "'", "''") & "','" & _
                            Replace(InvNo, "'", "''") & "','" & Replace(StateAndStateCode, "'", "''") & "','N','Regular','','" & Dated & "','" & TaxableValue & "','" & _
                            GST & "','" & VATValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next

        Catch ex As Exception
            ' Rows inserted before the failure are not removed.
            MsgBox(ex.Message)
        End Try
    End Sub


    Friend Sub FillSales_b2cs()
        Try

            getSQLResultReports("Delete from tblReports", False)

            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If

            ' Each state-code entry supplies the state name in Name and its code in C1; the code
            ' is what sales lines are matched on.
            mytable2 = getSQLResult("select Name,C1 from tblGeneralMaster where Groupp='State Code'", False)
            ' tblReports has already been cleared, so exiting here leaves the section empty.
            If mytable2.Rows.Count = CDbl("0") Then
                MsgBox("State and State Code not available")
                Exit Sub
            End If

            For i = 0 To mytable2.Rows.Count - 1
                StateCode = mytable2.Rows(i).Item(1).ToString
                ' Same "code-name" form as in the b2cl rows.
                StateAndStateCode = mytable2.Rows(i).Item(1).ToString & "-" & mytable2.Rows(i).Item(0).ToString
                GST = "0"
                ' As in FillSales_b2cl, only the rates from 3 to 28 are queried.
                For j = 2 To 6
                    If j = CDbl("1") Then
                        GST = "0.00"
                    ElseIf j = CDbl("2") Then
                        GST = "3.00"
                    ElseIf j = CDbl("3") Then
                        GST = "5.00"
                    ElseIf j = CDbl("4") Then
                        GST = "12.00"
                    ElseIf j = CDbl("5") Then
                        GST = "18.00"
                    ElseIf j = CDbl("6") Then
                        GST = "28.00"
                    End If
                    ' Unregistered B2C sales are picked from the detail lines directly: ReturnType
                    ' b2cs, an empty GSTIN and the state code, for each rate.
                    strQuery = "Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails where VAT='" & GST & _
                    "' and StateCode='" & Replace(StateCode, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & _
                    dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where
                    mytable = getSQLResult(strQuery, False)
                    VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")

                    ' tblSalesDetails3 is summed with the same filter, and its totals are added to
                    ' the first table's.
                    strQuery = "Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails3 where VAT='" & GST & _
                    "' and StateCode='" & Replace(StateCode, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & _
                    dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where

                    mytable = getSQLResult(strQuery, False)
                    ' The running totals are formatted strings, so Val turns them back into
                    ' numbers before adding: "150.00" plus 50 gives "200.00".
                    VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")

                    If Val(VATValue) <> CDbl("0") Or Val(CessAmt) <> CDbl("0") Then
                        ' T1 is the fixed 'E', T2 the state, C1 the rate, C2 the combined VATOn
                        ' and C3 the combined cess.
                        strQuery = "Insert into tblReports(T1,T2,T3,C1,C2,C3) values('E','" & Replace(StateAndStateCode, "'", "''") & "','','" & _
                            GST & "','" & VATValue & "','" & CessAmt & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FillSales_exemp()
        Try

            ' Unlike the other fills, this one always writes exactly four rows, zero values
            ' included.
            getSQLResultReports("Delete from tblReports", False)

            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If

            ' FStateCode is compared with each line's StateCode: lines with a different state are
            ' inter-state, lines with the same state are intra-state. Only lines with VAT '0.00'
            ' count.
            strQuery = "Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where VAT='0.00' and StateCode<>'" & _
            Replace(FStateCode, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & _
            dtpDate2.Text & " #  and GSTIN<>'' " & Where
            mytable = getSQLResult(strQuery, False)

            ' The amount is the sum of Amount less the sum of SplDiscValue: 10000 and 250 give
            ' "9750.00". C2 and C3 are always written as zero.
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3) values('Inter-State supplies to registered persons','" & VATValue & "','0.00','0.00')", False)

            ' Registered buyers are lines with a non-empty GSTIN; here no ReturnType filter
            ' applies.
            strQuery = "Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where VAT='0.00' and StateCode='" & _
            Replace(FStateCode, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & _
            dtpDate2.Text & " #  and GSTIN<>'' " & Where
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3) values('Intra-State supplies to registered persons','" & VATValue & "','0.00','0.00')", False)

            ' Unregistered buyers need both an empty GSTIN and ReturnType 'b2cs'.
            strQuery = "Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where VAT='0.00' and StateCode<>'" & _
            Replace(FStateCode, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & _
            dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where

            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3) values('Inter-State supplies to unregistered persons','" & VATValue & "','0.00','0.00')", False)

            strQuery = "Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where VAT='0.00' and StateCode='" & _
            Replace(FStateCode, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & _
            dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where

            mytable = getSQLResult(strQuery, False)
            ' In this method only tblSalesDetails is read; its lines in tblSalesDetails3 are not
            ' added in.
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3) values('Intra-State supplies to unregistered persons','" & VATValue & "','0.00','0.00')", False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FillSales_hsn()
        Try

            getSQLResultReports("Delete from tblReports", False)

            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If

            ' Each HSN entry gives the code in Name and two extra texts in C1 and C2, which are
            ' written to T2 and T3.
            mytable2 = getSQLResult("select Name,C1,C2 from tblGeneralMaster where Groupp='HSN Code'", False)
            For i = 0 To mytable2.Rows.Count - 1
                Var1 = mytable2.Rows(i).Item(0).ToString
                Var2 = mytable2.Rows(i).Item(1).ToString
                Var4 = mytable2.Rows(i).Item(2).ToString
                GST = "0"
                ' The columns read are VATOn, CSTValue, ExiceValue and SurchargeValue, which fill
                ' VATValue, IGSTAmt, CGSTAmt and SGSTAmt, then both cess columns and Qty.
                strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails where HSNCode='" & _
                Replace(Var1, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & _
                dtpDate2.Text & " #  " & Where
                mytable = getSQLResult(strQuery, False)
                VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                IGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                CGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                SGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                CessAmt = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                ' Var3 holds the total quantity, written to T4.
                Var3 = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")

                strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails3 where HSNCode='" & _
                Replace(Var1, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & _
                dtpDate2.Text & " #  " & Where
                mytable = getSQLResult(strQuery, False)
                ' Each total from tblSalesDetails3 is added to the matching first-table total
                ' through Val, as in FillSales_b2cs.
                VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                IGSTAmt = Format(CDec(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                CGSTAmt = Format(CDec(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                SGSTAmt = Format(CDec(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                Var3 = Format(CDec(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString)), "0.00")

                ' Quantity is not part of this test, so a code with quantity but no amounts adds
                ' no row.
                If Val(VATValue) <> CDbl("0") Or Val(IGSTAmt) <> CDbl("0") Or Val(CGSTAmt) <> CDbl("0") Or Val(SGSTAmt) <> CDbl("0") Or Val(CessAmt) <> CDbl("0") Then

                    ' VATValue is written to both C1 and C2; C3 to C6 take IGST, CGST, SGST and
                    ' cess.
                    strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6) values('" & _
                        Replace(Var1, "'", "''") & "','" & Replace(Var2, "'", "''") & "','" & Replace(Var4, "'", "''") & "','" & Var3 & "','" & VATValue & _
                        "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "')"
                    getSQLResultReports(strQuery, False)

                End If

            Next

            ' Lines with a blank HSNCode are summed across both tables into one final row whose T1
            ' to T3 are empty.
            strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails where HSNCode='' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & _
                dtpDate2.Text & " #  " & Where
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            IGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            CGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            SGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            CessAmt = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            Var3 = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")

            strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails3 where HSNCode='' and Dated >=  #" & _
                DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            IGSTAmt = Format(CDec(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            CGSTAmt = Format(CDec(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            SGSTAmt = Format(CDec(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            Var3 = Format(CDec(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString)), "0.00")
            ' Var1 and Var2 are blanked so the last row carries no code or text from the final
            ' loop pass.
            Var1 = ""
            Var2 = ""

            If Val(VATValue) <> CDbl("0") Or Val(IGSTAmt) <> CDbl("0") Or Val(CGSTAmt) <> CDbl("0") Or Val(SGSTAmt) <> CDbl("0") Or Val(CessAmt) <> CDbl("0") Then

                strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6) values('" & _
                    Var1 & "','" & Var2 & "','','" & Var3 & "','" & VATValue & _
                    "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "')"
                getSQLResultReports(strQuery, False)

            End If

        Catch ex As Exception
            ' As in the other fills, rows already inserted are kept.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
