' Drives a sales entry form from the keyboard and two buttons. The buttons reload either the last
' invoice of the current account or the last record, each time running fillgrid,
' loadindividualSubmit and txtFormat in that order. The key handlers move focus through ordered
' lists of fields. A field in a list is taken only when it is visible and its shared flag equals
' the string "True"; the first match gets focus, and when none matches the line is committed
' through cmdOk_Click. The rate, free and Rpl handlers also set the shared nonNumberEntered flag
' for each key, and the rate box's F8 turns a tax-inclusive rate into a tax-exclusive one.
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Looks up the detail row with the largest Id for the account in txtAccountNo, then reads that
    ''' row's InvNo into txtInvNo and reloads the form from it. No matching rows gives a message and
    ''' leaves the form as it was.
    ''' </summary>
    Private Sub cmdLastInv_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLastInv.Click

        strQuery = "Select max(Id) from tblSalesDetails3 where AccountNo= ?  "
        Dim daNewCommNo As OleDb.OleDbDataAdapter
        Dim dsNewCommNo As New DataSet
        Dim cmdNewCommNo As OleDb.OleDbCommand
        cmdNewCommNo = New OleDb.OleDbCommand(strQuery, conSoft)
        cmdNewCommNo.Parameters.AddWithValue("?", txtAccountNo.Text)
        daNewCommNo = New OleDb.OleDbDataAdapter(cmdNewCommNo)
        daNewCommNo.Fill(dsNewCommNo)
        ' MAX over no rows returns DBNull, which becomes "" here and routes to the not-found
        ' message. Otherwise the number is held as a String and placed straight into the second
        ' query's text.
        Dim Id As String = IIf(IsDBNull(cmdNewCommNo.ExecuteScalar), "", cmdNewCommNo.ExecuteScalar)
        If Id <> "" Then
            strQuery = "Select InvNo from tblSalesDetails3 where Id=" & Id & "  "
            Dim daNewCommNo1 As OleDb.OleDbDataAdapter
            Dim dsNewCommNo1 As New DataSet
            Dim cmdNewCommNo1 As OleDb.OleDbCommand
            cmdNewCommNo1 = New OleDb.OleDbCommand(strQuery, conSoft)
            daNewCommNo1 = New OleDb.OleDbDataAdapter(cmdNewCommNo1)
            daNewCommNo1.Fill(dsNewCommNo1)
            ' txtInvNo has to be filled before the master query below is built, because that query
            ' reads its value from this box.
            txtInvNo.Text = IIf(IsDBNull(cmdNewCommNo1.ExecuteScalar), "", cmdNewCommNo1.ExecuteScalar)
            daNewCommNo1.Dispose()
            dsNewCommNo1.Dispose()
            cmdNewCommNo1.Dispose()

            Call fillgrid()
            ' Doubling single quotes lets an invoice number that contains an apostrophe sit inside
            ' the quoted SQL literal.
            Call loadindividualSubmit("select * from tblSalesMaster3  where  InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            Call txtFormat()
        Else
            MsgBox("Last Inv not found of this Account")
        End If
        ' The first command, adapter and dataset are released here, after both branches, so the
        ' found and not-found paths both dispose them.
        daNewCommNo.Dispose()
        dsNewCommNo.Dispose()
        cmdNewCommNo.Dispose()

        Me.cmdLastInv.Focus()
    End Sub

    ''' <summary>
    ''' Enter in the date picker goes straight to the account name box.
    ''' </summary>
    Private Sub DtpDate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If

    End Sub

    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        ' SalesSearch is a string flag, and only the exact value "True" allows the move. Any other
        ' value, including empty, shows the permission message and loads nothing.
        If SalesSearch = "True" Then

            Call MoveLast()
            Call fillgrid()
            ' The master query uses whatever txtInvNo holds after MoveLast and fillgrid have run.
            Call loadindividualSubmit("select * from tblSalesMaster3 where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            Call txtFormat()

        Else
            Call MsgPermision()
        End If
    End Sub




    Private Sub cboSeries_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSeries.GotFocus
        ' Opening the list on focus shows the series choices as soon as the box is entered from
        ' the keyboard.
        Me.cboSeries.DroppedDown = True
    End Sub

    Private Sub cboSeries_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSeries.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cboAccountName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves forward to the permit number and Up moves back to A5. Both checks run for each
    ''' key, but a key code can match only one of them.
    ''' </summary>
    Private Sub txtLrNo_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLrNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtPermitNo.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            Me.txtA5.Focus()
        End If
    End Sub

    Private Sub txtRate_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRate.GotFocus
        ' When LastSalesDetailsDisplay is "True", SearchLastRate runs each time the rate box gains
        ' focus, including focus set by the other handlers here.
        If LastSalesDetailsDisplay = "True" Then
            Call SearchLastRate()
        End If
    End Sub

    Private Sub txtRate_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRate.KeyDown
        ' The flag is cleared on each key and then set for any key other than an unshifted top-row
        ' digit, a numpad digit, Backspace, numpad Decimal or an unshifted period. For example,
        ' Shift+5 sets it, and Enter also sets it because Enter is not in that list.
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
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
            ' An empty rate skips formatting but still moves focus. With SalesRateDecimal "3", an
            ' entry of "12.5" becomes "12.500".
            If Me.txtRate.Text <> "" Then

                ' Any SalesRateDecimal value other than "4" or "3" formats to two places. A
                ' malformed rate such as "12.5.5" is selected and focus stays on it.
                If Not IsNumeric(Me.txtRate.Text) Then
                    Me.txtRate.SelectAll()
                    Exit Sub
                End If
                If SalesRateDecimal = "4" Then
                    Me.txtRate.Text = Format(CDec(Me.txtRate.Text), "0.0000")
                ElseIf SalesRateDecimal = "3" Then
                    Me.txtRate.Text = Format(CDec(Me.txtRate.Text), "0.000")
                Else
                    Me.txtRate.Text = Format(CDec(Me.txtRate.Text), "0.00")
                End If
            End If
            ' The next field depends on CompanyNature. For "Textile Retail" the order is free,
            ' then discount, then commit.
            If CompanyNature = "Textile Retail" Then
                If Me.txtFree.Visible = True And SalesStopFree = "True" Then
                    Me.txtFree.Focus()
                ElseIf Me.txtDisc.Visible = True And SalesStopDisc = "True" Then
                    Me.txtDisc.Focus()
                Else
                    Call cmdOk_Click(Me, e)
                End If
            ElseIf CompanyNature = "Textile Wholesale / Distributor" Then
                ' For wholesale textiles with Unit "Meter", size 1 is forced to "1" and focus
                ' moves to size 2 when it is enabled. If size 2 is not enabled, focus stays on the
                ' rate and nothing is committed.
                If Unit = "Meter" Then
                    Me.txtSize1.Text = "1"
                    If Me.txtSize2.Visible = True And SalesStopSize = "True" Then
                        Me.txtSize2.Focus()
                    End If
                Else
                    Me.txtQty.Focus()
                End If
            Else
                ' For every other company nature, Pcs goes straight to quantity. Otherwise the
                ' list below runs from size through surcharge, and cmdOk_Click is the fallback,
                ' called with the KeyEventArgs passed as its EventArgs.
                If Unit = "Pcs" Then
                    Me.txtQty.Focus()
                ElseIf Me.txtSize1.Visible = True And SalesStopSize = "True" Then
                    Me.txtSize1.Focus()
                ElseIf Me.txtSize2.Visible = True And SalesStopSize = "True" Then
                    Me.txtSize2.Focus()
                ElseIf Me.txtCB.Visible = True And SalesStopCB = "True" Then
                    Me.txtCB.Focus()
                ElseIf Me.txtQty.Visible = True And SalesStopQty = "True" Then
                    Me.txtQty.Focus()
                ElseIf Me.txtFree.Visible = True And SalesStopFree = "True" Then
                    Me.txtFree.Focus()
                ElseIf Me.txtBonus1.Visible = True And SalesStopBonus = "True" Then
                    Me.txtBonus1.Focus()
                ElseIf Me.txtBonus2.Visible = True And SalesStopBonus = "True" Then
                    Me.txtBonus2.Focus()
                ElseIf Me.txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                    Me.txtSchemeDisc.Focus()
                ElseIf Me.txtDisc.Visible = True And SalesStopDisc = "True" Then
                    Me.txtDisc.Focus()
                ElseIf Me.cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                    Me.cboBatchNo1.Focus()
                ElseIf Me.cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                    Me.cboBatchNo2.Focus()
                ElseIf Me.dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                    Me.dtpEXP.Focus()
                ElseIf Me.cboVat.Visible = True And SalesStopVAT = "True" Then
                    Me.cboVat.Focus()
                ElseIf Me.cboGodown.Visible = True And SalesStopGodown = "True" Then
                    Me.cboGodown.Focus()
                ElseIf Me.txtCst.Visible = True And SalesStopCST = "True" Then
                    Me.txtCst.Focus()
                ElseIf Me.txtExice.Visible = True And SalesStopExice = "True" Then
                    Me.txtExice.Focus()
                ElseIf Me.txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                    Me.txtSurcharge.Focus()
                Else
                    Call cmdOk_Click(Me, e)
                End If
            End If

        ElseIf e.KeyCode = Keys.Up Then
            ' Up walks backward: MRP, then product name, then the A5 to A1 boxes. The A boxes are
            ' chosen on their flag alone, without a visibility check, and Panel1 is shown so they
            ' can take focus. The header fields that follow hide Panel1, and account name is the
            ' last fallback.
            If Me.txtMrp.Visible = True And SalesStopMRP = "True" Then
                Me.txtMrp.Focus()
            ElseIf Me.cboProductName.Visible = True And SalesStopProductName = "True" Then
                Me.cboProductName.Focus()


            ElseIf SalesStopA5 = "True" Then
                Me.Panel1.Visible = True
                Me.txtA5.Focus()
            ElseIf SalesStopA4 = "True" Then
                Me.Panel1.Visible = True
                Me.txtA4.Focus()
            ElseIf SalesStopA3 = "True" Then
                Me.Panel1.Visible = True
                Me.txtA3.Focus()
            ElseIf SalesStopA2 = "True" Then
                Me.Panel1.Visible = True
                Me.txtA2.Focus()
            ElseIf SalesStopA1 = "True" Then
                Me.Panel1.Visible = True
                Me.txtA1.Focus()


            ElseIf Me.txtTransport.Visible = True And SalesStopTransport = "True" Then
                Me.Panel1.Visible = False
                Me.txtTransport.Focus()
            ElseIf Me.cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Me.Panel1.Visible = False
                Me.cboSalesMan.Focus()
            ElseIf Me.cboMode.Visible = True And SalesStopMode = "True" Then
                Me.Panel1.Visible = False
                Me.cboMode.Focus()
            Else
                Me.Panel1.Visible = False
                Me.cboAccountName.Focus()
            End If
        ElseIf e.KeyCode = Keys.F2 Then
            ' F2 to F5 call the last-sales lookups and F7 and F9 call the last-purchase lookups.
            ' Each call is passed nothing, so each works from the form's own state.
            Call fillLastSalesF2()
        ElseIf e.KeyCode = Keys.F3 Then
            Call fillLastSalesF3()
        ElseIf e.KeyCode = Keys.F4 Then
            Call fillLastSalesF4()
        ElseIf e.KeyCode = Keys.F5 Then
            Call fillLastSalesF5()
        ElseIf e.KeyCode = Keys.F7 Then
            Call fillLastPurchaseF7()
        ElseIf e.KeyCode = Keys.F9 Then
            Call fillLastPurchaseF9()
        ElseIf e.KeyCode = Keys.F8 Then
            ' For "Automobiles Sales", F8 removes VAT plus Cess from the rate and then adds back
            ' the summed discounts, scheme discount, remodelling and free-accessory amounts. Adisc
            ' holds that sum as text, and Val turns it back into a number.
            If CompanyNature = "Automobiles Sales" Then
                Dim Adisc As String
                Adisc = Val(txtDisc.Text) + Val(txtSchemeDisc.Text) + Val(txtRemodling.Text) + Val(txtFreeAccessories.Text)
                Var1 = Val(cboVat.Text) + Val(Cess)
                ' For example, a rate of 1180 with cboVat 18 and Cess 0 gives 1180*100/118 =
                ' 1000.00.
                txtRate.Text = Format(CDec(Val(txtRate.Text) * (100) / (100 + (Val(Var1)))), "0.00")
                ' CInt rounds to a whole number before formatting, so 1000.00 plus 50.4 of
                ' discounts shows as "1050.00".
                txtRate.Text = Format(CInt(Val(txtRate.Text) + Val(Adisc)), "0.00")

            ElseIf GST = "True" Then
                If SalesRateDecimal = "4" Then
                    Me.txtRate.Text = Format(CDec(Val(txtRate.Text) * (100) / (100 + (Val(cboVat.Text)))), "0.0000")
                ElseIf SalesRateDecimal = "3" Then
                    Me.txtRate.Text = Format(CDec(Val(txtRate.Text) * (100) / (100 + (Val(cboVat.Text)))), "0.000")
                Else
                    Me.txtRate.Text = Format(CDec(Val(txtRate.Text) * (100) / (100 + (Val(cboVat.Text)))), "0.00")
                End If
            Else
                ' Otherwise the conversion is handed to RateInclusive through the shared VatPlan
                ' and InclusiveRate, and the result is read back from InclusiveRate after the
                ' call. An empty result leaves txtRate unchanged.
                VatPlan = cboVat.Text
                InclusiveRate = Val(txtRate.Text)
                RateInclusive()
                If InclusiveRate <> "" Then
                    If SalesRateDecimal = "4" Then
                        Me.txtRate.Text = Format(CDec(InclusiveRate), "0.0000")
                    ElseIf SalesRateDecimal = "3" Then
                        Me.txtRate.Text = Format(CDec(InclusiveRate), "0.000")
                    Else
                        Me.txtRate.Text = Format(CDec(InclusiveRate), "0.00")
                    End If
                End If
            End If

        ElseIf e.KeyCode = Keys.Home Then
            ' Home and End format the entry fields before jumping to the product name or to the
            ' discount box.
            txtFormat()
            Call cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtFormat()
            Call txtDisc.Focus()
        End If
    End Sub

    Private Sub txtFree_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFree.KeyDown
        ' The same flag as the rate box, except numpad Decimal and the period also count as
        ' non-numbers here, so only whole counts pass.
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' Enter goes through the discount, bonus, step-discount, scheme and C1 to C5 fields,
            ' then batch, expiry, tax, godown and duty fields, committing when none is enabled.
            If Me.txtDisc.Visible = True And SalesStopDisc = "True" Then
                Me.txtDisc.Focus()
            ElseIf Me.txtBonus1.Visible = True And SalesStopBonus = "True" Then
                Me.txtBonus1.Focus()
            ElseIf Me.txtBonus2.Visible = True And SalesStopBonus = "True" Then
                Me.txtBonus2.Focus()
            ElseIf Me.txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                Me.txtDisc1.Focus()
            ElseIf Me.txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                Me.txtDisc2.Focus()
            ElseIf Me.txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                Me.txtDisc3.Focus()
            ElseIf Me.txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                Me.txtSchemeDisc.Focus()
            ElseIf Me.txtC1.Visible = True And SalesStopC1 = "True" Then
                Me.txtC1.Focus()
            ElseIf Me.txtC2.Visible = True And SalesStopC2 = "True" Then
                Me.txtC2.Focus()
            ElseIf Me.txtC3.Visible = True And SalesStopC3 = "True" Then
                Me.txtC3.Focus()
            ElseIf Me.txtC4.Visible = True And SalesStopC4 = "True" Then
                Me.txtC4.Focus()
            ElseIf Me.txtC5.Visible = True And SalesStopC5 = "True" Then
                Me.txtC5.Focus()
            ElseIf Me.cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                Me.cboBatchNo1.Focus()
            ElseIf Me.cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                Me.cboBatchNo2.Focus()
            ElseIf Me.dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                Me.dtpEXP.Focus()
            ElseIf Me.cboVat.Visible = True And SalesStopVAT = "True" Then
                Me.cboVat.Focus()
            ElseIf Me.cboGodown.Visible = True And SalesStopGodown = "True" Then
                Me.cboGodown.Focus()
            ElseIf Me.txtCst.Visible = True And SalesStopCST = "True" Then
                Me.txtCst.Focus()
            ElseIf Me.txtExice.Visible = True And SalesStopExice = "True" Then
                Me.txtExice.Focus()
            ElseIf Me.txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                Me.txtSurcharge.Focus()
            Else
                Call cmdOk_Click(Me, e)
            End If
        End If

        ' This chain is separate from the Enter block, so each key is checked against both. F8 has
        ' no meaning in this box.
        If e.KeyCode = Keys.F2 Then
            Call fillLastSalesF2()
        ElseIf e.KeyCode = Keys.F3 Then
            Call fillLastSalesF3()
        ElseIf e.KeyCode = Keys.F4 Then
            Call fillLastSalesF4()
        ElseIf e.KeyCode = Keys.F5 Then
            Call fillLastSalesF5()
        ElseIf e.KeyCode = Keys.F7 Then
            Call fillLastPurchaseF7()
        ElseIf e.KeyCode = Keys.F9 Then
            Call fillLastPurchaseF9()

        End If
        ' Up returns to quantity. Unlike the rate box, Home and End jump without calling
        ' txtFormat.
        If e.KeyCode = Keys.Up Then
            Me.txtQty.Focus()
        ElseIf e.KeyCode = Keys.Home Then
            Call cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            Call txtDisc.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Applies the same digits-and-Backspace rule as the free box to the shared flag.
    ''' </summary>
    Private Sub txtRpl_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRpl.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' Enter moves to bonus 1 without checking its visibility or its flag, unlike the other
            ' forward chains.
            Me.txtBonus1.Focus()
        End If
        ' Up goes back to the free box, and Home and End jump to the product name and the discount
        ' box.
        If e.KeyCode = Keys.Up Then
            Me.txtFree.Focus()


        ElseIf e.KeyCode = Keys.Home Then
            Call cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            Call txtDisc.Focus()
        End If
    End Sub


End Class
