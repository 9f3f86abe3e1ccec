' Handles keyboard navigation for the sales form's line-entry fields. Each KeyDown handler answers
' Enter by focusing the next field in a fixed order that is visible and whose SalesStop setting is
' the text "True", and answers Up by walking a reverse order the same way. When Enter finds no
' later stop, it calls cmdOk_Click, so the last reachable field commits the line. For the textile
' wholesale company nature, txtSize2 also collects size entries into txtC1, txtCB and txtQty
' before any navigation happens. The SalesStop values are compared as strings, so only the exact
' text "True" enables a stop.
Imports System.Data.OleDb
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter from txtC5 checks only the fields after the C columns: batch numbers, expiry, VAT,
    ''' godown, CST, excise and surcharge, in that order. Up goes back through C4 to C1, the
    ''' discount and bonus boxes, and Free. Each condition uses And rather than AndAlso, so both the
    ''' Visible test and the setting comparison are evaluated every time. The result is the same
    ''' either way, because neither side has side effects.
    ''' </summary>
    Private Sub txtC5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtC5.KeyDown
        ' Keys other than Enter and Up fall through both branches, so typing in txtC5 is not
        ' affected.
        If e.KeyCode = Keys.Enter Then
            '-----------------------------------------------
            If cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                ' The first branch whose control is visible and whose setting reads "True" wins,
                ' and the rest are skipped. Reordering the ElseIf chain therefore changes the tab
                ' path the user sees.
                cboBatchNo1.Focus()
                '-----------------------------------------------
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
                '-----------------------------------------------
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then

                dtpEXP.Focus()
                '-----------------------------------------------
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
                '-----------------------------------------------

            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then

                cboGodown.Focus()
                '-----------------------------------------------
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then

                txtCst.Focus()
                '-----------------------------------------------
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then

                txtExice.Focus()
                '-----------------------------------------------
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then

                txtSurcharge.Focus()
                '-----------------------------------------------
            Else
                ' This runs only when no later field is both visible and enabled. The KeyEventArgs
                ' is passed on as the event argument, so cmdOk_Click receives the key event rather
                ' than a click event.
                Call cmdOk_Click(Me, e)

                '-----------------------------------------------
            End If
        ElseIf e.KeyCode = Keys.Up Then
            '-----------------------------------------------
            If txtC4.Visible = True And SalesStopC4 = "True" Then

                ' The Up path visits the C columns in descending order, then scheme discount, step
                ' discounts 3 to 1, bonus 2 and 1, discount and Free. It is close to the reverse
                ' of the Enter path that leads into txtC5.
                txtC4.Focus()
                '-----------------------------------------------
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then

                txtC3.Focus()
                '-----------------------------------------------
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then

                txtC2.Focus()
                '-----------------------------------------------
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then

                txtC1.Focus()
                '-----------------------------------------------
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then

                txtSchemeDisc.Focus()
                '-----------------------------------------------
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then

                ' All three step-discount boxes share the single SalesStopStepDisc setting, so
                ' they are enabled or skipped together, and only each box's visibility tells them
                ' apart.
                txtDisc3.Focus()
                '-----------------------------------------------
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then

                txtDisc2.Focus()
                '-----------------------------------------------
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then

                txtDisc1.Focus()
                '-----------------------------------------------
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then

                txtBonus2.Focus()
                '-----------------------------------------------
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then

                txtBonus1.Focus()
                '-----------------------------------------------
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then

                txtDisc.Focus()
                '-----------------------------------------------
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then

                txtFree.Focus()
                '-----------------------------------------------
            Else

                ' txtQty is the fallback and has no visibility or setting check. Up from txtC5
                ' therefore always lands somewhere, at the latest on the quantity box.
                txtQty.Focus()
                '-----------------------------------------------
            End If
        End If


    End Sub

    ''' <summary>
    ''' Enter from txtSize1 goes next to txtSize2, then CB, Qty, Free, the bonus boxes, scheme
    ''' discount and discount, then the batch-to-surcharge tail, before committing. This chain does
    ''' not include txtDisc1 to txtDisc3 or txtC1 to txtC5. Up leaves the item columns and moves
    ''' back toward the header and the A fields.
    ''' </summary>
    Private Sub txtSize1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize1.KeyDown
        If e.KeyCode = Keys.Enter Then
            '-----------------------------------------------
            If txtSize2.Visible = True And SalesStopSize = "True" Then
                ' txtSize1 and txtSize2 share the SalesStopSize setting, so when sizes are enabled
                ' Enter always moves from the first size box to the second if it is visible.
                txtSize2.Focus()
                '-----------------------------------------------
            ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                txtCB.Focus()
                '-----------------------------------------------
            ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                txtQty.Focus()
                '-----------------------------------------------
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
                '-----------------------------------------------
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                ' Both bonus boxes depend on the one SalesStopBonus setting. Bonus1 is tried
                ' before Bonus2 going forward, and the order is reversed on the Up paths.
                txtBonus1.Focus()
                '-----------------------------------------------
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
                '-----------------------------------------------
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
                '-----------------------------------------------
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
                '-----------------------------------------------
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
                '-----------------------------------------------
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
                '-----------------------------------------------
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
                '-----------------------------------------------
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
                '-----------------------------------------------
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
                '-----------------------------------------------
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
                '-----------------------------------------------
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
                '-----------------------------------------------
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
                '-----------------------------------------------
            Else
                ' This is reached when every candidate after txtSize1 is hidden or disabled, so
                ' with sizes as the only enabled stop, Enter on txtSize1 commits the line
                ' directly.
                Call cmdOk_Click(Me, e)
                '-----------------------------------------------
            End If
        ElseIf e.KeyCode = Keys.Up Then
            '-----------------------------------------------
            If txtRate.Visible = True And SalesStopRate = "True" Then
                ' Up from txtSize1 first tries the rate, MRP and product fields, then the A5 to A1
                ' fields, then transport, salesman and mode, and finally the account name.
                txtRate.Focus()
                '-----------------------------------------------
            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                txtMrp.Focus()
                '-----------------------------------------------
            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()
                '-----------------------------------------------
            ElseIf SalesStopA5 = "True" Then
                ' The A-field branches test only their setting and not the control's Visible
                ' property. Panel1 is shown before focusing, and A5 is checked first, so the
                ' highest-numbered enabled A field is chosen.
                Panel1.Visible = True
                txtA5.Focus()
                '-----------------------------------------------
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
                '-----------------------------------------------
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
                '-----------------------------------------------
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
                '-----------------------------------------------
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
                '-----------------------------------------------
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                ' Moving to header fields such as transport hides Panel1 again, so the A fields
                ' are only on screen while one of them is the Up target.
                Panel1.Visible = False
                txtTransport.Focus()
                '-----------------------------------------------
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False
                cboSalesMan.Focus()
                '-----------------------------------------------
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
                '-----------------------------------------------
            Else
                ' cboAccountName is focused without any check, so Up always ends at the account
                ' name when nothing earlier qualifies, and Panel1 is hidden.
                Panel1.Visible = False
                cboAccountName.Focus()
                '-----------------------------------------------
            End If
        End If

    End Sub

    ''' <summary>
    ''' In textile mode, each Enter with a value in txtSize2 records one size entry and keeps focus
    ''' on txtSize2 for the next one. Pressing Enter on an empty txtSize2 finishes entry and runs
    ''' the normal navigation. In every other company nature, Enter only navigates.
    ''' </summary>
    Private Sub txtSize2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSize2.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' This is an exact, case-sensitive string comparison against CompanyNature, so any
            ' other spelling skips accumulation and goes straight to navigation.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                ' An empty txtSize2 does nothing inside this block and falls through to the
                ' navigation below. This is how the user leaves the repeated size entry.
                If txtSize2.Text = "" Then

                ElseIf txtSize1.Text = "1" Then
                    If txtC1.Text <> "" Then
                        ' Var1 holds the "+" separator, which is only added once txtC1 already has
                        ' text. The first entry therefore has no leading plus.
                        Var1 = "+"
                    Else
                        Var1 = ""
                    End If
                    ' When txtSize1 is "1", only the txtSize2 value is appended. For example, with
                    ' C1 "", CB "", Qty "" and Size2 "5", the result is C1 "5", CB "1" and Qty
                    ' "5".
                    txtC1.Text = txtC1.Text & Var1 & txtSize2.Text
                    ' Val reads the leading number of each text and gives 0 for empty or
                    ' non-numeric text. Assigning the Double back to Text converts it to a string,
                    ' so CB and Qty keep running totals as text.
                    txtCB.Text = Val(txtCB.Text) + Val(txtSize1.Text)
                    txtQty.Text = Val(txtQty.Text) + (Val(txtSize2.Text))
                    ' txtSize2 is cleared and refocused, and the Exit Sub skips the navigation
                    ' chain, so the user can type the next size straight away.
                    txtSize2.Text = ""
                    txtSize2.Focus()
                    Exit Sub

                ElseIf txtSize1.Text <> "1" Then
                    ' The separator depends on C1 being non-empty, as in the branch above.
                    If txtC1.Text <> "" Then
                        Var1 = "+"
                    Else
                        Var1 = ""
                    End If
                    ' For a txtSize1 other than "1", the entry is written as Size1*Size2. For
                    ' example, with C1 "5", CB "1", Qty "5", Size1 "3" and Size2 "4", the result
                    ' is C1 "5+3*4", CB "4" and Qty "17". If txtSize1 is empty, Val gives 0, so
                    ' text is appended but CB and Qty stay unchanged.
                    txtC1.Text = txtC1.Text & Var1 & txtSize1.Text & "*" & txtSize2.Text
                    ' CB adds the txtSize1 value for each entry, while Qty adds the product of
                    ' Size1 and Size2. After several entries, CB is the sum of the Size1 values
                    ' and Qty is the sum of the products.
                    txtCB.Text = Val(txtCB.Text) + Val(txtSize1.Text)
                    txtQty.Text = Val(txtQty.Text) + (Val(txtSize1.Text) * Val(txtSize2.Text))
                    txtSize2.Text = ""
                    txtSize2.Focus()
                    Exit Sub

                End If
            End If
            '-----------------------------------------------
            If txtCB.Visible = True And SalesStopCB = "True" Then
                ' Navigation starts at txtCB because txtSize2 is the last size field. The rest of
                ' the chain matches the one from txtSize1 after its txtSize2 step.
                txtCB.Focus()
                '-----------------------------------------------
            ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                txtQty.Focus()
                '-----------------------------------------------
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
                '-----------------------------------------------
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
                '-----------------------------------------------
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
                '-----------------------------------------------
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
                '-----------------------------------------------
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
                '-----------------------------------------------
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
                '-----------------------------------------------
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
                '-----------------------------------------------
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
                '-----------------------------------------------
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
                '-----------------------------------------------
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
                '-----------------------------------------------
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
                '-----------------------------------------------
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
                '-----------------------------------------------
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
                '-----------------------------------------------
            Else
                ' This commits the line when no field after txtSize2 is a stop. In textile mode,
                ' it is reached only through an Enter on an empty txtSize2.
                Call cmdOk_Click(Me, e)
                '-----------------------------------------------
            End If
        ElseIf e.KeyCode = Keys.Up Then
            '-----------------------------------------------
            If txtSize1.Visible = True And SalesStopSize = "True" Then
                ' Up from txtSize2 returns to txtSize1 when that field is enabled. Otherwise it
                ' continues with the same chain that txtSize1 itself uses for Up.
                txtSize1.Focus()
                '-----------------------------------------------
            ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
                '-----------------------------------------------
            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                txtMrp.Focus()
                '-----------------------------------------------
            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()
                '-----------------------------------------------
            ElseIf SalesStopA5 = "True" Then
                ' As in the txtSize1 handler, Panel1 is made visible before an A field is focused,
                ' and it is hidden for the header fields further down.
                Panel1.Visible = True
                txtA5.Focus()
                '-----------------------------------------------
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
                '-----------------------------------------------
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
                '-----------------------------------------------
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
                '-----------------------------------------------
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
                '-----------------------------------------------
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                Panel1.Visible = False
                txtTransport.Focus()
                '-----------------------------------------------
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False
                cboSalesMan.Focus()
                '-----------------------------------------------
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
                '-----------------------------------------------
            Else
                Panel1.Visible = False
                ' Final fallback with no condition: Panel1 is hidden and focus goes to the account
                ' name.
                cboAccountName.Focus()
                '-----------------------------------------------
            End If
        End If

    End Sub

    ''' <summary>
    ''' Enter from txtDisc1 continues to the other step discounts, then scheme discount, the C1 to
    ''' C5 columns, and the batch-to-surcharge tail, committing when none apply. Up returns through
    ''' the bonus boxes, discount and Free to txtQty.
    ''' </summary>
    Private Sub txtDisc1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc1.KeyDown
        If e.KeyCode = Keys.Enter Then
            '-----------------------------------------------
            If txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                ' txtDisc2 and txtDisc3 are gated by the same SalesStopStepDisc that led into
                ' txtDisc1. When that setting is "True", only their visibility decides whether
                ' focus stops on them.
                txtDisc2.Focus()
                '-----------------------------------------------
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
                '-----------------------------------------------
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
                '-----------------------------------------------
            ElseIf txtC1.Visible = True And SalesStopC1 = "True" Then
                ' The C columns are tried in ascending order, each with its own SalesStopC
                ' setting. This mirrors the descending Up order used in the txtC5 handler.
                txtC1.Focus()
                '-----------------------------------------------
            ElseIf txtC2.Visible = True And SalesStopC2 = "True" Then
                txtC2.Focus()
                '-----------------------------------------------
            ElseIf txtC3.Visible = True And SalesStopC3 = "True" Then
                txtC3.Focus()
                '-----------------------------------------------
            ElseIf txtC4.Visible = True And SalesStopC4 = "True" Then
                txtC4.Focus()
                '-----------------------------------------------
            ElseIf txtC5.Visible = True And SalesStopC5 = "True" Then
                txtC5.Focus()
                '-----------------------------------------------
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
                '-----------------------------------------------
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
                '-----------------------------------------------
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
                '-----------------------------------------------
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
                '-----------------------------------------------
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
                '-----------------------------------------------
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
                '-----------------------------------------------
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
                '-----------------------------------------------
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
                '-----------------------------------------------
            Else
                ' Reached when no later field qualifies, so with step discounts as the last
                ' enabled stop, Enter on txtDisc1 commits the line.
                Call cmdOk_Click(Me, e)
                '-----------------------------------------------
            End If
        ElseIf e.KeyCode = Keys.Up Then
            '-----------------------------------------------
            If txtBonus2.Visible = True And SalesStopBonus = "True" Then
                ' The Up order from txtDisc1 is Bonus2, Bonus1, discount and Free, which is the
                ' reverse of the forward order into the discount boxes from the size handlers.
                txtBonus2.Focus()
                '-----------------------------------------------
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
                '-----------------------------------------------
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
                '-----------------------------------------------
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
                '-----------------------------------------------
            Else

                ' Like the Up fallback in txtC5, the quantity box is focused without checks, so Up
                ' from txtDisc1 never goes further back than txtQty.
                txtQty.Focus()
                '-----------------------------------------------
            End If
        End If
    End Sub

End Class
