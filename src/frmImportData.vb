''' <summary>
''' Windows form that clears the working tables and refills them from another database file the user
''' picks, converting each record to the current layout as it goes. The import button asks for a
''' password and takes a file from the open dialog. It then puts the path in Datasource and calls
''' StartingConnectionImport before ImportData. ImportData reads through getSQLResultImport and
''' writes through getSQLResultSelf, one INSERT per row. Each section rebuilds product, batch,
''' account and document codes by padding or replacing their leading characters, and fills newer
''' columns with fixed values. Two ID helpers work out the next dues and cash-book codes and hand
''' them back through the shared Var1.
''' </summary>
Public Class frmImportData

    ''' <summary>
    ''' Closes the form, asking first only when the shared ExitAlert string is exactly "True"; any
    ''' other value, including an empty one, closes at once with no prompt.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' ExitAlert is a string flag, not a Boolean, so the comparison is against the text "True"
        ' and is case-sensitive under the default Option Compare Binary.
        If ExitAlert = "True" Then
            ' The next line reads the shared Answer straight after MsgExitWindow returns, so the
            ' choice it tests comes from that call; only a Yes result closes the form, and No or
            ' any other answer leaves it open.
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            ' The no-prompt branch closes and disposes the form in the same order as the confirmed
            ' branch, so both exits leave the form in the same state.
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Doubles every single quote so a value can sit inside the single-quoted literals of the
    ''' hand-built SQL in ImportData. For example it's becomes it''s, which the database reads back
    ''' as the original text. Every quoted value written by ImportData passes through here; the line
    ''' numbers held in Var2 are written without quotes and do not.
    ''' </summary>
    Private Function SqlText(ByVal Value As String) As String
        Return Replace(Value, "'", "''")
    End Function

    Private Function AutoCodeInvNo() As String
        mytable1 = getSQLResult("Select max(InvNo) from tblSalesMaster where DetailsFrom= '" & SqlText(DetailsFrom) & "'  ", False)
        AutoCodeInvNo = mytable1.Rows(0).Item(0).ToString
        Dim Inv1 As String = mytable1.Rows(0).Item(0).ToString
        mytable1 = getSQLResult("Select max(InvNo) from tblSalesMaster2 where DetailsFrom= '" & SqlText(DetailsFrom) & "'  ", False)
        Dim Inv2 As String = mytable1.Rows(0).Item(0).ToString
        If Inv2 > Inv1 Then
            AutoCodeInvNo = Inv2
        End If
        If AutoCodeInvNo = "" Then
            If DetailsFrom = "Tax Invoice" Then AutoCodeInvNo = "T00001"
            If DetailsFrom = "Retail Invoice" Then AutoCodeInvNo = "R00001"
            If DetailsFrom = "Challan" Then AutoCodeInvNo = "C00001"
            If DetailsFrom = "Net Sales" Then AutoCodeInvNo = "N00001"
            If DetailsFrom = "Packing Slip" Then AutoCodeInvNo = "P00001"
            If DetailsFrom = "Mix Sale" Then AutoCodeInvNo = "M00001"
        Else
            AutoCodeInvNo = Mid(AutoCodeInvNo, 2, AutoCodeInvNo.Length)
            Dim AutoCode1 As String = Mid(AutoCodeInvNo, 1, 1)
            AutoCodeInvNo = CDbl(AutoCodeInvNo) + 1
            AutoCodeInvNo = Format(CInt(AutoCodeInvNo), "00000")
            AutoCodeInvNo = AutoCode1 & AutoCodeInvNo
        End If
    End Function

    ''' <summary>
    ''' Works out the next dues code from the highest DuesId now in tblDuesMaster: keep the first
    ''' character, add one to the numeric rest and pad it back to seven digits. With D0000041 as the
    ''' maximum, Var2 is 0000041, Var3 is D and the result is D0000042. The result is left in the
    ''' shared Var1 as well as returned, and ImportData reads Var1, not the return value.
    ''' </summary>
    Private Function AutoCodeDuesId() As String
        ' max() over a text column compares strings, so the fixed-width zero padding is what keeps
        ' the highest code equal to the numerically largest one. An empty table still returns one
        ' row holding NULL, which ToString turns into an empty string for the check below.
        mytable1 = getSQLResult("Select max(DuesId) from tblDuesMaster ", False)
        ' Var1, Var2 and Var3 are shared variables, not locals, so this call overwrites whatever
        ' another part of the form last left in them.
        Var1 = mytable1.Rows(0).Item(0).ToString
        ' The empty branch covers an empty table, giving D0000001 as the first code.
        If Var1 = "" Then
            Var1 = "D0000001"
        Else
            ' Mid with a length past the end returns the rest of the string, so passing the full
            ' length takes everything after the first character whatever the code's width.
            Var2 = Mid(Var1, 2, Var1.Length)
            Var3 = Mid(Var1, 1, 1)
            ' Val reads the leading digits and yields 0 for empty text, and Format with seven
            ' zeros pads back to width. 0000099 becomes 100 and then 0000100. Past 9999999 the
            ' number no longer fits in seven digits and the code grows to nine characters.
            Var1 = Var3 + Format(CInt(Val(Var2) + 1), "0000000")
        End If
        ' Var1 is returned after being set, so callers can use either the return value or the
        ' shared variable.
        Return Var1
    End Function

    ''' <summary>
    ''' Same method as AutoCodeDuesId, applied to EntryNo in tblCashBook and starting at M0000001
    ''' when the table is empty; M0000009 is followed by M0000010. Callers take the new code from
    ''' the shared Var1, so nothing may assign Var1 between this call and the insert that uses it.
    ''' </summary>
    Private Function AutoCodeCashBookId() As String
        mytable1 = getSQLResult("Select max(EntryNo) from tblCashBook ", False)
        ' An empty cash book gives one row holding NULL, and its ToString result is the empty
        ' string tested next.
        Var1 = mytable1.Rows(0).Item(0).ToString
        If Var1 = "" Then
            Var1 = "M0000001"
        Else
            ' The first character is set aside and the remainder is treated as the number, so any
            ' one-letter prefix is carried over unchanged.
            Var2 = Mid(Var1, 2, Var1.Length)
            Var3 = Mid(Var1, 1, 1)
            ' Same increment and seven-digit padding as for dues codes: M0000123 becomes M0000124.
            Var1 = Var3 + Format(CInt(Val(Var2) + 1), "0000000")
        End If
        Return Var1
    End Function

    ''' <summary>
    ''' Handles the import button, whatever the method's name says. It records the error-message
    ''' option, checks a password, then lets the user pick the source file and runs the whole
    ''' import. A wrong password shows a message and returns before the dialog opens. Cancelling the
    ''' file dialog returns without touching any table.
    ''' </summary>
    Private Sub cmdSure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdImport.Click
        ' ErrorMessage is shared string state, "True" or empty, set before anything else so that
        ' code run during the import sees the checkbox's current setting.
        If chkErrorMessage.Checked = True Then
            ErrorMessage = "True"
        Else
            ErrorMessage = ""
        End If

        ' The typed text must match the shared Password exactly, including case. Any mismatch
        ' shows Invalid Password and leaves before the file dialog opens, so no table is cleared.
        If InputBox("Please enter password.", "PATH") = Password Then

            ' Only an OK result continues; Cancel or closing the dialog leaves every table
            ' untouched.
            If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                ' The chosen path goes into Datasource before StartingConnectionImport runs and
                ' before any getSQLResultImport call in ImportData, and the calls must keep this
                ' order.
                Datasource = OpenFileDialog1.FileName
                StartingConnectionImport()
                ImportData()
            End If
        Else
            ' The message is the only feedback; nothing else in the form changes on a wrong
            ' password.
            MsgBox("Invalid Password")
            Exit Sub
        End If

    End Sub

    ''' <summary>
    ''' Runs the full import in a fixed order. It clears the target tables, adds columns that older
    ''' sources lack, and makes sure the second and third sales tables exist. It then copies each
    ''' section in turn and finally fixes group spellings. Nothing here opens a transaction, so an
    ''' exception outside the two guarded bank sections stops the import part-way, after the
    ''' deletes, and the success message is not shown.
    ''' </summary>
    Private Sub ImportData()

        ' Each of these locals is overwritten only when a section reads that field, so a value can
        ' stay from one row or section to the next until something assigns it again.
        Dim strAccountName, strAddress, strC1, strContactNo3, strCrDays, strCrProduct, strDated, strDisc, strDL, strDrDays, strDrProduct, strId As String

        ' Every delete runs before any source row is read, and each detail table is cleared before
        ' its master. A later failure therefore leaves these tables empty or only partly refilled.
        getSQLResult("delete from tblSalesDetails", False)
        ' The three sales master and detail pairs are all cleared because the sales section below
        ' writes every merged row into the first pair.
        getSQLResult("delete from tblSalesMaster", False)

        getSQLResult("delete from tblSalesDetails2", False)
        getSQLResult("delete from tblSalesMaster2", False)

        getSQLResult("delete from tblSalesDetails3", False)
        getSQLResult("delete from tblSalesMaster3", False)

        getSQLResult("delete from tblPurchaseDetails", False)
        getSQLResult("delete from tblPurchaseMaster", False)

        getSQLResult("delete from tblCreditNoteDetails", False)
        getSQLResult("delete from tblCreditNoteMaster", False)

        getSQLResult("delete from tblDebitNoteDetails", False)
        getSQLResult("delete from tblDebitNoteMaster", False)

        ' Product and stock rows are cleared together; the stock, sales, purchase and note line
        ' sections below write the padded product and batch codes that match the new product rows.
        getSQLResult("delete from tblProductMaster", False)
        getSQLResult("delete from tblStockMaster", False)

        getSQLResult("delete from tblStockMaster", False)
        getSQLResult("delete from tblAccountMaster", False)

        ' Dues are cleared so AutoCodeDuesId starts again from D0000001 when the dues section
        ' inserts its first row.
        getSQLResult("delete from tblDuesMaster", False)
        getSQLResult("delete from tblDuesMaster", False)

        getSQLResult("delete from tblLetter", False)
        ' Clearing tblCashBook resets the entry numbers that AutoCodeCashBookId hands out, so
        ' cash, transaction and bank rows are numbered from M0000001 onward.
        getSQLResult("delete from tblCashBook", False)
        getSQLResult("delete from tblGeneralMaster", False)

        ' User log, users and user rights go through getSQLResultStart rather than getSQLResult.
        ' Every user except U0000001 is removed, and that user's rights rows are kept.
        getSQLResultStart("delete from tblUserLog", False)
        getSQLResultStart("delete from tblUserMaster where UserId<>'U0000001' ", False)
        getSQLResultStart("delete from tblUserRights where UserId<>'U0000001' ", False)

        ' tblBackup is cleared through the same helper as the business tables.
        getSQLResult("delete from tblBackup", False)

        ' tblReports is cleared through its own helper, getSQLResultReports.
        getSQLResultReports("delete from tblReports", False)


        ' These ALTER TABLE statements run through getSQLResultImport, the same helper the reads
        ' use. They add Cases, Totcases, DL, TIN, SLNo and Time1, which the sales SELECT names, so
        ' the query can run against sources that lack them. They run on every import, whether or
        ' not the column is already there.
        getSQLResultImport("Alter Table tblSalesMaster Add Cases Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster Add Totcases Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster Add DL Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster Add TIN Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster Add SLNo Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster Add Time1 Varchar(50) ", False)

        ' tblSalesMaster is altered before its two copies, and all of this happens before the
        ' existence check further down. A copy made later with Select Into therefore already
        ' carries the added columns.
        getSQLResultImport("Alter Table tblSalesMaster2 Add Cases Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster2 Add Totcases Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster2 Add DL Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster2 Add TIN Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster2 Add SLNo Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster2 Add Time1 Varchar(50) ", False)

        getSQLResultImport("Alter Table tblSalesMaster3 Add Cases Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster3 Add Totcases Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster3 Add DL Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster3 Add TIN Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster3 Add SLNo Varchar(50) ", False)
        getSQLResultImport("Alter Table tblSalesMaster3 Add Time1 Varchar(50) ", False)


        ' Company is added to all three sales detail tables because the Sales Details union reads
        ' it from each one.
        getSQLResultImport("Alter Table tblSalesDetails Add Company Varchar(100) ", False)
        getSQLResultImport("Alter Table tblSalesDetails2 Add Company Varchar(100) ", False)
        getSQLResultImport("Alter Table tblSalesDetails3 Add Company Varchar(100) ", False)

        ' TIN is read by the purchase master section. The dues day, product and hold columns are
        ' read by the dues section, where empty values are replaced.
        getSQLResultImport("Alter Table tblPurchaseMaster Add TIN Varchar(100) ", False)
        getSQLResultImport("Alter Table tblDuesMaster Add Holds Varchar(10) ", False)
        getSQLResultImport("Alter Table tblDuesMaster Add DrDays Varchar(10) ", False)
        getSQLResultImport("Alter Table tblDuesMaster Add DrProduct Varchar(10) ", False)
        getSQLResultImport("Alter Table tblDuesMaster Add CrDays Varchar(10) ", False)
        getSQLResultImport("Alter Table tblDuesMaster Add CrProduct Varchar(10) ", False)

        ' The cash book gets the same day and product columns plus Disc, all read by the CashBook
        ' section and set to 0 there when empty.
        getSQLResultImport("Alter Table tblCashBook Add DrDays Varchar(10) ", False)
        getSQLResultImport("Alter Table tblCashBook Add DrProduct Varchar(10) ", False)
        getSQLResultImport("Alter Table tblCashBook Add CrDays Varchar(10) ", False)
        getSQLResultImport("Alter Table tblCashBook Add CrProduct Varchar(10) ", False)
        getSQLResultImport("Alter Table tblCashBook Add Disc Varchar(20) ", False)

        ' AdjInvNo and AdjInvDate are read by the credit and debit note master sections and
        ' written to BillNo and BillDate in the target.
        getSQLResultImport("Alter Table tblDebitNoteMaster Add AdjInvNo Varchar(20) ", False)
        getSQLResultImport("Alter Table tblDebitNoteMaster Add AdjInvDate Varchar(20) ", False)
        getSQLResultImport("Alter Table tblCreditNoteMaster Add AdjInvNo Varchar(20) ", False)
        getSQLResultImport("Alter Table tblCreditNoteMaster Add AdjInvDate Varchar(20) ", False)

        ' Every field is held as a string, amounts and dates included. Arithmetic such as the VAT
        ' sums goes through Val, and the result turns back into text when assigned.
        Dim strAccountCode, strAccountNo, strAcGroup, strAddFright, strAddFrightAmt, strAddress1, strAddress2, strAdjInvDate, strAdjInvNo, strAdjust, strAdjustType, strAllowInInv, strAmount, strAreaSL As String
        Dim strBank, strBatchId, strBatchInInv, strBatchMark, strBatchNo, strBatchToPrint, strBillingOn, strBillsForLocking, strCases, strCashDisc, strCategory, strChqDate, strChqNo, strCity, strCompany, strFirmName, strComposition As String
        Dim strContactNo, strContactNo1, strContactNo2, strCrAmount, strCreditAllow, strCreditDays, strCreditDisc, strCreditLimit, strCst, strCstAmt, strCstOn, strCstOnAmt, strCstValue, strCurrBal, strCustomerDisc As String
        Dim strDate1, strDateTime1, strDateTime2, strDeleteMode, strDetailsFrom, strDiscAllow, strDiscAmt, strDiscOnAmt, strDiscValue, strDistric, strDLNo, strDrAmount, strDueDate, strDuesId, strEmail As String
        Dim strExice, strExiceAmt, strExiceOn, strExiceOnAmt, strExiceValue, strExp, strFaxNo, strFlatRate, strFree, strFullSale, strGodown, strGroupp, strHighlight, strHistory, strHolds As String
        Dim strInvMode, strInvNo, strInvoiceNo, strInvVat, strInWords, strItems, strLastRate, strLessCN, strLessCNAmt, strLockingDays, strLrDate, strLrNo, strMarzine, strMaxQty, strMinMarzine, strMinQty, strMrp As String
        Dim strNameToPrint, strNetRate, strOpeningDate, strOpeningQty, strPacking, strPackMark, strPackSlipNo, strPaybleAmount, strPaybleAt, strPaymentMode, strPermitNo, strPinCode, strPlus, strPrefix, strPrint As String
        Dim strProductCode, strProductId, strProductName, strProfit, strProfitAmount, strProprietor, strPTD, strPTR, strPTS, strPurchaseInvVat, strPurchaseRate, strPurNo, strQty, strRackNo, strRefrenceBy, strRemarks As String
        Dim strReturnMode, strRNo, strRoundOff, strRpl, strSalesDisc, strSalesMan, strSalesRate, strSalesScheme1, strSalesScheme2, strScheme1, strScheme2, strSchemePlus, strSeries, strShowItem, strSl, strSLNo As String
        Dim strSplDisc, strSplDiscAmt, strSplDiscOn, strSplDiscOnAmt, strSplDiscValue, strState, strStation, strStatus, strSurcharge, strSurchargeAmt, strSurchargeOn, strSurchargeOnAmt, strSurchargeValue As String
        Dim strTime1, strTIN, strTINNo, strTotal, strTransactionDate, strTransfer, strTransport, strType, strUnit, strVat, strVat12Value, strVat4Value, strVatAmt, strVatAmt12, strVatAmt4, strVatMark As String
        Dim strVatOn, strVatOn12, strVatOn4, strVatOnAmt, strVatOnAmt12, strVatOnAmt4, strVatValue, strVehicleNo As String

        ' Probes for tblSalesMaster2 by reading its first row. Any exception sends control to the
        ' Catch, whether the table is missing or has no rows so that Rows(0) fails.
        Try
            mytable = getSQLResultImport("Select InvNo from tblSalesMaster2", False)
            strInvNo = mytable.Rows(0).Item(0).ToString
        Catch ex As Exception
            ' Select Into copies both the structure and the rows of the base tables, and the two
            ' deletes then empty the copies. That leaves empty tables with the same columns, which
            ' the three-way unions below need.
            getSQLResultImport("Select * Into tblSalesMaster2 FROM tblSalesMaster", False)
            getSQLResultImport("Select * Into tblSalesDetails2 FROM tblSalesDetails", False)
            getSQLResultImport("Delete from tblSalesMaster2", False)
            getSQLResultImport("Delete from tblSalesDetails2", False)

        End Try

        ' Same probe and creation for the third sales master and details pair.
        Try
            mytable = getSQLResultImport("Select InvNo from tblSalesMaster3", False)
            strInvNo = mytable.Rows(0).Item(0).ToString
        Catch ex As Exception
            getSQLResultImport("Select * Into tblSalesMaster3 FROM tblSalesMaster", False)
            getSQLResultImport("Select * Into tblSalesDetails3 FROM tblSalesDetails", False)
            getSQLResultImport("Delete from tblSalesMaster3", False)
            getSQLResultImport("Delete from tblSalesDetails3", False)

        End Try

        ' The firm name comes from the first row of tblCompany and decides the firm-specific cases
        ' in the product and sales detail sections. The table must hold at least one row, or
        ' Rows(0) throws and the import stops here, after the deletes.
        mytable = getSQLResultImport("select FirmName from tblCompany", False)
        strFirmName = mytable.Rows(0).Item(0).ToString

        ' ===================== Group General Import ========================


        TableName = "(General Master)"
        ' TableName is shared state set before each section; nothing in this class reads it.
        ' General master rows are read in Id order, so the new codes are inserted in the same
        ' order.
        StrQuery = "select Id,Name,Groupp from tblGeneralMaster order by Id"
        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1
            strId = mytable.Rows(i).Item("Id").ToString
            Name = mytable.Rows(i).Item("Name").ToString
            strGroupp = mytable.Rows(i).Item("Groupp").ToString
            ' Replaces the first character with G00, so G123 becomes G00123; the other sections
            ' pad account, product and batch codes in a similar way.
            strId = "G00" & Mid(strId, 2, strId.Length)
            ' Name is not declared in this method; it only carries the row's name into this
            ' INSERT.
            StrQuery = "insert into tblGeneralMaster(Id,Name,Groupp) values('" & SqlText(strId) & "','" & SqlText(Name) & "','" & SqlText(strGroupp) & "')"
            getSQLResultSelf(StrQuery, False)

        Next


        ' ===================== Product Master Import ========================

        TableName = "(Product Master)"
        ' Product rows are read in ProductId order, so inserts follow the source order.
        StrQuery = "select Groupp,ProductId,ProductCode,ProductName,Company,Composition,Unit,Packing,DiscAllow,ShowItem,MinMarzine,RackNo,Cases,Highlight,InvVat,PurchaseInvVat,MinQty,MaxQty,AllowInInv,OpeningDate,DeleteMode,DateTime1 from tblProductMaster order by ProductId"
        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1
            strGroupp = mytable.Rows(i).Item("Groupp").ToString
            strProductId = mytable.Rows(i).Item("ProductId").ToString
            strProductCode = mytable.Rows(i).Item("ProductCode").ToString
            strProductName = mytable.Rows(i).Item("ProductName").ToString
            strCompany = mytable.Rows(i).Item("Company").ToString
            strComposition = mytable.Rows(i).Item("Composition").ToString
            strUnit = mytable.Rows(i).Item("Unit").ToString
            strPacking = mytable.Rows(i).Item("Packing").ToString
            strDiscAllow = mytable.Rows(i).Item("DiscAllow").ToString
            strShowItem = mytable.Rows(i).Item("ShowItem").ToString
            strMinMarzine = mytable.Rows(i).Item("MinMarzine").ToString
            strRackNo = mytable.Rows(i).Item("RackNo").ToString
            strCases = mytable.Rows(i).Item("Cases").ToString
            strHighlight = mytable.Rows(i).Item("Highlight").ToString
            strInvVat = mytable.Rows(i).Item("InvVat").ToString
            strPurchaseInvVat = mytable.Rows(i).Item("PurchaseInvVat").ToString
            strMinQty = mytable.Rows(i).Item("MinQty").ToString
            strMaxQty = mytable.Rows(i).Item("MaxQty").ToString
            strAllowInInv = mytable.Rows(i).Item("AllowInInv").ToString
            strOpeningDate = mytable.Rows(i).Item("OpeningDate").ToString
            strDeleteMode = mytable.Rows(i).Item("DeleteMode").ToString
            strDateTime1 = mytable.Rows(i).Item("DateTime1").ToString

            ' Length is compared with the string "6", which Visual Basic converts to a number. A
            ' six-character code such as P12345 becomes P0012345, and any other length gets P000,
            ' so P1234 becomes P0001234; both results are eight characters. Seven-character or
            ' longer codes also take the P000 branch and grow past eight.
            If strProductId.Length = "6" Then
                strProductId = "P00" & Mid(strProductId, 2, strProductId.Length)
            Else
                strProductId = "P000" & Mid(strProductId, 2, strProductId.Length)
            End If

            ' Status, DiscAllow and AllowInInv get these fixed values for every imported product,
            ' whatever was read from the source just above.
            strStatus = "Show"
            strDiscAllow = "Yes"
            strAllowInInv = "Yes"
            ' For two specific firm names, the source's Company value becomes the group and
            ' Company is written empty.
            If strFirmName = "DEMO TIMBER MART" Or strFirmName = "EXAMPLE BUILDING SUPPLIES" Then
                strGroupp = strCompany
                strCompany = ""
            End If


            ' InvVat goes to SalesVAT, PurchaseInvVat to PurchaseVat and Cases to CBPack. The
            ' update and delete user names are blank, Category is Goods, and GST and Cess start at
            ' 0.00. UIdNew and UNameNew take the current UserId and UserName.
            StrQuery = "insert into tblProductMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,Groupp,ProductId,ProductCode,ProductName,Company,Composition,Unit,Packing,DiscAllow,Status,SalesVAT,PurchaseVat,RackNo,CBPack,Highlight,MinQty,MaxQty,AllowInInv,MinMarzine,OpeningDate,Category,GST,Cess) values( '" & SqlText(UserId) & "','" & SqlText(UserName) & "','" & "','" & "','" & SqlText(strGroupp) & "','" & SqlText(strProductId) & "','" & SqlText(strProductCode) & "','" & SqlText(strProductName) & "','" & SqlText(strCompany) & "','" & SqlText(strComposition) & "','" & SqlText(strUnit) & "','" & SqlText(strPacking) & "','" & SqlText(strDiscAllow) & "','" & SqlText(strStatus) & "','" & SqlText(strInvVat) & "','" & SqlText(strPurchaseInvVat) & "','" & SqlText(strRackNo) & "','" & SqlText(strCases) & "','" & SqlText(strHighlight) & "','" & SqlText(strMinQty) & "','" & SqlText(strMaxQty) & "','" & SqlText(strAllowInInv) & "','" & SqlText(strMinMarzine) & "','" & SqlText(strOpeningDate) & "','" & "Goods" & "','" & "0.00" & "','" & "0.00" & "')"
            getSQLResultSelf(StrQuery, False)
        Next

        ' ===================== Stock Master Import ========================

        TableName = "(Stock Master)"
        ' Stock batches are read in BatchId order.
        StrQuery = "select DetailsFrom,PurNo,Sl,BatchId,ProductId,ProductName,BatchNo,Exp,OpeningQty,Mrp,Ptd,PTs,Ptr,PurchaseRate,Marzine,Scheme1,Scheme2,SalesDisc,SalesScheme1,SalesScheme2,Cst,Surcharge,Exice,NetRate,Godown,BatchInInv,OpeningDate,FullSale,DeleteMode,Disc from tblStockMaster order by BatchId"
        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1
            strDetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
            strPurNo = mytable.Rows(i).Item("PurNo").ToString
            strSl = mytable.Rows(i).Item("Sl").ToString
            strBatchId = mytable.Rows(i).Item("BatchId").ToString
            strProductId = mytable.Rows(i).Item("ProductId").ToString
            strProductName = mytable.Rows(i).Item("ProductName").ToString
            strBatchNo = mytable.Rows(i).Item("BatchNo").ToString
            strExp = mytable.Rows(i).Item("Exp").ToString
            strOpeningQty = mytable.Rows(i).Item("OpeningQty").ToString
            ' DataRow lookups by name fall back to a case-insensitive match, so MRP, PTD, PTS and
            ' PTR find the Mrp, Ptd, PTs and Ptr columns named in the select list.
            strMrp = mytable.Rows(i).Item("MRP").ToString
            strPTD = mytable.Rows(i).Item("PTD").ToString
            strPTS = mytable.Rows(i).Item("PTS").ToString
            strPTR = mytable.Rows(i).Item("PTR").ToString
            strPurchaseRate = mytable.Rows(i).Item("PurchaseRate").ToString
            strMarzine = mytable.Rows(i).Item("Marzine").ToString
            strScheme1 = mytable.Rows(i).Item("Scheme1").ToString
            strScheme2 = mytable.Rows(i).Item("Scheme2").ToString
            strSalesDisc = mytable.Rows(i).Item("SalesDisc").ToString
            strSalesScheme1 = mytable.Rows(i).Item("SalesScheme1").ToString
            strSalesScheme2 = mytable.Rows(i).Item("SalesScheme2").ToString
            strCst = mytable.Rows(i).Item("Cst").ToString
            strSurcharge = mytable.Rows(i).Item("Surcharge").ToString
            strExice = mytable.Rows(i).Item("Exice").ToString
            strNetRate = mytable.Rows(i).Item("NetRate").ToString
            strGodown = mytable.Rows(i).Item("Godown").ToString
            strBatchInInv = mytable.Rows(i).Item("BatchInInv").ToString
            strOpeningDate = mytable.Rows(i).Item("OpeningDate").ToString
            strFullSale = mytable.Rows(i).Item("FullSale").ToString
            strDeleteMode = mytable.Rows(i).Item("DeleteMode").ToString
            strDisc = mytable.Rows(i).Item("Disc").ToString

            ' The batch prefix is chosen by the product code's length, not the batch code's. With
            ' a six-character product code the batch gets B0 plus everything after its first
            ' character; otherwise it gets B000. So B12345 becomes B012345 or B00012345. The
            ' sales, purchase and note line sections repeat this exact rule, so their batch codes
            ' match these stock rows.
            If strProductId.Length = "6" Then
                strProductId = "P00" & Mid(strProductId, 2, strProductId.Length)
                strBatchId = "B0" & Mid(strBatchId, 2, strBatchId.Length)
            Else
                strProductId = "P000" & Mid(strProductId, 2, strProductId.Length)
                strBatchId = "B000" & Mid(strBatchId, 2, strBatchId.Length)
            End If
            ' An empty discount becomes 0, so this section never writes an empty Disc.
            If strDisc = "" Then strDisc = "0"
            ' With chkExpiry ticked, an existing expiry is parsed by CDate and rewritten as day,
            ' short month name and two-digit year, and an empty one gets the fixed literal. With
            ' the box clear, every batch gets that literal. CDate follows the current culture and
            ' throws on text it cannot read as a date, which stops the import.
            If chkExpiry.Checked = True Then
                If strExp = "" Then
                    strExp = "01/01/2020"
                Else
                    strExp = Format(CDate(strExp), "dd-MMM-yy")
                End If
            Else
                strExp = "01/01/2020"
            End If

            ' PTD, PTS and PTR land in SRateA, SRateB and SRateC, the same A-B-C order the
            ' billing-on mapping uses in the account and sales sections. BatchNo goes to BatchNo1,
            ' while Company and BatchNo2 are written empty.
            StrQuery = "insert into tblStockMaster(DetailsFrom,BatchId,Company,ProductId,ProductName,BatchNo1,BatchNo2,Exp,Mrp,SRateA,SRateB,SRateC,PurchaseRate,Marzine,Scheme1,Scheme2,SalesDisc,SalesScheme1,SalesScheme2,Disc,Cst,Exice,Surcharge,NetRate,Godown,BatchInInv,OpeningQty,OpeningDate) values( '" & SqlText(strDetailsFrom) & "','" & SqlText(strBatchId) & "','" & "" & "','" & SqlText(strProductId) & "','" & SqlText(strProductName) & "','" & SqlText(strBatchNo) & "','" & "','" & SqlText(strExp) & "','" & SqlText(strMrp) & "','" & SqlText(strPTD) & "','" & SqlText(strPTS) & "','" & SqlText(strPTR) & "','" & SqlText(strPurchaseRate) & "','" & SqlText(strMarzine) & "','" & SqlText(strScheme1) & "','" & SqlText(strScheme2) & "','" & SqlText(strSalesDisc) & "','" & SqlText(strSalesScheme1) & "','" & SqlText(strSalesScheme2) & "','" & SqlText(strDisc) & "','" & SqlText(strCst) & "','" & SqlText(strExice) & "','" & SqlText(strSurcharge) & "','" & SqlText(strNetRate) & "','" & SqlText(strGodown) & "','" & SqlText(strBatchInInv) & "','" & SqlText(strOpeningQty) & "','" & SqlText(strOpeningDate) & "')"
            getSQLResultSelf(StrQuery, False)
        Next

        ' ===================== Account Master Import ========================

        TableName = "(Account Master)"
        ' Accounts are read in AccountNo order.
        StrQuery = "select AccountNo,AccountCode,AccountName,Prefix,Type,NameToPrint,Proprietor,Groupp,Status,BillingOn,Station,SalesMan,CreditAllow,DLNo,TINNo,CST,CashDisc,CreditDisc,Address1,Address2,City,Distric,State,PinCode,RefrenceBy,History,ContactNo1,ContactNo2,ContactNo3,FaxNo,Email,CreditLimit,CreditDays,LockingDays,BillsForLocking,Bank,Transport,VehicleNo,ContactNo,OpeningDate,DeleteMode,DateTime1,AreaSL,Marzine,LastRate  from tblAccountMaster order by AccountNo"
        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1

            strAccountNo = mytable.Rows(i).Item("AccountNo").ToString
            strAccountCode = mytable.Rows(i).Item("AccountCode").ToString
            strAccountName = mytable.Rows(i).Item("AccountName").ToString
            strPrefix = mytable.Rows(i).Item("Prefix").ToString
            strType = mytable.Rows(i).Item("Type").ToString
            strNameToPrint = mytable.Rows(i).Item("NameToPrint").ToString
            strProprietor = mytable.Rows(i).Item("Proprietor").ToString
            strGroupp = mytable.Rows(i).Item("Groupp").ToString
            strStatus = mytable.Rows(i).Item("Status").ToString
            strBillingOn = mytable.Rows(i).Item("BillingOn").ToString
            strStation = mytable.Rows(i).Item("Station").ToString
            strSalesMan = mytable.Rows(i).Item("SalesMan").ToString
            strCreditAllow = mytable.Rows(i).Item("CreditAllow").ToString
            strDLNo = mytable.Rows(i).Item("DLNo").ToString
            strTINNo = mytable.Rows(i).Item("TINNo").ToString
            strCst = mytable.Rows(i).Item("CST").ToString
            strCashDisc = mytable.Rows(i).Item("CashDisc").ToString
            strCreditDisc = mytable.Rows(i).Item("CreditDisc").ToString
            strAddress1 = mytable.Rows(i).Item("Address1").ToString
            strAddress2 = mytable.Rows(i).Item("Address2").ToString
            strCity = mytable.Rows(i).Item("City").ToString
            strDistric = mytable.Rows(i).Item("Distric").ToString
            strState = mytable.Rows(i).Item("State").ToString
            strPinCode = mytable.Rows(i).Item("PinCode").ToString
            strRefrenceBy = mytable.Rows(i).Item("RefrenceBy").ToString
            strHistory = mytable.Rows(i).Item("History").ToString
            strContactNo1 = mytable.Rows(i).Item("ContactNo1").ToString
            strContactNo2 = mytable.Rows(i).Item("ContactNo2").ToString
            strContactNo3 = mytable.Rows(i).Item("ContactNo3").ToString
            strFaxNo = mytable.Rows(i).Item("FaxNo").ToString
            strEmail = mytable.Rows(i).Item("Email").ToString
            strCreditLimit = mytable.Rows(i).Item("CreditLimit").ToString
            strCreditDays = mytable.Rows(i).Item("CreditDays").ToString
            strLockingDays = mytable.Rows(i).Item("LockingDays").ToString
            strBillsForLocking = mytable.Rows(i).Item("BillsForLocking").ToString
            strBank = mytable.Rows(i).Item("Bank").ToString
            strTransport = mytable.Rows(i).Item("Transport").ToString
            strVehicleNo = mytable.Rows(i).Item("VehicleNo").ToString
            strContactNo = mytable.Rows(i).Item("ContactNo").ToString
            strOpeningDate = mytable.Rows(i).Item("OpeningDate").ToString
            strDeleteMode = mytable.Rows(i).Item("DeleteMode").ToString
            strDateTime1 = mytable.Rows(i).Item("DateTime1").ToString
            strAreaSL = mytable.Rows(i).Item("AreaSL").ToString
            ' Val keeps only the leading number: 12.5 stays 12.5, text that does not start with a
            ' number gives 0, and the Double result is stored back as a string.
            strMarzine = Val(mytable.Rows(i).Item("Marzine").ToString)
            strLastRate = mytable.Rows(i).Item("LastRate").ToString

            ' Replaces the first character with A00, so A12345 becomes A0012345. Every later
            ' section applies the same rule to the AccountNo it reads, so dues, cash, sales,
            ' purchase and note rows point at these accounts.
            strAccountNo = "A00" & Mid(strAccountNo, 2, strAccountNo.Length)
            ' Maps the old rate names to the new price levels: PTD to Sales Rate A, PTS to B, PTR
            ' to C, and anything else, an empty value included, to A.
            If strBillingOn = "PTD" Then
                strBillingOn = "Sales Rate A"
            ElseIf strBillingOn = "PTS" Then
                strBillingOn = "Sales Rate B"
            ElseIf strBillingOn = "PTR" Then
                strBillingOn = "Sales Rate C"
            Else
                strBillingOn = "Sales Rate A"
            End If

            ' Every imported account is set to Show, whatever its source status. The insert writes
            ' Partner empty and BillingType as Intrastate.
            strStatus = "Show"
            StrQuery = "insert into tblAccountMaster(AccountNo,AccountCode,AccountName,Prefix,Type,NameToPrint,Proprietor,Partner,Groupp,Status,BillingOn,Station,SalesMan,CreditAllow,DlNo,TinNo,Cst,CashDisc,CreditDisc,Address1,Address2,City,Distric,State,Pincode,RefrenceBy,History,ContactNo1,ContactNo2,ContactNo3,Faxno,Email,CreditDays,CreditLimit,LockingDays,BillsForLocking,Bank,Transport,VehicleNo,ContactNo,OpeningDate,AreaSl,Marzine,LastRate,BillingType) values('" & SqlText(strAccountNo) & "','" & SqlText(strAccountCode) & "','" & SqlText(strAccountName) & "','" & SqlText(strPrefix) & "','" & SqlText(strType) & "','" & SqlText(strNameToPrint) & "','" & SqlText(strProprietor) & "','','" & SqlText(strGroupp) & "','" & SqlText(strStatus) & "','" & SqlText(strBillingOn) & "','" & SqlText(strStation) & "','" & SqlText(strSalesMan) & "','" & SqlText(strCreditAllow) & "','" & SqlText(strDLNo) & "','" & SqlText(strTINNo) & "','" & SqlText(strCst) & "','" & SqlText(strCashDisc) & "','" & SqlText(strCreditDisc) & "','" & SqlText(strAddress1) & "','" & SqlText(strAddress2) & "','" & SqlText(strCity) & "','" & SqlText(strDistric) & "','" & SqlText(strState) & "','" & SqlText(strPinCode) & "','" & SqlText(strRefrenceBy) & "','" & SqlText(strHistory) & "','" & SqlText(strContactNo1) & "','" & SqlText(strContactNo2) & "','" & SqlText(strContactNo3) & "','" & SqlText(strFaxNo) & "','" & SqlText(strEmail) & "','" & SqlText(strCreditDays) & "','" & SqlText(strCreditLimit) & "','" & SqlText(strLockingDays) & "','" & SqlText(strBillsForLocking) & "','" & SqlText(strBank) & "','" & SqlText(strTransport) & "','" & SqlText(strVehicleNo) & "','" & SqlText(strContactNo) & "','" & SqlText(strOpeningDate) & "','" & SqlText(strAreaSL) & "','" & SqlText(strMarzine) & "','" & SqlText(strLastRate) & "','" & "Intrastate" & "')"
            getSQLResultSelf(StrQuery, False)
        Next

        ' ===================== Dues Import ========================


        TableName = "(Dues Master)"
        ' Dues rows are read by DuesId, then Dated. New codes are handed out in this order, so the
        ' old sequence survives in the new numbering.
        StrQuery = "select AccountNo,AccountName,DetailsFrom,DuesId,InvoiceNo,Dated,DueDate,DrAmount,CrAmount,Remarks,TransactionDate,Holds,CrDays,CrProduct,DrDays,DrProduct from tblDuesMaster order by DuesId,Dated"
        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1

            strAccountNo = mytable.Rows(i).Item("AccountNo").ToString
            strAccountName = mytable.Rows(i).Item("AccountName").ToString
            strDetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
            strDuesId = mytable.Rows(i).Item("DuesId").ToString
            strInvoiceNo = mytable.Rows(i).Item("InvoiceNo").ToString
            ' Dated is parsed and rewritten as day, short month name and two-digit year. An empty
            ' or unreadable value makes CDate throw, which stops the import.
            strDated = Format(CDate(mytable.Rows(i).Item("Dated").ToString), "dd-MMM-yy")
            strDueDate = mytable.Rows(i).Item("DueDate").ToString
            strDrAmount = mytable.Rows(i).Item("DrAmount").ToString
            strCrAmount = mytable.Rows(i).Item("CrAmount").ToString
            strRemarks = mytable.Rows(i).Item("Remarks").ToString
            strTransactionDate = mytable.Rows(i).Item("TransactionDate").ToString
            strHolds = mytable.Rows(i).Item("Holds").ToString
            strCrDays = mytable.Rows(i).Item("CrDays").ToString
            strCrProduct = mytable.Rows(i).Item("CrProduct").ToString
            strDrDays = mytable.Rows(i).Item("DrDays").ToString
            strDrProduct = mytable.Rows(i).Item("DrProduct").ToString
            ' Empty day and product counters default to 0. An empty due date falls back to the
            ' already reformatted Dated, and an empty Holds flag becomes N.
            If strCrProduct = "" Then
                strCrProduct = "0"
            End If
            If strCrDays = "" Then
                strCrDays = "0"
            End If
            If strDrProduct = "" Then
                strDrProduct = "0"
            End If
            If strDrDays = "" Then
                strDrDays = "0"
            End If
            If strDueDate = "" Then
                strDueDate = strDated
            End If
            If strHolds = "" Then
                strHolds = "N"
            End If


            ' Same A00 padding as the account master, so each due points at the imported account.
            strAccountNo = "A00" & Mid(strAccountNo, 2, strAccountNo.Length)
            ' The source DuesId is discarded. AutoCodeDuesId leaves the next code in Var1, which
            ' the insert on the next line reads. Each call reads max(DuesId) again, so the code
            ' follows the highest code stored at that moment.
            AutoCodeDuesId()
            ' Column names change here: DetailsFrom goes to DF, InvoiceNo to InvNo, DrAmount and
            ' CrAmount to Debit and Credit, and TransactionDate to OpDate.
            StrQuery = "insert into tblDuesMaster(AccountNo,AccountName,DF,DuesId,InvNo,Dated,DueDate,Debit,Credit,Remarks,OpDate,Holds,CrDays,CrProduct,DrDays,DrProduct) values('" & SqlText(strAccountNo) & "','" & SqlText(strAccountName) & "','" & SqlText(strDetailsFrom) & "','" & SqlText(Var1) & "','" & SqlText(strInvoiceNo) & "','" & SqlText(strDated) & "','" & SqlText(strDueDate) & "','" & SqlText(strDrAmount) & "','" & SqlText(strCrAmount) & "','" & SqlText(strRemarks) & "','" & SqlText(strTransactionDate) & "','" & SqlText(strHolds) & "','" & SqlText(strCrDays) & "','" & SqlText(strCrProduct) & "','" & SqlText(strDrDays) & "','" & SqlText(strDrProduct) & "')"
            getSQLResultSelf(StrQuery, False)
        Next

        ' ===================== CashBook Import ========================


        TableName = "(Cash Book)"
        ' Cash-book rows are read in RNo order; RNo itself is replaced by a new EntryNo.
        StrQuery = "select DetailsFrom,RNo,Date1,Category,AccountNo,AccountName,Address,PaymentMode,Bank,PaybleAt,ChqNo,ChqDate,DrAmount,CrAmount,Remarks,AcGroup,Disc,CrDays,CrProduct,DrDays,DrProduct  from tblCashBook order by RNO"
        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1

            strDetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
            strRNo = mytable.Rows(i).Item("RNo").ToString
            strDate1 = mytable.Rows(i).Item("Date1").ToString
            strCategory = mytable.Rows(i).Item("Category").ToString
            strAccountNo = mytable.Rows(i).Item("AccountNo").ToString
            strAccountName = mytable.Rows(i).Item("AccountName").ToString
            strAddress = mytable.Rows(i).Item("Address").ToString
            strPaymentMode = mytable.Rows(i).Item("PaymentMode").ToString
            strBank = mytable.Rows(i).Item("Bank").ToString
            strPaybleAt = mytable.Rows(i).Item("PaybleAt").ToString
            strChqNo = mytable.Rows(i).Item("ChqNo").ToString
            strChqDate = mytable.Rows(i).Item("ChqDate").ToString
            strDrAmount = mytable.Rows(i).Item("DrAmount").ToString
            strCrAmount = mytable.Rows(i).Item("CrAmount").ToString
            strRemarks = mytable.Rows(i).Item("Remarks").ToString
            strAcGroup = mytable.Rows(i).Item("AcGroup").ToString
            strDisc = mytable.Rows(i).Item("Disc").ToString
            strCrDays = mytable.Rows(i).Item("CrDays").ToString
            strCrProduct = mytable.Rows(i).Item("CrProduct").ToString
            strDrDays = mytable.Rows(i).Item("DrDays").ToString
            strDrProduct = mytable.Rows(i).Item("DrProduct").ToString
            ' Empty day, product and discount fields default to 0 before the insert.
            If strCrProduct = "" Then
                strCrProduct = "0"
            End If
            If strCrDays = "" Then
                strCrDays = "0"
            End If
            If strDrProduct = "" Then
                strDrProduct = "0"
            End If
            If strDrDays = "" Then
                strDrDays = "0"
            End If
            If strDisc = "" Then
                strDisc = "0"
            End If
            ' Same A00 padding as the account master.
            strAccountNo = "A00" & Mid(strAccountNo, 2, strAccountNo.Length)
            ' The new entry number goes into Var1, which the insert reads straight away.
            AutoCodeCashBookId()

            ' PaymentMode goes to Mode and Remarks to Remarks1. BankCharges is 0.00, and the three
            ' adjust-bank fields and Remarks2 are written empty.
            StrQuery = "insert into tblCashBook(EntryNo,Dated,AcGroup,AcNo, AcName,Address,Mode,Bank,ChqNo,ChqDate,BankCharges,AdjustBankNo,AdjustInBank,BankGroup,Debit,Credit,Disc,Remarks1,Remarks2,CrDays,CrProduct,DrDays,DrProduct) values('" & SqlText(Var1) & "','" & SqlText(strDate1) & "','" & SqlText(strAcGroup) & "','" & SqlText(strAccountNo) & "','" & SqlText(strAccountName) & "','" & SqlText(strAddress) & "','" & SqlText(strPaymentMode) & "','" & SqlText(strBank) & "','" & SqlText(strChqNo) & "','" & SqlText(strChqDate) & "','" & "0.00" & "','" & "" & "','" & "" & "','" & "" & "', '" & SqlText(strDrAmount) & "', '" & SqlText(strCrAmount) & "','" & SqlText(strDisc) & "','" & SqlText(strRemarks) & "','" & "" & "','" & SqlText(strCrDays) & "','" & SqlText(strCrProduct) & "','" & SqlText(strDrDays) & "','" & SqlText(strDrProduct) & "')"
            getSQLResultSelf(StrQuery, False)
        Next

        ' ===================== CashBook Bank Transaction For Sundry Debtor & Creditor ========================

        Try
            ' Reading the first RNo checks that tblTransaction exists and has rows; if not, the
            ' query or Rows(0) fails and the Catch below handles it. Transaction rows are written
            ' to tblCashBook with the same layout as ordinary cash entries.
            mytable = getSQLResultImport("Select RNo from tblTransaction", False)
            strRNo = mytable.Rows(0).Item(0).ToString

            TableName = "(Transaction)"
            StrQuery = "select DetailsFrom,RNo,Date1,Category,AccountNo,AccountName,Address,PaymentMode,Bank,PaybleAt,ChqNo,ChqDate,DrAmount,CrAmount,Remarks,AcGroup  from tblTransaction order by RNO"
            mytable = getSQLResultImport(StrQuery, False)
            For i = 0 To mytable.Rows.Count - 1

                strDetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
                strRNo = mytable.Rows(i).Item("RNo").ToString
                strDate1 = mytable.Rows(i).Item("Date1").ToString
                strCategory = mytable.Rows(i).Item("Category").ToString
                strAccountNo = mytable.Rows(i).Item("AccountNo").ToString
                strAccountName = mytable.Rows(i).Item("AccountName").ToString
                strAddress = mytable.Rows(i).Item("Address").ToString
                strPaymentMode = mytable.Rows(i).Item("PaymentMode").ToString
                strBank = mytable.Rows(i).Item("Bank").ToString
                strPaybleAt = mytable.Rows(i).Item("PaybleAt").ToString
                strChqNo = mytable.Rows(i).Item("ChqNo").ToString
                strChqDate = mytable.Rows(i).Item("ChqDate").ToString
                strDrAmount = mytable.Rows(i).Item("DrAmount").ToString
                strCrAmount = mytable.Rows(i).Item("CrAmount").ToString
                strRemarks = mytable.Rows(i).Item("Remarks").ToString
                strAcGroup = mytable.Rows(i).Item("AcGroup").ToString
                ' Disc and the day and product fields are not in this select. These lines only set
                ' them to 0 when their current values are empty.
                If strDisc = "" Then strDisc = "0"
                If strCrProduct = "" Then
                    strCrProduct = "0"
                End If
                If strCrDays = "" Then
                    strCrDays = "0"
                End If
                If strDrProduct = "" Then
                    strDrProduct = "0"
                End If
                If strDrDays = "" Then
                    strDrDays = "0"
                End If
                ' Same A00 padding, so transaction rows point at the imported accounts.
                strAccountNo = "A00" & Mid(strAccountNo, 2, strAccountNo.Length)
                ' Each transaction row gets a fresh entry number, taken from the highest EntryNo
                ' stored when the call runs.
                AutoCodeCashBookId()

                StrQuery = "insert into tblCashBook(EntryNo,Dated,AcGroup,AcNo, AcName,Address,Mode,Bank,ChqNo,ChqDate,BankCharges,AdjustBankNo,AdjustInBank,BankGroup,Debit,Credit,Disc,Remarks1,Remarks2,CrDays,CrProduct,DrDays,DrProduct) values('" & SqlText(Var1) & "','" & SqlText(strDate1) & "','" & SqlText(strAcGroup) & "','" & SqlText(strAccountNo) & "','" & SqlText(strAccountName) & "','" & SqlText(strAddress) & "','" & SqlText(strPaymentMode) & "','" & SqlText(strBank) & "','" & SqlText(strChqNo) & "','" & SqlText(strChqDate) & "','" & "0.00" & "','" & "" & "','" & "" & "','" & "" & "', '" & SqlText(strDrAmount) & "', '" & SqlText(strCrAmount) & "','" & SqlText(strDisc) & "','" & SqlText(strRemarks) & "','" & "" & "','" & SqlText(strCrDays) & "','" & SqlText(strCrProduct) & "','" & SqlText(strDrDays) & "','" & SqlText(strDrProduct) & "')"
                getSQLResultSelf(StrQuery, False)
            Next
        Catch ex As Exception
            ' Any exception inside the Try, whether in the probe or during a row insert, lands
            ' here. The message shows only when chkErrorMessage is ticked, rows already inserted
            ' stay, and the import goes on with the bank section.
            If chkErrorMessage.Checked = True Then MsgBox("Transaction Table not available")
        End Try

        ' ===================== Bank Book Import ========================


        Try
            ' Same existence probe for tblBank; bank transfers also become cash-book entries.
            mytable = getSQLResultImport("Select RNo from tblBank", False)
            strRNo = mytable.Rows(0).Item(0).ToString

            TableName = "(Bank Transaction)"
            StrQuery = "select RNo,Date1,Groupp,BankAcNo,BankAc,Amount,Charges,AccountNo,AccountName,Address,Remarks,AcGroup  from tblBank order by RNO"
            mytable = getSQLResultImport(StrQuery, False)
            For i = 0 To mytable.Rows.Count - 1
                strRNo = mytable.Rows(i).Item("RNo").ToString
                strDate1 = mytable.Rows(i).Item("Date1").ToString
                strGroupp = mytable.Rows(i).Item("Groupp").ToString
                ' BankAcNo and BankAc are declared per row and are written to AdjustBankNo and
                ' AdjustInBank.
                Dim strBankAcNo As String = mytable.Rows(i).Item("BankAcNo").ToString
                Dim strBankAc As String = mytable.Rows(i).Item("BankAc").ToString
                strDrAmount = mytable.Rows(i).Item("Amount").ToString
                ' BankCharges is a shared variable, not a local; it carries the source Charges
                ' value into this row's insert.
                BankCharges = mytable.Rows(i).Item("Charges").ToString
                strAccountNo = mytable.Rows(i).Item("AccountNo").ToString
                strAccountName = mytable.Rows(i).Item("AccountName").ToString
                strAddress = mytable.Rows(i).Item("Address").ToString
                strRemarks = mytable.Rows(i).Item("Remarks").ToString
                strAcGroup = mytable.Rows(i).Item("AcGroup").ToString

                If strDisc = "" Then
                    strDisc = "0"
                End If
                If strCrProduct = "" Then
                    strCrProduct = "0"
                End If
                If strCrDays = "" Then
                    strCrDays = "0"
                End If
                If strDrProduct = "" Then
                    strDrProduct = "0"
                End If
                If strDrDays = "" Then
                    strDrDays = "0"
                End If

                ' Same A00 padding as elsewhere, followed by a fresh entry number in Var1.
                strAccountNo = "A00" & Mid(strAccountNo, 2, strAccountNo.Length)
                AutoCodeCashBookId()

                ' Every bank row is written with the mode NEFT, empty bank and cheque fields, and
                ' a Disc of 0.00.
                strPaymentMode = "NEFT"
                strBank = ""
                strChqNo = ""
                strChqDate = ""
                strDisc = "0.00"
                ' The single Amount lands on one side. For the Sundry Creditor group it stays the
                ' debit and credit is 0.00. For any other group it moves to credit, so 500 for a
                ' debtor is written as Debit 0.00 and Credit 500. The test uses the singular
                ' source spelling; the plural renames at the end run later and change only the
                ' target tables.
                If strAcGroup = "Sundry Creditor" Then
                    strCrAmount = "0.00"
                Else
                    strCrAmount = strDrAmount
                    strDrAmount = "0.00"
                End If

                ' Charges, bank account number, bank account and group fill BankCharges,
                ' AdjustBankNo, AdjustInBank and BankGroup; Remarks2 is empty.
                StrQuery = "insert into tblCashBook(EntryNo,Dated,AcGroup,AcNo, AcName,Address,Mode,Bank,ChqNo,ChqDate,BankCharges,AdjustBankNo,AdjustInBank,BankGroup,Debit,Credit,Disc,Remarks1,Remarks2,CrDays,CrProduct,DrDays,DrProduct) values('" & SqlText(Var1) & "','" & SqlText(strDate1) & "','" & SqlText(strAcGroup) & "','" & SqlText(strAccountNo) & "','" & SqlText(strAccountName) & "','" & SqlText(strAddress) & "','" & SqlText(strPaymentMode) & "','" & SqlText(strBank) & "','" & SqlText(strChqNo) & "','" & SqlText(strChqDate) & "','" & SqlText(BankCharges) & "','" & SqlText(strBankAcNo) & "','" & SqlText(strBankAc) & "','" & SqlText(strGroupp) & "', '" & SqlText(strDrAmount) & "', '" & SqlText(strCrAmount) & "','" & SqlText(strDisc) & "','" & SqlText(strRemarks) & "','" & "" & "','" & SqlText(strCrDays) & "','" & SqlText(strCrProduct) & "','" & SqlText(strDrDays) & "','" & SqlText(strDrProduct) & "')"
                getSQLResultSelf(StrQuery, False)

            Next

        Catch ex As Exception
            ' As with the transaction section, any failure here is reported only when
            ' chkErrorMessage is ticked, and the import goes on with the sales masters.
            If chkErrorMessage.Checked = True Then MsgBox("Bank Transaction Table not available")
        End Try

        ' ===================== Sales Master ========================

        TableName = "(Sales Master)"
        ' Union All joins the three sales masters into one list ordered by InvNo. This works only
        ' because the earlier steps made sure the second and third tables exist and carry every
        ' column named here.
        StrQuery = "select DetailsFrom, Series, PackSlipNo, Transfer, SLNO, InvNo, Dated, DueDate, InvMode, PermitNo, LrNo, LrDate, Transport, Cases,Totcases, BillingOn, CreditLimit, CreditAllow, LockingDays, SalesMan, AccountNo, AccountName, Address1, City, Items, Remarks, Total, CstOnAmt, CstAmt, SurchargeOnAmt, SurchargeAmt, ExiceOnAmt, ExiceAmt, VatOnAmt, VatAmt, CustomerDisc, DiscOnAmt, DiscAmt, SplDiscOnAmt, SplDiscAmt, LessCN, LessCNAmt, AddFright, AddFrightAmt, RoundOff, ProfitAmount, PaybleAmount, InWords, Print, VatOnAmt4M, VatAmt4M, VatOnAmt4, VatAmt4, VatOnAmt12, VatAmt12, Type, CurrBal, DeleteMode, DateTime1, DL, TIN,Time1 from tblSalesMaster Union All select DetailsFrom, Series, PackSlipNo, Transfer, SLNO, InvNo, Dated, DueDate, InvMode, PermitNo, LrNo, LrDate, Transport, Cases,Totcases, BillingOn, CreditLimit, CreditAllow, LockingDays, SalesMan, AccountNo, AccountName, Address1, City, Items, Remarks, Total, CstOnAmt, CstAmt, SurchargeOnAmt, SurchargeAmt, ExiceOnAmt, ExiceAmt, VatOnAmt, VatAmt, CustomerDisc, DiscOnAmt, DiscAmt, SplDiscOnAmt, SplDiscAmt, LessCN, LessCNAmt, AddFright, AddFrightAmt, RoundOff, ProfitAmount, PaybleAmount, InWords, Print, VatOnAmt4M, VatAmt4M, VatOnAmt4, VatAmt4, VatOnAmt12, VatAmt12, Type, CurrBal, DeleteMode, DateTime1, DL, TIN,Time1 from tblSalesMaster2 Union All select DetailsFrom, Series, PackSlipNo, Transfer, SLNO, InvNo, Dated, DueDate, InvMode, PermitNo, LrNo, LrDate, Transport, Cases,Totcases, BillingOn, CreditLimit, CreditAllow, LockingDays, SalesMan, AccountNo, AccountName, Address1, City, Items, Remarks, Total, CstOnAmt, CstAmt, SurchargeOnAmt, SurchargeAmt, ExiceOnAmt, ExiceAmt, VatOnAmt, VatAmt, CustomerDisc, DiscOnAmt, DiscAmt, SplDiscOnAmt, SplDiscAmt, LessCN, LessCNAmt, AddFright, AddFrightAmt, RoundOff, ProfitAmount, PaybleAmount, InWords, Print, VatOnAmt4M, VatAmt4M, VatOnAmt4, VatAmt4, VatOnAmt12, VatAmt12, Type, CurrBal, DeleteMode, DateTime1, DL, TIN,Time1 from tblSalesMaster3 order by InvNo"

        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1
            strDetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
            strSeries = mytable.Rows(i).Item("Series").ToString
            strPackSlipNo = mytable.Rows(i).Item("PackSlipNo").ToString
            strTransfer = mytable.Rows(i).Item("Transfer").ToString
            strSLNo = mytable.Rows(i).Item("SLNO").ToString

            strInvNo = mytable.Rows(i).Item("InvNo").ToString
            strDated = mytable.Rows(i).Item("Dated").ToString
            strDueDate = mytable.Rows(i).Item("DueDate").ToString
            strInvMode = mytable.Rows(i).Item("InvMode").ToString
            strPermitNo = mytable.Rows(i).Item("PermitNo").ToString
            strLrNo = mytable.Rows(i).Item("LrNo").ToString
            strLrDate = mytable.Rows(i).Item("LrDate").ToString
            strTransport = mytable.Rows(i).Item("Transport").ToString
            strCases = mytable.Rows(i).Item("Cases").ToString
            ' When Cases is empty, the value from TotCases is used instead.
            If strCases = "" Then
                strCases = mytable.Rows(i).Item("TotCases").ToString
            End If
            strBillingOn = mytable.Rows(i).Item("BillingOn").ToString
            ' CStr is used here instead of ToString, so a database NULL in CreditLimit or
            ' LockingDays makes it throw instead of giving an empty string.
            strCreditLimit = CStr(mytable.Rows(i).Item("CreditLimit"))
            strCreditAllow = mytable.Rows(i).Item("CreditAllow").ToString
            strLockingDays = CStr(mytable.Rows(i).Item("LockingDays"))
            strSalesMan = mytable.Rows(i).Item("SalesMan").ToString
            strAccountNo = mytable.Rows(i).Item("AccountNo").ToString
            strAccountName = mytable.Rows(i).Item("AccountName").ToString
            strAddress1 = mytable.Rows(i).Item("Address1").ToString
            strCity = mytable.Rows(i).Item("City").ToString
            strItems = mytable.Rows(i).Item("Items").ToString
            strRemarks = mytable.Rows(i).Item("Remarks").ToString
            strTotal = mytable.Rows(i).Item("Total").ToString
            strCstOnAmt = mytable.Rows(i).Item("CstOnAmt").ToString
            strCstAmt = mytable.Rows(i).Item("CstAmt").ToString
            strSurchargeOnAmt = mytable.Rows(i).Item("SurchargeOnAmt").ToString
            strSurchargeAmt = mytable.Rows(i).Item("SurchargeAmt").ToString
            strExiceOnAmt = mytable.Rows(i).Item("ExiceOnAmt").ToString
            strExiceAmt = mytable.Rows(i).Item("ExiceAmt").ToString
            strVatOnAmt = mytable.Rows(i).Item("VatOnAmt").ToString
            strVatAmt = mytable.Rows(i).Item("VatAmt").ToString
            strCustomerDisc = mytable.Rows(i).Item("CustomerDisc").ToString
            strDiscOnAmt = mytable.Rows(i).Item("DiscOnAmt").ToString
            strDiscAmt = mytable.Rows(i).Item("DiscAmt").ToString

            strSplDiscOnAmt = mytable.Rows(i).Item("SplDiscOnAmt").ToString
            strSplDiscAmt = mytable.Rows(i).Item("SplDiscAmt").ToString
            strLessCN = mytable.Rows(i).Item("LessCN").ToString
            strLessCNAmt = mytable.Rows(i).Item("LessCNAmt").ToString
            strAddFright = mytable.Rows(i).Item("AddFright").ToString
            strAddFrightAmt = mytable.Rows(i).Item("AddFrightAmt").ToString
            strRoundOff = mytable.Rows(i).Item("RoundOff").ToString
            strProfitAmount = mytable.Rows(i).Item("ProfitAmount").ToString
            strPaybleAmount = mytable.Rows(i).Item("PaybleAmount").ToString
            strInWords = mytable.Rows(i).Item("InWords").ToString

            strPrint = mytable.Rows(i).Item("Print").ToString
            ' The 4M and 4 columns are added into one figure: Val of 100.5 plus Val of 20 gives
            ' 120.5, stored as the text 120.5. Empty parts count as 0.
            strVatOnAmt4 = Val(mytable.Rows(i).Item("VatOnAmt4M").ToString) + Val(mytable.Rows(i).Item("VatOnAmt4").ToString)
            strVatAmt4 = Val(mytable.Rows(i).Item("VatAmt4M").ToString) + Val(mytable.Rows(i).Item("VatAmt4").ToString)
            strVatOnAmt12 = mytable.Rows(i).Item("VatOnAmt12").ToString
            strVatAmt12 = mytable.Rows(i).Item("VatAmt12").ToString
            strType = mytable.Rows(i).Item("Type").ToString
            strCurrBal = mytable.Rows(i).Item("CurrBal").ToString
            strDeleteMode = mytable.Rows(i).Item("DeleteMode").ToString
            ' DateTime1 is read into strDateTime2 here.
            strDateTime2 = mytable.Rows(i).Item("DateTime1").ToString
            strDL = mytable.Rows(i).Item("DL").ToString
            strTIN = mytable.Rows(i).Item("TIN").ToString
            strTime1 = mytable.Rows(i).Item("Time1").ToString

            ' Document types are renamed and the number's first character replaced to match. An
            ' Invoice numbered X00123 becomes a Tax Invoice numbered T00123. A Sales record
            ' becomes a Retail Invoice with an R prefix. Other types keep both their type and
            ' number.
            If strDetailsFrom = "Invoice" Then
                strDetailsFrom = "Tax Invoice"
                strInvNo = "T" & Mid(strInvNo, 2, strInvNo.Length)
            ElseIf strDetailsFrom = "Sales" Then
                strDetailsFrom = "Retail Invoice"
                strInvNo = "R" & Mid(strInvNo, 2, strInvNo.Length)
            End If
            If strBillingOn = "PTD" Then
                strBillingOn = "Sales Rate A"
            ElseIf strBillingOn = "PTS" Then
                strBillingOn = "Sales Rate B"
            ElseIf strBillingOn = "PTR" Then
                strBillingOn = "Sales Rate C"
            Else
                strBillingOn = "Sales Rate A"
            End If

            strAccountNo = "A00" & Mid(strAccountNo, 2, strAccountNo.Length)
            ' A missing date becomes today's date, turned into text in the current culture by the
            ' assignment to a string.
            If strDated = "" Then strDated = Today()
            If strDueDate = "" Then strDueDate = Today()

            ' InvNo is written to both InvNo and InvNo2. The merged 4 figures go into VAT slot 1,
            ' the 12 figures into slot 2, and slots 3 to 5 are zero. LessCN and AddFright map to
            ' LessAny and AddAny, and Station and A1 to A5 are blank.
            StrQuery = "Insert into tblSalesMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,DetailsFrom,Series,InvNo,InvNo2,Dated,DueDate,InvMode,PermitNo,LrNo,LrDate,Transport,Cases,Billingon,CreditAllow,CreditLimit,LockingDays ,Station,SalesMan,A1,A2,A3,A4,A5,AccountNo,AccountName,Address,City,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt,ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt,AddAny,AddAmt,RoundOff,ProfitAmount,PayableAmount,InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Type,CurrBal,DL,Tin,Time1) values('" & SqlText(UserId) & "','" & SqlText(UserName) & "','" & "" & "','" & "" & "','" & SqlText(strDetailsFrom) & "','" & SqlText(strSeries) & "','" & SqlText(strInvNo) & "','" & SqlText(strInvNo) & "','" & SqlText(strDated) & "','" & SqlText(strDueDate) & "','" & SqlText(strInvMode) & "','" & SqlText(strPermitNo) & "','" & SqlText(strLrNo) & "','" & SqlText(strLrDate) & "','" & SqlText(strTransport) & "','" & SqlText(strCases) & "','" & SqlText(strBillingOn) & "','" & SqlText(strCreditAllow) & "','" & SqlText(strCreditLimit) & "','" & SqlText(strLockingDays) & "','','" & SqlText(strSalesMan) & "','','','','','','" & SqlText(strAccountNo) & "','" & SqlText(strAccountName) & "','" & SqlText(strAddress1) & "','" & SqlText(strCity) & "','" & SqlText(strItems) & "','" & SqlText(strRemarks) & "','" & SqlText(strTotal) & "','" & SqlText(strCstOnAmt) & "','" & SqlText(strCstAmt) & "','" & SqlText(strSurchargeOnAmt) & "','" & SqlText(strSurchargeAmt) & "','" & SqlText(strExiceOnAmt) & "','" & SqlText(strExiceAmt) & "','" & SqlText(strVatOnAmt) & "','" & SqlText(strVatAmt) & "','" & SqlText(strCustomerDisc) & "','" & SqlText(strDiscOnAmt) & "','" & SqlText(strDiscAmt) & "','" & SqlText(strSplDiscOnAmt) & "','" & SqlText(strSplDiscAmt) & "','" & SqlText(strLessCN) & "','" & SqlText(strLessCNAmt) & "','" & SqlText(strAddFright) & "','" & SqlText(strAddFrightAmt) & "','" & SqlText(strRoundOff) & "','" & SqlText(strProfitAmount) & "','" & SqlText(strPaybleAmount) & "','" & SqlText(strInWords) & "','" & SqlText(strVatOnAmt4) & "','" & SqlText(strVatAmt4) & "','" & SqlText(strVatOnAmt12) & "','" & SqlText(strVatAmt12) & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & SqlText(strType) & "','" & SqlText(strCurrBal) & "','" & SqlText(strDL) & "','" & SqlText(strTIN) & "','" & SqlText(strTime1) & "')"
            getSQLResultSelf(StrQuery, False)
        Next

        ' ===================== Sales Purchase Details Import ========================


        TableName = "(Sales Details)"
        ' Detail lines from all three tables are ordered by InvNo, then Sl, so the lines of each
        ' document stay together and in order.
        StrQuery = "select DetailsFrom,Transfer,InvNo,Dated,AccountNo,AccountName,Sl,ProductId,ProductName,BatchId,BatchNo,Exp,Mrp,SalesRate,Qty,Free,Plus,RackNo,Cases,Highlight,Rpl,Scheme1,Scheme2,Amount,Godown,Cst,CstOn,CstValue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,FlatRate,Profit,VatOn4M,Vat4MValue,VatOn4,Vat4Value,VatOn12,Vat12Value,VatMark,PackMark,DeleteMode,DateTime1,BatchMark,SchemePlus,Company from tblSalesDetails Union All select DetailsFrom,Transfer,InvNo,Dated,AccountNo,AccountName,Sl,ProductId,ProductName,BatchId,BatchNo,Exp,Mrp,SalesRate,Qty,Free,Plus,RackNo,Cases,Highlight,Rpl,Scheme1,Scheme2,Amount,Godown,Cst,CstOn,CstValue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,FlatRate,Profit,VatOn4M,Vat4MValue,VatOn4,Vat4Value,VatOn12,Vat12Value,VatMark,PackMark,DeleteMode,DateTime1,BatchMark,SchemePlus,Company from tblSalesDetails2  Union All select DetailsFrom,Transfer,InvNo,Dated,AccountNo,AccountName,Sl,ProductId,ProductName,BatchId,BatchNo,Exp,Mrp,SalesRate,Qty,Free,Plus,RackNo,Cases,Highlight,Rpl,Scheme1,Scheme2,Amount,Godown,Cst,CstOn,CstValue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,FlatRate,Profit,VatOn4M,Vat4MValue,VatOn4,Vat4Value,VatOn12,Vat12Value,VatMark,PackMark,DeleteMode,DateTime1,BatchMark,SchemePlus,Company from tblSalesDetails3 order by InvNo,SL"

        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1
            strDetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
            strTransfer = mytable.Rows(i).Item("Transfer").ToString
            strInvNo = mytable.Rows(i).Item("InvNo").ToString
            strDated = mytable.Rows(i).Item("Dated").ToString
            strAccountNo = mytable.Rows(i).Item("AccountNo").ToString
            strAccountName = mytable.Rows(i).Item("AccountName").ToString
            ' Sl goes into the shared Var2 and is placed in the insert without quotes, so it must
            ' be valid as a bare number.
            Var2 = mytable.Rows(i).Item("Sl").ToString

            strProductId = mytable.Rows(i).Item("ProductId").ToString
            strProductName = mytable.Rows(i).Item("ProductName").ToString
            strBatchId = mytable.Rows(i).Item("BatchId").ToString
            strBatchNo = mytable.Rows(i).Item("BatchNo").ToString
            strExp = mytable.Rows(i).Item("Exp").ToString
            strMrp = mytable.Rows(i).Item("Mrp").ToString
            strSalesRate = mytable.Rows(i).Item("SalesRate").ToString
            strQty = mytable.Rows(i).Item("Qty").ToString
            strFree = mytable.Rows(i).Item("Free").ToString
            strPlus = mytable.Rows(i).Item("Plus").ToString
            strRackNo = mytable.Rows(i).Item("RackNo").ToString
            strCases = mytable.Rows(i).Item("Cases").ToString
            strHighlight = mytable.Rows(i).Item("Highlight").ToString
            strRpl = mytable.Rows(i).Item("Rpl").ToString
            strScheme1 = mytable.Rows(i).Item("Scheme1").ToString
            strScheme2 = mytable.Rows(i).Item("Scheme2").ToString
            strAmount = mytable.Rows(i).Item("Amount").ToString
            strGodown = mytable.Rows(i).Item("Godown").ToString
            strCst = mytable.Rows(i).Item("Cst").ToString
            strCstOn = mytable.Rows(i).Item("CstOn").ToString
            strCstValue = mytable.Rows(i).Item("CstValue").ToString
            strSurcharge = mytable.Rows(i).Item("Surcharge").ToString
            strSurchargeOn = mytable.Rows(i).Item("SurchargeOn").ToString
            strSurchargeValue = mytable.Rows(i).Item("SurchargeValue").ToString
            strExice = mytable.Rows(i).Item("Exice").ToString
            strExiceOn = mytable.Rows(i).Item("ExiceOn").ToString
            strExiceValue = mytable.Rows(i).Item("ExiceValue").ToString
            strVat = mytable.Rows(i).Item("Vat").ToString
            strVatOn = mytable.Rows(i).Item("VatOn").ToString
            strVatValue = mytable.Rows(i).Item("VatValue").ToString
            strDiscValue = mytable.Rows(i).Item("DiscValue").ToString
            strSplDisc = mytable.Rows(i).Item("SplDisc").ToString
            strSplDiscOn = mytable.Rows(i).Item("SplDiscOn").ToString
            strSplDiscValue = mytable.Rows(i).Item("SplDiscValue").ToString

            strBatchToPrint = mytable.Rows(i).Item("BatchToPrint").ToString
            strFlatRate = mytable.Rows(i).Item("FlatRate").ToString
            strProfit = mytable.Rows(i).Item("Profit").ToString
            ' Same merge of the 4M and 4 VAT columns as in the sales master section.
            strVatOn4 = Val(mytable.Rows(i).Item("VatOn4M").ToString) + Val(mytable.Rows(i).Item("VatOn4").ToString)
            strVat4Value = Val(mytable.Rows(i).Item("Vat4MValue").ToString) + Val(mytable.Rows(i).Item("Vat4Value").ToString)
            strVatOn12 = mytable.Rows(i).Item("VatOn12").ToString
            strVat12Value = mytable.Rows(i).Item("Vat12Value").ToString
            strVatMark = mytable.Rows(i).Item("VatMark").ToString
            strPackMark = mytable.Rows(i).Item("PackMark").ToString

            strDeleteMode = mytable.Rows(i).Item("DeleteMode").ToString
            strDateTime1 = mytable.Rows(i).Item("DateTime1").ToString
            strBatchMark = mytable.Rows(i).Item("BatchMark").ToString
            strSchemePlus = mytable.Rows(i).Item("SchemePlus").ToString
            strCompany = mytable.Rows(i).Item("Company").ToString

            If chkExpiry.Checked = True Then
                If strExp = "" Then
                    strExp = "01/01/2020"
                Else
                    strExp = Format(CDate(strExp), "dd-MMM-yy")
                End If
            Else
                strExp = "01/01/2020"
            End If


            ' This renaming must match the sales master section exactly, so each detail line still
            ' points at its renamed invoice number.
            If strDetailsFrom = "Invoice" Then
                strDetailsFrom = "Tax Invoice"
                strInvNo = "T" & Mid(strInvNo, 2, strInvNo.Length)
            ElseIf strDetailsFrom = "Sales" Then
                strDetailsFrom = "Retail Invoice"
                strInvNo = "R" & Mid(strInvNo, 2, strInvNo.Length)
            End If

            strAccountNo = "A00" & Mid(strAccountNo, 2, strAccountNo.Length)
            ' Same product and batch padding as the stock section, so each line refers to the new
            ' product and stock codes.
            If strProductId.Length = "6" Then
                strProductId = "P00" & Mid(strProductId, 2, strProductId.Length)
                strBatchId = "B0" & Mid(strBatchId, 2, strBatchId.Length)
            Else
                strProductId = "P000" & Mid(strProductId, 2, strProductId.Length)
                strBatchId = "B000" & Mid(strBatchId, 2, strBatchId.Length)
            End If

            ' For one specific firm name, the cases figure is moved to C1 and CB is written empty.
            ' For other firms this method never assigns strC1.
            If strFirmName = "SAMPLE TRADERS" Then
                strC1 = strCases
                strCases = ""
            End If

            ' Rate takes SalesRate, NetRate takes FlatRate and NetAmount is 0.00. Scheme1 and
            ' Scheme2 fill Bonus1 and Bonus2, and CB gets the cases figure. The merged VAT values
            ' fill slots 1 and 2, as in the master insert.
            StrQuery = "insert into tblSalesDetails(DetailsFrom,InvNo,Dated,AccountNo,AccountName,Sl,Groupp,Company,Composition,Unit,City,Station,SalesMan,ProductCode,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp,Mrp,Rate,Qty,Free,Plus,Rpl,RackNo,Size1,Size2,CbPack,CB,Highlight,Bonus1,Bonus2,SchemeDisc,Amount,Godown,Cst,CstOn,Cstvalue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,NetRate,NetAmount,Profit,VatOn1,VatValue1,VatOn2,VatValue2,VatOn3,VatValue3,VatOn4,VatValue4,VatOn5,VatValue5,VatMark,PackMark,BatchMark,SchemePlus,C1,C2,C3,C4,C5,Disc1,Disc2,Disc3,DiscMark,SizeMark) values('" & SqlText(strDetailsFrom) & "','" & SqlText(strInvNo) & "','" & SqlText(strDated) & "','" & SqlText(strAccountNo) & "','" & SqlText(strAccountName) & "'," & Var2 & ",'','" & SqlText(strCompany) & "','','','','','','','" & SqlText(strProductId) & "', '" & SqlText(strProductName) & "','" & SqlText(strBatchId) & "','" & SqlText(strBatchNo) & "','','" & SqlText(strExp) & "','" & SqlText(strMrp) & "','" & SqlText(strSalesRate) & "','" & SqlText(strQty) & "','" & SqlText(strFree) & "','" & SqlText(strPlus) & "','" & SqlText(strRpl) & "','" & SqlText(strRackNo) & "','','','','" & SqlText(strCases) & "','" & SqlText(strHighlight) & "','" & SqlText(strScheme1) & "','" & SqlText(strScheme2) & "','" & SqlText(strSurcharge) & "','" & SqlText(strAmount) & "','" & SqlText(strGodown) & "','" & SqlText(strCst) & "','" & SqlText(strCstOn) & "','" & SqlText(strCstValue) & "','" & SqlText(strSurcharge) & "','" & SqlText(strSurchargeOn) & "','" & SqlText(strSurchargeValue) & "','" & SqlText(strExice) & "','" & SqlText(strExiceOn) & "','" & SqlText(strExiceValue) & "','" & SqlText(strVat) & "','" & SqlText(strVatOn) & "','" & SqlText(strVatValue) & "','" & SqlText(strDiscValue) & "','" & SqlText(strSplDisc) & "','" & SqlText(strSplDiscOn) & "','" & SqlText(strSplDiscValue) & "','" & SqlText(strBatchToPrint) & "','" & SqlText(strFlatRate) & "','0.00','" & SqlText(strProfit) & "','" & SqlText(strVatOn4) & "','" & SqlText(strVat4Value) & "','" & SqlText(strVatOn12) & "','" & SqlText(strVat12Value) & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & SqlText(strVatMark) & "','" & SqlText(strPackMark) & "','" & SqlText(strBatchMark) & "','" & SqlText(strSchemePlus) & "','" & SqlText(strC1) & "','','','','','','','','','')"
            getSQLResultSelf(StrQuery, False)
        Next


        ' ===================== Purchase  Import ========================


        TableName = "(Purchase Master)"
        ' Purchase masters come only from tblPurchaseMaster, with no union, and are read in PurNo
        ' order.
        StrQuery = "select DetailsFrom, Series, PackSlipNo, Transfer, PurNo, InvNo, Dated, DueDate, InvMode,  LrNo, LrDate, Transport, Cases, BillingOn, CreditLimit, CreditAllow, LockingDays, SalesMan, AccountNo, AccountName, Address1, City, Items, Remarks, Total, CstOnAmt, CstAmt, SurchargeOnAmt, SurchargeAmt, ExiceOnAmt, ExiceAmt, VatOnAmt, VatAmt, CustomerDisc, DiscOnAmt, DiscAmt, SplDiscOnAmt, SplDiscAmt, LessCN, LessCNAmt, AddFright, AddFrightAmt, RoundOff, ProfitAmount, PaybleAmount, InWords, VatOnAmt4M, VatAmt4M, VatOnAmt4, VatAmt4, VatOnAmt12, VatAmt12, Prefix, DeleteMode, DateTime1, TIN from tblPurchaseMaster order by PurNo"

        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1
            strDetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
            strSeries = mytable.Rows(i).Item("Series").ToString
            strPackSlipNo = mytable.Rows(i).Item("PackSlipNo").ToString
            strTransfer = mytable.Rows(i).Item("Transfer").ToString

            strPurNo = mytable.Rows(i).Item("PurNo").ToString
            strInvNo = mytable.Rows(i).Item("InvNo").ToString
            strDated = mytable.Rows(i).Item("Dated").ToString
            strDueDate = mytable.Rows(i).Item("DueDate").ToString
            strInvMode = mytable.Rows(i).Item("InvMode").ToString
            strLrNo = mytable.Rows(i).Item("LrNo").ToString
            strLrDate = mytable.Rows(i).Item("LrDate").ToString
            strTransport = mytable.Rows(i).Item("Transport").ToString
            strCases = mytable.Rows(i).Item("Cases").ToString
            strBillingOn = mytable.Rows(i).Item("BillingOn").ToString
            strCreditLimit = CStr(mytable.Rows(i).Item("CreditLimit"))
            strCreditAllow = mytable.Rows(i).Item("CreditAllow").ToString
            strLockingDays = CStr(mytable.Rows(i).Item("LockingDays"))
            strSalesMan = mytable.Rows(i).Item("SalesMan").ToString
            strAccountNo = mytable.Rows(i).Item("AccountNo").ToString
            strAccountName = mytable.Rows(i).Item("AccountName").ToString
            strAddress1 = mytable.Rows(i).Item("Address1").ToString
            strCity = mytable.Rows(i).Item("City").ToString
            strItems = mytable.Rows(i).Item("Items").ToString
            strRemarks = mytable.Rows(i).Item("Remarks").ToString
            strTotal = mytable.Rows(i).Item("Total").ToString
            strCstOnAmt = mytable.Rows(i).Item("CstOnAmt").ToString
            strCstAmt = mytable.Rows(i).Item("CstAmt").ToString
            strSurchargeOnAmt = mytable.Rows(i).Item("SurchargeOnAmt").ToString
            strSurchargeAmt = mytable.Rows(i).Item("SurchargeAmt").ToString
            strExiceOnAmt = mytable.Rows(i).Item("ExiceOnAmt").ToString
            strExiceAmt = mytable.Rows(i).Item("ExiceAmt").ToString
            strVatOnAmt = mytable.Rows(i).Item("VatOnAmt").ToString
            strVatAmt = mytable.Rows(i).Item("VatAmt").ToString
            strCustomerDisc = mytable.Rows(i).Item("CustomerDisc").ToString
            strDiscOnAmt = mytable.Rows(i).Item("DiscOnAmt").ToString
            strDiscAmt = mytable.Rows(i).Item("DiscAmt").ToString
            strSplDiscOnAmt = mytable.Rows(i).Item("SplDiscOnAmt").ToString
            strSplDiscAmt = mytable.Rows(i).Item("SplDiscAmt").ToString
            strLessCN = mytable.Rows(i).Item("LessCN").ToString
            strLessCNAmt = mytable.Rows(i).Item("LessCNAmt").ToString
            strAddFright = mytable.Rows(i).Item("AddFright").ToString
            strAddFrightAmt = mytable.Rows(i).Item("AddFrightAmt").ToString
            strRoundOff = mytable.Rows(i).Item("RoundOff").ToString
            strProfitAmount = mytable.Rows(i).Item("ProfitAmount").ToString
            strPaybleAmount = mytable.Rows(i).Item("PaybleAmount").ToString
            strInWords = mytable.Rows(i).Item("InWords").ToString
            strVatOnAmt4 = Val(mytable.Rows(i).Item("VatOnAmt4M").ToString) + Val(mytable.Rows(i).Item("VatOnAmt4").ToString)
            strVatAmt4 = Val(mytable.Rows(i).Item("VatAmt4M").ToString) + Val(mytable.Rows(i).Item("VatAmt4").ToString)
            strVatOnAmt12 = mytable.Rows(i).Item("VatOnAmt12").ToString
            strVatAmt12 = mytable.Rows(i).Item("VatAmt12").ToString
            strPrefix = mytable.Rows(i).Item("Prefix").ToString
            strDeleteMode = mytable.Rows(i).Item("DeleteMode").ToString
            strDateTime2 = mytable.Rows(i).Item("DateTime1").ToString
            strTIN = mytable.Rows(i).Item("TIN").ToString
            ' The retail case is keyed on Purchase instead of Sales. The prefix change applies to
            ' the PurNo, while InvNo is kept as read.
            If strDetailsFrom = "Invoice" Then
                strDetailsFrom = "Tax Invoice"
                strPurNo = "T" & Mid(strPurNo, 2, strPurNo.Length)
            ElseIf strDetailsFrom = "Purchase" Then
                strDetailsFrom = "Retail Invoice"
                strPurNo = "R" & Mid(strPurNo, 2, strPurNo.Length)
            End If
            ' Same A00 padding, so each purchase points at the imported account.
            strAccountNo = "A00" & Mid(strAccountNo, 2, strAccountNo.Length)
            ' As in the sales section, missing dates become today's date as culture-formatted
            ' text.
            If strDated = "" Then strDated = Today()
            If strDueDate = "" Then strDueDate = Today()


            ' Dated fills both Dated and RDate. The merged VAT figures go into slots 1 and 2 as
            ' for sales, and A1 to A5 are blank.
            StrQuery = "insert into tblPurchaseMaster(DF,Series,PurNo,InvNo,Dated,RDate,InvMode,LrNo,LrDate,Transport,Cases,AccountNo,AccountName,Address,City,DL,TIN,A1,A2,A3,A4,A5,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt,ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt,AddAny,AddAmt,RoundOff,PayableAmount,InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Prefix) values('" & SqlText(strDetailsFrom) & "','" & SqlText(strSeries) & "','" & SqlText(strPurNo) & "','" & SqlText(strInvNo) & "','" & SqlText(strDated) & "','" & SqlText(strDated) & "','" & SqlText(strInvMode) & "','" & SqlText(strLrNo) & "','" & SqlText(strLrDate) & "','" & SqlText(strTransport) & "','" & SqlText(strCases) & "','" & SqlText(strAccountNo) & "','" & SqlText(strAccountName) & "','" & SqlText(strAddress1) & "','" & SqlText(strCity) & "','" & SqlText(strDL) & "','" & SqlText(strTIN) & "','" & "" & "','" & "" & "','" & "" & "','" & "" & "','" & "" & "','" & SqlText(strItems) & "','" & SqlText(strRemarks) & "','" & SqlText(strTotal) & "','" & SqlText(strCstOnAmt) & "','" & SqlText(strCstAmt) & "','" & SqlText(strSurchargeOnAmt) & "','" & SqlText(strSurchargeAmt) & "','" & SqlText(strExiceOnAmt) & "','" & SqlText(strExiceAmt) & "','" & SqlText(strVatOnAmt) & "','" & SqlText(strVatAmt) & "','" & SqlText(strCustomerDisc) & "','" & SqlText(strDiscOnAmt) & "','" & SqlText(strDiscAmt) & "','" & SqlText(strSplDiscOnAmt) & "','" & SqlText(strSplDiscAmt) & "','" & SqlText(strLessCN) & "','" & SqlText(strLessCNAmt) & "','" & SqlText(strAddFright) & "','" & SqlText(strAddFrightAmt) & "','" & SqlText(strRoundOff) & "','" & SqlText(strPaybleAmount) & "','" & SqlText(strInWords) & "','" & SqlText(strVatOnAmt4) & "','" & SqlText(strVatAmt4) & "','" & SqlText(strVatOnAmt12) & "','" & SqlText(strVatAmt12) & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & SqlText(strPrefix) & "')"
            getSQLResultSelf(StrQuery, False)
        Next


        TableName = "(Purchase Details)"
        ' Purchase lines are read in Id order, not by document and line number.
        StrQuery = "select DetailsFrom,Transfer,PurNo,InvNo,Dated,AccountNo,Sl,ProductId,ProductName,BatchId,BatchNo,Exp,Mrp,SalesRate,Qty,Free,Plus,Rpl,Scheme1,Scheme2,Amount,Godown,Cst,CstOn,CstValue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,FlatRate,Profit,VatOn4M,Vat4MValue,VatOn4,Vat4Value,VatOn12,Vat12Value,VatMark,Prefix, PackMark,DeleteMode,DateTime1,Cases from tblPurchaseDetails order by Id"

        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1
            strDetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
            strTransfer = mytable.Rows(i).Item("Transfer").ToString
            strPurNo = mytable.Rows(i).Item("PurNo").ToString
            strInvNo = mytable.Rows(i).Item("InvNo").ToString
            strDated = mytable.Rows(i).Item("Dated").ToString
            strAccountNo = mytable.Rows(i).Item("AccountNo").ToString
            Var2 = mytable.Rows(i).Item("Sl").ToString

            strProductId = mytable.Rows(i).Item("ProductId").ToString
            strProductName = mytable.Rows(i).Item("ProductName").ToString
            strBatchId = mytable.Rows(i).Item("BatchId").ToString
            strBatchNo = mytable.Rows(i).Item("BatchNo").ToString
            strExp = mytable.Rows(i).Item("Exp").ToString
            strMrp = mytable.Rows(i).Item("Mrp").ToString
            strSalesRate = mytable.Rows(i).Item("SalesRate").ToString
            strQty = mytable.Rows(i).Item("Qty").ToString
            strFree = mytable.Rows(i).Item("Free").ToString
            strPlus = mytable.Rows(i).Item("Plus").ToString
            strRpl = mytable.Rows(i).Item("Rpl").ToString
            strScheme1 = mytable.Rows(i).Item("Scheme1").ToString
            strScheme2 = mytable.Rows(i).Item("Scheme2").ToString
            strAmount = mytable.Rows(i).Item("Amount").ToString
            strGodown = mytable.Rows(i).Item("Godown").ToString
            strCst = mytable.Rows(i).Item("Cst").ToString
            strCstOn = mytable.Rows(i).Item("CstOn").ToString
            strCstValue = mytable.Rows(i).Item("CstValue").ToString
            strSurcharge = mytable.Rows(i).Item("Surcharge").ToString
            strSurchargeOn = mytable.Rows(i).Item("SurchargeOn").ToString
            strSurchargeValue = mytable.Rows(i).Item("SurchargeValue").ToString
            strExice = mytable.Rows(i).Item("Exice").ToString
            strExiceOn = mytable.Rows(i).Item("ExiceOn").ToString
            strExiceValue = mytable.Rows(i).Item("ExiceValue").ToString
            strVat = mytable.Rows(i).Item("Vat").ToString
            strVatOn = mytable.Rows(i).Item("VatOn").ToString
            strVatValue = mytable.Rows(i).Item("VatValue").ToString
            strDiscValue = mytable.Rows(i).Item("DiscValue").ToString
            strSplDisc = mytable.Rows(i).Item("SplDisc").ToString
            strSplDiscOn = mytable.Rows(i).Item("SplDiscOn").ToString
            strSplDiscValue = mytable.Rows(i).Item("SplDiscValue").ToString
            strBatchToPrint = mytable.Rows(i).Item("BatchToPrint").ToString
            strFlatRate = mytable.Rows(i).Item("FlatRate").ToString
            strProfit = mytable.Rows(i).Item("Profit").ToString
            strVatOn4 = Val(mytable.Rows(i).Item("VatOn4M").ToString) + Val(mytable.Rows(i).Item("VatOn4").ToString)
            strVat4Value = Val(mytable.Rows(i).Item("Vat4MValue").ToString) + Val(mytable.Rows(i).Item("Vat4Value").ToString)
            strVatOn12 = mytable.Rows(i).Item("VatOn12").ToString
            strVat12Value = mytable.Rows(i).Item("Vat12Value").ToString
            strVatMark = mytable.Rows(i).Item("VatMark").ToString
            strPrefix = mytable.Rows(i).Item("Prefix").ToString

            strPackMark = mytable.Rows(i).Item("PackMark").ToString
            strDeleteMode = mytable.Rows(i).Item("DeleteMode").ToString
            strDateTime1 = mytable.Rows(i).Item("DateTime1").ToString
            strCases = mytable.Rows(i).Item("Cases").ToString
            If chkExpiry.Checked = True Then
                If strExp = "" Then
                    strExp = "01/01/2020"
                Else
                    strExp = Format(CDate(strExp), "dd-MMM-yy")
                End If
            Else
                strExp = "01/01/2020"
            End If

            If strDetailsFrom = "Invoice" Then
                strDetailsFrom = "Tax Invoice"
                ' Same PurNo rule as the purchase master, so each line still points at its renamed
                ' purchase.
                strPurNo = "T" & Mid(strPurNo, 2, strPurNo.Length)
            ElseIf strDetailsFrom = "Purchase" Then
                strDetailsFrom = "Retail Invoice"
                strPurNo = "R" & Mid(strPurNo, 2, strPurNo.Length)
            End If
            strAccountNo = "A00" & Mid(strAccountNo, 2, strAccountNo.Length)
            ' Same product and batch padding rule, so purchase lines match the new product and
            ' stock codes.
            If strProductId.Length = "6" Then
                strProductId = "P00" & Mid(strProductId, 2, strProductId.Length)
                strBatchId = "B0" & Mid(strBatchId, 2, strBatchId.Length)
            Else
                strProductId = "P000" & Mid(strProductId, 2, strProductId.Length)
                strBatchId = "B000" & Mid(strBatchId, 2, strBatchId.Length)
            End If


            ' Company is empty, Scheme1 and Scheme2 go to Bonus1 and Bonus2, and Cases goes to CB.
            ' VAT slots 3 to 5 are zero, and C1 to C5 and the discount and size marks are empty.
            StrQuery = "insert into tblPurchaseDetails(DF,PurNo,InvNo,Dated,AccountNo,AccountName,Sl,Company,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp,Mrp,Rate,Qty,Free,Plus,Rpl,Size1,Size2,CBPack,CB,Bonus1,Bonus2,SchemeDisc,Amount,Godown,Cst,CstOn,Cstvalue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,vatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,VatMark,Prefix,PackMark,VatOn1,VatValue1,VatOn2,VatValue2,VatOn3,VatValue3,VatOn4,VatValue4,VatOn5,VatValue5,C1,C2,C3,C4,C5,Disc1,Disc2,Disc3,DiscMark,SizeMark,SchemePlus) values('" & SqlText(strDetailsFrom) & "','" & SqlText(strPurNo) & "','" & SqlText(strInvNo) & "','" & SqlText(strDated) & "','" & SqlText(strAccountNo) & "','" & SqlText(strAccountName) & "'," & Var2 & ",'','" & SqlText(strProductId) & "', '" & SqlText(strProductName) & "','" & SqlText(strBatchId) & "','" & SqlText(strBatchNo) & "','','" & SqlText(strExp) & "','" & SqlText(strMrp) & "','" & SqlText(strSalesRate) & "','" & SqlText(strQty) & "','" & SqlText(strFree) & "','" & SqlText(strPlus) & "','" & SqlText(strRpl) & "','','','','" & SqlText(strCases) & "','" & SqlText(strScheme1) & "','" & SqlText(strScheme2) & "','" & SqlText(strSurcharge) & "','" & SqlText(strAmount) & "','" & SqlText(strGodown) & "','" & SqlText(strCst) & "','" & SqlText(strCstOn) & "','" & SqlText(strCstValue) & "','" & SqlText(strSurcharge) & "','" & SqlText(strSurchargeOn) & "','" & SqlText(strSurchargeValue) & "','" & SqlText(strExice) & "','" & SqlText(strExiceOn) & "','" & SqlText(strExiceValue) & "','" & SqlText(strVat) & "','" & SqlText(strVatOn) & "','" & SqlText(strVatValue) & "','" & SqlText(strDiscValue) & "','" & SqlText(strSplDisc) & "','" & SqlText(strSplDiscOn) & "','" & SqlText(strSplDiscValue) & "','" & SqlText(strVatMark) & "','" & SqlText(strPrefix) & "','" & SqlText(strPackMark) & "','" & SqlText(strVatOn4) & "','" & SqlText(strVat4Value) & "','" & SqlText(strVatOn12) & "','" & SqlText(strVat12Value) & "','0','0','0','0','0','0','','','','','','','','','','','')"
            getSQLResultSelf(StrQuery, False)
        Next

        ' ===================== CNDN Master Import ========================

        TableName = "(CN Master)"
        ' Credit note masters are read in InvNo order.
        StrQuery = "select DetailsFrom, Series, InvNo, Dated, DueDate, InvMode, LrNo, LrDate, Transport, Cases, BillingOn, CreditLimit, CreditAllow, LockingDays, SalesMan, AccountNo, AccountName, Address1, City, Items, Remarks, Total, CstOnAmt, CstAmt, SurchargeOnAmt, SurchargeAmt, ExiceOnAmt, ExiceAmt, VatOnAmt, VatAmt, CustomerDisc, DiscOnAmt, DiscAmt, SplDiscOnAmt, SplDiscAmt, LessCN, LessCNAmt, AddFright, AddFrightAmt, RoundOff, ProfitAmount, PaybleAmount, InWords,Adjust,AdjustType,AdjInvNo,AdjInvDate from tblCreditNoteMaster  order by InvNo"

        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1
            strDetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
            strSeries = mytable.Rows(i).Item("Series").ToString
            strInvNo = mytable.Rows(i).Item("InvNo").ToString
            strDated = mytable.Rows(i).Item("Dated").ToString
            strDueDate = mytable.Rows(i).Item("DueDate").ToString
            strInvMode = mytable.Rows(i).Item("InvMode").ToString
            strLrNo = mytable.Rows(i).Item("LrNo").ToString
            strLrDate = mytable.Rows(i).Item("LrDate").ToString
            strTransport = mytable.Rows(i).Item("Transport").ToString
            strCases = mytable.Rows(i).Item("Cases").ToString
            strBillingOn = mytable.Rows(i).Item("BillingOn").ToString
            ' CStr again, so a NULL credit limit or locking-days value throws here as it does in
            ' the sales and purchase sections.
            strCreditLimit = CStr(mytable.Rows(i).Item("CreditLimit"))
            strCreditAllow = mytable.Rows(i).Item("CreditAllow").ToString
            strLockingDays = CStr(mytable.Rows(i).Item("LockingDays"))
            strSalesMan = mytable.Rows(i).Item("SalesMan").ToString
            strAccountNo = mytable.Rows(i).Item("AccountNo").ToString
            strAccountName = mytable.Rows(i).Item("AccountName").ToString
            strAddress1 = mytable.Rows(i).Item("Address1").ToString
            strCity = mytable.Rows(i).Item("City").ToString
            strItems = mytable.Rows(i).Item("Items").ToString
            strRemarks = mytable.Rows(i).Item("Remarks").ToString
            strTotal = mytable.Rows(i).Item("Total").ToString
            strCstOnAmt = mytable.Rows(i).Item("CstOnAmt").ToString
            strCstAmt = mytable.Rows(i).Item("CstAmt").ToString
            strSurchargeOnAmt = mytable.Rows(i).Item("SurchargeOnAmt").ToString
            strSurchargeAmt = mytable.Rows(i).Item("SurchargeAmt").ToString
            strExiceOnAmt = mytable.Rows(i).Item("ExiceOnAmt").ToString
            strExiceAmt = mytable.Rows(i).Item("ExiceAmt").ToString
            strVatOnAmt = mytable.Rows(i).Item("VatOnAmt").ToString
            strVatAmt = mytable.Rows(i).Item("VatAmt").ToString
            strCustomerDisc = mytable.Rows(i).Item("CustomerDisc").ToString
            strDiscOnAmt = mytable.Rows(i).Item("DiscOnAmt").ToString
            strDiscAmt = mytable.Rows(i).Item("DiscAmt").ToString

            strSplDiscOnAmt = mytable.Rows(i).Item("SplDiscOnAmt").ToString
            strSplDiscAmt = mytable.Rows(i).Item("SplDiscAmt").ToString
            strLessCN = mytable.Rows(i).Item("LessCN").ToString
            strLessCNAmt = mytable.Rows(i).Item("LessCNAmt").ToString
            strAddFright = mytable.Rows(i).Item("AddFright").ToString
            strAddFrightAmt = mytable.Rows(i).Item("AddFrightAmt").ToString
            strRoundOff = mytable.Rows(i).Item("RoundOff").ToString
            strProfitAmount = mytable.Rows(i).Item("ProfitAmount").ToString
            strPaybleAmount = mytable.Rows(i).Item("PaybleAmount").ToString
            strInWords = mytable.Rows(i).Item("InWords").ToString
            strAdjust = mytable.Rows(i).Item("Adjust").ToString
            strAdjustType = mytable.Rows(i).Item("AdjustType").ToString
            strAdjInvNo = mytable.Rows(i).Item("AdjInvNo").ToString
            strAdjInvDate = mytable.Rows(i).Item("AdjInvDate").ToString

            ' Same A00 padding, so each note points at the imported account.
            strAccountNo = "A00" & Mid(strAccountNo, 2, strAccountNo.Length)
            ' Every credit note is written with the type Invoice, whatever the source said.
            strDetailsFrom = "Invoice"
            ' The number's first two characters are replaced by I, so CN0012 becomes I0012.
            strInvNo = "I" & Mid(strInvNo, 3, strInvNo.Length)
            If strDated = "" Then strDated = Today()
            If strDueDate = "" Then strDueDate = Today()
            ' Fields that the credit note source lacks get fixed values: no permit number, zero in
            ' the merged VAT slots, and empty type, balance, DL and TIN.
            strPermitNo = ""
            strVatOnAmt4 = "0"
            strVatAmt4 = "0"
            strVatOnAmt12 = "0"
            strVatAmt12 = "0"
            strType = ""
            strCurrBal = ""
            strDL = ""
            strTIN = ""

            ' AdjInvNo and AdjInvDate are written to BillNo and BillDate, while Adjust and
            ' AdjustType keep their names. InvNo fills both InvNo and InvNo2, as for sales.
            StrQuery = "Insert into tblCreditNoteMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,DetailsFrom,Series,InvNo,InvNo2,Dated,DueDate,InvMode,PermitNo,LrNo,LrDate,Transport,Cases,Billingon,CreditAllow,CreditLimit,LockingDays ,Station,SalesMan,A1,A2,A3,A4,A5,AccountNo,AccountName,Address,City,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt,ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt,AddAny,AddAmt,RoundOff,ProfitAmount,PayableAmount,InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Type,CurrBal,DL,Tin,Adjust,AdjustType,BillNo,BillDate) values('" & SqlText(UserId) & "','" & SqlText(UserName) & "','" & "" & "','" & "" & "','" & SqlText(strDetailsFrom) & "','" & SqlText(strSeries) & "','" & SqlText(strInvNo) & "','" & SqlText(strInvNo) & "','" & SqlText(strDated) & "','" & SqlText(strDueDate) & "','" & SqlText(strInvMode) & "','" & SqlText(strPermitNo) & "','" & SqlText(strLrNo) & "','" & SqlText(strLrDate) & "','" & SqlText(strTransport) & "','" & SqlText(strCases) & "','" & SqlText(strBillingOn) & "','" & SqlText(strCreditAllow) & "','" & SqlText(strCreditLimit) & "','" & SqlText(strLockingDays) & "','','" & SqlText(strSalesMan) & "','','','','','','" & SqlText(strAccountNo) & "','" & SqlText(strAccountName) & "','" & SqlText(strAddress1) & "','" & SqlText(strCity) & "','" & SqlText(strItems) & "','" & SqlText(strRemarks) & "','" & SqlText(strTotal) & "','" & SqlText(strCstOnAmt) & "','" & SqlText(strCstAmt) & "','" & SqlText(strSurchargeOnAmt) & "','" & SqlText(strSurchargeAmt) & "','" & SqlText(strExiceOnAmt) & "','" & SqlText(strExiceAmt) & "','" & SqlText(strVatOnAmt) & "','" & SqlText(strVatAmt) & "','" & SqlText(strCustomerDisc) & "','" & SqlText(strDiscOnAmt) & "','" & SqlText(strDiscAmt) & "','" & SqlText(strSplDiscOnAmt) & "','" & SqlText(strSplDiscAmt) & "','" & SqlText(strLessCN) & "','" & SqlText(strLessCNAmt) & "','" & SqlText(strAddFright) & "','" & SqlText(strAddFrightAmt) & "','" & SqlText(strRoundOff) & "','" & SqlText(strProfitAmount) & "','" & SqlText(strPaybleAmount) & "','" & SqlText(strInWords) & "','" & SqlText(strVatOnAmt4) & "','" & SqlText(strVatAmt4) & "','" & SqlText(strVatOnAmt12) & "','" & SqlText(strVatAmt12) & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & SqlText(strType) & "','" & SqlText(strCurrBal) & "','" & SqlText(strDL) & "','" & SqlText(strTIN) & "','" & SqlText(strAdjust) & "','" & SqlText(strAdjustType) & "','" & SqlText(strAdjInvNo) & "','" & SqlText(strAdjInvDate) & "')"
            getSQLResultSelf(StrQuery, False)
        Next


        TableName = "(CN Details)"
        ' Credit note lines are read by InvNo, then Sl.
        StrQuery = "select DetailsFrom,InvNo,Sl,ProductId,ProductName,BatchId,BatchNo,Exp,Mrp,SalesRate,Qty,Free,Plus,Rpl,Scheme1,Scheme2,Amount,Godown,Cst,CstOn,CstValue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,FlatRate,Profit,DeleteMode,DateTime1,ReturnMode from tblCreditNoteDetails  order by InvNo,SL"

        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1
            strDetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
            strInvNo = mytable.Rows(i).Item("InvNo").ToString

            ' Line numbers again pass through Var2 and are inserted unquoted.
            Var2 = mytable.Rows(i).Item("Sl").ToString

            strProductId = mytable.Rows(i).Item("ProductId").ToString
            strProductName = mytable.Rows(i).Item("ProductName").ToString
            strBatchId = mytable.Rows(i).Item("BatchId").ToString
            strBatchNo = mytable.Rows(i).Item("BatchNo").ToString
            strExp = mytable.Rows(i).Item("Exp").ToString
            strMrp = mytable.Rows(i).Item("Mrp").ToString
            strSalesRate = mytable.Rows(i).Item("SalesRate").ToString
            strQty = mytable.Rows(i).Item("Qty").ToString
            strFree = mytable.Rows(i).Item("Free").ToString
            strPlus = mytable.Rows(i).Item("Plus").ToString
            ' Rack, cases and highlight have no source column here and are cleared for each line.
            strRackNo = ""
            strCases = ""
            strHighlight = ""
            strRpl = mytable.Rows(i).Item("Rpl").ToString
            strScheme1 = mytable.Rows(i).Item("Scheme1").ToString
            strScheme2 = mytable.Rows(i).Item("Scheme2").ToString
            strAmount = mytable.Rows(i).Item("Amount").ToString
            strGodown = mytable.Rows(i).Item("Godown").ToString
            strCst = mytable.Rows(i).Item("Cst").ToString
            strCstOn = mytable.Rows(i).Item("CstOn").ToString
            strCstValue = mytable.Rows(i).Item("CstValue").ToString
            strSurcharge = mytable.Rows(i).Item("Surcharge").ToString
            strSurchargeOn = mytable.Rows(i).Item("SurchargeOn").ToString
            strSurchargeValue = mytable.Rows(i).Item("SurchargeValue").ToString
            strExice = mytable.Rows(i).Item("Exice").ToString
            strExiceOn = mytable.Rows(i).Item("ExiceOn").ToString
            strExiceValue = mytable.Rows(i).Item("ExiceValue").ToString
            strVat = mytable.Rows(i).Item("Vat").ToString
            strVatOn = mytable.Rows(i).Item("VatOn").ToString
            strVatValue = mytable.Rows(i).Item("VatValue").ToString
            strDiscValue = mytable.Rows(i).Item("DiscValue").ToString
            strSplDisc = mytable.Rows(i).Item("SplDisc").ToString
            strSplDiscOn = mytable.Rows(i).Item("SplDiscOn").ToString
            strSplDiscValue = mytable.Rows(i).Item("SplDiscValue").ToString

            strBatchToPrint = mytable.Rows(i).Item("BatchToPrint").ToString
            strFlatRate = mytable.Rows(i).Item("FlatRate").ToString
            strProfit = mytable.Rows(i).Item("Profit").ToString
            strReturnMode = mytable.Rows(i).Item("ReturnMode").ToString
            ' The merged VAT slots, the marks and Company are cleared for each line, so no value
            ' stays over from the sales or purchase sections.
            strVatOn4 = "0"
            strVat4Value = "0"
            strVatOn12 = "0"
            strVat12Value = "0"
            strVatMark = ""
            strPackMark = ""
            strDeleteMode = ""
            strDateTime1 = ""
            strBatchMark = ""
            strSchemePlus = ""
            strCompany = ""

            If chkExpiry.Checked = True Then
                If strExp = "" Then
                    strExp = "01/01/2020"
                Else
                    strExp = Format(CDate(strExp), "dd-MMM-yy")
                End If
            Else
                strExp = "01/01/2020"
            End If

            ' Type and number follow the same rule as the credit note master, so each line still
            ' points at its renamed note.
            strDetailsFrom = "Invoice"
            strInvNo = "I" & Mid(strInvNo, 3, strInvNo.Length)
            ' AccountNo is written empty on note lines.
            strAccountNo = ""
            ' Same product and batch padding as the stock section.
            If strProductId.Length = "6" Then
                strProductId = "P00" & Mid(strProductId, 2, strProductId.Length)
                strBatchId = "B0" & Mid(strBatchId, 2, strBatchId.Length)
            Else
                strProductId = "P000" & Mid(strProductId, 2, strProductId.Length)
                strBatchId = "B000" & Mid(strBatchId, 2, strBatchId.Length)
            End If
            ' Return mode codes become words: R: becomes Return, B: becomes Breakage and E:
            ' becomes Expiry, and any other value is kept as read. The result is written to C1.
            If strReturnMode = "R:" Then
                strReturnMode = "Return"
            ElseIf strReturnMode = "B:" Then
                strReturnMode = "Breakage"
            ElseIf strReturnMode = "E:" Then
                strReturnMode = "Expiry"
            End If


            ' Same column layout as the sales detail insert, with the return mode in C1 and the
            ' rack, cases and highlight fields empty.
            StrQuery = "insert into tblCreditNoteDetails(DetailsFrom,InvNo,Dated,AccountNo,AccountName,Sl,Groupp,Company,Composition,Unit,City,Station,SalesMan,ProductCode,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp,Mrp,Rate,Qty,Free,Plus,Rpl,RackNo,Size1,Size2,CbPack,CB,Highlight,Bonus1,Bonus2,SchemeDisc,Amount,Godown,Cst,CstOn,Cstvalue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,NetRate,NetAmount,Profit,VatOn1,VatValue1,VatOn2,VatValue2,VatOn3,VatValue3,VatOn4,VatValue4,VatOn5,VatValue5,VatMark,PackMark,BatchMark,SchemePlus,C1,C2,C3,C4,C5,Disc1,Disc2,Disc3,DiscMark,SizeMark) values('" & SqlText(strDetailsFrom) & "','" & SqlText(strInvNo) & "','" & SqlText(strDated) & "','" & SqlText(strAccountNo) & "','" & SqlText(strAccountName) & "'," & Var2 & ",'','" & SqlText(strCompany) & "','','','','','','','" & SqlText(strProductId) & "', '" & SqlText(strProductName) & "','" & SqlText(strBatchId) & "','" & SqlText(strBatchNo) & "','','" & SqlText(strExp) & "','" & SqlText(strMrp) & "','" & SqlText(strSalesRate) & "','" & SqlText(strQty) & "','" & SqlText(strFree) & "','" & SqlText(strPlus) & "','" & SqlText(strRpl) & "','" & SqlText(strRackNo) & "','','','','" & SqlText(strCases) & "','" & SqlText(strHighlight) & "','" & SqlText(strScheme1) & "','" & SqlText(strScheme2) & "','" & SqlText(strSurcharge) & "','" & SqlText(strAmount) & "','" & SqlText(strGodown) & "','" & SqlText(strCst) & "','" & SqlText(strCstOn) & "','" & SqlText(strCstValue) & "','" & SqlText(strSurcharge) & "','" & SqlText(strSurchargeOn) & "','" & SqlText(strSurchargeValue) & "','" & SqlText(strExice) & "','" & SqlText(strExiceOn) & "','" & SqlText(strExiceValue) & "','" & SqlText(strVat) & "','" & SqlText(strVatOn) & "','" & SqlText(strVatValue) & "','" & SqlText(strDiscValue) & "','" & SqlText(strSplDisc) & "','" & SqlText(strSplDiscOn) & "','" & SqlText(strSplDiscValue) & "','" & SqlText(strBatchToPrint) & "','" & SqlText(strFlatRate) & "','0.00','" & SqlText(strProfit) & "','" & SqlText(strVatOn4) & "','" & SqlText(strVat4Value) & "','" & SqlText(strVatOn12) & "','" & SqlText(strVat12Value) & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & SqlText(strVatMark) & "','" & SqlText(strPackMark) & "','" & SqlText(strBatchMark) & "','" & SqlText(strSchemePlus) & "','" & SqlText(strReturnMode) & "','','','','','','','','','')"
            getSQLResultSelf(StrQuery, False)
        Next

        ' ===================== Debit Note Import ========================


        TableName = "(DN Master)"
        ' Debit notes go through the same steps as credit notes: the same fields, the same fixed
        ' values and the same renumbering.
        StrQuery = "select DetailsFrom, Series, InvNo, Dated, DueDate, InvMode, LrNo, LrDate, Transport, Cases, BillingOn, CreditLimit, CreditAllow, LockingDays, SalesMan, AccountNo, AccountName, Address1, City, Items, Remarks, Total, CstOnAmt, CstAmt, SurchargeOnAmt, SurchargeAmt, ExiceOnAmt, ExiceAmt, VatOnAmt, VatAmt, CustomerDisc, DiscOnAmt, DiscAmt, SplDiscOnAmt, SplDiscAmt, LessCN, LessCNAmt, AddFright, AddFrightAmt, RoundOff, ProfitAmount, PaybleAmount, InWords,Adjust,AdjustType,AdjInvNo,AdjInvDate from tblDebitNoteMaster  order by InvNo"

        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1
            strDetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
            strSeries = mytable.Rows(i).Item("Series").ToString
            strInvNo = mytable.Rows(i).Item("InvNo").ToString
            strDated = mytable.Rows(i).Item("Dated").ToString
            strDueDate = mytable.Rows(i).Item("DueDate").ToString
            strInvMode = mytable.Rows(i).Item("InvMode").ToString
            strLrNo = mytable.Rows(i).Item("LrNo").ToString
            strLrDate = mytable.Rows(i).Item("LrDate").ToString
            strTransport = mytable.Rows(i).Item("Transport").ToString
            strCases = mytable.Rows(i).Item("Cases").ToString
            strBillingOn = mytable.Rows(i).Item("BillingOn").ToString
            strCreditLimit = CStr(mytable.Rows(i).Item("CreditLimit"))
            strCreditAllow = mytable.Rows(i).Item("CreditAllow").ToString
            strLockingDays = CStr(mytable.Rows(i).Item("LockingDays"))
            strSalesMan = mytable.Rows(i).Item("SalesMan").ToString
            strAccountNo = mytable.Rows(i).Item("AccountNo").ToString
            strAccountName = mytable.Rows(i).Item("AccountName").ToString
            strAddress1 = mytable.Rows(i).Item("Address1").ToString
            strCity = mytable.Rows(i).Item("City").ToString
            strItems = mytable.Rows(i).Item("Items").ToString
            strRemarks = mytable.Rows(i).Item("Remarks").ToString
            strTotal = mytable.Rows(i).Item("Total").ToString
            strCstOnAmt = mytable.Rows(i).Item("CstOnAmt").ToString
            strCstAmt = mytable.Rows(i).Item("CstAmt").ToString
            strSurchargeOnAmt = mytable.Rows(i).Item("SurchargeOnAmt").ToString
            strSurchargeAmt = mytable.Rows(i).Item("SurchargeAmt").ToString
            strExiceOnAmt = mytable.Rows(i).Item("ExiceOnAmt").ToString
            strExiceAmt = mytable.Rows(i).Item("ExiceAmt").ToString
            strVatOnAmt = mytable.Rows(i).Item("VatOnAmt").ToString
            strVatAmt = mytable.Rows(i).Item("VatAmt").ToString
            strCustomerDisc = mytable.Rows(i).Item("CustomerDisc").ToString
            strDiscOnAmt = mytable.Rows(i).Item("DiscOnAmt").ToString
            strDiscAmt = mytable.Rows(i).Item("DiscAmt").ToString

            strSplDiscOnAmt = mytable.Rows(i).Item("SplDiscOnAmt").ToString
            strSplDiscAmt = mytable.Rows(i).Item("SplDiscAmt").ToString
            strLessCN = mytable.Rows(i).Item("LessCN").ToString
            strLessCNAmt = mytable.Rows(i).Item("LessCNAmt").ToString
            strAddFright = mytable.Rows(i).Item("AddFright").ToString
            strAddFrightAmt = mytable.Rows(i).Item("AddFrightAmt").ToString
            strRoundOff = mytable.Rows(i).Item("RoundOff").ToString
            strProfitAmount = mytable.Rows(i).Item("ProfitAmount").ToString
            strPaybleAmount = mytable.Rows(i).Item("PaybleAmount").ToString
            strInWords = mytable.Rows(i).Item("InWords").ToString
            strAdjust = mytable.Rows(i).Item("Adjust").ToString
            strAdjustType = mytable.Rows(i).Item("AdjustType").ToString
            strAdjInvNo = mytable.Rows(i).Item("AdjInvNo").ToString
            strAdjInvDate = mytable.Rows(i).Item("AdjInvDate").ToString


            ' Same A00 padding and today's-date fallback as the credit note master.
            strAccountNo = "A00" & Mid(strAccountNo, 2, strAccountNo.Length)
            If strDated = "" Then strDated = Today()
            If strDueDate = "" Then strDueDate = Today()
            strPermitNo = ""
            strVatOnAmt4 = "0"
            strVatAmt4 = "0"
            strVatOnAmt12 = "0"
            strVatAmt12 = "0"
            strType = ""
            strCurrBal = ""
            strDL = ""
            strTIN = ""
            ' Every debit note is written with the type Invoice.
            strDetailsFrom = "Invoice"
            ' Same renumbering as for credit notes: DN0012 becomes I0012.
            strInvNo = "I" & Mid(strInvNo, 3, strInvNo.Length)

            ' Same column layout as the credit note master insert, including BillNo and BillDate
            ' from AdjInvNo and AdjInvDate.
            StrQuery = "Insert into tblDebitNoteMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,DetailsFrom,Series,InvNo,InvNo2,Dated,DueDate,InvMode,PermitNo,LrNo,LrDate,Transport,Cases,Billingon,CreditAllow,CreditLimit,LockingDays ,Station,SalesMan,A1,A2,A3,A4,A5,AccountNo,AccountName,Address,City,Items,Remarks,Total,CstOnAmt,CstAmt,SurchargeOnAmt,SurchargeAmt,ExiceOnAmt,ExiceAmt,VatOnAmt,VatAmt,CustomerDisc,DiscOnAmt,DiscAmt,SplDiscOnAmt,SplDiscAmt,LessAny,LessAmt,AddAny,AddAmt,RoundOff,ProfitAmount,PayableAmount,InWords,VatOnAmt1,VatAmt1,VatOnAmt2,VatAmt2,VatOnAmt3,VatAmt3,VatOnAmt4,VatAmt4,VatOnAmt5,VatAmt5,Type,CurrBal,DL,Tin,Adjust,AdjustType,BillNo,BillDate) values('" & SqlText(UserId) & "','" & SqlText(UserName) & "','" & "" & "','" & "" & "','" & SqlText(strDetailsFrom) & "','" & SqlText(strSeries) & "','" & SqlText(strInvNo) & "','" & SqlText(strInvNo) & "','" & SqlText(strDated) & "','" & SqlText(strDueDate) & "','" & SqlText(strInvMode) & "','" & SqlText(strPermitNo) & "','" & SqlText(strLrNo) & "','" & SqlText(strLrDate) & "','" & SqlText(strTransport) & "','" & SqlText(strCases) & "','" & SqlText(strBillingOn) & "','" & SqlText(strCreditAllow) & "','" & SqlText(strCreditLimit) & "','" & SqlText(strLockingDays) & "','','" & SqlText(strSalesMan) & "','','','','','','" & SqlText(strAccountNo) & "','" & SqlText(strAccountName) & "','" & SqlText(strAddress1) & "','" & SqlText(strCity) & "','" & SqlText(strItems) & "','" & SqlText(strRemarks) & "','" & SqlText(strTotal) & "','" & SqlText(strCstOnAmt) & "','" & SqlText(strCstAmt) & "','" & SqlText(strSurchargeOnAmt) & "','" & SqlText(strSurchargeAmt) & "','" & SqlText(strExiceOnAmt) & "','" & SqlText(strExiceAmt) & "','" & SqlText(strVatOnAmt) & "','" & SqlText(strVatAmt) & "','" & SqlText(strCustomerDisc) & "','" & SqlText(strDiscOnAmt) & "','" & SqlText(strDiscAmt) & "','" & SqlText(strSplDiscOnAmt) & "','" & SqlText(strSplDiscAmt) & "','" & SqlText(strLessCN) & "','" & SqlText(strLessCNAmt) & "','" & SqlText(strAddFright) & "','" & SqlText(strAddFrightAmt) & "','" & SqlText(strRoundOff) & "','" & SqlText(strProfitAmount) & "','" & SqlText(strPaybleAmount) & "','" & SqlText(strInWords) & "','" & SqlText(strVatOnAmt4) & "','" & SqlText(strVatAmt4) & "','" & SqlText(strVatOnAmt12) & "','" & SqlText(strVatAmt12) & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & SqlText(strType) & "','" & SqlText(strCurrBal) & "','" & SqlText(strDL) & "','" & SqlText(strTIN) & "','" & SqlText(strAdjust) & "','" & SqlText(strAdjustType) & "','" & SqlText(strAdjInvNo) & "','" & SqlText(strAdjInvDate) & "')"
            getSQLResultSelf(StrQuery, False)
        Next


        TableName = "(DN Details)"
        ' Debit note lines are read by InvNo, then Sl.
        StrQuery = "select DetailsFrom,InvNo,Sl,ProductId,ProductName,BatchId,BatchNo,Exp,Mrp,SalesRate,Qty,Free,Plus,Rpl,Scheme1,Scheme2,Amount,Godown,Cst,CstOn,CstValue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,FlatRate,Profit,DeleteMode,DateTime1,ReturnMode from tblDebitNoteDetails  order by InvNo,SL"

        mytable = getSQLResultImport(StrQuery, False)
        For i = 0 To mytable.Rows.Count - 1
            strDetailsFrom = mytable.Rows(i).Item("DetailsFrom").ToString
            strInvNo = mytable.Rows(i).Item("InvNo").ToString

            Var2 = mytable.Rows(i).Item("Sl").ToString

            strProductId = mytable.Rows(i).Item("ProductId").ToString
            strProductName = mytable.Rows(i).Item("ProductName").ToString
            strBatchId = mytable.Rows(i).Item("BatchId").ToString
            strBatchNo = mytable.Rows(i).Item("BatchNo").ToString
            strExp = mytable.Rows(i).Item("Exp").ToString
            strMrp = mytable.Rows(i).Item("Mrp").ToString
            strSalesRate = mytable.Rows(i).Item("SalesRate").ToString
            strQty = mytable.Rows(i).Item("Qty").ToString
            strFree = mytable.Rows(i).Item("Free").ToString
            strPlus = mytable.Rows(i).Item("Plus").ToString
            ' As for credit note lines, rack, cases and highlight are cleared per line.
            strRackNo = ""
            strCases = ""
            strHighlight = ""
            strRpl = mytable.Rows(i).Item("Rpl").ToString
            strScheme1 = mytable.Rows(i).Item("Scheme1").ToString
            strScheme2 = mytable.Rows(i).Item("Scheme2").ToString
            strAmount = mytable.Rows(i).Item("Amount").ToString
            strGodown = mytable.Rows(i).Item("Godown").ToString
            strCst = mytable.Rows(i).Item("Cst").ToString
            strCstOn = mytable.Rows(i).Item("CstOn").ToString
            strCstValue = mytable.Rows(i).Item("CstValue").ToString
            strSurcharge = mytable.Rows(i).Item("Surcharge").ToString
            strSurchargeOn = mytable.Rows(i).Item("SurchargeOn").ToString
            strSurchargeValue = mytable.Rows(i).Item("SurchargeValue").ToString
            strExice = mytable.Rows(i).Item("Exice").ToString
            strExiceOn = mytable.Rows(i).Item("ExiceOn").ToString
            strExiceValue = mytable.Rows(i).Item("ExiceValue").ToString
            strVat = mytable.Rows(i).Item("Vat").ToString
            strVatOn = mytable.Rows(i).Item("VatOn").ToString
            strVatValue = mytable.Rows(i).Item("VatValue").ToString
            strDiscValue = mytable.Rows(i).Item("DiscValue").ToString
            strSplDisc = mytable.Rows(i).Item("SplDisc").ToString
            strSplDiscOn = mytable.Rows(i).Item("SplDiscOn").ToString
            strSplDiscValue = mytable.Rows(i).Item("SplDiscValue").ToString

            strBatchToPrint = mytable.Rows(i).Item("BatchToPrint").ToString
            strFlatRate = mytable.Rows(i).Item("FlatRate").ToString
            strProfit = mytable.Rows(i).Item("Profit").ToString
            strReturnMode = mytable.Rows(i).Item("ReturnMode").ToString
            ' The VAT slots, marks and Company are cleared per line so no earlier section's values
            ' reach these rows.
            strVatOn4 = "0"
            strVat4Value = "0"
            strVatOn12 = "0"
            strVat12Value = "0"
            strVatMark = ""
            strPackMark = ""
            strDeleteMode = ""
            strDateTime1 = ""
            strBatchMark = ""
            strSchemePlus = ""
            strCompany = ""

            If chkExpiry.Checked = True Then
                If strExp = "" Then
                    strExp = "01/01/2020"
                Else
                    strExp = Format(CDate(strExp), "dd-MMM-yy")
                End If
            Else
                strExp = "01/01/2020"
            End If

            strDetailsFrom = "Invoice"
            ' Same renumbering as the debit note master, so each line matches its note.
            strInvNo = "I" & Mid(strInvNo, 3, strInvNo.Length)

            ' AccountNo is written empty on debit note lines, as for credit note lines.
            strAccountNo = ""
            If strProductId.Length = "6" Then
                strProductId = "P00" & Mid(strProductId, 2, strProductId.Length)
                strBatchId = "B0" & Mid(strBatchId, 2, strBatchId.Length)
            Else
                strProductId = "P000" & Mid(strProductId, 2, strProductId.Length)
                strBatchId = "B000" & Mid(strBatchId, 2, strBatchId.Length)
            End If
            ' Same return mode mapping as for credit notes, also written to C1.
            If strReturnMode = "R:" Then
                strReturnMode = "Return"
            ElseIf strReturnMode = "B:" Then
                strReturnMode = "Breakage"
            ElseIf strReturnMode = "E:" Then
                strReturnMode = "Expiry"
            End If


            ' Same column layout as the credit note line insert.
            StrQuery = "insert into tblDebitNoteDetails(DetailsFrom,InvNo,Dated,AccountNo,AccountName,Sl,Groupp,Company,Composition,Unit,City,Station,SalesMan,ProductCode,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp,Mrp,Rate,Qty,Free,Plus,Rpl,RackNo,Size1,Size2,CbPack,CB,Highlight,Bonus1,Bonus2,SchemeDisc,Amount,Godown,Cst,CstOn,Cstvalue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,NetRate,NetAmount,Profit,VatOn1,VatValue1,VatOn2,VatValue2,VatOn3,VatValue3,VatOn4,VatValue4,VatOn5,VatValue5,VatMark,PackMark,BatchMark,SchemePlus,C1,C2,C3,C4,C5,Disc1,Disc2,Disc3,DiscMark,SizeMark) values('" & SqlText(strDetailsFrom) & "','" & SqlText(strInvNo) & "','" & SqlText(strDated) & "','" & SqlText(strAccountNo) & "','" & SqlText(strAccountName) & "'," & Var2 & ",'','" & SqlText(strCompany) & "','','','','','','','" & SqlText(strProductId) & "', '" & SqlText(strProductName) & "','" & SqlText(strBatchId) & "','" & SqlText(strBatchNo) & "','','" & SqlText(strExp) & "','" & SqlText(strMrp) & "','" & SqlText(strSalesRate) & "','" & SqlText(strQty) & "','" & SqlText(strFree) & "','" & SqlText(strPlus) & "','" & SqlText(strRpl) & "','" & SqlText(strRackNo) & "','','','','" & SqlText(strCases) & "','" & SqlText(strHighlight) & "','" & SqlText(strScheme1) & "','" & SqlText(strScheme2) & "','" & SqlText(strSurcharge) & "','" & SqlText(strAmount) & "','" & SqlText(strGodown) & "','" & SqlText(strCst) & "','" & SqlText(strCstOn) & "','" & SqlText(strCstValue) & "','" & SqlText(strSurcharge) & "','" & SqlText(strSurchargeOn) & "','" & SqlText(strSurchargeValue) & "','" & SqlText(strExice) & "','" & SqlText(strExiceOn) & "','" & SqlText(strExiceValue) & "','" & SqlText(strVat) & "','" & SqlText(strVatOn) & "','" & SqlText(strVatValue) & "','" & SqlText(strDiscValue) & "','" & SqlText(strSplDisc) & "','" & SqlText(strSplDiscOn) & "','" & SqlText(strSplDiscValue) & "','" & SqlText(strBatchToPrint) & "','" & SqlText(strFlatRate) & "','0.00','" & SqlText(strProfit) & "','" & SqlText(strVatOn4) & "','" & SqlText(strVat4Value) & "','" & SqlText(strVatOn12) & "','" & SqlText(strVat12Value) & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & "0" & "','" & SqlText(strVatMark) & "','" & SqlText(strPackMark) & "','" & SqlText(strBatchMark) & "','" & SqlText(strSchemePlus) & "','" & SqlText(strReturnMode) & "','','','','','','','','','')"
            getSQLResultSelf(StrQuery, False)
        Next

        ' ===================== Letter Import ========================

        TableName = "(Letter Head)"
        ' Letters are copied in LetterId order. RefNo is written empty, LetterDate goes to Dated
        ' and LetterTo to To1.
        StrQuery = "select LetterId,LetterDate,LetterTo,Matter from tblLetter order by LetterId"
        mytable = getSQLResultImport(StrQuery, False)

        For i = 0 To mytable.Rows.Count - 1
            strId = mytable.Rows(i).Item("LetterId").ToString
            strDated = mytable.Rows(i).Item("LetterDate").ToString
            ' Var1 and Var2 hold the recipient and the text here, overwriting whatever the ID
            ' helpers last left in them.
            Var1 = mytable.Rows(i).Item("LetterTo").ToString
            Var2 = mytable.Rows(i).Item("Matter").ToString


            StrQuery = "insert into tblLetter(LetterNo,RefNo,Dated,To1,Matter) values( '" & SqlText(strId) & "','" & "" & "','" & SqlText(strDated) & "','" & SqlText(Var1) & "','" & SqlText(Var2) & "')"
            getSQLResultSelf(StrQuery, False)
        Next

        ' After all rows are in, old group spellings in the target are replaced with the current
        ' ones in accounts, cash-book entries and the group list. These updates run last, so they
        ' reach rows from every section.
        getSQLResult("Update tblAccountMaster set Groupp='Direct Expenses' where Groupp='Direct Expanse'", False)
        getSQLResult("Update tblAccountMaster set Groupp='Indirect Expenses' where Groupp='Indirect Expanse'", False)
        getSQLResult("Update tblAccountMaster set Groupp='Fixed Assets' where Groupp='Fixed Assest'", False)
        ' The singular Sundry Debtor and Sundry Creditor become plural. The bank section's test
        ' for Sundry Creditor ran earlier, on source values, so this rename does not affect it.
        getSQLResult("Update tblAccountMaster set Groupp='Sundry Debtors' where Groupp='Sundry Debtor'", False)
        getSQLResult("Update tblAccountMaster set Groupp='Sundry Creditors' where Groupp='Sundry Creditor'", False)
        ' Every account gets the same GSTINDate; the statement has no where clause.
        getSQLResult("Update tblAccountMaster set GSTINDate='01-Jul-17' ", False)


        ' Cash-book groups get the same renames, covering rows from the cash, transaction and bank
        ' sections.
        getSQLResult("Update tblCashBook set AcGroup='Direct Expenses' where AcGroup='Direct Expanse'", False)
        getSQLResult("Update tblCashBook set AcGroup='Indirect Expenses' where AcGroup='Indirect Expanse'", False)
        getSQLResult("Update tblCashBook set AcGroup='Fixed Assets' where AcGroup='Fixed Assest'", False)
        getSQLResult("Update tblCashBook set AcGroup='Sundry Debtors' where AcGroup='Sundry Debtor'", False)
        getSQLResult("Update tblCashBook set AcGroup='Sundry Creditors' where AcGroup='Sundry Creditor'", False)

        ' tblGroupMaster is not cleared above, so its existing names are updated in place.
        getSQLResult("Update tblGroupMaster set Name='Direct Expenses' where Name='Direct Expanse'", False)
        getSQLResult("Update tblGroupMaster set Name='Indirect Expenses' where Name='Indirect Expanse'", False)
        getSQLResult("Update tblGroupMaster set Name='Fixed Assets' where Name='Fixed Assest'", False)
        getSQLResult("Update tblGroupMaster set Name='Sundry Debtors' where Name='Sundry Debtor'", False)
        getSQLResult("Update tblGroupMaster set Name='Sundry Creditors' where Name='Sundry Creditor'", False)

        ' Reached only when no step outside the two guarded bank sections threw.
        MsgBox("Data Import successfully.")

    End Sub

    ''' <summary>
    ''' Clears the status label and ticks every section checkbox when the form opens, so each run
    ''' starts from the same state.
    ''' </summary>
    Private Sub frmImportData_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        ChkSales.Checked = True
        ChkPurchase.Checked = True
        chkCashBok.Checked = True
        ChkCreditNote.Checked = True
        ChkDebitNote.Checked = True
        chkGeneral.Checked = True
        ChkProduct.Checked = True
        chkStock.Checked = True
        ChkAccount.Checked = True
        chkDues.Checked = True
        ChkLetter.Checked = True
        ChkOthers.Checked = True

    End Sub
End Class
