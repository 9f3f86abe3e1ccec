' Handles keyboard navigation and quick lookups on the sales entry form. Enter in the
' step-discount boxes moves focus forward to the next field that is both visible and has its
' SalesStop setting equal to the string "True". If no such field exists, Enter falls through to
' cmdOk_Click. Up walks backward and lands on txtQty when nothing else qualifies. txtCode resolves
' a typed code, first as a batch and then as a product code, and fills the shared ProductId,
' BatchId and CurrQty values before handing focus to quantity. Enter in remarks writes the text
' straight to the invoice's master row.
Option Explicit On
Imports System.Windows.Forms
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.SqlClient
Imports System.Math

Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The forward order after txtDisc2 is txtDisc3, scheme discount, C1 to C5, the two batch
    ''' boxes, expiry, VAT, godown, CST, Exice and surcharge. Each flag is compared as a string, so
    ''' a value other than exactly "True" skips that field. For example, if txtDisc3 is hidden and
    ''' SalesStopSchemeDisc is "True" with txtSchemeDisc visible, focus goes to txtSchemeDisc.
    ''' </summary>
    Private Sub txtDisc2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDisc2.KeyDown
        If e.KeyCode = Keys.Enter Then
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
                ' No stop field qualified, so Enter completes the line through the OK handler,
                ' with the key arguments passed as its EventArgs.
                Call cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' txtDisc1, txtDisc2 and txtDisc3 share the one SalesStopStepDisc flag, so they are
            ' shown or skipped together. txtQty is the unconditional fallback, so Up always moves
            ' focus somewhere.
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
    ''' The forward chain is the same as for txtDisc2 but starts one step later, at the scheme
    ''' discount.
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
                Call cmdOk_Click(Me, e)
            End If
        ElseIf e.KeyCode = Keys.Up Then
            ' The backward chain checks txtDisc2 before txtDisc1. Both bonus boxes are gated by
            ' the single SalesStopBonus flag, and txtBonus2 is checked before txtBonus1.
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
    ''' The control window opens as an MDI child of MDIForm2 only when SalesControlRoom is exactly
    ''' "True". Otherwise MsgPermision is called.
    ''' </summary>
    Private Sub PicControlRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicControlRoom.Click
        If SalesControlRoom = "True" Then
            frmSales2Control.MdiParent = MDIForm2
            frmSales2Control.Show()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub cboCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.GotFocus
        ' Opening the list on focus lets the user choose with the arrow keys straight away.
        cboCompany.DroppedDown = True
    End Sub

    Private Sub cboComposition_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboComposition.GotFocus
        cboComposition.DroppedDown = True
    End Sub
    Private Sub cboCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCompany.KeyDown
        ' Enter closes the company picker together with Panel1 and returns to product name entry.
        If e.KeyCode = Keys.Enter Then
            Panel1.Visible = False
            lblCompany2.Visible = False
            cboCompany.Visible = False

            cboProductName.Focus()
        End If
    End Sub
    Private Sub cboComposition_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboComposition.KeyDown
        ' This mirrors the company picker, hiding the composition controls and Panel1 before
        ' returning to product name.
        If e.KeyCode = Keys.Enter Then
            Panel1.Visible = False
            lblComposition.Visible = False
            cboComposition.Visible = False
            cboProductName.Focus()
        End If
    End Sub
    Private Sub txtCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode.TextChanged
        ' The lookup runs on every text change, so each partial code is tried as it is typed. An
        ' empty box does nothing.
        If txtCode.Text <> "" Then

            ' A batch id is built as "B00" followed by the typed code, so typing 15 looks up batch
            ' B0015.
            BatchId = "B00" & txtCode.Text
            ' A batch match takes priority over a product code match. The product is then found
            ' through the batch's ProductId.
            If isidexist("select count(BatchId) from tblStockMaster where BatchId = '" & Replace(BatchId, "'", "''") & "'  ") = True Then
                mytable = getSQLResult("Select ProductId from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
                ProductId = mytable.Rows(0)(0).ToString
                loadindividualProductId("select * from tblProductMaster where ProductId='" & Replace(ProductId, "'", "''") & "' ")
                loadindividualBatch("select * from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ")
                ' This is called only after both loaders have run for the chosen product and
                ' batch. The CurrQty it leaves is copied into txtCurrentQty.
                Call CurrentQtyBatchWiseNew()
                txtCurrentQty.Text = CurrQty
                ' The quantity defaults to one so that a scanned or typed code can be confirmed
                ' immediately.
                txtQty.Text = "1"
                txtQty.Focus()
            ElseIf isidexist("select count(ProductCode) from tblProductMaster where ProductCode = '" & Replace(txtCode.Text, "'", "''") & "'  ") = True Then
                loadindividualProductId("select * from tblProductMaster where ProductCode='" & Replace(txtCode.Text, "'", "''") & "' ")
                ' ProductId here is the value in place after the preceding loader runs. Max picks
                ' the greatest BatchId among that product's stock rows. When there are none, Max
                ' yields a database null, and ToString turns it into an empty string.
                mytable = getSQLResult("Select Max(BatchId) from tblStockMaster where ProductId= '" & Replace(ProductId, "'", "''") & "' ", False)
                BatchId = mytable.Rows(0)(0).ToString
                loadindividualBatch("select * from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "' ")
                Call CurrentQtyBatchWiseNew()
                txtCurrentQty.Text = CurrQty
                txtQty.Text = "1"
                txtQty.Focus()
            End If
        End If
    End Sub
    Private Sub cboLess_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboLess.GotFocus
        cboLess.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves from the less-type list to its amount box.
    ''' </summary>
    Private Sub cboLess_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboLess.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLessAmount.Focus()
        End If
    End Sub

    Private Sub cboAdd_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAdd.GotFocus
        cboAdd.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves from the add-type list to its amount box.
    ''' </summary>
    Private Sub cboAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAdd.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAddAmount.Focus()
        End If
    End Sub
    Private Sub txtSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter runs the search handler, which is the same as clicking the search button.
            CmdSearch_Click(Me, e)
        End If
    End Sub

    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The update targets the tblSalesMaster2 row whose InvNo matches txtInvNo, with single
            ' quotes doubled in both values. If no row matches, nothing changes. The result of
            ' getSQLResult is ignored.
            Dim RemarsQtury As String = "Update tblSalesMaster2 set Remarks='" & Replace(txtRemarks.Text, "'", "''") & "' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "'"
            getSQLResult(RemarsQtury, False)
        End If
    End Sub

End Class
