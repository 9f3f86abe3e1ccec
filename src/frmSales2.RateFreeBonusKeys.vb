' Handles invoice lookup and keyboard navigation for the second sales entry form. The Last Invoice
' and Last buttons settle on an invoice number, then call fillgrid, load the matching
' tblSalesMaster2 row through loadindividualSubmit, and call txtFormat, in that order. The KeyDown
' handlers for the rate, free, Rpl and bonus boxes each reset the shared nonNumberEntered flag and
' then set it from the key pressed. They move focus along a chain chosen by control visibility and
' by setting strings equal to "True", and call cmdOk_Click when no later field qualifies. F2 to F9
' map to last-sale and last-purchase lookups, and the rate box also converts a tax-inclusive rate
' on F8.
Imports System.Data.OleDb
Imports System.Data.SqlTypes
Imports System.Data.SqlClient

Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

#Region " Cancel 1 Method "


    ''' <summary>
    ''' Finds the newest detail row for the account in txtAccountNo, taking the highest Id as the
    ''' newest, and loads its invoice. An account with no detail rows makes max(Id) null, which
    ''' becomes "" and leads to the "not found" message.
    ''' </summary>
    Private Sub cmdLastInv_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdLastInv.Click
        strQuery = "Select max(Id) from tblSalesDetails2 where AccountNo= ?  "

        Dim adp As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim ds As New DataSet
        cmd = New OleDbCommand(strQuery, conSoft)
        cmd.Parameters.AddWithValue("?", txtAccountNo.Text)
        adp = New OleDbDataAdapter(cmd)
        adp.Fill(ds)
        ' IsDBNull turns the null that max returns over zero rows into an empty string, so the If
        ' below can test for "no invoice".
        Dim sId As String = IIf(IsDBNull(cmd.ExecuteScalar), "", cmd.ExecuteScalar)

        If sId <> "" Then
            ' Uses the Id found above to read that row's InvNo, which goes into txtInvNo and
            ' drives the reloads below.
            strQuery = "Select InvNo from tblSalesDetails2 where Id=" & sId & "  "
            Dim adp1 As OleDbDataAdapter
            Dim cmd1 As OleDbCommand
            Dim ds1 As New DataSet
            cmd1 = New OleDbCommand(strQuery, conSoft)
            adp1 = New OleDbDataAdapter(cmd1)
            adp1.Fill(ds1)
            txtInvNo.Text = IIf(IsDBNull(cmd1.ExecuteScalar), "", cmd1.ExecuteScalar)
            adp1.Dispose()
            ds1.Dispose()
            cmd1.Dispose()

            ' fillgrid runs after txtInvNo is set, and the master row is loaded next. Both read
            ' the invoice number from the box rather than from a variable.
            fillgrid()

            ' Single quotes in the invoice number are doubled, so a number such as AB'1 stays one
            ' literal inside the SQL string.
            strQuery = "select * from tblSalesMaster2  where  InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  "
            loadindividualSubmit(strQuery)
            txtFormat()
        Else
            MsgBox("Last Inv not found of this Account")
        End If
        adp.Dispose()
        ds.Dispose()
        cmd.Dispose()

        ' Focus goes back to the button once the grid and header fields have been refilled,
        ' whether or not an invoice was found.
        cmdLastInv.Focus()

    End Sub

    ''' <summary>
    ''' Enter on the date moves straight to the account name.
    ''' </summary>
    Private Sub DtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Sales2Search is a string permission flag, and only the exact text "True" allows the move.
    ''' Any other value, including "true" in lower case, shows the permission message.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        If Sales2Search = "True" Then
            MoveLast()
            fillgrid()
            ' Reads txtInvNo after MoveLast and fillgrid, so it loads whichever invoice number the
            ' box holds at that point.
            loadindividualSubmit("select * from tblSalesMaster2 where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If


    End Sub

    Private Sub cboSeries_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSeries.GotFocus
        ' Opening the list on focus lets the user pick a series with the arrow keys before
        ' pressing Enter.
        cboSeries.DroppedDown = True
    End Sub

    Private Sub cboSeries_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSeries.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter and Up walk the transport fields in a fixed order: txtTransport, txtLrNo, txtCases,
    ''' txtLrDate.
    ''' </summary>
    Private Sub txtLrNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLrNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCases.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtTransport.Focus()
        End If
    End Sub

    Private Sub txtCases_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCases.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLrDate.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtLrNo.Focus()
        End If
    End Sub
#End Region
#Region "Rate Key dpwn"
    ''' <summary>
    ''' SearchLastRate runs each time the rate box gains focus, but only while
    ''' LastSalesDetailsDisplay is exactly "True".
    ''' </summary>
    Private Sub txtRate_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRate.GotFocus
        If LastSalesDetailsDisplay = "True" Then
            SearchLastRate()
        End If
    End Sub
    Private Sub txtRate_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRate.KeyDown
        ' The flag is cleared first so each key is judged on its own. Digits on either keyboard
        ' row, Backspace, the keypad decimal key and an unshifted period keep it False. Every
        ' other key, including Enter, the arrows and the function keys, sets it True. For example,
        ' Shift+8 ('*') counts as a non-number even though 8 is a digit key.
        nonNumberEntered = False

        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            If txtRate.Text <> "" Then
                ' Enter normalises the rate to two places, so "12.5" becomes "12.50". CDec throws
                ' if the text is not numeric, so a malformed rate such as "12.5.5" is selected and
                ' focus stays on it.
                If Not IsNumeric(txtRate.Text) Then
                    txtRate.SelectAll()
                    Exit Sub
                End If
                txtRate.Text = Format(CDec(txtRate.Text), "0.00")
            End If

            ' For the textile wholesale setting, a Meter unit puts "1" in txtSize1 and jumps to
            ' txtSize2 only if that box is shown and its stop is on. Otherwise focus stays on the
            ' rate box. Any other unit goes to quantity.
            If CompanyNature = "Textile Wholesale / Distributor" Then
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
        ElseIf e.KeyCode = Keys.Up Then
            ' Up moves back to the nearest enabled earlier field. The A5 to A1 stops show Panel1
            ' because those boxes live on it, and every branch after them hides Panel1 again. The
            ' A stops do not check visibility, because the panel is made visible first.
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
        ElseIf e.KeyCode = Keys.F2 Then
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
            ' With GST on, the rate is treated as tax-inclusive and the tax is taken out: rate ×
            ' 100 / (100 + tax). For example, rate 118 and tax 18 give 11800 / 118 = 100.00. Val
            ' reads the leading number of the combo text, so "18%" counts as 18.
            If GST = "True" Then
                txtRate.Text = Format(CDec((Val(txtRate.Text) * 100) / (Val(100) + Val(cboVat.Text))), "0.00")
            Else
                ' VatPlan and InclusiveRate are shared with RateInclusive, and the converted value
                ' is read back from InclusiveRate after the call. An empty result leaves the typed
                ' rate unchanged.
                VatPlan = cboVat.Text
                InclusiveRate = Val(txtRate.Text)
                RateInclusive()
                If InclusiveRate <> "" Then
                    txtRate.Text = Format(CDec(InclusiveRate), "0.00")
                End If
            End If
        End If
        ' Home and End are tested in their own If, separate from the chain above. Both reformat
        ' the fields before jumping to the product name or the discount box.
        If e.KeyCode = Keys.Home Then
            txtFormat()
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtFormat()
            txtDisc.Focus()
        End If
    End Sub
#End Region

#Region "Free Key Down"

    Private Sub txtFree_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFree.KeyDown
        ' Here only digits and Backspace keep the flag False. Unlike the rate box, a decimal point
        ' counts as a non-number, so free quantities are whole numbers.
        nonNumberEntered = False

        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If

        ' Enter looks for the next field starting with the plain discount, then bonus, step
        ' discounts, scheme discount, the C1 to C5 boxes, batch, expiry and the tax fields. If no
        ' visible field has its stop on, the line is committed with cmdOk_Click.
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
        ElseIf e.KeyCode = Keys.F2 Then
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
        ' Up always returns to quantity here, whatever fields are enabled. This check runs after
        ' the function-key chain, so it acts in addition to it.
        If e.KeyCode = Keys.Up Then
            txtQty.Focus()
        ElseIf e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The Rpl box has a fixed route that ignores stop settings: Enter goes to txtBonus1, Up goes
    ''' to txtFree, and Home and End jump as in the other boxes.
    ''' </summary>
    Private Sub txtRpl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRpl.KeyDown

        ' Uses the same digit-and-Backspace rule as the free box.
        nonNumberEntered = False

        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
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

    Private Sub txtBonus1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBonus1.KeyDown
        nonNumberEntered = False

        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If

        ' Enter continues from the second bonus box through the same order used by the free box.
        ' The plain discount and bonus1 are left out because they come before this point.
        If e.KeyCode = Keys.Enter Then
            If txtBonus2.Visible = True And SalesStopBonus = "True" Then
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
        End If

        ' Up tries discount, then free, and falls back to quantity when neither is enabled.
        If e.KeyCode = Keys.Up Then
            If txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            Else
                txtQty.Focus()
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

        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub

    ''' <summary>
    ''' flagFocus is a one-shot redirect. The first time txtBonus2 gains focus while it is True,
    ''' focus moves to cboDetailsFrom and the flag is cleared, so later visits stay on txtBonus2.
    ''' </summary>
    Private Sub txtBonus2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBonus2.GotFocus
        If flagFocus = True Then
            cboDetailsFrom.Focus()
            flagFocus = False
        End If
    End Sub

#End Region

End Class
