' Copies one user's rights from a database row onto the check marks of this form's menu items.
' loadNewUser runs the caller's SQL through an OleDbDataAdapter on the form-level connection
' conSoftStart. It reads the first row of the result and assigns each permission column to the
' matching item's Checked property, one item at a time. The check marks therefore reflect the
' stored rights only after a load that returned a row and finished every assignment. Any failure
' is reported in a message box and then passed up to the caller.
Imports System.Data.OleDb

Partial Public Class frmUserRights
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' strsql must return at least the columns read below, and the first row it returns supplies
    ''' every value. With no rows, nothing is changed and no error is raised, so every item keeps
    ''' the check state it had before the call. Extra rows are ignored, so the SQL's own filter or
    ''' ordering decides which user is shown.
    ''' </summary>
    Private Sub loadNewUser(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter
            Dim drow As DataRow
            ' A fresh DataSet is built on each call, so tables from an earlier load never mix with
            ' this one.
            Dim ds As DataSet = New DataSet
            ds.Clear()
            ' The query runs on the shared conSoftStart connection. Fill opens that connection if
            ' it is closed and closes it again afterwards, and it leaves an already open
            ' connection open.
            da = New OleDbDataAdapter(strsql, conSoftStart)
            ' The result table is named tblUserRights inside the DataSet, and the lookups below
            ' use that name rather than whatever table the SQL reads from.
            da.Fill(ds, "tblUserRights")
            ' The Count check is the only guard against an empty result. Without it, Rows.Item(0)
            ' would throw and the Catch block would show an error for a user who simply has no
            ' saved rights.
            If ds.Tables("tblUserRights").Rows.Count > 0 Then
                ' Only row 0 is used. It is held in drow so that every lookup below reads the same
                ' record.
                drow = ds.Tables("tblUserRights").Rows.Item(0)
                ' Each column value is turned into text and then implicitly converted to Boolean
                ' by Visual Basic. For example, a Yes/No column holding True gives "True" and a
                ' check, and a numeric column gives "-1" (checked) or "0" (unchecked). Text that
                ' is neither a Boolean word nor a number, such as a DBNull value, fails the
                ' conversion and sends control to the Catch block. A column name that the result
                ' lacks raises an ArgumentException in the same way.
                mnuSales.Checked = drow.Item("Sales").ToString
                mnuSalesNew.Checked = drow.Item("SalesNew").ToString
                mnuSalesUpdate.Checked = drow.Item("SalesUpdate").ToString
                mnuSalesDelete.Checked = drow.Item("SalesDelete").ToString
                mnuSalesPrint.Checked = drow.Item("SalesPrint").ToString
                mnuSalesReports.Checked = drow.Item("SalesReports").ToString
                mnuSalesTransfer.Checked = drow.Item("SalesTransfer").ToString
                mnuSalesSearch.Checked = drow.Item("SalesSearch").ToString
                mnuSalesControlRoom.Checked = drow.Item("SalesControlRoom").ToString

                ' The Sales2 and Sales3 groups repeat the Sales pattern exactly: a top-level
                ' column followed by New, Update, Delete, Print, Reports, Transfer, Search and
                ' ControlRoom. A new column added to one group needs its own line in each group
                ' that should have it.
                mnuSales2.Checked = drow.Item("Sales2").ToString
                mnuSales2New.Checked = drow.Item("Sales2New").ToString
                mnuSales2Update.Checked = drow.Item("Sales2Update").ToString
                mnuSales2Delete.Checked = drow.Item("Sales2Delete").ToString
                mnuSales2Print.Checked = drow.Item("Sales2Print").ToString
                mnuSales2Reports.Checked = drow.Item("Sales2Reports").ToString
                mnuSales2Transfer.Checked = drow.Item("Sales2Transfer").ToString
                mnuSales2Search.Checked = drow.Item("Sales2Search").ToString
                mnuSales2ControlRoom.Checked = drow.Item("Sales2ControlRoom").ToString

                mnuSales3.Checked = drow.Item("Sales3").ToString
                mnuSales3New.Checked = drow.Item("Sales3New").ToString
                mnuSales3Update.Checked = drow.Item("Sales3Update").ToString
                mnuSales3Delete.Checked = drow.Item("Sales3Delete").ToString
                mnuSales3Print.Checked = drow.Item("Sales3Print").ToString
                mnuSales3Reports.Checked = drow.Item("Sales3Reports").ToString
                mnuSales3Transfer.Checked = drow.Item("Sales3Transfer").ToString
                mnuSales3Search.Checked = drow.Item("Sales3Search").ToString
                mnuSales3ControlRoom.Checked = drow.Item("Sales3ControlRoom").ToString

                ' Purchase follows the same nine-column pattern as the sales groups.
                mnuPurchase.Checked = drow.Item("Purchase").ToString
                mnuPurchaseNew.Checked = drow.Item("PurchaseNew").ToString
                mnuPurchaseUpdate.Checked = drow.Item("PurchaseUpdate").ToString
                mnuPurchaseDelete.Checked = drow.Item("PurchaseDelete").ToString
                mnuPurchasePrint.Checked = drow.Item("PurchasePrint").ToString
                mnuPurchaseReports.Checked = drow.Item("PurchaseReports").ToString
                mnuPurchaseTransfer.Checked = drow.Item("PurchaseTransfer").ToString
                mnuPurchaseSearch.Checked = drow.Item("PurchaseSearch").ToString
                mnuPurchaseControlRoom.Checked = drow.Item("PurchaseControlRoom").ToString

                ' CashBook has a Grid right and no Reports or Transfer right, so its column list
                ' differs from the sales and purchase groups.
                mnuCashBook.Checked = drow.Item("CashBook").ToString
                mnuCashBookNew.Checked = drow.Item("CashBookNew").ToString
                mnuCashBookUpdate.Checked = drow.Item("CashBookUpdate").ToString
                mnuCashBookDelete.Checked = drow.Item("CashBookDelete").ToString
                mnuCashBookGrid.Checked = drow.Item("CashBookGrid").ToString
                mnuCashBookPrint.Checked = drow.Item("CashBookPrint").ToString
                mnuCashBookSearch.Checked = drow.Item("CashBookSearch").ToString
                mnuCashBookControlRoom.Checked = drow.Item("CashBookControlRoom").ToString

                ' From here on, several menu names do not match their columns (mnuCN reads
                ' CreditNote, mnuDN reads DebitNote). Renaming a menu item or a column means
                ' changing that one string lookup, because nothing else ties the two together.
                mnuCreditNote.Checked = drow.Item("CreditNote").ToString
                mnuCNNew.Checked = drow.Item("CreditNoteNew").ToString
                mnuCNUpdate.Checked = drow.Item("CreditNoteUpdate").ToString
                mnuCNDelete.Checked = drow.Item("CreditNoteDelete").ToString
                mnuCNPrint.Checked = drow.Item("CreditNotePrint").ToString
                mnuCNReports.Checked = drow.Item("CreditNoteReports").ToString
                mnuCNSearch.Checked = drow.Item("CreditNoteSearch").ToString
                ' Credit notes and debit notes each carry an extra Adjust right that the other
                ' document groups do not have.
                mnuCNAdjust.Checked = drow.Item("CreditNoteAdjust").ToString
                mnuCNControlRoom.Checked = drow.Item("CreditNoteControlRoom").ToString

                mnuDebitNote.Checked = drow.Item("DebitNote").ToString
                mnuDNNew.Checked = drow.Item("DebitNoteNew").ToString
                mnuDNUpdate.Checked = drow.Item("DebitNoteUpdate").ToString
                mnuDNDelete.Checked = drow.Item("DebitNoteDelete").ToString
                mnuDNPrint.Checked = drow.Item("DebitNotePrint").ToString
                mnuDNReports.Checked = drow.Item("DebitNoteReports").ToString
                mnuDNSearch.Checked = drow.Item("DebitNoteSearch").ToString
                mnuDNAdjust.Checked = drow.Item("DebitNoteAdjust").ToString
                mnuDNControlRoom.Checked = drow.Item("DebitNoteControlRoom").ToString

                mnuLetterHead.Checked = drow.Item("LetterHead").ToString
                mnuLetterHeadNew.Checked = drow.Item("LetterHeadNew").ToString
                mnuLetterHeadUpdate.Checked = drow.Item("LetterHeadUpdate").ToString
                mnuLetterHeadDelete.Checked = drow.Item("LetterHeadDelete").ToString
                mnuLetterHeadGrid.Checked = drow.Item("LetterHeadGrid").ToString
                mnuLetterHeadPrint.Checked = drow.Item("LetterHeadPrint").ToString
                mnuLetterHeadSearch.Checked = drow.Item("LetterHeadSearch").ToString
                mnuLetterHeadControlRoom.Checked = drow.Item("LetterHeadControlRoom").ToString

                mnuOrderBook.Checked = drow.Item("OrderBook").ToString
                mnuOrderBookNew.Checked = drow.Item("OrderBookNew").ToString
                mnuOrderBookUpdate.Checked = drow.Item("OrderBookUpdate").ToString
                mnuOrderBookDelete.Checked = drow.Item("OrderBookDelete").ToString
                mnuOrderBookPrint.Checked = drow.Item("OrderBookPrint").ToString
                mnuOrderBookReports.Checked = drow.Item("OrderBookReports").ToString
                mnuOrderBookSearch.Checked = drow.Item("OrderBookSearch").ToString
                mnuOrderBookControlRoom.Checked = drow.Item("OrderBookControlRoom").ToString

                mnuQuotation.Checked = drow.Item("Quotation").ToString
                mnuQuotationNew.Checked = drow.Item("QuotationNew").ToString
                mnuQuotationUpdate.Checked = drow.Item("QuotationUpdate").ToString
                mnuQuotationDelete.Checked = drow.Item("QuotationDelete").ToString
                mnuQuotationPrint.Checked = drow.Item("QuotationPrint").ToString
                mnuQuotationReports.Checked = drow.Item("QuotationReports").ToString
                mnuQuotationSearch.Checked = drow.Item("QuotationSearch").ToString
                mnuQuotationControlRoom.Checked = drow.Item("QuotationControlRoom").ToString

                ' StockStatement has no Reports right, so it has one column fewer than Quotation
                ' and OrderBook above.
                mnuStockStatement.Checked = drow.Item("StockStatement").ToString
                mnuStockStatementNew.Checked = drow.Item("StockStatementNew").ToString
                mnuStockStatementUpdate.Checked = drow.Item("StockStatementUpdate").ToString
                mnuStockStatementDelete.Checked = drow.Item("StockStatementDelete").ToString
                mnuStockStatementPrint.Checked = drow.Item("StockStatementPrint").ToString
                mnuStockStatementSearch.Checked = drow.Item("StockStatementSearch").ToString
                mnuStockStatementControlRoom.Checked = drow.Item("StockStatementControlRoom").ToString

                ' Adjustment and Godown read only the top-level, New, Update and Delete columns.
                mnuAdjustment.Checked = drow.Item("Adjustment").ToString
                mnuAdjustmentNew.Checked = drow.Item("AdjustmentNew").ToString
                mnuAdjustmentUpdate.Checked = drow.Item("AdjustmentUpdate").ToString
                mnuAdjustmentDelete.Checked = drow.Item("AdjustmentDelete").ToString

                mnuGodown.Checked = drow.Item("Godown").ToString
                mnuGodownNew.Checked = drow.Item("GodownNew").ToString
                mnuGodownUpdate.Checked = drow.Item("GodownUpdate").ToString
                mnuGodownDelete.Checked = drow.Item("GodownDelete").ToString

                ' The four employee groups share a six-column pattern (top-level, New, Update,
                ' Delete, Grid, Search) with no Print or ControlRoom right.
                mnuEmployeeAttendance.Checked = drow.Item("EmployeeAttendance").ToString
                mnuEmployeeAttendanceNew.Checked = drow.Item("EmployeeAttendanceNew").ToString
                mnuEmployeeAttendanceUpdate.Checked = drow.Item("EmployeeAttendanceUpdate").ToString
                mnuEmployeeAttendanceDelete.Checked = drow.Item("EmployeeAttendanceDelete").ToString
                mnuEmployeeAttendanceGrid.Checked = drow.Item("EmployeeAttendanceGrid").ToString
                mnuEmployeeAttendanceSearch.Checked = drow.Item("EmployeeAttendanceSearch").ToString

                mnuEmployeeLeave.Checked = drow.Item("EmployeeLeave").ToString
                mnuEmployeeLeaveNew.Checked = drow.Item("EmployeeLeaveNew").ToString
                mnuEmployeeLeaveUpdate.Checked = drow.Item("EmployeeLeaveUpdate").ToString
                mnuEmployeeLeaveDelete.Checked = drow.Item("EmployeeLeaveDelete").ToString
                mnuEmployeeLeaveGrid.Checked = drow.Item("EmployeeLeaveGrid").ToString
                mnuEmployeeLeaveSearch.Checked = drow.Item("EmployeeLeaveSearch").ToString

                mnuEmployeeSalary.Checked = drow.Item("EmployeeSalary").ToString
                mnuEmployeeSalaryNew.Checked = drow.Item("EmployeeSalaryNew").ToString
                mnuEmployeeSalaryUpdate.Checked = drow.Item("EmployeeSalaryUpdate").ToString
                mnuEmployeeSalaryDelete.Checked = drow.Item("EmployeeSalaryDelete").ToString
                mnuEmployeeSalaryGrid.Checked = drow.Item("EmployeeSalaryGrid").ToString
                mnuEmployeeSalarySearch.Checked = drow.Item("EmployeeSalarySearch").ToString

                mnuEmployeeInsentive.Checked = drow.Item("EmployeeInsentive").ToString
                mnuEmployeeInsentiveNew.Checked = drow.Item("EmployeeInsentiveNew").ToString
                mnuEmployeeInsentiveUpdate.Checked = drow.Item("EmployeeInsentiveUpdate").ToString
                mnuEmployeeInsentiveDelete.Checked = drow.Item("EmployeeInsentiveDelete").ToString
                mnuEmployeeInsentiveGrid.Checked = drow.Item("EmployeeInsentiveGrid").ToString
                mnuEmployeeInsentiveSearch.Checked = drow.Item("EmployeeInsentiveSearch").ToString

                ' The product group reads both item rights and batch rights (ProductBatchNew,
                ' Update and Delete) from the same row, so all ten columns must be present.
                mnuProductMaster.Checked = drow.Item("ProductMaster").ToString
                mnuProductNew.Checked = drow.Item("ProductNew").ToString
                mnuProductUpdate.Checked = drow.Item("ProductUpdate").ToString
                mnuProductDelete.Checked = drow.Item("ProductDelete").ToString
                mnuProductGrid.Checked = drow.Item("ProductGrid").ToString
                mnuProductSearch.Checked = drow.Item("ProductSearch").ToString
                mnuProductBatchNew.Checked = drow.Item("ProductBatchNew").ToString
                mnuProductBatchUpdate.Checked = drow.Item("ProductBatchUpdate").ToString
                mnuProductBatchDelete.Checked = drow.Item("ProductBatchDelete").ToString
                mnuProductControlRoom.Checked = drow.Item("ProductControlRoom").ToString

                mnuAccountMaster.Checked = drow.Item("AccountMaster").ToString
                mnuAccountNew.Checked = drow.Item("AccountNew").ToString
                mnuAccountUpdate.Checked = drow.Item("AccountUpdate").ToString
                mnuAccountDelete.Checked = drow.Item("AccountDelete").ToString
                mnuAccountGrid.Checked = drow.Item("AccountGrid").ToString
                mnuAccountSearch.Checked = drow.Item("AccountSearch").ToString
                ' The opening-balance items read shortened column names (AccountOp...), unlike
                ' their menu names.
                mnuAccountOpeningNew.Checked = drow.Item("AccountOpNew").ToString
                mnuAccountOpeningUpdate.Checked = drow.Item("AccountOpUpdate").ToString
                mnuAccountOpeningDelete.Checked = drow.Item("AccountOpDelete").ToString
                mnuAccountOpeningHolds.Checked = drow.Item("AccountOpHolds").ToString
                mnuAccountControlRoom.Checked = drow.Item("AccountControlRoom").ToString

                mnuGeneralMaster.Checked = drow.Item("GeneralMaster").ToString
                mnuGeneralNew.Checked = drow.Item("GeneralNew").ToString
                mnuGeneralUpdate.Checked = drow.Item("GeneralUpdate").ToString
                mnuGeneralDelete.Checked = drow.Item("GeneralDelete").ToString
                mnuGeneralGrid.Checked = drow.Item("GeneralGrid").ToString
                mnuGeneralSearch.Checked = drow.Item("GeneralSearch").ToString
                mnuGeneralControlRoom.Checked = drow.Item("GeneralControlRoom").ToString

                mnuUserMaster.Checked = drow.Item("UserMaster").ToString
                mnuUserNew.Checked = drow.Item("UserNew").ToString
                mnuUserUpdate.Checked = drow.Item("UserUpdate").ToString
                mnuUserDelete.Checked = drow.Item("UserDelete").ToString
                mnuUserGrid.Checked = drow.Item("UserGrid").ToString
                mnuUserSearch.Checked = drow.Item("UserSearch").ToString
                ' UserRights is itself a right stored in the row, so the same load also shows
                ' whether this user may open this rights screen.
                mnuUserRights.Checked = drow.Item("UserRights").ToString

                ' The master settings below are single on/off rights with no New, Update or Delete
                ' sub-rights.
                mnuPrintingMaster.Checked = drow.Item("PrintingMaster").ToString
                mnuVATMaster.Checked = drow.Item("VATMaster").ToString
                mnuSMSMaster.Checked = drow.Item("SMSMaster").ToString
                mnuEmailMaster.Checked = drow.Item("EmailMaster").ToString

                ' The report items use menu names without a prefix, but their columns carry an SP
                ' prefix. The column strings are what must match the database.
                mnuRegister.Checked = drow.Item("SPRegister").ToString
                mnuDetails.Checked = drow.Item("SPDetails").ToString
                mnuOutstanding.Checked = drow.Item("SPOutstanding").ToString
                mnuSummary.Checked = drow.Item("SPSummary").ToString
                mnuLedger.Checked = drow.Item("SPLedger").ToString
                mnuVatReport.Checked = drow.Item("SPVATReport").ToString
                mnuAnalysisReport.Checked = drow.Item("SPAnalysisReport").ToString
                mnuProfitReport.Checked = drow.Item("SPProfitReport").ToString

                ' These stand-alone report and tool rights have no sub-items, and each one maps to
                ' a single column.
                mnuCashBookRegister.Checked = drow.Item("CashBookRegister").ToString
                mnuStock.Checked = drow.Item("Stock").ToString
                mnuDaySheet.Checked = drow.Item("DaySheet").ToString
                mnuSMSPanel.Checked = drow.Item("SMSPanel").ToString
                mnuInterest.Checked = drow.Item("Interest").ToString

                ' Final-account rights: each item reads one column whose name matches the menu
                ' name without its mnu prefix.
                mnuCashInHand.Checked = drow.Item("CashInHand").ToString
                mnuTradingAc.Checked = drow.Item("TradingAc").ToString
                mnuTrailBalance.Checked = drow.Item("TrailBalance").ToString
                mnuProfitLoss.Checked = drow.Item("ProfitLoss").ToString
                mnuBalanceSheet.Checked = drow.Item("BalanceSheet").ToString

                ' Maintenance and administration rights are read last. If an earlier column fails
                ' to convert, none of these are updated.
                mnuBackup.Checked = drow.Item("Backup").ToString
                mnuBackupOnline.Checked = drow.Item("BackupOnline").ToString
                mnuDataTransfer.Checked = drow.Item("DataTransfer").ToString
                mnuBatchClosing.Checked = drow.Item("BatchClosing").ToString
                mnuBackupEmail.Checked = drow.Item("BackupEmail").ToString
                mnuDeleteAllData.Checked = drow.Item("DeleteAllData").ToString
                mnuImportData.Checked = drow.Item("ImportData").ToString
                mnuRestore.Checked = drow.Item("Restore").ToString
                mnuRecycleBin.Checked = drow.Item("RecycleBin").ToString
                mnuRemarksSetting.Checked = drow.Item("RemarksSetting").ToString
                mnuUpdation.Checked = drow.Item("Updation").ToString
                mnuControlRoom.Checked = drow.Item("ControlRoom").ToString
                mnuCompanyInformation.Checked = drow.Item("CompanyInformation").ToString
                mnuCloseYear.Checked = drow.Item("CloseYear").ToString

                ' The adapter and DataSet are released only once every assignment has run, since
                ' drow still refers to a row in ds until then.
                da.Dispose()
                ds.Dispose()
            End If

        Catch ex As Exception
            ' On any failure the form is left part-filled: items assigned before the failing
            ' column already hold the new user's values, and the rest keep whatever they showed
            ' before. The error is shown and then rethrown, so the caller knows the load did not
            ' complete.
            MsgBox(Err.Description)
            ' A bare Throw rethrows the same exception with its original stack trace, so the
            ' caller sees where the conversion or query failed, after the user has already been
            ' shown the message.
            Throw

        End Try
    End Sub

End Class
