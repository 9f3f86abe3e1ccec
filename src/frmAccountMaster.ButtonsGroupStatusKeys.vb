' Handles the account master form's buttons and the keyboard and focus behaviour of its group,
' status and billing-on combos. Save checks the entry, normalises text case, fills defaults,
' confirms lookups against tblGroupMaster and tblGeneralMaster through isidexist, derives the
' state code and BillingType, and then calls Submit. Update sets the insert/update flags and
' unlocks the panels so Save can run. Delete refuses any account number already used in sales,
' purchase, note or cash-book tables. Grid swaps Panel4 for gridView and moves CancelButton to
' cmdClose until Close swaps them back. The handlers share module-level values such as Var1, Var2,
' the flags and the "True"/"False" permission strings.
Imports System.Data.OleDb
Imports Excel = Microsoft.Office.Interop.Excel

Imports System.Drawing.Printing
Imports System.IO
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Array


Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Var1 is the 1-based character position for Mid, and i only counts the iterations. For
        ' "Ram's Store", Var1 reaches 4, Var2 becomes "'", the message is shown and the save
        ' stops.
        Var1 = 1
        For i = 0 To txtAcName.TextLength - 1
            Var2 = Mid(txtAcName.Text, Var1, 1)
            Var1 = Val(Var1) + 1
            If Var2 = "'" Then
                MsgBox("This symbol (" & Var2 & ")  not allowed.")
                txtAcName.Focus()
                Exit Sub
            End If
        Next
        ' cboStatus_KeyDown calls this handler directly, which bypasses the button's disabled
        ' state, so this check is what blocks that path. It runs after the apostrophe scan, so an
        ' apostrophe is still reported first.
        If cmdSave.Enabled = False Then MsgBox("Invalid Update") : Exit Sub
        If txtAcName.Text = "" Then MsgBox("Please enter name.") : txtAcName.Focus() : Exit Sub
        If cboGroup.Text = "" Then MsgBox("Please Select Group") : cboGroup.Focus() : Exit Sub
        If cboState.Text = "" Then MsgBox("Please Select State") : cboState.Focus() : Exit Sub
        ' For Employee accounts a mode is required, but this exit only moves focus and shows no
        ' message.
        If cboGroup.Text = "Employee" And cboMode.Text = "" Then cboMode.Focus() : Exit Sub
        If cboGroup.Text = "Sundry Debtors" Then
            ' Sundry Debtors must start with no opening debit, and Sundry Creditors with no
            ' opening credit. For example, an entry of 150 gives Val 150, which is not 0, so the
            ' save is rejected.
            If Val(txtODr.Text) <> "0" Then MsgBox("Opening Debit not allowed.") : txtODr.Focus() : Exit Sub
        End If
        If cboGroup.Text = "Sundry Creditors" Then
            If Val(txtOCr.Text) <> "0" Then MsgBox("Opening Credit not allowed.") : txtOCr.Focus() : Exit Sub
        End If
        ' Any value other than exactly "Manual", including an empty one, is stored as "Auto".
        If cboDuesAdjust.Text <> "Manual" Then cboDuesAdjust.Text = "Auto"
        ' Identifier fields are upper-cased and the email is lower-cased before the defaults and
        ' lookups, so the stored values have a consistent case.
        txtDLNo.Text = UCase(txtDLNo.Text)
        txtGSTIN.Text = UCase(txtGSTIN.Text)
        txtPrefix.Text = UCase(txtPrefix.Text)
        txtLastRate.Text = UCase(txtLastRate.Text)
        txtEmail.Text = LCase(txtEmail.Text)
        txtAadhaar.Text = UCase(txtAadhaar.Text)
        txtPAN.Text = UCase(txtPAN.Text)
        ' The TextCase setting picks the case for the name, address, proprietor and partner
        ' fields. Any other setting leaves them as typed. ProperCase turns "ram traders" into "Ram
        ' Traders".
        If TextCase = "Upper Case" Then
            txtAcName.Text = StrConv(txtAcName.Text, VbStrConv.Uppercase)
            txtAddress1.Text = StrConv(txtAddress1.Text, VbStrConv.Uppercase)
            txtNameToPrint.Text = StrConv(txtNameToPrint.Text, VbStrConv.Uppercase)
            txtProprietor.Text = StrConv(txtProprietor.Text, VbStrConv.Uppercase)
            txtPartner.Text = StrConv(txtPartner.Text, VbStrConv.Uppercase)
        ElseIf TextCase = "Proper Case" Then
            txtAcName.Text = StrConv(txtAcName.Text, VbStrConv.ProperCase)
            txtAddress1.Text = StrConv(txtAddress1.Text, VbStrConv.ProperCase)
            txtNameToPrint.Text = StrConv(txtNameToPrint.Text, VbStrConv.ProperCase)
            txtProprietor.Text = StrConv(txtProprietor.Text, VbStrConv.ProperCase)
            txtPartner.Text = StrConv(txtPartner.Text, VbStrConv.ProperCase)
        End If
        ' This runs after the case conversion, so a blank print name takes the account name
        ' already in its final case.
        If txtNameToPrint.Text = "" Then txtNameToPrint.Text = txtAcName.Text
        txtFormat()
        ' Only empty fields get defaults, so Submit receives a value for each of them. Text that
        ' is only spaces is kept as it is.
        If txtCreditDays.Text = "" Then txtCreditDays.Text = "0"
        If txtLockingDays.Text = "" Then txtLockingDays.Text = "0"
        If txtBillsForLocking.Text = "" Then txtBillsForLocking.Text = "0"
        If txtAreaSl.Text = "" Then txtAreaSl.Text = "01"
        If txtMarzine.Text = "" Then txtMarzine.Text = "0.00"
        If txtLastRate.Text = "" Then txtLastRate.Text = "N"
        If cboBillingOn.Text = "" Then cboBillingOn.Text = "Sales Rate A"
        If cboCreditAllow.Text = "" Then cboCreditAllow.Text = "Yes"
        If cboType.Text = "" Then cboType.Text = "M/s"
        If cboStatus.Text = "" Then cboStatus.Text = "Show"


        ' Each lookup doubles single quotes before embedding the text in SQL, and treats a false
        ' result from isidexist as an invalid entry. Group and billing-on are always checked.
        ' Because billing-on was defaulted to "Sales Rate A" above, that name must exist under
        ' 'Billing On'. City, station and salesman are checked only when filled.
        If isidexist("select count(Name) from tblGroupMaster where  Name = '" & Replace(cboGroup.Text, "'", "''") & "' and Groupp='Account' ") = False Then MsgBox("Invalid Group") : cboGroup.Focus() : Exit Sub
        If isidexist("select count(Name) from tblGroupMaster where  Name = '" & Replace(cboBillingOn.Text, "'", "''") & "' and Groupp='Billing On' ") = False Then MsgBox("Invalid Billing On") : cboBillingOn.Focus() : Exit Sub
        If cboCity.Text <> "" And isidexist("select count(Name) from tblGeneralMaster where  Name = '" & Replace(cboCity.Text, "'", "''") & "' and Groupp='City' ") = False Then MsgBox("Invalid City") : cboCity.Focus() : Exit Sub
        If cboStation.Text <> "" And isidexist("select count(Name) from tblGeneralMaster where  Name = '" & Replace(cboStation.Text, "'", "''") & "' and Groupp='Station' ") = False Then MsgBox("Invalid Station") : cboStation.Focus() : Exit Sub
        If cboSalesMan.Text <> "" And isidexist("select count(Name) from tblGeneralMaster where  Name = '" & Replace(cboSalesMan.Text, "'", "''") & "' and Groupp='Sales Man' ") = False Then MsgBox("Invalid Sales Man") : cboSalesMan.Focus() : Exit Sub
        If cboState.Text <> "" And isidexist("select count(Name) from tblGeneralMaster where  Name = '" & Replace(cboState.Text, "'", "''") & "' and Groupp='State Code' ") = False Then MsgBox("Invalid State") : cboState.Focus() : Exit Sub
        ' cboState was already required at the start, so this block always runs when the save
        ' reaches this point.
        If cboState.Text <> "" Then
            ' The state code is looked up only when the box is empty, so a code typed by hand is
            ' kept even if it belongs to a different state. The query filters on Name alone and
            ' takes the first row.
            If txtStateCode.Text = "" Then
                mytable = getSQLResult("Select C1 from tblGeneralMaster where Name='" & Replace(cboState.Text, "'", "''") & "'", False)
                If mytable.Rows.Count > 0 Then
                    txtStateCode.Text = mytable.Rows(0).Item(0).ToString
                Else
                    txtStateCode.Text = ""
                End If
            End If
            ' The state code is compared with FStateCode. For example, 27 against 24 gives
            ' Interstate, equal codes give Intrastate, and an empty code falls back to Intrastate.
            If txtStateCode.Text <> "" Then
                If txtStateCode.Text <> FStateCode Then
                    BillingType = "Interstate"
                Else
                    BillingType = "Intrastate"
                End If
            Else
                BillingType = "Intrastate"
            End If
        End If
        ' A GSTIN must be exactly 15 characters long, and its first two characters must match the
        ' state code. One starting "27" passes with state code 27 but fails with 24, and focus
        ' then goes to the state combo. Var1 holds a length here and a string in the next check.
        If txtGSTIN.Text <> "" Then
            Var1 = txtGSTIN.TextLength
            If Var1 <> "15" Then MsgBox("Please Verify! GST No.") : txtGSTIN.Focus() : Exit Sub
        End If
        If txtGSTIN.Text <> "" Then
            Var1 = Mid(txtGSTIN.Text, 1, 2)
            If Var1 <> txtStateCode.Text Then MsgBox("Please select correct state.") : cboState.Focus() : Exit Sub
        End If

        ' Submit is reached only after every check above has passed without an Exit Sub.
        Submit()


        ' When fast track is ticked on the MDI form, CmdNew_Click runs straight after saving so
        ' the next entry can begin.
        If MDIForm2.chkFastTrack.Checked = True Then CmdNew_Click(Me, e)
    End Sub

    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as text. Answer is read after MsgExitWindow, so that routine is
        ' expected to set it. Any answer other than Yes keeps the form open.
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Deletion is blocked if the account number appears in any of five transaction tables, and the
    ''' first match stops the checks. UseRecycleBin chooses DeleteMode or Delete, and flagSubmit is
    ''' cleared after either.
    ''' </summary>
    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If AccountDelete = "True" Then
            If isidexist("select count(AccountNo) from tblSalesMaster where  AccountNo = '" & Replace(txtAcNo.Text, "'", "''") & "' ") = True Then MsgBox("This is used Account.") : Exit Sub
            If isidexist("select count(AccountNo) from tblPurchaseMaster where AccountNo = '" & Replace(txtAcNo.Text, "'", "''") & "' ") = True Then MsgBox("This is used Account.") : Exit Sub
            If isidexist("select count(AccountNo) from tblCreditNoteMaster where   AccountNo = '" & Replace(txtAcNo.Text, "'", "''") & "' ") = True Then MsgBox("This is used Account.") : Exit Sub
            If isidexist("select count(AccountNo) from tblDebitNoteMaster where   AccountNo = '" & Replace(txtAcNo.Text, "'", "''") & "' ") = True Then MsgBox("This is used Account.") : Exit Sub
            If isidexist("select count(AcNo) from tblCashBook where   AcNo = '" & Replace(txtAcNo.Text, "'", "''") & "' ") = True Then MsgBox("This is used Account.") : Exit Sub
            If UseRecycleBin = "True" Then
                DeleteMode()
            Else
                Delete()
            End If
            flagSubmit = False

        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Entering update mode disables New, Update, Delete and Grid and enables Save, so the next
    ''' save runs with flagUpdate set.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click

        If AccountUpdate = "True" Then
            flagInsert = False
            flagUpdate = True
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdSave.Enabled = True
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)

            lblMsg.Text = ""
            txtAcName.Focus()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' CancelButton moves to cmdClose, so Escape closes the grid. cmdClose_Click gives it back to
    ''' cmdExit.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        If AccountGrid = "True" Then
            lblMsg.Text = ""
            Panel4.Visible = False
            gridView.Visible = True
            cmdClose.Visible = True
            cmdExcel.Visible = True
            cmdExcel2.Visible = True
            fillgrid()
            Me.CancelButton = cmdClose
            cmdClose.BringToFront()
            gridView.Focus()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' A click loads the selected row and refreshes its dues. Moving the current cell with the
    ''' keyboard only loads the row, so the dues are refreshed only on a click.
    ''' </summary>
    Private Sub gridView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
        fillgridDues()
    End Sub
    Private Sub gridView_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False
        cmdClose.Visible = False
        cmdExcel.Visible = False
        cmdExcel2.Visible = False
        Panel4.Visible = True
        Me.CancelButton = cmdExit

    End Sub
    ''' <summary>
    ''' When background music is on and the audio file exists, a spoken prompt is played through
    ''' frmVideo's player. The list then opens on focus so a group can be picked at once.
    ''' </summary>
    Private Sub cboGroup_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\AccountGroupS.mp3"
            If File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
        End If
        cboGroup.DroppedDown = True
    End Sub
    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Return Then
            txtAcName.Focus()
        End If
    End Sub
    Private Sub cboGroup_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.LostFocus
    End Sub
    ''' <summary>
    ''' Showing the mode and wages fields only for Employee matches Save, which requires a mode only
    ''' for that group.
    ''' </summary>
    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        If cboGroup.Text = "Employee" Then
            lblMode.Visible = True
            lblWages.Visible = True
            cboMode.Visible = True
            txtWages.Visible = True
        Else
            lblMode.Visible = False
            lblWages.Visible = False
            cboMode.Visible = False
            txtWages.Visible = False
        End If
    End Sub
    Private Sub cboStatus_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.GotFocus
        cboStatus.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter moves to the first visible field after status whose stop flag is "True". If none
    ''' qualifies, it saves directly. Left walks the fields before status in reverse order with the
    ''' same rule, and falls back to the account name.
    ''' </summary>
    Private Sub cboStatus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStatus.KeyDown
        If e.KeyCode = Keys.Return Then
            If cboDuesAdjust.Visible = True And AcStopDuesAdjust = "True" Then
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
        If e.KeyCode = Keys.Left Then
            If txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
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
    ''' <summary>
    ''' Like the group combo, this plays its prompt when enabled and present, then opens the list.
    ''' </summary>
    Private Sub cboBillingOn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBillingOn.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\BillingOnS.mp3"
            If File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
        End If
        cboBillingOn.DroppedDown = True
    End Sub
End Class
