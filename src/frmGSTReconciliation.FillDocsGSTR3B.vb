' Builds three GST report layouts by clearing tblReports and refilling it with labelled rows
' computed from sales and purchase tables for the date range in DtpDate1 and dtpDate2. Each Friend
' Sub begins with Delete from tblReports, so only the last one called leaves its rows; they are
' alternatives, not steps of one sequence. All three share the Where filter built from
' cboDetailsFrom and working variables declared outside these methods (Var1 to Var10, mytable,
' mytable2, strQuery), which each call overwrites. Source tables are read through getSQLResult and
' every report row is written by its own INSERT through getSQLResultReports. Any exception ends
' the current method with a message box.
Partial Public Class frmGSTReconciliation
    Inherits System.Windows.Forms.Form

    Friend Sub FillSales_docs()

        Try


            ' Clearing the whole table first means the sales-docs summary ends up as the only row
            ' in tblReports.
            Call getSQLResultReports("Delete from tblReports", False)

            ' A selection of All leaves Where empty; otherwise it becomes an extra AND clause,
            ' with single quotes doubled so a value like A'B is sent as 'A''B'. It is appended
            ' after the date test, so it must start with " and".
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"

            End If

            ' The range is inclusive at both ends and uses the date controls' text inside #
            ' delimiters. Min, max and count share the same filter, so the three figures describe
            ' one set of invoices.
            mytable2 = getSQLResult("select min(InvNo) from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where, False)
            ' When no rows match, the min and max come back empty, ToString gives an empty string,
            ' and the arithmetic below treats it as 0.
            Var1 = mytable2.Rows(0).Item(0).ToString
            mytable2 = getSQLResult("select max(InvNo) from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where, False)
            Var2 = mytable2.Rows(0).Item(0).ToString
            mytable2 = getSQLResult("select count(InvNo) from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where, False)
            Var3 = mytable2.Rows(0).Item(0).ToString
            ' Var4 counts invoice numbers missing from the range: Mid drops the first character,
            ' Val reads the leading digits, and the span last minus first plus 1, less the count,
            ' gives the gaps. Example: first S100, last S120, count 18 gives 120 - 100 - 18 + 1 =
            ' 3.
            Var4 = Val(Val(Mid(Var2, 2, Var2.Length)) - Val(Mid(Var1, 2, Var1.Length))) - Val(Var3) + 1

            ' T1 labels the row and T2 to T5 carry first number, last number, count and gap
            ' figure; Var4 is numeric, so it needs no quote escaping.
            strQuery = "Insert into tblReports(T1,T2,T3,T4,T5) values('Invoice for outward supply','" & Replace(Var1, "'", "''") & "','" & Replace(Var2, "'", "''") & "','" & Replace(Var3, "'", "''") & "','" & Var4 & "')"
            Call getSQLResultReports(strQuery, False)


        Catch ex As Exception
            ' Errors surface only as a message box; the caller gets no sign that the summary row
            ' was not written.
            MsgBox(ex.Message)
        End Try
    End Sub

    Friend Sub FillGSTR3B_3_1()

        Try


            Call getSQLResultReports("Delete from tblReports", False)

            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"

            End If

            ' The firm line and the period line head the report, and each insert with an empty T1
            ' adds a blank spacing row.
            Var1 = "FIRM : " & FirmName & "GSTIN - " & FGSTIN
            Call getSQLResultReports("Insert into tblReports(T1) values('" & Replace(Var1, "'", "''") & "')", False)
            Call getSQLResultReports("Insert into tblReports(T1) values('')", False)

            Var1 = "Period from " & DtpDate1.Text & " to " & dtpDate2.Text
            Call getSQLResultReports("Insert into tblReports(T1) values('" & Var1 & "')", False)
            Call getSQLResultReports("Insert into tblReports(T1) values('')", False)
            Call getSQLResultReports("Insert into tblReports(T1) values('')", False)
            Call getSQLResultReports("Insert into tblReports(T1) values('3.1 Details of Outward Supplies and inward supplies liable to reverse charge')", False)

            ' Row (a) takes lines whose VAT text is not '0.00'; VATOn fills C1, CSTValue,
            ' ExiceValue and SurchargeValue fill C2 to C4, and the two cess sums are added
            ' together into C5.
            strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value)  from tblSalesDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and  VAT<>'0.00'" & Where
            mytable = getSQLResult(strQuery, False)
            ' Val turns an empty sum into 0 and Format fixes two decimals, so an empty column
            ' gives 0.00 and 1234.5 gives 1234.50.
            Var1 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Var2 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            Var3 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            Var4 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            Var5 = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")

            strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value)  from tblSalesDetails3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and  VAT<>'0.00'" & Where
            mytable = getSQLResult(strQuery, False)
            ' The tblSalesDetails3 sums are added to the tblSalesDetails totals so row (a) covers
            ' both tables; the strings formatted above are read back with Val before adding.
            Var1 = Format(CDec(Val(Var1) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Var2 = Format(CDec(Val(Var2) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            Var3 = Format(CDec(Val(Var3) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            Var4 = Format(CDec(Val(Var4) + Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            Var5 = Format(CDec(Val(Var5) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")

            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4,C5) values('  (a) Outward taxable supplies (other than zero rated, nil rated and exempted)','" & Var1 & "','" & Var2 & "','" & Var3 & "','" & Var4 & "','" & Var5 & "')"
            Call getSQLResultReports(strQuery, False)


            ' Row (b) is always written as 0.00 in every column, as are rows (d) and (e) below.
            Var1 = "0.00"
            Var2 = "0.00"
            Var3 = "0.00"
            Var4 = "0.00"
            Var5 = "0.00"
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4,C5) values('  (b) Outward taxable supplies (zero rated)','" & Var1 & "','" & Var2 & "','" & Var3 & "','" & Var4 & "','" & Var5 & "')"
            Call getSQLResultReports(strQuery, False)

            ' Row (c) takes the complementary lines with VAT exactly '0.00', from tblSalesDetails
            ' only; C1 is Amount less SplDiscValue rather than VATOn, so 5000 of amount with 200
            ' of special discount gives 4800.00.
            strQuery = "Select Sum(Amount),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessOnValue),Sum(Cess2Value),Sum(SplDiscValue) from tblSalesDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and  VAT='0.00'" & Where
            mytable = getSQLResult(strQuery, False)
            Var1 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(6).ToString)), "0.00")
            Var2 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            Var3 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            Var4 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            Var5 = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4,C5) values('  (c) Outward supplies (Nil rated, exempted)','" & Var1 & "','" & Var2 & "','" & Var3 & "','" & Var4 & "','" & Var5 & "')"
            Call getSQLResultReports(strQuery, False)


            mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblPurchaseDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and DF='Invoice' ", False)
            Var1 = "0.00"
            Var2 = "0.00"
            Var3 = "0.00"
            Var4 = "0.00"
            Var5 = "0.00"
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4,C5) values('  (d) Inward supplies (liable to reverse charge)','" & Var1 & "','" & Var2 & "','" & Var3 & "','" & Var4 & "','" & Var5 & "')"
            Call getSQLResultReports(strQuery, False)

            Var1 = "0.00"
            Var2 = "0.00"
            Var3 = "0.00"
            Var4 = "0.00"
            Var5 = "0.00"
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4,C5) values('  (e) Non-GST outward supplies','" & Var1 & "','" & Var2 & "','" & Var3 & "','" & Var4 & "','" & Var5 & "')"
            Call getSQLResultReports(strQuery, False)

            Call getSQLResultReports("Insert into tblReports(T1) values('')", False)
            Call getSQLResultReports("Insert into tblReports(T1) values('')", False)
            Call getSQLResultReports("Insert into tblReports(T1) values('')", False)
            ' Section 4 rows leave C1 empty and use only C2 to C5; items (1) to (4) are fixed at
            ' 0.00.
            Call getSQLResultReports("Insert into tblReports(T1) values('4. Eligible ITC')", False)
            Call getSQLResultReports("Insert into tblReports(T1) values('(A) ITC Available(whether in full or part)')", False)
            Call getSQLResultReports("Insert into tblReports(T1,C2,C3,C4,C5) values('  (1) Import of goods','0.00','0.00','0.00','0.00')", False)
            Call getSQLResultReports("Insert into tblReports(T1,C2,C3,C4,C5) values('  (2) Import of services','0.00','0.00','0.00','0.00')", False)
            Call getSQLResultReports("Insert into tblReports(T1,C2,C3,C4,C5) values('  (3) Inward supplies liable to reverse charge (other than 1 & 2 above)','0.00','0.00','0.00','0.00')", False)
            Call getSQLResultReports("Insert into tblReports(T1,C2,C3,C4,C5) values('  (4) Inward supplies from ISD','0.00','0.00','0.00','0.00')", False)

            ' Item (5) sums purchase lines with DF='Invoice' in the date range, without the
            ' DetailsFrom filter; CessValue and Cess2Value are combined into C5.
            mytable = getSQLResult("Select Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblPurchaseDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and DF='Invoice' ", False)
            Var1 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Var2 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            Var3 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            Var4 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) + Val(mytable.Rows(0).Item(4).ToString)), "0.00")
            Call getSQLResultReports("Insert into tblReports(T1,C2,C3,C4,C5) values('  (5) All other ITC','" & Var1 & "','" & Var2 & "','" & Var3 & "','" & Var4 & "')", False)


            Call getSQLResultReports("Insert into tblReports(T1) values('(B) ITC Reversed')", False)
            Call getSQLResultReports("Insert into tblReports(T1,C2,C3,C4,C5) values('  (1) As per rules 42 & 43 of CGST Rules','0.00','0.00','0.00','0.00')", False)
            Call getSQLResultReports("Insert into tblReports(T1,C2,C3,C4,C5) values('  (2) Others','0.00','0.00','0.00','0.00')", False)
            ' (C) reruns the item (5) query, so with both (B) rows fixed at 0.00 the net line
            ' repeats the item (5) figures, e.g. 900.00 in C2 under (5) appears as 900.00 under
            ' (C).
            mytable = getSQLResult("Select Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblPurchaseDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and DF='Invoice' ", False)
            Var1 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Var2 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            Var3 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            Var4 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) + Val(mytable.Rows(0).Item(4).ToString)), "0.00")
            Call getSQLResultReports("Insert into tblReports(T1,C2,C3,C4,C5) values('(C) Net ITC Avaibale(A)?(B)','" & Var1 & "','" & Var2 & "','" & Var3 & "','" & Var4 & "')", False)
            Call getSQLResultReports("Insert into tblReports(T1) values('(D) Inelibible ITC')", False)
            Call getSQLResultReports("Insert into tblReports(T1,C2,C3,C4,C5) values('  (1) As per section 17(5)','0.00','0.00','0.00','0.00')", False)
            Call getSQLResultReports("Insert into tblReports(T1,C2,C3,C4,C5) values('  (2) Others','0.00','0.00','0.00','0.00')", False)

        Catch ex As Exception
            ' A failing query shows its message and every row after it is skipped.
            MsgBox(ex.Message)
        End Try
    End Sub

    Friend Sub FillGSTR3B_3_2()

        Try


            ' Clearing first replaces any earlier report, so this per-state table stands alone.
            Call getSQLResultReports("Delete from tblReports", False)

            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"

            End If

            Var1 = "FIRM : " & FirmName & ", " & FGSTIN
            Call getSQLResultReports("Insert into tblReports(T1) values('" & Replace(Var1, "'", "''") & "')", False)
            Call getSQLResultReports("Insert into tblReports(T1) values('')", False)

            ' Every state code except the firm's own FStateCode is listed, so each output row is
            ' another state; states with no sales still get a row of 0.00 figures.
            mytable2 = getSQLResult("Select C1,Name from tblGeneralMaster where Groupp='State Code' and C1<>'" & Replace(FStateCode, "'", "''") & "'", False)

            For i = 0 To mytable2.Rows.Count - 1

                ' Var10 holds the bare code for the four queries and becomes the "code - name"
                ' label only after they have all used it.
                Var10 = mytable2.Rows(i).Item(0).ToString
                Var9 = mytable2.Rows(i).Item(1).ToString
                ' Sales with an empty TIN feed C1 and C2 from CSTOnAmt and CSTAmt, and the
                ' matching tblSalesMaster3 sums are added next; C3 and C4 are always 0.00.
                strQuery = "Select Sum(CSTOnAmt),Sum(CSTAmt) from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and  StateCode='" & Replace(Var10, "'", "''") & "' and TIN='' " & Where
                mytable = getSQLResult(strQuery, False)
                Var1 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                Var2 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                Var3 = "0.00"
                Var4 = "0.00"


                strQuery = "Select Sum(CSTOnAmt),Sum(CSTAmt) from tblSalesMaster3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and  StateCode='" & Replace(Var10, "'", "''") & "' and TIN='' " & Where
                mytable = getSQLResult(strQuery, False)
                Var1 = Format(CDec(Val(Var1) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                Var2 = Format(CDec(Val(Var2) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                Var3 = "0.00"
                Var4 = "0.00"


                ' Sales with a non-empty TIN, from both master tables, feed C5 and C6; the TIN=''
                ' and TIN<>'' tests put each sale in at most one of the two groups.
                strQuery = "Select Sum(CSTOnAmt),Sum(CSTAmt) from tblSalesMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and  StateCode='" & Replace(Var10, "'", "''") & "' and TIN<>'' " & Where
                mytable = getSQLResult(strQuery, False)
                Var5 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                Var6 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")

                strQuery = "Select Sum(CSTOnAmt),Sum(CSTAmt) from tblSalesMaster3 where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and  StateCode='" & Replace(Var10, "'", "''") & "' and TIN<>'' " & Where
                mytable = getSQLResult(strQuery, False)
                Var5 = Format(CDec(Val(Var5) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                Var6 = Format(CDec(Val(Var6) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")

                ' Example: code 07 with name X gives the label 07 - X; the label is quote-escaped
                ' because both parts come from tblGeneralMaster.
                Var10 = Var10 & " - " & Var9
                strQuery = "Insert into tblReports(T1,C1,C2,C3,C4,C5,C6) values('" & Replace(Var10, "'", "''") & "','" & Var1 & "','" & Var2 & "','" & Var3 & "','" & Var4 & "','" & Var5 & "','" & Var6 & "')"
                Call getSQLResultReports(strQuery, False)

            Next

        Catch ex As Exception
            ' An error in any state's queries ends the loop, so later states get no row.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
