''' <summary>
''' Renumbers sales invoices and cash book entries in date order. The Go button checks that both
''' typed invoice numbers exist for the chosen group, asks for confirmation and a password, and then
''' calls Reconciliation. The cash book button asks the same and then calls ReconciliationCashBook.
''' Both routines make two passes over one fetched table: the first gives each row a temporary
''' "~index" number, and the second replaces it with the final number. The shared fields Var5 to
''' Var8 carry the old number, new number, date and name between each loop and its increment helper,
''' which builds the next number from Var6.
''' </summary>
Public Class frmResetInvNoCashBookNo

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' When ExitAlert is "True", the form closes only if Answer is Yes after MsgExitWindow.
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Dim Result As DialogResult
        ' The uppercased start text is also what Reconciliation writes as the first new number.
        txtInvNoStart.Text = UCase(txtInvNoStart.Text)
        txtInvNoEnd.Text = UCase(txtInvNoEnd.Text)

        ' The group text is part of the check, so a number that exists only under another group is
        ' rejected.
        If isidexist("select count(InvNo) from tblSalesMaster where InvNo = '" & SqlText(txtInvNoStart.Text) & "' and DetailsFrom='" & SqlText(cboDetailsFrom.Text) & "' ") = False Then
            MsgBox("Invalid Inv No. Start")
            txtInvNoStart.Focus()
            Exit Sub
        End If

        If isidexist("select count(InvNo) from tblSalesMaster where InvNo = '" & SqlText(txtInvNoEnd.Text) & "' and DetailsFrom='" & SqlText(cboDetailsFrom.Text) & "' ") = False Then
            MsgBox("Invalid Inv No. End")
            txtInvNoEnd.Focus()
            Exit Sub
        End If

        ' The second button, No, is the default, so pressing Enter cancels.
        Result = MessageBox.Show("Do you want to Reconciliation Invoice?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If Result = DialogResult.No Then
            Exit Sub
        End If
        If InputBox("Please enter password.", "PATH") = Password Then
            ' The success message is set without checking what the updates did.
            Reconciliation()
            lblMsg.Text = "Update successfully."
        Else
            MsgBox("Invalid Password")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Doubles single quotes so a value can sit inside a quoted SQL string.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Writes a date as year-month-day text that reads the same under any regional setting.
    ''' </summary>
    Private Function DateLiteral(ByVal value As Object) As String
        If TypeOf value Is Date Then
            Return CDate(value).ToString("yyyy-MM-dd HH:mm:ss", System.Globalization.CultureInfo.InvariantCulture)
        End If
        ' A value that is not a Date is passed through as its own text.
        Return value.ToString
    End Function

    ''' <summary>
    ''' Renumbers the chosen invoices in date order. The first row gets the typed start number and
    ''' each later row gets the previous new number plus one. The old number, date and account name
    ''' pick out the rows, so master, details and dues change together. Each row first takes a
    ''' temporary number, so a new number never meets an old one that is still to be changed.
    ''' </summary>
    Private Sub Reconciliation()
        ' InvNo is compared as text, so the range follows string order. Rows are taken by date and
        ' then number, and that order sets the new numbering.
        mytable = getSQLResult("Select InvNo,Dated,AccountName from tblSalesMaster where DetailsFrom='" & SqlText(cboDetailsFrom.Text) & "'   and  InvNo >='" & SqlText(txtInvNoStart.Text) & "' and InvNo <= '" & SqlText(txtInvNoEnd.Text) & "' order by Dated,InvNo ", False)
        For i = 0 To mytable.Rows.Count - 1
            Var5 = mytable.Rows(i)(0).ToString
            Var7 = DateLiteral(mytable.Rows(i)(1))
            Var8 = mytable.Rows(i)(2).ToString
            ' The row index keeps each temporary number distinct within this run.
            Var6 = "~" & i

            getSQLResult("Update tblSalesMaster set InvNo='" + SqlText(Var6) + "' where InvNo='" + SqlText(Var5) + "' and Dated=#" + Var7 + "# and AccountName='" + SqlText(Var8) + "'", False)
            getSQLResult("Update tblSalesDetails set InvNo='" + SqlText(Var6) + "' where InvNo='" + SqlText(Var5) + "' and Dated=#" + Var7 + "# and AccountName='" + SqlText(Var8) + "'", False)
            ' Dues rows must also match the current FYear and DF 'Sales'.
            getSQLResult("Update tblDuesMaster set InvNo='" + SqlText(Var6) + "' where InvNo='" + SqlText(Var5) + "'  and FYear='" & FYear & "' and DF='Sales'  and Dated=#" + Var7 + "# and AccountName='" + SqlText(Var8) + "'", False)
        Next

        For i = 0 To mytable.Rows.Count - 1
            ' Row i is found again by its temporary number, so both loops must walk the same
            ' mytable rows.
            Var5 = "~" & i
            Var7 = DateLiteral(mytable.Rows(i)(1))
            Var8 = mytable.Rows(i)(2).ToString

            If i = 0 Then
                Var6 = txtInvNoStart.Text
            Else
                Autocode()
            End If

            getSQLResult("Update tblSalesMaster set InvNo='" + SqlText(Var6) + "' where InvNo='" + SqlText(Var5) + "' and Dated=#" + Var7 + "# and AccountName='" + SqlText(Var8) + "'", False)
            getSQLResult("Update tblSalesDetails set InvNo='" + SqlText(Var6) + "' where InvNo='" + SqlText(Var5) + "' and Dated=#" + Var7 + "# and AccountName='" + SqlText(Var8) + "'", False)
            getSQLResult("Update tblDuesMaster set InvNo='" + SqlText(Var6) + "' where InvNo='" + SqlText(Var5) + "'  and FYear='" & FYear & "' and DF='Sales'  and Dated=#" + Var7 + "# and AccountName='" + SqlText(Var8) + "'", False)

        Next

    End Sub
    Private Sub Autocode()
        Var3 = SalesPrefix.Length + 1
        Var4 = SalesPrefix.Length + 2
        ' Reads the digits after the prefix and one more character. For example, with prefix "S"
        ' and Var6 "S/00012", Var4 is 3, so Var1 is "00012" and Var2 is "S/".
        Var1 = Mid(Var6, Var4, Var6.Length)
        Var2 = Mid(Var6, 1, Var3)
        ' Adds one to the digits, so "00012" becomes 13 and is then padded to "00013", giving
        ' "S/00013".
        Var3 = Var1 + 1
        Var1 = Format(CInt(Var3), "00000")
        Var6 = Var2 + Var1
    End Sub

    Private Sub frmResetInvNoCashBookNo_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' When SecurityAlert is "Yes", groups with Status 'Hide' are also left out of the list.
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and  Status<>'No' order by Name ", "Name", "")
        End If

        lblMsg.Text = ""
    End Sub

    Private Sub cmdCashBookReconciliation_Click(sender As Object, e As EventArgs) Handles cmdCashBookReconciliation.Click
        Dim Result As DialogResult
        Result = MessageBox.Show("Do you want to Reconciliation CashBook Entry No?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If Result = DialogResult.No Then
            Exit Sub
        End If
        If InputBox("Please enter password.", "PATH") = Password Then
            ReconciliationCashBook()
            lblMsg.Text = "Update successfully."
        Else
            MsgBox("Invalid Password")
            Exit Sub
        End If
    End Sub

    Private Sub ReconciliationCashBook()
        ' Every cash book row is renumbered; no range or group limits the selection.
        mytable = getSQLResult("Select EntryNo,Dated,AcName from tblCashBook order by Dated,EntryNo ", False)
        For i = 0 To mytable.Rows.Count - 1
            Var5 = mytable.Rows(i)(0).ToString
            Var7 = DateLiteral(mytable.Rows(i)(1))
            Var8 = mytable.Rows(i)(2).ToString
            Var6 = "~" & i

            getSQLResult("Update tblCashBook set EntryNo='" + SqlText(Var6) + "' where EntryNo='" + SqlText(Var5) + "' and Dated=#" + Var7 + "# and AcName='" + SqlText(Var8) + "'", False)
        Next

        For i = 0 To mytable.Rows.Count - 1
            Var5 = "~" & i
            Var7 = DateLiteral(mytable.Rows(i)(1))
            Var8 = mytable.Rows(i)(2).ToString

            If i = 0 Then
                ' Numbering always restarts at M0000001, whatever numbers the rows held before.
                Var6 = "M0000001"
            Else
                AutocodeCashBook()
            End If

            getSQLResult("Update tblCashBook set EntryNo='" + SqlText(Var6) + "' where EntryNo='" + SqlText(Var5) + "' and Dated=#" + Var7 + "# and AcName='" + SqlText(Var8) + "'", False)


        Next

    End Sub
    Private Sub AutocodeCashBook()
        ' Drops the leading character and keeps the digits. For example, "M0000009" becomes
        ' "0000009", Val gives 9, and the result is "M0000010".
        Var6 = Mid(Var6, 2, Var6.Length)
        Var6 = "M" & Format(CInt(Val(Var6) + 1), "0000000")
    End Sub
End Class
