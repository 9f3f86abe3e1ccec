' Drives keyboard navigation, focus routing and invoice recalculation for a sales entry form. The
' key handlers move focus through the line-item fields in a fixed order. They skip any control
' that is hidden or whose matching SalesStop setting is not the string "True", and several fall
' back to cmdOk_Click when no field qualifies. Discount entry, less-amount entry and cmdUpdateAc
' clear flagSubmit and then run TaxCalculation, txtFormat, NumToWord and Submit in that order.
' They then save or delete dues depending on cboMode. cmdUpdateAc also rewrites the per-line tax
' columns in tblSalesDetails2 according to the invoice's stored DealerType.
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' This runs only when BatchMark is empty and FlagAutoBatch is off. It takes the current batch
    ''' row through GridClickBatch, hides the grid and sends focus to the first line-item field that
    ''' is both visible and switched on by its SalesStop setting. If no field qualifies, no Focus
    ''' call is made.
    ''' </summary>
    Private Sub gridBatch_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridBatch.Enter

        If BatchMark = "" Then
            If FlagAutoBatch = False Then
                Call GridClickBatch()
                gridBatch.Visible = False
                ' The order of this chain is the forward order after a batch is picked: MRP, rate,
                ' CB, qty, free, bonuses, scheme discount, discount, batch numbers, expiry, VAT,
                ' godown, CST, excise and surcharge. Each setting is compared with the exact
                ' string "True".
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
    ''' Applies the highlighted batch by running gridBatch_Click, then closes the grid overlay and
    ''' its button. Focus goes to the rate box rather than the MRP box.
    ''' </summary>
    Private Sub cmdVisible_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdVisible.Click
        gridBatch_Click(Me, e)
        gridBatch.Visible = False
        cmdVisible.Visible = False
        ' From here on, pressing Escape on the form presses cmdExit.
        Me.CancelButton = cmdExit
        txtRate.Focus()
    End Sub
    Private Sub gridBatch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
           Handles gridBatch.KeyDown
        ' Enter closes the grid without calling gridBatch_Click, unlike cmdVisible_Click, and
        ' moves to MRP.
        If e.KeyCode = Keys.Enter Then
            gridBatch.Visible = False
            cmdVisible.Visible = False
            Me.CancelButton = cmdExit
            txtMrp.Focus()
        End If
    End Sub
    Private Sub txtAddress1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles txtAddress1.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboMode.Focus()
        End If
    End Sub

    Private Sub txtAddress1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles txtAddress1.LostFocus
        ' Converts the address to proper case when the field loses focus; for example, "main road"
        ' becomes "Main Road".
        txtAddress1.Text = StrConv(txtAddress1.Text, VbStrConv.ProperCase, 3)
    End Sub

    Private Sub cmdAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles cmdAdd.KeyDown
        ' F11 on the Add button prints the current invoice through cmdPrint_Click.
        If e.KeyCode = Keys.F11 Then
            Call cmdPrint_Click(Me, e)
        ElseIf e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cboDetailsFrom.GotFocus
        ' Focusing the combo first runs cmdOut_Click and then opens the drop-down list. If either
        ' step throws, the message is shown and focus is left where it is.
        Try
            Call cmdOut_Click(Me, e)
            cboDetailsFrom.DroppedDown = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cboDetailsFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
         Handles cboDetailsFrom.KeyDown
        ' Key code 13 is Enter.
        If e.KeyCode = 13 Then
            cmdNew.Focus()
        End If
    End Sub

    Private Sub cboDetailsFrom_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) _
        Handles cboDetailsFrom.SelectedIndexChanged
        ' The chosen source is stored before MoveLast and fillgrid run. The query that follows
        ' reads txtInvNo after those two calls, so it uses whatever invoice number they leave in
        ' the box.
        DetailsFromSales = cboDetailsFrom.Text
        Call MoveLast()
        Call fillgrid()
        ' Single quotes in both values are doubled so they stay inside the SQL string literals;
        ' for example, O'Neil becomes O''Neil. A master row must match both the source and the
        ' invoice number.
        loadindividualSubmit("select * from tblSalesMaster2  where DetailsFrom= " + "'" + Replace(cboDetailsFrom.Text, "'", "''") + "'" + "and InvNo = " + "'" + Replace(txtInvNo.Text, "'", "''") + "'" + "  ")
        ' After the load, entry controls are cleared and the combo and grid-click flags are reset,
        ' so the next product entry starts with no stale selection.
        Call ClearControlsSave()
        FlagcomboAccount = False
        FlagcomboProduct = False
        flagGridClick = False
        Call txtFormat()
        Call LoadPrintingSetting()
    End Sub
    ''' <summary>
    ''' Enter opens Panel1 at txtA1 when SalesStopA1 is "True". Otherwise it walks the same forward
    ''' chain as the batch grid, starting earlier at code and product name. When nothing qualifies,
    ''' the line is committed through cmdOk_Click.
    ''' </summary>
    Private Sub txtTransport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles txtTransport.KeyDown
        If e.KeyCode = Keys.Enter Then
            If SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            Else
                If txtCode.Visible = True And SalesStopCode = "True" Then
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
                    Call cmdOk_Click(Me, e)
                End If

            End If
        End If
        ' Up always hides Panel1 first. It then prefers sales man, then mode, and falls back to
        ' account name with no setting check, so Up always moves focus.
        If e.KeyCode = Keys.Up Then
            If cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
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
    End Sub

    ''' <summary>
    ''' Enter goes straight to product name without checking visibility or settings, and Up returns
    ''' to txtCases.
    ''' </summary>
    Private Sub txtLrDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles txtLrDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboProductName.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtCases.Focus()
        End If
    End Sub

    Private Sub txtPermitNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles txtPermitNo.KeyDown
        ' Enter moves on to the LR number field.
        If e.KeyCode = Keys.Enter Then
            txtLrNo.Focus()
        End If
    End Sub

    Private Sub cmdNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles cmdNew.KeyDown
        ' F11 from the New button jumps to the details-from combo, as it also does from Print and
        ' the invoice number box.
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    Private Sub CmdPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles CmdPrint.KeyDown
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The invoice number box never keeps focus. Entering it passes focus to cboDetailsFrom, whose
    ''' GotFocus handler runs cmdOut_Click and opens its list, so tabbing into this box triggers
    ''' that whole chain.
    ''' </summary>
    Private Sub txtInvNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvNo.GotFocus
        cboDetailsFrom.Focus()
    End Sub

    Private Sub txtInvNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
         Handles txtInvNo.KeyDown
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes both the last-purchase and last-sale detail grids together, restores cmdExit as the
    ''' Escape target and returns to quantity entry.
    ''' </summary>
    Private Sub cmdExitPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExitPrint.Click
        gridLastPurDetails.Visible = False
        gridLastSaleDetails.Visible = False
        cmdExitPrint.Visible = False
        Me.CancelButton = cmdExit
        txtQty.Focus()
    End Sub

    Private Sub txtBatchToPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
        Handles txtBatchToPrint.KeyDown
        ' Enter commits the line through cmdOk_Click, and Up returns to VAT.
        If e.KeyCode = Keys.Enter Then
            Call cmdOk_Click(Me, e)
        End If
        If e.KeyCode = Keys.Up Then
            cboVat.Focus()
        End If
    End Sub

    Private Sub cboGodown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGodown.GotFocus
        ' The godown list drops open as soon as the combo gains focus, so a choice can be made
        ' with the arrow keys.
        cboGodown.DroppedDown = True
    End Sub
    Private Sub cboGodown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) _
                   Handles cboGodown.KeyDown
        ' Enter moves forward through CST, excise and surcharge, then commits the line. Left walks
        ' backwards toward quantity. That path includes txtC1 to txtC5 and the step-discount
        ' boxes, which the forward chains in gridBatch_Enter and txtTransport_KeyDown do not
        ' include.
        If e.KeyCode = Keys.Enter Then
            If txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                Call cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Left Then
            If cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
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
                ' Quantity is the fallback with no setting check, so Left always moves focus
                ' somewhere.
                txtQty.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter recomputes the discount amount as a percentage of txtDiscOn. For example, a
    ''' discount-on value of 1500 and an entry of 10 give 150, shown as 10.00 and 150.00. The whole
    ''' block is skipped only when the text is exactly "0.00", so "0" still triggers a
    ''' recalculation. An empty box resets both fields to "0".
    ''' </summary>
    Private Sub txtDiscPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiscPercent.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtDiscPercent.Text <> "0.00" Then
                If txtDiscPercent.Text <> "" Then
                    ' Val reads the leading number and gives 0 for text that does not start with
                    ' one, so "abc" produces an amount of 0.
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                ' flagSubmit is cleared for the duration of the recalculation and Submit, and it
                ' is set back to True at the end.
                flagSubmit = False

                ' Totals are calculated and formatted, and the amount is put into words, before
                ' Submit runs. This is the same sequence that cmdUpdateAc and txtLessAmount use.
                Call TaxCalculation()
                Call txtFormat()
                Call NumToWord()
                Call Submit()

                ' Any mode other than exactly "CREDIT" deletes dues here. The other two
                ' recalculation paths delete dues only for "CASH".
                If cboMode.Text = "CREDIT" Then
                    Call SaveDues()
                Else
                    Call DeleteDues()
                End If

                ' CDec throws when the payable text is not numeric, for example when it is empty.
                txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00")
                flagSubmit = True
            End If
        End If
    End Sub

    Private Sub cmdUpdateAc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdateAc.Click
        ' The dealer type comes from the invoice's master row. With no matching row, BillingType
        ' becomes empty and the per-line tax rewrite is skipped.
        mytable = getSQLResult("Select DealerType from tblSalesMaster2 where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
        If mytable.Rows.Count > 0 Then
            BillingType = mytable.Rows(0).Item(0).ToString
        Else
            BillingType = ""
        End If
        If BillingType = "Interstate" Or BillingType = "Intrastate" Then
            mytable = getSQLResult("Select VAT,VATOn,VatValue,SL from tblSalesDetails2 where  InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            ' Each detail row is updated by InvNo and SL together, so only that line's tax columns
            ' change. The VAT rate, base and value read from it are split into the CST, Exice and
            ' Surcharge columns.
            For i = 0 To mytable.Rows.Count - 1 Step 1
                Var1 = Val(mytable.Rows(i).Item(0).ToString)
                var2 = Val(mytable.Rows(i).Item(1).ToString)
                Var3 = Val(mytable.Rows(i).Item(2).ToString)
                Var4 = Val(mytable.Rows(i).Item(3).ToString)
                Dim CST1, cstOn1, Cstvalue1, Exice1, ExiceOn1, ExiceVAlue1, Surcharge1, SurchargeOn1, Surchargevalue1 As String
                ' Worked example with VAT 18, VATOn 1000 and VatValue 180. Interstate gives CST
                ' 18.00, CSTOn 1000.00 and CSTValue 180.00, with the other six columns set to "0".
                ' Intrastate sets CST to "0" and gives Exice and Surcharge 9.00 each, on 500.00
                ' each, with a value of 90.00 each.
                If BillingType = "Interstate" Then
                    CST1 = Format(CDec(Val(Var1)), "0.00")
                    Exice1 = "0"
                    Surcharge1 = "0"
                    cstOn1 = Format(CDec(Val(var2)), "0.00")
                    ExiceOn1 = "0"
                    SurchargeOn1 = "0"
                    Cstvalue1 = Format(CDec(Val(Var3)), "0.00")
                    ExiceVAlue1 = "0"
                    Surchargevalue1 = "0"
                Else
                    CST1 = "0"
                    Exice1 = Format(CDec(Val(Val(Var1) / 2)), "0.00")
                    Surcharge1 = Format(CDec(Val(Val(Var1) / 2)), "0.00")
                    cstOn1 = "0"
                    ExiceOn1 = Format(CDec(Val(Val(var2) / 2)), "0.00")
                    SurchargeOn1 = Format(CDec(Val(Val(var2) / 2)), "0.00")
                    Cstvalue1 = "0"
                    ExiceVAlue1 = Format(CDec(Val(Val(Var3) / 2)), "0.00")
                    Surchargevalue1 = Format(CDec(Val(Val(Var3) / 2)), "0.00")
                End If
                ' When the GST setting is the string "False", all nine columns are written as "0"
                ' whatever the billing type. Any other value keeps the split above.
                If GST = "False" Then
                    CST1 = "0"
                    Exice1 = "0"
                    Surcharge1 = "0"
                    cstOn1 = "0"
                    ExiceOn1 = "0"
                    SurchargeOn1 = "0"
                    Cstvalue1 = "0"
                    ExiceVAlue1 = "0"
                    Surchargevalue1 = "0"
                End If
                ' All nine tax values are written as quoted strings, while SL is placed in the
                ' statement unquoted as a number.
                getSQLResult("Update tblSalesDetails2 set CST='" & CST1 & "' ,CSTOn='" & cstOn1 & "',CSTValue='" & Cstvalue1 & "',Exice='" & Exice1 & "' ,ExiceOn='" & ExiceOn1 & "',ExiceValue='" & ExiceVAlue1 & "',Surcharge='" & Surcharge1 & "' ,SurchargeOn='" & SurchargeOn1 & "',SurchargeValue='" & Surchargevalue1 & "' where  InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' and SL=" & Var4 & "  ", False)
            Next
        End If
        Call TaxCalculation()
        Call txtFormat()
        flagSubmit = False
        ' PayAmount takes the payable amount after TaxCalculation and txtFormat have run, and
        ' before NumToWord and Submit.
        PayAmount = txtPayableAmount.Text
        Call NumToWord()
        Call Submit()
        ' Copies the header date, account number and account name onto every detail row of the
        ' invoice, so the lines match the header after an edit.
        strQuery = "update tblSalesDetails2 set Dated='" & Replace(DtpDate.Text, "'", "''") & "', AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "',AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  "
        getSQLResult(strQuery, False)

        ' A mode that is neither "CREDIT" nor "CASH" leaves dues untouched. The success message is
        ' shown in every case that reaches the end.
        If cboMode.Text = "CREDIT" Then
            Call SaveDues()
        ElseIf cboMode.Text = "CASH" Then
            Call DeleteDues()
        End If
        MsgBox("Update successfully.")

    End Sub

    Private Sub txtLessAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLessAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' An entry of exactly "0.00" skips all recalculation, but Enter still moves focus on
            ' to cboAdd.
            If txtLessAmount.Text = "0.00" Then
            Else
                flagSubmit = False
                ' Only an empty percentage is reset here. A percentage of "0.00" still runs the
                ' formula and gives an amount of 0.00.
                If Not txtDiscPercent.Text = "" Then
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                Call TaxCalculation()
                Call txtFormat()
                PayAmount = txtPayableAmount.Text
                Call NumToWord()
                Call Submit()
                If cboMode.Text = "CREDIT" Then
                    Call SaveDues()
                ElseIf cboMode.Text = "CASH" Then
                    Call DeleteDues()
                End If
                ' Formatting is applied a second time after the dues step and before flagSubmit is
                ' restored.
                Call txtFormat()
                flagSubmit = True
            End If
            cboAdd.Focus()
        End If

        ' Up returns to the less-type combo.
        If e.KeyCode = Keys.Up Then
            cboLess.Focus()
        End If
    End Sub
End Class
