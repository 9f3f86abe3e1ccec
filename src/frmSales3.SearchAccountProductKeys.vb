' Handles invoice search, line-item cancel and edit mode, and keyboard navigation for a sales
' entry form. A search turns a typed invoice number into its full form based on the document type,
' then calls SearchInvNo. Cancel removes the current line through DeleteProduct and reloads the
' grid. It then either deletes the whole invoice when no lines remain or recomputes the totals,
' and afterwards it resets stock flags and dues. The key handlers move focus along a fixed chain
' of fields; each stop is switched on by a SalesStop setting string equal to "True", and for most
' fields also by the control's visibility. When no stop applies, Enter calls cmdOk_Click.
Imports VeldeTra.ModFunction
Imports VeldeTra.ModConnectivity
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    Private Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' SalesSearch is a string, so only the exact text "True" allows the search; any other
        ' value, including "true", shows the permission message.
        If SalesSearch = "True" Then
            If txtSearch.Text <> "" Then
                txtSearch.Text = UCase(txtSearch.Text)
                ' var2 is the prefix length plus one, so Var holds the prefix plus one type
                ' letter. With prefix "AB" and input "ABT00012", var2 is 3 and Var is "ABT".
                var2 = SalesPrefix.Length + 1
                Var = Mid(txtSearch.Text, 1, var2)
                ' Each document type maps to one letter: T, R, C, N, P, M, S and I, plus H for
                ' "Challan." with a trailing period, which differs from "Challan" (C). Any other
                ' type leaves the uppercased text unchanged.
                If cboDetailsFrom.Text = "Tax Invoice" Then
                    If Var <> SalesPrefix & "T" AndAlso IsNumeric(txtSearch.Text) Then
                        ' A bare number that lacks the prefix is padded; "12" becomes "00012" and
                        ' then "ABT00012". Other text is searched as typed.
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "T" & txtSearch.Text
                    End If

                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    If Var <> SalesPrefix & "R" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "R" & txtSearch.Text
                    End If

                ElseIf cboDetailsFrom.Text = "Challan" Then
                    If Var <> SalesPrefix & "C" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "C" & txtSearch.Text
                    End If

                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    If Var <> SalesPrefix & "N" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "N" & txtSearch.Text
                    End If

                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    If Var <> SalesPrefix & "P" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "P" & txtSearch.Text
                    End If

                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    If Var <> SalesPrefix & "M" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "M" & txtSearch.Text
                    End If

                ElseIf cboDetailsFrom.Text = "Sales" Then
                    If Var <> SalesPrefix & "S" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "S" & txtSearch.Text
                    End If

                ElseIf cboDetailsFrom.Text = "Invoice" Then
                    If Var <> SalesPrefix & "I" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "I" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Challan." Then
                    If Var <> SalesPrefix & "H" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "H" & txtSearch.Text
                    End If

                End If
                ' SearchInvNo runs for every document type, including those with no branch above,
                ' and uses whatever text txtSearch now holds.
                SearchInvNo()
            Else
                ' An empty box never reaches SearchInvNo; focus goes back so the number can be
                ' typed.
                MsgBox("Please enter Inv. No ")
                txtSearch.Focus()
            End If
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Enters edit mode. flagSaveUpdate is True and flagSubmit is False, and cmdOk is the only
    ''' action button still enabled. New, update, delete, print and record navigation stay off, and
    ''' the add, modify and cancel buttons are hidden.
    ''' </summary>
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        txtDiscPercent.ReadOnly = False
        flagSubmit = False
        flagSaveUpdate = True
        cmdOk.Enabled = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        CmdPrint.Enabled = False
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        ReadOnlyPanel1(False)
        EnabledTruePanel1(True)
        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False
        ' Setting flagGridClick to True means the next cmdCancel_Click goes past its guard and
        ' removes the current line.
        flagGridClick = True
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' While flagGridClick is False, a Cancel click only sets it to True and returns. The
        ' removal below happens on a later click.
        If flagGridClick = False Then
            flagGridClick = True
            Exit Sub
        End If
        ' The line is deleted in the database before fillgrid reloads mytable, so the row count
        ' checked next counts only the remaining lines.
        DeleteProduct()
        fillgrid()
        ' With no lines left, the invoice-level record and its dues are removed through Delete and
        ' DeleteDues.
        If mytable.Rows.Count = 0 Then
            Delete()
            DeleteDues()
        Else
            ' Totals are recomputed from the reduced grid in this order: item count, tax, amount
            ' in words, then Submit.
            flagSubmit = False
            CountItem()
            TaxCalculation()
            ' PayAmount is read after TaxCalculation and before NumToWord, which is the order the
            ' steps run in here.
            PayAmount = txtPayableAmount.Text
            NumToWord()
            Submit()
            txtFormat()
        End If
        ' This runs on both paths. It frees the stock row that matches both BatchId and ProductId,
        ' and it doubles any single quotes so that values containing apostrophes stay inside the
        ' SQL literal.
        strQuery = "update tblStockMaster set Fullsale='N' where BatchId= '" & Replace(BatchId, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'"
        getSQLResult(strQuery, False)
        ' A CREDIT sale saves its dues again from the current state; any other mode removes them.
        If cboMode.Text = "CREDIT" Then
            SaveDues()
        Else
            DeleteDues()
        End If
        ' Record navigation stays disabled after a cancel.
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        cmdCancel.Focus()

    End Sub

    ''' <summary>
    ''' Removes one line, found by txtInvNo and Sl, from tblSalesDetails3. It returns with no change
    ''' if no product name is set or Sl is 0. Before the delete it sets FullSale to 'N' on rows with
    ''' this BatchId, and sets FullSale2 to 'N' on rows with the chosen BatchNo2 when one is set.
    ''' Any exception is shown in a message box, and updates already sent before the failing
    ''' statement are kept.
    ''' </summary>
    Private Sub DeleteProduct()
        Try
            If cboProductName.Text = "" Then
                Exit Sub
            End If
            If Sl = 0 Then
                Exit Sub
            End If
            ' Only BatchId is matched here, so every stock row with that BatchId is marked 'N'.
            getSQLResult("Update tblStockMaster set FullSale= 'N' where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
            If cboBatchNo2.Text <> "" Then
                getSQLResult("Update tblStockMaster set FullSale2= 'N' where BatchNo2='" & Replace(cboBatchNo2.Text, "'", "''") & "'", False)
            End If
            ' Sl is a number and is joined into the query without quotes; InvNo is quoted and
            ' escaped.
            strQuery = "delete from tblSalesDetails3 where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' and Sl=" & Sl & " "
            getSQLResult(strQuery, False)
            ' The entry controls are cleared only after both the stock updates and the delete have
            ' been sent.
            ClearControlsSave()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' MoveFirst and fillgrid run first. The master query then reads txtInvNo, so it uses whatever
    ''' invoice number those calls leave in the box.
    ''' </summary>
    Private Sub CmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        If SalesSearch = "True" Then
            MoveFirst()
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster3  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus forward to the first field whose stop is on, in this order: mode,
    ''' salesman, transport, A1 to A5, then the item fields through surcharge. If none applies, the
    ''' entry is submitted through cmdOk_Click. Left jumps back to the date, and F11 jumps to the
    ''' document-type box.
    ''' </summary>
    Private Sub cboAccountName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboMode.Visible = True And SalesStopMode = "True" Then
                cboMode.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                cboSalesMan.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                txtTransport.Focus()
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf SalesStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf txtCode.Visible = True And SalesStopCode = "True" Then
                txtCode.Focus()
            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                txtMrp.Focus()
            ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                txtQty.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                ' This is reached when no stop setting applies, so Enter submits the entry.
                cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.Left Then
            DtpDate.Focus()
        End If
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter loads the batches for the product into gridBatch and both batch combos, then shows the
    ''' grid. F8 and F9 open the company or composition picker inside Panel1, and F12 calls
    ''' UpdateStockBatch.
    ''' </summary>
    Private Sub cboProductName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProductName.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' The early exit needs both conditions. An empty name with txtCurrentQty equal to "0"
            ' falls through to the lookup.
            If cboProductName.Text = "" And txtCurrentQty.Text <> "0" Then
                Exit Sub
            ElseIf CompanyNature = "Textile Wholesale / Distributor" Then
                cboBatchNo1.Focus()
                Exit Sub
            End If
            SearchProductFromProductMaster()
            fillgridBatch()
            ' The batch lists use ProductId as it stands after the lookup above. They include only
            ' rows still marked 'N' in FullSale or FullSale2, ordered by BatchId.
            FillCombo(cboBatchNo1, conSoft, "Select BatchNo1 from tblStockMaster where FullSale='N' and ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchId ", "BatchNo1", "")
            FillCombo(cboBatchNo2, conSoft, "Select BatchNo2 from tblStockMaster where FullSale2='N' and ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchId ", "BatchNo2", "")
            ' While the batch grid is shown, Escape presses cmdVisible.
            Me.CancelButton = cmdVisible
            gridBatch.Visible = True
            cmdVisible.Visible = True
            gridBatch.Focus()
        End If
        ' Left goes backward through A5 to A1 first, then transport, salesman and mode, and
        ' finally the account name. Header fields hide Panel1 and the A fields show it.
        If e.KeyCode = Keys.Left Then
            If SalesStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                Panel1.Visible = False
                txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If

        End If
        If e.KeyCode = Keys.F8 Then
            Panel1.Visible = True
            lblCompany2.Visible = True
            cboCompany.Visible = True
            cboCompany.Focus()
        End If
        If e.KeyCode = Keys.F9 Then
            Panel1.Visible = True
            lblComposition.Visible = True
            cboComposition.Visible = True
            cboComposition.Focus()
        End If
        If e.KeyCode = Keys.F12 Then
            UpdateStockBatch()
        End If
    End Sub

    ''' <summary>
    ''' nonNumberEntered becomes True for every key except top-row digits without Shift, keypad
    ''' digits, Backspace, keypad Decimal and an unshifted period. KeyDown fires before KeyPress for
    ''' the same key, so txtMrp_KeyPress sees the flag set for that keystroke. Enter, arrows and
    ''' function keys set it too, so their KeyPress character is swallowed as well.
    ''' </summary>
    Private Sub txtMrp_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMrp.KeyDown
        nonNumberEntered = False
        ' Shift+8 is flagged because of e.Shift, while a plain 5 passes.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        ' Enter formats the value and then follows the same forward chain as the account handler,
        ' starting after MRP at the rate field.
        If e.KeyCode = Keys.Enter Then
            If txtMrp.Text <> "" Then
                ' "12.5" becomes "12.50"; text that is not a number stays selected in the box.
                If IsNumeric(txtMrp.Text) Then
                    txtMrp.Text = Format(CDec(txtMrp.Text), "0.00")
                Else
                    txtMrp.SelectAll()
                    Exit Sub
                End If
            End If
            If txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                txtQty.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        ' F2 to F5 fill from last sales and F7 and F9 from last purchases; other function keys do
        ' nothing here.
        If e.KeyCode = Keys.F2 Then
            fillLastSalesF2()
        ElseIf e.KeyCode = Keys.F3 Then
            fillLastSalesF3()
        ElseIf e.KeyCode = Keys.F4 Then
            fillLastSalesF4()
        ElseIf e.KeyCode = Keys.F5 Then
            fillLastSalesF5()
        ElseIf e.KeyCode = Keys.F7 Then
            fillLastPurchaseF7()
        ElseIf e.KeyCode = Keys.F9 Then
            fillLastPurchaseF9()
        End If
        ' Up returns to the product name if its stop is on. Otherwise it uses the same backward
        ' chain as Left in the product handler.
        If e.KeyCode = Keys.Up Then
            If cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf SalesStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                Panel1.Visible = False
                txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
        ' Home and End call txtFormat before jumping to the product name or the discount field.
        If e.KeyCode = Keys.Home Then
            txtFormat()
            cboProductName.Focus()
        End If
        If e.KeyCode = Keys.End Then
            txtFormat()
            txtDisc.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Suppresses the typed character whenever the KeyDown handler just flagged the key as
    ''' non-numeric.
    ''' </summary>
    Private Sub txtMrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMrp.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
End Class
