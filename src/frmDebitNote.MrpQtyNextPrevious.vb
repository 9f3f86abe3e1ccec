' Handles keyboard entry for the MRP, quantity and rate fields of a debit-note item line, and
' steps between debit-note numbers. Each KeyDown handler sets the shared nonNumberEntered flag,
' and the matching KeyPress handler reads it to swallow the character, so the two handlers must
' stay paired on the same control. Enter and Up move focus through fixed priority lists of fields,
' picking the first one whose SalesStop setting is the text "True" and, for most, that is visible;
' Enter falls back to cmdOk_Click and Up falls back to cboAccountName. The Next and Previous
' buttons compute a neighbouring InvNo, using the table's maximum or minimum for the selected
' source type as the stopping point, then call fillgrid, loadindividualSubmit with a query for
' that number, and txtFormat.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    Private Sub txtMrp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMrp.KeyDown
        ' Reset on every key so that one rejected key does not block the next; KeyPress fires
        ' after KeyDown for the same key and reads this value.
        nonNumberEntered = False
        ' Accepted keys are unshifted top-row digits, keypad digits, Backspace, the keypad decimal
        ' and the unshifted period. Any other key, Enter included, sets the flag; keys that raise
        ' no KeyPress, such as arrows, Delete and F-keys, still work because the flag only
        ' suppresses characters.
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
        ' Enter formats the value, then gives focus to the first control in this list that is
        ' visible and whose SalesStop setting equals the text "True".
        If e.KeyCode = Keys.Enter Then
            If txtMrp.Text <> "" Then
                ' For example, "12.5" becomes "12.50". The key filter allows several periods, so
                ' text such as "." or "1.2.3" is left as typed.
                If IsNumeric(txtMrp.Text) Then txtMrp.Text = Format(CDec(txtMrp.Text), "0.00")
            End If
            If txtRate.Visible = True And SalesStopRate = "True" Then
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
                ' When no stop is enabled, the line is committed directly through cmdOk_Click,
                ' with the key event args passed as its EventArgs.
                cmdOk_Click(Me, e)
            End If
        End If

        ' The F-keys show earlier sales or purchase history. They are independent of the Enter and
        ' Up branches because each event carries only one KeyCode.
        If e.KeyCode = Keys.F2 Then 'Sales Report 1
            fillLastSalesF2()
        ElseIf e.KeyCode = Keys.F3 Then 'Sales Report 2
            fillLastSalesF3()
        ElseIf e.KeyCode = Keys.F4 Then 'Sales Report 3
            fillLastSalesF4()
        ElseIf e.KeyCode = Keys.F5 Then 'Sales Report 4
            fillLastSalesF5()
        ElseIf e.KeyCode = Keys.F7 Then 'Purchase Report 1
            fillLastPurchaseF7()
        ElseIf e.KeyCode = Keys.F9 Then 'Purchase Report 3
            fillLastPurchaseF9()
        End If
        ' Up walks backwards to the header fields. The A5 to A1 stops skip the Visible test and
        ' make Panel1 visible before focusing; every later target hides Panel1 again.
        If e.KeyCode = Keys.Up Then
            If cboProductName.Visible = True And SalesStopProductName = "True" Then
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
                ' cboAccountName is the final fallback, so Up always moves focus to some control
                ' even when every stop is off.
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
        ' Home and End reformat the line through txtFormat before jumping to the product name or
        ' to the discount field.
        If e.KeyCode = Keys.Home Then
            txtFormat()
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtFormat()
            txtDisc.Focus()
        End If
    End Sub

    Private Sub txtMrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMrp.KeyPress
        ' Marking the character as handled keeps it out of the text box. This depends on
        ' txtMrp_KeyDown having run for the same key.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        ' Same reset as the MRP field; the flag is shared, so each KeyDown must run before its own
        ' KeyPress.
        nonNumberEntered = False
        ' Same filter as the MRP field, plus the unshifted minus key and keypad subtract, so a
        ' negative quantity can be typed. Several periods or minus signs can still be entered.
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

        ' The forward order here differs from the MRP field: free, discount, bonuses, the three
        ' step discounts, scheme discount and C1 to C5 all come before the batch, expiry and tax
        ' fields.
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
                cmdOk_Click(Me, e)
            End If
            ' Cleared after every Enter, whether focus moved on or the line was committed.
            FlagAutoBatch = False
        ElseIf e.KeyCode = Keys.Up Then
            ' The backward order is CB, the sizes, rate and MRP, then the same header chain that
            ' the MRP field uses.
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

        If e.KeyCode = Keys.F2 Then 'Sales Report 1
            fillLastSalesF2()
        ElseIf e.KeyCode = Keys.F3 Then 'Sales Report 2
            fillLastSalesF3()
        ElseIf e.KeyCode = Keys.F4 Then 'Sales Report 3
            fillLastSalesF4()
        ElseIf e.KeyCode = Keys.F5 Then 'Sales Report 4
            fillLastSalesF5()
        ElseIf e.KeyCode = Keys.F7 Then 'Purchase Report 1
            fillLastPurchaseF7()
        ElseIf e.KeyCode = Keys.F9 Then 'Purchase Report 3
            fillLastPurchaseF9()
        ElseIf e.KeyCode = Keys.F9 Then 'Purchase Report 3
            fillgridBatch()
        End If
        ' Runs on every key, not only Enter. It fills txtBatchToPrint from the first batch number
        ' only while that box is empty, so an existing value is kept.
        If txtBatchToPrint.Text = "" Then
            txtBatchToPrint.Text = cboBatchNo1.Text
        End If


        ' Unlike the MRP field, Home and End here move focus without calling txtFormat.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If
    End Sub

    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        ' Suppresses the character that txtQty_KeyDown rejected.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        nonNumberEntered = False
        ' Narrower than the MRP filter: the main-keyboard period key is flagged, so only the
        ' keypad decimal key can enter a fraction.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        nonNumberEntered = True
                    End If
                End If
            End If
        End If


        If e.KeyCode = Keys.F9 Then
            If LastRateAutoAccept = "Y" Then
                txtQty.Focus()
            Else
                txtQty.Focus()
            End If
        End If
    End Sub

    Private Sub txtRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

