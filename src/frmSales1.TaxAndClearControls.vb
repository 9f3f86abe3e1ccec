' Totals an open sales invoice from its stored detail lines and resets the form between entries.
' TaxCalculation sums the tax, discount, profit and quantity columns of tblSalesDetails for the
' invoice number in txtInvNo. It writes those figures to text boxes and form-level fields, works
' out a whole-number payable amount with its round-off, and builds a per-plan VAT text. It
' finishes by calling GSTDescription, which splits the same lines into fixed rate slabs. GridClick
' and GridClickBatch load a detail line or stock batch picked in a grid, the two Clear routines
' blank the header and totals or the item entry fields, and loadSalesDate copies an invoice date
' into the date picker. Every invoice query keys on the text in txtInvNo, so it must hold the
' invoice number before these run.
Imports System.Data
Imports System.Data.OleDb
Imports System.Windows.Forms.Form
Imports System.Management
Imports VB = Microsoft.VisualBasic
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form
#Region "PART-12"
#Region "Calulate Sales"
    ''' <summary>
    ''' Fills the totals area for the invoice in txtInvNo. Sum over no matching rows returns DBNull,
    ''' whose ToString is empty and whose Val is 0, so an invoice with no lines shows 0.00 instead
    ''' of failing. Any exception, including a failed query, is shown in a message box and leaves
    ''' the fields not yet set as they were.
    ''' </summary>
    Private Sub TaxCalculation()
        Dim TotalPay As String
        Dim LessAdd As String
        Dim TotalDiscAmt As String
        Try
            ' The Item(n) reads below depend on the position of each Sum in this select list, so
            ' inserting or reordering a Sum shifts every later index.
            mytable = getSQLResult("select Sum(Amount),Sum(CstOn),Sum(CstValue),Sum(SurchargeOn),Sum(SurchargeValue),Sum(ExiceOn),Sum(ExiceValue),Sum(VatOn) ,Sum(VatValue),Sum(VatOn1),Sum(VatValue1),Sum(VatOn2),Sum(VatValue2),Sum(VatOn3),Sum(VatValue3),Sum(VatOn4),Sum(VatValue4),Sum(VatOn5),Sum(VatValue5),Sum(DiscValue),Sum(SplDiscOn),Sum(SplDiscValue),Sum(Profit),Sum(CB),Sum(Qty),Sum(CessOn),Sum(CessOnValue),Sum(Cess2On),Sum(Cess2Value) from tblSalesDetails where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            ' Each value passes through Val, CDec and Format "0.00", so the boxes hold two-decimal
            ' strings that later Val calls read back.
            txtTotal.Text = VB.Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            txtCstOn.Text = VB.Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            txtCstAmount.Text = VB.Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            txtSurOn.Text = VB.Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            txtSurAmount.Text = VB.Format(CDec(Val(mytable.Rows(0).Item(4).ToString)), "0.00")
            txtExiceOn.Text = VB.Format(CDec(Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            txtExiceAmount.Text = VB.Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")
            txtVatOn.Text = VB.Format(CDec(Val(mytable.Rows(0).Item(7).ToString)), "0.00")
            txtVatAmount.Text = VB.Format(CDec(Val(mytable.Rows(0).Item(8).ToString)), "0.00")

            ' The five VAT sub-slots are kept in form-level strings rather than shown in boxes.
            VatOnAmt1 = VB.Format(CDec(Val(mytable.Rows(0).Item(9).ToString)), "0.00")
            VatAmt1 = VB.Format(CDec(Val(mytable.Rows(0).Item(10).ToString)), "0.00")
            VatOnAmt2 = VB.Format(CDec(Val(mytable.Rows(0).Item(11).ToString)), "0.00")
            VatAmt2 = VB.Format(CDec(Val(mytable.Rows(0).Item(12).ToString)), "0.00")
            VatOnAmt3 = VB.Format(CDec(Val(mytable.Rows(0).Item(13).ToString)), "0.00")
            VatAmt3 = VB.Format(CDec(Val(mytable.Rows(0).Item(14).ToString)), "0.00")
            VatOnAmt4 = VB.Format(CDec(Val(mytable.Rows(0).Item(15).ToString)), "0.00")
            VatAmt4 = VB.Format(CDec(Val(mytable.Rows(0).Item(16).ToString)), "0.00")
            VatOnAmt5 = VB.Format(CDec(Val(mytable.Rows(0).Item(17).ToString)), "0.00")
            VatAmt5 = VB.Format(CDec(Val(mytable.Rows(0).Item(18).ToString)), "0.00")

            txtDiscOn.Text = VB.Format(CDec(Val(mytable.Rows(0).Item(19).ToString)), "0.00")
            txtSplDiscOn.Text = VB.Format(CDec(Val(mytable.Rows(0).Item(20).ToString)), "0.00")
            txtSplDiscAmount.Text = VB.Format(CDec(Val(mytable.Rows(0).Item(21).ToString)), "0.00")
            ProfitAmount = VB.Format(CDec(Val(mytable.Rows(0).Item(22).ToString)), "0.00")
            ' TotalCB and TotalQty keep the raw numeric sum, without the two-decimal formatting.
            TotalCB = Val(mytable.Rows(0).Item(23).ToString)
            TotalQty = Val(mytable.Rows(0).Item(24).ToString)

            ' Both cess column pairs are merged into the first cess fields (CessOn plus Cess2On,
            ' CessOnValue plus Cess2Value), and the second pair is forced to zero. As a result
            ' txtCessAmt equals CessAmt, and the second cess adds nothing more to TotalPay.
            CessOnAmt = VB.Format(CDec(Val(mytable.Rows(0).Item(25).ToString) + Val(mytable.Rows(0).Item(27).ToString)), "0.00")
            CessAmt = VB.Format(CDec(Val(mytable.Rows(0).Item(26).ToString) + Val(mytable.Rows(0).Item(28).ToString)), "0.00")
            Cess2OnAmt = "0.00"
            Cess2Amt = "0.00"
            txtCessAmt.Text = VB.Format(CDec(Val(CessAmt) + Val(Cess2Amt)), "0.00")

            ' GST is a string flag compared against "True". In GST mode the gross adds VAT, the
            ' add-on amount and cess; otherwise it adds CST, surcharge, excise, VAT and the
            ' add-on, but no cess.
            If GST = "True" Then
                TotalPay = Val(txtTotal.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text) + Val(CessAmt) + Val(Cess2Amt)
            Else
                TotalPay = Val(txtTotal.Text) + Val(txtCstAmount.Text) + Val(txtSurAmount.Text) + Val(txtExiceAmount.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text)
            End If

            ' For this company nature the quantities are recounted by unit. TotalQty becomes the
            ' Meter quantity alone, taken as the raw sum text, which is empty when there are no
            ' Meter lines. The Pcs quantity is added on top of the summed CB.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                mytable = getSQLResult("select Sum(Qty) from tblSalesDetails where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' and Unit='Meter' ", False)
                TotalQty = mytable.Rows(0).Item(0).ToString
                mytable = getSQLResult("select Sum(Qty) from tblSalesDetails where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' and Unit='Pcs' ", False)
                TotalCB = Val(TotalCB) + Val(mytable.Rows(0).Item(0).ToString)
            End If

            ' Deductions are the special discount just summed, plus the discount and less amounts
            ' as they currently stand in their boxes.
            TotalDiscAmt = Val(txtSplDiscAmount.Text) + Val(txtDiscAmount.Text) + Val(txtLessAmount.Text)

            LessAdd = Val(TotalPay) - Val(TotalDiscAmt)

            ' The net is rounded to a whole number in two passes: first formatted to two decimals,
            ' then converted with CInt. Net 1234.56 gives 1235 with RoundOff 0.44, and net 1234.40
            ' gives 1234 with RoundOff -0.40. CInt rounds an exact half to the even number, so
            ' 1234.50 becomes 1234.
            txtPayableAmount.Text = VB.Format(CDec(LessAdd), "0.00")
            txtPayableAmount.Text = VB.Format(CInt(txtPayableAmount.Text), "0")

            RoundOff = Val(txtPayableAmount.Text) - Val(LessAdd)
            RoundOff = VB.Format(CDec(RoundOff), "0.00")

            'GST DESCRIPTION
            mytable1 = getSQLResult("Select VATPlan,PrintMark from tblVATMaster where For1='Sales' ", False)
            ' VATDescription is rebuilt from empty each time. For each Sales plan in tblVATMaster,
            ' the lines whose VAT text equals that plan are summed. A plan is appended only when
            ' both base and tax are non-zero, joined by " : ", as in "A on 1000.00 VAT 50.00 : B
            ' on 200.00 VAT 24.00".
            VATDescription = ""
            For i = 0 To mytable1.Rows.Count - 1
                Var1 = mytable1.Rows(i).Item(0).ToString
                Var2 = mytable1.Rows(i).Item(1).ToString
                mytable = getSQLResult("Select Sum(VatOn),Sum(VatValue) from tblSalesDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='" & Replace(Var1, "'", "''") & "' ", False)
                Var3 = VB.Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                Var4 = VB.Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                If Val(Var3) <> "0" And Val(Var4) <> "0" Then
                    If VATDescription = "" Then
                        VATDescription = Var2 & " on " & Var3 & " VAT " & Var4
                    Else
                        VATDescription = VATDescription & " : " & Var2 & " on " & Var3 & " VAT " & Var4
                    End If
                End If
            Next
            ' Runs last and queries the stored lines again, so the slab figures come from the
            ' database, not from the boxes set above.
            GSTDescription()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "GST Calculations"
    ''' <summary>
    ''' Splits the invoice into rate slabs by matching the VAT column text exactly against '0.00',
    ''' '5.00', '12.00', '18.00' and '28.00', so a rate stored as '5' falls into no slab. Every slab
    ''' field is first reset to "0.00" so a previous invoice never carries over. The sixth slot and
    ''' GSTTotal keep that reset value in this method.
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
        ' The zero-rate slab has no tax columns, so its base is the gross amount less the special
        ' discount, and its IGST, CGST and SGST stay 0.00.
        mytable = getSQLResult("Select Sum(Amount),Sum(SplDiscValue) from tblSalesDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='0.00' ", False)
        GST1 = VB.Format(CDec(Val(mytable.Rows(0).Item(0).ToString) - Val(mytable.Rows(0).Item(1).ToString)), "0.00")

        IGST1 = "0.00"
        CGST1 = "0.00"
        SGST1 = "0.00"
        GSTTotal1 = VB.Format(Val(IGST1) + Val(CGST1) + Val(SGST1), "0.00")


        ' In the taxed slabs VATOn is the taxable base, CSTValue is read as IGST, ExiceValue as
        ' CGST and SurchargeValue as SGST. For example, CGST 45 and SGST 45 give GSTTotal2 of
        ' 90.00.
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='5.00' ", False)
        GST2 = VB.Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST2 = VB.Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST2 = VB.Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST2 = VB.Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal2 = VB.Format(Val(IGST2) + Val(CGST2) + Val(SGST2), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='12.00' ", False)
        GST3 = VB.Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST3 = VB.Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST3 = VB.Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST3 = VB.Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal3 = VB.Format(Val(IGST3) + Val(CGST3) + Val(SGST3), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='18.00' ", False)
        GST4 = VB.Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST4 = VB.Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST4 = VB.Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST4 = VB.Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal4 = VB.Format(Val(IGST4) + Val(CGST4) + Val(SGST4), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='28.00' ", False)
        GST5 = VB.Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST5 = VB.Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST5 = VB.Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST5 = VB.Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal5 = VB.Format(Val(IGST5) + Val(CGST5) + Val(SGST5), "0.00")

        ' Sums each tax kind across the five slabs; slab 1 always adds zero.
        IGSTTotal = VB.Format(Val(IGST1) + Val(IGST2) + Val(IGST3) + Val(IGST4) + Val(IGST5), "0.00")
        CGSTTotal = VB.Format(Val(CGST1) + Val(CGST2) + Val(CGST3) + Val(CGST4) + Val(CGST5), "0.00")
        SGSTTotal = VB.Format(Val(SGST1) + Val(SGST2) + Val(SGST3) + Val(SGST4) + Val(SGST5), "0.00")

    End Sub


#End Region
#Region "GridClick"
    ''' <summary>
    ''' Loads the detail line under the grid cursor and records its index in rowcounter. The first
    ''' grid column holds the line number Sl, which is joined into the query without quotes, so it
    ''' must be numeric.
    ''' </summary>
    Private Sub GridClick()
        If gridDetails.VisibleRowCount > 0 Then
            Dim iRowNo As Integer = gridDetails.CurrentRowIndex
            rowcounter = iRowNo
            strQuery = "select * from tblSalesDetails where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "' AND Sl =" & gridDetails.Item(iRowNo, 0) & " order by sl"
            loadindividualSave(strQuery)
        End If
    End Sub
#End Region
#Region "GridClickBatch"
    ''' <summary>
    ''' Loads the stock row for the current ProductId and the batch in the first column of
    ''' gridBatch, then recomputes the available quantity. Where is cleared before
    ''' CurrentQtyBatchWiseNew runs, and its result is read from CurrQty afterwards, so this order
    ''' must stay.
    ''' </summary>
    Private Sub GridClickBatch()
        If gridBatch.VisibleRowCount > 0 Then
            Dim iRowNo As Integer = gridBatch.CurrentRowIndex
            rowcounter = iRowNo
            strQuery = "select * from tblStockMaster where ProductID='" & Replace(ProductId, "'", "''") & "'  and BatchNo1  ='" & Replace(gridBatch.Item(iRowNo, 0).ToString, "'", "''") & "' "
            loadindividualBatch(strQuery)
            [Where] = ""
            CurrentQtyBatchWiseNew()
            txtCurrentQty.Text = CurrQty

            ' Zero values loaded from the batch are blanked so the entry boxes look empty. The
            ' discount box is checked only against the spellings 0, 0.00 and 0.000, so a form such
            ' as 0.0 stays.
            If txtFree.Text = "0" Then
                txtFree.Text = ""
            End If
            If txtRpl.Text = "0" Then
                txtRpl.Text = ""
            End If
            If txtBonus1.Text = "0" Then
                txtBonus1.Text = ""
            End If
            If txtBonus2.Text = "0" Then
                txtBonus2.Text = ""
            End If
            If txtDisc.Text = "0" Then
                txtDisc.Text = ""
            ElseIf txtDisc.Text = "0.00" Then
                txtDisc.Text = ""
            ElseIf txtDisc.Text = "0.000" Then
                txtDisc.Text = ""
            End If


        End If
    End Sub
#End Region
#Region "ClearSubmit"
    ''' <summary>
    ''' Resets the invoice header, party, transport and totals boxes after an invoice is submitted,
    ''' along with the form-level invoice and party fields. The cess accumulators are set to "0"
    ''' rather than to empty.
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
#End Region
#Region "Clear Save"
    ''' <summary>
    ''' Resets only the item entry line, so it can run after each detail line is saved without
    ''' touching the header or totals. The cess rate and value fields go back to "0", while the
    ''' descriptive fields go to empty.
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
#End Region
#Region "Sales Date"
    ''' <summary>
    ''' Reads the given query into a fresh DataSet and copies the Dated column of its first row to
    ''' DtpDate as text. When there are no rows the picker is left unchanged, and errors are shown
    ''' through Err.Description.
    ''' </summary>
    Private Sub loadSalesDate(ByVal strsql As String)
        Dim da1 As OleDb.OleDbDataAdapter
        Dim ds1 As DataSet
        Dim dRow As DataRow
        Try
            ds1 = New DataSet
            ds1.Clear()
            da1 = New OleDbDataAdapter(strsql, conSoft)
            da1.Fill(ds1, "tblSalesMaster")

            If ds1.Tables("tblSalesMaster").Rows.Count > 0 Then
                dRow = ds1.Tables("tblSalesMaster").Rows(0)
                DtpDate.Text = dRow("Dated").ToString
                da1.Dispose()
                ds1.Dispose()

            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region
#End Region
End Class
