' Drives the sales entry form's toolbar modes, field locking, invoice search, last-rate lookup and
' customer SMS. New, Add, Update and Modify each set a different mix of flagSave, flagSubmit,
' flagSaveUpdate and flagGridClick, disable navigation and unlock the entry fields through
' ReadOnlyPanel1 and EnabledTruePanel1. Much state is shared through form or module variables such
' as mytable, var, var2, Var1, AccountNo and ProductId, so a helper's result is often read from
' those variables right after the call. Permission flags compared with the string "True" gate New,
' Update, Delete and Search, with MsgPermision shown otherwise.
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' An empty invoice box stops editing before any permission check or button change.
        If txtInvNo.Text = "" Then
            MsgBox("No Invoice available")
            Exit Sub
        End If
        ' Puts the shown invoice into edit mode. flagSave and flagSubmit both False marks an edit,
        ' unlike New (both True) and Add (only flagSave True). flagGridClick True lets clicks on
        ' grid rows load them for change.
        If Sales2Update = "True" Then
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
            flagSave = False
            flagSubmit = False

            cmdAdd.Focus()
            cmdOk.Enabled = True

            flagGridClick = True

            ' NumToWord runs before the fields are unlocked, while the loaded invoice is still on
            ' screen.
            Call NumToWord()
            Call ReadOnlyPanel1(False)
            Call EnabledTruePanel1(True)
        Else : Call MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Sets ReadOnly on every text entry field of the invoice. Callers pass False to unlock them
    ''' for editing.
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
    End Sub
    ''' <summary>
    ''' Companion to ReadOnlyPanel1 for combo boxes and date pickers, which are locked through
    ''' Enabled instead. Callers pass True while ReadOnlyPanel1 gets False.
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
    End Sub
    Private Sub cboAccountName_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.SelectedIndexChanged
        ' A selection change does nothing unless FlagcomboAccount is set.
        If FlagcomboAccount Then
            ' Doubling apostrophes keeps a name such as O'Brien valid inside the quoted SQL
            ' literal.
            Call loadindividualAccountName("select * from tblAccountMaster where AccountName= '" & Replace(cboAccountName.Text, "'", "''") & "'  ")
            ' Groupp and AccountNo must be set before CurrentBalance, and its outputs CBalance and
            ' DrCr are read right after the call. AccountNo comes from txtAccountNo, read after
            ' the account row has been loaded.
            Groupp = "Sundry Debtors"
            AccountNo = txtAccountNo.Text
            Call CurrentBalance()
            txtCurrentBalance.Text = CBalance & DrCr
            CurrBalance = CBalance
            Call CountCreditBillQty()
        End If
    End Sub
    Private Sub gridDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDetails.Click
        ' Same handling as CurrentCellChanged below, so a mouse click and keyboard movement in the
        ' grid both load the row. Outside Update or Modify the flag is False and nothing happens.
        If flagGridClick = True Then
            Call GridClick()
            flagSave = False
            flagSubmit = False
        Else
        End If
    End Sub

    Private Sub gridDetails_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDetails.CurrentCellChanged
        If flagGridClick = True Then
            Call GridClick()
            flagSave = False
            flagSubmit = False
        Else
        End If
    End Sub
    ''' <summary>
    ''' Sends the customer a sale message for the invoice currently on screen. It stops with a
    ''' notice when no network is available.
    ''' </summary>
    Private Sub SMS()
        If My.Computer.Network.IsAvailable Then
            Groupp = "Sundry Debtors"
            AccountNo = txtAccountNo.Text
            Call CurrentBalance()
            txtCurrentBalance.Text = CBalance & DrCr

            ' A ten-character entry in txtA3 is used as the mobile number with txtA1 as the name.
            ' Otherwise the account's ContactNo1 is looked up, and a missing account gives an
            ' empty number.
            If txtA3.TextLength = "10" Then
                SMSMobileNo = txtA3.Text
                Var1 = txtA1.Text
            Else
                Var1 = cboAccountName.Text
                mytable = getSQLResult("Select ContactNo1 from tblAccountMaster where AccountName='" & Replace(cboAccountName.Text, "'", "''") & "'", False)
                If mytable.Rows.Count > 0 Then
                    SMSMobileNo = mytable.Rows(0)(0).ToString
                Else : SMSMobileNo = ""
                End If
            End If
            ' SMSPages is set before SMSAuthetication, which is followed by reads of SMSURL and
            ' SMSTypeNo.
            SMSPages = "Sales"
            Call SMSAuthetication()
            ' A non-empty SMSURL selects the configured gateway. Its message is built as
            ' query-string fields F1..F4, and EscapeDataString keeps spaces or ampersands in a
            ' name from breaking the URL. Type "1" sends name plus amount and balance in two
            ' fields. Any other type sends name, amount, invoice number and date in four fields.
            If SMSURL <> "" Then
                If SMSTypeNo = "1" Then
                    var2 = txtPayableAmount.Text & ". Current Bal " & txtCurrentBalance.Text
                    SMSMessage = "&F1=" & Uri.EscapeDataString(Var1) & "&F2=" & Uri.EscapeDataString(var2)
                    Call SendSMS()
                    ' The invoice is flagged SMS='Y' after the send call on the gateway paths.
                    Call getSQLResult("Update tblSalesMaster2 set SMS='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
                Else
                    SMSMessage = "&F1=" & Uri.EscapeDataString(Var1) & "&F2=" & Uri.EscapeDataString(txtPayableAmount.Text) & "&F3=" & Uri.EscapeDataString(txtInvNo.Text) & "&F4=" & Uri.EscapeDataString(dtpDated.Text) & ""
                    Call SendSMS()
                    Call getSQLResult("Update tblSalesMaster2 set SMS='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
                End If
            Else
                ' With no URL, a plain-text message is sent only while SMSCredit is above zero.
                ' Each send first uses up one credit and stores it, so "5" becomes 4. A zero or
                ' non-numeric credit sends nothing and shows no notice.
                If Val(SMSCredit) > 0 Then
                    SMSCredit = Val(SMSCredit) - 1
                    Call getSQLResult("Update tblControl set SMSCredit='" & SMSCredit & "'", False)
                    SMSMessage = "Dear " & Var1 & ", thanks for Purchasing of Rs." & txtPayableAmount.Text & " Ref No. " & txtInvNo.Text & " on " & DtpDate.Text & " from " & FirmName & ", " & FirmCity
                    ' Here the invoice is marked SMS='Y' and SMSDemo is set before SendSMS is
                    ' called.
                    Call getSQLResult("Update tblSalesMaster2 set SMS='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
                    SMSDemo = "True"
                    Call SendSMS()
                End If
            End If
        Else : MsgBox("SMS could not be sent due to Internet is not connected.")
        End If
    End Sub
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If Sales2New = "True" Then
            ' In Educational mode, a new invoice is refused once tblSalesMaster2 holds 100 or more
            ' rows. At 99 rows one more is allowed.
            If Mode = "Educational" Then
                mytable = getSQLResult("Select count(*) from tblSalesMaster2", False)
                Var1 = mytable.Rows(0)(0).ToString
                If Val(Var1) >= "100" Then
                    MsgBox("Sorry! You exceed limit Education Version.")
                    Exit Sub
                End If
            End If
            ' The SMS goes out before a new number is generated and the fields are cleared, so it
            ' reports the invoice still on screen.
            If SMSFacility = "True" Then
                Call SMS()
            End If
            txtDiscPercent.ReadOnly = False

            gridBatch.Visible = False

            ' With VaccantInv on, VaccantInvNo runs first. AutoCodeInvNo runs only when
            ' FlagVaccantInvNo comes back False, or when VaccantInv is off.
            If VaccantInv = "True" Then
                Call VaccantInvNo()
                If FlagVaccantInvNo = False Then
                    Call AutoCodeInvNo()
                End If
            Else
                Call AutoCodeInvNo()
            End If
            Call ClearControlsSave()
            Call ClearControlsSubmit()
            Call fillgrid()
            ' Both flags True mark a brand-new invoice, unlike Add, which sets only flagSave.
            ' flagGridClick False below keeps grid clicks from loading rows into the cleared
            ' fields.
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

            Call ReadOnlyPanel1(False)
            Call EnabledTruePanel1(True)
            flagGridClick = False
            txtRemarks.Text = Remarks

            ' The entry date is set to today only when today lies inside the financial year shown
            ' on MDIForm2. Example: with a year running April to March and today in May, the date
            ' becomes today. If today falls after the year end, the date is left as it was.
            If MDIForm2.dtpFYear1.Value > MDIForm2.dtpToday.Value Or MDIForm2.dtpFYear2.Value < MDIForm2.dtpToday.Value Then
            Else
                DtpDate.Value = MDIForm2.dtpToday.Text
            End If
            cboMode.Text = SInvMode
            ' Focus goes to the first field in this order that is visible and has its stop flag
            ' set to "True". The txtA1 case checks no visibility but shows Panel1 first. If no
            ' field qualifies, cmdOk_Click is run at once with the same event args.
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
                cmdOk_Click(Me, e)
            End If
        Else : Call MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Starts a new line item on the current invoice. flagSave True with flagSubmit False marks a
    ''' line add, and ClearControlsSave clears the line fields for entry.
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
        Call ClearControlsSave()
        flagGridClick = False
        Call ReadOnlyPanel1(False)
        Call EnabledTruePanel1(True)
        ' Focus starts at the product code when that box is shown, otherwise at the product name.
        If txtCode.Visible = True Then
            txtCode.Focus()
        Else
            cboProductName.Focus()
        End If

    End Sub
    ''' <summary>
    ''' For each detail row of the invoice, clears Fullsale on its stock batch by BatchId. When
    ''' BatchNo2 is not empty, it also clears Fullsale2 on stock rows matching both BatchNo2 and
    ''' ProductId.
    ''' </summary>
    Private Sub UpdateDeletedBatchFullSale()
        Try
            mytable = getSQLResult("Select BatchId,BatchNo2,ProductId from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            For i = 0 To mytable.Rows.Count - 1
                BatchId = mytable.Rows(i)(0).ToString
                var = mytable.Rows(i)(1).ToString
                ProductId = mytable.Rows(i)(2).ToString
                Call getSQLResult("update tblStockMaster set Fullsale='N' where BatchId= '" & Replace(BatchId, "'", "''") & "' ", False)
                If var <> "" Then
                    Call getSQLResult("update tblStockMaster set Fullsale2='N' where BatchNo2= '" & Replace(var, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ", False)
                End If
            Next
        Catch ex As Exception
            ' An error shows its message and ends the loop. Rows updated before the failure keep
            ' their change.
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmdDelete_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If Sales2Delete = "True" Then
            ' UseRecycleBin decides between DeleteMode and Delete, once the delete permission has
            ' passed.
            If UseRecycleBin = "True" Then
                Call DeleteMode()
            Else
                Call Delete()
            End If
        Else : Call MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Loads the last rate charged to this account for ProductId, which must be set before the
    ''' call. The current sales details are tried first, then tblLS through the isidexist1 and
    ''' getSQLResult1 variants.
    ''' </summary>
    Private Sub SearchLastRate()
        Try
            If isidexist("select count(ProductId) from tblSalesDetails2 where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'") Then
                ' max(Id) picks the newest matching detail row. That Id goes into txtLSInvNo and
                ' is placed unquoted in the next query as a number.
                mytable = getSQLResult("Select max(Id) from tblSalesDetails2 where AccountNo= '" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ", False)
                txtLSInvNo.Text = mytable.Rows(0)(0).ToString
                Call loadindividualLastRate("Select * from tblSalesDetails2 where Id=" & txtLSInvNo.Text & " ")
            Else
                If isidexist1("select count(ProductId) from tblLS where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'") Then
                    mytable = getSQLResult1("Select max(Id) from tblLS where AccountNo= '" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ", False)
                    txtLSInvNo.Text = mytable.Rows(0)(0).ToString
                    Call loadPrevLastRate("Select * from tblLs where Id=" & txtLSInvNo.Text & " ")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub SearchInvNo()
        Try
            ' The search text is copied into txtInvNo before fillgrid runs. The row check then
            ' uses mytable as fillgrid leaves it.
            txtInvNo.Text = txtSearch.Text
            Call fillgrid()
            If mytable.Rows.Count > 0 Then gridDetails.Select(gridDetails.CurrentRowIndex)
            Call loadindividualSubmit("select * from tblSalesMaster2 where InvNo='" & Replace(txtSearch.Text, "'", "''") & "' ")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If Sales2Search = "True" Then
            If txtSearch.Text <> "" Then
                ' Upper-casing lets a lower-case prefix typed by the user match SalesPrefix.
                txtSearch.Text = UCase(txtSearch.Text)
                ' var holds the first SalesPrefix.Length+1 characters, which is the prefix plus
                ' its type letter. With prefix "S2", "S2R00007" gives var "S2R".
                var2 = SalesPrefix.Length + 1
                var = Mid(txtSearch.Text, 1, var2)
                If cboDetailsFrom.Text = "Tax Invoice" Then
                    If var <> SalesPrefix & "T" AndAlso IsNumeric(txtSearch.Text) Then
                        ' Numeric input without the prefix is padded to five digits, so with
                        ' prefix "AB", 42 becomes "ABT00042". Longer numbers keep all their
                        ' digits. Other text is searched as typed.
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "T" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    If var <> SalesPrefix & "R" AndAlso IsNumeric(txtSearch.Text) Then
                        ' CInt rounds a decimal entry, so "4.7" becomes "00005". A value outside
                        ' Integer range makes CInt throw, and this handler has no Try.
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "R" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    If var <> SalesPrefix & "C" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "C" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    If var <> SalesPrefix & "N" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "N" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    If var <> SalesPrefix & "P" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "P" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    If var <> SalesPrefix & "M" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "M" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Sales" Then
                    If var <> SalesPrefix & "S" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "S" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Invoice" Then
                    If var <> SalesPrefix & "I" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "I" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Challan." Then
                    If var <> SalesPrefix & "H" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "H" & txtSearch.Text
                    End If
                End If
                ' SearchInvNo runs whether or not the text was rewritten above.
                Call SearchInvNo()
            Else
                MsgBox("Please enter Inv. No ")
                txtSearch.Focus()
            End If
        Else : Call MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Puts the selected line into edit mode. flagSaveUpdate is set while flagSave is left as it
    ''' was, and flagGridClick True lets a grid click pick the line to change.
    ''' </summary>
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        txtDiscPercent.ReadOnly = False
        flagSubmit = False
        flagSaveUpdate = True
        cmdOk.Enabled = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        CmdPrint.Enabled = False
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        Call ReadOnlyPanel1(False)
        Call EnabledTruePanel1(True)

        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False
        flagGridClick = True
    End Sub

End Class
