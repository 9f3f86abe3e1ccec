Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

    ''' <summary>
    ''' Opens the invoice on screen for editing. It returns at once with a message when no invoice
    ''' is loaded. Both flags are cleared here, while cmdNew_Click sets both and cmdAdd_Click sets
    ''' only flagSave, so later code can tell which of the three modes is active.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If txtInvNo.Text = "" Then MsgBox("No Invoice available") : Exit Sub
        If Sales2Update = "True" Then
            ' The new, update, delete and navigation buttons stay off while the invoice is being
            ' edited, so the user cannot leave it halfway.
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
            ' Only this mode turns flagGridClick on. Grid clicks then load a saved line through
            ' GridClick, which New and Add both block.
            flagGridClick = True
            NumToWord()
            ' ReadOnlyPanel1 takes the read-only state, so False unlocks the boxes.
            ' EnabledTruePanel1 takes the enabled state, so True unlocks the combos. The two calls
            ' are always paired with opposite values.
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)

        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Sets ReadOnly on every entry text box in the invoice panel to the same value. Passing True
    ''' locks them and passing False opens them for typing.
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
    ''' Sets Enabled on the panel's combos and date pickers. This is the reverse sense of
    ''' ReadOnlyPanel1, so passing True makes them usable.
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
        cboGroupp.Enabled = status
    End Sub

    Private Sub cboAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccountName.SelectedIndexChanged
        ' FlagcomboAccount guards this handler the same way FlagcomboProduct guards the product
        ' combo. While it is False, selection changes caused by a refill are ignored.
        If FlagcomboAccount = False Then Exit Sub
        loadindividualAccountName("select * from tblAccountMaster where AccountName= '" & Replace(cboAccountName.Text, "'", "''") & "'  ")
        ' Groupp and AccountNo are set before CurrentBalance runs. This overwrites the product
        ' group that loadindividualProductId leaves in Groupp.
        Groupp = "Sundry Debtors"
        AccountNo = txtAccountNo.Text
        CurrentBalance()
        ' The balance and its Dr/Cr marker are joined with no space. For example, CBalance
        ' "1500.00" and DrCr "Dr" show "1500.00Dr".
        txtCurrentBalance.Text = CBalance & DrCr
        CurrBalance = CBalance
        CountCreditBillQty()
    End Sub

    Private Sub gridDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridDetails.Click
        ' All three statements belong to the Then part. So GridClick runs and both save flags are
        ' cleared only while flagGridClick is True, which means after cmdUpdate_Click.
        If flagGridClick = True Then GridClick() : flagSave = False : flagSubmit = False Else Exit Sub
    End Sub

    Private Sub gridDetails_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridDetails.CurrentCellChanged
        If flagGridClick = True Then GridClick() : flagSave = False : flagSubmit = False Else Exit Sub
    End Sub

    ''' <summary>
    ''' Sends a sale message for the invoice currently in txtInvNo, then marks that invoice SMS='Y'.
    ''' Nothing is sent when the network is unavailable.
    ''' </summary>
    Private Sub SMS()
        If My.Computer.Network.IsAvailable Then
            Groupp = "Sundry Debtors"
            AccountNo = txtAccountNo.Text
            CurrentBalance()
            txtCurrentBalance.Text = CBalance & DrCr
            ' A ten-character txtA3 is used as the mobile number and txtA1 as the name. Otherwise
            ' the account name is used, and the number is read from the account's ContactNo1. A
            ' blank is used if the account is not found.
            If txtA3.TextLength = "10" Then
                SMSMobileNo = txtA3.Text : Var1 = txtA1.Text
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
            ' With a gateway URL, the fields go as escaped query parameters. Type "1" sends two
            ' fields: the name, and the amount joined with the current balance. Any other type
            ' sends four fields: name, amount, invoice number and date.
            If SMSURL <> "" Then
                If SMSTypeNo = "1" Then
                    var2 = txtPayableAmount.Text & ". Current Bal " & txtCurrentBalance.Text
                    SMSMessage = "&F1=" & Uri.EscapeDataString(Var1) & "&F2=" & Uri.EscapeDataString(var2)
                    SendSMS()
                    getSQLResult("Update tblSalesMaster2 set SMS='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'")
                Else
                    SMSMessage = "&F1=" & Uri.EscapeDataString(Var1) & "&F2=" & Uri.EscapeDataString(txtPayableAmount.Text) & "&F3=" & Uri.EscapeDataString(txtInvNo.Text) & "&F4=" & Uri.EscapeDataString(dtpDated.Text) & ""
                    SendSMS()
                    getSQLResult("Update tblSalesMaster2 set SMS='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'")
                End If

            Else
                ' Without a URL, one message is sent only while SMSCredit is above 0. The credit
                ' is reduced by one and saved to tblControl before sending. For example, a credit
                ' of 5 is stored as 4.
                If Val(SMSCredit) > 0 Then
                    SMSCredit = Val(SMSCredit) - 1
                    getSQLResult("Update tblControl set SMSCredit='" & SMSCredit & "'")
                    SMSMessage = "Dear " & Var1 & ", thanks for Purchasing of Rs." & txtPayableAmount.Text & " Ref No. " & txtInvNo.Text & " on " & DtpDate.Text & " from " & FirmName & ", " & FirmCity
                    getSQLResult("Update tblSalesMaster2 set SMS='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'")
                    SMSDemo = "True"
                    SendSMS()
                End If
            End If
        Else
            MsgBox("SMS could not be sent due to Internet is not connected.")
        End If
    End Sub

    ''' <summary>
    ''' Starts a new invoice. SMS runs first, so any message goes out for the invoice still on
    ''' screen, before AutoCodeInvNo replaces the number.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If Sales2New = "True" Then
            If Mode = "Educational" Then
                mytable = getSQLResult("Select count(*) from tblSalesMaster2")
                Var1 = mytable.Rows(0).Item(0).ToString
                ' Educational mode allows at most 100 invoices. With 100 rows already in
                ' tblSalesMaster2, the count gives 100 and New is refused.
                If Val(Var1) >= "100" Then
                    MsgBox("Sorry! You exceed limit Education Version.") : Exit Sub
                End If
            End If

            If SMSFacility = "True" Then SMS()
            txtDiscPercent.ReadOnly = False
            gridBatch.Visible = False
            ' When vacant numbers are enabled, a free number is tried first. AutoCodeInvNo is the
            ' fallback when VaccantInvNo leaves FlagVaccantInvNo False.
            If VaccantInv = "True" Then
                VaccantInvNo()
                If FlagVaccantInvNo = False Then AutoCodeInvNo()
            Else
                AutoCodeInvNo()
            End If
            ClearControlsSave()
            ClearControlsSubmit()
            fillgrid()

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

            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)
            flagGridClick = False
            ' The date is reset to today only when today lies inside the financial-year range
            ' FYear1 to FYear2. Otherwise DtpDate keeps its current value.
            If DateTime.Compare(MDIForm2.dtpFYear1.Value, MDIForm2.dtpToday.Value) > 0 Or DateTime.Compare(MDIForm2.dtpFYear2.Value, MDIForm2.dtpToday.Value) < 0 Then
            Else
                DtpDate.Value = MDIForm2.dtpToday.Text
            End If
            cboMode.Text = SInvMode
            ' Focus goes to the first visible control, in this order, whose SalesStop setting is
            ' "True", and the method stops there. If no setting applies, cmdOk_Click runs at once.
            If cboAccountName.Visible And SalesStopAccountName = "True" Then cboAccountName.Focus() : Exit Sub
            If cboMode.Visible And SalesStopMode = "True" Then cboMode.Focus() : Exit Sub
            If cboSalesMan.Visible And SalesStopSalesMan = "True" Then cboSalesMan.Focus() : Exit Sub
            If txtTransport.Visible And SalesStopTransport = "True" Then txtTransport.Focus() : Exit Sub
            If SalesStopDetails = "True" Then Panel1.Visible = True : txtA1.Focus() : Exit Sub
            If txtCode.Visible And SalesStopCode = "True" Then txtCode.Focus() : Exit Sub
            If cboProductName.Visible And SalesStopProductName = "True" Then cboProductName.Focus() : Exit Sub
            If txtMrp.Visible And SalesStopMRP = "True" Then txtMrp.Focus() : Exit Sub
            If txtRate.Visible And SalesStopRate = "True" Then txtRate.Focus() : Exit Sub
            If txtQty.Visible And SalesStopQty = "True" Then txtQty.Focus() : Exit Sub
            If txtFree.Visible And SalesStopFree = "True" Then txtFree.Focus() : Exit Sub
            If txtDisc.Visible And SalesStopDisc = "True" Then txtDisc.Focus() : Exit Sub
            If txtCB.Visible And SalesStopCB = "True" Then txtCB.Focus() : Exit Sub
            If txtBonus1.Visible And SalesStopBonus = "True" Then txtBonus1.Focus() : Exit Sub
            If txtBonus2.Visible And SalesStopBonus = "True" Then txtBonus2.Focus() : Exit Sub
            If txtSchemeDisc.Visible And SalesStopSchemeDisc = "True" Then txtSchemeDisc.Focus() : Exit Sub
            If cboBatchNo1.Visible And SalesStopBatchNo1 = "True" Then cboBatchNo1.Focus() : Exit Sub
            If cboBatchNo2.Visible And SalesStopBatchNo2 = "True" Then cboBatchNo2.Focus() : Exit Sub
            If dtpEXP.Visible And SalesStopExpiry = "True" Then dtpEXP.Focus() : Exit Sub
            If cboVat.Visible And SalesStopVAT = "True" Then cboVat.Focus() : Exit Sub
            If cboGodown.Visible And SalesStopGodown = "True" Then cboGodown.Focus() : Exit Sub
            If txtCst.Visible And SalesStopCST = "True" Then txtCst.Focus() : Exit Sub
            If txtExice.Visible And SalesStopExice = "True" Then txtExice.Focus() : Exit Sub
            If txtSurcharge.Visible And SalesStopSurcharge = "True" Then txtSurcharge.Focus() : Exit Sub

            cmdOk_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Shows the account's latest invoice for the current cboGroupp value, read from column A5, in
    ''' the remarks box. Its payable amount goes to txtExiceAmount and its CSTOnAmt to txtExiceOn.
    ''' </summary>
    Private Sub LastBalance()
        mytable = getSQLResult("Select max(InvNo) from tblSalesMaster2 where AccountNo= '" & Replace(txtAccountNo.Text, "'", "''") & "' and A5='" & Replace(cboGroupp.Text, "'", "''") & "'  ")
        ' Max with no matching rows still returns one row, holding NULL. The empty-string check
        ' routes that case to the clearing branch.
        If mytable.Rows.Count > 0 AndAlso mytable.Rows(0).Item(0).ToString <> "" Then
            Var1 = mytable.Rows(0).Item(0).ToString
            If Var1 <> "" Then
                mytable = getSQLResult("Select Dated,PayableAmount,CSTOnAmt from tblSalesMaster2 where InvNo='" & Replace(Var1, "'", "''") & "'")
                txtRemarks.Text = "Last Balance  " & Format(CDate(mytable.Rows(0).Item(0).ToString), "dd-MMM-yyyy") & " Bill No. " & Var1
                ' The amount is shown with 2 decimals and CSTOnAmt with 3. For example, "1234.5"
                ' becomes "1234.50" and "12.5" becomes "12.500". A blank value gives Val 0.
                txtExiceAmount.Text = Format(CType(Val(mytable.Rows(0).Item(1).ToString), Decimal), "0.00")
                txtExiceOn.Text = Format(CType(Val(mytable.Rows(0).Item(2).ToString), Decimal), "0.000")
            End If
        Else
            txtRemarks.Text = ""
            txtExiceAmount.Text = "0"
            txtExiceOn.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Prepares a blank line on the current invoice. Add, Modify and Cancel are hidden until the
    ''' line is confirmed.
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

        ClearControlsSave()
        flagGridClick = False

        ReadOnlyPanel1(False)
        EnabledTruePanel1(True)
        ' VatOn is reset so the new line does not inherit the previous line's tax basis.
        VatOn = "0"
        If txtCode.Visible Then txtCode.Focus() Else cboGodown.Focus()
    End Sub

    ''' <summary>
    ''' Marks every batch used by the invoice's detail lines as not fully sold. It reads
    ''' tblSalesDetails2, so it must run before those rows are deleted, as Delete does. An invoice
    ''' with no lines changes nothing.
    ''' </summary>
    Private Sub UpdateDeletedBatchFullSale()
        Try

            mytable = getSQLResult("Select BatchId,BatchNo2,ProductId from tblSalesDetails2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ")
            For i = 0 To mytable.Rows.Count - 1
                BatchId = mytable.Rows(i).Item(0).ToString
                var = mytable.Rows(i).Item(1).ToString
                ProductId = mytable.Rows(i).Item(2).ToString
                getSQLResult("update tblStockMaster set Fullsale='N' where BatchId= '" & Replace(BatchId, "'", "''") & "' ")
                ' A blank BatchNo2 skips the second update. A non-blank one clears Fullsale2 on
                ' every stock row with that BatchNo2 for the same product.
                If var <> "" Then
                    getSQLResult("update tblStockMaster set Fullsale2='N' where BatchNo2= '" & Replace(var, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ")
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdDelete_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If Sales2Delete = "True" Then
            ' With UseRecycleBin on, DeleteMode is called instead of removing the rows with
            ' Delete.
            If UseRecycleBin = "True" Then DeleteMode() Else Delete()
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Looks for the latest sale of this product to this account. Current data on conSoft is
    ''' searched first, then tblLS through the second connection. The highest Id is taken as the
    ''' latest. When neither has a match, the last-sale fields are left as they were.
    ''' </summary>
    Private Sub SearchLastRate()
        Try
            If isidexist("select count(ProductId) from tblSalesDetails2 where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'") Then
                mytable = getSQLResult("Select max(Id) from tblSalesDetails2 where AccountNo= '" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ")
                ' txtLSInvNo briefly holds the row Id. This value is used to build the query, and
                ' the loader then overwrites it with the real invoice number.
                txtLSInvNo.Text = mytable.Rows(0).Item(0).ToString
                loadindividualLastRate("Select * from tblSalesDetails2 where Id=" & txtLSInvNo.Text & " ")
            ElseIf isidexist1("select count(ProductId) from tblLS where AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'") Then
                mytable = getSQLResult1("Select max(Id) from tblLS where AccountNo= '" & Replace(txtAccountNo.Text, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ")
                txtLSInvNo.Text = mytable.Rows(0).Item(0).ToString
                loadPrevLastRate("Select * from tblLs where Id=" & txtLSInvNo.Text & " ")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub SearchInvNo()
        Try
            ' The search text is copied into txtInvNo before fillgrid runs and before the master
            ' row is loaded.
            txtInvNo.Text = txtSearch.Text
            fillgrid()
            ' mytable is the shared table as left after fillgrid. The grid row is selected only
            ' when that table has rows.
            If mytable.Rows.Count > 0 Then gridDetails.Select(gridDetails.CurrentRowIndex)
            loadindividualSubmit("select * from tblSalesMaster2 where InvNo='" & Replace(txtSearch.Text, "'", "''") & "' ")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
