' Runs the sales invoice form's New, Update, Add-line and Delete buttons, and switches the form
' between browsing and editing. Entering an edit state disables the record and navigation buttons
' and shows cmdAdd, cmdModify and cmdCancel. It then unlocks the entry fields through
' ReadOnlyPanel1 and EnabledTruePanel1 and sets the shared flags flagSave, flagSubmit and
' flagGridClick, which the grid handlers read. New, Update and Delete are each gated by a
' permission string and fall back to MsgPermision. Helper routines look up the customer's balance
' and last sale rate, send an invoice SMS, reset full-sale marks on stock and load an invoice by
' its number.
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Puts the invoice now on screen into edit mode, so an invoice number must already be loaded.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If txtInvNo.Text = "" Then
            MsgBox("No Invoice available")
            Exit Sub
        End If
        ' Permission settings are strings compared with "True", so any other value, including an
        ' empty one, denies the action.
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

            ' Editing leaves both flags False, while cmdNew sets both to True for a new invoice.
            flagSave = False
            flagSubmit = False
            cmdAdd.Focus()
            cmdOk.Enabled = True
            ' With flagGridClick True, clicking a grid row loads that row through GridClick (see
            ' gridDetails_Click).
            flagGridClick = True
            NumToWord()


            ' The two helpers take opposite senses of their argument: False for ReadOnlyPanel1 and
            ' True for EnabledTruePanel1 both mean editable.
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)

        Else
            MsgPermision()
        End If
    End Sub
    '============Enable Disable Controls of Second Panel==============================
    Private Sub ReadOnlyPanel1(ByVal status As Boolean)
        ' Text boxes are locked through ReadOnly rather than Enabled. This covers the address
        ' lines, item, discount and tax fields, and the finance, insurance and accessory fields.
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

        txtDONo.ReadOnly = status
        txtFinanceAmount.ReadOnly = status
        txtDOAmount.ReadOnly = status
        txtDOPercentage.ReadOnly = status
        txtDOCommission.ReadOnly = status
        txtDOPayoutValue.ReadOnly = status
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
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        ' Combo boxes and date pickers have no ReadOnly property, so they are locked through
        ' Enabled instead, and here True means editable.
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
        dtpDODate.Enabled = status
        cboHypothecation.Enabled = status
        dtpPolicyDate.Enabled = status
        dtpValidOn.Enabled = status
        cboInsurance.Enabled = status
        cboType.Enabled = status
        cboBranch.Enabled = status
    End Sub
    Private Sub cboAccountName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.SelectedIndexChanged
        ' Single quotes in the name are doubled so that the name stays inside the SQL string
        ' literal. The lines below read txtAccountNo, so this load has to run first.
        loadindividualAccountName("select * from tblAccountMaster where AccountName= '" & Replace(cboAccountName.Text, "'", "''") & "'  ")
        ' Groupp and AccountNo are set before CurrentBalance is called, and its results are read
        ' back from CBalance and DrCr on the next line.
        Groupp = "Sundry Debtors"
        AccountNo = txtAccountNo.Text
        CurrentBalance()
        ' The amount and the DrCr text are joined with no separator between them.
        txtCurrentBalance.Text = CBalance & DrCr
        ' CInt rounds to a whole number, for example "1234.6" becomes 1235, and it throws if
        ' CBalance is not numeric.
        CurrBalance = CInt(CBalance)
        CountCreditBillQty()

    End Sub
    Private Sub gridDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDetails.Click
        ' In edit mode any click loads the row through GridClick. Otherwise a row is loaded only
        ' when CompanyNature is "Textile Retail", and that path also sets flagSaveUpdate.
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
            Else
            End If
        End If
    End Sub
    Private Sub gridDetails_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDetails.CurrentCellChanged
        ' Same logic as gridDetails_Click, so moving by keyboard loads rows just as clicks do.
        ' Keep the two handlers in step when changing either one.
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
            Else
            End If
        End If
    End Sub
    Private Sub SMS()
        ' Sends a sales SMS only when a network connection is available, and otherwise just shows
        ' a message.
        If My.Computer.Network.IsAvailable = True Then
            Groupp = "Sundry Debtors"
            AccountNo = txtAccountNo.Text
            ' The balance is recalculated so that the message carries the customer's up-to-date
            ' balance.
            CurrentBalance()
            txtCurrentBalance.Text = CBalance & DrCr
            ' A 10-character txtA3 is used as the mobile number, with txtA1 as the name if it is
            ' filled. Any other length falls back to the account name and the ContactNo1 stored
            ' for that account.
            If txtA3.TextLength = "10" Then
                SMSMobileNo = txtA3.Text
                If txtA1.Text = "" Then
                    Var1 = cboAccountName.Text
                Else
                    Var1 = txtA1.Text
                End If
            Else
                Var1 = cboAccountName.Text
                mytable = getSQLResult("Select ContactNo1 from tblAccountMaster where AccountName='" & Replace(cboAccountName.Text, "'", "''") & "'", False)
                If mytable.Rows.Count > 0 Then
                    SMSMobileNo = mytable.Rows(0).Item(0).ToString
                Else
                    SMSMobileNo = ""
                End If
            End If
            SMSPages = "Sales"
            ' After SMSAuthetication, a non-empty SMSURL selects the field-based message.
            ' Otherwise the credit-based plain text message is used.
            SMSAuthetication()
            If SMSURL <> "" Then


                ' Fields are sent as URL-escaped F1..F4 parameters. Type "1" sends the name plus
                ' the amount with the current balance, and any other type sends name, amount,
                ' invoice number and date.
                If SMSTypeNo = "1" Then
                    Var2 = txtPayableAmount.Text & ". Current Bal " & txtCurrentBalance.Text
                    SMSMessage = "&F1=" & Uri.EscapeDataString(Var1) & "&F2=" & Uri.EscapeDataString(Var2)
                    SendSMS()
                    ' The invoice is flagged SMS='Y' once the message has been handed to SendSMS.
                    getSQLResult("Update tblSalesMaster set SMS='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
                Else
                    SMSMessage = "&F1=" & Uri.EscapeDataString(Var1) & "&F2=" & Uri.EscapeDataString(txtPayableAmount.Text) & "&F3=" & Uri.EscapeDataString(txtInvNo.Text) & "&F4=" & Uri.EscapeDataString(dtpDated.Text) & ""
                    SendSMS()
                    getSQLResult("Update tblSalesMaster set SMS='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
                End If
            Else
                ' Without an SMSURL, a message is sent only while SMSCredit is above zero, and Val
                ' of a blank credit is 0. One credit is deducted and saved to tblControl first;
                ' for example "5" becomes 4.
                If Val(SMSCredit) > 0 Then
                    SMSCredit = Val(SMSCredit) - 1
                    getSQLResult("Update tblControl set SMSCredit='" & SMSCredit & "'", False)

                    SMSMessage = "Dear " & Var1 & ", thanks for Purchasing of Rs." & txtPayableAmount.Text & " Ref No. " & txtInvNo.Text & " on " & DtpDate.Text & " from " & FirmName & ", " & FirmCity

                    getSQLResult("Update tblSalesMaster set SMS='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
                    ' SMSDemo is set to "True" just before SendSMS on this path only.
                    SMSDemo = "True"

                    SendSMS()

                End If
            End If

        Else
            MsgBox("SMS could not be sent due to Internet is not connected.")
        End If
    End Sub
    Private Sub cmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Starts a new invoice. In Educational mode it is refused once tblSalesMaster holds 100 or
        ' more invoices.
        If SalesNew = "True" Then
            If Mode = "Educational" Then
                mytable = getSQLResult("Select count(*) from tblSalesMaster", False)
                Var1 = mytable.Rows(0).Item(0).ToString
                If Val(Var1) >= "100" Then
                    MsgBox("Sorry! You exceed limit Education Version.")
                    Exit Sub
                End If
            End If
            If SMSFacility = "True" Then
                ' The SMS is sent for the invoice still on screen, before the new number and the
                ' cleared fields replace it.
                SMS()
            End If
            txtDiscPercent.ReadOnly = False
            gridBatch.Visible = False
            ' VaccantInvNo is tried first, and AutoCodeInvNo runs only when it leaves
            ' FlagVaccantInvNo False.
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
            ' Both flags True mark a new invoice, the opposite of cmdUpdate, which clears them.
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
            dtpDODate.Text = Today
            dtpPolicyDate.Text = Today
            dtpValidOn.Text = Today
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)
            ' With flagGridClick False, grid clicks load rows only for "Textile Retail" companies.
            flagGridClick = False
            '=========================================Transaction Date===============================================
            txtRemarks.Text = Remarks
            ' The working date from MDIForm2 is applied only when it falls between dtpFYear1 and
            ' dtpFYear2. Otherwise DtpDate keeps its current value.
            If MDIForm2.dtpFYear1.Value > MDIForm2.dtpToday.Text Or MDIForm2.dtpFYear2.Value < MDIForm2.dtpToday.Text Then

            Else
                DtpDate.Value = MDIForm2.dtpToday.Text
            End If
            cboMode.Text = SInvMode
            ' When the account name is not a stop field, the invoice defaults to the 'Cash Sale'
            ' account, taking the lowest AccountNo if there are several.
            If SalesStopAccountName = "False" Then
                mytable = getSQLResult("Select AccountName,AccountNo from tblAccountMaster where AccountName='Cash Sale' order by AccountNo", False)
                If mytable.Rows.Count > 0 Then
                    cboAccountName.Text = mytable.Rows(0).Item(0).ToString
                    AccountNo = mytable.Rows(0).Item(1).ToString
                    txtAccountNo.Text = mytable.Rows(0).Item(1).ToString
                End If
            End If
            ' Focus goes to the first field in this fixed order that is visible and flagged as a
            ' stop field. The A1–A5 fields also open Panel1.
            If cboAccountName.Visible = True And SalesStopAccountName = "True" Then
                ' Two specific firm names start entry at the date instead of the account name.
                If FirmName = "ORBIT CARGO LINES" Or FirmName = "KESTREL HAULAGE CO" Then
                    DtpDate.Focus()
                Else
                    cboAccountName.Focus()
                End If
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

                ' With no stop field configured, the line is confirmed at once by calling
                ' cmdOk_Click with this form as sender.
                cmdOk_Click(Me, e)

            End If
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' Starts a new line item on the current invoice: flagSave True, flagSubmit False. cmdAdd,
        ' cmdModify and cmdCancel stay hidden until the line is finished.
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

        ' With the item code box visible, entry starts at txtCode. Otherwise it starts at the
        ' product name, unless fast track is checked; fast track skips ClearControlsSave, keeps
        ' the previous line's values and goes straight to the batch.
        If txtCode.Visible = True Then
            ClearControlsSave()
            txtCode.Focus()
        Else
            If MDIForm2.chkFastTrack.Checked = False Then
                ClearControlsSave()
                cboProductName.Focus()
            Else
                cboBatchNo1.Focus()
            End If
        End If
    End Sub
    Private Sub UpdateDeletedBatchFullSale()
        Try

            ' Resets Fullsale to 'N' for every stock batch used on this invoice, matched by
            ' BatchId. Lines with a second batch number also reset Fullsale2, matched by BatchNo2
            ' and ProductId together.
            mytable = getSQLResult("Select BatchId,BatchNo2,ProductId from tblSalesDetails where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            For i = 0 To mytable.Rows.Count - 1
                BatchId = mytable.Rows(i).Item(0).ToString
                Dim BB As String = mytable.Rows(i).Item(1).ToString
                ProductId = mytable.Rows(i).Item(2).ToString
                getSQLResult("update tblStockMaster set Fullsale='N' where BatchId= '" & Replace(BatchId, "'", "''") & "' ", False)
                If BB <> "" Then
                    getSQLResult("update tblStockMaster set Fullsale2='N' where BatchNo2= '" & Replace(BB, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ", False)
                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmdDelete_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If SalesDelete = "True" Then
            ' With UseRecycleBin set to "True", deletion goes through DeleteMode, and otherwise
            ' through Delete.
            If UseRecycleBin = "True" Then
                DeleteMode()
            Else
                Delete()
            End If
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub SearchLastRate()
        Try
            ' Finds this account's latest sale of ProductId by checking tblSalesDetails, then
            ' tblSalesDetails3, then tblLS, and the first table with a match wins. tblLS is
            ' queried through the isidexist1 and getSQLResult1 helpers.
            If isidexist("select count(ProductId) from tblSalesDetails where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'") = True Then
                mytable = getSQLResult("Select max(Id) from tblSalesDetails where AccountNo= '" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ", False)
                ' The highest Id is taken as the latest sale. It is kept in txtLSInvNo and placed
                ' unquoted into the next query as a number.
                txtLSInvNo.Text = mytable.Rows(0).Item(0).ToString
                loadindividualLastRate("Select * from tblSalesDetails where Id=" & txtLSInvNo.Text & " ")


            ElseIf isidexist("select count(ProductId) from tblSalesDetails3 where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'") = True Then
                mytable = getSQLResult("Select max(Id) from tblSalesDetails3 where AccountNo= '" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ", False)
                txtLSInvNo.Text = mytable.Rows(0).Item(0).ToString
                loadindividualLastRate2("Select * from tblSalesDetails3 where Id=" & txtLSInvNo.Text & " ")

            ElseIf isidexist1("select count(ProductId) from tblLS where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'") = True Then
                mytable = getSQLResult1("Select max(Id) from tblLS where AccountNo= '" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ", False)
                txtLSInvNo.Text = mytable.Rows(0).Item(0).ToString
                loadPrevLastRate("Select * from tblLs where Id=" & txtLSInvNo.Text & " ")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub SearchInvNo()
        Try
            ' txtInvNo is set from the search text before fillgrid runs. The invoice header is
            ' loaded from the same text afterwards.
            txtInvNo.Text = txtSearch.Text

            fillgrid()
            ' A row is selected only when mytable has rows after fillgrid, so an unknown number
            ' leaves the grid without a selection.
            If mytable.Rows.Count > 0 Then
                gridDetails.Select(gridDetails.CurrentRowIndex)
            End If
            loadindividualSubmit("select * from tblSalesMaster where InvNo='" & Replace(txtSearch.Text, "'", "''") & "' ")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
End Class
