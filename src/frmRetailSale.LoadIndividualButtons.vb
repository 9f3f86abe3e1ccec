' Holds the record-level logic of the retail sale form: loading one row of tblRetailSale into the
' five product lines, clearing the fields, checking a save, deleting, browsing in a grid, building
' an SMS balance message and moving focus with the keyboard. Buttons switch between browse mode
' and edit mode. CmdNew_Click and CmdUpdate_Click enable Save and unlock the panel, and
' cmdOut2_Click reverses both. The fast-track checkbox on MDIForm2 changes both the focus path and
' what ClearText wipes. Data passes through shared variables such as strQuery, mytable, Var1 to
' Var5, AccountNo and CashDisc, so a value must be read before another method overwrites it.
Option Strict Off
Imports System.Data.OleDb
Imports System.Drawing.Printing

Partial Public Class frmRetailSale
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Set to False at the start of every CmdSave_Click and set to True only just before Save() is
    ''' called. txtPayment_KeyDown reads it afterwards to decide whether to open a new entry. It
    ''' tells whether the checks passed, not how Save ended.
    ''' </summary>
    Private retailSavePassedChecks As Boolean
    Private Sub fillgrid()
        Try
            ' With ChkParty checked, only the typed account's rows are listed. Single quotes are
            ' doubled so the name stays inside the SQL literal, so O'Neil becomes O''Neil.
            If ChkParty.Checked = True Then
                strQuery = "select EntryNo,Dated,SalesMan,ProductName1,Qty1,ReturnQty1, ProductName2,  Qty2, ReturnQty2,ProductName3,  Qty3, ReturnQty3,Payment,Remarks from tblRetailSale where AccountName='" & cboAccountName.Text.Replace("'", "''") & "' order by EntryNo desc"
            Else
                strQuery = "select EntryNo,Dated,SalesMan,ProductName1,Qty1,ReturnQty1, ProductName2, Qty2, ReturnQty2,ProductName3, Qty3, ReturnQty3,Payment,Remarks from tblRetailSale  order by EntryNo desc"
            End If
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            ' Fourteen widths, one for each column of the select lists above and in the same
            ' order. Adding or removing a column in either query needs a matching change here.
            Dim a As Integer() = {80, 80, 100, 100, 40, 70, 100, 40, 70, 100, 40, 70, 70, 200}
            SetGridColWidth(mytable, gridView, a, "Ravi")
            ' The grid is read-only, so clicks only select rows for GridClick.
            gridView.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub delete()
        Try
            Dim Answer As DialogResult
            Answer = MessageBox.Show("Do you want to delete the record ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Answering No leaves before anything is deleted or reloaded.
            If Answer = DialogResult.No Then Exit Sub
            getSQLResult("Delete * from tblRetailSale where EntryNo='" & txtEntryNo.Text.Replace("'", "''") & "'  ", False)
            ' loadindividual then runs with whatever entry number txtEntryNo holds after MaxCode.
            ' When no row has that number, it falls back to ClearText.
            MaxCode()
            loadindividual("select * from tblRetailSale where EntryNo='" & txtEntryNo.Text.Replace("'", "''") & "'")
            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first returned account row into AccountNo, the address label, SMSMobileNo and
    ''' CashDisc. With no row they are emptied and CashDisc becomes "0", so Val(CashDisc) in Balance
    ''' then subtracts nothing. On an error, a message is shown and the earlier values stay.
    ''' </summary>
    Private Sub loadAc(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            ds.Clear()
            Dim da As New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblAccountMaster")
            If (ds.Tables("tblAccountMaster").Rows.Count > 0) Then
                Dim rsset As DataRow = ds.Tables("tblAccountMaster").Rows(0)
                AccountNo = rsset.Item("AccountNo").ToString
                lblAddress.Text = rsset.Item("Address1").ToString
                SMSMobileNo = rsset.Item("ContactNo1").ToString
                CashDisc = rsset.Item("CashDisc").ToString
                da.Dispose()
                ds.Dispose()
            Else
                AccountNo = ""
                lblAddress.Text = ""
                SMSMobileNo = ""
                CashDisc = "0"
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Puts the first row's ProductId into the shared Var1, or "" when nothing matches. Balance
    ''' also overwrites Var1, so callers must read it straight away.
    ''' </summary>
    Private Sub loadProduct(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            ds.Clear()
            Dim da As New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblProductMaster")
            If (ds.Tables("tblProductMaster").Rows.Count > 0) Then
                Dim rsset As DataRow = ds.Tables("tblProductMaster").Rows(0)
                Var1 = rsset.Item("ProductId").ToString
                da.Dispose()
                ds.Dispose()
            Else
                Var1 = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same pattern as loadProduct, but it returns the first row's BatchId in Var1, or "" when
    ''' nothing matches.
    ''' </summary>
    Private Sub loadBatchId(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            ds.Clear()
            Dim da As New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblStockMaster")
            If (ds.Tables("tblStockMaster").Rows.Count > 0) Then
                Dim rsset As DataRow = ds.Tables("tblStockMaster").Rows(0)
                Var1 = rsset.Item("BatchId").ToString
                da.Dispose()
                ds.Dispose()
            Else
                Var1 = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Fills every field from the first row of the query. Column names must match tblRetailSale
    ''' exactly, or the Item lookup throws and only the message box shows. An empty result clears
    ''' the form, and txtformat runs in both cases.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            ds.Clear()
            Dim da As New OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblRetailSale")
            If (ds.Tables("tblRetailSale").Rows.Count > 0) Then
                Dim rsset As DataRow = ds.Tables("tblRetailSale").Rows(0)
                txtEntryNo.Text = rsset.Item("EntryNo").ToString
                dtpDated.Text = rsset.Item("Dated").ToString
                AccountNo = rsset.Item("AccountNo").ToString
                cboAccountName.Text = rsset.Item("AccountName").ToString
                lblAddress.Text = rsset.Item("Address").ToString
                cboSalesMan.Text = rsset.Item("SalesMan").ToString
                cboProduct1.Text = rsset.Item("ProductName1").ToString
                cboBatch1.Text = rsset.Item("BatchNo1").ToString
                txtQty1.Text = rsset.Item("Qty1").ToString
                txtReturnQty1.Text = rsset.Item("ReturnQty1").ToString
                cboProduct2.Text = rsset.Item("ProductName2").ToString
                cboBatch2.Text = rsset.Item("BatchNo2").ToString
                txtQty2.Text = rsset.Item("Qty2").ToString
                txtReturnQty2.Text = rsset.Item("ReturnQty2").ToString
                cboProduct3.Text = rsset.Item("ProductName3").ToString
                cboBatch3.Text = rsset.Item("BatchNo3").ToString
                txtQty3.Text = rsset.Item("Qty3").ToString
                txtReturnQty3.Text = rsset.Item("ReturnQty3").ToString
                cboProduct4.Text = rsset.Item("ProductName4").ToString
                cboBatch4.Text = rsset.Item("BatchNo4").ToString
                txtQty4.Text = rsset.Item("Qty4").ToString
                txtReturnQty4.Text = rsset.Item("ReturnQty4").ToString
                cboProduct5.Text = rsset.Item("ProductName5").ToString
                cboBatch5.Text = rsset.Item("BatchNo5").ToString
                txtQty5.Text = rsset.Item("Qty5").ToString
                txtReturnQty5.Text = rsset.Item("ReturnQty5").ToString
                ' Goes through Val so an empty or null Payment gives 0 rather than an error. For
                ' example "12.5" becomes "12.50" and "" becomes "0.00".
                txtPayment.Text = Format(CDec(Val(rsset.Item("Payment").ToString)), "0.00")
                txtRemarks.Text = rsset.Item("Remarks").ToString
                da.Dispose()
                ds.Dispose()
            Else
                ClearText()
            End If
            txtformat()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub ClearText()
        ' In fast track the salesman and the five product, batch and quantity fields are kept, so
        ' the next entry reuses the previous lines. Otherwise all of them are cleared.
        If MDIForm2.chkFastTrack.Checked = False Then
            cboSalesMan.Text = ""
            cboProduct1.Text = ""
            cboBatch1.Text = ""
            txtQty1.Text = "1"
            txtReturnQty1.Text = "1"
            cboProduct2.Text = ""
            cboBatch2.Text = ""
            txtQty2.Text = ""
            txtReturnQty2.Text = ""
            cboProduct3.Text = ""
            cboBatch3.Text = ""
            txtQty3.Text = ""
            txtReturnQty3.Text = ""
            cboProduct4.Text = ""
            cboBatch4.Text = ""
            txtQty4.Text = ""
            txtReturnQty4.Text = ""
            cboProduct5.Text = ""
            cboBatch5.Text = ""
            txtQty5.Text = ""
            txtReturnQty5.Text = ""
        End If
        txtEntryNo.Text = ""
        AccountNo = ""
        cboAccountName.Text = ""
        lblAddress.Text = ""
        ' Repeated outside the If so that fast track also resets line one to a quantity and return
        ' quantity of 1.
        txtQty1.Text = "1"
        txtReturnQty1.Text = "1"
        txtPayment.Text = ""
        txtRemarks.Text = ""
    End Sub
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSave.Enabled = True
        ' Marks insert mode for the save; CmdUpdate_Click sets the same flag to False.
        flagInsert = True
        OnlyRead(False)
        EnabledTruePanel1(True)
        ' The fields are cleared before AutoCode runs, so the clearing cannot undo what AutoCode
        ' sets.
        ClearText()
        AutoCode()
        dtpDated.Value = MDIForm2.dtpToday.Text
        lblMsg.Text = ""
        ' Fast track skips the salesman and starts at the account.
        If MDIForm2.chkFastTrack.Checked = True Then
            cboAccountName.Focus()
        Else
            cboSalesMan.Focus()
        End If
    End Sub
    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' txtformat runs first so the checks below see the formatted text.
        txtformat()
        retailSavePassedChecks = False
        ' A chain of checks where the first failure shows a message, focuses the field and skips
        ' Save. Line two is checked only when a product is entered on it, lines three to five are
        ' never checked, and return quantities are not checked. For example, product 2 "X" with no
        ' batch shows the batch message, and the flag stays False.
        If cboAccountName.Text = "" Then
            MsgBox("Please select Account Name")
            cboAccountName.Focus()
        ElseIf cboProduct1.Text = "" Then
            MsgBox("Please select Product Name")
            cboProduct1.Focus()
        ElseIf cboBatch1.Text = "" Then
            MsgBox("Please select Batch No.")
            cboBatch1.Focus()
        ElseIf txtQty1.Text = "" Then
            MsgBox("Please enter Qty.")
            txtQty1.Focus()
        ElseIf cboProduct2.Text <> "" Then
            If cboBatch2.Text = "" Then
                MsgBox("Please select Batch No.")
                cboBatch2.Focus()
                Exit Sub
            ElseIf txtQty2.Text = "" Then
                MsgBox("Please enter Qty.")
                txtQty2.Focus()
                Exit Sub
            End If
            retailSavePassedChecks = True
            Save()
        Else
            retailSavePassedChecks = True
            Save()
        End If
    End Sub
    Private Sub SMS()
        ' Nothing is sent when the network is unavailable. An empty SMSURL after SMSAuthetication
        ' also skips the sending and the SMS flag update.
        If My.Computer.Network.IsAvailable = True Then
            SMSPages = "Retail Sale"
            SMSAuthetication()
            If SMSURL <> "" Then
                ' Must run before the message is built, since it fills BalanceJar and BalanceAmt.
                Balance()
                ' Each value is escaped, so spaces or & in a name cannot break the query string.
                ' For example "A & B" becomes "A%20%26%20B".
                SMSMessage = "&F1=" & Uri.EscapeDataString(cboAccountName.Text) & "" + "&F2=" & Uri.EscapeDataString(txtQty1.Text) & "" + "&F3=" & Uri.EscapeDataString(txtReturnQty1.Text) & "" + "&F4=" & Uri.EscapeDataString(txtPayment.Text) & "" + "&F5=" & Uri.EscapeDataString(BalanceJar) & "" + "&F6=" & Uri.EscapeDataString(BalanceAmt)
                SendSMS()
                ' After SendSMS returns, the entry is marked SMS='Y' by its entry number.
                getSQLResult("Update tblRetailSale set SMS='Y' where EntryNo='" & txtEntryNo.Text.Replace("'", "''") & "'", False)
            End If
        Else
            MsgBox("SMS could not be sent due to Internet is not connected.")
        End If
    End Sub
    Private Sub Balance()
        ' Totals every sale of the account across all five lines. Sums over no rows give null,
        ' which Val turns into 0.
        mytable = getSQLResult("select Sum(Qty1),Sum(Qty2),Sum(Qty3),Sum(Qty4),Sum(Qty5),Sum(ReturnQty1),Sum(ReturnQty2),Sum(ReturnQty3),Sum(ReturnQty4),Sum(ReturnQty5),Sum(Payment) from tblRetailSale where AccountName='" & cboAccountName.Text.Replace("'", "''") & "'", False)
        ' Var1 holds total quantity sold, Var2 total returned and Var4 total paid.
        Var1 = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString) + Val(mytable.Rows(0).Item(3).ToString) + Val(mytable.Rows(0).Item(4).ToString)
        Var2 = Val(mytable.Rows(0).Item(5).ToString) + Val(mytable.Rows(0).Item(6).ToString) + Val(mytable.Rows(0).Item(7).ToString) + Val(mytable.Rows(0).Item(8).ToString) + Val(mytable.Rows(0).Item(9).ToString)
        Var4 = Val(mytable.Rows(0).Item(10).ToString)
        BalanceJar = Val(Var1) - Val(Var2)
        ' The rate comes only from the first stock row for line one's product, less CashDisc; with
        ' no stock row it is 0.
        mytable = getSQLResult("select SRateA from tblStockMaster where ProductName='" & cboProduct1.Text.Replace("'", "''") & "'", False)
        If (mytable.Rows.Count > 0) Then
            Var3 = Val(mytable.Rows(0).Item(0).ToString) - Val(CashDisc)
        Else
            Var3 = "0.00"
        End If
        ' The amount uses the quantity sold, not net of returns. For example: sold 10, returned 4,
        ' paid 300, SRateA 40 and CashDisc 5 give BalanceJar 6, Var3 35, Var5 350 and BalanceAmt
        ' 50.
        Var5 = Val(Var1) * Val(Var3)
        BalanceAmt = Val(Var5) - Val(Var4)
    End Sub
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' When ExitAlert is "True", MsgExitWindow asks first and the form closes only on Yes.
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                Close()
                Dispose()
            End If
        Else
            Close()
            Dispose()
        End If
    End Sub
    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        delete()
    End Sub
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' Edit mode keeps the loaded record in the fields, unlike CmdNew_Click, which clears them.
        flagInsert = False
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSave.Enabled = True
        OnlyRead(False)
        EnabledTruePanel1(True)
        lblMsg.Text = ""
        txtQty1.Focus()
    End Sub
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        gridView.Visible = True
        cmdClose.Visible = True
        ' Esc now closes the grid instead of the form; cmdClose_Click restores cmdExit.
        CancelButton = cmdClose
        lblMsg.Text = ""
        fillgrid()
        gridView.Focus()
    End Sub
    ''' <summary>
    ''' Both clicks and current-cell changes call GridClick, so moving through the grid by keyboard
    ''' also loads rows.
    ''' </summary>
    Private Sub gridView_Click(ByVal sender As Object, ByVal e As EventArgs) Handles gridView.Click
        GridClick()
    End Sub
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False
        cmdClose.Visible = False
        txtQty1.Focus()
        CancelButton = cmdExit
    End Sub
    ''' <summary>
    ''' Returns to browse mode, reversing the button and read-only states set by CmdNew_Click and
    ''' CmdUpdate_Click.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdGrid.Enabled = True
        cmdSave.Enabled = False
        OnlyRead(True)
        EnabledTruePanel1(False)
    End Sub
    Private Sub cboSalesMan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesMan.GotFocus
        ' The salesman list is reloaded from tblGeneralMaster every time the combo gets focus,
        ' then opened.
        FillCombo(cboSalesMan, conSoft, "Select Name from tblGeneralMaster where Groupp ='Sales Man' order by Name", "Name", "")
        cboSalesMan.DroppedDown = True
    End Sub
    Private Sub dtpDated_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDated.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub
    Private Sub cboSalesMan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesMan.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboAccountName.Focus()
        End If
    End Sub
    Private Sub txtQty1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtReturnQty1.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboSalesMan.Focus()
        End If
    End Sub
    Private Sub txtReturnQty1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtReturnQty1.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' In fast track, Enter skips to payment when line two has no product and otherwise
            ' goes to its quantity. Without fast track it goes to product two.
            If MDIForm2.chkFastTrack.Checked = True Then
                If cboProduct2.Text = "" Then
                    txtPayment.Focus()
                Else
                    txtQty2.Focus()
                End If
            Else
                cboProduct2.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            txtQty1.Focus()
        End If
    End Sub
    Private Sub txtPayment_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPayment.KeyDown
        ' The flag is set for any key except top-row digits without Shift, numpad digits,
        ' Backspace, Decimal and period. txtPayment_KeyPress then swallows that key's character.
        nonNumberEntered = False
        If (e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9) OrElse e.Shift Then
            If (e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If MDIForm2.chkFastTrack.Checked = True Then
                ' In fast track, Enter saves and, only if the checks passed, starts the next entry
                ' at once.
                CmdSave_Click(Me, e)
                If retailSavePassedChecks Then CmdNew_Click(Me, e)
            Else
                txtRemarks.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            txtQty1.Focus()
        End If
    End Sub
    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtPayment.Focus()
        End If
    End Sub
    Private Sub txtPayment_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPayment.KeyPress
        ' KeyPress follows KeyDown for the same key, so the flag set there decides whether the
        ' character is dropped.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
    Private Sub cmdTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboTransfer.Click
        ' Shown as an MDI child of MDIForm2.
        frmRetailSaleTransfer.MdiParent = MDIForm2
        frmRetailSaleTransfer.Show()
    End Sub
    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        ' Opening the list on focus lets arrow keys pick an account at once.
        cboAccountName.DroppedDown = True
    End Sub
    Private Sub cboAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If MDIForm2.chkFastTrack.Checked = True Then
                txtQty1.Focus()
            Else
                cboProduct1.Focus()
            End If
        ElseIf e.KeyCode = Keys.Left Then
            dtpDated.Focus()
        ElseIf e.KeyCode = Keys.F11 Then
            ' F11 reloads the list with Sundry Debtors accounts that have DeleteMode 'N' and a
            ' Status other than 'Close'.
            FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N' and Status<>'Close' order by AccountName", "AccountName", "")
        End If
    End Sub
End Class
