' Recalculates and saves a sales invoice's per-line tax split, totals and dues, and moves keyboard
' focus through the item-entry fields. UpdateAc reads the invoice's dealer type and rewrites the
' tax columns of each detail row. It then runs the recalculation chain that the Less and Add
' amount Enter handlers also use: TaxCalculation, txtFormat, capture of PayAmount, NumToWord,
' Submit, and then SaveDues or DeleteDues depending on the payment mode. The KeyPress filters read
' the shared nonNumberEntered flag, which txtCB_KeyDown sets from the key code. Enter and Up on
' txtCB and txtSchemeDisc give focus to the first visible field whose SalesStop setting is "True",
' in a fixed order, and fall back to cmdOk_Click or a default field.
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    Private Sub UpdateAc()
        Dim Igst As String
        Dim CgstOn As String
        Dim SgstOn As String
        Dim Cgst As String
        Dim Sgst As String
        Dim CgstValue As String
        Dim SgstValue As String
        Dim IgstOn As String
        Dim IgstValue As String

        ' With no invoice number the method returns before any query, so neither the tax columns
        ' nor the totals or dues are recalculated.
        If txtInvNo.Text = "" Then Exit Sub

        ' The saved master row's DealerType decides the tax split. When no row matches,
        ' BillingType becomes empty, so the per-line rewrite is skipped but the recalculation
        ' below still runs.
        mytable = getSQLResult("Select DealerType from tblSalesMaster where InvNo='" & txtInvNo.Text.Replace("'", "''") & "'")
        If mytable.Rows.Count > 0 Then
            BillingType = mytable.Rows(0)(0).ToString
        Else
            BillingType = ""
        End If
        ' Only these two dealer types rewrite the tax columns; for any other value the stored CST,
        ' Exice and Surcharge columns are left as they are.
        If BillingType = "Interstate" Or BillingType = "Intrastate" Then
            ' Each row supplies its rate, taxable base, tax amount and SL, and SL picks out that
            ' row in the update below.
            mytable = getSQLResult("Select VAT,VATOn,VatValue,SL from tblSalesDetails where  InvNo='" & txtInvNo.Text.Replace("'", "''") & "' ")
            For i = 0 To mytable.Rows.Count - 1
                Var1 = Val(mytable.Rows(i)(0).ToString)
                Var2 = Val(mytable.Rows(i)(1).ToString)
                Var3 = Val(mytable.Rows(i)(2).ToString)
                Var4 = Val(mytable.Rows(i)(3).ToString)
                ' Interstate puts the whole rate, base and amount into the CST columns. Otherwise
                ' half the rate and half the amount go to both Exice and Surcharge, and each gets
                ' the full base: VAT 18 and VatValue 90 on a base of 500 give 9.00, 500.00 and
                ' 45.00 in each, with CST all "0".
                If BillingType = "Interstate" Then
                    Cgst = Format(CDec(Val(Var1)), "0.00") : Sgst = "0" : Igst = "0"
                    CgstOn = Format(CDec(Val(Var2)), "0.00") : SgstOn = "0" : IgstOn = "0"
                    CgstValue = Format(CDec(Val(Var3)), "0.00") : SgstValue = "0" : IgstValue = "0"
                Else
                    Cgst = "0" : Sgst = Format(CDec(Val(Val(Var1) / 2)), "0.00") : Igst = Format(CDec(Val(Val(Var1) / 2)), "0.00")
                    CgstOn = "0"
                    SgstOn = Format(CDec(Val(Val(Var2))), "0.00")
                    IgstOn = Format(CDec(Val(Val(Var2))), "0.00")
                    CgstValue = "0" : SgstValue = Format(CDec(Val(Val(Var3) / 2)), "0.00") : IgstValue = Format(CDec(Val(Val(Var3) / 2)), "0.00")
                End If
                ' In a single-line If, every colon-separated statement after Then is conditional,
                ' so all nine values are zeroed only when the GST setting is "False".
                If GST = "False" Then Cgst = "0" : Sgst = "0" : Igst = "0" : CgstOn = "0" : SgstOn = "0" : IgstOn = "0" : CgstValue = "0" : SgstValue = "0" : IgstValue = "0"
                ' Val turns non-numeric text into 0, so Var4 is always a number and is written
                ' unquoted into the SL condition.
                getSQLResult("Update tblSalesDetails set CST='" & Cgst & "' ,CSTOn='" & CgstOn & "',CSTValue='" & CgstValue & "',Exice='" & Sgst & "' ,ExiceOn='" & SgstOn & "',ExiceValue='" & SgstValue & "',Surcharge='" & Igst & "' ,SurchargeOn='" & IgstOn & "',SurchargeValue='" & IgstValue & "' where  InvNo='" & txtInvNo.Text.Replace("'", "''") & "' and SL=" & Var4 & "  ")
            Next i
        End If
        ' PayAmount is read from the payable box only after TaxCalculation and txtFormat have
        ' updated it, so it holds the new total before NumToWord and Submit run.
        TaxCalculation()
        txtFormat()
        PayAmount = txtPayableAmount.Text
        NumToWord()
        ' Submit runs with flagSubmit False, and this method does not set it back afterwards.
        flagSubmit = False
        Submit()
        ' After Submit, the header's date, account and salesman are copied onto every detail row
        ' of the invoice.
        strQuery = "update tblSalesDetails set Dated='" & DtpDate.Text & "', AccountNo='" & txtAccountNo.Text.Replace("'", "''") & "',AccountName='" & cboAccountName.Text.Replace("'", "''") & "',SalesMan='" & cboSalesMan.Text.Replace("'", "''") & "' where InvNo='" & txtInvNo.Text.Replace("'", "''") & "'  "
        getSQLResult(strQuery)
        ' CREDIT saves dues and CASH deletes them; any other mode leaves the dues untouched.
        If cboMode.Text = "CREDIT" Then
            SaveDues()
        ElseIf cboMode.Text = "CASH" Then
            DeleteDues()
        End If
    End Sub

    ''' <summary>
    ''' On Enter, a less amount that is not exactly the text "0.00" triggers a full recalculation
    ''' and save. Because this is a text comparison, "0" or an empty box also counts as a change.
    ''' Afterwards the firm-specific C3 update runs and focus moves to cboAdd.
    ''' </summary>
    Private Sub txtLessAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLessAmount.KeyDown

        If e.KeyCode = Keys.Enter Then
2:          If txtLessAmount.Text <> "0.00" Then
                flagSubmit = False
3:              If txtDiscPercent.Text <> "" Then
                    ' The discount is the base times the percent over 100, so a base of 2000 at 5
                    ' gives 100, which is then shown as "100.00".
                    txtDiscAmount.Text = (Val(txtDiscOn.Text) * (Val(txtDiscPercent.Text)) / 100)
                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    ' An empty percent resets both boxes to "0", so TaxCalculation sees no
                    ' discount.
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                TaxCalculation()
                txtFormat()
                PayAmount = txtPayableAmount.Text
                NumToWord()
                ' flagSubmit stays False while Submit and the dues update run, and is set True
                ' only after the second txtFormat.
                Submit()
                If cboMode.Text = "CREDIT" Then
                    SaveDues()
                ElseIf cboMode.Text = "CASH" Then
                    DeleteDues()
                End If
                ' Formatting runs again after Submit and the dues step so that the boxes are left
                ' in the "0.00" style.
                txtFormat()
                flagSubmit = True
            End If

            ' For these two firm names, each detail row's C3 is set to half of its C2, so a C2 of
            ' 250 gives a C3 of 125. This runs on every Enter, even when the less amount is
            ' "0.00".
            If FirmName = "FASHION MALL" Or FirmName = "DELHI SUPER SALE" Then
                mytable = getSQLResult("Select SL,C2 from tblSalesDetails where InvNo='" & txtInvNo.Text.Replace("'", "''") & "'")
                For i = 0 To mytable.Rows.Count - 1
                    Var1 = mytable.Rows(i)(0).ToString
                    Var2 = Val(mytable.Rows(i)(1).ToString) / 2
                    getSQLResult("Update tblSalesDetails set C3='" & Var2 & "' where InvNo='" & txtInvNo.Text.Replace("'", "''") & "' and SL=" & Var1 & "")
                Next
            End If
1:          cboAdd.Focus()
        End If

        ' Up moves back to cboLess whether or not Enter handling ran.
        If e.KeyCode = Keys.Up Then cboLess.Focus()
    End Sub


    ''' <summary>
    ''' This mirrors the Less amount handler for the added amount, but it has no firm-specific C3
    ''' step and does not move focus on Enter.
    ''' </summary>
    Private Sub txtAddAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddAmount.KeyDown

        If e.KeyCode = Keys.Enter Then
            If txtAddAmount.Text <> "0.00" Then
                flagSubmit = False
                If txtDiscPercent.Text <> "" Then
                    txtDiscAmount.Text = (Val(txtDiscOn.Text) * (Val(txtDiscPercent.Text)) / 100)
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
                If cboMode.Text = "CREDIT" Then
                    SaveDues()
                ElseIf cboMode.Text = "CASH" Then
                    DeleteDues()
                End If
                txtFormat()
                flagSubmit = True
            End If
        End If

        If e.KeyCode = Keys.Up Then cboAdd.Focus()
    End Sub

    Private Sub txtRate_KeyPress1(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRate.KeyPress

        ' Setting e.Handled drops the typed character. The decision comes from the shared
        ' nonNumberEntered flag, not from e.KeyChar.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtFree_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFree.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub


    Private Sub txtRpl_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRpl.KeyPress

        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' txtBonus1 input is filtered by the same shared flag.
    ''' </summary>
    Private Sub txtScheme1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonus1.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    Private Sub txtScheme2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonus2.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    ''' <summary>
    ''' PrintPrev is True only while cmdPrint_Click runs and is reset to False afterwards.
    ''' </summary>
    Private Sub cmdPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreview.Click
        PrintPrev = True
        cmdPrint_Click(Me, e)
        PrintPrev = False
    End Sub

    Private Sub txtDisc_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDisc.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The audio cue plays only when BackgroundMusic is "True" and the file exists; a missing file
    ''' is skipped silently.
    ''' </summary>
    Private Sub txtCB_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCB.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\PcsT.mp3"
            If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
        End If
    End Sub

    Private Sub txtCB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCB.KeyDown
        ' The flag is reset on every key. Top-row digits without Shift, numpad digits and
        ' Backspace leave it False, and anything else sets it; for example, Shift+5 passes the
        ' first test through e.Shift and is then flagged.
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            ' When the size fields are visible, quantity is size1 × size2 × CB, so 2 × 3 × 4 gives
            ' 24. Otherwise it is CbPack × CB, so 12 × 3 gives 36. Textile wholesale leaves the
            ' quantity unchanged in both cases.
            If txtSize1.Visible = True Then
                If CompanyNature <> "Textile Wholesale / Distributor" Then
                    txtQty.Text = Val(txtSize1.Text) * Val(txtSize2.Text) * Val(txtCB.Text)
                End If
            Else
                If CompanyNature = "Medicine Retail" Then
                    ' Medicine retail divides, for example 5 / 10 = 0.50. An empty or zero CbPack
                    ' leaves the quantity as it is.
                    If Val(CbPack) <> 0 Then txtQty.Text = Format(CDec(Val(txtCB.Text) / Val(CbPack)), "0.00")
                ElseIf CompanyNature <> "Textile Wholesale / Distributor" Then
                    txtQty.Text = Val(CbPack) * Val(txtCB.Text)
                End If
            End If

            ' For inch units the size product is divided by 144, so 24 × 36 × 2 = 1728 gives 12.
            ' The focus chain below still decides where focus ends.
            If Unit = "Inch" Then
                txtQty.Text = Val(Val(txtSize1.Text) * Val(txtSize2.Text) * Val(txtCB.Text)) / 144
                txtQty.Focus()
            End If

            ' The order of this chain sets the forward entry sequence. Both bonus fields share
            ' SalesStopBonus, and when nothing qualifies the line goes straight to cmdOk_Click.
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
            Else : cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up walks the fields backwards. The A1 to A5 branches check only their stop setting,
            ' not visibility, and make Panel1 visible before focusing; the later branches hide
            ' Panel1 again.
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

    Private Sub txtSchemeDisc_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSchemeDisc.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\SchemeT.mp3"
            If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
        End If
    End Sub

    Private Sub txtSchemeDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSchemeDisc.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' For Automobiles Sales, Enter always opens Panel4 and focuses txtDONo, ignoring every
            ' stop setting.
            If CompanyNature = "Automobiles Sales" Then
                Panel4.Visible = True : txtDONo.Focus() : Exit Sub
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
        ElseIf e.KeyCode = Keys.Up Then
            ' The backward path runs through the step discounts, bonuses, discount and free
            ' fields, and ends at txtQty without checking any stop setting for it.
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
        ' The batch list is refilled on every focus from stock rows of the current ProductId that
        ' have FullSale 'N', sorted by batch, so it reflects the latest stock.
        FillCombo(cboBatchNo1, conSoft, "Select BatchNo1 from tblStockMaster where FullSale='N' and ProductId='" & ProductId.Replace("'", "''") & "' order by BatchNo1 ", "BatchNo1", "")
        If BatchNoDropDown = "True" Then cboBatchNo1.DroppedDown = True
    End Sub
End Class
