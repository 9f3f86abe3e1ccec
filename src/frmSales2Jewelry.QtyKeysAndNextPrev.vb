' Handles keyboard navigation for the sales-line entry fields and Previous/Next/Last browsing of
' saved invoices on the jewelry sales form. The quantity box rejects non-numeric characters in two
' steps: KeyDown sets the shared nonNumberEntered flag and KeyPress reads it. Enter and Up move
' focus forward or backward to the first visible control whose matching SalesStop setting is the
' string "True". Enter commits the line through cmdOk_Click when no such control exists. The
' browse buttons first change txtInvNo, then call fillgrid, loadindividualSubmit and txtFormat,
' which reload the invoice by that number.
Imports System.Data.OleDb


Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' KeyDown runs before KeyPress for the same key, so the flag set here decides whether
    ''' txtQty_KeyPress drops the character. The navigation, function-key and Home/End blocks below
    ''' run on the same event.
    ''' </summary>
    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        ' The flag is reset on every key so that a rejection does not carry over to the next
        ' keystroke.
        nonNumberEntered = False
        ' The flag stays False only for unshifted top-row digits, keypad digits, Backspace, keypad
        ' decimal, unshifted period, unshifted minus and keypad subtract. For example, Shift+8
        ' passes the first test because Shift is held, matches none of the exceptions, and so sets
        ' the flag.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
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

        ' Enter walks a fixed forward order and focuses the first control that is visible and has
        ' its stop setting equal to "True". Bonus 1 and 2 share one setting, as do the three step
        ' discounts.
        If e.KeyCode = Keys.Enter Then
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
                ' When no later field is a stop, the line is committed directly, and the key event
                ' args are passed on as the EventArgs.
                cmdOk_Click(Me, e)
            End If
            ' This is cleared after every Enter, whichever branch ran.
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
                ' Panel1 is shown before focusing because a control inside a hidden panel cannot
                ' take focus.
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
                ' Targets outside Panel1 hide it again. The final fallback is always the account
                ' name.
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

        ' Function keys are checked separately from the Enter/Up chain and only dispatch to the
        ' lookup and batch-grid helpers.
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

        ' This runs on every key in txtQty, so an empty batch-to-print box is filled from the
        ' first batch combo. A non-empty value is never overwritten here.
        If DirectCast(txtBatchToPrint.Text, String) = "" Then
            txtBatchToPrint.Text = DirectCast(cboBatchNo1.Text, String)
        End If

        ' Home and End jump straight to the product name or the discount field, ignoring the stop
        ' settings.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Setting Handled suppresses the character so it never reaches the text. Keys that produce no
    ''' character, such as arrows or F keys, are unaffected.
    ''' </summary>
    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        If Me.nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Browsing requires Sales2Search to be the string "True". MoveNext must set txtInvNo before
    ''' the grid and master record are reloaded by that number.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        If Sales2Search = "True" Then
            MoveNext()
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster2  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' The highest InvNo for the selected DetailsFrom type is the upper bound. When the current
    ''' number already equals it as a string, nothing changes and the same invoice reloads.
    ''' </summary>
    Private Sub MoveNext()
        mytable = getSQLResult("Select max(InvNo) from tblSalesMaster2 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        Var1 = mytable.Rows(0).Item(0).ToString
        If Var1 <> txtInvNo.Text Then
            var = txtInvNo.Text
            ' An empty box starts the series at number 00001 with a letter per type, e.g. prefix
            ' "AB" with "Tax Invoice" gives "ABT00001". Mix Sale uses the same P letter as Packing
            ' Slip. An unlisted type leaves the box empty.
            If var = "" Then
                If cboDetailsFrom.Text = "Tax Invoice" Then
                    txtInvNo.Text = SalesPrefix & "T00001"
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    txtInvNo.Text = SalesPrefix & "R00001"
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    txtInvNo.Text = SalesPrefix & "C00001"
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    txtInvNo.Text = SalesPrefix & "N00001"
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    txtInvNo.Text = SalesPrefix & "P00001"
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    txtInvNo.Text = SalesPrefix & "P00001"
                ElseIf cboDetailsFrom.Text = "Sales" Then
                    txtInvNo.Text = SalesPrefix & "S00001"
                ElseIf cboDetailsFrom.Text = "Invoice" Then
                    txtInvNo.Text = SalesPrefix & "I00001"
                ElseIf cboDetailsFrom.Text = "Challan." Then
                    txtInvNo.Text = SalesPrefix & "H00001"
                End If
            Else
                ' The prefix plus one series letter is kept, and the digits after them are
                ' incremented. For example, with prefix "AB" and "ABT00041", Var3 is 3, Var4 is 4,
                ' the digits are "00041" and var2 is "ABT", giving "ABT00042".
                Var3 = SalesPrefix.Length + 1
                Var4 = SalesPrefix.Length + 2

                Var1 = Mid(var, Var4, var.Length)
                var2 = Mid(var, 1, Var3)
                ' Adding an Integer to the digit string converts it numerically under late
                ' binding, so "00041" becomes 42 rather than being concatenated.
                var = Var1 + 1
                ' The "00000" format pads to at least five digits, so 7 becomes "00007" while
                ' 100000 would keep six digits.
                Var1 = Format(CInt(var), "00000")
                txtInvNo.Text = var2 & Var1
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
    ''' <summary>
    ''' This mirrors MoveNext: the lowest InvNo of the type is the stopping point, and the numeric
    ''' part is decremented.
    ''' </summary>
    Private Sub MovePrevious()
        mytable = getSQLResult("Select min(InvNo) from tblSalesMaster2 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "' ", False)
        Var1 = mytable.Rows(0).Item(0).ToString
        If Var1 <> txtInvNo.Text Then
            var = txtInvNo.Text
            If var = "" Then
                If cboDetailsFrom.Text = "Tax Invoice" Then
                    txtInvNo.Text = SalesPrefix & "T00001"
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    txtInvNo.Text = SalesPrefix & "R00001"
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    txtInvNo.Text = SalesPrefix & "C00001"
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    txtInvNo.Text = SalesPrefix & "N00001"
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    txtInvNo.Text = SalesPrefix & "P00001"
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    txtInvNo.Text = SalesPrefix & "P00001"
                ElseIf cboDetailsFrom.Text = "Sales" Then
                    txtInvNo.Text = SalesPrefix & "S00001"
                ElseIf cboDetailsFrom.Text = "Invoice" Then
                    txtInvNo.Text = SalesPrefix & "I00001"
                ElseIf cboDetailsFrom.Text = "Challan." Then
                    txtInvNo.Text = SalesPrefix & "H00001"
                End If

            Else
                Var3 = SalesPrefix.Length + 1
                Var4 = SalesPrefix.Length + 2
                Var1 = Mid(var, Var4, var.Length)
                var2 = Mid(var, 1, Var3)
                ' Subtraction converts the digit string to a number, e.g. "00042" gives 41, which
                ' formats back to "00041".
                var = Var1 - 1
                Var1 = Format(CInt(var), "00000")
                txtInvNo.Text = var2 & Var1
            End If
        End If
    End Sub

    ''' <summary>
    ''' This runs the given query and copies the first row's InvNo into txtSearch. When the query
    ''' returns no rows, txtSearch keeps its value.
    ''' </summary>
    Private Sub loadindividualRegister(ByVal strsql As String)
        Try
            Dim mydataAdapter As OleDbDataAdapter
            Dim mydatarow As DataRow
            Dim mydataset As New DataSet
            mydataset.Clear()
            mydataAdapter = New OleDbDataAdapter(strsql, conSoft)
            mydataAdapter.Fill(mydataset, "tblSalesMaster2")
            If mydataset.Tables("tblSalesMaster2").Rows.Count > 0 Then
                mydatarow = mydataset.Tables("tblSalesMaster2").Rows(0)
                txtSearch.Text = mydatarow.Item("InvNo").ToString
                mydataAdapter.Dispose()
                mydataset.Dispose()
            End If
        Catch ex As Exception
            ' Any failure in the query or fill is reported in a message box instead of being
            ' rethrown.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Opening the list on focus shows the choices as soon as the user arrives by Enter or Up.
    ''' </summary>
    Private Sub cboMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        cboMode.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves on to the group combo, and Left goes back to the account name.
    ''' </summary>
    Private Sub cboMode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMode.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboGroupp.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboAccountName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This deletes the Sales-type dues rows for the current invoice number and financial year. The
    ''' result of getSQLResult is discarded.
    ''' </summary>
    Private Sub DeleteDues()
        Dim ex As Exception
        Try
            strQuery = "delete from tblDuesMaster where DF='Sales'  and InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  and FYear='" & FYear & "'"
            getSQLResult(strQuery, False)
        Catch ex
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the account lookup runs first, then AccountNo is read from txtAccountNo and
    ''' CurrentBalance runs with Groupp and AccountNo set. Its CBalance and DrCr then feed the
    ''' balance box.
    ''' </summary>
    Private Sub cboAccountName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.LostFocus
        loadindividualAccountName("select * from tblAccountMaster where AccountName= '" & Replace(cboAccountName.Text, "'", "''") & "'  ")
        Groupp = "Sundry Debtors"
        AccountNo = txtAccountNo.Text
        CurrentBalance()
        txtCurrentBalance.Text = CBalance & DrCr
        ' CInt rounds to the nearest integer with ties to even, so 1250.5 becomes 1250, and
        ' non-numeric text throws.
        CurrBalance = CInt(CBalance)
        CountCreditBillQty()
    End Sub

    ''' <summary>
    ''' The detail row with the highest Id for the account is treated as the latest sale, and its
    ''' invoice is loaded into the form.
    ''' </summary>
    Private Sub cmdLastInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLastInv.Click
        strQuery = "Select max(Id) from tblSalesDetails2 where AccountNo= '" & Replace(txtAccountNo.Text, "'", "''") & "'  "
        Dim mydataset As New DataSet
        Dim myCommand As OleDbCommand
        Dim mydataAdapter As OleDbDataAdapter
        Dim strbill As String
        myCommand = New OleDbCommand(strQuery, conSoft)
        mydataAdapter = New OleDbDataAdapter(myCommand)
        mydataAdapter.Fill(mydataset)
        ' ExecuteScalar returns the first column of the first row and needs conSoft already open.
        ' A max over no rows is DBNull, which becomes "" and leads to the not-found message.
        strbill = IIf(IsDBNull(myCommand.ExecuteScalar), "", myCommand.ExecuteScalar)
        If strbill <> "" Then
            ' The Id is numeric, so it is concatenated without quotes.
            strQuery = "Select InvNo from tblSalesDetails2 where Id=" & strbill & "  "
            Dim mydataset1 As New DataSet
            Dim myCommand1 As OleDbCommand
            Dim mydataAdapter1 As OleDbDataAdapter
            myCommand1 = New OleDbCommand(strQuery, conSoft)
            mydataAdapter1 = New OleDbDataAdapter(myCommand1)
            mydataAdapter1.Fill(mydataset1)
            txtInvNo.Text = IIf(IsDBNull(myCommand1.ExecuteScalar), "", myCommand1.ExecuteScalar)
            mydataAdapter1.Dispose()
            mydataset1.Dispose()
            myCommand1.Dispose()
            ' The same reload sequence as the browse buttons is used once txtInvNo holds the found
            ' number.
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster2  where  InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtFormat()
        Else
            MsgBox("Last Inv not found of this Account")
        End If
        mydataAdapter.Dispose()
        mydataset.Dispose()
        myCommand.Dispose()
        ' Focus returns to the button whether or not an invoice was found.
        cmdLastInv.Focus()
    End Sub

    Private Sub DtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This uses the same permission check and reload order as Next and Prev, with MoveLast
    ''' choosing the number.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        If Sales2Search = "True" Then
            MoveLast()
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster2 where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If

    End Sub

    ''' <summary>
    ''' The series list opens on focus, and Enter moves on to the account name.
    ''' </summary>
    Private Sub cboSeries_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSeries.GotFocus
        cboSeries.DroppedDown = True
    End Sub

    Private Sub cboSeries_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSeries.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The transport details chain by Enter, with LR number then cases then LR date, and Up steps
    ''' back one field.
    ''' </summary>
    Private Sub txtLrNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLrNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCases.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtTransport.Focus()
        End If
    End Sub

    Private Sub txtCases_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCases.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLrDate.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLrNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' When LastSalesDetailsDisplay is "True", entering the rate box triggers SearchLastRate every
    ''' time it gains focus.
    ''' </summary>
    Private Sub txtRate_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRate.GotFocus
        If LastSalesDetailsDisplay = "True" Then
            SearchLastRate()
        End If
    End Sub
End Class
