' Handles keyboard navigation and lookups on the credit-note entry form. Pressing Enter in a field
' moves focus along a fixed priority list: each candidate control is taken only when it is visible
' and its matching SalesStop setting holds the string "True", and cmdOk_Click runs when no
' candidate qualifies. The Up arrow walks a similar list backward. Other buttons and fields load
' the last invoice for an account, show the account balance on leaving the account name, and set
' the shared nonNumberEntered flag from each key pressed in the numeric fields. Function keys
' fetch earlier sales or purchase figures, or convert a tax-inclusive rate.
Option Explicit On
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic

Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the given query into a table named tblCreditNoteMaster and copies the InvNo column of
    ''' the first row into txtSearch, so the query must return that column. When no rows come back,
    ''' txtSearch keeps its old text. Any failure is shown in a message box instead of being raised.
    ''' </summary>
    Private Sub loadindividualRegister(ByVal strsql As String)
        Try
            Dim dataSet As New DataSet : dataSet.Clear()
            Dim dataAdapter As New OleDbDataAdapter(strsql, conSoft)
            dataAdapter.Fill(dataSet, "tblCreditNoteMaster")
            If dataSet.Tables("tblCreditNoteMaster").Rows.Count > 0 Then
                With dataSet.Tables("tblCreditNoteMaster").Rows(0)
                    txtSearch.Text = .Item("InvNo").ToString
                    dataAdapter.Dispose()
                    dataSet.Dispose()
                End With
            End If
        Catch
            ' A bare Catch leaves the error in the VB Err object, so Err.Description holds the
            ' message of the exception just caught.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Opening the list on focus lets the user choose a mode with the arrow keys and Enter, without
    ''' clicking.
    ''' </summary>
    Private Sub cboMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        cboMode.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter first refuses the CREDIT mode when CreditAllow is "No" and keeps focus here. Otherwise
    ''' the first qualifying field in the list gets focus. For example, with SalesStopSalesMan not
    ''' "True", txtTransport visible and SalesStopTransport "True", focus goes to txtTransport. The
    ''' A1–A5 branches test only their flags, not visibility, and make Panel1 visible before
    ''' focusing.
    ''' </summary>
    Private Sub cboMode_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMode.KeyDown
        If e.KeyCode = Keys.Enter Then
            If CreditAllow = "No" And cboMode.Text = "CREDIT" Then
                MsgBox("Credit not allowed. ")
                Exit Sub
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
                ' None of the listed fields is set to stop here, so the entry is submitted as if
                ' OK were clicked, with the key event passed as the event arguments.
                cmdOk_Click(Me, e)
            End If
        End If
        ' This check is separate from the Enter block, so Left always returns to the account name.
        If e.KeyCode = Keys.Left Then cboAccountName.Focus()
    End Sub
    ''' <summary>
    ''' Groupp and AccountNo are assigned before CurrentBalance is called, and the result is then
    ''' shown as CBalance followed directly by DrCr, with no separator between them.
    ''' </summary>
    Private Sub cboAccountName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.LostFocus
        checkAccountStatus()
        Groupp = "Sundry Debtors"
        AccountNo = txtAccountNo.Text
        CurrentBalance()
        txtCurrentBalance.Text = CBalance & DrCr
    End Sub
    Private Sub cmdLastInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLastInv.Click
        ' The inner query finds the highest Id among this account's detail rows, and the outer
        ' query takes the invoice number on that row. "Last" therefore means the most recently
        ' added detail row, not the highest invoice number. Apostrophes are doubled so the account
        ' number stays inside the quoted SQL literal.
        strQuery = "Select max(InvNo) from tblCreditNoteDetails where Id=(Select max(Id) from tblCreditNoteDetails where AccountNo= '" & txtAccountNo.Text.Replace("'", "''") & "')"
        mytable = getSQLResult(strQuery, False)
        ' An aggregate query returns one row even when nothing matches. The MAX is then DBNull,
        ' whose ToString is empty, so LastInvNo is "" and the else branch reports that no invoice
        ' was found.
        LastInvNo = mytable.Rows(0).Item(0).ToString
        If LastInvNo <> "" Then
            ' txtInvNo is set first because the master query below is built from it.
            txtInvNo.Text = LastInvNo
            fillgrid()
            loadindividualSubmit("select * from tblCreditNoteMaster  where  InvNo = '" & txtInvNo.Text.Replace("'", "''") & "'  ")
            txtFormat()
        Else
            MsgBox("Last Inv not found of this Account")
        End If
    End Sub
    Private Sub DtpDate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then cboAccountName.Focus()
    End Sub
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        ' The master record is loaded from whatever invoice number is in txtInvNo after MoveLast
        ' and fillgrid have run.
        MoveLast()
        fillgrid()
        loadindividualSubmit("select * from tblCreditNoteMaster where InvNo = '" & txtInvNo.Text.Replace("'", "''") & "'  ")
        txtFormat()
    End Sub
    Private Sub cboSeries_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSeries.GotFocus
        cboSeries.DroppedDown = True
    End Sub
    Private Sub cboSeries_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSeries.KeyDown
        ' Enter skips straight from the series to the account name.
        If e.KeyCode = Keys.Enter Then cboAccountName.Focus()
    End Sub
    Private Sub txtLrNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLrNo.KeyDown
        ' Enter moves forward through lorry number, cases and lorry date, and Up moves back one
        ' step.
        If e.KeyCode = Keys.Enter Then txtCases.Focus()
        If e.KeyCode = Keys.Up Then txtTransport.Focus()
    End Sub
    Private Sub txtCases_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCases.KeyDown
        If e.KeyCode = Keys.Enter Then txtLrDate.Focus()
        If e.KeyCode = Keys.Up Then txtLrNo.Focus()
    End Sub
    ''' <summary>
    ''' Keeps nonNumberEntered False only for unshifted top-row digits, numpad digits, Backspace,
    ''' the numpad decimal key and the period key. Every other key, including Enter and the arrows,
    ''' sets it True. A shifted numpad digit still counts as numeric, because Shift is checked only
    ''' in the top-row test.
    ''' </summary>
    Private Sub txtRate_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRate.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode = Keys.Back Then
                    nonNumberEntered = False
                Else
                    If e.KeyCode = Keys.Decimal Then
                        nonNumberEntered = False
                    Else
                        If e.KeyCode = Keys.OemPeriod Then
                            nonNumberEntered = False
                        Else
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If txtRate.Text <> "" Then
                ' Rounds the entered rate to two places, so "12.5" becomes "12.50". Text that is
                ' not a number, such as "1.2.3", is rejected and focus stays on the rate.
                If Not IsNumeric(txtRate.Text) Then
                    MsgBox("Invalid rate.")
                    txtRate.Focus()
                    Exit Sub
                End If
                txtRate.Text = Format(CDec(txtRate.Text), "0.00")
            End If
            ' For this company type the normal list is skipped. A Meter unit forces size 1 to "1"
            ' and moves to size 2 only when that field stops, otherwise focus stays on the rate.
            ' Any other unit goes to quantity. Exit Sub ends the handler there.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                If Unit = "Meter" Then
                    txtSize1.Text = "1"
                    If txtSize2.Visible = True And SalesStopSize = "True" Then
                        txtSize2.Focus()
                    End If
                Else
                    txtQty.Focus()
                End If
                Exit Sub
            ElseIf txtSize1.Visible = True And SalesStopSize = "True" Then
                txtSize1.Focus()
            ElseIf txtSize2.Visible = True And SalesStopSize = "True" Then
                txtSize2.Focus()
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
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            If txtMrp.Visible = True And SalesStopMRP = "True" Then
                txtMrp.Focus()
            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf SalesStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                Panel1.Visible = False
                txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
        ' Each function key calls its own routine to fill in earlier sales or purchase figures for
        ' the current line.
        If e.KeyCode = Keys.F2 Then
            fillLastSalesF2()
        ElseIf e.KeyCode = Keys.F3 Then
            fillLastSalesF3()
        ElseIf e.KeyCode = Keys.F4 Then
            fillLastSalesF4()
        ElseIf e.KeyCode = Keys.F5 Then
            fillLastSalesF5()
        ElseIf e.KeyCode = Keys.F7 Then
            fillLastPurchaseF7()
        ElseIf e.KeyCode = Keys.F9 Then
            fillLastPurchaseF9()
        ElseIf e.KeyCode = Keys.F8 Then
            If GST = "True" Then
                ' Removes tax from a tax-inclusive rate with rate × 100 / (100 + tax). A rate of
                ' 118 with a tax of 18 gives 11800 / 118 = 100.00. Val reads leading digits, so
                ' "18%" counts as 18, while tax text with no leading number counts as 0 and leaves
                ' the rate unchanged.
                txtRate.Text = Format(CDec((Val(txtRate.Text) * 100) / (Val(100) + Val(cboVat.Text))), "0.00")
            Else
                ' Without GST, the tax plan and the rate are passed to RateInclusive through the
                ' shared fields VatPlan and InclusiveRate. InclusiveRate is then read back and
                ' written to txtRate with two decimals.
                VatPlan = cboVat.Text
                InclusiveRate = Val(txtRate.Text)
                RateInclusive()
                If InclusiveRate <> "" Then
                    txtRate.Text = Format(CDec(InclusiveRate), "0.00")
                End If
            End If
        End If
        ' Home and End reformat the fields with txtFormat before jumping to the product name or
        ' the discount.
        If e.KeyCode = Keys.Home Then
            txtFormat()
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtFormat()
            txtDisc.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Unlike the rate filter, the decimal and period keys also set nonNumberEntered True here, so
    ''' only digits and Backspace clear the flag. Enter tries discount before bonus, and this list
    ''' also includes the step discounts and the C1–C5 fields.
    ''' </summary>
    Private Sub txtFree_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFree.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
                cboC1.Focus()
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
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
                ' No later field is set to stop, so the line is submitted through cmdOk_Click.
                cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.F2 Then
            fillLastSalesF2()
        ElseIf e.KeyCode = Keys.F3 Then
            fillLastSalesF3()
        ElseIf e.KeyCode = Keys.F4 Then
            fillLastSalesF4()
        ElseIf e.KeyCode = Keys.F5 Then
            fillLastSalesF5()
        ElseIf e.KeyCode = Keys.F7 Then
            fillLastPurchaseF7()
        ElseIf e.KeyCode = Keys.F9 Then
            fillLastPurchaseF9()
        End If
        ' Up always returns to quantity, whatever the settings.
        If e.KeyCode = Keys.Up Then
            txtQty.Focus()
        End If
        ' Unlike the rate field, Home and End here move focus without calling txtFormat first.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Uses the same digit-only filter as the free-quantity field. Enter always goes to txtBonus1
    ''' and Up to txtFree, with no check of visibility or stop settings.
    ''' </summary>
    Private Sub txtRpl_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRpl.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtBonus1.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtFree.Focus()
        End If
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub

End Class
