' Builds a GSTR-1 report table from sales data in two passes over the invoices dated between the
' two date pickers. The first pass takes invoices with a non-empty TIN and labels them B2B. The
' second takes invoices with an empty TIN and labels them B2C Small. For each invoice, every HSN
' code in tblGeneralMaster is checked against tblSalesDetails, and one tblReports row of sums and
' rates is inserted per code with a non-zero charge. Both passes use the same Where filter and
' form-level variables, and the company header fields are written just before Print is called.
Partial Public Class frmGSTReconciliation
    Inherits System.Windows.Forms.Form


    Private Sub GSTR1_Type2()
        Try
            ' Clearing tblReports first means the report holds only rows produced by this run.
            getSQLResultReports("Delete from tblReports", False)
            getSQLResultReports("Delete from tblReports", False)

            ' When "All" is chosen, Where stays empty so every DetailsFrom value is included.
            ' Otherwise the selection becomes an extra AND condition with single quotes doubled,
            ' so a value like Main's becomes 'Main''s'.
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and " & "DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If

            'B2B
            strQuery = "select AccountName,TIN,Dated,InvNo,StateCode,VatOnAmt,VatAmt from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery, False)
            ' The rate strings are set only when a matching detail row is found, and both passes
            ' share them.
            Dim vatRate As String
            Dim ExiceRate As String
            Dim SurchargeRate As String
            Dim CESS As String
            Dim Exice As String
            Dim SurchargeAmt As String

            ' Var6 numbers the invoices within this pass. It starts at "0" and gains 1 per invoice
            ' through Val, so the first invoice is 1.
            Var6 = "0"
            For i = 0 To mytable2.Rows.Count - 1 'Loop Revenue
                AccountName = mytable2.Rows(i).Item(0).ToString
                GSTIN = mytable2.Rows(i).Item(1).ToString
                ' CDate parses the stored date text, and Format renders it as a two-digit day,
                ' abbreviated month and two-digit year for column D1.
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                InvNo = mytable2.Rows(i).Item(3).ToString
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString
                ' The taxable value is VatOnAmt plus VatAmt, so 1000 and 180 give "1180.00". Val
                ' treats blank text as 0.
                TaxableValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString)), "0.00")

                Var6 = Val(Var6) + 1
                ' Var5 carries this invoice's serial number into column T8.
                Var5 = Var6

                ' Matching the firm's FStateCode gives "Local". Any other code, including a blank
                ' one, gives "Other State".
                If FStateCode = StateAndStateCode Then
                    StateAndStateCode = "Local"
                Else
                    StateAndStateCode = "Other State"
                End If

                ' The HSN list is re-read for each invoice and ordered by Name, so an invoice's
                ' rows are inserted in HSN order.
                mytable3 = getSQLResult("Select Name from tblGeneralMaster where Groupp='HSN Code' order by Name", False)
                For j = 0 To mytable3.Rows.Count - 1
                    Var1 = mytable3.Rows(j).Item(0).ToString
                    ' Only codes that isidexist reports True for this invoice's count query go on
                    ' to the sums.
                    If isidexist("select count(HSNCode) from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and  HSNCode = '" & Replace(Var1, "'", "''") & "' ") = True Then
                        ' The aggregate query returns one row for the invoice and code. Val turns
                        ' an empty sum into 0.
                        mytable = getSQLResult("Select Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(VATOn),Sum(Qty) from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and HSNCode='" & Replace(Var1, "'", "''") & "'", False)
                        CESS = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                        Exice = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                        SurchargeAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                        VatOn = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                        Var2 = Val(mytable.Rows(0).Item(4).ToString)

                        ' A row is written only if at least one of the three charge sums is
                        ' non-zero. A code whose lines carry only VATOn adds nothing.
                        If Val(CESS) <> "0" Or Val(Exice) <> "0" Or Val(SurchargeAmt) <> "0" Then
                            ' The rates are taken from the first detail row for this invoice and
                            ' code.
                            mytable = getSQLResult("Select CST,Exice,Surcharge from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and HSNCode='" & Replace(Var1, "'", "''") & "'", False)
                            If mytable.Rows.Count > 0 Then
                                vatRate = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                                ExiceRate = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                                SurchargeRate = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                            End If
                            ' Var3 totals the three charges, so 10 + 5 + 2.5 gives "17.50".
                            Var3 = Format(CDec(Val(CESS) + Val(Exice) + Val(SurchargeAmt)), "0.00")
                            ' Columns: T1 section, T2 account, T3 GSTIN, T4 invoice, T5 Local or
                            ' Other State, T6 HSN code, T7 quantity, T9 taxable value, C2 VATOn
                            ' sum, C3/C4 excise rate and amount, C5/C6 surcharge rate and amount,
                            ' C7 CST rate, C8 CSTValue sum, C9 total, D1 date, T8 serial.
                            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T9,C2,C3,C4,C5,C6,C7,C8,C9,D1,T8) values(" & "'" & " B2B" & "','" & Replace(AccountName, "'", "''") & "','" & Replace(GSTIN, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & StateAndStateCode & "','" & Replace(Var1, "'", "''") & "','" & Var2 & "','" & TaxableValue & "','" & VatOn & "','" & ExiceRate & "','" & Exice & "','" & SurchargeRate & "','" & SurchargeAmt & "','" & vatRate & "','" & CESS & "','" & Var3 & "','" & Dated & "','" & Var5 & "')"
                            getSQLResultReports(strQuery, False)

                            ' After an invoice's first written row, its account, GSTIN, taxable
                            ' value, state and serial are blanked. Later HSN rows of that invoice
                            ' then leave those columns empty, while InvNo and Dated are kept.
                            AccountName = "" : GSTIN = "" : Var4 = "" : TaxableValue = ""
                            Var5 = "" : StateAndStateCode = ""
                        End If
                    End If

                Next j

            Next i

            'B2C
            strQuery = "select AccountName,TIN,Dated,InvNo,StateCode,VatOnAmt,VatAmt from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and TIN='' " & Where
            mytable2 = getSQLResult(strQuery, False)
            ' The B2C pass restarts its serial numbering at 1.
            Var6 = "0"
            For i = 0 To mytable2.Rows.Count - 1 'Loop Revenue
                AccountName = mytable2.Rows(i).Item(0).ToString
                GSTIN = mytable2.Rows(i).Item(1).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                InvNo = mytable2.Rows(i).Item(3).ToString
                StateAndStateCode = mytable2.Rows(i).Item(4).ToString
                TaxableValue = Format(CDec(Val(mytable2.Rows(i).Item(5).ToString) + Val(mytable2.Rows(i).Item(6).ToString)), "0.00")

                Var6 = Val(Var6) + 1
                Var5 = Var6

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
                        CESS = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                        Exice = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                        SurchargeAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                        VatOn = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                        Var2 = Val(mytable.Rows(0).Item(4).ToString)

                        ' The same non-zero charge test applies to invoices without a TIN.
                        If Val(CESS) <> "0" Or Val(Exice) <> "0" Or Val(SurchargeAmt) <> "0" Then
                            mytable = getSQLResult("Select CST,Exice,Surcharge from tblSalesDetails where InvNo='" & Replace(InvNo, "'", "''") & "' and HSNCode='" & Replace(Var1, "'", "''") & "'", False)
                            If mytable.Rows.Count > 0 Then
                                vatRate = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                                ExiceRate = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                                SurchargeRate = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                            End If
                            Var3 = Format(CDec(Val(CESS) + Val(Exice) + Val(SurchargeAmt)), "0.00")
                            ' The column layout matches the B2B insert, with only the section
                            ' label differing.
                            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T9,C2,C3,C4,C5,C6,C7,C8,C9,D1,T8) values(" & "'" & "B2C Small" & "','" & Replace(AccountName, "'", "''") & "','" & Replace(GSTIN, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & StateAndStateCode & "','" & Replace(Var1, "'", "''") & "','" & Var2 & "','" & TaxableValue & "','" & VatOn & "','" & ExiceRate & "','" & Exice & "','" & SurchargeRate & "','" & SurchargeAmt & "','" & vatRate & "','" & CESS & "','" & Var3 & "','" & Dated & "','" & Var5 & "')"
                            getSQLResultReports(strQuery, False)

                            ' As in B2B, only the first written row of each invoice carries the
                            ' header columns.
                            AccountName = "" : GSTIN = "" : Var4 = "" : TaxableValue = ""
                            Var5 = "" : StateAndStateCode = ""
                        End If
                    End If

                Next j

            Next i

            ' This Update has no WHERE clause, so every tblComPany row gets the title, the firm's
            ' GSTIN and the period text before Print runs.
            getSQLResultReports("Update tblComPany set FH3='GSTR - 1',FH4='GSTIN : " & Replace(FGSTIN, "'", "''") & "',FH5='Period from " & DtpDate1.Text & " to " & dtpDate2.Text & "'", False)
            Print()

        Catch ex As Exception
            ' Any failure, such as CDate on an unparseable date, ends the run with only a message,
            ' and rows already inserted stay in tblReports.
            MsgBox(ex.Message)
        End Try

    End Sub
End Class
