' Looks up a retail sale by entry number, normalises the payment and quantity boxes, rebuilds the
' report table with per-customer, per-product sale figures, and refills the account list when a
' salesman is chosen. The search turns what the user typed into an entry number and hands a query
' to loadindividual. Calculate walks every Sundry Debtors account and every product, calling Total
' for each pair and writing rows to tblReports. The form-level variables Var1, Var2, Qty,
' ReturnQty and SalesMan carry values between these steps.
Partial Public Class frmRetailSale
    Inherits System.Windows.Forms.Form

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If txtSearch.Text <> "" Then
            ' Upper-casing first means a typed "r0000045" still takes the R branch and matches the
            ' stored entry number.
            txtSearch.Text = UCase(txtSearch.Text)
            Var1 = Mid(txtSearch.Text, 1, 1)
            If Var1 = "R" Then
                Call loadindividual("Select * from tblRetailSale where EntryNo='" + Replace(txtSearch.Text, "'", "''") + "'")
            Else
                ' The IsNumeric check keeps CDec below from throwing on text such as "abc".
                If Not IsNumeric(txtSearch.Text) Then
                    MsgBox("Please enter Entry No ")
                    txtSearch.Focus()
                    Exit Sub
                End If
                ' A plain number is padded to seven digits behind "R", so "45" becomes "R0000045".
                txtSearch.Text = "R" & Format(CDec(txtSearch.Text), "0000000")
                Call loadindividual("Select * from tblRetailSale where EntryNo='" + Replace(txtSearch.Text, "'", "''") + "'")
            End If

        Else
            MsgBox("Please enter Entry No ")
            txtSearch.Focus()

        End If
    End Sub

    Private Sub txtformat()
        If txtPayment.Text = "" Then
            txtPayment.Text = "0.00"
        Else
            ' Val reads the leading number and gives 0 for text it cannot parse, so "12.5" becomes
            ' "12.50" and "abc" becomes "0.00".
            txtPayment.Text = Format(CDec(Val(txtPayment.Text)), "0.00")
        End If

        ' Blank quantity boxes become "0" so later numeric reads of them never meet an empty
        ' string.
        If txtQty1.Text = "" Then txtQty1.Text = "0"
        If txtQty2.Text = "" Then txtQty2.Text = "0"
        If txtQty3.Text = "" Then txtQty3.Text = "0"
        If txtQty4.Text = "" Then txtQty4.Text = "0"
        If txtQty5.Text = "" Then txtQty5.Text = "0"

        If txtReturnQty1.Text = "" Then txtReturnQty1.Text = "0"
        If txtReturnQty2.Text = "" Then txtReturnQty2.Text = "0"
        If txtReturnQty3.Text = "" Then txtReturnQty3.Text = "0"
        If txtReturnQty4.Text = "" Then txtReturnQty4.Text = "0"
        If txtReturnQty5.Text = "" Then txtReturnQty5.Text = "0"

    End Sub

    Private Sub Calculate()
        ' Emptying tblReports first means the report holds only the rows written by this run.
        getSQLResultReports("Delete from tblReports", False)
        strQuery = "Select AccountNo,AccountName,SalesMan from tblAccountMaster where Groupp='Sundry Debtors' order by AccountName"
        mytable2 = getSQLResult(strQuery, False)
        For i = 0 To mytable2.Rows.Count - 1
            ' The account is put in cboAccountName.Text because the query below and the Insert
            ' read the name from there.
            cboAccountName.Text = mytable2.Rows(i).Item(1).ToString
            SalesMan = mytable2.Rows(i).Item(2).ToString
            ' Only the first product row written for each customer keeps the payment in Var2; every
            ' later product row stores "0.00".
            flagPayment = True
            ' Customers with no untransferred sales are skipped without reading the product list.
            If isidexist("select count(AccountName) from tblRetailSale where  AccountName = '" & Replace(cboAccountName.Text, "'", "''") & "' and Transfer='N' ") = True Then
                mytable1 = getSQLResult("Select ProductName from tblProductMaster order by ProductName", False)
                For j = 0 To mytable1.Rows.Count - 1
                    Var1 = CStr(mytable1.Rows(j).Item(0))
                    ' Var1 holds the current product name before this call, and Qty, ReturnQty and
                    ' Var2 are read after it returns.
                    Call Total()
                    If flagPayment = False Then Var2 = "0.00"
                    If Val(Qty) <> "0" Then
                        getSQLResultReports("Insert into tblReports(T1,T2,T3,C1,C2,C3) values('" & Replace(cboAccountName.Text, "'", "''") & "','" & Replace(Var1, "'", "''") & "','" & Replace(SalesMan, "'", "''") & "','" & Replace(Qty, "'", "''") & "','" & Replace(ReturnQty, "'", "''") & "','" & Replace(CStr(Var2), "'", "''") & "')", False)
                        ' Cleared once the first row for this customer has been written.
                        flagPayment = False
                    End If
                Next
            End If
        Next
        lblTotal.Text = ""
        lblPending.Text = ""
        MsgBox("Success")
    End Sub

    Private Sub cboSalesMan_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSalesMan.SelectedIndexChanged
        ' Only open, non-deleted debtors of the chosen salesman are listed, and the account name
        ' and address are cleared so they cannot still show a customer from the previous salesman.
        Call FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N' and SalesMan='" & Replace(cboSalesMan.Text, "'", "''") & "'  and Status<>'Close' order by AccountName", "AccountName", "")
        cboAccountName.Text = ""
        lblAddress.Text = ""
    End Sub

End Class
