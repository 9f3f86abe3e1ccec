' Sales screens: each job through its screen's own code, and the rules the jobs rest on (GST rates,
' negative stock, credit limit, overdue lock, the Educational limit).
Imports System.Reflection
Imports CrystalDecisions.Windows.Forms
Imports VeldeTra

Public Class SalesTests
    ''' <summary>
    ''' Searches the whole control tree and takes the first match; a name that matches nothing fails
    ''' on the index of the empty array.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' PerformClick raises Click only when the button can be selected, so a click on a hidden or
    ''' disabled button does nothing.
    ''' </summary>
    Private Shared Sub Click(f As Control, name As String)
        Find(Of Button)(f, name).PerformClick()
    End Sub

    ''' <summary>
    ''' Setting Text raises the control's TextChanged handlers as typing would, but not focus or key
    ''' events, which Raise and Press supply.
    ''' </summary>
    Private Shared Sub SetText(f As Control, name As String, text As String)
        f.Controls.Find(name, True)(0).Text = text
    End Sub

    Private Shared Function GetText(f As Control, name As String) As String
        Return f.Controls.Find(name, True)(0).Text
    End Function

    ''' <summary>Runs one of the form's own routines or handlers, as the event or caller that the program joins it to would.</summary>
    Private Shared Sub Run(f As Form, name As String, ParamArray args() As Object)
        ' Finds the member by name on the form's run-time type, private ones included; an
        ' overloaded name throws an ambiguous-match error, an unknown name gives Nothing and
        ' Invoke then fails, and an error inside the handler arrives wrapped in
        ' TargetInvocationException.
        f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(f, args)
    End Sub

    Private Shared Sub Raise(f As Form, handler As String)
        ' Passes the form itself as the sender, with empty event data.
        Run(f, handler, f, EventArgs.Empty)
    End Sub

    Private Shared Sub Press(f As Form, handler As String, key As Keys)
        ' The KeyEventArgs carries the key alone, with no Shift, Ctrl or Alt.
        Run(f, handler, f, New KeyEventArgs(key))
    End Sub

    ''' <summary>A date picker, late bound (the program compiles its own DateTimePicker over the framework's).</summary>
    Private Shared Function Picker(f As Control, name As String) As Object
        ' Returned as Object so that .Value at the call sites binds at run time to whichever
        ' picker type the control has.
        Return f.Controls.Find(name, True)(0)
    End Function

    Private Shared Sub CloseAll()
        ' The MDIForm2 window stays open, since it is the MDI parent that the screens and their
        ' settings windows are checked against; ToList because closing changes OpenForms while it
        ' is read.
        For Each w In Application.OpenForms.OfType(Of Form)().Where(Function(x) Not TypeOf x Is MDIForm2).ToList() : w.Close() : Next
    End Sub

    Private Shared Function DefaultInstance(Of T As Form)() As T
        ' Reads the program's My.Forms collection through reflection, because its type and
        ' property are not public to the test project.
        Dim forms = GetType(frmSales1).Assembly.GetType("VeldeTra.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        ' Each form type has a property of its own name there, so the test gets the same instance
        ' that the program's own code uses, and a new one once the old one is closed or disposed.
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>The rows a report window shows for one of its tables.</summary>
    Private Shared Function ReportRows(table As String) As DataRowCollection
        ' Takes the newest report window, so after two previews it reads the second.
        Dim viewer = Find(Of CrystalReportViewer)(Application.OpenForms.OfType(Of frmReport)().Last(), "CRV1")
        ' Each table handed to the report sits on a tab page of that name, and the first control
        ' on the page is a grid bound to it.
        Return CType(CType(Find(Of TabPage)(viewer, table).Controls(0), DataGridView).DataSource, DataTable).Rows
    End Function

    ''' <summary>A company of this year with a customer, two GST products in stock (100 and 50 on their batches) and the sales rights.</summary>
    Private Shared Sub Company()
        ' Forms left open by the previous test are closed first, because default instances outlive
        ' a test.
        CloseAll()
        FreshCompany()
        Dim m = DefaultInstance(Of MDIForm2)()
        ' The financial year runs six months on either side of today, so entries dated today fall
        ' inside it.
        Picker(m, "dtpFYear1").Value = Today.AddMonths(-6)
        Picker(m, "dtpFYear2").Value = Today.AddMonths(6)
        Picker(m, "dtpToday").Value = Today
        ' Reading Handle creates the picker's window if it does not exist yet.
        Dim h = m.Controls.Find("dtpToday", True)(0).Handle
        ' These settings are shared globals that the screens read, and every test that alters one
        ' relies on this block to put it back for the next test.
        FYear = "2627" : GST = "True" : SDF = "Invoice" : SInvMode = "CREDIT" : SalesPrefix = "" : DisplayLastEntry = "False"
        Mode = "Professional" : StockMaintenance = "True" : NegativeSales = "True" : NegativeSalesAlert = "False" : GoInLoss = "True" : GoInLossAlert = "False"
        Sales = "True" : SalesNew = "True" : SalesUpdate = "True" : SalesDelete = "True" : SalesPrint = "True" : SalesSearch = "True"
        Sales2 = "True" : Sales2New = "True" : Sales2Update = "True" : Sales2Delete = "True" : Sales2Print = "True" : Sales2Search = "True"
        UseRecycleBin = "False" : DeleteAlert = "False" : ExitAlert = "False" : BackgroundMusic = "False" : SMSFacility = "False"
        VaccantInv = "False" : UserCategory = "Admin" : CompanyNature = "FMCG Retail" : DosBasedPrinting = "False" : DuplicateCopies = "False"
        CalculateSales2Stock = "True" : CalculateSales3Stock = "True" : SearchNo = "" : SchemeDisc = "Rupees on Qty"
        ' Credit limit, locking days and opening balances are all zero, so no credit check applies
        ' until a test raises one of them.
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,DeleteMode,Status,Address1,City,BillingType,State,CreditAllow,CreditLimit,LockingDays,BillsForLocking,CreditDays,ODr,OCr) values('A0000002','SHYAM STORES','Sundry Debtors','N','Show','Station Road','Patna','Local','Bihar','Yes','0','0','0','0','0','0')", False)
        ' Two products at GST 12 and 5, both accepted slabs, each with CBPack 10.
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,GST,HSNCode,Company,Groupp,CBPack,DeleteMode,Status,AllowInInv) values('P0000001','PARACETAMOL','12','3004','CIPLA','Medicine','10','N','Show','Yes')", False)
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,GST,HSNCode,Company,Groupp,CBPack,DeleteMode,Status,AllowInInv) values('P0000002','COUGH SYRUP','5','3004','CIPLA','Medicine','10','N','Show','Yes')", False)
        ' Batch A1 sells at 15 with MRP 20 and cost 10, 100 in stock; batch B1 sells at 50 with
        ' MRP 60 and cost 40, 50 in stock.
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,ProductName,BatchNo1,MRP,SRateA,PurchaseRate,NetRate,OpeningQty,CQty,FullSale,DeleteMode) values('B0000001','P0000001','PARACETAMOL','A1','20','15','10','10','100','100','N','N')", False)
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,ProductName,BatchNo1,MRP,SRateA,PurchaseRate,NetRate,OpeningQty,CQty,FullSale,DeleteMode) values('B0000002','P0000002','COUGH SYRUP','B1','60','50','40','40','50','50','N','N')", False)
    End Sub

    ''' <summary>One invoice line as the user enters it: product from its list, batch, rate and qty, then Ok.</summary>
    Private Shared Sub Line(f As Form, product As String, batch As String, rate As String, qty As String)
        ' GotFocus fills the product list before its text is set, and SelectedIndexChanged then
        ' loads the product's batches.
        Raise(f, "cboProductName_GotFocus")
        SetText(f, "cboProductName", product)
        Raise(f, "cboProductName_SelectedIndexChanged")
        SetText(f, "cboBatchNo1", batch)
        ' Every line is given an MRP of 20, the syrup batch's line included, although that batch
        ' stores 60.
        SetText(f, "txtMrp", "20")
        SetText(f, "txtRate", rate)
        SetText(f, "txtQty", qty)
        ' Ok saves the line; on a first line the tests below already find the invoice header and
        ' its dues saved.
        Click(f, "cmdOk")
    End Sub

    ''' <summary>A new credit invoice for SHYAM STORES on the Sales screen, before its lines.</summary>
    Private Shared Function NewInvoice() As frmSales1
        Return NewInvoiceOn(DefaultInstance(Of frmSales1)())
    End Function

    ''' <summary>A new credit invoice for SHYAM STORES on one of the three sales screens.</summary>
    Private Shared Function NewInvoiceOn(Of T As Form)(f As T) As T
        f.Show()
        ' PerformClick on the hidden button would do nothing, so the key press is used instead.
        If Find(Of Button)(f, "cmdNew").Visible Then
            Click(f, "cmdNew")
        Else
            ' Sales - 3 keeps its New button hidden: F11 in the code box prints the invoice on screen and starts a new one.
            Press(f, "txtCode_KeyDown", Keys.F11)
        End If
        ' The account is chosen as a product is: the list is filled on focus, then the selection
        ' loads the party.
        Raise(f, "cboAccountName_GotFocus")
        SetText(f, "cboAccountName", "SHYAM STORES")
        Raise(f, "cboAccountName_SelectedIndexChanged")
        SetText(f, "cboMode", "CREDIT")
        Return f
    End Function

    ''' <summary>A credit invoice of two items for SHYAM STORES on the Sales screen.</summary>
    Private Shared Function Invoice() As frmSales1
        Dim f = NewInvoice()
        Line(f, "PARACETAMOL", "A1", "15", "10")
        ' Add opens the entry row for the second line before it is typed.
        Click(f, "cmdAdd")
        Line(f, "COUGH SYRUP", "B1", "50", "4")
        Return f
    End Function

    <Fact>
    Public Sub SalesInvoiceOfTwoItemsIsSavedReopenedUpdatedAndDeleted()
        Company()
        Dim f = Invoice()
        Dim inv = GetText(f, "txtInvNo")
        ' First number of the Invoice series, with the empty prefix set in Company.
        Assert.Equal("I00001", inv)
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblSalesDetails where InvNo='I00001'")))
        Assert.Equal("2", CStr(Scalar("Select Items from tblSalesMaster where InvNo='I00001'")))
        Dim payable = CDec(Scalar("Select PayableAmount from tblSalesMaster where InvNo='I00001'"))
        ' Each line is taxed at its own rate: 10 at 15 is 150, 168 with 12%; 4 at 50 is 200, 210
        ' with 5%; 378 in all, rounded to whole rupees.
        Assert.Equal(Math.Round(150D * 1.12D + 200D * 1.05D, 0), payable)
        ' The credit sale puts the same amount on the customer's dues as a debit.
        Assert.Equal(payable, CDec(Scalar("Select Debit from tblDuesMaster where DF='Sales' and InvNo='I00001'")))
        ' Stock falls by the quantity sold: 100 - 10 = 90 and 50 - 4 = 46.
        Assert.Equal(90D, CDec(Scalar("Select CQty from tblStockMaster where BatchId='B0000001'")))
        Assert.Equal(46D, CDec(Scalar("Select CQty from tblStockMaster where BatchId='B0000002'")))
        Assert.Empty(Seen)
        CloseAll()

        ' Reopened: the last invoice comes back with its header and its two lines.
        DisplayLastEntry = "True"
        ' With DisplayLastEntry on, the freshly opened screen loads the last saved invoice.
        f = DefaultInstance(Of frmSales1)()
        f.Show()
        Assert.Equal("I00001", GetText(f, "txtInvNo"))
        Assert.Equal("SHYAM STORES", GetText(f, "cboAccountName"))
        Assert.Equal(payable, CDec(GetText(f, "txtPayableAmount")))
        ' gridDetails is a DataGrid bound to a DataTable of the invoice's lines.
        Assert.Equal(2, CType(Find(Of DataGrid)(f, "gridDetails").DataSource, DataTable).Rows.Count)

        ' Updated: the remark is edited in place, a third line is added, and stock and dues follow.
        SetText(f, "txtRemarks", "Delivered")
        ' Enter in the remark box stores the remark at once, before Update is pressed.
        Press(f, "txtRemarks_KeyDown", Keys.Enter)
        Assert.Equal("Delivered", CStr(Scalar("Select Remarks from tblSalesMaster where InvNo='I00001'")))
        ' Update puts the screen into edit mode, and Add then opens a row for a third line.
        Click(f, "cmdUpdate")
        Click(f, "cmdAdd")
        Line(f, "COUGH SYRUP", "B1", "50", "2")
        Assert.Equal(3, CInt(Scalar("Select count(*) from tblSalesDetails where InvNo='I00001'")))
        payable = CDec(Scalar("Select PayableAmount from tblSalesMaster where InvNo='I00001'"))
        ' The third line of 2 at 50 joins the syrup's amount: 300 with 5% is 315, plus 168 gives
        ' 483.
        Assert.Equal(Math.Round(150D * 1.12D + 300D * 1.05D, 0), payable)
        Assert.Equal(payable, CDec(Scalar("Select Debit from tblDuesMaster where DF='Sales' and InvNo='I00001'")))
        ' The batch gives up the further 2: 46 - 2 = 44.
        Assert.Equal(44D, CDec(Scalar("Select CQty from tblStockMaster where BatchId='B0000002'")))

        ' Printed (previewed): the invoice's data reaches the report window.
        Click(f, "cmdPreview")
        ' The preview sends all three lines and marks the invoice as printed.
        Assert.Equal(3, ReportRows("QrySalesDetails").Count)
        Assert.Equal("Y", CStr(Scalar("Select Print from tblSalesMaster where InvNo='I00001'")))

        ' Deleted: lines, header and dues go, and the batches are open for sale again.
        Click(f, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails where InvNo='I00001'")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesMaster where InvNo='I00001'")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDuesMaster where InvNo='I00001'")))
        ' With the invoice deleted, the syrup batch's FullSale mark is back to N.
        Assert.Equal("N", CStr(Scalar("Select FullSale from tblStockMaster where BatchId='B0000002'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub SalesLineAfterALineWithADiscountPercentIsTaxedOnItsWholeAmount()
        Company()
        Dim f = NewInvoice()
        ' A 10% discount is set for the first line only.
        SetText(f, "txtDiscPercent", "10")
        Line(f, "PARACETAMOL", "A1", "15", "10")
        ' ExiceOn, the amount the tax is worked on, is 150 less 10%, which is 135.
        Assert.Equal(135D, CDec(Scalar("Select ExiceOn from tblSalesDetails where ProductName='PARACETAMOL'")))
        Click(f, "cmdAdd")
        ' The discount is cleared, so the second line's base must be its full 4 × 50 = 200 and
        ' must not be cut by the first line's percent.
        SetText(f, "txtDiscPercent", "")
        Line(f, "COUGH SYRUP", "B1", "50", "4")
        Assert.Equal(200D, CDec(Scalar("Select ExiceOn from tblSalesDetails where ProductName='COUGH SYRUP'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub NetSaleWithDiscountOnMrpTakesItOnceAndALineOfNoQtyHasNoNetAmount()
        Company()
        GST = "False" : SDF = "Net Sales"
        ' MRPDisc is a global that later tests read, so its old value is kept and put back in
        ' Finally even when an assert fails.
        Dim mrpDiscWas = MRPDisc : MRPDisc = "True"
        ' The Net Sales series is shown so the screen can use it, and its invoices are numbered
        ' N00001.
        getSQLResult("Update tblGroupMaster set Status='Show' where Groupp='Sales' and Name='Net Sales'", False)
        Try
            Dim f = NewInvoice()
            ' Here 10 is the MRP discount: 10 at MRP 20 is 200, and 10% taken once gives 180.
            SetText(f, "txtDisc", "10")
            Line(f, "PARACETAMOL", "A1", "15", "10")
            Assert.Equal(180D, CDec(Scalar("Select Amount from tblSalesDetails where InvNo='N00001' and ProductName='PARACETAMOL'")))
            Click(f, "cmdAdd")
            ' A line with no quantity is still saved, but its NetAmount must be 0.
            Line(f, "COUGH SYRUP", "B1", "50", "0")
            Assert.Equal(0D, CDec(Scalar("Select NetAmount from tblSalesDetails where ProductName='COUGH SYRUP'")))
            Assert.Empty(Seen)
        Finally
            MRPDisc = mrpDiscWas
            CloseAll()
        End Try
    End Sub
    <Fact>
    Public Sub SalesInvoiceWhoseOnlyLineIsCancelledIsDeletedWithItsDues()
        Company()
        Dim f = NewInvoice()
        Line(f, "PARACETAMOL", "A1", "15", "10")
        ' The first line has already put the invoice on the dues.
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblDuesMaster where DF='Sales' and InvNo='I00001'")))
        Click(f, "cmdUpdate")
        ' The grid click selects the invoice's only line, so Cancel removes it.
        Raise(f, "gridDetails_Click")
        Click(f, "cmdCancel")
        ' With no line left, the header and the dues entry go as well.
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesMaster")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDuesMaster")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub EducationalVersionStopsNewInvoicesAtOneHundred()
        Company()
        ' In the Educational mode the number of invoices is capped.
        Mode = "Educational"
        For i = 1 To 100
            ' Only InvNo and DetailsFrom are filled, since the count of rows alone triggers the
            ' limit.
            getSQLResult("Insert into tblSalesMaster(InvNo,DetailsFrom) values('E" & i & "','Invoice')", False)
        Next
        Dim f = DefaultInstance(Of frmSales1)()
        f.Show()
        Click(f, "cmdNew")
        Assert.Equal({"Sorry! You exceed limit Education Version."}, Seen.ToArray())
        ' After the refusal the screen stays idle: New is still enabled and no number is taken.
        Assert.True(Find(Of Button)(f, "cmdNew").Enabled)
        Assert.Equal("", GetText(f, "txtInvNo"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub GstRateOutsideTheSlabsIsRefusedAndTheFortySlabAccepted()
        Company()
        ' 7 is not a GST slab, so the line is refused with a message and nothing is saved.
        getSQLResult("Update tblProductMaster set GST='7' where ProductId='P0000001'", False)
        Dim f = NewInvoice()
        Line(f, "PARACETAMOL", "A1", "15", "10")
        Assert.Equal({"Invalid GST %"}, Seen.ToArray())
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails")))
        ' 40 is accepted and stored as '40.00' in Vat, and no second message is added.
        getSQLResult("Update tblProductMaster set GST='40' where ProductId='P0000001'", False)
        Line(f, "PARACETAMOL", "A1", "15", "10")
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblSalesDetails where Vat='40.00'")))
        Assert.Equal(1, Seen.Count)
        CloseAll()
    End Sub

    <Fact>
    Public Sub SaleBeyondTheStockIsCutToTheStockWhenNegativeSalesAreOff()
        Company()
        ' With negative sales off, a quantity above the batch's stock is cut down to that stock.
        NegativeSales = "False"
        Dim f = NewInvoice()
        Line(f, "PARACETAMOL", "A1", "15", "150")
        Assert.Equal({"Negative Sales not allowed."}, Seen.ToArray())
        ' 150 is asked for with 100 in stock, so the box shows 100 and nothing is saved until Ok
        ' is pressed again.
        Assert.Equal(100D, CDec(Val(GetText(f, "txtQty"))))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub Sales3FractionalSaleBeyondTheStockIsCutToTheStockOnEntryAndOnModify()
        Company()
        NegativeSales = "False"
        ' Batch A1 is given a stock with a fraction.
        getSQLResult("Update tblStockMaster set OpeningQty='100.5',CQty='100.5' where BatchId='B0000001'", False)
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales3)())
        Line(f, "PARACETAMOL", "A1", "15", "101")
        ' 101 exceeds 100.5, so the quantity is cut to the fractional stock and not to a whole
        ' number.
        Assert.Equal(100.5D, CDec(Val(GetText(f, "txtQty"))))
        SetText(f, "txtQty", "10")
        Click(f, "cmdOk")
        ' Edit mode, then the grid click reopens the saved line of 10.
        Click(f, "cmdUpdate")
        Raise(f, "gridDetails_Click")
        SetText(f, "txtQty", "95")
        Click(f, "cmdOk")
        ' 95 exceeds what is left, 100.5 less the 10 already saved, so the box is cut to 90.5
        ' while the saved line stays at 10.
        Assert.Equal(90.5D, CDec(Val(GetText(f, "txtQty"))))
        Assert.Equal({"Negative Sales not allowed.", "Negative Sales not allowed."}, Seen.ToArray())
        Assert.Equal(10D, CDec(Scalar("Select Qty from tblSalesDetails3")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub FractionalSaleBeyondTheStockIsCutToTheStockWhenNegativeSalesAreOff()
        Company()
        NegativeSales = "False"
        Dim f = NewInvoice()
        ' 101.5 exceeds the stock of 100 and is cut to it.
        Line(f, "PARACETAMOL", "A1", "15", "101.5")
        Assert.Equal({"Negative Sales not allowed."}, Seen.ToArray())
        Assert.Equal(100D, CDec(Val(GetText(f, "txtQty"))))
        CloseAll()
    End Sub

    <Fact>
    Public Sub TextileSizeEnteredWithoutAFirstSizeAddsNothingToTheQty()
        Company()
        CompanyNature = "Textile Wholesale / Distributor"
        Dim f = NewInvoice()
        ' The size boxes apply because the company was just set to a textile nature.
        SetText(f, "txtSize1", "2") : SetText(f, "txtSize2", "3")
        Press(f, "txtSize2_KeyDown", Keys.Enter)
        SetText(f, "txtSize1", "") : SetText(f, "txtSize2", "4")
        Press(f, "txtSize2_KeyDown", Keys.Enter)
        ' The first pair, 2 and 3, gives 6; the second Enter, with the first size empty, must
        ' leave the quantity unchanged.
        Assert.Equal(6D, CDec(Val(GetText(f, "txtQty"))))
        CloseAll()
    End Sub

    <Fact>
    Public Sub CreditSaleBeyondTheCreditLimitIsRefused()
        Company()
        ' A limit of 1000, against a line of 30 at 50, which is 1500 before tax.
        getSQLResult("Update tblAccountMaster set CreditLimit='1000' where AccountNo='A0000002'", False)
        Dim f = NewInvoice()
        ' The line goes past the limit, so it is refused and not saved.
        Line(f, "COUGH SYRUP", "B1", "50", "30")
        Assert.Equal({"This Customer is going in out of Credit Limit"}, Seen.ToArray())
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub JewelleryCreditSaleToACustomerOverTheLimitIsRefused()
        Company()
        CompanyNature = "Jewelry Wholesale / Distributor"
        ' Adds the Medicine group that the jewellery screen's group box is set to below.
        GeneralEntry("Group", "Medicine")
        ' An opening debit of 1500 is already past the limit of 1000, so even a line of 150 is
        ' refused.
        getSQLResult("Update tblAccountMaster set CreditLimit='1000',ODr='1500' where AccountNo='A0000002'", False)
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2Jewelry)())
        SetText(f, "cboGroupp", "Medicine")
        Line(f, "PARACETAMOL", "A1", "15", "10")
        Assert.Equal({"This Customer is going in out of Credit Limit"}, Seen.ToArray())
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails2")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub CreditSaleIsLockedWhileABillIsOverdue()
        Company()
        ' The customer is locked once a bill is more than 30 days old.
        getSQLResult("Update tblAccountMaster set LockingDays='30' where AccountNo='A0000002'", False)
        ' A debit of 500, dated and due 60 days back, well past the 30 days.
        getSQLResult("Insert into tblDuesMaster(FYear,DF,DuesId,InvNo,Dated,DueDate,AccountNo,AccountName,Debit) values('2627','Sales','D0000001','T00099','" & Format(Today.AddDays(-60), "dd-MMM-yy") & "','" & Format(Today.AddDays(-60), "dd-MMM-yy") & "','A0000002','SHYAM STORES','500')", False)
        Dim f = NewInvoice()
        Line(f, "PARACETAMOL", "A1", "15", "10")
        Assert.Equal({"Outstanding over due"}, Seen.ToArray())
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails")))
        CloseAll()
    End Sub
    <Fact>
    Public Sub SalesInvoiceIsMovedToAnotherSeriesWithItsLinesAndDues()
        Company()
        Dim f = Invoice()
        ' The first click shows the box for the target series; the second, once Challan is chosen,
        ' moves the invoice.
        Click(f, "cmdTransfer")
        SetText(f, "cboDetailsFrom2", "Challan")
        Click(f, "cmdTransfer")
        Assert.Equal({"Transfer successfully."}, Seen.ToArray())
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesMaster where InvNo='I00001'")))
        ' The moved invoice is renumbered in the Challan series as C00001 and takes its two lines
        ' and its dues entry with it.
        Assert.Equal("Challan", CStr(Scalar("Select DetailsFrom from tblSalesMaster where InvNo='C00001'")))
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblSalesDetails where InvNo='C00001' and DetailsFrom='Challan'")))
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblDuesMaster where InvNo='C00001'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub Sales2InvoiceOfTwoItemsIsSavedPrintedAndDeleted()
        Company()
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2)())
        Line(f, "PARACETAMOL", "A1", "15", "10")
        Click(f, "cmdAdd")
        Line(f, "COUGH SYRUP", "B1", "50", "4")
        Dim inv = GetText(f, "txtInvNo")
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblSalesDetails2 where InvNo='" & inv & "'")))
        Assert.Equal("2", CStr(Scalar("Select Items from tblSalesMaster2 where InvNo='" & inv & "'")))
        Dim payable = CDec(Scalar("Select PayableAmount from tblSalesMaster2 where InvNo='" & inv & "'"))
        Assert.Equal(Math.Round(150D * 1.12D + 200D * 1.05D, 0), payable)
        Assert.Equal(payable, CDec(Scalar("Select Debit from tblDuesMaster where DF='Sales' and InvNo='" & inv & "'")))
        ' The stock check runs on the globals it reads, the syrup's ProductId and an empty
        ' StockOnDate; CurrQty then holds 50 - 4 = 46, so Sales-2 lines count against stock.
        ProductId = "P0000002" : StockOnDate = ""
        CurrentQtyNew()
        Assert.Equal(46D, CDec(Val(CurrQty)))

        Click(f, "cmdPreview")
        ' The Sales-2 preview sends both lines and a header that carries this invoice's number.
        Assert.Equal(2, ReportRows("QrySalesDetails").Count)
        Assert.Equal(inv, CStr(ReportRows("QrySalesMaster")(0)("InvNo")))
        Assert.Equal("Y", CStr(Scalar("Select Print from tblSalesMaster2 where InvNo='" & inv & "'")))

        Click(f, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails2 where InvNo='" & inv & "'")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesMaster2 where InvNo='" & inv & "'")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDuesMaster where InvNo='" & inv & "'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub Sales2InvoiceWithAnApostropheInItsRemarksIsSavedAndReadBack()
        Company()
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2)())
        SetText(f, "txtRemarks", "D'Souza to collect")
        ' The remark with an apostrophe is typed before the first line, so the first save carries
        ' it.
        Line(f, "PARACETAMOL", "A1", "15", "10")
        Click(f, "cmdAdd")
        Line(f, "COUGH SYRUP", "B1", "50", "4")
        Dim inv = GetText(f, "txtInvNo")
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblSalesDetails2 where InvNo='" & inv & "'")))
        ' The remark must come back unchanged from both the Sales-2 header and the dues row.
        Assert.Equal("D'Souza to collect", CStr(Scalar("Select Remarks from tblSalesMaster2 where InvNo='" & inv & "'")))
        Assert.Equal("D'Souza to collect", CStr(Scalar("Select Remarks from tblDuesMaster where DF='Sales' and InvNo='" & inv & "'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub Sales2DiscountPercentTypedWithASignIsTakenAsItsNumber()
        Company()
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2)())
        Line(f, "PARACETAMOL", "A1", "15", "10")
        ' Typed with a percent sign, which Enter must still read as 5.
        SetText(f, "txtDiscPercent", "5%")
        Press(f, "txtDiscPercent_KeyDown", Keys.Enter)
        Dim inv = GetText(f, "txtInvNo")
        Assert.Equal(5D, CDec(Scalar("Select CustomerDisc from tblSalesMaster2 where InvNo='" & inv & "'")))
        ' 5% of the line's 150 is 7.5.
        Assert.Equal(7.5D, CDec(Scalar("Select DiscAmt from tblSalesMaster2 where InvNo='" & inv & "'")))
        ' A price typed with two points stays in its box on Enter.
        Click(f, "cmdAdd")
        ' A price with two points must stay in its box for correction instead of being taken as a
        ' number.
        SetText(f, "txtMrp", "20..5")
        Press(f, "txtMrp_KeyDown", Keys.Enter)
        Assert.Equal("20..5", GetText(f, "txtMrp"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Theory, InlineData("True"), InlineData("False")>
    Public Sub Sales2NetSalesLineWithAnMrpDiscountIsDiscountedOnce(gstOn As String)
        Company()
        ' Net Sales is shown here without a filter on Groupp.
        getSQLResult("Update tblGroupMaster set Status='Show' where Name='Net Sales'", False)
        ' MRP discount on, with GST on or off as the case says.
        SDF = "Net Sales" : MRPDisc = "True" : GST = gstOn
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2)())
        Raise(f, "cboProductName_GotFocus")
        SetText(f, "cboProductName", "PARACETAMOL")
        Raise(f, "cboProductName_SelectedIndexChanged")
        SetText(f, "cboBatchNo1", "A1")
        ' Set field by field rather than through Line, so that the discount is in place beside the
        ' quantity before Ok.
        SetText(f, "txtMrp", "20") : SetText(f, "txtRate", "15") : SetText(f, "txtDisc", "10") : SetText(f, "txtQty", "10")
        Click(f, "cmdOk")
        ' Reset straight after Ok, since the global would reach later tests; this test has no
        ' Finally.
        MRPDisc = "False"
        ' 10 at MRP 20 is 200, less 10% taken once is 180, whether GST is on or off.
        Assert.Equal(180D, CDec(Scalar("Select Amount from tblSalesDetails2")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Theory, InlineData("True"), InlineData("False")>
    Public Sub Sales2LineWithADiscountAndANilBonusKeepsItsAmountAndNoStaleDiscountBase(gstOn As String)
        Company()
        GST = gstOn
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2)())
        Line(f, "PARACETAMOL", "A1", "15", "10")
        Click(f, "cmdAdd")
        Raise(f, "cboProductName_GotFocus")
        SetText(f, "cboProductName", "COUGH SYRUP")
        Raise(f, "cboProductName_SelectedIndexChanged")
        SetText(f, "cboBatchNo1", "B1")
        SetText(f, "txtMrp", "60") : SetText(f, "txtRate", "50") : SetText(f, "txtQty", "4")
        ' A discount of 10 with both bonus boxes at 0.
        SetText(f, "txtDisc", "10") : SetText(f, "txtBonus1", "0") : SetText(f, "txtBonus2", "0")
        Click(f, "cmdOk")
        ' The amount stays 4 × 50 = 200, and a DiscValue of 0 shows that no discount base is left
        ' over from the first line.
        Assert.Equal(200D, CDec(Scalar("Select Amount from tblSalesDetails2 where ProductName='COUGH SYRUP'")))
        Assert.Equal(0D, CDec(Scalar("Select DiscValue from tblSalesDetails2 where ProductName='COUGH SYRUP'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub Sales2LineTypedByItsBatchCodeIsSavedAtTheBatchRate()
        Company()
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2)())
        ' Typing the code alone fills in the product and batch B1 with its rate of 50.
        SetText(f, "txtCode", "00002")
        Assert.Equal("B1", GetText(f, "cboBatchNo1"))
        SetText(f, "txtQty", "4")
        Click(f, "cmdOk")
        ' 4 at the batch's 50 makes 200.
        Assert.Equal(200D, CDec(Scalar("Select Amount from tblSalesDetails2 where BatchId='B0000002'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub Sales2InvoiceWhoseOnlyLineIsCancelledIsDeletedWithItsDues()
        Company()
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2)())
        Line(f, "PARACETAMOL", "A1", "15", "10")
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblDuesMaster where DF='Sales'")))
        Click(f, "cmdUpdate")
        Raise(f, "gridDetails_Click")
        Click(f, "cmdCancel")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails2")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesMaster2")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDuesMaster")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub Sales3InvoiceIsSavedToItsOwnTablesReopenedAndDeleted()
        Company()
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales3)())
        Line(f, "PARACETAMOL", "A1", "15", "10")
        Click(f, "cmdAdd")
        Line(f, "COUGH SYRUP", "B1", "50", "4")
        Dim inv = GetText(f, "txtInvNo")
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblSalesDetails3 where InvNo='" & inv & "'")))
        Assert.Equal("SHYAM STORES", CStr(Scalar("Select AccountName from tblSalesMaster3 where InvNo='" & inv & "'")))
        Assert.Equal("2", CStr(Scalar("Select Items from tblSalesMaster3 where InvNo='" & inv & "'")))
        Dim payable = CDec(Scalar("Select PayableAmount from tblSalesMaster3 where InvNo='" & inv & "'"))
        Assert.Equal(Math.Round(150D * 1.12D + 200D * 1.05D, 0), payable)
        Assert.Equal(payable, CDec(Scalar("Select Debit from tblDuesMaster where DF='Sales' and InvNo='" & inv & "'")))
        ' The Sales-3 invoice writes nothing to the Sales table.
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesMaster")))
        Assert.Empty(Seen)
        CloseAll()

        ' Reopened: the fresh screen shows the last Sales-3 invoice, which Delete then removes
        ' with its dues.
        DisplayLastEntry = "True"
        f = DefaultInstance(Of frmSales3)()
        f.Show()
        Assert.Equal(inv, GetText(f, "txtInvNo"))
        Assert.Equal(payable, CDec(GetText(f, "txtPayableAmount")))
        Click(f, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails3")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesMaster3")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDuesMaster")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub Sales3UpdateOfAllInvoicesTakesACountThatIsNotANumberAsNone()
        Company()
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales3)())
        Line(f, "PARACETAMOL", "A1", "15", "10")
        ' Answers for the prompts the update raises: No to the question, then "all" typed where a
        ' count is asked.
        Answers.Enqueue("No") : Inputs.Enqueue("all")
        Click(f, "cmdUpdateAc")
        ' A count that is not a number is taken as none, and the update still ends with its
        ' success message.
        Assert.Equal("Update successfully.", Seen.Last())
        CloseAll()
    End Sub
    <Fact>
    Public Sub Sales3MrpWithTwoPointsStaysInItsBoxOnEnter()
        Company()
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales3)())
        SetText(f, "txtMrp", "12..5")
        Press(f, "txtMrp_KeyDown", Keys.Enter)
        Assert.Equal("12..5", GetText(f, "txtMrp"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    ''' <summary>One settings value from the settings database (conSoft1).</summary>
    Private Shared Function Setting(table As String, row As String, column As String) As String
        ' Reads from the settings database through getSQLResult1 rather than the company one; Desc
        ' names the row and the column name is bracketed.
        Return getSQLResult1("Select [" & column & "] from " & table & " where Desc='" & row & "'", False).Rows(0)(0).ToString
    End Function

    <Fact>
    Public Sub Sales3AccountWithEmptyCreditFieldsLoadsWholeAndIsTaxedInterstate()
        Company()
        ' A null limit and empty locking days must load without an error, and the Interstate
        ' billing type changes how the tax is split.
        getSQLResult("Update tblAccountMaster set CreditLimit=Null,LockingDays='',BillingType='Interstate' where AccountNo='A0000002'", False)
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales3)())
        Line(f, "PARACETAMOL", "A1", "15", "10")
        Assert.Empty(Seen)
        ' For the interstate sale the whole 12% is stored in Cst instead of being split.
        Assert.Equal(12D, CDec(Scalar("Select Cst from tblSalesDetails3")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub SalesSettingsShowTheStoredOnesAndTheSavedOnesReachTheSalesScreen()
        Company()
        ' Turns on the settings picture of the sales screen.
        SalesControlRoom = "True"
        Dim f = DefaultInstance(Of frmSales1)()
        f.Show()
        ' The click opens the settings window inside the MDI parent.
        Raise(f, "PicControlRoom_Click")
        Assert.Same(DefaultInstance(Of MDIForm2)(), DefaultInstance(Of frmSales1Control)().MdiParent)
        ' The default instance is disposed and a plain new window is checked, so the stored
        ' settings are read by a fresh load.
        DefaultInstance(Of frmSales1Control)().Dispose()
        Dim c As New frmSales1Control
        c.Show()
        Assert.True(Find(Of CheckBox)(c, "chkMRP").Checked)
        Assert.True(Find(Of CheckBox)(c, "chkStopVAT").Checked)
        Assert.Equal("Rate", GetText(c, "txtRate"))
        Find(Of CheckBox)(c, "chkMRP").Checked = False
        SetText(c, "txtRate", "Price")
        Click(c, "cmdSave")
        ' Saved to the settings database: MRP hidden, the VAT stop still on, and the Rate label
        ' renamed Price.
        Assert.Equal("False", Setting("tblSalesControl", "Show", "MRP"))
        Assert.Equal("True", Setting("tblSalesControl", "Stop", "VAT"))
        Assert.Equal("Price", Setting("tblSalesControl", "Text", "Rate"))
        CloseAll()
        ' A new default instance, since CloseAll closed the old one, loads the saved settings: the
        ' MRP box is hidden and the rate label reads Price.
        f = DefaultInstance(Of frmSales1)()
        f.Show()
        Assert.False(Find(Of TextBox)(f, "txtMrp").Visible)
        Assert.Equal("Price", GetText(f, "lblRate"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub Sales2SettingsShowTheStoredOnesAndSaveTheChangedOnes()
        Company()
        SalesControlRoom = "True"
        Dim f = DefaultInstance(Of frmSales2)()
        f.Show()
        Raise(f, "PicControlRoom_Click")
        Assert.Same(DefaultInstance(Of MDIForm2)(), DefaultInstance(Of frmSales2Control)().MdiParent)
        DefaultInstance(Of frmSales2Control)().Dispose()
        Dim c As New frmSales2Control
        c.Show()
        Assert.True(Find(Of CheckBox)(c, "chkRate").Checked)
        Assert.Equal("MRP", GetText(c, "txtMRP"))
        Find(Of CheckBox)(c, "chkStopRate").Checked = False
        Click(c, "cmdSave")
        Assert.Equal("False", Setting("tblSales2Control", "Stop", "Rate"))
        Assert.Equal("True", Setting("tblSales2Control", "Show", "Rate"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    ''' <summary>A retail-sale entry of 10 jars out and 4 back, paid 200, with the given remarks, saved on the Retail Sale screen.</summary>
    Private Shared Function RetailEntry(Optional remarks As String = "") As frmRetailSale
        ' The entry is made through the Retail Sale screen's own buttons.
        Dim f = DefaultInstance(Of frmRetailSale)()
        f.Show()
        Click(f, "cmdNew")
        SetText(f, "cboAccountName", "SHYAM STORES")
        ' LostFocus on the account box loads the party and shows its balance.
        Raise(f, "cboAccountName_LostFocus")
        SetText(f, "cboProduct1", "COUGH SYRUP")
        ' SelectedIndexChanged loads the syrup's batches.
        Raise(f, "cboProduct1_SelectedIndexChanged")
        SetText(f, "cboBatch1", "B1")
        ' 10 jars out and 4 returned, with 200 paid.
        SetText(f, "txtQty1", "10")
        SetText(f, "txtReturnQty1", "4")
        SetText(f, "txtPayment", "200")
        SetText(f, "txtRemarks", remarks)
        Click(f, "cmdSave")
        Return f
    End Function

    <Fact>
    Public Sub RetailSaleEntryIsSavedShownAsPendingAndDeleted()
        Company()
        Dim f = RetailEntry()
        Assert.Equal("R0000001", GetText(f, "txtEntryNo"))
        Assert.Equal("Save Successfully.", GetText(f, "lblMsg"))
        ' A Transfer of N marks the entry as still pending.
        Assert.Equal("N", CStr(Scalar("Select Transfer from tblRetailSale where EntryNo='R0000001'")))
        Assert.Equal(10D, CDec(Scalar("Select Qty1 from tblRetailSale where EntryNo='R0000001'")))
        Assert.Equal("P0000002", CStr(Scalar("Select ProductId1 from tblRetailSale where EntryNo='R0000001'")))
        ' LostFocus again makes the screen recompute the balance after the save.
        Raise(f, "cboAccountName_LostFocus")
        Assert.Equal("Balance : 300.00", GetText(f, "lblBalance"))
        ' Delete asks for confirmation, and that question is the only entry in Seen.
        Click(f, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblRetailSale")))
        Assert.Equal("Delete successfully.", GetText(f, "lblMsg"))
        Assert.Equal({"Do you want to delete the record ?"}, Seen.ToArray())
        CloseAll()
    End Sub

    <Fact>
    Public Sub RetailSaleRemarksWithAnApostropheAreSavedAndUpdated()
        Company()
        Dim f = RetailEntry("D'Souza")
        Assert.Equal("D'Souza", CStr(Scalar("Select Remarks from tblRetailSale where EntryNo='R0000001'")))
        ' Update reopens the saved entry, and the new remark carries two apostrophes.
        Click(f, "cmdUpdate")
        SetText(f, "txtRemarks", "D'Souza's jars")
        Click(f, "cmdSave")
        Assert.Equal("Update Successfully.", GetText(f, "lblMsg"))
        Assert.Equal("D'Souza's jars", CStr(Scalar("Select Remarks from tblRetailSale where EntryNo='R0000001'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub RetailSaleTransferClosesAnAccountsPendingEntries()
        Company()
        Dim f = RetailEntry()
        ' The button named cboTransfer opens the transfer window inside the MDI parent.
        Click(f, "cboTransfer")
        Assert.Same(DefaultInstance(Of MDIForm2)(), DefaultInstance(Of frmRetailSaleTransfer)().MdiParent)
        ' Disposed and replaced by a new instance, as with the settings windows.
        DefaultInstance(Of frmRetailSaleTransfer)().Dispose()
        Dim t As New frmRetailSaleTransfer
        t.Show()
        Dim account = Find(Of ComboBox)(t, "cboAccountName")
        ' Choosing the first account lists its pending entries, which is the one just saved.
        account.SelectedIndex = 0
        Assert.Equal("SHYAM STORES", account.Text)
        Assert.Equal(1, CType(Find(Of DataGrid)(t, "gridView").DataSource, DataTable).Rows.Count)
        Click(t, "cmdTransfer")
        ' The transfer marks the entry Y, so it drops out of the pending list.
        Assert.Equal("Y", CStr(Scalar("Select Transfer from tblRetailSale where EntryNo='R0000001'")))
        Assert.Equal(0, CType(Find(Of DataGrid)(t, "gridView").DataSource, DataTable).Rows.Count)
        Assert.Equal("Transfer Successfully.", GetText(t, "lblMsg"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub RetailSaleReportListsThePeriodsEntriesWithTheirTotals()
        Company()
        Dim f = RetailEntry()
        Click(f, "cmdReports")
        Assert.Same(DefaultInstance(Of MDIForm2)(), DefaultInstance(Of frmRetailSaleReport)().MdiParent)
        DefaultInstance(Of frmRetailSaleReport)().Dispose()
        Dim r As New frmRetailSaleReport
        r.Show()
        ' Yesterday to today covers the entry dated today.
        Picker(r, "dtpFrom").Value = Today.AddDays(-1)
        Picker(r, "dtpTo").Value = Today
        Click(r, "cmdGo")
        Assert.Equal(1, CType(Find(Of DataGrid)(r, "gridView").DataSource, DataTable).Rows.Count)
        ' Totals for the period: 10 sold, 4 received back, 200 paid.
        Assert.Equal("Total Sold : 10   Received : 4   Payment : 200.00", GetText(r, "lblTotal"))
        ' A range wholly in the future lists nothing.
        Picker(r, "dtpFrom").Value = Today.AddDays(1)
        Picker(r, "dtpTo").Value = Today.AddDays(2)
        Click(r, "cmdGo")
        Assert.Equal(0, CType(Find(Of DataGrid)(r, "gridView").DataSource, DataTable).Rows.Count)
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    ''' <summary>A new order for SHYAM STORES through Order Book's buttons, a line for each product, rate and quantity.</summary>
    Private Shared Function Order(ParamArray lines As String()()) As frmOrderBook
        ' Each order line is entered through the Order Book's own buttons.
        Dim f = DefaultInstance(Of frmOrderBook)()
        f.Show()
        Click(f, "cmdNew")
        Raise(f, "cboAccountName_GotFocus")
        SetText(f, "cboAccountName", "SHYAM STORES")
        Raise(f, "cboAccountName_SelectedIndexChanged")
        For Each l In lines
            ' A reference comparison, so Add is pressed before every line but the first array
            ' passed.
            If l IsNot lines(0) Then Click(f, "cmdAdd")
            Raise(f, "cboProductName_GotFocus")
            SetText(f, "cboProductName", l(0))
            Raise(f, "cboProductName_SelectedIndexChanged")
            SetText(f, "txtRate", l(1))
            SetText(f, "txtQty", l(2))
            Click(f, "cmdOk")
        Next
        Return f
    End Function

    <Fact>
    Public Sub OrderOfTwoItemsIsSavedPrintedAndDeleted()
        Company()
        ' Order Book rights, which Company leaves unset.
        OrderBookNew = "True" : OrderBookUpdate = "True" : OrderBookDelete = "True" : OrderBookPrint = "True" : OrderBookSearch = "True"
        Dim f = Order({"PARACETAMOL", "15", "10"}, {"COUGH SYRUP", "50", "4"})
        Dim inv = GetText(f, "txtInvNo")
        ' Orders have a number form of their own, O-00001.
        Assert.Equal("O-00001", inv)
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblOrderDetails where InvNo='O-00001'")))
        Assert.Equal("SHYAM STORES", CStr(Scalar("Select AccountName from tblOrderMaster where InvNo='O-00001'")))
        ' 10 × 15 + 4 × 50 = 350.
        Assert.Equal(350D, CDec(Scalar("Select Sum(Amount) from tblOrderDetails where InvNo='O-00001'")))

        ' CmdPrint sends both lines to the report window.
        Click(f, "CmdPrint")
        Assert.Equal(2, ReportRows("QryOrderDetails").Count)

        Click(f, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblOrderDetails")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblOrderMaster")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub OrderLineRemovedLeavesTheWordsOfTheNewTotal()
        Company()
        OrderBookNew = "True" : OrderBookUpdate = "True"
        ' Two lines of 10 at 200, 2000 each and 4000 in all.
        Dim f = Order({"PARACETAMOL", "200", "10"}, {"COUGH SYRUP", "200", "10"})
        Click(f, "cmdUpdate")
        ' Selects the second line by its row index, so Cancel removes that line.
        Find(Of DataGrid)(f, "gridDetails").CurrentRowIndex = 1
        Click(f, "cmdCancel")
        ' The payable drops to 2000, and the stored words follow the new total.
        Assert.Equal(2000D, CDec(GetText(f, "txtPaybleAmount")))
        Assert.Equal("Two Thousand  Rupees Only.", CStr(Scalar("Select InWords from tblOrderMaster where InvNo='O-00001'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub OrderOfOneLakhAndAHundredIsWrittenInLakhWords()
        Company()
        OrderBookNew = "True" : OrderBookUpdate = "True"
        ' 100 at 1001 is 100100, one lac and one hundred in Indian grouping.
        Dim f = Order({"PARACETAMOL", "1001", "100"})
        Click(f, "cmdUpdate")
        ' The words are checked after Update, double spaces included.
        Assert.Equal("One Lac  One Hundred  Rupees Only.", CStr(Scalar("Select InWords from tblOrderMaster where InvNo='O-00001'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub BiltyIsSavedPrintedAndDeleted()
        Company()
        ' The Bilty screen works with the Cash Book rights.
        CashBookNew = "True" : CashBookUpdate = "True" : CashBookGrid = "True"
        Dim f = DefaultInstance(Of frmBilty)()
        f.Show()
        Click(f, "CmdNew")
        SetText(f, "txtFrom", "Patna")
        SetText(f, "txtTo", "Gaya")
        SetText(f, "txtConsignor", "RAM SUPPLIERS")
        SetText(f, "txtConsignee", "SHYAM STORES")
        SetText(f, "txtDescriptionOfGoods", "Medicines")
        SetText(f, "txtFreight", "1200")
        SetText(f, "txtAdvance", "200")
        Click(f, "cmdSave")
        ' The save reports in txtMsg and numbers the entry B0000001.
        Assert.Equal("Save Successfully.", GetText(f, "txtMsg"))
        Dim entry = GetText(f, "txtEntryNo")
        Assert.Equal("B0000001", entry)
        ' The destination is stored in To1.
        Assert.Equal("Gaya", CStr(Scalar("Select To1 from tblBilty where EntryNo='B0000001'")))
        Assert.Equal(1200D, CDec(Scalar("Select Freight from tblBilty where EntryNo='B0000001'")))

        Click(f, "cmdPrint")
        ' Print hands the entry to the report window as QryBilty.
        Assert.Equal("Gaya", CStr(ReportRows("QryBilty")(0)("To1")))

        ' The delete's confirmation question is ignored below; any other message fails the test.
        Click(f, "CmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblBilty")))
        Assert.Empty(Seen.Where(Function(m) Not m.StartsWith("Do you want")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub BiltyTaxSetToNilOnUpdateLeavesTheTotal()
        Company()
        CashBookNew = "True" : CashBookUpdate = "True" : CashBookGrid = "True"
        Dim f = DefaultInstance(Of frmBilty)()
        f.Show()
        Click(f, "CmdNew")
        SetText(f, "txtFrom", "Patna")
        SetText(f, "txtTo", "Gaya")
        SetText(f, "txtConsignor", "RAM SUPPLIERS")
        SetText(f, "txtConsignee", "SHYAM STORES")
        ' Freight of 1000 with a CGST rate of 5.
        SetText(f, "txtFreight", "1000")
        SetText(f, "txtCGSTPer", "5")
        Click(f, "cmdSave")
        Assert.Equal(1100D, CDec(Scalar("Select Total from tblBilty where EntryNo='B0000001'")))
        Click(f, "CmdUpdate")
        ' The rate set to 0 on update must bring CGSTAmount to 0 and the Total back to the freight
        ' of 1000, with no tax left from the first save.
        SetText(f, "txtCGSTPer", "0")
        Click(f, "cmdSave")
        Assert.Equal(0D, CDec(Scalar("Select CGSTAmount from tblBilty where EntryNo='B0000001'")))
        Assert.Equal(1000D, CDec(Scalar("Select Total from tblBilty where EntryNo='B0000001'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub LaborEntryIsSavedAtTheBagSizesRateAndDeleted()
        Company()
        AdjustmentNew = "True" : AdjustmentUpdate = "True" : AdjustmentDelete = "True"
        ' A contractor account under Sundry Creditors for the contractor box.
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,DeleteMode,Status) values('A0000003','MOHAN CONTRACTOR','Sundry Creditors','N','Show')", False)
        ' A Loading category with two rates; the 25 Kg bag size takes the 6.
        GeneralEntry("Category", "Loading", "6", "10")
        Dim f = DefaultInstance(Of frmLaborEntry)()
        f.Show()
        Click(f, "cmdNew")
        SetText(f, "cboCategory", "Loading")
        SetText(f, "cboContractor", "MOHAN CONTRACTOR")
        Dim bag = Find(Of ComboBox)(f, "cboBagSize")
        bag.Text = "25 Kg"
        ' Setting Text does not raise SelectedIndexChanged here, so the handler is raised to fill
        ' in the rate.
        Raise(f, "cboBagSize_SelectedIndexChanged")
        Assert.Equal("6.00", GetText(f, "txtRate"))
        SetText(f, "txtNoofBag", "40")
        Click(f, "cmdSave")
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblLabor")))
        ' 40 bags at 6.00 make 240, booked to the contractor's account.
        Assert.Equal(240D, CDec(Scalar("Select Amount from tblLabor")))
        Assert.Equal("A0000003", CStr(Scalar("Select AccountNo from tblLabor")))
        Click(f, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblLabor")))
        Assert.Empty(Seen.Where(Function(m) Not m.StartsWith("Do you want")))
        CloseAll()
    End Sub
    ''' <summary>Picks an item of a list as the user does (the list starts on its first item once filled).</summary>
    Private Shared Sub Pick(c As ComboBox, i As Integer)
        ' Clearing first makes the move to the item raise SelectedIndexChanged even when the list
        ' already sits on it.
        c.SelectedIndex = -1
        c.SelectedIndex = i
    End Sub

    ''' <summary>Runs an action on a form once it is open, from the message loop (so a modal dialog can be driven).</summary>
    Private Shared Sub WhenOpen(Of T As Form)(act As Action(Of T))
        ' A Windows Forms timer ticks on the UI thread's message loop, which keeps running while a
        ' modal dialog is open, so the action can reach a dialog that blocks its caller.
        Dim tm As New Timer With {.Interval = 50}
        AddHandler tm.Tick, Sub()
                                ' Polls every 50 ms until a visible form of the type is open.
                                Dim d = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(x) x.Visible)
                                If d IsNot Nothing Then
                                    ' Stopped before the action, so the action runs once even if
                                    ' it pumps messages itself.
                                    tm.Stop()
                                    act(d)
                                End If
                            End Sub
        ' Must start before the call that opens the dialog, because that call returns only after
        ' the dialog closes.
        tm.Start()
    End Sub

    <Fact>
    Public Sub StoneChipsTruckAndDestinationAreFilledIntoTheInvoice()
        Company()
        CompanyNature = "Stone Chips"
        ' A truck entry under series BR01 with a second value, and a destination with its figure
        ' of 120.
        GeneralEntry("Truck No", "BR01 GA 1234", "BR01", "RAMESH")
        GeneralEntry("Destination", "GAYA", "120")
        Dim f = NewInvoice()
        SetText(f, "txtA1", "BR01")
        ' Enter in txtA1 opens the dialog; the truck and destination are picked, and Enter on the
        ' destination closes it and fills the invoice boxes.
        WhenOpen(Of frmStoneChips)(Sub(d)
                                       Raise(d, "cboTruckNo_GotFocus")
                                       Pick(Find(Of ComboBox)(d, "cboTruckNo"), 0)
                                       Raise(d, "cboDestination_GotFocus")
                                       Pick(Find(Of ComboBox)(d, "cboDestination"), 0)
                                       Press(d, "cboDestination_KeyDown", Keys.Enter)
                                   End Sub)
        ' Returns only after WhenOpen has driven the dialog to its close.
        Press(f, "txtA1_KeyDown", Keys.Enter)
        Assert.Equal("BR01 GA 1234", GetText(f, "txtA1"))
        Assert.Equal("RAMESH", GetText(f, "txtA2"))
        Assert.Equal("GAYA", GetText(f, "txtA4"))
        Assert.Equal("120", GetText(f, "txtA5"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub StoneChipsTakesTheListedTruckAndDestinationNotANamesake()
        Company()
        CompanyNature = "Stone Chips"
        ' Namesakes of another truck series and of another group, as a rename in the master leaves them.
        GeneralEntry("Truck No", "BR09 GA 1234", "BR09", "SURESH")
        ' An entry of another group and a truck of another series, later renamed to namesakes of
        ' the listed ones.
        GeneralEntry("Station", "GAYA JN", "999")
        GeneralEntry("Truck No", "BR01 GA 1234", "BR01", "RAMESH")
        GeneralEntry("Destination", "GAYA", "120")
        ' After these renames, the dialog must still take the values of the Truck No entry of
        ' series BR01 and of the Destination entry.
        getSQLResult("Update tblGeneralMaster set Name='BR01 GA 1234' where Name='BR09 GA 1234'", False)
        getSQLResult("Update tblGeneralMaster set Name='GAYA' where Name='GAYA JN'", False)
        Dim f = NewInvoice()
        SetText(f, "txtA1", "BR01")
        WhenOpen(Of frmStoneChips)(Sub(d)
                                       Raise(d, "cboTruckNo_GotFocus")
                                       Pick(Find(Of ComboBox)(d, "cboTruckNo"), 0)
                                       Raise(d, "cboDestination_GotFocus")
                                       Pick(Find(Of ComboBox)(d, "cboDestination"), 0)
                                       Press(d, "cboDestination_KeyDown", Keys.Enter)
                                   End Sub)
        Press(f, "txtA1_KeyDown", Keys.Enter)
        ' The values of the listed truck and destination, not those of the namesakes.
        Assert.Equal("RAMESH", GetText(f, "txtA2"))
        Assert.Equal("120", GetText(f, "txtA5"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub StoneChipsRegisterListsThePeriodsInvoicesAndOpensTheChosenOne()
        Company()
        ' A saved invoice for the register to list; its payable is read before the screen closes.
        Invoice()
        Dim payable = CDec(Scalar("Select PayableAmount from tblSalesMaster where InvNo='I00001'"))
        CloseAll()
        Dim r = DefaultInstance(Of frmRegisterNewStoneChips)()
        r.Show()
        ' One day back through today.
        Picker(r, "DtpDate1").Value = Today.AddDays(-1)
        Picker(r, "dtpDate2").Value = Today
        Click(r, "cmdGo")
        Dim grid = Find(Of DataGrid)(r, "gridSales")
        Assert.Equal(1, CType(grid.DataSource, DataTable).Rows.Count)
        Assert.Equal(payable, CDec(GetText(r, "lblPayable")))
        ' The grid click selects the listed invoice, and Search opens it on the Sales screen.
        Raise(r, "gridSales_Click")
        Click(r, "cmdSearch")
        Dim f = DefaultInstance(Of frmSales1)()
        Assert.True(f.Visible)
        Assert.Equal("I00001", GetText(f, "txtInvNo"))
        Assert.Equal("SHYAM STORES", GetText(f, "cboAccountName"))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub RiceMealRegisterListsThePeriodsSalesWithTheirTotal()
        Company()
        Invoice()
        Dim payable = CDec(Scalar("Select PayableAmount from tblSalesMaster where InvNo='I00001'"))
        CloseAll()
        Dim r = DefaultInstance(Of frmRegisterRiceMeal)()
        r.Show()
        ' The register is filtered by the series the invoice was saved in.
        SetText(r, "cboDetailsFrom", SDF)
        Picker(r, "DtpDate1").Value = Today.AddDays(-1)
        Picker(r, "dtpDate2").Value = Today
        Click(r, "cmdGo")
        Assert.Equal(1, CType(Find(Of DataGrid)(r, "gridSales").DataSource, DataTable).Rows.Count)
        Assert.Equal(payable, CDec(GetText(r, "lblPayable")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub BarCodeLabelsAreQueuedPerUnitAndPrinted()
        Company()
        ' A file named for code 00001, batch B0000001's code, is put in the Files\BarCode folder
        ' under BinDir before the print.
        Dim dir = IO.Path.Combine(BinDir, "Files", "BarCode")
        IO.Directory.CreateDirectory(dir)
        IO.File.WriteAllBytes(IO.Path.Combine(dir, "00001.png"), New Byte() {137, 80, 78, 71})
        Dim f = DefaultInstance(Of frmPrintBarCode)()
        f.Show()
        SetText(f, "cboProductName", "PARACETAMOL")
        SetText(f, "cboBatchNo1", "A1")
        ' Choosing the batch fills in its rate of 15.00.
        Raise(f, "cboBatchNo1_SelectedIndexChanged")
        Assert.Equal("15.00", GetText(f, "txtRate"))
        SetText(f, "txtQty", "3")
        Click(f, "cmdAdd")
        ' Add queues one row per unit, 3 rows tagged with the batch in T4.
        Assert.Equal(3, CInt(getSQLResultReports("Select count(*) from tblReports where T4='B0000001'", False).Rows(0)(0)))
        Click(f, "cmdPrint")
        ' Print shows the three labels, each with the product name in T3.
        Assert.Equal(3, ReportRows("QryReports").Count)
        Assert.Equal("PARACETAMOL", CStr(ReportRows("QryReports")(0)("T3")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub OrderReportComparesAnAccountsOrderedAndSoldQuantities()
        Company()
        ' An order of 25 for the first product, written straight into the order lines.
        getSQLResult("Insert into tblOrderDetails(InvNo,AccountName,ProductId,ProductName,Qty) values('O-00001','SHYAM STORES','P0000001','PARACETAMOL','25')", False)
        Invoice()
        CloseAll()
        Dim r As New frmOrderReports
        r.Show()
        SetText(r, "cboCategory", "Account and Product Wise")
        SetText(r, "cboAccountName", "SHYAM STORES")
        Click(r, "cmdPrint")
        Dim rows = ReportRows("QryReports")
        Dim para = rows.Cast(Of DataRow)().Single(Function(x) CStr(x("T2")) = "PARACETAMOL")
        ' 25 ordered, 10 sold on the invoice, 15 still to send.
        Assert.Equal({25D, 10D, 15D}, {CDec(para("C1")), CDec(para("C2")), CDec(para("C3"))})
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub PriceHistoryKeysShowEarlierSalesAndPurchasesOfTheProduct()
        Company()
        Invoice()
        ' A purchase of the same batch at a cost of 10, dated today.
        getSQLResult("Insert into tblPurchaseDetails(Prefix,PurNo,Dated,ProductId,ProductName,BatchNo1,Mrp,Rate,Qty) values('P','P00001','" & Format(Today, "dd-MMM-yy") & "','P0000001','PARACETAMOL','A1','20','10','100')", False)
        CloseAll()
        Dim f = NewInvoice()
        Raise(f, "cboProductName_GotFocus")
        SetText(f, "cboProductName", "PARACETAMOL")
        Raise(f, "cboProductName_SelectedIndexChanged")
        ' F2 in the MRP box shows the product's past sales, the single line of 10 on I00001.
        Press(f, "txtMrp_KeyDown", Keys.F2)
        Dim sales = Find(Of DataGrid)(f, "gridLastSaleDetails")
        Assert.True(sales.Visible)
        Dim rows = CType(sales.DataSource, DataTable).Rows
        Assert.Equal(1, rows.Count)
        Assert.Equal("I00001", CStr(rows(0)("InvNo")))
        Assert.Equal(10D, CDec(rows(0)("Qty")))
        ' F7 swaps to the past purchases and hides the sales grid.
        Press(f, "txtMrp_KeyDown", Keys.F7)
        Dim purchases = Find(Of DataGrid)(f, "gridLastPurDetails")
        Assert.True(purchases.Visible)
        Assert.False(sales.Visible)
        Assert.Equal("P00001", CStr(CType(purchases.DataSource, DataTable).Rows(0)("PurNo")))
        ' cmdExitPrint hides the purchase grid again.
        Click(f, "cmdExitPrint")
        Assert.False(purchases.Visible)
        Assert.Empty(Seen)
        CloseAll()
    End Sub
    <Fact>
    Public Sub JewelleryInvoiceIsSavedWithItsProductGroupAndDeleted()
        Company()
        CompanyNature = "Jewelry Wholesale / Distributor"
        ' The group entry for the jewellery screen's group box.
        GeneralEntry("Group", "Medicine")
        Dim f = DefaultInstance(Of frmSales2Jewelry)()
        NewInvoiceOn(f)
        SetText(f, "cboGroupp", "Medicine")
        Line(f, "PARACETAMOL", "A1", "15", "10")
        Click(f, "cmdAdd")
        Line(f, "COUGH SYRUP", "B1", "50", "4")
        Dim inv = GetText(f, "txtInvNo")
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblSalesDetails2 where InvNo='" & inv & "'")))
        ' The chosen group is kept in the header's A5.
        Assert.Equal("Medicine", CStr(Scalar("Select A5 from tblSalesMaster2 where InvNo='" & inv & "'")))
        ' The debit on the dues equals the header's payable.
        Assert.Equal(CDec(Scalar("Select PayableAmount from tblSalesMaster2 where InvNo='" & inv & "'")), CDec(Scalar("Select Debit from tblDuesMaster where InvNo='" & inv & "'")))
        Click(f, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesMaster2")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDuesMaster")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub JewelleryInvoiceForAnAccountWithAnApostropheIsSavedWithItsDues()
        Company()
        CompanyNature = "Jewelry Wholesale / Distributor"
        GeneralEntry("Group", "Medicine")
        ' An account name with an apostrophe, doubled inside the SQL literal.
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,DeleteMode,Status,Address1,City,BillingType,State,CreditAllow,CreditLimit,LockingDays,BillsForLocking,CreditDays,ODr,OCr) values('A0000003','D''SOUZA JEWELLERS','Sundry Debtors','N','Show','Station Road','Patna','Local','Bihar','Yes','0','0','0','0','0','0')", False)
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2Jewelry)())
        Raise(f, "cboAccountName_GotFocus")
        SetText(f, "cboAccountName", "D'SOUZA JEWELLERS")
        Raise(f, "cboAccountName_SelectedIndexChanged")
        SetText(f, "cboGroupp", "Medicine")
        Line(f, "PARACETAMOL", "A1", "15", "10")
        ' The name is saved unchanged on the line, the header and the dues.
        Assert.Equal("D'SOUZA JEWELLERS", CStr(Scalar("Select AccountName from tblSalesDetails2 where AccountNo='A0000003'")))
        Assert.Equal("D'SOUZA JEWELLERS", CStr(Scalar("Select AccountName from tblSalesMaster2 where AccountNo='A0000003'")))
        Assert.Equal("D'SOUZA JEWELLERS", CStr(Scalar("Select AccountName from tblDuesMaster where AccountNo='A0000003'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub JewelleryScreenLineWithBothBonusesZeroIsChargedAtItsRate()
        Company()
        ' No jewellery nature is set, yet the screen must still charge 10 × 15 = 150 when both
        ' bonuses are 0.
        GeneralEntry("Group", "Medicine")
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2Jewelry)())
        SetText(f, "cboGroupp", "Medicine")
        Raise(f, "cboProductName_GotFocus")
        SetText(f, "cboProductName", "PARACETAMOL")
        Raise(f, "cboProductName_SelectedIndexChanged")
        SetText(f, "cboBatchNo1", "A1")
        SetText(f, "txtMrp", "20")
        SetText(f, "txtRate", "15")
        SetText(f, "txtQty", "10")
        SetText(f, "txtBonus1", "0")
        SetText(f, "txtBonus2", "0")
        Click(f, "cmdOk")
        Assert.Equal(150D, CDec(Scalar("Select Amount from tblSalesDetails2")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub JewelleryRateWithTwoDecimalPointsStaysForCorrectionOnEnter()
        Company()
        CompanyNature = "Jewelry Wholesale / Distributor"
        GeneralEntry("Group", "Medicine")
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2Jewelry)())
        SetText(f, "cboGroupp", "Medicine")
        Raise(f, "cboProductName_GotFocus")
        SetText(f, "cboProductName", "PARACETAMOL")
        Raise(f, "cboProductName_SelectedIndexChanged")
        SetText(f, "cboBatchNo1", "A1")
        SetText(f, "txtMrp", "20")
        SetText(f, "txtQty", "10")
        ' A rate with two decimal points.
        SetText(f, "txtRate", "15.5.5")
        ' The handler's own name is txtRate_KeyDown1.
        Press(f, "txtRate_KeyDown1", Keys.Enter)
        Assert.Equal("15.5.5", GetText(f, "txtRate"))
        ' All six characters are selected for retyping, and nothing is saved.
        Assert.Equal(6, Find(Of TextBox)(f, "txtRate").SelectionLength)
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails2")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub JewelleryGoldAdditionIsChargedAtItsRatePerTenGrams()
        Company()
        CompanyNature = "Jewelry Wholesale / Distributor"
        GeneralEntry("Group", "Gold")
        ' Every product is moved into the Gold group.
        getSQLResult("Update tblProductMaster set Groupp='Gold'", False)
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2Jewelry)())
        SetText(f, "cboGroupp", "Gold")
        ' The godown name begins with a space, as it stands in the list.
        SetText(f, "cboGodown", " New")
        ' Qty 10 at the purity that the product's CBPack (10) puts in Bonus1: a fine weight of 1.000.
        Line(f, "PARACETAMOL", "A1", "15", "10")
        ' The payable is read before the addition.
        Dim inv = GetText(f, "txtInvNo")
        Dim payable = CDec(Scalar("Select PayableAmount from tblSalesMaster2 where InvNo='" & inv & "'"))
        ' The gold rate applies while a gold line is open, as when the invoice is edited.
        Click(f, "cmdUpdate")
        ' The grid click reopens the line, so a gold line is open in the entry row.
        Raise(f, "gridDetails_Click")
        ' The gold rate per ten grams, as the answer to the prompt.
        Inputs.Enqueue("60000")
        Press(f, "txtAddAmount_KeyDown", Keys.Enter)
        ' 60000 per 10 grams on a fine weight of 1.000 makes 6000, which is added to the payable.
        Assert.Equal(6000D, CDec(Scalar("Select AddAmt from tblSalesMaster2 where InvNo='" & inv & "'")))
        Assert.Equal(payable + 6000D, CDec(Scalar("Select PayableAmount from tblSalesMaster2 where InvNo='" & inv & "'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub ChallanPrintedInLayout107Or106GetsThatLayoutOnBothSales2Screens()
        ' Both Sales-2 screens go through the same steps, each after a fresh company.
        Dim screens As Func(Of Form)() = {Function() DefaultInstance(Of frmSales2Jewelry)(), Function() DefaultInstance(Of frmSales2)()}
        For Each screen In screens
            Company()
            SDF = "Challan"
            GeneralEntry("Group", "Medicine")
            ' The print setup offers formats 106 and 107 for Sales-2 challans.
            getSQLResult("Insert into tblPrintingMaster(Pages,Sections,FormatNo,FormatNo2) values('Sales-2','Challan','106','107')", False)
            Dim f = NewInvoiceOn(screen())
            If TypeOf f Is frmSales2Jewelry Then SetText(f, "cboGroupp", "Medicine")
            Line(f, "PARACETAMOL", "A1", "15", "10")
            Assert.Equal("Challan", CStr(Scalar("Select DetailsFrom from tblSalesMaster2")))
            ' The format asked for at the prompt picks the layout: 107 its own, 106 the one that 101 to 105 share.
            Inputs.Enqueue("107")
            ' The preview asks for the format at a prompt, and the queued 107 answers it.
            Click(f, "cmdPreview")
            Assert.IsType(Of CryGC_107)(Application.OpenForms.OfType(Of frmReport)().Last().CRV1.ReportSource)
            Inputs.Enqueue("106")
            Click(f, "cmdPreview")
            ' 106 uses the shared CryGC_101 layout.
            Assert.IsType(Of CryGC_101)(Application.OpenForms.OfType(Of frmReport)().Last().CRV1.ReportSource)
            Assert.Equal("Y", CStr(Scalar("Select Print from tblSalesMaster2")))
            ' Both prompts list the two formats of the setup.
            Assert.Equal({"InputBox: Please enter Print Format No 106, 107", "InputBox: Please enter Print Format No 106, 107"}, Seen.ToArray())
            CloseAll()
        Next
    End Sub

    <Fact>
    Public Sub DataTransferMovesTwoInvoicesWithTheirLinesAndTotalsIntoSales3()
        Company()
        Invoice()
        CloseAll()
        Invoice()
        ' A product picked on a new invoice that is left unsaved: its stock is counted with Sales-3's lines.
        Dim f = NewInvoice()
        ' The product is picked, its batch list opened with Enter and the batch clicked, then the
        ' screen is closed without saving.
        Raise(f, "cboProductName_GotFocus")
        SetText(f, "cboProductName", "PARACETAMOL")
        Raise(f, "cboProductName_SelectedIndexChanged")
        Press(f, "cboProductName_KeyDown", Keys.Enter)
        Raise(f, "gridBatch_Click")
        CloseAll()
        ' Each invoice's payable: 168 + 210 = 378.
        Dim payable = Math.Round(150D * 1.12D + 200D * 1.05D, 0)
        Dim m = DefaultInstance(Of MDIForm2)()
        ' Runs the main window's menu handler as the menu would.
        Run(m, "mnuDataTransfer_Click", m, EventArgs.Empty)
        Assert.Contains("Data Transfer successfully.", Seen)
        For Each inv In {"I00001", "I00002"}
            Assert.Equal(2, CInt(Scalar("Select count(*) from tblSalesDetails3 where InvNo='" & inv & "'")))
            Assert.Equal("SHYAM STORES", CStr(Scalar("Select AccountName from tblSalesMaster3 where InvNo='" & inv & "'")))
            Assert.Equal(350D, CDec(Scalar("Select Total from tblSalesMaster3 where InvNo='" & inv & "'")))
            ' Both invoices move with two lines, a total of 350 and a payable of 378.
            Assert.Equal(payable, CDec(Scalar("Select PayableAmount from tblSalesMaster3 where InvNo='" & inv & "'")))
        Next
        ' The Sales tables are empty after the move.
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesMaster")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails")))
        ' The dues stay: 2 × 378 = 756.
        Assert.Equal(2 * payable, CDec(Scalar("Select Sum(Debit) from tblDuesMaster where DF='Sales'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub TaxInclusiveRateRefusedAtTheLossPromptIsBackedOutOnceWhenOkIsPressedAgain()
        Company()
        ' GSTInclusive and the loss alert are globals, and GSTInclusive is put back in Finally.
        Dim was = GSTInclusive : GSTInclusive = "True" : GoInLossAlert = "True"
        Try
            ' 9 at 12% is 8.04 before tax, below the batch's cost of 10: No, then Yes on the second Ok.
            Answers.Enqueue("No") : Answers.Enqueue("Yes")
            ' The batch is picked through the batch grid, so its cost of 10 is known.
            Dim f = NewInvoiceOn(DefaultInstance(Of frmSales2)())
            Raise(f, "cboProductName_GotFocus")
            SetText(f, "cboProductName", "PARACETAMOL")
            Raise(f, "cboProductName_SelectedIndexChanged")
            Press(f, "cboProductName_KeyDown", Keys.Enter)
            Raise(f, "gridBatch_Click")
            SetText(f, "txtRate", "9")
            SetText(f, "txtQty", "10")
            Click(f, "cmdOk")
            ' After the No the line stays unsaved.
            Assert.Equal(0, CInt(Scalar("Select count(*) from tblSalesDetails2")))
            Click(f, "cmdOk")
            Assert.Equal({"Sale Go in Loss! Do you want to save ?", "Sale Go in Loss! Do you want to save ?"}, Seen.ToArray())
            ' The second Ok backs the tax out once, 9 / 1.12 rounded to 8.04, and does not divide
            ' an already reduced rate again.
            Assert.Equal(8.04D, CDec(Scalar("Select Rate from tblSalesDetails2")))
        Finally
            GSTInclusive = was
            CloseAll()
        End Try
    End Sub

    <Fact>
    Public Sub LineAtThreePercentGstIsInTheInvoiceGstTotalsOnBothSales2ScreensAndSales3()
        ' Three screens, each checked after a fresh company.
        Dim screens As Func(Of Form)() = {Function() DefaultInstance(Of frmSales2)(), Function() DefaultInstance(Of frmSales2Jewelry)(), Function() DefaultInstance(Of frmSales3)()}
        For Each screen In screens
            Company()
            GeneralEntry("Group", "Medicine")
            ' The first product moves to the 3% slab with a 1% cess.
            getSQLResult("Update tblProductMaster set GST='3',Cess='1' where ProductId='P0000001'", False)
            Dim f = NewInvoiceOn(screen())
            If TypeOf f Is frmSales2Jewelry Then SetText(f, "cboGroupp", "Medicine")
            Line(f, "PARACETAMOL", "A1", "15", "10")
            ' 150 at 3% within the state: 2.25 central and 2.25 state tax.
            Dim tables = If(TypeOf f Is frmSales3, "3", "2")
            ' The first line's save already holds the line's 1% cess and the party's state.
            Assert.Equal(1.5D, CDec(Scalar("Select CessAmt from tblSalesMaster" & tables)))
            ' The party's state is stored with that first save.
            Assert.Equal("Bihar", CStr(Scalar("Select State from tblSalesMaster" & tables)))
            Assert.Equal("3.00", CStr(Scalar("Select VAT from tblSalesDetails" & tables)))
            ' Within the state, 3% splits into 1.5% each way: 150 × 1.5% = 2.25.
            Assert.Equal(2.25D, CDec(Scalar("Select CGSTTotal from tblSalesMaster" & tables)))
            Assert.Equal(2.25D, CDec(Scalar("Select SGSTTotal from tblSalesMaster" & tables)))
            Assert.Equal(150D, CDec(Scalar("Select VatOnAmt1 from tblSalesMaster" & tables)))
            ' The 3% slab is kept in the first pair of slab columns, 150 taxed and 4.5 of tax.
            Assert.Equal(4.5D, CDec(Scalar("Select VatAmt1 from tblSalesMaster" & tables)))
            Assert.Empty(Seen)
            CloseAll()
        Next
    End Sub

    <Fact>
    Public Sub Sales3InvoiceAfterASalesInvoiceTakesTheNextNumberAndLeavesItsDues()
        Company()
        Invoice()
        Dim payable = CDec(Scalar("Select PayableAmount from tblSalesMaster where InvNo='I00001'"))
        CloseAll()
        Dim f = NewInvoiceOn(DefaultInstance(Of frmSales3)())
        Line(f, "COUGH SYRUP", "B1", "50", "4")
        ' Sales-3 numbers on from the Sales series, so this invoice is I00002.
        Assert.Equal("I00002", GetText(f, "txtInvNo"))
        Assert.Equal(payable, CDec(Scalar("Select Debit from tblDuesMaster where DF='Sales' and InvNo='I00001'")))
        ' The Sales invoice's dues stay, and the new invoice adds a second entry.
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblDuesMaster where DF='Sales'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PackingSlipLineIsSavedWithItsPackMarkOnTheFourSalesScreens()
        ' Four screens, each with a fresh company.
        Dim screens As Func(Of Form)() = {Function() DefaultInstance(Of frmSales1)(), Function() DefaultInstance(Of frmSales2)(), Function() DefaultInstance(Of frmSales2Jewelry)(), Function() DefaultInstance(Of frmSales3)()}
        For Each screen In screens
            Company()
            ' The Packing Slip series is shown and made the default.
            getSQLResult("Update tblGroupMaster set Status='Show' where Name='Packing Slip' and Groupp='Sales'", False)
            SDF = "Packing Slip"
            GeneralEntry("Group", "Medicine")
            Dim f = NewInvoiceOn(screen())
            If TypeOf f Is frmSales2Jewelry Then SetText(f, "cboGroupp", "Medicine")
            Line(f, "PARACETAMOL", "A1", "15", "10")
            ' Sales uses the tables without a suffix, the Sales-2 screens those ending in 2 and
            ' Sales-3 those ending in 3.
            Dim tables = If(TypeOf f Is frmSales3, "3", If(TypeOf f Is frmSales1, "", "2"))
            Assert.Equal("Packing Slip", CStr(Scalar("Select DetailsFrom from tblSalesDetails" & tables)))
            ' Packing slip lines are saved with '#' as their PackMark.
            Assert.Equal("#", CStr(Scalar("Select PackMark from tblSalesDetails" & tables)))
            Assert.Empty(Seen)
            CloseAll()
        Next
    End Sub

    <Fact>
    Public Sub TaxTypedAsLettersStaysInItsBoxOnEnterOnSales2AndSales3()
        Dim screens As Func(Of Form)() = {Function() DefaultInstance(Of frmSales2)(), Function() DefaultInstance(Of frmSales3)()}
        For Each screen In screens
            Company()
            Dim f = NewInvoiceOn(screen())
            ' Each tax box in turn; after its check it goes back to 0.00.
            For Each box In {"txtCst", "txtExice", "txtSurcharge"}
                SetText(f, box, "abc")
                Press(f, box & "_KeyDown", Keys.Enter)
                Assert.Equal("abc", GetText(f, box))
                SetText(f, box, "0.00")
            Next
            Assert.Empty(Seen)
            CloseAll()
        Next
    End Sub

    <Fact>
    Public Sub Sales2InvoiceMovedToAnotherSeriesTakesItsDuesWithItOnBothSales2Screens()
        Dim screens As Func(Of Form)() = {Function() DefaultInstance(Of frmSales2)(), Function() DefaultInstance(Of frmSales2Jewelry)()}
        For Each screen In screens
            Company()
            GeneralEntry("Group", "Medicine")
            Dim f = NewInvoiceOn(screen())
            If TypeOf f Is frmSales2Jewelry Then SetText(f, "cboGroupp", "Medicine")
            Line(f, "PARACETAMOL", "A1", "15", "10")
            Dim inv = GetText(f, "txtInvNo")
            ' The search box holds the number of the invoice to move.
            SetText(f, "txtSearch", inv)
            SetText(f, "cboDetailsFrom", "Challan")
            ' TransferToSalesMaster is called directly, without the screen's button.
            Run(f, "TransferToSalesMaster")
            Assert.Equal("Challan", CStr(Scalar("Select DetailsFrom from tblSalesMaster2 where InvNo='C00001'")))
            Assert.Equal(1, CInt(Scalar("Select count(*) from tblDuesMaster where DF='Sales' and InvNo='C00001'")))
            ' No dues stay under the old number.
            Assert.Equal(0, CInt(Scalar("Select count(*) from tblDuesMaster where InvNo='" & inv & "'")))
            Assert.Empty(Seen)
            CloseAll()
        Next
    End Sub
End Class