#Region "Form Functions"
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' MoveNext must run first, because it rewrites txtInvNo, which the query below reads.
        MoveNext()
        fillgrid()
        ' Apostrophes are doubled so that the number can sit inside the quoted SQL literal.
        loadindividualSubmit("select * from tblDebitNoteMaster  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
        txtFormat()
    End Sub
    Private Function MoveNext() As String
        ' OleDb binds parameters by position, so the ? receives the value added below, whatever
        ' name it is given.
        strQuery = "Select max(InvNo) from tblDebitNoteMaster where DetailsFrom=? "
        Dim ds As DataSet
        Dim da As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim intValue As String
        ds = New DataSet
        cmd = New OleDbCommand(strQuery, conSoft)
        cmd.Parameters.AddWithValue("@DetailsFrom", cboDetailsFrom.Text)
        da = New OleDbDataAdapter(cmd)
        da.Fill(ds)
        ' A null maximum, meaning no rows for this source type, becomes an empty string.
        ' ExecuteScalar runs the query again to read the value.
        intValue = IIf(IsDBNull(cmd.ExecuteScalar()), "", cmd.ExecuteScalar())
        ' Stepping stops only when the current number exactly equals the stored maximum. Any other
        ' value is advanced, whether or not the new number exists in the table.
        If intValue <> txtInvNo.Text Then
            Dim strValue As String
            Dim cnt As String
            strValue = txtInvNo.Text
            ' With no current number, the first number for the source type is used. For example,
            ' Invoice gives "I00001" and Challan gives "C00001".
            If strValue = "" Then
                If cboDetailsFrom.Text = "Invoice" Then
                    var = "I00001"
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    var = "R00001"
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    var = "C00001"
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    var = "N00001"
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    var = "P00001"
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    var = "P00001"
                End If
                txtInvNo.Text = var
            Else
                ' Splits off a one-letter prefix. For example, "I00042" gives prefix "I" and
                ' digits "00042"; the addition converts these to 42 and gives 43, which is padded
                ' to "00043", so the result is "I00043". The "00000" format pads to at least five
                ' digits, so "I99999" becomes "I100000". A remainder that is not numeric makes the
                ' conversion throw.
                cnt = Mid(strValue, 1, 1)
                strValue = Mid(strValue, 2, strValue.Length)
                var = strValue + 1
                var = Format(CInt(var), "00000")
                var = cnt & var
                txtInvNo.Text = var
            End If

        End If
        da.Dispose()
        ds.Dispose()
        cmd.Dispose()
        ' The new number is also left in txtInvNo.Text, which is what the click handler reads.
        Return txtInvNo.Text
    End Function
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        ' Same sequence as Next: the number must change before the reload uses txtInvNo.
        MovePrevious()
        fillgrid()
        loadindividualSubmit("select * from tblDebitNoteMaster  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
        txtFormat()
    End Sub
    Private Function MovePrevious() As String
        ' Mirrors MoveNext, using the minimum as the stopping point and a decrement instead of an
        ' increment.
        strQuery = "Select min(InvNo) from tblDebitNoteMaster where DetailsFrom=? "
        Dim ds As DataSet
        Dim da As OleDbDataAdapter
        Dim cmd As OleDbCommand
        Dim intValue As String
        ds = New DataSet
        cmd = New OleDbCommand(strQuery, conSoft)
        cmd.Parameters.AddWithValue("@DetailsFrom", cboDetailsFrom.Text)
        da = New OleDbDataAdapter(cmd)
        da.Fill(ds)
        intValue = IIf(IsDBNull(cmd.ExecuteScalar()), "", cmd.ExecuteScalar())
        ' Stops only on an exact match with the minimum; otherwise the number is decremented.
        If intValue <> txtInvNo.Text Then
            Dim strValue As String
            Dim cnt As String
            strValue = txtInvNo.Text
            If strValue = "" Then
                If cboDetailsFrom.Text = "Invoice" Then
                    var = "I00001"
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    var = "R00001"
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    var = "C00001"
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    var = "N00001"
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    var = "P00001"
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    var = "P00001"
                End If
                txtInvNo.Text = var
            Else
                ' For example, "C00010" gives prefix "C" and 9, which is padded back to "C00009".
                cnt = Mid(strValue, 1, 1)
                strValue = Mid(strValue, 2, strValue.Length)
                var = strValue - 1

                var = Format(CInt(var), "00000")

                var = cnt & var

                txtInvNo.Text = var
            End If
        End If
        da.Dispose()
        ds.Dispose()
        cmd.Dispose()
        Return txtInvNo.Text
    End Function


    ''' <summary>
    ''' Runs the given SQL and copies the InvNo of the first returned row into txtSearch. An empty
    ''' result leaves txtSearch unchanged, and errors are shown in a message box instead of being
    ''' raised.
    ''' </summary>
    Private Sub loadindividualRegister(ByVal strsql As String)
        Try
            Dim daDataBase As OleDbDataAdapter
            Dim rowView As DataRow
            Dim dstab1 As New DataSet
            dstab1.Clear()
            daDataBase = New OleDbDataAdapter(strsql, conSoft)
            daDataBase.Fill(dstab1, "tblDebitNoteMaster")
            If dstab1.Tables("tblDebitNoteMaster").Rows.Count > 0 Then
                rowView = dstab1.Tables("tblDebitNoteMaster").Rows(0)
                txtSearch.Text = rowView("InvNo").ToString

                daDataBase.Dispose()
                dstab1.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub cboMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        ' Opening the list on focus means that Up navigation landing on cboMode shows the choices
        ' at once.
        cboMode.DroppedDown = True
    End Sub

#End Region

End Class
