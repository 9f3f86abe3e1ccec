''' <summary>
''' Keeps order records as one master row in tblOrderMaster for each invoice number, plus detail
''' rows in tblOrderDetails keyed by InvNo and Sl. txtInvNo holds the shared key: navigation and
''' search set it, then fillgrid and loadindividualSubmit reload the grid and header fields from it.
''' An item goes in through cmdOk_Click: Save writes the detail row, CountItem and TaxCalculation
''' recompute the count and totals from the stored details, and Submit writes the master row with
''' those figures. The New, Add, Modify and Update buttons set flagSave and flagSubmit before Ok to
''' choose insert or update, and flagGridClick decides whether grid clicks load a detail row into
''' the editors.
''' </summary>
Public Class frmOrderBook
    Dim rowcounter As Integer
    ''' <summary>
    ''' Shared result table: fillgrid, CountItem and TaxCalculation each overwrite it.
    ''' cmdCancel_Click reads its row count straight after fillgrid, so no other query may run in
    ''' between.
    ''' </summary>
    Dim mytable As DataTable
    ''' <summary>
    ''' Scratch string reused by AutoCodeSl, AutoCodeInvNo, MoveNext, MovePrevious and
    ''' CmdSearch_Click; its value holds only until the next of these runs.
    ''' </summary>
    Dim var As String
    ''' <summary>
    ''' Holds the serial that Save inserts, and is also reused for the print format typed in
    ''' cmdPrint_Click.
    ''' </summary>
    Dim var2 As String
    ''' <summary>
    ''' True makes Save insert a new detail row with a freshly computed serial; False makes it
    ''' update the row whose serial is in Sl.
    ''' </summary>
    Dim flagSave As Boolean = False
    ''' <summary>
    ''' True makes Submit insert the master row; False makes it update the existing row for
    ''' txtInvNo. cmdOk_Click resets it to False after each commit.
    ''' </summary>
    Dim flagSubmit As Boolean = False
    Dim FlagAutoBatch As Boolean = False
    ''' <summary>
    ''' When True, clicking the grid or moving its current cell loads that detail row into the
    ''' editors and switches both flags to update mode.
    ''' </summary>
    Dim flagGridClick As Boolean = False
    Dim flagDelete As Boolean = False
    Dim LastInvNo As String
    Dim dbSqlCommand As OleDb.OleDbCommand
    ''' <summary>
    ''' Set by the KeyDown handlers and read by the matching KeyPress handlers, which swallow the
    ''' character when it is True.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False
    Dim FlagcomboAccount As Boolean = False
    Dim FlagcomboProduct As Boolean = False
    Dim AccountNo As String
    Dim AccountName As String
    Dim InvNo As String
    Dim Dated As String
    Dim NetPaybleAmount As String
    Dim BatchId As String
    Dim GodownId As String
    Dim AreaId As String
    Dim SalesManId As String
    Dim BillingOn As String
    Dim CreditAllow As String
    Dim CashDisc As String
    Dim CreditDisc As String
    Dim CreditLimit As String
    Dim LockingDays As String
    Dim BillsForLocking As String
    Dim Plus As String
    Dim Profit As String
    Dim ProfitAmount As String
    Dim PurRate As String
    Dim CstOn As String
    Dim CstValue As String
    Dim SurchargeOn As String
    Dim SurchargeValue As String
    Dim ExiceOn As String
    Dim ExiceValue As String
    Dim VatOn As String
    Dim VatValue As String
    Dim SplDiscOn As String
    Dim SplDiscValue As String
    Dim FlatRate As String
    Dim DiscValue As String
    Dim Marzine As String
    Dim RoundOff As String
    Dim BatchInInv As String
    Dim GroupId As String
    Dim CompanyId As String
    Dim DuesId As String
    Dim NetRate As String
    Dim CreditDays As String
    Dim CurrBalance As Integer
    Dim DuplicateQty As Integer
    ''' <summary>
    ''' Serial of the detail row being edited. loadindividualSave sets it from the database and
    ''' cmdAdd_Click from AutoCodeSl; Save's update and DeleteProduct use it as the row key.
    ''' </summary>
    Dim Sl As Integer
    Dim PurQty As Integer
    Dim strQuerySales As String = ""
    Dim strQuerySales1 As String = ""
    Dim reportdaStudent As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' SQL literal, e.g. a'b becomes
    ''' a''b; every query in this form that embeds text goes through it.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub frmOrderBook_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' MoveLast must run first: it puts the highest InvNo into txtInvNo, which fillgrid and
        ' loadindividualSubmit then use as their key. The editors start read-only until New, Add,
        ' Modify or Update is pressed.
        MoveLast()
        OnlyRead(True)
        fillgrid()
        loadindividualSubmit("select * from tblOrderMaster  where  InvNo = '" & SqlText(txtInvNo.Text) & "'  ")
        FlagcomboAccount = False
        FlagcomboProduct = False
        flagGridClick = False
        txtFormat()
        lblMsg.Text = ""
        cmdNew.Focus()
    End Sub
    ''' <summary>
    ''' Reformats rate, total and payable to two decimals, e.g. "12.5" becomes "12.50". Empty fields
    ''' are skipped because CDec of an empty string throws.
    ''' </summary>
    Private Sub txtFormat()
        If txtRate.Text <> "" Then
            txtRate.Text = Format(CDec(txtRate.Text), "0.00")
        End If
        If txtTotal.Text <> "" Then
            txtTotal.Text = Format(CDec(txtTotal.Text), "0.00")
        End If
        If txtPaybleAmount.Text <> "" Then
            txtPaybleAmount.Text = Format(CDec(txtPaybleAmount.Text), "0.00")
        End If

    End Sub
    ''' <summary>
    ''' Puts "0" into empty rate, total and payable fields so the text written by Save and Submit,
    ''' and later CDec calls, never meet an empty value; cmdOk_Click runs it just before Save.
    ''' </summary>
    Private Sub txtNull()
        If txtRate.Text = "" Then
            txtRate.Text = "0"
        End If
        If txtTotal.Text = "" Then
            txtTotal.Text = "0"
        End If
        If txtPaybleAmount.Text = "" Then
            txtPaybleAmount.Text = "0"
        End If

    End Sub
    ''' <summary>
    ''' Loads the highest invoice number into txtInvNo. An empty table gives DBNull, which becomes
    ''' "". As text, max follows numeric order only because numbers are zero-padded, e.g. "O-00010"
    ''' sorts after "O-00009".
    ''' </summary>
    Private Function MoveLast() As String
        strQuery = "Select max(InvNo) from tblOrderMaster "
        Dim dbDataSet As New DataSet
        Dim dbSqlCommand As New OleDb.OleDbCommand(strQuery, conSoft)
        Dim dbDataAdapter As New OleDb.OleDbDataAdapter(dbSqlCommand)
        Dim MaxINvNo As String
        dbDataAdapter.Fill(dbDataSet)
        ' IIf evaluates both arms, so the scalar query runs once for the test and again for the
        ' value; the DataSet filled above is not read.
        MaxINvNo = IIf(IsDBNull(dbSqlCommand.ExecuteScalar), "", dbSqlCommand.ExecuteScalar)
        txtInvNo.Text = MaxINvNo
        Return txtInvNo.Text
    End Function
    ''' <summary>
    ''' Same as MoveLast but takes the lowest invoice number, so it moves to the first order.
    ''' </summary>
    Private Function MoveFirst() As String
        strQuery = "Select Min(InvNo) from tblOrderMaster "
        Dim dbDataSet As New DataSet
        Dim dbSqlCommand As New OleDb.OleDbCommand(strQuery, conSoft)
        Dim dbDataAdapter As New OleDb.OleDbDataAdapter(dbSqlCommand)
        Dim MaxINvNo As String
        dbDataAdapter.Fill(dbDataSet)
        MaxINvNo = IIf(IsDBNull(dbSqlCommand.ExecuteScalar), "", dbSqlCommand.ExecuteScalar)
        txtInvNo.Text = MaxINvNo
        Return txtInvNo.Text
    End Function

    ''' <summary>
    ''' Counts the stored detail rows for txtInvNo into txtItems, which Submit writes as the Items
    ''' column. It must run after Save so the new row is counted.
    ''' </summary>
    Private Sub CountItem()
        Try
            strQuery = " select count(*) from tblOrderDetails where InvNo ='" & SqlText(txtInvNo.Text) & "'  "
            mytable = getSQLResult(strQuery, False)
            txtItems.Text = mytable.Rows(0)(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Totals come from the stored Amount values, not from the grid. txtTotal gets the sum to two
    ''' decimals, txtPaybleAmount the sum rounded to a whole number, and RoundOff the difference
    ''' between them.
    ''' </summary>
    Private Sub TaxCalculation()
        Dim i As Decimal
        Dim Total As Decimal
        Try
            strQuery = "select Amount from tblOrderDetails where InvNo ='" & SqlText(txtInvNo.Text) & "' "
            mytable = getSQLResult(strQuery, False)
            Total = 0.0
            ' The loop counter is Decimal and is used as the row index; with no detail rows the
            ' loop does not run and the total stays 0.
            For i = 0 To mytable.Rows.Count - 1 Step 1
                Total = Total + CDec(mytable.Rows(i)("Amount").ToString)
            Next i
            txtTotal.Text = Total
            txtTotal.Text = Format(CDec(txtTotal.Text), "0.00")
            Var1 = Format(CDec(txtTotal.Text), "0.00")
            ' CInt rounds halves to the even integer: a total of 102.50 gives a payable of 102,
            ' and 103.50 gives 104.
            txtPaybleAmount.Text = Format(CInt(Var1), "0")
            ' For a total of 102.50 and a payable of 102, RoundOff becomes -0.50, formatted as
            ' "-0.50" by the next line.
            RoundOff = Val(txtPaybleAmount.Text) - Val(Var1)
            RoundOff = Format(CDec(RoundOff), "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the serial from column 0 of the current grid row, which fillgrid fills with Sl, and
    ''' loads that one detail row. loadindividualSave also copies its serial into Sl for a later
    ''' update or delete.
    ''' </summary>
    Private Sub GridClick()
        Dim rowpointer As Integer
        ' Guards against an empty grid, where there is no current row to read.
        If gridDetails.VisibleRowCount > 0 Then
            rowpointer = gridDetails.CurrentRowIndex
            rowcounter = rowpointer
            strQuery = "select * from tblOrderDetails where iNVnO= '" & SqlText(txtInvNo.Text) & _
            "' AND SL =" & gridDetails(rowpointer, 0) & " order by sl"
            loadindividualSave(strQuery)
        End If
    End Sub

    ''' <summary>
    ''' Clears the header fields. An empty txtItems is what cmdOk_Click treats as "no item saved
    ''' yet" for this order.
    ''' </summary>
    Private Sub ClearControlsSubmit()
        txtAccountNo.Text = ""
        cboAccountName.Text = ""
        txtAddress1.Text = ""
        txtItems.Text = ""
        txtRemarks.Text = ""
        txtPaybleAmount.Text = ""

    End Sub
    ''' <summary>
    ''' Clears the item editors and ProductId so the next entry starts blank.
    ''' </summary>
    Private Sub ClearControlsSave()
        ProductId = ""
        cboProductName.Text = ""
        txtRate.Text = ""
        txtQty.Text = ""
        txtAmount.Text = ""
        txtCurrentQty.Text = ""
    End Sub

    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click

        If txtRemarks.Text = "" Then
            txtRemarks.Text = ""
        End If
        If txtQty.Text = "" Then
            MsgBox("Please enter Qty.")
            txtQty.Focus()
            Exit Sub
        End If
        If txtRate.Text = "" Then
            MsgBox("Please enter Rate.")
            txtRate.Focus()
            Exit Sub
        End If
        ' Amount is rate times quantity, both read with Val, so 12.5 and 4 give "50.00"; it is
        ' recomputed here and not taken from txtAmount.
        txtAmount.Text = Format(CDec(Val(txtRate.Text) * Val(txtQty.Text)), "0.00")

        ' Runs only before the first item of an order. If the number shown already has a master
        ' row, a fresh number is generated so the first item does not land on an existing order.
        If txtItems.Text = "" Then
            If isidexist("select count(InvNo) from tblOrderMaster where  InvNo = '" & SqlText(txtInvNo.Text) & "' ") Then
                txtInvNo.Text = AutoCodeInvNo()
            End If
        End If
        txtNull()
        ' The order matters: Save stores the detail row, CountItem and TaxCalculation then read
        ' the stored rows including the new one, and Submit writes the master row with those
        ' figures.
        Save()
        CountItem()
        TaxCalculation()
        ' PayAmount takes the rounded payable before NumToWord runs; Submit then writes InWords,
        ' proper-cased, with the master row.
        PayAmount = Val(txtPaybleAmount.Text)
        NumToWord()
        Submit()
        ' After the first commit the master row exists, so later items in the same session update
        ' it instead of inserting again.
        flagSubmit = False
        ClearControlsSave()
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        CmdPrint.Enabled = True
        cmdFirst.Enabled = True
        cmdPrev.Enabled = True
        cmdNext.Enabled = True
        cmdLast.Enabled = True
        flagGridClick = False
        txtFormat()
        cmdAdd.Visible = True
        cmdModify.Visible = True
        cmdCancel.Visible = True
        ' Ok stays disabled until New, Add, Modify or Update enables it again.
        cmdOk.Enabled = False
        cmdAdd.Focus()
    End Sub

    ''' <summary>
    ''' Next serial for the current order: the stored max plus one, or 1 when the order has no rows.
    ''' Values under 10 are padded to two characters, so 1 gives "01", 9 gives "09" and 10 stays
    ''' "10".
    ''' </summary>
    Private Function AutoCodeSl() As String
        strQuery = "Select max(Sl) from tblOrderDetails where InvNo='" & SqlText(txtInvNo.Text) & " '  "
        Dim dbDataSet As New DataSet
        Dim dbSqlCommand As New OleDb.OleDbCommand(strQuery, conSoft)
        Dim dbDataAdapter As New OleDb.OleDbDataAdapter(dbSqlCommand)
        Dim MaxItem As String
        dbDataAdapter.Fill(dbDataSet)
        MaxItem = IIf(IsDBNull(dbSqlCommand.ExecuteScalar), "", dbSqlCommand.ExecuteScalar)
        If MaxItem = "" Then
            var = "1"
        Else
            var = Val(MaxItem) + 1
        End If
        If CInt(var) < 10 Then
            var = var.PadLeft(2, "0")
        End If
        dbDataAdapter.Dispose()
        dbDataSet.Dispose()
        dbSqlCommand.Dispose()
        Return var
    End Function
    ''' <summary>
    ''' Next invoice number: the highest one is split into a two-character prefix and the numeric
    ''' rest, the rest goes up by one and is padded to five digits. "O-00041" becomes "O-" and
    ''' "00041", then 42, then "O-00042"; an empty table gives "O-00001".
    ''' </summary>
    Private Function AutoCodeInvNo() As String
        strQuery = "Select max(InvNo) from tblOrderMaster  "
        Dim dbDataSet As New DataSet
        Dim dbSqlCommand As New OleDb.OleDbCommand(strQuery, conSoft)
        Dim dbDataAdapter As New OleDb.OleDbDataAdapter(dbSqlCommand)
        Dim MaxItem As String
        dbDataAdapter.Fill(dbDataSet)
        MaxItem = IIf(IsDBNull(dbSqlCommand.ExecuteScalar), "", dbSqlCommand.ExecuteScalar)
        If MaxItem = "" Then
            var = "O-00001"
        Else
            var = MaxItem
            Dim sr1 As String
            Dim sr2 As String
            sr1 = Mid(var, 1, 2)
            sr2 = Mid(var, 3, var.Length)
            var = CDbl(sr2) + 1
            var = Format(CInt(var), "00000")
            var = sr1 & var
        End If
        dbDataAdapter.Dispose()
        dbDataSet.Dispose()
        dbSqlCommand.Dispose()
        Return var
    End Function

    ''' <summary>
    ''' flagSave chooses between inserting a new detail row and updating the row at txtInvNo and Sl.
    ''' Rate, Qty and Amount are written as quoted text. Errors are shown here and not rethrown, so
    ''' cmdOk_Click goes on to recount and Submit either way.
    ''' </summary>
    Private Sub Save()
        Try
            If flagSave = True Then
                ' The inserted serial is computed again here from the database and does not depend
                ' on the Sl field.
                var2 = AutoCodeSl()
                strQuery = "insert into tblOrderDetails(InvNo,Sl,ProductId,ProductName,Rate,Qty,Amount,AccountName)" & _
                     " values('" & SqlText(txtInvNo.Text) & "'," & var2 & ",'" & SqlText(ProductId) & "','" & SqlText(cboProductName.Text) & "','" & _
                      SqlText(txtRate.Text) & "','" & SqlText(txtQty.Text) & "','" & SqlText(txtAmount.Text) & "','" & SqlText(cboAccountName.Text) & "')"

            ElseIf flagSave = False Then
                ' The row to update is picked by Sl, which must already have been set by a grid
                ' click (through loadindividualSave) or by cmdAdd_Click.
                strQuery = "update tblOrderDetails set " & _
                    "ProductId='" & SqlText(ProductId) & "',ProductName='" & SqlText(cboProductName.Text) & _
                    "',Rate='" & SqlText(txtRate.Text) & "',Qty='" & SqlText(txtQty.Text) & _
                    "',Amount='" & SqlText(txtAmount.Text) & _
                    "' where InvNo= '" & SqlText(txtInvNo.Text) & _
                     "'  and sl = " & Sl & " "
            End If
            getSQLResult(strQuery, False)
            ' Refreshes the grid from the database so it shows the row just written.
            fillgrid()
            If flagSave = True Then
                lblMsg.Text = "Save successfully"
            ElseIf flagSave = False Then
                lblMsg.Text = "Update successfully"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' flagSubmit chooses between inserting the full master row, with the current user columns, and
    ''' updating only the editable columns. An update leaves UserIdNew and UserNameNew as they were.
    ''' </summary>
    Private Sub Submit()
        Try
            InWords = StrConv(InWords, VbStrConv.ProperCase, 3)
            If flagSubmit = True Then
                strQuery = "insert into tblOrderMaster(UserIdNew,UserNameNew,InvNo,Dated,AccountNo,AccountName," & _
                "Address,Items,Remarks,Total,PayableAmount,InWords)" & _
                " values('" & SqlText(UserId) & "','" & SqlText(UserName) & "','" & SqlText(txtInvNo.Text) & "','" & SqlText(DtpDate.Text) & "','" & SqlText(txtAccountNo.Text) & _
                    "','" & SqlText(cboAccountName.Text) & "','" & SqlText(txtAddress1.Text) & "','" & SqlText(txtItems.Text) & "','" & SqlText(txtRemarks.Text) & _
                     "','" & SqlText(txtTotal.Text) & "','" & SqlText(txtPaybleAmount.Text) & "','" & SqlText(InWords) & "')"

            ElseIf flagSubmit = False Then
                strQuery = "update tblOrderMaster set Dated='" & SqlText(DtpDate.Text) & "',AccountNo='" & SqlText(txtAccountNo.Text) & _
                    "',AccountName='" & SqlText(cboAccountName.Text) & "',Address='" & SqlText(txtAddress1.Text) & "',Items='" & SqlText(txtItems.Text) & _
                    "',Remarks='" & SqlText(txtRemarks.Text) & "',Total='" & SqlText(txtTotal.Text) & _
                    "',PayableAmount='" & SqlText(txtPaybleAmount.Text) & "',InWords='" & SqlText(InWords) & _
                    "' where InvNo='" & SqlText(txtInvNo.Text) & "'  "
            End If
            getSQLResult(strQuery, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first row of the given detail query into the item editors and sets Sl from it.
    ''' When no row matches, the editors are cleared but Sl keeps its previous value.
    ''' </summary>
    Private Sub loadindividualSave(ByVal strsql As String)

        Try

            Dim dbDataSet As New DataSet
            Dim tblname As String
            Dim dbDataAdapter As OleDb.OleDbDataAdapter
            Dim dbDataRow As DataRow
            dbDataSet.Clear()
            tblname = "tblOrderDetails"
            dbDataAdapter = New OleDb.OleDbDataAdapter(strsql, conSoft)
            dbDataAdapter.Fill(dbDataSet, tblname)
            If dbDataSet.Tables(tblname).Rows.Count > 0 Then
                dbDataRow = dbDataSet.Tables(tblname).Rows(0)
                Sl = dbDataRow.Item("Sl")
                ProductId = dbDataRow.Item("ProductId").ToString
                cboProductName.Text = dbDataRow.Item("ProductName").ToString
                ' Rate is shown to two decimals; Qty and Amount are shown as stored.
                txtRate.Text = Format(CDec(Val(dbDataRow.Item("Rate").ToString)), "0.00")
                txtQty.Text = dbDataRow.Item("Qty").ToString
                txtAmount.Text = dbDataRow.Item("Amount").ToString
                dbDataAdapter.Dispose()
                dbDataSet.Dispose()
            Else
                ProductId = ""
                cboProductName.Text = ""
                txtRate.Text = ""
                txtQty.Text = ""
                txtAmount.Text = ""
                dbDataAdapter.Dispose()
                dbDataSet.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first master row of the query into the header fields. With no match every header
    ''' field is cleared, txtInvNo included, so the next move or search starts from an empty number.
    ''' </summary>
    Private Sub loadindividualSubmit(ByVal strsql As String)

        Try

            Dim dbDataSet As New DataSet
            Dim tblname As String
            Dim dbDataAdapter As OleDb.OleDbDataAdapter
            Dim dbDataRow As DataRow
            dbDataSet.Clear()
            tblname = "tblOrderMaster"
            dbDataAdapter = New OleDb.OleDbDataAdapter(strsql, conSoft)
            dbDataAdapter.Fill(dbDataSet, tblname)
            If dbDataSet.Tables(tblname).Rows.Count > 0 Then
                dbDataRow = dbDataSet.Tables(tblname).Rows(0)
                txtInvNo.Text = dbDataRow.Item("InvNo").ToString
                DtpDate.Text = dbDataRow.Item("Dated").ToString
                txtAccountNo.Text = dbDataRow.Item("AccountNo").ToString
                cboAccountName.Text = dbDataRow.Item("AccountName").ToString
                txtAddress1.Text = dbDataRow.Item("Address").ToString
                txtItems.Text = dbDataRow.Item("Items").ToString
                txtRemarks.Text = dbDataRow.Item("Remarks").ToString
                txtTotal.Text = dbDataRow.Item("Total").ToString
                txtPaybleAmount.Text = dbDataRow.Item("PayableAmount").ToString


                dbDataAdapter.Dispose()
                dbDataSet.Dispose()
            Else
                txtInvNo.Text = ""
                AreaId = ""
                txtAccountNo.Text = ""
                cboAccountName.Text = ""
                txtAddress1.Text = ""
                txtItems.Text = ""
                txtRemarks.Text = ""
                txtTotal.Text = ""
                txtPaybleAmount.Text = ""


                dbDataAdapter.Dispose()
                dbDataSet.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Binds Sl, ProductName, Rate, Qty and Amount for the current order, ordered by Sl, and gives
    ''' the columns widths in that order. Sl must stay the first column because GridClick reads the
    ''' serial from column 0.
    ''' </summary>
    Private Sub fillgrid()
        Try

            strQuery = "select Sl, ProductName,Rate ,Qty ,Amount from tblOrderDetails where InvNo = '" & SqlText(txtInvNo.Text) & "' order by sl"
            mytable = getSQLResult(strQuery, False)
            gridDetails.DataSource = mytable
            Dim GridColumnWidth() As Integer = New Integer() {30, 370, 110, 90, 110}
            SetGridColWidth(mytable, gridDetails, GridColumnWidth, "Rohan")
            gridDetails.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Switches rate, quantity and remarks between read-only and editable, and keeps them white so
    ''' a read-only box is not shaded the way WinForms normally shades it.
    ''' </summary>
    Private Sub OnlyRead(ByVal status As Boolean)
        txtRate.ReadOnly = status
        txtQty.ReadOnly = status
        txtRemarks.ReadOnly = status
        txtBackcolor()
    End Sub
    Private Sub txtBackcolor()
        txtRate.BackColor = Color.White
        txtQty.BackColor = Color.White
        txtRemarks.BackColor = Color.White
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' With the exit alert setting on, the form closes only when Answer is Yes after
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
    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        ' The account list is refilled on every focus with creditor and debtor accounts that are
        ' not deleted and are shown, then dropped open for choosing.
        FillCombo(cboAccountName, conSoft, "Select AccountName from tblAccountMaster where (Groupp ='Sundry Creditors' or Groupp ='Sundry Debtors') and  DeleteMode='N' and Status='Show'   order by AccountName", "AccountName", "")
        cboAccountName.DroppedDown = True
    End Sub
    Private Sub cboProductName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.GotFocus
        ' Kept False while the list is refilled, so SelectedIndexChanged raised during the fill
        ' does not run the product lookup; it is set True once the list is ready.
        FlagcomboProduct = False
        ' A chosen company narrows the list to that company's products; with none chosen the
        ' filter text is empty.
        If cboCompany.Text = "" Then
            Var1 = ""
        Else
            Var1 = " and Company='" & SqlText(cboCompany.Text) & "' "
        End If
        ' With the security setting "Yes", hidden products are left out as well; closed and
        ' deleted products are always left out.
        If SecurityAlert = "Yes" Then
            FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'  and Status<>'Hide' and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", "")
        Else
            FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'    and Status<>'Close'  " & Var1 & "   order by ProductName ", "ProductName", "")
        End If
        FlagcomboProduct = True
        cboProductName.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Copies PurchaseRate from the first matching stock row into txtRate as the default rate; with
    ''' no row the rate is cleared.
    ''' </summary>
    Private Sub loadindividualProduct(ByVal strsql As String)
        Try

            Dim dbDataSet As New DataSet
            Dim tblname As String
            Dim dbDataAdapter As OleDb.OleDbDataAdapter
            Dim dbDataRow As DataRow
            dbDataSet.Clear()
            tblname = "tblStockMaster"
            dbDataAdapter = New OleDb.OleDbDataAdapter(strsql, conSoft)
            dbDataAdapter.Fill(dbDataSet, tblname)
            If dbDataSet.Tables(tblname).Rows.Count > 0 Then
                dbDataRow = dbDataSet.Tables(tblname).Rows(0)
                txtRate.Text = Format(CDec(Val(dbDataRow.Item("PurchaseRate").ToString)), "0.00")
                dbDataAdapter.Dispose()
                dbDataSet.Dispose()
            Else
                txtRate.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Sets ProductId from the first matching product row, or to "" when none matches.
    ''' </summary>
    Private Sub loadindividualProductId(ByVal strsql As String)
        Try

            Dim dbDataSet As New DataSet
            Dim tblname As String
            Dim dbDataAdapter As OleDb.OleDbDataAdapter
            Dim dbDataRow As DataRow
            dbDataSet.Clear()
            tblname = "tblProductMaster"
            dbDataAdapter = New OleDb.OleDbDataAdapter(strsql, conSoft)
            dbDataAdapter.Fill(dbDataSet, tblname)
            If dbDataSet.Tables(tblname).Rows.Count > 0 Then
                dbDataRow = dbDataSet.Tables(tblname).Rows(0)
                ProductId = dbDataRow.Item("ProductId").ToString.ToString
                dbDataAdapter.Dispose()
                dbDataSet.Dispose()
            Else
                ProductId = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Lookup chain: product name to ProductId, then the highest BatchId stored for that product,
    ''' then that batch's purchase rate as the default rate. When the name is not found, ProductId
    ''' is "" and the later queries use that empty value.
    ''' </summary>
    Private Sub SearchProductFromProductMaster()
        Try
            strQuery = "select * from tblProductMaster where ProductName='" & SqlText(cboProductName.Text) & "' "
            loadindividualProductId(strQuery)
            strQuery = "Select Max(BatchId) from tblStockMaster where ProductId= '" & SqlText(ProductId) & "' "
            Dim dbDataSet As New DataSet
            Dim dbSqlCommand As New OleDb.OleDbCommand(strQuery, conSoft)
            Dim dbDataAdapter As New OleDb.OleDbDataAdapter(dbSqlCommand)
            Dim MaxRefNo As String
            dbDataAdapter.Fill(dbDataSet)
            MaxRefNo = IIf(IsDBNull(dbSqlCommand.ExecuteScalar), "", dbSqlCommand.ExecuteScalar)
            BatchId = MaxRefNo
            strQuery = "select * from tblStockMaster where BatchId='" & SqlText(BatchId) & "' "
            loadindividualProduct(strQuery)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Fills account number, name and address from the first matching account; with no match all
    ''' three are cleared, the typed name included.
    ''' </summary>
    Private Sub loadindividualAccountName(ByVal strsql As String)
        Try

            Dim dbDataSet As New DataSet
            Dim tblname As String
            Dim dbDataAdapter As OleDb.OleDbDataAdapter
            Dim dbDataRow As DataRow
            dbDataSet.Clear()
            tblname = "tblAccountMaster"
            dbDataAdapter = New OleDb.OleDbDataAdapter(strsql, conSoft)
            dbDataAdapter.Fill(dbDataSet, tblname)
            If dbDataSet.Tables(tblname).Rows.Count > 0 Then
                dbDataRow = dbDataSet.Tables(tblname).Rows(0)
                txtAccountNo.Text = dbDataRow.Item("AccountNo").ToString
                cboAccountName.Text = dbDataRow.Item("AccountName").ToString
                txtAddress1.Text = dbDataRow.Item("Address1").ToString.ToString
                dbDataAdapter.Dispose()
                dbDataSet.Dispose()
            Else
                txtAccountNo.Text = ""
                cboAccountName.Text = ""
                txtAddress1.Text = ""
                dbDataAdapter.Dispose()
                dbDataSet.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Same as loadindividualAccountName except that with no match the account name is left as
    ''' typed and only the number and address are cleared.
    ''' </summary>
    Private Sub loadindividualAccountName2(ByVal strsql As String)
        Try

            Dim dbDataSet As New DataSet
            Dim tblname As String
            Dim dbDataAdapter As OleDb.OleDbDataAdapter
            Dim dbDataRow As DataRow
            dbDataSet.Clear()
            tblname = "tblAccountMaster"
            dbDataAdapter = New OleDb.OleDbDataAdapter(strsql, conSoft)
            dbDataAdapter.Fill(dbDataSet, tblname)
            If dbDataSet.Tables(tblname).Rows.Count > 0 Then
                dbDataRow = dbDataSet.Tables(tblname).Rows(0)
                txtAccountNo.Text = dbDataRow.Item("AccountNo").ToString
                cboAccountName.Text = dbDataRow.Item("AccountName").ToString
                txtAddress1.Text = dbDataRow.Item("Address1").ToString.ToString
                dbDataAdapter.Dispose()
                dbDataSet.Dispose()
            Else
                txtAccountNo.Text = ""
                txtAddress1.Text = ""
                dbDataAdapter.Dispose()
                dbDataSet.Dispose()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub SearchAccountName()
        Try

            strQuery = "select * from tblAccountMaster where AccountName= '" & SqlText(cboAccountName.Text) & "'  "
            loadindividualAccountName(strQuery)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cboProductName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProductName.SelectedIndexChanged


        ' Runs the lookups only once the list has been filled in GotFocus; otherwise it just
        ' clears the stock figure. CurrQty is shown after CurrentQtyNew runs.
        If FlagcomboProduct = True Then
            SearchProductFromProductMaster()
            CurrentQtyNew()
            txtCurrentQty.Text = CurrQty
            txtCurrentQty.Text = CurrQty
        Else
            txtCurrentQty.Text = ""
        End If

    End Sub
    ''' <summary>
    ''' Asks first, then deletes the order's detail rows and then its master row, and moves to the
    ''' highest remaining invoice number. With no orders left, txtInvNo becomes "" and the header
    ''' and grid come up empty.
    ''' </summary>
    Private Sub Delete()
        Try
            Dim Answer As DialogResult
            Answer = MessageBox.Show("Do you want to delete the record ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Answer = DialogResult.No Then
                Exit Sub
            End If
            getSQLResult("delete from tblOrderDetails where InvNo='" & SqlText(txtInvNo.Text) & "' ", False)
            getSQLResult("delete from tblOrderMaster where InvNo='" & SqlText(txtInvNo.Text) & "'", False)
            MoveLast()
            loadindividualSubmit("select * from tblOrderMaster  where InvNo = '" & SqlText(txtInvNo.Text) & "'  ")
            fillgrid()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Delete()
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        ' Gated by the print permission. With a second format configured, the user is asked which
        ' format to print; a blank answer falls back to the first.
        If OrderBookPrint = "True" Then
            lblMsg.Text = ""
            Pages = "Order Book"
            DF = ""

            LoadPrintingSetting()
            If PrintNo2 = "" Then
                PrintNo = PrintNo1
            Else
                ' The prompt lists the configured formats separated by commas, with the third
                ' added only when it is set.
                Var1 = PrintNo1 & ", " & PrintNo2
                If PrintNo3 <> "" Then
                    Var1 = Var1 & ", " & PrintNo3
                End If
                var2 = InputBox("Please enter Print Format No " & Var1)
                If var2 = "" Then
                    PrintNo = PrintNo1
                Else
                    PrintNo = var2
                End If

            End If

            ' FH2 in tblCompany is rewritten before each Print because the reports take the
            ' company row through the queries in Print. With duplicates on, the report prints
            ' twice with two different captions.
            If DuplicateCopies = "True" Then
                getSQLResult("Update tblCompany set FH2='Original Copy'", False)
                Print()
                getSQLResult("Update tblCompany set FH2='Duplicate Copy'", False)
                Print()
            Else
                getSQLResult("Update tblCompany set FH2=''", False)
                Print()
            End If
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Fills one DataSet with four tables under the names the report expects: details, master,
    ''' company and printing settings. PrintNo "3" or "2" selects the second or third layout; any
    ''' other value uses the first. The viewer is shown and then sent to the printer.
    ''' </summary>
    Private Sub Print()
        Try
            Dim rptAll1 As New CryOrder001
            Dim rptAll2 As New CryOrder002
            Dim rptAll3 As New CryOrder003
            Dim frm As New frmReport
            ' No join condition is given, so each tblCompany row is paired with each matching
            ' order row and every row carries the company fields.
            strQuery1 = "SELECT * FROM tblCompany, tblOrderDetails where InvNo= '" & SqlText(txtInvNo.Text) & "' "
            strQuery2 = "SELECT * FROM tblCompany, tblOrderMaster where InvNo= '" & SqlText(txtInvNo.Text) & "'"
            strQuery3 = "SELECT * FROM tblCompany"
            strQuery4 = "SELECT * fROM tblCompany, tblPrintingMaster   where Pages= 'Order Book'"
            Dim dbDataSet As New DataSet
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(dbDataSet, "QryOrderDetails")
            report1.Dispose()
            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(dbDataSet, "QryOrderMaster")
            report2.Dispose()
            report3 = New OleDb.OleDbDataAdapter(strQuery3, conSoft)
            report3.Fill(dbDataSet, "QryCompany")
            report3.Dispose()
            report4 = New OleDb.OleDbDataAdapter(strQuery4, conSoft)
            report4.Fill(dbDataSet, "QryPrinting")
            report4.Dispose()
            dbDataSet.Dispose()

            If PrintNo = "3" Then
                rptAll3.Database.Tables(0).SetDataSource(dbDataSet)
                frm.CRV1.ReportSource = rptAll3
            ElseIf PrintNo = "2" Then
                rptAll2.Database.Tables(0).SetDataSource(dbDataSet)
                frm.CRV1.ReportSource = rptAll2
            Else
                rptAll1.Database.Tables(0).SetDataSource(dbDataSet)
                frm.CRV1.ReportSource = rptAll1
            End If

            frm.CRV1.RefreshReport()

            frm.Show()
            frm.CRV1.PrintReport()

        Catch ex As Exception

            MsgBox(ex.Message)
        End Try

    End Sub
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' Edit mode for an existing order: both flags are False, so Ok updates the selected item
        ' and the master row; grid clicks pick the item, and navigation stays locked until Ok or
        ' Out.
        If OrderBookUpdate = "True" Then
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdFirst.Enabled = False
            cmdPrev.Enabled = False
            cmdNext.Enabled = False
            cmdLast.Enabled = False
            cmdAdd.Visible = True
            cmdModify.Visible = True
            cmdCancel.Visible = True
            flagSave = False
            flagSubmit = False
            cmdAdd.Focus()
            cmdOk.Enabled = True
            flagGridClick = True
            OnlyRead(False)
            NumToWord()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub gridDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridDetails.Click
        ' Loads the clicked detail row and forces update mode, so the next Ok rewrites that row
        ' instead of adding one.
        If flagGridClick = True Then
            GridClick()
            flagSave = False
            flagSubmit = False
        End If
    End Sub
    Private Sub gridDetails_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDetails.CurrentCellChanged
        ' The same as the click handler, but it also runs when the current cell moves by keyboard.
        If flagGridClick = True Then
            GridClick()
            flagSave = False
            flagSubmit = False
        End If
    End Sub
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Takes the next invoice number before clearing, so fillgrid binds an empty grid for the
        ' new number. Both flags are True, so the first Ok inserts a detail row and the master row
        ' together.
        If OrderBookNew = "True" Then
            txtInvNo.Text = AutoCodeInvNo()
            ClearControlsSave()
            ClearControlsSubmit()
            fillgrid()
            flagSubmit = True
            flagSave = True
            cmdAdd.Visible = True
            cmdModify.Visible = True
            cmdCancel.Visible = True
            cmdNew.Enabled = False
            CmdPrint.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdOk.Enabled = True
            cmdFirst.Enabled = False
            cmdPrev.Enabled = False
            cmdNext.Enabled = False
            cmdLast.Enabled = False
            OnlyRead(False)
            flagGridClick = False
            ' The order date starts from the date shown on the main MDI form.
            DtpDate.Value = CDate(MDIForm2.dtpToday.Text)
            lblMsg.Text = ""
            cboAccountName.Focus()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click


        flagSubmit = False
        flagSave = True
        cmdOk.Enabled = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        CmdPrint.Enabled = False
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False
        OnlyRead(False)
        ClearControlsSave()
        flagGridClick = False
        lblMsg.Text = ""
        Sl = AutoCodeSl()
        cboProductName.Focus()

    End Sub
    Private Sub cmdDelete_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Gated by the delete permission; it removes the whole order currently shown, not a single
        ' item.
        If OrderBookDelete = "True" Then
            Delete()
        Else
            MsgPermision()
        End If

    End Sub
    ''' <summary>
    ''' Sets txtInvNo to the search text before filling the grid, so the grid shows that number's
    ''' items. If no master row matches, loadindividualSubmit then clears the header and txtInvNo.
    ''' </summary>
    Private Sub SearchInvNo()
        Try
            txtInvNo.Text = txtSearch.Text
            fillgrid()
            loadindividualSubmit("select * from tblOrderMaster where InvNo='" & SqlText(txtSearch.Text) & "' ")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' The search is upper-cased first. Bare digits get the prefix and padding, so "7" becomes
    ''' "O-00007". Without the prefix, only numeric text is padded; other text is searched as typed.
    ''' </summary>
    Private Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If OrderBookSearch = "True" Then
            If txtSearch.Text <> "" Then
                txtSearch.Text = UCase(txtSearch.Text)
                var = Mid(txtSearch.Text, 1, 2)
                If var <> "O-" AndAlso IsNumeric(txtSearch.Text) Then
                    txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                    txtSearch.Text = "O-" & txtSearch.Text
                End If
                SearchInvNo()
            Else
                MsgBox("Please enter Inv. No ")
                txtSearch.Focus()
            End If
        Else
            MsgPermision()
        End If

    End Sub
    ''' <summary>
    ''' Edit mode for one item: the grid is enabled so a click loads the row and its Sl, and Ok then
    ''' updates that row and the master totals.
    ''' </summary>
    Private Sub cmdModify_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdModify.Click


        lblMsg.Text = ""
        flagSubmit = False
        flagSave = False
        cmdOk.Enabled = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        CmdPrint.Enabled = False
        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        OnlyRead(False)
        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False
        flagGridClick = True

    End Sub
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click

        DeleteProduct()
        fillgrid()
        ' mytable still holds the detail rows just loaded by fillgrid, so zero rows means the
        ' order is now empty.
        If mytable.Rows.Count = 0 Then
            Delete()
        Else
            flagSubmit = False
            CountItem()
            TaxCalculation()
            PayAmount = Val(txtPaybleAmount.Text)
            NumToWord()
            Submit()
            txtFormat()
        End If

        cmdFirst.Enabled = False
        cmdPrev.Enabled = False
        cmdNext.Enabled = False
        cmdLast.Enabled = False
        cmdCancel.Focus()
    End Sub
    ''' <summary>
    ''' Asks first, then deletes the single detail row at txtInvNo and Sl. If the user answers No,
    ''' the caller still goes on with its refresh and recalculation.
    ''' </summary>
    Private Sub DeleteProduct()
        Try
            Dim Answer As DialogResult
            Answer = MessageBox.Show("Do you want to delete the record ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If Answer = DialogResult.No Then
                Exit Sub
            End If
            strQuery = "delete from tblOrderDetails where InvNo ='" & SqlText(txtInvNo.Text) & "' and Sl=" & Sl & " "
            getSQLResult(strQuery, False)
            lblMsg.Text = "Delete successfully"
            ClearControlsSave()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        ' Navigation uses the search permission; after moving, the grid and header are reloaded
        ' for the new number and the amounts reformatted.
        If OrderBookSearch = "True" Then
            MoveFirst()
            fillgrid()
            loadindividualSubmit("select * from tblOrderMaster  where InvNo = '" & SqlText(txtInvNo.Text) & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub cboAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        ' Enter moves from account to product entry.
        If e.KeyCode = Keys.Enter Then
            cboProductName.Focus()
        End If
    End Sub
    Private Sub cboProductName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProductName.KeyDown
        ' Enter moves on to the quantity only when the typed name exists in the product master;
        ' otherwise focus stays. Left arrow goes back to the account, and F8 jumps to the company
        ' filter.
        If e.KeyCode = Keys.Enter Then
            If isidexist("select count(ProductName) from tblProductMaster where  ProductNAME= '" & SqlText(cboProductName.Text) & "' ") Then
            Else
                Exit Sub
            End If
            txtQty.Focus()
        ElseIf e.KeyCode = Keys.Left Then

            cboAccountName.Focus()
        ElseIf e.KeyCode = Keys.F8 Then
            cboCompany.Focus()

        End If
    End Sub
    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        ' Flags any key that is not a digit, Backspace or the keypad decimal so KeyPress can
        ' swallow its character. Shift with a top-row digit counts as a non-digit, since it types
        ' a symbol.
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
            ' Enter commits the item through cmdOk_Click unless the quantity is exactly "0", in
            ' which case focus stays on the quantity.
            If txtQty.Text = "0" Then
                txtQty.Focus()
                Exit Sub
            Else
                cmdOk_Click(Me, e)
            End If
            FlagAutoBatch = False

        ElseIf e.KeyCode = Keys.Up Then
            txtRate.Focus()


        End If
    End Sub

    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
    Private Sub txtRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)

        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        nonNumberEntered = True
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtQty.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboProductName.Focus()


        End If
    End Sub
    Private Sub txtRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The permission check and reload run in the same order as the other navigation buttons, after
    ''' MoveNext has set the new number.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        If OrderBookSearch = "True" Then
            MoveNext()
            fillgrid()
            loadindividualSubmit("select * from tblOrderMaster  where InvNo = '" & SqlText(txtInvNo.Text) & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If


    End Sub

    ''' <summary>
    ''' Steps to the next number by adding one to the numeric part of the current number, not by
    ''' reading the next stored row. "O-00007" becomes "O-00008" whether or not that order exists;
    ''' at the highest stored number nothing changes, and an empty number starts at "O-00001".
    ''' </summary>
    Private Function MoveNext() As String
        Dim Lastrec As String
        strQuery = "Select max(InvNo) from tblOrderMaster"
        Dim dbDataSet As New DataSet
        Dim dbSqlCommand As New OleDb.OleDbCommand(strQuery, conSoft)
        Dim dbDataAdapter As New OleDb.OleDbDataAdapter(dbSqlCommand)
        Dim MaxINvNo As String
        dbDataAdapter.Fill(dbDataSet)
        MaxINvNo = IIf(IsDBNull(dbSqlCommand.ExecuteScalar), "", dbSqlCommand.ExecuteScalar)

        If MaxINvNo <> txtInvNo.Text Then
            Lastrec = txtInvNo.Text
            If Lastrec = "" Then
                var = "O-00001"
                txtInvNo.Text = var
            Else
                Dim sr1 As String
                Dim sr2 As String
                sr1 = Mid(Lastrec, 1, 2)
                sr2 = Mid(Lastrec, 3, Lastrec.Length)
                var = CDbl(sr2) + 1
                var = Format(CInt(var), "00000")
                var = sr1 & var
                txtInvNo.Text = var
            End If
        End If
        dbDataAdapter.Dispose()
        dbDataSet.Dispose()
        dbSqlCommand.Dispose()
        Return txtInvNo.Text

    End Function
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        If OrderBookSearch = "True" Then
            MovePrevious()
            fillgrid()
            loadindividualSubmit("select * from tblOrderMaster  where InvNo = '" & SqlText(txtInvNo.Text) & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If


    End Sub
    ''' <summary>
    ''' Mirror of MoveNext: subtracts one from the numeric part, so "O-00008" becomes "O-00007", and
    ''' stays put at the lowest stored number. A number with no stored order makes
    ''' loadindividualSubmit clear the header.
    ''' </summary>
    Private Function MovePrevious() As String
        Dim Lastrec As String
        strQuery = "Select min(InvNo) from tblOrderMaster  "
        Dim dbDataSet As New DataSet
        Dim dbSqlCommand As New OleDb.OleDbCommand(strQuery, conSoft)
        Dim dbDataAdapter As New OleDb.OleDbDataAdapter(dbSqlCommand)
        Dim MinInvNo As String
        dbDataAdapter.Fill(dbDataSet)
        MinInvNo = IIf(IsDBNull(dbSqlCommand.ExecuteScalar), "", dbSqlCommand.ExecuteScalar)

        If MinInvNo <> txtInvNo.Text Then
            Lastrec = txtInvNo.Text
            If Lastrec = "" Then
                var = "O-00001"
                txtInvNo.Text = var
            Else
                Dim sr1 As String
                Dim sr2 As String
                sr1 = Mid(Lastrec, 1, 2)
                sr2 = Mid(Lastrec, 3, Lastrec.Length)
                var = CDbl(sr2) - 1
                var = Format(CInt(var), "00000")
                var = sr1 & var
                txtInvNo.Text = var
            End If
        End If

        dbDataAdapter.Dispose()
        dbDataSet.Dispose()
        dbSqlCommand.Dispose()
        Return txtInvNo.Text

    End Function
    Private Sub cboAccountName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.LostFocus
        ' Uses the variant that keeps the typed name when it matches no account, clearing only the
        ' account number and address.
        strQuery = "select * from tblAccountMaster where AccountName= '" & SqlText(cboAccountName.Text) & "'  "
        loadindividualAccountName2(strQuery)
    End Sub
    Private Sub DtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        End If
    End Sub

    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        If OrderBookSearch = "True" Then
            MoveLast()
            fillgrid()
            loadindividualSubmit("select * from tblOrderMaster where InvNo = '" & SqlText(txtInvNo.Text) & "'  ")
            txtFormat()
        Else
            MsgPermision()
        End If


    End Sub
    Private Sub txtRate_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRate.KeyDown
        ' Focus moves only: Enter goes to the quantity, Up goes back to the product.
        If e.KeyCode = Keys.Enter Then
            txtQty.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboProductName.Focus()


        End If
    End Sub

    ''' <summary>
    ''' Leaves edit mode: item buttons hidden, the other buttons restored, editors read-only.
    ''' flagGridClick stays True, so grid clicks still load rows into the editors while browsing.
    ''' </summary>
    Private Sub cmdOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut.Click
        cmdAdd.Visible = False
        cmdModify.Visible = False
        cmdCancel.Visible = False

        cmdNew.Enabled = True
        CmdPrint.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdOk.Enabled = False
        cmdFirst.Enabled = True
        cmdPrev.Enabled = True
        cmdNext.Enabled = True
        cmdLast.Enabled = True

        OnlyRead(True)
        flagGridClick = True


    End Sub

    Private Sub cboCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.GotFocus
        Try
            ' Fills the company list from the general master group "Company"; the choice filters
            ' products the next time the product box gets focus.
            FillCombo(cboCompany, conSoft, "Select Name from tblGeneralMaster where Groupp='Company'  order by Name", "Name", "")
            cboCompany.DroppedDown = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub txtAddress1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress1.KeyDown
        ' Enter moves from the address to product entry.
        If e.KeyCode = Keys.Enter Then
            cboProductName.Focus()
        End If

    End Sub

    Private Sub cmdAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown
        ' F11 pressed on the Add button runs the same print path, permission check included.
        If e.KeyCode = Keys.F11 Then
            cmdPrint_Click(Me, e)
        End If
    End Sub

    Private Sub cboAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccountName.SelectedIndexChanged
        ' Choosing an account fills its number and address at once, without waiting for the box to
        ' lose focus.
        loadindividualAccountName("Select * from tblAccountMaster where AccountName='" & SqlText(cboAccountName.Text) & "'")
    End Sub

    Private Sub cmdUpdateAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateAc.Click
        ' Rewrites only the master row from the header fields and the totals and InWords already
        ' on screen; detail rows are left as they are.
        flagSubmit = False
        Submit()
        MsgBox("Update successfully.")

    End Sub
    Private Sub cboCompany_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCompany.KeyDown
        ' Enter returns from the company filter to product entry.
        If e.KeyCode = Keys.Enter Then
            cboProductName.Focus()
        End If
    End Sub

End Class
