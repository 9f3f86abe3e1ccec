' Recomputes a credit note's footer from its saved lines in tblCreditNoteDetails, matched on the
' number in txtInvNo, and loads, clears and dates the form's entry fields. TaxCalculation sums the
' lines into the footer text boxes and form-level tax fields, works out the whole-number payable
' amount and its round-off, and builds VATDescription. It then calls GSTDescription, which fills
' the per-rate GST, IGST, CGST and SGST slot fields. Because the totals come from the table and
' not from the grid, lines must be saved before TaxCalculation is called. mytable, strQuery and
' rowcounter are form-level fields, so each call here overwrites them.
Imports System.Data.OleDb
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes its totals from the database rows of the current note, so the footer reflects only
    ''' lines already stored. Text in txtAddAmount, txtDiscAmount and txtLessAmount is used as it
    ''' stands and is not recomputed here.
    ''' </summary>
    Private Sub TaxCalculation()
        Dim TotalValue, TotalDisc, LessValue As String
        Try
            ' An aggregate query with no GROUP BY returns exactly one row even when no line
            ' matches. Each empty sum then comes back null, ToString gives an empty string, and
            ' Val turns it into 0, so every field shows 0.00. The item indexes below depend on the
            ' order of this column list.
            mytable = getSQLResult("select Sum(Amount),Sum(CstOn),Sum(CstValue),Sum(SurchargeOn),Sum(SurchargeValue),Sum(ExiceOn),Sum(ExiceValue),Sum(VatOn) ,Sum(VatValue),Sum(VatOn1),Sum(VatValue1),Sum(VatOn2),Sum(VatValue2),Sum(VatOn3),Sum(VatValue3),Sum(VatOn4),Sum(VatValue4),Sum(VatOn5),Sum(VatValue5),Sum(DiscValue),Sum(SplDiscOn),Sum(SplDiscValue),Sum(Profit),Sum(CB),Sum(Qty),Sum(CessOn),Sum(CessValue),Sum(Cess2On),Sum(Cess2Value)  from tblCreditNoteDetails where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)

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
            ' TotalCB and TotalQty keep the raw sums without two-decimal formatting.
            TotalCB = Val(mytable.Rows(0).Item(23).ToString)
            TotalQty = Val(mytable.Rows(0).Item(24).ToString)
            CessOnAmt = Format(CDec(Val(mytable.Rows(0).Item(25).ToString)), "0.00")
            CessAmt = Format(CDec(Val(mytable.Rows(0).Item(26).ToString)), "0.00")
            Cess2OnAmt = Format(CDec(Val(mytable.Rows(0).Item(27).ToString)), "0.00")
            Cess2Amt = Format(CDec(Val(mytable.Rows(0).Item(28).ToString)), "0.00")

            'Total Calculation

            If GST = "True" Then
                ' In GST mode the gross is line amount plus VAT, add amount and both cess amounts.
                ' CST, surcharge and excise are left out of this sum.
                TotalValue = Val(txtTotal.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text) + Val(CessAmt) + Val(Cess2Amt)
            Else
                ' Outside GST mode the CST, surcharge and excise amounts are added instead, and
                ' the cess amounts are not.
                TotalValue = Val(txtTotal.Text) + Val(txtCstAmount.Text) + Val(txtSurAmount.Text) + Val(txtExiceAmount.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text)
            End If

            ' Special discount, discount and less amount are all subtracted from the gross as one
            ' figure.
            TotalDisc = Val(txtSplDiscAmount.Text) + Val(txtDiscAmount.Text) + Val(txtLessAmount.Text)

            ' TotalValue and TotalDisc are strings holding the numeric sums, so Val reparses them
            ' before the subtraction.
            LessValue = Val(TotalValue) - Val(TotalDisc)
            ' The net is fixed to two decimals, and then CInt rounds that text to a whole number.
            ' For example, a gross of 1234.56 less 10.00 gives 1224.56, which is shown as 1225.
            txtPayableAmount.Text = Format(CDec(LessValue), "0.00")
            txtPayableAmount.Text = Format(CInt(txtPayableAmount.Text), "0")
            ' RoundOff is payable minus the unrounded net: 1225 - 1224.56 gives 0.44. When the net
            ' rounds down, for example 1224.40 to 1224, RoundOff is negative (-0.40).
            RoundOff = Val(txtPayableAmount.Text) - Val(LessValue)
            RoundOff = Format(CDec(RoundOff), "0.00")
            '---------------14/04/2012--------------------

            mytable1 = getSQLResult("Select VATPlan,PrintMark from tblVATMaster where For1='Sales' ", False)
            ' VATDescription is reset first so that repeated calls do not keep appending to the
            ' text from an earlier run.
            VATDescription = ""
            ' One query is run for each sales VAT plan. mytable is reused for these queries
            ' because the totals above have already been copied out of it.
            For i = 0 To mytable1.Rows.Count - 1
                Var1 = mytable1.Rows(i).Item(0).ToString
                var2 = mytable1.Rows(i).Item(1).ToString
                mytable = getSQLResult("Select Sum(VatOn),Sum(VatValue) from tblCreditNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='" & Replace(Var1, "'", "''") & "' ", False)
                Var3 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                Var4 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                ' A rate is listed only when both its taxable amount and its tax are nonzero.
                If Val(Var3) <> "0" And Val(Var4) <> "0" Then
                    If VATDescription = "" Then
                        VATDescription = var2 + " on " + Var3 + " VAT " + Var4

                    Else
                        ' Entries are joined with " : ", giving, for example, "A on 1000.00 VAT
                        ' 50.00 : B on 200.00 VAT 24.00", where A and B are the PrintMark values.
                        VATDescription = VATDescription + " : " + var2 + " on " + Var3 + " VAT " + Var4
                    End If
                End If
            Next
            '-----------------------------------GST DESCRIPTION-------------------------------------

            GSTDescription()
        Catch ex As Exception
            ' On any error the message is shown and the remaining steps are skipped, including
            ' GSTDescription. Fields set before the failure keep their new values.
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' All slots are reset first so that a rate with no lines shows 0.00. Only six rates are
    ''' queried, 0 and 3 sharing the first slot, and GSTTotal is not summed here.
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


        ' The four columns fill each slot in a fixed way. VATOn is the taxable amount (GSTn),
        ' CSTValue becomes IGSTn, ExiceValue becomes CGSTn and SurchargeValue becomes SGSTn.
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblCreditNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and (VAT='0.00' or VAT='3.00') ", False)

        'Tax 0.00% and 3.00%
        GST1 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST1 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST1 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST1 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        ' The tax for one rate is IGST plus CGST plus SGST. For example, 0 + 45.00 + 45.00 gives
        ' 90.00.
        GSTTotal1 = Format(Val(IGST1) + Val(CGST1) + Val(SGST1), "0.00")

        'Tax 5.00 %
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblCreditNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='5.00' ", False)
        GST2 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST2 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST2 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST2 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal2 = Format(Val(IGST2) + Val(CGST2) + Val(SGST2), "0.00")

        'Tax 12.00%
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblCreditNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='12.00' ", False)
        GST3 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST3 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST3 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST3 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal3 = Format(Val(IGST3) + Val(CGST3) + Val(SGST3), "0.00")

        'Tax 18.00%
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblCreditNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'   and VAT='18.00' ", False)
        GST4 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST4 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST4 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST4 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal4 = Format(Val(IGST4) + Val(CGST4) + Val(SGST4), "0.00")

        'Tax 28.00%
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblCreditNoteDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and VAT='28.00' ", False)
        GST5 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST5 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST5 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST5 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
        GSTTotal5 = Format(Val(IGST5) + Val(CGST5) + Val(SGST5), "0.00")

        'Total IGST
        IGSTTotal = Format(Val(IGST1) + Val(IGST2) + Val(IGST3) + Val(IGST4) + Val(IGST5), "0.00")

        'Total CGST
        CGSTTotal = Format(Val(CGST1) + Val(CGST2) + Val(CGST3) + Val(CGST4) + Val(CGST5), "0.00")

        'Total SGST
        SGSTTotal = Format(Val(SGST1) + Val(SGST2) + Val(SGST3) + Val(SGST4) + Val(SGST5), "0.00")

    End Sub

    ''' <summary>
    ''' The current grid row gives the line's Sl from column 0, which goes unquoted into the query
    ''' as a number. loadindividualSave then loads that single stored line into the entry fields.
    ''' rowcounter keeps the row index for the code that acts on the loaded line.
    ''' </summary>
    Private Sub GridClick()
        If gridDetails.VisibleRowCount > 0 Then
            Dim rowNo As Integer
            rowNo = gridDetails.CurrentRowIndex
            rowcounter = rowNo
            ' Both InvNo and Sl are needed in the query, because Sl alone can repeat across
            ' different notes.
            strQuery = "select * from tblCreditNoteDetails where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "' AND Sl =" & gridDetails.Item(rowNo, 0) & " order by sl"

            loadindividualSave(strQuery)

        End If
    End Sub
    ''' <summary>
    ''' The current batch row gives the batch number from column 0. It is looked up in
    ''' tblStockMaster together with the form-level ProductId, so ProductId must already be set for
    ''' the chosen product.
    ''' </summary>
    Private Sub GridClickBatch()
        If gridBatch.VisibleRowCount > 0 Then
            Dim rowNo As Integer
            rowNo = gridBatch.CurrentRowIndex
            rowcounter = rowNo
            strQuery = "select * from tblStockMaster where ProductID='" & Replace(ProductId, "'", "''") & "'  and BatchNo1  ='" & Replace(gridBatch.Item(rowNo, 0).ToString, "'", "''") & "' "

            loadindividualBatch(strQuery)
            ' Where is cleared before CurrentQtyBatchWiseNew runs, and that call leaves the
            ' quantity in CurrQty, which is copied to txtCurrentQty.
            Where = ""
            CurrentQtyBatchWiseNew()
            Me.txtCurrentQty.Text = CurrQty

            ' Zero values loaded from stock are blanked so the entry fields appear empty instead
            ' of showing 0.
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
            ' The discount can arrive as 0, 0.00 or 0.000, so all three spellings are blanked.
            If txtDisc.Text = "0" Then
                txtDisc.Text = ""
            ElseIf txtDisc.Text = "0.00" Then
                txtDisc.Text = ""
            ElseIf txtDisc.Text = "0.000" Then
                txtDisc.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Resets the header, the footer and the form-level party fields for a new note, but leaves the
    ''' line-entry fields alone.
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

        ' The cess totals restart at "0" rather than being left empty.
        CessOnAmt = "0"
        CessAmt = "0"
        Cess2OnAmt = "0"
        Cess2Amt = "0"
    End Sub
    ''' <summary>
    ''' Resets only the line-entry fields and their form-level companions, so a new line can be
    ''' keyed while the header stays as it is.
    ''' </summary>
    Private Sub ClearControlsSave()
        Groupp = ""
        Company = ""
        cboComposition.Text = ""
        Unit = ""
        City = ""
        Station = ""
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

        ' The per-line cess fields restart at "0" rather than empty, unlike the other fields here.
        Cess = "0"
        CessOn = "0"
        CessValue = "0"
        Cess2 = "0"
        Cess2On = "0"
        Cess2Value = "0"
        Packing = ""

    End Sub
    ''' <summary>
    ''' Puts the Dated value of the first row returned by strsql into DtpDate. If no row comes back,
    ''' the date control keeps its current value.
    ''' </summary>
    Private Sub loadSalesDate(ByVal strsql As String)
        Try
            Dim dscmd As OleDbDataAdapter
            Dim dr As DataRow
            Dim ds As New DataSet
            ds.Clear()
            dscmd = New OleDbDataAdapter(strsql, conSoft)
            dscmd.Fill(ds, "tblCreditNoteMaster")
            If ds.Tables("tblCreditNoteMaster").Rows.Count > 0 Then
                dr = ds.Tables("tblCreditNoteMaster").Rows(0)
                DtpDate.Text = dr.Item("Dated").ToString()
                dscmd.Dispose()
                ds.Dispose()

            End If
        Catch ex As Exception
            ' Failures are reported through Err.Description rather than ex.Message, and the date
            ' is left unchanged.
            MsgBox(Err.Description)
        End Try
    End Sub


End Class
