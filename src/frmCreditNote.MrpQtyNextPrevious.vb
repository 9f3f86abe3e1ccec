' Handles keyboard navigation on the credit-note form's item-entry fields and steps between saved
' credit notes by number. The product, MRP and quantity key handlers move focus along fixed chains
' of fields, choosing the first field whose visibility and matching SalesStop flag (compared as
' the string "True") allow it, and fall back to the account box or to cmdOk_Click. Digit filtering
' is split across two events: KeyDown sets the shared nonNumberEntered flag and the KeyPress that
' follows for the same keystroke discards the character when it is set. The Next and Previous
' buttons first rewrite txtInvNo from the current number and the type in cboDetailsFrom, then
' reload the grid and header for that number, then reformat the text boxes.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports System
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.CrystalReports.Engine
Imports Microsoft.Office.Interop
Partial Public Class frmCreditNote
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter either jumps straight to the batch combo or looks the product up and opens the batch
    ''' grid. Left walks back to the header fields. F8 and F9 reveal the company and composition
    ''' pickers on Panel1.
    ''' </summary>
    Private Sub cboProductName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProductName.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' An empty product name is ignored only while txtCurrentQty is not "0". With an empty
            ' name and a quantity of "0", the lookup below still runs.
            If cboProductName.Text = "" And txtCurrentQty.Text <> "0" Then
                Exit Sub
            End If

            ' This is an exact string match. Any other company nature takes the lookup path.
            If CompanyNature = "Textile Wholesale / Distributor" Then
                cboBatchNo1.Focus()
            Else
                ' The two batch queries below filter on ProductId as it stands after these two
                ' calls have run, so the calls must come first.
                Call SearchProductFromProductMaster()
                fillgridBatch()
                With Me
                    ' Doubling single quotes keeps a ProductId that contains an apostrophe inside
                    ' the SQL literal. Both combos sort by BatchId, so their entries appear in the
                    ' same stock order.
                    FillCombo(.cboBatchNo1, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchId ", "BatchNo1", "")
                    FillCombo(.cboBatchNo2, conSoft, "Select BatchNo2 from tblStockMaster where ProductId='" & Replace(ProductId, "'", "''") & "' order by BatchId ", "BatchNo2", "")
                    ' While the batch grid is open, pressing Esc clicks cmdVisible, because
                    ' WinForms routes Esc to the form's CancelButton.
                    Me.CancelButton = Me.cmdVisible
                    .gridBatch.Visible = True
                    .cmdVisible.Visible = True
                    .gridBatch.Focus()
                End With
            End If
        End If

        ' A5 down to A1 are tested without a visibility check, and they show Panel1. For example,
        ' with only SalesStopA3 and SalesStopA1 set to "True", focus lands on txtA3. Transport,
        ' salesman and mode also require the control to be visible, and they hide Panel1. The
        ' account name box is the final fallback.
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

    End Sub

    ''' <summary>
    ''' Keys are judged by KeyCode: digits on either keyboard, backspace and both period keys are
    ''' allowed. Every other key, including Enter, arrows and function keys, sets nonNumberEntered,
    ''' so txtMrp_KeyPress throws away any character it would produce.
    ''' </summary>
    Private Sub txtMrp_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMrp.KeyDown
        ' The flag is reset first so that a key rejected earlier does not block this one.
        nonNumberEntered = False
        Select Case e.KeyCode
            Case 48 To 57     'numerals 0-9
                nonNumberEntered = False
            Case 96 To 105    'numberpad 0-9
                nonNumberEntered = False
            Case 8 'backspace
                nonNumberEntered = False
            Case 110 'numpad period
                nonNumberEntered = False
            Case 190 'period
                nonNumberEntered = False
            Case Else
                nonNumberEntered = True
        End Select
        If e.KeyCode = Keys.Enter Then
            If txtMrp.Text <> "" AndAlso IsNumeric(txtMrp.Text) Then
                ' Rounds the shown value to two places, e.g. "12.5" becomes "12.50". Text that is
                ' not a number, such as a lone ".", is left as typed.
                txtMrp.Text = Format(CDec(Me.txtMrp.Text), "0.00")
            End If
            ' Enter moves forward in a fixed order: rate, CB, quantity, free, two bonus boxes,
            ' scheme discount, discount, two batches, expiry, VAT, godown, CST, excise, surcharge.
            ' If no field in that list is both visible and flagged, the line is committed through
            ' cmdOk_Click.
            If txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                txtQty.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                ' Both bonus boxes are governed by the single SalesStopBonus flag. The first bonus
                ' box wins whenever it is visible.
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
                ' The KeyEventArgs is passed on as the click's EventArgs, which works because
                ' KeyEventArgs derives from EventArgs.
                cmdOk_Click(Me, e)
            End If


        End If
        ' F2 to F5 fill from the last sales, and F7 and F9 fill from the last purchases. These
        ' checks run independently of the Enter branch above.
        If e.KeyCode = Keys.F2 Then
            fillLastSalesF2()
        End If
        If e.KeyCode = Keys.F3 Then
            fillLastSalesF3()
        End If
        If e.KeyCode = Keys.F4 Then
            fillLastSalesF4()
        End If
        If e.KeyCode = Keys.F5 Then
            fillLastSalesF5()
        End If
        If e.KeyCode = Keys.F7 Then
            fillLastPurchaseF7()
        End If
        If e.KeyCode = Keys.F9 Then
            fillLastPurchaseF9()
        End If

        ' Up goes back to the product name first, when that box is visible and flagged. Otherwise
        ' it follows the same header chain as Left in the product combo.
        If e.KeyCode = Keys.Up Then
            If cboProductName.Visible = True And SalesStopProductName = "True" Then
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

        ' Home and End run txtFormat before jumping to the product name or the discount box. The
        ' Enter and Up paths do not call it.
        If e.KeyCode = Keys.Home Then
            txtFormat()
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtFormat()
            txtDisc.Focus()
        End If


    End Sub

    ''' <summary>
    ''' KeyPress fires after KeyDown for the same keystroke. Setting Handled stops the character
    ''' reaching the text box.
    ''' </summary>
    Private Sub txtMrp_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtMrp.KeyPress
        'If the nonNumberEntered flag is set, ignore this keystroke
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the same filter as txtMrp, but the main and numpad minus keys are also accepted, so a
    ''' negative quantity can be typed. The Enter chain skips rate and MRP and adds the three step
    ''' discounts and the C1 to C5 fields.
    ''' </summary>
    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        nonNumberEntered = False
        Select Case e.KeyCode
            Case 48 To 57     'numerals 0-9
                nonNumberEntered = False
            Case 96 To 105    'numberpad 0-9
                nonNumberEntered = False
            Case 8 'backspace
                nonNumberEntered = False
            Case 110 'numpad period
                nonNumberEntered = False
            Case 190 'period
                nonNumberEntered = False
            Case 189 'minus
                nonNumberEntered = False
            Case 109 'numpad minus
                nonNumberEntered = False
            Case Else
                nonNumberEntered = True
        End Select
        If e.KeyCode = Keys.Enter Then
            If txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtDisc1.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc1.Focus()
            ElseIf txtDisc2.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc2.Focus()
            ElseIf txtDisc3.Visible = True And SalesStopStepDisc = "True" Then
                txtDisc3.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf cboC1.Visible = True And SalesStopC1 = "True" Then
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

            ' This runs after any Enter, whether focus moved to another field or cmdOk_Click ran.
            FlagAutoBatch = False


        End If
        ' Up walks backwards through CB, the two size boxes, rate, MRP and product name before
        ' reaching the header chain. Note that txtSize2 is tried before txtSize1.
        If e.KeyCode = Keys.Up Then
            If txtCB.Visible = True And SalesStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtSize2.Visible = True And SalesStopSize = "True" Then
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
        If e.KeyCode = Keys.F2 Then
            fillLastSalesF2()
        End If
        If e.KeyCode = Keys.F3 Then
            fillLastSalesF3()
        End If
        If e.KeyCode = Keys.F4 Then
            fillLastSalesF4()
        End If
        If e.KeyCode = Keys.F5 Then
            fillLastSalesF5()
        End If
        If e.KeyCode = Keys.F7 Then
            fillLastPurchaseF7()
        End If
        If e.KeyCode = Keys.F9 Then
            fillLastPurchaseF9()
        End If

        ' Runs on every key down in txtQty, not only on Enter. A non-empty txtBatchToPrint is
        ' never overwritten here.
        If txtBatchToPrint.Text = "" Then txtBatchToPrint.Text = cboBatchNo1.Text

        ' Unlike txtMrp, Home and End here move focus without calling txtFormat.
        If e.KeyCode = Keys.Home Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.End Then
            txtDisc.Focus()
        End If

    End Sub

    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        'If the nonNumberEntered flag is set, ignore this keystroke
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

#Region "Move Next Records"


    ''' <summary>
    ''' MoveNext must run first, because fillgrid and the master query both work from the number it
    ''' leaves in txtInvNo.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        MoveNext()
        fillgrid()
        loadindividualSubmit("select * from tblCreditNoteMaster  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
        txtFormat()
    End Sub


    ''' <summary>
    ''' Reads the highest InvNo for the selected DetailsFrom type. If the box already holds that
    ''' number, it is left alone; otherwise the box's own number is raised by one. The new number is
    ''' not checked against the table, so it can name a note that does not exist.
    ''' </summary>
    Private Function MoveNext() As String
        Dim MyConnOleDB As OleDb.OleDbConnection
        Dim MyCmdOleDB As OleDb.OleDbCommand
        Dim MyDaOleDB As OleDb.OleDbDataAdapter
        Dim UserDS As DataSet
        UserDS = New DataSet
        Dim strOldValue As String
        Dim ostr As String
        Dim strFirstWord As String
        Dim strSecondWord As String

        strQuery = "Select max(InvNo) from tblCreditNoteMaster where DetailsFrom='" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
        MyCmdOleDB = New OleDb.OleDbCommand(strQuery, conSoft)
        MyDaOleDB = New OleDb.OleDbDataAdapter(MyCmdOleDB)
        ' Fill and ExecuteScalar each run the query. ExecuteScalar needs conSoft to be open
        ' already, whereas Fill would open and close a closed connection itself.
        MyDaOleDB.Fill(UserDS)
        Dim strValue As String
        ' IIf evaluates both of its arguments, so ExecuteScalar runs twice. When the type has no
        ' rows, max returns DBNull and strValue becomes "".
        strValue = IIf(IsDBNull(MyCmdOleDB.ExecuteScalar), "", MyCmdOleDB.ExecuteScalar)


        ' The comparison is exact text. When the table has no rows for this type and the box is
        ' empty, both sides are "" and the number stays blank.
        If strValue <> txtInvNo.Text Then

            strQuery = "Select min(InvNo) from tblCreditNoteMaster where DetailsFrom='" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
            MyCmdOleDB = New OleDb.OleDbCommand(strQuery, conSoft)
            MyDaOleDB = New OleDb.OleDbDataAdapter(MyCmdOleDB)
            MyDaOleDB.Fill(UserDS)

            strOldValue = txtInvNo.Text
            ' A blank box starts at the first number for the type. Packing Slip and Mix Sale both
            ' start at "P00001". Any other type leaves NewValue holding whatever it held before.
            If strOldValue = "" Then
                If cboDetailsFrom.Text = "Invoice" Then
                    NewValue = "I00001"
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    NewValue = "R00001"
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    NewValue = "C00001"
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    NewValue = "N00001"
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    NewValue = "P00001"
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    NewValue = "P00001"
                End If
                txtInvNo.Text = NewValue

            Else
                ' The first character is kept as the prefix, and the rest is read as a number. For
                ' example, "R00099" splits into "R" and "00099", which is 99; adding one gives
                ' 100, formatted "00100", so the result is "R00100". A remainder that is not
                ' numeric makes CDbl throw.
                strFirstWord = Mid(strOldValue, 1, 1)
                strOldValue = Mid(strOldValue, 2, strOldValue.Length)
                NewValue = CStr(CDbl(strOldValue) + 1)
                ' The format pads to at least five digits but does not cut longer values: 100000
                ' stays six digits.
                NewValue = Format(CInt(NewValue), "00000")
                ostr = strFirstWord & NewValue
                NewValue = ostr
                txtInvNo.Text = NewValue
            End If
        End If
        MyDaOleDB.Dispose()
        UserDS.Dispose()
        MyCmdOleDB.Dispose()

        ' Returns the box's text, which holds either the new number or the unchanged one.
        Return txtInvNo.Text
    End Function


#End Region


#Region "Move Previous Records"

    ''' <summary>
    ''' Mirrors cmdNext_Click: the number is moved first, then the grid and header are reloaded for
    ''' it and the boxes are reformatted.
    ''' </summary>
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        MovePrevious()
        fillgrid()
        loadindividualSubmit("select * from tblCreditNoteMaster  where InvNo = '" & Replace(txtInvNo.Text, "'", "''") & "'  ")
        txtFormat()
    End Sub

    ''' <summary>
    ''' Reads the lowest InvNo for the selected type and stops there. Otherwise it lowers the box's
    ''' own number by one, without checking that the smaller number exists in the table.
    ''' </summary>
    Private Function MovePrevious() As String
        Dim MyConnOleDB As OleDb.OleDbConnection
        Dim MyCmdOleDB As OleDb.OleDbCommand
        Dim MyDaOleDB As OleDb.OleDbDataAdapter
        Dim UserDS As DataSet
        UserDS = New DataSet
        Dim strOldValue As String
        Dim ostr As String
        Dim strFirstWord As String
        Dim strSecondWord As String

        strQuery = "Select min(InvNo) from tblCreditNoteMaster where DetailsFrom='" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
        MyCmdOleDB = New OleDb.OleDbCommand(strQuery, conSoft)
        MyDaOleDB = New OleDb.OleDbDataAdapter(MyCmdOleDB)
        MyDaOleDB.Fill(UserDS)
        Dim strValue As String
        ' As in MoveNext, IIf runs ExecuteScalar twice, and an empty result becomes "".
        strValue = IIf(IsDBNull(MyCmdOleDB.ExecuteScalar), "", MyCmdOleDB.ExecuteScalar)


        If strValue <> txtInvNo.Text Then

            strQuery = "Select min(InvNo) from tblCreditNoteMaster where DetailsFrom='" & Replace(cboDetailsFrom.Text, "'", "''") & "' "
            MyCmdOleDB = New OleDb.OleDbCommand(strQuery, conSoft)
            MyDaOleDB = New OleDb.OleDbDataAdapter(MyCmdOleDB)
            MyDaOleDB.Fill(UserDS)

            strOldValue = txtInvNo.Text
            ' From a blank box, Previous lands on the type's first number, just as Next does,
            ' rather than on the latest note.
            If strOldValue = "" Then
                If cboDetailsFrom.Text = "Invoice" Then
                    NewValue = "I00001"
                ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                    NewValue = "R00001"
                ElseIf cboDetailsFrom.Text = "Challan" Then
                    NewValue = "C00001"
                ElseIf cboDetailsFrom.Text = "Net Sales" Then
                    NewValue = "N00001"
                ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                    NewValue = "P00001"
                ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                    NewValue = "P00001"
                End If
                txtInvNo.Text = NewValue

            Else
                ' The prefix is split off in the same way as MoveNext, then reduced by one. For
                ' example, "C00010" gives 10 - 1 = 9, formatted "00009", so the result is
                ' "C00009".
                strFirstWord = Mid(strOldValue, 1, 1)
                strOldValue = Mid(strOldValue, 2, strOldValue.Length)
                NewValue = CStr(CDbl(strOldValue) - 1)
                NewValue = Format(CInt(NewValue), "00000")
                ostr = strFirstWord & NewValue
                NewValue = ostr
                txtInvNo.Text = NewValue
            End If
        End If
        MyDaOleDB.Dispose()
        UserDS.Dispose()
        MyCmdOleDB.Dispose()
        Return txtInvNo.Text
    End Function

#End Region


End Class
