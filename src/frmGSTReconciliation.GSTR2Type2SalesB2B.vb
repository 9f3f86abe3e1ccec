' Builds the GSTR-2 and B2B sales report rows in tblReports from the purchase and sales tables,
' then sets the report header fields in tblCompany. Each routine starts by clearing tblReports,
' reads master rows for the date range picked in DtpDate1 and dtpDate2, and optionally filters on
' the source chosen in cboDetailsFrom. Each routine then writes one report row per HSN code or tax
' rate found in the matching detail rows. Form-level fields such as mytable, mytable2, strQuery,
' Where and the Var fields are reused between steps, so each step overwrites what the previous one
' left. SqlText escapes every text value placed inside a quoted SQL literal.
Partial Public Class frmGSTReconciliation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Produces the GSTR-2 purchase listing in two passes: registered suppliers with a non-empty
    ''' TIN are labelled ' B2B', and unregistered ones are labelled 'B2C Small'. After both passes
    ''' it stamps the report headers and prints; any exception stops the run at that point and shows
    ''' only its message.
    ''' </summary>
    Private Sub GSTR2_Type2()
        Try

            getSQLResultReports("Delete from tblReports")
            getSQLResultReports("Delete from tblReports")


            ' "All" means no source filter; otherwise the DF column must equal the selected text,
            ' with quotes doubled.
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DF ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If

            ' Dates go into the query between # delimiters exactly as the pickers show them, so
            ' the pickers' text format must be one the database can parse as a date.
            strQuery = "select AccountName,TIN,Dated,PurNo,StateCode,VatOnAmt,VatAmt,InvNo from tblPurchaseMaster where Dated >=  #" + DtpDate1.Text + "#" + "   and Dated <=#  " + dtpDate2.Text + " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery)

            ' Var6 is the running serial number for rows in this pass, held as text and
            ' incremented through Val.
            Var6 = "0"

            For i = 0 To mytable2.Rows.Count - 1
                AccountName = mytable2.Rows(i)(0).ToString
                GSTIN = mytable2.Rows(i)(1).ToString
                ' The date column is converted to a Date and reformatted, so a stored 2024-03-05
                ' becomes "05-Mar-24".
                Dated = Format(CType(mytable2.Rows(i)(2).ToString, Date), "dd-MMM-yy")
                ' InvNo receives the master's PurNo, which is the key used against
                ' tblPurchaseDetails below, while Var4 keeps the master's own InvNo for the
                ' report.
                InvNo = mytable2.Rows(i)(3).ToString
                StateAndStateCode = mytable2.Rows(i)(4).ToString
                ' The taxable value is the sum of VatOnAmt and VatAmt to two decimals, so 1000 and
                ' 180 give "1180.00".
                TaxableValue = Format(CType(Val(mytable2.Rows(i)(5).ToString) + Val(mytable2.Rows(i)(6).ToString), Decimal), "0.00")
                Var4 = mytable2.Rows(i)(7).ToString
                Var6 = Val(Var6) + 1
                Var5 = Var6
                ' A state code equal to the firm's own code FStateCode is reported as "Local"; any
                ' other code, including an empty one, is reported as "Other State".
                If FStateCode = StateAndStateCode Then
                    StateAndStateCode = "Local"
                Else
                    StateAndStateCode = "Other State"
                End If

                ' Every HSN code in the general master is tried against the current purchase, in
                ' name order, so one purchase can produce several report rows.
                mytable3 = getSQLResult("Select Name from tblGeneralMaster where Groupp='HSN Code' order by Name")
                For j = 0 To mytable3.Rows.Count - 1
                    Var1 = mytable3.Rows(j)(0).ToString
                    If isidexist("select count(HSNCode) from tblPurchaseDetails where PurNo='" & SqlText(InvNo) & "' and  HSNCode = '" & SqlText(Var1) & "' ") = True Then
                        Dim CessAmt As String
                        Dim VATValue As String
                        Dim GST As String

                        ' The three summed value columns are stored under the names CessAmt,
                        ' VATValue and GST, and quantity goes to Var2. The insert below writes
                        ' them to C8, C4 and C6 respectively.
                        mytable = getSQLResult("Select Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(VATOn),Sum(Qty) from tblPurchaseDetails where PurNo='" & SqlText(InvNo) & "' and HSNCode='" & SqlText(Var1) & "'")
                        CessAmt = Format(CType(Val(mytable.Rows(0)(0).ToString), Decimal), "0.00")
                        VATValue = Format(CType(Val(mytable.Rows(0)(1).ToString), Decimal), "0.00")
                        GST = Format(CType(Val(mytable.Rows(0)(2).ToString), Decimal), "0.00")
                        VatOn = Format(CType(Val(mytable.Rows(0)(3).ToString), Decimal), "0.00")
                        Var2 = Val(mytable.Rows(0)(4).ToString)
                        ' An HSN group whose three summed amounts are all zero is skipped and
                        ' produces no row.
                        If Val(CessAmt) <> "0" Or Val(VATValue) <> "0" Or Val(GST) <> "0" Then
                            Dim CSTIntra As String
                            Dim ExiceInput As String
                            Dim SurchargeInput As String

                            ' The rates CST, Exice and Surcharge come from the first detail row of
                            ' this purchase and HSN code only. They are not summed.
                            mytable = getSQLResult("Select CST,Exice,Surcharge from tblPurchaseDetails where PurNo='" & SqlText(InvNo) & "' and HSNCode='" & SqlText(Var1) & "'")
                            If mytable.Rows.Count > 0 Then
                                CSTIntra = Format(CType(Val(mytable.Rows(0)(0).ToString), Decimal), "0.00")
                                ExiceInput = Format(CType(Val(mytable.Rows(0)(1).ToString), Decimal), "0.00")
                                SurchargeInput = Format(CType(Val(mytable.Rows(0)(2).ToString), Decimal), "0.00")
                            End If

                            ' Var3 is the total of the three amounts, so 90.00 + 90.00 + 0.00
                            ' gives "180.00".
                            Var3 = Format(CType(Val(CessAmt) + Val(VATValue) + Val(GST), Decimal), "0.00")

                            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T9,C2,C3,C4,C5,C6,C7,C8,C9,D1,T8) values(' B2B','" & SqlText(AccountName) & "','" & SqlText(GSTIN) & "','" & SqlText(Var4) & "','" & SqlText(StateAndStateCode) & "','" & SqlText(Var1) & "','" & Var2 & "','" & TaxableValue & "','" & VatOn & "','" & ExiceInput & "','" & VATValue & "','" & SurchargeInput & "','" & GST & "','" & CSTIntra & "','" & CessAmt & "','" & Var3 & "','" & Dated & "','" & Var5 & "')"
                            getSQLResultReports(strQuery)
                            ' After the first row for a purchase, these header fields are blanked,
                            ' so further HSN rows of the same purchase carry only their own
                            ' amounts. Dated and InvNo are not cleared, so D1 still repeats on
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

            strQuery = "select AccountName,TIN,Dated,PurNo,StateCode,VatOnAmt,VatAmt,InvNo from tblPurchaseMaster where Dated >=  #" + DtpDate1.Text + "#" + "   and Dated <=#  " + dtpDate2.Text + " # and TIN='' " & Where
            mytable2 = getSQLResult(strQuery)

            ' The serial number restarts at 1 for the unregistered pass.
            Var6 = "0"

            For i = 0 To mytable2.Rows.Count - 1
                AccountName = mytable2.Rows(i)(0).ToString
                GSTIN = mytable2.Rows(i)(1).ToString
                Dated = Format(CType(mytable2.Rows(i)(2).ToString, Date), "dd-MMM-yy")
                InvNo = mytable2.Rows(i)(3).ToString
                StateAndStateCode = mytable2.Rows(i)(4).ToString
                TaxableValue = Format(CType(Val(mytable2.Rows(i)(5).ToString) + Val(mytable2.Rows(i)(6).ToString), Decimal), "0.00")
                Var4 = mytable2.Rows(i)(7).ToString
                Var6 = Val(Var6) + 1
                Var5 = Var6
                If FStateCode = StateAndStateCode Then
                    StateAndStateCode = "Local"
                Else
                    StateAndStateCode = "Other State"
                End If

                mytable3 = getSQLResult("Select Name from tblGeneralMaster where Groupp='HSN Code' order by Name")
                For j = 0 To mytable3.Rows.Count - 1
                    Var1 = mytable3.Rows(j)(0).ToString
                    If isidexist("select count(HSNCode) from tblPurchaseDetails where PurNo='" & SqlText(InvNo) & "' and  HSNCode = '" & SqlText(Var1) & "' ") = True Then
                        Dim CessAmt As String
                        Dim VATValue As String
                        Dim GST As String

                        mytable = getSQLResult("Select Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(VATOn),Sum(Qty) from tblPurchaseDetails where PurNo='" & SqlText(InvNo) & "' and HSNCode='" & SqlText(Var1) & "'")
                        CessAmt = Format(CType(Val(mytable.Rows(0)(0).ToString), Decimal), "0.00")
                        VATValue = Format(CType(Val(mytable.Rows(0)(1).ToString), Decimal), "0.00")
                        GST = Format(CType(Val(mytable.Rows(0)(2).ToString), Decimal), "0.00")
                        VatOn = Format(CType(Val(mytable.Rows(0)(3).ToString), Decimal), "0.00")
                        Var2 = Val(mytable.Rows(0)(4).ToString)
                        If Val(CessAmt) <> "0" Or Val(VATValue) <> "0" Or Val(GST) <> "0" Then
                            Dim CSTIntra As String
                            Dim ExiceInput As String
                            Dim SurchargeInput As String

                            mytable = getSQLResult("Select CST,Exice,Surcharge from tblPurchaseDetails where PurNo='" & SqlText(InvNo) & "' and HSNCode='" & SqlText(Var1) & "'")
                            If mytable.Rows.Count > 0 Then
                                CSTIntra = Format(CType(Val(mytable.Rows(0)(0).ToString), Decimal), "0.00")
                                ExiceInput = Format(CType(Val(mytable.Rows(0)(1).ToString), Decimal), "0.00")
                                SurchargeInput = Format(CType(Val(mytable.Rows(0)(2).ToString), Decimal), "0.00")
                            End If
                            Var3 = Format(CType(Val(CessAmt) + Val(VATValue) + Val(GST), Decimal), "0.00")

                            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,T9,C2,C3,C4,C5,C6,C7,C8,C9,D1,T8) values('B2C Small','" & SqlText(AccountName) & "','" & SqlText(GSTIN) & "','" & SqlText(Var4) & "','" & SqlText(StateAndStateCode) & "','" & SqlText(Var1) & "','" & Var2 & "','" & TaxableValue & "','" & VatOn & "','" & ExiceInput & "','" & VATValue & "','" & SurchargeInput & "','" & GST & "','" & CSTIntra & "','" & CessAmt & "','" & Var3 & "','" & Dated & "','" & Var5 & "')"
                            getSQLResultReports(strQuery)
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


            ' Stamps the report title, the firm's GSTIN and the selected period into tblCompany,
            ' whose fields the printed report header uses. This happens only after all rows are
            ' written.
            getSQLResultReports("Update tblComPany set FH3='GSTR - 2',FH4='GSTIN : " + SqlText(FGSTIN) + "',FH5='Period from " + DtpDate1.Text + " to " + dtpDate2.Text + "'")
            Print()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a quoted SQL literal, turning "A'B" into
    ''' "A''B".
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Writes three rows into an emptied tblReports in order: the firm's name, city, GSTIN,
    ''' proprietor and mobile number; one blank row; and the period text. Only the first tblCompany
    ''' row is read, and an empty table raises an error that the Catch block reports in a message
    ''' box.
    ''' </summary>
    Private Sub FillFirmdetails()
        Try
            getSQLResultReports("Delete from tblReports")

            mytable2 = getSQLResult("select FirmName,FCity,FGSTIN,FProprietor,FMobileNo1 from tblCompany ")
            Var1 = mytable2.Rows(0)(0).ToString
            Var2 = mytable2.Rows(0)(1).ToString
            Var3 = mytable2.Rows(0)(2).ToString
            Var4 = mytable2.Rows(0)(3).ToString
            Var5 = mytable2.Rows(0)(4).ToString

            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5) values('" & SqlText(Var1) & "','" & SqlText(Var2) & "','" & SqlText(Var3) & "','" & SqlText(Var4) & "','" & SqlText(Var5) & "')"
            getSQLResultReports(strQuery)

            ' This empty row separates the firm details from the period line.
            getSQLResultReports("Insert into tblReports(T1) values('')")

            Var1 = "Period from " + DtpDate1.Text + " to " + dtpDate2.Text
            getSQLResultReports("Insert into tblReports(T1) values('" & Var1 & "')")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills tblReports with B2B sales lines from two separate table pairs: first tblSalesMaster3
    ''' with tblSalesDetails3, then tblSalesMaster with tblSalesDetails. Rows from both passes
    ''' accumulate in the same table.
    ''' </summary>
    Private Sub FillSales_b2b()
        Try

            getSQLResultReports("Delete from tblReports")

            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                ' This filter uses the column DetailsFrom, not the DF column used by the purchase
                ' report.
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If

            strQuery = "select TIN,InvNo,Dated,State,StateCode,VatOnAmt,VatAmt from tblSalesMaster3 where Dated >=  #" + DtpDate1.Text + "#" + "   and Dated <=#  " + dtpDate2.Text + " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery)

            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i)(0).ToString
                InvNo = mytable2.Rows(i)(1).ToString
                Dated = Format(CType(mytable2.Rows(i)(2).ToString, Date), "dd-MMM-yy")
                ' The state is shown as code, hyphen, then name, so code "07" and state "X" give
                ' "07-X".
                StateAndStateCode = mytable2.Rows(i)(4).ToString + "-" + mytable2.Rows(i)(3).ToString
                TaxableValue = Format(CType(Val(mytable2.Rows(i)(5).ToString) + Val(mytable2.Rows(i)(6).ToString), Decimal), "0.00")
                GST = "0"
                ' Each pass of j selects one rate text from 3.00, 5.00, 12.00, 18.00 and 28.00.
                ' The detail lines are then summed separately for each rate.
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
                    ' Detail rows match only when their VAT value equals the rate text exactly,
                    ' such as '18.00'.
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails3 where InvNo='" & SqlText(InvNo) & "' and VAT='" & GST & "'")
                    VATValue = Format(CType(Val(mytable.Rows(0)(0).ToString), Decimal), "0.00")
                    ' The two cess columns are added together, so 4.50 and 1.00 give "5.50".
                    CessAmt = Format(CType(Val(mytable.Rows(0)(1).ToString) + Val(mytable.Rows(0)(2).ToString), Decimal), "0.00")
                    ' A row is written only for rates that have a taxable amount or cess. The
                    ' invoice-level TaxableValue is repeated unchanged on each such rate row.
                    If Val(VATValue) <> "0" Or Val(CessAmt) <> "0" Then
                        ' T4 'N' and T5 'Regular' are fixed text, T6 is left empty, and the
                        ' formatted date goes into both T7 and D1.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & SqlText(GSTIN) & "','" & SqlText(InvNo) & "','" & SqlText(StateAndStateCode) & "','N','Regular','','" & Dated & "','" & TaxableValue & "','" & GST & "','" & VATValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery)
                    End If
                Next

            Next

            strQuery = "select TIN,InvNo,Dated,State,StateCode,VatOnAmt,VatAmt from tblSalesMaster where Dated >=  #" + DtpDate1.Text + "#" + "   and Dated <=#  " + dtpDate2.Text + " # and TIN<>'' " & Where
            mytable2 = getSQLResult(strQuery)

            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i)(0).ToString
                InvNo = mytable2.Rows(i)(1).ToString
                Dated = Format(CType(mytable2.Rows(i)(2).ToString, Date), "dd-MMM-yy")
                StateAndStateCode = mytable2.Rows(i)(4).ToString + "-" + mytable2.Rows(i)(3).ToString
                TaxableValue = Format(CType(Val(mytable2.Rows(i)(5).ToString) + Val(mytable2.Rows(i)(6).ToString), Decimal), "0.00")
                GST = "0"
                ' k only sets the start of the rate loop. Starting at 2 gives the same rates as
                ' the first pass.
                k = 2
                For j = k To 6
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
                    mytable = getSQLResult("Select Sum(VATOn),Sum(CessOnValue),Sum(Cess2Value) from tblSalesDetails where InvNo='" & SqlText(InvNo) & "' and VAT='" & GST & "'")
                    VATValue = Format(CType(Val(mytable.Rows(0)(0).ToString), Decimal), "0.00")
                    CessAmt = Format(CType(Val(mytable.Rows(0)(1).ToString) + Val(mytable.Rows(0)(2).ToString), Decimal), "0.00")
                    If Val(VATValue) <> "0" Or Val(CessAmt) <> "0" Then
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,D1) values('" & SqlText(GSTIN) & "','" & SqlText(InvNo) & "','" & SqlText(StateAndStateCode) & "','N','Regular','','" & Dated & "','" & TaxableValue & "','" & GST & "','" & VATValue & "','" & CessAmt & "','" & Dated & "')"
                        getSQLResultReports(strQuery)
                    End If
                Next

            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
