' Totals the current invoice's line items from tblSalesDetails3 into the form's tax, discount,
' cess and payable boxes, and loads or clears the entry controls around that. TaxCalculation runs
' its aggregate queries keyed on txtInvNo.Text and calls GSTDescription as its last step, so each
' recalculation also refreshes the per-slab GST figures. Results are kept in form-level variables
' such as VatOnAmt1 to VatAmt5, RoundOff, VATDescription and the GST, IGST, CGST and SGST fields,
' where other members can read them. Every value placed in a query has its single quotes doubled
' before it is concatenated.
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The sums are read by position, so adding or reordering a Sum in the SELECT shifts the index
    ''' of every later field. When the invoice has no lines, each Sum is DBNull, ToString gives an
    ''' empty string and Val turns it into 0, so every box shows 0.00.
    ''' </summary>
    Private Sub TaxCalculation()
        ' These are strings, so each arithmetic result is converted to text and read back with Val
        ' in later steps.
        Dim TotalAmount, PayableAmount1, PayableAmount As String
        Try
            mytable = getSQLResult("select Sum(Amount),Sum(CstOn),Sum(CstValue),Sum(SurchargeOn),Sum(SurchargeValue),Sum(ExiceOn),Sum(ExiceValue),Sum(VatOn) ,Sum(VatValue),Sum(VatOn1),Sum(VatValue1),Sum(VatOn2),Sum(VatValue2),Sum(VatOn3),Sum(VatValue3),Sum(VatOn4),Sum(VatValue4),Sum(VatOn5),Sum(VatValue5),Sum(DiscValue),Sum(SplDiscOn),Sum(SplDiscValue),Sum(Profit),Sum(CB),Sum(Qty),Sum(CessOn),Sum(CessOnValue),Sum(Cess2On),Sum(Cess2Value) from tblSalesDetails3 where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)

            txtTotal.Text = Format(CDec(Val(mytable.Rows(0)(0).ToString)), "0.00")
            txtCstOn.Text = Format(CDec(Val(mytable.Rows(0)(1).ToString)), "0.00")
            txtCstAmount.Text = Format(CDec(Val(mytable.Rows(0)(2).ToString)), "0.00")
            txtSurOn.Text = Format(CDec(Val(mytable.Rows(0)(3).ToString)), "0.00")
            txtSurAmount.Text = Format(CDec(Val(mytable.Rows(0)(4).ToString)), "0.00")
            txtExiceOn.Text = Format(CDec(Val(mytable.Rows(0)(5).ToString)), "0.00")
            txtExiceAmount.Text = Format(CDec(Val(mytable.Rows(0)(6).ToString)), "0.00")
            txtVatOn.Text = Format(CDec(Val(mytable.Rows(0)(7).ToString)), "0.00")
            txtVatAmount.Text = Format(CDec(Val(mytable.Rows(0)(8).ToString)), "0.00")

            VatOnAmt1 = Format(CDec(Val(mytable.Rows(0)(9).ToString)), "0.00")
            VatAmt1 = Format(CDec(Val(mytable.Rows(0)(10).ToString)), "0.00")
            VatOnAmt2 = Format(CDec(Val(mytable.Rows(0)(11).ToString)), "0.00")
            VatAmt2 = Format(CDec(Val(mytable.Rows(0)(12).ToString)), "0.00")
            VatOnAmt3 = Format(CDec(Val(mytable.Rows(0)(13).ToString)), "0.00")
            VatAmt3 = Format(CDec(Val(mytable.Rows(0)(14).ToString)), "0.00")
            VatOnAmt4 = Format(CDec(Val(mytable.Rows(0)(15).ToString)), "0.00")
            VatAmt4 = Format(CDec(Val(mytable.Rows(0)(16).ToString)), "0.00")
            VatOnAmt5 = Format(CDec(Val(mytable.Rows(0)(17).ToString)), "0.00")
            VatAmt5 = Format(CDec(Val(mytable.Rows(0)(18).ToString)), "0.00")

            txtDiscOn.Text = Format(CDec(Val(mytable.Rows(0)(19).ToString)), "0.00")
            txtSplDiscOn.Text = Format(CDec(Val(mytable.Rows(0)(20).ToString)), "0.00")
            txtSplDiscAmount.Text = Format(CDec(Val(mytable.Rows(0)(21).ToString)), "0.00")

            ProfitAmount = Format(CDec(Val(mytable.Rows(0)(22).ToString)), "0.00")
            ' TotalCB and TotalQty are kept as raw sums without two-decimal formatting.
            TotalCB = Val(mytable.Rows(0)(23).ToString)
            TotalQty = Val(mytable.Rows(0)(24).ToString)

            CessOnAmt = Format(CDec(Val(mytable.Rows(0)(25).ToString)), "0.00")
            CessAmt = Format(CDec(Val(mytable.Rows(0)(26).ToString)), "0.00")
            Cess2OnAmt = Format(CDec(Val(mytable.Rows(0)(27).ToString)), "0.00")
            Cess2Amt = Format(CDec(Val(mytable.Rows(0)(28).ToString)), "0.00")
            ' The cess box shows both cess totals together, for example 12.50 + 3.25 = 15.75.
            txtCessAmt.Text = Format(CDec(Val(CessAmt) + Val(Cess2Amt)), "0.00")

            ' The GST flag is compared as text. Under GST the total is goods + VAT value + add
            ' amount + both cesses, leaving out the CST, surcharge and excise amounts that the
            ' other branch adds. For example, 1000 + 180 + 20 + 10 + 0 gives 1210.
            If GST = "True" Then
                TotalAmount = Val(txtTotal.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text) + Val(CessAmt) + Val(Cess2Amt)
            Else
                TotalAmount = Val(txtTotal.Text) + Val(txtCstAmount.Text) + Val(txtSurAmount.Text) + Val(txtExiceAmount.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text)
            End If

            ' For this company nature, TotalQty is replaced by the meter-unit quantity alone, and
            ' the piece-unit quantity is added to TotalCB. If there are no meter lines, TotalQty
            ' gets the empty text of a null sum.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                mytable = getSQLResult("select Sum(Qty) from tblSalesDetails3 where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' and Unit='Meter' ", False)
                TotalQty = mytable.Rows(0)(0).ToString
                mytable = getSQLResult("select Sum(Qty) from tblSalesDetails3 where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' and Unit='Pcs' ", False)
                TotalCB = Val(TotalCB) + Val(mytable.Rows(0)(0).ToString)
            End If


            ' The deductions are the special discount, discount and less amounts as the boxes
            ' currently hold them. txtDiscAmount is read here but not set by this method.
            PayableAmount1 = Val(txtSplDiscAmount.Text) + Val(txtDiscAmount.Text) + Val(txtLessAmount.Text)
            PayableAmount = Val(TotalAmount) - Val(PayableAmount1)

            ' The payable amount is first fixed to two decimals, then CInt rounds it to a whole
            ' number, with halves going to the even number. RoundOff keeps the difference. For
            ' example, 1210.60 becomes 1211 with a RoundOff of 0.40, and 1210.50 becomes 1210 with
            ' a RoundOff of -0.50.
            txtPayableAmount.Text = Format(CDec(PayableAmount), "0.00")
            txtPayableAmount.Text = Format(CInt(txtPayableAmount.Text), "0")
            RoundOff = Val(txtPayableAmount.Text) - Val(PayableAmount)
            RoundOff = Format(CDec(RoundOff), "0.00")

            ' For each sales VAT plan, the lines carrying that VAT code are summed. Their print
            ' mark, taxable value and tax are appended in the form "A on 1000.00 VAT 50.00", with
            ' entries joined by " : ".
            mytable1 = getSQLResult("Select VATPlan,PrintMark from tblVATMaster where For1='Sales' ", False)

            ' This is cleared first so that a repeated calculation starts fresh rather than
            ' appending to the previous invoice's text.
            VATDescription = ""

            For i = 0 To mytable1.Rows.Count - 1
                Var1 = mytable1.Rows(i)(0).ToString
                var2 = mytable1.Rows(i)(1).ToString

                mytable = getSQLResult("Select Sum(VatOn),Sum(VatValue) from tblSalesDetails3 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='" & Replace(Var1, "'", "''") & "' ", False)
                Var3 = Format(CDec(Val(mytable.Rows(0)(0).ToString)), "0.00")
                Var4 = Format(CDec(Val(mytable.Rows(0)(1).ToString)), "0.00")

                ' A plan is listed only when both its taxable sum and its tax sum are nonzero.
                If Val(Var3) <> "0" And Val(Var4) <> "0" Then
                    If VATDescription = "" Then
                        VATDescription = var2 & " on " & Var3 & " VAT " & Var4
                    Else
                        VATDescription = VATDescription & " : " & var2 & " on " & Var3 & " VAT " & Var4
                    End If
                End If
            Next
            GSTDescription()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Every GST field is reset to "0.00" before the queries, so nothing from an earlier invoice
    ''' carries over. Each slab then takes its taxable value from VATOn and its three tax parts from
    ''' the value columns.
    ''' </summary>
    Private Sub GSTDescription()
        GST1 = "0.00"
        GST2 = "0.00"
        GST3 = "0.00"
        GST4 = "0.00"
        GST5 = "0.00"
        GST6 = "0.00"
        IGST1 = "0.00"
        IGST2 = "0.00"
        IGST3 = "0.00"
        IGST4 = "0.00"
        IGST5 = "0.00"
        IGST6 = "0.00"
        IGSTTotal = "0.00"
        CGST1 = "0.00"
        CGST2 = "0.00"
        CGST3 = "0.00"
        CGST4 = "0.00"
        CGST5 = "0.00"
        CGST6 = "0.00"
        CGSTTotal = "0.00"
        SGST1 = "0.00"
        SGST2 = "0.00"
        SGST3 = "0.00"
        SGST4 = "0.00"
        SGST5 = "0.00"
        SGST6 = "0.00"
        SGSTTotal = "0.00"
        GSTTotal1 = "0.00"
        GSTTotal2 = "0.00"
        GSTTotal3 = "0.00"
        GSTTotal4 = "0.00"
        GSTTotal5 = "0.00"
        GSTTotal6 = "0.00"
        GSTTotal = "0.00"

        ' Under GST the CST, excise and surcharge value columns are read as IGST, CGST and SGST.
        ' The VAT column is matched as exact text, so a rate stored as "5" instead of "5.00" falls
        ' outside every slab. The first slab takes '0.00' and '3.00' together.
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails3 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and (VAT='0.00' or VAT='3.00') ", False)
        GST1 = Format(CDec(Val(mytable.Rows(0)(0).ToString)), "0.00")
        IGST1 = Format(CDec(Val(mytable.Rows(0)(1).ToString)), "0.00")
        CGST1 = Format(CDec(Val(mytable.Rows(0)(2).ToString)), "0.00")
        SGST1 = Format(CDec(Val(mytable.Rows(0)(3).ToString)), "0.00")
        ' The slab total adds the three tax parts, for example IGST 0 + CGST 25 + SGST 25 = 50.00.
        ' The taxable value GST1 is not included.
        GSTTotal1 = Format(Val(IGST1) + Val(CGST1) + Val(SGST1), "0.00")

        ' This and the following blocks repeat the same pattern for the single rates 5, 12, 18 and
        ' 28, filling slabs 2 to 5.
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails3 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='5.00' ", False)
        GST2 = Format(CDec(Val(mytable.Rows(0)(0).ToString)), "0.00")
        IGST2 = Format(CDec(Val(mytable.Rows(0)(1).ToString)), "0.00")
        CGST2 = Format(CDec(Val(mytable.Rows(0)(2).ToString)), "0.00")
        SGST2 = Format(CDec(Val(mytable.Rows(0)(3).ToString)), "0.00")
        GSTTotal2 = Format(Val(IGST2) + Val(CGST2) + Val(SGST2), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails3 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='12.00' ", False)
        GST3 = Format(CDec(Val(mytable.Rows(0)(0).ToString)), "0.00")
        IGST3 = Format(CDec(Val(mytable.Rows(0)(1).ToString)), "0.00")
        CGST3 = Format(CDec(Val(mytable.Rows(0)(2).ToString)), "0.00")
        SGST3 = Format(CDec(Val(mytable.Rows(0)(3).ToString)), "0.00")
        GSTTotal3 = Format(Val(IGST3) + Val(CGST3) + Val(SGST3), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails3 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='18.00' ", False)
        GST4 = Format(CDec(Val(mytable.Rows(0)(0).ToString)), "0.00")
        IGST4 = Format(CDec(Val(mytable.Rows(0)(1).ToString)), "0.00")
        CGST4 = Format(CDec(Val(mytable.Rows(0)(2).ToString)), "0.00")
        SGST4 = Format(CDec(Val(mytable.Rows(0)(3).ToString)), "0.00")
        GSTTotal4 = Format(Val(IGST4) + Val(CGST4) + Val(SGST4), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails3 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='28.00' ", False)
        GST5 = Format(CDec(Val(mytable.Rows(0)(0).ToString)), "0.00")
        IGST5 = Format(CDec(Val(mytable.Rows(0)(1).ToString)), "0.00")
        CGST5 = Format(CDec(Val(mytable.Rows(0)(2).ToString)), "0.00")
        SGST5 = Format(CDec(Val(mytable.Rows(0)(3).ToString)), "0.00")
        GSTTotal5 = Format(Val(IGST5) + Val(CGST5) + Val(SGST5), "0.00")

        ' The tax-type totals add up slabs 1 to 5.
        IGSTTotal = Format(Val(IGST1) + Val(IGST2) + Val(IGST3) + Val(IGST4) + Val(IGST5), "0.00")
        CGSTTotal = Format(Val(CGST1) + Val(CGST2) + Val(CGST3) + Val(CGST4) + Val(CGST5), "0.00")
        SGSTTotal = Format(Val(SGST1) + Val(SGST2) + Val(SGST3) + Val(SGST4) + Val(SGST5), "0.00")
    End Sub

    ''' <summary>
    ''' The first grid column of the current row is used as the line's Sl number, and that one
    ''' detail row is loaded into the entry controls. The VisibleRowCount check avoids reading a row
    ''' from an empty grid. rowcounter records which grid row was picked.
    ''' </summary>
    Private Sub GridClick()
        If gridDetails.VisibleRowCount > 0 Then
            Dim i As Integer
            i = gridDetails.CurrentRowIndex
            rowcounter = i
            strQuery = "select * from tblSalesDetails3 where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "' AND Sl =" & gridDetails.Item(i, 0) & " order by sl"
            loadindividualSave(strQuery)
        End If
    End Sub
    ''' <summary>
    ''' The stock row is looked up by the current ProductId together with the batch text from the
    ''' first grid column. Where is cleared before CurrentQtyBatchWiseNew runs, and the CurrQty it
    ''' leaves is shown as the current quantity.
    ''' </summary>
    Private Sub GridClickBatch()
        If gridBatch.VisibleRowCount > 0 Then
            Dim i As Integer
            i = gridBatch.CurrentRowIndex
            rowcounter = i
            strQuery = "select * from tblStockMaster where ProductID='" & Replace(ProductId, "'", "''") & "'  and BatchNo1  ='" & Replace(Convert.ToString(gridBatch.Item(i, 0)), "'", "''") & "' "
            loadindividualBatch(strQuery)
            Where = ""
            CurrentQtyBatchWiseNew()
            txtCurrentQty.Text = CurrQty
            ' Zero values from the loaded stock row are shown as empty boxes. A zero discount is
            ' matched as "0", "0.00" or "0.000".
            If txtFree.Text = "0" Then txtFree.Text = ""
            If txtRpl.Text = "0" Then txtRpl.Text = ""
            If txtBonus1.Text = "0" Then txtBonus1.Text = ""
            If txtBonus2.Text = "0" Then txtBonus2.Text = ""
            If txtDisc.Text = "0" Then txtDisc.Text = "" : Exit Sub
            If txtDisc.Text = "0.00" Then txtDisc.Text = "" : Exit Sub
            If txtDisc.Text = "0.000" Then txtDisc.Text = "" : Exit Sub
        End If
    End Sub
    ''' <summary>
    ''' This clears the invoice header, party details and totals. The cess totals are set to the
    ''' text "0" rather than empty, and the cess box itself is emptied.
    ''' </summary>
    Private Sub ClearControlsSubmit()
        DL = ""
        cboCompany.Text = ""
        cboComposition.Text = ""
        cboMode.Text = ""
        txtAccountNo.Text = ""
        cboAccountName.Text = ""
        txtAddress1.Text = ""
        txtItems.Text = ""
        txtRemarks.Text = ""
        cboSeries.Text = ""
        txtLrNo.Text = ""
        txtLrDate.Text = ""
        cboSalesMan.Text = ""
        txtTransport.Text = ""
        txtA1.Text = ""
        txtA2.Text = ""
        txtA3.Text = ""
        txtA4.Text = ""
        txtA5.Text = ""

        txtCases.Text = ""
        txtTotal.Text = ""
        txtCstOn.Text = ""
        txtCstAmount.Text = ""
        txtSurOn.Text = ""
        txtSurAmount.Text = ""
        txtExiceOn.Text = ""
        txtExiceAmount.Text = ""
        txtVatOn.Text = ""
        txtVatAmount.Text = ""
        txtSplDiscOn.Text = ""
        txtSplDiscAmount.Text = ""
        txtDiscPercent.Text = ""
        txtDiscOn.Text = ""
        txtDiscAmount.Text = ""
        cboLess.Text = ""
        txtLessAmount.Text = ""
        cboAdd.Text = ""
        txtAddAmount.Text = ""
        txtPayableAmount.Text = ""
        txtPermitNo.Text = ""
        InvCategory = ""
        InvType = ""
        InvStatus = ""
        DealerType = ""
        State = ""
        StateCode = ""
        CessOnAmt = "0"
        CessAmt = "0"
        Cess2OnAmt = "0"
        Cess2Amt = "0"
        txtCessAmt.Text = ""
    End Sub

    ''' <summary>
    ''' This clears the line-entry boxes and the product, batch and tax variables tied to the
    ''' current line. The cess rates and values are reset to "0".
    ''' </summary>
    Private Sub ClearControlsSave()
        Groupp = ""
        Unit = ""
        City = ""
        Station = ""
        SalesMan = ""
        txtCode.Text = ""
        ProductId = ""
        cboProductName.Text = ""
        BatchId = ""
        cboBatchNo1.Text = ""
        cboBatchNo2.Text = ""
        txtMrp.Text = ""
        txtRate.Text = ""
        txtQty.Text = ""
        txtFree.Text = ""
        txtRpl.Text = ""
        RackNo = ""
        txtSize1.Text = ""
        txtSize2.Text = ""
        CbPack = ""
        txtCB.Text = ""
        Highlight = ""
        txtBonus1.Text = ""
        txtBonus2.Text = ""
        txtSchemeDisc.Text = ""
        txtAmount.Text = ""
        cboGodown.Text = ""
        txtCst.Text = ""
        txtSurcharge.Text = ""
        txtExice.Text = ""
        cboVat.Text = ""
        txtDisc.Text = ""
        txtBatchToPrint.Text = ""
        txtC1.Text = ""
        txtC2.Text = ""
        txtC3.Text = ""
        txtC4.Text = ""
        txtC5.Text = ""
        txtDisc1.Text = ""
        txtDisc2.Text = ""
        txtDisc3.Text = ""
        Category = ""
        HSNCode = ""
        Commodity = ""
        Cess = "0"
        CessOn = "0"
        CessValue = "0"
        Cess2 = "0"
        Cess2On = "0"
        Cess2Value = "0"
        Packing = ""
    End Sub

    ''' <summary>
    ''' The query result is filled into a DataSet table named tblSalesMaster3, and the Dated value
    ''' of the first row goes into DtpDate. With no rows, the date picker keeps its current value,
    ''' and the adapter and DataSet are disposed only when a row is found.
    ''' </summary>
    Private Sub loadSalesDate(ByVal strsql As String)
        Try
            Dim objAdapter1 As OleDbDataAdapter
            Dim objDR As DataRow
            Dim objDS As New DataSet
            objDS.Clear()
            objAdapter1 = New OleDbDataAdapter(strsql, conSoft)
            objAdapter1.Fill(objDS, "tblSalesMaster3")
            If objDS.Tables("tblSalesMaster3").Rows.Count > 0 Then
                objDR = objDS.Tables("tblSalesMaster3").Rows(0)
                DtpDate.Text = objDR.Item("Dated").ToString
                objAdapter1.Dispose()
                objDS.Dispose()
            End If
        Catch ex As Exception
            ' Err.Description here carries the same message as the caught exception.
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
