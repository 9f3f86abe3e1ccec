' Works out the totals and tax breakdown of the debit note whose number is in txtInvNo, and also
' handles grid selection, field clearing and loading the note's date. TaxCalculation runs one
' aggregate query over all lines of tblDebitNoteDetails for that number and fills the footer boxes
' and form-level amounts. It then works out the payable amount and round-off, builds
' VATDescription per purchase VAT plan, and finally calls GSTDescription to fill the per-slab GST
' fields. The shared tables mytable and mytable1 are overwritten by each query, so no caller can
' rely on their earlier contents. txtInvNo must hold the invoice number before any of these run.
Imports System.Data.OleDb
Imports JRO
Partial Public Class frmDebitNote
    Inherits Form
#Region "Tax Calculation"
    ''' <summary>
    ''' Recomputes every footer total from the saved lines rather than from the grid, so it must run
    ''' after lines are written to tblDebitNoteDetails. Errors are caught and shown, which can leave
    ''' the fields partly updated.
    ''' </summary>
    Private Sub TaxCalculation()
        Try
            Dim LessTax As String
            Dim PayableAmount1, AddAmount1 As String
            ' The result columns are read by position, so items 0 to 28 below must stay in the
            ' same order as this select list. With no matching lines each Sum is null, ToString
            ' gives an empty string, and Val turns it into 0, so the fields show 0.00.
            mytable = getSQLResult("select Sum(Amount),Sum(CstOn),Sum(CstValue),Sum(SurchargeOn),Sum(SurchargeValue),Sum(ExiceOn),Sum(ExiceValue),Sum(VatOn) ,Sum(VatValue),Sum(VatOn1),Sum(VatValue1),Sum(VatOn2),Sum(VatValue2),Sum(VatOn3),Sum(VatValue3),Sum(VatOn4),Sum(VatValue4),Sum(VatOn5),Sum(VatValue5),Sum(DiscValue),Sum(SplDiscOn),Sum(SplDiscValue),Sum(Profit),Sum(CB),Sum(Qty),Sum(CessOn),Sum(CessValue),Sum(Cess2On),Sum(Cess2Value) from tblDebitNoteDetails where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            txtTotal.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            txtCstOn.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            txtCstAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            txtSurOn.Text = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            txtSurAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(4).ToString)), "0.00")
            txtExiceOn.Text = Format(CDec(Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            txtExiceAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")
            txtVatOn.Text = Format(CDec(Val(mytable.Rows(0).Item(7).ToString)), "0.00")
            txtVatAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(8).ToString)), "0.00")
            VatOnAmt1 = Format(CDec(Val(mytable.Rows(0).Item(9).ToString)), "0.00")
            VatAmt1 = Format(CDec(Val(mytable.Rows(0).Item(10).ToString)), "0.00")
            VatOnAmt2 = Format(CDec(Val(mytable.Rows(0).Item(11).ToString)), "0.00")
            VatAmt2 = Format(CDec(Val(mytable.Rows(0).Item(12).ToString)), "0.00")
            VatOnAmt3 = Format(CDec(Val(mytable.Rows(0).Item(13).ToString)), "0.00")
            VatAmt3 = Format(CDec(Val(mytable.Rows(0).Item(14).ToString)), "0.00")
            VatOnAmt4 = Format(CDec(Val(mytable.Rows(0).Item(15).ToString)), "0.00")
            VatAmt4 = Format(CDec(Val(mytable.Rows(0).Item(16).ToString)), "0.00")
            VatOnAmt5 = Format(CDec(Val(mytable.Rows(0).Item(17).ToString)), "0.00")
            VatAmt5 = Format(CDec(Val(mytable.Rows(0).Item(18).ToString)), "0.00")

            txtDiscOn.Text = Format(CDec(Val(mytable.Rows(0).Item(19).ToString)), "0.00")
            txtSplDiscOn.Text = Format(CDec(Val(mytable.Rows(0).Item(20).ToString)), "0.00")
            txtSplDiscAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(21).ToString)), "0.00")
            ProfitAmount = Format(CDec(Val(mytable.Rows(0).Item(22).ToString)), "0.00")
            ' TotalCB and TotalQty keep Val's numeric result without the two-decimal formatting
            ' used for the other sums.
            TotalCB = Val(mytable.Rows(0).Item(23).ToString)
            TotalQty = Val(mytable.Rows(0).Item(24).ToString)
            CessOnAmt = Format(CDec(Val(mytable.Rows(0).Item(25).ToString)), "0.00")
            CessAmt = Format(CDec(Val(mytable.Rows(0).Item(26).ToString)), "0.00")
            Cess2OnAmt = Format(CDec(Val(mytable.Rows(0).Item(27).ToString)), "0.00")
            Cess2Amt = Format(CDec(Val(mytable.Rows(0).Item(28).ToString)), "0.00")

            ' GST is compared as the text "True". In GST mode the tax added is the VAT value plus
            ' both cess sums. Otherwise it is CST, surcharge, excise and VAT. txtAddAmount is
            ' added in both cases.
            If GST = "True" Then
                AddAmount1 = Val(txtTotal.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text) + Val(CessAmt) + Val(Cess2Amt)
            Else
                AddAmount1 = Val(txtTotal.Text) + Val(txtCstAmount.Text) + Val(txtSurAmount.Text) + Val(txtExiceAmount.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text)
            End If
            ' txtDiscAmount and txtLessAmount are not filled by the query above, so their current
            ' contents, as the user left them, are subtracted.
            LessTax = Val(txtSplDiscAmount.Text) + Val(txtDiscAmount.Text) + Val(txtLessAmount.Text)
            PayableAmount1 = Val(AddAmount1) - Val(LessTax)
            ' Rounds the payable amount to whole units. CInt uses banker's rounding, so 1234.50
            ' becomes 1234 while 1235.50 becomes 1236.
            txtPayableAmount.Text = Format(CDec(PayableAmount1), "0.00")
            txtPayableAmount.Text = Format(CInt(txtPayableAmount.Text), "0")
            ' Round-off is the rounded minus the exact payable. For example, adds of 1050.40 less
            ' 20.00 give 1030.40, shown as 1030, so RoundOff is -0.40. A positive value means the
            ' amount was rounded up.
            RoundOff = Val(txtPayableAmount.Text) - (Val(PayableAmount1))
            RoundOff = Format(CDec(RoundOff), "0.00")
            ' Each purchase VAT plan gets its own sum query, matched on the line's VAT column, to
            ' build a printable description.
            mytable1 = getSQLResult("Select VATPlan,PrintMark from tblVATMaster where For1='Purchase' ", False)
            VATDescription = ""
            For i = 0 To mytable1.Rows.Count - 1
                Var1 = mytable1.Rows(i).Item(0).ToString
                Var2 = mytable1.Rows(i).Item(1).ToString
                mytable = getSQLResult("Select Sum(VatOn),Sum(VatValue) from tblDebitNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='" & Replace(Var1, "'", "''") & "' ", False)
                Var3 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                Var4 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                ' A plan is included only when both its taxable sum and its VAT sum are non-zero.
                ' Plans with no lines on this note are therefore skipped.
                If Val(Var3) <> "0" And Val(Var4) <> "0" Then
                    If VATDescription = "" Then
                        ' Entries read like "P on 1000.00 VAT 50.00", and later ones are appended
                        ' after " : ".
                        VATDescription = Var2 & " on " & Var3 & " VAT " & Var4
                    Else
                        VATDescription = VATDescription & " : " & Var2 & " on " & Var3 & " VAT " & Var4
                    End If
                End If
            Next
            ' Runs last and issues its own queries, so it does not depend on mytable from the
            ' loop.
            GSTDescription()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' Splits the note's lines into GST slabs by the text of the VAT column: 0.00 and 3.00
    ''' together, then 5.00, 12.00, 18.00 and 28.00. For each slab it stores the taxable sum and the
    ''' three tax sums. Every field is reset to 0.00 first, so a slab with no lines reads 0.00. The
    ''' sixth slab is never queried and keeps that value.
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

        '0 and 3
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblDebitNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and (VAT='0.00' or VAT='3.00') ", False)
        ' VATOn is the taxable value. CSTValue is read into the IGST field, ExiceValue into CGST
        ' and SurchargeValue into SGST, so those columns carry the GST parts on saved lines.
        GST1 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST1 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST1 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST1 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        ' The slab total is the sum of its three parts. For example, IGST 0.00, CGST 9.00 and SGST
        ' 9.00 give 18.00.
        GSTTotal1 = Format(Val(IGST1) + Val(CGST1) + Val(SGST1), "0.00")
        '5
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblDebitNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='5.00' ", False)
        ' Same column mapping as the first slab, limited to lines whose VAT text is exactly 5.00.
        GST2 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST2 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST2 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST2 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")

        GSTTotal2 = Format(Val(IGST2) + Val(CGST2) + Val(SGST2), "0.00")
        '12 
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblDebitNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='12.00' ", False)
        ' Lines with VAT text 12.00. A value stored as 12 or 12.0 would not match this string
        ' comparison.
        GST3 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST3 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST3 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST3 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")

        GSTTotal3 = Format(Val(IGST3) + Val(CGST3) + Val(SGST3), "0.00")
        '18
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblDebitNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'   and VAT='18.00' ", False)
        ' Lines with VAT text 18.00.
        GST4 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST4 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST4 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST4 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal4 = Format(Val(IGST4) + Val(CGST4) + Val(SGST4), "0.00")
        '28
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblDebitNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='28.00' ", False)
        ' Lines with VAT text 28.00.
        GST5 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST5 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST5 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST5 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")

        GSTTotal5 = Format(Val(IGST5) + Val(CGST5) + Val(SGST5), "0.00")

        ' Grand totals add slabs one to five only. GSTTotal itself is not recomputed here and
        ' keeps the 0.00 set above.
        IGSTTotal = Format(Val(IGST1) + Val(IGST2) + Val(IGST3) + Val(IGST4) + Val(IGST5), "0.00")
        CGSTTotal = Format(Val(CGST1) + Val(CGST2) + Val(CGST3) + Val(CGST4) + Val(CGST5), "0.00")
        SGSTTotal = Format(Val(SGST1) + Val(SGST2) + Val(SGST3) + Val(SGST4) + Val(SGST5), "0.00")
    End Sub
