' Handles keyboard navigation and input for part of the account master form: the city and
' credit-allowed combo boxes, the opening debit and credit amount boxes, and the control-room and
' refresh pictures. Each Enter, Left or Up handler walks a fixed chain of controls and focuses the
' first one that is visible and whose matching AcStop string flag equals "True". If nothing
' qualifies, Enter saves through CmdSave_Click and the backward keys fall back to txtAcName. State
' is shared through form-level or global fields: FlagAcCity for loading the city list once,
' nonNumberEntered passed from KeyDown to KeyPress, and Var1 for audio paths.
Imports Excel = Microsoft.Office.Interop.Excel
Imports WMPLib
Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the city list only on the first focus after FlagAcCity is set, so repeated visits do
    ''' not query the database again.
    ''' </summary>
    Private Sub cboCity_GotFocus(sender As Object, e As System.EventArgs) Handles cboCity.GotFocus
        ' Clearing the flag after FillCombo means the list stays as loaded until other code sets
        ' FlagAcCity back to True, for example to show a newly added city.
        If FlagAcCity = True Then
            FillCombo(Me.cboCity, conSoft, "select Name from tblGeneralMaster where Groupp='City' order by Name", "Name", "")
            FlagAcCity = False
        End If
        ' Opens the list on every focus, whether or not it was just reloaded, so the user can pick
        ' with the arrow keys without clicking.
        Me.cboCity.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Opens the list as soon as the box gets focus, in the same way as the city box.
    ''' </summary>
    Private Sub cboCreditAllow_GotFocus(sender As Object, e As System.EventArgs) Handles cboCreditAllow.GotFocus
        Me.cboCreditAllow.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves forward from the city box and Left moves back. Each chain stops at the first
    ''' control that passes both of its tests, so hiding a control or setting its flag to anything
    ''' but "True" makes navigation skip it.
    ''' </summary>
    Private Sub cboCity_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboCity.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The forward order starts at the station box. For example, if cboStation is hidden
            ' and cboSalesMan is visible with AcStopCashDisc = "True", focus goes to cboSalesMan;
            ' the salesman box is checked against the cash-discount flag.
            If cboStation.Visible = True And AcStopStation = "True" Then
                cboStation.Focus()
            ElseIf cboSalesMan.Visible = True And AcStopCashDisc = "True" Then
                cboSalesMan.Focus()
            ElseIf txtCashDisc.Visible = True And AcStopCashDisc = "True" Then
                txtCashDisc.Focus()
            ElseIf txtCreditDisc.Visible = True And AcStopCreditDisc = "True" Then
                txtCreditDisc.Focus()
            ElseIf cboCreditAllow.Visible = True And AcStopCreditAllow = "True" Then
                cboCreditAllow.Focus()
            ElseIf txtCreditDays.Visible = True And AcStopCreditDays = "True" Then
                txtCreditDays.Focus()
            ElseIf txtCreditLimit.Visible = True And AcStopCreditLimit = "True" Then
                txtCreditLimit.Focus()
            ElseIf txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
                txtLockingDays.Focus()
            ElseIf txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
                txtBillsForLocking.Focus()
            ElseIf cboStatus.Visible = True And AcStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf cboDuesAdjust.Visible = True And AcStopDuesAdjust = "True" Then
                cboDuesAdjust.Focus()
            ElseIf cboMode.Visible = True And AcStopMode = "True" Then
                cboMode.Focus()
            ElseIf txtWages.Visible = True And AcStopWages = "True" Then
                txtWages.Focus()
            ElseIf txtODr.Visible = True And AcStopODr = "True" Then
                txtODr.Focus()
            ElseIf txtOCr.Visible = True And AcStopOCr = "True" Then
                txtOCr.Focus()
            ElseIf dtpOpDate.Visible = True And AcStopOpDate = "True" Then
                dtpOpDate.Focus()
            Else
                ' Runs only when no later field in the chain is both visible and enabled. Enter on
                ' the city box then saves the record directly.
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Left Then
            ' The backward chain starts at cboType and continues up the form to the address.
            ' txtAcName is the last stop and has no condition.
            If cboType.Visible = True And AcStopMS = "True" Then
                cboType.Focus()
            ElseIf txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
                txtNameToPrint.Focus()
            ElseIf cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
                cboBillingOn.Focus()
            ElseIf txtPrefix.Visible = True And AcStopPrefix = "True" Then
                txtPrefix.Focus()
            ElseIf txtCST.Visible = True And AcStopCSTNo = "True" Then
                txtCST.Focus()
            ElseIf txtTinNo.Visible = True And AcStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtPAN.Visible = True And AcStopPAN = "True" Then
                txtPAN.Focus()
            ElseIf txtAadhaar.Visible = True And AcStopAadhaar = "True" Then
                txtAadhaar.Focus()
            ElseIf txtStateCode.Visible = True And AcStopStateCode = "True" Then
                txtStateCode.Focus()
            ElseIf cboState.Visible = True And AcStopState = "True" Then
                cboState.Focus()
            ElseIf txtGSTIN.Visible = True And AcStopGSTIN = "True" Then
                txtGSTIN.Focus()
            ElseIf txtDLNo.Visible = True And AcStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtEmail.Visible = True And AcStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtMobileNo.Visible = True And AcStopMobileNo = "True" Then
                txtMobileNo.Focus()
            ElseIf txtAddress1.Visible = True And AcStopAddress = "True" Then
                txtAddress1.Focus()
            Else
                txtAcName.Focus()
            End If
        End If
    End Sub

    Private Sub cboCreditAllow_Invalidated(sender As System.Object, e As System.Windows.Forms.InvalidateEventArgs) Handles cboCreditAllow.Invalidated

    End Sub

    ''' <summary>
    ''' Enter continues the same forward chain from just after the credit-allowed box, beginning at
    ''' txtCreditDays. Left walks back through every earlier field, the city box included.
    ''' </summary>
    Private Sub cboCreditAllow_KeyDown1(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cboCreditAllow.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtCreditDays.Visible = True And AcStopCreditDays = "True" Then
                txtCreditDays.Focus()
            ElseIf txtCreditLimit.Visible = True And AcStopCreditLimit = "True" Then
                txtCreditLimit.Focus()
            ElseIf txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
                txtLockingDays.Focus()
            ElseIf txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
                txtBillsForLocking.Focus()
            ElseIf cboStatus.Visible = True And AcStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf cboDuesAdjust.Visible = True And AcStopDuesAdjust = "True" Then
                cboDuesAdjust.Focus()
            ElseIf cboMode.Visible = True And AcStopMode = "True" Then
                cboMode.Focus()
            ElseIf txtWages.Visible = True And AcStopWages = "True" Then
                txtWages.Focus()
            ElseIf txtODr.Visible = True And AcStopODr = "True" Then
                txtODr.Focus()
            ElseIf txtOCr.Visible = True And AcStopOCr = "True" Then
                txtOCr.Focus()
            ElseIf dtpOpDate.Visible = True And AcStopOpDate = "True" Then
                dtpOpDate.Focus()
            Else
                ' Saving here has the same result as pressing Enter on the last field of the form.
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Left Then
            ' This backward order mirrors the forward order. Keeping both lists in step matters
            ' when a field is added or moved, or Enter and Left stop disagreeing about neighbours.
            If txtCreditDisc.Visible = True And AcStopCreditDisc = "True" Then
                txtCreditDisc.Focus()
            ElseIf txtCashDisc.Visible = True And AcStopCashDisc = "True" Then
                txtCashDisc.Focus()
            ElseIf cboSalesMan.Visible = True And AcStopCashDisc = "True" Then
                cboSalesMan.Focus()
            ElseIf cboStation.Visible = True And AcStopStation = "True" Then
                cboStation.Focus()
            ElseIf cboCity.Visible = True And AcStopCity = "True" Then
                cboCity.Focus()
            ElseIf cboType.Visible = True And AcStopMS = "True" Then
                cboType.Focus()
            ElseIf txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
                txtNameToPrint.Focus()
            ElseIf cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
                cboBillingOn.Focus()
            ElseIf txtPrefix.Visible = True And AcStopPrefix = "True" Then
                txtPrefix.Focus()
            ElseIf txtCST.Visible = True And AcStopCSTNo = "True" Then
                txtCST.Focus()
            ElseIf txtTinNo.Visible = True And AcStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtPAN.Visible = True And AcStopPAN = "True" Then
                txtPAN.Focus()
            ElseIf txtAadhaar.Visible = True And AcStopAadhaar = "True" Then
                txtAadhaar.Focus()
            ElseIf txtStateCode.Visible = True And AcStopStateCode = "True" Then
                txtStateCode.Focus()
            ElseIf cboState.Visible = True And AcStopState = "True" Then
                cboState.Focus()
            ElseIf txtGSTIN.Visible = True And AcStopGSTIN = "True" Then
                txtGSTIN.Focus()
            ElseIf txtDLNo.Visible = True And AcStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtEmail.Visible = True And AcStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtMobileNo.Visible = True And AcStopMobileNo = "True" Then
                txtMobileNo.Focus()
            ElseIf txtAddress1.Visible = True And AcStopAddress = "True" Then
                txtAddress1.Focus()
            Else
                txtAcName.Focus()
            End If
        End If
    End Sub

    Private Sub PicControlRoom_Click_1(sender As System.Object, e As System.EventArgs) Handles PicControlRoom.Click
        ' Opens the account control window only when the permission string AccountControlRoom is
        ' exactly "True". Otherwise MsgPermision runs and nothing opens.
        If AccountControlRoom = "True" Then
            ' Setting MdiParent before Show makes the window appear inside MDIForm2 as a child
            ' window instead of as a separate top-level form.
            frmAccountControl.MdiParent = MDIForm2
            frmAccountControl.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub PicRefresh_Click_1(sender As System.Object, e As System.EventArgs) Handles PicRefresh.Click
        ' Refreshes by running the form's Load handler again, so everything Load sets up is
        ' repeated.
        Call frmAccountMaster_Load(Me, e)
    End Sub

    Private Sub txtODr_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtODr.GotFocus
        ' Plays a spoken prompt for the debit field only when BackgroundMusic is "True" and the
        ' audio file exists. A missing file is skipped silently and raises no error.
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\DebitAmountT.mp3"
            If System.IO.File.Exists(Var1) = True Then
                ' Hands the path to the Windows Media Player control on frmVideo. This replaces
                ' whatever that control was playing.
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    Private Sub txtODr_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles txtODr.KeyDown
        ' Resets the flag on every key so a rejected key does not block the next one. KeyDown runs
        ' before KeyPress, which reads this flag.
        nonNumberEntered = False
        ' The keys let through are the top-row digits 0-9, the keypad digits, Backspace, the
        ' keypad decimal point and the main period key. A digit key with Shift, such as Shift+1,
        ' is flagged.
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            ' Example: "A" has KeyCode 65, which is outside D0–D9 (48–57) and the
                            ' keypad range. It is also not Back, Decimal or OemPeriod, so it is
                            ' flagged and its character is later dropped. Enter and the arrow keys
                            ' are flagged too.
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        ' Navigation runs after the filter in the same KeyDown. Enter from the debit box goes to
        ' the credit box, then to the opening date, and saves only if neither is available.
        If e.KeyCode = Keys.Enter Then
            If txtOCr.Visible = True And AcStopOCr = "True" Then
                txtOCr.Focus()
            ElseIf dtpOpDate.Visible = True And AcStopOpDate = "True" Then
                dtpOpDate.Focus()
            Else
                CmdSave_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up, not Left, moves backward from this box, because Left has to stay free for moving
            ' the caret inside the number. The chain runs from txtWages back to txtAcName.
            If txtWages.Visible = True And AcStopWages = "True" Then
                txtWages.Focus()
            ElseIf cboMode.Visible = True And AcStopMode = "True" Then
                cboMode.Focus()
            ElseIf cboDuesAdjust.Visible = True And AcStopDuesAdjust = "True" Then
                cboDuesAdjust.Focus()
            ElseIf cboStatus.Visible = True And AcStopStatus = "True" Then
                cboStatus.Focus()
            ElseIf txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
                txtBillsForLocking.Focus()
            ElseIf txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
                txtLockingDays.Focus()
            ElseIf txtCreditLimit.Visible = True And AcStopCreditLimit = "True" Then
                txtCreditLimit.Focus()
            ElseIf txtCreditDays.Visible = True And AcStopCreditDays = "True" Then
                txtCreditDays.Focus()
            ElseIf cboCreditAllow.Visible = True And AcStopCreditAllow = "True" Then
                cboCreditAllow.Focus()
            ElseIf txtCreditDisc.Visible = True And AcStopCreditDisc = "True" Then
                txtCreditDisc.Focus()
            ElseIf txtCashDisc.Visible = True And AcStopCashDisc = "True" Then
                txtCashDisc.Focus()
            ElseIf cboSalesMan.Visible = True And AcStopCashDisc = "True" Then
                cboSalesMan.Focus()
            ElseIf cboStation.Visible = True And AcStopStation = "True" Then
                cboStation.Focus()
            ElseIf cboCity.Visible = True And AcStopCity = "True" Then
                cboCity.Focus()
            ElseIf cboType.Visible = True And AcStopMS = "True" Then
                cboType.Focus()
            ElseIf txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
                txtNameToPrint.Focus()
            ElseIf cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
                cboBillingOn.Focus()
            ElseIf txtPrefix.Visible = True And AcStopPrefix = "True" Then
                txtPrefix.Focus()
            ElseIf txtCST.Visible = True And AcStopCSTNo = "True" Then
                txtCST.Focus()
            ElseIf txtTinNo.Visible = True And AcStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtPAN.Visible = True And AcStopPAN = "True" Then
                txtPAN.Focus()
            ElseIf txtAadhaar.Visible = True And AcStopAadhaar = "True" Then
                txtAadhaar.Focus()
            ElseIf txtStateCode.Visible = True And AcStopStateCode = "True" Then
                txtStateCode.Focus()
            ElseIf cboState.Visible = True And AcStopState = "True" Then
                cboState.Focus()
            ElseIf txtGSTIN.Visible = True And AcStopGSTIN = "True" Then
                txtGSTIN.Focus()
            ElseIf txtDLNo.Visible = True And AcStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtEmail.Visible = True And AcStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtMobileNo.Visible = True And AcStopMobileNo = "True" Then
                txtMobileNo.Focus()
            ElseIf txtAddress1.Visible = True And AcStopAddress = "True" Then
                txtAddress1.Focus()
            Else
                txtAcName.Focus()
            End If
        End If
    End Sub

    Private Sub txtODr_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles txtODr.KeyPress
        ' Suppresses the character only when the preceding KeyDown flagged its key. This check
        ' works on key codes, so typed text such as pasted input does not pass through this
        ' filter.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtOCr_GotFocus(sender As System.Object, e As System.EventArgs) Handles txtOCr.GotFocus
        ' Works like the debit prompt but uses the credit-amount audio file. It overwrites the
        ' shared Var1 with its own path.
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\CreditAmountT.mp3"
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
End Class
