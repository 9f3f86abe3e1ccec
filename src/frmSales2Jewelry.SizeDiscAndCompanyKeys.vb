' Handles keyboard movement through a group of sales-entry fields. Enter moves focus forward and
' Up moves it back, each to the nearest field that is visible and whose SalesStop setting is the
' string "True". When no later field qualifies, Enter calls cmdOk_Click. Each handler spells out
' its own field order, so the forward chain of one field and the backward chain of its neighbour
' must be kept matching by hand. When CompanyNature is "Jewelry Wholesale / Distributor", txtSize2
' and txtDisc2 also compute values: sizes drive txtCst and txtQty, and repeated txtDisc1/txtDisc2
' entries add up into the shared VatOn value and the txtC5 text. The rest of the handlers gate the
' control-room form behind a permission setting and open and close the company and composition
' pickers.
Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter walks forward from txtC4 in a fixed order and stops at the first field that is visible
    ''' and whose SalesStop value is exactly "True". Any other value, including an empty one, skips
    ''' that field. If nothing qualifies, the item line is committed through cmdOk_Click, with the
    ''' key event passed as its EventArgs. The conditions use And rather than AndAlso, so both sides
    ''' are always evaluated.
    ''' </summary>
    Private Sub txtC4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC4.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtC5.Visible = True And SalesStopC5 = "True" Then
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
            ' Up walks back toward the quantity field. txtQty is the final fallback and is focused
            ' with no visibility or setting check, so it is the floor of every backward chain
            ' here.
            If txtC3.Visible = True And SalesStopC3 = "True" Then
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
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Uses the same forward chain as txtC4 without its first step, and its backward chain begins
    ''' at txtC4, so the two handlers mirror each other around this field.
    ''' </summary>
    Private Sub txtC5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC5.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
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
            If txtC4.Visible = True And SalesStopC4 = "True" Then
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
                txtQty.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter always goes to txtSize2 and Up always to txtCB, with no visibility or SalesStop check.
    ''' Other keys are left unhandled.
    ''' </summary>
    Private Sub txtSize1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSize2.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtCB.Focus()
        Else

        End If
    End Sub

    Private Sub txtSize2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' In jewelry wholesale mode the two sizes are multiplied into txtCst, and that product
            ' is subtracted from txtCB to give txtQty. For example, sizes 3 and 4 give 12, and a
            ' txtCB of 50 leaves a quantity of 38. Val turns blank text into 0, so an empty size
            ' makes txtCst 0 and txtQty equal to txtCB.
            If CompanyNature = "Jewelry Wholesale / Distributor" Then
                txtCst.Text = Val(txtSize1.Text) * Val(txtSize2.Text)
                txtQty.Text = Val(txtCB.Text) - Val(txtCst.Text)
            End If
            ' Focus goes to txtBonus1 in every company nature, whatever its visibility or stop
            ' setting.
            txtBonus1.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            ' Up steps back past the size, rate, MRP and product-name fields into the header
            ' fields.
            If txtSize1.Visible = True And SalesStopSize = "True" Then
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
    ''' An empty txtDisc1 on Enter commits the line straight away through cmdOk_Click. Because
    ''' txtDisc2 clears both fields and returns here after each entry, this is how the repeated
    ''' entries end. Otherwise focus moves forward through the chain shared with the later discount
    ''' and charge fields.
    ''' </summary>
    Private Sub txtDisc1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtDisc1.Text = "" Then
                cmdOk_Click(Me, e)
                Exit Sub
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
        ElseIf e.KeyCode = Keys.Up Then
            ' Up returns through the bonus, discount and free fields to txtQty, and skips txtDisc2
            ' and txtDisc3, which come after this field.
            If txtBonus2.Visible = True And SalesStopBonus = "True" Then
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

    Private Sub txtDisc2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc2.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' In jewelry wholesale mode each Enter records one entry, clears both fields and loops
            ' back to txtDisc1 for the next one. Exit Sub stops it from reaching cmdOk_Click.
            If CompanyNature = "Jewelry Wholesale / Distributor" Then
                ' When both values are non-zero, their product is added to VatOn and "AxB" is
                ' appended to txtC5. For example, 2 and 5 add 10 to VatOn and append " 2x5".
                If Val(txtDisc1.Text) <> "0" And Val(txtDisc2.Text) <> "0" Then
                    VatOn = Val(VatOn) + (Val(txtDisc1.Text) * Val(txtDisc2.Text))
                    txtC5.Text = txtC5.Text & " " & txtDisc1.Text & "x" & txtDisc2.Text
                    txtDisc1.Text = ""
                    txtDisc2.Text = ""
                    txtDisc1.Focus()
                    Exit Sub
                ElseIf Val(txtDisc1.Text) <> "0" And Val(txtDisc2.Text) = "0" Then
                    Var1 = Val(txtQty.Text) * Val(txtDisc1.Text) / 1000
                    VatOn = Format(CDec(Val(VatOn) + Val(Var1)), "0.00")
                    txtC5.Text = txtC5.Text & " " & txtDisc1.Text
                    txtDisc1.Text = ""
                    txtDisc2.Text = ""
                    txtDisc1.Focus()
                    Exit Sub
                End If
            End If
            ' Reached in any other company nature, or when txtDisc1 is zero or blank whatever
            ' txtDisc2 holds, so the line is committed.
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            ' Up goes back to txtDisc1 first, then follows the same fields as the txtDisc1
            ' backward chain.
            If txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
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
    ''' The forward chain starts at the scheme discount field. Unlike txtDisc1, an empty value here
    ''' has no shortcut to cmdOk_Click.
    ''' </summary>
    Private Sub txtDisc3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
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
        ElseIf e.KeyCode = Keys.Up Then
            ' Up tries txtDisc2 before txtDisc1, so the step-discount fields are revisited in
            ' reverse order.
            If txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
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
    ''' Opens frmSales2Control as an MDI child of MDIForm2 only when SalesControlRoom is the string
    ''' "True". My.Forms hands back the default instance, so repeated clicks show that same form
    ''' rather than stacking new copies.
    ''' </summary>
    Private Sub PicControlRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicControlRoom.Click
        If SalesControlRoom = "True" Then
            My.Forms.frmSales2Control.MdiParent = My.Forms.MDIForm2
            My.Forms.frmSales2Control.Show()
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Dropping the list open as soon as the box gains focus lets the arrow keys move through the
    ''' companies straight away.
    ''' </summary>
    Private Sub cboCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.GotFocus
        cboCompany.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Opens the composition list on focus, in the same way as the company picker.
    ''' </summary>
    Private Sub cboComposition_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboComposition.GotFocus
        cboComposition.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter closes the company picker by hiding Panel1, its label and the combo, then sends focus
    ''' back to cboProductName. The combo has to be made visible again before it can be reached.
    ''' </summary>
    Private Sub cboCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCompany.KeyDown
        If e.KeyCode = Keys.Enter Then
            Panel1.Visible = False
            lblCompany2.Visible = False
            cboCompany.Visible = False
            cboProductName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Closes the composition picker in the same way as the company picker, hiding Panel1, its
    ''' label and the combo before returning to cboProductName.
    ''' </summary>
    Private Sub cboComposition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboComposition.KeyDown
        If e.KeyCode = Keys.Enter Then
            Panel1.Visible = False
            lblComposition.Visible = False
            cboComposition.Visible = False
            cboProductName.Focus()
        End If
    End Sub
End Class
