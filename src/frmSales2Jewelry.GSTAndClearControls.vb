' Computes per-rate GST summaries for the invoice in txtInvNo, reloads a detail line or a stock
' batch when a grid row is picked, resets form fields between invoices and lines, and reads an
' invoice date. GSTDescription fills form-level string fields that other members of the class
' read, and always leaves them as two-decimal text. GridClick and GridClickBatch both store the
' picked row index in rowcounter and pass a built query to a loader. ClearControlsSubmit clears
' the invoice header and totals, while ClearControlsSave clears only the line-entry fields and the
' values kept for one line.
Imports System.Windows.Forms
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every field is reset first, so GST6 and its partners, which no query here fills, read "0.00"
    ''' instead of a value left from an earlier invoice.
    ''' </summary>
    Private Sub GSTDescription()

        GST1 = "0.00" : GST2 = "0.00" : GST3 = "0.00" : GST4 = "0.00" : GST5 = "0.00" : GST6 = "0.00"
        IGST1 = "0.00" : IGST2 = "0.00" : IGST3 = "0.00" : IGST4 = "0.00" : IGST5 = "0.00" : IGST6 = "0.00" : IGSTTotal = "0.00"
        CGST1 = "0.00" : CGST2 = "0.00" : CGST3 = "0.00" : CGST4 = "0.00" : CGST5 = "0.00" : CGST6 = "0.00"
        CGSTTotal = "0.00"
        SGST1 = "0.00" : SGST2 = "0.00" : SGST3 = "0.00" : SGST4 = "0.00" : SGST5 = "0.00" : SGST6 = "0.00"
        SGSTTotal = "0.00"
        GSTTotal1 = "0.00" : GSTTotal2 = "0.00" : GSTTotal3 = "0.00" : GSTTotal4 = "0.00" : GSTTotal5 = "0.00" : GSTTotal6 = "0.00"
        GSTTotal = "0.00"

        ' This group takes the '0.00' and '3.00' rates together. VAT is compared as text, so a line
        ' stored as "0" or "5" would be left out of every group.
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and (VAT='" & "0.00" & "' or VAT='3.00') ", False)
        ' When no line matches the rate, SUM returns NULL. Its ToString is an empty string, and
        ' Val turns that into 0, so the field becomes "0.00" rather than raising an error. The
        ' columns map as VATOn to GSTn, CSTValue to IGSTn, ExiceValue to CGSTn and SurchargeValue
        ' to SGSTn.
        GST1 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST1 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST1 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST1 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        ' The total keeps the two-decimal format of the other fields. For example, CGST "4.50"
        ' plus SGST "4.50" with IGST "0.00" is stored as "9.00".
        GSTTotal1 = Format(CDec(Val(IGST1) + Val(CGST1) + Val(SGST1)), "0.00")

        ' Each remaining query repeats the same pattern for a single rate and fills the fields
        ' whose suffix runs from 2 to 5.
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='" & "5.00" & "' ", False)
        GST2 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST2 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST2 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST2 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal2 = Format(CDec(Val(IGST2) + Val(CGST2) + Val(SGST2)), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='" & "12.00" & "' ", False)
        GST3 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST3 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST3 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST3 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal3 = Format(CDec(Val(IGST3) + Val(CGST3) + Val(SGST3)), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='" & "18.00" & "' ", False)
        GST4 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST4 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST4 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST4 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal4 = Format(CDec(Val(IGST4) + Val(CGST4) + Val(SGST4)), "0.00")


        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='" & "28.00" & "' ", False)
        GST5 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST5 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST5 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST5 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal5 = Format(CDec(Val(IGST5) + Val(CGST5) + Val(SGST5)), "0.00")

        ' These sums cover only the six rates queried above. Lines at any other VAT value are in
        ' none of these totals.
        IGSTTotal = Format(CDec(Val(IGST1) + Val(IGST2) + Val(IGST3) + Val(IGST4) + Val(IGST5)), "0.00")
        CGSTTotal = Format(CDec(Val(CGST1) + Val(CGST2) + Val(CGST3) + Val(CGST4) + Val(CGST5)), "0.00")
        SGSTTotal = Format(CDec(Val(SGST1) + Val(SGST2) + Val(SGST3) + Val(SGST4) + Val(SGST5)), "0.00")

    End Sub

    ''' <summary>
    ''' Nothing happens when the grid shows no rows. Otherwise it loads the detail line of the
    ''' current invoice whose Sl equals the first column of the selected row. That value goes into
    ''' the query without quotes, so the column must hold a number.
    ''' </summary>
    Private Sub GridClick()
        If gridDetails.VisibleRowCount > 0 Then
            Dim i As Integer
            i = gridDetails.CurrentRowIndex
            rowcounter = i
            strQuery = "select * from tblSalesDetails2 where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "' AND Sl =" & gridDetails.Item(i, 0) & " order by sl"
            loadindividualSave(strQuery)
        End If
    End Sub

    ''' <summary>
    ''' ProductId must already be set for the current product. The batch lookup filters
    ''' tblStockMaster by it and by the batch number in the first column of the picked row.
    ''' </summary>
    Private Sub GridClickBatch()
        If gridBatch.VisibleRowCount > 0 Then
            Dim i As Integer
            i = gridBatch.CurrentRowIndex
            rowcounter = i
            strQuery = "select * from tblStockMaster where ProductID='" & Replace(ProductId, "'", "''") & "' " & " and BatchNo1  ='" & Replace(Convert.ToString(gridBatch.Item(i, 0)), "'", "''") & "' "
            Call loadindividualBatch(strQuery)
            ' Where is emptied before CurrentQtyBatchWiseNew runs. CurrQty is read only after that
            ' call, so the quantity box shows the value the call leaves there.
            Where = ""
            CurrentQtyBatchWiseNew()
            txtCurrentQty.Text = CurrQty
            ' Zero values left by the batch load are blanked for display. The discount is matched
            ' against only three spellings, so a value such as "0.0" stays as it is.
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
    ''' Clears the invoice-level header, transport, tax-total and payable fields, and also the form
    ''' values tied to the party, state and cess amounts. Line-entry fields are left to
    ''' ClearControlsSave.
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
        ' This runs after txtSurOn has been emptied, so lblFine also ends blank. Moving it earlier
        ' would copy the old surcharge text into the label instead.
        lblFine.Text = txtSurOn.Text
    End Sub

    ''' <summary>
    ''' Clears the line-entry boxes together with the product, batch, HSN and tax values held for
    ''' the line being entered. The salesman box is cleared here as well as on submit.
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
        ' Unlike the blank fields above, the cess values and VatOn are reset to the text "0".
        Cess = "0"
        CessOn = "0"
        CessValue = "0"
        Cess2 = "0"
        Cess2On = "0"
        Cess2Value = "0"
        VatOn = "0"
    End Sub

    ''' <summary>
    ''' Runs the caller's query and shows the Dated column of its first row in DtpDate. With no
    ''' rows, the picker keeps its current date. "tblSalesMaster2" only names the DataSet table, so
    ''' the query may read any source that returns a Dated column.
    ''' </summary>
    Private Sub loadSalesDate(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter
            Dim ds As New DataSet
            Dim dr As DataRow
            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblSalesMaster2")
            If ds.Tables("tblSalesMaster2").Rows.Count > 0 Then
                dr = ds.Tables("tblSalesMaster2").Rows(0)
                Me.DtpDate.Text = dr("Dated").ToString
                da.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            ' Any failure, such as a bad query or a missing Dated column, is reported in a message
            ' box, and the date stays unchanged.
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
