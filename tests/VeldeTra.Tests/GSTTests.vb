' GST and VAT: each return and summary through its screen's own code as the main menu joins it,
' the workbooks read back through the Excel stand-in, the summaries read back from the report
' window; and the rules they rest on (B2B or B2C, intra- or inter-state, notes against sales).
Imports System.IO
Imports System.Reflection
Imports CrystalDecisions.Windows.Forms
Imports Microsoft.Office.Interop
Imports VeldeTra

Public Class GSTTests
    ''' <summary>
    ''' Every helper below writes this text as the Dated of the rows it inserts, so each bill falls
    ''' on today, inside the yesterday-to-today period the report screens are given.
    ''' </summary>
    Private Shared ReadOnly Day As String = Format(Today, "dd-MMM-yy")

    ''' <summary>
    ''' Searches all nested children and takes the first control with that name; a missing name
    ''' fails on the empty result array rather than returning Nothing.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(f As Control, name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(f As Control, name As String)
        Find(Of Button)(f, name).PerformClick()
    End Sub

    Private Shared Sub Tick(f As Control, name As String, Optional value As Boolean = True)
        Find(Of CheckBox)(f, name).Checked = value
    End Sub

    ''' <summary>
    ''' The picker is late-bound as Object, so any control with a settable Value property works here
    ''' without a cast.
    ''' </summary>
    Private Shared Sub SetDate(f As Control, name As String, d As Date)
        Dim picker As Object = f.Controls.Find(name, True)(0)
        picker.Value = d
    End Sub

    Private Shared Sub CloseAll()
        ' The open forms are copied with ToList first, because closing a form removes it from
        ' Application.OpenForms while the loop runs.
        For Each w In Application.OpenForms.OfType(Of Form)().ToList() : w.Close() : Next
    End Sub

    Private Shared Function DefaultInstance(Of T As Form)() As T
        ' Reads the non-public shared Forms property of the program's My.MyProject through
        ' reflection, then the property named after the form type, so the test gets the same
        ' default instance that the program's own code reaches.
        Dim forms = GetType(frmGSTReports).Assembly.GetType("VeldeTra.My.MyProject").GetProperty("Forms", BindingFlags.NonPublic Or BindingFlags.Static).GetValue(Nothing)
        Return CType(forms.GetType().GetProperty(GetType(T).Name).GetValue(forms), T)
    End Function

    Private Shared Function Open(Of T As Form)() As T
        ' Showing the default instance, not a new one, lets the tested screen and the forms it
        ' calls share the state set on that instance.
        Dim f = DefaultInstance(Of T)()
        f.Show()
        Return f
    End Function

    ''' <summary>The rows of one table that a screen's print handed to the newest report window.</summary>
    Private Shared Function ReportRows(Optional table As String = "QryReports") As DataRowCollection
        ' The newest frmReport is the one the last print opened. Its viewer holds a tab page per
        ' table, whose first control is a grid bound to a DataTable.
        Dim viewer = Find(Of CrystalReportViewer)(Application.OpenForms.OfType(Of frmReport)().Last(), "CRV1")
        Return CType(CType(Find(Of TabPage)(viewer, table).Controls(0), DataGridView).DataSource, DataTable).Rows
    End Function

    ''' <summary>A company of Bihar (state code 10), its main menu dated this year, with the HSN master and three parties of the shipped states.</summary>
    Private Shared Sub Company()
        ' Everything open is closed before the databases are replaced, so no screen from an
        ' earlier test keeps old values.
        CloseAll()
        FreshCompany()
        Dim m = DefaultInstance(Of MDIForm2)()
        ' The financial year runs from six months back to six months ahead, so today and yesterday
        ' both fall inside it.
        SetDate(m, "dtpFYear1", Today.AddMonths(-6))
        SetDate(m, "dtpFYear2", Today.AddMonths(6))
        SetDate(m, "dtpToday", Today)
        ' Reading Handle makes the today picker create its window handle now, after its value has
        ' been set.
        Dim h = m.Controls.Find("dtpToday", True)(0).Handle
        ' These are the in-memory settings the screens read, set here to fixed values so each run
        ' starts the same.
        DisplayLastEntry = "False" : DeleteAlert = "False" : ExitAlert = "False" : SecurityAlert = "No" : GSTReverseCharge = "False"
        ' RNo "7" becomes the prefix of the workbook file names checked below, and FStateCode "10"
        ' is the firm's own state.
        FirmName = "RAVI TRADERS" : FirmCity = "PATNA" : RNo = "7" : FStateCode = "10" : FGSTIN = "10AAAAA0000A1Z5" : CompanyNature = ""
        ' The stored company row matches the globals. FEmailId is the address the mail window must
        ' show in the 2025 GSTR-1 test.
        getSQLResult("Update tblCompany set FirmName='RAVI TRADERS',FCity='PATNA',FGSTIN='10AAAAA0000A1Z5',CAEmail='ca@example.test',FEmailId='firm@example.test'", False)
        ' Only 8471 goes into the HSN master, so the validation test can change a bill to a code
        ' the master lacks.
        GeneralEntry("HSN Code", "8471", "COMPUTERS", "NOS")
        ' The three parties cover the cases the returns split on: registered in Bihar,
        ' unregistered in Uttar Pradesh, and registered in Uttar Pradesh.
        Account("P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10")
        Account("P002", "MOHAN LAL", "", "Uttar Pradesh", "09")
        Account("P003", "KANPUR TRADING", "09PQRST5678K1Z2", "Uttar Pradesh", "09")
    End Sub

    Private Shared Sub Account(no As String, name As String, gstin As String, state As String, code As String)
        ' The GSTIN is stored both as GSTIN and as TinNo. The GSTIN update test relies on the
        ' master holding P001's number when the bill does not.
        getSQLResult("Insert into tblAccountMaster(AccountNo,AccountName,Groupp,GSTIN,State,StateCode,DeleteMode,TinNo,Address1) values('" & no & "','" & name & "','Sundry Debtors','" & gstin & "','" & state & "','" & code & "','N','" & gstin & "','Main Road')", False)
    End Sub

    ''' <summary>
    ''' An invoice at 18% as the sales screen saves it: Tin and ReturnType on the bill ('' for a party
    ''' with a GSTIN, b2cs/b2cl without), IGST across states, CGST + SGST within Bihar.
    ''' </summary>
    Private Shared Sub Sale(invNo As String, acNo As String, name As String, gstin As String, state As String, code As String, taxable As Double, Optional returnType As String = "", Optional table As String = "")
        ' For example, 1000 taxable gives tax 180. Within state code 10 that is 90 CGST and 90
        ' SGST with IGST 0; for code 09, 500 taxable gives 90 IGST and no halves.
        Dim tax = taxable * 0.18
        Dim igst = If(code = "10", 0, tax), half = If(code = "10", tax / 2, 0)
        ' A non-empty table suffix writes to a second sales table such as tblSalesMaster2 or
        ' tblSalesMaster3. IGST goes into CstAmt, with CstOnAmt set to the taxable value only when
        ' IGST is non-zero, and the CGST/SGST halves go into ExiceAmt and SurchargeAmt.
        ' PayableAmount is taxable plus tax, so 1000 becomes 1180.
        getSQLResult("Insert into tblSalesMaster" & table & "(InvNo,Dated,DetailsFrom,AccountNo,AccountName,TIN,State,StateCode,Total,VatOnAmt,VatAmt,CstOnAmt,CstAmt,ExiceAmt,SurchargeAmt,CessAmt,Cess2Amt,SplDiscAmt,PayableAmount,ReturnType) values('" & invNo & "','" & Day & "','Invoice','" & acNo & "','" & name & "','" & gstin & "','" & state & "','" & code & "'," & taxable & "," & taxable & "," & tax & "," & If(igst = 0, 0, taxable) & "," & igst & "," & half & "," & half & ",0,0,0," & (taxable + tax) & ",'" & returnType & "')", False)
        ' The single detail line repeats that split per item as CSTValue, ExiceValue and
        ' SurchargeValue, each with its own On amount. HSN 8471 and rate '18.00' are fixed for
        ' every bill.
        getSQLResult("Insert into tblSalesDetails" & table & "(InvNo,Dated,DetailsFrom,AccountNo,AccountName,GSTIN,StateCode,ReturnType,HSNCode,ProductName,Qty,Unit,VAT,VATOn,Amount,NetAmount,VatValue,CstOn,CSTValue,ExiceOn,ExiceValue,SurchargeOn,SurchargeValue,SplDiscValue,CessOnValue,Cess2Value) values('" & invNo & "','" & Day & "','Invoice','" & acNo & "','" & name & "','" & gstin & "','" & code & "','" & returnType & "','8471','LAPTOP',1,'','18.00'," & taxable & "," & taxable & "," & (taxable + tax) & "," & tax & "," & If(igst = 0, 0, taxable) & "," & igst & "," & If(half = 0, 0, taxable) & "," & half & "," & If(half = 0, 0, taxable) & "," & half & ",0,0,0)", False)
    End Sub

    ''' <summary>A purchase at 18% from a Bihar supplier (CGST + SGST), as the purchase screen saves it.</summary>
    Private Shared Sub Purchase(purNo As String, invNo As String, taxable As Double)
        ' Each half is 9%: 2000 taxable gives 180 CGST and 180 SGST, the values the GSTR-2 test
        ' reads back, and 400 gives 36 each.
        Dim half = taxable * 0.09
        getSQLResult("Insert into tblPurchaseMaster(PurNo,InvNo,Dated,DF,AccountNo,AccountName,TIN,State,StateCode,VatOnAmt,VatAmt,CstAmt,ExiceAmt,SurchargeAmt,CessAmt,Cess2Amt) values('" & purNo & "','" & invNo & "','" & Day & "','Invoice','P001','ASHA ENTERPRISES','10ABCDE1234F1Z5','Bihar','10'," & taxable & "," & (2 * half) & ",0," & half & "," & half & ",0,0)", False)
        ' The quantity is always 2, which the reconciliation test reads back as the purchase
        ' quantity.
        getSQLResult("Insert into tblPurchaseDetails(PurNo,InvNo,Dated,DF,AccountNo,HSNCode,Category,ProductName,Qty,VAT,VATOn,CstOn,CSTValue,ExiceOn,ExiceValue,SurchargeOn,SurchargeValue,CessValue,Cess2Value) values('" & purNo & "','" & invNo & "','" & Day & "','Invoice','P001','8471','GENERAL','LAPTOP',2,'18.00'," & taxable & ",0,0," & taxable & "," & half & "," & taxable & "," & half & ",0,0)", False)
    End Sub

    ''' <summary>A sales return (credit note) at 18% from an unregistered buyer of another state, adjusted against his invoice S002 of the day before as the note's Adjust stores it.</summary>
    Private Shared Sub CreditNote(invNo As String, taxable As Double)
        ' The whole 18% is stored as VatAmt, so 200 gives 36 and a note value of 236. BillNo S002
        ' and yesterday's BillDate are the original invoice the returns must quote, whether or not
        ' S002 exists.
        getSQLResult("Insert into tblCreditNoteMaster(InvNo,Dated,DetailsFrom,AccountNo,AccountName,TIN,State,StateCode,Total,VatOnAmt,VatAmt,SplDiscAmt,Adjust,AdjustType,BillNo,BillDate) values('" & invNo & "','" & Day & "','Invoice','P002','MOHAN LAL','','Uttar Pradesh','09'," & taxable & "," & taxable & "," & (taxable * 0.18) & ",0,'Y','Adjust in Inv','S002','" & Format(Today.AddDays(-1), "dd-MMM-yy") & "')", False)
        ' The note's tax sits in CSTValue on its full taxable value, the inter-state column, since
        ' the buyer's state code is 09.
        getSQLResult("Insert into tblCreditNoteDetails(InvNo,Dated,DetailsFrom,AccountNo,HSNCode,Qty,VAT,VATOn,Amount,CstOn,CSTValue,SplDiscValue,CessValue,Cess2Value) values('" & invNo & "','" & Day & "','Invoice','P002','8471',1,'18.00'," & taxable & "," & taxable & "," & taxable & "," & (taxable * 0.18) & ",0,0,0)", False)
    End Sub

    ''' <summary>frmGSTReports as the main menu's GST Reports item shows it, for this period, the workbooks queued for e-mail.</summary>
    Private Shared Function Reports() As frmGSTReports
        Dim f = Open(Of frmGSTReports)()
        ' The period starts yesterday so that the BillDate of the credit note and today's bills
        ' both lie inside it.
        SetDate(f, "dtpDate1", Today.AddDays(-1))
        SetDate(f, "dtpDate2", Today)
        ' With this ticked the workbook goes to the mail window's list, which Queued reads. The
        ' tests that untick it read the file named by GSTR1GovtExcelName instead.
        Tick(f, "chkSendToCompany")
        Return f
    End Function

    Private Shared Function Queued() As String
        ' The last item of the default mail window's list is the path of the workbook queued most
        ' recently.
        Return Find(Of ListBox)(DefaultInstance(Of frmEmailSend)(), "ListBox1").Items.Cast(Of String)().Last()
    End Function

    ''' <summary>Cell text of a sheet of a workbook, through the Excel stand-in.</summary>
    Private Shared Function Cells(file As String, sheet As String) As Func(Of Integer, Integer, String)
        ' The workbook is read once into a dictionary of rows 1–45 and columns 1–14, and then
        ' closed. The returned function therefore works after Excel has quit, but it fails for a
        ' cell outside that block.
        Dim xl As New Excel.Application
        Dim wb = xl.Workbooks.Open(file)
        Dim ws As Excel.Worksheet = wb.Worksheets(sheet)
        Dim values As New Dictionary(Of String, String)
        For r = 1 To 45
            For c = 1 To 14
                ' An empty cell comes back as the empty text, so a test can assert that a row
                ' holds nothing.
                values(r & "," & c) = CStr(If(ws.Cells(r, c).Value, ""))
            Next
        Next
        wb.Close()
        xl.Quit()
        Return Function(r, c) values(r & "," & c)
    End Function

    <Fact>
    Public Sub GSTFillingFillsTheGSTR1TemplateOfThePeriod()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        Sale("S002", "P002", "MOHAN LAL", "", "Uttar Pradesh", "09", 500, "b2cs")
        Dim f = Reports()
        Tick(f, "chkSendToCompany", False)
        Click(f, "cmdDownloadGSTR1_2022")

        Dim file = GSTR1GovtExcelName
        Assert.StartsWith(Path.Combine(AppPath, "GST Reports", "7-RAVI TRADERS - PATNA - GSTR-1 - "), file.Replace("\", "/"))
        Dim b2b = Cells(file, "b2b")
        Assert.Equal("GSTIN/UIN of Recipient", b2b(4, 1))
        Assert.Equal("10ABCDE1234F1Z5", b2b(5, 1))
        Assert.Equal("S001", b2b(5, 3))
        Assert.Equal(1000D, CDec(b2b(5, 12)))
        Assert.Equal("", b2b(6, 1))
        Dim b2cs = Cells(file, "b2cs")
        Assert.Equal("09-Uttar Pradesh", b2cs(5, 2))
        Assert.Equal(500D, CDec(b2cs(5, 5)))
        CloseAll()
    End Sub

    <Fact>
    Public Sub GSTR1OfAFirmNamedMSIsSavedWithoutTheSlash()
        Company()
        FirmName = "M/S RAVI TRADERS"
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        Dim f = Reports()
        Click(f, "cmdDownloadGSTR1_2022")

        Assert.StartsWith(Path.Combine(AppPath, "GST Reports", "7- RAVI TRADERS - PATNA - GSTR-1 - "), Queued().Replace("\", "/"))
        Assert.Equal("S001", Cells(Queued(), "b2b")(5, 3))
        CloseAll()
    End Sub

    <Fact>
    Public Sub GSTR1Of2025SplitsHSNIntoB2BAndB2CAndQueuesTheWorkbookForEmail()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        Sale("S002", "P002", "MOHAN LAL", "", "Uttar Pradesh", "09", 500, "b2cs")
        Dim f = Reports()
        Tick(f, "chkGSTR1")
        Click(f, "cmdGo")

        Dim mail = DefaultInstance(Of frmEmailSend)()
        Assert.True(mail.Visible)
        Assert.Equal("firm@example.test", Find(Of TextBox)(mail, "txtTo").Text)
        Dim hsnB2B = Cells(Queued(), "hsn(b2b)")
        Assert.Equal("8471", hsnB2B(5, 1))
        Assert.Equal(1000D, CDec(hsnB2B(5, 7)))
        Dim hsnB2C = Cells(Queued(), "hsn(b2c)")
        Assert.Equal(500D, CDec(hsnB2C(5, 7)))
        Assert.Equal(90D, CDec(hsnB2C(5, 8)))
        CloseAll()
    End Sub

    <Fact>
    Public Sub GSTR1Of2017GivesSectionsWithoutRowsTheirHeadings()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        CreditNote("CN1", 200)
        getSQLResult("Update tblCreditNoteMaster set AccountNo='P001',TIN='10ABCDE1234F1Z5'", False)
        Dim f = Reports()
        Tick(f, "chkOldGSTR1_2017")
        Tick(f, "chkGSTR1")
        Click(f, "cmdGo")

        Assert.Equal("S001", Cells(Queued(), "b2b")(2, 3))
        Dim cdnur = Cells(Queued(), "cdnur")
        Assert.Equal("UR Type", cdnur(1, 1))
        Assert.Equal("", cdnur(2, 1))
        ' A registered buyer's note gives the invoice it was adjusted against, then its own number.
        Dim cdnr = Cells(Queued(), "cdnr")
        Assert.Equal("S002", cdnr(2, 3))
        Assert.Equal("CN1", cdnr(2, 5))
        CloseAll()
    End Sub

    <Fact>
    Public Sub GSTR2WorkbookHoldsThePurchasesOfThePeriod()
        Company()
        Purchase("1", "B-77", 2000)
        Dim f = Reports()
        Tick(f, "chkGSTR2")
        Click(f, "cmdGo")

        Dim b2b = Cells(Queued(), "b2b")
        Assert.Equal("GSTIN", b2b(1, 1))
        Assert.Equal("10ABCDE1234F1Z5", b2b(2, 1))
        Assert.Equal("B-77", b2b(2, 3))
        Assert.Equal(2000D, CDec(b2b(2, 10)))
        Assert.Equal(180D, CDec(b2b(2, 12)))
        Assert.Equal(180D, CDec(b2b(2, 13)))
        Assert.Equal("RAVI TRADERS", Cells(Queued(), "FirmDetails")(2, 1))
        CloseAll()
    End Sub

    <Fact>
    Public Sub GSTR3BWorkbookSetsOutwardTaxAgainstInputCredit()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        Purchase("1", "B-77", 400)
        Dim f = Reports()
        Tick(f, "chkGSTR3B")
        Click(f, "cmdGo")

        Dim s31 = Cells(Queued(), "3-1")
        Assert.StartsWith("  (a) Outward taxable supplies", s31(8, 1))
        Assert.Equal(1000D, CDec(s31(8, 2)))
        Assert.Equal(90D, CDec(s31(8, 4)))
        Assert.Equal("  (5) All other ITC", s31(22, 1))
        Assert.Equal(36D, CDec(s31(22, 4)))
        CloseAll()
    End Sub

    <Fact>
    Public Sub RateWiseSummaryShowsTheRatesAndPrintsThem()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        Sale("S002", "P002", "MOHAN LAL", "", "Uttar Pradesh", "09", 500, "b2cs")
        Dim f = Open(Of frmGSTSummaryRateWise)()
        SetDate(f, "DtpDate1", Today.AddDays(-1))
        SetDate(f, "dtpDate2", Today)
        Click(f, "cmdGo")
        Click(f, "cmdPrint")

        Dim rows = ReportRows()
        Dim rate18 = rows.Cast(Of DataRow)().Single(Function(r) CDec(r("C1")) = 1500D)
        Assert.Equal(90D, CDec(rate18("C2")))
        Assert.Equal(90D, CDec(rate18("C3")))
        Assert.Equal(90D, CDec(rate18("C4")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub DayWiseSummaryTotalsEachDayIntoTheReport()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        Sale("S002", "P002", "MOHAN LAL", "", "Uttar Pradesh", "09", 500, "b2cs", "3")
        Dim f = Open(Of frmGSTSummaryDayWise)()
        SetDate(f, "DtpDate1", Today)
        SetDate(f, "dtpDate2", Today)
        Find(Of ComboBox)(f, "cboDetailsFrom").Text = "All"
        Click(f, "cmdGo")

        Dim row = ReportRows().Cast(Of DataRow)().Single()
        Assert.Equal(1500D, CDec(row("C5")))
        Assert.Equal(270D, CDec(row("C7")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub HSNReconciliationSetsSalesAgainstPurchasesOfEachCode()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        Purchase("1", "B-77", 400)
        Dim f = Open(Of frmGSTReconciliation)()
        SetDate(f, "DtpDate1", Today.AddDays(-1))
        SetDate(f, "dtpDate2", Today)
        Find(Of ComboBox)(f, "cboType").Text = "HSN Code"
        Click(f, "cmdGo")

        Dim row = CType(Find(Of DataGrid)(f, "gridLedger").DataSource, DataTable).Rows.Cast(Of DataRow)().Single()
        Assert.Equal("8471", row("HSN Code"))
        Assert.Equal(2D, CDec(row("Purchase Qty")))
        Assert.Equal(72D, CDec(row("Purchase Tax")))
        Assert.Equal(180D, CDec(row("Sales Tax")))
        Assert.Equal(108D, CDec(row("Tax Payable")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub UpdateGSTINTellsB2BFromSmallAndLargeB2C()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "", "Bihar", "10", 1000, "b2cs")
        Sale("S002", "P002", "MOHAN LAL", "", "Uttar Pradesh", "09", 500)
        Sale("S003", "P002", "MOHAN LAL", "", "Uttar Pradesh", "09", 300000)
        Dim f = Reports()
        Click(f, "cmdUpdate")

        Assert.Equal("10ABCDE1234F1Z5", Scalar("select TIN from tblSalesMaster where InvNo='S001'"))
        Assert.Equal("b2b", Scalar("select ReturnType from tblSalesMaster where InvNo='S001'"))
        Assert.Equal("b2b", Scalar("select ReturnType from tblSalesDetails where InvNo='S001'"))
        Assert.Equal("b2cs", Scalar("select ReturnType from tblSalesMaster where InvNo='S002'"))
        Assert.Equal("b2cl", Scalar("select ReturnType from tblSalesDetails where InvNo='S003'"))
        Assert.Contains("Success", Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub TypeTwoReturnMarksInvoicesLocalOrOtherState()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        Sale("S002", "P003", "KANPUR TRADING", "09PQRST5678K1Z2", "Uttar Pradesh", "09", 500)
        Dim f = Reports()
        Find(Of ComboBox)(f, "cboType").Text = "Type - 2"
        Tick(f, "chkGSTR1")
        Click(f, "cmdGo")

        Dim rows = ReportRows().Cast(Of DataRow)().ToList()
        Assert.Equal("Local", rows.Single(Function(r) r("T4").ToString = "S001")("T5"))
        Assert.Equal("Other State", rows.Single(Function(r) r("T4").ToString = "S002")("T5"))
        Assert.Equal("GSTR - 1", rows(0)("FH3"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub TypeTwoPurchaseReturnShowsTheSupplierInvoiceOfUnregisteredPurchases()
        Company()
        Purchase("1", "B-77", 400)
        getSQLResult("Update tblPurchaseMaster set TIN='',AccountNo='P002',AccountName='MOHAN LAL'", False)
        Dim f = Reports()
        Tick(f, "chkUpdateGSTIN", False)
        Find(Of ComboBox)(f, "cboType").Text = "Type - 2"
        Tick(f, "chkGSTR2")
        Click(f, "cmdGo")

        Dim row = ReportRows().Cast(Of DataRow)().Single(Function(r) r("T1").ToString = "B2C Small")
        Assert.Equal("B-77", row("T4"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub InterStateSummaryOfGSTR3BLeavesTheFirmsOwnStateOut()
        Company()
        Sale("S001", "P002", "MOHAN LAL", "", "Uttar Pradesh", "09", 500, "b2cs")
        Sale("S002", "P003", "KANPUR TRADING", "09PQRST5678K1Z2", "Uttar Pradesh", "09", 800)
        Sale("S003", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        Dim f = Reports()
        Tick(f, "chkUpdateGSTIN", False)
        Tick(f, "chkGSTR3B")
        Click(f, "cmdGo")

        Dim s32 = Cells(Queued(), "3-2")
        Dim places = Enumerable.Range(1, 45).Select(Function(r) s32(r, 1)).ToList()
        Dim up = places.IndexOf("09 - Uttar Pradesh") + 1
        Assert.Equal(500D, CDec(s32(up, 2)))
        Assert.Equal(800D, CDec(s32(up, 6)))
        Assert.DoesNotContain("10 - Bihar", places)
        CloseAll()
    End Sub

    <Fact>
    Public Sub CreditNotesGoToTheReturnAsNotesThatReduceSales()
        Company()
        Sale("S002", "P002", "MOHAN LAL", "", "Uttar Pradesh", "09", 500, "b2cs")
        CreditNote("CN1", 200)
        Dim f = Reports()
        Tick(f, "chkSendToCompany", False)
        Click(f, "cmdDownloadGSTR1_2022")

        Dim cdnur = Cells(GSTR1GovtExcelName, "cdnur")
        Assert.Equal("B2CS", cdnur(5, 1))
        Assert.Equal("CN1", cdnur(5, 2))
        Assert.Equal("C", cdnur(5, 4))
        Assert.Equal("S002", cdnur(5, 5))
        Assert.Equal(Format(Today.AddDays(-1), "dd-MMM-yy"), cdnur(5, 6))
        Assert.Equal(236D, CDec(cdnur(5, 9)))
        Assert.Equal(500D, CDec(Cells(GSTR1GovtExcelName, "b2cs")(5, 5)))
        CloseAll()
    End Sub

    <Fact>
    Public Sub CreditNotesOfThe2025ReturnCarryTheirTaxableValue()
        Company()
        CreditNote("CN1", 200)
        Dim f = Reports()
        Tick(f, "chkGSTR1")
        Click(f, "cmdGo")

        Dim cdnur = Cells(Queued(), "cdnur")
        Assert.Equal("CN1", cdnur(5, 2))
        Assert.Equal("S002", cdnur(5, 5))
        Assert.Equal(Format(Today.AddDays(-1), "dd-MMM-yy"), cdnur(5, 6))
        Assert.Equal(18D, CDec(cdnur(5, 10)))
        Assert.Equal(200D, CDec(cdnur(5, 11)))
        Assert.Equal("N", cdnur(5, 13))
        CloseAll()
    End Sub

    <Fact>
    Public Sub HSNValidateNamesCodesTheMasterLacks()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        getSQLResult("Update tblSalesDetails set HSNCode='9999' where InvNo='S001'", False)
        Dim f = Reports()
        Click(f, "cmdHSNValidate")

        Assert.Contains(Seen, Function(s) s.Contains("LAPTOP : 9999"))
        CloseAll()
    End Sub

    <Fact>
    Public Sub VATMasterNewUpdateWithItsCascadeAndDelete()
        Company()
        Dim f = Open(Of frmVATMaster)()
        Click(f, "cmdNew")
        Find(Of ComboBox)(f, "cboFor").Text = "Sales"
        Find(Of TextBox)(f, "txtPlanName").Text = "gst 18"
        Find(Of ComboBox)(f, "cboVATOn").Text = "Rate"
        Find(Of TextBox)(f, "txtPer").Text = "18"
        Find(Of ComboBox)(f, "cboCol").Text = "2"
        Click(f, "cmdSave")
        Assert.Equal("18.00", Scalar("select Per from tblVatMaster where VatPlan='GST 18' and Id=8"))

        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        getSQLResult("Update tblSalesDetails set VAT='GST 18'", False)
        getSQLResult("Insert into tblProductMaster(ProductId,ProductName,SalesVAT,PurchaseVAT) values('P0000001','LAPTOP','GST 18','GST 18')", False)
        ' Renaming the plan through Update must carry the new name into the sales details and into
        ' both VAT columns of the product master.
        Click(f, "cmdUpdate")
        Find(Of TextBox)(f, "txtPlanName").Text = "GST 18 GOODS"
        Click(f, "cmdSave")
        Assert.Equal("GST 18 GOODS", Scalar("select VatPlan from tblVatMaster where Id=8"))
        Assert.Equal("GST 18 GOODS", Scalar("select VAT from tblSalesDetails where InvNo='S001'"))
        Assert.Equal("GST 18 GOODS", Scalar("select SalesVAT from tblProductMaster"))
        Assert.Equal("GST 18 GOODS", Scalar("select PurchaseVAT from tblProductMaster"))

        ' After the delete, the plan row is gone and no message box appeared at all.
        Click(f, "cmdDelete")
        Assert.Equal(0, CInt(Scalar("select count(*) from tblVatMaster where Id=8")))
        Assert.Equal("40.00", Find(Of TextBox)(f, "txtPlanName").Text)
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub VATReportPartyWiseShowsEachPartysBillsAndPrintsThem()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        Sale("S002", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 500)
        Sale("S003", "P002", "MOHAN LAL", "", "Uttar Pradesh", "09", 100, "b2cs")
        Dim f = Open(Of frmVatReports)()
        Find(Of ComboBox)(f, "cboDetailsFrom").Text = "All"
        Find(Of ComboBox)(f, "cboCategory").Text = "Party Wise"
        Click(f, "cmdGo")
        Click(f, "cmdPrint")

        Dim rows = ReportRows().Cast(Of DataRow)().ToList()
        Assert.Equal(2, rows.Count)
        Assert.Equal(1770D, CDec(rows.Single(Function(r) r("T1").ToString = "ASHA ENTERPRISES")("C3")))
        Assert.Equal(118D, CDec(rows.Single(Function(r) r("T1").ToString = "MOHAN LAL")("C3")))
        CloseAll()
    End Sub

    <Fact>
    Public Sub VATReportBillWiseAndSinglePartyPrintTheBillsOfBothSalesTables()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 1000)
        Sale("T001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 500, table:="2")
        Dim f = Open(Of frmVatReports)()
        Find(Of ComboBox)(f, "cboDetailsFrom").Text = "All"
        For Each category In {"Bill Wise", "Single Party Vat Form"}
            Find(Of ComboBox)(f, "cboCategory").Text = category
            Find(Of ComboBox)(f, "cboAcName").Text = "ASHA ENTERPRISES"
            Click(f, "cmdGo")
            Click(f, "cmdPrint")
            Dim rows = ReportRows("QrySalesMaster").Cast(Of DataRow)()
            Assert.Equal({"S001", "T001"}, rows.Select(Function(r) r("InvNo").ToString))
            Assert.Equal("1770.00", f.Controls.Find("lblPayable", True)(0).Text)
        Next
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub VATInOutReportRunsInCalendarOrderWithTheYearsApart()
        Company()
        For Each bill In {"S1|15-Apr-2026", "S2|10-Jan-2027", "S3|20-Apr-2027"}
            Dim b = bill.Split("|"c)
            getSQLResult("Insert into tblSalesMaster(InvNo,Dated,VatOnAmt12,VatAmt12,PaybleAmount) values('" & b(0) & "','" & b(1) & "',100,5,105)", False)
        Next
        ' This screen is a new instance, not the default one, and is shown directly.
        Dim f As New frmVat
        f.Show()
        SetDate(f, "DtpDate1", New Date(2026, 4, 1))
        SetDate(f, "dtpDate2", New Date(2027, 4, 30))
        Click(f, "cmdGo")
        Dim rows = ReportRows("QryVatInOut").Cast(Of DataRow)()
        Assert.Equal({"Apr 2026", "Jan 2027", "Apr 2027"}, rows.Select(Function(r) r("Month1").ToString & " " & CDate(r("Dated")).Year))
        Assert.Empty(Seen)
        CloseAll()
    End Sub

    <Fact>
    Public Sub GSTR1ExempFillsTheExempSheetAndLeavesTheHSNSheet()
        Company()
        Sale("S001", "P001", "ASHA ENTERPRISES", "10ABCDE1234F1Z5", "Bihar", "10", 300)
        getSQLResult("Update tblSalesDetails set VAT='0.00'", False)
        Dim f = Reports()
        Tick(f, "chkGSTR1")
        For Each go In {"cmdGo", "cmdDownloadGSTR1_2022"}
            Click(f, go)
            Dim gstr1 As Form = If(go = "cmdGo", DefaultInstance(Of frmGSTR1_2025)(), DefaultInstance(Of frmGSTR1_2022)())
            Dim hsn = Cells(Queued(), "hsn")(5, 3)
            ' cmdexemp is hidden and the form has closed itself, so its Click is raised directly.
            GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Find(Of Button)(gstr1, "cmdexemp"), {EventArgs.Empty})
            ' The exempt sheet must show the 300 as an intra-state supply to registered persons in
            ' row 6, while the HSN cell read before the step stays as it was.
            Dim exemp = Cells(Queued(), "exemp")
            Assert.Equal("Intra-State supplies to registered persons", exemp(6, 1))
            Assert.Equal(300D, CDec(exemp(6, 2)))
            Assert.Equal(hsn, Cells(Queued(), "hsn")(5, 3))
        Next
        CloseAll()
    End Sub
End Class
