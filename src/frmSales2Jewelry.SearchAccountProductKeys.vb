' Handles a sales form's search by document number, editing and cancelling of a line item, and
' keyboard movement between entry fields. The search turns a typed number into a full document
' number and passes it to SearchInvNo. Enter on a field moves focus to the next field that is both
' visible and switched on by its SalesStop setting; if none qualifies, it calls cmdOk_Click.
' cmdModify_Click sets flagGridClick to True, and cmdCancel_Click reads it, so a cancel that
' follows an edit goes ahead. The line-item delete and the stock and dues updates use BatchId,
' ProductId and Sl, which are set outside these handlers.
Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

    Private Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        ' Sales2Search is a string setting compared with "True". Any other value shows the
        ' permission message through MsgPermision and searches nothing.
        If Sales2Search = "True" Then
            If Not txtSearch.Text = "" Then
                ' The text is upper-cased before the prefix check, so lower-case input that
                ' already has the prefix and letter is still recognised and not prefixed a second
                ' time.
                txtSearch.Text = UCase(txtSearch.Text)
                ' StringPart1 takes the first prefix-length-plus-one characters, which is the
                ' prefix followed by the one-letter document code. For example, with a
                ' two-character prefix "AB", StringPart2 is 3 and "ABT00012" gives "ABT".
                StringPart2 = SalesPrefix.Length + 1
                StringPart1 = Mid(txtSearch.Text, 1, StringPart2)
                ' Each document type maps to its own code letter: Tax Invoice T, Retail Invoice R,
                ' Challan C, Net Sales N, Packing Slip P, Mix Sale M, Sales S, Invoice I, and
                ' "Challan." (with the trailing period) H. A type that matches none of these
                ' leaves the text unchanged.
                If cboDetailsFrom.Text = "Tax Invoice" Then
                    If Not StringPart1 = SalesPrefix + "T" AndAlso IsNumeric(txtSearch.Text) Then
                        ' A whole number without the full prefix is padded to five digits, so
                        ' "12" becomes "00012" and then prefix + "T00012". Numbers over 99999 keep
                        ' all their digits. Other text is searched as typed.
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix + "T" + txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    If Not StringPart1 = SalesPrefix + "R" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix + "R" + txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    If Not StringPart1 = SalesPrefix + "C" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix + "C" + txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    If Not StringPart1 = SalesPrefix + "N" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix + "N" + txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    If Not StringPart1 = SalesPrefix + "P" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix + "P" + txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    If Not StringPart1 = SalesPrefix + "M" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix + "M" + txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Sales" Then
                    If Not StringPart1 = SalesPrefix + "S" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix + "S" + txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Invoice" Then
                    If Not StringPart1 = SalesPrefix + "I" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix + "I" + txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Challan." Then
                    If Not StringPart1 = SalesPrefix + "H" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix + "H" + txtSearch.Text
                    End If
                End If
                ' SearchInvNo runs whether or not the text was rewritten, so a full number typed
                ' by hand is searched as entered.
                SearchInvNo()
            Else
                ' Empty search text produces a prompt and returns focus to the box; no search is
                ' run.
                MsgBox("Please enter Inv. No ")
                txtSearch.Focus()
            End If
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Puts the loaded document into edit mode. flagSaveUpdate is set and flagSubmit cleared, OK is
    ''' the only action button left enabled, record navigation is disabled, and the panel's fields
    ''' become editable. Add, Modify and Cancel are hidden while the edit is in progress.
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
        ' Arms cmdCancel_Click so its next run removes the current item instead of only resetting
        ' the flag.
        flagGridClick = True
    End Sub
    ''' <summary>
    ''' Removes the current line item and then brings the rest of the document up to date. When the
    ''' grid has no rows left, the whole document and its dues are deleted. Otherwise the totals,
    ''' tax, amount in words and master record are recomputed and submitted again. In both cases the
    ''' batch is returned to stock, and the dues are saved or removed depending on the payment mode.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' When flagGridClick is False, this click only sets it back to True and does nothing else.
        ' A second click then performs the removal.
        If flagGridClick = False Then
            flagGridClick = True
            Exit Sub
        End If
        DeleteProduct()
        fillgrid()
        ' The row count is read after fillgrid has reloaded the items, so it reflects the deletion
        ' that DeleteProduct just made.
        If mytable.Rows.Count = 0 Then
            Delete()
            DeleteDues()
        Else
            flagSubmit = False
            CountItem()
            TaxCalculation()
            ' PayAmount is taken from the payable field after the count and tax recalculation, and
            ' before NumToWord and Submit run.
            PayAmount = txtPayableAmount.Text
            NumToWord()
            Submit()
            txtFormat()
        End If
        ' This clears Fullsale for the exact batch and product pair; DeleteProduct's own update
        ' matches on BatchId only. Single quotes in the values are doubled so they stay inside the
        ' SQL string literals.
        strQuery = "update tblStockMaster set Fullsale='N' where BatchId= '" & Replace(BatchId, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'"
        getSQLResult(strQuery, False)
        ' Only the mode "CREDIT" keeps a dues record. Every other mode deletes any existing dues
        ' for the document.
        If cboMode.Text = "CREDIT" Then
            SaveDues()
        Else
            DeleteDues()
        End If
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        cmdCancel.Focus()
    End Sub
    ''' <summary>
    ''' Returns the item's batch to stock by setting FullSale to 'N', then deletes the single detail
    ''' row identified by InvNo and Sl, and clears the entry controls. Nothing happens when no
    ''' product is selected or when Sl equals Nothing.
    ''' </summary>
    Private Sub DeleteProduct()
        Try
            If cboProductName.Text = "" Then Exit Sub
            If Sl = Nothing Then Exit Sub
            getSQLResult("Update tblStockMaster set FullSale= 'N' where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
            ' Sl is written into the SQL without quotes, so the Sl column is compared as a number.
            strQuery = "delete from tblSalesDetails2 where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' and Sl=" & Sl & " "
            getSQLResult(strQuery, False)
            ClearControlsSave()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        If Sales2Search = "True" Then
            ' MoveFirst has to run first, because the grid fill and the master query that follow
            ' both use the txtInvNo value it leaves on the form.
            MoveFirst()
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster2  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub cboAccountName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        ' On Enter, the checks run in order along the header and item fields, and the first field
        ' that is visible and has its SalesStop setting at "True" receives focus. The A1 step
        ' shows Panel1 without checking visibility. If no field qualifies, the entry is submitted
        ' through cmdOk_Click.
        If e.KeyCode = 13 Then
            If cboMode.Visible And SalesStopMode = "True" Then cboMode.Focus() : Exit Sub
            If cboSalesMan.Visible And SalesStopSalesMan = "True" Then cboSalesMan.Focus() : Exit Sub
            If txtTransport.Visible And SalesStopTransport = "True" Then txtTransport.Focus() : Exit Sub
            If SalesStopA1 = "True" Then Panel1.Visible = True : txtA1.Focus() : Exit Sub
            If txtCode.Visible And SalesStopCode = "True" Then txtCode.Focus() : Exit Sub
            If cboProductName.Visible And SalesStopProductName = "True" Then cboProductName.Focus() : Exit Sub
            If txtMrp.Visible And SalesStopMRP = "True" Then txtMrp.Focus() : Exit Sub
            If txtRate.Visible And SalesStopRate = "True" Then txtRate.Focus() : Exit Sub
            If txtCB.Visible And SalesStopCB = "True" Then txtCB.Focus() : Exit Sub
            If txtQty.Visible And SalesStopQty = "True" Then txtQty.Focus() : Exit Sub
            If txtFree.Visible And SalesStopFree = "True" Then txtFree.Focus() : Exit Sub
            If txtBonus1.Visible And SalesStopBonus = "True" Then txtBonus1.Focus() : Exit Sub
            If txtBonus2.Visible And SalesStopBonus = "True" Then txtBonus2.Focus() : Exit Sub
            If txtSchemeDisc.Visible And SalesStopSchemeDisc = "True" Then txtSchemeDisc.Focus() : Exit Sub
            If txtDisc.Visible And SalesStopDisc = "True" Then txtDisc.Focus() : Exit Sub
            If cboBatchNo1.Visible And SalesStopBatchNo1 = "True" Then cboBatchNo1.Focus() : Exit Sub
            If cboBatchNo2.Visible And SalesStopBatchNo2 = "True" Then cboBatchNo2.Focus() : Exit Sub
            If dtpEXP.Visible And SalesStopExpiry = "True" Then dtpEXP.Focus() : Exit Sub
            If cboVat.Visible And SalesStopVAT = "True" Then cboVat.Focus() : Exit Sub
            If cboGodown.Visible And SalesStopGodown = "True" Then cboGodown.Focus() : Exit Sub
            If txtCst.Visible And SalesStopCST = "True" Then txtCst.Focus() : Exit Sub
            If txtExice.Visible And SalesStopExice = "True" Then txtExice.Focus() : Exit Sub
            If txtSurcharge.Visible And SalesStopSurcharge = "True" Then txtSurcharge.Focus() : Exit Sub
            cmdOk_Click(Me, e)
        End If
        ' Left arrow (37) goes back to the date picker, and F11 (122) goes to the document-type
        ' combo.
        If e.KeyCode = 37 Then DtpDate.Focus()
        If e.KeyCode = 122 Then cboDetailsFrom.Focus()
    End Sub
    Private Sub cboProductName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProductName.KeyDown
        If e.KeyCode = 13 Then
            ' Enter does nothing only when the name is empty and the current quantity text is not
            ' exactly "0". An empty name with a quantity of "0" still runs the product lookup.
            If cboProductName.Text = "" And Not txtCurrentQty.Text = "0" Then Exit Sub
            SearchProductFromProductMaster()
            fillgridBatch()
            ' The two batch lists are filtered on separate flags, FullSale for BatchNo1 and
            ' FullSale2 for BatchNo2, and both are limited to the ProductId found by the lookup
            ' above.
            FillCombo(cboBatchNo1, conSoft, "Select BatchNo1 from tblStockMaster where FullSale='N' and ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchId ", "BatchNo1", "")
            FillCombo(cboBatchNo2, conSoft, "Select BatchNo2 from tblStockMaster where FullSale2='N' and ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchId ", "BatchNo2", "")
            ' While the batch grid is open, Escape triggers cmdVisible, because it is set as the
            ' form's CancelButton.
            Me.CancelButton = cmdVisible
            gridBatch.Visible = True
            cmdVisible.Visible = True
            gridBatch.Focus()
        End If
        ' Left arrow walks backwards from A5 to A1, showing Panel1 when one of those is chosen,
        ' then through transport, salesman and mode with the panel hidden. The account name is the
        ' final fallback.
        If e.KeyCode = 37 Then
            If SalesStopA5 = "True" Then Panel1.Visible = True : txtA5.Focus() : Exit Sub
            If SalesStopA4 = "True" Then Panel1.Visible = True : txtA4.Focus() : Exit Sub
            If SalesStopA3 = "True" Then Panel1.Visible = True : txtA3.Focus() : Exit Sub
            If SalesStopA2 = "True" Then Panel1.Visible = True : txtA2.Focus() : Exit Sub
            If SalesStopA1 = "True" Then Panel1.Visible = True : txtA1.Focus() : Exit Sub
            If txtTransport.Visible And SalesStopTransport = "True" Then Panel1.Visible = False : txtTransport.Focus() : Exit Sub
            If cboSalesMan.Visible And SalesStopSalesMan = "True" Then Panel1.Visible = False : cboSalesMan.Focus() : Exit Sub
            If cboMode.Visible And SalesStopMode = "True" Then Panel1.Visible = False : cboMode.Focus() : Exit Sub
            Panel1.Visible = False : cboAccountName.Focus() : Exit Sub
        End If
        ' F8 (119) opens the company selector and F9 (120) opens the composition selector, both
        ' shown on Panel1.
        If e.KeyCode = 119 Then Panel1.Visible = True : lblCompany2.Visible = True : cboCompany.Visible = True : cboCompany.Focus()
        If e.KeyCode = 120 Then Panel1.Visible = True : lblComposition.Visible = True : cboComposition.Visible = True : cboComposition.Focus()
    End Sub
    Private Sub txtMrp_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMrp.KeyDown
        ' Digits from the top row (48–57) and the keypad (96–105), Backspace, the keypad decimal
        ' point (110) and the period key (190) leave the flag False. Every other key, including
        ' Enter and the arrow keys, sets it, so txtMrp_KeyPress discards any character that key
        ' would type.
        nonNumberEntered = False
        Select Case e.KeyCode
            Case 48 To 57
            Case 96 To 105
            Case 8
            Case 110
            Case 190
            Case Else
                nonNumberEntered = True
        End Select
        If e.KeyCode = 13 Then
            ' Non-numeric text is selected and focus stays in the field. Numeric text is rewritten
            ' with two decimals, so "12.5" becomes "12.50". An empty field passes through without
            ' formatting.
            If Not txtMrp.Text = "" And Not IsNumeric(txtMrp.Text) Then txtMrp.SelectAll() : Exit Sub
            If Not txtMrp.Text = "" Then txtMrp.Text = Format(CDec(txtMrp.Text), "0.00")
            If txtRate.Visible And SalesStopRate = "True" Then txtRate.Focus() : Exit Sub
            If txtCB.Visible And SalesStopCB = "True" Then txtCB.Focus() : Exit Sub
            If txtQty.Visible And SalesStopQty = "True" Then txtQty.Focus() : Exit Sub
            If txtFree.Visible And SalesStopFree = "True" Then txtFree.Focus() : Exit Sub
            If txtBonus1.Visible And SalesStopBonus = "True" Then txtBonus1.Focus() : Exit Sub
            If txtBonus2.Visible And SalesStopBonus = "True" Then txtBonus2.Focus() : Exit Sub
            If txtSchemeDisc.Visible And SalesStopSchemeDisc = "True" Then txtSchemeDisc.Focus() : Exit Sub
            If txtDisc.Visible And SalesStopDisc = "True" Then txtDisc.Focus() : Exit Sub
            If cboBatchNo1.Visible And SalesStopBatchNo1 = "True" Then cboBatchNo1.Focus() : Exit Sub
            If cboBatchNo2.Visible And SalesStopBatchNo2 = "True" Then cboBatchNo2.Focus() : Exit Sub
            If dtpEXP.Visible And SalesStopExpiry = "True" Then dtpEXP.Focus() : Exit Sub
            If cboVat.Visible And SalesStopVAT = "True" Then cboVat.Focus() : Exit Sub
            If cboGodown.Visible And SalesStopGodown = "True" Then cboGodown.Focus() : Exit Sub
            If txtCst.Visible And SalesStopCST = "True" Then txtCst.Focus() : Exit Sub
            If txtExice.Visible And SalesStopExice = "True" Then txtExice.Focus() : Exit Sub
            If txtSurcharge.Visible And SalesStopSurcharge = "True" Then txtSurcharge.Focus() : Exit Sub
            cmdOk_Click(Me, e)
        End If
        ' F2 to F5 (113–116) open the last-sales lookups and F7 and F9 (118 and 120) open the
        ' last-purchase lookups. These keys are handled apart from the Enter chain above.
        If e.KeyCode = 113 Then
            fillLastSalesF2()
        ElseIf e.KeyCode = 114 Then
            fillLastSalesF3()
        ElseIf e.KeyCode = 115 Then
            fillLastSalesF4()
        ElseIf e.KeyCode = 116 Then
            fillLastSalesF5()
        ElseIf e.KeyCode = 118 Then
            fillLastPurchaseF7()
        ElseIf e.KeyCode = 120 Then
            fillLastPurchaseF9()
        End If
        ' Up arrow returns to the product name when that field is active. Otherwise it follows the
        ' same backward chain as Left arrow on the product combo.
        If e.KeyCode = 38 Then
            If cboProductName.Visible And SalesStopProductName = "True" Then cboProductName.Focus() : Exit Sub
            If SalesStopA5 = "True" Then Panel1.Visible = True : txtA5.Focus() : Exit Sub
            If SalesStopA4 = "True" Then Panel1.Visible = True : txtA4.Focus() : Exit Sub
            If SalesStopA3 = "True" Then Panel1.Visible = True : txtA3.Focus() : Exit Sub
            If SalesStopA2 = "True" Then Panel1.Visible = True : txtA2.Focus() : Exit Sub
            If SalesStopA1 = "True" Then Panel1.Visible = True : txtA1.Focus() : Exit Sub
            If txtTransport.Visible And SalesStopTransport = "True" Then Panel1.Visible = False : txtTransport.Focus() : Exit Sub
            If cboSalesMan.Visible And SalesStopSalesMan = "True" Then Panel1.Visible = False : cboSalesMan.Focus() : Exit Sub
            If cboMode.Visible And SalesStopMode = "True" Then Panel1.Visible = False : cboMode.Focus() : Exit Sub
            Panel1.Visible = False : cboAccountName.Focus() : Exit Sub
        End If
        ' Home (36) formats the numeric fields and jumps to the product name. End (35) formats
        ' them and jumps to the discount field.
        If e.KeyCode = 36 Then
            txtFormat() : cboProductName.Focus() : Exit Sub
        End If
        If e.KeyCode = 35 Then
            txtFormat() : txtDisc.Focus() : Exit Sub
        End If
    End Sub
    Private Sub txtMrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMrp.KeyPress
        ' This depends on txtMrp_KeyDown having run first for the same keystroke and set
        ' nonNumberEntered.
        If nonNumberEntered = True Then e.Handled = True
    End Sub
End Class
