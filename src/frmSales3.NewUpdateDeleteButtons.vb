' Drives the toolbar actions of a sales invoice form: starting a new invoice, putting a loaded
' invoice into edit mode, adding a line and deleting. Helpers lock or unlock the entry controls,
' send an SMS for the invoice, reset stock full-sale flags, and look up a customer's last rate or
' an invoice by number. Each action first compares a permission string (SalesNew, SalesUpdate,
' SalesDelete) with "True" and otherwise calls MsgPermision. The form-level flags flagSave,
' flagSubmit and flagGridClick carry the current mode from these buttons to the grid events.
' Helpers pass data through shared fields such as mytable, AccountNo, Var1 and SMSMessage, so the
' order of calls matters.
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    Private Sub cmdUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click

        ' An empty invoice number means no invoice is loaded, so edit mode is refused before any
        ' button state changes.
        If txtInvNo.Text = "" Then
            MsgBox("No Invoice available")
            Exit Sub
        End If

        ' Navigation and New/Update/Delete are disabled while Add/Modify/Cancel are shown, so the
        ' invoice being edited cannot be changed underneath the edit.
        If SalesUpdate = "True" Then
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdFirst.Enabled = False
            cmdPrev.Enabled = False
            cmdNext.Enabled = False
            cmdLast.Enabled = False

            cmdAdd.Visible = True
            cmdModify.Visible = True
            cmdCancel.Visible = True
            ' Edit mode clears both flags, unlike cmdNew (both True) and cmdAdd (flagSave True,
            ' flagSubmit False).
            flagSave = False
            flagSubmit = False
            cmdAdd.Focus()
            cmdOk.Enabled = True
            ' With flagGridClick True, clicking or moving in gridDetails calls GridClick for any
            ' company type; cmdNew and cmdAdd set it back to False.
            flagGridClick = True
            NumToWord()
            ' ReadOnlyPanel1 takes the ReadOnly value and EnabledTruePanel1 the Enabled value, so
            ' unlocking passes False and True; locking must pass the opposite pair.
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)

        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Sets ReadOnly to status on the address, item, tax, charge, DO, insurance and accessory text
    ''' boxes; True locks them for viewing, False opens them for entry.
    ''' </summary>
    Private Sub ReadOnlyPanel1(ByVal status As Boolean)
        txtA1.ReadOnly = status
        txtA2.ReadOnly = status
        txtA3.ReadOnly = status
        txtA4.ReadOnly = status
        txtA5.ReadOnly = status
        txtTransport.ReadOnly = status
        txtCode.ReadOnly = status
        txtMrp.ReadOnly = status
        txtRate.ReadOnly = status
        txtQty.ReadOnly = status
        txtFree.ReadOnly = status
        txtDisc.ReadOnly = status
        txtSize1.ReadOnly = status
        txtSize2.ReadOnly = status
        txtCB.ReadOnly = status
        txtBonus1.ReadOnly = status
        txtBonus2.ReadOnly = status
        txtDisc1.ReadOnly = status
        txtDisc2.ReadOnly = status
        txtDisc3.ReadOnly = status
        txtSchemeDisc.ReadOnly = status
        txtC1.ReadOnly = status
        txtC2.ReadOnly = status
        txtC3.ReadOnly = status
        txtC4.ReadOnly = status
        txtC5.ReadOnly = status
        txtCst.ReadOnly = status
        txtExice.ReadOnly = status
        txtSurcharge.ReadOnly = status
        txtDiscPercent.ReadOnly = status

        txtLessAmount.ReadOnly = status
        txtAddAmount.ReadOnly = status
        '**DO Details
        txtDONo.ReadOnly = status
        txtFinanceAmount.ReadOnly = status
        txtDOAmount.ReadOnly = status
        txtDOPercentage.ReadOnly = status
        txtDOCommission.ReadOnly = status
        txtDOPayoutValue.ReadOnly = status

        '**Insurance Details
        txtPolicyNo.ReadOnly = status
        txtPremium.ReadOnly = status
        txtOD.ReadOnly = status
        txtInsuranceCommission.ReadOnly = status

        txtShield.ReadOnly = status
        txtTaflon.ReadOnly = status
        txtRemodling.ReadOnly = status
        txtPaidAccessories.ReadOnly = status
        txtFreeAccessories.ReadOnly = status
        txtRegistration.ReadOnly = status
        txtLoyalti.ReadOnly = status
        txtExchange.ReadOnly = status
        txtTCS.ReadOnly = status
        txtRSA.ReadOnly = status
    End Sub
    ''' <summary>
    ''' Companion to ReadOnlyPanel1 for combo boxes and date pickers, which have no ReadOnly and use
    ''' Enabled instead, so here True unlocks.
    ''' </summary>
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboAccountName.Enabled = status
        cboMode.Enabled = status
        cboSalesMan.Enabled = status
        cboCompany.Enabled = status
        cboComposition.Enabled = status
        DtpDate.Enabled = status
        cboProductName.Enabled = status
        cboBatchNo1.Enabled = status
        cboBatchNo2.Enabled = status
        dtpEXP.Enabled = status
        cboVat.Enabled = status
        cboGodown.Enabled = status

        cboLess.Enabled = status
        cboAdd.Enabled = status

        '*** Do Details
        dtpDODate.Enabled = status
        cboHypothecation.Enabled = status

        '*** Insurance Details
        dtpPolicyDate.Enabled = status
        dtpValidOn.Enabled = status
        cboInsurance.Enabled = status

        cboType.Enabled = status
    End Sub

    Private Sub cboAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccountName.SelectedIndexChanged
        ' Loads the chosen account's master row; apostrophes are doubled so a name containing one
        ' still forms a valid quoted value.
        loadindividualAccountName("select * from tblAccountMaster where AccountName= '" & Replace(cboAccountName.Text, "'", "''") & "'  ")
        '** Show CurrentBalance
        Groupp = "Sundry Debtors"
        ' Groupp and AccountNo are set just before CurrentBalance, and CBalance and DrCr are read
        ' right after it; the box shows the two joined, e.g. 1500 and Dr give 1500Dr.
        AccountNo = txtAccountNo.Text
        CurrentBalance()
        txtCurrentBalance.Text = CBalance & DrCr
        ' CurrBalance keeps only the amount, without the Dr/Cr suffix shown in the text box.
        CurrBalance = CBalance

        '**Count No. of Credit Bill of a Particular A/c No.
        CountCreditBillQty()
    End Sub

    Private Sub gridDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDetails.Click
        ' In edit mode a grid click loads the row through GridClick and clears both save flags;
        ' otherwise only a "Textile Retail" company gets this, and it also sets flagSaveUpdate.
        If flagGridClick = True Then
            GridClick()
            flagSave = False
            flagSubmit = False
        Else
            If CompanyNature = "Textile Retail" Then
                GridClick()
                flagSave = False
                flagSubmit = False
                flagSaveUpdate = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Same logic as gridDetails_Click, so keyboard movement in the grid behaves like a click; the
    ''' two handlers must be changed together.
    ''' </summary>
    Private Sub gridDetails_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDetails.CurrentCellChanged
        If flagGridClick = True Then
            GridClick()
            flagSave = False
            flagSubmit = False

        Else
            If CompanyNature = "Textile Retail" Then
                GridClick()
                flagSave = False
                flagSubmit = False
                flagSaveUpdate = True
            End If
        End If
    End Sub

    Private Sub SMS()
        ' Refreshes the balance as account selection does, so the message carries the current
        ' balance.
        If My.Computer.Network.IsAvailable = True Then
            Groupp = "Sundry Debtors"
            AccountNo = txtAccountNo.Text
            CurrentBalance()
            txtCurrentBalance.Text = CBalance & DrCr
            ' A 10-character txtA3 is used as the mobile number, with txtA1 as the name; otherwise
            ' the account name and its ContactNo1 are used, and the number is empty when no
            ' account row matches.
            If txtA3.TextLength = "10" Then
                SMSMobileNo = txtA3.Text
                Var1 = txtA1.Text
            Else
                Var1 = cboAccountName.Text
                mytable = getSQLResult("Select ContactNo1 from tblAccountMaster where AccountName='" & Replace(cboAccountName.Text, "'", "''") & "'")
                If mytable.Rows.Count > 0 Then
                    SMSMobileNo = mytable.Rows(0).Item(0).ToString
                Else
                    SMSMobileNo = ""
                End If
            End If
            SMSPages = "Sales"
            SMSAuthetication()
            ' A non-empty SMSURL after SMSAuthetication selects the gateway path. SMSTypeNo "1"
            ' sends two fields: name, and amount with balance. Any other value sends four: name,
            ' amount, invoice number and date. Each is escaped with Uri.EscapeDataString so spaces
            ' or "&" cannot split the query, e.g. "A B" becomes "A%20B".
            If SMSURL <> "" Then
                If SMSTypeNo = "1" Then
                    Dim msg As String
                    msg = txtPayableAmount.Text & ". Current Bal " & txtCurrentBalance.Text
                    var2 = msg
                    SMSMessage = "&F1=" & Uri.EscapeDataString(Var1) & "&F2=" & Uri.EscapeDataString(var2)
                    SendSMS()
                    ' The invoice is marked SMS='Y' after the send call on both gateway paths.
                    getSQLResult("Update tblSalesMaster3 set SMS='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'")
                Else
                    SMSMessage = "&F1=" & Uri.EscapeDataString(Var1) & "&F2=" & Uri.EscapeDataString(txtPayableAmount.Text) & "&F3=" & Uri.EscapeDataString(txtInvNo.Text) & "&F4=" & Uri.EscapeDataString(dtpDated.Text) & ""
                    SendSMS()
                    getSQLResult("Update tblSalesMaster3 set SMS='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'")
                End If
            Else
                ' Without a URL, one credit is taken from tblControl per message, e.g. "5" becomes
                ' 4. Zero or non-numeric credit (Val gives 0) sends nothing and leaves the invoice
                ' unmarked. This path builds a plain, unescaped text message and marks the invoice
                ' before SendSMS runs.
                If Val(SMSCredit) > 0 Then
                    SMSCredit = Val(SMSCredit) - 1
                    getSQLResult("Update tblControl set SMSCredit='" & SMSCredit & "'")
                    SMSMessage = "Dear " & Var1 & ", thanks for Purchasing of Rs." & txtPayableAmount.Text & " Ref No. " & txtInvNo.Text & " on " & DtpDate.Text & " from " & FirmName & ", " & FirmCity
                    getSQLResult("Update tblSalesMaster3 set SMS='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'")
                    SMSDemo = "True"
                    SendSMS()
                End If
            End If
        Else
            MsgBox("SMS could not be sent due to Internet is not connected.")
        End If
    End Sub


    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If SalesNew = "True" Then
            ' Educational mode caps the table at 100 invoices: with 100 rows, Val("100") >= 100
            ' blocks the new one.
            If Mode = "Educational" Then
                mytable = getSQLResult("Select count(*) from tblSalesMaster3")
                Var1 = mytable.Rows(0).Item(0).ToString
                If Val(Var1) >= "100" Then
                    MsgBox("Sorry! You exceed limit Education Version.")
                    Exit Sub
                End If
            End If
            ' SMS runs before numbering and clearing, while the previous invoice's values are
            ' still on screen.
            If SMSFacility = "True" Then
                SMS()
            End If
            txtDiscPercent.ReadOnly = False
            gridBatch.Visible = False
            ' When VaccantInv is on, VaccantInvNo is tried first, and AutoCodeInvNo runs only if
            ' FlagVaccantInvNo comes back False.
            If VaccantInv = "True" Then
                VaccantInvNo()
                If FlagVaccantInvNo = False Then
                    AutoCodeInvNo()
                End If
            Else
                AutoCodeInvNo()
            End If
            ClearControlsSave()
            ClearControlsSubmit()

            fillgrid()
            ' A new invoice sets both flags True; cmdAdd and cmdUpdate later narrow them.
            flagSubmit = True
            flagSave = True
            cmdAdd.Visible = True
            cmdModify.Visible = True
            cmdCancel.Visible = True
            cmdNew.Enabled = False
            CmdPrint.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdOk.Enabled = True
            cmdFirst.Enabled = False
            cmdPrev.Enabled = False
            cmdNext.Enabled = False
            cmdLast.Enabled = False
            ' The DO and insurance date pickers start at today for every new invoice.
            dtpDODate.Text = Today
            dtpPolicyDate.Text = Today
            dtpValidOn.Text = Today
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)
            flagGridClick = False
            txtRemarks.Text = Remarks
            ' The MDI form's today is applied only when it lies within dtpFYear1..dtpFYear2. For a
            ' year from 1 April to 31 March, a May date is applied; a date outside keeps DtpDate's
            ' current value.
            If MDIForm2.dtpFYear1.Value > CDate(MDIForm2.dtpToday.Text) Or MDIForm2.dtpFYear2.Value < CDate(MDIForm2.dtpToday.Text) Then
            Else
                DtpDate.Value = MDIForm2.dtpToday.Text
            End If
            cboMode.Text = SInvMode
            ' Unless the account name is a stop field, the first "Cash Sale" account by AccountNo
            ' is preselected and AccountNo set to match.
            If SalesStopAccountName = "False" Then
                mytable = getSQLResult("Select AccountName,AccountNo from tblAccountMaster where Name='Cash Sale' order by AccountNo")
                If mytable.Rows.Count > 0 Then
                    cboAccountName.Text = mytable.Rows(0).Item(0).ToString
                    AccountNo = mytable.Rows(0).Item(1).ToString
                End If
            End If
            ' Focus goes to the first field, in this fixed order, whose stop setting is "True";
            ' most also need their control visible. A1–A5 ignore visibility and show Panel1
            ' instead.
            If cboAccountName.Visible = True And SalesStopAccountName = "True" Then
                cboAccountName.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                cboMode.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                cboSalesMan.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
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
            ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                txtQty.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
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
                ' With no stop field set, entry goes straight to cmdOk_Click, passing this
                ' handler's event args.
                cmdOk_Click(Me, e)
            End If
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Starts a new line on the current invoice: flagSave True, flagSubmit False, and
    ''' Add/Modify/Cancel hidden.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        txtDiscPercent.ReadOnly = False
        flagSubmit = False
        flagSave = True
        cmdOk.Enabled = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        CmdPrint.Enabled = False
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False
        flagGridClick = False
        ReadOnlyPanel1(False)
        EnabledTruePanel1(True)
        ' With a code box visible, entry clears and starts at the code. Without fast track, it
        ' clears and starts at the product. In fast track ClearControlsSave is skipped, so the
        ' previous line's values stay and focus goes to the batch.
        If txtCode.Visible = True Then
            ClearControlsSave()
            txtCode.Focus()
        ElseIf MDIForm2.chkFastTrack.Checked = False Then
            ClearControlsSave()
            cboProductName.Focus()
        Else
            cboBatchNo1.Focus()
        End If
    End Sub
    ''' <summary>
    ''' For each detail line of the invoice, resets Fullsale to 'N' for its BatchId and, when
    ''' BatchNo2 is present, Fullsale2 for that batch within the same product. An error shows a
    ''' message and skips the remaining rows.
    ''' </summary>
    Private Sub UpdateDeletedBatchFullSale()
        Try
            mytable = getSQLResult("Select BatchId,BatchNo2,ProductId from tblSalesDetails3 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ")
            For i = 0 To mytable.Rows.Count - 1
                BatchId = mytable.Rows(i).Item(0).ToString
                BatchNo2 = mytable.Rows(i).Item(1).ToString
                ProductId = mytable.Rows(i).Item(2).ToString
                getSQLResult("update tblStockMaster set Fullsale='N' where BatchId= '" & Replace(BatchId, "'", "''") & "' ")
                If BatchNo2 <> "" Then
                    getSQLResult("update tblStockMaster set Fullsale2='N' where BatchNo2= '" & Replace(BatchNo2, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ")
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' UseRecycleBin chooses between DeleteMode and Delete for a permitted user.
    ''' </summary>
    Private Sub cmdDelete_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If SalesDelete = "True" Then
            If UseRecycleBin = "True" Then
                DeleteMode()
            Else
                Delete()
            End If
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Looks first in tblSalesDetails3 for this account and product, taking the highest Id as the
    ''' latest line. Only if none exists does it fall back to tblLS through the "1" helpers.
    ''' </summary>
    Private Sub SearchLastRate()
        Try
            If isidexist("select count(ProductId) from tblSalesDetails3 where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'") = True Then
                mytable = getSQLResult("Select max(Id) from tblSalesDetails3 where AccountNo= '" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ")
                ' txtLSInvNo holds a row Id, not an invoice number; the next query uses it
                ' unquoted as a number.
                txtLSInvNo.Text = mytable.Rows(0).Item(0).ToString
                loadindividualLastRate("Select * from tblSalesDetails3 where Id=" & txtLSInvNo.Text & " ")

            Else
                If isidexist1("select count(ProductId) from tblLS where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'") = True Then
                    mytable = getSQLResult1("Select max(Id) from tblLS where AccountNo= '" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ")
                    txtLSInvNo.Text = mytable.Rows(0).Item(0).ToString
                    loadPrevLastRate("Select * from tblLs where Id=" & txtLSInvNo.Text & " ")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' txtInvNo is set from the search box before fillgrid, so the grid loads that invoice's lines.
    ''' </summary>
    Private Sub SearchInvNo()
        Try
            txtInvNo.Text = txtSearch.Text
            fillgrid()
            ' The row is selected only when mytable, as it stands after fillgrid, has rows.
            If mytable.Rows.Count > 0 Then
                gridDetails.Select(gridDetails.CurrentRowIndex)
            End If
            ' The master fields load even when the grid is empty.
            loadindividualSubmit("select * from tblSalesMaster3 where InvNo='" & Replace(txtSearch.Text, "'", "''") & "' ")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
