' Runs the main MDI window's startup: loading fills shared globals from the company and
' user-rights tables, compares registration values, and shows or hides menu items to match the
' signed-in user. FirmNameLode must run before CheckPiracy, because it fills FirmName, FirmCity,
' RNo2, FNL2 and FCL2, which CheckPiracy compares against. CheckPiracy ends the whole application
' at the first mismatch, so nothing after it in the Load handler runs in that case. loadUserRights
' then copies one rights row into module-level strings that other screens can read, and uses the
' same row to set menu visibility and shortcut keys.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports System.Management
Partial Public Class MDIForm1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every step is wrapped in one Try, so a failure in any call only shows "MDI" and leaves the
    ''' form open in whatever partly set-up state it had reached.
    ''' </summary>
    Private Sub MDIForm1_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        Try
            MsgBox("MDI First")
            ' An empty RNo only changes the window title suffix here. The registration comparison
            ' itself happens in CheckPiracy.
            If RNo = "" Then
                TrailVersion = " (Trail Version)"
            End If
            ' Both date pickers are moved to a fixed point. FirmNameLode still writes the
            ' financial year bounds into their Text.
            dtpFYear1.Location = New System.Drawing.Point(1500, 800)
            dtpFYear2.Location = New System.Drawing.Point(1500, 800)
            ' For example, a title "X" with dbname "D" and an empty RNo becomes "X :: D (Trail
            ' Version)".
            Me.Text = Me.Text & " :: " & dbname & TrailVersion
            MdiShow = True
            ' Order is required: FirmNameLode loads the stored registration values that
            ' CheckPiracy compares, and CheckPiracy may terminate the process before rights are
            ' loaded.
            FirmNameLode()
            CheckPiracy()
            loadindividualControl("Select * from tblControl")
            ' Both branches are empty, so the value of Scrolling has no effect here.
            If Scrolling = "Near Expiry" Then
            ElseIf Scrolling = "Short List" Then
            End If
            ' Single quotes in UserId are doubled so the value stays inside the SQL string
            ' literal; for example, O'Neil becomes O''Neil.
            loadUserRights("Select * from tblUserRights where UserId= '" & Replace(UserId, "'", "''") & "' ")
            cmdSales.Focus()
        Catch ex As Exception
            MsgBox("MDI", MsgBoxStyle.OkOnly)
        End Try

    End Sub

    ''' <summary>
    ''' Compares values computed at run time with stored ones, in a fixed order: the tblInfo row
    ''' must exist, then RNo, MBId, CPUId and the two length codes must match. Each failure shows a
    ''' distinct numbered message and then calls End, which stops the application at once.
    ''' </summary>
    Private Sub CheckPiracy()
        ' Lengths become two-digit strings so they compare textually with FNL2/FCL2; a 3-character
        ' firm name gives "03", and 123 characters gives "123".
        FNL = Format(FirmName.Length, "00")
        FCL = Format(FirmCity.Length, "00")

        ' MBId is quote-escaped before being placed in the query. The first two columns of the
        ' first matching row are read by position, so the column order of tblInfo matters.
        mytable = getSQLResult("Select * from tblInfo where MB='" & Replace(MBId, "'", "''") & "' ", False)
        If mytable.Rows.Count > 0 Then
            MBId2 = mytable.Rows(0).Item(0).ToString
            CPUId2 = mytable.Rows(0).Item(1).ToString
        Else
            ' A missing tblInfo row is fatal, and the later checks never run.
            MsgBox("401 : Company not Registeted")
            End
        End If


        ' RNo2 was read from tblCompany by FirmNameLode. If that method failed, RNo2 keeps
        ' whatever value it had before.
        If RNo <> RNo2 Then
            MsgBox("402 : Company not Registeted")
            End
        End If
        If MBId <> MBId2 Then
            MsgBox("403 : Company not Registeted")
            End
        End If
        If CPUId <> CPUId2 Then
            MsgBox("404 : Company not Registeted")
            End
        End If

        ' FNL2 and FCL2 were formatted with the same "00" pattern, so equal lengths produce
        ' identical strings, for example "07" and "07".
        If FNL <> FNL2 Then
            MsgBox("405 : Company not Registeted")
            End
        End If
        If FCL <> FCL2 Then
            MsgBox("406 : Company not Registeted")
            End
        End If
    End Sub

    ''' <summary>
    ''' Fills a DataSet from the given query and uses only its first row. Each rights column is
    ''' copied as text into a global, and the menus are then configured from that row. When no row
    ''' matches, no global or menu is changed, except for the two feature checks at the end.
    ''' </summary>
    Private Sub loadUserRights(ByVal strsql As String)

        Try
            Dim dt As New DataSet
            dt.Clear()
            Dim da As New OleDb.OleDbDataAdapter(strsql, conSoft1)
            da.Fill(dt, "tblUserRights")
            ' Zero rows skips all rights handling, and the adapter and DataSet are then not
            ' disposed here.
            If dt.Tables("tblUserRights").Rows.Count > 0 Then
                Dim dr As DataRow = dt.Tables("tblUserRights").Rows(0)
                ' ToString on a DBNull column gives an empty string, so a null right never equals
                ' "True" in the comparisons below.
                Sales = dr("Sales").ToString
                SalesNew = dr("SalesNew").ToString
                SalesUpdate = dr("SalesUpdate").ToString
                SalesDelete = dr("SalesDelete").ToString
                SalesPrint = dr("SalesPrint").ToString
                SalesReports = dr("SalesReports").ToString
                SalesTransfer = dr("SalesTransfer").ToString
                SalesSearch = dr("SalesSearch").ToString
                SalesControlRoom = dr("SalesControlRoom").ToString
                Sales2 = dr("Sales2").ToString
                Sales2New = dr("Sales2New").ToString
                Sales2Update = dr("Sales2Update").ToString
                Sales2Delete = dr("Sales2Delete").ToString
                Sales2Print = dr("Sales2Print").ToString
                Sales2Reports = dr("Sales2Reports").ToString
                Sales2Transfer = dr("Sales2Transfer").ToString
                Sales2Search = dr("Sales2Search").ToString
                Sales2ControlRoom = dr("Sales2ControlRoom").ToString
                Purchase = dr("Purchase").ToString
                PurchaseNew = dr("PurchaseNew").ToString
                PurchaseUpdate = dr("PurchaseUpdate").ToString
                PurchaseDelete = dr("PurchaseDelete").ToString
                PurchasePrint = dr("PurchasePrint").ToString
                PurchaseReports = dr("PurchaseReports").ToString
                PurchaseTransfer = dr("PurchaseTransfer").ToString
                PurchaseSearch = dr("PurchaseSearch").ToString
                PurchaseControlRoom = dr("PurchaseControlRoom").ToString
                CashBook = dr("CashBook").ToString
                CashBookNew = dr("CashBookNew").ToString
                CashBookUpdate = dr("CashBookUpdate").ToString
                CashBookDelete = dr("CashBookDelete").ToString
                CashBookGrid = dr("CashBookGrid").ToString
                CashBookPrint = dr("CashBookPrint").ToString
                CashBookSearch = dr("CashBookSearch").ToString
                CashBookControlRoom = dr("CashBookControlRoom").ToString
                CreditNote = dr("CreditNote").ToString
                CreditNoteNew = dr("CreditNoteNew").ToString
                CreditNoteUpdate = dr("CreditNoteUpdate").ToString
                CreditNoteDelete = dr("CreditNoteDelete").ToString
                CreditNotePrint = dr("CreditNotePrint").ToString
                CreditNoteReports = dr("CreditNoteReports").ToString
                CreditNoteSearch = dr("CreditNoteSearch").ToString
                CreditNoteAdjust = dr("CreditNoteAdjust").ToString
                CreditNoteControlRoom = dr("CreditNoteControlRoom").ToString
                DebitNote = dr("DebitNote").ToString
                DebitNoteNew = dr("DebitNoteNew").ToString
                DebitNoteUpdate = dr("DebitNoteUpdate").ToString
                DebitNoteDelete = dr("DebitNoteDelete").ToString
                DebitNotePrint = dr("DebitNotePrint").ToString
                DebitNoteReports = dr("DebitNoteReports").ToString
                DebitNoteSearch = dr("DebitNoteSearch").ToString
                DebitNoteAdjust = dr("DebitNoteAdjust").ToString
                DebitNoteControlRoom = dr("DebitNoteControlRoom").ToString
                LetterHead = dr("LetterHead").ToString
                LetterHeadNew = dr("LetterHeadNew").ToString
                LetterHeadUpdate = dr("LetterHeadUpdate").ToString
                LetterHeadDelete = dr("LetterHeadDelete").ToString
                LetterHeadGrid = dr("LetterHeadGrid").ToString
                LetterHeadPrint = dr("LetterHeadPrint").ToString
                LetterHeadSearch = dr("LetterHeadSearch").ToString
                LetterHeadControlRoom = dr("LetterHeadControlRoom").ToString
                OrderBook = dr("OrderBook").ToString
                OrderBookNew = dr("OrderBookNew").ToString
                OrderBookUpdate = dr("OrderBookUpdate").ToString
                OrderBookDelete = dr("OrderBookDelete").ToString
                OrderBookPrint = dr("OrderBookPrint").ToString
                OrderBookReports = dr("OrderBookReports").ToString
                OrderBookSearch = dr("OrderBookSearch").ToString
                OrderBookControlRoom = dr("OrderBookControlRoom").ToString
                StockStatement = dr("StockStatement").ToString
                StockStatementNew = dr("StockStatementNew").ToString
                StockStatementUpdate = dr("StockStatementUpdate").ToString
                StockStatementDelete = dr("StockStatementDelete").ToString
                StockStatementPrint = dr("StockStatementPrint").ToString
                StockStatementSearch = dr("StockStatementSearch").ToString
                StockStatementControlRoom = dr("StockStatementControlRoom").ToString
                ProductMaster = dr("ProductMaster").ToString
                ProductNew = dr("ProductNew").ToString
                ProductUpdate = dr("ProductUpdate").ToString
                ProductDelete = dr("ProductDelete").ToString
                ProductGrid = dr("ProductGrid").ToString
                ProductSearch = dr("ProductSearch").ToString
                ProductBatchNew = dr("ProductBatchNew").ToString
                ProductBatchUpdate = dr("ProductBatchUpdate").ToString
                ProductBatchDelete = dr("ProductBatchDelete").ToString
                ProductControlRoom = dr("ProductControlRoom").ToString
                AccountMaster = dr("AccountMaster").ToString
                AccountNew = dr("AccountNew").ToString
                AccountUpdate = dr("AccountUpdate").ToString
                AccountDelete = dr("AccountDelete").ToString
                AccountGrid = dr("AccountGrid").ToString
                AccountSearch = dr("AccountSearch").ToString
                AccountOpNew = dr("AccountOpNew").ToString
                AccountOpUpdate = dr("AccountOpUpdate").ToString
                AccountOpDelete = dr("AccountOpDelete").ToString
                AccountOpHolds = dr("AccountOpHolds").ToString
                AccountControlRoom = dr("AccountControlRoom").ToString
                GeneralMaster = dr("GeneralMaster").ToString
                GeneralNew = dr("GeneralNew").ToString
                GeneralUpdate = dr("GeneralUpdate").ToString
                GeneralDelete = dr("GeneralDelete").ToString
                GeneralGrid = dr("GeneralGrid").ToString
                GeneralSearch = dr("GeneralSearch").ToString
                GeneralControlRoom = dr("GeneralControlRoom").ToString
                UserMaster = dr("UserMaster").ToString
                UserNew = dr("UserNew").ToString
                UserUpdate = dr("UserUpdate").ToString
                UserDelete = dr("UserDelete").ToString
                UserGrid = dr("UserGrid").ToString
                UserSearch = dr("UserSearch").ToString
                UserRights = dr("UserRights").ToString

                ' A shortcut is assigned only when the right is exactly "True". Otherwise the menu
                ' item's existing shortcut is left as it was.
                If GeneralMaster = "True" Then
                    mnuGeneralMaster.ShortcutKeys = Keys.Control Or Keys.G
                End If
                If ProductMaster = "True" Then
                    mnuProductMaster.ShortcutKeys = Keys.Control Or Keys.M
                End If
                If AccountMaster = "True" Then
                    mnuAccountMaster.ShortcutKeys = Keys.Control Or Keys.A
                End If
                If UserMaster = "True" Then
                    mnuUserMaster.ShortcutKeys = Keys.Control Or Keys.U
                End If
                If Sales = "True" Then
                    mnuSales.ShortcutKeys = Keys.Control Or Keys.S
                End If
                If Purchase = "True" Then
                    mnuPurchase.ShortcutKeys = Keys.Control Or Keys.P
                End If
                If OrderBook = "True" Then
                    mnuOrderBook.ShortcutKeys = Keys.Control Or Keys.O
                End If
                ' Quotation gets Ctrl+Q regardless of any right.
                mnuQuotation.ShortcutKeys = Keys.Control Or Keys.Q
                If LetterHead = "True" Then
                    mnuLetterHead.ShortcutKeys = Keys.Control Or Keys.L
                End If
                If CreditNote = "True" Then
                    mnuCreditNote.ShortcutKeys = Keys.Control Or Keys.N
                End If
                If DebitNote = "True" Then
                    mnuDebitNote.ShortcutKeys = Keys.Control Or Keys.D
                End If
                If CashBook = "True" Then
                    mnuCashBook.ShortcutKeys = Keys.Control Or Keys.B
                End If
                ' Visible is Boolean, so each string is converted by Visual Basic. "True" and
                ' "False" convert, but an empty string from a null column throws, and a missing
                ' column throws as well. The exception jumps to the Catch, so every later menu
                ' line and the bar-code and nature checks are skipped.
                mnuSales.Visible = dr("Sales").ToString
                mnuSales2.Visible = dr("Sales2").ToString
                mnuPurchase.Visible = dr("Purchase").ToString
                mnuCashBook.Visible = dr("CashBook").ToString
                mnuCreditNote.Visible = dr("CreditNote").ToString
                mnuDebitNote.Visible = dr("DebitNote").ToString
                mnuLetterHead.Visible = dr("LetterHead").ToString
                mnuOrderBook.Visible = dr("OrderBook").ToString
                mnuStockStatement.Visible = dr("StockStatement").ToString
                mnuProductMaster.Visible = dr("ProductMaster").ToString
                mnuAccountMaster.Visible = dr("AccountMaster").ToString
                mnuGeneralMaster.Visible = dr("GeneralMaster").ToString
                mnuUserMaster.Visible = dr("UserMaster").ToString
                ' From here on, several columns (PrintingMaster, VATMaster, SPRegister and others)
                ' only drive menu visibility and are not kept in globals.
                mnuPrintingMaster.Visible = dr("PrintingMaster").ToString
                mnuVATMaster.Visible = dr("VATMaster").ToString
                mnuSMSMaster.Visible = dr("SMSMaster").ToString
                mnuEmailMaster.Visible = dr("EmailMaster").ToString
                ' The SP-prefixed columns map to differently named report menu items, so renaming
                ' either side requires changing this mapping.
                mnuRegister.Visible = dr("SPRegister").ToString
                mnuDetails.Visible = dr("SPDetails").ToString
                mnuOutstanding.Visible = dr("SPOutstanding").ToString
                mnuSummary.Visible = dr("SPSummary").ToString
                mnuLedger.Visible = dr("SPLedger").ToString
                mnuVatReport.Visible = dr("SPVATReport").ToString
                mnuAnalysisReport.Visible = dr("SPAnalysisReport").ToString
                mnuProfitReport.Visible = dr("SPProfitReport").ToString
                mnuCashBookRegister.Visible = dr("CashBookRegister").ToString
                mnuStock.Visible = dr("Stock").ToString
                mnuDaySheet.Visible = dr("DaySheet").ToString
                mnuSMSPanel.Visible = dr("SMSPanel").ToString
                mnuInterest.Visible = dr("Interest").ToString
                mnuCashInHand.Visible = dr("CashInHand").ToString
                mnuTradingAc.Visible = dr("TradingAc").ToString
                mnuTrailBalance.Visible = dr("TrailBalance").ToString
                mnuProfitLoss.Visible = dr("ProfitLoss").ToString
                mnuBalanceSheet.Visible = dr("BalanceSheet").ToString
                mnuBackup.Visible = dr("Backup").ToString
                mnuBackupOnline.Visible = dr("BackupOnline").ToString
                mnuBackupEmailToCompany.Visible = dr("BackupEmail").ToString
                mnuRepairDatabase.Visible = dr("RepairDatabase").ToString
                mnuDataTransfer.Visible = dr("DataTransfer").ToString
                mnuBatchClosing.Visible = dr("BatchClosing").ToString
                mnuDeleteAllData.Visible = dr("DeleteAllData").ToString
                mnuImportData.Visible = dr("ImportData").ToString
                mnuRestore.Visible = dr("Restore").ToString
                mnuRecycleBin.Visible = dr("RecycleBin").ToString
                mnuRemarksSetting.Visible = dr("RemarksSetting").ToString
                mnuUpdation.Visible = dr("Updation").ToString
                mnuControlRoom.Visible = dr("ControlRoom").ToString
                mnuCompanyInformation.Visible = dr("CompanyInformation").ToString
                mnuCloseYear.Visible = dr("CloseYear").ToString

                ' Disposal happens only on the path where a row was found and every line above
                ' succeeded.
                da.Dispose()
                dt.Dispose()
            Else

            End If
            ' These two checks run whether or not a rights row was found. They can only make items
            ' visible and never hide them.
            If BarCodeFacility = "True" Then
                mnuPrintBarCode.Visible = True
            End If
            ' The comparison is exact and case-sensitive against the CompanyNature value loaded by
            ' FirmNameLode.
            If CompanyNature = "Rice Meal" Then
                mnuAcSummary.Visible = True
            End If

        Catch ex As Exception
            ' Err.Description reports the same exception that ex holds.
            MsgBox(Err.Description)
        End Try

    End Sub


    ''' <summary>
    ''' Reads the first tblCompany row into the date pickers and into shared globals (FirmName,
    ''' FirmCity, CompanyNature, CompanyPrefix, RNo2, FNL2, FCL2). It then builds the status-bar
    ''' scrolling text and starts TimerScroll.
    ''' </summary>
    Private Sub FirmNameLode()
        Try

            ' The local names compared below only feed an If chain whose branches are all empty.
            Dim Firm1 = "DEMO COMPANY"
            Dim Firm12 = "EXAMPLE TRADERS"
            Dim Firm2 = ""
            Dim Firm3 = ""
            Dim Firm4 = ""
            Dim Firm5 = ""
            Dim Firm6 = ""
            Dim Firm7 = ""
            Dim Firm8 = ""
            Dim Firm9 = ""
            Dim Firm10 = ""
            Dim Firm11 = ""
            Dim Firm13 = ""
            Dim Firm14 = ""
            Dim Firm15 = ""
            Dim Firm16 = ""
            Dim Firm17 = ""
            Dim Firm18 = ""
            Dim Firm19 = ""
            Dim Firm28 = ""
            Dim Firm29 = ""

            ' The code assumes tblCompany has at least one row. With zero rows, Rows(0) throws,
            ' the message box shows, and every global set below keeps its previous value for
            ' CheckPiracy.
            mytable = getSQLResult("select * from tblCompany", False)
            dtpFYear1.Text = mytable.Rows(0).Item("Fyear1").ToString
            dtpFYear2.Text = mytable.Rows(0).Item("Fyear2").ToString
            FirmName = mytable.Rows(0).Item("FirmName").ToString
            FirmCity = mytable.Rows(0).Item("FCity").ToString
            CompanyNature = mytable.Rows(0).Item("FNature").ToString
            CompanyPrefix = mytable.Rows(0).Item("FPrefix").ToString
            RNo2 = mytable.Rows(0).Item("RNo").ToString
            ' The stored length is parsed and re-formatted, so "7" becomes 7 and then "07". An
            ' empty or non-numeric value makes CInt throw, which skips the remaining steps,
            ' including the status-bar setup.
            FNL2 = Format(CInt(mytable.Rows(0).Item("FNL").ToString), "00")
            FCL2 = Format(CInt(mytable.Rows(0).Item("FCL").ToString), "00")

            ' Every branch is empty, so a match or a non-match has no effect on what follows.
            If Firm1 = FirmName Then
            ElseIf Firm12 = FirmName Then
            ElseIf Firm2 = FirmName Then
            ElseIf Firm3 = FirmName Then
            ElseIf Firm4 = FirmName Then
            ElseIf Firm5 = FirmName Then
            ElseIf Firm6 = FirmName Then
            ElseIf Firm7 = FirmName Then
            ElseIf Firm8 = FirmName Then
            ElseIf Firm9 = FirmName Then
            ElseIf Firm10 = FirmName Then
            ElseIf Firm11 = FirmName Then
            ElseIf Firm13 = FirmName Then
            ElseIf Firm14 = FirmName Then
            ElseIf Firm15 = FirmName Then
            ElseIf Firm16 = FirmName Then
            ElseIf Firm17 = FirmName Then
            ElseIf Firm18 = FirmName Then
            ElseIf Firm19 = FirmName Then
            ElseIf Firm28 = FirmName Then
            ElseIf Firm29 = FirmName Then
            End If
            ' Name, both address lines and city are joined with single spaces. An empty field
            ' leaves a doubled space.
            lblScroll1.Text = mytable.Rows(0).Item("FirmName").ToString & " " & mytable.Rows(0).Item("FAddress1").ToString & " " & mytable.Rows(0).Item("FAddress2").ToString & " " & mytable.Rows(0).Item("FCity").ToString
            lnkFirm.Text = FirmName
            ' Today's date is shown as a two-digit day, an abbreviated month name and a four-digit
            ' year, separated by hyphens.
            lnkTime.Text = Format(Now(), "dd-MMM-yyyy")
            ' The label starts at x = 720 and is as wide as the status strip. The timer started
            ' next works from this starting state.
            lblScroll1.Left = 720
            lblScroll1.Width = StatusStrip.Width
            TimerScroll.Start()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
