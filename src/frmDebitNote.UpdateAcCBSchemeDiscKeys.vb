' Handles the debit note form's account update, the recalculation triggered from the less and add
' amount boxes, keyboard movement between item-entry fields, and batch number selection. The
' update button rewrites the tax columns of each row in tblDebitNoteDetails from its stored VAT
' figures, according to the invoice's dealer type. It then runs TaxCalculation, txtFormat,
' NumToWord and Submit in that order, and finally writes the date and account onto the invoice's
' detail rows. The Enter and Up-arrow handlers walk a fixed order of fields, skipping any field
' that is hidden or whose SalesStop setting is not the string "True", and fall back to cmdOk_Click
' or a default field when none is left. All of these share form-level state such as mytable,
' BillingType, PayAmount, flagSubmit and ProductId.
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    Private Sub cmdUpdateAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateAc.Click

        'Tax Calculation
        Dim CstRate1, CstRate2, CstRate3 As String
        Dim ExiceRate1, ExiceRate2, ExiceRate3 As String
        Dim SurchargeRate1, SurchargeRate2, SurchargeRate3 As String
        ' The invoice's DealerType decides how the stored VAT figures are split. When no master
        ' row is found, BillingType is left empty and the per-row rewrite below is skipped.
        mytable = getSQLResult("Select DealerType from tblDebitNoteMaster where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'", False)
        If mytable.Rows.Count > 0 Then
            BillingType = mytable.Rows(0).Item(0).ToString()
        Else
            BillingType = ""
        End If

        ' Only these two exact strings trigger the rewrite. Any other dealer type leaves the CST,
        ' Exice and Surcharge columns unchanged and goes straight to recalculation.
        If BillingType = "Interstate" Or BillingType = "Intrastate" Then
            mytable = getSQLResult("Select VAT,VATOn,VatValue,SL from tblDebitNoteDetails where  InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)
            ' Each detail row gets its own UPDATE, matched by invoice number and the SL value read
            ' from column 3.
            For i = 0 To mytable.Rows.Count - 1
                ' Val turns empty or non-numeric cells into 0, so a row with blank VAT fields is
                ' written with zero rates.
                Var1 = Val(mytable.Rows(i).Item(0).ToString())
                var2 = Val(mytable.Rows(i).Item(1).ToString())
                Var3 = Val(mytable.Rows(i).Item(2).ToString())
                Var4 = Val(mytable.Rows(i).Item(3).ToString())
                ' Interstate puts the whole VAT figure into the CST columns. For example, VAT 18
                ' becomes CST "18.00", with Exice and Surcharge set to "0".
                If BillingType = "Interstate" Then
                    CstRate1 = Format(CDec(Val(Var1)), "0.00")
                    ExiceRate1 = "0"
                    SurchargeRate1 = "0"
                    CstRate2 = Format(CDec(Val(var2)), "0.00")
                    ExiceRate2 = "0"
                    SurchargeRate2 = "0"
                    CstRate3 = Format(CDec(Val(Var3)), "0.00")
                    ExiceRate3 = "0"
                    SurchargeRate3 = "0"
                Else
                    ' Intrastate leaves CST at "0" and splits each figure in half between Exice
                    ' and Surcharge. For example, VAT 18 gives 9.00 to each, and a VatValue of
                    ' 250.50 gives 125.25 to each.
                    CstRate1 = "0"
                    ExiceRate1 = Format(CDec(Val(Val(Var1) / 2)), "0.00")
                    SurchargeRate1 = Format(CDec(Val(Val(Var1) / 2)), "0.00")
                    CstRate2 = "0"
                    ExiceRate2 = Format(CDec(Val(Val(var2) / 2)), "0.00")
                    SurchargeRate2 = Format(CDec(Val(Val(var2) / 2)), "0.00")
                    CstRate3 = "0"
                    ExiceRate3 = Format(CDec(Val(Val(Var3) / 2)), "0.00")
                    SurchargeRate3 = Format(CDec(Val(Val(Var3) / 2)), "0.00")
                End If
                ' GST is compared as text. When it equals "False", all nine values are forced to
                ' "0", overriding either branch above, so the rows are still updated but with
                ' zeros.
                If GST = "False" Then
                    CstRate1 = "0"
                    ExiceRate1 = "0"
                    SurchargeRate1 = "0"

                    CstRate2 = "0"
                    ExiceRate2 = "0"
                    SurchargeRate2 = "0"

                    CstRate3 = "0"
                    ExiceRate3 = "0"
                    SurchargeRate3 = "0"
                End If

                ' Values are written as quoted text. A row is matched by invoice and SL, so two
                ' rows sharing an SL within one invoice receive the same figures.
                getSQLResult("Update tblDebitNoteDetails set CST='" & CstRate1 & "' ,CSTOn='" & CstRate2 & "',CSTValue='" & CstRate3 & "',Exice='" & ExiceRate1 & "' ,ExiceOn='" & ExiceRate2 & "',ExiceValue='" & ExiceRate3 & "',Surcharge='" & SurchargeRate1 & "' ,SurchargeOn='" & SurchargeRate2 & "',SurchargeValue='" & SurchargeRate3 & "' where  InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' and SL=" & Var4 & "  ", False)
            Next
        End If
        ' These steps run after the loop whether or not any rows were rewritten. PayAmount is read
        ' from txtPayableAmount only after TaxCalculation and txtFormat have run, and NumToWord
        ' runs before Submit.
        TaxCalculation()
        txtFormat()
        ' flagSubmit is left False here, unlike the less and add amount handlers, which set it
        ' back to True after Submit.
        flagSubmit = False
        PayAmount = txtPayableAmount.Text
        NumToWord()
        Submit()
        ' The date and account go onto every detail row of the invoice after Submit, with no SL
        ' filter.
        strQuery = "update tblDebitNoteDetails set Dated='" & DtpDate.Text & "', AccountNo='" & Replace(txtAccountNo.Text, "'", "''") & "',AccountName='" & Replace(cboAccountName.Text, "'", "''") & "' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'  "
        getSQLResult(strQuery, False)
        MsgBox("Update successfully.")
    End Sub

    ''' <summary>
    ''' Enter (13) recalculates totals unless the text is exactly "0.00", then always moves to
    ''' txtAdd. Up arrow (38) returns to txtLess. Text such as "0" or an empty box is not equal to
    ''' "0.00" and still triggers the recalculation.
    ''' </summary>
    Private Sub txtLessAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLessAmount.KeyDown
        If e.KeyCode = 13 Then
            If txtLessAmount.Text <> "0.00" Then
                flagSubmit = False
                ' The discount amount is rebuilt from txtDiscOn and the percent. For example,
                ' DiscOn 1000 at 5 percent gives 50.00. An empty percent resets both boxes to "0"
                ' instead.
                If txtDiscPercent.Text <> "" Then
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                TaxCalculation()
                txtFormat()
                PayAmount = txtPayableAmount.Text
                NumToWord()
                ' flagSubmit stays False through TaxCalculation, Submit and the second txtFormat,
                ' and is set to True only after they finish.
                Submit()
                txtFormat()
                flagSubmit = True
            End If
            txtAdd.Focus()
        End If
        If e.KeyCode = 38 Then
            txtLess.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Repeats the less-amount recalculation, keyed on txtAddAmount. Enter here does not move
    ''' focus, and Up arrow goes back to txtAdd.
    ''' </summary>
    Private Sub txtAddAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddAmount.KeyDown
        If e.KeyCode = 13 Then
            If txtAddAmount.Text <> "0.00" Then
                flagSubmit = False
                If txtDiscPercent.Text <> "" Then
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                TaxCalculation()
                txtFormat()
                PayAmount = txtPayableAmount.Text
                NumToWord()
                Submit()
                txtFormat()
                flagSubmit = True
            End If
        End If
        If e.KeyCode = 38 Then
            txtAdd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Discards the typed character whenever the shared nonNumberEntered flag is True. This handler
    ''' only reads the flag.
    ''' </summary>
    Private Sub txtRate_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRate.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Print runs first, and frmReport is shown only after that call returns.
    ''' </summary>
    Private Sub cmdView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Print()
        frmReport.Show()
    End Sub

    ''' <summary>
    ''' Applies the same nonNumberEntered filter to txtFree.
    ''' </summary>
    Private Sub txtFree_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFree.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Applies the same nonNumberEntered filter to txtRpl.
    ''' </summary>
    Private Sub txtRpl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRpl.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If

    End Sub
    ''' <summary>
    ''' Applies the same filter, attached to txtBonus1's KeyPress event.
    ''' </summary>
    Private Sub txtScheme1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonus1.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Applies the same filter, attached to txtBonus2's KeyPress event.
    ''' </summary>
    Private Sub txtScheme2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonus2.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If

    End Sub


    ''' <summary>
    ''' Enter in txtLess moves to txtLessAmount, whose Up arrow leads back here.
    ''' </summary>
    Private Sub txtLessCN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLess.KeyDown
        If e.KeyCode = 13 Then
            txtLessAmount.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in txtAdd moves to txtAddAmount, whose Up arrow leads back here.
    ''' </summary>
    Private Sub txtAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAdd.KeyDown
        If e.KeyCode = 13 Then
            txtAddAmount.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Applies the same nonNumberEntered filter to txtDisc.
    ''' </summary>
    Private Sub txtDisc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDisc.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' Enter first recomputes the quantity, then jumps forward to the next field in a fixed order.
    ''' Up arrow walks backwards through a different order.
    ''' </summary>
    Private Sub txtCB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCB.KeyDown
        If e.KeyCode = 13 Then
            ' With the size boxes visible, quantity is size1 × size2 × CB, so 2 × 3 × 4 gives 24.
            ' Otherwise it is CbPack × CB, so CbPack 12 with CB 5 gives 60. For "Textile Wholesale
            ' / Distributor", txtQty keeps its current value.
            If txtSize1.Visible = True Then
                If CompanyNature <> "Textile Wholesale / Distributor" Then
                    txtQty.Text = Val(txtSize1.Text) * Val(txtSize2.Text) * Val(txtCB.Text)
                End If
            Else
                If CompanyNature <> "Textile Wholesale / Distributor" Then
                    txtQty.Text = (Val(CbPack) * Val(txtCB.Text))
                End If
            End If
            ' A field is chosen only if it is visible and its SalesStop setting equals the string
            ' "True", and the first match wins. If nothing matches, the line is committed through
            ' cmdOk_Click.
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

        End If
        If e.KeyCode = 38 Then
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
    End Sub
    ''' <summary>
    ''' After the scheme discount, Enter visits the C1 to C5 fields first, then the same batch,
    ''' expiry, VAT, godown and tax chain used from txtCB, ending in cmdOk_Click.
    ''' </summary>
    Private Sub txtSchemeDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSchemeDisc.KeyDown
        If e.KeyCode = 13 Then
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
        End If
        ' Up arrow steps back through the step discounts, bonuses, discount and free quantity. The
        ' fallback is txtQty, which gets no visibility or setting check.
        If e.KeyCode = 38 Then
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

    Private Sub cboBatchNo1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo1.GotFocus
        ' The batch list is refilled from tblStockMaster for the current ProductId every time the
        ' box gains focus, so it follows the most recently chosen product. When BatchNoDropDown is
        ' "True", the list opens automatically.
        FillCombo(cboBatchNo1, conSoft, "Select BatchNo1 from tblStockMaster where  ProductId='" & ProductId & "' order by BatchNo1 ", "BatchNo1", "")
        If BatchNoDropDown = "True" Then
            cboBatchNo1.DroppedDown = True
        End If

    End Sub

    Private Sub cboBatchNo1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo1.SelectedIndexChanged
        ' Loads the selected batch's stock row, then clears Where before CurrentQtyBatchWiseNew
        ' runs. CurrQty is read only after that call and shown in txtCurrentQty.
        strQuery = "select * from tblStockMaster where ProductID='" & ProductId & "'  and BatchNo1  ='" & Replace(cboBatchNo1.Text, "'", "''") & "' "
        loadindividualBatch(strQuery)
        Where = ""

        CurrentQtyBatchWiseNew()

        txtCurrentQty.Text = CurrQty
    End Sub
    Private Sub cboBatchNo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo1.KeyDown

        If e.KeyCode = 13 Then

            ' Textile companies jump straight to txtRate and skip the rest of the chain.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                txtRate.Focus()
                Exit Sub
            End If

            If cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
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
        ElseIf e.KeyCode = 37 Then
            ' Left arrow (37) returns to cboProductName. Other keys do nothing here.
            cboProductName.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Unlike cboBatchNo1, this box is not refilled when it gains focus. It only opens its existing
    ''' list when BatchNoDropDown is "True".
    ''' </summary>
    Private Sub cboBatchNo2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo2.GotFocus
        If BatchNoDropDown = "True" Then
            cboBatchNo2.DroppedDown = True
        End If
    End Sub
End Class
