' Fills the shared report table tblReports with rows for a purchase GST return or a firm header
' block, reading tblPurchaseMaster, tblPurchaseDetails, tblGeneralMaster and tblCompany.
' GSTR2_Type2 clears the table and makes two passes over the purchases in the chosen date range:
' suppliers with a TIN are labelled B2B and those without are labelled B2C Small. In each pass it
' writes one row per purchase and HSN code whose CST, Exice or Surcharge sum is nonzero, then sets
' the company header fields and calls Print. FillFirmdetails clears the same table and writes the
' firm's details plus a period line. Both methods share form-level variables (Where, strQuery,
' mytable*, Var*), and each one deletes the other's rows.
Imports VB = Microsoft.VisualBasic
Partial Public Class frmGSTReports
    Inherits System.Windows.Forms.Form

    Private Sub GSTR2_Type2()
        ' EDU, CSTAmount and Surcharge are set only when the rate query at 50 or 119 returns rows,
        ' so otherwise they carry over from the previous matching HSN group in this call.
        Dim EDU, CSTAmount, Surcharge As String
        Dim ExiceValue, CSTValue, SurchargeValue As String
        Try
            getSQLResultReports("Delete from tblReports", False)
            getSQLResultReports("Delete from tblReports", False)

            ' "All" applies no filter; any other choice restricts purchases to that DF value, with
            ' quotes doubled.
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DF ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If

            ' The range is inclusive at both ends and takes the date pickers' Text as it is;
            ' TIN<>'' limits this pass to suppliers that have a TIN.
            strQuery = "select AccountName,TIN,Dated,PurNo,StateCode,VatOnAmt,VatAmt,InvNo from tblPurchaseMaster " _
                        & "where Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            ' The serial counter restarts for each section and advances once per purchase, whether
            ' or not that purchase yields a row, so the numbers in T8 can skip.
            Var6 = "0"
            For i = 0 To mytable2.Rows.Count - 1
                AccountName = mytable2.Rows(i).Item(0).ToString
                GSTIN = mytable2.Rows(i).Item(1).ToString
                ' A date that CDate cannot parse throws and ends the whole report at the Catch.
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                InvNo = mytable2.Rows(i).Item(3).ToString
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString
                ' Taxable value is VatOnAmt plus VatAmt, e.g. 1000 and 50 give "1050.00"; Val
                ' turns blank or non-numeric text into 0.
                TaxableValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString)), "0.00")
                ' InvNo holds the PurNo column, which is the key used against tblPurchaseDetails;
                ' the master's own InvNo column goes to Var4 and then to T4.
                Var4 = (mytable2.Rows(i).Item(7).ToString)
                Var6 = Val(Var6) + 1
                Var5 = Var6
                ' Purchases whose StateCode equals the firm's FStateCode are marked Local, and all
                ' others Other State.
                If FStateCode = StateAndStateCode Then
                    StateAndStateCode = "Local"
                Else
                    StateAndStateCode = "Other State"
                End If

                ' The HSN list is re-read for each purchase; every HSN name, in name order, is
                ' checked against this purchase's detail lines.
                mytable3 = getSQLResult("Select Name from tblGeneralMaster where Groupp='HSN Code' order by Name", False)
                For j = 0 To mytable3.Rows.Count - 1
                    Var1 = mytable3.Rows(j).Item(0).ToString
                    ' Only HSN codes that isidexist accepts for this PurNo go on to the sums.
                    If isidexist("select count(HSNCode) from tblPurchaseDetails where PurNo='" & Replace(InvNo, "'", "''") & "' and  HSNCode = '" & Replace(Var1, "'", "''") & "' ") = True Then
                        ' Totals over all detail lines of this purchase that carry this HSN code.
                        mytable = getSQLResult("Select Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(VATOn),Sum(Qty) from tblPurchaseDetails where PurNo='" & Replace(InvNo, "'", "''") & "' and HSNCode='" & Replace(Var1, "'", "''") & "'", False)
                        CSTValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                        ExiceValue = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                        SurchargeValue = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                        VatOn = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                        Var2 = Val(mytable.Rows(0).Item(4).ToString)
                        ' A row is written only if at least one tax sum is nonzero, e.g. 0.00,
                        ' 0.00 and 12.50 qualify, but three zeros skip the HSN.
                        If Val(CSTValue) <> "0" Or Val(ExiceValue) <> "0" Or Val(SurchargeValue) <> "0" Then
                            ' Rates come from the first matching detail row only and are not
                            ' summed.
                            mytable = getSQLResult("Select CST,Exice,Surcharge from tblPurchaseDetails where PurNo='" & Replace(InvNo, "'", "''") & "' and HSNCode='" & Replace(Var1, "'", "''") & "'", False)
                            If mytable.Rows.Count > 0 Then
                                CSTAmount = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                                EDU = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                                Surcharge = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                            End If
                            ' Total tax for the row, e.g. CST 45 + Exice 45 + Surcharge 0 gives
                            ' "90.00".
                            Var3 = Format(CDec(Val(CSTValue) + Val(ExiceValue) + Val(SurchargeValue)), "0.00")
                            ' Mapping: T1 section, T2 name, T3 GSTIN, T4 invoice, T5 Local/Other
                            ' State, T6 HSN, T7 qty, T9 taxable, C2 VatOn, C3 EDU, C4 ExiceValue,
                            ' C5 Surcharge, C6 SurchargeValue, C7 CSTAmount, C8 CSTValue, C9
                            ' total, D1 date, T8 serial.
                            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T9,C2,C3,C4,C5,C6,C7,C8,C9,D1,T8) values(' B2B','" & Replace(AccountName, "'", "''") _
                            & "','" & Replace(GSTIN, "'", "''") _
                            & "','" & Replace(Var4, "'", "''") _
                            & "','" & StateAndStateCode _
                            & "','" & Replace(Var1, "'", "''") _
                            & "','" & Var2 _
                            & "','" & TaxableValue _
                            & "','" & VatOn _
                            & "','" & EDU _
                            & "','" & ExiceValue _
                            & "','" & Surcharge _
                            & "','" & SurchargeValue & _
                            "','" & CSTAmount & _
                            "','" & CSTValue & _
                            "','" & Var3 & _
                            "','" & Dated & _
                            "','" & Var5 & "')"
                            getSQLResultReports(strQuery, False)
                            ' Clearing these fields after the first row of a purchase leaves later
                            ' HSN rows of the same purchase with blank name, GSTIN, invoice,
                            ' taxable value, state and serial, so each purchase's header values
                            ' show once.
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

            '''''''''B2C 
            strQuery = "select AccountName,TIN,Dated,PurNo,StateCode,VatOnAmt,VatAmt,InvNo from tblPurchaseMaster " _
            & "where Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN='' " & Where
            mytable2 = getSQLResult(strQuery, False)
            ' B2C serial numbers start again from 1.
            Var6 = "0"

            For i = 0 To mytable2.Rows.Count - 1
                AccountName = mytable2.Rows(i).Item(0).ToString
                GSTIN = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                InvNo = mytable2.Rows(i).Item(3).ToString
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString
                TaxableValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString)), "0.00")
                Var4 = (mytable2.Rows(i).Item(7).ToString)
                Var6 = Val(Var6) + 1
                Var5 = Var6
                If FStateCode = StateAndStateCode Then
                    StateAndStateCode = "Local"
                Else
                    StateAndStateCode = "Other State"
                End If
                ' Same HSN loop as the B2B pass; only the T1 label differs.
                mytable3 = getSQLResult("Select Name from tblGeneralMaster where Groupp='HSN Code' order by Name", False)
                For j = 0 To mytable3.Rows.Count - 1
                    Var1 = mytable3.Rows(j).Item(0).ToString
                    If isidexist("select count(HSNCode) from tblPurchaseDetails where PurNo='" & Replace(InvNo, "'", "''") & "' and  HSNCode = '" & Replace(Var1, "'", "''") & "' ") = True Then

                        mytable = getSQLResult("Select Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(VATOn),Sum(Qty) from tblPurchaseDetails where PurNo='" & Replace(InvNo, "'", "''") & "' and HSNCode='" & Replace(Var1, "'", "''") & "'", False)
                        CSTValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                        ExiceValue = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                        SurchargeValue = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                        VatOn = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                        Var2 = Val(mytable.Rows(0).Item(4).ToString)
                        If Val(CSTValue) <> "0" Or Val(ExiceValue) <> "0" Or Val(SurchargeValue) <> "0" Then
                            mytable = getSQLResult("Select CST,Exice,Surcharge from tblPurchaseDetails where PurNo='" & Replace(InvNo, "'", "''") & "' and HSNCode='" & Replace(Var1, "'", "''") & "'", False)
                            If mytable.Rows.Count > 0 Then
                                CSTAmount = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                                EDU = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                                Surcharge = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                            End If
                            Var3 = Format(CDec(Val(CSTValue) + Val(ExiceValue) + Val(SurchargeValue)), "0.00")
                            ' The label 'B2C Small' goes in T1 so these rows can be told apart
                            ' from the B2B rows.
                            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T9,C2,C3,C4,C5,C6,C7,C8,C9,D1,T8) values('B2C Small','" & Replace(AccountName, "'", "''") _
                            & "','" & Replace(GSTIN, "'", "''") _
                            & "','" & Replace(Var4, "'", "''") _
                            & "','" & StateAndStateCode _
                            & "','" & Replace(Var1, "'", "''") _
                            & "','" & Var2 _
                            & "','" & TaxableValue _
                            & "','" & VatOn _
                            & "','" & EDU _
                            & "','" & ExiceValue _
                            & "','" & Surcharge _
                            & "','" & SurchargeValue & _
                            "','" & CSTAmount & _
                            "','" & CSTValue & _
                            "','" & Var3 & _
                            "','" & Dated & _
                            "','" & Var5 & "')"
                            ' Rows are inserted one by one as they are found; nothing is batched
                            ' or rolled back.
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
            ' No Where clause, so every tblComPany row gets the GSTR - 2 title, the firm's GSTIN
            ' and the period text; this runs after all rows are written and before Print.
            getSQLResultReports("Update tblComPany set FH3='GSTR - 2',FH4='GSTIN : " & FGSTIN & "',FH5='Period from " & dtpDate1.Text & " to " & dtpDate2.Text & "'", False)
            Print()
        Catch ex As Exception
            ' Any failure shows the message only, and rows already inserted stay in tblReports.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Builds three rows: the firm line, a blank spacer, and the period line.
    ''' </summary>
    Private Sub FillFirmdetails()
        Try
            getSQLResultReports("Delete from tblReports", False)
            ' Only the first tblCompany row is used; an empty table makes Rows(0) throw, which is
            ' reported at the Catch.
            mytable2 = getSQLResult("select FirmName,FCity,FGSTIN,FProprietor,FMobileNo1 from tblCompany ", False)
            Var1 = mytable2.Rows(0).Item(0).ToString
            Var2 = mytable2.Rows(0).Item(1).ToString
            Var3 = mytable2.Rows(0).Item(2).ToString
            Var4 = mytable2.Rows(0).Item(3).ToString
            Var5 = mytable2.Rows(0).Item(4).ToString
            ' T1 to T5 receive firm name, city, GSTIN, proprietor and first mobile number, with
            ' quotes doubled.
            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5) values('" & Replace(Var1, "'", "''") _
            & "','" & Replace(Var2, "'", "''") _
            & "','" & Replace(Var3, "'", "''") _
            & "','" & Replace(Var4, "'", "''") _
            & "','" & Replace(Var5, "'", "''") & "')"
            getSQLResultReports(strQuery, False)
            ' The empty T1 row is a spacer between the firm line and the period line, and insert
            ' order fixes their order.
            getSQLResultReports("Insert into tblReports(T1) values('')", False)
            Var1 = "Period from " & dtpDate1.Text & " to " & dtpDate2.Text
            getSQLResultReports("Insert into tblReports(T1) values('" & Var1 & "')", False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
