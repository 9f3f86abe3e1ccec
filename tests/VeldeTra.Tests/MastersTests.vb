' Masters, cash book, accounts, stock and account reports: each job through its screen's own code,
' and the rules they rest on (current stock, party balance, cash in hand, trial balance, interest).
Imports System.Reflection
Imports CrystalDecisions.Windows.Forms
Imports VeldeTra

''' <summary>
''' Drives each screen the way a user would: a new form is shown, control texts are set, buttons are
''' pressed through PerformClick, and the results are read back from tables, labels or grids. Every
''' test starts with Company(), and most end with CloseAll(). The assertions treat Seen as the list
''' of messages the screens raised, so Assert.Empty(Seen) means the step finished without showing
''' any message.
''' </summary>
Public Class MastersTests
    ''' <summary>
    ''' Controls.Find with True searches every nested container, not just the form's top level. The
    ''' first match is taken. If no control has that name, the empty array throws
    ''' IndexOutOfRangeException. If the control found is not of type T, CType throws
    ''' InvalidCastException.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(f As Control, name As String)
        ' PerformClick raises Click only when the button can be selected. If a screen has disabled
        ' or hidden a button, this call does nothing and raises no error.
        Find(Of Button)(f, name).PerformClick()
    End Sub

    Private Shared Sub SetText(f As Control, name As String, text As String)
        ' The text goes through the control's own Text property, so any TextChanged handler runs
        ' once with the whole value, not keystroke by keystroke.
        f.Controls.Find(name, True)(0).Text = text
    End Sub

    Private Shared Sub CloseAll()
        ' ToList takes a copy first. Closing a form removes it from Application.OpenForms, and
        ' changing that collection while iterating over it directly would throw.
        For Each w In Application.OpenForms.OfType(Of Form)().ToList() : w.Close() : Next
    End Sub

    ''' <summary>
    ''' This date is worked out once, when the class is first used. It is spliced as text into the
    ''' Dated columns of the inserted rows, so those rows carry today's date.
    ''' </summary>
    Private Shared ReadOnly Day As String = Format(Today, "dd-MMM-yy")

    ''' <summary>
    ''' Returns the Visual Basic default instance of a form, the same object the form's bare class
    ''' name refers to inside the program. It reaches it by reading My.MyProject.Forms through
    ''' reflection, since that property is not public.
    ''' </summary>
    Private Shared Function DefaultInstance(Of T As Form)() As T
        ' The type from frmProduct is only a way to reach the program's assembly.
        ' GetValue(Nothing) works because Forms is a shared property.
        Dim forms = GetType(frmProduct).Assembly.GetType("VeldeTra.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        ' The Forms object has one property per form, named after the form's class. Reading it
        ' creates the default instance if none exists yet.
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>A fresh company of this year, with the main menu's dates set as its Load sets them.</summary>
    Private Shared Sub Company()
        FreshCompany()
        ' The year dates are set on MDIForm2's default instance, the one other code reaches
        ' through the class name. The financial year runs from six months back to six months
        ' ahead, so every row dated Day, or even forty days back, falls inside it.
        Dim m = DefaultInstance(Of MDIForm2)()
        SetDate(m, "dtpFYear1", Today.AddMonths(-6))
        SetDate(m, "dtpFYear2", Today.AddMonths(6))
        SetDate(m, "dtpToday", Today)
        ' Reading Handle makes the picker create its native window even though MDIForm2 is never
        ' shown.
        Dim h = m.Controls.Find("dtpToday", True)(0).Handle
        ' These options are held as the strings "True" and "False", not as Booleans. The tests set
        ' every option flag the same way.
        DisplayLastEntry = "False" : DeleteAlert = "False" : ExitAlert = "False" : BackgroundMusic = "False" : UseRecycleBin = "False"
    End Sub

    ''' <summary>Sets a date picker's Value (late bound: the program brings its own DateTimePicker).</summary>
    Private Shared Sub SetDate(f As Control, name As String, d As Date)
        ' The picker is held As Object, so Value is resolved at run time. This works for any
        ' control with a settable Value that accepts a Date. A control without one throws
        ' MissingMemberException.
        Dim picker As Object = f.Controls.Find(name, True)(0)
        picker.Value = d
    End Sub

    ''' <summary>Raises one of the screen's joined event handlers, as the control's event does.</summary>
    Private Shared Sub Raise(f As Form, handler As String)
        ' Looks up a non-public instance method by name and calls it with the form as sender and
        ' EventArgs.Empty. A misspelt name leaves GetMethod returning Nothing, and Invoke then
        ' throws NullReferenceException. An exception inside the handler comes back wrapped in
        ' TargetInvocationException.
        f.GetType().GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {f, EventArgs.Empty})
    End Sub

    Private Shared Function TextOf(f As Control, name As String) As String
        ' Labels are read as the screen formatted them, so the asserts compare text such as
        ' "800.00 Dr", not numbers.
        Return f.Controls.Find(name, True)(0).Text
    End Function

    Private Shared Sub Account(no As String, name As String, group As String, Optional odr As String = "0", Optional ocr As String = "0")
        ' Writes the account straight into tblAccountMaster without going through a screen. Each
        ' value is wrapped in single quotes as is, so the values passed here must not contain a
        ' quote. The opening debit and credit default to "0", and DeleteMode is 'N'.
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,ODr,OCr,DeleteMode,Address1) values('" & no & "','" & name & "','" & group & "','" & odr & "','" & ocr & "','N','Main Road')", False)
    End Sub

    <Fact>
    Public Sub ProductIsSavedWithItsBatch()
        Company()
        ' Permission and option flags are set before the form is created, using the same
        ' "True"/"False" strings.
        ProductNew = "True" : ProductBatchNew = "True" : AutoBatch = "False" : DisplayLastEntry = "False"
        Dim f As New frmProduct
        f.Show()
        Click(f, "cmdNew")
        SetText(f, "txtName", "PARACETAMOL 500")
        SetText(f, "txtGST", "12")
        Find(Of ComboBox)(f, "cboSalesVAT").Visible = False
        Find(Of ComboBox)(f, "cboPurchaseVAT").Visible = False
        Click(f, "cmdSave")
        ' Saving the product with a name and GST rate raised no message.
        Assert.Empty(Seen)
        Dim id = CStr(Scalar("Select ProductId from tblProductMaster where ProductName='PARACETAMOL 500'"))
        ' The first product of a fresh company gets P followed by seven digits, counting from 1.
        Assert.Equal("P0000001", id)
        Click(f, "cmdAdd")
        SetText(f, "txtBatchNo1", "A1")
        SetText(f, "txtMRP", "20")
        SetText(f, "txtSalesRateA", "15")
        SetText(f, "txtPurchaseRate", "10")
        SetText(f, "txtOpeningQty", "50")
        ' Ok saves the batch entered after Add.
        Click(f, "cmdOk")
        Assert.Equal(50D, CDec(Scalar("Select OpeningQty from tblStockMaster where ProductId='P0000001' and BatchNo1='A1'")))
        ' The opening value is the opening quantity times the purchase rate: 50 × 10 = 500. It is
        ' not based on the MRP of 20 or the sales rate of 15.
        Assert.Equal(500D, CDec(Scalar("Select OpeningValue from tblStockMaster where ProductId='P0000001'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub ProductIsRenamedAndDeleted()
        Company()
        ProductUpdate = "True" : ProductDelete = "True" : ProductGrid = "True" : UseRecycleBin = "False" : DeleteAlert = "False"
        ' AAA is added beside SOAP. The assertion below shows that SOAP is not the first row of
        ' the grid.
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,DeleteMode,Status) values('P0000001','SOAP','N','Show')", False)
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,DeleteMode,Status) values('P0000002','AAA','N','Show')", False)
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,ProductName,BatchNo1,OpeningQty,DeleteMode) values('B0000001','P0000001','SOAP','1','5','N')", False)
        Dim f As New frmProduct
        f.Show()
        Click(f, "cmdGrid")
        ' Moving the grid's current row makes the screen load that product into its fields, as the
        ' next assertion checks.
        Find(Of DataGrid)(f, "gridView").CurrentRowIndex = 1
        Assert.Equal("SOAP", Find(Of TextBox)(f, "txtName").Text)
        Click(f, "cmdClose")
        ' The grid is closed first, then Update is pressed on the product now loaded.
        Click(f, "cmdUpdate")
        SetText(f, "txtName", "BATH SOAP")
        SetText(f, "txtGST", "18")
        Find(Of ComboBox)(f, "cboSalesVAT").Visible = False
        Find(Of ComboBox)(f, "cboPurchaseVAT").Visible = False
        Click(f, "cmdSave")
        Assert.Empty(Seen)
        Assert.Equal("BATH SOAP", Scalar("Select ProductName from tblProductMaster where ProductId='P0000001'"))
        ' The rename is carried into the ProductName of the product's stock row as well.
        Assert.Equal("BATH SOAP", Scalar("Select ProductName from tblStockMaster where BatchId='B0000001'"))
        ' Delete runs with UseRecycleBin and DeleteAlert set to "False".
        Click(f, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblProductMaster where ProductId='P0000001'")))
        ' The count is over the whole of tblStockMaster. It held only SOAP's one batch, so zero
        ' shows that the batch went with the product.
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblStockMaster")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub ShownBatchIsRenamedAfterAStockUpdate()
        Company()
        ProductGrid = "True"
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,DeleteMode,Status) values('P0000001','SOAP','N','Show')", False)
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,DeleteMode,Status) values('P0000002','AAA','N','Show')", False)
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,ProductName,BatchNo1,OpeningQty,DeleteMode) values('B0000001','P0000001','SOAP','1','5','N')", False)
        ' Two batches of the same product, numbered 1 and 2, so the test can show that only the
        ' one on screen is renamed.
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,ProductName,BatchNo1,OpeningQty,DeleteMode) values('B0000002','P0000001','SOAP','2','5','N')", False)
        Dim f As New frmProduct
        f.Show()
        Click(f, "cmdGrid")
        Find(Of DataGrid)(f, "gridView").CurrentRowIndex = 1
        Click(f, "cmdClose")
        ' The grid is moved to row 1 and back, so the return to row 0 is a real change of current
        ' row that the screen responds to, loading batch 1.
        Find(Of DataGrid)(f, "gridBatch").CurrentRowIndex = 1
        Find(Of DataGrid)(f, "gridBatch").CurrentRowIndex = 0
        Assert.Equal("1", Find(Of TextBox)(f, "txtBatchNo1").Text)
        ' The same cmdStockUpdate button acts according to the text of cboSelect. A Stock Update
        ' pass comes before the Batch Update pass that renames.
        SetText(f, "cboSelect", "Stock Update")
        Click(f, "cmdStockUpdate")
        SetText(f, "cboSelect", "Batch Update")
        SetText(f, "txtBatchNo1", "1A")
        Click(f, "cmdStockUpdate")
        Assert.Equal("1A", Scalar("Select BatchNo1 from tblStockMaster where BatchId='B0000001'"))
        ' Batch 2 keeps its number, so the rename went only to the batch shown, B0000001.
        Assert.Equal("2", Scalar("Select BatchNo1 from tblStockMaster where BatchId='B0000002'"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub AccountControlSettingsAreSaved()
        Company()
        Dim f As New frmAccountControl
        f.Show()
        ' tblAccountControl keeps one row per Desc. The 'Show' row holds "True" or "False" for
        ' each field, and the 'Text' row holds its caption, as the three queries below read.
        Find(Of CheckBox)(f, "chkShowGSTIN").Checked = False
        Find(Of CheckBox)(f, "chkShowDebit").Checked = True
        SetText(f, "txtGSTIN", "GST No")
        Click(f, "cmdSave")
        Assert.Equal("False", getSQLResult1("Select GSTIN from tblAccountControl where Desc='Show'", False).Rows(0)(0).ToString)
        Assert.Equal("True", getSQLResult1("Select Debit from tblAccountControl where Desc='Show'", False).Rows(0)(0).ToString)
        Assert.Equal("GST No", getSQLResult1("Select GSTIN from tblAccountControl where Desc='Text'", False).Rows(0)(0).ToString)
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub GeneralMasterValueIsAddedAndRenamedWhereUsed()
        Company()
        GeneralNew = "True" : GeneralUpdate = "True" : GeneralGrid = "True"
        Dim f As New frmGeneralMaster
        f.Show()
        Click(f, "cmdNew")
        SetText(f, "cboGroup", "Company")
        SetText(f, "txtName", "ACME")
        Click(f, "cmdSave")
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblGeneralMaster where Name='ACME' and Groupp='Company'")))
        ' This product is inserted after ACME is saved and uses ACME as its Company. It is the row
        ' the later rename must reach.
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,Company,DeleteMode) values('P0000001','SOAP','ACME','N')", False)
        ' The GotFocus handler is raised by hand, since setting Text gives no control the focus.
        ' After it, cboSearch holds ACME for FindStringExact to find.
        Raise(f, "cboSearch_GotFocus1")
        Dim search = Find(Of ComboBox)(f, "cboSearch")
        ' Clearing the selection first makes the next assignment a real change of SelectedIndex.
        ' FindStringExact returns -1 when ACME is missing, which would leave nothing selected.
        search.SelectedIndex = -1
        search.Text = "ACME"
        search.SelectedIndex = search.FindStringExact("ACME")
        Click(f, "cmdUpdate")
        SetText(f, "txtName", "ACME LTD")
        Click(f, "cmdSave")
        ' Renaming the master value rewrote the Company of the product that used it.
        Assert.Equal("ACME LTD", Scalar("Select Company from tblProductMaster where ProductId='P0000001'"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub LetterIsWrittenAndPrinted()
        Company()
        LetterHeadNew = "True" : LetterHeadPrint = "True"
        Dim f As New frmLetter
        f.Show()
        Click(f, "cmdNew")
        SetText(f, "txtTo", "The Manager")
        SetText(f, "txtMatter", "Please send the price list.")
        Click(f, "cmdSave")
        ' The letter is stored with its addressee in To1 and its body in Matter.
        Assert.Equal("Please send the price list.", Scalar("Select Matter from tblLetter where To1='The Manager'"))
        Click(f, "CmdPrint")
        ' The report opens on the last frmReport form. Its viewer CRV1 holds a tab page per query,
        ' and each tab page's DataGridView is bound to the DataTable handed to the report.
        Dim viewer = Find(Of CrystalReportViewer)(Application.OpenForms.OfType(Of frmReport)().Last(), "CRV1")
        Dim rows = CType(CType(Find(Of TabPage)(viewer, "QryLetter").Controls(0), DataGridView).DataSource, DataTable).Rows
        Assert.Equal("The Manager", rows(0)("To1").ToString)
        CloseAll()
    End Sub

    <Fact>
    Public Sub CurrentStockFollowsOpeningPurchasesSalesNotesAndAdjustments()
        Company()
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,BatchNo1,OpeningQty,DeleteMode) values('B0000001','P0000001','1','10','N')", False)
        getSQLResult("Insert into tblPurchaseDetails(PurNo,ProductId,BatchId,Qty,Free,Transfer,DeleteMode,Dated) values('1','P0000001','B0000001','20','2','N','N','" & Day & "')", False)
        getSQLResult("Insert into tblSalesDetails(InvNo,ProductId,BatchId,Qty,Free,Transfer,DeleteMode,Dated) values('1','P0000001','B0000001','5','1','N','N','" & Day & "')", False)
        getSQLResult("Insert into tblCreditNoteDetails(InvNo,ProductId,BatchId,Qty,Free,DeleteMode,Dated) values('1','P0000001','B0000001','3','0','N','" & Day & "')", False)
        getSQLResult("Insert into tblDebitNoteDetails(InvNo,ProductId,BatchId,Qty,Free,DeleteMode,Dated) values('1','P0000001','B0000001','4','0','N','" & Day & "')", False)
        getSQLResult("Insert into tblAdjustment(AdjNo,ProductId,BatchId,Category,Qty,Dated) values('A0000001','P0000001','B0000001','Damage','2','" & Day & "')", False)
        ' The stock calculation takes its product and batch from these shared fields, as the test
        ' sets them just before the call.
        ProductId = "P0000001" : BatchId = "B0000001" : StockOnDate = "" : StockOnDateOp = ""
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        ' The result is left in CurrQty.
        CurrentQtyBatchWiseNew()
        ' 10 + 22 purchased + 3 returned in - 6 sold - 4 returned out - 2 damaged
        Assert.Equal(23D, CDec(CurrQty))
        ' The same figure is also written to the batch's CQty column.
        Assert.Equal(23D, CDec(Scalar("Select CQty from tblStockMaster where BatchId='B0000001'")))
    End Sub

    <Fact>
    Public Sub AdjustmentTakesStockOffItsBatch()
        Company()
        AdjustmentNew = "True"
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,DeleteMode) values('P0000001','SOAP','N')", False)
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,BatchNo1,OpeningQty,DeleteMode) values('B0000001','P0000001','1','10','N')", False)
        Dim f As New frmAdjustment
        f.Show()
        SetText(f, "cboProductName", "SOAP")
        SetText(f, "cboBatchNo", "1")
        ' "Sortage" is the category text as the screen uses it, and the query below looks for the
        ' same spelling.
        SetText(f, "cboCategory", "Sortage")
        SetText(f, "txtQty", "3")
        Click(f, "cmdSave")
        Assert.Equal(3D, CDec(Scalar("Select Qty from tblAdjustment where BatchId='B0000001' and Category='Sortage'")))
        ' The adjustment of 3 is taken off the opening 10, leaving 7 in CQty.
        Assert.Equal(7D, CDec(Scalar("Select CQty from tblStockMaster where BatchId='B0000001'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PartyBalanceOfADebtor()
        Company()
        Account("A0000001", "RAM TRADERS", "Sundry Debtors", "100")
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,InvNo,Dated,Debit,Credit) values('D1','A0000001','1','" & Day & "','1000','0')", False)
        ' Besides the 300 received, the 20 discount also counts against what the debtor owes.
        getSQLResult("Insert into tblCashBook(EntryNo,AcNo,Dated,Debit,Credit,Disc,Interest,Mode,ChequeReturn) values('1','A0000001','" & Day & "','0','300','20','0','Cash',False)", False)
        ' A credit note with Adjust 'Y' and AdjustType 'Adjust in A/c' is taken off the balance:
        ' 50 here.
        getSQLResult("Insert into tblCreditNoteMaster(InvNo,AccountNo,Dated,PayableAmount,Adjust,AdjustType) values('1','A0000001','" & Day & "','50','Y','Adjust in A/c')", False)
        AccountNo = "A0000001" : Groupp = "Sundry Debtors" : AcSummaryWhere = ""
        ' CurrentBalance uses AccountNo and Groupp set above. It leaves the amount in CBalance as
        ' text with two decimals, and the side in DrCr.
        CurrentBalance()
        ' 100 opening + 1000 billed - 300 received - 20 discount - 50 credit note
        Assert.Equal("730.00", CBalance)
        ' The side carries a leading space, so it can be appended to the amount text.
        Assert.Equal(" Dr", DrCr)
    End Sub

    <Fact>
    Public Sub LedgerRunsTheBalanceOfAnAccount()
        Company()
        Account("A0000001", "RAM TRADERS", "Sundry Debtors", "100")
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,InvNo,DF,Dated,Debit,Credit) values('D1','A0000001','S1','Sales','" & Day & "','1000','0')", False)
        getSQLResult("Insert into tblCashBook(EntryNo,AcNo,Dated,Debit,Credit,Disc,Mode) values('1','A0000001','" & Day & "','0','300','0','Cash')", False)
        Dim f As New frmLedger
        f.Show()
        ' The period runs from yesterday to today, so it covers every row dated Day.
        SetDate(f, "dtpFrom", Today.AddDays(-1))
        SetDate(f, "dtpTo", Today)
        SetText(f, "cboAcName", "RAM TRADERS")
        Click(f, "cmdGo")
        ' Three ledger rows: the opening balance and the two entries. The balance runs 100, 1100
        ' and then 800 after the receipt of 300.
        Assert.Equal(3, CInt(Scalar("Select count(*) from tblLedger")))
        Assert.Equal("800.00 Dr", TextOf(f, "lblBalance"))
        ' AreaSL numbers the ledger rows with five digits. The third row holds the closing
        ' balance, the same text the label shows.
        Assert.Equal("800.00 Dr", Scalar("Select CurrBalance from tblLedger where AreaSL='00003'"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub CashInHandCountsCashSalesPurchasesAndCashBook()
        Company()
        Account("A0000001", "RAM TRADERS", "Sundry Creditors")
        getSQLResult("Insert into tblSalesMaster(InvNo,Dated,Total,PayableAmount,InvMode) values('1','" & Day & "','500','500','CASH')", False)
        getSQLResult("Insert into tblPurchaseMaster(InvNo,Dated,Total,PayableAmount,InvMode) values('1','" & Day & "','120','120','CASH')", False)
        ' In the cash book, Debit is money paid out. This 80 goes to the creditor from cash.
        getSQLResult("Insert into tblCashBook(EntryNo,AcNo,AcGroup,Dated,Debit,Credit,Disc,Interest,Mode,ChequeReturn) values('1','A0000001','Sundry Creditors','" & Day & "','80','0','0','0','Cash',False)", False)
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        Dim f As New frmCashInHand
        f.Show()
        Find(Of CheckBox)(f, "chkUpdate").Checked = True
        Click(f, "cmdGo")
        ' Cash in hand is 500 from the cash sale − 120 for the cash purchase − 80 paid to the
        ' creditor = 300 Dr.
        Assert.Equal("300.00 Dr", TextOf(f, "lblDr"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub TrialBalanceTotalsAgree()
        Company()
        Account("A0000001", "SHYAM & CO", "Sundry Creditors")
        getSQLResult("Insert into tblSalesMaster(InvNo,Dated,Total,PayableAmount,InvMode,SplDiscAmt,VatAmt) values('1','" & Day & "','100','100','CASH','0','0')", False)
        ' The purchase is on credit, so the 500 is owed to the creditor through its dues row. Of
        ' that, 200 is then paid in cash.
        getSQLResult("Insert into tblPurchaseMaster(InvNo,Dated,Total,PayableAmount,InvMode,SplDiscAmt,VatAmt) values('1','" & Day & "','500','500','CREDIT','0','0')", False)
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,InvNo,Dated,Debit,Credit) values('D1','A0000001','1','" & Day & "','0','500')", False)
        getSQLResult("Insert into tblCashBook(EntryNo,AcNo,AcGroup,Dated,Debit,Credit,Disc,Interest,BankCharges,Mode,ChequeReturn) values('1','A0000001','Sundry Creditors','" & Day & "','200','0','0','0','0','Cash',False)", False)
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        Dim f As New frmTrailBalance
        f.Show()
        Find(Of CheckBox)(f, "chkUpdate").Checked = True
        Click(f, "cmdGo")
        ' Debit side: purchases 500. Credit side: sales 100 + creditor 500 − 200 = 300 + cash in
        ' hand overdrawn by 200 − 100 = 100. Total 500 on each side.
        Assert.Equal("500.00", TextOf(f, "lblDr"))
        Assert.Equal(TextOf(f, "lblDr"), TextOf(f, "lblCr"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub TrialBalanceAgreesWithADiscountReceived()
        Company()
        Account("A0000001", "SHYAM & CO", "Sundry Creditors")
        ' LessAmt 50 off the total of 500 leaves 450 payable. That 450 is what the creditor's dues
        ' row records.
        getSQLResult("Insert into tblPurchaseMaster(InvNo,Dated,Total,LessAmt,PayableAmount,InvMode,SplDiscAmt,VatAmt) values('1','" & Day & "','500','50','450','CREDIT','0','0')", False)
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,InvNo,Dated,Debit,Credit) values('D1','A0000001','1','" & Day & "','0','450')", False)
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        Dim f As New frmTrailBalance
        f.Show()
        Find(Of CheckBox)(f, "chkUpdate").Checked = True
        Click(f, "cmdGo")
        ' Purchases 500 against the creditor's 450 and the discount of 50 received, an income.
        Assert.Equal("500.00", TextOf(f, "lblDr"))
        Assert.Equal(TextOf(f, "lblDr"), TextOf(f, "lblCr"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub InterestIsChargedAfterTheGraceDays()
        Company()
        FirmName = "TEST FIRM"
        Account("A0000001", "RAM TRADERS", "Sundry Debtors")
        getSQLResult("Insert into tblSalesMaster(InvNo,AccountNo,Dated,PayableAmount,InvMode) values('1','A0000001','" & Day & "','100000','CREDIT')", False)
        ' DrDays 365 and DrProduct 36500000 describe the debit of 100000 held for a whole year:
        ' 100000 × 365 days.
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,InvNo,Dated,Debit,DrDays,DrProduct,Credit,CrDays,CrProduct) values('D1','A0000001','1','" & Day & "','100000','365','36500000','0','0','0')", False)
        Dim f As New frmInterest
        f.Show()
        ' This report's pickers are set on the form itself, not through MDIForm2.
        SetDate(f, "dtpFrom", Today.AddDays(-1))
        SetDate(f, "dtpTo", Today)
        SetText(f, "txtInterest", "12")
        SetText(f, "txtGDays", "30")
        SetText(f, "cboAcName", "RAM TRADERS")
        Click(f, "cmdGo")
        ' 12% a year on the average balance of 100000 is 12000; the 30 grace days on the sales of
        ' 100000 are worth 986.30, which is not charged.
        Dim r = getSQLResultReports("Select T8,T3,T4 from tblReports", False).Rows(0)
        ' 36500000 ÷ 365 gives an average balance of 100000, and 12% of that is 12000.
        Assert.Equal("12000.00", r("T8").ToString)
        ' Grace: 100000 × 12 / 100 × 30 / 365 = 986.30.
        Assert.Equal("986.30", r("T3").ToString)
        ' What is charged is the interest less the grace: 12000 − 986.30 = 11013.70.
        Assert.Equal("11013.70", r("T4").ToString)
        CloseAll()
    End Sub
    <Fact>
    Public Sub CashReceiptIsSavedAndAdjustedAgainstTheInvoice()
        Company()
        CashBookNew = "True" : CashBookUpdate = "True" : SMSFacility = "False"
        Account("A0000001", "RAM TRADERS", "Sundry Debtors")
        ' With DuesAdjust set to Manual, the receipt is tied to the invoice chosen in
        ' cboAdjustInvNo, as the saved AdjustInvNo below shows.
        getSQLResult("Update tblAccountMaster set DuesAdjust='Manual' where AccountNo='A0000001'", False)
        ' The dues row carries the current FYear, so it belongs to the company's running year.
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,AccountName,InvNo,Dated,Debit,Credit,FYear) values('D1','A0000001','RAM TRADERS','S1','" & Day & "','1000','0','" & FYear & "')", False)
        Dim f As New frmCashBook
        f.Show()
        Click(f, "CmdNew")
        SetText(f, "cboAccountName", "RAM TRADERS")
        SetText(f, "txtCredit", "1000")
        SetText(f, "cboAdjustInvNo", "S1")
        Click(f, "cmdSave")
        Assert.Equal(1000D, CDec(Scalar("Select Credit from tblCashBook where AcNo='A0000001' and AdjustInvNo='S1'")))
        ' The next receipt's invoice list marks the paid bill and leaves it out.
        Click(f, "CmdNew")
        SetText(f, "cboAccountName", "RAM TRADERS")
        ' The handlers are raised in the order a user's choice would raise them: the account
        ' change first, then the focus on the invoice list.
        Raise(f, "cboAccountName_SelectedIndexChanged")
        Raise(f, "cboAdjustInvNo_GotFocus")
        ' The receipt of 1000 covered the invoice of 1000, so the dues row is marked FullPaid 'Y'.
        Assert.Equal("Y", Scalar("Select FullPaid from tblDuesMaster where InvNo='S1'"))
        ' The list is bound to a DataTable that now has no rows, because S1 was the account's only
        ' bill.
        Assert.Equal(0, CType(Find(Of ComboBox)(f, "cboAdjustInvNo").DataSource, DataTable).Rows.Count)
        CloseAll()
    End Sub
    <Fact>
    Public Sub FundTransferBetweenTwoBanksIsSaved()
        Company()
        CashBookNew = "True" : SMSFacility = "False"
        Account("A0000001", "STATE BANK", "Bank A/c")
        Account("A0000002", "CITY BANK", "Bank A/c")
        Dim f As New frmCashBook
        f.Show()
        Click(f, "CmdNew")
        SetText(f, "cboAccountName", "STATE BANK")
        ' In Fund Transfer mode the second bank is chosen in cboAdjustInBank. The 500 is entered
        ' as a debit on the first bank.
        SetText(f, "cboMode", "Fund Transfer")
        SetText(f, "cboAdjustInBank", "CITY BANK")
        SetText(f, "txtDebit", "500")
        Click(f, "cmdSave")
        Assert.Empty(Seen)
        ' The other bank's account number is stored as AdjustBankNo on the first bank's cash book
        ' row.
        Assert.Equal("A0000002", CStr(Scalar("Select AdjustBankNo from tblCashBook where AcNo='A0000001'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub StockReportOfACompany()
        Company()
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,Company,DeleteMode) values('P0000001','SOAP','ACME','N')", False)
        ' OIL belongs to another company, ZETA, so choosing ACME must leave it out.
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,Company,DeleteMode) values('P0000002','OIL','ZETA','N')", False)
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,BatchNo1,OpeningQty,OpeningDate,PurchaseRate,NetRate2,DeleteMode) values('B0000001','P0000001','1','10','" & Day & "','5','5','N')", False)
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,BatchNo1,OpeningQty,OpeningDate,PurchaseRate,NetRate2,DeleteMode) values('B0000002','P0000002','1','4','" & Day & "','50','50','N')", False)
        getSQLResult("Insert into tblSalesDetails(InvNo,ProductId,BatchId,Qty,Free,Transfer,DeleteMode,Dated) values('1','P0000001','B0000001','3','0','N','N','" & Day & "')", False)
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        Dim f As New FrmStock
        f.Show()
        SetText(f, "cboCategory", "Product Wise")
        SetText(f, "cboCompany", "ACME")
        Find(Of CheckBox)(f, "chkUpdate").Checked = True
        Click(f, "cmdPrint")
        Dim viewer = Find(Of CrystalReportViewer)(Application.OpenForms.OfType(Of frmReport)().Last(), "CRV1")
        Dim rows = CType(CType(Find(Of TabPage)(viewer, "QryProductMaster").Controls(0), DataGridView).DataSource, DataTable).Rows
        Assert.Equal(1, rows.Count)
        Assert.Equal("SOAP", rows(0)("ProductName").ToString)
        ' 10 opening − 3 sold = 7 in stock.
        Assert.Equal(7D, CDec(rows(0)("CQty")))
        ' 7 × 5 = 35. PurchaseRate and NetRate2 are both 5, so the value comes to 35 whichever
        ' rate is used.
        Assert.Equal(35D, CDec(rows(0)("CValue")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub TradingAccountShowsTheGrossProfit()
        Company()
        getSQLResult("Insert into tblSalesMaster(InvNo,Dated,Total,PayableAmount,InvMode,SplDiscAmt,VatAmt) values('1','" & Day & "','900','900','CASH','0','0')", False)
        getSQLResult("Insert into tblPurchaseMaster(InvNo,Dated,Total,PayableAmount,InvMode,SplDiscAmt,VatAmt) values('1','" & Day & "','600','600','CASH','0','0')", False)
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        Dim f As New frmTradingAccount
        f.Show()
        Find(Of CheckBox)(f, "chkUpdate").Checked = True
        Click(f, "cmdGo")
        Assert.Equal("900.00", TextOf(f, "lblSalesAccountAmount"))
        Assert.Equal("600.00", TextOf(f, "lblPurchaseAccountAmount"))
        ' With no stock rows, gross profit is sales less purchases: 900 − 600 = 300.
        Assert.Equal("300.00", TextOf(f, "lblGrossProfitAmount"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub DaySheetListsTheDaysVouchers()
        Company()
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        getSQLResult("Insert into tblSalesMaster(InvNo,AccountName,Dated,PayableAmount,InvMode) values('1','CASH','" & Day & "','250','CASH')", False)
        getSQLResult("Insert into tblPurchaseMaster(InvNo,AccountName,Dated,PayableAmount,InvMode) values('7','RAM','" & Day & "','400','CREDIT')", False)
        getSQLResult("Insert into tblCashBook(EntryNo,AcName,Dated,Debit,Credit,Mode) values('1','RAM','" & Day & "','100','0','Cash')", False)
        Dim f As New frmDaySheet
        f.Show()
        Click(f, "cmdGo")
        ' One row for each voucher of the day: the cash sale, the credit purchase and the cash
        ' book entry.
        Assert.Equal(3, CType(Find(Of DataGrid)(f, "GridDaySheet").DataSource, DataTable).Rows.Count)
        ' Debit side: the cash sale of 250 + the 100 paid to RAM = 350. Credit side: the credit
        ' purchase of 400.
        Assert.Equal("350.00", TextOf(f, "lblDr"))
        Assert.Equal("400.00", TextOf(f, "lblCr"))
        ' The cash purchase figures are split out on their own: 250 received from the cash sale,
        ' 100 paid through the cash book.
        Assert.Equal("250.00", TextOf(f, "lblCashReceipt"))
        Assert.Equal("100.00", TextOf(f, "lblCashPayment"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub DetailsListTheSalesLinesOfAnAccount()
        Company()
        getSQLResult("Insert into tblSalesDetails(InvNo,Sl,Dated,AccountName,ProductName,Qty,Free,Rate,Amount,DeleteMode) values('1','1','" & Day & "','RAM','SOAP','2','0','10','20','N')", False)
        getSQLResult("Insert into tblSalesDetails(InvNo,Sl,Dated,AccountName,ProductName,Qty,Free,Rate,Amount,DeleteMode) values('2','1','" & Day & "','SHYAM','OIL','1','0','50','50','N')", False)
        Dim f As New frmDetails
        f.Show()
        SetText(f, "cboAcName", "RAM")
        Click(f, "cmdGo")
        ' Only RAM's line is listed. Its amount is 2 × 10 = 20, and SHYAM's 50 is left out.
        Assert.Equal(1, CType(Find(Of DataGrid)(f, "GridDetails").DataSource, DataTable).Rows.Count)
        Assert.Equal("20.00", TextOf(f, "lblAmount"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub ProfitReportSumsTheProfitOfTheSales()
        Company()
        getSQLResult("Insert into tblSalesDetails(InvNo,Sl,Dated,AccountName,ProductName,Qty,Rate,Amount,Profit,DeleteMode) values('1','1','" & Day & "','RAM','SOAP','2','10','20','6','N')", False)
        getSQLResult("Insert into tblSalesDetails(InvNo,Sl,Dated,AccountName,ProductName,Qty,Rate,Amount,Profit,DeleteMode) values('1','2','" & Day & "','RAM','OIL','1','50','50','8','N')", False)
        Dim f As New frmProfit
        f.Show()
        Click(f, "cmdGo")
        ' Both lines are on invoice 1 for RAM, and they come out as a single row.
        Assert.Equal(1, CType(Find(Of DataGrid)(f, "GridProfit").DataSource, DataTable).Rows.Count)
        Assert.Equal("70.00", TextOf(f, "lblAmount"))
        ' The amounts total 20 + 50 = 70, and the profits total 6 + 8 = 14.
        Assert.Equal("14.00", TextOf(f, "lblProfit"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub QuotationIsPrintedOnTheOrderLayout()
        Company()
        Account("A0000001", "RAM TRADERS", "Sundry Debtors")
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,DeleteMode,Status) values('P0000001','SOAP','N','Show')", False)
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,BatchNo1,SRateA,DeleteMode) values('B0000001','P0000001','1','12.5','N')", False)
        Dim f As New frmQuotation
        f.Show()
        SetText(f, "cboAccountName", "RAM TRADERS")
        SetText(f, "cboProductName", "SOAP")
        SetText(f, "txtQty", "4")
        Click(f, "cmdAdd")
        ' Adding the line uses the batch's SRateA: 4 × 12.5 = 50.
        Assert.Equal("50.00", TextOf(f, "lblTotal"))
        Click(f, "cmdPrint")
        Dim viewer = Find(Of CrystalReportViewer)(Application.OpenForms.OfType(Of frmReport)().Last(), "CRV1")
        ' The quotation's rows reach the report through QryOrderDetails.
        Dim rows = CType(CType(Find(Of TabPage)(viewer, "QryOrderDetails").Controls(0), DataGridView).DataSource, DataTable).Rows
        Assert.Equal("SOAP", rows(0)("ProductName").ToString)
        Assert.Equal(50D, CDec(rows(0)("Amount")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub AccountIsSavedFromTheAccountMaster()
        Company()
        ' FStateCode is the firm's state code. The account saved below takes this same 10 as its
        ' StateCode.
        AccountNew = "True" : AccountUpdate = "True" : FStateCode = "10"
        Dim f As New frmAccountMaster
        f.Show()
        Click(f, "cmdNew")
        SetText(f, "cboGroup", "Sundry Debtors")
        SetText(f, "txtAcName", "RAM TRADERS")
        SetText(f, "cboState", "Bihar")
        Click(f, "cmdSave")
        Assert.Empty(Seen)
        Dim r = getSQLResult("Select AccountNo,StateCode,BillingType,BillingOn from tblAccountMaster where AccountName='RAM TRADERS'", False).Rows(0)
        Assert.Equal("10", r("StateCode").ToString)
        ' The account's state code matches the firm's, and the billing type comes out Intrastate.
        Assert.Equal("Intrastate", r("BillingType").ToString)
        ' BillingOn was not chosen on the screen, so the account saves with "Sales Rate A".
        Assert.Equal("Sales Rate A", r("BillingOn").ToString)
        CloseAll()
    End Sub

    <Fact>
    Public Sub AccountWithAnApostropheInItsAddressIsSavedFromTheAccountMaster()
        Company()
        AccountNew = "True" : FStateCode = "10"
        Dim f As New frmAccountMaster
        f.Show()
        Click(f, "cmdNew")
        SetText(f, "cboGroup", "Sundry Debtors")
        SetText(f, "txtAcName", "SOUZA TRADERS")
        SetText(f, "txtAddress1", "D'Souza Road")
        SetText(f, "cboState", "Bihar")
        Click(f, "cmdSave")
        Assert.Empty(Seen)
        ' The address is read back with its apostrophe exactly as typed.
        Assert.Equal("D'Souza Road", getSQLResult("Select Address1 from tblAccountMaster where AccountName='SOUZA TRADERS'", False).Rows(0)(0).ToString)
        CloseAll()
    End Sub

    <Fact>
    Public Sub OutstandingSpreadsReceiptsOverTheOldestBills()
        Company()
        Account("A0000001", "RAM TRADERS", "Sundry Debtors")
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,InvNo,Dated,DueDate,Debit,Credit) values('D1','A0000001','S1','" & Format(Today.AddDays(-10), "dd-MMM-yy") & "','" & Day & "','1000','0')", False)
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,InvNo,Dated,DueDate,Debit,Credit) values('D2','A0000001','S2','" & Format(Today.AddDays(-5), "dd-MMM-yy") & "','" & Day & "','500','0')", False)
        ' A receipt of 1200 against bills of 1000 (S1) and 500 (S2).
        getSQLResult("Insert into tblCashBook(EntryNo,AcNo,Dated,Debit,Credit,Disc,Mode,ChequeReturn) values('1','A0000001','" & Day & "','0','1200','0','Cash',False)", False)
        FirmName = "TEST FIRM"
        Dim f As New frmOutstanding
        f.Show()
        SetText(f, "cboCategory", "All")
        ' The receipt is spread over the bills oldest first. S1, dated ten days back, takes 1000
        ' and is cleared. S2 takes the remaining 200 and is left owing 300.
        Click(f, "cmdGo")
        Dim rows = CType(Find(Of DataGrid)(f, "GridLegder").DataSource, DataTable).Rows
        ' Only the bill with a balance is listed, so S1 is gone.
        Assert.Equal(1, rows.Count)
        Assert.Equal("S2", rows(0)("InvNo").ToString)
        Assert.Equal(200D, CDec(rows(0)("Paid")))
        Assert.Equal(300D, CDec(rows(0)("Balance")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub OutstandingKeepsThePaiseOfAPartlyPaidBill()
        Company()
        Account("A0000001", "RAM TRADERS", "Sundry Debtors")
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,InvNo,Dated,DueDate,Debit,Credit) values('D1','A0000001','S1','" & Day & "','" & Day & "','500.50','0')", False)
        getSQLResult("Insert into tblCashBook(EntryNo,AcNo,Dated,Debit,Credit,Disc,Mode,ChequeReturn) values('1','A0000001','" & Day & "','0','200','0','Cash',False)", False)
        FirmName = "TEST FIRM"
        Dim f As New frmOutstanding
        f.Show()
        SetText(f, "cboCategory", "All")
        Click(f, "cmdGo")
        Dim rows = CType(Find(Of DataGrid)(f, "GridLegder").DataSource, DataTable).Rows
        ' 500.50 − 200 = 300.50. The grid keeps the fraction instead of rounding to whole rupees.
        Assert.Equal(300.5D, CDec(rows(0)("Balance")))
        ' The link label shows the same balance with two decimals.
        Assert.Equal("300.50", TextOf(f, "LnkBalance"))
        CloseAll()
    End Sub
    <Fact>
    Public Sub SalesRegisterListsTheBillsOfThePeriod()
        Company()
        getSQLResult("Insert into tblSalesMaster(InvNo,Dated,AccountName,PayableAmount,InvMode,DetailsFrom) values('1','" & Day & "','RAM','250','CASH','Invoice')", False)
        ' This bill sits in tblSalesMaster3, and the register lists it beside the one in
        ' tblSalesMaster.
        getSQLResult("Insert into tblSalesMaster3(InvNo,Dated,AccountName,PayableAmount,InvMode,DetailsFrom) values('2','" & Day & "','SHYAM','150','CREDIT','Invoice')", False)
        ' This bill is forty days old, outside the period from yesterday to today, so it is not
        ' counted.
        getSQLResult("Insert into tblSalesMaster(InvNo,Dated,AccountName,PayableAmount,InvMode,DetailsFrom) values('3','" & Format(Today.AddDays(-40), "dd-MMM-yy") & "','RAM','999','CASH','Invoice')", False)
        Dim f As New frmRegisterNew
        f.Show()
        Find(Of RadioButton)(f, "rdoSales").Checked = True
        SetText(f, "cboDetailsFrom", "Invoice")
        SetDate(f, "DtpDate1", Today.AddDays(-1))
        SetDate(f, "dtpDate2", Today)
        Click(f, "cmdGo")
        Assert.Equal(2, CType(Find(Of DataGrid)(f, "gridSales").DataSource, DataTable).Rows.Count)
        ' 250 + 150 = 400. The 999 is outside the period and left out.
        Assert.Equal("400.00", TextOf(f, "lblPayable"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub CashBookRegisterTotalsTheEntriesOfAnAccount()
        Company()
        getSQLResult("Insert into tblCashBook(EntryNo,AcName,AcGroup,Dated,Debit,Credit,Mode) values('1','RAM','Sundry Debtors','" & Day & "','0','300','Cash')", False)
        getSQLResult("Insert into tblCashBook(EntryNo,AcName,AcGroup,Dated,Debit,Credit,Mode) values('2','RAM','Sundry Debtors','" & Day & "','50','0','Cash')", False)
        getSQLResult("Insert into tblCashBook(EntryNo,AcName,AcGroup,Dated,Debit,Credit,Mode) values('3','SHYAM','Sundry Debtors','" & Day & "','0','70','Cash')", False)
        Dim f As New frmCashBookRegister
        f.Show()
        SetText(f, "cboCategory", "Sundry Debtors")
        SetText(f, "cboAcName", "RAM")
        Click(f, "cmdGo")
        ' Only RAM's two entries in the chosen group are listed, in the grid named gridPurchase.
        ' SHYAM's 70 is left out.
        Assert.Equal(2, CType(Find(Of DataGrid)(f, "gridPurchase").DataSource, DataTable).Rows.Count)
        Assert.Equal("50.00", TextOf(f, "lblDebit"))
        ' RAM's debit of 50 and credit of 300 are totalled separately.
        Assert.Equal("300.00", TextOf(f, "lblCredit"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub GodownTransferIsRecorded()
        Company()
        GodownNew = "True"
        ' The two godown names are entered before the screen opens, so both combo boxes can find
        ' them.
        GeneralEntry("Godown", "MAIN")
        GeneralEntry("Godown", "SHOP")
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,DeleteMode) values('P0000001','SOAP','N')", False)
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,BatchNo1,OpeningQty,DeleteMode) values('B0000001','P0000001','1','10','N')", False)
        Dim f As New frmGodown
        f.Show()
        Click(f, "cmdNew")
        SetText(f, "cboGodownFrom", "MAIN")
        SetText(f, "cboProductName", "SOAP")
        SetText(f, "cboBatchNo", "1")
        SetText(f, "cboGodownTo", "SHOP")
        SetText(f, "txtQty", "4")
        Click(f, "cmdSave")
        Assert.Empty(Seen)
        Dim r = getSQLResult("Select GodownFrom,GodownTo,BatchId,Qty from tblGodown", False).Rows(0)
        Assert.Equal("MAIN", r("GodownFrom").ToString)
        Assert.Equal("SHOP", r("GodownTo").ToString)
        ' The batch id is worked out from the product and batch number chosen on the screen.
        Assert.Equal("B0000001", r("BatchId").ToString)
        Assert.Equal(4D, CDec(r("Qty")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub ProductControlSettingsAreSaved()
        Company()
        Dim f As New frmProductControl
        f.Show()
        Find(Of CheckBox)(f, "chkShowHSNCode").Checked = False
        SetText(f, "txtHSNCode", "HSN/SAC")
        Click(f, "cmdSave")
        ' Like tblAccountControl, tblProductControl has a 'Show' row of "True"/"False" text and a
        ' 'Text' row of captions.
        Assert.Equal("False", getSQLResult1("Select HSNCode from tblProductControl where Desc='Show'", False).Rows(0)(0).ToString)
        Assert.Equal("HSN/SAC", getSQLResult1("Select HSNCode from tblProductControl where Desc='Text'", False).Rows(0)(0).ToString)
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub AccountListIsExportedToExcel()
        Company()
        AccountGrid = "True"
        Account("A0000001", "RAM TRADERS", "Sundry Debtors")
        Dim f As New frmAccountMaster
        f.Show()
        ' The account list is shown in the grid before it is exported.
        Click(f, "cmdGrid")
        Try
            Click(f, "cmdExcel")
        Catch ex As ComponentModel.Win32Exception
            ' Process.Start finds no program for .xlsx files on this machine; the file is written.
        End Try
        ' The success message is raised before the exception is caught, so it is in Seen.
        Assert.Contains("Export successfully.", Seen)
        Assert.True(IO.File.Exists(ExcelFileName))
        ' The workbook is read back through Excel's own COM automation. Excel must therefore be
        ' installed where this runs.
        Dim xl As New Microsoft.Office.Interop.Excel.Application
        Dim wb = xl.Workbooks.Open(ExcelFileName)
        Dim ws As Microsoft.Office.Interop.Excel.Worksheet = wb.Worksheets(1)
        ' Row 1 holds the column headers. AccountName is the second column, and the account is in
        ' row 2.
        Assert.Equal("AccountName", CStr(ws.Cells(1, 2).Value))
        Assert.Equal("RAM TRADERS", CStr(ws.Cells(2, 2).Value))
        wb.Close()
        ' Closing the workbook and quitting ends the Excel instance that New started.
        xl.Quit()
        CloseAll()
    End Sub
    <Fact>
    Public Sub ProductWiseSalesSummaryTotalsEachProduct()
        Company()
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,DeleteMode) values('P0000001','SOAP','N')", False)
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,DeleteMode) values('P0000002','OIL','N')", False)
        getSQLResult("Insert into tblSalesDetails(InvNo,Dated,ProductName,Qty,Amount,DeleteMode) values('1','" & Day & "','SOAP','2','20','N')", False)
        ' The second sale of SOAP is in tblSalesDetails3. The summary adds it to the one in
        ' tblSalesDetails.
        getSQLResult("Insert into tblSalesDetails3(InvNo,Dated,ProductName,Qty,Amount,DeleteMode) values('2','" & Day & "','SOAP','3','30','N')", False)
        Dim f As New frmProductWiseSalesSummary
        f.Show()
        SetDate(f, "DtpDate1", Today.AddDays(-1))
        SetDate(f, "dtpDate2", Today)
        Click(f, "cmdGo")
        Dim rows = CType(Find(Of DataGrid)(f, "gridRegister").DataSource, DataTable).Rows
        ' OIL has no sales in the period, so only SOAP is listed. Its quantity is 2 + 3 = 5.
        Assert.Equal(1, rows.Count)
        Assert.Equal(5D, CDec(rows(0)("Qty")))
        ' lblProfit shows the amounts added up: 20 + 30 = 50.
        Assert.Equal("50.00", TextOf(f, "lblProfit"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub BalanceSheetSidesAgree()
        Company()
        Account("A0000001", "SHYAM & CO", "Sundry Creditors")
        getSQLResult("Insert into tblSalesMaster(InvNo,Dated,Total,PayableAmount,InvMode,SplDiscAmt,VatAmt) values('1','" & Day & "','100','100','CASH','0','0')", False)
        getSQLResult("Insert into tblPurchaseMaster(InvNo,Dated,Total,PayableAmount,InvMode,SplDiscAmt,VatAmt) values('1','" & Day & "','500','500','CREDIT','0','0')", False)
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,InvNo,Dated,Debit,Credit) values('D1','A0000001','1','" & Day & "','0','500')", False)
        getSQLResult("Insert into tblCashBook(EntryNo,AcNo,AcGroup,Dated,Debit,Credit,Disc,Interest,BankCharges,Mode,ChequeReturn) values('1','A0000001','Sundry Creditors','" & Day & "','200','0','0','0','0','Cash',False)", False)
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        Dim f As New frmBalanceSheet
        f.Show()
        Find(Of CheckBox)(f, "chkUpdate").Checked = True
        Click(f, "cmdGo")
        ' Purchases of 500 against sales of 100 are a loss of 400, which the creditor's 300 and
        ' the 100 paid out of cash in hand beyond what it held stand against.
        Assert.Equal("400.00", TextOf(f, "lblNetLossAmount"))
        ' Each side comes to 400, the figure the net loss itself accounts for.
        Assert.Equal("400.00", TextOf(f, "lblTotal1"))
        Assert.Equal(TextOf(f, "lblTotal1"), TextOf(f, "lblTotal2"))
        CloseAll()
    End Sub
    <Fact>
    Public Sub BalanceSheetSidesAgreeWithAFixedAssetBoughtForCash()
        Company()
        Account("A0000001", "OFFICE FURNITURE", "Fixed Assets")
        ' The furniture is paid for in cash: a debit of 300 in the cash book under the Fixed
        ' Assets group.
        getSQLResult("Insert into tblCashBook(EntryNo,AcNo,AcGroup,Dated,Debit,Credit,Disc,Interest,BankCharges,Mode,ChequeReturn) values('1','A0000001','Fixed Assets','" & Day & "','300','0','0','0','0','Cash',False)", False)
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        Dim f As New frmBalanceSheet
        f.Show()
        Find(Of CheckBox)(f, "chkUpdate").Checked = True
        Click(f, "cmdGo")
        ' The whole 300 paid shows as the fixed asset and as lblTotal2.
        Assert.Equal("300.00", TextOf(f, "lblFixedAssestAmount"))
        Assert.Equal("300.00", TextOf(f, "lblTotal2"))
        Assert.Equal(TextOf(f, "lblTotal1"), TextOf(f, "lblTotal2"))
        CloseAll()
    End Sub
    <Fact>
    Public Sub StockStatementIsWrittenLineByLine()
        Company()
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,DeleteMode) values('P0000001','SOAP','N')", False)
        Dim f As New frmStockStatement
        f.Show()
        Click(f, "cmdNew")
        SetText(f, "txtBankName", "STATE BANK")
        SetText(f, "txtMonths", "March")
        SetText(f, "cboProductName", "SOAP")
        SetText(f, "txtQty", "10")
        SetText(f, "txtRate", "12")
        ' With no statement open, Ok creates the header as well as the line. The first statement
        ' is numbered S-00001.
        Click(f, "cmdOk")
        Assert.Empty(Seen)
        ' The line amount is 10 × 12 = 120.
        Assert.Equal(120D, CDec(Scalar("Select Amount from tblStockStatDetails where InvNo='S-00001'")))
        Dim r = getSQLResult("Select BankName,Items,Total from tblStockStatMaster where InvNo='S-00001'", False).Rows(0)
        Assert.Equal("STATE BANK", r("BankName").ToString)
        ' The header total is the sum of its single line, 120.
        Assert.Equal(120D, CDec(r("Total")))
        CloseAll()
    End Sub
    <Fact>
    Public Sub StockStatementKeepsOneHeaderWithPaiseAndTheWordsOfWhatIsLeft()
        Company()
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,DeleteMode) values('P0000001','SOAP','N')", False)
        Dim f As New frmStockStatement
        f.Show()
        Click(f, "cmdNew")
        SetText(f, "txtBankName", "STATE BANK")
        SetText(f, "cboProductName", "SOAP")
        SetText(f, "txtQty", "2")
        SetText(f, "txtRate", "12.30")
        Click(f, "cmdOk")
        ' The next line is saved with Enter in Qty, as the Ok button is off after the first.
        SetText(f, "cboProductName", "SOAP")
        SetText(f, "txtQty", "3")
        SetText(f, "txtRate", "100.25")
        ' The KeyDown handler is called with Enter, just as pressing Enter in txtQty would raise
        ' it.
        f.GetType().GetMethod("txtQty_KeyDown", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {f, New KeyEventArgs(Keys.Enter)})
        ' The second line joins the same header instead of opening a new statement.
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblStockStatMaster")))
        ' 2 × 12.30 = 24.60, plus 3 × 100.25 = 300.75, gives 325.35. The paise are kept.
        Assert.Equal(325.35D, CDec(Scalar("Select Total from tblStockStatMaster where InvNo='S-00001'")))
        Click(f, "cmdUpdate")
        ' Row 1 is the second line, 3 × 100.25. Cancel in update mode removes it, after the delete
        ' question.
        Find(Of DataGrid)(f, "gridDetails").CurrentRowIndex = 1
        Click(f, "cmdCancel")
        Dim r = getSQLResult("Select Items,Total,InWords from tblStockStatMaster where InvNo='S-00001'", False).Rows(0)
        Assert.Equal("1", r("Items").ToString)
        Assert.Equal(24.6D, CDec(r("Total")))
        ' The total left is 24.60, and the words give it rounded to whole rupees: 25.
        Assert.Equal(" Twenty Five Rupees Only.", r("InWords").ToString)
        ' That question is the only message raised during the whole test.
        Assert.Equal({"Do you want to delete the record ?"}, Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub GeneralControlHidesAGroup()
        Company()
        Dim f As New frmGeneralControl
        f.Show()
        ' The screen opens on the group with SL 1, whose name is "Bank A/c".
        Assert.Equal("Bank A/c", TextOf(f, "txtName"))
        SetText(f, "cboStatus", "Hide")
        Click(f, "cmdUpdate")
        Assert.Equal("Hide", Scalar("Select Status from tblGroupMaster where SL=1"))
        ' Only the shown group, SL 1, was hidden. SL 2 stays at Show.
        Assert.Equal("Show", Scalar("Select Status from tblGroupMaster where SL=2"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub AccountSummaryListsTheAccountsWithDues()
        Company()
        Account("A0000001", "RAM TRADERS", "Sundry Debtors")
        Account("A0000002", "SHYAM STORES", "Sundry Debtors")
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,InvNo,Dated,Debit,Credit) values('D1','A0000001','S1','" & Day & "','1000','0')", False)
        getSQLResult("Insert into tblCashBook(EntryNo,AcNo,Dated,Debit,Credit,Disc,Interest,Mode,ChequeReturn) values('1','A0000001','" & Day & "','0','300','0','0','Cash',False)", False)
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        Dim f As New frmAcWiseSummary1
        f.Show()
        SetText(f, "cboCategory", "Sundry Debtors")
        SetDate(f, "DtpDate1", Today)
        Find(Of CheckBox)(f, "chkUpdate").Checked = True
        Click(f, "cmdGo")
        Dim rows = CType(Find(Of DataGrid)(f, "GridLegder").DataSource, DataTable).Rows
        ' SHYAM STORES has no dues, so only RAM TRADERS is listed.
        Assert.Equal(1, rows.Count)
        Assert.Equal("RAM TRADERS", rows(0)("AccountName").ToString)
        ' The receipt of 300 is taken off the bill of 1000, leaving 700.
        Assert.Equal(700D, CDec(rows(0)("Debit")))
        CloseAll()
    End Sub
    <Fact>
    Public Sub CompanyWiseReportGivesSalesPurchaseAndStockOfEachProduct()
        Company()
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,Company,DeleteMode) values('P0000001','SOAP','ACME','N')", False)
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,BatchNo1,OpeningQty,OpeningDate,PurchaseRate,DeleteMode) values('B0000001','P0000001','1','10','" & Day & "','5','N')", False)
        getSQLResult("Insert into tblPurchaseDetails(PurNo,ProductId,BatchId,Qty,Free,Amount,Transfer,DeleteMode,Dated) values('1','P0000001','B0000001','5','0','25','N','N','" & Day & "')", False)
        getSQLResult("Insert into tblSalesDetails(InvNo,ProductId,BatchId,Qty,Free,Amount,Transfer,DeleteMode,Dated) values('1','P0000001','B0000001','3','0','45','N','N','" & Day & "')", False)
        Dim f As New frmCompanyWiseReports
        f.Show()
        SetText(f, "cboType", "Type-1")
        SetText(f, "cboCompany", "ACME")
        SetDate(f, "dtpDate1", Today.AddDays(-1))
        SetDate(f, "dtpDate2", Today)
        Click(f, "cmdGo")
        Dim r = CType(Find(Of DataGrid)(f, "gridDetails").DataSource, DataTable).Rows(0)
        Assert.Equal("SOAP", r("Product Name").ToString)
        Assert.Equal(3D, CDec(r("Sales Qty")))
        Assert.Equal(5D, CDec(r("Purchase Qty")))
        ' Current quantity is 10 opening + 5 purchased − 3 sold = 12. The column names carry
        ' spaces, as the grid's table names them.
        Assert.Equal(12D, CDec(r("Current Qty")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub CashInHandSummaryGivesTheClosingCashOfEachDay()
        Company()
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        FirmName = "TEST FIRM" : FAddress1 = "MAIN ROAD"
        getSQLResult("Insert into tblSalesMaster(InvNo,Dated,PayableAmount,InvMode) values('1','" & Format(Today.AddDays(-1), "dd-MMM-yy") & "','500','CASH')", False)
        getSQLResult("Insert into tblCashBook(EntryNo,Dated,Debit,Credit,Mode) values('1','" & Day & "','120','0','Cash')", False)
        Dim f As New frmCashInHandSummary
        f.Show()
        SetDate(f, "dtpFrom", Today.AddDays(-1))
        SetDate(f, "dtpTo", Today)
        Click(f, "cmdGo")
        Dim rows = CType(Find(Of DataGrid)(f, "GridLegder").DataSource, DataTable).Rows
        Assert.Equal(2, rows.Count)
        ' One row per day, oldest first. Yesterday closes on the cash sale of 500.
        Assert.Equal(500D, CDec(rows(0)("Closing Cash In Hand")))
        ' Today starts from yesterday's 500, and the 120 paid out through the cash book leaves
        ' 380.
        Assert.Equal(380D, CDec(rows(1)("Closing Cash In Hand")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub CashInHandSummaryGivesARowForOneDay()
        Company()
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        CashBookNew = "True" : SMSFacility = "False"
        Account("A0000001", "RAM TRADERS", "Sundry Debtors")
        Dim c As New frmCashBook
        c.Show()
        Click(c, "CmdNew")
        SetText(c, "cboAccountName", "RAM TRADERS")
        SetText(c, "txtCredit", "250")
        ' The receipt is saved through frmCashBook itself, not inserted, so the summary reads what
        ' the screen wrote.
        Click(c, "cmdSave")
        Dim f As New frmCashInHandSummary
        f.Show()
        SetDate(f, "dtpFrom", Today)
        SetDate(f, "dtpTo", Today)
        Click(f, "cmdGo")
        Dim rows = CType(Find(Of DataGrid)(f, "GridLegder").DataSource, DataTable).Rows
        ' A period of one day gives exactly one row. The receipt of 250 is its closing cash.
        Assert.Equal(1, rows.Count)
        Assert.Equal(250D, CDec(rows(0)("Closing Cash In Hand")))
        CloseAll()
    End Sub
    <Fact>
    Public Sub TrialBalanceAgreesWhenInputTaxExceedsOutputTax()
        Company()
        Account("A0000001", "SHYAM & CO", "Sundry Creditors")
        ' Sales tax of 97 on a total of 900 makes 997 payable. The purchase carries 148 on 1400,
        ' making 1548.
        getSQLResult("Insert into tblSalesMaster(InvNo,Dated,Total,PayableAmount,InvMode,SplDiscAmt,VatAmt) values('1','" & Day & "','900','997','CASH','0','97')", False)
        getSQLResult("Insert into tblPurchaseMaster(InvNo,Dated,Total,PayableAmount,InvMode,SplDiscAmt,VatAmt) values('1','" & Day & "','1400','1548','CREDIT','0','148')", False)
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,InvNo,Dated,Debit,Credit) values('D1','A0000001','1','" & Day & "','0','1548')", False)
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        Dim f As New frmTrailBalance
        f.Show()
        Find(Of CheckBox)(f, "chkUpdate").Checked = True
        Click(f, "cmdGo")
        ' Cash 997 + purchases 1400 + input tax 148 less output tax 97 (51 Dr) against sales 900 and the creditor's 1548.
        Assert.Equal("2448.00", TextOf(f, "lblDr"))
        Assert.Equal(TextOf(f, "lblDr"), TextOf(f, "lblCr"))
        CloseAll()
    End Sub
    <Fact>
    Public Sub TrialBalanceAgreesWhenTaxDueIsPaidInCash()
        Company()
        ' The tax account opens with 300 on its credit side, the amount due.
        Account("A0000001", "GST PAYABLE", "Duties and Taxes", "0", "300")
        ' The opening cash of 300 is set on the group master row named Cash In Hand, not on an
        ' account.
        getSQLResult("Update tblGroupMaster set ODr='300',OCr='0' where Name='Cash In Hand'", False)
        getSQLResult("Insert into tblCashBook(EntryNo,AcNo,AcGroup,Dated,Debit,Credit,Disc,Interest,BankCharges,Mode,ChequeReturn) values('1','A0000001','Duties and Taxes','" & Day & "','100','0','0','0','0','Cash',False)", False)
        CalculateSales2Stock = "False" : CalculateSales3Stock = "False"
        Dim f As New frmTrailBalance
        f.Show()
        Find(Of CheckBox)(f, "chkUpdate").Checked = True
        Click(f, "cmdGo")
        ' Tax of 300 due, 100 of it paid: 200 left in cash against 200 still due.
        Assert.Equal("200.00", TextOf(f, "lblDr"))
        Assert.Equal(TextOf(f, "lblDr"), TextOf(f, "lblCr"))
        CloseAll()
    End Sub

    ''' <summary>A batch's tax fields and godown stop under their own flags: with only the godown's stop set, Enter on the expiry date or on Cst goes to the godown, not straight to saving the batch.</summary>
    <Fact>
    Public Sub BatchEntryStopsAtTheGodownUnderItsOwnFlag()
        Company()
        ProductNew = "True" : ProductBatchNew = "True" : AutoBatch = "False"
        Dim f As New frmProduct
        f.Show()
        Click(f, "cmdNew")
        SetText(f, "txtName", "SOAP")
        SetText(f, "txtGST", "12")
        Find(Of ComboBox)(f, "cboSalesVAT").Visible = False
        Find(Of ComboBox)(f, "cboPurchaseVAT").Visible = False
        Click(f, "cmdSave")
        Click(f, "cmdAdd")
        SetText(f, "txtBatchNo1", "A1")
        SetText(f, "txtOpeningQty", "5")
        ' Each of these stop flags is a public shared field of ModFunction, set by name through
        ' reflection. Setting them all to "False" leaves only the godown's stop on.
        For Each flag In {"ProdStopMRP", "ProdStopSRateA", "ProdStopSRateB", "ProdStopSRateC", "ProdStopPurchaseRate", "ProdStopOpQty", "ProdStopOpeningDate2", "ProdStopGroup", "ProdStopComposition", "ProdStopUnit", "ProdStopPacking", "ProdStopCST", "ProdStopExice", "ProdStopSurcharge"}
            GetType(frmProduct).Assembly.GetType("VeldeTra.ModFunction").GetField(flag).SetValue(Nothing, "False")
        Next
        ProdStopGodown = "True"
        ' Both controls are made visible, so the Enter handlers find them shown.
        For Each c In {"txtCst", "cboGodown"}
            Find(Of Control)(f, c).Visible = True
        Next
        ' Enter is sent first on the expiry date and then on Cst, each through its own KeyDown
        ' handler.
        For Each keys In {"dtpEXP_KeyDown", "txtCst_KeyDown"}
            f.GetType().GetMethod(keys, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, New Object() {f, New KeyEventArgs(Windows.Forms.Keys.Enter)})
        Next
        ' No stock row was written, so neither Enter went on to save the batch.
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblStockMaster")))
        CloseAll()
    End Sub

    ''' <summary>Generate All with no product chosen labels each stock row with its own sales rate.</summary>
    <Fact>
    Public Sub BarCodeLabelsOfAllStockCarryEachBatchsOwnRate()
        Company()
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,DeleteMode,Status) values('P0000001','SOAP','N','Show')", False)
        ' Two batches of one product with different rates, 15 and 50. Each label must carry its
        ' own batch's rate.
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,ProductName,BatchNo1,MRP,SRateA,OpeningQty,CQty,DeleteMode) values('B0000001','P0000001','SOAP','A1','20','15','1','1','N')", False)
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,ProductName,BatchNo1,MRP,SRateA,OpeningQty,CQty,DeleteMode) values('B0000002','P0000001','SOAP','B1','60','50','1','1','N')", False)
        ' Two small files named after the first two label numbers are placed in Files\BarCode
        ' under BinDir before generating.
        Dim dir = IO.Path.Combine(BinDir, "Files", "BarCode")
        IO.Directory.CreateDirectory(dir)
        For Each png In {"00001.png", "00002.png"}
            IO.File.WriteAllBytes(IO.Path.Combine(dir, png), New Byte() {137, 80, 78, 71})
        Next
        ' The default instance is used here, not a New form.
        Dim f = DefaultInstance(Of frmPrintBarCode)()
        f.Show()
        SetText(f, "txtQty", "1")
        Click(f, "cmdGenerateAll")
        ' The labels are ordered by T4, the batch id. Val turns C1's text into a number, so
        ' "15.00" and "15" both read as 15.
        Dim labels = getSQLResultReports("Select T4,C1 from tblReports order by T4", False).Rows
        Assert.Equal("B0000001 15|B0000002 50", String.Join("|", labels.Cast(Of DataRow)().Select(Function(r) r(0).ToString & " " & Val(r(1).ToString))))
        CloseAll()
    End Sub

    ''' <summary>A reference typed for a new letter is the one saved while earlier letters exist; the prefix form is only offered.</summary>
    <Fact>
    Public Sub TypedReferenceOfANewLetterIsKept()
        Company()
        LetterHeadNew = "True" : LetterHeadPrefix = "ST/"
        Dim f As New frmLetter
        f.Show()
        Click(f, "cmdNew")
        SetText(f, "txtTo", "The Manager")
        Click(f, "cmdSave")
        Click(f, "cmdNew")
        ' New offers the prefix followed by the next number. One letter already exists, so that is
        ' ST/2.
        Assert.Equal("ST/2", TextOf(f, "txtRefNo"))
        SetText(f, "txtRefNo", "ST/2026/18")
        SetText(f, "txtTo", "The Bank")
        Click(f, "cmdSave")
        ' The typed reference is saved for the second letter, L00002, in place of the one offered.
        Assert.Equal("ST/2026/18", Scalar("Select RefNo from tblLetter where LetterNo='L00002'"))
        CloseAll()
    End Sub

    ''' <summary>The interest report that Go prints carries the current firm's name, not the one another firm's report left.</summary>
    <Fact>
    Public Sub InterestReportCarriesTheCurrentFirmName()
        Company()
        FirmName = "TEST FIRM"
        ' The report database's tblCompany is given another firm's name first. The printed rows
        ' must take the name from FirmName instead.
        getSQLResultReports("Update tblCompany set FirmName='OTHER FIRM'", False)
        Account("A0000001", "RAM TRADERS", "Sundry Debtors")
        ' DrProduct 10000 is the debit of 1000 over 10 days.
        getSQLResult("Insert into tblDuesMaster(DuesId,AccountNo,InvNo,Dated,Debit,DrDays,DrProduct,Credit,CrDays,CrProduct) values('D1','A0000001','1','" & Day & "','1000','10','10000','0','0','0')", False)
        Dim f As New frmInterest
        f.Show()
        SetText(f, "txtInterest", "12")
        SetText(f, "txtGDays", "30")
        SetText(f, "cboAcName", "RAM TRADERS")
        Click(f, "cmdGo")
        Dim viewer = Find(Of CrystalReportViewer)(Application.OpenForms.OfType(Of frmReport)().Last(), "CRV1")
        Dim rows = CType(CType(Find(Of TabPage)(viewer, "QryReports").Controls(0), DataGridView).DataSource, DataTable).Rows
        ' The report rows carry TEST FIRM, the shared FirmName, and not the OTHER FIRM left in
        ' tblCompany.
        Assert.Equal("TEST FIRM", rows(0)("FirmName").ToString)
        CloseAll()
    End Sub
End Class
