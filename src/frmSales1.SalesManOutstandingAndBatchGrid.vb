' Keyboard navigation, batch-grid handling and credit checks for the sales entry form. Enter walks
' focus forward through an ordered chain of fields, and each field is reached only when its
' SalesStop setting is "True", most also needing it visible. When the chain runs out, cmdOk_Click
' runs. Leaving cboMode with CREDIT can block the entry through the bill-count limit or through
' fillOutStanding, which sets the shared OutstandingOverDue flag. cmdOut_Click returns the form to
' browse mode, and the batch-grid handlers load the chosen batch through GridClickBatch before
' moving focus to the price fields.
Imports System.Data.OleDb
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Management
Imports System.IO
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form
#Region "Key Proess"

    Private Sub cboSalesMan_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesMan.KeyDown
        ' Key code 13 is Enter. The ElseIf order sets the forward field order, and the first field
        ' that qualifies takes focus. The A1 to A5 fields are tested on their setting alone,
        ' without a visibility check, and Panel1 is made visible before they get focus.
        If e.KeyCode = 13 Then

            If txtTransport.Visible = True And SalesStopTransport = "True" Then

                txtTransport.Focus()

            ElseIf SalesStopA1 = "True" Then

                Me.Panel1.Visible = True

                Me.txtA1.Focus()

            ElseIf SalesStopA2 = "True" Then

                Me.Panel1.Visible = True

                Me.txtA2.Focus()

            ElseIf SalesStopA3 = "True" Then

                Me.Panel1.Visible = True

                Me.txtA3.Focus()

            ElseIf SalesStopA4 = "True" Then

                Me.Panel1.Visible = True

                Me.txtA4.Focus()

            ElseIf SalesStopA5 = "True" Then

                Me.Panel1.Visible = True

                Me.txtA5.Focus()

            ElseIf txtCode.Visible = True And SalesStopCode = "True" Then

                txtCode.Focus()

            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then

                cboProductName.Focus()

            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then

                txtMrp.Focus()

            ElseIf txtRate.Visible = True And SalesStopRate = "True" Then

                txtRate.Focus()

            ElseIf txtCB.Visible = True And SalesStopCB = "True" Then

                txtCB.Focus()

            ElseIf txtQty.Visible = True And SalesStopQty = "True" Then

                txtQty.Focus()

            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then

                txtFree.Focus()

            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then

                txtBonus1.Focus()

            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then

                txtBonus2.Focus()

            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then

                txtSchemeDisc.Focus()

            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then

                txtDisc.Focus()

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
                ' No field qualified, so the line is committed. The KeyEventArgs is passed through
                ' as the EventArgs argument.
                cmdOk_Click(Me, e)
            End If

        End If
        ' Left arrow goes back to cboMode if that stop is enabled, otherwise to cboAccountName.
        ' Both paths hide Panel1.
        If e.KeyCode = Keys.Left Then
            If cboMode.Visible = True And SalesStopMode = "True" Then
                Me.Panel1.Visible = False
                cboMode.Focus()

            Else
                Me.Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If

    End Sub

    Private Sub cboMode_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.LostFocus
        ' Both CREDIT and CASH set the discount to "0", and the Format step then gives "0.00".
        ' CASH also moves the due date to today.
        If cboMode.Text = "CREDIT" Then
            Me.txtDiscPercent.Text = "0"
            If txtDiscPercent.Text <> "" Then
                Me.txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")

            End If

        ElseIf cboMode.Text = "CASH" Then
            Me.dtpDueDate.Value = Today

            Me.txtDiscPercent.Text = "0"
            If txtDiscPercent.Text <> "" Then
                Me.txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
            End If
        Else
            ' Any other mode text sends focus back to cboMode. Because this runs on LostFocus, the
            ' user cannot leave the box until CASH or CREDIT is entered.
            Me.cboMode.Focus()
            Exit Sub
        End If
        If cboMode.Text = "CREDIT" Then
            ' A BillsForLocking value of "0" switches the bill-count limit off. Otherwise
            ' CreditBillQty is refreshed by CountCreditBillQty and compared with the limit.
            If BillsForLocking <> "0" Then
                CountCreditBillQty()
                Me.CreditBillQty = Format(CInt(CreditBillQty), "0")
                Me.BillsForLocking = Format(BillsForLocking, "0")
                If CreditBillQty > BillsForLocking Then
                    MsgBox("This Customer has crossed out of Credit. ")
                    ' cboSalesMan stays disabled while cmdOut_Click returns the form to browse
                    ' mode, and it is re-enabled afterwards. The exit skips the colour reset
                    ' below.
                    Me.cboSalesMan.Enabled = False
                    Me.cmdOut_Click(Me, e)
                    Me.cboSalesMan.Enabled = True
                    Exit Sub
                End If
            End If
            ' A LockingDays value of "0" switches the overdue check off. The flag is cleared after
            ' the message so the next check starts from False.
            If LockingDays <> "0" Then
                fillOutStanding()
                If OutstandingOverDue = True Then
                    MsgBox("Outstanding over due")
                    OutstandingOverDue = False
                    Exit Sub
                End If
            End If
        End If
        ' The normal colours come back only when every check has passed.
        Me.cboMode.BackColor = Color.WhiteSmoke
        Me.cboMode.ForeColor = Color.Black
    End Sub

    ''' <summary>
    ''' Builds the account's total debit and credit, then settles the credit against its dues bills,
    ''' oldest first. OutstandingOverDue is set True when the first bill not fully covered, or any
    ''' later one, is older than LockingDays. Errors such as an unknown account name (Rows(0)
    ''' missing) or a bad date are shown in a message box.
    ''' </summary>
    Private Sub fillOutStanding()
        Try

            ' Single quotes in the name are doubled so the name can sit inside the SQL literal.
            mytable2 = getSQLResult("Select AccountNo,AccountName,ContactNo1,AreaSl,Groupp,DuesAdjust from tblAccountMaster where AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' ", False)

            AccountNo = mytable2.Rows(0).Item(0).ToString
            '******************* Outstanding ************************

            mytable = getSQLResult("select Sum(ODr),Sum(OCr) from tblAccountMaster  where AccountNo='" & AccountNo & "' ", False)


            ' Opening balances start the totals. A Sum over no rows comes back empty, and Val
            ' turns that into 0.
            Dr = mytable.Rows(0).Item(0).ToString
            Cr = mytable.Rows(0).Item(1).ToString

            mytable = getSQLResult("select Sum(Debit) from tblDuesMaster where AccountNo ='" & AccountNo & "' ", False)
            Dr = Val(Dr) + Val(mytable.Rows(0).Item(0).ToString)
            Dr = Val(Dr)

            ' Cash-book credits and discounts count as credit, and cash-book debits count as debit
            ' for this account.
            mytable = getSQLResult("select Sum(Credit),Sum(Debit),Sum(Disc) from tblCashBook where AcNo ='" & AccountNo & "' ", False)
            Cr = Val(Cr) + Val(mytable.Rows(0).Item(0).ToString)
            Dr = Val(Dr) + Val(mytable.Rows(0).Item(1).ToString)
            Cr = Val(Cr) + Val(mytable.Rows(0).Item(2).ToString)

            ' Returned cheques are taken back out of both totals.
            mytable = getSQLResult("select Sum(Credit),Sum(Debit) from tblCashBook where AcNo ='" & AccountNo & "' and ChequeReturn=True ", False)
            Cr = Val(Cr) - Val(mytable.Rows(0).Item(0).ToString)
            Dr = Val(Dr) - Val(mytable.Rows(0).Item(1).ToString)

            ' Rows where this account is the AdjustBankNo count the opposite way: their Debit adds
            ' to Cr and their Credit adds to Dr.
            mytable = getSQLResult("select Sum(Debit),Sum(Credit) from tblCashBook where AdjustBankNo ='" & AccountNo & "' ", False)
            Cr = Val(Cr) + Val(mytable.Rows(0).Item(0).ToString)
            Dr = Val(Dr) + Val(mytable.Rows(0).Item(1).ToString)

            ' Only credit notes marked adjusted in the account reduce what is owed.
            mytable = getSQLResult("select Sum(PayableAmount) from tblCreditNoteMaster where AccountNo ='" & AccountNo & "' and Adjust='Y' and AdjustType='Adjust in A/c'  ", False)
            Cr = Val(Cr) + Val(mytable.Rows(0).Item(0).ToString)

            Dim NewDr, NewCr As String
            '******************* Outstanding ************************

            If Val(Cr) = Val(Dr) Then
                Exit Sub
            ElseIf Val(Cr) < Val(Dr) Then
                NewDr = Val(Cr)

                Dim Gamt3 As String
                ' Gamt3 carries the credit left over before the current bill.
                Gamt3 = Val(Cr)

                strQuery = "Select InvNo,Dated,DueDate,Debit,A1,A3 from tblDuesMaster where AccountNo='" & AccountNo & "' order by Holds,Dated ,InvNo "
                mytable = getSQLResult(strQuery, False)

                For i = 0 To mytable.Rows.Count - 1
                    InvNo = mytable.Rows(i).Item(0).ToString
                    ' dtpDate1 and dtpDate2 serve as date holders, so setting them changes those
                    ' form controls.
                    Me.dtpDate1.Text = Format(CDate(mytable.Rows(i).Item(1).ToString), "dd-MMM-yyyy")
                    Me.dtpDate2.Text = Format(CDate(mytable.Rows(i).Item(2).ToString), "dd-MMM-yyyy")
                    NetPaybleAmount = Format(CDec(mytable.Rows(i).Item(3).ToString), "0.00")
                    NewDr = Val(NewDr) - Val(NetPaybleAmount)

                    ' A negative NewDr marks the first bill the credit does not cover, and every
                    ' later bill stays negative too. Example: Cr is 1500 and the bills are 1000
                    ' then 800. After the first bill NewDr is 500 and Gamt3 is 500. After the
                    ' second NewDr is -300, so CurrBalance is 800 - 500 = 300 and that bill's age
                    ' is checked.
                    If Val(NewDr) < 0 Then
                        If Gamt3 = "" Then
                            Gamt3 = "0.00"
                        End If

                        CurrBalance = Val(NetPaybleAmount) - Val(Gamt3)
                        Dim Days As String
                        ' Age is counted from the bill date in dtpDate1, not the due date, up to
                        ' MDIForm2's today date.
                        Days = DateDiff(DateInterval.Day, Me.dtpDate1.Value, MDIForm2.dtpToday.Value)
                        If Val(Days) > Val(LockingDays) Then
                            OutstandingOverDue = True
                            Exit Sub
                        Else
                            OutstandingOverDue = False
                            ' The leftover credit is used up, so each later bill's balance is its
                            ' full amount.
                            Gamt3 = "0"
                        End If

                    Else
                        Gamt3 = Val(NewDr)
                    End If

                Next

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' The VAT list opens as soon as it gets focus.
    ''' </summary>
    Private Sub cboVat_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVat.GotFocus
        Me.cboVat.DroppedDown = True
    End Sub

    Private Sub cboVat_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboVat.KeyDown

        ' Enter moves forward through the remaining tax fields, or commits the line if none of
        ' them is enabled.
        If e.KeyCode = Keys.Return Then

            If cboGodown.Visible = True And SalesStopGodown = "True" Then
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
        End If


        ' Left arrow walks the fields back in reverse order, ending at txtQty when nothing earlier
        ' qualifies.
        If e.KeyCode = Keys.Left Then

            If dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()

            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()

            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()

            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()

            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()

            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()

            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()

            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()

            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()

            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()

            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()

            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()

            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()

            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()

            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()

            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()


            Else
                txtQty.Focus()

            End If
        End If
    End Sub

    ''' <summary>
    ''' Leaves entry mode. It hides the line-edit buttons, enables record navigation and bill
    ''' commands, disables cmdOk and makes Panel1 read-only.
    ''' </summary>
    Private Sub cmdOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut.Click

        FlagVaccantInvNo = False

        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False

        cmdNew.Enabled = True
        CmdPrint.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdOk.Enabled = False
        cmdFirst.Enabled = True
        cmdPrev.Enabled = True
        cmdNext.Enabled = True
        cmdLast.Enabled = True

        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)

        ' flagGridClick is set here so that other handlers of this form can tell the form is in
        ' browse mode.
        flagGridClick = True
    End Sub

    ''' <summary>
    ''' Both Click and CurrentCellChanged reload the batch, so moving rows with the keyboard also
    ''' fills the fields. AcceptLastRate is cleared first each time.
    ''' </summary>
    Private Sub gridBatch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Click
        AcceptLastRate = False
        GridClickBatch()
    End Sub

    Private Sub gridBatch_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.CurrentCellChanged
        AcceptLastRate = False
        GridClickBatch()
    End Sub

    Private Sub gridBatch_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Enter

        ' When background sound is on, the batch prompt clip plays through frmVideo's player, but
        ' only if the file exists.
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\BatchEscape.mp3"
            If System.IO.File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If

        ' With no batch mark and no automatic batch selection, the current row is loaded, the grid
        ' is hidden and focus jumps to the first enabled field from MRP onward.
        If BatchMark = "" Then
            If FlagAutoBatch = False Then
                GridClickBatch()
                Me.gridBatch.Visible = False

                If txtMrp.Visible = True And SalesStopMRP = "True" Then
                    txtMrp.Focus()

                ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                    txtRate.Focus()

                ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                    txtCB.Focus()

                ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                    txtQty.Focus()

                ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                    txtFree.Focus()

                ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                    txtBonus1.Focus()

                ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                    txtBonus2.Focus()

                ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                    txtSchemeDisc.Focus()

                ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                    txtDisc.Focus()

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

                End If
            End If


        End If
    End Sub

    ''' <summary>
    ''' Loads the selected batch, closes the grid and makes Escape map to cmdExit again through
    ''' CancelButton.
    ''' </summary>
    Private Sub cmdVisible_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdVisible.Click
        gridBatch_Click(Me, e)
        Me.gridBatch.Visible = False
        Me.cmdVisible.Visible = False
        Me.CancelButton = Me.cmdExit
        Me.txtRate.Focus()
    End Sub


    Private Sub gridBatch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles gridBatch.KeyDown
        ' Enter only closes the grid. The batch was already loaded by the Click or
        ' CurrentCellChanged handlers, and focus goes to txtMrp without checking the stop
        ' settings.
        If e.KeyCode = Keys.Return Then
            Me.gridBatch.Visible = False
            Me.cmdVisible.Visible = False
            Me.CancelButton = Me.cmdExit
            Me.txtMrp.Focus()
        End If
    End Sub

    Private Sub txtAddress1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress1.KeyDown
        If e.KeyCode = 13 Then
            Me.cboMode.Focus()
        End If
    End Sub
    Private Sub txtAddress1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAddress1.LostFocus
        ' The address is converted to proper case when the box is left.
        Me.txtAddress1.Text = StrConv(txtAddress1.Text, VbStrConv.ProperCase, 3)
    End Sub

    Private Sub cmdAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown


        ' Key code 122 is F11, which prints the current bill and then starts a new one.
        If e.KeyCode = 122 Then
            cmdPrint_Click(Me, e)
            cmdNew_Click(Me, e)

        End If
    End Sub

    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        Try
            ' Entering this box first returns the form to browse mode, then opens its list.
            cmdOut_Click(Me, e)
            Me.cboDetailsFrom.DroppedDown = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboDetailsFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDetailsFrom.KeyDown
        If e.KeyCode = 13 Then
            cmdNew.Focus()
        End If
    End Sub

#End Region

End Class
