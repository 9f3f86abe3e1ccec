' Recomputes a purchase's totals from its saved detail rows and shows them in the form's total
' boxes and class-level tax variables. It also builds VAT and GST slab breakdowns, loads a clicked
' grid row or batch into the entry controls, fills the supplier list, and clears the header or
' line-entry controls. TaxCalculation aggregates tblPurchaseDetails for the number in txtPurNo,
' derives the payable amount and round-off, and calls GSTDescription last. Both routines share the
' class-level mytable, so each query replaces the previous result. The grid routines share i,
' rowcounter and strQuery with the rest of the class.
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient

Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form


   ''' <summary>
   ''' Doubles every single quote so the value can sit inside a quoted SQL string literal, e.g. A'B
   ''' becomes A''B; Nothing becomes an empty string.
   ''' </summary>
   Private Shared Function SqlLiteral(ByVal value As String) As String
        If value Is Nothing Then Return ""
        Return value.Replace("'", "''")
    End Function

   ''' <summary>
   ''' Summing over no detail rows gives NULL, whose ToString is empty, and Val of empty is 0. A
   ''' purchase with no lines therefore shows 0.00 in every box rather than failing.
   ''' </summary>
   Private Sub TaxCalculation()
        Try
            Dim AmountWithTax As String
            Dim AmountWithoutTax As String
            Dim NetAmount As String

            ' Result columns are read by position (0 to 27), so the order of this select list must
            ' match the item indexes used below.
            mytable = getSQLResult("select Sum(Amount),Sum(CstOn),Sum(CstValue),Sum(SurchargeOn),Sum(SurchargeValue),Sum(ExiceOn),Sum(ExiceValue),Sum(VatOn) ,Sum(VatValue),Sum(VatOn1),Sum(VatValue1),Sum(VatOn2),Sum(VatValue2),Sum(VatOn3),Sum(VatValue3),Sum(VatOn4),Sum(VatValue4),Sum(VatOn5),Sum(VatValue5),Sum(DiscValue),Sum(SplDiscOn),Sum(SplDiscValue),Sum(CB),Sum(Qty),Sum(CessOn),Sum(CessValue),Sum(Cess2On),Sum(Cess2Value) from tblPurchaseDetails where PurNo ='" & SqlLiteral(txtPurNo.Text) & "' ", False)
            txtTotal.Text = Format$(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")

            txtCstOn.Text = Format$(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            txtCstAmount.Text = Format$(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")

            txtSurOn.Text = Format$(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            txtSurAmount.Text = Format$(CDec(Val(mytable.Rows(0).Item(4).ToString)), "0.00")

            txtExiceOn.Text = Format$(CDec(Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            txtExiceAmount.Text = Format$(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")

            txtVatOn.Text = Format$(CDec(Val(mytable.Rows(0).Item(7).ToString)), "0.00")
            txtVatAmount.Text = Format$(CDec(Val(mytable.Rows(0).Item(8).ToString)), "0.00")
            ' Columns 9 to 18 alternate taxable base and tax for five further VAT columns; they go
            ' into class-level strings, not text boxes.
            VatOnAmt1 = Format$(CDec(Val(mytable.Rows(0).Item(9).ToString)), "0.00")
            VatAmt1 = Format$(CDec(Val(mytable.Rows(0).Item(10).ToString)), "0.00")
            VatOnAmt2 = Format$(CDec(Val(mytable.Rows(0).Item(11).ToString)), "0.00")
            VatAmt2 = Format$(CDec(Val(mytable.Rows(0).Item(12).ToString)), "0.00")
            VatOnAmt3 = Format$(CDec(Val(mytable.Rows(0).Item(13).ToString)), "0.00")
            VatAmt3 = Format$(CDec(Val(mytable.Rows(0).Item(14).ToString)), "0.00")
            VatOnAmt4 = Format$(CDec(Val(mytable.Rows(0).Item(15).ToString)), "0.00")
            VatAmt4 = Format$(CDec(Val(mytable.Rows(0).Item(16).ToString)), "0.00")
            VatOnAmt5 = Format$(CDec(Val(mytable.Rows(0).Item(17).ToString)), "0.00")
            VatAmt5 = Format$(CDec(Val(mytable.Rows(0).Item(18).ToString)), "0.00")

            ' Index 19 is Sum(DiscValue) and lands in txtDiscOn. txtDiscAmount is not set by this
            ' query; its current text is used in the deduction below.
            txtDiscOn.Text = Format$(CDec(Val(mytable.Rows(0).Item(19).ToString)), "0.00")
            txtSplDiscOn.Text = Format$(CDec(Val(mytable.Rows(0).Item(20).ToString)), "0.00")
            txtSplDiscAmount.Text = Format$(CDec(Val(mytable.Rows(0).Item(21).ToString)), "0.00")

            ' TotalCB and TotalQty keep the raw Val result, without two-decimal formatting.
            TotalCB = Val(mytable.Rows(0).Item(22).ToString)
            TotalQty = Val(mytable.Rows(0).Item(23).ToString)
            CessOnAmt = Format$(CDec(Val(mytable.Rows(0).Item(24).ToString)), "0.00")
            CessAmt = Format$(CDec(Val(mytable.Rows(0).Item(25).ToString)), "0.00")
            Cess2OnAmt = Format$(CDec(Val(mytable.Rows(0).Item(26).ToString)), "0.00")
            Cess2Amt = Format$(CDec(Val(mytable.Rows(0).Item(27).ToString)), "0.00")
            ' Shows both cesses combined, e.g. 12.50 + 2.50 gives 15.00.
            txtCessAmt.Text = Format$(CDec(Val(CessAmt) + Val(Cess2Amt)), "0.00")


            ' GST is compared as the text "True". In GST mode the CST, surcharge and excise
            ' columns are left out of the sum, because GSTDescription reads those same columns as
            ' the IGST, CGST and SGST parts.
            If GST = "True" Then
                AmountWithTax = Val(txtTotal.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text) + Val(CessAmt) + Val(Cess2Amt)
            Else
                AmountWithTax = Val(txtTotal.Text) + Val(txtCstAmount.Text) + Val(txtSurAmount.Text) + Val(txtExiceAmount.Text) + Val(txtVatAmount.Text) + Val(txtAddAmount.Text)
            End If


            ' Deductions are the special discount, discount and less amounts, all taken from the
            ' boxes as they stand.
            AmountWithoutTax = Val(txtSplDiscAmount.Text) + Val(txtDiscAmount.Text) + Val(txtLessAmount.Text)
            ' Example: total 1000 + VAT 180 gives 1180; minus deductions of 15.60, the net is
            ' 1164.40.
            NetAmount = Val(AmountWithTax) - Val(AmountWithoutTax)

            txtPayableAmount.Text = Format$(CDec(NetAmount), "0.00")
            ' CInt rounds to the nearest whole number, with halves going to the even neighbour. So
            ' 1164.40 becomes 1164 and 1164.50 also becomes 1164, while 1165.50 becomes 1166.
            txtPayableAmount.Text = Format$(CInt(txtPayableAmount.Text), "0")
            ' RoundOff is payable minus net, so it can be negative, e.g. 1164 - 1164.40 = -0.40.
            RoundOff = Val(txtPayableAmount.Text) - Val(NetAmount)
            RoundOff = Format$(CDec(RoundOff), "0.00")

            ' Each purchase VAT plan is queried on its own against the detail rows to build a
            ' printable breakdown.
            mytable1 = getSQLResult("Select VATPlan,PrintMark from tblVATMaster where For1='Purchase' ", False)

            ' The description takes the form "mark on base VAT tax", with plans joined by " : ".
            VATDescription = ""
            For i = 0 To mytable1.Rows.Count - 1
                Var1 = mytable1.Rows(i).Item(0).ToString
                Var2 = mytable1.Rows(i).Item(1).ToString
                ' This reassigns mytable, so the aggregate row read above is no longer available
                ' after the loop.
                mytable = getSQLResult("Select Sum(VatOn),Sum(VatValue) from tblPurchaseDetails where PurNo='" & SqlLiteral(txtPurNo.Text) & "'  and VAT='" & SqlLiteral(Var1) & "' ", False)
                Var3 = Format$(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                Var4 = Format$(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")

                ' A plan is listed only when both base and tax are non-zero. A plan with a base
                ' but zero tax is left out.
                If Not Val(Var3) = "0" And Not Val(Var4) = "0" Then
                    If VATDescription = "" Then
                        VATDescription = Var2 & " on " & Var3 & " VAT " & Var4
                    Else
                        VATDescription = VATDescription & " : " & Var2 & " on " & Var3 & " VAT " & Var4
                    End If
                End If
            Next

            ' Recounts the quantity line by line into txtTotQty, starting from 0 so an empty
            ' purchase shows 0.
            mytable = getSQLResult("Select Qty from tblPurchaseDetails where PurNo='" & SqlLiteral(txtPurNo.Text) & "'   ", False)
            txtTotQty.Text = "0"
            For i = 0 To mytable.Rows.Count - 1
                txtTotQty.Text = Val(txtTotQty.Text) + Val(mytable.Rows(i).Item(0).ToString)
            Next


            ' Runs last because it overwrites mytable and resets every GST variable it fills.
            Call GSTDescription()


        Catch ex As Exception
            ' On any error the message is shown and the remaining steps are skipped. Boxes already
            ' filled keep their new values.
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Resets every slab variable to "0.00", then fills five slabs from rows matched by their VAT
    ''' text. Slab 1 covers 0.00 and 3.00 together; slabs 2 to 5 cover 5.00, 12.00, 18.00 and 28.00.
    ''' The sixth slot of each series and GSTTotal stay at "0.00".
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

        ' Columns are: taxable base, then the CST, excise and surcharge values, read here as IGST,
        ' CGST and SGST respectively.
        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblPurchaseDetails where PurNo='" & SqlLiteral(txtPurNo.Text) & "'  and (VAT='0.00' or VAT='3.00') ", False)
        GST1 = Format$(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST1 = Format$(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST1 = Format$(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST1 = Format$(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")

        ' Slab tax is the sum of its three parts, e.g. CGST 45 + SGST 45 + IGST 0 gives 90.00.
        GSTTotal1 = Format(Val(IGST1) + Val(CGST1) + Val(SGST1), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblPurchaseDetails where PurNo='" & SqlLiteral(txtPurNo.Text) & "'   and VAT='5.00' ", False)
        GST2 = Format$(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST2 = Format$(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST2 = Format$(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST2 = Format$(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")

        GSTTotal2 = Format(Val(IGST2) + Val(CGST2) + Val(SGST2), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblPurchaseDetails where PurNo='" & SqlLiteral(txtPurNo.Text) & "'  and VAT='12.00' ", False)
        GST3 = Format$(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST3 = Format$(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST3 = Format$(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST3 = Format$(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")

        GSTTotal3 = Format(Val(IGST3) + Val(CGST3) + Val(SGST3), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblPurchaseDetails where PurNo='" & SqlLiteral(txtPurNo.Text) & "'   and VAT='18.00' ", False)
        GST4 = Format$(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST4 = Format$(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST4 = Format$(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST4 = Format$(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")

        GSTTotal4 = Format(Val(IGST4) + Val(CGST4) + Val(SGST4), "0.00")

        mytable = getSQLResult("Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue) from tblPurchaseDetails where PurNo='" & SqlLiteral(txtPurNo.Text) & "'  and VAT='28.00' ", False)
        GST5 = Format$(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        IGST5 = Format$(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
        CGST5 = Format$(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
        SGST5 = Format$(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")

        GSTTotal5 = Format(Val(IGST5) + Val(CGST5) + Val(SGST5), "0.00")
        ' Totals per tax type add up the five filled slabs only.
        IGSTTotal = Format(Val(IGST1) + Val(IGST2) + Val(IGST3) + Val(IGST4) + Val(IGST5), "0.00")
        CGSTTotal = Format(Val(CGST1) + Val(CGST2) + Val(CGST3) + Val(CGST4) + Val(CGST5), "0.00")
        SGSTTotal = Format(Val(SGST1) + Val(SGST2) + Val(SGST3) + Val(SGST4) + Val(SGST5), "0.00")
    End Sub
    Private Sub FillComboProduct()
        Try

        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
    End Sub
    ''' <summary>
    ''' Lists supplier accounts in the Sundry Creditors group that are not deleted and not closed.
    ''' When SecurityAlert is "Yes", hidden accounts are excluded as well.
    ''' </summary>
    Private Sub FillComboAccount()
        If SecurityAlert = "Yes" Then
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Creditors' and  DeleteMode='N' and Status<>'Hide' and Status<>'Close' order by AccountName", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where (Groupp='Sundry Creditors' and  DeleteMode='N' and Status<>'Close') order by AccountName", "AccountName", "")
        End If
    End Sub
    ''' <summary>
    ''' Loads the selected detail line into the entry controls, then loads its stock batch. BatchId
    ''' is read only after loadindividualSave has run, so the lookup uses its value at that point.
    ''' </summary>
    Private Sub GridClick()
        If gridDetails.VisibleRowCount > 0 Then

            Dim currentRowNumber As Integer = gridDetails.CurrentRowIndex
            rowcounter = currentRowNumber
            ' The grid's first column supplies SL, which is placed into the query unquoted as a
            ' number.
            strQuery = "select * from tblPurchaseDetails where PurNo= '" & SqlLiteral(txtPurNo.Text) & "' AND SL =" & gridDetails(currentRowNumber, 0) & " order by sl"

            Call loadindividualSave(strQuery)

            Call loadindividualBatch2("Select * from tblStockMaster where BatchId='" & SqlLiteral(BatchId) & "'")


        End If

    End Sub

    ''' <summary>
    ''' Fires on both click and current-cell change, but only while flagGridClick is True. Loading a
    ''' row then resets flagSave and flagSubmit to False.
    ''' </summary>
    Private Sub gridDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDetails.Click, gridDetails.CurrentCellChanged
        If flagGridClick = True Then
            GridClick()
            flagSave = False
            flagSubmit = False
        End If
    End Sub

    ''' <summary>
    ''' Finds the batch by the number in the grid's first column together with the current
    ''' ProductId. It then clears Where before computing the batch's current quantity, which is
    ''' shown in txtCurrentQty.
    ''' </summary>
    Private Sub GridClickBatch()

        If gridBatch.VisibleRowCount > 0 Then

            i = gridBatch.CurrentRowIndex
            rowcounter = i
            strQuery = "select * from tblStockMaster where BatchNo1  ='" & SqlLiteral(gridBatch(i, 0).ToString()) & "' and ProductId='" & SqlLiteral(ProductId) & "' "

            Call loadindividualBatch(strQuery)

            Where = ""
            Call CurrentQtyBatchWiseNew()
            txtCurrentQty.Text = CurrQty
        End If

    End Sub


    ''' <summary>
    ''' Resets the header, transport, extra fields and all total boxes, plus the dealer and invoice
    ''' state held in class variables.
    ''' </summary>
    Private Sub ClearControlsSubmit()
        cboCompany.Text = ""
        txtInvNo.Text = ""
        txtCurrentBalance.Text = ""
        cboMode.Text = ""
        cboSalesMan.Text = ""
        txtAccountNo.Text = ""
        cboAccountName.Text = ""
        txtAddress.Text = ""
        txtItems.Text = ""
        txtRemarks.Text = ""
        cboSeries.Text = ""

        txtLRNo.Text = ""
        txtLrDate.Text = ""
        cboCompany.Text = ""
        txtTransport.Text = ""
        txtCases.Text = ""

        txtA1.Text = ""
        txtA2.Text = ""
        txtA3.Text = ""
        txtA4.Text = ""
        txtA5.Text = ""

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

        InvCategory = ""
        InvType = ""
        InvStatus = ""
        DealerType = ""
        State = ""
        StateCode = ""

        ' Cess values are reset to "0" rather than empty, so later Val sums read them as zero.
        CessOnAmt = "0"
        CessAmt = "0"
        Cess2OnAmt = "0"
        Cess2Amt = "0"

        txtCessAmt.Text = ""

        TIN = ""
        DL = ""


        txtTotQty.Text = ""

    End Sub

    ''' <summary>
    ''' Resets only the line-entry fields, so another item can be keyed in while the header stays
    ''' intact.
    ''' </summary>
    Private Sub ClearControlsSave()

        ProductId = ""
        ProdId = ""
        cboProductName.Text = "" : cboBatchNo1.Text = "" : cboBatchNo2.Text = "" : txtMrp.Text = "" : txtRate.Text = "" : txtQty.Text = "" : txtFree.Text = "" : txtRpl.Text = "" : txtBonus1.Text = "" : txtBonus2.Text = "" : txtDisc.Text = "" : txtAmount.Text = "" : txtCode.Text = "" : txtSize1.Text = "" : txtSize2.Text = "" : txtCB.Text = "" : txtDisc1.Text = "" : txtDisc2.Text = "" : txtDisc3.Text = "" : txtSchemeDisc.Text = "" : txtC1.Text = "" : txtC2.Text = "" : txtC3.Text = "" : txtC4.Text = "" : txtC5.Text = "" : cboVat.Text = "" : txtCst.Text = "" : txtExice.Text = "" : txtSurcharge.Text = "" : cboGodown.Text = "" : txtCurrentQty.Text = "" : txtMarzine.Text = ""
        ' Per-line cess rates, bases and values return to "0" so the next line starts without
        ' cess.
        Cess = "0"
        CessOn = "0"
        CessValue = "0"
        Cess2 = "0"
        Cess2On = "0"
        Cess2Value = "0"

        Packing = ""


    End Sub

End Class
