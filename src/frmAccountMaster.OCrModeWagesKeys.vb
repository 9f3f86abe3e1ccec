' Moves focus between the account-master input controls from the keyboard and limits txtOCr and
' txtWages to digits, the decimal point and Backspace. Each KeyDown handler first records in the
' shared nonNumberEntered flag whether the key is allowed. The matching KeyPress handler then
' reads that flag and discards the character. Enter walks forward to the next visible control
' whose AcStop... setting is the string "True", and calls CmdSave_Click when none is left. Up, or
' Left in cboMode, walks backward through the same kind of chain and ends at txtAcName. Several
' combos open their lists on focus, and cboState reloads its items each time it gets focus.
Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

#Region "Control KeyDown Event"
    ''' <summary>
    ''' Sets the nonNumberEntered flag for txtOCr and, on Enter or Up, picks the next control to
    ''' focus by checking candidates in a fixed order.
    ''' </summary>
    Private Sub txtOCr_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOCr.KeyDown
        ' Reset on every key so a rejected key does not block the keys after it. The flag is
        ' shared with txtWages, and each KeyDown overwrites it.
        nonNumberEntered = False
        Select Case e.KeyCode
            ' These codes are the top-row digits (48-57), the keypad digits (96-105), the keypad
            ' decimal (110), the period key (190) and Backspace (8). Only the key code is tested,
            ' so any other key, Enter and the arrows included, sets the flag.
            Case 48 To 57, 96 To 105, 110, 190, 8 'Allow Only #
                'Do Nothing
            Case Else
                ' KeyPress for this keystroke fires after KeyDown and reads this value to drop the
                ' typed character.
                nonNumberEntered = True
        End Select
        ' This second Select runs whatever the first one decided. Enter and Up therefore still
        ' navigate even though they were marked as non-numeric.
        Select Case e.KeyCode
            Case Keys.Enter
                ' Enter only moves on to dtpOpDate if it is both visible and enabled as a stop.
                ' Otherwise txtOCr counts as the last stop and the record is saved.
                If dtpOpDate.Visible = True And AcStopOpDate = "True" Then
                    dtpOpDate.Focus()
                Else
                    ' The KeyEventArgs is passed on as the EventArgs of the save button's click
                    ' handler.
                    CmdSave_Click(Me, e)
                End If
            ' Up moves backward. The first control in this list that is visible and has its stop
            ' setting equal to "True" gets focus, and the rest are skipped.
            Case Keys.Up
                ' Example: if txtODr is hidden but txtWages is visible with AcStopWages = "True",
                ' Up from txtOCr lands on txtWages and cboMode is never checked.
                If txtODr.Visible = True And AcStopODr = "True" Then
                    txtODr.Focus()
                ElseIf txtWages.Visible = True And AcStopWages = "True" Then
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
                    ' This is the fallback when no earlier control qualifies. txtAcName is focused
                    ' without any visibility or stop check.
                    txtAcName.Focus()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' Suppresses the character when the KeyDown that came just before it marked the key as not
    ''' allowed.
    ''' </summary>
    Private Sub txtOCr_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtOCr.KeyPress
        ' Setting Handled keeps the character out of the text box. The key still reached KeyDown,
        ' so navigation already happened.
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Opens the list as soon as the combo is entered, whether by Enter from an earlier field or by
    ''' the backward chains.
    ''' </summary>
    Private Sub cboMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        cboMode.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Unlike the text boxes, this combo does not filter keys. It navigates backward on Left rather
    ''' than Up, since Up and Down move through the list.
    ''' </summary>
    Private Sub cboMode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMode.KeyDown
        Select Case e.KeyCode
            ' Enter tries txtWages, then txtODr, then txtOCr, then dtpOpDate, skipping any that
            ' are hidden or not enabled as stops, and saves if none qualifies.
            Case Keys.Enter
                If txtWages.Visible = True And AcStopWages = "True" Then
                    txtWages.Focus()
                ElseIf txtODr.Visible = True And AcStopODr = "True" Then
                    txtODr.Focus()
                ElseIf txtOCr.Visible = True And AcStopOCr = "True" Then
                    txtOCr.Focus()
                ElseIf dtpOpDate.Visible = True And AcStopOpDate = "True" Then
                    dtpOpDate.Focus()
                Else
                    ' Reached when cboMode is the last active stop on the form, so Enter here
                    ' saves the record.
                    CmdSave_Click(Me, e)
                End If
            ' Left starts the backward chain at cboDuesAdjust, which is the control just before
            ' cboMode in this ordering.
            Case Keys.Left
                ' Each condition uses And, so both the Visible test and the string comparison are
                ' evaluated before the branch is chosen.
                If cboDuesAdjust.Visible = True And AcStopDuesAdjust = "True" Then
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
                    ' Same unconditional fallback as in the other backward chains.
                    txtAcName.Focus()
                End If
        End Select
    End Sub

