' Handles Enter and Left-arrow navigation for the billing, station and salesman fields of the
' account form, and the add, modify, delete and confirm buttons of its dues panel. Each KeyDown
' handler walks a fixed field order and moves focus to the first control that is visible and whose
' stop setting string equals "True". Enter runs forward and calls CmdSave_Click when no later
' field qualifies, while Left runs backward and ends on txtAcName. The GotFocus handlers can point
' frmVideo's player at a per-field audio file, and they load combo lists from tblGeneralMaster
' only while a flag is set, clearing it afterwards. The dues buttons first check a permission
' string, then put the panel into edit mode with flagInsertDues or flagUpdateDues before
' cmdOk_Click passes the entry to SubmitDues.
Partial Public Class frmAccountMaster
    Inherits System.Windows.Forms.Form

#Region "Dues Block"
    ''' <summary>
    ''' Enter moves focus forward from the billing field and Left moves it back toward the identity
    ''' fields; any other key passes through untouched. Each nested If is one step. A control
    ''' qualifies only when it is Visible and its stop setting is exactly the string "True", so
    ''' hidden or switched-off fields are skipped.
    ''' </summary>
    Private Sub cboBillingOn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBillingOn.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Worked case: txtNameToPrint is hidden, and cboType is visible with AcStopMS set to
            ' "True", so Enter lands on cboType. If AcStopMS is "False", the chain falls through
            ' to cboCity. And evaluates both sides here, which does no harm because both are plain
            ' reads.
            If txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
                txtNameToPrint.Focus()
            Else
                If cboType.Visible = True And AcStopMS = "True" Then
                    cboType.Focus()
                Else
                    If cboCity.Visible = True And AcStopCity = "True" Then
                        cboCity.Focus()
                    Else
                        If cboStation.Visible = True And AcStopStation = "True" Then
                            cboStation.Focus()
                        Else
                            ' The cboSalesMan step is gated by AcStopCashDisc, the same setting
                            ' that gates txtCashDisc in the next step. Setting it to anything but
                            ' "True" therefore skips both controls in this chain.
                            If cboSalesMan.Visible = True And AcStopCashDisc = "True" Then
                                cboSalesMan.Focus()
                            Else
                                If txtCashDisc.Visible = True And AcStopCashDisc = "True" Then
                                    txtCashDisc.Focus()
                                Else
                                    If txtCreditDisc.Visible = True And AcStopCreditDisc = "True" Then
                                        txtCreditDisc.Focus()
                                    Else
                                        If cboCreditAllow.Visible = True And AcStopCreditAllow = "True" Then
                                            cboCreditAllow.Focus()
                                        Else
                                            If txtCreditDays.Visible = True And AcStopCreditDays = "True" Then
                                                txtCreditDays.Focus()
                                            Else
                                                If txtCreditLimit.Visible = True And AcStopCreditLimit = "True" Then
                                                    txtCreditLimit.Focus()
                                                Else
                                                    If txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
                                                        txtLockingDays.Focus()
                                                    Else
                                                        If txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
                                                            txtBillsForLocking.Focus()
                                                        Else
                                                            If cboStatus.Visible = True And AcStopStatus = "True" Then
                                                                cboStatus.Focus()
                                                            Else
                                                                If cboDuesAdjust.Visible = True And AcStopDuesAdjust = "True" Then
                                                                    cboDuesAdjust.Focus()
                                                                Else
                                                                    If cboMode.Visible = True And AcStopMode = "True" Then
                                                                        cboMode.Focus()
                                                                    Else
                                                                        If txtWages.Visible = True And AcStopWages = "True" Then
                                                                            txtWages.Focus()
                                                                        Else
                                                                            If txtODr.Visible = True And AcStopODr = "True" Then
                                                                                txtODr.Focus()
                                                                            Else
                                                                                If txtOCr.Visible = True And AcStopOCr = "True" Then
                                                                                    txtOCr.Focus()
                                                                                Else
                                                                                    If dtpOpDate.Visible = True And AcStopOpDate = "True" Then
                                                                                        dtpOpDate.Focus()
                                                                                    Else
                                                                                        ' Reached only when every later field is hidden or
                                                                                        ' switched off, so Enter on the last reachable field
                                                                                        ' saves the account. The KeyEventArgs is passed on
                                                                                        ' as the EventArgs argument of the save handler.
                                                                                        CmdSave_Click(Me, e)
                                                                                    End If
                                                                                End If
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf e.KeyCode = Keys.Left Then
            ' This backward sequence from txtPrefix to txtAddress1 is repeated in the cboSalesMan
            ' and cboStation Left chains. A field added to or moved on the form has to be changed
            ' in each copy, or Left will take different paths depending on the starting field.
            If txtPrefix.Visible = True And AcStopPrefix = "True" Then
                txtPrefix.Focus()
            Else
                If txtCST.Visible = True And AcStopCSTNo = "True" Then
                    txtCST.Focus()
                Else
                    If txtTinNo.Visible = True And AcStopTINNo = "True" Then
                        txtTinNo.Focus()
                    Else
                        If txtPAN.Visible = True And AcStopPAN = "True" Then
                            txtPAN.Focus()
                        Else
                            If txtAadhaar.Visible = True And AcStopAadhaar = "True" Then
                                txtAadhaar.Focus()
                            Else
                                If txtStateCode.Visible = True And AcStopStateCode = "True" Then
                                    txtStateCode.Focus()
                                Else
                                    If cboState.Visible = True And AcStopState = "True" Then
                                        cboState.Focus()
                                    Else
                                        If txtGSTIN.Visible = True And AcStopGSTIN = "True" Then
                                            txtGSTIN.Focus()
                                        Else
                                            If txtDLNo.Visible = True And AcStopDLNo = "True" Then
                                                txtDLNo.Focus()
                                            Else
                                                If txtEmail.Visible = True And AcStopEmail = "True" Then
                                                    txtEmail.Focus()
                                                Else
                                                    If txtMobileNo.Visible = True And AcStopMobileNo = "True" Then
                                                        txtMobileNo.Focus()
                                                    Else
                                                        If txtAddress1.Visible = True And AcStopAddress = "True" Then
                                                            txtAddress1.Focus()
                                                        Else
                                                            ' Unconditional fallback with no visibility or stop
                                                            ' check, so a Left press in this handler always ends
                                                            ' with a Focus call on some control.
                                                            txtAcName.Focus()
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs in a fixed order on entering the salesman combo: an optional audio cue, a one-time list
    ''' load, and then opening the drop-down.
    ''' </summary>
    Private Sub cboSalesMan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesMan.GotFocus
        If BackgroundMusic = "True" Then
            ' Var1 is not declared in this handler and is reused by the other audio cue handlers
            ' below. Its value is overwritten on each focus and only matters right after this
            ' assignment.
            Var1 = Application.StartupPath & "\Files\Audio\SalesManS.mp3"
            ' The player's URL is changed only when the file exists. A missing audio file leaves
            ' the current URL as it was and raises no error.
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        ' Lazy load: the query runs only while FlagAcSalesMan is True, and clearing it straight
        ' after means later focus visits reuse the items already in the combo. Newly added
        ' salesmen appear only after FlagAcSalesMan is set True again before the next focus.
        If FlagAcSalesMan = True Then
            ' Passes FillCombo the Name column of tblGeneralMaster rows whose Groupp is 'Sales
            ' Man', sorted by name, over the conSoft connection.
            FillCombo(cboSalesMan, conSoft, "select Name from tblGeneralMaster where Groupp='Sales Man' order by Name", "Name", "") 'Account 
            FlagAcSalesMan = False
        End If
        ' The list opens on every focus, whether or not it was just reloaded, so the user can pick
        ' with the arrow keys straight away.
        cboSalesMan.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter continues forward from the salesman field into the discount, credit, status and
    ''' opening-balance fields. Left walks back through station, city, type and billing, then the
    ''' identity fields.
    ''' </summary>
    Private Sub cboSalesMan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesMan.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' This forward sequence is the same as the tail of the cboBillingOn Enter chain from
            ' txtCashDisc on. Keeping the copies identical keeps Enter navigation the same
            ' whichever field it starts from.
            If txtCashDisc.Visible = True And AcStopCashDisc = "True" Then
                txtCashDisc.Focus()
            Else
                If txtCreditDisc.Visible = True And AcStopCreditDisc = "True" Then
                    txtCreditDisc.Focus()
                Else
                    If cboCreditAllow.Visible = True And AcStopCreditAllow = "True" Then
                        cboCreditAllow.Focus()
                    Else
                        If txtCreditDays.Visible = True And AcStopCreditDays = "True" Then
                            txtCreditDays.Focus()
                        Else
                            If txtCreditLimit.Visible = True And AcStopCreditLimit = "True" Then
                                txtCreditLimit.Focus()
                            Else
                                If txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
                                    txtLockingDays.Focus()
                                Else
                                    If txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
                                        txtBillsForLocking.Focus()
                                    Else
                                        If cboStatus.Visible = True And AcStopStatus = "True" Then
                                            cboStatus.Focus()
                                        Else
                                            If cboDuesAdjust.Visible = True And AcStopDuesAdjust = "True" Then
                                                cboDuesAdjust.Focus()
                                            Else
                                                If cboMode.Visible = True And AcStopMode = "True" Then
                                                    cboMode.Focus()
                                                Else
                                                    If txtWages.Visible = True And AcStopWages = "True" Then
                                                        txtWages.Focus()
                                                    Else
                                                        If txtODr.Visible = True And AcStopODr = "True" Then
                                                            txtODr.Focus()
                                                        Else
                                                            If txtOCr.Visible = True And AcStopOCr = "True" Then
                                                                txtOCr.Focus()
                                                            Else
                                                                If dtpOpDate.Visible = True And AcStopOpDate = "True" Then
                                                                    dtpOpDate.Focus()
                                                                Else
                                                                    ' As in the billing chain, Enter on the last active
                                                                    ' field saves the account.
                                                                    CmdSave_Click(Me, e)
                                                                End If
                                                            End If

                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf e.KeyCode = Keys.Left Then
            ' Worked case: cboStation is visible but AcStopStation is "False", and cboCity is
            ' visible with AcStopCity set to "True". Left then skips the station and lands on
            ' cboCity.
            If cboStation.Visible = True And AcStopStation = "True" Then
                cboStation.Focus()
            Else
                If cboCity.Visible = True And AcStopCity = "True" Then
                    cboCity.Focus()
                Else
                    If cboType.Visible = True And AcStopMS = "True" Then
                        cboType.Focus()
                    Else
                        If txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
                            txtNameToPrint.Focus()
                        Else
                            ' Unlike the cboBillingOn Left chain, this one can land on
                            ' cboBillingOn itself, gated by AcStopBillingOn.
                            If cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
                                cboBillingOn.Focus()
                            Else
                                If txtPrefix.Visible = True And AcStopPrefix = "True" Then
                                    txtPrefix.Focus()
                                Else
                                    If txtCST.Visible = True And AcStopCSTNo = "True" Then
                                        txtCST.Focus()
                                    Else
                                        If txtTinNo.Visible = True And AcStopTINNo = "True" Then
                                            txtTinNo.Focus()
                                        Else
                                            If txtPAN.Visible = True And AcStopPAN = "True" Then
                                                txtPAN.Focus()
                                            Else
                                                If txtAadhaar.Visible = True And AcStopAadhaar = "True" Then
                                                    txtAadhaar.Focus()
                                                Else
                                                    If txtStateCode.Visible = True And AcStopStateCode = "True" Then
                                                        txtStateCode.Focus()
                                                    Else
                                                        If cboState.Visible = True And AcStopState = "True" Then
                                                            cboState.Focus()
                                                        Else
                                                            If txtGSTIN.Visible = True And AcStopGSTIN = "True" Then
                                                                txtGSTIN.Focus()
                                                            Else
                                                                If txtDLNo.Visible = True And AcStopDLNo = "True" Then
                                                                    txtDLNo.Focus()
                                                                Else
                                                                    If txtEmail.Visible = True And AcStopEmail = "True" Then
                                                                        txtEmail.Focus()
                                                                    Else
                                                                        If txtMobileNo.Visible = True And AcStopMobileNo = "True" Then
                                                                            txtMobileNo.Focus()
                                                                        Else
                                                                            If txtAddress1.Visible = True And AcStopAddress = "True" Then
                                                                                txtAddress1.Focus()
                                                                            Else
                                                                                ' Same unconditional fallback as the billing chain,
                                                                                ' so Left always ends on some control.
                                                                                txtAcName.Focus()
                                                                            End If
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' Follows the salesman combo's pattern: an audio cue, a one-time load of 'Station' rows from
    ''' tblGeneralMaster, then opening the drop-down.
    ''' </summary>
    Private Sub cboStation_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStation.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\StationS.mp3"
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        ' FlagAcStation is separate from FlagAcSalesMan, so each combo loads on its own first
        ' focus, and reloading one does not reload the other.
        If FlagAcStation = True Then
            FillCombo(cboStation, conSoft, "select Name from tblGeneralMaster where Groupp='Station' order by Name", "Name", "") 'Account Form
            FlagAcStation = False
        End If
        ' Opens the station list on every focus, even when no reload took place.
        cboStation.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter moves to the salesman combo or a field after it. Left moves back through city, type
    ''' and billing toward the account name.
    ''' </summary>
    Private Sub cboStation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStation.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' cboSalesMan is tried first under AcStopCashDisc, the same gate used for it in the
            ' billing chain. When that setting is off, both chains skip the salesman and cash
            ' discount fields together.
            If cboSalesMan.Visible = True And AcStopCashDisc = "True" Then
                cboSalesMan.Focus()
            Else
                If txtCashDisc.Visible = True And AcStopCashDisc = "True" Then
                    txtCashDisc.Focus()
                Else
                    If txtCreditDisc.Visible = True And AcStopCreditDisc = "True" Then
                        txtCreditDisc.Focus()
                    Else
                        If cboCreditAllow.Visible = True And AcStopCreditAllow = "True" Then
                            cboCreditAllow.Focus()
                        Else
                            If txtCreditDays.Visible = True And AcStopCreditDays = "True" Then
                                txtCreditDays.Focus()
                            Else
                                If txtCreditLimit.Visible = True And AcStopCreditLimit = "True" Then
                                    txtCreditLimit.Focus()
                                Else
                                    If txtLockingDays.Visible = True And AcStopLockingDays = "True" Then
                                        txtLockingDays.Focus()
                                    Else
                                        If txtBillsForLocking.Visible = True And AcStopBillsForLocking = "True" Then
                                            txtBillsForLocking.Focus()
                                        Else
                                            If cboStatus.Visible = True And AcStopStatus = "True" Then
                                                cboStatus.Focus()
                                            Else
                                                If cboDuesAdjust.Visible = True And AcStopDuesAdjust = "True" Then
                                                    cboDuesAdjust.Focus()
                                                Else
                                                    If cboMode.Visible = True And AcStopMode = "True" Then
                                                        cboMode.Focus()
                                                    Else
                                                        If txtWages.Visible = True And AcStopWages = "True" Then
                                                            txtWages.Focus()
                                                        Else
                                                            If txtODr.Visible = True And AcStopODr = "True" Then
                                                                txtODr.Focus()
                                                            Else
                                                                If txtOCr.Visible = True And AcStopOCr = "True" Then
                                                                    txtOCr.Focus()
                                                                Else
                                                                    If dtpOpDate.Visible = True And AcStopOpDate = "True" Then
                                                                        dtpOpDate.Focus()
                                                                    Else
                                                                        ' Enter on the last reachable field saves, exactly
                                                                        ' as in the other two Enter chains.
                                                                        CmdSave_Click(Me, e)
                                                                    End If
                                                                End If
                                                            End If

                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf e.KeyCode = Keys.Left Then
            ' Left starts from cboCity because cboStation is the current field. The rest of the
            ' sequence matches the cboSalesMan Left chain from cboCity onward.
            If cboCity.Visible = True And AcStopCity = "True" Then
                cboCity.Focus()
            Else
                If cboType.Visible = True And AcStopMS = "True" Then
                    cboType.Focus()
                Else
                    If txtNameToPrint.Visible = True And AcStopNameToPrint = "True" Then
                        txtNameToPrint.Focus()
                    Else
                        If cboBillingOn.Visible = True And AcStopBillingOn = "True" Then
                            cboBillingOn.Focus()
                        Else
                            If txtPrefix.Visible = True And AcStopPrefix = "True" Then
                                txtPrefix.Focus()
                            Else
                                If txtCST.Visible = True And AcStopCSTNo = "True" Then
                                    txtCST.Focus()
                                Else
                                    If txtTinNo.Visible = True And AcStopTINNo = "True" Then
                                        txtTinNo.Focus()
                                    Else
                                        If txtPAN.Visible = True And AcStopPAN = "True" Then
                                            txtPAN.Focus()
                                        Else
                                            If txtAadhaar.Visible = True And AcStopAadhaar = "True" Then
                                                txtAadhaar.Focus()
                                            Else
                                                If txtStateCode.Visible = True And AcStopStateCode = "True" Then
                                                    txtStateCode.Focus()
                                                Else
                                                    If cboState.Visible = True And AcStopState = "True" Then
                                                        cboState.Focus()
                                                    Else
                                                        If txtGSTIN.Visible = True And AcStopGSTIN = "True" Then
                                                            txtGSTIN.Focus()
                                                        Else
                                                            If txtDLNo.Visible = True And AcStopDLNo = "True" Then
                                                                txtDLNo.Focus()
                                                            Else
                                                                If txtEmail.Visible = True And AcStopEmail = "True" Then
                                                                    txtEmail.Focus()
                                                                Else
                                                                    If txtMobileNo.Visible = True And AcStopMobileNo = "True" Then
                                                                        txtMobileNo.Focus()
                                                                    Else
                                                                        If txtAddress1.Visible = True And AcStopAddress = "True" Then
                                                                            txtAddress1.Focus()
                                                                        Else
                                                                            ' Fallback to the account name, so Left never leaves
                                                                            ' focus on the station combo.
                                                                            txtAcName.Focus()
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Starts a new dues row. It is gated on AccountOpNew, blanks the entry fields, sets the dates
    ''' to the main form's current date and opens the panel for editing.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' The permission is compared as the exact string "True", so any other value sends the user
        ' to MsgPermision and changes nothing.
        If AccountOpNew = "True" Then
            DetailsFromAccount = "Accoumt"
            cboSearch.Enabled = False
            txtInvNo.Text = ""
            dtpDated.Text = ""
            dtpDueDate.Text = ""
            txtDebit.Text = ""
            txtCredit.Text = ""
            txtRemarks.Text = ""
            lblMsg.Text = ""
            ' All three date pickers take MDIForm2.dtpToday's text, which is converted to a date
            ' on assignment. New entries therefore default to whatever date that main form shows.
            dtpOpDate2.Value = MDIForm2.dtpToday.Text
            dtpDated.Value = MDIForm2.dtpToday.Text
            dtpDueDate.Value = MDIForm2.dtpToday.Text
            ' Add, Modify and Cancel are disabled and only Ok stays enabled, so cmdOk_Click is the
            ' one dues button left to finish the entry.
            cmdAdd.Enabled = False
            cmdModify.Enabled = False
            cmdCancel.Enabled = False
            cmdOk.Enabled = True
            ' flagInsertDues is set here and flagUpdateDues in cmdModify_Click, which tells an add
            ' apart from a modify.
            flagInsertDues = True
            ' These two calls are made as a pair here and in cmdModify_Click to open the dues
            ' panel for input.
            ReadOnlyPanel2(False)
            EnabledTruePanel2(True)

            ' The account group decides which amount column can be edited. Sundry Creditors allow
            ' only Credit, Sundry Debtors allow only Debit, and any other group locks both and
            ' takes them out of the tab order. Example: a Sundry Debtors account can enter 500 in
            ' Debit while Credit stays read-only.
            If cboGroup.Text = "Sundry Creditors" Then
                txtDebit.ReadOnly = True
                txtCredit.ReadOnly = False
            ElseIf cboGroup.Text = "Sundry Debtors" Then
                txtCredit.ReadOnly = True
                txtDebit.ReadOnly = False
            Else
                txtDebit.TabStop = False
                txtCredit.TabStop = False
                txtDebit.ReadOnly = True
                txtCredit.ReadOnly = True
            End If
            cboSearch.Enabled = True
            ' When AutoDuesInvNo is exactly "False", the user types the invoice number. Any other
            ' value runs AutoCodeDues and copies DuesId into the box, and focus skips ahead to the
            ' date.
            If AutoDuesInvNo = "False" Then
                txtInvNo.Focus()
            Else
                AutoCodeDues()
                txtInvNo.Text = DuesId
                dtpDated.Focus()
            End If
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' A mouse click runs the same GridClickDues logic as a change of current cell.
    ''' </summary>
    Private Sub gridDues_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDues.Click
        GridClickDues()
    End Sub
    ''' <summary>
    ''' Catches keyboard moves and other selection changes too, so GridClickDues runs whether the
    ''' current cell changes by mouse or by keyboard.
    ''' </summary>
    Private Sub gridDues_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDues.CurrentCellChanged
        GridClickDues()
    End Sub

    ''' <summary>
    ''' Edits the dues row currently loaded. It is gated on AccountOpUpdate and, unlike
    ''' cmdAdd_Click, leaves the field values in place. It then sets flagUpdateDues, opens the panel
    ''' and puts focus on the invoice number.
    ''' </summary>
    Private Sub cmdModify_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        If AccountOpUpdate = "True" Then
            lblMsg.Text = ""
            ' cboSearch is disabled and then enabled again within this handler, so it ends up
            ' enabled.
            cboSearch.Enabled = False
            cmdAdd.Enabled = False
            cmdModify.Enabled = False
            cmdCancel.Enabled = False
            cmdOk.Enabled = True
            flagUpdateDues = True
            cboSearch.Enabled = True
            ReadOnlyPanel2(False)
            EnabledTruePanel2(True)
            txtInvNo.Focus()
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' The Cancel button is gated on AccountOpDelete and calls DeleteDues. A user without delete
    ''' permission only gets MsgPermision.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        If AccountOpDelete = "True" Then
            DeleteDues()
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Confirms the add or modify started by cmdAdd_Click or cmdModify_Click.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' An invoice number is generated here only when the box is still empty and AutoDuesInvNo
        ' is exactly "True"; a typed number is kept. Example: with auto numbering on and txtInvNo
        ' cleared by the user, AutoCodeDues runs again before the submit.
        If txtInvNo.Text = "" Then
            If AutoDuesInvNo = "True" Then
                AutoCodeDues()
                txtInvNo.Text = DuesId
            End If
        End If
        ' SubmitDues runs whether or not txtInvNo ended up filled, since no check stops it here.
        SubmitDues()
        ' Focus returns to cboSearch afterwards, ready for picking the next record.
        cboSearch.Focus()
    End Sub

    ''' <summary>
    ''' Only an audio cue on entering the account name. Unlike the combos, nothing is loaded and no
    ''' list is opened.
    ''' </summary>
    Private Sub txtAcName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAcName.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = Application.StartupPath & "\Files\Audio\AccountNameT.mp3"
            If System.IO.File.Exists(Var1) = True Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
#End Region
End Class
