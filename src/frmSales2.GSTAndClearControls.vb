' Works out per-rate GST totals for the invoice in txtInvNo by summing its tblSalesDetails2 lines
' into five rate buckets. The results are kept as two-decimal strings in form-level fields. The
' file also resets controls and fields between invoices and between line entries. Grid-click
' handlers build a query from the selected row and pass it to the loaders for a sales line or a
' stock batch; the batch path then refreshes the current quantity. loadSalesDate copies the date
' of the first matching row into the date picker.
Imports System.Data.OleDb
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every field is set to "0.00" first, so anything the queries below do not assign keeps a
    ''' zero. That covers the whole sixth bucket (GST6, IGST6, CGST6, SGST6, GSTTotal6) and
    ''' GSTTotal. txtInvNo must already hold the invoice number, because each query filters on it.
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

        ' Rates are matched as exact text, so a line whose VAT is stored as, say, '5' rather than
        ' '5.00' falls into no bucket. The first bucket takes '0.00' and '3.00' together. The columns
        ' carry GST data: VATOn is the taxable value, CSTValue the IGST, ExiceValue the CGST and
        ' SurchargeValue the SGST.
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails2 where InvNo='" & txtInvNo.Text.Replace("'", "''") & "'  and (VAT='0.00' or VAT='3.00') ", False)
        ' When no detail line matches the bucket, Sum returns NULL, ToString gives an empty string
        ' and Val turns it into 0, so the bucket reads "0.00". A sum of 1250.5 becomes "1250.50".
        GST1 = Format(CDec(Val(mytable.Rows.Item(0).Item(0).ToString)), "0.00")
        IGST1 = Format(CDec(Val(mytable.Rows.Item(0).Item(1).ToString)), "0.00")
        CGST1 = Format(CDec(Val(mytable.Rows.Item(0).Item(2).ToString)), "0.00")
        SGST1 = Format(CDec(Val(mytable.Rows.Item(0).Item(3).ToString)), "0.00")
        ' The Double sum is formatted to two decimals before it goes into the String: 9.00 +
        ' 2.25 + 2.25 gives "13.50".
        GSTTotal1 = Format(Val(IGST1) + Val(CGST1) + Val(SGST1), "0.00")


        ' Each bucket is a separate query that overwrites mytable, so every value is read out of
        ' the result before the next call.
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails2 where InvNo='" & txtInvNo.Text.Replace("'", "''") & "'  and VAT='5.00' ", False)
        GST2 = Format(CDec(Val(mytable.Rows.Item(0).Item(0).ToString)), "0.00")
        IGST2 = Format(CDec(Val(mytable.Rows.Item(0).Item(1).ToString)), "0.00")
        CGST2 = Format(CDec(Val(mytable.Rows.Item(0).Item(2).ToString)), "0.00")
        SGST2 = Format(CDec(Val(mytable.Rows.Item(0).Item(3).ToString)), "0.00")
        GSTTotal2 = Format(Val(IGST2) + Val(CGST2) + Val(SGST2), "0.00")

        ' The 12% bucket is handled the same way; a VAT stored as "12" rather than "12.00" is left
        ' out of it.
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails2 where InvNo='" & txtInvNo.Text.Replace("'", "''") & "'  and VAT='12.00' ", False)
        GST3 = Format(CDec(Val(mytable.Rows.Item(0).Item(0).ToString)), "0.00")
        IGST3 = Format(CDec(Val(mytable.Rows.Item(0).Item(1).ToString)), "0.00")
        CGST3 = Format(CDec(Val(mytable.Rows.Item(0).Item(2).ToString)), "0.00")
        SGST3 = Format(CDec(Val(mytable.Rows.Item(0).Item(3).ToString)), "0.00")
        GSTTotal3 = Format(Val(IGST3) + Val(CGST3) + Val(SGST3), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails2 where InvNo='" & txtInvNo.Text.Replace("'", "''") & "'  and VAT='18.00' ", False)
        GST4 = Format(CDec(Val(mytable.Rows.Item(0).Item(0).ToString)), "0.00")
        IGST4 = Format(CDec(Val(mytable.Rows.Item(0).Item(1).ToString)), "0.00")
        CGST4 = Format(CDec(Val(mytable.Rows.Item(0).Item(2).ToString)), "0.00")
        SGST4 = Format(CDec(Val(mytable.Rows.Item(0).Item(3).ToString)), "0.00")
        GSTTotal4 = Format(Val(IGST4) + Val(CGST4) + Val(SGST4), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails2 where InvNo='" & txtInvNo.Text.Replace("'", "''") & "'  and VAT='28.00' ", False)
        GST5 = Format(CDec(Val(mytable.Rows.Item(0).Item(0).ToString)), "0.00")
        IGST5 = Format(CDec(Val(mytable.Rows.Item(0).Item(1).ToString)), "0.00")
        CGST5 = Format(CDec(Val(mytable.Rows.Item(0).Item(2).ToString)), "0.00")
        SGST5 = Format(CDec(Val(mytable.Rows.Item(0).Item(3).ToString)), "0.00")
        GSTTotal5 = Format(Val(IGST5) + Val(CGST5) + Val(SGST5), "0.00")


        ' Totals span the five queried buckets. For example, IGST 0.00 + 12.50 + 6.00 + 0.00 +
        ' 0.00 gives "18.50", formatted to two decimals like the per-rate totals.
        IGSTTotal = Format(Val(IGST1) + Val(IGST2) + Val(IGST3) + Val(IGST4) + Val(IGST5), "0.00")
        CGSTTotal = Format(Val(CGST1) + Val(CGST2) + Val(CGST3) + Val(CGST4) + Val(CGST5), "0.00")
        SGSTTotal = Format(Val(SGST1) + Val(SGST2) + Val(SGST3) + Val(SGST4) + Val(SGST5), "0.00")

    End Sub

    ''' <summary>
    ''' Loads the clicked sales line back into the entry controls. Checking VisibleRowCount first
    ''' means an empty grid never reaches CurrentRowIndex or the cell read.
    ''' </summary>
    Private Sub GridClick()
        Dim rowIndex As Integer
        If gridDetails.VisibleRowCount > 0 Then
            rowIndex = gridDetails.CurrentRowIndex
            ' The selected index is kept in the shared rowcounter field as well as being used for
            ' the lookup.
            rowcounter = rowIndex
            ' Column 0 of the details grid supplies the Sl value. It is placed in the query
            ' without quotes, so it must be numeric text.
            strQuery = "select * from tblSalesDetails2 where InvNo= '" & txtInvNo.Text.Replace("'", "''") & "' AND Sl =" & gridDetails.Item(rowIndex, 0) & " order by sl"
            loadindividualSave(strQuery)
        End If
    End Sub

    ''' <summary>
    ''' Loads the batch picked in gridBatch for the current product. ProductId must already be set,
    ''' since the stock query filters on it together with the batch number in column 0.
    ''' </summary>
    Private Sub GridClickBatch()
        Dim rowIndex As Integer
        If gridBatch.VisibleRowCount > 0 Then
            rowIndex = gridBatch.CurrentRowIndex
            rowcounter = rowIndex
            strQuery = "select * from tblStockMaster where ProductID='" & Convert.ToString(ProductId).Replace("'", "''") & "'  and BatchNo1  ='" & Convert.ToString(gridBatch.Item(rowIndex, 0)).Replace("'", "''") & "' "
            loadindividualBatch(strQuery)
            ' Where is emptied and CurrentQtyBatchWiseNew is called before CurrQty is copied into
            ' txtCurrentQty, so the quantity shown comes from that call.
            Where = ""
            CurrentQtyBatchWiseNew()
            txtCurrentQty.Text = CurrQty
            ' Zero values brought in by the batch load are blanked so the user starts from an
            ' empty box. The match is on exact text, which is why txtDisc is tested against three
            ' spellings of zero; a value such as "0.0" stays as it is.
            If txtFree.Text = "0" Then txtFree.Text = ""
            If txtRpl.Text = "0" Then txtRpl.Text = ""
            If txtBonus1.Text = "0" Then txtBonus1.Text = ""
            If txtBonus2.Text = "0" Then txtBonus2.Text = ""
            If txtDisc.Text = "0" Then txtDisc.Text = ""
            If txtDisc.Text = "0.00" Then txtDisc.Text = ""
            If txtDisc.Text = "0.000" Then txtDisc.Text = ""
        End If
    End Sub

    ''' <summary>
    ''' Resets the invoice header, the footer amounts and the invoice-level fields such as type,
    ''' status, state and cess totals. Line-entry controls are left to ClearControlsSave; both
    ''' methods clear cboSalesMan.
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
        CessOnAmt = ""
        CessAmt = ""
        Cess2OnAmt = ""
        Cess2Amt = ""
    End Sub

    ''' <summary>
    ''' Resets the line-entry controls and the product, batch and tax fields that describe a single
    ''' line. Unlike the text fields, the cess fields are set to "0" rather than to an empty string.
    ''' </summary>
    Private Sub ClearControlsSave()
        Groupp = ""
        Unit = ""
        Packing = ""
        City = ""
        Station = ""
        cboSalesMan.Text = ""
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
    End Sub

    ''' <summary>
    ''' strsql must return a column named Dated. Only the first row is used, and when no row comes
    ''' back DtpDate keeps its current value.
    ''' </summary>
    Private Sub loadSalesDate(ByVal strsql As String)
        Try
            Dim cmddate As OleDbDataAdapter
            Dim dssaleDate As DataSet
            Dim rowsdate As DataRow

            dssaleDate = New DataSet
            dssaleDate.Clear()
            cmddate = New OleDbDataAdapter(strsql, conSoft)
            ' "tblSalesMaster2" here only names the table inside the DataSet; the table that is
            ' actually read is whatever strsql selects.
            cmddate.Fill(dssaleDate, "tblSalesMaster2")

            If dssaleDate.Tables("tblSalesMaster2").Rows.Count > 0 Then
                rowsdate = dssaleDate.Tables("tblSalesMaster2").Rows.Item(0)
                DtpDate.Text = rowsdate.Item("Dated").ToString
                cmddate.Dispose()
                dssaleDate.Dispose()
            End If
        Catch ex As Exception
            ' Any failure, such as a bad query or a missing Dated column, is shown in a message
            ' box and goes no further, so the caller cannot tell that the date was not loaded.
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