#End Region

    ''' <summary>
    ''' Same filtering and navigation pattern as txtOCr, with the chains shifted to start from
    ''' txtWages's position.
    ''' </summary>
    Private Sub txtWages_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWages.KeyDown
        ' Cleared per keystroke. This is the same field txtOCr uses, which is safe only because
        ' KeyDown always runs before KeyPress for the focused control.
        nonNumberEntered = False
        Select Case e.KeyCode
            Case 48 To 57, 96 To 105, 110, 190, 8 'Allow Only #
                'Do Nothing
            Case Else
                nonNumberEntered = True
        End Select
        ' Navigation runs even for keys the first Select rejected.
        Select Case e.KeyCode
            Case Keys.Enter
                ' Example: with txtODr hidden and txtOCr visible with AcStopOCr = "True", Enter
                ' goes to txtOCr. With all three later controls skipped, Enter saves.
                If txtODr.Visible = True And AcStopODr = "True" Then
                    txtODr.Focus()
                ElseIf txtOCr.Visible = True And AcStopOCr = "True" Then
                    txtOCr.Focus()
                ElseIf dtpOpDate.Visible = True And AcStopOpDate = "True" Then
                    dtpOpDate.Focus()
                Else
                    CmdSave_Click(Me, e)
                End If
            ' Up checks cboMode first because it sits just before txtWages in the ordering. From
            ' there the list continues as in the other backward chains.
            Case Keys.Up
                ' A control is a stop only when its setting is exactly the string "True". Any
                ' other value, including an empty one, makes the chain skip it.
                If cboMode.Visible = True And AcStopMode = "True" Then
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
                    ' Focused when no earlier field is both visible and enabled as a stop.
                    txtAcName.Focus()
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Reads the flag that txtWages_KeyDown set for this same keystroke.
    ''' </summary>
    Private Sub txtWages_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWages.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Opens the dues-adjust list on entry, as cboMode does.
    ''' </summary>
    Private Sub cboDuesAdjust_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDuesAdjust.GotFocus
        cboDuesAdjust.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Plays an optional audio cue, reloads the state list from the database, then opens it. This
    ''' runs on every focus, so edits to the master table appear without reopening the form.
    ''' </summary>
    Private Sub cboState_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboState.GotFocus
        ' In a single-line If, every statement after Then belongs to it. The File.Exists check and
        ' the URL assignment therefore run only when BackgroundMusic is "True". A missing file
        ' simply plays nothing.
        If BackgroundMusic = "True" Then Var1 = Application.StartupPath & "\Files\Audio\StateS.mp3" : If System.IO.File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
        ' Takes the Name column of tblGeneralMaster rows in the 'State Code' group, sorted
        ' alphabetically, so the list order follows Name.
        FillCombo(cboState, conSoft, "select Name from tblGeneralMaster where Groupp='State Code' order by Name", "Name", "")
        ' Opened only after the refill, so the list shown is the freshly loaded one.
        cboState.DroppedDown = True
    End Sub
End Class
