' Builds and prints three order and stock reports, chosen by the text in cboCategory. The account
' and stock reports first clear the scratch table tblReports. They then refill it one product at a
' time with summed quantities from the order, purchase and sales tables, and load it with
' tblCompany into a DataSet for a report object that is shown in frmReport and sent to the
' printer. The sales report instead writes its header texts and quantity total into tblCompany and
' reads tblSalesDetails directly for the chosen date range. Combo lists are reloaded from the
' database whenever they get focus, and the Enter and Left keys move focus along the combos.
Imports System.Data.OleDb

Public Class frmOrderReports

    ''' <summary>
    ''' Both pickers start at today, so an unchanged range selects one day's sales.
    ''' </summary>
    Private Sub FrmOrderReports_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        dtpDate1.Value = Today()
        dtpDate2.Value = Today()

        cboProductName.Focus()
    End Sub

    ''' <summary>
    ''' Doubles each single quote so text can sit inside a quoted SQL literal; for example it's
    ''' becomes it''s. Only text values pass through it, while dates and quantities are concatenated
    ''' as they are.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Handles both Go and Print, so either button builds the report and also prints it. Each
    ''' category checks its required combos before any work starts, and a category text that matches
    ''' none of the branches does nothing.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click, cmdPrint.Click
        If cboCategory.Text = "Account and Product Wise" Then
            If cboAccountName.Text = "" Then
                MsgBox("Please select Account Name")
                cboAccountName.Focus()
                Exit Sub
            End If

            AccountWiseOrder()

        ElseIf cboCategory.Text = "Product Wise Stock" Then
            ProductWiseStock()

        ElseIf cboCategory.Text = "Product Wise Sales" Then
            ' The sales report needs both a product and an account, checked in that order so focus
            ' lands on the first empty one.
            If cboProductName.Text = "" Then
                MsgBox("Please select Product Name")
                cboProductName.Focus()
                Exit Sub
            End If

            If cboAccountName.Text = "" Then
                MsgBox("Please select Account Name")
                cboAccountName.Focus()
                Exit Sub
            End If


            PrintProductWiseSales()

        End If
        
    End Sub

    ''' <summary>
    ''' For each product, sums the quantity ordered for the chosen account from tblOrderDetails and
    ''' the quantity sold from tblSalesDetails. It stores account, product name, ordered, sold and
    ''' the balance as one tblReports row; for example, ordered 10 and sold 4 gives C1=10, C2=4,
    ''' C3=6.
    ''' </summary>
    Private Sub AccountWiseOrder()
        Try
            ' tblReports is a scratch table shared with ProductWiseStock; clearing it first keeps
            ' rows from an earlier run out of this report.
            getSQLResultReports("Delete from tblReports", False)
            mytable1 = getSQLResult("Select ProductId,ProductName from tblProductMaster order by ProductId", False)
            Dim qty1, qty2, qty3 As String

            For i = 0 To mytable1.Rows.Count - 1
                ProductId = mytable1.Rows(i).Item(0).ToString
                Var1 = mytable1.Rows(i).Item(1).ToString

                mytable = getSQLResult("select Sum(Qty) from tblOrderDetails where ProductId ='" & SqlText(ProductId) & "' and AccountName='" & SqlText(cboAccountName.Text) & "'", False)
                ' A Sum without GROUP BY returns one row even when nothing matches, holding Null;
                ' Val of its empty text gives 0, so a product with no orders counts as 0.
                If mytable.Rows.Count > 0 Then
                    qty1 = Val(mytable.Rows(0).Item(0).ToString)
                Else
                    qty1 = "0"
                End If

                mytable = getSQLResult("select Sum(Qty) from tblSalesDetails where ProductId ='" & SqlText(ProductId) & "' and AccountName='" & SqlText(cboAccountName.Text) & "'", False)
                If mytable.Rows.Count > 0 Then
                    qty3 = Val(mytable.Rows(0).Item(0).ToString)
                Else
                    qty3 = "0"
                End If


                ' The balance is ordered minus sold and goes negative when sales exceed orders.
                qty2 = Val(qty1) - Val(qty3)

                ' Products whose three figures are all zero are left out, so the report lists only
                ' products with activity for the account.
                If Val(qty1) <> "0" Or Val(qty3) <> "0" Or Val(qty2) <> "0" Then
                    getSQLResultReports("Insert into tblReports (T1,T2,C1,C2,C3) Values('" & SqlText(cboAccountName.Text) & "','" & SqlText(Var1) & "','" & qty1 & "','" & qty3 & "','" & qty2 & "')", False)
                End If
            Next

            ' Printing reads tblReports through conSoftReports, so it has to follow the inserts
            ' above.
            PrintAccountWiseOrder()
        Catch : MsgBox(Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' Computes stock for products in the Raw Material group only: the sum of CB over purchases
    ''' minus the sum of CB over sales for each product. For example, purchased 50 and sold 20 gives
    ''' 30.
    ''' </summary>
    Private Sub ProductWiseStock()
        Try
            getSQLResultReports("Delete from tblReports", False)
            mytable1 = getSQLResult("Select ProductId,ProductName from tblProductMaster where Groupp='Raw Material' order by ProductId", False)
            Dim qty1, qty2, qty3 As String

            For i = 0 To mytable1.Rows.Count - 1
                ProductId = mytable1.Rows(i).Item(0).ToString
                Var1 = mytable1.Rows(i).Item(1).ToString

                mytable = getSQLResult("select Sum(CB) from tblPurchaseDetails where ProductId ='" & SqlText(ProductId) & "'", False)
                If mytable.Rows.Count > 0 Then
                    qty1 = Val(mytable.Rows(0).Item(0).ToString)
                Else
                    qty1 = "0"
                End If

                mytable = getSQLResult("select Sum(CB) from tblSalesDetails where ProductId ='" & SqlText(ProductId) & "' ", False)
                If mytable.Rows.Count > 0 Then
                    qty2 = Val(mytable.Rows(0).Item(0).ToString)
                Else
                    qty2 = "0"
                End If
                qty3 = Val(qty1) - Val(qty2)

                qty3 = Val(qty3)


                ' Only nonzero stock is inserted, and negative balances are kept. T2 stays empty,
                ' so the report's order by T1,T2 sorts by product name.
                If Val(qty3) <> "0" Then
                    getSQLResultReports("Insert into tblReports (T1,C1) Values('" & SqlText(Var1) & "','" & qty3 & "')", False)
                End If
            Next

            PrintStockReports()
        Catch : MsgBox(Err.Description)
        End Try
    End Sub


    ''' <summary>
    ''' The list is reloaded from tblProductMaster each time the combo gets focus, so new products
    ''' appear without reopening the form.
    ''' </summary>
    Private Sub cboProductName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.GotFocus
        FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster  order by ProductName ", "ProductName", "")
        cboProductName.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves forward to the first date and Left goes back to the account combo, continuing
    ''' the chain Category, Account, Product.
    ''' </summary>
    Private Sub cboProductName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProductName.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpDate1.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboAccountName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Stores the selected product's id in the shared ProductId, or empty text when no name
    ''' matches; the report loops later overwrite it.
    ''' </summary>
    Private Sub cboProduct_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.SelectedIndexChanged
        mytable = getSQLResult("Select ProductId from tblProductMaster where ProductName='" & SqlText(cboProductName.Text) & "' ", False)
        If mytable.Rows.Count > 0 Then
            ProductId = mytable.Rows(0).Item(0).ToString
        Else
            ProductId = ""
        End If

    End Sub


    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' When ExitAlert holds the text "True", the form closes only if Answer equals Yes after
        ' MsgExitWindow; otherwise it closes at once.
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Totals the quantity sold for the product, and for the account when one is given, between the
    ''' two dates. It writes the title, period text and that total into tblCompany, then loads the
    ''' matching sale lines and company row into a DataSet for the report.
    ''' </summary>
    Private Sub PrintProductWiseSales()
        Try
            Dim crp As New CryProductWiseSales002
            Dim ds As DataSet
            Dim frm As New frmReport

            If cboAccountName.Text = "" Then
                ' Dates are inserted from the pickers' display text between # marks as date
                ' literals, so that text must be in a format the database can parse.
                mytable = getSQLResult("select Sum(Qty)  from tblSalesDetails  where ProductName='" & SqlText(cboProductName.Text) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # ", False)
                Var1 = Val(mytable.Rows(0).Item(0).ToString)
            Else
                mytable = getSQLResult("select Sum(Qty)  from tblSalesDetails  where ProductName='" & SqlText(cboProductName.Text) & "' and AccountName='" & SqlText(cboAccountName.Text) & "' and  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # ", False)
                Var1 = Val(mytable.Rows(0).Item(0).ToString)
            End If
            ' The Update has no WHERE clause, so every tblCompany row receives these header
            ' fields, which the report reads back through strQuery2.
            getSQLResult("Update tblCompany set FH1='Product Wise Sales Reports',FH2='Period from " & dtpDate1.Text & " to " & dtpDate2.Text & " of Product (" & SqlText(cboProductName.Text) & ")',FF4='" & Var1 & "'", False)

            If cboAccountName.Text = "" Then
                strQuery1 = "SELECT InvNo,Dated,AccountName,ProductName,Qty,Free,Amount FROM tblSalesDetails where  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and ProductName='" & SqlText(cboProductName.Text) & "' order by InvNo,Dated"
            Else
                strQuery1 = "SELECT InvNo,Dated,AccountName,ProductName,Qty,Free,Amount FROM tblSalesDetails where  Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and ProductName='" & SqlText(cboProductName.Text) & "' and AccountName='" & SqlText(cboAccountName.Text) & "' order by InvNo,Dated"
            End If
            strQuery2 = "SELECT * FROM tblCompany"
            ds = New DataSet

            report1 = New OleDbDataAdapter(strQuery1, conSoft)
            ' The table names QrySalesDetails and QryCompany are the names under which the report
            ' object finds its data in this DataSet.
            report1.Fill(ds, "QrySalesDetails")
            report1.Dispose()


            report2 = New OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(ds, "QryCompany")
            report2.Dispose()
            ds.Dispose()

            ' The DataSet is bound through the report's first table; the viewer form is then shown
            ' and its report sent straight to the printer.
            crp.Database.Tables(0).SetDataSource(ds)
            frm.CRV1.ReportSource = crp
            frm.CRV1.RefreshReport()
            frm.Show()
            frm.CRV1.PrintReport()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Prints what AccountWiseOrder left in tblReports; the cross join with tblCompany repeats the
    ''' company fields on every report row.
    ''' </summary>
    Private Sub PrintAccountWiseOrder()
        Try
            Dim crp As New CryAccountWiseOrder001
            Dim ds As DataSet
            Dim frm As New frmReport

            strQuery1 = "SELECT * FROM tblCompany, tblReports order by T1,T2"
            strQuery2 = "SELECT * FROM tblCompany"
            ds = New DataSet

            report1 = New OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(ds, "QryReports")
            report1.Dispose()


            report2 = New OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(ds, "QryCompany")
            report2.Dispose()
            ds.Dispose()

            crp.Database.Tables(0).SetDataSource(ds)
            frm.CRV1.ReportSource = crp
            frm.CRV1.RefreshReport()
            frm.Show()
            frm.CRV1.PrintReport()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same steps as PrintAccountWiseOrder with the stock report layout, reading
    ''' tblReports as ProductWiseStock filled it.
    ''' </summary>
    Private Sub PrintStockReports()
        Try
            Dim crp As New CryProductWiseStock001
            Dim ds As DataSet
            Dim frm As New frmReport

            strQuery1 = "SELECT * FROM tblCompany, tblReports order by T1,T2"
            strQuery2 = "SELECT * FROM tblCompany"
            ds = New DataSet

            report1 = New OleDbDataAdapter(strQuery1, conSoftReports)
            report1.Fill(ds, "QryReports")
            report1.Dispose()


            report2 = New OleDbDataAdapter(strQuery2, conSoftReports)
            report2.Fill(ds, "QryCompany")
            report2.Dispose()
            ds.Dispose()

            crp.Database.Tables(0).SetDataSource(ds)
            frm.CRV1.ReportSource = crp
            frm.CRV1.RefreshReport()
            frm.Show()
            frm.CRV1.PrintReport()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

 

    ''' <summary>
    ''' Offers only Sundry Debtors accounts with DeleteMode N and Status Show, and reloads the list
    ''' on each focus.
    ''' </summary>
    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where Groupp='Sundry Debtors' and  DeleteMode='N' and Status='Show' order by AccountName", "AccountName", "")
        cboAccountName.DroppedDown = True
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        cboCategory.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter starts the keyboard chain by moving to the account combo.
    ''' </summary>
    Private Sub cboCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCategory.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub
    Private Sub cboAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboCategory.Focus()
        End If
    End Sub
End Class