#Region "LOAD GRID CLICK"
    ''' <summary>
    ''' Loads the clicked detail line back into the entry fields. The grid's first column holds the
    ''' line's Sl number. The row-count check prevents reading a row from an empty grid, and
    ''' rowcounter keeps the selected index for later use.
    ''' </summary>
    Private Sub GridClick()
        If gridDetails.VisibleRowCount > 0 Then
            Dim Var As Integer = gridDetails.CurrentRowIndex
            rowcounter = Var
            strQuery = "select * from tblDebitNoteDetails where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "' AND Sl =" & gridDetails.Item(Var, 0) & " order by sl"
            loadindividualSave(strQuery)
        End If
    End Sub
    ''' <summary>
    ''' Fills the batch fields from tblStockMaster for the current ProductId and the batch number in
    ''' the selected row's first column. It then refreshes the current quantity for that batch.
    ''' </summary>
    Private Sub GridClickBatch()
        Dim Var As Integer
        If gridBatch.VisibleRowCount > 0 Then
            Var = gridBatch.CurrentRowIndex
            rowcounter = Var
            strQuery = "select * from tblStockMaster where ProductID='" & Replace(ProductId, "'", "''") & "'  and BatchNo1  ='" & Replace(gridBatch.Item(Var, 0).ToString, "'", "''") & "' "
            loadindividualBatch(strQuery)
            ' Where is emptied just before CurrentQtyBatchWiseNew, whose result is read back from
            ' CurrQty.
            Where = ""
            CurrentQtyBatchWiseNew()
            txtCurrentQty.Text = CurrQty
            ' Zero values loaded from stock are blanked so the entry boxes appear empty rather
            ' than showing 0.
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
            ' Only the exact texts 0, 0.00 and 0.000 count as zero here. Other forms such as 0.0
            ' stay visible.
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
    ''' <summary>
    ''' Resets the party, header and footer fields and the invoice-level flags, ready for a new
    ''' note. The cess amounts go back to "0" rather than empty text.
    ''' </summary>
    Private Sub ClearControlsSubmit()
        DL = ""
        cboCompany.Text = ""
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
        txtLess.Text = ""
        txtLessAmount.Text = ""
        txtAdd.Text = ""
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
    End Sub
    ''' <summary>
    ''' Resets only the line-entry fields between lines, leaving the party and header of the current
    ''' note in place. Cess rates and values return to "0".
    ''' </summary>
    Private Sub ClearControlsSave()
        Groupp = ""
        Company = ""
        cboComposition.Text = ""
        Unit = ""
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
        cboC1.Text = ""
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
    ''' Runs the given query and copies the Dated column of its first row into DtpDate. If no row is
    ''' returned, the date picker keeps its current value.
    ''' </summary>
    Private Sub loadSalesDate(ByVal strsql As String)
        Try
            Dim mydataset52 As New DataSet
            mydataset52.Clear()
            Dim mydata52 As New OleDbDataAdapter(strsql, conSoft)
            mydata52.Fill(mydataset52, "tblDebitNoteMaster")
            Dim row52 As DataRow
            If mydataset52.Tables("tblDebitNoteMaster").Rows.Count > 0 Then

                row52 = mydataset52.Tables("tblDebitNoteMaster").Rows(0)

                DtpDate.Text = row52.Item("Dated").ToString

                mydata52.Dispose()
                mydataset52.Dispose()
            End If
        Catch ex As Exception
            ' Any failure, such as a bad query or a missing Dated column, is shown as a message,
            ' and the date is left as it was.
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
