' Builds the GSTR-1 report rows in tblReports from sales invoices in the chosen date range and
' then prints them. The data goes through two passes over tblSalesMaster: invoices with a TIN are
' tagged ' B2B' and invoices with an empty TIN are tagged 'B2C Small'. For each invoice, every HSN
' code from tblGeneralMaster that appears in its details becomes one report row, holding summed
' tax values, the rates and the quantity. After both passes, the company header fields are set for
' the report and Print is called.
Imports Microsoft.Office.Interop
Partial Public Class frmGSTReports
    Inherits System.Windows.Forms.Form

    Private Sub GSTR1_Type2()
        Dim Exice, CST, Surcharge As String
        Dim ExiceValue, CSTValue, SurchargeValue As String
        Try
            ' tblReports is emptied first so that only this run's rows are printed. Running the
            ' same delete twice leaves the table empty either way.
            getSQLResultReports("Delete from tblReports", False)
            getSQLResultReports("Delete from tblReports", False)

            'Type 1 Start
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                ' Where is appended to both master queries, so the DetailsFrom filter applies to
                ' the B2B pass and the B2C pass alike. Apostrophes are doubled to keep the text
                ' inside its SQL literal.
                Where = " and DetailsFrom ='" + Replace(cboDetailsFrom.Text, "'", "''") + "'"
            End If
            ' The picker text is placed between # signs as a date literal, and both ends of the
            ' range are inclusive. The TIN<>'' condition selects the B2B invoices.
            strQuery = "select AccountName,TIN,Dated,InvNo,StateCode,VatOnAmt,VatAmt from tblSalesMaster where Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            ' Var6 is the running serial number and Var5 is the copy of it written to column T8.
            ' The count restarts at 1 for each pass.
            Var6 = "0"
            For i = 0 To mytable2.Rows.Count - 1
                AccountName = mytable2.Rows(i).Item(0).ToString
                GSTIN = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                InvNo = mytable2.Rows(i).Item(3).ToString
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString
                ' The taxable value is VatOnAmt plus VatAmt, formatted to two decimals. For
                ' example, 1000 and 180 give "1180.00". Val treats a null or blank cell as 0.
                TaxableValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString)), "0.00")
                Var6 = Val(Var6) + 1
                Var5 = Var6 ' Sr. No.
                ' An invoice whose stored StateCode equals the firm's FStateCode is labelled
                ' Local. Any other value, including a blank one, is labelled Other State.
                If FStateCode = StateAndStateCode Then
                    StateAndStateCode = "Local"
                Else
                    StateAndStateCode = "Other State"
                End If
                ' Every HSN code is read in Name order, so an invoice's rows follow that order.
                ' Each code is then tested against this invoice's details.
                mytable3 = getSQLResult("Select Name from tblGeneralMaster where Groupp='HSN Code' order by Name", False)
                For j = 0 To mytable3.Rows.Count - 1
                    Var1 = mytable3.Rows(j).Item(0).ToString
                    If isidexist("select count(HSNCode) from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and  HSNCode = '" & Replace(Var1, "'", "''") & "' ") = True Then
                        ' These are the sums over all detail lines of this invoice that share the
                        ' HSN code. Var2 holds the total quantity for the code.
                        mytable = getSQLResult("Select Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(VATOn),Sum(Qty) from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and HSNCode='" & Replace(Var1, "'", "''") & "'", False)
                        CSTValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                        ExiceValue = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                        SurchargeValue = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                        VatOn = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                        Var2 = Val(mytable.Rows(0).Item(4).ToString)
                        ' A row is written only when at least one of CST, Exice or Surcharge sums
                        ' to a non-zero value. An HSN group with no such tax is left out of the
                        ' report.
                        If Val(CSTValue) <> "0" Or Val(ExiceValue) <> "0" Or Val(SurchargeValue) <> "0" Then
                            ' The rates are read from the first matching detail line. They are
                            ' used as per-HSN values even when several lines share the code.
                            mytable = getSQLResult("Select CST,Exice,Surcharge from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and HSNCode='" & Replace(Var1, "'", "''") & "'", False)
                            If mytable.Rows.Count > 0 Then
                                CST = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                                Exice = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                                Surcharge = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                            End If
                            ' The total tax is the sum of the three tax values. For example, 90 +
                            ' 45 + 0 gives "135.00".
                            Var3 = Format(CDec(Val(CSTValue) + Val(ExiceValue) + Val(SurchargeValue)), "0.00")
                            ' Column mapping: T1 is the type, T2 the name, T3 the GSTIN, T4 the
                            ' invoice number, T5 Local or Other State, T6 the HSN code, T7 the
                            ' quantity, T9 the taxable value and C2 the VATOn sum. C3 to C8 hold
                            ' each rate followed by its value, C9 the total tax, D1 the date and
                            ' T8 the serial number.
                            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T9,C2,C3,C4,C5,C6,C7,C8,C9,D1,T8) values(' B2B','" & Replace(AccountName, "'", "''") & "','" & Replace(GSTIN, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & StateAndStateCode & "','" & Replace(Var1, "'", "''") & "','" & Var2 & "','" & TaxableValue & "','" & VatOn & "','" & Exice & "','" & ExiceValue & "','" & Surcharge & "','" & SurchargeValue & "','" & CST & "','" & CSTValue & "','" & Var3 & "','" & Dated & "','" & Var5 & "')"
                            getSQLResultReports(strQuery, False)
                            ' Clearing these after the first inserted row leaves the name, GSTIN,
                            ' taxable value, serial number and state blank on later HSN rows of
                            ' the same invoice. InvNo and Dated are not cleared, so they repeat on
                            ' every row.
                            AccountName = ""
                            GSTIN = ""
                            Var4 = ""
                            TaxableValue = ""
                            Var5 = ""
                            StateAndStateCode = ""
                        End If
                    End If
                Next
            Next

            ' This second pass repeats the first one for invoices with an empty TIN, using the
            ' same DetailsFrom filter.
            strQuery = "select AccountName,TIN,Dated,InvNo,StateCode,VatOnAmt,VatAmt from tblSalesMaster where Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN='' " & Where
            mytable2 = getSQLResult(strQuery, False)
            ' The serial number restarts here, so B2C Small rows are numbered from 1 on their own.
            Var6 = "0"
            For i = 0 To mytable2.Rows.Count - 1
                AccountName = mytable2.Rows(i).Item(0).ToString
                GSTIN = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                InvNo = mytable2.Rows(i).Item(3).ToString
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString
                TaxableValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString)), "0.00")

                Var6 = Val(Var6) + 1
                Var5 = Var6 ' Sr. No.
                If FStateCode = StateAndStateCode Then
                    StateAndStateCode = "Local"
                Else
                    StateAndStateCode = "Other State"
                End If
                mytable3 = getSQLResult("Select Name from tblGeneralMaster where Groupp='HSN Code' order by Name", False)
                For j = 0 To mytable3.Rows.Count - 1
                    Var1 = mytable3.Rows(j).Item(0).ToString
                    If isidexist("select count(HSNCode) from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and  HSNCode = '" & Replace(Var1, "'", "''") & "' ") = True Then
                        mytable = getSQLResult("Select Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(VATOn),Sum(Qty) from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and HSNCode='" & Replace(Var1, "'", "''") & "'", False)
                        CSTValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                        ExiceValue = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                        SurchargeValue = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                        VatOn = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                        Var2 = Val(mytable.Rows(0).Item(4).ToString)
                        If Val(CSTValue) <> "0" Or Val(ExiceValue) <> "0" Or Val(SurchargeValue) <> "0" Then
                            mytable = getSQLResult("Select CST,Exice,Surcharge from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and HSNCode='" & Replace(Var1, "'", "''") & "'", False)
                            If mytable.Rows.Count > 0 Then
                                CST = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                                Exice = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                                Surcharge = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                            End If
                            Var3 = Format(CDec(Val(CSTValue) + Val(ExiceValue) + Val(SurchargeValue)), "0.00")
                            ' The row layout is the same as the B2B insert. Only the type label in
                            ' T1 differs.
                            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T9,C2,C3,C4,C5,C6,C7,C8,C9,D1,T8) values('B2C Small','" & Replace(AccountName, "'", "''") & "','" & Replace(GSTIN, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & StateAndStateCode & "','" & Replace(Var1, "'", "''") & "','" & Var2 & "','" & TaxableValue & "','" & VatOn & "','" & Exice & "','" & ExiceValue & "','" & Surcharge & "','" & SurchargeValue & "','" & CST & "','" & CSTValue & "','" & Var3 & "','" & Dated & "','" & Var5 & "')"
                            getSQLResultReports(strQuery, False)
                            AccountName = ""
                            GSTIN = ""
                            Var4 = ""
                            TaxableValue = ""
                            Var5 = ""
                            StateAndStateCode = ""
                        End If
                    End If
                Next
            Next
            ' These header fields are written to every row of tblComPany because the update has no
            ' WHERE clause. They set the report title, the firm's GSTIN and the period shown from
            ' the picker text.
            getSQLResultReports("Update tblComPany set FH3='GSTR - 1',FH4='GSTIN : " & Replace(FGSTIN, "'", "''") & "',FH5='Period from " & dtpDate1.Text & " to " & dtpDate2.Text & "'", False)
            ' Print runs only after every insert has been issued. It runs from inside the Try
            ' block, so its errors are reported the same way.
            Print()

        Catch ex As Exception
            ' Any failure ends the run with a message box. Rows inserted before the failure stay
            ' in tblReports until the next run deletes them.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
