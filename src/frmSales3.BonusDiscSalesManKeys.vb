' Handles keyboard navigation and input screening for the bonus and discount fields of a sales
' entry form, and reacts to the salesman and payment-mode fields. Each numeric KeyDown handler
' records in the form-level nonNumberEntered flag whether the key pressed is outside the allowed
' set. Enter walks a fixed forward order of fields and picks the first one that is visible and
' whose SalesStop setting is exactly the string "True"; when none qualifies it calls cmdOk_Click.
' Up, Left, Home and End jump backward or to fixed fields, and the function keys call the fill
' routines. Leaving cboMode resets the discount percent and, for credit sales, compares the
' customer's credit bill count with BillsForLocking.
Imports System
Imports System.Math
Imports System.Data.SqlClient

Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter moves forward starting at txtBonus2, so the first bonus field never lands on itself.
    ''' If every candidate is hidden or its stop setting is not "True", Enter goes to cmdOk_Click
    ''' instead, so turning all stop settings off makes Enter commit straight from here.
    ''' </summary>
    Private Sub txtBonus1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus1.KeyDown
        ' Cleared on every key so the flag describes only the key now being pressed.
        nonNumberEntered = False
        ' Codes 48–57 are the top-row digits, and Shift with them gives symbols, so a shifted
        ' digit counts as non-numeric. Codes 96–105 are the keypad digits, and Backspace is let
        ' through. Example: '5' (53) unshifted leaves the flag False; Shift+53 sets it True.
        If (e.KeyCode < 48 OrElse e.KeyCode > 57) OrElse e.Shift Then
            If (e.KeyCode < 96 OrElse e.KeyCode > 105) Then
                If Not (e.KeyCode = Keys.Back) Then
                    nonNumberEntered = True
                End If
            End If
        End If

        ' The branches are tested in order and the first match wins, so their order is the forward
        ' tab order. Each test needs both Visible and the stop setting; a field that is visible
        ' but has its setting off is skipped.
        If e.KeyCode = Keys.Enter Then
            ' The second bonus field shares SalesStopBonus with the first, so both bonus stops are
            ' switched on or off together.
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
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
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
                ' The KeyEventArgs is passed on as the EventArgs of the OK button handler, as if
                ' the button had been clicked.
                cmdOk_Click(Me, e)
            End If
        End If

        ' Up steps back through the discount field, then the free field, and falls back to txtQty
        ' with no visibility or setting check.
        If e.KeyCode = Keys.Up Then
            If txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
        ' The function keys act the same from every field in this document, whatever Enter or Up
        ' did on the same key event.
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
        ' Home and End jump without checking visibility or stop settings, so End always targets
        ' txtDisc even when it would be skipped by Enter.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub

    ''' <summary>
    ''' flagFocus is a one-shot redirect: the first time txtBonus2 gets focus while it is set, focus
    ''' goes to cboDetailsFrom and the flag is cleared, so later arrivals stay here.
    ''' </summary>
    Private Sub txtBonus2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBonus2.GotFocus
        If flagFocus = True Then
            cboDetailsFrom.Focus()
            flagFocus = False
        End If

    End Sub


    ''' <summary>
    ''' Same screening and function keys as txtBonus1, but Enter starts at the step discounts, and
    ''' Up tries txtBonus1 first. Up sits in an ElseIf of Enter here, since one key event carries
    ''' only one key code.
    ''' </summary>
    Private Sub txtBonus2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus2.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < 48 OrElse e.KeyCode > 57) OrElse e.Shift Then
            If (e.KeyCode < 96 OrElse e.KeyCode > 105) Then
                If Not (e.KeyCode = Keys.Back) Then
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
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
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
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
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
    ''' Also allows a decimal point: the keypad Decimal key and the unshifted main-keyboard period,
    ''' so fractional discounts can be typed.
    ''' </summary>
    Private Sub txtDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc.KeyDown
        nonNumberEntered = False
        If (e.KeyCode < 48 OrElse e.KeyCode > 57) OrElse e.Shift Then
            If (e.KeyCode < 96 OrElse e.KeyCode > 105) Then
                If Not (e.KeyCode = Keys.Back) Then
                    If Not (e.KeyCode = Keys.Decimal) Then
                        ' Shift+period gives '>', so it is rejected. Example: OemPeriod unshifted
                        ' makes Not True OrElse False, which is False, so the key passes; with
                        ' Shift the OrElse is True and the flag is set.
                        If Not (e.KeyCode = Keys.OemPeriod) OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If


        ' Forward order from the discount field runs through both bonus fields before the step
        ' discounts. This matches txtBonus1, whose Up key goes back to txtDisc.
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
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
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
                cmdOk_Click(Me, e)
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
        ' Up goes to the free field if it is active, else to quantity; this field has no End jump.
        If e.KeyCode = Keys.Up Then
            If txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
            End If
        End If
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The list is requeried on every focus, so names saved since the last visit appear. Only rows
    ''' grouped as 'Sales Man' or 'Doctor' are loaded, sorted by name, and the drop-down then opens
    ''' so the choices show at once.
    ''' </summary>
    Private Sub cboSalesMan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesMan.GotFocus
        FillCombo(cboSalesMan, conSoft, "select Name from tblGeneralMaster where Groupp='Sales Man' or Groupp='Doctor' order by Name", "Name", "")
        cboSalesMan.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves from the header part of the bill into the line-entry fields: transport first,
    ''' then the A1–A5 fields, then the item fields in their usual order, and cmdOk_Click if none
    ''' qualifies.
    ''' </summary>
    Private Sub cboSalesMan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesMan.KeyDown
        If e.KeyCode = Keys.Enter Then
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
            Else
                cmdOk_Click(Me, e)
            End If
        End If

        ' Left goes back to the payment mode if it is active, else to the account name. Panel1 is
        ' hidden either way, so the extra A1–A5 fields show only while moving forward from here.
        If e.KeyCode = Keys.Left Then
            If cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' CASH and CREDIT both reset the discount percent to "0.00", and CASH also sets the due date
    ''' to today. Any other text sends focus back to cboMode and exits, so the user cannot leave the
    ''' box with another value and its colours stay unchanged.
    ''' </summary>
    Private Sub cboMode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.LostFocus
        If cboMode.Text = "CREDIT" Then
            txtDiscPercent.Text = "0"
            ' The text was just set to "0", so this test always passes and the value is shown as
            ' "0.00".
            If Not txtDiscPercent.Text = "" Then
                txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
            End If
        ElseIf cboMode.Text = "CASH" Then
            dtpDueDate.Value = Today
            txtDiscPercent.Text = "0"
            If Not txtDiscPercent.Text = "" Then
                txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
            End If
        Else
            cboMode.Focus()
            Exit Sub
        End If

        If cboMode.Text = "CREDIT" Then

            ' The credit limit check runs only when BillsForLocking is not "0". CreditBillQty is
            ' read right after CountCreditBillQty runs.
            If Not BillsForLocking = "0" Then
                CountCreditBillQty()

                ' Both values are turned into whole-number text through CInt, which rounds (for
                ' example "3.6" becomes "4"), before they are compared.
                CreditBillQty = Format(CInt(CreditBillQty), "0")
                BillsForLocking = Format(CInt(BillsForLocking), "0")
                ' When the count is over the limit, the user is told, cmdOut_Click runs while
                ' cboSalesMan is disabled only for the length of that call, and Exit Sub skips the
                ' colour reset below.
                If CreditBillQty > BillsForLocking Then
                    MsgBox("This Customer has crossed out of Credit. ")
                    cboSalesMan.Enabled = False
                    cmdOut_Click(Me, e)
                    cboSalesMan.Enabled = True

                    Exit Sub
                End If
            End If
            If Not LockingDays = "0" Then

            End If

        End If

        ' Reached only for CASH, or for CREDIT within the limit. It restores the normal colours of
        ' the mode box.
        cboMode.BackColor = Color.WhiteSmoke
        cboMode.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Opens the VAT list as soon as the field is reached, so a rate can be picked with the arrow
    ''' keys right away.
    ''' </summary>
    Private Sub cboVat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVat.GotFocus
        cboVat.DroppedDown = True
    End Sub

End Class
