' Applies the signed-in user's rights and the company's details to the main MDI window.
' loadUserRights runs a caller-supplied query against conSoftStart and copies the first row's
' permission columns into form-level string fields. It then uses those fields, and the same row,
' to set toolbar shortcuts and menu visibility. FirmNameLode copies the company row into shared
' fields and fills the status strip. The toolbar button handlers read the same permission strings
' and open the matching menu handler only when the value is not "False". loadUserRights also reads
' CompanyNature, which FirmNameLode assigns, so the company data should be loaded before the
' rights are applied.
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Word
Partial Public Class MDIForm2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads one rights row using the SQL text passed in, then works in two passes. First it copies
    ''' the columns into string fields that the button handlers check later. Then it applies
    ''' shortcuts and menu visibility straight from the row. Any failure along the way, such as a
    ''' missing column or a value CBool cannot parse, jumps to the Catch. Whatever was applied
    ''' before that point stays in effect and the rest is skipped.
    ''' </summary>
    Private Sub loadUserRights(ByVal strsql As String)
        Try
            Dim MyAdaptor As OleDb.OleDbDataAdapter
            Dim MyTable As New DataSet
            MyTable.Clear()
            ' Fill opens conSoftStart itself if it is closed and restores its earlier state
            ' afterwards. The connection must exist, but the caller does not need to open it.
            MyAdaptor = New OleDb.OleDbDataAdapter(strsql, conSoftStart)
            MyAdaptor.Fill(MyTable, "tblUserRights")
            ' When the query returns no rows, no field or menu is touched and the menus keep their
            ' designer state. Only the bar-code check after this block still runs.
            If (MyTable.Tables("tblUserRights").Rows.Count > 0) Then
                Dim MyRow As DataRow
                ' Only the first row is used, so if the query matches several rows the rest are
                ' ignored.
                MyRow = MyTable.Tables("tblUserRights").Rows(0)
                ' Each right is kept as text from ToString, not as a Boolean. A Boolean column
                ' yields "True" or "False", and every later check compares against the exact text
                ' "False".
                Sales = MyRow("Sales").ToString
                SalesNew = MyRow("SalesNew").ToString
                SalesUpdate = MyRow("SalesUpdate").ToString
                SalesDelete = MyRow("SalesDelete").ToString
                SalesPrint = MyRow("SalesPrint").ToString
                SalesReports = MyRow("SalesReports").ToString
                SalesTransfer = MyRow("SalesTransfer").ToString
                SalesSearch = MyRow("SalesSearch").ToString
                SalesControlRoom = MyRow("SalesControlRoom").ToString

                ' The Sales2 and Sales3 groups mirror the Sales group column for column. A new
                ' right in one group needs a matching column in the table, or the indexer throws
                ' and ends the load here.
                Sales2 = MyRow("Sales2").ToString
                Sales2New = MyRow("Sales2New").ToString
                Sales2Update = MyRow("Sales2Update").ToString
                Sales2Delete = MyRow("Sales2Delete").ToString
                Sales2Print = MyRow("Sales2Print").ToString
                Sales2Reports = MyRow("Sales2Reports").ToString
                Sales2Transfer = MyRow("Sales2Transfer").ToString
                Sales2Search = MyRow("Sales2Search").ToString
                Sales2ControlRoom = MyRow("Sales2ControlRoom").ToString

                Sales3 = MyRow("Sales3").ToString
                Sales3New = MyRow("Sales3New").ToString
                Sales3Update = MyRow("Sales3Update").ToString
                Sales3Delete = MyRow("Sales3Delete").ToString
                Sales3Print = MyRow("Sales3Print").ToString
                Sales3Reports = MyRow("Sales3Reports").ToString
                Sales3Transfer = MyRow("Sales3Transfer").ToString
                Sales3Search = MyRow("Sales3Search").ToString
                Sales3ControlRoom = MyRow("Sales3ControlRoom").ToString

                Purchase = MyRow("Purchase").ToString
                PurchaseNew = MyRow("PurchaseNew").ToString
                PurchaseUpdate = MyRow("PurchaseUpdate").ToString
                PurchaseDelete = MyRow("PurchaseDelete").ToString
                PurchasePrint = MyRow("PurchasePrint").ToString
                PurchaseReports = MyRow("PurchaseReports").ToString
                PurchaseTransfer = MyRow("PurchaseTransfer").ToString
                PurchaseSearch = MyRow("PurchaseSearch").ToString
                PurchaseControlRoom = MyRow("PurchaseControlRoom").ToString

                ' CashBook and LetterHead have a Grid right instead of the Reports and Transfer
                ' rights the sales groups carry. Each assignment names its own column, so the
                ' groups need not match.
                CashBook = MyRow("CashBook").ToString
                CashBookNew = MyRow("CashBookNew").ToString
                CashBookUpdate = MyRow("CashBookUpdate").ToString
                CashBookDelete = MyRow("CashBookDelete").ToString
                CashBookGrid = MyRow("CashBookGrid").ToString
                CashBookPrint = MyRow("CashBookPrint").ToString
                CashBookSearch = MyRow("CashBookSearch").ToString
                CashBookControlRoom = MyRow("CashBookControlRoom").ToString

                CreditNote = MyRow("CreditNote").ToString
                CreditNoteNew = MyRow("CreditNoteNew").ToString
                CreditNoteUpdate = MyRow("CreditNoteUpdate").ToString
                CreditNoteDelete = MyRow("CreditNoteDelete").ToString
                CreditNotePrint = MyRow("CreditNotePrint").ToString
                CreditNoteReports = MyRow("CreditNoteReports").ToString
                CreditNoteSearch = MyRow("CreditNoteSearch").ToString
                CreditNoteAdjust = MyRow("CreditNoteAdjust").ToString
                CreditNoteControlRoom = MyRow("CreditNoteControlRoom").ToString

                DebitNote = MyRow("DebitNote").ToString
                DebitNoteNew = MyRow("DebitNoteNew").ToString
                DebitNoteUpdate = MyRow("DebitNoteUpdate").ToString
                DebitNoteDelete = MyRow("DebitNoteDelete").ToString
                DebitNotePrint = MyRow("DebitNotePrint").ToString
                DebitNoteReports = MyRow("DebitNoteReports").ToString
                DebitNoteSearch = MyRow("DebitNoteSearch").ToString
                DebitNoteAdjust = MyRow("DebitNoteAdjust").ToString
                DebitNoteControlRoom = MyRow("DebitNoteControlRoom").ToString

                LetterHead = MyRow("LetterHead").ToString
                LetterHeadNew = MyRow("LetterHeadNew").ToString
                LetterHeadUpdate = MyRow("LetterHeadUpdate").ToString
                LetterHeadDelete = MyRow("LetterHeadDelete").ToString
                LetterHeadGrid = MyRow("LetterHeadGrid").ToString
                LetterHeadPrint = MyRow("LetterHeadPrint").ToString
                LetterHeadSearch = MyRow("LetterHeadSearch").ToString
                LetterHeadControlRoom = MyRow("LetterHeadControlRoom").ToString

                OrderBook = MyRow("OrderBook").ToString
                OrderBookNew = MyRow("OrderBookNew").ToString
                OrderBookUpdate = MyRow("OrderBookUpdate").ToString
                OrderBookDelete = MyRow("OrderBookDelete").ToString
                OrderBookPrint = MyRow("OrderBookPrint").ToString
                OrderBookReports = MyRow("OrderBookReports").ToString
                OrderBookSearch = MyRow("OrderBookSearch").ToString
                OrderBookControlRoom = MyRow("OrderBookControlRoom").ToString

                Quotation = MyRow("Quotation").ToString
                QuotationNew = MyRow("QuotationNew").ToString
                QuotationUpdate = MyRow("QuotationUpdate").ToString
                QuotationDelete = MyRow("QuotationDelete").ToString
                QuotationPrint = MyRow("QuotationPrint").ToString
                QuotationReports = MyRow("QuotationReports").ToString
                QuotationSearch = MyRow("QuotationSearch").ToString
                QuotationControlRoom = MyRow("QuotationControlRoom").ToString

                StockStatement = MyRow("StockStatement").ToString
                StockStatementNew = MyRow("StockStatementNew").ToString
                StockStatementUpdate = MyRow("StockStatementUpdate").ToString
                StockStatementDelete = MyRow("StockStatementDelete").ToString
                StockStatementPrint = MyRow("StockStatementPrint").ToString
                StockStatementSearch = MyRow("StockStatementSearch").ToString
                StockStatementControlRoom = MyRow("StockStatementControlRoom").ToString

                ' Adjustment and Godown carry only the four basic rights: view, new, update and
                ' delete.
                Adjustment = MyRow("Adjustment").ToString
                AdjustmentNew = MyRow("AdjustmentNew").ToString
                AdjustmentUpdate = MyRow("AdjustmentUpdate").ToString
                AdjustmentDelete = MyRow("AdjustmentDelete").ToString

                Godown = MyRow("Godown").ToString
                GodownNew = MyRow("GodownNew").ToString
                GodownUpdate = MyRow("GodownUpdate").ToString
                GodownDelete = MyRow("GodownDelete").ToString

                EmployeeAttendance = MyRow("EmployeeAttendance").ToString
                EmployeeAttendanceNew = MyRow("EmployeeAttendanceNew").ToString
                EmployeeAttendanceUpdate = MyRow("EmployeeAttendanceUpdate").ToString
                EmployeeAttendanceDelete = MyRow("EmployeeAttendanceDelete").ToString
                EmployeeAttendanceGrid = MyRow("EmployeeAttendanceGrid").ToString
                EmployeeAttendanceSearch = MyRow("EmployeeAttendanceSearch").ToString

                EmployeeLeave = MyRow("EmployeeLeave").ToString
                EmployeeLeaveNew = MyRow("EmployeeLeaveNew").ToString
                EmployeeLeaveUpdate = MyRow("EmployeeLeaveUpdate").ToString
                EmployeeLeaveDelete = MyRow("EmployeeLeaveDelete").ToString
                EmployeeLeaveGrid = MyRow("EmployeeLeaveGrid").ToString
                EmployeeLeaveSearch = MyRow("EmployeeLeaveSearch").ToString

                EmployeeSalary = MyRow("EmployeeSalary").ToString
                EmployeeSalaryNew = MyRow("EmployeeSalaryNew").ToString
                EmployeeSalaryUpdate = MyRow("EmployeeSalaryUpdate").ToString
                EmployeeSalaryDelete = MyRow("EmployeeSalaryDelete").ToString
                EmployeeSalaryGrid = MyRow("EmployeeSalaryGrid").ToString
                EmployeeSalarySearch = MyRow("EmployeeSalarySearch").ToString

                EmployeeInsentive = MyRow("EmployeeInsentive").ToString
                EmployeeInsentiveNew = MyRow("EmployeeInsentiveNew").ToString
                EmployeeInsentiveUpdate = MyRow("EmployeeInsentiveUpdate").ToString
                EmployeeInsentiveDelete = MyRow("EmployeeInsentiveDelete").ToString
                EmployeeInsentiveGrid = MyRow("EmployeeInsentiveGrid").ToString
                EmployeeInsentiveSearch = MyRow("EmployeeInsentiveSearch").ToString

                ' The product and account groups also read batch and opening rights
                ' (ProductBatch*, AccountOp*), stored in fields that are separate from the master
                ' rights.
                ProductMaster = MyRow("ProductMaster").ToString
                ProductNew = MyRow("ProductNew").ToString
                ProductUpdate = MyRow("ProductUpdate").ToString
                ProductDelete = MyRow("ProductDelete").ToString
                ProductGrid = MyRow("ProductGrid").ToString
                ProductSearch = MyRow("ProductSearch").ToString
                ProductBatchNew = MyRow("ProductBatchNew").ToString
                ProductBatchUpdate = MyRow("ProductBatchUpdate").ToString
                ProductBatchDelete = MyRow("ProductBatchDelete").ToString
                ProductControlRoom = MyRow("ProductControlRoom").ToString

                AccountMaster = MyRow("AccountMaster").ToString
                AccountNew = MyRow("AccountNew").ToString
                AccountUpdate = MyRow("AccountUpdate").ToString
                AccountDelete = MyRow("AccountDelete").ToString
                AccountGrid = MyRow("AccountGrid").ToString
                AccountSearch = MyRow("AccountSearch").ToString
                AccountOpNew = MyRow("AccountOpNew").ToString
                AccountOpUpdate = MyRow("AccountOpUpdate").ToString
                AccountOpDelete = MyRow("AccountOpDelete").ToString
                AccountOpHolds = MyRow("AccountOpHolds").ToString
                AccountControlRoom = MyRow("AccountControlRoom").ToString

                GeneralMaster = MyRow("GeneralMaster").ToString
                GeneralNew = MyRow("GeneralNew").ToString
                GeneralUpdate = MyRow("GeneralUpdate").ToString
                GeneralDelete = MyRow("GeneralDelete").ToString
                GeneralGrid = MyRow("GeneralGrid").ToString
                GeneralSearch = MyRow("GeneralSearch").ToString
                GeneralControlRoom = MyRow("GeneralControlRoom").ToString

                UserMaster = MyRow("UserMaster").ToString
                UserNew = MyRow("UserNew").ToString
                UserUpdate = MyRow("UserUpdate").ToString
                UserDelete = MyRow("UserDelete").ToString
                UserGrid = MyRow("UserGrid").ToString
                UserSearch = MyRow("UserSearch").ToString
                UserRights = MyRow("UserRights").ToString

                ' Stock is read into a field here, and its menu is later set from the row column
                ' directly.
                Stock = MyRow("Stock").ToString


                ' A shortcut is assigned only when the right is anything other than the exact text
                ' "False". A value such as "false" or "0" therefore still gets the shortcut.
                ' Shortcuts are never cleared here, so calling this again for a user with fewer
                ' rights leaves earlier shortcuts in place.
                If GeneralMaster <> "False" Then mnuGeneralMaster.ShortcutKeys = CType((Keys.G Or Keys.Control), Keys)
                If ProductMaster <> "False" Then mnuProductMaster.ShortcutKeys = CType((Keys.M Or Keys.Control), Keys)
                If AccountMaster <> "False" Then mnuAccountMaster.ShortcutKeys = CType((Keys.A Or Keys.Control), Keys)
                If UserMaster <> "False" Then mnuUserMaster.ShortcutKeys = CType((Keys.U Or Keys.Control), Keys)
                If Sales <> "False" Then mnuSales.ShortcutKeys = CType((Keys.S Or Keys.Control), Keys)
                If Purchase <> "False" Then mnuPurchase.ShortcutKeys = CType((Keys.P Or Keys.Control), Keys)
                If OrderBook <> "False" Then mnuOrderBook.ShortcutKeys = CType((Keys.O Or Keys.Control), Keys)
                If Quotation <> "False" Then mnuQuotation.ShortcutKeys = CType((Keys.Q Or Keys.Control), Keys)
                If LetterHead <> "False" Then mnuLetterHead.ShortcutKeys = CType((Keys.L Or Keys.Control), Keys)
                If CreditNote <> "False" Then mnuCreditNote.ShortcutKeys = CType((Keys.N Or Keys.Control), Keys)
                If DebitNote <> "False" Then mnuDebitNote.ShortcutKeys = CType((Keys.D Or Keys.Control), Keys)
                If CashBook <> "False" Then mnuCashBook.ShortcutKeys = CType((Keys.B Or Keys.Control), Keys)

                ' The Employee parent menu is turned on if any one of the four employee rights
                ' passes. None of these lines hides it, so its hidden state comes only from
                ' elsewhere.
                If EmployeeAttendance <> "False" Then mnuEmployee.Visible = True
                If EmployeeLeave <> "False" Then mnuEmployee.Visible = True
                If EmployeeSalary <> "False" Then mnuEmployee.Visible = True
                If EmployeeInsentive <> "False" Then mnuEmployee.Visible = True

                ' CBool parses each value. "True" gives True and "False" gives False, and numeric
                ' text also works ("0" gives False, "1" gives True). Text that is neither throws
                ' InvalidCastException, which stops the remaining menus from being set.
                mnuSales.Visible = CBool(MyRow("Sales").ToString)
                mnuSales2.Visible = CBool(MyRow("Sales2").ToString)
                mnuSales3.Visible = CBool(MyRow("Sales3").ToString)
                mnuPurchase.Visible = CBool(MyRow("Purchase").ToString)
                mnuCashBook.Visible = CBool(MyRow("CashBook").ToString)
                mnuCreditNote.Visible = CBool(MyRow("CreditNote").ToString)
                mnuDebitNote.Visible = CBool(MyRow("DebitNote").ToString)
                mnuLetterHead.Visible = CBool(MyRow("LetterHead").ToString)
                mnuOrderBook.Visible = CBool(MyRow("OrderBook").ToString)
                mnuQuotation.Visible = CBool(MyRow("Quotation").ToString)
                mnuAdjustment.Visible = CBool(MyRow("Adjustment").ToString)
                mnuGodownTransfer.Visible = CBool(MyRow("Godown").ToString)
                ' Only Attendance and Salary have their own menu items set here. The Leave and
                ' Insentive rights affect only the Employee parent's visibility above.
                mnuEmployeeAttendance.Visible = CBool(MyRow("EmployeeAttendance").ToString)
                mnuEmployeeSalary.Visible = CBool(MyRow("EmployeeSalary").ToString)
                mnuStockStatement.Visible = CBool(MyRow("StockStatement").ToString)
                mnuProductMaster.Visible = CBool(MyRow("ProductMaster").ToString)
                mnuAccountMaster.Visible = CBool(MyRow("AccountMaster").ToString)
                mnuGeneralMaster.Visible = CBool(MyRow("GeneralMaster").ToString)
                mnuUserMaster.Visible = CBool(MyRow("UserMaster").ToString)
                ' From this point several columns, such as PrintingMaster, the SP report columns
                ' and Backup, are not copied into fields. Their rights exist only as the Visible
                ' state of their menus.
                mnuPrintingMaster.Visible = CBool(MyRow("PrintingMaster").ToString)
                mnuVATMaster.Visible = CBool(MyRow("VATMaster").ToString)
                mnuSMSMaster.Visible = CBool(MyRow("SMSMaster").ToString)
                mnuEmailMaster.Visible = CBool(MyRow("EmailMaster").ToString)
                mnuRegister.Visible = CBool(MyRow("SPRegister").ToString)
                mnuDetails.Visible = CBool(MyRow("SPDetails").ToString)
                mnuOutstanding.Visible = CBool(MyRow("SPOutstanding").ToString)
                mnuSummary.Visible = CBool(MyRow("SPSummary").ToString)
                mnuLedger.Visible = CBool(MyRow("SPLedger").ToString)
                mnuVatReport.Visible = CBool(MyRow("SPVATReport").ToString)
                mnuAnalysisReport.Visible = CBool(MyRow("SPAnalysisReport").ToString)
                mnuProfitReport.Visible = CBool(MyRow("SPProfitReport").ToString)
                mnuCashBookRegister.Visible = CBool(MyRow("CashBookRegister").ToString)
                mnuStock.Visible = CBool(MyRow("Stock").ToString)
                mnuDaySheet.Visible = CBool(MyRow("DaySheet").ToString)
                mnuSMSPanel.Visible = CBool(MyRow("SMSPanel").ToString)
                mnuInterest.Visible = CBool(MyRow("Interest").ToString)
                mnuCashInHand.Visible = CBool(MyRow("CashInHand").ToString)
                mnuTradingAccount.Visible = CBool(MyRow("TradingAc").ToString)
                mnuTrailBalance.Visible = CBool(MyRow("TrailBalance").ToString)
                mnuProfitLoss.Visible = CBool(MyRow("ProfitLoss").ToString)
                mnuBalanceSheet.Visible = CBool(MyRow("BalanceSheet").ToString)
                mnuBackup.Visible = CBool(MyRow("Backup").ToString)
                mnuBackupOnline.Visible = CBool(MyRow("BackupOnline").ToString)
                mnuDataTransfer.Visible = CBool(MyRow("DataTransfer").ToString)
                mnuBatchClosing.Visible = CBool(MyRow("BatchClosing").ToString)
                mnuDeleteAllData.Visible = CBool(MyRow("DeleteAllData").ToString)
                mnuImportData.Visible = CBool(MyRow("ImportData").ToString)
                mnuRestore.Visible = CBool(MyRow("Restore").ToString)
                mnuRecycleBin.Visible = CBool(MyRow("RecycleBin").ToString)
                mnuRemarksSetting.Visible = CBool(MyRow("RemarksSetting").ToString)
                mnuUpdation.Visible = CBool(MyRow("Updation").ToString)
                mnuControlRoom.Visible = CBool(MyRow("ControlRoom").ToString)
                mnuCompanyInformation.Visible = CBool(MyRow("CompanyInformation").ToString)
                mnuCloseYear.Visible = CBool(MyRow("CloseYear").ToString)

                ' The adapter and DataSet are released only on this path, after every column has
                ' been read.
                MyAdaptor.Dispose()
                MyTable.Dispose()
                ' CompanyNature comes from the company row, so these extra menus appear only if
                ' FirmNameLode ran first. They are only ever switched on here, never hidden.
                If CompanyNature = "Rice Meal" Then
                    mnuLaborEntry.Visible = True
                    mnuControlRoomRateSetting.Visible = True
                    mnuAcSummary.Visible = True
                End If

            Else
            End If
            ' This check sits outside the row test, so it runs even when no rights row was found.
            ' It shows the bar-code menu for any value other than the exact text "False".
            If BarCodeFacility <> "False" Then mnuPrintBarCode.Visible = True

        Catch ex As Exception
            ' A failure shows only the error text. The method then returns with whatever shortcuts
            ' and menus were already applied.
            MsgBox(Err.Description)
        End Try


    End Sub
    ''' <summary>
    ''' Loads the company's first row into shared fields and onto the status strip, then starts
    ''' TimerScroll for the scrolling caption. If the query returns no rows, Rows(0) throws and the
    ''' Catch shows the message, leaving every field unchanged.
    ''' </summary>
    Private Sub FirmNameLode()
        Try
            '----------------- Company -----------
            mytable = getSQLResult("select * from tblCompany", False)
            ' The financial-year pickers receive the stored text as is, so the column must hold
            ' text the picker can parse.
            dtpFYear1.Text = mytable.Rows(0).Item("Fyear1").ToString
            dtpFYear2.Text = mytable.Rows(0).Item("Fyear2").ToString
            FirmName = mytable.Rows(0).Item("FirmName").ToString
            FirmCity = mytable.Rows(0).Item("FCity").ToString
            CompanyNature = mytable.Rows(0).Item("FNature").ToString
            CompanyPrefix = mytable.Rows(0).Item("FPrefix").ToString
            CompanyAddress = mytable.Rows(0).Item("FAddress1").ToString
            RNo2 = mytable.Rows(0).Item("RNo").ToString
            ' The two FN and FC values are padded to two digits, for example "5" becomes "05" and
            ' "12" stays "12". Non-numeric text makes CInt throw, which skips every assignment
            ' after this one.
            FNL2 = Format(CInt(mytable.Rows(0).Item("FNL").ToString), "00")
            FCL2 = Format(CInt(mytable.Rows(0).Item("FCL").ToString), "00")
            FState = mytable.Rows(0).Item("FState").ToString
            FStateCode = mytable.Rows(0).Item("FStateCode").ToString
            FGSTIN = mytable.Rows(0).Item("FGSTIN").ToString

            ' FAddress1 repeats the value already stored in CompanyAddress, because both read the
            ' same column.
            FAddress1 = mytable.Rows(0).Item("FAddress1").ToString
            CAEmail = mytable.Rows(0).Item("CAEmail").ToString
            ' AdminMobileNo is taken from the FMobileNo2 column, not from FMobileNo1.
            AdminMobileNo = mytable.Rows(0).Item("FMobileNo2").ToString
            FMobileNo1 = mytable.Rows(0).Item("FMobileNo1").ToString
            ' The caption joins firm name and both address lines with single spaces. An empty
            ' address still leaves its separator space.
            lblScroll1.Text = mytable.Rows(0).Item("FirmName").ToString & " " & mytable.Rows(0).Item("FAddress1").ToString & " " & mytable.Rows(0).Item("FAddress2").ToString
            ' For the "No Renewal" status, the second year picker shows SoftwareValidity instead
            ' of the stored year end. This overrides the value set a few lines above.
            If SoftwareStatus = "No Renewal" Then
                dtpFYear2.Text = SoftwareValidity
            End If
            lnkFirm.Text = FirmName
            ' Shows today's date as a two-digit day, abbreviated month name and four-digit year.
            lnkTime.Text = Format(Now, "dd-MMM-yyyy")
            ' The caption is placed at a fixed starting offset and widened to the status strip
            ' before the timer starts.
            lblScroll1.Left = 720
            lblScroll1.Width = StatusStrip.Width
            TimerScroll.Start()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Toolbar buttons share one pattern. Each checks the same permission string that
    ''' loadUserRights filled and opens the feature by calling the menu's Click handler directly, so
    ''' the button and the menu run the same code. When the right is exactly "False", MsgPermision
    ''' runs instead.
    ''' </summary>
    Private Sub cmdSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSales.Click
        If Sales <> "False" Then
            ' Kount1 is reset before Sales opens, so the sales handler starts from zero whenever
            ' it is reached from this button.
            Kount1 = 0
            mnuSales_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProduct.Click
        If ProductMaster <> "False" Then
            mnuProductMaster_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccount.Click
        If AccountMaster <> "False" Then
            mnuAccountMaster_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUser.Click
        If UserMaster <> "False" Then
            ' The user button routes to mnuUserMaster_Click_1, the handler name used for the user
            ' menu.
            mnuUserMaster_Click_1(Me, e)
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' On every tick kount is first set to zero. The Select therefore takes the empty Case 0 branch
    ''' and the tick ends without changing anything else.
    ''' </summary>
    Private Sub TimerBackup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBackup.Tick
        kount = 0
        Select Case kount
            Case 0
            Case Else
                Timer1.Enabled = False
                Me.Close()
        End Select
        If kount = 0 Then kount = 0
    End Sub

End Class
