' Keyboard and click handlers on the sales form move focus through the item-entry, finance and
' insurance fields, look up stock from a typed or scanned code, and move a saved invoice to
' another invoice type. In the discount chain, Enter moves to the next field that is visible and
' whose SalesStop setting is the string "True", and Up moves back. Visibility and those settings
' together decide the order, and when nothing qualifies the item is committed through cmdOk_Click.
' Lookups go through getSQLResult, isidexist and the loadindividual helpers, with shared
' form-level fields such as ProductId, BatchId, CurrQty and mytable passing values between calls.
' The finance and insurance chain works out payout, OD and commission from rates read from
' tblGeneralMaster and tblProductMaster, and ends at txtRSA, where Enter also commits the item.
Imports System.Data.SqlClient
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Key code 13 is Enter and 38 is Up. On Enter the candidates are tried in a fixed order from
    ''' txtDisc3 to txtSurcharge, and the first one that is visible and switched on gets focus.
    ''' </summary>
    Private Sub txtDisc2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc2.KeyDown
        If e.KeyCode = 13 Then
            ' Each setting is compared with the string "True", so a control that is visible but
            ' has its stop off is skipped the same way as a hidden one.
            If txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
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
                ' When no later stop qualifies, Enter commits the line. If every later stop is
                ' off, Enter on txtDisc2 adds the item at once.
                cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = 38 Then
            ' Up walks back through the earlier step discount, the two bonus boxes, the discount
            ' and the free quantity, and falls back to txtQty. Both bonus boxes share the single
            ' SalesStopBonus setting.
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
    ''' Uses the same forward order as txtDisc2 but starts after txtDisc3. A field added to the
    ''' forward chain has to be placed in both handlers for Enter to behave the same from either
    ''' box.
    ''' </summary>
    Private Sub txtDisc3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc3.KeyDown
        If e.KeyCode = 13 Then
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
        ElseIf e.KeyCode = 38 Then
            ' Up tries txtDisc2 first and then txtDisc1, both gated by SalesStopStepDisc. When
            ' that stop is on and txtDisc2 is visible, Up always lands there.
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
    ''' The control form opens as an MDI child of MDIForm2 only when SalesControlRoom is "True"; any
    ''' other value calls MsgPermision instead.
    ''' </summary>
    Private Sub PicControlRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicControlRoom.Click
        If SalesControlRoom = "True" Then
            frmSales1Control.MdiParent = MDIForm2
            frmSales1Control.Show()
        Else
            MsgPermision()
        End If
    End Sub


    ''' <summary>
    ''' Opening the list on focus lets the user choose with the arrow keys and confirm with Enter,
    ''' without using the mouse.
    ''' </summary>
    Private Sub cboCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.GotFocus
        cboCompany.DroppedDown = True
    End Sub

    Private Sub cboComposition_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboComposition.GotFocus
        cboComposition.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter hides Panel1, its label and the combo itself, then sends focus back to product
    ''' selection.
    ''' </summary>
    Private Sub cboCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCompany.KeyDown
        If e.KeyCode = 13 Then
            Panel1.Visible = False
            lblCompany2.Visible = False
            cboCompany.Visible = False
            cboProductName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Works the same way as the company combo, closing the same Panel1 for the composition choice.
    ''' </summary>
    Private Sub cboComposition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboComposition.KeyDown
        If e.KeyCode = 13 Then
            Panel1.Visible = False
            lblComposition.Visible = False
            cboComposition.Visible = False
            cboProductName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Fires on every text change, so each typed or scanned character starts a lookup. Nothing
    ''' happens unless BarCodeFacility is "True" and the box is non-empty.
    ''' </summary>
    Private Sub txtCode_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtCode.TextChanged
        If BarCodeFacility = "True" Then
            If txtCode.Text <> "" Then
                ' The text is first tried as a batch id with "B00" in front. For example, 15 is
                ' looked up as BatchId "B0015".
                BatchId = "B00" + txtCode.Text
                ' BatchId and ProductId are set before the loadindividual calls and
                ' CurrentQtyBatchWiseNew. CurrQty is copied to txtCurrentQty only after that call,
                ' so these steps must keep their order.
                If isidexist("select count(BatchId) from tblStockMaster where BatchId = '" & Replace(BatchId, "'", "''") & "'  ") Then
                    mytable = getSQLResult("Select ProductId from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
                    ' Only the ProductId from the first returned row is used.
                    ProductId = mytable.Rows(0)(0).ToString
                    loadindividualProductId("select * from tblProductMaster where ProductId='" & ProductId & "' ")
                    loadindividualBatch("select * from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ")
                    CurrentQtyBatchWiseNew()
                    txtCurrentQty.Text = CurrQty
                    txtQty.Text = "1" : txtQty.Focus()
                ElseIf isidexist("select count(ProductCode) from tblProductMaster where ProductCode = '" & Replace(txtCode.Text, "'", "''") & "'  ") Then
                    loadindividualProductId("select * from tblProductMaster where ProductCode='" & Replace(txtCode.Text, "'", "''") & "' ")
                    txtQty.Text = "1"
                    fillgridBatch()
                    Me.CancelButton = cmdVisible
                    gridBatch.Visible = True : cmdVisible.Visible = True : gridBatch.Focus()
                Else
                End If
            Else
            End If
        Else
        End If
    End Sub

    Private Sub cboLess_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLess.GotFocus
        cboLess.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter jumps to txtLessAmount, and other keys keep the default combo behaviour. cboAdd below
    ''' follows the same pattern with txtAddAmount.
    ''' </summary>
    Private Sub cboLess_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLess.KeyDown
        If e.KeyCode = 13 Then
            txtLessAmount.Focus()
        End If
    End Sub

    Private Sub cboAdd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAdd.GotFocus
        cboAdd.DroppedDown = True
    End Sub

    Private Sub cboAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAdd.KeyDown
        If e.KeyCode = 13 Then
            txtAddAmount.Focus()
        End If
    End Sub

    ''' <summary>
    ''' GroupLastSale is hidden whenever txtRate loses focus, so it does not stay on screen after
    ''' the user leaves the rate.
    ''' </summary>
    Private Sub txtRate_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtRate.LostFocus
        GroupLastSale.Visible = False
    End Sub

    ''' <summary>
    ''' Works in two clicks. The first click, with an invoice loaded, changes the caption to "Sure"
    ''' and shows cboDetailsFrom2. The second click does the transfer if an invoice type has been
    ''' chosen.
    ''' </summary>
    Private Sub cmdTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTransfer.Click
        If cmdTransfer.Text = "Transfer" Then
            If txtInvNo.Text = "" Then
                MsgBox("Please search Inv No.")
                Exit Sub
            Else
                cmdTransfer.Text = "Sure"
                cboDetailsFrom2.Visible = True
                cboDetailsFrom2.Focus()
            End If
        Else
            If cboDetailsFrom2.Text <> "" Then
                ' AutoCodeInvNo2 runs before the updates, which then read the shared InvNo as the
                ' new number. The where clauses still match the old number held in txtInvNo.
                AutoCodeInvNo2()
                ' Details, master and dues rows are all renumbered from the same old number to the
                ' same new one, so the three tables stay linked. Dues rows are limited to DF
                ' 'Sales' in the current FYear on the invoice date, written between # delimiters.
                getSQLResult("update tblSalesDetails3 set DetailsFrom='" + Replace(cboDetailsFrom2.Text, "'", "''") + "',InvNo='" + [InvNo] + "' where InvNo='" + Replace(txtInvNo.Text, "'", "''") + "'  ", False)
                getSQLResult("update tblSalesMaster3 set DetailsFrom='" + Replace(cboDetailsFrom2.Text, "'", "''") + "',InvNo='" + [InvNo] + "' where InvNo='" + Replace(txtInvNo.Text, "'", "''") + "'  ", False)
                getSQLResult("update tblDuesMaster set InvNo='" + [InvNo] + "' where InvNo='" + Replace(txtInvNo.Text, "'", "''") + "' and  DF='Sales' and FYear='" + FYear + "' and Dated=#" + DtpDate.Text + "# ", False)
                cboDetailsFrom2.Visible = False
                cmdTransfer.Text = "Transfer"
                MsgBox("Transfer successfully.")
                ' The form's load routine is run again so the screen reflects the renumbered
                ' invoice.
                FrmSales3_Load(Me, e)
            Else
                MsgBox("Please select Invoice Type") : cboDetailsFrom2.Focus()
            End If
        End If
    End Sub

    Private Sub cboDetailsFrom2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom2.GotFocus
        cboDetailsFrom2.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Drops the typed character when nonNumberEntered is True, so that flag must already be set
    ''' before KeyPress fires.
    ''' </summary>
    Private Sub txtCB_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCB.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Choosing a batch number reloads the stock row for the current ProductId and that BatchNo1,
    ''' then shows the recalculated current quantity. Where is cleared after the load.
    ''' </summary>
    Private Sub cboBatchNo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBatchNo1.SelectedIndexChanged
        strQuery = "select * from tblStockMaster where ProductID='" + ProductId + "'  and BatchNo1  ='" + Replace(cboBatchNo1.Text, "'", "''") + "' "
        loadindividualBatch(strQuery) : Where = ""
        CurrentQtyBatchWiseNew()
        txtCurrentQty.Text = CurrQty
    End Sub

    ''' <summary>
    ''' Resets FullSale to 'N' on every stock row with the displayed product name. It then
    ''' recalculates each batch by setting the shared BatchId and ProductId before each
    ''' CurrentQtyBatchWiseNew call, which leaves both fields holding the last batch's values.
    ''' </summary>
    Private Sub UpdateStockBatch()
        getSQLResult("Update tblStockMaster set FullSale='N' where ProductName='" + Replace(cboProductName.Text, "'", "''") + "'", False)
        mytable5 = getSQLResult("Select BatchId,ProductId from tblStockMaster where ProductName='" + Replace(cboProductName.Text, "'", "''") + "'", False)
        For i As Integer = 0 To mytable5.Rows.Count - 1
            BatchId = mytable5.Rows(i)(0).ToString
            ProductId = mytable5.Rows(i)(1).ToString
            CurrentQtyBatchWiseNew()
        Next i
    End Sub

    ''' <summary>
    ''' Enter runs the same search as the search button.
    ''' </summary>
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            CmdSearch_Click(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Up hides Panel4 rather than moving back, because txtDONo is the first field in the finance
    ''' chain.
    ''' </summary>
    Private Sub txtDONo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDONo.KeyDown
        If e.KeyCode = 13 Then
            dtpDODate.Focus()
        ElseIf e.KeyCode = 38 Then
            Panel4.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Enter continues to the financier list, and Up returns to txtDONo.
    ''' </summary>
    Private Sub dtpDODate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDODate.KeyDown
        If e.KeyCode = 13 Then
            cboHypothecation.Focus()
        ElseIf e.KeyCode = 38 Then
            txtDONo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The list is reread from tblGeneralMaster every time the combo gets focus, so names added
    ''' meanwhile appear without reopening the form.
    ''' </summary>
    Private Sub cboHypothecation_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboHypothecation.GotFocus
        FillCombo(cboHypothecation, conSoft, "select Name from tblGeneralMaster where Groupp = 'Hypothecation' order by Name", "Name", "")
        cboHypothecation.DroppedDown = True
    End Sub

    Private Sub cboHypothecation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboHypothecation.KeyDown
        If e.KeyCode = 13 Then
            txtFinanceAmount.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            dtpDODate.Focus()
        End If
    End Sub

    Private Sub txtFinanceAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFinanceAmount.KeyDown
        If e.KeyCode = 13 Then
            ' The C1 value of the selected financier is used as a percentage. With a finance
            ' amount of 500000 and C1 of 1.5, the percentage shows 1.50 and the payout is 500000 *
            ' 1.50 / 100 = 7500.00.
            mytable = getSQLResult("Select C1 from tblGeneralMaster where Name='" + Replace(cboHypothecation.Text, "'", "''") + "'", False)
            If mytable.Rows.Count > 0 Then
                txtDOPercentage.Text = Format(CDec(Val((mytable.Rows(0)(0)))), "0.00")
                ' The payout reads the percentage back from the already formatted text box, so it
                ' uses the value rounded to two decimals.
                txtDOPayoutValue.Text = Format(CDec((Val(txtFinanceAmount.Text) * Val(txtDOPercentage.Text)) / 100), "0.00")
            Else
                ' When the name is not found, only the payout is reset to 0.00; txtDOPercentage
                ' keeps whatever it held before.
                txtDOPayoutValue.Text = "0.00"
            End If
            txtDOAmount.Focus() : txtDOAmount.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboHypothecation.Focus()
        End If
    End Sub

    Private Sub txtDOAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDOAmount.KeyDown
        If e.KeyCode = 13 Then
            txtPolicyNo.Focus()
        ElseIf e.KeyCode = 38 Then
            txtFinanceAmount.Focus()
        End If
    End Sub

    Private Sub txtPolicyNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPolicyNo.KeyDown
        If e.KeyCode = 13 Then
            dtpPolicyDate.Focus()
        ElseIf e.KeyCode = 38 Then
            txtDOAmount.Focus()
        End If
    End Sub

    Private Sub dtpPolicyDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpPolicyDate.KeyDown
        If e.KeyCode = 13 Then
            ' Enter sets the valid-on date to one year after the policy date. DateAdd turns a leap
            ' day into the last day of February in the following year.
            dtpValidOn.Value = DateAdd(DateInterval.Year, 1, dtpPolicyDate.Value)
            cboInsurance.Focus()
        ElseIf e.KeyCode = 38 Then
            txtPolicyNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Refilled on every focus, like the financier list, but from the 'Insurance' group.
    ''' </summary>
    Private Sub cboInsurance_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInsurance.GotFocus
        FillCombo(cboInsurance, conSoft, "select Name from tblGeneralMaster where Groupp = 'Insurance' order by Name", "Name", "")
        cboInsurance.DroppedDown = True
    End Sub

    Private Sub cboInsurance_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboInsurance.KeyDown
        If e.KeyCode = 13 Then
            cboType.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            dtpPolicyDate.Focus()
        End If
    End Sub

    Private Sub cboType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.GotFocus
        cboType.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves on to the premium, and Left returns to the insurer.
    ''' </summary>
    Private Sub cboType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboType.KeyDown
        If e.KeyCode = 13 Then
            txtPremium.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboInsurance.Focus()
        End If
    End Sub

    Private Sub txtPremium_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPremium.KeyDown
        If e.KeyCode = 13 Then
            Dim mCB, mBP As String
            ' The insurer's C1 value becomes the commission percentage mCB. If the insurer is not
            ' found, both OD and commission are set to 0.
            mytable = getSQLResult("Select C1 from tblGeneralMaster where Name='" + Replace(cboInsurance.Text, "'", "''") + "'", False)
            If mytable.Rows.Count > 0 Then
                mCB = Format(CDec(Val((mytable.Rows(0)(0)))), "0.00")
                ' Type "Private" reads C9 from the product row and any other type reads C10. The
                ' result, mBP, is subtracted when OD is computed, and it is 0 if the product is
                ' missing.
                If cboType.Text = "Private" Then
                    mytable = getSQLResult("Select C9 from tblProductMaster where ProductName='" + Replace(cboProductName.Text, "'", "''") + "'", False)
                Else
                    mytable = getSQLResult("Select C10 from tblProductMaster where ProductName='" + Replace(cboProductName.Text, "'", "''") + "'", False)
                End If
                If mytable.Rows.Count > 0 Then
                    mBP = Format(CDec(Val((mytable.Rows(0)(0)))), "0.00")
                Else
                    mBP = "0"
                End If
                ' OD equals premium * 100 / 112.36 minus mBP. For a premium of 11236 and mBP of
                ' 2000, OD is 10000 - 2000 = 8000.00. With mCB at 10, the commission is 8000 * 10
                ' / 100 = 800.00, worked out from the rounded OD text.
                txtOD.Text = Format(CDec(((Val(txtPremium.Text) * 100) / (Val(100) + Val(12.36))) - Val(mBP)), "0.00")
                txtInsuranceCommission.Text = Format(CDec((Val(txtOD.Text) * Val(mCB)) / 100), "0.00")
            Else
                txtOD.Text = "0"
                txtInsuranceCommission.Text = "0"
            End If
            ' Focus moves to txtOD so the calculated value can be checked or changed before moving
            ' on.
            txtOD.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboType.Focus()
        End If
    End Sub

    ''' <summary>
    ''' From here the chain is fixed, with no SalesStop checks. Enter moves forward through OD,
    ''' shield, taflon, remodelling, accessories, registration, loyalty, exchange, TCS and RSA, and
    ''' Up moves back one step at a time.
    ''' </summary>
    Private Sub txtOD_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOD.KeyDown
        If e.KeyCode = 13 Then
            txtShield.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPremium.Focus()
        End If
    End Sub

    Private Sub txtShield_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtShield.KeyDown
        If e.KeyCode = 13 Then
            txtTaflon.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtOD.Focus()
        End If
    End Sub

    Private Sub txtTaflon_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTaflon.KeyDown
        If e.KeyCode = 13 Then
            txtRemodling.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtShield.Focus()
        End If
    End Sub

    Private Sub txtRemodling_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemodling.KeyDown
        If e.KeyCode = 13 Then
            txtPaidAccessories.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtTaflon.Focus()
        End If
    End Sub

    Private Sub txtPaidAccessories_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPaidAccessories.KeyDown
        If e.KeyCode = 13 Then
            txtFreeAccessories.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtRemodling.Focus()
        End If
    End Sub

    Private Sub txtFreeAccessories_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFreeAccessories.KeyDown
        If e.KeyCode = 13 Then
            txtRegistration.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPaidAccessories.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Links the accessories fields to the loyalty field. Any new field has to be wired into both
    ''' the Enter target of the step before it and the Up target of the step after it.
    ''' </summary>
    Private Sub txtRegistration_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRegistration.KeyDown
        If e.KeyCode = 13 Then
            txtLoyalti.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtFreeAccessories.Focus()
        End If
    End Sub

    Private Sub txtLoyalti_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLoyalti.KeyDown
        If e.KeyCode = 13 Then
            txtExchange.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtRegistration.Focus()
        End If
    End Sub

    Private Sub txtExchange_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExchange.KeyDown
        If e.KeyCode = 13 Then
            txtTCS.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLoyalti.Focus()
        End If
    End Sub

    Private Sub txtTCS_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTCS.KeyDown
        If e.KeyCode = 13 Then
            txtRSA.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtExchange.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter on the last field commits the item through cmdOk_Click, the same end point as the
    ''' discount chain.
    ''' </summary>
    Private Sub txtRSA_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRSA.KeyDown
        If e.KeyCode = 13 Then
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtTCS.Focus()
        End If
    End Sub

End Class
