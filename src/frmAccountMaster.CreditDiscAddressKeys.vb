' Handles keyboard navigation and focus-time audio for the account master's credit-discount,
' address and contact fields. On Enter, a handler moves focus forward to the first later field
' that is visible and whose AcStop setting is the string "True". If no field qualifies, it calls
' CmdSave_Click to save. On Up, a handler moves focus back through the same fields in reverse
' order. The Enter sequences in txtCreditDisc, txtAddress1 and txtMobileNo are parts of one field
' order, so a change to that order must be repeated in each. The GotFocus handlers share the Var1
' field and set the player URL on frmVideo only when BackgroundMusic is "True" and the audio file
' exists.
Imports System.IO

Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets nonNumberEntered to describe the current key, then handles Enter and Up navigation from
    ''' the credit discount box.
    ''' </summary>
    Private Sub txtCreditDisc_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCreditDisc.KeyDown

        ' The flag is cleared on every key press, so it describes only the current key and never a
        ' value left over from the previous one.
        nonNumberEntered = False
        ' A key is flagged when it is not a top-row digit, or when Shift is held, and also not a
        ' numpad digit, Backspace or the numpad decimal key. Shift+5 passes the outer test and the
        ' three inner tests, so it is flagged. NumPad7 fails the numpad test, so it stays
        ' unflagged. The top-row period is not Keys.Decimal, so it is flagged. Enter and Up are
        ' flagged as well, because they are not digits.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        nonNumberEntered = True
                    End If
                End If
            End If
        End If
        ' Enter continues the shared field order from the field after credit discount. A branch is
        ' taken only when the control is visible and its AcStop string equals "True" exactly. Any
        ' other value, such as "False" or an empty string, skips that field.
        If e.KeyCode = Keys.Enter Then
            If cboCreditAllow.Visible = True And AcStopCreditAllow = "True" Then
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
                ' This is reached only when none of the later fields is visible and switched on.
                ' The save handler then runs directly and receives this KeyEventArgs as its event
                ' arguments.
                CmdSave_Click(Me, e)
            End If
        End If
        ' Up walks the shared order backward from cash discount toward the first address line. If
        ' no earlier field qualifies, focus lands on txtAcName.
        If e.KeyCode = Keys.Up Then
            If txtCashDisc.Visible = True And AcStopCashDisc = "True" Then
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
    ''' <summary>
    ''' Plays a spoken cue for the address field when background audio is on.
    ''' </summary>
    Private Sub txtAddress1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress1.GotFocus
        If BackgroundMusic = "True" Then
            ' Var1 is a shared field, so each GotFocus handler overwrites the path that the one
            ' before it set.
            Var1 = Application.StartupPath & "\Files\Audio\AddressT.mp3"
            ' The URL is assigned only when the file exists. A missing file leaves the player's
            ' current source unchanged and raises no error.
            If File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
    ''' <summary>
    ''' On Enter, applies the configured letter case to the first address line and then moves to the
    ''' first qualifying field in the full forward order. On Up, it returns to the account name.
    ''' </summary>
    Private Sub txtAddress1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Only "Upper Case" and "Proper Case" change the text. For example, "main road"
            ' becomes "MAIN ROAD" or "Main Road". Any other TextCase value leaves the text as
            ' typed.
            If TextCase = "Upper Case" Then
                txtAddress1.Text = StrConv(txtAddress1.Text, VbStrConv.Uppercase, 3)
            ElseIf TextCase = "Proper Case" Then
                txtAddress1.Text = StrConv(txtAddress1.Text, VbStrConv.ProperCase, 3)
            End If
            ' This is the longest form of the forward order. The Enter chain in txtMobileNo
            ' repeats it from txtEmail onward, and the chain in txtCreditDisc repeats it from
            ' cboCreditAllow onward. Reordering here without matching those handlers makes Enter
            ' skip or revisit fields, depending on where the user starts.
            If txtMobileNo.Visible = True And AcStopMobileNo = "True" Then
                txtMobileNo.Focus()
            ElseIf txtEmail.Visible = True And AcStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtDLNo.Visible = True And AcStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtGSTIN.Visible = True And AcStopGSTIN = "True" Then
                txtGSTIN.Focus()
            ElseIf cboState.Visible = True And AcStopState = "True" Then
                cboState.Focus()
            ElseIf txtStateCode.Visible = True And AcStopStateCode = "True" Then
                txtStateCode.Focus()
            ElseIf txtAadhaar.Visible = True And AcStopAadhaar = "True" Then
                txtAadhaar.Focus()
            ElseIf txtPAN.Visible = True And AcStopPAN = "True" Then
                txtPAN.Focus()
            ElseIf txtTinNo.Visible = True And AcStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtCST.Visible = True And AcStopCSTNo = "True" Then
                txtCST.Focus()
            ElseIf txtPrefix.Visible = True And AcStopPrefix = "True" Then
                txtPrefix.Focus()
            ElseIf cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
                cboBillingOn.Focus()
            ElseIf txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
                txtNameToPrint.Focus()
            ElseIf cboType.Visible = True And AcStopMS = "True" Then
                cboType.Focus()
            ElseIf cboCity.Visible = True And AcStopCity = "True" Then
                cboCity.Focus()
            ElseIf cboStation.Visible = True And AcStopStation = "True" Then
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
                ' When every later field is hidden or switched off, pressing Enter in the address
                ' field saves the record straight away.
                CmdSave_Click(Me, e)
            End If
        End If
        ' Up always goes to txtAcName, whatever the visibility or AcStop settings of that control.
        If e.KeyCode = Keys.Up Then
            txtAcName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The second address line always applies proper case and ignores TextCase. It moves to cboCity
    ''' without checking visibility or AcStop settings.
    ''' </summary>
    Private Sub txtAddress2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddress2.Text = StrConv(txtAddress2.Text, VbStrConv.ProperCase, 3)
            cboCity.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtAddress1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The district box uses a fixed step in each direction, City before it and State after it,
    ''' with no visibility checks.
    ''' </summary>
    Private Sub txtDistric_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDistric.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDistric.Text = StrConv(txtDistric.Text, VbStrConv.ProperCase, 3)
            cboState.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            cboCity.Focus()
        End If

    End Sub
    ''' <summary>
    ''' The PIN code, reference and fax boxes form a fixed chain in the order State, PinCode,
    ''' RefrenceBy, FaxNo, MobileNo. Each Up key reverses one step of that chain.
    ''' </summary>
    Private Sub txtPinCode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPinCode.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRefrenceBy.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            cboState.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The reference name is converted to proper case before focus moves on, so "ravi kumar" is
    ''' stored as "Ravi Kumar".
    ''' </summary>
    Private Sub txtRefrenceBy_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRefrenceBy.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRefrenceBy.Text = StrConv(txtRefrenceBy.Text, VbStrConv.ProperCase, 3)
            txtFaxNo.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtPinCode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves to txtMobileNo without checking whether it is visible or switched on.
    ''' </summary>
    Private Sub txtFaxNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFaxNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMobileNo.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtRefrenceBy.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Plays the mobile-number audio cue under the same BackgroundMusic and file-exists conditions
    ''' as the address cue.
    ''' </summary>
    Private Sub txtMobileNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMobileNo.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\MobileNoT.mp3"
            If File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If

        End If
    End Sub
    ''' <summary>
    ''' Enter picks up the shared forward order at txtEmail, the field that follows the mobile
    ''' number. Like the other chains, it falls through to saving when nothing later qualifies.
    ''' </summary>
    Private Sub txtMobileNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMobileNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtEmail.Visible = True And AcStopEmail = "True" Then
                txtEmail.Focus()
            ElseIf txtDLNo.Visible = True And AcStopDLNo = "True" Then
                txtDLNo.Focus()
            ElseIf txtGSTIN.Visible = True And AcStopGSTIN = "True" Then
                txtGSTIN.Focus()
            ElseIf cboState.Visible = True And AcStopState = "True" Then
                cboState.Focus()
            ElseIf txtStateCode.Visible = True And AcStopStateCode = "True" Then
                txtStateCode.Focus()
            ElseIf txtAadhaar.Visible = True And AcStopAadhaar = "True" Then
                txtAadhaar.Focus()
            ElseIf txtPAN.Visible = True And AcStopPAN = "True" Then
                txtPAN.Focus()
            ElseIf txtTinNo.Visible = True And AcStopTINNo = "True" Then
                txtTinNo.Focus()
            ElseIf txtCST.Visible = True And AcStopCSTNo = "True" Then
                txtCST.Focus()
            ElseIf txtPrefix.Visible = True And AcStopPrefix = "True" Then
                txtPrefix.Focus()
            ElseIf cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
                cboBillingOn.Focus()
            ElseIf txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
                txtNameToPrint.Focus()
            ElseIf cboType.Visible = True And AcStopMS = "True" Then
                cboType.Focus()
            ElseIf cboCity.Visible = True And AcStopCity = "True" Then
                cboCity.Focus()
            ElseIf cboStation.Visible = True And AcStopStation = "True" Then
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
                CmdSave_Click(Me, e)
            End If
        End If
        ' Up returns to the first address line only when that line is visible and its AcStop
        ' string is "True". Otherwise it falls back to the account name.
        If e.KeyCode = Keys.Up Then
            If txtAddress1.Visible = True And AcStopAddress = "True" Then
                txtAddress1.Focus()
            Else
                txtAcName.Focus()
            End If
        End If
    End Sub
    ''' <summary>
    ''' The extra contact boxes use a fixed chain in the order MobileNo, Contact2, Contact3, Email,
    ''' with no visibility or AcStop checks.
    ''' </summary>
    Private Sub txtContact2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContact2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtContact3.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtMobileNo.Focus()
        End If
    End Sub
    Private Sub txtContact3_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtContact3.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEmail.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtContact2.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Plays the email audio cue when focus arrives, using the same shared Var1 path and existence
    ''' check as the other cues.
    ''' </summary>
    Private Sub txtEmail_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtEmail.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\EmailIdT.mp3"
            If File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If

        End If
    End Sub
End Class
