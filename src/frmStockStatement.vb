' Maintains stock statements, each made of a master row in tblStockStatMaster keyed by an invoice
' number such as "S-00042" and numbered detail lines in tblStockStatDetails keyed by that number
' plus Sl. Navigation buttons, the search box and the cboUpdate picklist only set txtInvNo;
' fillgrid and loadindividualSubmit then reload the grid and the header fields for that number.
' Two flags drive every write: flagSave picks insert or update for a detail line in Save, and
' flagSubmit does the same for the master row in Submit. cmdNew, cmdAdd, cmdUpdate and cmdModify
' set these flags, and cmdOk_Click writes the line, recounts, re-totals and then writes the
' master. SQL is built by concatenation, with text values passed through SqlText, and runs on the
' shared connection conSoft.
Imports System.Data
Imports System.Data.OleDb

Public Class frmStockStatement

    ''' <summary>
    ''' Grid row index last picked by GridClick.
    ''' </summary>
    Dim rowcounter As Integer
    ''' <summary>
    ''' Shared result table. fillgrid leaves the current invoice's detail rows here, and
    ''' cmdCancel_Click relies on that to test whether any lines remain. CountItem and
    ''' TaxCalculation also overwrite it, so call order matters.
    ''' </summary>
    Dim mytable As DataTable
    ''' <summary>
    ''' Scratch strings reused by the numbering routines, the search handler and the print-format
    ''' prompt. var2 also carries the Sl of a newly inserted line inside Save.
    ''' </summary>
    Dim var As String, var2 As String
    ''' <summary>
    ''' True makes Save insert a new detail line with a fresh Sl. False makes it update the line
    ''' whose number is held in Sl.
    ''' </summary>
    Dim flagSave As Boolean = False
    ''' <summary>
    ''' True makes Submit insert the master row; False updates it. cmdOk_Click resets it after each
    ''' submit, so the second and later lines of a new invoice update the master rather than insert
    ''' it again.
    ''' </summary>
    Dim flagSubmit As Boolean = False
    Dim FlagAutoBatch As Boolean = False
    ''' <summary>
    ''' When True, selecting a grid row loads that detail line into the edit fields through
    ''' GridClick.
    ''' </summary>
    Dim flagGridClick As Boolean = False
    Dim flagDelete As Boolean = False
    Dim LastInvNo As String
    Dim dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' Set by the KeyDown handler and read by the following KeyPress to swallow characters that are
    ''' not digits.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False
    Dim FlagcomboAccount As Boolean = False
    Dim FlagcomboProduct As Boolean = False
    Dim AccountNo, AccountName, InvNo, Dated, NetPaybleAmount As String
    Dim ProductId, BatchId, GodownId, AreaId, SalesManId, BillingOn As String
    Dim CreditAllow, CashDisc, CreditDisc, CreditLimit, LockingDays As String
    Dim BillsForLocking, Plus, Profit, ProfitAmount, PurRate As String
    Dim CstOn, CstValue, SurchargeOn, SurchargeValue As String
    Dim ExiceOn, ExiceValue, VatOn, VatValue, SplDiscOn, SplDiscValue As String
    Dim FlatRate, DiscValue, Marzine, RoundOff, BatchInInv, GroupId, CompanyId As String
    Dim DuesId, NetRate, CreditDays As String
    ''' <summary>
    ''' Number of the detail line being edited. Save's update and DeleteProduct both use it in their
    ''' WHERE clauses, so it must come from the row last loaded.
    ''' </summary>
    Dim CurrBalance, DuplicateQty, Sl As Integer
    Dim strQuerySales As String = ""
    Dim strQuerySales1 As String = ""
    Dim PurQty As Integer
    ''' <summary>
    ''' Adapter for the detail query in Print.
    ''' </summary>
    Dim reportdaStudent As OleDbDataAdapter


    ''' <summary>
    ''' Opens on the newest invoice. MoveLast puts the highest number in txtInvNo, and the grid and
    ''' header are then loaded for it with the edit fields read-only.
    ''' </summary>
    Private Sub frmStockStatement_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MoveLast()
        OnlyRead(True)

        fillgrid()
        loadindividualSubmit("select * from tblStockStatMaster  where  InvNo = '" + SqlText(txtInvNo.Text) & "'  ")

        FlagcomboAccount = False
        FlagcomboProduct = False
        flagGridClick = False
        txtFormat()
        lblMsg.Text = ""
        cmdNew.Focus()
    End Sub

    ''' <summary>
    ''' Shows rate and total with two decimals. Non-numeric text makes CDec throw here, since there
    ''' is no handler.
    ''' </summary>
    Private Sub txtFormat()
        If txtRate.Text <> "" Then txtRate.Text = Format(CDec(txtRate.Text), "0.00")
        If txtTotal.Text <> "" Then txtTotal.Text = Format(CDec(txtTotal.Text), "0.00")

    End Sub
    ''' <summary>
    ''' Replaces blank rate and total with "0" so Save and Submit never store an empty string for
    ''' them.
    ''' </summary>
    Private Sub txtNull()
        If txtRate.Text = "" Then txtRate.Text = "0"
        If txtTotal.Text = "" Then txtTotal.Text = "0"
    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a '...' SQL literal; "it's" becomes
    ''' "it''s".
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Shows the highest invoice number. The comparison is on text, which orders correctly only
    ''' because the digits are zero-padded: "S-00010" sorts after "S-00009". An empty table gives
    ''' DBNull, which becomes "".
    ''' </summary>
    Private Function MoveLast() As String

        strQuery = "Select max(InvNo) from tblStockStatMaster "
        Const constTableCBM As String = "MaxInvNo"
        Dim daCBM As OleDbDataAdapter
        Dim dsCBM As New DataSet
        Dim dbSqlCommandLast As OleDbCommand

        dbSqlCommandLast = New OleDbCommand(strQuery, conSoft)

        daCBM = New OleDbDataAdapter(dbSqlCommandLast)
        daCBM.Fill(dsCBM)
        Dim LastInvNo As String = IIf(IsDBNull(dbSqlCommandLast.ExecuteScalar), "", dbSqlCommandLast.ExecuteScalar)
        txtInvNo.Text = LastInvNo
        Return txtInvNo.Text

    End Function

    ''' <summary>
    ''' Same as MoveLast but with Min, so it lands on the lowest invoice number, or "" when the
    ''' table is empty.
    ''' </summary>
    Private Function MoveFirst() As String

        strQuery = "Select Min(InvNo) from tblStockStatMaster "
        Const constTableCBM As String = "MaxInvNo"
        Dim daCBM As OleDbDataAdapter
        Dim dsCBM As New DataSet
        Dim dbSqlCommandLast As OleDbCommand

        dbSqlCommandLast = New OleDbCommand(strQuery, conSoft)

        daCBM = New OleDbDataAdapter(dbSqlCommandLast)
        daCBM.Fill(dsCBM)
        Dim LastInvNo As String = IIf(IsDBNull(dbSqlCommandLast.ExecuteScalar), "", dbSqlCommandLast.ExecuteScalar)
        txtInvNo.Text = LastInvNo
        Return txtInvNo.Text

    End Function


    ''' <summary>
    ''' Counts the detail rows stored for the current invoice into txtItems. Submit saves that count
    ''' as Items, and cmdOk_Click treats an empty txtItems as a sign that the invoice is not yet
    ''' saved.
    ''' </summary>
    Private Sub CountItem()
        Try
            strQuery = "select count(*) from tblStockStatDetails where InvNo ='" + SqlText(txtInvNo.Text) + "'  "
            mytable = getSQLResult(strQuery, False)
            txtItems.Text = mytable.Rows(0).Item(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Despite the name, this only sums the stored Amount of every line of the invoice into
    ''' txtTotal. Amount is kept as text, so each value goes through CDec. Lines of 12.50 and 7.5
    ''' give "20.00", and an invoice with no lines gives "0.00".
    ''' </summary>
    Private Sub TaxCalculation()

        Try
            strQuery = "select Amount from tblStockStatDetails where InvNo ='" + SqlText(txtInvNo.Text) + "' "
            mytable = getSQLResult(strQuery, False)
            Dim Total As Decimal = 0
            For indx As Decimal = 0 To mytable.Rows.Count - 1
                Total = Total + CDec(mytable.Rows(indx).Item("Amount").ToString)
            Next
            txtTotal.Text = Total
            txtTotal.Text = Format(CDec(txtTotal.Text), "0.00")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Lists products whose DeleteMode is 'N', sorted by name. The flag stays False until
    ''' cboProductName_GotFocus sets it after the fill, and SelectedIndexChanged does nothing while
    ''' it is False.
    ''' </summary>
    Private Sub FillComboProduct()
        Try
            FlagcomboProduct = False

            FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where DeleteMode='N'order by ProductName", "ProductName", "")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub FillComboUpdate()
        Try

            FillCombo(cboUpdate, conSoft, "Select InvNo from tblStockStatMaster where  order by InvNo", "InvNo", "")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' fillgrid puts Sl in the first grid column, so gridDetails.Item(mRow, 0) is the line number
    ''' of the picked row. loadindividualSave then fills the edit fields and Sl from that line. The
    ''' row-count check keeps an empty grid from being read.
    ''' </summary>
    Private Sub GridClick()
        If Me.gridDetails.VisibleRowCount > 0 Then
            Dim mRow As Integer = Me.gridDetails.CurrentRowIndex
            rowcounter = mRow
            strQuery = "select * from tblStockStatDetails where InvNo= '" + SqlText(txtInvNo.Text) + "' AND SL =" & gridDetails.Item(mRow, 0) & " order by sl"
            loadindividualSave(strQuery)
        End If
    End Sub

    ''' <summary>
    ''' Clears the header fields typed per invoice. Bank name, bank account and total are left as
    ''' they are.
    ''' </summary>
    Private Sub ClearControlsSubmit()
        txtMonths.Text = ""
        txtItems.Text = ""
        txtRemarks.Text = ""

    End Sub
    ''' <summary>
    ''' ProductId is reset together with the name so that a stale id is never saved beside a new
    ''' product name.
    ''' </summary>
    Private Sub ClearControlsSave()
        ProductId = ""
        cboProductName.Text = ""
        txtRate.Text = ""
        txtQty.Text = ""
        txtAmount.Text = ""

    End Sub
    ''' <summary>
    ''' The single commit point for a line. It validates quantity and rate, computes the amount,
    ''' saves the line, refreshes count and total from the database, rewrites the master, and then
    ''' returns the buttons to their browsing state.
    ''' </summary>
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        If txtRemarks.Text = "" Then txtRemarks.Text = ""
        If txtQty.Text = "" Then
            MsgBox("Please enter Qty.")
            txtQty.Focus()
            Exit Sub
        ElseIf txtRate.Text = "" Then
            MsgBox("Please enter Rate.")
            txtRate.Focus()
            Exit Sub
        End If
        ' Amount is rate times quantity, for example 12.5 × 4 gives "50.00". Val reads only the
        ' leading number, so text after the digits is ignored.
        txtAmount.Text = Format(CDec(Val(txtRate.Text) * Val(txtQty.Text)), "0.00")

        ' An empty txtItems means the master row has not been written yet. If isidexist reports
        ' the proposed number already in the master table, the next free number from AutoCodeInvNo
        ' is taken instead.
        If txtItems.Text = "" Then
            If isidexist("select count(InvNo) from tblStockStatMaster where  InvNo = '" & SqlText(txtInvNo.Text) & "' ") Then
                txtInvNo.Text = AutoCodeInvNo()
            End If
        End If
        txtNull()
        ' The order matters. The line must be stored before CountItem and TaxCalculation read back
        ' from the tables, and PayAmount is set from the new total before NumToWord so that Submit
        ' stores matching figures.
        Save()
        CountItem()
        TaxCalculation()
        PayAmount = Val(txtTotal.Text)
        NumToWord()

        Submit()
        ' The master row now exists, so any later line on this invoice must update it.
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
        cmdOk.Enabled = False
        cmdAdd.Focus()


    End Sub
    ''' <summary>
    ''' Next line number for the invoice: the stored maximum plus one, or 1 when there are no lines.
    ''' Values below 10 are padded to two characters, so a maximum of 4 gives "05" and a maximum of
    ''' 12 gives "13". Save writes the value unquoted, so a numeric column receives 5.
    ''' </summary>
    Private Function AutoCodeSl() As String

        strQuery = "Select max(Sl) from tblStockStatDetails where InvNo='" + SqlText(txtInvNo.Text) + " '  "
        Const constTableTransaction As String = "autoMaxTransaction"

        Dim daTransaction As OleDbDataAdapter
        Dim dsTransaction As New DataSet
        Dim cmdTransaction As OleDbCommand

        cmdTransaction = New OleDbCommand(strQuery, conSoft)
        daTransaction = New OleDbDataAdapter(cmdTransaction)
        daTransaction.Fill(dsTransaction)

        Dim LastCode As String = CStr(IIf(IsDBNull(cmdTransaction.ExecuteScalar), "", cmdTransaction.ExecuteScalar))
        If LastCode = "" Then
            var = "1"
        Else
            var = Val(LastCode) + 1
        End If

        If (CInt(var)) < 10 Then
            var = var.PadLeft(2, CType("0", Char))
        End If
        daTransaction.Dispose()
        dsTransaction.Dispose()
        cmdTransaction.Dispose()
        Return var

    End Function

    ''' <summary>
    ''' Next invoice number. The first two characters are kept as the prefix, the rest is parsed and
    ''' raised by one, and it is padded back to five digits: "S-00041" becomes "S-00042". An empty
    ''' table starts at "S-00001". Past 99999 the format simply yields six digits.
    ''' </summary>
    Private Function AutoCodeInvNo() As String

        strQuery = "Select max(InvNo) from tblStockStatMaster  "
        Const constTableTransaction As String = "autoMaxTransaction"

        Dim daTransaction As OleDbDataAdapter
        Dim dsTransaction As New DataSet
        Dim cmdTransaction As OleDbCommand

        cmdTransaction = New OleDbCommand(strQuery, conSoft)
        daTransaction = New OleDbDataAdapter(cmdTransaction)
        daTransaction.Fill(dsTransaction)

        Dim LastCode As String = CStr(IIf(IsDBNull(cmdTransaction.ExecuteScalar), "", cmdTransaction.ExecuteScalar))

        If LastCode = "" Then
            var = "S-00001"
        Else


            var = LastCode
            Dim strAcc As String
            strAcc = Mid(var, 1, 2)
            Dim strnumber As String
            strnumber = Mid(var, 3, var.Length)
            var = CDbl(strnumber) + 1

            var = Format(CInt(var), "00000")
            var = strAcc & var


        End If
        daTransaction.Dispose()
        dsTransaction.Dispose()
        cmdTransaction.Dispose()
        Return var

    End Function

    ''' <summary>
    ''' flagSave chooses insert or update. An insert asks AutoCodeSl for the line number at the
    ''' moment of saving. Rate, quantity and amount are stored as quoted text. On a database error
    ''' the message is shown and control returns normally, so cmdOk_Click still goes on to recount
    ''' and submit.
    ''' </summary>
    Private Sub Save()
        Try
            If flagSave = True Then
                var2 = AutoCodeSl()
                strQuery = "insert into tblStockStatDetails(InvNo,Sl,ProductId,ProductName,Rate,Qty,Amount) values('" + SqlText(txtInvNo.Text) + "'," & var2 & ",'" + SqlText(ProductId) + "','" + SqlText(cboProductName.Text) + "','" + SqlText(txtRate.Text) + "','" + SqlText(txtQty.Text) + "','" + SqlText(txtAmount.Text) + "')"
            ElseIf flagSave = False Then
                strQuery = "update tblStockStatDetails set ProductId='" + SqlText(ProductId) + "',ProductName='" + SqlText(cboProductName.Text) + "',Rate='" + SqlText(txtRate.Text) + "',Qty='" + SqlText(txtQty.Text) + "',Amount='" + SqlText(txtAmount.Text) + "' where InvNo= '" & SqlText(txtInvNo.Text) & "'  and sl = " & Sl & " "
            End If
            getSQLResult(strQuery, False)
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
    ''' Converts the amount in words to proper case, for example "ONE HUNDRED" becomes "One
    ''' Hundred". The user id and name are written only when the row is inserted; updates leave
    ''' them. The date goes in as the picker's display text.
    ''' </summary>
    Private Sub Submit()
        Try
            InWords = StrConv(InWords, VbStrConv.ProperCase, 3)
            If flagSubmit = True Then
                strQuery = "insert into tblStockStatMaster(UserIdNew,UserNameNew,InvNo,Dated,BankName,BankAcNo,Months,Items,Remarks,Total,InWords) values('" + SqlText(UserId) + "','" + SqlText(UserName) + "','" + SqlText(txtInvNo.Text) + "','" + DtpDate.Text + "','" + SqlText(txtBankName.Text) + "','" + SqlText(txtBankAcNo.Text) + "','" + SqlText(txtMonths.Text) + "','" + SqlText(txtItems.Text) + "','" + SqlText(txtRemarks.Text) + "','" + SqlText(txtTotal.Text) + "','" + SqlText(InWords) + "')"
            ElseIf flagSubmit = False Then
                strQuery = "update tblStockStatMaster set Dated='" + DtpDate.Text + "',Months='" + SqlText(txtMonths.Text) + "',BankName='" + SqlText(txtBankName.Text) + "',BankAcNo='" + SqlText(txtBankAcNo.Text) + "',Items='" + SqlText(txtItems.Text) + "',Remarks='" + SqlText(txtRemarks.Text) + "',Total='" + SqlText(txtTotal.Text) + "',InWords='" + SqlText(InWords) + "' where InvNo='" + SqlText(txtInvNo.Text) + "'  "
            End If
            getSQLResult(strQuery, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first matching detail row into the edit fields and sets Sl for a later update or
    ''' delete. The rate is reformatted to two decimals. When no row matches, the fields are cleared
    ''' but Sl keeps its previous value.
    ''' </summary>
    Private Sub loadindividualSave(ByVal strsql As String)
        Try
            Dim dataSave As OleDbDataAdapter
            Dim dtrowSave As DataRow
            Dim SaveData As New DataSet
            SaveData.Clear()
            dataSave = New OleDbDataAdapter(strsql, conSoft)
            dataSave.Fill(SaveData, "tblStockStatDetails")
            If SaveData.Tables("tblStockStatDetails").Rows.Count > 0 Then
                dtrowSave = SaveData.Tables("tblStockStatDetails").Rows(0)
                Sl = CInt(dtrowSave("Sl"))
                ProductId = dtrowSave("ProductId").ToString
                cboProductName.Text = dtrowSave("ProductName").ToString
                txtRate.Text = Format(CDec(Val(dtrowSave("Rate").ToString)), "0.00")
                txtQty.Text = dtrowSave("Qty").ToString
                txtAmount.Text = dtrowSave("Amount").ToString

                dataSave.Dispose()
                SaveData.Dispose()

            Else
                ProductId = ""
                cboProductName.Text = ""
                txtRate.Text = ""
                txtQty.Text = ""
                txtAmount.Text = ""

                dataSave.Dispose()
                SaveData.Dispose()

            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the first matching master row into the header fields. With no match every header field
    ''' is cleared, txtInvNo included, but the date picker is not reset. This is why moving to a
    ''' number that has no master row leaves the form blank.
    ''' </summary>
    Private Sub loadindividualSubmit(ByVal strsql As String)
        Try
            Dim dataSubmit As OleDbDataAdapter
            Dim dtrowSubmit As DataRow
            Dim SubmitData As New DataSet
            SubmitData.Clear()
            dataSubmit = New OleDbDataAdapter(strsql, conSoft)
            dataSubmit.Fill(SubmitData, "tblStockStatMaster")
            If SubmitData.Tables("tblStockStatMaster").Rows.Count > 0 Then
                dtrowSubmit = SubmitData.Tables("tblStockStatMaster").Rows(0)
                txtInvNo.Text = dtrowSubmit("InvNo").ToString
                DtpDate.Text = dtrowSubmit("Dated").ToString
                txtMonths.Text = dtrowSubmit("Months").ToString
                txtBankName.Text = dtrowSubmit("BankName").ToString
                txtBankAcNo.Text = dtrowSubmit("BankAcNo").ToString
                txtItems.Text = dtrowSubmit("Items").ToString
                txtRemarks.Text = dtrowSubmit("Remarks").ToString
                txtTotal.Text = dtrowSubmit("Total").ToString
                dataSubmit.Dispose()
                SubmitData.Dispose()

            Else
                txtInvNo.Text = ""
                AreaId = ""
                txtMonths.Text = ""
                txtBankName.Text = ""
                txtBankAcNo.Text = ""
                txtItems.Text = ""
                txtRemarks.Text = ""
                txtTotal.Text = ""
                dataSubmit.Dispose()
                SubmitData.Dispose()

            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Binds the current invoice's lines, ordered by Sl, to the grid. The width array follows the
    ''' selected columns in order: Sl, ProductName, Rate, Qty, Amount. GridClick depends on Sl being
    ''' the first column.
    ''' </summary>
    Private Sub fillgrid()
        Try
            strQuery = "select Sl, ProductName,Rate ,Qty ,Amount from tblStockStatDetails where InvNo = '" + SqlText(Me.txtInvNo.Text) + "' order by sl"
            mytable = getSQLResult(strQuery, False)
            Me.gridDetails.DataSource = mytable
            Dim arrColWidth() As Integer = {30, 370, 110, 90, 110}
            SetGridColWidth(mytable, gridDetails, arrColWidth, "Alex")
            gridDetails.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Locks or unlocks the typed fields. txtBackcolor is called afterwards because a read-only
    ''' WinForms TextBox otherwise takes the gray system color.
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
    ''' <summary>
    ''' When ExitAlert holds the string "True", the form closes only if Answer is Yes after
    ''' MsgExitWindow. Otherwise it closes at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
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
    ''' Refills the product list first and only then arms FlagcomboProduct. Because of this order,
    ''' picking a product after focus triggers the rate lookup.
    ''' </summary>
    Private Sub cboProductName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.GotFocus
        FillComboProduct()
        FlagcomboProduct = True
        cboProductName.DroppedDown = True

    End Sub
    ''' <summary>
    ''' Takes the PurchaseRate of the matched stock row as the default rate, shown with two
    ''' decimals. With no row the rate is left blank.
    ''' </summary>
    Private Sub loadindividualProduct(ByVal strsql As String)
        Try
            Dim dataGodown As OleDbDataAdapter
            Dim dtrowGodown As DataRow
            Dim GodownData As New DataSet
            GodownData.Clear()
            dataGodown = New OleDbDataAdapter(strsql, conSoft)
            dataGodown.Fill(GodownData, "tblStockMaster")
            If GodownData.Tables("tblStockMaster").Rows.Count > 0 Then
                dtrowGodown = GodownData.Tables("tblStockMaster").Rows(0)
                txtRate.Text = Format(CDec(Val(dtrowGodown("PurchaseRate").ToString)), "0.00")
                dataGodown.Dispose()
                GodownData.Dispose()
            Else
                txtRate.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the product's id from its name. With no match ProductId becomes "", and the batch
    ''' lookup that follows then searches for an empty id.
    ''' </summary>
    Private Sub loadindividualProductId(ByVal strsql As String)
        Try
            Dim dataGodown As OleDbDataAdapter
            Dim dtrowGodown As DataRow
            Dim GodownData As New DataSet
            GodownData.Clear()
            dataGodown = New OleDbDataAdapter(strsql, conSoft)
            dataGodown.Fill(GodownData, "tblProductMaster")
            If GodownData.Tables("tblProductMaster").Rows.Count > 0 Then
                dtrowGodown = GodownData.Tables("tblProductMaster").Rows(0)
                ProductId = dtrowGodown("ProductId").ToString.ToString
                dataGodown.Dispose()
                GodownData.Dispose()
            Else

                ProductId = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Resolves the product name to a ProductId, then finds the highest BatchId stocked for it.
    ''' That batch's purchase rate is loaded as the default rate, so the rate offered is the one
    ''' from the latest batch.
    ''' </summary>
    Private Sub SearchProductFromProductMaster()
        Try
            strQuery = "select * from tblProductMaster where ProductName='" + SqlText(cboProductName.Text) + "' "
            loadindividualProductId(strQuery)

            strQuery = "Select Max(BatchId) from tblStockMaster where ProductId= '" & SqlText(ProductId) & "' "
            Const constTableBatchId As String = "ReturnBatchId"
            Dim daBatchId As OleDbDataAdapter
            Dim dsBatchId As New DataSet
            Dim cmdBatchId As OleDbCommand
            cmdBatchId = New OleDbCommand(strQuery, conSoft)
            daBatchId = New OleDbDataAdapter(cmdBatchId)
            daBatchId.Fill(dsBatchId)
            Dim LastNoBatchId As String = CStr(IIf(IsDBNull(cmdBatchId.ExecuteScalar), "", cmdBatchId.ExecuteScalar))
            BatchId = LastNoBatchId
            strQuery = "select * from tblStockMaster where BatchId='" & SqlText(BatchId) & "' "
            loadindividualProduct(strQuery)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Only reacts after cboProductName_GotFocus has set the flag.
    ''' </summary>
    Private Sub cboProductName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProductName.SelectedIndexChanged
        If FlagcomboProduct = True Then
            SearchProductFromProductMaster()
        Else
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' After confirmation, deletes the detail lines first and then the master row. It then moves to
    ''' the highest remaining invoice and reloads it, or leaves a blank form if none remain.
    ''' </summary>
    Private Sub Delete()
        Try
            Dim varMsg As DialogResult
            varMsg = MessageBox.Show("Do you want to delete the record ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If varMsg = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            getSQLResult("delete from tblStockStatDetails where InvNo='" + SqlText(txtInvNo.Text) & "' ", False)
            getSQLResult("delete from tblStockStatMaster where InvNo='" + SqlText(txtInvNo.Text) & "'", False)
            MoveLast()
            loadindividualSubmit("select * from tblStockStatMaster  where InvNo = '" + SqlText(txtInvNo.Text) & "'  ")
            fillgrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Delete()
    End Sub


    ''' <summary>
    ''' LoadPrintingSetting supplies the format numbers. When a second one exists, the user is asked
    ''' which to use, and an empty answer falls back to PrintNo1. Print reads tblCompany, so FH2 is
    ''' set before each Print call; with DuplicateCopies "True" the statement is printed twice, once
    ''' with "Original Copy" and once with "Duplicate Copy".
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdPrint.Click
        lblMsg.Text = ""
        Pages = "Stock Statement"
        DF = ""
        LoadPrintingSetting()

        If PrintNo2 = "" Then
            PrintNo = PrintNo1
        Else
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

        If DuplicateCopies = "True" Then
            getSQLResult("Update tblCompany set FH2='Original Copy'", False)
            Print()
            getSQLResult("Update tblCompany set FH2='Duplicate Copy'", False)
            Print()
        Else
            getSQLResult("Update tblCompany set FH2=''", False)
            Print()
        End If

    End Sub
    ''' <summary>
    ''' Fills one DataSet with three tables under the names QryStockStatDetails, QryStockStatMaster
    ''' and QryCompany. The first two join tblCompany with no condition, so every line and the
    ''' master row carry the company columns. It then hands the set to the report's first table,
    ''' shows the viewer and sends the report to the printer.
    ''' </summary>
    Private Sub Print()
        Try
            Dim cryStockStatement As New CryStockStatement
            Dim frmReport1 As New frmReport
            Dim ReportData As DataSet
            strQuery = "SELECT * FROM tblCompany, tblStockStatDetails where InvNo= '" + SqlText(txtInvNo.Text) & "' "
            strQuery1 = "SELECT * FROM tblCompany, tblStockStatMaster where InvNo= '" + SqlText(txtInvNo.Text) & "'"
            strQuery2 = "SELECT * FROM tblCompany"
            ReportData = New DataSet


            reportdaStudent = New OleDbDataAdapter(strQuery, conSoft)
            reportdaStudent.Fill(ReportData, "QryStockStatDetails")
            reportdaStudent.Dispose()
            Dim reportdaStudent1 As New OleDbDataAdapter(strQuery1, conSoft)
            reportdaStudent1.Fill(ReportData, "QryStockStatMaster")
            reportdaStudent1.Dispose()
            Dim reportdaStudent2 As New OleDbDataAdapter(strQuery2, conSoft)
            reportdaStudent2.Fill(ReportData, "QryCompany")
            reportdaStudent2.Dispose()
            ReportData.Dispose()

            cryStockStatement.Database.Tables(0).SetDataSource(ReportData)
            frmReport1.CRV1.ReportSource = cryStockStatement
            frmReport1.CRV1.RefreshReport()
            frmReport1.Show()
            frmReport1.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    ''' <summary>
    ''' Puts an existing invoice into edit mode. Both flags are False, so writes update rather than
    ''' insert, and navigation stays locked until cmdOut_Click. Grid selection is armed so a line
    ''' can be picked for change.
    ''' </summary>
    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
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

    End Sub

    ''' <summary>
    ''' Both this handler and CurrentCellChanged run GridClick, so moving through the rows with the
    ''' keyboard loads them too. Each pick returns both flags to update mode.
    ''' </summary>
    Private Sub gridDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDetails.Click
        If flagGridClick = True Then
            GridClick()
            flagSave = False
            flagSubmit = False
        Else
            Exit Sub
        End If
    End Sub

    Private Sub gridDetails_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridDetails.CurrentCellChanged
        If flagGridClick = True Then
            GridClick()
            flagSave = False
            flagSubmit = False
        Else
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Starts a new invoice under the next free number. Both flags are True, so the first Ok
    ''' inserts the master row as well as the first line. The date comes from the main form's
    ''' current date.
    ''' </summary>
    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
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
        DtpDate.Value = MDIForm2.dtpToday.Text
        lblMsg.Text = ""

        txtBankName.Focus()

    End Sub

    ''' <summary>
    ''' Adds a line to the invoice on screen. flagSave is True and flagSubmit is False, so a new
    ''' line is inserted and the existing master is updated. Sl receives the text from AutoCodeSl
    ''' converted to an integer, for example "05" becomes 5.
    ''' </summary>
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
        Delete()
    End Sub

    ''' <summary>
    ''' txtInvNo is set before fillgrid because fillgrid reads the invoice number from that box.
    ''' </summary>
    Private Sub SearchInvNo()
        Try


            txtInvNo.Text = txtSearch.Text
            fillgrid()
            loadindividualSubmit("select * from tblStockStatMaster where InvNo='" & SqlText(txtSearch.Text) & "' ")

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub CmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If txtSearch.Text <> "" Then
            ' Uppercasing lets a typed "s-00042" match the stored "S-00042".
            txtSearch.Text = UCase(txtSearch.Text)
            var = Mid(txtSearch.Text, 1, 2)
            If var <> "S-" AndAlso IsNumeric(txtSearch.Text) Then
                ' A number without the "S-" prefix is padded: "42" becomes "S-00042". Other text is
                ' searched as typed.
                txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                txtSearch.Text = "S-" + txtSearch.Text
            End If
            SearchInvNo()
        Else
            MsgBox("Please enter Inv. No ")
            txtSearch.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Edits an existing line. Both flags are False, and grid selection is armed so the picked line
    ''' is the one Ok updates.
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

    ''' <summary>
    ''' Removes the line last loaded, then rereads the grid. If no lines remain, the whole invoice
    ''' is removed through Delete, which asks a second time. Otherwise the count, the total and the
    ''' master row are refreshed. The refresh also runs when the first prompt is answered No.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        DeleteProduct()
        fillgrid()
        If mytable.Rows.Count = 0 Then
            Delete()
        Else
            flagSubmit = False
            CountItem()
            TaxCalculation()
            PayAmount = Val(txtTotal.Text)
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
    ''' The WHERE clause uses Sl, so the line removed is the one last loaded by GridClick.
    ''' </summary>
    Private Sub DeleteProduct()
        Try
            Dim varMsg As DialogResult
            varMsg = MessageBox.Show("Do you want to delete the record ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If varMsg = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
            strQuery = "delete from tblStockStatDetails where InvNo ='" + SqlText(txtInvNo.Text) & "' and Sl=" & Sl & " "
            getSQLResult(strQuery, False)
            lblMsg.Text = "Delete successfully"
            ClearControlsSave()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Jumps to the lowest invoice number and reloads the grid and header for it.
    ''' </summary>
    Private Sub CmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        MoveFirst()
        fillgrid()
        loadindividualSubmit("select * from tblStockStatMaster  where InvNo = '" + SqlText(txtInvNo.Text) & "'  ")
        txtFormat()

    End Sub

    Private Sub cboAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            cboProductName.Focus()
        End If


    End Sub

    ''' <summary>
    ''' Enter moves on to quantity only when the typed name exists in the product master. Left goes
    ''' back to the months field.
    ''' </summary>
    Private Sub cboProductName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProductName.KeyDown
        If e.KeyCode = Keys.Enter Then
            If isidexist("select count(ProductName) from tblProductMaster where  ProductNAME= '" & SqlText(cboProductName.Text) & "' ") = True Then
            Else
                Exit Sub
            End If
            txtQty.Focus()
        End If
        If e.KeyCode = Keys.Left Then
            txtMonths.Focus()

        End If
    End Sub
    ''' <summary>
    ''' A key is flagged as non-numeric unless it is an unshifted top-row digit, a keypad digit,
    ''' Backspace or the keypad Decimal key. The period key on the main keyboard is therefore
    ''' blocked. Enter commits the line through cmdOk_Click unless the quantity is exactly "0".
    ''' </summary>
    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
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
            If txtQty.Text = "0" Then
                txtQty.Focus()
                Exit Sub
            End If
            cmdOk_Click(Me, e)
            FlagAutoBatch = False

        End If
        If e.KeyCode = Keys.Up Then
            txtRate.Focus()

        End If
    End Sub
    ''' <summary>
    ''' Swallows the character when the preceding KeyDown flagged it.
    ''' </summary>
    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        If nonNumberEntered Then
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
        End If
        If e.KeyCode = Keys.Up Then
            cboProductName.Focus()

        End If
    End Sub
    Private Sub txtRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        If nonNumberEntered Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Moves one number forward and reloads the grid and header.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        MoveNext()
        fillgrid()
        loadindividualSubmit("select * from tblStockStatMaster  where InvNo = '" + SqlText(txtInvNo.Text) & "'  ")
        txtFormat()
    End Sub
    ''' <summary>
    ''' Only moves when the current number is not the highest. In that case it adds one to the
    ''' numeric part, whether or not that number exists: "S-00007" becomes "S-00008". A gap left by
    ''' a deleted invoice blanks the form in loadindividualSubmit. With a blank txtInvNo, the next
    ''' click jumps to "S-00001".
    ''' </summary>
    Private Function MoveNext() As String
        strQuery = "Select max(InvNo) from tblStockStatMaster"
        Const constTable As String = "MaxInvNoNext"
        Dim da As OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd As OleDbCommand
        cmd = New OleDbCommand(strQuery, conSoft)
        da = New OleDbDataAdapter(cmd)
        da.Fill(ds)
        Dim LastNo As String = IIf(IsDBNull(cmd.ExecuteScalar), "", cmd.ExecuteScalar)
        If LastNo <> txtInvNo.Text Then
            LastNo = txtInvNo.Text
            If LastNo = "" Then
                var = "S-00001"
                txtInvNo.Text = var
            Else
                Dim AccountAlpha As String
                AccountAlpha = Mid(LastNo, 1, 2)
                LastNo = Mid(LastNo, 3, LastNo.Length)
                var = CDbl(LastNo) + 1
                var = Format(CInt(var), "00000")
                var = AccountAlpha & var
                txtInvNo.Text = var
            End If
        End If
        da.Dispose()
        ds.Dispose()
        cmd.Dispose()
        Return txtInvNo.Text

    End Function

    ''' <summary>
    ''' Moves one number back and reloads the grid and header.
    ''' </summary>
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        MovePrevious()
        fillgrid()
        loadindividualSubmit("select * from tblStockStatMaster  where InvNo = '" + SqlText(txtInvNo.Text) & "'  ")
        txtFormat()
    End Sub
    ''' <summary>
    ''' Mirror of MoveNext against the lowest number. It stays put at the minimum, and otherwise
    ''' subtracts one from the numeric part, so "S-00008" becomes "S-00007".
    ''' </summary>
    Private Function MovePrevious() As String
        strQuery = "Select min(InvNo) from tblStockStatMaster  "
        Const constTableMovePrevious As String = "MovePreviousAccountCode"
        Dim daacount As OleDbDataAdapter
        Dim dsAccount As New DataSet
        Dim cmdAccount As OleDbCommand
        cmdAccount = New OleDbCommand(strQuery, conSoft)
        daacount = New OleDbDataAdapter(cmdAccount)
        daacount.Fill(dsAccount)
        Dim LastAccountNo As String = IIf(IsDBNull(cmdAccount.ExecuteScalar), "", cmdAccount.ExecuteScalar)

        If LastAccountNo <> txtInvNo.Text Then
            LastAccountNo = txtInvNo.Text
            If LastAccountNo = "" Then
                var = "S-00001"
                txtInvNo.Text = var
            Else
                Dim AccountAlpha As String
                AccountAlpha = Mid(LastAccountNo, 1, 2)
                LastAccountNo = Mid(LastAccountNo, 3, LastAccountNo.Length)
                var = CDbl(LastAccountNo) - 1
                var = Format(CInt(var), "00000")
                var = AccountAlpha & var
                txtInvNo.Text = var
            End If
        End If

        daacount.Dispose()
        dsAccount.Dispose()
        cmdAccount.Dispose()
        Return txtInvNo.Text

    End Function

    ''' <summary>
    ''' Enter on the date goes straight to the product field.
    ''' </summary>
    Private Sub DtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboProductName.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Jumps to the highest invoice number and reloads.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        MoveLast()
        fillgrid()
        loadindividualSubmit("select * from tblStockStatMaster where InvNo = '" + SqlText(txtInvNo.Text) & "'  ")
        txtFormat()
    End Sub


    ''' <summary>
    ''' Moves focus only: Enter goes to quantity and Up goes to the product. The rate box has no
    ''' digit filter attached.
    ''' </summary>
    Private Sub txtRate_KeyDown1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty.Focus()
            Exit Sub
        End If
        If e.KeyCode = Keys.Up Then
            cboProductName.Focus()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Leaves edit mode. Navigation and the record buttons are re-enabled and the typed fields
    ''' locked. Grid selection stays armed, so clicking a row still loads it. flagSave and
    ''' flagSubmit keep their last values.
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

    ''' <summary>
    ''' Lists every invoice number in ascending order whenever the picklist gains focus.
    ''' </summary>
    Private Sub cboUpdate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.GotFocus
        Try
            FillCombo(cboUpdate, conSoft, "Select InvNo from tblStockStatMaster  order by InvNo", "InvNo", "")
            cboUpdate.DroppedDown = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the chosen invoice's header and lines.
    ''' </summary>
    Private Sub cboUpdate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.SelectedIndexChanged
        txtInvNo.Text = cboUpdate.Text
        loadindividualSubmit("select * from tblStockStatMaster where InvNo='" & SqlText(txtInvNo.Text) & "' ")
        fillgrid()
        txtFormat()
    End Sub

    ''' <summary>
    ''' Enter uppercases the account number and moves on to months. Up goes back to the bank name.
    ''' </summary>
    Private Sub txtBankAcNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBankAcNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBankAcNo.Text = UCase(txtBankAcNo.Text)
            txtMonths.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtBankName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' F11 while the Add button has focus prints the current invoice.
    ''' </summary>
    Private Sub cmdAdd_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdAdd.KeyDown
        If e.KeyCode = Keys.F11 Then
            cmdPrint_Click(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Rewrites the master row from the header fields without touching any line. The amount in
    ''' words is whatever NumToWord last produced.
    ''' </summary>
    Private Sub cmdUpdateAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateAc.Click
        flagSubmit = False
        Submit()
        MsgBox("Update successfully.")

    End Sub

    ''' <summary>
    ''' Enter uppercases the bank name and moves on to the account number.
    ''' </summary>
    Private Sub txtBankName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBankName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBankName.Text = UCase(txtBankName.Text)
            txtBankAcNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter uppercases the months text and moves on to the product. Up goes back to the account
    ''' number.
    ''' </summary>
    Private Sub txtMonths_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMonths.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMonths.Text = UCase(txtMonths.Text)
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtBankAcNo.Focus()
        End If
    End Sub
End Class
