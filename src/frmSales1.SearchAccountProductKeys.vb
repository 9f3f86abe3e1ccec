' Drives the sales form's invoice search, line-item modify and cancel, jump to first record, and
' Enter/arrow key navigation across the entry fields. Several module-level values are shared
' between handlers: flagGridClick links Modify and Cancel, while BatchId, ProductId, Sl and
' txtInvNo select the rows that the SQL statements touch. Each string value placed in SQL has its
' single quotes doubled, so O'Neil is sent as O''Neil. The SalesSearch and SalesStop settings are
' strings that count as on only when they equal "True" exactly.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

#Region "Save & Update Sales"
#End Region

#Region "Save & Update Sales"
    ''' <summary>
    ''' Runs only when the SalesSearch setting is "True". It normalises the typed number to the
    ''' stored invoice format for the selected document type, then hands off to SearchInvNo.
    ''' </summary>
    Private Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If SalesSearch = "True" Then
            If txtSearch.Text <> "" Then
                ' The text is upper-cased first, so a lower-case prefix such as "abt00042" still
                ' matches SalesPrefix & "T" below.
                txtSearch.Text = UCase(txtSearch.Text)
                ' var holds the first SalesPrefix.Length + 1 characters, which is the prefix plus
                ' the type letter. With prefix "AB", var is three characters and is compared with
                ' values such as "ABT".
                Var2 = SalesPrefix.Length + 1
                var = Mid(txtSearch.Text, 1, Var2)
                ' Each document type has its own letter after SalesPrefix. A number typed without
                ' that prefix is padded to five digits and prefixed: with prefix "AB" and Tax
                ' Invoice, "42" becomes "ABT00042". Text that is not a number is searched as
                ' typed.
                If cboDetailsFrom.Text = "Tax Invoice" Then
                    If var <> SalesPrefix & "T" AndAlso IsNumeric(txtSearch.Text) Then
                        ' IsNumeric also accepts decimals, and CInt rounds them, so "42.6" becomes
                        ' "00043" before the prefix is added.
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "T" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    If var <> SalesPrefix & "R" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "R" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    If var <> SalesPrefix & "C" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "C" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    If var <> SalesPrefix & "N" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "N" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    If var <> SalesPrefix & "P" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "P" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    If var <> SalesPrefix & "M" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "M" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Sales" Then
                    If var <> SalesPrefix & "S" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "S" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Invoice" Then
                    If var <> SalesPrefix & "I" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "I" & txtSearch.Text
                    End If
                ElseIf cboDetailsFrom.Text = "Challan." Then
                    If var <> SalesPrefix & "H" AndAlso IsNumeric(txtSearch.Text) Then
                        txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                        txtSearch.Text = SalesPrefix & "H" & txtSearch.Text
                    End If
                End If
                ' Reached with txtSearch already in full prefixed form unless the type matched no
                ' branch or the text is not a number, in which case it is searched as typed.
                SearchInvNo()
            Else
                ' An empty search box runs no search and puts the cursor back in the box.
                MsgBox("Please enter Inv. No ")
                txtSearch.Focus()
            End If
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Puts the form into edit mode. It unlocks the discount and Panel1 fields, enables only OK,
    ''' and disables record navigation and the New, Update, Delete and Print buttons.
    ''' </summary>
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click
        txtDiscPercent.ReadOnly = False
        flagSubmit = False
        flagSaveUpdate = True
        cmdOk.Enabled = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        CmdPrint.Enabled = False
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        ReadOnlyPanel1(False)
        EnabledTruePanel1(True)
        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False
        ' Setting this to True lets the next Cancel click delete the current line instead of only
        ' re-arming.
        flagGridClick = True
    End Sub
    ''' <summary>
    ''' Removes the line item currently loaded in the entry controls, then either recalculates and
    ''' resubmits the invoice or, if no lines remain, deletes the invoice and its dues. The dues
    ''' record is afterwards saved again or removed according to the payment mode.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' When flagGridClick is False, the first click only sets it and returns, so a second click
        ' is needed. cmdModify_Click sets it to True beforehand, which makes a single click act.
        If flagGridClick = False Then
            flagGridClick = True
            Exit Sub
        End If
        ' DeleteProduct may return without deleting anything. The grid refresh and the steps after
        ' it still run either way.
        DeleteProduct()
        fillgrid()
        ' With an empty grid the recalculation steps are skipped via the jump. The stock flag
        ' update and the mode-based dues handling below still run.
        If mytable.Rows.Count = 0 Then
            Delete()
            DeleteDues()
            GoTo AAA
        End If
        flagSubmit = False
        CountItem()
        TaxCalculation()
        ' PayAmount is copied from the payable total after TaxCalculation, so NumToWord and Submit
        ' work with the recalculated figure.
        PayAmount = txtPayableAmount.Text
        NumToWord()
        Submit()
        txtFormat()
