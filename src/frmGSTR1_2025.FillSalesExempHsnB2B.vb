' Builds report rows in tblReports from the sales tables for the date range picked in DtpDate1 and
' dtpDate2. FillSales_exemp writes four rows of zero-VAT totals, split by inter- or intra-state
' and by whether the buyer has a GSTIN. FillSales_HsnUnitWiseNew_b2b writes b2b totals for each
' HSN or SAC code: one row per rate slab for lines with no unit, one row per unit, and a final row
' for lines with no HSN code. Both methods empty tblReports first, so only one summary is held at
' a time. They also share class-level fields (Where, strQuery, mytable, the amount strings), so
' each method overwrites what the other left there.
Imports System.Windows.Forms
Imports Microsoft.Office.Interop


Partial Public Class frmGSTR1_2025
    Inherits System.Windows.Forms.Form

#Region "Sales"
    ''' <summary>
    ''' Writes the four zero-rated sales rows in a fixed order. Each row's value is the summed
    ''' Amount minus the summed SplDiscValue for invoice lines dated inside the chosen range.
    ''' </summary>
    Private Sub FillSales_exemp()
        Try
            ' Clears rows left by any earlier summary, so tblReports holds only this method's four
            ' rows.
            getSQLResultReports("Delete from tblReports", False)

            ' Limits every query below to invoice lines. The field stays set after this method
            ' returns.
            Where = " and DetailsFrom ='Invoice'"

            ' Inter-state registered means the line's StateCode differs from FStateCode and GSTIN
            ' is not blank. The dates go in as # literals built from the date pickers' text.
            strQuery = "Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where VAT='0.00' and StateCode<>'" & Replace(FStateCode, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and GSTIN<>'' " & Where & ""
            mytable = getSQLResult(strQuery, False)
            ' The Sum query returns one row even when nothing matches. Null sums turn into empty
            ' strings, which Val reads as 0, so an empty period gives "0.00". For example, Amount
            ' 1000 and SplDiscValue 50 give "950.00".
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            ' Only C1 carries the value. C2 and C3 are always written as 0.00.
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3) values('Inter-State supplies to registered persons','" & VATValue & "','0.00','0.00')", False)

            strQuery = "Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where VAT='0.00' and StateCode='" & Replace(FStateCode, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and GSTIN<>'' " & Where & ""
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3) values('Intra-State supplies to registered persons','" & VATValue & "','0.00','0.00')", False)

            ' The unregistered rows also require ReturnType='b2cs' and a blank GSTIN. The
            ' registered rows above do not filter on ReturnType.
            strQuery = "Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where VAT='0.00' and StateCode<>'" & Replace(FStateCode, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where & ""
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3) values('Inter-State supplies to unregistered persons','" & VATValue & "','0.00','0.00')", False)

            strQuery = "Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where VAT='0.00' and StateCode='" & Replace(FStateCode, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # and ReturnType='b2cs' and GSTIN='' " & Where & ""
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            getSQLResultReports("Insert into tblReports(T1,C1,C2,C3) values('Intra-State supplies to unregistered persons','" & VATValue & "','0.00','0.00')", False)

        Catch ex As Exception
            ' Shows the error and stops. Rows already inserted stay in tblReports.
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills tblReports with b2b invoice totals grouped by HSN or SAC code. Every figure adds
    ''' tblSalesDetails and tblSalesDetails3 together.
    ''' </summary>
    Private Sub FillSales_HsnUnitWiseNew_b2b()
        '*****B2B reciepent ***
        Try
            ' Starts from an empty report table, like FillSales_exemp.
            getSQLResultReports("Delete from tblReports", False)
            Where = " and DetailsFrom ='Invoice'"
            '*******FILLING INPUT CESSESSAMENT SERVICES HSN code WISE ****************
            mytable2 = getSQLResult("select Name,C1,C2 from tblGeneralMaster where Groupp='HSN Code' or Groupp='SAC Code'", False)
            ' Outer loop over every HSN and SAC master entry. Var1 is the code used to match
            ' HSNCode, and Var2 becomes T2 of each row.
            For i = 0 To mytable2.Rows.Count - 1
                Var1 = mytable2.Rows(i).Item(0).ToString
                Var2 = mytable2.Rows(i).Item(1).ToString
                Var4 = mytable2.Rows(i).Item(2).ToString
                GST = "0"
                ' Six fixed rate slabs. GST must match the text in the VAT column exactly, such as
                ' "5.00", or that slab finds no rows.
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
                    ' Takes only lines with a blank Unit, split by rate. Lines that have a unit
                    ' are counted once, in the unit loop below, across all rates.
                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty),Sum(NetAmount) from tblSalesDetails where HSNCode='" & Replace(Var1, "'", "''") & "' and Unit='' and VAT='" & GST & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   and ReturnType='b2b' " & Where & ""
                    mytable = getSQLResult(strQuery, False)
                    ' Column 0 is the taxable value, 1 IGST, 2 CGST, 3 SGST, and 4 and 5 together
                    ' the cess. Column 6 is quantity and column 7 net amount.
                    VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    IGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                    CGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    SGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                    Var3 = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")
                    Var4 = Format(CDec(Val(mytable.Rows(0).Item(7).ToString)), "0.00")


                    ' Same query on tblSalesDetails3. The results are added to the first table's
                    ' totals.
                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty),Sum(NetAmount) from tblSalesDetails3 where HSNCode='" & Replace(Var1, "'", "''") & "' and Unit='' and VAT='" & GST & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and ReturnType='b2b' " & Where & ""
                    mytable = getSQLResult(strQuery, False)
                    VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    IGSTAmt = Format(CDec(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                    CGSTAmt = Format(CDec(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    SGSTAmt = Format(CDec(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                    Var3 = Format(CDec(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString)), "0.00")
                    Var4 = Format(CDec(Val(Var4) + Val(mytable.Rows(0).Item(7).ToString)), "0.00")
                    ' For the 0.00 slab the reported value is replaced by the summed NetAmount.
                    If GST = "0.00" Then VATValue = Var4
                    ' A slab with only quantity and no amounts is skipped, so empty slabs add no
                    ' rows.
                    If Val(VATValue) <> 0 Or Val(IGSTAmt) <> 0 Or Val(CGSTAmt) <> 0 Or Val(SGSTAmt) <> 0 Or Val(CessAmt) <> 0 Then
                        ' The empty format string does not pad to two decimals. For example, 1000
                        ' + 90 + 0 + 0 + 0 gives "1090".
                        TotalValue = Format(CDec(Val(VATValue) + Val(IGSTAmt) + Val(CGSTAmt) + Val(SGSTAmt) + Val(CessAmt)), "")
                        ' T3 holds the net amount and T5 the rate for these rows. The unit rows
                        ' below put the unit name in T3 and leave T5 unset.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6,T5) values('" & Replace(Var1, "'", "''") & "','" & Replace(Var2, "'", "''") & "','" & Var4 & "','" & Var3 & "','" & TotalValue & "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "','" & GST & "')"
                        getSQLResultReports(strQuery, False)
                    End If

                Next
                '=*************UNIT QTY HSNCODE FOR CESSESSAMENT***************
                mytable1 = getSQLResult("select Name from tblGeneralMaster where Groupp='Unit'", False)
                ' Runs for each unit in the master list, inside each HSN code. The unit list is
                ' re-read on every outer pass.
                For j = 0 To mytable1.Rows.Count - 1
                    Var5 = mytable1.Rows(j).Item(0).ToString
                    ' No VAT filter here, so one row sums all rates for this code and unit, and no
                    ' net amount is fetched.
                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails where HSNCode='" & Replace(Var1, "'", "''") & "' and Unit='" & Replace(Var5, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #   and ReturnType='b2b'  " & Where & ""
                    mytable = getSQLResult(strQuery, False)
                    VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    IGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                    CGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    SGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                    Var3 = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")

                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails3 where HSNCode='" & Replace(Var1, "'", "''") & "'  and Unit='" & Replace(Var5, "'", "''") & "' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #    and ReturnType='b2b' " & Where & ""
                    mytable = getSQLResult(strQuery, False)
                    VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    IGSTAmt = Format(CDec(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                    CGSTAmt = Format(CDec(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    SGSTAmt = Format(CDec(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                    Var3 = Format(CDec(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString)), "0.00")

                    ' Same zero test as the rate rows. Quantity alone does not produce a row.
                    If Val(VATValue) <> 0 Or Val(IGSTAmt) <> 0 Or Val(CGSTAmt) <> 0 Or Val(SGSTAmt) <> 0 Or Val(CessAmt) <> 0 Then
                        TotalValue = Format(CDec(Val(VATValue) + Val(IGSTAmt) + Val(CGSTAmt) + Val(SGSTAmt) + Val(CessAmt)), "")
                        ' T4 carries the quantity summed over both tables.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6) values('" & Replace(Var1, "'", "''") & "','" & Replace(Var2, "'", "''") & "','" & Replace(Var5, "'", "''") & "','" & Var3 & "','" & TotalValue & "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
            '*****without hsncode total entry
            strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails where HSNCode='' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #    and ReturnType='b2b' " & Where & ""
            mytable = getSQLResult(strQuery, False)
            ' Totals for b2b invoice lines whose HSNCode is blank, across every unit and rate.
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            IGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            CGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            SGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            CessAmt = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            Var3 = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")

            ' Adds the matching tblSalesDetails3 figures, as in the loops above.
            strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails3 where HSNCode='' and Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #    and ReturnType='b2b' " & Where & ""
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            IGSTAmt = Format(CDec(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            CGSTAmt = Format(CDec(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            SGSTAmt = Format(CDec(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            Var3 = Format(CDec(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString)), "0.00")
            ' Var1 and Var2 still hold the last master entry. Clearing them gives this row blank
            ' T1 and T2.
            Var1 = ""
            Var2 = ""
            ' The no-HSN row is written only when some amount is non-zero.
            If Val(VATValue) <> 0 Or Val(IGSTAmt) <> 0 Or Val(CGSTAmt) <> 0 Or Val(SGSTAmt) <> 0 Or Val(CessAmt) <> 0 Then
                TotalValue = Format(CDec(Val(VATValue) + Val(IGSTAmt) + Val(CGSTAmt) + Val(SGSTAmt) + Val(CessAmt)), "")
                ' T3 is written blank because this row has no unit and no net amount.
                strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6) values('" & Var1 & "','" & Var2 & "','','" & Var3 & "','" & TotalValue & "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "')"
                getSQLResultReports(strQuery, False)
            End If
            ' ***********end cesses,amount without hsncode
        Catch ex As Exception
            ' The error stops the remaining codes. Rows inserted before the failure stay in
            ' tblReports.
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

    End Class
