' Drives keyboard navigation and a few lookups on a sales invoice form. Enter handlers walk a
' fixed priority list of inputs and focus the first one whose control is visible and whose
' "SalesStop" setting is the string "True"; when none qualifies they call cmdOk_Click. Focus
' handlers can play an audio prompt through frmVideo's player and open drop-downs. Leaving the
' account box refreshes that account's balance, and cmdLastInv reloads the account's most recent
' invoice. The rate box's handlers also reformat the rate and turn a tax-inclusive rate into a
' tax-exclusive one. Var1 and strQuery are shared fields that several handlers overwrite.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Imports System.Data.SqlClient
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the query and copies InvNo from the first returned row into txtSearch. When no row
    ''' comes back, txtSearch keeps its old text.
    ''' </summary>
    Private Sub loadindividualRegister(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter
            Dim dr As DataRow
            Dim ds As New DataSet
            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblSalesMaster")
            If ds.Tables("tblSalesMaster").Rows.Count > 0 Then
                dr = ds.Tables("tblSalesMaster").Rows(0)
                txtSearch.Text = dr.Item("InvNo").ToString
                da.Dispose()
                ds.Dispose()
            End If
        Catch
            ' Any failure, including a bad query, is shown to the user as a message box and is not
            ' rethrown.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Plays the cash/credit prompt only when BackgroundMusic is exactly "True" and the audio file
    ''' exists. It then opens the list so the mode can be chosen straight from the keyboard.
    ''' </summary>
    Private Sub cboMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath + "\Files\Audio\CashCreditModeS.mp3"
            If IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
        End If
        cboMode.DroppedDown = True
    End Sub
    Private Sub cboMode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMode.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The credit check runs before any navigation. If CreditAllow is "No" and CREDIT is
            ' chosen, the message appears and focus stays on cboMode.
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
                ' No stop is enabled here, so Enter saves the line directly by passing the key
                ' arguments as the event arguments.
                cmdOk_Click(Me, e)
            End If
        End If
        ' Left arrow is checked separately from Enter and always returns to the account name.
        If e.KeyCode = Keys.Left Then
            cboAccountName.Focus()

        End If
    End Sub
    Private Sub DeleteDues()
        Try
            ' Removes only the dues rows that belong to sales, match this invoice number and fall
            ' in the current financial year. Single quotes are doubled, so an invoice number A'1
            ' is sent as 'A''1'.
            strQuery = "delete from tblDuesMaster where DF='Sales' " & _
            " and InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' " & _
            " and FYear='" & FYear & "'"
            getSQLResult(strQuery, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cboAccountName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.LostFocus
        ' Loads the account record first. AccountNo is read from txtAccountNo only after this
        ' lookup, so the balance uses the value the lookup leaves there.
        loadindividualAccountName("select * from tblAccountMaster where AccountName= '" & Replace(cboAccountName.Text, "'", "''") & "' " & _
        " ")
        ' Groupp and AccountNo are shared inputs to CurrentBalance and must be set before it is
        ' called.
        Groupp = "Sundry Debtors"
        AccountNo = txtAccountNo.Text
        CurrentBalance()
        ' The balance is shown with its Dr/Cr suffix appended, for example CBalance 1500 and DrCr
        ' "Dr" give "1500Dr". CurrBalance keeps only the number.
        txtCurrentBalance.Text = CBalance & DrCr
        CurrBalance = CBalance
        CountCreditBillQty()

    End Sub
    Private Sub cmdLastInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLastInv.Click

        ' Takes the highest detail Id stored for this account as its latest sale, then reads that
        ' row's invoice number in a second query.
        strQuery = "Select max(Id) from tblSalesDetails where AccountNo= '" & Replace(txtAccountNo.Text, "'", "''") & "' " & _
                    " "
        Dim da As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim Id As String
        Dim ds As New DataSet
        cmd = New OleDbCommand(strQuery, conSoft)
        da = New OleDbDataAdapter(cmd)
        da.Fill(ds)
        ' MAX returns NULL when the account has no detail rows. That NULL becomes an empty string,
        ' which sends control to the "not found" message.
        Id = IIf(IsDBNull(cmd.ExecuteScalar), "", cmd.ExecuteScalar)
        If Not Id = "" Then
            ' Id is numeric, so it goes into the query without quotes.
            strQuery = "Select InvNo from tblSalesDetails where Id=" & Id & "  "
            Dim da1 As OleDbDataAdapter
            Dim cmd1 As OleDbCommand
            Dim ds1 As New DataSet
            cmd1 = New OleDbCommand(strQuery, conSoft)
            da1 = New OleDbDataAdapter(cmd1)
            da1.Fill(ds1)

            txtInvNo.Text = IIf(IsDBNull(cmd1.ExecuteScalar), "", cmd1.ExecuteScalar)
            da1.Dispose()
            ds1.Dispose()
            cmd1.Dispose()

            ' txtInvNo has just been set to the found invoice, and the master query below is built
            ' from it.
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster  where  InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "' " & _
            " ")
            txtFormat()
        Else
            MsgBox("Last Inv not found of this Account")
        End If
        da.Dispose()
        ds.Dispose()
        cmd.Dispose()
        ' Focus goes back to the button so it can be pressed again.
        cmdLastInv.Focus()
    End Sub
    ''' <summary>
    ''' Plays the date prompt under the same BackgroundMusic and file-exists conditions as the mode
    ''' box.
    ''' </summary>
    Private Sub DtpDate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles DtpDate.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath + "\Files\Audio\DateT.mp3"
            If IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
        End If
    End Sub
    Private Sub DtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Navigation requires the SalesSearch permission. Without it, only the permission message is
    ''' shown.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        If SalesSearch = "True" Then
            ' After moving to the last record, the grid and master are reloaded for whatever
            ' invoice number MoveLast leaves in txtInvNo.
            MoveLast()
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "' " & _
            " ")
            txtFormat()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub cboSeries_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSeries.GotFocus
        cboSeries.DroppedDown = True
    End Sub
    Private Sub cboSeries_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSeries.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Up goes to txtA5 without checking SalesStopA5 or whether Panel1 is visible.
    ''' </summary>
    Private Sub txtLrNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLrNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPermitNo.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtA5.Focus()
        End If
    End Sub
    Private Sub txtRate_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRate.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath + "\Files\Audio\SalesRateT.mp3"
            If IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
        End If
        ' The previous rate lookup runs only when LastSalesDetailsDisplay is "True".
        If LastSalesDetailsDisplay = "True" Then SearchLastRate()
    End Sub
    Private Sub txtRate_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRate.KeyDown
        ' The flag starts False on every key. Unshifted top-row digits, keypad digits, Backspace
        ' and the decimal keys leave it False. Shift with a digit produces a symbol, so it sets
        ' the flag, as does every other key.
        nonNumberEntered = False
        Select Case e.KeyCode
            Case Keys.D0 To Keys.D9
                nonNumberEntered = e.Shift
            Case Keys.NumPad0 To Keys.NumPad9
            Case Keys.Back
            Case Keys.Decimal
            Case Keys.OemPeriod
            Case Else
                nonNumberEntered = True
        End Select
        If e.KeyCode = Keys.Enter Then
            ' An empty rate skips formatting but still moves on. Non-numeric text is selected and
            ' the handler exits, so focus stays in the box.
            If Not txtRate.Text = "" Then
                If Not IsNumeric(txtRate.Text) Then
                    txtRate.SelectAll()
                    Exit Sub
                End If

                ' SalesRateDecimal "4" or "3" chooses four or three places, and any other value
                ' gives two. For example, 12.5 with "3" becomes "12.500".
                If SalesRateDecimal = "4" Then
                    txtRate.Text = Format(CDec(txtRate.Text), "0.0000")
                ElseIf SalesRateDecimal = "3" Then
                    txtRate.Text = Format(CDec(txtRate.Text), "0.000")
                Else
                    txtRate.Text = Format(CDec(txtRate.Text), "0.00")
                End If
            End If
            ' Textile Retail uses a shorter chain: free, discount, C1, and then the line is saved.
            If CompanyNature = "Textile Retail" Then

                If txtFree.Visible = True And SalesStopFree = "True" Then
                    txtFree.Focus()
                ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                    txtDisc.Focus()
                ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                    txtC1.Focus()
                Else
                    cmdOk_Click(Me, e)
                End If
            ElseIf CompanyNature = "Textile Wholesale / Distributor" Then
                ' For goods sold by the meter, the first size is fixed at 1. Focus moves to
                ' txtSize2 only if it is visible and its stop is set; otherwise focus stays on the
                ' rate.
                If Unit = "Meter" Then
                    txtSize1.Text = "1"
                    If txtSize2.Visible = True And SalesStopSize = "True" Then
                        txtSize2.Focus()
                    End If
                Else
                    txtQty.Focus()
                End If
            ElseIf Unit = "Pcs" Then
                txtQty.Focus()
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
        End If
        ' Up walks the forward order in reverse. Returning to any field before the A1 to A5 group
        ' hides Panel1 again, and the last fallback is the account name.
        If e.KeyCode = Keys.Up Then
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
        ' F2 to F5 and F7/F9 each fill last-sale or last-purchase details through their own
        ' routines.
        If e.KeyCode = Keys.F2 Then
            fillLastSalesF2()
        End If
        If e.KeyCode = Keys.F3 Then
            fillLastSalesF3()
        End If
        If e.KeyCode = Keys.F4 Then
            fillLastSalesF4()
        End If
        If e.KeyCode = Keys.F5 Then
            fillLastSalesF5()
        End If
        If e.KeyCode = Keys.F7 Then
            fillLastPurchaseF7()
        End If
        If e.KeyCode = Keys.F9 Then
            fillLastPurchaseF9()
        End If
        ' F8 turns a tax-inclusive rate into an exclusive one by dividing by 1 + (tax% +
        ' Cess)/100. Var1, which also holds audio paths elsewhere, is reused here for the combined
        ' percentage.
        If e.KeyCode = Keys.F8 Then
            If CompanyNature = "Automobiles Sales" Then
                Dim Var2 As String
                ' For automobiles the discounts and accessory amounts are added back after the tax
                ' is removed, and the result is rounded to a whole number with CInt. For example,
                ' 11800 at 18% with no cess gives 10000, and a 500 discount makes it 10500.00.
                Var2 = Val(txtDisc.Text) + Val(txtSchemeDisc.Text) + Val(txtRemodling.Text) + Val(txtFreeAccessories.Text)
                Var1 = Val(cboVat.Text) + (Val(Cess))
                txtRate.Text = Format(CDec(Val(txtRate.Text) * 100 / (Val(100) + Val(Var1))), "0.00")
                txtRate.Text = Format(CInt(Val(txtRate.Text) + Val(Var2)), "0.00")
            ElseIf GST = "True" Then
                ' Under GST the same division is used, with decimals set by SalesRateDecimal. For
                ' example, 1180 at 18% becomes 1000.00 with the default setting.
                Var1 = Val(cboVat.Text) + (Val(Cess))
                If SalesRateDecimal = "4" Then
                    txtRate.Text = Format(CDec(Val(txtRate.Text) * 100 / (Val(100) + Val(Var1))), "0.0000")
                ElseIf SalesRateDecimal = "3" Then
                    txtRate.Text = Format(CDec(Val(txtRate.Text) * 100 / (Val(100) + Val(Var1))), "0.000")
                Else
                    txtRate.Text = Format(CDec(Val(txtRate.Text) * 100 / (Val(100) + Val(Var1))), "0.00")
                End If
            Else
                ' VatPlan and InclusiveRate are the inputs RateInclusive reads, and it returns its
                ' result in InclusiveRate. An empty result leaves txtRate unchanged.
                VatPlan = cboVat.Text
                InclusiveRate = Val(txtRate.Text)
                Call RateInclusive()
                If Not InclusiveRate = "" Then
                    If SalesRateDecimal = "4" Then
                        txtRate.Text = Format(CDec(InclusiveRate), "0.0000")
                    ElseIf SalesRateDecimal = "3" Then
                        txtRate.Text = Format(CDec(InclusiveRate), "0.000")
                    Else
                        txtRate.Text = Format(CDec(InclusiveRate), "0.00")
                    End If
                End If
            End If
        End If
        ' Home and End reformat the fields first, then jump back to the product or ahead to the
        ' discount.
        If e.KeyCode = Keys.Home Then
            txtFormat()
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtFormat()
            txtDisc.Focus()
        End If
    End Sub


End Class
