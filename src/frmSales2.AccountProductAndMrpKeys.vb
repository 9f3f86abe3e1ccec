' Handles removing a line from a sales invoice, jumping to the first invoice, and keyboard
' movement on the account, product and MRP fields of frmSales2. Cancel deletes the selected detail
' row through DeleteProduct and reloads the grid. It then either drops the whole invoice and its
' dues or recomputes totals and resubmits, and finally resets Fullsale to 'N' on the stock batch.
' Enter and arrow keys move focus along a fixed field order, skipping fields that are hidden or
' whose SalesStop setting is not the string "True", and call cmdOk_Click when no later field
' qualifies. The MRP box pairs KeyDown and KeyPress through the shared nonNumberEntered flag to
' block characters that are not numeric.
Imports System.Data.SqlClient

Imports VB = Microsoft.VisualBasic

Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

#Region "Cancel Click"
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        Dim a() As String
        ' When flagGridClick is False, the click only sets it to True and deletes nothing. The
        ' delete path runs only if the flag was already True, whether from an earlier click or
        ' from code that sets it elsewhere.
        If flagGridClick = False Then
            flagGridClick = True
        Else
            ' The detail row goes first and the grid is reloaded after it, so the row count below
            ' reflects the invoice without the removed line.
            DeleteProduct()
            fillgrid()
            ' With no lines left, the invoice and its dues are removed. Otherwise totals are
            ' rebuilt in order: item count, tax, payable amount, amount in words, then Submit
            ' saves the master with the new figures.
            If mytable.Rows.Count = 0 Then
                Delete()
                DeleteDues()
            Else
                flagSubmit = False
                CountItem()
                TaxCalculation()
                ' PayAmount is read from the payable box only after CountItem and TaxCalculation
                ' have run, so it takes whatever value they leave there.
                PayAmount = txtPayableAmount.Text
                NumToWord()
                Submit()
                txtFormat()
            End If
            ' Single quotes in the ids are doubled so they stay inside the SQL literals; an id O'B
            ' becomes O''B. Unlike DeleteProduct, this update matches on both BatchId and
            ' ProductId.
            ReDim a(4)
            a(0) = "update tblStockMaster set Fullsale='N' where BatchId= '"
            a(1) = Replace(CStr(BatchId), "'", "''")
            a(2) = "' and ProductId='"
            a(3) = Replace(CStr(ProductId), "'", "''")
            a(4) = "'"
            strQuery = String.Concat(a)
            Call getSQLResult(strQuery, False)
            ' This choice is made whether or not any lines remain. A non-credit mode calls
            ' DeleteDues a second time when the table was emptied.
            If cboMode.Text = "CREDIT" Then
                SaveDues()
            Else
                DeleteDues()
            End If
            ' Record navigation is switched off after a cancel and focus stays on Cancel, so
            ' repeated clicks keep removing lines.
            cmdFirst.Enabled = False
            cmdPrev.Enabled = False
            cmdNext.Enabled = False
            cmdLast.Enabled = False
            cmdCancel.Focus()
        End If
    End Sub
#End Region

