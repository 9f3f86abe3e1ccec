' Handles the credit note form's account update and the keyboard flow for entering a line item.
' The update button rewrites each detail row's tax split from the master row's DealerType. It then
' runs the recalculation chain (TaxCalculation, txtFormat, PayAmount from the payable box,
' NumToWord, Submit) and stamps the header fields onto the detail rows. The less and add amount
' boxes run the same chain after refreshing the discount. Enter and Up handlers pick the next
' field from a fixed order, using each control's visibility and a "True"/"False" string setting,
' and fall back to cmdOk_Click when no field qualifies. State such as mytable, BillingType, Var1
' to Var4, PayAmount and flagSubmit lives in form fields shared with other handlers.
Imports VB = Microsoft.VisualBasic
Imports System.Data.SqlClient

Imports System.Drawing.Printing
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads DealerType from the master row, redistributes each detail row's VAT, VATOn and
    ''' VatValue into the CST, Exice and Surcharge columns, then recalculates and saves. Var1 to
    ''' Var4 are fields, not locals, so each loop pass overwrites them.
    ''' </summary>
    Private Sub cmdUpdateAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateAc.Click
        ' With no master row, BillingType becomes empty and the whole tax rewrite is skipped, but
        ' the recalculation and header update below still run.
        mytable = getSQLResult("Select DealerType from tblCreditNoteMaster where InvNo='" & txtInvNo.Text.Replace("'", "''") & "'", False)
        Dim Var5, Var6, Var7, Var8, Var9, Var10, Var11, Var12, Var13 As String
        If mytable.Rows.Count > 0 Then
            BillingType = mytable.Rows(0).Item(0).ToString
        Else
            BillingType = ""
        End If
        ' The comparisons are exact, so any other DealerType text leaves the stored CST, Exice and
        ' Surcharge columns untouched.
        If BillingType = "Interstate" Or BillingType = "Intrastate" Then
            mytable = getSQLResult("Select VAT,VATOn,VatValue,SL from tblCreditNoteDetails where  InvNo='" & txtInvNo.Text.Replace("'", "''") & "' ", False)
            For i = 0 To mytable.Rows.Count - 1
                Var1 = Val(mytable.Rows(i).Item(0).ToString)
                var2 = Val(mytable.Rows(i).Item(1).ToString)
                Var3 = Val(mytable.Rows(i).Item(2).ToString)
                Var4 = Val(mytable.Rows(i).Item(3).ToString)
                ' Interstate copies the VAT figures into the CST columns and zeroes the other two
                ' groups. For example, VAT 12 gives CST "12.00", Exice "0" and Surcharge "0".
                If BillingType = "Interstate" Then
                    Var5 = Format$(CDec(Val(Var1)), "0.00") : Var8 = "0" : Var11 = "0"
                    Var6 = Format$(CDec(Val(var2)), "0.00") : Var9 = "0" : Var12 = "0"
                    Var7 = Format$(CDec(Val(Var3)), "0.00") : Var10 = "0" : Var13 = "0"
                Else
                    Var5 = "0"
                    ' Intrastate zeroes CST and splits each figure evenly between Exice and
                    ' Surcharge. VAT 18 gives 9.00 and 9.00, and VAT 5 gives 2.50 and 2.50.
                    Var8 = Format$(CDec(Val(Val(Var1) / 2)), "0.00") : Var11 = Format$(CDec(Val(Val(Var1) / 2)), "0.00")
                    Var6 = "0"
                    Var9 = Format$(CDec(Val(Val(var2) / 2)), "0.00") : Var12 = Format$(CDec(Val(Val(var2) / 2)), "0.00")
                    Var7 = "0"
                    Var10 = Format$(CDec(Val(Val(Var3) / 2)), "0.00") : Var13 = Format$(CDec(Val(Val(Var3) / 2)), "0.00")
                End If
                ' When the GST setting is the string "False", every split column is zeroed
                ' whatever the billing type, overriding both branches above.
                If GST = "False" Then
                    Var5 = "0" : Var8 = "0" : Var11 = "0"
                    Var6 = "0" : Var9 = "0" : Var12 = "0"
                    Var7 = "0" : Var10 = "0" : Var13 = "0"
                End If
                ' Each row is matched by invoice number and its SL value, so only that one row is
                ' rewritten per pass.
                getSQLResult("Update tblCreditNoteDetails set CST='" & Var5 & "' ,CSTOn='" & Var6 & "',CSTValue='" & Var7 & "',Exice='" & Var8 & "' ,ExiceOn='" & Var9 & "',ExiceValue='" & Var10 & "',Surcharge='" & Var11 & "' ,SurchargeOn='" & Var12 & "',SurchargeValue='" & Var13 & "' where  InvNo='" & txtInvNo.Text.Replace("'", "''") & "' and SL=" & Var4 & "  ", False)
            Next
        End If
        ' The order matters: totals are recomputed first, then formatted. PayAmount is read from
        ' the formatted payable box before NumToWord and Submit run.
        Call TaxCalculation()
        Call txtFormat()
        PayAmount = txtPayableAmount.Text
        Call NumToWord()
        ' Unlike the amount key handlers, this path leaves flagSubmit False after Submit.
        flagSubmit = False
        Call Submit()
        ' Runs after Submit, stamping the form's date, account number and account name onto every
        ' detail row of the invoice.
        strQuery = "update tblCreditNoteDetails set Dated='" & DtpDate.Text.Replace("'", "''") & "', AccountNo='" & txtAccountNo.Text.Replace("'", "''") & "',AccountName='" & cboAccountName.Text.Replace("'", "''") & "' where InvNo='" & txtInvNo.Text.Replace("'", "''") & "'  "
        getSQLResult(strQuery, False)
        MsgBox("Update successfully.")
    End Sub

    Private Sub txtLessAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLessAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The test is against the exact text "0.00", so "0" or an empty box still triggers a
            ' full recalculation and Submit.
            If txtLessAmount.Text <> "0.00" Then
                flagSubmit = False
                If txtDiscPercent.Text <> "" Then
                    ' The discount is rebuilt from its base. DiscOn 1000 at 5 percent gives 50,
                    ' which the next lines format as "5.00" and "50.00".
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
                    ' The percent goes through Val as above, so unparsable text is read as 0.
                    txtDiscPercent.Text = Format$(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format$(CDec(txtDiscAmount.Text), "0.00")
                Else
                    ' With no percent entered, both boxes are set to "0" so the recalculation sees
                    ' a zero discount.
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                ' This is the same chain as the update button, with flagSubmit held False during
                ' Submit and set back to True afterwards.
                Call TaxCalculation()
                Call txtFormat()
                PayAmount = txtPayableAmount.Text
                Call NumToWord()
                Call Submit()
                Call txtFormat()
                flagSubmit = True
            End If
            ' Focus moves to txtAdd on Enter whether or not the recalculation ran.
            txtAdd.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLess.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Mirrors the less amount handler for the add amount. Enter recalculates and submits but
    ''' leaves focus where it is, and Up returns to txtAdd.
    ''' </summary>
    Private Sub txtAddAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtAddAmount.Text <> "0.00" Then
                flagSubmit = False
                If txtDiscPercent.Text <> "" Then
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
                    txtDiscPercent.Text = Format$(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format$(CDec(txtDiscAmount.Text), "0.00")
                Else
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                Call TaxCalculation()
                Call txtFormat()
                PayAmount = txtPayableAmount.Text
                Call NumToWord()
                Call Submit()
                Call txtFormat()
                flagSubmit = True
            End If
        ElseIf e.KeyCode = Keys.Up Then
            txtAdd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' These key press handlers only read nonNumberEntered and swallow the character while it is
    ''' True; they never set it.
    ''' </summary>
    Private Sub txtRate_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRate.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub txtFree_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFree.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub txtRpl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRpl.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub txtScheme1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonus1.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub txtScheme2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonus2.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Enter in the less and add label boxes moves straight to their amount boxes, which is where
    ''' the recalculation happens.
    ''' </summary>
    Private Sub txtLessCN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLess.KeyDown
        If e.KeyCode = Keys.Enter Then txtLessAmount.Focus()
    End Sub

    Private Sub txtAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAdd.KeyDown
        If e.KeyCode = Keys.Enter Then txtAddAmount.Focus()
    End Sub

    Private Sub txtDisc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDisc.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Enter converts the CB count into a quantity, then moves focus forward. Up walks backward
    ''' through the header fields.
    ''' </summary>
    Private Sub txtCB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCB.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSize1.Visible = True Then
                ' With size fields shown, quantity is size1 × size2 × CB, so 2 × 3 × 4 = 24.
                ' Textile wholesale skips this and keeps the typed quantity.
                If CompanyNature <> "Textile Wholesale / Distributor" Then txtQty.Text = Val(txtSize1.Text) * Val(txtSize2.Text) * Val(txtCB.Text)
            Else
                If CompanyNature = "Medicine Retail" Then
                    ' Medicine retail divides CB by the pack size, so 25 / 10 = 2.50. An empty or
                    ' zero pack size leaves the quantity as it is.
                    If Val(CbPack) <> 0 Then txtQty.Text = Format$(CDec(Val(txtCB.Text) / Val(CbPack)), "0.00")
                Else
                    ' In other trades, the quantity is the pack size times CB. An empty pack size
                    ' gives 0.
                    If CompanyNature <> "Textile Wholesale / Distributor" Then txtQty.Text = Val(CbPack) * Val(txtCB.Text)
                End If
            End If
            ' Inch units override any earlier result with the area in square feet. For example, 12
            ' × 24 × 3 / 144 = 6.
            If Unit = "Inch" Then txtQty.Text = Val(Val(txtSize1.Text) * Val(txtSize2.Text) * Val(txtCB.Text)) / 144 : txtQty.Focus()
            ' The first visible field whose stop setting is "True" gets focus, so this chain
            ' decides the final focus even after the Inch branch. If none qualifies, cmdOk_Click
            ' commits the line.
            If txtQty.Visible = True And SalesStopQty = "True" Then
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
            '*********************************************************************
        ElseIf e.KeyCode = Keys.Up Then
            ' Walks back through size, rate, MRP and product. Each A5 to A1 field is chosen by its
            ' setting alone, with no visibility check, and Panel1 is shown to reveal it.
            If txtSize2.Visible = True And SalesStopSize = "True" Then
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
                ' From transport back to the account, Panel1 is hidden because these fields lie
                ' outside it.
                Panel1.Visible = False : txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False : cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False : cboMode.Focus()
            Else
                Panel1.Visible = False : cboAccountName.Focus()
            End If
            '**********************************************************************
        End If
    End Sub

    ''' <summary>
    ''' Enter after the scheme discount tries the C1 to C5 fields first, then the same batch, tax
    ''' and godown order as the CB handler, ending in cmdOk_Click.
    ''' </summary>
    Private Sub txtSchemeDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSchemeDisc.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboC1.Visible = True And SalesStopC1 = "True" Then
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
            '********************************************************************
        ElseIf e.KeyCode = Keys.Up Then
            ' Up tries the step discounts from the third down, then bonus, discount and free.
            ' txtQty is the fallback without any setting check.
            If txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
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
    ''' The batch list is reloaded from stock for the current ProductId every time the box gains
    ''' focus, so it follows the product last selected.
    ''' </summary>
    Private Sub cboBatchNo1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo1.GotFocus
        FillCombo(cboBatchNo1, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchNo1 ", "BatchNo1", "")
        ' The list opens automatically only when the BatchNoDropDown setting is the string "True".
        If BatchNoDropDown = "True" Then
            cboBatchNo1.DroppedDown = True
        End If
    End Sub

    Private Sub cboBatchNo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Textile wholesale jumps straight to the rate, ignoring every stop setting below.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                txtRate.Focus()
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
            '**********************************************************************
        ElseIf e.KeyCode = Keys.Left Then
            cboProductName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the first batch box, this one does not reload its list and only opens the drop-down.
    ''' </summary>
    Private Sub cboBatchNo2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo2.GotFocus
        If BatchNoDropDown = "True" Then
            cboBatchNo2.DroppedDown = True
        End If
    End Sub

End Class
