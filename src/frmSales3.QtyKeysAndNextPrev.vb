' Handles keystrokes on the quantity box and the payment-mode combo of a sales form, and steps
' through saved invoices of the selected series. A quantity KeyDown decides whether the key is
' numeric and stores the answer in nonNumberEntered, and the KeyPress that follows reads it to
' drop the character. Enter and Up move focus along a chain of fields whose stops are switched on
' by "True" strings; when no stop applies, Enter calls cmdOk_Click. Next and Previous work out a
' neighbouring invoice number from the text of txtInvNo, then reload the grid and the master
' record for that number.
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.Management
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown

        ' The flag is cleared on every KeyDown so that a rejected key does not block the next one.
        ' txtQty_KeyPress reads it for the same keystroke because KeyDown fires before KeyPress.
        nonNumberEntered = False

        ' Allowed keys are top-row digits (48-57), keypad digits (96-105), Backspace, decimal
        ' point, period and both minus keys. Every other key, Enter included, sets the flag, and so
        ' does Shift with a top-row digit, the period or the main minus key (they type symbols).
        If e.KeyCode < 48 OrElse e.KeyCode > 57 OrElse e.Shift Then
            If e.KeyCode < 96 OrElse e.KeyCode > 105 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            If e.KeyCode <> Keys.OemMinus OrElse e.Shift Then
                                If e.KeyCode <> Keys.Subtract Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If

        ' Enter moves forward to the first field that is both visible and marked as a stop. The
        ' order starts with free quantity and discounts and ends with taxes and surcharge. If no
        ' field qualifies, the line is submitted through cmdOk_Click.
        If e.KeyCode = Keys.Enter Then
            ' For the "Textile Retail" company nature the stop settings are skipped and focus goes
            ' straight to the rate box. Exit Sub also skips the FlagAutoBatch reset and the F-key
            ' and batch-print steps further down.
            If CompanyNature = "Textile Retail" Then
                txtRate.Focus()
                Exit Sub
            End If
            If txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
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
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                txtC1.Focus()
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
                cmdOk_Click(Me, e)
            End If
            ' Reached for any Enter that is not cut short by the textile branch, whether focus
            ' moved or the line was submitted.
            FlagAutoBatch = False
        ElseIf e.KeyCode = Keys.Up Then
            If txtCB.Visible = True And SalesStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtSize2.Visible = True And SalesStopSize = "True" Then
                txtSize2.Focus()
            ElseIf txtSize1.Visible = True And SalesStopSize = "True" Then
                txtSize1.Focus()
            ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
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

        ' Function keys call the form's history and batch lookups from the quantity box. F6 is not
        ' handled here.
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
            fillgridBatch()
        End If
        ' Runs after every key, not only Enter, so the print batch box picks up the first batch
        ' number whenever it is still empty.
        If txtBatchToPrint.Text = "" Then
            txtBatchToPrint.Text = cboBatchNo1.Text
        End If
        ' Home and End jump straight to the product name and the discount box, without checking
        ' stop settings.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If

    End Sub

    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        ' Setting Handled keeps the character out of the text box. Navigation keys such as Enter
        ' still took effect in KeyDown.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' Navigation is allowed only when the SalesSearch setting is the string "True"; otherwise
        ' the permission message is shown. The order matters: MoveNext must update txtInvNo before
        ' the master query is built from it.
        If SalesSearch = "True" Then
            MoveNext()
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster3  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub MoveNext()

        ' The highest InvNo of the current series marks the end. An empty table gives DBNull,
        ' whose ToString is an empty string.
        mytable = getSQLResult("Select max(InvNo) from tblSalesMaster3 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        Var1 = mytable.Rows(0).Item(0).ToString
        ' When the current number already equals the maximum, nothing changes, and the caller
        ' reloads the same invoice.
        If Var1 <> txtInvNo.Text Then
            var = txtInvNo.Text
            ' With an empty number box, the first number of the series is used: the prefix, a
            ' series letter and "00001". "Packing Slip" and "Mix Sale" share the letter P. Any
            ' other DetailsFrom value leaves the box empty.
            If var = "" Then
                If cboDetailsFrom.Text = "Tax Invoice" Then
                    txtInvNo.Text = SalesPrefix & "T" & "00001"
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    txtInvNo.Text = SalesPrefix & "R" & "00001"
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    txtInvNo.Text = SalesPrefix & "C" & "00001"
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    txtInvNo.Text = SalesPrefix & "N" & "00001"
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    txtInvNo.Text = SalesPrefix & "P" & "00001"
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    txtInvNo.Text = SalesPrefix & "P" & "00001"
                ElseIf cboDetailsFrom.Text = "Sales" Then
                    txtInvNo.Text = SalesPrefix & "S" & "00001"
                ElseIf cboDetailsFrom.Text = "Invoice" Then
                    txtInvNo.Text = SalesPrefix & "I" & "00001"
                ElseIf cboDetailsFrom.Text = "Challan." Then
                    txtInvNo.Text = SalesPrefix & "H" & "00001"
                End If
            Else
                ' Assumes the number is SalesPrefix, then one series letter, then digits. Var3 is
                ' the length of the prefix plus the letter, and Var4 is where the digits start.
                ' Example: prefix "AB" and "ABT00041" give var2 "ABT" and digits "00041". These
                ' become 42, formatted as "00042", giving "ABT00042".
                Var3 = SalesPrefix.Length + 1
                Var4 = SalesPrefix.Length + 2
                Var1 = Mid$(var, Var4, var.Length)
                var2 = Mid$(var, 1, Var3)
                ' The new number is worked out by arithmetic and is not read from the table, so it
                ' may have no saved invoice.
                var = Var1 + 1
                Var1 = Format(CInt(var), "00000")
                txtInvNo.Text = var2 + Var1
            End If
        End If
    End Sub
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        If SalesSearch = "True" Then
            ' Mirrors cmdNext_Click. MovePrevious has to set txtInvNo before fillgrid and the
            ' master load use it.
            MovePrevious()
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster3  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub MovePrevious()
        ' The lowest InvNo of the series marks the start. Stepping stops once the current number
        ' equals it.
        mytable = getSQLResult("Select min(InvNo) from tblSalesMaster3 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        Var1 = mytable.Rows(0).Item(0).ToString
        If Var1 <> txtInvNo.Text Then
            var = txtInvNo.Text
            If var = "" Then
                If cboDetailsFrom.Text = "Tax Invoice" Then
                    txtInvNo.Text = SalesPrefix & "T" & "00001"
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    txtInvNo.Text = SalesPrefix & "R" & "00001"
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    txtInvNo.Text = SalesPrefix & "C" & "00001"
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    txtInvNo.Text = SalesPrefix & "N" & "00001"
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    txtInvNo.Text = SalesPrefix & "P" & "00001"
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    txtInvNo.Text = SalesPrefix & "P" & "00001"
                ElseIf cboDetailsFrom.Text = "Sales" Then
                    txtInvNo.Text = SalesPrefix & "S" & "00001"
                ElseIf cboDetailsFrom.Text = "Invoice" Then
                    txtInvNo.Text = SalesPrefix & "I" & "00001"
                ElseIf cboDetailsFrom.Text = "Challan." Then
                    txtInvNo.Text = SalesPrefix & "H" & "00001"
                End If
            Else
                Var3 = SalesPrefix.Length + 1
                Var4 = SalesPrefix.Length + 2
                Var1 = Mid$(var, Var4, var.Length)
                var2 = Mid$(var, 1, Var3)
                ' Same split as MoveNext, but the digits are reduced by one. Example: "ABT00042"
                ' becomes "ABT00041".
                var = Var1 - 1
                Var1 = Format(CInt(var), "00000")
                txtInvNo.Text = var2 + Var1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs the given query and copies the InvNo of the first row into txtSearch. If there are no
    ''' rows, txtSearch is left as it was.
    ''' </summary>
    Private Sub loadindividualRegister(ByVal strsql As String)

        Try
            Dim myda As OleDbDataAdapter
            Dim myds As New DataSet
            Dim myrow As DataRow
            myds.Clear()
            myda = New OleDbDataAdapter(strsql, conSoft)
            myda.Fill(myds, "tblSalesMaster3")
            If myds.Tables("tblSalesMaster3").Rows.Count > 0 Then
                myrow = myds.Tables("tblSalesMaster3").Rows(0)
                With myrow
                    txtSearch.Text = .Item("InvNo").ToString
                End With
                ' The adapter and dataset are disposed only inside the branch where a row was
                ' found.
                myda.Dispose()
                myds.Dispose()
            End If

        Catch ex As Exception
            ' Any failure during the fill is reported in a message box and not thrown on.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub cboMode_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        ' Opening the list on focus lets the user pick a payment mode with the arrow keys right
        ' away.
        cboMode.DroppedDown = (True)
    End Sub

    Private Sub cboMode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMode.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' When CreditAllow is "No", choosing CREDIT shows a message and focus stays on the
            ' mode combo, so the user cannot move on until the mode changes.
            If CreditAllow = "No" And cboMode.Text = "CREDIT" Then
                MsgBox("Credit not allowed. ")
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
                ' With no stop enabled anywhere, Enter on the mode combo submits the current line.
                cmdOk_Click(Me, e)
            End If
        End If
        ' Left arrow returns to the account name. Because this is tested separately from Enter, it
        ' runs whatever else the key did.
        If e.KeyCode = Keys.Left Then
            cboAccountName.Focus()
        End If
    End Sub

    Private Sub DeleteDues()
        Try

            ' Removes every dues row for this invoice number in the current financial year where
            ' DF is 'Sales'. The invoice number has its quotes doubled before it goes into the SQL
            ' text.
            strQuery = "delete from tblDuesMaster where DF='Sales'  and InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and FYear='" & FYear & "'"
            getSQLResult(strQuery, False)
        Catch ex As Exception
            ' A failure is shown to the user and the method returns normally, so callers carry on.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboAccountName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.LostFocus
        ' Loads the chosen account when focus leaves the combo, which fills txtAccountNo and
        ' related fields.
        loadindividualAccountName("select * from tblAccountMaster where AccountName= '" & Replace(cboAccountName.Text, "'", "''") & "'  ")
        ' Groupp and AccountNo are set before CurrentBalance is called, and CBalance and DrCr are
        ' read after it, so this order must be kept.
        Groupp = "Sundry Debtors"
        AccountNo = txtAccountNo.Text
        CurrentBalance()
        ' The display text joins the balance and the Dr/Cr marker, while CurrBalance keeps only
        ' the balance value.
        txtCurrentBalance.Text = CBalance & DrCr
        CurrBalance = CBalance
        CountCreditBillQty()
    End Sub

End Class
