Imports System.Data.OleDb

Partial Public Class frmCashBook
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the filter for the account list from the chosen category. Each of the eight listed
    ''' groups becomes a Groupp match, and any other text leaves the filter empty. The second step
    ''' then appends the DeleteMode and Status conditions. When SecurityAlert is "Yes", hidden
    ''' accounts are also left out.
    ''' </summary>
    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        If cboCategory.Text = "Sundry Debtors" Then
            Where = " Groupp='Sundry Debtors' "
        ElseIf cboCategory.Text = "Sundry Creditors" Then
            Where = " Groupp='Sundry Creditors' "
        ElseIf cboCategory.Text = "Bank A/c" Then
            Where = " Groupp='Bank A/c' "
        ElseIf cboCategory.Text = "Capital A/c" Then
            Where = " Groupp='Capital A/c' "
        ElseIf cboCategory.Text = "Direct Expenses" Then
            Where = " Groupp='Direct Expenses' "
        ElseIf cboCategory.Text = "Fixed Assets" Then
            Where = " Groupp='Fixed Assets' "
        ElseIf cboCategory.Text = "Indirect Expenses" Then
            Where = " Groupp='Indirect Expenses' "
        ElseIf cboCategory.Text = "Loan A/c" Then
            Where = " Groupp='Loan A/c' "
        Else
            Where = ""
        End If
        ' "All" replaces the filter outright, so no group condition applies and only the delete
        ' and status conditions remain.
        If cboCategory.Text = "All" Then
            If SecurityAlert = "Yes" Then
                Where = "DeleteMode='N' and Status<>'Close' and Status<>'Hide'  "
            Else
                Where = "DeleteMode='N' and Status<>'Close' "
            End If
        Else
            If SecurityAlert = "Yes" Then
                Where = Where & " and DeleteMode='N' and Status<>'Close' and Status<>'Hide'  "
            Else
                Where = Where & " and DeleteMode='N' and Status<>'Close' "
            End If
        End If
        ' The list is refilled on every category change, so the account names follow the current
        ' category.
        FillCombo(cboAccountName, conSoft, "select AccountName from tblAccountMaster  where  " & Where & " order by AccountName ", "AccountName", "")
    End Sub


    ''' <summary>
    ''' Locks one amount box by the account's group. A Sundry Debtors account can only be credited
    ''' here and a Sundry Creditors account only debited. Accounts of any other group may use both
    ''' boxes.
    ''' </summary>
    Private Sub lblDebit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblDebit.GotFocus
        If AcGroup = "Sundry Debtors" Then
            txtDebit.ReadOnly = True
            txtCredit.ReadOnly = False
        ElseIf AcGroup = "Sundry Creditors" Then
            txtDebit.ReadOnly = False
            txtCredit.ReadOnly = True
        Else
            txtDebit.ReadOnly = False
            txtCredit.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Same rule as lblDebit_GotFocus, so focusing either label leaves the boxes in the same lock
    ''' state.
    ''' </summary>
    Private Sub lblCredit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblCredit.GotFocus
        If AcGroup = "Sundry Debtors" Then
            txtDebit.ReadOnly = True
            txtCredit.ReadOnly = False
        ElseIf AcGroup = "Sundry Creditors" Then
            txtDebit.ReadOnly = False
            txtCredit.ReadOnly = True
        Else
            txtDebit.ReadOnly = False
            txtCredit.ReadOnly = False
        End If
    End Sub

    ''' <summary>
    ''' Only a CashBookControlRoom value of "True" avoids the permission message.
    ''' </summary>
    Private Sub PicControlRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicControlRoom.Click
        If CashBookControlRoom = "True" Then

        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Enter with a non-empty search text runs the same path as the Search button, and an empty
    ''' text is ignored.
    ''' </summary>
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtSearch.Text <> "" Then
                cmdSearch_Click(Me, e)
            End If
        End If
    End Sub

    ''' <summary>
    ''' The invoice list is rebuilt every time the box gains focus. Rice Meal firms see this
    ''' account's paddy purchases still marked Unpaid. Other firms first run FillDuesAdjust and then
    ''' see dues with FullPaid='N'. The list then drops open.
    ''' </summary>
    Private Sub cboAdjustInvNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAdjustInvNo.GotFocus
        If CompanyNature = "Rice Meal" Then
            FillCombo(cboAdjustInvNo, conSoft, "select InvNo from tblPurchasePaddy where AccountNo='" & AcNo & "' and Status='Unpaid' order by InvNo ", "InvNo", "")
        Else
            FillDuesAdjust()
            FillCombo(cboAdjustInvNo, conSoft, "select InvNo from tblDuesMaster  where AccountNo='" & AcNo & "' and FullPaid='N' order by InvNo ", "InvNo", "")
        End If
        cboAdjustInvNo.DroppedDown = True
    End Sub
    ''' <summary>
    ''' On Enter for a Rice Meal firm, the amount shown in lblAmount is added to the debit, so a
    ''' debit of 100.00 with an amount of 250.00 becomes 350.00. The purchase is marked 'Processing'
    ''' so it drops out of the Unpaid list, and its number is added to the remarks. The remarks
    ''' start with the 12-character "Challan No. " and later numbers follow after commas, which is
    ''' the layout UpdatePurchasePaddy skips and splits.
    ''' </summary>
    Private Sub cboAdjustInvNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAdjustInvNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If CompanyNature = "Rice Meal" Then
                txtRemarks.ReadOnly = True
                txtDebit.Text = Format(CDec(Val(txtDebit.Text) + Val(lblAmount.Text)), "0.00")
                getSQLResult("Update tblPurchasePaddy set Status='Processing' where InvNo='" & Replace(cboAdjustInvNo.Text, "'", "''") & "'", False)
                If txtRemarks.Text = "" Then
                    txtRemarks.Text = "Challan No. " & cboAdjustInvNo.Text
                Else
                    txtRemarks.Text = txtRemarks.Text & "," & cboAdjustInvNo.Text
                End If
                ' Focus goes to the remarks and back so that GotFocus fires again. The list is
                ' then refilled without the challan just set to Processing and drops open for the
                ' next pick.
                txtRemarks.Focus()
                cboAdjustInvNo.Focus()
            Else
                txtRemarks.Focus()
            End If

        ElseIf e.KeyCode = Keys.Left Then
            txtDisc.Focus()
        ElseIf e.KeyCode = Keys.F11 Then
            txtDebit.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Shows the date and outstanding amount of the selected invoice. Rice Meal reads the
    ''' purchase's NetPayable as it is. Otherwise the due is reduced by cash book entries already
    ''' adjusted against it. For Sundry Debtors this is the bill's Debit less summed Credits, so
    ''' 1000 less 400 gives 600.00. For Sundry Creditors it is the bill's Credit less summed Debits.
    ''' </summary>
    Private Sub cboAdjustInvNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAdjustInvNo.SelectedIndexChanged
        If CompanyNature = "Rice Meal" Then
            mytable = getSQLResult("Select Dated,NetPayable from tblPurchasePaddy where AccountNo='" & AccountNo & "' and InvNo='" & Replace(cboAdjustInvNo.Text, "'", "''") & "'  ", False)
            If mytable.Rows.Count > 0 Then
                lblDated.Text = Format(CDate(mytable.Rows(0).Item(0).ToString), "dd-MMM-yy")
                lblAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            Else
                lblDated.Text = ""
                lblAmount.Text = "0.00"
            End If
        Else
            mytable = getSQLResult("Select Debit,Credit,Dated from tblDuesMaster where AccountNo='" & AccountNo & "' and InvNo='" & Replace(cboAdjustInvNo.Text, "'", "''") & "'  ", False)
            If mytable.Rows.Count > 0 Then
                lblDated.Text = Format(CDate(mytable.Rows(0).Item(2).ToString), "dd-MMM-yy")
                If AcGroup = "Sundry Debtors" Then
                    Var1 = Val(mytable.Rows(0).Item(0).ToString)
                    mytable = getSQLResult("Select Sum(Credit) from tblCashBook where AcNo='" & AccountNo & "' and AdjustInvNo='" & Replace(cboAdjustInvNo.Text, "'", "''") & "'  ", False)
                    ' When no cash book rows match, the sum comes back null, its text is empty and
                    ' Val turns it into 0, so nothing counts as paid.
                    Var2 = Val(mytable.Rows(0).Item(0).ToString)
                    lblAmount.Text = Format(CDec(Val(Var1) - Val(Var2)), "0.00")
                ElseIf AcGroup = "Sundry Creditors" Then
                    Var1 = Val(mytable.Rows(0).Item(1).ToString)
                    mytable = getSQLResult("Select Sum(Debit) from tblCashBook where AcNo='" & AccountNo & "' and AdjustInvNo='" & Replace(cboAdjustInvNo.Text, "'", "''") & "'  ", False)
                    Var2 = Val(mytable.Rows(0).Item(0).ToString)
                    lblAmount.Text = Format(CDec(Val(Var1) - Val(Var2)), "0.00")
                Else
                    lblAmount.Text = ""
                End If
            Else
                lblAmount.Text = ""
            End If
        End If
    End Sub
    ''' <summary>
    ''' Flags every key that is not a top-row or keypad digit, Backspace or the keypad decimal, so
    ''' the KeyPress handler can drop the character. Shift with a top-row digit counts as
    ''' non-numeric, which refuses symbols such as "!". The period on the main keyboard is outside
    ''' the allowed set. The nonNumberEntered flag is shared with the txtInterest handlers.
    ''' </summary>
    Private Sub txtGST_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGST.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        nonNumberEntered = True
                    End If
                End If
            End If
        End If

        ' Enter moves on to the debit and Up returns to the remarks.
        If e.KeyCode = Keys.Enter Then
            txtDebit.Focus()
        End If

        If e.KeyCode = Keys.Up Then
            txtRemarks.Focus()
        End If
    End Sub

    ''' <summary>
    ''' KeyDown runs before KeyPress for the same key, so the flag set there decides here whether
    ''' the character is kept.
    ''' </summary>
    Private Sub txtGST_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGST.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control since it is non-numerical.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the same digit filter as txtGST. Enter leads to txtGSTOn, giving the entry order
    ''' interest, GST-on, GST and then debit.
    ''' </summary>
    Private Sub txtInterest_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInterest.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        nonNumberEntered = True
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            txtGSTOn.Focus()
        End If
    End Sub

    Private Sub txtInterest_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtInterest.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control since it is non-numerical.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Opens the invoice adjustment panel only when a debit or credit amount is present. It then
    ''' shows the rows already stored under this entry number and clears the input fields for a new
    ''' row.
    ''' </summary>
    Private Sub cmdAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdjust.Click
        If Val(txtCredit.Text) = "0" And Val(txtDebit.Text) = "0" Then
            MsgBox("Please enter Amount.")
            Exit Sub
        End If
        PanelAdjustment.Visible = True
        FillgridAdjust()
        cboCompany.Text = ""
        cboInvNo.Text = ""
        txtAmount.Text = "0.00"
        txtBillDate.Text = ""
        txtBillAmount.Text = "0.00"
        txtPaidAmount.Text = "0.00"
        txtBalance.Text = "0.00"
    End Sub

    ''' <summary>
    ''' The company list is refilled and its text cleared on every focus, so each visit starts with
    ''' a fresh pick.
    ''' </summary>
    Private Sub cboCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.GotFocus
        FillCombo(cboCompany, conSoft, "Select Name from tblGeneralMaster where Groupp='Company' order by Name", "Name", "")
        cboCompany.Text = ""
        cboCompany.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Works like cboAdjustInvNo_GotFocus. When a company is chosen, the dues list is narrowed to
    ''' that company, and an empty company lists every unpaid due of the account.
    ''' </summary>
    Private Sub cboInvNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboInvNo.GotFocus
        If CompanyNature = "Rice Meal" Then
            FillCombo(cboInvNo, conSoft, "select InvNo from tblPurchasePaddy where AccountNo='" & AcNo & "' and Status='Unpaid' order by InvNo ", "InvNo", "")
        Else
            FillDuesAdjust()
            If cboCompany.Text = "" Then
                FillCombo(cboInvNo, conSoft, "select InvNo from tblDuesMaster  where AccountNo='" & AcNo & "' and FullPaid='N' order by InvNo ", "InvNo", "")
            Else
                FillCombo(cboInvNo, conSoft, "select InvNo from tblDuesMaster  where AccountNo='" & AcNo & "' and FullPaid='N' and Company='" & Replace(cboCompany.Text, "'", "''") & "' order by InvNo ", "InvNo", "")
            End If
        End If
        cboInvNo.Text = ""
        cboInvNo.DroppedDown = True
    End Sub

    Private Sub cboCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCompany.KeyDown
        If e.KeyCode = Keys.Enter Then
        End If
    End Sub

    Private Sub cboInvNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboInvNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAmount.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter in the amount box adds the row, the same as pressing Add.
    ''' </summary>
    Private Sub txtAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdAdd_Click(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Checks that an invoice is chosen, the amount is non-zero and it does not exceed the balance
    ''' set by cboInvNo_SelectedIndexChanged. It then stores one adjustment row keyed by the entry
    ''' number. The grid and total are refreshed and the amount is reset, ready for the next
    ''' invoice.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        If cboInvNo.Text = "" Then
            MsgBox("Please Select Inv No")
            cboInvNo.Focus()
            Exit Sub
        End If
        If Val(txtAmount.Text) = "0" Then
            MsgBox("Please enter Amount")
            txtAmount.Focus()
            Exit Sub
        End If
        If Val(txtAmount.Text) > Val(txtBalance.Text) Then
            MsgBox("Amount is greater than balance.")
            txtAmount.Focus()
            Exit Sub
        End If
        strQuery = "Insert into tblCashBookAdjust (EntryNo,Dated,Groupp,AccountNo,AccountName,Company,InvNo,Amount) values ('" &
                   Replace(txtEntryNo.Text, "'", "''") & "','" & dtpDated.Text & "','" & AcGroup & "','" & AcNo & "','" &
                   Replace(cboAccountName.Text, "'", "''") & "','" & Replace(cboCompany.Text, "'", "''") & "','" & Replace(cboInvNo.Text, "'", "''") & "','" & Replace(txtAmount.Text, "'", "''") & "')"
        getSQLResult(strQuery, False)
        FillgridAdjust()
        txtAmount.Text = "0.00"
        txtAmount.Focus()
    End Sub
    ''' <summary>
    ''' Lists this entry's adjustment rows with fixed widths of 200, 150 and 150 for company,
    ''' invoice and amount. The rows' sum goes into lblTotal, where an empty sum shows as 0.00.
    ''' cmdCloseAdjust and cmdEdit compare that total with the credit.
    ''' </summary>
    Private Sub FillgridAdjust()
        strQuery = "select Company,InvNo,Amount from tblCashBookAdjust  where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "' order by InvNo"
        mytable = getSQLResult(strQuery, False)
        gridAdjustment.DataSource = mytable
        Dim colWidth(2) As Integer
        colWidth(0) = 200
        colWidth(1) = 150
        colWidth(2) = 150
        SetGridColWidth(mytable, gridAdjustment, colWidth, "Rahul")
        gridAdjustment.ReadOnly = True
        mytable = getSQLResult("select Sum(Amount) from tblCashBookAdjust  where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "'", False)
        lblTotal.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
    End Sub
    ''' <summary>
    ''' Works like cboAdjustInvNo_SelectedIndexChanged for the non-Rice-Meal case, but the paid
    ''' figure also adds tblCashBookAdjust amounts for the invoice across all entries. For example,
    ''' a bill of 1000 with earlier credits of 300 and adjustment rows of 200 gives paid 500.00 and
    ''' balance 500.00. The Rice Meal branch fills lblDated and lblAmount, not the bill fields.
    ''' </summary>
    Private Sub cboInvNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboInvNo.SelectedIndexChanged
        If CompanyNature = "Rice Meal" Then
            mytable = getSQLResult("Select Dated,NetPayable from tblPurchasePaddy where AccountNo='" & AccountNo & "' and InvNo='" & Replace(cboInvNo.Text, "'", "''") & "'  ", False)

            If mytable.Rows.Count > 0 Then
                lblDated.Text = Format(CDate(mytable.Rows(0).Item(0).ToString), "dd-MMM-yy")
                lblAmount.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            Else
                lblDated.Text = ""
                lblAmount.Text = "0.00"
            End If
        Else
            mytable = getSQLResult("Select Debit,Credit,Dated from tblDuesMaster where AccountNo='" & AccountNo & "' and InvNo='" & Replace(cboInvNo.Text, "'", "''") & "'  ", False)
            If mytable.Rows.Count > 0 Then
                txtBillDate.Text = Format(CDate(mytable.Rows(0).Item(2).ToString), "dd-MMM-yy")
                If AcGroup = "Sundry Debtors" Then
                    Var1 = Val(mytable.Rows(0).Item(0).ToString)
                    txtBillAmount.Text = Format(CDec(Val(Var1)), "0.00")
                    mytable = getSQLResult("Select Sum(Credit) from tblCashBook where AcNo='" & AccountNo & "' and AdjustInvNo='" & Replace(cboInvNo.Text, "'", "''") & "'  ", False)
                    Var2 = Val(mytable.Rows(0).Item(0).ToString)
                    mytable = getSQLResult("Select Sum(Amount) from tblCashBookAdjust where AccountNo='" & AccountNo & "' and InvNo='" & Replace(cboInvNo.Text, "'", "''") & "'  ", False)
                    Var2 = Val(Var2) + Val(mytable.Rows(0).Item(0).ToString)
                    txtPaidAmount.Text = Format(CDec(Val(Var2)), "0.00")
                    txtBalance.Text = Format(CDec(Val(Var1) - Val(Var2)), "0.00")
                ElseIf AcGroup = "Sundry Creditors" Then
                    Var1 = Val(mytable.Rows(0).Item(1).ToString)
                    txtBillAmount.Text = Format(CDec(Val(Var1)), "0.00")
                    mytable = getSQLResult("Select Sum(Debit) from tblCashBook where AcNo='" & AccountNo & "' and AdjustInvNo='" & Replace(cboInvNo.Text, "'", "''") & "'  ", False)
                    Var2 = Val(mytable.Rows(0).Item(0).ToString)
                    mytable = getSQLResult("Select Sum(Amount) from tblCashBookAdjust where AccountNo='" & AccountNo & "' and InvNo='" & Replace(cboInvNo.Text, "'", "''") & "'  ", False)
                    Var2 = Val(Var2) + Val(mytable.Rows(0).Item(0).ToString)
                    txtPaidAmount.Text = Format(CDec(Val(Var2)), "0.00")
                    txtBalance.Text = Format(CDec(Val(Var1) - Val(Var2)), "0.00")
                Else
                    lblAmount.Text = ""
                End If
                ' The amount starts at the full balance, so pressing Enter straight away settles
                ' the whole invoice.
                txtAmount.Text = txtBalance.Text
            Else
                lblAmount.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' A click and a cell change both load the selected row through GridClickAdjust.
    ''' </summary>
    Private Sub gridAdjustment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridAdjustment.Click
        GridClickAdjust()
    End Sub

    Private Sub gridAdjustment_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridAdjustment.CurrentCellChanged
        GridClickAdjust()
    End Sub

    ''' <summary>
    ''' The total is refreshed first so the check uses the stored rows. The panel stays open until
    ''' the rows sum exactly to the credit. A credit of 500.00 against a total of 450.00 shows the
    ''' mismatch and returns.
    ''' </summary>
    Private Sub cmdCloseAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCloseAdjust.Click
        FillgridAdjust()
        If Val(txtCredit.Text) <> Val(lblTotal.Text) Then
            MsgBox("Value Mismatch Credit Amount is (" & txtCredit.Text & ") and enter amount is (" & lblTotal.Text & ")")
            Exit Sub
        End If
        PanelAdjustment.Visible = False
        txtRemarks.Focus()
    End Sub

    ''' <summary>
    ''' Deletes the row that matches this entry number and the invoice currently in cboInvNo. The
    ''' grid and total are then refreshed.
    ''' </summary>
    Private Sub cmdDeleteAdjust_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteAdjust.Click
        strQuery = "Delete from tblCashBookAdjust where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "' and InvNo='" & Replace(cboInvNo.Text, "'", "''") & "'"
        getSQLResult(strQuery, False)
        FillgridAdjust()
        txtAmount.Text = "0.00"

    End Sub

    ''' <summary>
    ''' Rewrites the company and amount of the row for the current entry and invoice. No balance
    ''' check runs first. After saving, it warns if the total now exceeds the credit, but the change
    ''' is kept.
    ''' </summary>
    Private Sub cmdEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdEdit.Click
        If cboInvNo.Text = "" Then
            MsgBox("Please Select Inv No")
            cboInvNo.Focus()
            Exit Sub
        End If
        If Val(txtAmount.Text) = "0" Then
            MsgBox("Please enter Amount")
            txtAmount.Focus()
            Exit Sub
        End If
        strQuery = "Update tblCashBookAdjust Set Company='" & Replace(cboCompany.Text, "'", "''") & "',Amount='" & Replace(txtAmount.Text, "'", "''") & "' where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "' and InvNo='" & Replace(cboInvNo.Text, "'", "''") & "'"
        getSQLResult(strQuery, False)
        FillgridAdjust()
        If Val(txtCredit.Text) < Val(lblTotal.Text) Then
            MsgBox("You entered greater value from Credit Amount.")
        End If
        txtAmount.Text = "0.00"
    End Sub

    ''' <summary>
    ''' Enter moves on to the GST box, and Up goes back to the interest box.
    ''' </summary>
    Private Sub txtGSTOn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGSTOn.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtGST.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtInterest.Focus()
        End If
    End Sub

End Class
