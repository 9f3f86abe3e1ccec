' Purchase, paddy purchase, credit note and debit note: each job through its screen's own code, and
' the rules the jobs rest on (a batch stays while a sale uses it, the dues of a credit purchase, the
' tax totals of a bill).
Imports System.Reflection
Imports CrystalDecisions.Windows.Forms
Imports VeldeTra

Public Class PurchaseTests
    ''' <summary>
    ''' Searches f and all of its children; a name that matches nothing throws on (0).
    ''' </summary>
    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(f As Control, name As String)
        Find(Of Button)(f, name).PerformClick()
    End Sub

    Private Shared Sub SetText(f As Control, name As String, text As String)
        f.Controls.Find(name, True)(0).Text = text
    End Sub

    ''' <summary>Runs one of the form's own routines or handlers, as the event or caller that the program joins it to would.</summary>
    Private Shared Sub Run(f As Form, name As String, ParamArray args() As Object)
        ' Finds the routine by name among public and non-public instance members, so the form's
        ' private handlers can be run. A wrong name leaves GetMethod returning Nothing and the
        ' call throws.
        f.GetType().GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance).Invoke(f, args)
    End Sub

    Private Shared Sub Raise(f As Form, handler As String)
        ' The form itself is passed as sender, with empty event arguments.
        Run(f, handler, f, EventArgs.Empty)
    End Sub

    ''' <summary>Puts the cursor in a box; its GotFocus handler runs unless the screen's own code already put it there.</summary>
    Private Shared Sub Focus(f As Form, box As String)
        ' Only raised when the box lacks focus, so a handler the screen already ran is not run
        ' twice.
        If Not f.Controls.Find(box, True)(0).Focused Then Raise(f, box & "_GotFocus")
    End Sub

    Private Shared Sub Press(f As Form, handler As String, key As Keys)
        ' Passes the form as sender and a KeyEventArgs with the given key, as a key press in the
        ' box would.
        Run(f, handler, f, New KeyEventArgs(key))
    End Sub

    Private Shared Sub CloseAll()
        ' MDIForm2 stays open, since the screens' code may rely on the menu's controls. Every
        ' other form is closed so the next test starts clean.
        For Each w In Application.OpenForms.OfType(Of Form)().Where(Function(x) Not TypeOf x Is MDIForm2).ToList() : w.Close() : Next
    End Sub

    ''' <summary>
    ''' Reaches My.Forms through reflection to get the same default instance the program's code uses
    ''' for type T.
    ''' </summary>
    Private Shared Function DefaultInstance(Of T As Form)() As T
        Dim forms = GetType(frmPurchase).Assembly.GetType("VeldeTra.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    ''' <summary>Sets a date picker's Value (late bound: the program brings its own DateTimePicker).</summary>
    Private Shared Sub SetDate(f As Control, name As String, d As Date)
        Dim picker As Object = f.Controls.Find(name, True)(0)
        ' picker is declared As Object, so Value is resolved at run time.
        picker.Value = d
    End Sub

    ''' <summary>
    ''' Today in the "dd-MMM-yy" form, used as a date literal in the SQL the notes insert.
    ''' </summary>
    Private Shared ReadOnly Day As String = Format(Today, "dd-MMM-yy")

    ''' <summary>A company of this year with a supplier, a customer and two GST products, and the rights the screens ask for.</summary>
    Private Shared Sub Company()
        FreshCompany()
        Dim m = DefaultInstance(Of MDIForm2)()
        ' The financial year runs from six months back to six months ahead, so today's bills fall
        ' inside it.
        SetDate(m, "dtpFYear1", Today.AddMonths(-6))
        SetDate(m, "dtpFYear2", Today.AddMonths(6))
        SetDate(m, "dtpToday", Today)
        ' Reading Handle makes the dtpToday control create its window; the value itself is not
        ' used.
        Dim h = m.Controls.Find("dtpToday", True)(0).Handle
        ' GST mode, the Invoice series and no auto batch. The rights below let the screens create,
        ' change, delete, print and search purchases without refusing.
        FYear = "2627" : GST = "True" : PDF = "Invoice" : DisplayLastEntry = "False" : AutoBatch = "False"
        PurchaseNew = "True" : PurchaseUpdate = "True" : PurchaseDelete = "True" : PurchasePrint = "True" : PurchaseSearch = "True"
        UseRecycleBin = "False" : DeleteAlert = "False" : ExitAlert = "False" : BackgroundMusic = "False"
        ' A supplier with credit allowed and 30 credit days.
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,DeleteMode,Status,Address1,City,BillingType,State,CreditAllow,ODr,OCr,CreditLimit,CreditDays,LockingDays,BillsForLocking) values('A0000001','RAM SUPPLIERS','Sundry Creditors','N','Show','Main Road','Patna','Local','Bihar','Yes','0','0','0','30','0','0')", False)
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,DeleteMode,Status,Address1,City,BillingType,State,CreditAllow,ODr,OCr,CreditLimit,CreditDays,LockingDays,BillsForLocking) values('A0000002','SHYAM STORES','Sundry Debtors','N','Show','Station Road','Patna','Local','Bihar','Yes','0','0','0','30','0','0')", False)
        ' The first product has GST 12 and the second GST 5. The tax tests take their slabs from
        ' these rates.
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,GST,PurchaseVat,Company,Groupp,CBPack,DeleteMode,Status,AllowInInv) values('P0000001','PARACETAMOL','12','12','CIPLA','Medicine','10','N','Show','Yes')", False)
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,GST,PurchaseVat,Company,Groupp,CBPack,DeleteMode,Status,AllowInInv) values('P0000002','COUGH SYRUP','5','5','CIPLA','Medicine','10','N','Show','Yes')", False)
    End Sub

    Private Shared Sub Line(f As frmPurchase, product As String, batch As String, rate As String, qty As String)
        ' Focus comes before the text, so the box's GotFocus handler runs first as it would for a
        ' user.
        Focus(f, "cboProductName")
        SetText(f, "cboProductName", product)
        ' Raised explicitly so the screen fills the product's details, as a pick from the list
        ' would.
        Raise(f, "cboProductName_SelectedIndexChanged")
        SetText(f, "cboBatchNo1", batch)
        SetText(f, "txtMrp", "20")
        SetText(f, "txtRate", rate)
        SetText(f, "txtQty", qty)
        SetText(f, "txtSRateA", "18")
        ' cmdOk saves the line to the bill.
        Click(f, "cmdOk")
    End Sub

    ''' <summary>Enters a credit bill of two items on new batches, as the user does on the purchase screen.</summary>
    Private Shared Function Bill(Optional invNo As String = "RS-101") As frmPurchase
        Dim f As New frmPurchase
        f.Show()
        ' cmdNew starts a bill, which takes the next number in the series.
        Click(f, "cmdNew")
        Focus(f, "cboAccountName")
        SetText(f, "cboAccountName", "RAM SUPPLIERS")
        Raise(f, "cboAccountName_SelectedIndexChanged")
        ' LostFocus is raised too, as leaving the box would raise it after the pick.
        Raise(f, "cboAccountName_LostFocus")
        SetText(f, "cboMode", "CREDIT")
        SetText(f, "txtInvNo", invNo)
        ' 10 at 10 makes 100 for the first line, on batch A1.
        Line(f, "PARACETAMOL", "A1", "10", "10")
        ' cmdAdd opens a second line.
        Click(f, "cmdAdd")
        ' 5 at 20 makes 100 for the second line, on batch B1.
        Line(f, "COUGH SYRUP", "B1", "20", "5")
        Return f
    End Function

    <Fact>
    Public Sub PurchaseBillOfTwoItemsIsSavedWithItsBatchesStockAndDues()
        Company()
        Dim f = Bill()
        ' The Invoice series numbers its first bill I00001.
        Assert.Equal("I00001", Find(Of TextBox)(f, "txtPurNo").Text)
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblPurchaseDetails where PurNo='I00001'")))
        Assert.Equal("2", CStr(Scalar("Select Items from tblPurchaseMaster where PurNo='I00001'")))
        Assert.Equal("RS-101", CStr(Scalar("Select InvNo from tblPurchaseMaster where PurNo='I00001'")))
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblStockMaster where PurNo='I00001' and DetailsFrom='Purchase'")))
        ' The stock row's purchase rate comes from the line's rate.
        Assert.Equal(10D, CDec(Scalar("Select PurchaseRate from tblStockMaster where BatchNo1='A1' and ProductId='P0000001'")))
        ProductId = "P0000001" : StockOnDate = ""
        CurrentQtyNew()
        ' The current quantity of the first product is the 10 just bought.
        Assert.Equal(10D, CDec(Val(CurrQty)))
        ' The dues row credits the supplier with the bill's payable amount.
        Assert.Equal(CDec(Scalar("Select PayableAmount from tblPurchaseMaster where PurNo='I00001'")), CDec(Scalar("Select Credit from tblDuesMaster where DF='Purchase' and InvNo='I00001'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseBillTaxTotalsFollowItsGstSlabs()
        Company()
        Bill()
        Dim m = getSQLResult("Select Total,VatOnAmt,VatAmt,GST2,GST3,CGST2,SGST2,CGST3,SGST3,GSTTotal2,GSTTotal3,CGSTTotal,PayableAmount,RoundOff from tblPurchaseMaster where PurNo='I00001'", False).Rows(0)
        ' Worked: 100 at 12% gives 6 central and 6 state tax, and 100 at 5% gives 2.5 each. The
        ' tax is 17 (8.5 central), so 200 + 17 = 217 payable, with no round-off.
        Assert.Equal(200D, CDec(m("Total")))
        Assert.Equal(200D, CDec(m("VatOnAmt")))
        Assert.Equal(17D, CDec(m("VatAmt")))
        Assert.Equal(100D, CDec(m("GST2")))
        Assert.Equal(100D, CDec(m("GST3")))
        Assert.Equal(2.5D, CDec(m("CGST2")))
        Assert.Equal(2.5D, CDec(m("SGST2")))
        Assert.Equal(6D, CDec(m("CGST3")))
        Assert.Equal(6D, CDec(m("SGST3")))
        Assert.Equal(5D, CDec(m("GSTTotal2")))
        Assert.Equal(12D, CDec(m("GSTTotal3")))
        Assert.Equal(8.5D, CDec(m("CGSTTotal")))
        Assert.Equal(217D, CDec(m("PayableAmount")))
        Assert.Equal(0D, CDec(m("RoundOff")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseLineAtThreePercentGstIsInTheFirstSlab()
        Company()
        ' The product is moved to 3% before the bill is entered.
        getSQLResult("Update tblProductMaster set GST='3' where ProductId='P0000001'", False)
        Bill()
        ' 100 at 3%: 1.50 central and 1.50 state tax.
        Assert.Equal(100D, CDec(Scalar("Select VatOnAmt1 from tblPurchaseMaster where PurNo='I00001'")))
        ' 3% of the 100 line is 3, kept in slab 1.
        Assert.Equal(3D, CDec(Scalar("Select VatAmt1 from tblPurchaseMaster where PurNo='I00001'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub VatPurchaseLineIsAmountedAtItsRate()
        Company()
        ' VAT mode with no scheme discount, so each line is just rate times quantity.
        GST = "False" : SchemeDisc = ""
        Bill()
        ' 10 × 10 and 20 × 5 both give 100.
        Assert.Equal(100D, CDec(Scalar("Select Amount from tblPurchaseDetails where ProductId='P0000001'")))
        Assert.Equal(100D, CDec(Scalar("Select Amount from tblPurchaseDetails where ProductId='P0000002'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseDuesFollowTheBillAndGoWhenItIsPaidInCash()
        Company()
        Dim f = Bill()
        SetText(f, "txtLessAmount", "7")
        Press(f, "txtLessAmount_KeyDown", Keys.Enter)
        ' 217 payable less 7 leaves 210 owed on credit.
        Assert.Equal(210D, CDec(Scalar("Select Credit from tblDuesMaster where DF='Purchase' and InvNo='I00001'")))
        SetText(f, "cboMode", "CASH")
        SetText(f, "txtLessAmount", "8")
        Press(f, "txtLessAmount_KeyDown", Keys.Enter)
        ' On cash the bill owes nothing, so its dues row goes.
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDuesMaster where InvNo='I00001'")))
        Assert.Equal("CASH", CStr(Scalar("Select InvMode from tblPurchaseMaster where PurNo='I00001'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseBillIsFoundBySupplierInvoiceNo()
        Company()
        Bill()
        CloseAll()
        Dim f As New frmPurchase
        f.Show()
        ' The search text is the supplier's invoice number, not the purchase number.
        SetText(f, "txtSearch", "RS-101")
        Click(f, "cmdSearch")
        Assert.Equal("I00001", Find(Of TextBox)(f, "txtPurNo").Text)
        Assert.Equal("RAM SUPPLIERS", Find(Of ComboBox)(f, "cboAccountName").Text)
        ' 217 is the payable total worked out above.
        Assert.Equal(217D, CDec(Find(Of TextBox)(f, "txtPayableAmount").Text))
        Assert.Equal(2, CType(Find(Of DataGrid)(f, "gridDetails").DataSource, DataTable).Rows.Count)
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseSearchForAnUnknownSupplierInvoiceNoFindsNoBill()
        Company()
        Bill()
        CloseAll()
        Dim f As New frmPurchase
        f.Show()
        SetText(f, "txtSearch", "RS-102")
        Click(f, "cmdSearch")
        ' With no bill found, txtPurNo shows the searched text and the grid is empty.
        Assert.Equal("RS-102", Find(Of TextBox)(f, "txtPurNo").Text)
        Assert.Equal(0, CType(Find(Of DataGrid)(f, "gridDetails").DataSource, DataTable).Rows.Count)
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseBillsAreSteppedThrough()
        Company()
        Bill("RS-101")
        CloseAll()
        Bill("RS-102")
        CloseAll()
        Dim f As New frmPurchase
        f.Show()
        Click(f, "cmdLast")
        ' Last is the newest bill; Prev and Next then step between the purchase numbers.
        Assert.Equal("RS-102", Find(Of TextBox)(f, "txtInvNo").Text)
        Click(f, "cmdPrev")
        Assert.Equal("I00001", Find(Of TextBox)(f, "txtPurNo").Text)
        Assert.Equal("RS-101", Find(Of TextBox)(f, "txtInvNo").Text)
        Click(f, "cmdNext")
        Assert.Equal("I00002", Find(Of TextBox)(f, "txtPurNo").Text)
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseLineIsUpdated()
        Company()
        Dim f = Bill()
        Click(f, "cmdUpdate")
        ' Row 1 of the grid is the PARACETAMOL line, the first one entered.
        Find(Of DataGrid)(f, "gridDetails").CurrentRowIndex = 1
        Assert.Equal("PARACETAMOL", Find(Of ComboBox)(f, "cboProductName").Text)
        Click(f, "cmdModify")
        SetText(f, "txtQty", "20")
        Click(f, "cmdOk")
        Assert.Equal(20D, CDec(Scalar("Select Qty from tblPurchaseDetails where PurNo='I00001' and Sl=1")))
        ' 20 at 10 is 200, and the second line adds 100, so the total is 300.
        Assert.Equal(300D, CDec(Scalar("Select Total from tblPurchaseMaster where PurNo='I00001'")))
        Assert.Equal(CDec(Scalar("Select PayableAmount from tblPurchaseMaster where PurNo='I00001'")), CDec(Scalar("Select Credit from tblDuesMaster where InvNo='I00001'")))
        ' Still two stock rows; the change updates the batch rather than adding one.
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblStockMaster")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseBillIsPrinted()
        Company()
        Dim f = Bill()
        Click(f, "CmdPrint")
        ' The newest report form's viewer holds each table it shows in a TabPage named after the
        ' query.
        Dim viewer = Find(Of CrystalReportViewer)(Application.OpenForms.OfType(Of frmReport)().Last(), "CRV1")
        Dim master = CType(CType(Find(Of TabPage)(viewer, "QrySalesMaster").Controls(0), DataGridView).DataSource, DataTable)
        Assert.Equal("I00001", CStr(master.Rows(0)("PurNo")))
        ' FH1 carries the series heading "Invoice" from PDF.
        Assert.Equal("Invoice", CStr(master.Rows(0)("FH1")))
        Dim lines = CType(CType(Find(Of TabPage)(viewer, "QrySalesDetails").Controls(0), DataGridView).DataSource, DataTable)
        Assert.Equal(2, lines.Rows.Count)
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseBillMovesToAnotherVoucherType()
        Company()
        Dim f = Bill()
        Click(f, "cmdTransfer")
        ' The first click offers the target type, and the second moves the bill to it.
        SetText(f, "cboDetailsFrom2", "Challan")
        Click(f, "cmdTransfer")
        Assert.Equal("Challan", CStr(Scalar("Select DF from tblPurchaseMaster where PurNo='C00001'")))
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblPurchaseDetails where PurNo='C00001'")))
        ' The dues move to the new number C00001 but keep DF 'Purchase'.
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblDuesMaster where InvNo='C00001' and DF='Purchase'")))
        ' No copy is left under the old number.
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblPurchaseMaster where PurNo='I00001'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub PackingSlipPurchaseLineIsSavedWithItsPackMarkAndFoundByItsNumber()
        Company()
        ' The packing slip series is turned on for purchases before it is chosen.
        getSQLResult("Update tblGroupMaster set Status='Show' where Name='Packing Slip' and Groupp='Purchase'", False)
        PDF = "Packing Slip"
        Dim f = Bill()
        Assert.Equal("S00001", Find(Of TextBox)(f, "txtPurNo").Text)
        ' Packing slip lines carry "#" as their pack mark.
        Assert.Equal(2, CInt(Scalar("Select count(*) from tblPurchaseDetails where PurNo='S00001' and PackMark='#'")))
        SetText(f, "txtSearch", "1")
        Click(f, "cmdSearch")
        ' The searched "1" comes back as the full number S00001.
        Assert.Equal("S00001", Find(Of TextBox)(f, "txtSearch").Text)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseBillIsDeletedWithItsBatchesAndDues()
        Company()
        Dim f = Bill()
        Click(f, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblPurchaseMaster")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblPurchaseDetails")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblStockMaster")))
        ' Deleting the bill removes its details, its batches and its dues too.
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDuesMaster")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseBatchStaysWhileASaleUsesIt()
        Company()
        Dim f = Bill()
        Dim a1 = CStr(Scalar("Select BatchId from tblStockMaster where BatchNo1='A1'"))
        ' A sale line that uses batch A1 is inserted directly.
        getSQLResult("Insert into tblSalesDetails(InvNo,Sl,ProductId,BatchId,Qty,DeleteMode) values('I00001',1,'P0000001','" & a1 & "',2,'N')", False)
        Click(f, "cmdUpdate")
        Find(Of DataGrid)(f, "gridDetails").CurrentRowIndex = 1
        ' GridClick loads the selected line, and cmdCancel then removes it.
        Run(f, "GridClick")
        Click(f, "cmdCancel")
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblPurchaseDetails where PurNo='I00001'")))
        ' The line is gone, but batch A1 stays because the sale uses it.
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblStockMaster where BatchId='" & a1 & "'")))
        Find(Of DataGrid)(f, "gridDetails").CurrentRowIndex = 0
        Run(f, "GridClick")
        Click(f, "cmdCancel")
        ' B1 has no sale, so its batch goes with its line. With no lines left the bill itself
        ' goes, leaving only A1.
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblStockMaster where BatchNo1='B1'")))
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblStockMaster")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblPurchaseMaster")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseLineRemovedKeepsTheBatchAnotherLineOfTheBillHolds()
        Company()
        Dim f = Bill()
        Click(f, "cmdAdd")
        ' A second line of 5 on the same batch A1 adds no new stock row.
        Line(f, "PARACETAMOL", "A1", "10", "5")
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblStockMaster where BatchNo1='A1'")))
        Click(f, "cmdUpdate")
        ' Row 0 is the line added last, the 5 on A1.
        Find(Of DataGrid)(f, "gridDetails").CurrentRowIndex = 0
        Run(f, "GridClick")
        Click(f, "cmdCancel")
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblStockMaster where BatchNo1='A1'")))
        ProductId = "P0000001" : StockOnDate = ""
        CurrentQtyNew()
        ' Batch A1 is kept for the other line, so stock is back to the 10 of the first line.
        Assert.Equal(10D, CDec(Val(CurrQty)))
        CloseAll()
    End Sub

    <Fact>
    Public Sub PaddyPurchaseIsSavedWithItsDues()
        Company()
        ' The paddy screen asks for the adjustment right.
        AdjustmentNew = "True"
        Dim f As New frmPurchasePaddy
        f.Show()
        SetText(f, "cboDF", "Invoice")
        SavePaddy(f)
        ' Worked: 5000 gross less 1000 tyre gives 4000 net, and 4000 × 20 makes 80000, the payable
        ' and the dues.
        Assert.Equal(4000D, CDec(Scalar("Select PaddyWeight from tblPurchasePaddy where InvNo='I00001'")))
        Assert.Equal(80000D, CDec(Scalar("Select NetPayable from tblPurchasePaddy where InvNo='I00001'")))
        Assert.Equal(80000D, CDec(Scalar("Select Credit from tblDuesMaster where DF='Purchase' and InvNo='I00001'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub PaddyPurchaseChallansAreNumbered()
        Company()
        AdjustmentNew = "True"
        Dim f As New frmPurchasePaddy
        f.Show()
        SetText(f, "cboDF", "Challan")
        SavePaddy(f)
        SavePaddy(f)
        ' Two saves in the Challan series take C00001 and C00002.
        Assert.Equal("C00001 C00002", String.Join(" ", getSQLResult("Select InvNo from tblPurchasePaddy order by InvNo", False).Rows.Cast(Of DataRow)().Select(Function(x) x(0).ToString)))
        SetText(f, "txtSearch", "1")
        Click(f, "cmdSearch")
        ' A search of "1" finds C00001.
        Assert.Equal("C00001", Find(Of TextBox)(f, "txtInvNo").Text)
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    ''' <summary>A paddy entry in the chosen series through the screen's buttons: RAM SUPPLIERS on credit, 4000 kg net at 20.</summary>
    Private Shared Sub SavePaddy(f As frmPurchasePaddy)
        Click(f, "cmdNew")
        SetText(f, "cboAccountName", "RAM SUPPLIERS")
        Raise(f, "cboAccountName_SelectedIndexChanged")
        SetText(f, "cboMode", "CREDIT")
        SetText(f, "txtLamba", "40")
        SetText(f, "txtGrossWeight", "5000")
        SetText(f, "txtTyreWeight", "1000")
        SetText(f, "txtRate", "20")
        ' Enter in the rate box works out the amounts before saving.
        Press(f, "txtRate_KeyDown", Keys.Enter)
        Click(f, "cmdSave")
    End Sub

    ''' <summary>What both notes need: the Invoice series, the rights, a batch of stock and the bills they are set against.</summary>
    Private Shared Sub Notes()
        Company()
        SDF = "Invoice" : StockMaintenance = "True"
        CreditNoteNew = "True" : CreditNoteDelete = "True" : CreditNotePrint = "True" : CreditNoteAdjust = "True"
        DebitNoteNew = "True" : DebitNoteDelete = "True" : DebitNotePrint = "True" : DebitNoteAdjust = "True"
        ' Batch B0000001 (A1) of the first product has 50 opening, a selling rate (SRateA) of 15
        ' and a purchase rate of 10.
        getSQLResult("Insert into tblStockMaster(BatchId,ProductId,ProductName,BatchNo1,Mrp,SRateA,PurchaseRate,NetRate,OpeningQty,Cst,Exice,Surcharge) values('B0000001','P0000001','PARACETAMOL','A1','20','15','10','10','50','0','0','0')", False)
        ' A sale and a purchase of 500 each, one per party, for the notes to be adjusted against.
        getSQLResult("Insert into tblSalesMaster(InvNo,Dated,AccountNo,AccountName,PayableAmount) values('S00001','" & Day & "','A0000002','SHYAM STORES','500')", False)
        getSQLResult("Insert into tblPurchaseMaster(PurNo,DF,Dated,AccountNo,AccountName,PayableAmount) values('P00001','Purchase','" & Day & "','A0000001','RAM SUPPLIERS','500')", False)
    End Sub

    ''' <summary>Enters a note of one line on batch A1, as the user does on the note screen.</summary>
    Private Shared Sub Note(f As Form, account As String)
        f.Show()
        Click(f, "cmdNew")
        ' Focus comes before the text, as for the purchase screen.
        Focus(f, "cboAccountName")
        SetText(f, "cboAccountName", account)
        Raise(f, "cboAccountName_SelectedIndexChanged")
        SetText(f, "cboMode", "CREDIT")
        Focus(f, "cboProductName")
        SetText(f, "cboProductName", "PARACETAMOL")
        Raise(f, "cboProductName_SelectedIndexChanged")
        SetText(f, "cboBatchNo1", "A1")
        ' Picking the batch fills its rates.
        Raise(f, "cboBatchNo1_SelectedIndexChanged")
        ' Two of the batch are entered; the line is saved by cmdOk.
        SetText(f, "txtQty", "2")
        Click(f, "cmdOk")
    End Sub

    Private Shared Function Report(table As String) As DataTable
        ' The newest report form's viewer; each table it shows sits in a TabPage named for its
        ' query.
        Dim viewer = Find(Of CrystalReportViewer)(Application.OpenForms.OfType(Of frmReport)().Last(), "CRV1")
        Return CType(CType(Find(Of TabPage)(viewer, table).Controls(0), DataGridView).DataSource, DataTable)
    End Function

    <Fact>
    Public Sub CreditNoteIsSavedAdjustedPrintedAndDeleted()
        Notes()
        Dim f As New frmCreditNote
        Note(f, "SHYAM STORES")
        Assert.Equal("I00001", Find(Of TextBox)(f, "txtInvNo").Text)
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblCreditNoteDetails where InvNo='I00001' and BatchId='B0000001'")))
        ' 2 at the selling rate 15 makes 30.
        Assert.Equal(30D, CDec(Scalar("Select Total from tblCreditNoteMaster where InvNo='I00001'")))
        Click(f, "cmdAdjust")
        SetText(f, "cboAdjustType", "Adjust in Inv")
        ' The bill number is typed in lower case and saved as S00001.
        SetText(f, "txtAdjInvNo", "s00001")
        Click(f, "cmdAdjustSure")
        Assert.Equal("S00001", CStr(Scalar("Select BillNo from tblCreditNoteMaster where InvNo='I00001' and Adjust='Y'")))
        Click(f, "CmdPrint")
        Assert.Equal("I00001", CStr(Report("QrySalesMaster").Rows(0)("InvNo")))
        Click(f, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblCreditNoteMaster")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblCreditNoteDetails")))
        ' The adjust is the only step that shows a message.
        Assert.Equal({"Adjust successfully."}, Seen.ToArray())
        CloseAll()
    End Sub

    <Fact>
    Public Sub CreditNoteForAnAccountWithAnApostropheIsSaved()
        Notes()
        ' The doubled quote in the SQL stores a single apostrophe in the name.
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,DeleteMode,Status,Address1,City,BillingType,State,CreditAllow,ODr,OCr,CreditLimit,CreditDays,LockingDays,BillsForLocking) values('A0000003','D''SOUZA STORES','Sundry Debtors','N','Show','Station Road','Patna','Local','Bihar','Yes','0','0','0','30','0','0')", False)
        Dim f As New frmCreditNote
        Note(f, "D'SOUZA STORES")
        ' The name must reach both tables with its apostrophe kept.
        Assert.Equal("D'SOUZA STORES", CStr(Scalar("Select AccountName from tblCreditNoteMaster where InvNo='I00001'")))
        Assert.Equal("D'SOUZA STORES", CStr(Scalar("Select AccountName from tblCreditNoteDetails where InvNo='I00001'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub CreditNoteGoesWhenItsOnlyLineIsCancelled()
        Notes()
        Dim f As New frmCreditNote
        Note(f, "SHYAM STORES")
        Click(f, "cmdCancel")
        ' The grid click loads the only line, and the second cmdCancel removes it.
        Raise(f, "gridDetails_Click")
        Click(f, "cmdCancel")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblCreditNoteDetails")))
        ' Without lines, the note itself is removed.
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblCreditNoteMaster")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub CreditNoteChargesExciseAsAPercentOfTheAmount()
        Notes()
        GST = "False" : SchemeDisc = "Rupees on Qty"
        getSQLResult("Update tblStockMaster set Exice='10' where BatchId='B0000001'", False)
        Dim f As New frmCreditNote
        Note(f, "SHYAM STORES")
        ' 10% excise on the 30 line is 3.
        Assert.Equal(3D, CDec(Scalar("Select ExiceAmt from tblCreditNoteMaster where InvNo='I00001'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub DebitNoteIsSavedAdjustedPrintedAndDeleted()
        Notes()
        Dim f As New frmDebitNote
        Note(f, "RAM SUPPLIERS")
        Assert.Equal("I00001", Find(Of TextBox)(f, "txtInvNo").Text)
        Assert.Equal(1, CInt(Scalar("Select count(*) from tblDebitNoteDetails where InvNo='I00001' and BatchId='B0000001'")))
        ' 2 at the purchase rate 10 makes 20.
        Assert.Equal(20D, CDec(Scalar("Select Total from tblDebitNoteMaster where InvNo='I00001'")))
        Click(f, "cmdAdjust")
        SetText(f, "cboAdjustType", "Adjust in Inv")
        SetText(f, "txtAdjInvNo", "P00001")
        Click(f, "cmdAdjustSure")
        Assert.Equal("P00001", CStr(Scalar("Select BillNo from tblDebitNoteMaster where InvNo='I00001' and Adjust='Y'")))
        Click(f, "CmdPrint")
        Assert.Equal("I00001", CStr(Report("QrySalesMaster").Rows(0)("InvNo")))
        Click(f, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDebitNoteMaster")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDebitNoteDetails")))
        Assert.Equal({"Adjust successfully."}, Seen.ToArray())
        CloseAll()
    End Sub

    <Fact>
    Public Sub DebitNoteToASupplierWithAnApostropheIsSaved()
        Notes()
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,DeleteMode,Status,Address1,City,BillingType,State,CreditAllow,ODr,OCr,CreditLimit,CreditDays,LockingDays,BillsForLocking) values('A0000003','D''SOUZA TRADERS','Sundry Creditors','N','Show','Main Road','Patna','Local','Bihar','Yes','0','0','0','30','0','0')", False)
        Dim f As New frmDebitNote
        Note(f, "D'SOUZA TRADERS")
        Assert.Equal("D'SOUZA TRADERS", CStr(Scalar("Select AccountName from tblDebitNoteDetails where InvNo='I00001' and BatchId='B0000001'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub DebitNoteGoesWhenItsOnlyLineIsCancelled()
        Notes()
        Dim f As New frmDebitNote
        Note(f, "RAM SUPPLIERS")
        Click(f, "cmdCancel")
        Raise(f, "gridDetails_Click")
        Click(f, "cmdCancel")
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDebitNoteDetails")))
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDebitNoteMaster")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub DebitNoteIsNotAdjustedAgainstAnotherSuppliersBill()
        Notes()
        ' This bill belongs to another account, so adjusting against it must be refused.
        getSQLResult("Insert into tblPurchaseMaster(PurNo,DF,Dated,AccountNo,AccountName) values('P00002','Purchase','" & Day & "','A0000009','OTHER SUPPLIER')", False)
        Dim f As New frmDebitNote
        Note(f, "RAM SUPPLIERS")
        Click(f, "cmdAdjust")
        SetText(f, "cboAdjustType", "Adjust in Inv")
        SetText(f, "txtAdjInvNo", "P00002")
        Click(f, "cmdAdjustSure")
        ' No note is marked adjusted, and the refusal is the only message.
        Assert.Equal(0, CInt(Scalar("Select count(*) from tblDebitNoteMaster where Adjust='Y'")))
        Assert.Equal({"This Inv No of this Account is not valid"}, Seen.ToArray())
        CloseAll()
    End Sub

    <Fact>
    Public Sub PurchaseSettingsPanelShowsAndSavesItsSettings()
        Company()
        ' These settings live in the tables getSQLResult1 reaches; each control row holds its
        ' value in Mode, keyed by Desc.
        getSQLResult1("Update tblPurchaseControl set Mode='False' where Desc='Show'", False)
        getSQLResult1("Update tblPurchaseControl set Mode='Pay Mode' where Desc='Text'", False)
        Dim f As New frmPurchaseControl
        f.Show()
        ' On opening, the panel shows the stored values.
        Assert.False(Find(Of CheckBox)(f, "chkMode").Checked)
        Assert.Equal("Pay Mode", Find(Of TextBox)(f, "txtMode").Text)
        Find(Of CheckBox)(f, "chkMode").Checked = True
        Find(Of CheckBox)(f, "chkStopMode").Checked = False
        SetText(f, "txtMode", "Cash/Credit")
        Click(f, "cmdSave")
        ' Saving writes each box back to its own Desc row.
        Assert.Equal("True", CStr(Scalar1("Select Mode from tblPurchaseControl where Desc='Show'")))
        Assert.Equal("False", CStr(Scalar1("Select Mode from tblPurchaseControl where Desc='Stop'")))
        Assert.Equal("Cash/Credit", CStr(Scalar1("Select Mode from tblPurchaseControl where Desc='Text'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub CreditNoteSettingsPanelShowsAndSavesItsSettings()
        Company()
        getSQLResult1("Update tblCreditNoteControl set Mode='False' where Desc='Show'", False)
        Dim f As New frmCreditNoteControl
        f.Show()
        Assert.False(Find(Of CheckBox)(f, "chkMode").Checked)
        Find(Of CheckBox)(f, "chkMode").Checked = True
        Click(f, "cmdSave")
        Assert.Equal("True", CStr(Scalar1("Select Mode from tblCreditNoteControl where Desc='Show'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub DebitNoteSettingsPanelOpensFromTheNoteAndSavesItsSettings()
        Company()
        getSQLResult1("Update tblDebitNoteControl set Mode='False' where Desc='Show'", False)
        DebitNoteControlRoom = "True"
        Dim n As New frmDebitNote
        n.Show()
        ' The picture's click opens the settings panel's default instance as a child of the
        ' default menu form.
        Raise(n, "PicControlRoom_Click")
        Assert.Same(DefaultInstance(Of MDIForm2)(), DefaultInstance(Of frmDebitNoteControl)().MdiParent)
        ' The opened panel is disposed, so the new one below is checked on its own.
        DefaultInstance(Of frmDebitNoteControl)().Dispose()
        Dim f As New frmDebitNoteControl
        f.Show()
        Assert.False(Find(Of CheckBox)(f, "chkMode").Checked)
        Find(Of CheckBox)(f, "chkMode").Checked = True
        Click(f, "cmdSave")
        Assert.Equal("True", CStr(Scalar1("Select Mode from tblDebitNoteControl where Desc='Show'")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    ''' <summary>
    ''' Reads the first cell of the first row returned through getSQLResult1; an empty result
    ''' throws.
    ''' </summary>
    Private Shared Function Scalar1(sql As String) As Object
        Return getSQLResult1(sql, False).Rows(0)(0)
    End Function

    <Fact>
    Public Sub CreditNoteLineScannedByItsBatchCodeTakesTheBatch()
        Notes()
        Dim f As New frmCreditNote
        f.Show()
        Click(f, "cmdNew")
        Focus(f, "cboAccountName")
        SetText(f, "cboAccountName", "SHYAM STORES")
        Raise(f, "cboAccountName_SelectedIndexChanged")
        SetText(f, "cboMode", "CREDIT")
        ' Typing the code alone fills the batch and its stock without a pick from the list.
        SetText(f, "txtCode", "00001")
        Assert.Equal("A1", f.Controls.Find("cboBatchNo1", True)(0).Text)
        Assert.Equal(50, Val(f.Controls.Find("txtCurrentQty", True)(0).Text))
        Click(f, "cmdOk")
        ' The saved amount is 15, equal to the batch's selling rate of 15.
        Assert.Equal(15D, CDec(Scalar("Select Amount from tblCreditNoteDetails where InvNo='I00001' and BatchId='B0000001' and BatchNo1='A1'")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub LineAtThreePercentGstIsInTheGstTotalsOfBothNotes()
        Notes()
        getSQLResult("Update tblProductMaster set GST='3' where ProductId='P0000001'", False)
        ' 2 at 15 on a credit note and 2 at 10 on a debit note, within the state: half the 3% central, half state.
        Note(New frmCreditNote, "SHYAM STORES")
        ' Worked: 30 at 3% is 0.9, so 0.45 central and 0.45 state.
        Assert.Equal(0.45D, CDec(Scalar("Select CGSTTotal from tblCreditNoteMaster")))
        Assert.Equal(0.45D, CDec(Scalar("Select SGSTTotal from tblCreditNoteMaster")))
        ' The line's per-rate slab takes it too, the first one, as the GST groups do.
        Assert.Equal(30D, CDec(Scalar("Select VatOnAmt1 from tblCreditNoteMaster")))
        Assert.Equal(0.9D, CDec(Scalar("Select VatAmt1 from tblCreditNoteMaster")))
        Note(New frmDebitNote, "RAM SUPPLIERS")
        ' 20 at 3% is 0.6, so 0.3 each.
        Assert.Equal(0.3D, CDec(Scalar("Select CGSTTotal from tblDebitNoteMaster")))
        Assert.Equal(0.3D, CDec(Scalar("Select SGSTTotal from tblDebitNoteMaster")))
        Assert.Equal(20D, CDec(Scalar("Select VatOnAmt1 from tblDebitNoteMaster")))
        Assert.Equal(0.6D, CDec(Scalar("Select VatAmt1 from tblDebitNoteMaster")))
        Assert.Empty(Seen)
        CloseAll()
    End Sub
End Class
