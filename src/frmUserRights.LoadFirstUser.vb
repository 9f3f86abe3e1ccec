' Reads one row of user rights through OleDb and turns each of its columns into the visibility of
' a matching menu item on this form. The caller supplies the whole query to loadFirstUser. It
' fills one DataSet table over the shared conSoftStart connection, takes the first row only, and
' copies the named columns onto the menu items one by one in a fixed order. Each value passes
' through its text form and Visual Basic's run-time String-to-Boolean conversion, so the query
' must return every column read here, with values that convert. When the query returns no rows, no
' menu item changes, and any failure is shown in a message box and passed on to the caller.
Imports System.Data.OleDb

Partial Public Class frmUserRights
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The query text runs as given, so it alone decides which row comes first. Its column list
    ''' must include every name read below, because a missing column makes the row indexer throw
    ''' before the remaining menus are set.
    ''' </summary>
    Private Sub loadFirstUser(ByVal strSQL As String)
        Try
            Dim ds As New DataSet
            ds.Clear()
            Dim da As OleDbDataAdapter
            Dim dRow As DataRow

            ' Fill opens conSoftStart itself if the connection is closed and closes it again
            ' afterwards. If the connection is already open, Fill leaves it open.
            da = New OleDbDataAdapter(strSQL, conSoftStart)
            ' Fill names the result table tblUserRights whatever table the SQL reads from. The
            ' lookups below use that same name, so the strings must stay identical.
            da.Fill(ds, "tblUserRights")
            ' With zero rows nothing is assigned, so every menu keeps the visibility it had before
            ' the call. Any rows after the first are ignored.
            If ds.Tables("tblUserRights").Rows.Count > 0 Then
                dRow = ds.Tables("tblUserRights").Rows(0)

                ' Sales
                Me.mnuSales.Visible = dRow("Sales").ToString
                ' Each assignment converts the column's ToString text to Boolean at run time. A
                ' Boolean column gives "True" or "False", and a numeric column gives, for example,
                ' "0" → False or "-1" → True. A null column's text is not a valid Boolean, so that
                ' assignment throws and the Catch below takes over.
                Me.mnuSalesNew.Visible = dRow("SalesNew").ToString
                Me.mnuSalesUpdate.Visible = dRow("SalesUpdate").ToString
                Me.mnuSalesDelete.Visible = dRow("SalesDelete").ToString
                Me.mnuSalesPrint.Visible = dRow("SalesPrint").ToString
                Me.mnuSalesReports.Visible = dRow("SalesReports").ToString
                Me.mnuSalesTransfer.Visible = dRow("SalesTransfer").ToString
                Me.mnuSalesSearch.Visible = dRow("SalesSearch").ToString
                Me.mnuSalesControlRoom.Visible = dRow("SalesControlRoom").ToString

                ' Sales 2
                Me.mnuSales2.Visible = dRow("Sales2").ToString
                ' The second sales block repeats the first one's pattern, one column per menu
                ' item. Column and menu names match once the mnu prefix is dropped.
                Me.mnuSales2New.Visible = dRow("Sales2New").ToString
                Me.mnuSales2Update.Visible = dRow("Sales2Update").ToString
                Me.mnuSales2Delete.Visible = dRow("Sales2Delete").ToString
                Me.mnuSales2Print.Visible = dRow("Sales2Print").ToString
                Me.mnuSales2Reports.Visible = dRow("Sales2Reports").ToString
                Me.mnuSales2Transfer.Visible = dRow("Sales2Transfer").ToString
                Me.mnuSales2Search.Visible = dRow("Sales2Search").ToString
                Me.mnuSales2ControlRoom.Visible = dRow("Sales2ControlRoom").ToString

                ' Sales 3
                Me.mnuSales3.Visible = dRow("Sales3").ToString
                ' The third sales block reads the same nine kinds of right again, each under its
                ' own Sales3 column.
                Me.mnuSales3New.Visible = dRow("Sales3New").ToString
                Me.mnuSales3Update.Visible = dRow("Sales3Update").ToString
                Me.mnuSales3Delete.Visible = dRow("Sales3Delete").ToString
                Me.mnuSales3Print.Visible = dRow("Sales3Print").ToString
                Me.mnuSales3Reports.Visible = dRow("Sales3Reports").ToString
                Me.mnuSales3Transfer.Visible = dRow("Sales3Transfer").ToString
                Me.mnuSales3Search.Visible = dRow("Sales3Search").ToString
                Me.mnuSales3ControlRoom.Visible = dRow("Sales3ControlRoom").ToString

                ' Purchase
                Me.mnuPurchase.Visible = dRow("Purchase").ToString

                ' Purchase carries the same eight sub-items as the sales blocks, ending with its
                ' control room entry.
                Me.mnuPurchaseNew.Visible = dRow("PurchaseNew").ToString
                Me.mnuPurchaseUpdate.Visible = dRow("PurchaseUpdate").ToString
                Me.mnuPurchaseDelete.Visible = dRow("PurchaseDelete").ToString
                Me.mnuPurchasePrint.Visible = dRow("PurchasePrint").ToString
                Me.mnuPurchaseReports.Visible = dRow("PurchaseReports").ToString
                Me.mnuPurchaseTransfer.Visible = dRow("PurchaseTransfer").ToString
                Me.mnuPurchaseSearch.Visible = dRow("PurchaseSearch").ToString
                Me.mnuPurchaseControlRoom.Visible = dRow("PurchaseControlRoom").ToString

                ' Cash Book Master
                Me.mnuCashBook.Visible = dRow("CashBook").ToString

                ' Cash book has no Reports or Transfer item; it uses a Grid item instead. The
                ' query therefore needs a CashBookGrid column but no CashBookReports column.
                Me.mnuCashBookNew.Visible = dRow("CashBookNew").ToString
                Me.mnuCashBookUpdate.Visible = dRow("CashBookUpdate").ToString
                Me.mnuCashBookDelete.Visible = dRow("CashBookDelete").ToString
                Me.mnuCashBookGrid.Visible = dRow("CashBookGrid").ToString
                Me.mnuCashBookPrint.Visible = dRow("CashBookPrint").ToString
                Me.mnuCashBookSearch.Visible = dRow("CashBookSearch").ToString
                Me.mnuCashBookControlRoom.Visible = dRow("CashBookControlRoom").ToString

                ' Credit Note
                Me.mnuCreditNote.Visible = dRow("CreditNote").ToString

                ' Menu and column names differ here: the mnuCN fields read columns spelled out as
                ' CreditNote. Renaming either side means editing the string, not the field. Adjust
                ' rights exist only for credit and debit notes.
                Me.mnuCNNew.Visible = dRow("CreditNoteNew").ToString
                Me.mnuCNUpdate.Visible = dRow("CreditNoteUpdate").ToString
                Me.mnuCNDelete.Visible = dRow("CreditNoteDelete").ToString
                Me.mnuCNPrint.Visible = dRow("CreditNotePrint").ToString
                Me.mnuCNReports.Visible = dRow("CreditNoteReports").ToString
                Me.mnuCNSearch.Visible = dRow("CreditNoteSearch").ToString
                Me.mnuCNAdjust.Visible = dRow("CreditNoteAdjust").ToString
                Me.mnuCNControlRoom.Visible = dRow("CreditNoteControlRoom").ToString

                ' Debit Note
                Me.mnuDebitNote.Visible = dRow("DebitNote").ToString

                ' Same mapping as the credit note block, with the mnuDN fields reading DebitNote
                ' columns.
                Me.mnuDNNew.Visible = dRow("DebitNoteNew").ToString
                Me.mnuDNUpdate.Visible = dRow("DebitNoteUpdate").ToString
                Me.mnuDNDelete.Visible = dRow("DebitNoteDelete").ToString
                Me.mnuDNPrint.Visible = dRow("DebitNotePrint").ToString
                Me.mnuDNReports.Visible = dRow("DebitNoteReports").ToString
                Me.mnuDNSearch.Visible = dRow("DebitNoteSearch").ToString
                Me.mnuDNAdjust.Visible = dRow("DebitNoteAdjust").ToString
                Me.mnuDNControlRoom.Visible = dRow("DebitNoteControlRoom").ToString

                ' Letter Head
                Me.mnuLetterHead.Visible = dRow("LetterHead").ToString

                ' Letter head uses the Grid shape like the cash book, with no Reports item.
                Me.mnuLetterHeadNew.Visible = dRow("LetterHeadNew").ToString
                Me.mnuLetterHeadUpdate.Visible = dRow("LetterHeadUpdate").ToString
                Me.mnuLetterHeadDelete.Visible = dRow("LetterHeadDelete").ToString
                Me.mnuLetterHeadGrid.Visible = dRow("LetterHeadGrid").ToString
                Me.mnuLetterHeadPrint.Visible = dRow("LetterHeadPrint").ToString
                Me.mnuLetterHeadSearch.Visible = dRow("LetterHeadSearch").ToString
                Me.mnuLetterHeadControlRoom.Visible = dRow("LetterHeadControlRoom").ToString


                ' Order Book
                Me.mnuOrderBook.Visible = dRow("OrderBook").ToString

                ' Order book and quotation share one shape: New, Update, Delete, Print, Reports,
                ' Search and control room, without Transfer.
                Me.mnuOrderBookNew.Visible = dRow("OrderBookNew").ToString
                Me.mnuOrderBookUpdate.Visible = dRow("OrderBookUpdate").ToString
                Me.mnuOrderBookDelete.Visible = dRow("OrderBookDelete").ToString
                Me.mnuOrderBookPrint.Visible = dRow("OrderBookPrint").ToString
                Me.mnuOrderBookReports.Visible = dRow("OrderBookReports").ToString
                Me.mnuOrderBookSearch.Visible = dRow("OrderBookSearch").ToString
                Me.mnuOrderBookControlRoom.Visible = dRow("OrderBookControlRoom").ToString

                ' Quotation
                Me.mnuQuotation.Visible = dRow("Quotation").ToString

                Me.mnuQuotationNew.Visible = dRow("QuotationNew").ToString
                Me.mnuQuotationUpdate.Visible = dRow("QuotationUpdate").ToString
                Me.mnuQuotationDelete.Visible = dRow("QuotationDelete").ToString
                Me.mnuQuotationPrint.Visible = dRow("QuotationPrint").ToString
                Me.mnuQuotationReports.Visible = dRow("QuotationReports").ToString
                Me.mnuQuotationSearch.Visible = dRow("QuotationSearch").ToString
                Me.mnuQuotationControlRoom.Visible = dRow("QuotationControlRoom").ToString

                ' Stock Statement
                Me.mnuStockStatement.Visible = dRow("StockStatement").ToString

                ' Stock statement has no Reports item, so no StockStatementReports column is read.
                Me.mnuStockStatementNew.Visible = dRow("StockStatementNew").ToString
                Me.mnuStockStatementUpdate.Visible = dRow("StockStatementUpdate").ToString
                Me.mnuStockStatementDelete.Visible = dRow("StockStatementDelete").ToString
                Me.mnuStockStatementPrint.Visible = dRow("StockStatementPrint").ToString
                Me.mnuStockStatementSearch.Visible = dRow("StockStatementSearch").ToString
                Me.mnuStockStatementControlRoom.Visible = dRow("StockStatementControlRoom").ToString

                ' Adjustment
                Me.mnuAdjustment.Visible = dRow("Adjustment").ToString

                ' Adjustment and godown carry only New, Update and Delete rights below their
                ' top-level item.
                Me.mnuAdjustmentNew.Visible = dRow("AdjustmentNew").ToString
                Me.mnuAdjustmentUpdate.Visible = dRow("AdjustmentUpdate").ToString
                Me.mnuAdjustmentDelete.Visible = dRow("AdjustmentDelete").ToString

                ' Godown
                Me.mnuGodown.Visible = dRow("Godown").ToString

                Me.mnuGodownNew.Visible = dRow("GodownNew").ToString
                Me.mnuGodownUpdate.Visible = dRow("GodownUpdate").ToString
                Me.mnuGodownDelete.Visible = dRow("GodownDelete").ToString

                ' Employee Attendance
                Me.mnuEmployeeAttendance.Visible = dRow("EmployeeAttendance").ToString

                ' The four employee blocks share one shape: New, Update, Delete, Grid and Search,
                ' with no Print or control room item.
                Me.mnuEmployeeAttendanceNew.Visible = dRow("EmployeeAttendanceNew").ToString
                Me.mnuEmployeeAttendanceUpdate.Visible = dRow("EmployeeAttendanceUpdate").ToString
                Me.mnuEmployeeAttendanceDelete.Visible = dRow("EmployeeAttendanceDelete").ToString
                Me.mnuEmployeeAttendanceGrid.Visible = dRow("EmployeeAttendanceGrid").ToString
                Me.mnuEmployeeAttendanceSearch.Visible = dRow("EmployeeAttendanceSearch").ToString

                ' Employee Leave
                Me.mnuEmployeeLeave.Visible = dRow("EmployeeLeave").ToString

                Me.mnuEmployeeLeaveNew.Visible = dRow("EmployeeLeaveNew").ToString
                Me.mnuEmployeeLeaveUpdate.Visible = dRow("EmployeeLeaveUpdate").ToString
                Me.mnuEmployeeLeaveDelete.Visible = dRow("EmployeeLeaveDelete").ToString
                Me.mnuEmployeeLeaveGrid.Visible = dRow("EmployeeLeaveGrid").ToString
                Me.mnuEmployeeLeaveSearch.Visible = dRow("EmployeeLeaveSearch").ToString

                ' Employee Salary
                Me.mnuEmployeeSalary.Visible = dRow("EmployeeSalary").ToString

                Me.mnuEmployeeSalaryNew.Visible = dRow("EmployeeSalaryNew").ToString
                Me.mnuEmployeeSalaryUpdate.Visible = dRow("EmployeeSalaryUpdate").ToString
                Me.mnuEmployeeSalaryDelete.Visible = dRow("EmployeeSalaryDelete").ToString
                Me.mnuEmployeeSalaryGrid.Visible = dRow("EmployeeSalaryGrid").ToString
                Me.mnuEmployeeSalarySearch.Visible = dRow("EmployeeSalarySearch").ToString

                ' Employee Insentive
                Me.mnuEmployeeInsentive.Visible = dRow("EmployeeInsentive").ToString

                ' The Insentive spelling appears in both the column names and the menu field
                ' names, so both sides must keep it for the lookups to match.
                Me.mnuEmployeeInsentiveNew.Visible = dRow("EmployeeInsentiveNew").ToString
                Me.mnuEmployeeInsentiveUpdate.Visible = dRow("EmployeeInsentiveUpdate").ToString
                Me.mnuEmployeeInsentiveDelete.Visible = dRow("EmployeeInsentiveDelete").ToString
                Me.mnuEmployeeInsentiveGrid.Visible = dRow("EmployeeInsentiveGrid").ToString
                Me.mnuEmployeeInsentiveSearch.Visible = dRow("EmployeeInsentiveSearch").ToString

                ' Product Master
                Me.mnuProductMaster.Visible = dRow("ProductMaster").ToString

                Me.mnuProductNew.Visible = dRow("ProductNew").ToString
                Me.mnuProductUpdate.Visible = dRow("ProductUpdate").ToString
                Me.mnuProductDelete.Visible = dRow("ProductDelete").ToString
                Me.mnuProductGrid.Visible = dRow("ProductGrid").ToString
                Me.mnuProductSearch.Visible = dRow("ProductSearch").ToString

                ' Product batch rights come from their own columns in the same row. They are read
                ' after the product items and before the product control room.
                Me.mnuProductBatchNew.Visible = dRow("ProductBatchNew").ToString
                Me.mnuProductBatchUpdate.Visible = dRow("ProductBatchUpdate").ToString
                Me.mnuProductBatchDelete.Visible = dRow("ProductBatchDelete").ToString
                Me.mnuProductControlRoom.Visible = dRow("ProductControlRoom").ToString

                ' Account Master
                Me.mnuAccountMaster.Visible = dRow("AccountMaster").ToString

                Me.mnuAccountNew.Visible = dRow("AccountNew").ToString
                Me.mnuAccountUpdate.Visible = dRow("AccountUpdate").ToString
                Me.mnuAccountDelete.Visible = dRow("AccountDelete").ToString
                Me.mnuAccountGrid.Visible = dRow("AccountGrid").ToString
                Me.mnuAccountSearch.Visible = dRow("AccountSearch").ToString

                ' The opening-balance menu items read columns shortened to AccountOp, another
                ' place where field and column names do not line up.
                Me.mnuAccountOpeningNew.Visible = dRow("AccountOpNew").ToString
                Me.mnuAccountOpeningUpdate.Visible = dRow("AccountOpUpdate").ToString
                Me.mnuAccountOpeningDelete.Visible = dRow("AccountOpDelete").ToString
                Me.mnuAccountOpeningHolds.Visible = dRow("AccountOpHolds").ToString
                Me.mnuAccountControlRoom.Visible = dRow("AccountControlRoom").ToString


                ' General Master
                Me.mnuGeneralMaster.Visible = dRow("GeneralMaster").ToString

                Me.mnuGeneralNew.Visible = dRow("GeneralNew").ToString
                Me.mnuGeneralUpdate.Visible = dRow("GeneralUpdate").ToString
                Me.mnuGeneralDelete.Visible = dRow("GeneralDelete").ToString
                Me.mnuGeneralGrid.Visible = dRow("GeneralGrid").ToString
                Me.mnuGeneralSearch.Visible = dRow("GeneralSearch").ToString
                Me.mnuGeneralControlRoom.Visible = dRow("GeneralControlRoom").ToString

                ' User Master
                Me.mnuUserMaster.Visible = dRow("UserMaster").ToString

                Me.mnuUserNew.Visible = dRow("UserNew").ToString
                Me.mnuUserUpdate.Visible = dRow("UserUpdate").ToString
                Me.mnuUserDelete.Visible = dRow("UserDelete").ToString
                Me.mnuUserGrid.Visible = dRow("UserGrid").ToString
                Me.mnuUserSearch.Visible = dRow("UserSearch").ToString

                ' The right that shows the user rights menu is itself a column. A row whose
                ' UserRights value converts to False hides that menu item.
                Me.mnuUserRights.Visible = dRow("UserRights").ToString

                ' These four master items each have a single column and no sub-items.
                Me.mnuPrintingMaster.Visible = dRow("PrintingMaster").ToString
                Me.mnuVATMaster.Visible = dRow("VATMaster").ToString
                Me.mnuSMSMaster.Visible = dRow("SMSMaster").ToString
                Me.mnuEmailMaster.Visible = dRow("EmailMaster").ToString

                ' Reports
                Me.mnuRegister.Visible = dRow("SPRegister").ToString
                ' Report menus read columns with an SP prefix, so mnuRegister comes from
                ' SPRegister and mnuVatReport from SPVATReport. CashBookRegister, Stock and
                ' DaySheet keep plain names.
                Me.mnuDetails.Visible = dRow("SPDetails").ToString
                Me.mnuOutstanding.Visible = dRow("SPOutstanding").ToString
                Me.mnuSummary.Visible = dRow("SPSummary").ToString
                Me.mnuLedger.Visible = dRow("SPLedger").ToString
                Me.mnuVatReport.Visible = dRow("SPVATReport").ToString
                Me.mnuAnalysisReport.Visible = dRow("SPAnalysisReport").ToString
                Me.mnuProfitReport.Visible = dRow("SPProfitReport").ToString
                Me.mnuCashBookRegister.Visible = dRow("CashBookRegister").ToString
                Me.mnuStock.Visible = dRow("Stock").ToString
                Me.mnuDaySheet.Visible = dRow("DaySheet").ToString


                ' These three items sit outside any group and take one column each.
                Me.mnuSMSPanel.Visible = dRow("SMSPanel").ToString
                Me.mnuInterest.Visible = dRow("Interest").ToString
                Me.mnuCashInHand.Visible = dRow("CashInHand").ToString

                ' Closing
                Me.mnuTradingAc.Visible = dRow("TradingAc").ToString
                ' TrailBalance is spelled the same way in the column and the menu field, and must
                ' stay that way for the lookup to succeed.
                Me.mnuTrailBalance.Visible = dRow("TrailBalance").ToString
                Me.mnuProfitLoss.Visible = dRow("ProfitLoss").ToString
                Me.mnuBalanceSheet.Visible = dRow("BalanceSheet").ToString

                ' Backup & Settings
                Me.mnuBackup.Visible = dRow("Backup").ToString
                ' Each backup and settings item has exactly one column. The order of these lines
                ' only decides which items are already set when a conversion throws.
                Me.mnuBackupOnline.Visible = dRow("BackupOnline").ToString
                Me.mnuDataTransfer.Visible = dRow("DataTransfer").ToString
                Me.mnuBatchClosing.Visible = dRow("BatchClosing").ToString
                Me.mnuBackupEmail.Visible = dRow("BackupEmail").ToString
                Me.mnuDeleteAllData.Visible = dRow("DeleteAllData").ToString
                Me.mnuImportData.Visible = dRow("ImportData").ToString
                Me.mnuRestore.Visible = dRow("Restore").ToString
                Me.mnuRecycleBin.Visible = dRow("RecycleBin").ToString
                Me.mnuRemarksSetting.Visible = dRow("RemarksSetting").ToString
                Me.mnuUpdation.Visible = dRow("Updation").ToString
                Me.mnuControlRoom.Visible = dRow("ControlRoom").ToString
                Me.mnuCompanyInformation.Visible = dRow("CompanyInformation").ToString

                ' CloseYear is the last column read. Reaching the next line means every lookup and
                ' conversion above succeeded.
                Me.mnuCloseYear.Visible = dRow("CloseYear").ToString

                ' The adapter and DataSet are released on this path only, after every menu has
                ' been set.
                da.Dispose()
                ds.Dispose()
            Else
            End If
        Catch ex As Exception
            ' Inside a Catch, Err.Description carries the same text as ex.Message. The error is
            ' shown and then rethrown, so the caller knows the menus are only partly updated.
            MsgBox(Err.Description)
            ' Throw with no argument rethrows the same exception object with its original stack
            ' trace, after the message box has been closed.
            Throw
        End Try
    End Sub
End Class
