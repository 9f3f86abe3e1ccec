' Handles the main MDI window's menu items and toolbar buttons for accounts, GST, payroll, backup
' and tool commands. Most handlers open a form through its default instance, make this window its
' MdiParent and call Show, so a second click brings back the open instance rather than building
' another. Some entries check shared permission strings such as CashBook or Godown: any value
' other than exactly "False", even an empty one, opens the form, and "False" calls MsgPermision
' instead. Toolbar buttons forward to the matching menu handlers, so a change to a menu handler
' also reaches its button. A few handlers write to the database through getSQLResult, and two of
' them end the process with End.
Partial Public Class MDIForm2
    Inherits System.Windows.Forms.Form

    Private Sub mnuSoftwareUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSoftwareUpdate.Click
        Dim proc As System.Diagnostics.Process
        proc = New System.Diagnostics.Process
        ' The updater path is built from the folder the running executable started in, not the
        ' current directory, so it does not depend on how the program was launched.
        proc.StartInfo.FileName = System.Windows.Forms.Application.StartupPath & "/Update.exe"
        ' Start returns as soon as the updater process is launched; the End that follows stops
        ' this application at once, without running form closing events, and the updater keeps
        ' running on its own.
        proc.Start()
        End
    End Sub

    Private Sub mnuCashBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCashBook.Click
        ' Only the exact text "False" blocks access. An empty or unset flag passes this test and
        ' opens the cash book.
        If CashBook <> "False" Then
            frmCashBook.MdiParent = Me
            frmCashBook.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub mnuCreditNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCreditNote.Click
        If CreditNote <> "False" Then
            frmCreditNote.MdiParent = Me
            frmCreditNote.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub mnuDebitNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDebitNote.Click
        If DebitNote <> "False" Then
            frmDebitNote.MdiParent = Me
            frmDebitNote.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub mnuLetterHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLetterHead.Click
        If LetterHead <> "False" Then
            frmLetter.MdiParent = Me
            frmLetter.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdCashBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCashBook.Click
        ' mnuCashBook_Click checks the same flag again, so this first check only decides which
        ' branch runs; the permission message appears once either way.
        If CashBook <> "False" Then
            mnuCashBook_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub mnuRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRegister.Click
        ' The register form depends on the company type, matched exactly and case-sensitively.
        ' "Rice Meal" opens the rice form, "Stone Chips" opens the stone-chips form, and any other
        ' value, including "rice meal" or an empty string, falls through to the general register.
        If CompanyNature = "Rice Meal" Then
            frmRegisterRiceMeal.MdiParent = Me
            frmRegisterRiceMeal.Show()
        ElseIf CompanyNature = "Stone Chips" Then
            frmRegisterNewStoneChips.MdiParent = Me
            frmRegisterNewStoneChips.Show()
        Else
            frmRegisterNew.MdiParent = Me
            frmRegisterNew.Show()
        End If
    End Sub

    Private Sub mnuOutstanding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOutstanding.Click
        frmOutstanding.MdiParent = Me
        frmOutstanding.Show()
    End Sub

    Private Sub mnuLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLedger.Click
        frmLedger.MdiParent = Me
        frmLedger.Show()
    End Sub

    Private Sub mnuVatReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVatReport.Click
        frmVatReports.MdiParent = Me
        frmVatReports.Show()
    End Sub

    Private Sub mnuBalanceSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBalanceSheet.Click
        frmBalanceSheet.MdiParent = Me
        frmBalanceSheet.Show()
    End Sub

    Private Sub mnuCashInHand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCashInHand.Click
        frmCashInHand.MdiParent = Me
        frmCashInHand.Show()
    End Sub

    Private Sub mnuPrintingMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintingMaster.Click
        frmPrintingMaster.MdiParent = Me
        frmPrintingMaster.Show()
    End Sub

    Private Sub mnuVATMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVATMaster.Click
        frmVATMaster.MdiParent = Me
        frmVATMaster.Show()
    End Sub

    Private Sub mnuProfitLossAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProfitLoss.Click
        frmProfitAndLoss.MdiParent = Me
        frmProfitAndLoss.Show()
    End Sub

    Private Sub mnuUserMaster_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUserMaster.Click
        If UserMaster <> "False" Then
            frmUser.MdiParent = Me
            frmUser.Show()
        Else
            ' This entry shows its own message instead of calling MsgPermision, so its wording is
            ' separate from the other permission checks.
            MsgBox("Sorry! You have not right for open this.", MsgBoxStyle.Critical)
        End If
    End Sub

    Private Sub mnuSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSummary.Click
        frmAcWiseSummary1.MdiParent = Me
        frmAcWiseSummary1.Show()
    End Sub

    Private Sub mnuRemarksSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRemarksSetting.Click
        Dim NewRemarks As String = InputBox("Please enter Remarks")
        ' InputBox returns an empty string both for blank input and for Cancel, so either one
        ' leaves the stored remarks unchanged.
        If NewRemarks = "" Then Exit Sub
        ' The shared Remarks value is set before the database write, so the rest of the running
        ' session sees the new text even if the update fails.
        Remarks = NewRemarks
        ' Single quotes are doubled so a remark such as O'Neil stays inside the SQL string
        ' literal. The statement has no WHERE clause, so it sets Remarks on every row of
        ' tblControl.
        getSQLResult("Update tblControl set Remarks='" & Replace(Remarks, "'", "''") & "'", False)
    End Sub

    Private Sub mnuInterest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuInterest.Click
        frmInterest.MdiParent = Me
        frmInterest.Show()
    End Sub

    Private Sub mnuSMSMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSMSMaster.Click
        frmSMSMaster.MdiParent = Me
        frmSMSMaster.Show()
    End Sub

    Private Sub mnuEmailMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmailMaster.Click
        frmEmailMaster.MdiParent = Me
        frmEmailMaster.Show()
    End Sub

    Private Sub mnuSMSPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSMSPanel.Click
        frmSMSPanel.MdiParent = Me
        frmSMSPanel.Show()
    End Sub

    Private Sub mnuImportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportData.Click
        frmImportData.MdiParent = Me
        frmImportData.Show()
    End Sub

    Private Sub mnuPrintBarCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintBarCode.Click
        frmPrintBarCode.MdiParent = Me
        frmPrintBarCode.Show()
    End Sub

    Private Sub mnuCashBookRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCashBookRegister.Click
        frmCashBookRegister.MdiParent = Me
        frmCashBookRegister.Show()
    End Sub

    Private Sub mnuBackupEmailToCompany_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackupEmailToCompany.Click
        frmBackupEmail.MdiParent = Me
        frmBackupEmail.Show()
    End Sub

    Private Sub mnuQuotation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuQuotation.Click
        frmQuotation.MdiParent = Me
        frmQuotation.Show()
    End Sub

    Private Sub mnuBackupOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackupOnline.Click
        ' The class's own mnuBackup_Click handler runs to the end before the online backup form is
        ' shown, so that form opens only after the local step has finished.
        mnuBackup_Click(Me, e)
        frmBackupOnline.MdiParent = Me
        frmBackupOnline.Show()
    End Sub

    Private Sub mnuAdjustment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdjustment.Click
        frmAdjustment.MdiParent = Me
        frmAdjustment.Show()
    End Sub

    Private Sub mnuBatchClosing_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBatchClosing.Click
        MsgBox("Not Available")
    End Sub

    Private Sub mnuEmployeeMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuGodownTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGodownTransfer.Click
        If Godown <> "False" Then
            frmGodown.MdiParent = Me
            frmGodown.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub mnuEmployeeSalary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmployeeSalary.Click
        frmEmployeeSalaryPreparation.MdiParent = Me
        frmEmployeeSalaryPreparation.Show()
    End Sub

    Private Sub mnuEmployeeAttendance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmployeeAttendance.Click
        frmAttendance.MdiParent = Me
        frmAttendance.Show()
    End Sub

    Private Sub mnuDateChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDateChange.Click
        ' Moves the shared date picker to a fixed spot in client coordinates and gives it focus,
        ' so the user can type a new working date straight away.
        dtpToday.Location = New Point(12, 623)
        dtpToday.Focus()
    End Sub

    Private Sub mnuPasswordReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPasswordReset.Click
        frmPasswordReset.MdiParent = Me
        frmPasswordReset.Show()
    End Sub

    Private Sub mnuSales3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSales3.Click
        frmSales3.MdiParent = Me
        frmSales3.Show()
    End Sub

    Private Sub mnuDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDetails.Click
        frmDetails.MdiParent = Me
        frmDetails.Show()
    End Sub

    Private Sub mnuEmployeeLeave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmployeeLeave.Click
        MsgBox("Not Available")
    End Sub

    Private Sub mnuEmployeeInsentive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmployeeInsentive.Click
        MsgBox("Not Available")
    End Sub

    Private Sub mnuProfitReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuProfitReport.Click
        frmProfit.MdiParent = Me
        frmProfit.Show()
    End Sub

    Private Sub mnuTrailBalance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTrailBalance.Click
        frmTrailBalance.MdiParent = Me
        frmTrailBalance.Show()
    End Sub

    Private Sub mnuTradingAccount_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTradingAccount.Click
        frmTradingAccount.MdiParent = Me
        frmTradingAccount.Show()
    End Sub

    Private Sub mnuHelpGST_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuHelpGST.Click
        frmGSTHelp.MdiParent = Me
        frmGSTHelp.Show()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Only hides the expiry panel; nothing is recorded, so the panel can be shown again by any
        ' code that sets it visible.
        PanelExpire.Visible = False
    End Sub


    Private Sub cmdActivationNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivationNow.Click
        ' ShowDialog is modal and blocks this window until the activation form closes, unlike the
        ' Show calls used for the other forms.
        frmActivation.ShowDialog()
    End Sub

    Private Sub PicExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub mnuGSTReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGSTReports.Click
        frmGSTReports.MdiParent = Me
        frmGSTReports.Show()
    End Sub

    Private Sub mnuGSTSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGSTSummary.Click
        frmGSTSummaryRateWise.MdiParent = Me
        frmGSTSummaryRateWise.Show()
    End Sub

    Private Sub mnuAuditCashInHand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAuditCashInHand.Click
        frmCashInHandSummary.MdiParent = Me
        frmCashInHandSummary.Show()
    End Sub

    Private Sub mnuCompanyProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompanyProfile.Click
        frmCompanyProfile.MdiParent = Me
        frmCompanyProfile.Show()
    End Sub

    Private Sub mnuControlRoomRateSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuControlRoomRateSetting.Click
        frmControlRoomRate.MdiParent = Me
        frmControlRoomRate.Show()
    End Sub

    Private Sub mnuLaborEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLaborEntry.Click
        frmLaborEntry.MdiParent = Me
        frmLaborEntry.Show()
    End Sub

    Private Sub mnuDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDownload.Click
        frmDownload.MdiParent = Me
        frmDownload.Show()
    End Sub

    Private Sub mnuAcSummary_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAcSummary.Click
        frmAcWiseSalesSummary1.MdiParent = Me
        frmAcWiseSalesSummary1.Show()
    End Sub

    Private Sub mnuStockUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStockUpdate.Click
        ' Button2 (No) is the default, so pressing Enter cancels the stock update.
        Dim answer As DialogResult = MessageBox.Show("Do you want to Stock Update ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If answer = DialogResult.No Then
            Exit Sub
        End If

        ' With no WHERE clause this resets FullSale to 'N' on every stock row, and it runs before
        ' UpdateStock, so UpdateStock always starts from that reset state.
        getSQLResult("Update tblStockMaster set FullSale='N'", False)

        UpdateStock()
        ' The success message is shown whenever UpdateStock returns without throwing; this handler
        ' has no error handling of its own.
        MsgBox("Stock Update successfully.")
    End Sub

    Private Sub mnuGSTReconciliation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGSTReconciliation.Click
        frmGSTReconciliation.MdiParent = Me
        frmGSTReconciliation.Show()
    End Sub

    Private Sub cmdLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLedger.Click
        mnuLedger_Click(Me, e)
    End Sub

    Private Sub cmdOutstanding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOutstanding.Click
        mnuOutstanding_Click(Me, e)
    End Sub

    Private Sub cmdRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRegister.Click
        mnuRegister_Click(Me, e)
    End Sub

    Private Sub mnuPriceUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPriceUpdate.Click
        ' Each of the four prompts is independent. A blank, non-numeric or zero entry skips only
        ' that field and keeps its stored value, while the other prompts still run.
        Var1 = InputBox("Please enter Gold Price")
        If IsNumeric(Var1) AndAlso Val(Var1) <> "0" Then
            ' A valid entry is stored as text with two decimals. For example "1234.5" becomes
            ' "1234.50" and "99" becomes "99.00" before it goes into the C1 or C2 column of the
            ' Gold or Silver row.
            Var1 = Format(CDec(Var1), "0.00")
            ' C1 holds the price and C2 the making charge, and the Name filter picks the metal, so
            ' these four statements write four separate cells of tblGeneralMaster.
            getSQLResult("Update tblGeneralMaster set C1='" & Var1 & "' where Name='Gold'", False)
        End If

        Var1 = InputBox("Please enter Gold Making Charge")
        If IsNumeric(Var1) AndAlso Val(Var1) <> "0" Then
            Var1 = Format(CDec(Var1), "0.00")
            getSQLResult("Update tblGeneralMaster set C2='" & Var1 & "' where Name='Gold'", False)
        End If

        Var1 = InputBox("Please enter Silver Price")
        If IsNumeric(Var1) AndAlso Val(Var1) <> "0" Then
            Var1 = Format(CDec(Var1), "0.00")
            getSQLResult("Update tblGeneralMaster set C1='" & Var1 & "' where Name='Silver'", False)
        End If

        Var1 = InputBox("Please enter Silver Making Charge")
        If IsNumeric(Var1) AndAlso Val(Var1) <> "0" Then
            Var1 = Format(CDec(Var1), "0.00")
            getSQLResult("Update tblGeneralMaster set C2='" & Var1 & "' where Name='Silver'", False)
        End If

        ' This message appears whether or not any of the four fields was written.
        MsgBox("Update successfully.")
    End Sub

    Private Sub mnuGoToWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGoToWebsite.Click
        Process.Start("http://www.erpvendor.example")
    End Sub

    Private Sub mnuRetailSale_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRetailSale.Click
        frmRetailSale.MdiParent = Me
        frmRetailSale.Show()
    End Sub

    Private Sub mnuBackupPenDrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackupPenDrive.Click
        Try
            ' PenDriveBackup holds the drive letter with no colon; an empty value means no drive
            ' is configured, so the copy is never attempted.
            If PenDriveBackup = "" Then
                MsgBox("Please set Drive from Control Panel")
                Exit Sub
            End If

            Dim LastBackupname As String, RecoveryDir As String, MainfileName As String
            Dim filename() As String
            ' The colon and folder are added here, so a setting of "E" gives "E:\BackUp".
            RecoveryDir = PenDriveBackup & ":\BackUp"

            If (System.IO.Directory.Exists(RecoveryDir)) Then

            Else
                ' The folder is created only when it is missing, so repeated backups reuse the
                ' same folder.
                MkDir(RecoveryDir)
            End If

            ' The source is the live database file, built from DBLocation and dbname. DBLocation
            ' must end with a path separator because nothing is inserted between the two.
            MainfileName = DBLocation & dbname & ".Accdb"

            ' The time part uses dashes, not colons, because Windows does not allow colons in file
            ' names. The folder is the one made above.
            LastBackupname = PenDriveBackup & ":\BackUp\" & dbname & " " & Format(Now, "dd-MMM-yy hh-mm-ss") & ".Accdb"
            ' The backup name is the database name followed by a day-month-year and
            ' hour-minute-second stamp, so copies taken at different times sit side by side in the
            ' folder.
            FileCopy(MainfileName, LastBackupname)

            MsgBox("Success")

        Catch
            ' Any failure, such as a missing drive, a full disk or a locked database file, is
            ' reported with the runtime error text instead of stopping the program.
            MsgBox(Err.Description)

        End Try

    End Sub

    Private Sub mnuAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdmin.Click
        Var1 = InputBox("Please enter Password")
        ' The typed text is compared with four codes held in application settings, and the first
        ' match wins. Text that matches none of them does nothing and shows no message.
        If Var1 = My.Settings.AdminServerUpdateCode Then
            ' The server update and mobile number forms open modally, while the promotional and
            ' call forms open as MDI children below.
            LatestUpdateInServer.ShowDialog()
        ElseIf Var1 = My.Settings.AdminMobileNoCode Then
            FormAddMobileNo.ShowDialog()
        ElseIf Var1 = My.Settings.AdminPromotionalCode Then
            Form5ValradorPromotional.MdiParent = Me
            Form5ValradorPromotional.Show()
        ElseIf Var1 = My.Settings.AdminCallCode Then
            frmCall.MdiParent = Me
            frmCall.Show()
        End If
    End Sub

    Private Sub mnuGSTFilling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGSTFilling.Click
        frmGSTReports.MdiParent = Me
        ' The form must be shown before PerformClick, because a button on a hidden form cannot be
        ' selected and PerformClick then raises no Click event.
        frmGSTReports.Show()
        ' Clicking the button in code starts the GSTR-1 download straight away, so this menu item
        ' acts as a shortcut into the GST reports form.
        frmGSTReports.cmdDownloadGSTR1_2022.PerformClick()
    End Sub

    Private Sub mnuVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVersion.Click
        frmVersion.MdiParent = Me
        frmVersion.Show()
    End Sub

    Private Sub mnuResetInvNoCashBookNo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuResetInvNoCashBookNo.Click
        frmResetInvNoCashBookNo.MdiParent = Me
        frmResetInvNoCashBookNo.Show()
    End Sub

    Private Sub mnuGSTSummaryDayWise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGSTSummaryDayWise.Click
        frmGSTSummaryDayWise.MdiParent = Me
        frmGSTSummaryDayWise.Show()
    End Sub

    Private Sub mnuTicketCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTicketCreate.Click
        ' IsAvailable only reports that some network connection is up, not that the internet can
        ' be reached, so the ticket form can still open when the internet is unreachable.
        If My.Computer.Network.IsAvailable = True Then
        Else
            MsgBox("Plese connect internet.")
            Exit Sub
        End If
        frmTicketCreate.MdiParent = Me
        frmTicketCreate.Show()
    End Sub

    Private Sub mnuReward_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuReward.Click
        ' The same network check as ticket creation; the reward form opens only when a network
        ' connection is reported.
        If My.Computer.Network.IsAvailable = True Then
        Else
            MsgBox("Plese connect internet.")
            Exit Sub
        End If
        frmReward.MdiParent = Me
        frmReward.Show()
    End Sub

    Private Sub mnuBilty_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBilty.Click
        frmBilty.MdiParent = Me
        frmBilty.Show()
    End Sub

    Private Sub mnuViewers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuViewers.Click
        frmViewers.MdiParent = Me
        frmViewers.Show()
    End Sub

    ''' <summary>
    ''' End closes the whole application at once, without running form closing events, rather than
    ''' returning to a login screen.
    ''' </summary>
    Private Sub mnuLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLogout.Click
        End
    End Sub
End Class
