Imports System.Data.OleDb
''' <summary>
''' A quotation for a party: products with rate and quantity, totalled and printed on the order
''' layout (CryOrder001) under the heading "Quotation". A quotation is not a bill: it is not kept
''' in the books and moves no stock.
''' </summary>
Public Class frmQuotation
    ''' <summary>
    ''' Holds the quotation's lines and is bound to the grid. Its table name QryOrderDetails and its
    ''' columns are what cmdPrint_Click hands to the report, next to QryOrderMaster and QryCompany.
    ''' </summary>
    Private Lines As DataTable
    ''' <summary>
    ''' Id of the product picked in cboProductName. LoadProduct sets it and ClearLine empties it,
    ''' and "" means no product was found, which cmdAdd_Click checks before adding a line.
    ''' </summary>
    Private ProductId As String

    Private Sub frmQuotation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The quotation date starts at the main form's current date.
        dtpDated.Value = MDIForm2.dtpToday.Value
        NewQuotation()
    End Sub

    Private Sub NewQuotation()
        ' A fresh table replaces the old one, so earlier lines are dropped rather than deleted,
        ' and the grid is rebound to the new table below.
        Lines = New DataTable("QryOrderDetails")
        Lines.Columns.Add("InvNo", GetType(String))
        Lines.Columns.Add("Sl", GetType(Integer))
        Lines.Columns.Add("ProductId", GetType(String))
        Lines.Columns.Add("ProductName", GetType(String))
        Lines.Columns.Add("Rate", GetType(Decimal))
        Lines.Columns.Add("Qty", GetType(Decimal))
        Lines.Columns.Add("Amount", GetType(Decimal))
        gridDetails.DataSource = Lines
        cboAccountName.Text = ""
        ClearLine()
        ' With no lines yet, Total shows "0.00".
        Total()
    End Sub

    Private Sub ClearLine()
        ProductId = ""
        cboProductName.Text = ""
        txtRate.Text = ""
        txtQty.Text = ""
    End Sub

    ''' <summary>
    ''' Adds up the Amount of every line. Each Amount was already rounded to two places when it was
    ''' added, so the total matches the shown amounts; 12.50 and 7.25 give "19.75".
    ''' </summary>
    Private Sub Total()
        Dim Amount As Decimal
        For Each r As DataRow In Lines.Rows
            Amount = Amount + r("Amount")
        Next
        lblTotal.Text = Format(Amount, "0.00")
    End Sub

    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        ' The list is refilled on each focus so accounts added elsewhere appear, and only accounts
        ' with DeleteMode 'N' are offered.
        FillCombo(cboAccountName, conSoft, "select AccountName from tblAccountMaster where DeleteMode='N' order by AccountName", "AccountName", "")
    End Sub

    Private Sub cboProductName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.GotFocus
        ' Only products that are not deleted and not closed are offered.
        FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where DeleteMode='N' and Status<>'Close' order by ProductName", "ProductName", "")
    End Sub

    Private Sub cboProductName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProductName.SelectedIndexChanged
        LoadProduct()
    End Sub

    ''' <summary>
    ''' The product's id, and as its rate the sales rate A of its latest batch.
    ''' </summary>
    Private Sub LoadProduct()
        ' Cleared first so that a name matching no product leaves ProductId empty.
        ProductId = ""
        Dim table As DataTable = ParamTable("Select ProductId from tblProductMaster where ProductName=?", cboProductName.Text)
        If table.Rows.Count = 0 Then Exit Sub
        ' When several products share the name, the first row returned is used.
        ProductId = table.Rows(0).Item(0).ToString
        ' Sorting by BatchId descending puts the highest BatchId first. With no stock row, txtRate
        ' keeps its current text; Val reads the leading number, so 20 shows as "20.00".
        table = ParamTable("Select SRateA from tblStockMaster where ProductId=? order by BatchId desc", ProductId)
        If table.Rows.Count > 0 Then txtRate.Text = Format(Val(table.Rows(0).Item(0).ToString), "0.00")
    End Sub

    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        ' Covers a name typed into the combo without a selection change, since the lookup only
        ' runs on SelectedIndexChanged otherwise.
        If ProductId = "" Then LoadProduct()
        If ProductId = "" Then
            MsgBox("Please select Product")
            cboProductName.Focus()
            Exit Sub
        End If
        ' Val gives 0 for empty or non-numeric text, so a blank quantity is refused; only zero is
        ' refused here.
        If Val(txtQty.Text) = 0 Then
            MsgBox("Please enter Qty")
            txtQty.Focus()
            Exit Sub
        End If
        ' An empty rate reads as 0.
        Dim Rate As Decimal = Val(txtRate.Text)
        Dim Qty As Decimal = Val(txtQty.Text)
        ' Sl is the current count plus one, so lines number 1, 2, 3. Amount rounds to two places
        ' with Math.Round's default half-to-even rule: rate 1.25 × qty 0.5 = 0.625 gives 0.62.
        Lines.Rows.Add(txtQuotationNo.Text, Lines.Rows.Count + 1, ProductId, cboProductName.Text, Rate, Qty, Math.Round(Rate * Qty, 2))
        ClearLine()
        Total()
        cboProductName.Focus()
    End Sub

    Private Sub cmdRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRemove.Click
        ' Stops RemoveAt from running on an empty table.
        If Lines.Rows.Count = 0 Then Exit Sub
        ' The grid's current row index is taken as the row's position in Lines.
        Lines.Rows.RemoveAt(gridDetails.CurrentRowIndex)
        For i As Integer = 0 To Lines.Rows.Count - 1
            Lines.Rows(i)("Sl") = i + 1
        Next
        Total()
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' NewQuotation leaves the number box alone, so it is cleared here.
        txtQuotationNo.Text = ""
        NewQuotation()
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        If cboAccountName.Text = "" Then
            MsgBox("Please select Account Name")
            cboAccountName.Focus()
            Exit Sub
        End If
        If Lines.Rows.Count = 0 Then
            MsgBox("Please add Product")
            cboProductName.Focus()
            Exit Sub
        End If
        Try
            Dim ds As New DataSet
            ' InvNo on every line is rewritten from the current number, since the number can be
            ' typed or changed after lines were added.
            For Each r As DataRow In Lines.Rows
                r("InvNo") = txtQuotationNo.Text
            Next
            ' A copy is added because a DataTable can belong to only one DataSet, and adding Lines
            ' itself would make a second print fail.
            ds.Tables.Add(Lines.Copy())
            Dim Master As New DataTable("QryOrderMaster")
            ' Every master column is text, so the total goes in as its formatted label text.
            For Each c As String In New String() {"InvNo", "Dated", "AccountNo", "AccountName", "Address", "Total", "PayableAmount", "InWords", "Remarks", "Items"}
                Master.Columns.Add(c, GetType(String))
            Next
            ' Left unset when no account matches the name.
            Dim AccountNo, Address As String
            Dim table As DataTable = ParamTable("Select AccountNo,Address1 from tblAccountMaster where AccountName=?", cboAccountName.Text)
            If table.Rows.Count > 0 Then
                AccountNo = table.Rows(0).Item(0).ToString
                Address = table.Rows(0).Item(1).ToString
            End If
            ' The total text goes to NumToWord through PayAmount and the words come back in
            ' InWords, so these two lines must come before the row is built.
            PayAmount = lblTotal.Text
            NumToWord()
            ' Total and PayableAmount both carry the same total, Remarks carries "Quotation" and
            ' Items the line count.
            Master.Rows.Add(txtQuotationNo.Text, dtpDated.Text, AccountNo, cboAccountName.Text, Address, lblTotal.Text, lblTotal.Text, InWords, "Quotation", Lines.Rows.Count.ToString)
            ds.Tables.Add(Master)
            ' Company details are loaded into the same DataSet under the name QryCompany.
            report3 = New OleDbDataAdapter("SELECT * FROM tblCompany", conSoft)
            report3.Fill(ds, "QryCompany")
            report3.Dispose()
            Dim rpt As New CryOrder001
            Dim frm As New frmReport
            rpt.Database.Tables(0).SetDataSource(ds)
            frm.CRV1.ReportSource = rpt
            frm.CRV1.RefreshReport()
            ' The form is shown before PrintReport, so the preview is on screen when printing
            ' starts.
            frm.Show()
            frm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as the text "True", and only then is a confirmation asked.
        If ExitAlert = "True" Then
            MsgExitWindow()
            ' Answer is read after MsgExitWindow returns, and only Yes closes the form.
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
    ''' Runs a query with ? placeholders on conSoft. OLE DB binds them by position, not by name, so
    ''' values must be passed in the order of the ? marks. It returns an empty table when nothing
    ''' matches.
    ''' </summary>
    Private Function ParamTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using dd As New OleDbDataAdapter(sql, conSoft)
            For Each value As Object In values
                ' A Nothing value is sent as an empty string.
                dd.SelectCommand.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
            Next
            dd.Fill(table)
        End Using
        Return table
    End Function
End Class
