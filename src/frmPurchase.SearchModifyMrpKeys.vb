' Looks up and reopens purchase records, deletes single lines from a saved purchase, and steers
' keyboard entry through the purchase form. A search first tries the text as a supplier invoice
' number and then as a purchase number, adding a type prefix before SearchPurNo runs. Modify mode
' sets flagGridClick, and cmdCancel_Click reads it before DeleteProduct removes a line and its
' stock batch. After that deletion the purchase is either dropped or recalculated and resubmitted.
' The key handlers pick the next or previous field from the "PurchaseStop..." settings, whose
' values are compared with the string "True", and from each control's visibility. The MRP box
' filters keys in two steps: KeyDown sets nonNumberEntered and KeyPress acts on it.
Imports System.IO

Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The box takes either a supplier invoice number or a purchase number. If an invoice number
    ''' matches, the box is replaced by its purchase number, and the prefix rules below then leave
    ''' it unchanged once it starts with the right letter.
    ''' </summary>
    Private Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If txtSearch.Text <> "" Then
            ' Single quotes are doubled so that an invoice number with an apostrophe cannot break
            ' the SQL string.
            mytable = getSQLResult("Select PurNo from tblPurchaseMaster where InvNo='" & Replace(txtSearch.Text, "'", "''") & "' ", False)
            If mytable.Rows.Count > 0 Then
                ' When several purchases share an invoice number, only the first row returned is
                ' used.
                txtSearch.Text = mytable.Rows(0).Item(0).ToString
            End If

            ' Digits without a prefix are padded to five places and prefixed, e.g. "42" with
            ' Invoice becomes "I00042". Text that already starts with the expected letter is kept
            ' as typed, only uppercased, and so is other text that is not a number.
            txtSearch.Text = UCase(txtSearch.Text)
            ' The first character is taken after uppercasing, so a typed "p00012" counts as
            ' already prefixed for Purchase.
            var = Mid(txtSearch.Text, 1, 1)
            If cboDF.Text = "Invoice" Then
                If var <> "I" AndAlso IsNumeric(txtSearch.Text) Then
                    ' IsNumeric accepts decimals, and CInt rounds them, so "12.4" with Purchase
                    ' becomes "P00012". Values over five digits keep all their digits, so 123456
                    ' becomes "P123456". A number outside the Integer range makes CInt throw, and
                    ' nothing in this handler catches it.
                    txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                    txtSearch.Text = "I" & txtSearch.Text
                End If
            ElseIf cboDF.Text = "Purchase" Then
                If var <> "P" AndAlso IsNumeric(txtSearch.Text) Then
                    txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                    txtSearch.Text = "P" & txtSearch.Text
                End If
            ElseIf cboDF.Text = "Challan" Then
                If var <> "C" AndAlso IsNumeric(txtSearch.Text) Then
                    txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                    txtSearch.Text = "C" & txtSearch.Text
                End If
            ElseIf cboDF.Text = "Net Purchase" Then
                If var <> "N" AndAlso IsNumeric(txtSearch.Text) Then
                    txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                    txtSearch.Text = "N" & txtSearch.Text
                End If
            ElseIf cboDF.Text = "Packing Slip" Then
                If var <> "S" AndAlso IsNumeric(txtSearch.Text) Then
                    txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                    txtSearch.Text = "S" & txtSearch.Text
                End If
            ElseIf cboDF.Text = "Challan." Then
                If var <> "H" AndAlso IsNumeric(txtSearch.Text) Then
                    txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                    txtSearch.Text = "H" & txtSearch.Text
                End If
            ElseIf cboDF.Text = "Purchase" Then
                If var <> "P" AndAlso IsNumeric(txtSearch.Text) Then
                    txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                    txtSearch.Text = "P" & txtSearch.Text
                End If
            ElseIf cboDF.Text = "Invoice" Then
                If var <> "I" AndAlso IsNumeric(txtSearch.Text) Then
                    txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                    txtSearch.Text = "I" & txtSearch.Text
                End If
            End If
            SearchPurNo()

        Else
            ' Reached only when the box is empty. The search is not run, and focus goes back to
            ' the box.
            MsgBox("Please enter Inv. No ")
            txtSearch.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Puts the open purchase into line-edit mode. Navigation and New/Update/Delete are disabled,
    ''' OK is left enabled, and Panel1's fields are unlocked and enabled.
    ''' </summary>
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        flagSubmit = False
        flagSave = False

        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdOk.Enabled = True
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False

        ReadOnlyPanel1(False)
        EnabledTruePanel1(True)

        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False

        ' With this set to True, the next cmdCancel_Click skips its prompt and deletes the
        ' selected line straight away.
        flagGridClick = True
    End Sub


    ''' <summary>
    ''' Works as "delete selected line" in two steps. If flagGridClick is False, the first click
    ''' only sets it and tells the user to pick a grid row, and the next click deletes. If the grid
    ''' is empty after the deletion, the whole purchase and its dues are removed. Otherwise the
    ''' totals are rebuilt and the purchase is submitted again.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        If flagGridClick = False Then
            flagGridClick = True
            MsgBox("Please click on Grid and select ProductName for deleting")

        Else
            DeleteProduct()
            fillgrid()
            ' mytable is checked right after fillgrid, and zero rows means the deleted line was
            ' the last one on the purchase.
            If mytable.Rows.Count = 0 Then
                Delete()
                DeleteDues()
            Else
                ' PayAmount is read only after CountItem and TaxCalculation have run, and
                ' NumToWord and Submit follow in that order, so the amount in words and the saved
                ' record come after the recount.
                flagSubmit = False
                CountItem()
                TaxCalculation()
                PayAmount = txtPayableAmount.Text
                Call NumToWord()
                Submit()
                txtFormat()
            End If

            ' Navigation stays disabled on both paths, so the user cannot move to another purchase
            ' straight after a deletion.
            cmdFirst.Enabled = False
            cmdPrev.Enabled = False
            cmdNext.Enabled = False
            cmdLast.Enabled = False
            cmdCancel.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Deletes one purchase detail row, found by txtPurNo and Sl, then decides whether the row's
    ''' stock batch can go too. FlagDeleteBatch starts True. The ElseIf chain clears it if no stock
    ''' row for the batch has Detailsfrom other than 'Product', or if the batch appears in any sale,
    ''' credit note, debit note, adjustment or purchase detail table. The chain stops at the first
    ''' check that clears the flag.
    ''' </summary>
    Private Sub DeleteProduct()
        Try
            If cboProductName.Text <> "" Then
                ' Comparing with Nothing treats an unset Sl (zero or empty, depending on its type)
                ' as "no line selected", and nothing is deleted.
                If Sl <> Nothing Then
                    FlagDeleteBatch = True
                    Dim purNoText As String = SqlQuote(txtPurNo.Text)
                    Dim batchIdText As String = SqlQuote(CStr(BatchId))
                    ' Sl is added without quotes, so the value is used as a number in the query.
                    ModFunction.strQuery = "delete from tblPurchaseDetails where PurNo ='" & purNoText & "' and Sl=" & Sl & " "
                    getSQLResult(ModFunction.strQuery, False)
                    If isidexist("select count(BatchId) from tblStockMaster where BatchId = '" & batchIdText & "' and Detailsfrom<>'Product' ") = False Then
                        FlagDeleteBatch = False
                    ElseIf isidexist("select count(BatchId) from tblSalesDetails where BatchId = '" & batchIdText & "' ") = True Then
                        FlagDeleteBatch = False
                    ElseIf isidexist("select count(BatchId) from tblSalesDetails2 where BatchId = '" & batchIdText & "' ") = True Then
                        FlagDeleteBatch = False
                    ElseIf isidexist("select count(BatchId) from tblSalesDetails3 where BatchId = '" & batchIdText & "' ") = True Then
                        FlagDeleteBatch = False
                    ElseIf isidexist("select count(BatchId) from tblCreditNoteDetails where BatchId = '" & batchIdText & "' ") = True Then
                        FlagDeleteBatch = False
                    ElseIf isidexist("select count(BatchId) from tblDebitNoteDetails where BatchId = '" & batchIdText & "' ") = True Then
                        FlagDeleteBatch = False
                    ElseIf isidexist("select count(BatchId) from tblAdjustment where BatchId = '" & batchIdText & "' ") = True Then
                        FlagDeleteBatch = False
                    ElseIf isidexist("select count(BatchId) from tblPurchaseDetails where BatchId = '" & batchIdText & "' ") = True Then
                        FlagDeleteBatch = False
                    End If

                    If FlagDeleteBatch = True Then
                        ' Removes every stock row for the batch, including any with Detailsfrom
                        ' 'Product'. The filter on Detailsfrom applied only to the check above.
                        getSQLResult("Delete from tblStockMaster where BatchId='" & batchIdText & "'", False)
                    End If

                    ' The sound cue plays only when the setting is the string "True" and the audio
                    ' file is present.
                    If BackgroundMusic = "True" Then
                        Var1 = AppStartupPath & "\Files\Audio\DataDelete.mp3"
                        If File.Exists(Var1) Then
                            frmVideo.VideoPlayer.URL = Var1
                        End If
                    End If
                    Call ClearControlsSave()
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal. For example,
    ''' it's becomes it''s.
    ''' </summary>
    Private Function SqlQuote(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' txtPurNo is read after MoveFirst and fillgrid, so the master query loads whatever purchase
    ''' number those calls leave in the box.
    ''' </summary>
    Private Sub CmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        MoveFirst()
        fillgrid()
        loadindividualSubmit("select * from tblPurchaseMaster  where PurNo = '" & SqlQuote(txtPurNo.Text) & "'  ")
        Call txtFormat()
    End Sub

    Private Sub CboAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes to the Mode box only when that stop is enabled and the box is visible.
            ' Otherwise it goes straight to the invoice number.
            If PurchaseStopMode = "True" And cboMode.Visible = True Then
                cboMode.Focus()
            Else
                txtInvNo.Focus()
            End If
        End If
    End Sub

    Private Sub CboProductName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProductName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter moves on only for a product name found in tblProductMaster. An unknown name
            ' leaves focus where it is.
            If isidexist("select count(ProductName) from tblProductMaster where  ProductNAME= '" & Replace(cboProductName.Text, "'", "''") & "' ") = True Then
                ' With AutoBatch set, the batch fields are skipped and focus goes straight to MRP.
                If AutoBatch = "True" Then
                    txtMrp.Focus()
                    Exit Sub
                End If
                If PurchaseStopBatchNo1 = "True" And cboBatchNo1.Visible = True Then
                    cboBatchNo1.Focus()
                ElseIf PurchaseStopBatchNo2 = "True" And cboBatchNo2.Visible = True Then
                    cboBatchNo2.Focus()
                ElseIf PurchaseStopMRP = "True" And txtMrp.Visible = True Then
                    txtMrp.Focus()
                Else
                    txtRate.Focus()
                End If
            Else
                Exit Sub
            End If
        End If

        ' Left arrow walks backwards through the header fields. It first tries the Panel1 fields
        ' from A5 down to Transport, which are chosen by setting alone and shown by making Panel1
        ' visible. It then tries the visible date, invoice and mode controls with Panel1 hidden,
        ' and falls back to the account name.
        If e.KeyCode = Keys.Left Then
            If PurchaseStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf PurchaseStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf PurchaseStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf PurchaseStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf PurchaseStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf PurchaseStopCases = "True" Then
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf PurchaseStopLRDate = "True" Then
                Panel1.Visible = True
                txtLrDate.Focus()
            ElseIf PurchaseStopLRNo = "True" Then
                Panel1.Visible = True
                txtLRNo.Focus()
            ElseIf PurchaseStopTransport = "True" Then
                Panel1.Visible = True
                txtTransport.Focus()
            ElseIf dtpRDate.Visible = True Then
                Panel1.Visible = False
                dtpRDate.Focus()
            ElseIf dtpBDate.Visible = True Then
                Panel1.Visible = False
                dtpBDate.Focus()
            ElseIf txtInvNo.Visible = True Then
                Panel1.Visible = False
                txtInvNo.Focus()
            ElseIf cboMode.Visible = True And PurchaseStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
        ' F8 shows the company selector and moves focus to it.
        If e.KeyCode = Keys.F8 Then '<--For Reseting into Main Purchase-->
            Panel1.Visible = True
            lblCompany2.Visible = True
            cboCompany.Visible = True
            cboCompany.Focus()
        End If

    End Sub

    Private Sub txtMrp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMrp.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\MRPT.mp3"
            If File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    ''' <summary>
    ''' KeyDown marks any key that is not a digit, backspace or decimal point. KeyPress, the only
    ''' one of the two events where a character can be dropped, then reads the mark. Shift with a
    ''' top-row digit counts as non-numeric, so symbols such as "!" are rejected, and so is the
    ''' minus sign.
    ''' </summary>
    Private Sub TxtMRP_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMrp.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then 'Determine whether the keystroke is a number from the top of the keyboard.
            'Determine whether the keystroke is a number from the keypad.
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                'Determine whether the keystroke is a backspace.
                If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.OemPeriod Then
                    'A non-numerical keystroke was pressed.
                    'Set the flag to true and evaluate in KeyPress event.
                    nonNumberEntered = True
                End If
            End If
        End If

        ' Enter sets nonNumberEntered as well, which only suppresses the Enter character itself.
        If e.KeyCode = Keys.Enter Then
            If txtMrp.Text <> "" Then
                ' Text that is not a number, for example pasted text, is selected and focus stays
                ' here until it is corrected.
                If Not IsNumeric(txtMrp.Text) Then
                    txtMrp.SelectAll()
                    Exit Sub
                End If
                ' A valid value is normalised to two decimals, so "7" becomes "7.00" and "12.5"
                ' becomes "12.50". An empty box is stored as "0.00".
                txtMrp.Text = Format(CDec(txtMrp.Text), "0.00")
            Else
                txtMrp.Text = "0.00"
            End If
            ' Focus moves to the first field, from Rate through Surcharge, that is both visible
            ' and enabled in its PurchaseStop setting. If none qualifies, the sale-rate group is
            ' shown and its first box gets focus.
            If txtRate.Visible = True And PurchaseStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtSize1.Visible = True And PurchaseStopSize = "True" Then
                txtSize1.Focus()
            ElseIf txtSize2.Visible = True And PurchaseStopSize = "True" Then
                txtSize2.Focus()
            ElseIf txtCB.Visible = True And PurchaseStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtQty.Visible = True And PurchaseStopQty = "True" Then
                txtQty.Focus()
            ElseIf txtFree.Visible = True And PurchaseStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtBonus1.Visible = True And PurchaseStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And PurchaseStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtDisc1.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And PurchaseStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And PurchaseStopDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtC1.Visible = True And PurchaseStopC1 = "True" Then
                txtC1.Focus()
            ElseIf txtC2.Visible = True And PurchaseStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And PurchaseStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And PurchaseStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And PurchaseStopC5 = "True" Then
                txtC5.Focus()
            ElseIf cboVat.Visible = True And PurchaseStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And PurchaseStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And PurchaseStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And PurchaseStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And PurchaseStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                GroupSale.Visible = True
                txtSRateA.Focus()
            End If
        End If

        ' Up arrow walks backwards: expiry, the batch numbers, product name, then the header
        ' fields in Panel1. It falls back to the account name with Panel1 hidden.
        If e.KeyCode = Keys.Up Then
            If dtpEXP.Visible = True And PurchaseStopExpiry = "True" Then
                dtpEXP.Focus()

            ElseIf cboBatchNo2.Visible = True And PurchaseStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf cboBatchNo1.Visible = True And PurchaseStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboProductName.Visible = True And PurchaseStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf txtA5.Visible = True And PurchaseStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf txtA4.Visible = True And PurchaseStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA3.Visible = True And PurchaseStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA2.Visible = True And PurchaseStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA1.Visible = True And PurchaseStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtCases.Visible = True And PurchaseStopCases = "True" Then
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf txtLrDate.Visible = True And PurchaseStopLRDate = "True" Then
                Panel1.Visible = True
                txtLrDate.Focus()
            ElseIf txtLRNo.Visible = True And PurchaseStopLRNo = "True" Then
                Panel1.Visible = True
                txtLRNo.Focus()
            ElseIf txtTransport.Visible = True And PurchaseStopTransport = "True" Then
                Panel1.Visible = True
                txtTransport.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
        ' Home jumps to the product name and End jumps to the discount box, whatever the stop
        ' settings are.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
        ' F2 to F5 each call their own fillLastPurchase routine.
        If e.KeyCode = Keys.F2 Then
            fillLastPurchaseF2()
        ElseIf e.KeyCode = Keys.F3 Then
            fillLastPurchaseF3()
        ElseIf e.KeyCode = Keys.F4 Then
            fillLastPurchaseF4()
        ElseIf e.KeyCode = Keys.F5 Then
            fillLastPurchaseF5()
        End If
    End Sub

    Private Sub TxtMRP_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMrp.KeyPress
        'If the flag is set to true in the KeyDown event, suppress the character
        If nonNumberEntered Then
            ' Setting Handled drops the character, so the marked key never reaches the text box.
            e.Handled = True
        End If
    End Sub

End Class
