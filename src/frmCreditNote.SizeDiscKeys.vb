' Keyboard navigation for the size and step-discount boxes on the credit note item line: Return
' moves focus forward and Up moves it back through a fixed order of fields. Each handler walks its
' order as a chain of nested Ifs and focuses the first control that is visible and whose SalesStop
' flag is the string "True", so these shared flags decide where the cursor stops. On Return, when
' no later field qualifies, the handler calls cmdOk_Click directly. On Up, the chain ends on a
' control that is focused with no test at all. For textile wholesale companies, txtSize2 also adds
' each size entry to a breakup in cboC1 and to running totals in txtCB and txtQty before any
' navigation happens.
Imports System.Data.SqlClient
Imports System.Math
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only Return and Up are handled; any other key passes through untouched. Return goes forward
    ''' from the first size box to txtSize2, then through the quantity, bonus, discount, batch,
    ''' expiry and tax fields, and ends in cmdOk_Click. Up goes back through rate, MRP and product
    ''' name, then the A5 to A1 boxes and the combos above them, and ends on cboAccountName.
    ''' </summary>
    Private Sub txtSize1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize1.KeyDown
        If e.KeyCode = Keys.Return Then
            ' A field is skipped if it is hidden or if its flag is anything other than exactly
            ' "True"; "true", "1" or an empty string all skip it. And evaluates both sides, which
            ' changes nothing here because neither side has side effects.
            If txtSize2.Visible = True And SalesStopSize = "True" Then
                txtSize2.Focus()
            Else

                ' Each Else nests the next candidate, so a field is tried only after every earlier
                ' one has been rejected. To change the order, move a whole If block and its
                ' matching End If.
                If txtCB.Visible = True And SalesStopCB = "True" Then
                    txtCB.Focus()

                Else

                    If txtQty.Visible = True And SalesStopQty = "True" Then
                        txtQty.Focus()
                    Else
                        If txtFree.Visible = True And SalesStopFree = "True" Then
                            txtFree.Focus()
                        Else


                            ' txtBonus1 and txtBonus2 share SalesStopBonus. Turning the flag off
                            ' skips both boxes. With the flag on, a hidden txtBonus1 still lets
                            ' the cursor stop on txtBonus2.
                            If txtBonus1.Visible = True And SalesStopBonus = "True" Then
                                txtBonus1.Focus()
                            Else


                                If txtBonus2.Visible = True And SalesStopBonus = "True" Then
                                    txtBonus2.Focus()
                                Else



                                    ' The scheme discount comes before the plain discount in this
                                    ' forward order. txtDisc1 reverses that order when going back
                                    ' with Up.
                                    If txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                                        txtSchemeDisc.Focus()
                                    Else
                                        If txtDisc.Visible = True And SalesStopDisc = "True" Then
                                            txtDisc.Focus()
                                        Else

                                            If cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                                                cboBatchNo1.Focus()
                                            Else


                                                If cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                                                    cboBatchNo2.Focus()
                                                Else


                                                    ' dtpEXP is picked by the same Visible and flag rule
                                                    ' as the text boxes, even though it is a date
                                                    ' picker.
                                                    If dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                                                        dtpEXP.Focus()
                                                    Else
                                                        If cboVat.Visible = True And SalesStopVAT = "True" Then
                                                            cboVat.Focus()
                                                        Else
                                                            If cboGodown.Visible = True And SalesStopGodown = "True" Then
                                                                cboGodown.Focus()
                                                            Else
                                                                ' The tail runs VAT, godown, CST, Exice and then
                                                                ' surcharge. Each field has its own flag, so the
                                                                ' tail can stop on any subset of them.
                                                                If txtCst.Visible = True And SalesStopCST = "True" Then
                                                                    txtCst.Focus()
                                                                Else

                                                                    If txtExice.Visible = True And SalesStopExice = "True" Then
                                                                        txtExice.Focus()
                                                                    Else

                                                                        If txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                                                                            txtSurcharge.Focus()
                                                                        Else


                                                                            ' Reached only when every field after txtSize1 is
                                                                            ' hidden or switched off. The form, not the OK
                                                                            ' button, is passed as sender, and the KeyEventArgs
                                                                            ' is passed on as the OK handler's EventArgs.
                                                                            cmdOk_Click(Me, e)
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' Up skips the size boxes and starts with txtRate, the nearest field above txtSize1 in
            ' this order.
            If txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            Else
                If txtMrp.Visible = True And SalesStopMRP = "True" Then
                    txtMrp.Focus()
                    'Raises Current Above Control
                Else

                    If cboProductName.Visible = True And SalesStopProductName = "True" Then
                        cboProductName.Focus()
                        'Raises Current Above Control
                    Else

                        ' The A5 to A1 boxes are tested on their flags only, with no Visible
                        ' check. Panel1 is shown before each of these Focus calls. The branches
                        ' from txtTransport down hide Panel1 again, so within this chain Panel1
                        ' ends up visible exactly when focus lands on an A box.
                        If SalesStopA5 = "True" Then
                            Panel1.Visible = True
                            txtA5.Focus()
                            'Raises Current Above Control
                        Else

                            ' The boxes are tried from A5 down to A1, so with several flags on, Up
                            ' lands on the highest-numbered box.
                            If SalesStopA4 = "True" Then
                                Panel1.Visible = True
                                txtA4.Focus()
                                'Raises Current Above Control
                            Else

                                If SalesStopA3 = "True" Then
                                    Panel1.Visible = True
                                    txtA3.Focus()
                                    'Raises Current Above Control
                                Else

                                    If SalesStopA2 = "True" Then
                                        Panel1.Visible = True
                                        txtA2.Focus()
                                        'Raises Current Above Control
                                    Else

                                        If SalesStopA1 = "True" Then
                                            Panel1.Visible = True
                                            txtA1.Focus()
                                            'Raises Current Above Control
                                        Else
                                            ' Each remaining branch sets Panel1.Visible to False
                                            ' before moving focus. This keeps the panel closed
                                            ' when the cursor goes back past the A boxes.
                                            If txtTransport.Visible = True And SalesStopTransport = "True" Then
                                                Panel1.Visible = False
                                                txtTransport.Focus()
                                                'Raises Current Above Control
                                            Else
                                                If cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                                                    Panel1.Visible = False
                                                    cboSalesMan.Focus()
                                                    'Raises Current Above Control
                                                Else
                                                    If cboMode.Visible = True And SalesStopMode = "True" Then
                                                        Panel1.Visible = False
                                                        cboMode.Focus()
                                                        'Raises Current Above Control
                                                    Else

                                                        ' Final fallback: cboAccountName gets focus with no
                                                        ' Visible or flag test, so Up has a target even when
                                                        ' every flag is off.
                                                        Panel1.Visible = False
                                                        cboAccountName.Focus()
                                                        'Raises Current Above Control
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If

                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Handles Return and Up only. For the textile wholesale nature it first records a size entry;
    ''' otherwise it runs the same kind of forward and backward chains as txtSize1.
    ''' </summary>
    Private Sub txtSize2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize2.KeyDown
        If e.KeyCode = Keys.Return Then
            ' Size totals are kept only when CompanyNature matches this exact text. For any other
            ' value, Return goes straight to the navigation below.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                ' An empty txtSize2 adds nothing and falls through to navigation. Pressing Return
                ' on a blank second size box is therefore what moves the cursor on from the size
                ' entry.
                If txtSize2.Text = "" Then
                Else
                    ' The test compares text, so only exactly "1" takes this branch. "01" or " 1"
                    ' take the other branch and are recorded as "01*40" or " 1*40". The quantity
                    ' added is the same, because Val reads both as 1.
                    If txtSize1.Text = "1" Then
                        ' Var1 holds the separator: "+" when cboC1 already has text, and nothing
                        ' before the first entry, so the breakup never starts with a plus. Var1 is
                        ' a shared field and keeps its last value after this handler returns.
                        If cboC1.Text <> "" Then
                            Var1 = "+"
                        Else
                            Var1 = ""
                        End If
                        ' Example: with cboC1 empty and txtCB and txtQty both blank, Size1 "1" and
                        ' Size2 "40" give cboC1 "40", txtCB "1" and txtQty "40".
                        cboC1.Text = cboC1.Text + Var1 + txtSize2.Text
                        ' Val turns each box into a number, so the sums are numeric and not string
                        ' joins, and a blank box counts as 0. The numeric result is written back
                        ' into Text as a string.
                        txtCB.Text = Val(txtCB.Text) + Val(txtSize1.Text)
                        txtQty.Text = Val(txtQty.Text) + Val(txtSize2.Text)
                        ' Clearing txtSize2 and keeping focus on it lets the next size be typed at
                        ' once. txtSize1 keeps its value for the next entry. Exit Sub stops the
                        ' navigation chain from moving focus away.
                        txtSize2.Text = ""
                        txtSize2.Focus()
                        Exit Sub
                    ElseIf txtSize1.Text <> "1" Then
                        If cboC1.Text <> "" Then
                            Var1 = "+"
                        Else
                            Var1 = ""
                        End If
                        ' Continuing the example, Size1 "3" and Size2 "38" append "3*38", so cboC1
                        ' reads "40+3*38". txtCB goes from 1 to 4, and txtQty goes from 40 to 154.
                        cboC1.Text = cboC1.Text + Var1 + txtSize1.Text + "*" + txtSize2.Text
                        txtCB.Text = Val(txtCB.Text) + Val(txtSize1.Text)
                        ' Val reads each Size box before the product is taken, so an empty or
                        ' non-numeric box counts as 0. With Size1 "3" and Size2
                        ' "40", txtCB rises by 3 and txtQty by 120.
                        txtQty.Text = Val(txtQty.Text) + Val(txtSize1.Text) * Val(txtSize2.Text)
                        txtSize2.Text = ""
                        txtSize2.Focus()
                        Exit Sub
                    End If
                End If
            End If
            ' Forward navigation starts at txtCB, so Return here moves past both size boxes. From
            ' txtCB on, the order is the same as in txtSize1's chain.
            If txtCB.Visible = True And SalesStopCB = "True" Then

                txtCB.Focus()

            Else

                If txtQty.Visible = True And SalesStopQty = "True" Then

                    txtQty.Focus()
                Else
                    If txtFree.Visible = True And SalesStopFree = "True" Then

                        txtFree.Focus()
                    Else


                        ' As in txtSize1, both bonus boxes hang on SalesStopBonus.
                        If txtBonus1.Visible = True And SalesStopBonus = "True" Then

                            txtBonus1.Focus()
                        Else


                            If txtBonus2.Visible = True And SalesStopBonus = "True" Then

                                txtBonus2.Focus()
                            Else



                                If txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then

                                    txtSchemeDisc.Focus()
                                Else
                                    If txtDisc.Visible = True And SalesStopDisc = "True" Then

                                        txtDisc.Focus()
                                    Else

                                        If cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then

                                            cboBatchNo1.Focus()
                                        Else


                                            If cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then

                                                cboBatchNo2.Focus()
                                            Else


                                                If dtpEXP.Visible = True And SalesStopExpiry = "True" Then

                                                    dtpEXP.Focus()
                                                Else
                                                    If cboVat.Visible = True And SalesStopVAT = "True" Then

                                                        cboVat.Focus()
                                                    Else
                                                        If cboGodown.Visible = True And SalesStopGodown = "True" Then

                                                            cboGodown.Focus()
                                                        Else
                                                            If txtCst.Visible = True And SalesStopCST = "True" Then

                                                                txtCst.Focus()
                                                            Else

                                                                If txtExice.Visible = True And SalesStopExice = "True" Then

                                                                    txtExice.Focus()
                                                                Else

                                                                    If txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then

                                                                        txtSurcharge.Focus()
                                                                    Else


                                                                        ' Same fallback as in txtSize1: with nothing after
                                                                        ' the size boxes enabled, Return calls the OK
                                                                        ' handler with the form as sender.
                                                                        cmdOk_Click(Me, e)
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If

            End If
        ElseIf e.KeyCode = Keys.Up Then

            ' Up tries txtSize1 first. After that it follows txtSize1's own backward chain,
            ' including the way Panel1 is shown and hidden.
            If txtSize1.Visible = True And SalesStopSize = "True" Then

                txtSize1.Focus()
            Else


                If txtRate.Visible = True And SalesStopRate = "True" Then

                    txtRate.Focus()
                Else
                    If txtMrp.Visible = True And SalesStopMRP = "True" Then

                        txtMrp.Focus()
                        'Raises Current Above Control
                    Else

                        If cboProductName.Visible = True And SalesStopProductName = "True" Then

                            cboProductName.Focus()
                            'Raises Current Above Control
                        Else

                            ' As above, the A boxes are tested without a Visible check, and Panel1
                            ' is shown before focusing them.
                            If SalesStopA5 = "True" Then
                                Panel1.Visible = True
                                txtA5.Focus()
                                'Raises Current Above Control
                            Else

                                If SalesStopA4 = "True" Then
                                    Panel1.Visible = True
                                    txtA4.Focus()
                                    'Raises Current Above Control
                                Else

                                    If SalesStopA3 = "True" Then
                                        Panel1.Visible = True
                                        txtA3.Focus()
                                        'Raises Current Above Control
                                    Else

                                        If SalesStopA2 = "True" Then
                                            Panel1.Visible = True
                                            txtA2.Focus()
                                            'Raises Current Above Control
                                        Else

                                            If SalesStopA1 = "True" Then
                                                Panel1.Visible = True
                                                txtA1.Focus()
                                                'Raises Current Above Control
                                            Else

                                                If txtTransport.Visible = True And SalesStopTransport = "True" Then
                                                    Panel1.Visible = False
                                                    txtTransport.Focus()
                                                    'Raises Current Above Control
                                                Else
                                                    If cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                                                        Panel1.Visible = False
                                                        cboSalesMan.Focus()
                                                        'Raises Current Above Control
                                                    Else
                                                        If cboMode.Visible = True And SalesStopMode = "True" Then
                                                            Panel1.Visible = False
                                                            cboMode.Focus()
                                                            'Raises Current Above Control
                                                        Else

                                                            ' Unconditional last target for Up, after Panel1 has
                                                            ' been hidden.
                                                            Panel1.Visible = False
                                                            cboAccountName.Focus()
                                                            'Raises Current Above Control
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If

                        End If
                    End If
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' Return goes through the remaining step-discount boxes, the scheme discount and C1 to C5,
    ''' then joins the same batch, expiry and tax tail used by the size boxes. Up goes back over the
    ''' bonus, discount and free fields to txtQty.
    ''' </summary>
    Private Sub txtDisc1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc1.KeyDown
        If e.KeyCode = Keys.Return Then
            ' txtDisc2 and txtDisc3 both depend on SalesStopStepDisc. With the flag on, a hidden
            ' txtDisc2 still lets the cursor reach txtDisc3, and turning the flag off skips both.
            If txtDisc2.Visible = True And SalesStopStepDisc = "True" Then

                txtDisc2.Focus()
            Else

                If txtDisc3.Visible = True And SalesStopStepDisc = "True" Then

                    txtDisc3.Focus()
                Else
                    If txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then

                        txtSchemeDisc.Focus()
                    Else
                        ' cboC1 is the combo that txtSize2 fills with the size breakup. Here it is
                        ' only a focus target, and its text is not changed.
                        If cboC1.Visible = True And SalesStopC1 = "True" Then

                            cboC1.Focus()
                        Else
                            If txtC2.Visible = True And SalesStopC2 = "True" Then
                                txtC2.Focus()
                            Else
                                If txtC3.Visible = True And SalesStopC3 = "True" Then
                                    txtC3.Focus()
                                Else

                                    If txtC4.Visible = True And SalesStopC4 = "True" Then
                                        txtC4.Focus()
                                    Else


                                        If txtC5.Visible = True And SalesStopC5 = "True" Then
                                            txtC5.Focus()
                                        Else

                                            ' From cboBatchNo1 onward the chain matches the one in
                                            ' the size handlers, field for field, down to the OK
                                            ' call.
                                            If cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                                                cboBatchNo1.Focus()
                                            Else
                                                If cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                                                    cboBatchNo2.Focus()


                                                Else

                                                    If dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                                                        dtpEXP.Focus()
                                                    Else
                                                        If cboVat.Visible = True And SalesStopVAT = "True" Then
                                                            cboVat.Focus()
                                                        Else
                                                            If cboGodown.Visible = True And SalesStopGodown = "True" Then
                                                                cboGodown.Focus()
                                                            Else

                                                                If txtCst.Visible = True And SalesStopCST = "True" Then
                                                                    txtCst.Focus()
                                                                Else

                                                                    If txtExice.Visible = True And SalesStopExice = "True" Then
                                                                        txtExice.Focus()
                                                                    Else

                                                                        If txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                                                                            txtSurcharge.Focus()
                                                                        Else
                                                                            ' Reached only when no field after txtDisc1 is
                                                                            ' visible and switched on. The OK handler is called
                                                                            ' with the form as sender.
                                                                            cmdOk_Click(Me, e)
                                                                        End If
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If

                                End If
                            End If

                        End If
                    End If
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' txtBonus2 is tried before txtBonus1, the reverse of their forward order, so Up
            ' returns to the nearer bonus box first.
            If txtBonus2.Visible = True And SalesStopBonus = "True" Then

                txtBonus2.Focus()
            Else
                If txtBonus1.Visible = True And SalesStopBonus = "True" Then

                    txtBonus1.Focus()
                Else
                    ' txtDisc is tried before txtFree, matching the reverse of the forward order
                    ' Free, Bonus, SchemeDisc and Disc only in part. The scheme discount box is
                    ' not in this backward chain.
                    If txtDisc.Visible = True And SalesStopDisc = "True" Then
                        txtDisc.Focus()
                    Else
                        If txtFree.Visible = True And SalesStopFree = "True" Then
                            txtFree.Focus()
                        Else
                            ' txtQty is focused with no Visible or flag check, so Up always has
                            ' somewhere to go from txtDisc1.
                            txtQty.Focus()
                        End If
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Return starts one step later than txtDisc1's chain, with txtDisc3, and otherwise follows the
    ''' same order down to the OK call. Up puts txtDisc1 in front of the backward chain that
    ''' txtDisc1 itself uses.
    ''' </summary>
    Private Sub txtDisc2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc2.KeyDown
        If e.KeyCode = Keys.Return Then

            ' SalesStopStepDisc is the only flag for the step boxes, so if it allowed stopping on
            ' txtDisc2 it also allows txtDisc3 whenever that box is visible.
            If txtDisc3.Visible = True And SalesStopStepDisc = "True" Then

                txtDisc3.Focus()
            Else

                If txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then

                    txtSchemeDisc.Focus()
                Else


                    ' C1 to C5 each have their own flag, so any of them can be skipped on its own.
                    If cboC1.Visible = True And SalesStopC1 = "True" Then
                        cboC1.Focus()
                    Else

                        If txtC2.Visible = True And SalesStopC2 = "True" Then


                            txtC2.Focus()
                        Else
                            If txtC3.Visible = True And SalesStopC3 = "True" Then
                                txtC3.Focus()
                            Else

                                If txtC4.Visible = True And SalesStopC4 = "True" Then

                                    txtC4.Focus()
                                Else

                                    If txtC5.Visible = True And SalesStopC5 = "True" Then
                                        txtC5.Focus()

                                    Else
                                        If cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then


                                            cboBatchNo1.Focus()
                                        Else

                                            If cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                                                cboBatchNo2.Focus()


                                            Else

                                                If dtpEXP.Visible = True And SalesStopExpiry = "True" Then

                                                    dtpEXP.Focus()
                                                Else
                                                    If cboVat.Visible = True And SalesStopVAT = "True" Then
                                                        cboVat.Focus()
                                                    Else
                                                        If cboGodown.Visible = True And SalesStopGodown = "True" Then
                                                            cboGodown.Focus()

                                                        Else

                                                            If txtCst.Visible = True And SalesStopCST = "True" Then


                                                                txtCst.Focus()
                                                            Else

                                                                If txtExice.Visible = True And SalesStopExice = "True" Then

                                                                    txtExice.Focus()
                                                                Else

                                                                    If txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then

                                                                        txtSurcharge.Focus()
                                                                    Else
                                                                        ' Fallback when every later field is hidden or off:
                                                                        ' the OK handler is called directly.
                                                                        cmdOk_Click(Me, e)
                                                                    End If
                                                                End If
                                                            End If
                                                        End If
                                                    End If
                                                End If
                                            End If
                                        End If
                                    End If
                                End If
                            End If
                        End If
                    End If
                End If
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' txtDisc1 is the only earlier step box, and it is checked against the same
            ' SalesStopStepDisc flag used going forward.
            If txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            Else
                If txtBonus2.Visible = True And SalesStopBonus = "True" Then


                    txtBonus2.Focus()
                Else

                    If txtBonus1.Visible = True And SalesStopBonus = "True" Then

                        txtBonus1.Focus()
                    Else

                        If txtDisc.Visible = True And SalesStopDisc = "True" Then

                            txtDisc.Focus()
                        Else

                            If txtFree.Visible = True And SalesStopFree = "True" Then

                                txtFree.Focus()
                            Else
                                ' As in txtDisc1, txtQty is the unconditional last target, so Up
                                ' from either step box ends on the quantity box at worst.
                                txtQty.Focus()
                            End If
                        End If
                    End If
                End If
            End If
        End If
    End Sub
End Class