#Region "DeleteProduct"
    ''' <summary>
    ''' Does nothing unless a product name is shown and Sl is non-zero. Sl identifies the detail row
    ''' within the invoice. Any error is shown in a message box and swallowed, so cmdCancel_Click
    ''' still goes on to reload the grid.
    ''' </summary>
    Private Sub DeleteProduct()
        Try
            If cboProductName.Text <> "" Then
                If Sl <> 0 Then
                    Dim b() As String
                    ' The stock row is matched on BatchId alone here.
                    Call getSQLResult("Update tblStockMaster set FullSale= 'N' where BatchId='" & Replace(CStr(BatchId), "'", "''") & "'", False)
                    ReDim b(4)
                    b(0) = "delete from tblSalesDetails2 where InvNo ='"
                    b(1) = Replace(txtInvNo.Text, "'", "''")
                    b(2) = "' and Sl="
                    ' Sl is numeric, so it is placed without quotes; the trailing space element
                    ' only pads the query.
                    b(3) = CStr(Sl)
                    b(4) = " "
                    strQuery = String.Concat(b)
                    Call getSQLResult(strQuery, False)
                    ' Controls are cleared only after both statements have been sent, so a failure
                    ' in either one leaves the entry fields as they were.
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
#End Region

    Private Sub CmdFirst_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        ' Sales2Search holds a permission as the string "True"; any other value shows the
        ' permission message instead.
        If Sales2Search = "True" Then
            MoveFirst()
            Call fillgrid()
            ' The query reads txtInvNo after MoveFirst and fillgrid have run, so it uses whatever
            ' invoice number they leave in the box.
            loadindividualSubmit("select * from tblSalesMaster2  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtFormat()
        Else
            Call MsgPermision()
        End If
    End Sub

    Private Sub cboAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Each branch tests visibility and its SalesStop setting, and the first field that
            ' passes gets focus. SalesStopA1 is checked without a visibility test and opens
            ' Panel1. When it is "True", the fields after it are never reached from this box.
            If cboMode.Visible = True And SalesStopMode = "True" Then
                cboMode.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                cboSalesMan.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                txtTransport.Focus()
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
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
                ' No later field qualifies, so Enter commits the line as if OK had been clicked.
                Call cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.Left Then
            DtpDate.Focus()
        End If
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    Private Sub cboProductName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProductName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter is ignored only when the name is empty and the current quantity is not "0". An
            ' empty name with quantity "0" still runs the search.
            If cboProductName.Text = "" And Not txtCurrentQty.Text = "0" Then
                Exit Sub
            Else
                SearchProductFromProductMaster()
                fillgridBatch()
                ' The combos are filled after SearchProductFromProductMaster, so they use the
                ' ProductId it leaves. BatchNo1 lists rows whose FullSale is 'N' and BatchNo2 rows
                ' whose FullSale2 is 'N', both ordered by BatchId.
                Call FillCombo(cboBatchNo1, conSoft, "Select BatchNo1 from tblStockMaster where FullSale='N' and ProductId='" & Replace(CStr(ProductId), "'", "''") & "' order by BatchId ", "BatchNo1", "")
                Call FillCombo(cboBatchNo2, conSoft, "Select BatchNo2 from tblStockMaster where FullSale2='N' and ProductId='" & Replace(CStr(ProductId), "'", "''") & "' order by BatchId ", "BatchNo2", "")
                ' Making cmdVisible the form's CancelButton lets Escape click it while the batch
                ' grid is shown.
                Me.CancelButton = cmdVisible
                gridBatch.Visible = True
                cmdVisible.Visible = True
                gridBatch.Focus()
            End If
        End If
        If e.KeyCode = Keys.Left Then
            ' Left walks backwards: extra fields A5 down to A1 with Panel1 shown, then transport,
            ' salesman and mode with Panel1 hidden, and the account name as the fallback.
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
        ' F8 and F9 reveal the company and composition pickers on Panel1 and move focus to them.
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
    End Sub

    Private Sub txtMrp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMrp.KeyDown
        ' The flag is reset on every key. Only top-row digits without Shift, keypad digits,
        ' Backspace, keypad decimal and an unshifted period leave it False. For example, Shift+5
        ' sets it and '.' does not.
        nonNumberEntered = False
        If e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9 AndAlso Not e.Shift Then
        ElseIf e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9 Then
        ElseIf e.KeyCode <> Keys.Back Then
            If e.KeyCode <> Keys.Decimal Then
                If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If txtMrp.Text <> "" Then
                ' Enter rewrites the price with two decimals, so 12.5 becomes 12.50. A price that
                ' is not a number, such as 12.5.5, keeps the focus here.
                Dim mrp As Decimal
                If Not Decimal.TryParse(txtMrp.Text, mrp) Then
                    txtMrp.SelectAll()
                    Exit Sub
                End If
                txtMrp.Text = Format(mrp, "0.00")
            End If
            ' Forward order from the MRP box matches the account box's chain from Rate onward. An
            ' empty MRP skips formatting and still moves on.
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
                Call cmdOk_Click(Me, e)
            End If
        End If
        ' Each function key calls its own helper. F6 and F8 do nothing in this box, and F9 here
        ' differs from F9 on the product name.
        If e.KeyCode = Keys.F2 Then
            Call fillLastSalesF2()
        ElseIf e.KeyCode = Keys.F3 Then
            Call fillLastSalesF3()
        ElseIf e.KeyCode = Keys.F4 Then
            Call fillLastSalesF4()
        ElseIf e.KeyCode = Keys.F5 Then
            Call fillLastSalesF5()
        ElseIf e.KeyCode = Keys.F7 Then
            Call fillLastPurchaseF7()
        ElseIf e.KeyCode = Keys.F9 Then
            Call fillLastPurchaseF9()
        End If
        If e.KeyCode = Keys.Up Then
            ' Up first returns to the product name if it is a stop, then follows the same backward
            ' chain as Left on the product name.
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
        ElseIf e.KeyCode = Keys.Home Then
            ' Home and End reformat the entry boxes before jumping to the product name or the
            ' discount box.
            txtFormat()
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtFormat()
            txtDisc.Focus()
        End If
    End Sub

    Private Sub txtMrp_KeyPress(ByVal sender As Object, _
                                  ByVal e As KeyPressEventArgs) Handles txtMrp.KeyPress
        ' KeyDown runs before KeyPress for the same keystroke, so the flag already describes this
        ' key. Marking it handled keeps the character out of the box.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
End Class
