' Handles keyboard navigation for the bonus, discount, salesman and VAT entry controls of the
' debit-note form. The three text-box KeyDown handlers first reset and then set the shared
' nonNumberEntered flag according to whether the key is a digit. On Enter, each walks a fixed
' chain of later fields and focuses the first one that is both visible and has its SalesStop
' setting equal to the string "True", calling cmdOk_Click when none qualifies. Up walks a shorter
' chain backward, function keys call the fillLastSales and fillLastPurchase helpers, and Home
' jumps to cboProductName. The two combo boxes open their drop-down lists on entry, and txtBonus2
' can hand focus once to cboDetailsFrom while flagFocus is set.
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Enter advances past the first bonus box, Up returns toward txtDisc, txtFree or txtQty, and
    ''' End jumps to txtDisc. Because KeyCode holds a single key, at most one of the separate If
    ''' blocks below acts on any one press.
    ''' </summary>
    Private Sub txtBonus1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus1.KeyDown
        ' nonNumberEntered is form-level state, so it is cleared on every key down; otherwise the
        ' previous key's result would persist.
        nonNumberEntered = False
        ' KeyCode carries no modifier bits, so Shift is tested apart and Shift+5 sets the flag.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            ' Reached for anything outside D0–D9 or for any shifted key, but numeric-keypad digits
            ' are still accepted here, so NumPad7 leaves the flag False.
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                ' Backspace counts as numeric editing, so only keys that are neither a digit nor
                ' Backspace set the flag; Enter, Up and F2 all set it True even though they are
                ' then acted on below.
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        ' The order of this chain fixes the stop sequence: second bonus, three step discounts,
        ' scheme discount, C1–C5, the batch numbers, expiry, VAT, godown, CST, excise, surcharge.
        ' A field is skipped unless it is visible and its SalesStop setting equals "True".
        If e.KeyCode = Keys.Enter Then
            ' When no field in the chain qualifies, the line is committed through cmdOk_Click,
            ' with the KeyEventArgs passed as its EventArgs.
            If txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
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
            Else : cmdOk_Click(Me, e)
            End If
        End If
        ' Up falls back through txtDisc and txtFree, each only if shown and enabled; txtQty is the
        ' last resort and is focused without any visibility or setting check.
        If e.KeyCode = Keys.Up Then
            If txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else : txtQty.Focus()
            End If
        End If
        ' Each listed function key calls its own fill helper; F6 and F8 take no action here.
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
        ' Home and End focus their targets directly, regardless of those controls' visibility or
        ' stop settings.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Redirects focus once: while flagFocus is set, entering txtBonus2 sends focus on to
    ''' cboDetailsFrom and clears the flag, so the next entry into txtBonus2 keeps focus.
    ''' </summary>
    Private Sub txtBonus2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBonus2.GotFocus
        ' The flag is cleared after the Focus call; because focus moves to a different control,
        ' this handler does not run again before the flag is reset.
        If flagFocus = True Then
            cboDetailsFrom.Focus()
            flagFocus = False
        End If
    End Sub
    ''' <summary>
    ''' Follows the txtBonus1 scheme, but its Enter chain starts at the step discounts and Up tries
    ''' txtBonus1 before txtDisc, txtFree and txtQty. Here Up is an ElseIf of the Enter test, which
    ''' has the same effect since only one key code is tested.
    ''' </summary>
    Private Sub txtBonus2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus2.KeyDown
        nonNumberEntered = False
        ' Same digit filter as txtBonus1: unshifted top-row digits, numpad digits and Backspace
        ' leave nonNumberEntered False.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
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
            Else : cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else : txtQty.Focus()
            End If
        End If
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
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The discount box accepts a decimal point as well as digits, and its Enter chain starts at
    ''' the first bonus field, making it the earliest of the three text boxes in the forward order.
    ''' </summary>
    Private Sub txtDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    ' Keys.Decimal is the numpad point and is accepted like a digit.
                    If e.KeyCode <> Keys.Decimal Then
                        ' The main-keyboard period is accepted only when unshifted; Shift+period
                        ' sets the flag, as does any other key reaching this point, such as a
                        ' comma or a letter.
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        ' This chain is txtBonus1's Enter chain with txtBonus1 and txtBonus2 placed in front, both
        ' governed by the same SalesStopBonus setting.
        If e.KeyCode = Keys.Enter Then
            If txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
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
            Else : cmdOk_Click(Me, e)
            End If
        End If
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
        ' Up is tested after the function keys, but only one block acts on a press; it goes to
        ' txtFree if shown and enabled, otherwise to txtQty.
        If e.KeyCode = Keys.Up Then
            If txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else : txtQty.Focus()
            End If
        End If
        ' Unlike the bonus boxes, this box has no End shortcut.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Opening the list on entry shows the salesman choices at once, whether focus arrives by
    ''' Enter, by mouse or from code.
    ''' </summary>
    Private Sub cboSalesMan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesMan.GotFocus
        cboSalesMan.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter continues to the next enabled field and Left moves back; e.Handled is never set, so
    ''' other keys keep the combo box's default behavior.
    ''' </summary>
    Private Sub cboSalesMan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesMan.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Transport comes first. The A1–A5 branches check only their setting, not visibility,
            ' and make Panel1 visible before focusing, since a hidden control cannot take focus.
            If txtTransport.Visible = True And SalesStopTransport = "True" Then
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
            Else : cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Left Then
            ' Left hides Panel1 in both branches, undoing the display made for the A fields. It
            ' then returns to cboMode if that is visible and enabled, otherwise to cboAccountName.
            If cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else : Panel1.Visible = False : cboAccountName.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The VAT list drops open whenever the box gains focus, including when the Enter chains above
    ''' land on it.
    ''' </summary>
    Private Sub cboVat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVat.GotFocus
        cboVat.DroppedDown = True
    End Sub
End Class
