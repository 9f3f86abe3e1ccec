' Handles the quantity field, the payment-mode combo and the account combo on the sales entry
' form, and steps between saved invoices of one document type. Quantity entry is filtered in two
' stages: KeyDown sets the shared nonNumberEntered flag and KeyPress reads it to drop the typed
' character. Enter and Up in the quantity box, and Enter in the mode combo, walk a fixed field
' order and focus the first field that is visible and whose SalesStop setting is "True". When no
' field qualifies on the forward path, the line is committed through cmdOk_Click. Next and
' Previous step txtInvNo within the cboDetailsFrom type and then reload the grid and the header
' for the new number.
Imports System.Data.OleDb
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        ' Cleared on every key so the flag reflects only the current key; txtQty_KeyPress reads it
        ' to decide whether the character is swallowed.
        nonNumberEntered = False
        ' Allowed keys are top-row digits without Shift, keypad digits, Backspace, keypad Decimal,
        ' period and minus without Shift, and keypad Subtract; any other key sets the flag. Enter,
        ' arrows and function keys also set it, but that only suppresses their KeyPress character,
        ' and the navigation below still runs.
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            If e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Or e.Shift Then
                            If e.KeyCode <> Keys.OemMinus Or e.Shift Then
                                If e.KeyCode <> Keys.Subtract Then
                                    nonNumberEntered = True
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        End If


        ''End of numeric keyboard code--------------------
        If e.KeyCode = Keys.Enter Then
            ' Forward path after quantity: each field is tried in this order and focus goes to the
            ' first one that is visible and marked as a stop, so a hidden or unmarked field is
            ' skipped.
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
                ' No later field is a stop, so Enter commits the line directly.
                cmdOk_Click(Me, e)
            End If
            ' Reset after every Enter, whichever branch ran.
            FlagAutoBatch = False

            ''shifting focus code
        ElseIf e.KeyCode = Keys.Up Then
            ' Backward path, reverse of the forward entry order: line fields first, then the A5 to
            ' A1 extra fields, then the header fields.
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
                Panel1.Visible = True : txtA5.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True : txtA4.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True : txtA3.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True : txtA2.Focus()
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True : txtA1.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                ' Panel1 is hidden again whenever focus moves back to a header field.
                Panel1.Visible = False : txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False : cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False : cboMode.Focus()
            Else
                ' Fallback when nothing earlier is a stop: the account name always takes focus.
                Panel1.Visible = False : cboAccountName.Focus()
            End If
        ElseIf e.KeyCode = Keys.F2 Then
            ' F2 to F5 and F7, F9 call the last-sales and last-purchase lookups, and F8 fills the
            ' batch grid.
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

        ' Runs on every key in the quantity box, so an empty batch-to-print field picks up the
        ' current first batch number.
        If txtBatchToPrint.Text = "" Then
            txtBatchToPrint.Text = cboBatchNo1.Text
        End If


        ' Checked after the chains above; Home and End are not handled there, so these jumps never
        ' compete with them.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub

    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        ' Set in txtQty_KeyDown for the same keystroke; marking it handled keeps the character out
        ' of the box.
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' Navigation is allowed only when the Sales2Search setting is "True"; otherwise the
        ' permission message is shown.
        If Sales2Search = "True" Then
            ' The number is stepped first, so the reload that follows queries the updated
            ' txtInvNo.
            MoveNext()
            fillgrid()
            ' Single quotes in the invoice number are doubled so the value stays inside the SQL
            ' string literal.
            loadindividualSubmit("select * from tblSalesMaster2  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub MoveNext()
        ' Highest invoice number stored for the selected document type. If the form already shows
        ' it, nothing changes and the reload repeats the same invoice.
        mytable = getSQLResult("Select max(InvNo) from tblSalesMaster2 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        Var1 = mytable.Rows(0)(0).ToString
        If Var1 <> txtInvNo.Text Then
            var = txtInvNo.Text
            ' With no current number, the first number of the chosen type is built from
            ' SalesPrefix, a type letter and "00001". "Mix Sale" uses the same "P" letter as
            ' "Packing Slip", and an unlisted type leaves the box empty.
            If var = "" Then
                If cboDetailsFrom.Text = "Tax Invoice" Then
                    txtInvNo.Text = SalesPrefix + "T00001"
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    txtInvNo.Text = SalesPrefix + "R00001"
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    txtInvNo.Text = SalesPrefix + "C00001"
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    txtInvNo.Text = SalesPrefix + "N00001"
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    txtInvNo.Text = SalesPrefix + "P00001"
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    txtInvNo.Text = SalesPrefix + "P00001"
                ElseIf cboDetailsFrom.Text = "Sales" Then
                    txtInvNo.Text = SalesPrefix + "S00001"
                ElseIf cboDetailsFrom.Text = "Invoice" Then
                    txtInvNo.Text = SalesPrefix + "I00001"
                ElseIf cboDetailsFrom.Text = "Challan." Then
                    txtInvNo.Text = SalesPrefix + "H00001"
                End If
            Else
                ' The first SalesPrefix.Length+1 characters (prefix plus type letter) are kept,
                ' and the rest is taken as the counter. For SalesPrefix "AB" and "ABT00041":
                ' Var3=3, Var4=4, var2="ABT", Var1="00041", 41+1=42, giving "ABT00042".
                Var3 = SalesPrefix.Length + 1
                Var4 = SalesPrefix.Length + 2
                Var1 = Mid(var, Var4, var.Length)
                var2 = Mid(var, 1, Var3)
                ' Relies on implicit string-to-number conversion of the digit part; CInt and the
                ' "00000" format then restore five-digit zero padding.
                var = Var1 + 1
                Var1 = Format(CInt(var), "00000")
                txtInvNo.Text = var2 + Var1
            End If
        End If
    End Sub
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        If Sales2Search = "True" Then
            MovePrevious()
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster2  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub MovePrevious()
        ' Lowest stored number for the type; at that number Previous does nothing.
        mytable = getSQLResult("Select min(InvNo) from tblSalesMaster2 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        Var1 = mytable.Rows(0)(0).ToString
        If Var1 <> txtInvNo.Text Then
            var = txtInvNo.Text
            ' Same first-number rule as MoveNext when the box is empty, so Previous from a blank
            ' form also lands on "00001".
            If var = "" Then
                If cboDetailsFrom.Text = "Tax Invoice" Then
                    txtInvNo.Text = SalesPrefix + "T00001"
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    txtInvNo.Text = SalesPrefix + "R00001"
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    txtInvNo.Text = SalesPrefix + "C00001"
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    txtInvNo.Text = SalesPrefix + "N00001"
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    txtInvNo.Text = SalesPrefix + "P00001"
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    txtInvNo.Text = SalesPrefix + "P00001"
                ElseIf cboDetailsFrom.Text = "Sales" Then
                    txtInvNo.Text = SalesPrefix + "S00001"
                ElseIf cboDetailsFrom.Text = "Invoice" Then
                    txtInvNo.Text = SalesPrefix + "I00001"
                ElseIf cboDetailsFrom.Text = "Challan." Then
                    txtInvNo.Text = SalesPrefix + "H00001"
                End If
            Else
                ' Same split as MoveNext, but the counter is decremented. For "ABT00042" with
                ' prefix "AB", the result is "ABT00041".
                Var3 = SalesPrefix.Length + 1
                Var4 = SalesPrefix.Length + 2
                Var1 = Mid(var, Var4, var.Length)
                var2 = Mid(var, 1, Var3)
                var = Var1 - 1
                Var1 = Format(CInt(var), "00000")
                txtInvNo.Text = var2 + Var1
            End If
        End If
    End Sub
    ''' <summary>
    ''' Runs the given query and copies InvNo from the first returned row into txtSearch; with no
    ''' rows the box is left unchanged.
    ''' </summary>
    Private Sub loadindividualRegister(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter
            Dim dr As DataRow
            Dim ds As New DataSet

            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft)
            ' The table name passed to Fill is the one read back on the next lines, so the two
            ' must match.
            da.Fill(ds, "tblSalesMaster2")
            If ds.Tables("tblSalesMaster2").Rows.Count > 0 Then
                dr = ds.Tables("tblSalesMaster2").Rows(0)
                txtSearch.Text = dr("InvNo").ToString
                da.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            ' Any failure in the query or fill is reported in a message box rather than raised.
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub cboMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        ' Opens the list as soon as the combo gets focus, so a mode can be picked with the arrow
        ' keys.
        cboMode.DroppedDown = True
    End Sub
    Private Sub cboMode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMode.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Credit mode is refused when CreditAllow is "No"; the message shows and focus stays
            ' here until another mode is chosen.
            If CreditAllow = "No" And cboMode.Text = "CREDIT" Then
                MsgBox("Credit not allowed. ")
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                cboSalesMan.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                txtTransport.Focus()
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True : txtA1.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True : txtA2.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True : txtA3.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True : txtA4.Focus()
            ElseIf SalesStopA5 = "True" Then
                Panel1.Visible = True : txtA5.Focus()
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
                cmdOk_Click(Me, e)
            End If
        End If
        ' Left always returns to the account name, separately from the Enter handling above.
        If e.KeyCode = Keys.Left Then
            cboAccountName.Focus()
        End If
    End Sub

    Private Sub DeleteDues()

        Try
            ' Removes the dues rows recorded for this invoice number with DF 'Sales', limited to
            ' the current financial year so that equal numbers in other years are untouched.
            strQuery = "delete from tblDuesMaster where DF='Sales'  and InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and FYear='" & Replace(FYear, "'", "''") & "'"
            getSQLResult(strQuery, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub cboAccountName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.LostFocus
        ' Reloads the account details for the name just left; AccountNo is read from txtAccountNo
        ' after this load.
        loadindividualAccountName("select * from tblAccountMaster where AccountName= '" & Replace(cboAccountName.Text, "'", "''") & "'  ")
        ' Groupp and AccountNo are assigned before CurrentBalance runs, and CBalance and DrCr are
        ' read after it.
        Groupp = "Sundry Debtors"
        AccountNo = txtAccountNo.Text
        CurrentBalance()
        txtCurrentBalance.Text = CBalance + DrCr
        ' The balance is also kept in CurrBalance, apart from the text box, before the credit bill
        ' count is refreshed.
        CurrBalance = CBalance
        CountCreditBillQty()
    End Sub


End Class
