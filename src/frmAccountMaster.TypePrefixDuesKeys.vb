' Drives keyboard navigation and small field clean-ups on the account master form. Enter, Up and
' Left keys move focus along fixed chains of controls, skipping any control that is hidden,
' read-only where checked, or whose matching AcStop setting is not the text "True"; when a chain
' runs out it calls CmdSave_Click for account fields or cmdOk_Click for the voucher fields.
' Focusing the search combo refills it and resets the buttons, and picking an account reloads it
' and its dues grid. Amount boxes are reformatted to two decimals on leaving, some fields play an
' audio prompt on focus, and three boxes filter keys through the shared nonNumberEntered flag,
' which each KeyDown sets before the matching KeyPress reads it.
Imports System.Data.SqlClient
Imports System.Math
Imports System.IO
Imports System.Management

Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Enter moves on to the second opening date or submits with cmdOk_Click. Up walks back through
    ''' credit, debit, due date and dated in that order, and falls back to the invoice number, which
    ''' is the only target with no condition, so Up always lands somewhere.
    ''' </summary>
    Private Sub txtRemarks_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' VB's And is not short-circuit, so every part is evaluated; the AcStop values are
            ' compared as text, so only a value equal to "True" enables the stop.
            If dtpOpDate2.Visible = True And AcStopOpDate2 = "True" Then
                dtpOpDate2.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.Up Then
            If txtCredit.ReadOnly = False And txtCredit.Visible = True And AcStopCredit = "True" Then
                txtCredit.Focus()
            ElseIf txtDebit.ReadOnly = False And txtDebit.Visible = True And AcStopDebit = "True" Then
                txtDebit.Focus()
            ElseIf dtpDueDate.Visible = True And AcStopDueDate = "True" Then
                dtpDueDate.Focus()
            ElseIf dtpDated.Visible = True And AcStopDated = "True" Then
                dtpDated.Focus()
            Else
                txtInvNo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter goes to the company combo whenever it is visible; unlike the other stops it has no
    ''' AcStop check. Otherwise the entry is submitted. Up starts one step further forward than in
    ''' the remarks handler, trying remarks first and then the same backward chain.
    ''' </summary>
    Private Sub dtpOpDate2_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpOpDate2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboCompany.Visible = True Then
                cboCompany.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.Up Then
            If txtRemarks.Visible = True And AcStopRemarks = "True" Then
                txtRemarks.Focus()
            ElseIf txtCredit.ReadOnly = False And txtCredit.Visible = True And AcStopCredit = "True" Then
                txtCredit.Focus()
            ElseIf txtDebit.ReadOnly = False And txtDebit.Visible = True And AcStopDebit = "True" Then
                txtDebit.Focus()
            ElseIf dtpDueDate.Visible = True And AcStopDueDate = "True" Then
                dtpDueDate.Focus()
            ElseIf dtpDated.Visible = True And AcStopDated = "True" Then
                dtpDated.Focus()
            Else
                txtInvNo.Focus()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Shows the history group and puts the cursor in its text box; cmdOut_Click_1 hides it again.
    ''' </summary>
    Private Sub cmdHistory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHistory.Click
        grpHistory.Visible = True
        txtHistory.Focus()
    End Sub
    Private Sub cmdOut_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut.Click
        grpHistory.Visible = False
    End Sub

    ''' <summary>
    ''' A blank name to print defaults to the account name, and the result is then proper-cased
    ''' either way, so "RAM TRADERS" is stored as "Ram Traders".
    ''' </summary>
    Private Sub txtNameToPrint_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNameToPrint.LostFocus
        If txtNameToPrint.Text = "" Then
            txtNameToPrint.Text = txtAcName.Text
        End If

        txtNameToPrint.Text = StrConv(txtNameToPrint.Text, VbStrConv.ProperCase, 3)

    End Sub

    ''' <summary>
    ''' Puts the buttons back in browse state: Save and OK are disabled while the other commands are
    ''' enabled. Both panels get True passed to their read-only helper and False to their enabled
    ''' helper.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdGrid.Enabled = True
        cmdSave.Enabled = False
        cmdAdd.Enabled = True
        cmdModify.Enabled = True
        cmdCancel.Enabled = True
        cmdOk.Enabled = False

        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)

        ReadOnlyPanel2(True)
        EnabledTruePanel2(False)
    End Sub

    ''' <summary>
    ''' Each time the search combo gets focus it closes the history group, resets the buttons to
    ''' browse state, sets flagSubmit and reloads the account names, so names added elsewhere
    ''' appear.
    ''' </summary>
    Private Sub cboSearch_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearch.GotFocus
        cmdOut_Click_1(Me, e)
        cmdOut2_Click(Me, e)

        flagSubmit = True

        ' Both queries list only rows with DeleteMode 'N'; when SecurityAlert is "Yes" rows whose
        ' Status is 'Hide' are also left out.
        If SecurityAlert = "Yes" Then
            FillCombo(cboSearch, conSoft, "select AccountName from tblAccountMaster where DeleteMode='N' and Status<>'Hide'  order by AccountName ", "AccountName", "")
        Else
            FillCombo(cboSearch, conSoft, "select AccountName from tblAccountMaster where DeleteMode='N' order by AccountName ", "AccountName", "")
        End If
        ' Opening the list straight away lets the user pick a name without clicking.
        cboSearch.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Handles cboSearch despite its name; Enter moves focus to the Add button.
    ''' </summary>
    Private Sub cboUpdate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdAdd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Handles cboSearch despite its name. Picking an account clears the voucher entry fields and
    ''' message, and resets the three date pickers to the date held in MDIForm2's today picker.
    ''' </summary>
    Private Sub cboUpdate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearch.SelectedIndexChanged
        txtInvNo.Text = ""
        txtDebit.Text = ""
        txtCredit.Text = ""
        txtRemarks.Text = ""
        lblMsg.Text = ""

        dtpOpDate2.Value = CDate(MDIForm2.dtpToday.Text)
        dtpDated.Value = CDate(MDIForm2.dtpToday.Text)
        dtpDueDate.Value = CDate(MDIForm2.dtpToday.Text)
        ' Single quotes are doubled so a name such as "Sai's Store" becomes 'Sai''s Store' inside
        ' the SQL literal. The dues grid is filled after Load runs for the chosen name.
        Call Load("select * from tblAccountMaster where AccountName='" & Replace(cboSearch.Text, "'", "''") & "' ")
        Call fillgridDues()
    End Sub


    ''' <summary>
    ''' Opening the list on focus lets the user choose a type with the arrow keys at once.
    ''' </summary>
    Private Sub cboType_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboType.GotFocus
        cboType.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves forward through the location, discount, credit, locking, status, mode, wages and
    ''' opening balance fields and saves when none qualifies. The salesman combo is gated by
    ''' AcStopCashDisc, the same flag as the cash discount box.
    ''' </summary>
    Private Sub cboType_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboType.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboCity.Visible = True And AcStopCity = "True" Then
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
        ' Left walks backward from name to print through the tax, identity and contact fields to
        ' the address, falling back to the account name.
        If e.KeyCode = Keys.Left Then
            If txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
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
    ''' The prefix is upper-cased only when leaving with Enter or Up, so "ab" becomes "AB"; leaving
    ''' by mouse keeps the typed case. Enter then tries billing-on, name to print and type before
    ''' joining the same forward chain as the type combo.
    ''' </summary>
    Private Sub txtPrefix_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrefix.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPrefix.Text = UCase(txtPrefix.Text)
            If cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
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
        ' Up skips billing-on and name to print, which come after the prefix, and starts the
        ' backward chain at the CST number.
        If e.KeyCode = Keys.Up Then
            txtPrefix.Text = UCase(txtPrefix.Text)
            If txtCST.Visible = True And AcStopCSTNo = "True" Then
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
    ''' Blank is left as is; otherwise the text is parsed as a decimal and rewritten with two
    ''' places, so "1500" becomes "1500.00" and "12.3" becomes "12.30".
    ''' </summary>
    Private Sub txtCreditLimit_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCreditLimit.LostFocus
        If txtCreditLimit.Text = "" Then Exit Sub
        txtCreditLimit.Text = Format(CDec(txtCreditLimit.Text), "0.00")
    End Sub

    ''' <summary>
    ''' Same two-decimal rule as the credit limit, applied to the voucher credit amount.
    ''' </summary>
    Private Sub txtCredit_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCredit.LostFocus
        If txtCredit.Text = "" Then Exit Sub
        txtCredit.Text = Format(CDec(txtCredit.Text), "0.00")

    End Sub

    ''' <summary>
    ''' Same two-decimal rule, applied to the voucher debit amount.
    ''' </summary>
    Private Sub txtDebit_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtDebit.LostFocus
        If txtDebit.Text = "" Then Exit Sub
        txtDebit.Text = Format(CDec(txtDebit.Text), "0.00")

    End Sub

    ''' <summary>
    ''' When BackgroundMusic is "True", builds a path under the Files\Audio folder beside the
    ''' executable and hands it to the player on frmVideo only if the file exists. Var1 is a shared
    ''' variable and is overwritten by each prompt.
    ''' </summary>
    Private Sub txtInvNo_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInvNo.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\InvoiceNoT.mp3"

            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter always goes to the dated picker, with no visibility or AcStop check.
    ''' </summary>
    Private Sub txtInvNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpDated.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same prompt pattern as the invoice number, but the player volume is set to 100 before the
    ''' file is assigned.
    ''' </summary>
    Private Sub dtpDueDate_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDueDate.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\DueDateT.mp3"

            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.settings.volume = 100
                frmVideo.VideoPlayer.URL = Var1
            End If

        End If
    End Sub

    ''' <summary>
    ''' Enter moves forward to debit, credit, remarks or the second opening date, and submits with
    ''' cmdOk_Click if none qualifies. Up returns to the dated picker or, failing that, the invoice
    ''' number.
    ''' </summary>
    Private Sub dtpDueDate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDueDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtDebit.ReadOnly = False And txtDebit.Visible = True And AcStopDebit = "True" Then
                txtDebit.Focus()
            ElseIf txtCredit.ReadOnly = False And txtCredit.Visible = True And AcStopCredit = "True" Then
                txtCredit.Focus()
            ElseIf txtRemarks.Visible = True And AcStopRemarks = "True" Then
                txtRemarks.Focus()
            ElseIf dtpOpDate2.Visible = True And AcStopOpDate2 = "True" Then
                dtpOpDate2.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.Up Then
            If dtpDated.Visible = True And AcStopDated = "True" Then
                dtpDated.Focus()
            Else
                txtInvNo.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Audio prompt for the dated field, also forcing volume 100 first.
    ''' </summary>
    Private Sub dtpDated_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dtpDated.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\DateT.mp3"

            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.settings.volume = 100
                frmVideo.VideoPlayer.URL = Var1
            End If

        End If
    End Sub

    ''' <summary>
    ''' Enter first copies the dated value into the due date, so the due date defaults to the
    ''' document date even when its own stop is skipped.
    ''' </summary>
    Private Sub dtpDated_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDated.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpDueDate.Text = dtpDated.Text
            If dtpDueDate.Visible = True And AcStopDueDate = "True" Then
                dtpDueDate.Focus()
            ElseIf txtDebit.ReadOnly = False And txtDebit.Visible = True And AcStopDebit = "True" Then
                txtDebit.Focus()
            ElseIf txtCredit.ReadOnly = False And txtCredit.Visible = True And AcStopCredit = "True" Then
                txtCredit.Focus()
            ElseIf txtRemarks.Visible = True And AcStopRemarks = "True" Then
                txtRemarks.Focus()
            ElseIf dtpOpDate2.Visible = True And AcStopOpDate2 = "True" Then
                dtpOpDate2.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up always returns to the invoice number, the first field of the voucher chain.
        If e.KeyCode = Keys.Up Then
            txtInvNo.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Key filter for a digits-only box. A key passes if it is a top-row digit (codes 48 to 57)
    ''' without Shift, a keypad digit (96 to 105) or Backspace (8). Shift+5, for example, fails the
    ''' first test and is not in the other ranges, so the flag is set and KeyPress drops the '%'.
    ''' </summary>
    Private Sub txtAreaSl_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAreaSl.KeyDown
        nonNumberEntered = False
        If e.KeyCode < 48 OrElse e.KeyCode > 57 OrElse e.Shift Then
            If e.KeyCode < 96 OrElse e.KeyCode > 105 Then
                If e.KeyCode <> 8 Then
                    nonNumberEntered = True
                End If
            End If
        End If

        ' Enter is flagged too, but the move happens here in KeyDown; only the Enter character
        ' itself is dropped in KeyPress.
        If e.KeyCode = Keys.Enter Then
            txtMarzine.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtBank.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Same filter as the area serial, but the keypad decimal key and the period key are also
    ''' accepted, so amounts such as "2.5" can be typed.
    ''' </summary>
    Private Sub txtMarzine_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMarzine.KeyDown
        nonNumberEntered = False
        If e.KeyCode < 48 OrElse e.KeyCode > 57 OrElse e.Shift Then
            If e.KeyCode < 96 OrElse e.KeyCode > 105 Then
                If e.KeyCode <> 8 Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            txtLastRate.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtAreaSl.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Only Backspace, Y and N pass, so digits and other letters are blocked. Y and N share a key
    ''' code in either case, so both "y" and "Y" get through.
    ''' </summary>
    Private Sub txtLastRate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLastRate.KeyDown
        nonNumberEntered = False
        If e.KeyCode <> 8 Then
            If e.KeyCode <> Keys.Y Then
                If e.KeyCode <> Keys.N Then
                    nonNumberEntered = True
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            txtTransport.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtMarzine.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Discarding the character here blocks it from the text box; the flag was just set by the
    ''' KeyDown for the same keystroke, which fires first.
    ''' </summary>
    Private Sub txtLastRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLastRate.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the flag from txtMarzine_KeyDown; since each KeyDown resets the shared flag, a blocked
    ''' key in one box does not affect another.
    ''' </summary>
    Private Sub txtMarzine_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMarzine.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Drops the character when txtAreaSl_KeyDown flagged the key as not a digit or Backspace.
    ''' </summary>
    Private Sub txtAreaSl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAreaSl.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

End Class
