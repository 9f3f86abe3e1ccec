Partial Class frmUserRights
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmUserRights))
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSalesNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSalesUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSalesDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSalesPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSalesReports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSalesTransfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSalesSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSalesControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales2New = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales2Update = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales2Delete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales2Print = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales2Reports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales2Transfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales2Search = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales2ControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales3New = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales3Update = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales3Delete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales3Print = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales3Reports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales3Transfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales3Search = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales3ControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchaseNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchaseUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchaseDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchasePrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchaseReports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchaseTransfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchaseSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchaseControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashBook = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashBookNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashBookUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashBookDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashBookGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashBookPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashBookSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashBookControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCreditNote = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCNNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCNUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCNDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCNPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCNReports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCNAdjust = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCNSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCNControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDebitNote = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDNNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDNUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDNDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDNPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDNReports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDNAdjust = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDNSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDNControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLetterHead = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLetterHeadNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLetterHeadUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLetterHeadDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLetterHeadGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLetterHeadPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLetterHeadSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLetterHeadControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuOrderBook = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrderBookNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrderBookUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrderBookDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrderBookPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrderBookReports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrderBookSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrderBookControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuotation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuotationNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuotationUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuotationDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuotationPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuotationReports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuotationSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuotationControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAdjustment = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdjustmentNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdjustmentUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdjustmentDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGodown = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGodownNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGodownUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGodownDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeAttendance = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeAttendanceNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeAttendanceUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeAttendanceDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeAttendanceGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeAttendanceSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeLeave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeLeaveNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeLeaveUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeLeaveDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeLeaveGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeLeaveSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeInsentive = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeInsentiveNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeInsentiveUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeInsentiveDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeInsentiveGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeInsentiveSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeSalary = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeSalaryNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeSalaryUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeSalaryDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeSalaryGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeSalarySearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStockStatement = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStockStatementNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStockStatementUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStockStatementDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStockStatementPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStockStatementReports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStockStatementSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStockStatementControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProductMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProductNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProductUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProductDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProductGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProductSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProductBatchNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProductBatchUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProductBatchDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProductControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountOpeningNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountOpeningUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountOpeningDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountOpeningHolds = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGeneralMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGeneralNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGeneralUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGeneralDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGeneralGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGeneralSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGeneralControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuUserMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUserNew = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUserUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUserDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUserGrid = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUserSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUserRights = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUserControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrintingMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVATMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSMSMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmailMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSalesPurchase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegister = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOutstanding = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSummary = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLedger = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVatReport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAnalysisReport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProfitReport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashBookRegister = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStock = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDaySheet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccounts = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuInterest = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashInHand = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrailBalance = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTradingAc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProfitLoss = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBalanceSheet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSMSPanel = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackupOnline = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackupEmail = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDataTransfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBatchClosing = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteAllData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImportData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRestore = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRecycleBin = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuRemarksSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuUpdation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCompanyInformation = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCloseYear = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ContentsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.IndexToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.SearchToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUpdateNow = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Modern No. 20", 24.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(418, 370)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(190, 109)
        Me.cmdSave.TabIndex = 614
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Modern No. 20", 24.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(641, 370)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(190, 109)
        Me.cmdExit.TabIndex = 615
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.Lavender
        Me.MenuStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ViewMenu, Me.ToolStripMenuItem3, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu, Me.mnuUpdateNow})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1362, 24)
        Me.MenuStrip.TabIndex = 616
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSales, Me.mnuSales2, Me.mnuSales3, Me.mnuPurchase, Me.mnuCashBook, Me.ToolStripSeparator3, Me.mnuCreditNote, Me.mnuDebitNote, Me.mnuLetterHead, Me.ToolStripSeparator5, Me.mnuOrderBook, Me.mnuQuotation, Me.ToolStripSeparator4, Me.mnuAdjustment, Me.mnuGodown, Me.mnuEmployeeAttendance, Me.mnuEmployeeLeave, Me.mnuEmployeeInsentive, Me.mnuEmployeeSalary, Me.mnuStockStatement})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(118, 20)
        Me.FileMenu.Text = "     &Main Menu   "
        '
        'mnuSales
        '
        Me.mnuSales.Checked = True
        Me.mnuSales.CheckOnClick = True
        Me.mnuSales.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSalesNew, Me.mnuSalesUpdate, Me.mnuSalesDelete, Me.mnuSalesPrint, Me.mnuSalesReports, Me.mnuSalesTransfer, Me.mnuSalesSearch, Me.mnuSalesControlRoom})
        Me.mnuSales.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuSales.Name = "mnuSales"
        Me.mnuSales.Size = New System.Drawing.Size(249, 22)
        Me.mnuSales.Text = "&Sales "
        '
        'mnuSalesNew
        '
        Me.mnuSalesNew.Checked = True
        Me.mnuSalesNew.CheckOnClick = True
        Me.mnuSalesNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSalesNew.Name = "mnuSalesNew"
        Me.mnuSalesNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuSalesNew.Text = "New"
        '
        'mnuSalesUpdate
        '
        Me.mnuSalesUpdate.Checked = True
        Me.mnuSalesUpdate.CheckOnClick = True
        Me.mnuSalesUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSalesUpdate.Name = "mnuSalesUpdate"
        Me.mnuSalesUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuSalesUpdate.Text = "Update"
        '
        'mnuSalesDelete
        '
        Me.mnuSalesDelete.Checked = True
        Me.mnuSalesDelete.CheckOnClick = True
        Me.mnuSalesDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSalesDelete.Name = "mnuSalesDelete"
        Me.mnuSalesDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuSalesDelete.Text = "Delete"
        '
        'mnuSalesPrint
        '
        Me.mnuSalesPrint.Checked = True
        Me.mnuSalesPrint.CheckOnClick = True
        Me.mnuSalesPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSalesPrint.Name = "mnuSalesPrint"
        Me.mnuSalesPrint.Size = New System.Drawing.Size(160, 22)
        Me.mnuSalesPrint.Text = "Print"
        '
        'mnuSalesReports
        '
        Me.mnuSalesReports.Checked = True
        Me.mnuSalesReports.CheckOnClick = True
        Me.mnuSalesReports.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSalesReports.Name = "mnuSalesReports"
        Me.mnuSalesReports.Size = New System.Drawing.Size(160, 22)
        Me.mnuSalesReports.Text = "Reports"
        '
        'mnuSalesTransfer
        '
        Me.mnuSalesTransfer.Checked = True
        Me.mnuSalesTransfer.CheckOnClick = True
        Me.mnuSalesTransfer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSalesTransfer.Name = "mnuSalesTransfer"
        Me.mnuSalesTransfer.Size = New System.Drawing.Size(160, 22)
        Me.mnuSalesTransfer.Text = "Transfer"
        '
        'mnuSalesSearch
        '
        Me.mnuSalesSearch.Checked = True
        Me.mnuSalesSearch.CheckOnClick = True
        Me.mnuSalesSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSalesSearch.Name = "mnuSalesSearch"
        Me.mnuSalesSearch.Size = New System.Drawing.Size(160, 22)
        Me.mnuSalesSearch.Text = "Search"
        '
        'mnuSalesControlRoom
        '
        Me.mnuSalesControlRoom.Checked = True
        Me.mnuSalesControlRoom.CheckOnClick = True
        Me.mnuSalesControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSalesControlRoom.Name = "mnuSalesControlRoom"
        Me.mnuSalesControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuSalesControlRoom.Text = "Control Room"
        '
        'mnuSales2
        '
        Me.mnuSales2.Checked = True
        Me.mnuSales2.CheckOnClick = True
        Me.mnuSales2.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSales2New, Me.mnuSales2Update, Me.mnuSales2Delete, Me.mnuSales2Print, Me.mnuSales2Reports, Me.mnuSales2Transfer, Me.mnuSales2Search, Me.mnuSales2ControlRoom})
        Me.mnuSales2.Name = "mnuSales2"
        Me.mnuSales2.Size = New System.Drawing.Size(249, 22)
        Me.mnuSales2.Text = "Sales 2"
        '
        'mnuSales2New
        '
        Me.mnuSales2New.Checked = True
        Me.mnuSales2New.CheckOnClick = True
        Me.mnuSales2New.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales2New.Name = "mnuSales2New"
        Me.mnuSales2New.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales2New.Text = "New"
        '
        'mnuSales2Update
        '
        Me.mnuSales2Update.Checked = True
        Me.mnuSales2Update.CheckOnClick = True
        Me.mnuSales2Update.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales2Update.Name = "mnuSales2Update"
        Me.mnuSales2Update.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales2Update.Text = "Update"
        '
        'mnuSales2Delete
        '
        Me.mnuSales2Delete.Checked = True
        Me.mnuSales2Delete.CheckOnClick = True
        Me.mnuSales2Delete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales2Delete.Name = "mnuSales2Delete"
        Me.mnuSales2Delete.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales2Delete.Text = "Delete"
        '
        'mnuSales2Print
        '
        Me.mnuSales2Print.Checked = True
        Me.mnuSales2Print.CheckOnClick = True
        Me.mnuSales2Print.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales2Print.Name = "mnuSales2Print"
        Me.mnuSales2Print.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales2Print.Text = "Print"
        '
        'mnuSales2Reports
        '
        Me.mnuSales2Reports.Checked = True
        Me.mnuSales2Reports.CheckOnClick = True
        Me.mnuSales2Reports.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales2Reports.Name = "mnuSales2Reports"
        Me.mnuSales2Reports.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales2Reports.Text = "Reports"
        '
        'mnuSales2Transfer
        '
        Me.mnuSales2Transfer.Checked = True
        Me.mnuSales2Transfer.CheckOnClick = True
        Me.mnuSales2Transfer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales2Transfer.Name = "mnuSales2Transfer"
        Me.mnuSales2Transfer.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales2Transfer.Text = "Transfer"
        '
        'mnuSales2Search
        '
        Me.mnuSales2Search.Checked = True
        Me.mnuSales2Search.CheckOnClick = True
        Me.mnuSales2Search.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales2Search.Name = "mnuSales2Search"
        Me.mnuSales2Search.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales2Search.Text = "Search"
        '
        'mnuSales2ControlRoom
        '
        Me.mnuSales2ControlRoom.Checked = True
        Me.mnuSales2ControlRoom.CheckOnClick = True
        Me.mnuSales2ControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales2ControlRoom.Name = "mnuSales2ControlRoom"
        Me.mnuSales2ControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales2ControlRoom.Text = "Control Room"
        '
        'mnuSales3
        '
        Me.mnuSales3.Checked = True
        Me.mnuSales3.CheckOnClick = True
        Me.mnuSales3.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSales3New, Me.mnuSales3Update, Me.mnuSales3Delete, Me.mnuSales3Print, Me.mnuSales3Reports, Me.mnuSales3Transfer, Me.mnuSales3Search, Me.mnuSales3ControlRoom})
        Me.mnuSales3.Name = "mnuSales3"
        Me.mnuSales3.Size = New System.Drawing.Size(249, 22)
        Me.mnuSales3.Text = "Sales 3"
        '
        'mnuSales3New
        '
        Me.mnuSales3New.Checked = True
        Me.mnuSales3New.CheckOnClick = True
        Me.mnuSales3New.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales3New.Name = "mnuSales3New"
        Me.mnuSales3New.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales3New.Text = "New"
        '
        'mnuSales3Update
        '
        Me.mnuSales3Update.Checked = True
        Me.mnuSales3Update.CheckOnClick = True
        Me.mnuSales3Update.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales3Update.Name = "mnuSales3Update"
        Me.mnuSales3Update.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales3Update.Text = "Update"
        '
        'mnuSales3Delete
        '
        Me.mnuSales3Delete.Checked = True
        Me.mnuSales3Delete.CheckOnClick = True
        Me.mnuSales3Delete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales3Delete.Name = "mnuSales3Delete"
        Me.mnuSales3Delete.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales3Delete.Text = "Delete"
        '
        'mnuSales3Print
        '
        Me.mnuSales3Print.Checked = True
        Me.mnuSales3Print.CheckOnClick = True
        Me.mnuSales3Print.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales3Print.Name = "mnuSales3Print"
        Me.mnuSales3Print.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales3Print.Text = "Print"
        '
        'mnuSales3Reports
        '
        Me.mnuSales3Reports.Checked = True
        Me.mnuSales3Reports.CheckOnClick = True
        Me.mnuSales3Reports.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales3Reports.Name = "mnuSales3Reports"
        Me.mnuSales3Reports.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales3Reports.Text = "Reports"
        '
        'mnuSales3Transfer
        '
        Me.mnuSales3Transfer.Checked = True
        Me.mnuSales3Transfer.CheckOnClick = True
        Me.mnuSales3Transfer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales3Transfer.Name = "mnuSales3Transfer"
        Me.mnuSales3Transfer.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales3Transfer.Text = "Transfer"
        '
        'mnuSales3Search
        '
        Me.mnuSales3Search.Checked = True
        Me.mnuSales3Search.CheckOnClick = True
        Me.mnuSales3Search.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales3Search.Name = "mnuSales3Search"
        Me.mnuSales3Search.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales3Search.Text = "Search"
        '
        'mnuSales3ControlRoom
        '
        Me.mnuSales3ControlRoom.Checked = True
        Me.mnuSales3ControlRoom.CheckOnClick = True
        Me.mnuSales3ControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSales3ControlRoom.Name = "mnuSales3ControlRoom"
        Me.mnuSales3ControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuSales3ControlRoom.Text = "Control Room"
        '
        'mnuPurchase
        '
        Me.mnuPurchase.Checked = True
        Me.mnuPurchase.CheckOnClick = True
        Me.mnuPurchase.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPurchase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPurchaseNew, Me.mnuPurchaseUpdate, Me.mnuPurchaseDelete, Me.mnuPurchasePrint, Me.mnuPurchaseReports, Me.mnuPurchaseTransfer, Me.mnuPurchaseSearch, Me.mnuPurchaseControlRoom})
        Me.mnuPurchase.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuPurchase.Name = "mnuPurchase"
        Me.mnuPurchase.Size = New System.Drawing.Size(249, 22)
        Me.mnuPurchase.Text = "&Purchase "
        '
        'mnuPurchaseNew
        '
        Me.mnuPurchaseNew.Checked = True
        Me.mnuPurchaseNew.CheckOnClick = True
        Me.mnuPurchaseNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPurchaseNew.Name = "mnuPurchaseNew"
        Me.mnuPurchaseNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuPurchaseNew.Text = "New"
        '
        'mnuPurchaseUpdate
        '
        Me.mnuPurchaseUpdate.Checked = True
        Me.mnuPurchaseUpdate.CheckOnClick = True
        Me.mnuPurchaseUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPurchaseUpdate.Name = "mnuPurchaseUpdate"
        Me.mnuPurchaseUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuPurchaseUpdate.Text = "Update"
        '
        'mnuPurchaseDelete
        '
        Me.mnuPurchaseDelete.Checked = True
        Me.mnuPurchaseDelete.CheckOnClick = True
        Me.mnuPurchaseDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPurchaseDelete.Name = "mnuPurchaseDelete"
        Me.mnuPurchaseDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuPurchaseDelete.Text = "Delete"
        '
        'mnuPurchasePrint
        '
        Me.mnuPurchasePrint.Checked = True
        Me.mnuPurchasePrint.CheckOnClick = True
        Me.mnuPurchasePrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPurchasePrint.Name = "mnuPurchasePrint"
        Me.mnuPurchasePrint.Size = New System.Drawing.Size(160, 22)
        Me.mnuPurchasePrint.Text = "Print"
        '
        'mnuPurchaseReports
        '
        Me.mnuPurchaseReports.Checked = True
        Me.mnuPurchaseReports.CheckOnClick = True
        Me.mnuPurchaseReports.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPurchaseReports.Name = "mnuPurchaseReports"
        Me.mnuPurchaseReports.Size = New System.Drawing.Size(160, 22)
        Me.mnuPurchaseReports.Text = "Reports"
        '
        'mnuPurchaseTransfer
        '
        Me.mnuPurchaseTransfer.Checked = True
        Me.mnuPurchaseTransfer.CheckOnClick = True
        Me.mnuPurchaseTransfer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPurchaseTransfer.Name = "mnuPurchaseTransfer"
        Me.mnuPurchaseTransfer.Size = New System.Drawing.Size(160, 22)
        Me.mnuPurchaseTransfer.Text = "Transfer"
        '
        'mnuPurchaseSearch
        '
        Me.mnuPurchaseSearch.Checked = True
        Me.mnuPurchaseSearch.CheckOnClick = True
        Me.mnuPurchaseSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPurchaseSearch.Name = "mnuPurchaseSearch"
        Me.mnuPurchaseSearch.Size = New System.Drawing.Size(160, 22)
        Me.mnuPurchaseSearch.Text = "Search"
        '
        'mnuPurchaseControlRoom
        '
        Me.mnuPurchaseControlRoom.Checked = True
        Me.mnuPurchaseControlRoom.CheckOnClick = True
        Me.mnuPurchaseControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPurchaseControlRoom.Name = "mnuPurchaseControlRoom"
        Me.mnuPurchaseControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuPurchaseControlRoom.Text = "Control Room"
        '
        'mnuCashBook
        '
        Me.mnuCashBook.Checked = True
        Me.mnuCashBook.CheckOnClick = True
        Me.mnuCashBook.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCashBook.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCashBookNew, Me.mnuCashBookUpdate, Me.mnuCashBookDelete, Me.mnuCashBookGrid, Me.mnuCashBookPrint, Me.mnuCashBookSearch, Me.mnuCashBookControlRoom})
        Me.mnuCashBook.Name = "mnuCashBook"
        Me.mnuCashBook.Size = New System.Drawing.Size(249, 22)
        Me.mnuCashBook.Text = "CashBook"
        '
        'mnuCashBookNew
        '
        Me.mnuCashBookNew.Checked = True
        Me.mnuCashBookNew.CheckOnClick = True
        Me.mnuCashBookNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCashBookNew.Name = "mnuCashBookNew"
        Me.mnuCashBookNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuCashBookNew.Text = "New"
        '
        'mnuCashBookUpdate
        '
        Me.mnuCashBookUpdate.Checked = True
        Me.mnuCashBookUpdate.CheckOnClick = True
        Me.mnuCashBookUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCashBookUpdate.Name = "mnuCashBookUpdate"
        Me.mnuCashBookUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuCashBookUpdate.Text = "Update"
        '
        'mnuCashBookDelete
        '
        Me.mnuCashBookDelete.Checked = True
        Me.mnuCashBookDelete.CheckOnClick = True
        Me.mnuCashBookDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCashBookDelete.Name = "mnuCashBookDelete"
        Me.mnuCashBookDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuCashBookDelete.Text = "Delete"
        '
        'mnuCashBookGrid
        '
        Me.mnuCashBookGrid.Checked = True
        Me.mnuCashBookGrid.CheckOnClick = True
        Me.mnuCashBookGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCashBookGrid.Name = "mnuCashBookGrid"
        Me.mnuCashBookGrid.Size = New System.Drawing.Size(160, 22)
        Me.mnuCashBookGrid.Text = "Grid View"
        '
        'mnuCashBookPrint
        '
        Me.mnuCashBookPrint.Checked = True
        Me.mnuCashBookPrint.CheckOnClick = True
        Me.mnuCashBookPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCashBookPrint.Name = "mnuCashBookPrint"
        Me.mnuCashBookPrint.Size = New System.Drawing.Size(160, 22)
        Me.mnuCashBookPrint.Text = "Print"
        '
        'mnuCashBookSearch
        '
        Me.mnuCashBookSearch.Checked = True
        Me.mnuCashBookSearch.CheckOnClick = True
        Me.mnuCashBookSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCashBookSearch.Name = "mnuCashBookSearch"
        Me.mnuCashBookSearch.Size = New System.Drawing.Size(160, 22)
        Me.mnuCashBookSearch.Text = "Search"
        '
        'mnuCashBookControlRoom
        '
        Me.mnuCashBookControlRoom.Checked = True
        Me.mnuCashBookControlRoom.CheckOnClick = True
        Me.mnuCashBookControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCashBookControlRoom.Name = "mnuCashBookControlRoom"
        Me.mnuCashBookControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuCashBookControlRoom.Text = "Control Room"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(246, 6)
        '
        'mnuCreditNote
        '
        Me.mnuCreditNote.Checked = True
        Me.mnuCreditNote.CheckOnClick = True
        Me.mnuCreditNote.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCreditNote.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCNNew, Me.mnuCNUpdate, Me.mnuCNDelete, Me.mnuCNPrint, Me.mnuCNReports, Me.mnuCNAdjust, Me.mnuCNSearch, Me.mnuCNControlRoom})
        Me.mnuCreditNote.Name = "mnuCreditNote"
        Me.mnuCreditNote.Size = New System.Drawing.Size(249, 22)
        Me.mnuCreditNote.Text = "Credit Note"
        '
        'mnuCNNew
        '
        Me.mnuCNNew.Checked = True
        Me.mnuCNNew.CheckOnClick = True
        Me.mnuCNNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCNNew.Name = "mnuCNNew"
        Me.mnuCNNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuCNNew.Text = "New"
        '
        'mnuCNUpdate
        '
        Me.mnuCNUpdate.Checked = True
        Me.mnuCNUpdate.CheckOnClick = True
        Me.mnuCNUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCNUpdate.Name = "mnuCNUpdate"
        Me.mnuCNUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuCNUpdate.Text = "Update"
        '
        'mnuCNDelete
        '
        Me.mnuCNDelete.Checked = True
        Me.mnuCNDelete.CheckOnClick = True
        Me.mnuCNDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCNDelete.Name = "mnuCNDelete"
        Me.mnuCNDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuCNDelete.Text = "Delete"
        '
        'mnuCNPrint
        '
        Me.mnuCNPrint.Checked = True
        Me.mnuCNPrint.CheckOnClick = True
        Me.mnuCNPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCNPrint.Name = "mnuCNPrint"
        Me.mnuCNPrint.Size = New System.Drawing.Size(160, 22)
        Me.mnuCNPrint.Text = "Print"
        '
        'mnuCNReports
        '
        Me.mnuCNReports.Checked = True
        Me.mnuCNReports.CheckOnClick = True
        Me.mnuCNReports.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCNReports.Name = "mnuCNReports"
        Me.mnuCNReports.Size = New System.Drawing.Size(160, 22)
        Me.mnuCNReports.Text = "Reports"
        '
        'mnuCNAdjust
        '
        Me.mnuCNAdjust.Checked = True
        Me.mnuCNAdjust.CheckOnClick = True
        Me.mnuCNAdjust.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCNAdjust.Name = "mnuCNAdjust"
        Me.mnuCNAdjust.Size = New System.Drawing.Size(160, 22)
        Me.mnuCNAdjust.Text = "Adjust"
        '
        'mnuCNSearch
        '
        Me.mnuCNSearch.Checked = True
        Me.mnuCNSearch.CheckOnClick = True
        Me.mnuCNSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCNSearch.Name = "mnuCNSearch"
        Me.mnuCNSearch.Size = New System.Drawing.Size(160, 22)
        Me.mnuCNSearch.Text = "Search"
        '
        'mnuCNControlRoom
        '
        Me.mnuCNControlRoom.Checked = True
        Me.mnuCNControlRoom.CheckOnClick = True
        Me.mnuCNControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCNControlRoom.Name = "mnuCNControlRoom"
        Me.mnuCNControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuCNControlRoom.Text = "Control Room"
        '
        'mnuDebitNote
        '
        Me.mnuDebitNote.Checked = True
        Me.mnuDebitNote.CheckOnClick = True
        Me.mnuDebitNote.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDebitNote.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDNNew, Me.mnuDNUpdate, Me.mnuDNDelete, Me.mnuDNPrint, Me.mnuDNReports, Me.mnuDNAdjust, Me.mnuDNSearch, Me.mnuDNControlRoom})
        Me.mnuDebitNote.Name = "mnuDebitNote"
        Me.mnuDebitNote.Size = New System.Drawing.Size(249, 22)
        Me.mnuDebitNote.Text = "Debit Note"
        '
        'mnuDNNew
        '
        Me.mnuDNNew.Checked = True
        Me.mnuDNNew.CheckOnClick = True
        Me.mnuDNNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDNNew.Name = "mnuDNNew"
        Me.mnuDNNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuDNNew.Text = "New"
        '
        'mnuDNUpdate
        '
        Me.mnuDNUpdate.Checked = True
        Me.mnuDNUpdate.CheckOnClick = True
        Me.mnuDNUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDNUpdate.Name = "mnuDNUpdate"
        Me.mnuDNUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuDNUpdate.Text = "Update"
        '
        'mnuDNDelete
        '
        Me.mnuDNDelete.Checked = True
        Me.mnuDNDelete.CheckOnClick = True
        Me.mnuDNDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDNDelete.Name = "mnuDNDelete"
        Me.mnuDNDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuDNDelete.Text = "Delete"
        '
        'mnuDNPrint
        '
        Me.mnuDNPrint.Checked = True
        Me.mnuDNPrint.CheckOnClick = True
        Me.mnuDNPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDNPrint.Name = "mnuDNPrint"
        Me.mnuDNPrint.Size = New System.Drawing.Size(160, 22)
        Me.mnuDNPrint.Text = "Print"
        '
        'mnuDNReports
        '
        Me.mnuDNReports.Checked = True
        Me.mnuDNReports.CheckOnClick = True
        Me.mnuDNReports.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDNReports.Name = "mnuDNReports"
        Me.mnuDNReports.Size = New System.Drawing.Size(160, 22)
        Me.mnuDNReports.Text = "Reports"
        '
        'mnuDNAdjust
        '
        Me.mnuDNAdjust.Checked = True
        Me.mnuDNAdjust.CheckOnClick = True
        Me.mnuDNAdjust.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDNAdjust.Name = "mnuDNAdjust"
        Me.mnuDNAdjust.Size = New System.Drawing.Size(160, 22)
        Me.mnuDNAdjust.Text = "Adjust"
        '
        'mnuDNSearch
        '
        Me.mnuDNSearch.Checked = True
        Me.mnuDNSearch.CheckOnClick = True
        Me.mnuDNSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDNSearch.Name = "mnuDNSearch"
        Me.mnuDNSearch.Size = New System.Drawing.Size(160, 22)
        Me.mnuDNSearch.Text = "Search"
        '
        'mnuDNControlRoom
        '
        Me.mnuDNControlRoom.Checked = True
        Me.mnuDNControlRoom.CheckOnClick = True
        Me.mnuDNControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDNControlRoom.Name = "mnuDNControlRoom"
        Me.mnuDNControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuDNControlRoom.Text = "Control Room"
        '
        'mnuLetterHead
        '
        Me.mnuLetterHead.Checked = True
        Me.mnuLetterHead.CheckOnClick = True
        Me.mnuLetterHead.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLetterHead.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLetterHeadNew, Me.mnuLetterHeadUpdate, Me.mnuLetterHeadDelete, Me.mnuLetterHeadGrid, Me.mnuLetterHeadPrint, Me.mnuLetterHeadSearch, Me.mnuLetterHeadControlRoom})
        Me.mnuLetterHead.Name = "mnuLetterHead"
        Me.mnuLetterHead.Size = New System.Drawing.Size(249, 22)
        Me.mnuLetterHead.Text = "Letter Head"
        '
        'mnuLetterHeadNew
        '
        Me.mnuLetterHeadNew.Checked = True
        Me.mnuLetterHeadNew.CheckOnClick = True
        Me.mnuLetterHeadNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLetterHeadNew.Name = "mnuLetterHeadNew"
        Me.mnuLetterHeadNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuLetterHeadNew.Text = "New"
        '
        'mnuLetterHeadUpdate
        '
        Me.mnuLetterHeadUpdate.Checked = True
        Me.mnuLetterHeadUpdate.CheckOnClick = True
        Me.mnuLetterHeadUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLetterHeadUpdate.Name = "mnuLetterHeadUpdate"
        Me.mnuLetterHeadUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuLetterHeadUpdate.Text = "Update"
        '
        'mnuLetterHeadDelete
        '
        Me.mnuLetterHeadDelete.Checked = True
        Me.mnuLetterHeadDelete.CheckOnClick = True
        Me.mnuLetterHeadDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLetterHeadDelete.Name = "mnuLetterHeadDelete"
        Me.mnuLetterHeadDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuLetterHeadDelete.Text = "Delete"
        '
        'mnuLetterHeadGrid
        '
        Me.mnuLetterHeadGrid.Checked = True
        Me.mnuLetterHeadGrid.CheckOnClick = True
        Me.mnuLetterHeadGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLetterHeadGrid.Name = "mnuLetterHeadGrid"
        Me.mnuLetterHeadGrid.Size = New System.Drawing.Size(160, 22)
        Me.mnuLetterHeadGrid.Text = "Grid View"
        '
        'mnuLetterHeadPrint
        '
        Me.mnuLetterHeadPrint.Checked = True
        Me.mnuLetterHeadPrint.CheckOnClick = True
        Me.mnuLetterHeadPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLetterHeadPrint.Name = "mnuLetterHeadPrint"
        Me.mnuLetterHeadPrint.Size = New System.Drawing.Size(160, 22)
        Me.mnuLetterHeadPrint.Text = "Print"
        '
        'mnuLetterHeadSearch
        '
        Me.mnuLetterHeadSearch.Checked = True
        Me.mnuLetterHeadSearch.CheckOnClick = True
        Me.mnuLetterHeadSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLetterHeadSearch.Name = "mnuLetterHeadSearch"
        Me.mnuLetterHeadSearch.Size = New System.Drawing.Size(160, 22)
        Me.mnuLetterHeadSearch.Text = "Search"
        '
        'mnuLetterHeadControlRoom
        '
        Me.mnuLetterHeadControlRoom.Checked = True
        Me.mnuLetterHeadControlRoom.CheckOnClick = True
        Me.mnuLetterHeadControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLetterHeadControlRoom.Name = "mnuLetterHeadControlRoom"
        Me.mnuLetterHeadControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuLetterHeadControlRoom.Text = "Control Room"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(246, 6)
        '
        'mnuOrderBook
        '
        Me.mnuOrderBook.Checked = True
        Me.mnuOrderBook.CheckOnClick = True
        Me.mnuOrderBook.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuOrderBook.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuOrderBookNew, Me.mnuOrderBookUpdate, Me.mnuOrderBookDelete, Me.mnuOrderBookPrint, Me.mnuOrderBookReports, Me.mnuOrderBookSearch, Me.mnuOrderBookControlRoom})
        Me.mnuOrderBook.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuOrderBook.Name = "mnuOrderBook"
        Me.mnuOrderBook.Size = New System.Drawing.Size(249, 22)
        Me.mnuOrderBook.Text = "&Order Book"
        '
        'mnuOrderBookNew
        '
        Me.mnuOrderBookNew.Checked = True
        Me.mnuOrderBookNew.CheckOnClick = True
        Me.mnuOrderBookNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuOrderBookNew.Name = "mnuOrderBookNew"
        Me.mnuOrderBookNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuOrderBookNew.Text = "New"
        '
        'mnuOrderBookUpdate
        '
        Me.mnuOrderBookUpdate.Checked = True
        Me.mnuOrderBookUpdate.CheckOnClick = True
        Me.mnuOrderBookUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuOrderBookUpdate.Name = "mnuOrderBookUpdate"
        Me.mnuOrderBookUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuOrderBookUpdate.Text = "Update"
        '
        'mnuOrderBookDelete
        '
        Me.mnuOrderBookDelete.Checked = True
        Me.mnuOrderBookDelete.CheckOnClick = True
        Me.mnuOrderBookDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuOrderBookDelete.Name = "mnuOrderBookDelete"
        Me.mnuOrderBookDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuOrderBookDelete.Text = "Delete"
        '
        'mnuOrderBookPrint
        '
        Me.mnuOrderBookPrint.Checked = True
        Me.mnuOrderBookPrint.CheckOnClick = True
        Me.mnuOrderBookPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuOrderBookPrint.Name = "mnuOrderBookPrint"
        Me.mnuOrderBookPrint.Size = New System.Drawing.Size(160, 22)
        Me.mnuOrderBookPrint.Text = "Print"
        '
        'mnuOrderBookReports
        '
        Me.mnuOrderBookReports.Checked = True
        Me.mnuOrderBookReports.CheckOnClick = True
        Me.mnuOrderBookReports.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuOrderBookReports.Name = "mnuOrderBookReports"
        Me.mnuOrderBookReports.Size = New System.Drawing.Size(160, 22)
        Me.mnuOrderBookReports.Text = "Reports"
        '
        'mnuOrderBookSearch
        '
        Me.mnuOrderBookSearch.Checked = True
        Me.mnuOrderBookSearch.CheckOnClick = True
        Me.mnuOrderBookSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuOrderBookSearch.Name = "mnuOrderBookSearch"
        Me.mnuOrderBookSearch.Size = New System.Drawing.Size(160, 22)
        Me.mnuOrderBookSearch.Text = "Search"
        '
        'mnuOrderBookControlRoom
        '
        Me.mnuOrderBookControlRoom.Checked = True
        Me.mnuOrderBookControlRoom.CheckOnClick = True
        Me.mnuOrderBookControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuOrderBookControlRoom.Name = "mnuOrderBookControlRoom"
        Me.mnuOrderBookControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuOrderBookControlRoom.Text = "Control Room"
        '
        'mnuQuotation
        '
        Me.mnuQuotation.Checked = True
        Me.mnuQuotation.CheckOnClick = True
        Me.mnuQuotation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuQuotation.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuQuotationNew, Me.mnuQuotationUpdate, Me.mnuQuotationDelete, Me.mnuQuotationPrint, Me.mnuQuotationReports, Me.mnuQuotationSearch, Me.mnuQuotationControlRoom})
        Me.mnuQuotation.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuQuotation.Name = "mnuQuotation"
        Me.mnuQuotation.Size = New System.Drawing.Size(249, 22)
        Me.mnuQuotation.Text = "Quotation"
        '
        'mnuQuotationNew
        '
        Me.mnuQuotationNew.Checked = True
        Me.mnuQuotationNew.CheckOnClick = True
        Me.mnuQuotationNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuQuotationNew.Name = "mnuQuotationNew"
        Me.mnuQuotationNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuQuotationNew.Text = "New"
        '
        'mnuQuotationUpdate
        '
        Me.mnuQuotationUpdate.Checked = True
        Me.mnuQuotationUpdate.CheckOnClick = True
        Me.mnuQuotationUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuQuotationUpdate.Name = "mnuQuotationUpdate"
        Me.mnuQuotationUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuQuotationUpdate.Text = "Update"
        '
        'mnuQuotationDelete
        '
        Me.mnuQuotationDelete.Checked = True
        Me.mnuQuotationDelete.CheckOnClick = True
        Me.mnuQuotationDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuQuotationDelete.Name = "mnuQuotationDelete"
        Me.mnuQuotationDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuQuotationDelete.Text = "Delete"
        '
        'mnuQuotationPrint
        '
        Me.mnuQuotationPrint.Checked = True
        Me.mnuQuotationPrint.CheckOnClick = True
        Me.mnuQuotationPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuQuotationPrint.Name = "mnuQuotationPrint"
        Me.mnuQuotationPrint.Size = New System.Drawing.Size(160, 22)
        Me.mnuQuotationPrint.Text = "Print"
        '
        'mnuQuotationReports
        '
        Me.mnuQuotationReports.Checked = True
        Me.mnuQuotationReports.CheckOnClick = True
        Me.mnuQuotationReports.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuQuotationReports.Name = "mnuQuotationReports"
        Me.mnuQuotationReports.Size = New System.Drawing.Size(160, 22)
        Me.mnuQuotationReports.Text = "Reports"
        '
        'mnuQuotationSearch
        '
        Me.mnuQuotationSearch.Checked = True
        Me.mnuQuotationSearch.CheckOnClick = True
        Me.mnuQuotationSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuQuotationSearch.Name = "mnuQuotationSearch"
        Me.mnuQuotationSearch.Size = New System.Drawing.Size(160, 22)
        Me.mnuQuotationSearch.Text = "Search"
        '
        'mnuQuotationControlRoom
        '
        Me.mnuQuotationControlRoom.Checked = True
        Me.mnuQuotationControlRoom.CheckOnClick = True
        Me.mnuQuotationControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuQuotationControlRoom.Name = "mnuQuotationControlRoom"
        Me.mnuQuotationControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuQuotationControlRoom.Text = "Control Room"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(246, 6)
        '
        'mnuAdjustment
        '
        Me.mnuAdjustment.Checked = True
        Me.mnuAdjustment.CheckOnClick = True
        Me.mnuAdjustment.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAdjustment.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdjustmentNew, Me.mnuAdjustmentUpdate, Me.mnuAdjustmentDelete})
        Me.mnuAdjustment.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuAdjustment.Name = "mnuAdjustment"
        Me.mnuAdjustment.Size = New System.Drawing.Size(249, 22)
        Me.mnuAdjustment.Text = "Adjustment"
        '
        'mnuAdjustmentNew
        '
        Me.mnuAdjustmentNew.Checked = True
        Me.mnuAdjustmentNew.CheckOnClick = True
        Me.mnuAdjustmentNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAdjustmentNew.Name = "mnuAdjustmentNew"
        Me.mnuAdjustmentNew.Size = New System.Drawing.Size(152, 22)
        Me.mnuAdjustmentNew.Text = "New"
        '
        'mnuAdjustmentUpdate
        '
        Me.mnuAdjustmentUpdate.Checked = True
        Me.mnuAdjustmentUpdate.CheckOnClick = True
        Me.mnuAdjustmentUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAdjustmentUpdate.Name = "mnuAdjustmentUpdate"
        Me.mnuAdjustmentUpdate.Size = New System.Drawing.Size(152, 22)
        Me.mnuAdjustmentUpdate.Text = "Update"
        '
        'mnuAdjustmentDelete
        '
        Me.mnuAdjustmentDelete.Checked = True
        Me.mnuAdjustmentDelete.CheckOnClick = True
        Me.mnuAdjustmentDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAdjustmentDelete.Name = "mnuAdjustmentDelete"
        Me.mnuAdjustmentDelete.Size = New System.Drawing.Size(152, 22)
        Me.mnuAdjustmentDelete.Text = "Delete"
        '
        'mnuGodown
        '
        Me.mnuGodown.Checked = True
        Me.mnuGodown.CheckOnClick = True
        Me.mnuGodown.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuGodown.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGodownNew, Me.mnuGodownUpdate, Me.mnuGodownDelete})
        Me.mnuGodown.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuGodown.Name = "mnuGodown"
        Me.mnuGodown.Size = New System.Drawing.Size(249, 22)
        Me.mnuGodown.Text = "Godown"
        '
        'mnuGodownNew
        '
        Me.mnuGodownNew.Checked = True
        Me.mnuGodownNew.CheckOnClick = True
        Me.mnuGodownNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuGodownNew.Name = "mnuGodownNew"
        Me.mnuGodownNew.Size = New System.Drawing.Size(152, 22)
        Me.mnuGodownNew.Text = "New"
        '
        'mnuGodownUpdate
        '
        Me.mnuGodownUpdate.Checked = True
        Me.mnuGodownUpdate.CheckOnClick = True
        Me.mnuGodownUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuGodownUpdate.Name = "mnuGodownUpdate"
        Me.mnuGodownUpdate.Size = New System.Drawing.Size(152, 22)
        Me.mnuGodownUpdate.Text = "Update"
        '
        'mnuGodownDelete
        '
        Me.mnuGodownDelete.Checked = True
        Me.mnuGodownDelete.CheckOnClick = True
        Me.mnuGodownDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuGodownDelete.Name = "mnuGodownDelete"
        Me.mnuGodownDelete.Size = New System.Drawing.Size(152, 22)
        Me.mnuGodownDelete.Text = "Delete"
        '
        'mnuEmployeeAttendance
        '
        Me.mnuEmployeeAttendance.Checked = True
        Me.mnuEmployeeAttendance.CheckOnClick = True
        Me.mnuEmployeeAttendance.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeAttendance.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEmployeeAttendanceNew, Me.mnuEmployeeAttendanceUpdate, Me.mnuEmployeeAttendanceDelete, Me.mnuEmployeeAttendanceGrid, Me.mnuEmployeeAttendanceSearch})
        Me.mnuEmployeeAttendance.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEmployeeAttendance.Name = "mnuEmployeeAttendance"
        Me.mnuEmployeeAttendance.Size = New System.Drawing.Size(249, 22)
        Me.mnuEmployeeAttendance.Text = "Employee Attendance"
        '
        'mnuEmployeeAttendanceNew
        '
        Me.mnuEmployeeAttendanceNew.Checked = True
        Me.mnuEmployeeAttendanceNew.CheckOnClick = True
        Me.mnuEmployeeAttendanceNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeAttendanceNew.Name = "mnuEmployeeAttendanceNew"
        Me.mnuEmployeeAttendanceNew.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeAttendanceNew.Text = "New"
        '
        'mnuEmployeeAttendanceUpdate
        '
        Me.mnuEmployeeAttendanceUpdate.Checked = True
        Me.mnuEmployeeAttendanceUpdate.CheckOnClick = True
        Me.mnuEmployeeAttendanceUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeAttendanceUpdate.Name = "mnuEmployeeAttendanceUpdate"
        Me.mnuEmployeeAttendanceUpdate.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeAttendanceUpdate.Text = "Update"
        '
        'mnuEmployeeAttendanceDelete
        '
        Me.mnuEmployeeAttendanceDelete.Checked = True
        Me.mnuEmployeeAttendanceDelete.CheckOnClick = True
        Me.mnuEmployeeAttendanceDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeAttendanceDelete.Name = "mnuEmployeeAttendanceDelete"
        Me.mnuEmployeeAttendanceDelete.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeAttendanceDelete.Text = "Delete"
        '
        'mnuEmployeeAttendanceGrid
        '
        Me.mnuEmployeeAttendanceGrid.Checked = True
        Me.mnuEmployeeAttendanceGrid.CheckOnClick = True
        Me.mnuEmployeeAttendanceGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeAttendanceGrid.Name = "mnuEmployeeAttendanceGrid"
        Me.mnuEmployeeAttendanceGrid.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeAttendanceGrid.Text = "Grid View"
        '
        'mnuEmployeeAttendanceSearch
        '
        Me.mnuEmployeeAttendanceSearch.Checked = True
        Me.mnuEmployeeAttendanceSearch.CheckOnClick = True
        Me.mnuEmployeeAttendanceSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeAttendanceSearch.Name = "mnuEmployeeAttendanceSearch"
        Me.mnuEmployeeAttendanceSearch.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeAttendanceSearch.Text = "Search"
        '
        'mnuEmployeeLeave
        '
        Me.mnuEmployeeLeave.Checked = True
        Me.mnuEmployeeLeave.CheckOnClick = True
        Me.mnuEmployeeLeave.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeLeave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEmployeeLeaveNew, Me.mnuEmployeeLeaveUpdate, Me.mnuEmployeeLeaveDelete, Me.mnuEmployeeLeaveGrid, Me.mnuEmployeeLeaveSearch})
        Me.mnuEmployeeLeave.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEmployeeLeave.Name = "mnuEmployeeLeave"
        Me.mnuEmployeeLeave.Size = New System.Drawing.Size(249, 22)
        Me.mnuEmployeeLeave.Text = "Employee Leave"
        Me.mnuEmployeeLeave.Visible = False
        '
        'mnuEmployeeLeaveNew
        '
        Me.mnuEmployeeLeaveNew.Checked = True
        Me.mnuEmployeeLeaveNew.CheckOnClick = True
        Me.mnuEmployeeLeaveNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeLeaveNew.Name = "mnuEmployeeLeaveNew"
        Me.mnuEmployeeLeaveNew.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeLeaveNew.Text = "New"
        '
        'mnuEmployeeLeaveUpdate
        '
        Me.mnuEmployeeLeaveUpdate.Checked = True
        Me.mnuEmployeeLeaveUpdate.CheckOnClick = True
        Me.mnuEmployeeLeaveUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeLeaveUpdate.Name = "mnuEmployeeLeaveUpdate"
        Me.mnuEmployeeLeaveUpdate.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeLeaveUpdate.Text = "Update"
        '
        'mnuEmployeeLeaveDelete
        '
        Me.mnuEmployeeLeaveDelete.Checked = True
        Me.mnuEmployeeLeaveDelete.CheckOnClick = True
        Me.mnuEmployeeLeaveDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeLeaveDelete.Name = "mnuEmployeeLeaveDelete"
        Me.mnuEmployeeLeaveDelete.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeLeaveDelete.Text = "Delete"
        '
        'mnuEmployeeLeaveGrid
        '
        Me.mnuEmployeeLeaveGrid.Checked = True
        Me.mnuEmployeeLeaveGrid.CheckOnClick = True
        Me.mnuEmployeeLeaveGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeLeaveGrid.Name = "mnuEmployeeLeaveGrid"
        Me.mnuEmployeeLeaveGrid.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeLeaveGrid.Text = "Grid View"
        '
        'mnuEmployeeLeaveSearch
        '
        Me.mnuEmployeeLeaveSearch.Checked = True
        Me.mnuEmployeeLeaveSearch.CheckOnClick = True
        Me.mnuEmployeeLeaveSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeLeaveSearch.Name = "mnuEmployeeLeaveSearch"
        Me.mnuEmployeeLeaveSearch.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeLeaveSearch.Text = "Search"
        '
        'mnuEmployeeInsentive
        '
        Me.mnuEmployeeInsentive.Checked = True
        Me.mnuEmployeeInsentive.CheckOnClick = True
        Me.mnuEmployeeInsentive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeInsentive.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEmployeeInsentiveNew, Me.mnuEmployeeInsentiveUpdate, Me.mnuEmployeeInsentiveDelete, Me.mnuEmployeeInsentiveGrid, Me.mnuEmployeeInsentiveSearch})
        Me.mnuEmployeeInsentive.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEmployeeInsentive.Name = "mnuEmployeeInsentive"
        Me.mnuEmployeeInsentive.Size = New System.Drawing.Size(249, 22)
        Me.mnuEmployeeInsentive.Text = "Employee Incentive"
        Me.mnuEmployeeInsentive.Visible = False
        '
        'mnuEmployeeInsentiveNew
        '
        Me.mnuEmployeeInsentiveNew.Checked = True
        Me.mnuEmployeeInsentiveNew.CheckOnClick = True
        Me.mnuEmployeeInsentiveNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeInsentiveNew.Name = "mnuEmployeeInsentiveNew"
        Me.mnuEmployeeInsentiveNew.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeInsentiveNew.Text = "New"
        '
        'mnuEmployeeInsentiveUpdate
        '
        Me.mnuEmployeeInsentiveUpdate.Checked = True
        Me.mnuEmployeeInsentiveUpdate.CheckOnClick = True
        Me.mnuEmployeeInsentiveUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeInsentiveUpdate.Name = "mnuEmployeeInsentiveUpdate"
        Me.mnuEmployeeInsentiveUpdate.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeInsentiveUpdate.Text = "Update"
        '
        'mnuEmployeeInsentiveDelete
        '
        Me.mnuEmployeeInsentiveDelete.Checked = True
        Me.mnuEmployeeInsentiveDelete.CheckOnClick = True
        Me.mnuEmployeeInsentiveDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeInsentiveDelete.Name = "mnuEmployeeInsentiveDelete"
        Me.mnuEmployeeInsentiveDelete.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeInsentiveDelete.Text = "Delete"
        '
        'mnuEmployeeInsentiveGrid
        '
        Me.mnuEmployeeInsentiveGrid.Checked = True
        Me.mnuEmployeeInsentiveGrid.CheckOnClick = True
        Me.mnuEmployeeInsentiveGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeInsentiveGrid.Name = "mnuEmployeeInsentiveGrid"
        Me.mnuEmployeeInsentiveGrid.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeInsentiveGrid.Text = "Grid View"
        '
        'mnuEmployeeInsentiveSearch
        '
        Me.mnuEmployeeInsentiveSearch.Checked = True
        Me.mnuEmployeeInsentiveSearch.CheckOnClick = True
        Me.mnuEmployeeInsentiveSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeInsentiveSearch.Name = "mnuEmployeeInsentiveSearch"
        Me.mnuEmployeeInsentiveSearch.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeInsentiveSearch.Text = "Search"
        '
        'mnuEmployeeSalary
        '
        Me.mnuEmployeeSalary.Checked = True
        Me.mnuEmployeeSalary.CheckOnClick = True
        Me.mnuEmployeeSalary.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeSalary.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEmployeeSalaryNew, Me.mnuEmployeeSalaryUpdate, Me.mnuEmployeeSalaryDelete, Me.mnuEmployeeSalaryGrid, Me.mnuEmployeeSalarySearch})
        Me.mnuEmployeeSalary.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuEmployeeSalary.Name = "mnuEmployeeSalary"
        Me.mnuEmployeeSalary.Size = New System.Drawing.Size(249, 22)
        Me.mnuEmployeeSalary.Text = "Employee Salary Preparation"
        '
        'mnuEmployeeSalaryNew
        '
        Me.mnuEmployeeSalaryNew.Checked = True
        Me.mnuEmployeeSalaryNew.CheckOnClick = True
        Me.mnuEmployeeSalaryNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeSalaryNew.Name = "mnuEmployeeSalaryNew"
        Me.mnuEmployeeSalaryNew.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeSalaryNew.Text = "New"
        '
        'mnuEmployeeSalaryUpdate
        '
        Me.mnuEmployeeSalaryUpdate.Checked = True
        Me.mnuEmployeeSalaryUpdate.CheckOnClick = True
        Me.mnuEmployeeSalaryUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeSalaryUpdate.Name = "mnuEmployeeSalaryUpdate"
        Me.mnuEmployeeSalaryUpdate.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeSalaryUpdate.Text = "Update"
        '
        'mnuEmployeeSalaryDelete
        '
        Me.mnuEmployeeSalaryDelete.Checked = True
        Me.mnuEmployeeSalaryDelete.CheckOnClick = True
        Me.mnuEmployeeSalaryDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeSalaryDelete.Name = "mnuEmployeeSalaryDelete"
        Me.mnuEmployeeSalaryDelete.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeSalaryDelete.Text = "Delete"
        '
        'mnuEmployeeSalaryGrid
        '
        Me.mnuEmployeeSalaryGrid.Checked = True
        Me.mnuEmployeeSalaryGrid.CheckOnClick = True
        Me.mnuEmployeeSalaryGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeSalaryGrid.Name = "mnuEmployeeSalaryGrid"
        Me.mnuEmployeeSalaryGrid.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeSalaryGrid.Text = "Grid View"
        '
        'mnuEmployeeSalarySearch
        '
        Me.mnuEmployeeSalarySearch.Checked = True
        Me.mnuEmployeeSalarySearch.CheckOnClick = True
        Me.mnuEmployeeSalarySearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmployeeSalarySearch.Name = "mnuEmployeeSalarySearch"
        Me.mnuEmployeeSalarySearch.Size = New System.Drawing.Size(152, 22)
        Me.mnuEmployeeSalarySearch.Text = "Search"
        '
        'mnuStockStatement
        '
        Me.mnuStockStatement.Checked = True
        Me.mnuStockStatement.CheckOnClick = True
        Me.mnuStockStatement.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStockStatement.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStockStatementNew, Me.mnuStockStatementUpdate, Me.mnuStockStatementDelete, Me.mnuStockStatementPrint, Me.mnuStockStatementReports, Me.mnuStockStatementSearch, Me.mnuStockStatementControlRoom})
        Me.mnuStockStatement.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuStockStatement.Name = "mnuStockStatement"
        Me.mnuStockStatement.Size = New System.Drawing.Size(249, 22)
        Me.mnuStockStatement.Text = "Stock Statement"
        '
        'mnuStockStatementNew
        '
        Me.mnuStockStatementNew.Checked = True
        Me.mnuStockStatementNew.CheckOnClick = True
        Me.mnuStockStatementNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStockStatementNew.Name = "mnuStockStatementNew"
        Me.mnuStockStatementNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuStockStatementNew.Text = "New"
        '
        'mnuStockStatementUpdate
        '
        Me.mnuStockStatementUpdate.Checked = True
        Me.mnuStockStatementUpdate.CheckOnClick = True
        Me.mnuStockStatementUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStockStatementUpdate.Name = "mnuStockStatementUpdate"
        Me.mnuStockStatementUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuStockStatementUpdate.Text = "Update"
        '
        'mnuStockStatementDelete
        '
        Me.mnuStockStatementDelete.Checked = True
        Me.mnuStockStatementDelete.CheckOnClick = True
        Me.mnuStockStatementDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStockStatementDelete.Name = "mnuStockStatementDelete"
        Me.mnuStockStatementDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuStockStatementDelete.Text = "Delete"
        '
        'mnuStockStatementPrint
        '
        Me.mnuStockStatementPrint.Checked = True
        Me.mnuStockStatementPrint.CheckOnClick = True
        Me.mnuStockStatementPrint.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStockStatementPrint.Name = "mnuStockStatementPrint"
        Me.mnuStockStatementPrint.Size = New System.Drawing.Size(160, 22)
        Me.mnuStockStatementPrint.Text = "Print"
        '
        'mnuStockStatementReports
        '
        Me.mnuStockStatementReports.Checked = True
        Me.mnuStockStatementReports.CheckOnClick = True
        Me.mnuStockStatementReports.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStockStatementReports.Name = "mnuStockStatementReports"
        Me.mnuStockStatementReports.Size = New System.Drawing.Size(160, 22)
        Me.mnuStockStatementReports.Text = "Reports"
        '
        'mnuStockStatementSearch
        '
        Me.mnuStockStatementSearch.Checked = True
        Me.mnuStockStatementSearch.CheckOnClick = True
        Me.mnuStockStatementSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStockStatementSearch.Name = "mnuStockStatementSearch"
        Me.mnuStockStatementSearch.Size = New System.Drawing.Size(160, 22)
        Me.mnuStockStatementSearch.Text = "Search"
        '
        'mnuStockStatementControlRoom
        '
        Me.mnuStockStatementControlRoom.Checked = True
        Me.mnuStockStatementControlRoom.CheckOnClick = True
        Me.mnuStockStatementControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStockStatementControlRoom.Name = "mnuStockStatementControlRoom"
        Me.mnuStockStatementControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuStockStatementControlRoom.Text = "Control Room"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProductMaster, Me.mnuAccountMaster, Me.mnuGeneralMaster, Me.ToolStripSeparator2, Me.mnuUserMaster, Me.mnuPrintingMaster, Me.mnuVATMaster, Me.mnuSMSMaster, Me.mnuEmailMaster})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(133, 20)
        Me.ViewMenu.Text = "  Master &Creation  "
        '
        'mnuProductMaster
        '
        Me.mnuProductMaster.Checked = True
        Me.mnuProductMaster.CheckOnClick = True
        Me.mnuProductMaster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProductMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProductNew, Me.mnuProductUpdate, Me.mnuProductDelete, Me.mnuProductGrid, Me.mnuProductSearch, Me.mnuProductBatchNew, Me.mnuProductBatchUpdate, Me.mnuProductBatchDelete, Me.mnuProductControlRoom})
        Me.mnuProductMaster.Name = "mnuProductMaster"
        Me.mnuProductMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuProductMaster.Text = "&Product Master"
        '
        'mnuProductNew
        '
        Me.mnuProductNew.Checked = True
        Me.mnuProductNew.CheckOnClick = True
        Me.mnuProductNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProductNew.Name = "mnuProductNew"
        Me.mnuProductNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuProductNew.Text = "New"
        '
        'mnuProductUpdate
        '
        Me.mnuProductUpdate.Checked = True
        Me.mnuProductUpdate.CheckOnClick = True
        Me.mnuProductUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProductUpdate.Name = "mnuProductUpdate"
        Me.mnuProductUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuProductUpdate.Text = "Update"
        '
        'mnuProductDelete
        '
        Me.mnuProductDelete.Checked = True
        Me.mnuProductDelete.CheckOnClick = True
        Me.mnuProductDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProductDelete.Name = "mnuProductDelete"
        Me.mnuProductDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuProductDelete.Text = "Delete"
        '
        'mnuProductGrid
        '
        Me.mnuProductGrid.Checked = True
        Me.mnuProductGrid.CheckOnClick = True
        Me.mnuProductGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProductGrid.Name = "mnuProductGrid"
        Me.mnuProductGrid.Size = New System.Drawing.Size(160, 22)
        Me.mnuProductGrid.Text = "Grid View"
        '
        'mnuProductSearch
        '
        Me.mnuProductSearch.Checked = True
        Me.mnuProductSearch.CheckOnClick = True
        Me.mnuProductSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProductSearch.Name = "mnuProductSearch"
        Me.mnuProductSearch.Size = New System.Drawing.Size(160, 22)
        Me.mnuProductSearch.Text = "Search"
        '
        'mnuProductBatchNew
        '
        Me.mnuProductBatchNew.Checked = True
        Me.mnuProductBatchNew.CheckOnClick = True
        Me.mnuProductBatchNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProductBatchNew.Name = "mnuProductBatchNew"
        Me.mnuProductBatchNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuProductBatchNew.Text = "Batch New"
        '
        'mnuProductBatchUpdate
        '
        Me.mnuProductBatchUpdate.Checked = True
        Me.mnuProductBatchUpdate.CheckOnClick = True
        Me.mnuProductBatchUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProductBatchUpdate.Name = "mnuProductBatchUpdate"
        Me.mnuProductBatchUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuProductBatchUpdate.Text = "Batch Update"
        '
        'mnuProductBatchDelete
        '
        Me.mnuProductBatchDelete.Checked = True
        Me.mnuProductBatchDelete.CheckOnClick = True
        Me.mnuProductBatchDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProductBatchDelete.Name = "mnuProductBatchDelete"
        Me.mnuProductBatchDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuProductBatchDelete.Text = "Batch Delete"
        '
        'mnuProductControlRoom
        '
        Me.mnuProductControlRoom.Checked = True
        Me.mnuProductControlRoom.CheckOnClick = True
        Me.mnuProductControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProductControlRoom.Name = "mnuProductControlRoom"
        Me.mnuProductControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuProductControlRoom.Text = "Control Room"
        '
        'mnuAccountMaster
        '
        Me.mnuAccountMaster.Checked = True
        Me.mnuAccountMaster.CheckOnClick = True
        Me.mnuAccountMaster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAccountMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAccountNew, Me.mnuAccountUpdate, Me.mnuAccountDelete, Me.mnuAccountGrid, Me.mnuAccountSearch, Me.mnuAccountOpeningNew, Me.mnuAccountOpeningUpdate, Me.mnuAccountOpeningDelete, Me.mnuAccountOpeningHolds, Me.mnuAccountControlRoom})
        Me.mnuAccountMaster.Name = "mnuAccountMaster"
        Me.mnuAccountMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuAccountMaster.Text = "&Account Master"
        '
        'mnuAccountNew
        '
        Me.mnuAccountNew.Checked = True
        Me.mnuAccountNew.CheckOnClick = True
        Me.mnuAccountNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAccountNew.Name = "mnuAccountNew"
        Me.mnuAccountNew.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccountNew.Text = "New"
        '
        'mnuAccountUpdate
        '
        Me.mnuAccountUpdate.Checked = True
        Me.mnuAccountUpdate.CheckOnClick = True
        Me.mnuAccountUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAccountUpdate.Name = "mnuAccountUpdate"
        Me.mnuAccountUpdate.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccountUpdate.Text = "Update"
        '
        'mnuAccountDelete
        '
        Me.mnuAccountDelete.Checked = True
        Me.mnuAccountDelete.CheckOnClick = True
        Me.mnuAccountDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAccountDelete.Name = "mnuAccountDelete"
        Me.mnuAccountDelete.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccountDelete.Text = "Delete"
        '
        'mnuAccountGrid
        '
        Me.mnuAccountGrid.Checked = True
        Me.mnuAccountGrid.CheckOnClick = True
        Me.mnuAccountGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAccountGrid.Name = "mnuAccountGrid"
        Me.mnuAccountGrid.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccountGrid.Text = "Grid View"
        '
        'mnuAccountSearch
        '
        Me.mnuAccountSearch.Checked = True
        Me.mnuAccountSearch.CheckOnClick = True
        Me.mnuAccountSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAccountSearch.Name = "mnuAccountSearch"
        Me.mnuAccountSearch.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccountSearch.Text = "Search"
        '
        'mnuAccountOpeningNew
        '
        Me.mnuAccountOpeningNew.Checked = True
        Me.mnuAccountOpeningNew.CheckOnClick = True
        Me.mnuAccountOpeningNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAccountOpeningNew.Name = "mnuAccountOpeningNew"
        Me.mnuAccountOpeningNew.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccountOpeningNew.Text = "Opening New"
        '
        'mnuAccountOpeningUpdate
        '
        Me.mnuAccountOpeningUpdate.Checked = True
        Me.mnuAccountOpeningUpdate.CheckOnClick = True
        Me.mnuAccountOpeningUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAccountOpeningUpdate.Name = "mnuAccountOpeningUpdate"
        Me.mnuAccountOpeningUpdate.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccountOpeningUpdate.Text = "Opening Update"
        '
        'mnuAccountOpeningDelete
        '
        Me.mnuAccountOpeningDelete.Checked = True
        Me.mnuAccountOpeningDelete.CheckOnClick = True
        Me.mnuAccountOpeningDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAccountOpeningDelete.Name = "mnuAccountOpeningDelete"
        Me.mnuAccountOpeningDelete.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccountOpeningDelete.Text = "Opening Delete"
        '
        'mnuAccountOpeningHolds
        '
        Me.mnuAccountOpeningHolds.Checked = True
        Me.mnuAccountOpeningHolds.CheckOnClick = True
        Me.mnuAccountOpeningHolds.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAccountOpeningHolds.Name = "mnuAccountOpeningHolds"
        Me.mnuAccountOpeningHolds.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccountOpeningHolds.Text = "Opening Holds"
        '
        'mnuAccountControlRoom
        '
        Me.mnuAccountControlRoom.Checked = True
        Me.mnuAccountControlRoom.CheckOnClick = True
        Me.mnuAccountControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAccountControlRoom.Name = "mnuAccountControlRoom"
        Me.mnuAccountControlRoom.Size = New System.Drawing.Size(173, 22)
        Me.mnuAccountControlRoom.Text = "Control Room"
        '
        'mnuGeneralMaster
        '
        Me.mnuGeneralMaster.Checked = True
        Me.mnuGeneralMaster.CheckOnClick = True
        Me.mnuGeneralMaster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuGeneralMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGeneralNew, Me.mnuGeneralUpdate, Me.mnuGeneralDelete, Me.mnuGeneralGrid, Me.mnuGeneralSearch, Me.mnuGeneralControlRoom})
        Me.mnuGeneralMaster.Name = "mnuGeneralMaster"
        Me.mnuGeneralMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuGeneralMaster.Text = "&General Master"
        '
        'mnuGeneralNew
        '
        Me.mnuGeneralNew.Checked = True
        Me.mnuGeneralNew.CheckOnClick = True
        Me.mnuGeneralNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuGeneralNew.Name = "mnuGeneralNew"
        Me.mnuGeneralNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuGeneralNew.Text = "New"
        '
        'mnuGeneralUpdate
        '
        Me.mnuGeneralUpdate.Checked = True
        Me.mnuGeneralUpdate.CheckOnClick = True
        Me.mnuGeneralUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuGeneralUpdate.Name = "mnuGeneralUpdate"
        Me.mnuGeneralUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuGeneralUpdate.Text = "Update"
        '
        'mnuGeneralDelete
        '
        Me.mnuGeneralDelete.Checked = True
        Me.mnuGeneralDelete.CheckOnClick = True
        Me.mnuGeneralDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuGeneralDelete.Name = "mnuGeneralDelete"
        Me.mnuGeneralDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuGeneralDelete.Text = "Delete"
        '
        'mnuGeneralGrid
        '
        Me.mnuGeneralGrid.Checked = True
        Me.mnuGeneralGrid.CheckOnClick = True
        Me.mnuGeneralGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuGeneralGrid.Name = "mnuGeneralGrid"
        Me.mnuGeneralGrid.Size = New System.Drawing.Size(160, 22)
        Me.mnuGeneralGrid.Text = "Grid View"
        '
        'mnuGeneralSearch
        '
        Me.mnuGeneralSearch.Checked = True
        Me.mnuGeneralSearch.CheckOnClick = True
        Me.mnuGeneralSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuGeneralSearch.Name = "mnuGeneralSearch"
        Me.mnuGeneralSearch.Size = New System.Drawing.Size(160, 22)
        Me.mnuGeneralSearch.Text = "Search"
        '
        'mnuGeneralControlRoom
        '
        Me.mnuGeneralControlRoom.Checked = True
        Me.mnuGeneralControlRoom.CheckOnClick = True
        Me.mnuGeneralControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuGeneralControlRoom.Name = "mnuGeneralControlRoom"
        Me.mnuGeneralControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuGeneralControlRoom.Text = "Control Room"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(168, 6)
        '
        'mnuUserMaster
        '
        Me.mnuUserMaster.Checked = True
        Me.mnuUserMaster.CheckOnClick = True
        Me.mnuUserMaster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuUserMaster.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuUserNew, Me.mnuUserUpdate, Me.mnuUserDelete, Me.mnuUserGrid, Me.mnuUserSearch, Me.mnuUserRights, Me.mnuUserControlRoom})
        Me.mnuUserMaster.Name = "mnuUserMaster"
        Me.mnuUserMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuUserMaster.Text = "&User Master"
        '
        'mnuUserNew
        '
        Me.mnuUserNew.Checked = True
        Me.mnuUserNew.CheckOnClick = True
        Me.mnuUserNew.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuUserNew.Name = "mnuUserNew"
        Me.mnuUserNew.Size = New System.Drawing.Size(160, 22)
        Me.mnuUserNew.Text = "New"
        '
        'mnuUserUpdate
        '
        Me.mnuUserUpdate.Checked = True
        Me.mnuUserUpdate.CheckOnClick = True
        Me.mnuUserUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuUserUpdate.Name = "mnuUserUpdate"
        Me.mnuUserUpdate.Size = New System.Drawing.Size(160, 22)
        Me.mnuUserUpdate.Text = "Update"
        '
        'mnuUserDelete
        '
        Me.mnuUserDelete.Checked = True
        Me.mnuUserDelete.CheckOnClick = True
        Me.mnuUserDelete.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuUserDelete.Name = "mnuUserDelete"
        Me.mnuUserDelete.Size = New System.Drawing.Size(160, 22)
        Me.mnuUserDelete.Text = "Delete"
        '
        'mnuUserGrid
        '
        Me.mnuUserGrid.Checked = True
        Me.mnuUserGrid.CheckOnClick = True
        Me.mnuUserGrid.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuUserGrid.Name = "mnuUserGrid"
        Me.mnuUserGrid.Size = New System.Drawing.Size(160, 22)
        Me.mnuUserGrid.Text = "Grid View"
        '
        'mnuUserSearch
        '
        Me.mnuUserSearch.Checked = True
        Me.mnuUserSearch.CheckOnClick = True
        Me.mnuUserSearch.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuUserSearch.Name = "mnuUserSearch"
        Me.mnuUserSearch.Size = New System.Drawing.Size(160, 22)
        Me.mnuUserSearch.Text = "Search"
        '
        'mnuUserRights
        '
        Me.mnuUserRights.Checked = True
        Me.mnuUserRights.CheckOnClick = True
        Me.mnuUserRights.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuUserRights.Name = "mnuUserRights"
        Me.mnuUserRights.Size = New System.Drawing.Size(160, 22)
        Me.mnuUserRights.Text = "User Rights"
        '
        'mnuUserControlRoom
        '
        Me.mnuUserControlRoom.Checked = True
        Me.mnuUserControlRoom.CheckOnClick = True
        Me.mnuUserControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuUserControlRoom.Name = "mnuUserControlRoom"
        Me.mnuUserControlRoom.Size = New System.Drawing.Size(160, 22)
        Me.mnuUserControlRoom.Text = "Control Room"
        '
        'mnuPrintingMaster
        '
        Me.mnuPrintingMaster.Checked = True
        Me.mnuPrintingMaster.CheckOnClick = True
        Me.mnuPrintingMaster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuPrintingMaster.Name = "mnuPrintingMaster"
        Me.mnuPrintingMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuPrintingMaster.Text = "Printing Master"
        '
        'mnuVATMaster
        '
        Me.mnuVATMaster.Checked = True
        Me.mnuVATMaster.CheckOnClick = True
        Me.mnuVATMaster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuVATMaster.Name = "mnuVATMaster"
        Me.mnuVATMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuVATMaster.Text = "VAT Master"
        '
        'mnuSMSMaster
        '
        Me.mnuSMSMaster.Checked = True
        Me.mnuSMSMaster.CheckOnClick = True
        Me.mnuSMSMaster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSMSMaster.Name = "mnuSMSMaster"
        Me.mnuSMSMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuSMSMaster.Text = "SMS Master"
        '
        'mnuEmailMaster
        '
        Me.mnuEmailMaster.Checked = True
        Me.mnuEmailMaster.CheckOnClick = True
        Me.mnuEmailMaster.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuEmailMaster.Name = "mnuEmailMaster"
        Me.mnuEmailMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuEmailMaster.Text = "Email Master"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSalesPurchase, Me.mnuCashBookRegister, Me.mnuStock, Me.mnuDaySheet, Me.mnuAccounts, Me.mnuSMSPanel})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(172, 20)
        Me.ToolStripMenuItem3.Text = "  Acc&ounts and Reports  "
        '
        'mnuSalesPurchase
        '
        Me.mnuSalesPurchase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRegister, Me.mnuDetails, Me.mnuOutstanding, Me.mnuSummary, Me.mnuLedger, Me.mnuVatReport, Me.mnuAnalysisReport, Me.mnuProfitReport})
        Me.mnuSalesPurchase.Name = "mnuSalesPurchase"
        Me.mnuSalesPurchase.Size = New System.Drawing.Size(193, 22)
        Me.mnuSalesPurchase.Text = "Sales / Purchase"
        '
        'mnuRegister
        '
        Me.mnuRegister.Checked = True
        Me.mnuRegister.CheckOnClick = True
        Me.mnuRegister.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuRegister.Name = "mnuRegister"
        Me.mnuRegister.Size = New System.Drawing.Size(170, 22)
        Me.mnuRegister.Text = "Register"
        '
        'mnuDetails
        '
        Me.mnuDetails.Checked = True
        Me.mnuDetails.CheckOnClick = True
        Me.mnuDetails.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDetails.Name = "mnuDetails"
        Me.mnuDetails.Size = New System.Drawing.Size(170, 22)
        Me.mnuDetails.Text = "Details"
        '
        'mnuOutstanding
        '
        Me.mnuOutstanding.Checked = True
        Me.mnuOutstanding.CheckOnClick = True
        Me.mnuOutstanding.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuOutstanding.Name = "mnuOutstanding"
        Me.mnuOutstanding.Size = New System.Drawing.Size(170, 22)
        Me.mnuOutstanding.Text = "Outstanding"
        '
        'mnuSummary
        '
        Me.mnuSummary.Checked = True
        Me.mnuSummary.CheckOnClick = True
        Me.mnuSummary.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSummary.Name = "mnuSummary"
        Me.mnuSummary.Size = New System.Drawing.Size(170, 22)
        Me.mnuSummary.Text = "Summary"
        '
        'mnuLedger
        '
        Me.mnuLedger.Checked = True
        Me.mnuLedger.CheckOnClick = True
        Me.mnuLedger.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuLedger.Name = "mnuLedger"
        Me.mnuLedger.Size = New System.Drawing.Size(170, 22)
        Me.mnuLedger.Text = "Ledger"
        '
        'mnuVatReport
        '
        Me.mnuVatReport.Checked = True
        Me.mnuVatReport.CheckOnClick = True
        Me.mnuVatReport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuVatReport.Name = "mnuVatReport"
        Me.mnuVatReport.Size = New System.Drawing.Size(170, 22)
        Me.mnuVatReport.Text = "Vat Report"
        '
        'mnuAnalysisReport
        '
        Me.mnuAnalysisReport.Checked = True
        Me.mnuAnalysisReport.CheckOnClick = True
        Me.mnuAnalysisReport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuAnalysisReport.Name = "mnuAnalysisReport"
        Me.mnuAnalysisReport.Size = New System.Drawing.Size(170, 22)
        Me.mnuAnalysisReport.Text = "Analysis Report"
        '
        'mnuProfitReport
        '
        Me.mnuProfitReport.Checked = True
        Me.mnuProfitReport.CheckOnClick = True
        Me.mnuProfitReport.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProfitReport.Name = "mnuProfitReport"
        Me.mnuProfitReport.Size = New System.Drawing.Size(170, 22)
        Me.mnuProfitReport.Text = "Profit Report"
        '
        'mnuCashBookRegister
        '
        Me.mnuCashBookRegister.Checked = True
        Me.mnuCashBookRegister.CheckOnClick = True
        Me.mnuCashBookRegister.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCashBookRegister.Name = "mnuCashBookRegister"
        Me.mnuCashBookRegister.Size = New System.Drawing.Size(193, 22)
        Me.mnuCashBookRegister.Text = "Cash Book Register"
        '
        'mnuStock
        '
        Me.mnuStock.Checked = True
        Me.mnuStock.CheckOnClick = True
        Me.mnuStock.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuStock.Name = "mnuStock"
        Me.mnuStock.Size = New System.Drawing.Size(193, 22)
        Me.mnuStock.Text = "Stock"
        '
        'mnuDaySheet
        '
        Me.mnuDaySheet.Checked = True
        Me.mnuDaySheet.CheckOnClick = True
        Me.mnuDaySheet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDaySheet.Name = "mnuDaySheet"
        Me.mnuDaySheet.Size = New System.Drawing.Size(193, 22)
        Me.mnuDaySheet.Text = "Day Sheet"
        '
        'mnuAccounts
        '
        Me.mnuAccounts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInterest, Me.mnuCashInHand, Me.mnuTrailBalance, Me.mnuTradingAc, Me.mnuProfitLoss, Me.mnuBalanceSheet})
        Me.mnuAccounts.Name = "mnuAccounts"
        Me.mnuAccounts.Size = New System.Drawing.Size(193, 22)
        Me.mnuAccounts.Text = "Accounts"
        '
        'mnuInterest
        '
        Me.mnuInterest.Checked = True
        Me.mnuInterest.CheckOnClick = True
        Me.mnuInterest.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuInterest.Name = "mnuInterest"
        Me.mnuInterest.Size = New System.Drawing.Size(160, 22)
        Me.mnuInterest.Text = "Interest"
        '
        'mnuCashInHand
        '
        Me.mnuCashInHand.Checked = True
        Me.mnuCashInHand.CheckOnClick = True
        Me.mnuCashInHand.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCashInHand.Name = "mnuCashInHand"
        Me.mnuCashInHand.Size = New System.Drawing.Size(160, 22)
        Me.mnuCashInHand.Text = "Cash in Hand"
        '
        'mnuTrailBalance
        '
        Me.mnuTrailBalance.Checked = True
        Me.mnuTrailBalance.CheckOnClick = True
        Me.mnuTrailBalance.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuTrailBalance.Name = "mnuTrailBalance"
        Me.mnuTrailBalance.Size = New System.Drawing.Size(160, 22)
        Me.mnuTrailBalance.Text = "Trail Balance"
        '
        'mnuTradingAc
        '
        Me.mnuTradingAc.Checked = True
        Me.mnuTradingAc.CheckOnClick = True
        Me.mnuTradingAc.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuTradingAc.Name = "mnuTradingAc"
        Me.mnuTradingAc.Size = New System.Drawing.Size(160, 22)
        Me.mnuTradingAc.Text = "Trading A/c"
        '
        'mnuProfitLoss
        '
        Me.mnuProfitLoss.Checked = True
        Me.mnuProfitLoss.CheckOnClick = True
        Me.mnuProfitLoss.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuProfitLoss.Name = "mnuProfitLoss"
        Me.mnuProfitLoss.Size = New System.Drawing.Size(160, 22)
        Me.mnuProfitLoss.Text = "Profit && Loss"
        '
        'mnuBalanceSheet
        '
        Me.mnuBalanceSheet.Checked = True
        Me.mnuBalanceSheet.CheckOnClick = True
        Me.mnuBalanceSheet.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuBalanceSheet.Name = "mnuBalanceSheet"
        Me.mnuBalanceSheet.Size = New System.Drawing.Size(160, 22)
        Me.mnuBalanceSheet.Text = "Balance Sheet"
        '
        'mnuSMSPanel
        '
        Me.mnuSMSPanel.Checked = True
        Me.mnuSMSPanel.CheckOnClick = True
        Me.mnuSMSPanel.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuSMSPanel.Name = "mnuSMSPanel"
        Me.mnuSMSPanel.Size = New System.Drawing.Size(193, 22)
        Me.mnuSMSPanel.Text = "SMS Panel"
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBackup, Me.mnuBackupOnline, Me.mnuBackupEmail, Me.mnuDataTransfer, Me.mnuBatchClosing, Me.mnuDeleteAllData, Me.mnuImportData, Me.mnuRestore, Me.mnuRecycleBin, Me.ToolStripSeparator13, Me.mnuRemarksSetting, Me.ToolStripSeparator12, Me.mnuUpdation, Me.mnuControlRoom, Me.mnuCompanyInformation, Me.ToolStripSeparator1, Me.mnuCloseYear})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.ToolsMenu.Size = New System.Drawing.Size(83, 20)
        Me.ToolsMenu.Text = "    &Utility   "
        '
        'mnuBackup
        '
        Me.mnuBackup.Checked = True
        Me.mnuBackup.CheckOnClick = True
        Me.mnuBackup.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuBackup.Name = "mnuBackup"
        Me.mnuBackup.Size = New System.Drawing.Size(232, 22)
        Me.mnuBackup.Text = "Backup"
        '
        'mnuBackupOnline
        '
        Me.mnuBackupOnline.Checked = True
        Me.mnuBackupOnline.CheckOnClick = True
        Me.mnuBackupOnline.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuBackupOnline.Name = "mnuBackupOnline"
        Me.mnuBackupOnline.Size = New System.Drawing.Size(232, 22)
        Me.mnuBackupOnline.Text = "Backup Online"
        '
        'mnuBackupEmail
        '
        Me.mnuBackupEmail.Checked = True
        Me.mnuBackupEmail.CheckOnClick = True
        Me.mnuBackupEmail.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuBackupEmail.Name = "mnuBackupEmail"
        Me.mnuBackupEmail.Size = New System.Drawing.Size(232, 22)
        Me.mnuBackupEmail.Text = "Backup Email to Company"
        '
        'mnuDataTransfer
        '
        Me.mnuDataTransfer.Checked = True
        Me.mnuDataTransfer.CheckOnClick = True
        Me.mnuDataTransfer.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDataTransfer.Name = "mnuDataTransfer"
        Me.mnuDataTransfer.Size = New System.Drawing.Size(232, 22)
        Me.mnuDataTransfer.Text = "Data Transfer"
        '
        'mnuBatchClosing
        '
        Me.mnuBatchClosing.Checked = True
        Me.mnuBatchClosing.CheckOnClick = True
        Me.mnuBatchClosing.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuBatchClosing.Name = "mnuBatchClosing"
        Me.mnuBatchClosing.Size = New System.Drawing.Size(232, 22)
        Me.mnuBatchClosing.Text = "Batch Closing"
        '
        'mnuDeleteAllData
        '
        Me.mnuDeleteAllData.Checked = True
        Me.mnuDeleteAllData.CheckOnClick = True
        Me.mnuDeleteAllData.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuDeleteAllData.Name = "mnuDeleteAllData"
        Me.mnuDeleteAllData.Size = New System.Drawing.Size(232, 22)
        Me.mnuDeleteAllData.Text = "Delete All Data"
        '
        'mnuImportData
        '
        Me.mnuImportData.Checked = True
        Me.mnuImportData.CheckOnClick = True
        Me.mnuImportData.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuImportData.Name = "mnuImportData"
        Me.mnuImportData.Size = New System.Drawing.Size(232, 22)
        Me.mnuImportData.Text = "Import Data"
        '
        'mnuRestore
        '
        Me.mnuRestore.Checked = True
        Me.mnuRestore.CheckOnClick = True
        Me.mnuRestore.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuRestore.Name = "mnuRestore"
        Me.mnuRestore.Size = New System.Drawing.Size(232, 22)
        Me.mnuRestore.Text = "Restore"
        '
        'mnuRecycleBin
        '
        Me.mnuRecycleBin.Checked = True
        Me.mnuRecycleBin.CheckOnClick = True
        Me.mnuRecycleBin.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuRecycleBin.Name = "mnuRecycleBin"
        Me.mnuRecycleBin.Size = New System.Drawing.Size(232, 22)
        Me.mnuRecycleBin.Text = "Recycle Bin"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(229, 6)
        '
        'mnuRemarksSetting
        '
        Me.mnuRemarksSetting.Checked = True
        Me.mnuRemarksSetting.CheckOnClick = True
        Me.mnuRemarksSetting.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuRemarksSetting.Name = "mnuRemarksSetting"
        Me.mnuRemarksSetting.Size = New System.Drawing.Size(232, 22)
        Me.mnuRemarksSetting.Text = "Remarks Setting"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(229, 6)
        '
        'mnuUpdation
        '
        Me.mnuUpdation.Checked = True
        Me.mnuUpdation.CheckOnClick = True
        Me.mnuUpdation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuUpdation.Name = "mnuUpdation"
        Me.mnuUpdation.Size = New System.Drawing.Size(232, 22)
        Me.mnuUpdation.Text = "Updation"
        '
        'mnuControlRoom
        '
        Me.mnuControlRoom.Checked = True
        Me.mnuControlRoom.CheckOnClick = True
        Me.mnuControlRoom.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuControlRoom.Name = "mnuControlRoom"
        Me.mnuControlRoom.Size = New System.Drawing.Size(232, 22)
        Me.mnuControlRoom.Text = "Control Room"
        '
        'mnuCompanyInformation
        '
        Me.mnuCompanyInformation.Checked = True
        Me.mnuCompanyInformation.CheckOnClick = True
        Me.mnuCompanyInformation.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCompanyInformation.Name = "mnuCompanyInformation"
        Me.mnuCompanyInformation.Size = New System.Drawing.Size(232, 22)
        Me.mnuCompanyInformation.Text = "Company Information"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(229, 6)
        '
        'mnuCloseYear
        '
        Me.mnuCloseYear.Checked = True
        Me.mnuCloseYear.CheckOnClick = True
        Me.mnuCloseYear.CheckState = System.Windows.Forms.CheckState.Checked
        Me.mnuCloseYear.Name = "mnuCloseYear"
        Me.mnuCloseYear.Size = New System.Drawing.Size(232, 22)
        Me.mnuCloseYear.Text = "Close Year"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(103, 20)
        Me.WindowsMenu.Text = "    &Windows   "
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(125, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ContentsToolStripMenuItem, Me.IndexToolStripMenuItem, Me.SearchToolStripMenuItem, Me.ToolStripSeparator8, Me.AboutToolStripMenuItem})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(74, 20)
        Me.HelpMenu.Text = "    &Help   "
        '
        'ContentsToolStripMenuItem
        '
        Me.ContentsToolStripMenuItem.Name = "ContentsToolStripMenuItem"
        Me.ContentsToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.ContentsToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.ContentsToolStripMenuItem.Text = "&Contents"
        '
        'IndexToolStripMenuItem
        '
        Me.IndexToolStripMenuItem.Image = CType(resources.GetObject("IndexToolStripMenuItem.Image"), System.Drawing.Image)
        Me.IndexToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.IndexToolStripMenuItem.Name = "IndexToolStripMenuItem"
        Me.IndexToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.IndexToolStripMenuItem.Text = "&Index"
        '
        'SearchToolStripMenuItem
        '
        Me.SearchToolStripMenuItem.Image = CType(resources.GetObject("SearchToolStripMenuItem.Image"), System.Drawing.Image)
        Me.SearchToolStripMenuItem.ImageTransparentColor = System.Drawing.Color.Black
        Me.SearchToolStripMenuItem.Name = "SearchToolStripMenuItem"
        Me.SearchToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.SearchToolStripMenuItem.Text = "&Search"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(149, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.AboutToolStripMenuItem.Text = "&About ..."
        '
        'mnuUpdateNow
        '
        Me.mnuUpdateNow.Name = "mnuUpdateNow"
        Me.mnuUpdateNow.Size = New System.Drawing.Size(94, 20)
        Me.mnuUpdateNow.Text = "Update Now"
        '
        'frmUserRights
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSave)
        Me.Name = "frmUserRights"
        Me.Text = "UserRights"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
