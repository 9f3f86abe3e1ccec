' Saves the rights chosen on this form for one user into tblUserRights when the Save button is
' clicked. The handler first makes sure a row for the user exists. It then writes the Checked
' state of each rights menu item into a matching column through three Update statements that share
' the same escaped user key. Each statement is built as text in the strQuery field and passed to
' getSQLResultStart. The insert must run before the updates, or they would find no row to change.
' A message box follows once the third statement has been issued.
Partial Public Class frmUserRights
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads UserIdForRights and the Checked property of every rights menu item at click time. Each
    ''' listed item is written whether or not it changed, so an unchecked item stores False rather
    ''' than keeping the column's previous value.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Doubling each single quote keeps the id inside the quoted SQL literal: ab'c becomes
        ' ab''c, which SQL reads back as ab'c. This escaped form is reused in the count query, the
        ' insert and all three WHERE clauses, so every statement addresses the same row.
        Dim safeUserId As String = Replace(UserIdForRights, "'", "''")
        ' When isidexistStart returns False for the count of matching rows, a row holding only
        ' UserId is inserted. Without that row, the Update statements below would match zero rows
        ' and nothing would be stored for the user.
        If isidexistStart("Select Count(UserId) from tblUserRights where UserId='" & safeUserId & "' ") = False Then getSQLResultStart("Insert into  tblUserRights (UserId) values('" & safeUserId & "')", False)
        'set sales module rights
        strQuery = "Update tblUserRights set Sales=" & mnuSales.Checked & ",SalesNew=" & mnuSalesNew.Checked & ",SalesUpdate=" & mnuSalesUpdate.Checked & ",SalesDelete=" & mnuSalesDelete.Checked & " " & _
        ",SalesPrint=" & mnuSalesPrint.Checked & ",SalesReports=" & mnuSalesReports.Checked & ",SalesTransfer=" & mnuSalesTransfer.Checked & ",SalesSearch=" & mnuSalesSearch.Checked & ",SalesControlRoom=" & mnuSalesControlRoom.Checked & "" & _
        ",Sales2=" & mnuSales2.Checked & ",Sales2New=" & mnuSales2New.Checked & ",Sales2Update=" & mnuSales2Update.Checked & ",Sales2Delete=" & mnuSales2Delete.Checked & "" & _
        ",Sales2Print=" & mnuSales2Print.Checked & ",Sales2Reports=" & mnuSales2Reports.Checked & ",Sales2Transfer=" & mnuSales2Transfer.Checked & ",Sales2Search=" & mnuSales2Search.Checked & ",Sales2ControlRoom=" & mnuSales2ControlRoom.Checked & "" & _
        ",Sales3=" & mnuSales3.Checked & ",Sales3New=" & mnuSales3New.Checked & ",Sales3Update=" & mnuSales3Update.Checked & ",Sales3Delete=" & mnuSales3Delete.Checked & "" & _
        ",Sales3Print=" & mnuSales3Print.Checked & ",Sales3Reports=" & mnuSales3Reports.Checked & ",Sales3Transfer=" & mnuSales3Transfer.Checked & ",Sales3Search=" & mnuSales3Search.Checked & ",Sales3ControlRoom=" & mnuSales3ControlRoom.Checked & "" & _
         ",Purchase=" & mnuPurchase.Checked & ",PurchaseNew=" & mnuPurchaseNew.Checked & ",PurchaseUpdate=" & mnuPurchaseUpdate.Checked & ",PurchaseDelete=" & mnuPurchaseDelete.Checked & " " & _
        ",PurchasePrint=" & mnuPurchasePrint.Checked & ",PurchaseReports=" & mnuPurchaseReports.Checked & ",PurchaseTransfer=" & mnuPurchaseTransfer.Checked & ",PurchaseSearch=" & mnuPurchaseSearch.Checked & ",PurchaseControlRoom=" & mnuPurchaseControlRoom.Checked & "" & _
        ",CashBook=" & mnuCashBook.Checked & ",CashBookNew=" & mnuCashBookNew.Checked & ",CashBookUpdate=" & mnuCashBookUpdate.Checked & ",CashBookDelete=" & mnuCashBookDelete.Checked & " " & _
        ",CashBookGrid=" & mnuCashBookGrid.Checked & ",CashBookPrint=" & mnuCashBookPrint.Checked & ",CashBookSearch=" & mnuCashBookSearch.Checked & ",CashBookControlRoom=" & mnuCashBookControlRoom.Checked & "" & _
        ",CreditNote=" & mnuCreditNote.Checked & ",CreditNoteNew=" & mnuCNNew.Checked & ",CreditNoteUpdate=" & mnuCNUpdate.Checked & ",CreditNoteDelete=" & mnuCNDelete.Checked & " " & _
        ",CreditNotePrint=" & mnuCNPrint.Checked & ",CreditNoteReports=" & mnuCNReports.Checked & ",CreditNoteAdjust=" & mnuCNAdjust.Checked & ",CreditNoteSearch=" & mnuCNSearch.Checked & ",CreditNoteControlRoom=" & mnuCNControlRoom.Checked & "" & _
        ",DebitNote=" & mnuDebitNote.Checked & ",DebitNoteNew=" & mnuDNNew.Checked & ",DebitNoteUpdate=" & mnuDNUpdate.Checked & ",DebitNoteDelete=" & mnuDNDelete.Checked & " " & _
        ",DebitNotePrint=" & mnuDNPrint.Checked & ",DebitNoteReports=" & mnuDNReports.Checked & ",DebitNoteAdjust=" & mnuDNAdjust.Checked & ",DebitNoteSearch=" & mnuDNSearch.Checked & ",DebitNoteControlRoom=" & mnuDNControlRoom.Checked & "" & _
        ",LetterHead=" & mnuLetterHead.Checked & ",LetterHeadNew=" & mnuLetterHeadNew.Checked & ",LetterHeadUpdate=" & mnuLetterHeadUpdate.Checked & ",LetterHeadDelete=" & mnuLetterHeadDelete.Checked & " " & _
        ",LetterHeadGrid=" & mnuLetterHeadGrid.Checked & ",LetterHeadPrint=" & mnuLetterHeadPrint.Checked & ",LetterHeadSearch=" & mnuLetterHeadSearch.Checked & ",LetterHeadControlRoom=" & mnuLetterHeadControlRoom.Checked & "" & _
        ",OrderBook=" & mnuOrderBook.Checked & ",OrderBookNew=" & mnuOrderBookNew.Checked & ",OrderBookUpdate=" & mnuOrderBookUpdate.Checked & ",OrderBookDelete=" & mnuOrderBookDelete.Checked & "" & _
        ",OrderBookPrint=" & mnuOrderBookPrint.Checked & ",OrderBookReports=" & mnuOrderBookReports.Checked & ",OrderBookSearch=" & mnuOrderBookSearch.Checked & ",OrderBookControlRoom=" & mnuOrderBookControlRoom.Checked & "" & _
        ",Quotation=" & mnuQuotation.Checked & ",QuotationNew=" & mnuQuotationNew.Checked & ",QuotationUpdate=" & mnuQuotationUpdate.Checked & ",QuotationDelete=" & mnuQuotationDelete.Checked & "" & _
        ",QuotationPrint=" & mnuQuotationPrint.Checked & ",QuotationReports=" & mnuQuotationReports.Checked & ",QuotationSearch=" & mnuQuotationSearch.Checked & ",QuotationControlRoom=" & mnuQuotationControlRoom.Checked & "" & _
        ",StockStatement=" & mnuStockStatement.Checked & ",StockStatementNew=" & mnuStockStatementNew.Checked & ",StockStatementUpdate=" & mnuStockStatementUpdate.Checked & ",StockStatementDelete=" & mnuStockStatementDelete.Checked & "" & _
        ",StockStatementPrint=" & mnuStockStatementPrint.Checked & ",StockStatementReports=" & mnuStockStatementReports.Checked & ",StockStatementSearch=" & mnuStockStatementSearch.Checked & ",StockStatementControlRoom=" & mnuStockStatementControlRoom.Checked & "" & _
        ",Adjustment=" & mnuAdjustment.Checked & ",AdjustmentNew=" & mnuAdjustmentNew.Checked & ",AdjustmentUpdate=" & mnuAdjustmentUpdate.Checked & ",AdjustmentDelete=" & mnuAdjustmentDelete.Checked & "" & _
        ",ProductMaster=" & mnuProductMaster.Checked & ",ProductNew=" & mnuProductNew.Checked & ",ProductUpdate=" & mnuProductUpdate.Checked & ",ProductDelete=" & mnuProductDelete.Checked & "" & _
        ",ProductGrid=" & mnuProductGrid.Checked & ",ProductSearch=" & mnuProductSearch.Checked & ",ProductBatchNew=" & mnuProductBatchNew.Checked & ",ProductBatchUpdate=" & mnuProductBatchUpdate.Checked & ",ProductBatchDelete=" & mnuProductBatchDelete.Checked & "" & _
        ",ProductControlRoom=" & mnuProductControlRoom.Checked & "" & _
        ",AccountMaster=" & mnuAccountMaster.Checked & ",AccountNew=" & mnuAccountNew.Checked & ",AccountUpdate=" & mnuAccountUpdate.Checked & ",AccountDelete=" & mnuAccountDelete.Checked & "" & _
        ",AccountGrid=" & mnuAccountGrid.Checked & ",AccountSearch=" & mnuAccountSearch.Checked & ",AccountOpNew=" & mnuAccountOpeningNew.Checked & ",AccountOpUpdate=" & mnuAccountOpeningUpdate.Checked & ",AccountOpDelete=" & mnuAccountOpeningDelete.Checked & "" & _
        ",AccountOpHolds=" & mnuAccountOpeningHolds.Checked & ",AccountControlRoom=" & mnuAccountControlRoom.Checked & "" & _
        ",GeneralMaster=" & mnuGeneralMaster.Checked & ",GeneralNew=" & mnuGeneralNew.Checked & ",GeneralUpdate=" & mnuGeneralUpdate.Checked & ",GeneralDelete=" & mnuGeneralDelete.Checked & "" & _
        ",GeneralGrid=" & mnuGeneralGrid.Checked & ",GeneralSearch=" & mnuGeneralSearch.Checked & ",GeneralControlRoom=" & mnuGeneralControlRoom.Checked & "" & _
        "  where UserId='" & safeUserId & "'"

        ' Runs the first statement, which covers sales, purchase, cash book, credit and debit
        ' note, letter head, order book, quotation, stock statement, adjustment, product, account
        ' and general master rights. Each Checked value is a Boolean concatenated into text, so VB
        ' renders it as True or False. With Sales checked and SalesNew unchecked, the text begins
        ' set Sales=True,SalesNew=False, so these columns must accept those literals. Some names
        ' differ between control and column, such as CreditNoteNew fed by mnuCNNew.
        getSQLResultStart(strQuery, False)
        ' Builds the second statement, for godown rights and employee attendance, leave, salary
        ' and insentive rights. Every continued segment begins with its own comma and ends by
        ' joining the next piece. A right added here needs that leading comma and its menu item,
        ' and it must sit before the closing WHERE clause.
        strQuery = "Update tblUserRights set Godown=" & mnuGodown.Checked & ",GodownNew=" & mnuGodownNew.Checked & ",GodownUpdate=" & mnuGodownUpdate.Checked & ",GodownDelete=" & mnuGodownDelete.Checked & _
       ",EmployeeAttendance=" & mnuEmployeeAttendance.Checked & ",EmployeeAttendanceNew=" & mnuEmployeeAttendanceNew.Checked & ",EmployeeAttendanceUpdate=" & mnuEmployeeAttendanceUpdate.Checked & "" & _
       ",EmployeeAttendanceDelete=" & mnuEmployeeAttendanceDelete.Checked & ",EmployeeAttendanceGrid=" & mnuEmployeeAttendanceGrid.Checked & ",EmployeeAttendanceSearch=" & mnuEmployeeAttendanceSearch.Checked & "" & _
       ",EmployeeLeave=" & mnuEmployeeLeave.Checked & ",EmployeeLeaveNew=" & mnuEmployeeLeaveNew.Checked & ",EmployeeLeaveUpdate=" & mnuEmployeeLeaveUpdate.Checked & "" & _
       ",EmployeeLeaveDelete=" & mnuEmployeeLeaveDelete.Checked & ",EmployeeLeaveGrid=" & mnuEmployeeLeaveGrid.Checked & ",EmployeeLeaveSearch=" & mnuEmployeeLeaveSearch.Checked & "" & _
       ",EmployeeSalary=" & mnuEmployeeSalary.Checked & ",EmployeeSalaryNew=" & mnuEmployeeSalaryNew.Checked & ",EmployeeSalaryUpdate=" & mnuEmployeeSalaryUpdate.Checked & "" & _
       ",EmployeeSalaryDelete=" & mnuEmployeeSalaryDelete.Checked & ",EmployeeSalaryGrid=" & mnuEmployeeSalaryGrid.Checked & ",EmployeeSalarySearch=" & mnuEmployeeSalarySearch.Checked & "" & _
       ",EmployeeInsentive=" & mnuEmployeeInsentive.Checked & ",EmployeeInsentiveNew=" & mnuEmployeeInsentiveNew.Checked & ",EmployeeInsentiveUpdate=" & mnuEmployeeInsentiveUpdate.Checked & "" & _
       ",EmployeeInsentiveDelete=" & mnuEmployeeInsentiveDelete.Checked & ",EmployeeInsentiveGrid=" & mnuEmployeeInsentiveGrid.Checked & ",EmployeeInsentiveSearch=" & mnuEmployeeInsentiveSearch.Checked & " where UserId='" & safeUserId & "'"
        ' Runs the godown and employee update against the same row. strQuery is reassigned for
        ' each statement, so each one has to be executed before the field is overwritten by the
        ' next assignment.
        getSQLResultStart(strQuery, False)
        ' The third statement covers user administration, printing, VAT, SMS and email masters,
        ' reports, backup and data maintenance, control room, company information and year
        ' closing. Several columns carry a prefix that their control lacks, such as SPRegister
        ' from mnuRegister and SPVATReport from mnuVatReport. Check each pairing by name when
        ' adding or renaming a right.
        strQuery = "Update tblUserRights set UserMaster=" & mnuUserMaster.Checked & ",UserNew=" & mnuUserNew.Checked & ",UserUpdate=" & mnuUserUpdate.Checked & ",UserDelete=" & mnuUserDelete.Checked & " " & _
         ",UserGrid=" & mnuUserGrid.Checked & ",UserSearch=" & mnuUserSearch.Checked & ",UserRights=" & mnuUserRights.Checked & ",PrintingMaster=" & mnuPrintingMaster.Checked & ",VATMaster=" & mnuVATMaster.Checked & ",SMSMaster=" & mnuSMSMaster.Checked & ",EmailMaster=" & mnuEmailMaster.Checked & ",SPRegister=" & mnuRegister.Checked & ",SPDetails=" & mnuDetails.Checked & ",SPOutstanding=" & mnuOutstanding.Checked & _
         ",SPSummary=" & mnuSummary.Checked & ",SPLedger=" & mnuLedger.Checked & ",SPVATReport=" & mnuVatReport.Checked & ",SPAnalysisReport=" & mnuAnalysisReport.Checked & ",SPProfitReport=" & mnuProfitReport.Checked & ",CashBookRegister=" & mnuCashBookRegister.Checked & ",Stock=" & mnuStock.Checked & _
         ",DaySheet=" & mnuDaySheet.Checked & ",SMSPanel=" & mnuSMSPanel.Checked & ",Interest=" & mnuInterest.Checked & ",CashInHand=" & mnuCashInHand.Checked & ",TradingAc=" & mnuTradingAc.Checked & ",TrailBalance=" & mnuTrailBalance.Checked & ",ProfitLoss=" & mnuProfitLoss.Checked & _
         ",BalanceSheet=" & mnuBalanceSheet.Checked & ",Backup=" & mnuBackup.Checked & ",BackupOnline=" & mnuBackupOnline.Checked & ",DataTransfer=" & mnuDataTransfer.Checked & ",BatchClosing=" & mnuBatchClosing.Checked & _
         ",BackupEmail=" & mnuBackupEmail.Checked & ",DeleteAllData=" & mnuDeleteAllData.Checked & ",ImportData=" & mnuImportData.Checked & ",Restore=" & mnuRestore.Checked & _
         ",RecycleBin=" & mnuRecycleBin.Checked & ",RemarksSetting=" & mnuRemarksSetting.Checked & ",Updation=" & mnuUpdation.Checked & ",ControlRoom=" & mnuControlRoom.Checked & ",CompanyInformation=" & mnuCompanyInformation.Checked & _
         ",CloseYear=" & mnuCloseYear.Checked & "  where UserId='" & safeUserId & "'"
        ' Executes the last of the three updates, with the same False second argument used for the
        ' insert and the earlier updates.
        getSQLResultStart(strQuery, False)
        ' Shown once the third call to getSQLResultStart has returned.
        MsgBox("Save Successfully.")
    End Sub

End Class