AAA:
        ' Marks the stock row for this batch and product as not fully sold, so it can be chosen
        ' again in the batch lists.
        strQuery = "update tblStockMaster set Fullsale='N' where BatchId= '" & Replace(BatchId, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "'"
        getSQLResult(strQuery, False)
        ' For CREDIT sales the dues record is written again from the current totals. For any other
        ' mode it is removed.
        If cboMode.Text = "CREDIT" Then
            SaveDues()
        Else
            DeleteDues()
        End If
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        cmdCancel.Focus()
    End Sub
    ''' <summary>
    ''' Acts only when a product name is shown and Sl is non-zero. Otherwise it exits with no
    ''' change. Any exception is shown in a message box and swallowed, so the caller continues.
    ''' </summary>
    Private Sub DeleteProduct()
        Try
            If cboProductName.Text <> "" Then
                If Sl <> 0 Then
                    ' Both batch flags are reset before the detail row is deleted. This returns
                    ' the batch, and the second batch number if one is entered, to the lists
                    ' filtered on FullSale='N' and FullSale2='N'.
                    getSQLResult("Update tblStockMaster set FullSale= 'N' where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
                    If cboBatchNo2.Text <> "" Then
                        getSQLResult("Update tblStockMaster set FullSale2= 'N' where BatchNo2='" & Replace(cboBatchNo2.Text, "'", "''") & "'", False)
                    End If

                    ' The detail row is matched on both the invoice number and Sl, so only that
                    ' one line of the invoice is removed.
                    strQuery = "delete from tblSalesDetails where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "' and Sl=" & Sl & " "
                    getSQLResult(strQuery, False)
                    ' The sound plays only when background audio is enabled and the clip file
                    ' exists.
                    If BackgroundMusic = "True" Then
                        Var1 = AppStartupPath & "\Files\Audio\DataDelete.mp3"
                        If System.IO.File.Exists(Var1) Then
                            frmVideo.VideoPlayer.URL = Var1
                        End If
                    End If
                    ClearControlsSave()

                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Runs only with search permission. MoveFirst and fillgrid run before the master query, so the
    ''' query uses whatever txtInvNo holds after they finish.
    ''' </summary>
    Private Sub CmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        If SalesSearch = "True" Then
            MoveFirst()
            fillgrid()
            loadindividualSubmit("select * from tblSalesMaster  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' On Enter, focus goes to the first field, in a fixed order, that is visible and whose
    ''' SalesStop setting is "True". If no field qualifies, the line is confirmed through
    ''' cmdOk_Click. Left goes back to the date, and F11 goes to the document type.
    ''' </summary>
    Private Sub cboAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboMode.Visible = True And SalesStopMode = "True" Then
                cboMode.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                cboSalesMan.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                txtTransport.Focus()
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf SalesStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()

            ElseIf txtCode.Visible = True And SalesStopCode = "True" Then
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
                ' Reached when no stop is enabled for any field, so Enter confirms the line
                ' directly.
                Call cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.Left Then
            DtpDate.Focus()
        End If
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter starts the product and batch lookup. Left walks the stop order backwards, F8 and F9
    ''' open the company and composition pickers on Panel1, and F12 calls UpdateStockBatch.
    ''' </summary>
    Private Sub cboProductName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProductName.KeyDown
        If e.KeyCode = Keys.Return Then
            ' An empty name opens the drop-down only when the current quantity text is not "0". An
            ' empty name with "0" falls through to the branches below.
            If cboProductName.Text = "" And txtCurrentQty.Text <> "0" Then
                cboProductName.DroppedDown = True
            ElseIf CompanyNature = "Textile Wholesale / Distributor" Then
                cboBatchNo1.Focus()
                Exit Sub
            Else
                SearchProductFromProductMaster()
                fillgridBatch()
                ' Both batch lists show only batches of the found product that are not marked
                ' fully sold, ordered by BatchId. ProductId is set by
                ' SearchProductFromProductMaster just above.
                FillCombo(cboBatchNo1, conSoft, "Select BatchNo1 from tblStockMaster where FullSale='N' and ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchId ", "BatchNo1", "")
                FillCombo(cboBatchNo2, conSoft, "Select BatchNo2 from tblStockMaster where FullSale2='N' and ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchId ", "BatchNo2", "")
                ' Assigning CancelButton makes the Escape key trigger cmdVisible while the batch
                ' grid is open.
                Me.CancelButton = cmdVisible
                gridBatch.Visible = True
                cmdVisible.Visible = True
                gridBatch.Focus()

            End If
        End If
        ' The backward order checks A5 down to A1 first, keeping Panel1 shown for them. It then
        ' hides Panel1 before moving to the header fields, and ends at the account name.
        If e.KeyCode = Keys.Left Then
            If SalesStopA5 = "True" Then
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
        If e.KeyCode = Keys.F8 Then
            Panel1.Visible = True
            lblCompany2.Visible = True
            cboCompany.Visible = True
            cboCompany.Focus()
        End If
        If e.KeyCode = Keys.F9 Then
            Panel1.Visible = True
            lblComposition.Visible = True
            cboComposition.Visible = True
            cboComposition.Focus()
        End If
        If e.KeyCode = Keys.F12 Then
            UpdateStockBatch()
        End If
    End Sub
    ''' <summary>
    ''' When background audio is enabled and the clip exists, focusing the MRP box plays it through
    ''' frmVideo's player.
    ''' </summary>
    Private Sub txtMrp_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMrp.GotFocus
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\MRPT.mp3"
            If System.IO.File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
    End Sub
#End Region

End Class
