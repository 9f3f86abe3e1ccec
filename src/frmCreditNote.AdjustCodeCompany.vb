' Runs part of a credit-note entry form: keyboard moves between line-item fields, lookup of an
' item by a typed code, and marking the note as adjusted. Enter moves focus to the first later
' field that is visible and whose Sales stop setting is the text "True". Up moves back the same
' way. Lookups fill BatchId, ProductId, mytable and CurrQty through helper calls, and the adjust
' panel writes Adjust, AdjustType, BillNo and BillDate to tblCreditNoteMaster.
Imports System.Data.OleDb
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter from the third step discount checks the later fields in a fixed order. If none is both
    ''' visible and a stop, it calls cmdOk_Click and the row is submitted.
    ''' </summary>
    Private Sub txtDisc3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc3.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Stop settings are compared as strings, so any value other than exactly "True" skips
            ' that field. Example: txtSchemeDisc hidden and cboC1 visible with SalesStopC1 =
            ' "True" sends focus to cboC1.
            If txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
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
                ' The KeyEventArgs is passed on as the EventArgs of the OK handler.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' txtDisc1, txtDisc2 and txtDisc3 all use SalesStopStepDisc, so the step discounts are
            ' stops together or skipped together.
            If txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                ' txtQty is the fallback and takes focus even when it has no stop setting, so Up
                ' always lands somewhere.
                txtQty.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The control-room form opens only when SalesControlRoom is "True". MdiParent is set before
    ''' Show so the form opens inside MDIForm2.
    ''' </summary>
    Private Sub PicControlRoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles PicControlRoom.Click
        If SalesControlRoom = "True" Then
            frmCreditNoteControl.MdiParent = MDIForm2
            frmCreditNoteControl.Show()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' The list drops down as soon as the combo gets focus, so the user can pick with the arrow
    ''' keys straight away.
    ''' </summary>
    Private Sub cboCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.GotFocus
        cboCompany.DroppedDown = True
    End Sub
    Private Sub cboComposition_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboComposition.GotFocus
        cboComposition.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter closes the company filter by hiding Panel1, its label and the combo, then returns
    ''' focus to the product name.
    ''' </summary>
    Private Sub cboCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCompany.KeyDown
        If e.KeyCode = Keys.Enter Then
            Panel1.Visible = False
            lblCompany2.Visible = False
            cboCompany.Visible = False
            cboProductName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Works the same as the company filter, but for the composition combo and its label.
    ''' </summary>
    Private Sub cboComposition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboComposition.KeyDown
        If e.KeyCode = Keys.Enter Then
            Panel1.Visible = False
            lblComposition.Visible = False
            cboComposition.Visible = False
            cboProductName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Runs on every change of the text, so each keystroke triggers a new lookup. The typed code is
    ''' first tried as a batch: typing 15 checks BatchId "B0015". A partial entry can match earlier,
    ''' for example "1" checks "B001".
    ''' </summary>
    Private Sub txtCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.TextChanged
        If txtCode.Text <> "" Then
            BatchId = "B00" & txtCode.Text
            ' An existing stock row for the batch fixes the product; the product master and the
            ' batch are then loaded in that order.
            If isidexist("select count(BatchId) from tblStockMaster where BatchId = '" & Replace(BatchId, "'", "''") & "'  ") = True Then
                mytable = getSQLResult("Select ProductId from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
                ' ProductId is taken from the first returned row.
                ProductId = mytable.Rows(0)(0).ToString
                loadindividualProductId("select * from tblProductMaster where ProductId='" & ProductId & "' ")
                loadindividualBatch("select * from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ")
                ' After CurrentQtyBatchWiseNew, txtCurrentQty shows CurrQty. Quantity defaults to
                ' 1 and focus jumps to it so the user can confirm or change it.
                CurrentQtyBatchWiseNew()
                txtCurrentQty.Text = CurrQty
                txtQty.Text = "1"
                txtQty.Focus()
            ElseIf isidexist("select count(ProductCode) from tblProductMaster where ProductCode = '" & Replace(txtCode.Text, "'", "''") & "'  ") = True Then
                loadindividualProductId("select * from tblProductMaster where ProductCode='" & Replace(txtCode.Text, "'", "''") & "' ")
                ' ProductId is not assigned in this branch, so the query uses its value after the
                ' product load. Max on a text BatchId compares as strings, so "B009" ranks above
                ' "B0010".
                mytable = getSQLResult("Select Max(BatchId) from tblStockMaster where ProductId= '" & ProductId & "' ", False)
                BatchId = mytable.Rows(0)(0).ToString
                loadindividualBatch("select * from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ")
                CurrentQtyBatchWiseNew()
                txtCurrentQty.Text = CurrQty
                txtQty.Text = "1"
                txtQty.Focus()
            End If
        End If
    End Sub
    Private Sub cboC1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboC1.GotFocus
        cboC1.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter continues the same forward order as txtDisc3, starting at txtC2. Up walks back,
    ''' starting at the scheme discount.
    ''' </summary>
    Private Sub cboC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboC1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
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
        ElseIf e.KeyCode = Keys.Up Then
            If txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Without the CreditNoteAdjust permission, MsgPermision is shown. With it, CancelButton
    ''' switches to cmdExitAdjust so Esc closes the panel rather than the form.
    ''' </summary>
    Private Sub cmdAdjust_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdjust.Click
        If CreditNoteAdjust = "True" Then
            Me.CancelButton = cmdExitAdjust
            PanelAdjust.Visible = True
            cboAdjustType.Focus()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub cboAdjustType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAdjustType.GotFocus
        cboAdjustType.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Hides the panel and makes cmdExit the Esc target again, undoing cmdAdjust_Click.
    ''' </summary>
    Private Sub cmdExitAdjust_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExitAdjust.Click
        PanelAdjust.Visible = False
        Me.CancelButton = cmdExit
    End Sub
    ''' <summary>
    ''' Checks run in this order: a type must be chosen; an already adjusted note needs confirmation
    ''' to overwrite; then the chosen type decides the update.
    ''' </summary>
    Private Sub cmdAdjustSure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdjustSure.Click
        Dim Result As DialogResult
        If cboAdjustType.Text = "" Then
            MsgBox("Please select Type")
            cboAdjustType.Focus()
            Exit Sub
        ElseIf isidexist("select count(Adjust) from tblCreditNoteMaster where  InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "' and Adjust='Y' ") = True Then
            Result = MessageBox.Show("This Credit Note is already adjust. Do you want to update this adjust?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Result = DialogResult.No Then
                Exit Sub
            End If
        End If
        ' Adjusting in the account clears the adjust invoice box and stores empty BillNo and
        ' BillDate.
        If cboAdjustType.Text = "Adjust in A/c" Then
            txtAdjInvNo.Text = ""
            strQuery = "update tblCreditNoteMaster set Adjust ='Y', AdjustType ='" & Replace(cboAdjustType.Text, "'", "''") & "',BillNo='',BillDate=''  where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  "
            getSQLResult(strQuery, False)
        ElseIf cboAdjustType.Text = "Adjust in Inv" Then
            If txtAdjInvNo.Text = "" Then
                MsgBox("Please enter Inv No for adjust.")
                txtAdjInvNo.Focus()
                Exit Sub
            End If
            ' The invoice number is uppercased before the checks and before saving, so "inv12" is
            ' looked up and stored as "INV12".
            txtAdjInvNo.Text = UCase(txtAdjInvNo.Text)
            ' The invoice must exist in tblSalesMaster or tblSalesMaster2. The next check narrows
            ' this to an invoice whose AccountNo matches txtAccountNo in either table.
            If isidexist("select count(InvNo) from tblSalesMaster where  InvNo = '" & Replace(txtAdjInvNo.Text, "'", "''") & "' ") = False And isidexist("select count(InvNo) from tblSalesMaster2 where  InvNo = '" & Replace(txtAdjInvNo.Text, "'", "''") & "' ") = False Then
                MsgBox("This Inv No is not valid")
                Exit Sub
            ElseIf isidexist("select count(InvNo) from tblSalesMaster where  InvNo = '" & Replace(txtAdjInvNo.Text, "'", "''") & "' and AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' ") = False And isidexist("select count(InvNo) from tblSalesMaster2 where  InvNo = '" & Replace(txtAdjInvNo.Text, "'", "''") & "' and AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' ") = False Then
                MsgBox("This Inv No of this Account is not valid")
                Exit Sub
            End If
            ' BillDate is saved as the date picker's display text, not as a typed date value.
            strQuery = "update tblCreditNoteMaster set Adjust ='Y', AdjustType ='" & Replace(cboAdjustType.Text, "'", "''") & "',BillNo='" & Replace(txtAdjInvNo.Text, "'", "''") & "', BillDate='" & Replace(dtpAdjDate.Text, "'", "''") & "'  where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  "
            getSQLResult(strQuery, False)
        End If
        MsgBox("Adjust successfully.")
    End Sub
    ''' <summary>
    ''' Enter in the search box runs the same search as the search button.
    ''' </summary>
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            CmdSearch_Click(Me, e)
        End If
    End Sub
    ''' <summary>
    ''' Picking a batch number reloads that batch of the current ProductId. Where is cleared before
    ''' the quantity is worked out again, so txtCurrentQty shows the quantity for the new batch.
    ''' </summary>
    Private Sub cboBatchNo1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo1.SelectedIndexChanged
        strQuery = "select * from tblStockMaster where ProductID='" & ProductId & "'  and BatchNo1  ='" & Replace(cboBatchNo1.Text, "'", "''") & "' "
        loadindividualBatch(strQuery)
        Where = ""
        CurrentQtyBatchWiseNew()
        txtCurrentQty.Text = CurrQty
    End Sub
End Class
