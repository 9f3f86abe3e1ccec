Partial Class MDIForm2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIForm2))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRetailSale = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBilty = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLaborEntry = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashBook = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCreditNote = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDebitNote = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLetterHead = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrderBook = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuotation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdjustment = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGodownTransfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployee = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeAttendance = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeLeave = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeInsentive = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeSalary = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStockStatement = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProductMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGeneralMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUserMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrintingMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVATMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSMSMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmailMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSalesPurchase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRegister = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOutstanding = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAcSummary = New System.Windows.Forms.ToolStripMenuItem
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
        Me.mnuTradingAccount = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProfitLoss = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBalanceSheet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGST = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGSTReports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGSTSummary = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGSTSummaryDayWise = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGSTReconciliation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGSTFilling = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAudit = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAuditCashInHand = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSMSPanel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrintBarCode = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPasswordReset = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackupOnline = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackupPenDrive = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackupEmailToCompany = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStockUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDataTransfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBatchClosing = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteAllData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImportData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDateChange = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPriceUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuResetInvNoCashBookNo = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRestore = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRecycleBin = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRemarksSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUpdation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuControlRoomRateSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCompanyInformation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCloseYear = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTicketCreate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHelpGST = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCompanyProfile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGoToWebsite = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuVersion = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuViewers = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDownload = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuReward = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdmin = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSoftwareUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.cmdSales = New System.Windows.Forms.Button
        Me.cmdPurchase = New System.Windows.Forms.Button
        Me.cmdAccount = New System.Windows.Forms.Button
        Me.cmdProduct = New System.Windows.Forms.Button
        Me.cmdCashBook = New System.Windows.Forms.Button
        Me.cmdUser = New System.Windows.Forms.Button
        Me.cmdLetterHead = New System.Windows.Forms.Button
        Me.cmdDebitNote = New System.Windows.Forms.Button
        Me.cmdCreditNote = New System.Windows.Forms.Button
        Me.lnkFirm = New System.Windows.Forms.LinkLabel
        Me.lnkTime = New System.Windows.Forms.LinkLabel
        Me.TimerBackup = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTimeOver = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdStock = New System.Windows.Forms.Button
        Me.TimerScroll = New System.Windows.Forms.Timer(Me.components)
        Me.lblScroll1 = New System.Windows.Forms.Label
        Me.cmdGeneral = New System.Windows.Forms.Button
        Me.dtpFYear2 = New System.Windows.Forms.DateTimePicker
        Me.dtpFYear1 = New System.Windows.Forms.DateTimePicker
        Me.chkFastTrack = New System.Windows.Forms.CheckBox
        Me.dtpToday = New System.Windows.Forms.DateTimePicker
        Me.PanelExpire = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdActivationNow = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDays = New System.Windows.Forms.Label
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.cmdLedger = New System.Windows.Forms.Button
        Me.cmdOutstanding = New System.Windows.Forms.Button
        Me.cmdRegister = New System.Windows.Forms.Button
        Me.mnuLogout = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.PanelExpire.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.Lavender
        Me.MenuStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ViewMenu, Me.ToolStripMenuItem3, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu, Me.mnuSoftwareUpdate, Me.mnuLogout})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1370, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRetailSale, Me.mnuSales, Me.mnuSales2, Me.mnuSales3, Me.mnuBilty, Me.mnuPurchase, Me.mnuLaborEntry, Me.mnuCashBook, Me.mnuCreditNote, Me.mnuDebitNote, Me.mnuLetterHead, Me.mnuOrderBook, Me.mnuQuotation, Me.mnuAdjustment, Me.mnuGodownTransfer, Me.mnuEmployee, Me.mnuStockStatement, Me.ToolStripSeparator9, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(118, 20)
        Me.FileMenu.Text = "     &Main Menu   "
        '
        'mnuRetailSale
        '
        Me.mnuRetailSale.Name = "mnuRetailSale"
        Me.mnuRetailSale.Size = New System.Drawing.Size(179, 22)
        Me.mnuRetailSale.Text = "Retail Sale"
        Me.mnuRetailSale.Visible = False
        '
        'mnuSales
        '
        Me.mnuSales.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuSales.Name = "mnuSales"
        Me.mnuSales.Size = New System.Drawing.Size(179, 22)
        Me.mnuSales.Text = "&Sales "
        '
        'mnuSales2
        '
        Me.mnuSales2.Name = "mnuSales2"
        Me.mnuSales2.Size = New System.Drawing.Size(179, 22)
        Me.mnuSales2.Text = "Sales - 2"
        Me.mnuSales2.Visible = False
        '
        'mnuSales3
        '
        Me.mnuSales3.Name = "mnuSales3"
        Me.mnuSales3.Size = New System.Drawing.Size(179, 22)
        Me.mnuSales3.Text = "Sales - 3"
        '
        'mnuBilty
        '
        Me.mnuBilty.Name = "mnuBilty"
        Me.mnuBilty.Size = New System.Drawing.Size(179, 22)
        Me.mnuBilty.Text = "Bilty"
        '
        'mnuPurchase
        '
        Me.mnuPurchase.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuPurchase.Name = "mnuPurchase"
        Me.mnuPurchase.Size = New System.Drawing.Size(179, 22)
        Me.mnuPurchase.Text = "&Purchase "
        '
        'mnuLaborEntry
        '
        Me.mnuLaborEntry.Name = "mnuLaborEntry"
        Me.mnuLaborEntry.Size = New System.Drawing.Size(179, 22)
        Me.mnuLaborEntry.Text = "Labor Entry"
        Me.mnuLaborEntry.Visible = False
        '
        'mnuCashBook
        '
        Me.mnuCashBook.Name = "mnuCashBook"
        Me.mnuCashBook.Size = New System.Drawing.Size(179, 22)
        Me.mnuCashBook.Text = "CashBook"
        '
        'mnuCreditNote
        '
        Me.mnuCreditNote.Name = "mnuCreditNote"
        Me.mnuCreditNote.Size = New System.Drawing.Size(179, 22)
        Me.mnuCreditNote.Text = "Credit Note"
        '
        'mnuDebitNote
        '
        Me.mnuDebitNote.Name = "mnuDebitNote"
        Me.mnuDebitNote.Size = New System.Drawing.Size(179, 22)
        Me.mnuDebitNote.Text = "Debit Note"
        '
        'mnuLetterHead
        '
        Me.mnuLetterHead.MergeAction = System.Windows.Forms.MergeAction.Remove
        Me.mnuLetterHead.Name = "mnuLetterHead"
        Me.mnuLetterHead.Size = New System.Drawing.Size(179, 22)
        Me.mnuLetterHead.Text = "Letter Head"
        '
        'mnuOrderBook
        '
        Me.mnuOrderBook.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuOrderBook.Name = "mnuOrderBook"
        Me.mnuOrderBook.Size = New System.Drawing.Size(179, 22)
        Me.mnuOrderBook.Text = "&Order Book"
        Me.mnuOrderBook.Visible = False
        '
        'mnuQuotation
        '
        Me.mnuQuotation.Name = "mnuQuotation"
        Me.mnuQuotation.Size = New System.Drawing.Size(179, 22)
        Me.mnuQuotation.Text = "Quotation"
        Me.mnuQuotation.Visible = False
        '
        'mnuAdjustment
        '
        Me.mnuAdjustment.Name = "mnuAdjustment"
        Me.mnuAdjustment.Size = New System.Drawing.Size(179, 22)
        Me.mnuAdjustment.Text = "Adjustment"
        Me.mnuAdjustment.Visible = False
        '
        'mnuGodownTransfer
        '
        Me.mnuGodownTransfer.Name = "mnuGodownTransfer"
        Me.mnuGodownTransfer.Size = New System.Drawing.Size(179, 22)
        Me.mnuGodownTransfer.Text = "Godown Transfer"
        '
        'mnuEmployee
        '
        Me.mnuEmployee.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEmployeeAttendance, Me.mnuEmployeeLeave, Me.mnuEmployeeInsentive, Me.mnuEmployeeSalary})
        Me.mnuEmployee.Name = "mnuEmployee"
        Me.mnuEmployee.Size = New System.Drawing.Size(179, 22)
        Me.mnuEmployee.Text = "Employee"
        '
        'mnuEmployeeAttendance
        '
        Me.mnuEmployeeAttendance.Name = "mnuEmployeeAttendance"
        Me.mnuEmployeeAttendance.Size = New System.Drawing.Size(187, 22)
        Me.mnuEmployeeAttendance.Text = "Attendance"
        '
        'mnuEmployeeLeave
        '
        Me.mnuEmployeeLeave.Name = "mnuEmployeeLeave"
        Me.mnuEmployeeLeave.Size = New System.Drawing.Size(187, 22)
        Me.mnuEmployeeLeave.Text = "Leave"
        Me.mnuEmployeeLeave.Visible = False
        '
        'mnuEmployeeInsentive
        '
        Me.mnuEmployeeInsentive.Name = "mnuEmployeeInsentive"
        Me.mnuEmployeeInsentive.Size = New System.Drawing.Size(187, 22)
        Me.mnuEmployeeInsentive.Text = "Incentive"
        Me.mnuEmployeeInsentive.Visible = False
        '
        'mnuEmployeeSalary
        '
        Me.mnuEmployeeSalary.Name = "mnuEmployeeSalary"
        Me.mnuEmployeeSalary.Size = New System.Drawing.Size(187, 22)
        Me.mnuEmployeeSalary.Text = "Salary Preparation"
        '
        'mnuStockStatement
        '
        Me.mnuStockStatement.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuStockStatement.Name = "mnuStockStatement"
        Me.mnuStockStatement.Size = New System.Drawing.Size(179, 22)
        Me.mnuStockStatement.Text = "Stock Statement"
        Me.mnuStockStatement.Visible = False
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(176, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProductMaster, Me.mnuAccountMaster, Me.mnuGeneralMaster, Me.mnuUserMaster, Me.ToolStripSeparator4, Me.mnuPrintingMaster, Me.mnuVATMaster, Me.mnuSMSMaster, Me.mnuEmailMaster})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(117, 20)
        Me.ViewMenu.Text = "Master &Creation"
        '
        'mnuProductMaster
        '
        Me.mnuProductMaster.Name = "mnuProductMaster"
        Me.mnuProductMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuProductMaster.Text = "&Product Master"
        '
        'mnuAccountMaster
        '
        Me.mnuAccountMaster.Name = "mnuAccountMaster"
        Me.mnuAccountMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuAccountMaster.Text = "&Account Master"
        '
        'mnuGeneralMaster
        '
        Me.mnuGeneralMaster.Name = "mnuGeneralMaster"
        Me.mnuGeneralMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuGeneralMaster.Text = "&General Master"
        '
        'mnuUserMaster
        '
        Me.mnuUserMaster.Name = "mnuUserMaster"
        Me.mnuUserMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuUserMaster.Text = "&User Master"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(168, 6)
        '
        'mnuPrintingMaster
        '
        Me.mnuPrintingMaster.Name = "mnuPrintingMaster"
        Me.mnuPrintingMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuPrintingMaster.Text = "Printing Master"
        '
        'mnuVATMaster
        '
        Me.mnuVATMaster.Name = "mnuVATMaster"
        Me.mnuVATMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuVATMaster.Text = "VAT Master"
        '
        'mnuSMSMaster
        '
        Me.mnuSMSMaster.Name = "mnuSMSMaster"
        Me.mnuSMSMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuSMSMaster.Text = "SMS Master"
        '
        'mnuEmailMaster
        '
        Me.mnuEmailMaster.Name = "mnuEmailMaster"
        Me.mnuEmailMaster.Size = New System.Drawing.Size(171, 22)
        Me.mnuEmailMaster.Text = "Email Master"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSalesPurchase, Me.mnuCashBookRegister, Me.mnuStock, Me.mnuDaySheet, Me.mnuAccounts, Me.mnuGST, Me.mnuAudit, Me.mnuSMSPanel, Me.mnuPrintBarCode})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(158, 20)
        Me.ToolStripMenuItem3.Text = "  Acc&ounts && Reports  "
        '
        'mnuSalesPurchase
        '
        Me.mnuSalesPurchase.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRegister, Me.mnuDetails, Me.mnuOutstanding, Me.mnuAcSummary, Me.mnuSummary, Me.mnuLedger, Me.mnuVatReport, Me.mnuAnalysisReport, Me.mnuProfitReport})
        Me.mnuSalesPurchase.Name = "mnuSalesPurchase"
        Me.mnuSalesPurchase.Size = New System.Drawing.Size(193, 22)
        Me.mnuSalesPurchase.Text = "Sales / Purchase"
        '
        'mnuRegister
        '
        Me.mnuRegister.Name = "mnuRegister"
        Me.mnuRegister.Size = New System.Drawing.Size(170, 22)
        Me.mnuRegister.Text = "Register"
        '
        'mnuDetails
        '
        Me.mnuDetails.Name = "mnuDetails"
        Me.mnuDetails.Size = New System.Drawing.Size(170, 22)
        Me.mnuDetails.Text = "Details"
        '
        'mnuOutstanding
        '
        Me.mnuOutstanding.Name = "mnuOutstanding"
        Me.mnuOutstanding.Size = New System.Drawing.Size(170, 22)
        Me.mnuOutstanding.Text = "Outstanding"
        '
        'mnuAcSummary
        '
        Me.mnuAcSummary.Name = "mnuAcSummary"
        Me.mnuAcSummary.Size = New System.Drawing.Size(170, 22)
        Me.mnuAcSummary.Text = "A/c Summary"
        Me.mnuAcSummary.Visible = False
        '
        'mnuSummary
        '
        Me.mnuSummary.Name = "mnuSummary"
        Me.mnuSummary.Size = New System.Drawing.Size(170, 22)
        Me.mnuSummary.Text = "Summary"
        '
        'mnuLedger
        '
        Me.mnuLedger.Name = "mnuLedger"
        Me.mnuLedger.Size = New System.Drawing.Size(170, 22)
        Me.mnuLedger.Text = "Ledger"
        '
        'mnuVatReport
        '
        Me.mnuVatReport.Name = "mnuVatReport"
        Me.mnuVatReport.Size = New System.Drawing.Size(170, 22)
        Me.mnuVatReport.Text = "Vat Report"
        '
        'mnuAnalysisReport
        '
        Me.mnuAnalysisReport.Name = "mnuAnalysisReport"
        Me.mnuAnalysisReport.Size = New System.Drawing.Size(170, 22)
        Me.mnuAnalysisReport.Text = "Analysis Report"
        '
        'mnuProfitReport
        '
        Me.mnuProfitReport.Name = "mnuProfitReport"
        Me.mnuProfitReport.Size = New System.Drawing.Size(170, 22)
        Me.mnuProfitReport.Text = "Profit Report"
        '
        'mnuCashBookRegister
        '
        Me.mnuCashBookRegister.Name = "mnuCashBookRegister"
        Me.mnuCashBookRegister.Size = New System.Drawing.Size(193, 22)
        Me.mnuCashBookRegister.Text = "Cash Book Register"
        '
        'mnuStock
        '
        Me.mnuStock.Name = "mnuStock"
        Me.mnuStock.Size = New System.Drawing.Size(193, 22)
        Me.mnuStock.Text = "Stock"
        '
        'mnuDaySheet
        '
        Me.mnuDaySheet.Name = "mnuDaySheet"
        Me.mnuDaySheet.Size = New System.Drawing.Size(193, 22)
        Me.mnuDaySheet.Text = "Day Sheet"
        '
        'mnuAccounts
        '
        Me.mnuAccounts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInterest, Me.mnuCashInHand, Me.mnuTrailBalance, Me.mnuTradingAccount, Me.mnuProfitLoss, Me.mnuBalanceSheet})
        Me.mnuAccounts.Name = "mnuAccounts"
        Me.mnuAccounts.Size = New System.Drawing.Size(193, 22)
        Me.mnuAccounts.Text = "Accounts"
        '
        'mnuInterest
        '
        Me.mnuInterest.Name = "mnuInterest"
        Me.mnuInterest.Size = New System.Drawing.Size(179, 22)
        Me.mnuInterest.Text = "Interest"
        '
        'mnuCashInHand
        '
        Me.mnuCashInHand.Name = "mnuCashInHand"
        Me.mnuCashInHand.Size = New System.Drawing.Size(179, 22)
        Me.mnuCashInHand.Text = "Cash in Hand"
        '
        'mnuTrailBalance
        '
        Me.mnuTrailBalance.Name = "mnuTrailBalance"
        Me.mnuTrailBalance.Size = New System.Drawing.Size(179, 22)
        Me.mnuTrailBalance.Text = "Trail Balance"
        '
        'mnuTradingAccount
        '
        Me.mnuTradingAccount.Name = "mnuTradingAccount"
        Me.mnuTradingAccount.Size = New System.Drawing.Size(179, 22)
        Me.mnuTradingAccount.Text = "Trading Account"
        '
        'mnuProfitLoss
        '
        Me.mnuProfitLoss.Name = "mnuProfitLoss"
        Me.mnuProfitLoss.Size = New System.Drawing.Size(179, 22)
        Me.mnuProfitLoss.Text = "Profit && Loss A/c"
        '
        'mnuBalanceSheet
        '
        Me.mnuBalanceSheet.Name = "mnuBalanceSheet"
        Me.mnuBalanceSheet.Size = New System.Drawing.Size(179, 22)
        Me.mnuBalanceSheet.Text = "Balance Sheet"
        '
        'mnuGST
        '
        Me.mnuGST.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuGSTReports, Me.mnuGSTSummary, Me.mnuGSTSummaryDayWise, Me.mnuGSTReconciliation, Me.mnuGSTFilling})
        Me.mnuGST.Name = "mnuGST"
        Me.mnuGST.Size = New System.Drawing.Size(193, 22)
        Me.mnuGST.Text = "GST"
        '
        'mnuGSTReports
        '
        Me.mnuGSTReports.Name = "mnuGSTReports"
        Me.mnuGSTReports.Size = New System.Drawing.Size(217, 22)
        Me.mnuGSTReports.Text = "GST Reports"
        '
        'mnuGSTSummary
        '
        Me.mnuGSTSummary.Name = "mnuGSTSummary"
        Me.mnuGSTSummary.Size = New System.Drawing.Size(217, 22)
        Me.mnuGSTSummary.Text = "GST Summary"
        '
        'mnuGSTSummaryDayWise
        '
        Me.mnuGSTSummaryDayWise.Name = "mnuGSTSummaryDayWise"
        Me.mnuGSTSummaryDayWise.Size = New System.Drawing.Size(217, 22)
        Me.mnuGSTSummaryDayWise.Text = "GST Summary Day Wise"
        '
        'mnuGSTReconciliation
        '
        Me.mnuGSTReconciliation.Name = "mnuGSTReconciliation"
        Me.mnuGSTReconciliation.Size = New System.Drawing.Size(217, 22)
        Me.mnuGSTReconciliation.Text = "GST Reconciliation"
        '
        'mnuGSTFilling
        '
        Me.mnuGSTFilling.Name = "mnuGSTFilling"
        Me.mnuGSTFilling.Size = New System.Drawing.Size(217, 22)
        Me.mnuGSTFilling.Text = "GST Filling"
        '
        'mnuAudit
        '
        Me.mnuAudit.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAuditCashInHand})
        Me.mnuAudit.Name = "mnuAudit"
        Me.mnuAudit.Size = New System.Drawing.Size(193, 22)
        Me.mnuAudit.Text = "Audit"
        '
        'mnuAuditCashInHand
        '
        Me.mnuAuditCashInHand.Name = "mnuAuditCashInHand"
        Me.mnuAuditCashInHand.Size = New System.Drawing.Size(156, 22)
        Me.mnuAuditCashInHand.Text = "Cash In Hand"
        '
        'mnuSMSPanel
        '
        Me.mnuSMSPanel.Name = "mnuSMSPanel"
        Me.mnuSMSPanel.Size = New System.Drawing.Size(193, 22)
        Me.mnuSMSPanel.Text = "SMS Panel"
        '
        'mnuPrintBarCode
        '
        Me.mnuPrintBarCode.Name = "mnuPrintBarCode"
        Me.mnuPrintBarCode.Size = New System.Drawing.Size(193, 22)
        Me.mnuPrintBarCode.Text = "Print Bar Code"
        Me.mnuPrintBarCode.Visible = False
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPasswordReset, Me.mnuBackup, Me.mnuBackupOnline, Me.mnuBackupPenDrive, Me.mnuBackupEmailToCompany, Me.mnuStockUpdate, Me.mnuDataTransfer, Me.mnuBatchClosing, Me.mnuDeleteAllData, Me.mnuImportData, Me.mnuDateChange, Me.mnuPriceUpdate, Me.mnuResetInvNoCashBookNo, Me.mnuRestore, Me.mnuRecycleBin, Me.mnuRemarksSetting, Me.mnuUpdation, Me.mnuControlRoomRateSetting, Me.mnuControlRoom, Me.mnuCompanyInformation, Me.mnuCloseYear})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.ToolsMenu.Size = New System.Drawing.Size(83, 20)
        Me.ToolsMenu.Text = "    &Utility   "
        '
        'mnuPasswordReset
        '
        Me.mnuPasswordReset.Name = "mnuPasswordReset"
        Me.mnuPasswordReset.Size = New System.Drawing.Size(289, 22)
        Me.mnuPasswordReset.Text = "Password Reset"
        '
        'mnuBackup
        '
        Me.mnuBackup.Name = "mnuBackup"
        Me.mnuBackup.Size = New System.Drawing.Size(289, 22)
        Me.mnuBackup.Text = "Backup"
        '
        'mnuBackupOnline
        '
        Me.mnuBackupOnline.Name = "mnuBackupOnline"
        Me.mnuBackupOnline.Size = New System.Drawing.Size(289, 22)
        Me.mnuBackupOnline.Text = "Backup Online"
        '
        'mnuBackupPenDrive
        '
        Me.mnuBackupPenDrive.Name = "mnuBackupPenDrive"
        Me.mnuBackupPenDrive.Size = New System.Drawing.Size(289, 22)
        Me.mnuBackupPenDrive.Text = "Backup Pen Drive"
        '
        'mnuBackupEmailToCompany
        '
        Me.mnuBackupEmailToCompany.Name = "mnuBackupEmailToCompany"
        Me.mnuBackupEmailToCompany.Size = New System.Drawing.Size(289, 22)
        Me.mnuBackupEmailToCompany.Text = "Backup Email to Company"
        Me.mnuBackupEmailToCompany.Visible = False
        '
        'mnuStockUpdate
        '
        Me.mnuStockUpdate.Name = "mnuStockUpdate"
        Me.mnuStockUpdate.Size = New System.Drawing.Size(289, 22)
        Me.mnuStockUpdate.Text = "Stock Update"
        '
        'mnuDataTransfer
        '
        Me.mnuDataTransfer.Name = "mnuDataTransfer"
        Me.mnuDataTransfer.Size = New System.Drawing.Size(289, 22)
        Me.mnuDataTransfer.Text = "Data Transfer"
        '
        'mnuBatchClosing
        '
        Me.mnuBatchClosing.Name = "mnuBatchClosing"
        Me.mnuBatchClosing.Size = New System.Drawing.Size(289, 22)
        Me.mnuBatchClosing.Text = "Batch Closing"
        '
        'mnuDeleteAllData
        '
        Me.mnuDeleteAllData.Name = "mnuDeleteAllData"
        Me.mnuDeleteAllData.Size = New System.Drawing.Size(289, 22)
        Me.mnuDeleteAllData.Text = "Delete All Data"
        '
        'mnuImportData
        '
        Me.mnuImportData.Name = "mnuImportData"
        Me.mnuImportData.Size = New System.Drawing.Size(289, 22)
        Me.mnuImportData.Text = "Import Data"
        '
        'mnuDateChange
        '
        Me.mnuDateChange.Name = "mnuDateChange"
        Me.mnuDateChange.Size = New System.Drawing.Size(289, 22)
        Me.mnuDateChange.Text = "Date Change"
        Me.mnuDateChange.Visible = False
        '
        'mnuPriceUpdate
        '
        Me.mnuPriceUpdate.Name = "mnuPriceUpdate"
        Me.mnuPriceUpdate.Size = New System.Drawing.Size(289, 22)
        Me.mnuPriceUpdate.Text = "Price Update"
        Me.mnuPriceUpdate.Visible = False
        '
        'mnuResetInvNoCashBookNo
        '
        Me.mnuResetInvNoCashBookNo.Name = "mnuResetInvNoCashBookNo"
        Me.mnuResetInvNoCashBookNo.Size = New System.Drawing.Size(289, 22)
        Me.mnuResetInvNoCashBookNo.Text = "Reset Inv No | Cash Book Entry No"
        '
        'mnuRestore
        '
        Me.mnuRestore.Name = "mnuRestore"
        Me.mnuRestore.Size = New System.Drawing.Size(289, 22)
        Me.mnuRestore.Text = "Restore"
        '
        'mnuRecycleBin
        '
        Me.mnuRecycleBin.Name = "mnuRecycleBin"
        Me.mnuRecycleBin.Size = New System.Drawing.Size(289, 22)
        Me.mnuRecycleBin.Text = "Recycle Bin"
        '
        'mnuRemarksSetting
        '
        Me.mnuRemarksSetting.Name = "mnuRemarksSetting"
        Me.mnuRemarksSetting.Size = New System.Drawing.Size(289, 22)
        Me.mnuRemarksSetting.Text = "Remarks Setting"
        '
        'mnuUpdation
        '
        Me.mnuUpdation.Name = "mnuUpdation"
        Me.mnuUpdation.Size = New System.Drawing.Size(289, 22)
        Me.mnuUpdation.Text = "Updation"
        '
        'mnuControlRoomRateSetting
        '
        Me.mnuControlRoomRateSetting.Name = "mnuControlRoomRateSetting"
        Me.mnuControlRoomRateSetting.Size = New System.Drawing.Size(289, 22)
        Me.mnuControlRoomRateSetting.Text = "Control Room Rate Setting"
        Me.mnuControlRoomRateSetting.Visible = False
        '
        'mnuControlRoom
        '
        Me.mnuControlRoom.Name = "mnuControlRoom"
        Me.mnuControlRoom.Size = New System.Drawing.Size(289, 22)
        Me.mnuControlRoom.Text = "Control Room"
        '
        'mnuCompanyInformation
        '
        Me.mnuCompanyInformation.Name = "mnuCompanyInformation"
        Me.mnuCompanyInformation.Size = New System.Drawing.Size(289, 22)
        Me.mnuCompanyInformation.Text = "Company Information"
        '
        'mnuCloseYear
        '
        Me.mnuCloseYear.Name = "mnuCloseYear"
        Me.mnuCloseYear.Size = New System.Drawing.Size(289, 22)
        Me.mnuCloseYear.Text = "Close Financial Year"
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
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTicketCreate, Me.mnuHelpGST, Me.mnuCompanyProfile, Me.mnuGoToWebsite, Me.ToolStripSeparator8, Me.mnuVersion, Me.mnuViewers, Me.mnuDownload, Me.mnuReward, Me.mnuAdmin})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(74, 20)
        Me.HelpMenu.Text = "    &Help   "
        '
        'mnuTicketCreate
        '
        Me.mnuTicketCreate.Name = "mnuTicketCreate"
        Me.mnuTicketCreate.Size = New System.Drawing.Size(174, 22)
        Me.mnuTicketCreate.Text = "Ticket Create"
        '
        'mnuHelpGST
        '
        Me.mnuHelpGST.Name = "mnuHelpGST"
        Me.mnuHelpGST.ShortcutKeys = System.Windows.Forms.Keys.F1
        Me.mnuHelpGST.Size = New System.Drawing.Size(174, 22)
        Me.mnuHelpGST.Text = "GST"
        '
        'mnuCompanyProfile
        '
        Me.mnuCompanyProfile.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuCompanyProfile.Name = "mnuCompanyProfile"
        Me.mnuCompanyProfile.Size = New System.Drawing.Size(174, 22)
        Me.mnuCompanyProfile.Text = "Company Profile"
        '
        'mnuGoToWebsite
        '
        Me.mnuGoToWebsite.Name = "mnuGoToWebsite"
        Me.mnuGoToWebsite.Size = New System.Drawing.Size(174, 22)
        Me.mnuGoToWebsite.Text = "Go to Website"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(171, 6)
        '
        'mnuVersion
        '
        Me.mnuVersion.Name = "mnuVersion"
        Me.mnuVersion.Size = New System.Drawing.Size(174, 22)
        Me.mnuVersion.Text = "Version"
        '
        'mnuViewers
        '
        Me.mnuViewers.Name = "mnuViewers"
        Me.mnuViewers.Size = New System.Drawing.Size(174, 22)
        Me.mnuViewers.Text = "Viewers"
        '
        'mnuDownload
        '
        Me.mnuDownload.Name = "mnuDownload"
        Me.mnuDownload.Size = New System.Drawing.Size(174, 22)
        Me.mnuDownload.Text = "Download"
        '
        'mnuReward
        '
        Me.mnuReward.Name = "mnuReward"
        Me.mnuReward.Size = New System.Drawing.Size(174, 22)
        Me.mnuReward.Text = "Reward"
        '
        'mnuAdmin
        '
        Me.mnuAdmin.Name = "mnuAdmin"
        Me.mnuAdmin.Size = New System.Drawing.Size(174, 22)
        Me.mnuAdmin.Text = "Admin"
        '
        'mnuSoftwareUpdate
        '
        Me.mnuSoftwareUpdate.Name = "mnuSoftwareUpdate"
        Me.mnuSoftwareUpdate.Size = New System.Drawing.Size(124, 20)
        Me.mnuSoftwareUpdate.Text = "Software Update"
        '
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 727)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1370, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'cmdSales
        '
        Me.cmdSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSales.Location = New System.Drawing.Point(1, 26)
        Me.cmdSales.Name = "cmdSales"
        Me.cmdSales.Size = New System.Drawing.Size(121, 31)
        Me.cmdSales.TabIndex = 1100
        Me.cmdSales.Text = "Sales "
        Me.cmdSales.UseVisualStyleBackColor = True
        '
        'cmdPurchase
        '
        Me.cmdPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPurchase.Location = New System.Drawing.Point(1, 56)
        Me.cmdPurchase.Name = "cmdPurchase"
        Me.cmdPurchase.Size = New System.Drawing.Size(121, 31)
        Me.cmdPurchase.TabIndex = 1101
        Me.cmdPurchase.Text = "Purchase"
        Me.cmdPurchase.UseVisualStyleBackColor = True
        '
        'cmdAccount
        '
        Me.cmdAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccount.Location = New System.Drawing.Point(1, 116)
        Me.cmdAccount.Name = "cmdAccount"
        Me.cmdAccount.Size = New System.Drawing.Size(121, 31)
        Me.cmdAccount.TabIndex = 1103
        Me.cmdAccount.Text = "Account"
        Me.cmdAccount.UseVisualStyleBackColor = True
        '
        'cmdProduct
        '
        Me.cmdProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProduct.Location = New System.Drawing.Point(1, 146)
        Me.cmdProduct.Name = "cmdProduct"
        Me.cmdProduct.Size = New System.Drawing.Size(121, 31)
        Me.cmdProduct.TabIndex = 1102
        Me.cmdProduct.Text = "Product"
        Me.cmdProduct.UseVisualStyleBackColor = True
        '
        'cmdCashBook
        '
        Me.cmdCashBook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCashBook.Location = New System.Drawing.Point(1, 86)
        Me.cmdCashBook.Name = "cmdCashBook"
        Me.cmdCashBook.Size = New System.Drawing.Size(121, 31)
        Me.cmdCashBook.TabIndex = 1104
        Me.cmdCashBook.Text = "Cash Book"
        Me.cmdCashBook.UseVisualStyleBackColor = True
        '
        'cmdUser
        '
        Me.cmdUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUser.Location = New System.Drawing.Point(1, 296)
        Me.cmdUser.Name = "cmdUser"
        Me.cmdUser.Size = New System.Drawing.Size(121, 31)
        Me.cmdUser.TabIndex = 1109
        Me.cmdUser.Text = "User"
        Me.cmdUser.UseVisualStyleBackColor = True
        '
        'cmdLetterHead
        '
        Me.cmdLetterHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLetterHead.Location = New System.Drawing.Point(1, 266)
        Me.cmdLetterHead.Name = "cmdLetterHead"
        Me.cmdLetterHead.Size = New System.Drawing.Size(121, 31)
        Me.cmdLetterHead.TabIndex = 1107
        Me.cmdLetterHead.Text = "Letter Head"
        Me.cmdLetterHead.UseVisualStyleBackColor = True
        '
        'cmdDebitNote
        '
        Me.cmdDebitNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDebitNote.Location = New System.Drawing.Point(1, 236)
        Me.cmdDebitNote.Name = "cmdDebitNote"
        Me.cmdDebitNote.Size = New System.Drawing.Size(121, 31)
        Me.cmdDebitNote.TabIndex = 1106
        Me.cmdDebitNote.Text = "Debit Note"
        Me.cmdDebitNote.UseVisualStyleBackColor = True
        '
        'cmdCreditNote
        '
        Me.cmdCreditNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreditNote.Location = New System.Drawing.Point(1, 206)
        Me.cmdCreditNote.Name = "cmdCreditNote"
        Me.cmdCreditNote.Size = New System.Drawing.Size(121, 31)
        Me.cmdCreditNote.TabIndex = 1105
        Me.cmdCreditNote.Text = "Credit Note"
        Me.cmdCreditNote.UseVisualStyleBackColor = True
        '
        'lnkFirm
        '
        Me.lnkFirm.AutoSize = True
        Me.lnkFirm.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lnkFirm.DisabledLinkColor = System.Drawing.Color.White
        Me.lnkFirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkFirm.LinkColor = System.Drawing.Color.Red
        Me.lnkFirm.Location = New System.Drawing.Point(-1, 666)
        Me.lnkFirm.Name = "lnkFirm"
        Me.lnkFirm.Size = New System.Drawing.Size(87, 17)
        Me.lnkFirm.TabIndex = 130
        Me.lnkFirm.TabStop = True
        Me.lnkFirm.Text = "LinkLabel1"
        '
        'lnkTime
        '
        Me.lnkTime.AutoSize = True
        Me.lnkTime.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lnkTime.DisabledLinkColor = System.Drawing.Color.White
        Me.lnkTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkTime.LinkColor = System.Drawing.Color.Red
        Me.lnkTime.Location = New System.Drawing.Point(917, 666)
        Me.lnkTime.Name = "lnkTime"
        Me.lnkTime.Size = New System.Drawing.Size(87, 17)
        Me.lnkTime.TabIndex = 131
        Me.lnkTime.TabStop = True
        Me.lnkTime.Text = "LinkLabel2"
        '
        'TimerBackup
        '
        Me.TimerBackup.Enabled = True
        Me.TimerBackup.Interval = 10000
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 2000
        '
        'TimerTimeOver
        '
        Me.TimerTimeOver.Enabled = True
        Me.TimerTimeOver.Interval = 5000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(1341, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 13)
        Me.Label1.TabIndex = 133
        Me.Label1.Text = "ll"
        '
        'cmdStock
        '
        Me.cmdStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStock.Location = New System.Drawing.Point(1, 326)
        Me.cmdStock.Name = "cmdStock"
        Me.cmdStock.Size = New System.Drawing.Size(121, 31)
        Me.cmdStock.TabIndex = 1110
        Me.cmdStock.Text = "&Stock"
        Me.cmdStock.UseVisualStyleBackColor = True
        '
        'TimerScroll
        '
        Me.TimerScroll.Enabled = True
        Me.TimerScroll.Interval = 15
        '
        'lblScroll1
        '
        Me.lblScroll1.AutoSize = True
        Me.lblScroll1.BackColor = System.Drawing.SystemColors.Control
        Me.lblScroll1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScroll1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblScroll1.Location = New System.Drawing.Point(892, 685)
        Me.lblScroll1.Name = "lblScroll1"
        Me.lblScroll1.Size = New System.Drawing.Size(69, 18)
        Me.lblScroll1.TabIndex = 145
        Me.lblScroll1.Text = "lblScroll"
        Me.lblScroll1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'cmdGeneral
        '
        Me.cmdGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGeneral.Location = New System.Drawing.Point(1, 176)
        Me.cmdGeneral.Name = "cmdGeneral"
        Me.cmdGeneral.Size = New System.Drawing.Size(121, 31)
        Me.cmdGeneral.TabIndex = 1108
        Me.cmdGeneral.Text = "General"
        Me.cmdGeneral.UseVisualStyleBackColor = True
        '
        'dtpFYear2
        '
        Me.dtpFYear2.CustomFormat = "dd-MMM-yy"
        Me.dtpFYear2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFYear2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFYear2.Location = New System.Drawing.Point(895, 355)
        Me.dtpFYear2.Name = "dtpFYear2"
        Me.dtpFYear2.Size = New System.Drawing.Size(117, 20)
        Me.dtpFYear2.TabIndex = 150
        Me.dtpFYear2.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'dtpFYear1
        '
        Me.dtpFYear1.CustomFormat = "dd-MMM-yy"
        Me.dtpFYear1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFYear1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFYear1.Location = New System.Drawing.Point(761, 355)
        Me.dtpFYear1.Name = "dtpFYear1"
        Me.dtpFYear1.Size = New System.Drawing.Size(115, 20)
        Me.dtpFYear1.TabIndex = 149
        Me.dtpFYear1.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'chkFastTrack
        '
        Me.chkFastTrack.AutoSize = True
        Me.chkFastTrack.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFastTrack.ForeColor = System.Drawing.Color.Red
        Me.chkFastTrack.Location = New System.Drawing.Point(12, 462)
        Me.chkFastTrack.Name = "chkFastTrack"
        Me.chkFastTrack.Size = New System.Drawing.Size(87, 17)
        Me.chkFastTrack.TabIndex = 1242
        Me.chkFastTrack.Text = "&Fast Track"
        Me.chkFastTrack.UseVisualStyleBackColor = True
        Me.chkFastTrack.Visible = False
        '
        'dtpToday
        '
        Me.dtpToday.CustomFormat = "dd-MMM-yy"
        Me.dtpToday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToday.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToday.Location = New System.Drawing.Point(12, 623)
        Me.dtpToday.Name = "dtpToday"
        Me.dtpToday.Size = New System.Drawing.Size(115, 20)
        Me.dtpToday.TabIndex = 1244
        Me.dtpToday.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'PanelExpire
        '
        Me.PanelExpire.BackColor = System.Drawing.Color.Red
        Me.PanelExpire.Controls.Add(Me.Label3)
        Me.PanelExpire.Controls.Add(Me.cmdClose)
        Me.PanelExpire.Controls.Add(Me.cmdActivationNow)
        Me.PanelExpire.Controls.Add(Me.Label2)
        Me.PanelExpire.Controls.Add(Me.lblDays)
        Me.PanelExpire.Location = New System.Drawing.Point(0, 0)
        Me.PanelExpire.Name = "PanelExpire"
        Me.PanelExpire.Size = New System.Drawing.Size(2000, 1600)
        Me.PanelExpire.TabIndex = 1246
        Me.PanelExpire.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Arial Black", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(569, 266)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(108, 48)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "days"
        '
        'cmdClose
        '
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(560, 444)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(223, 50)
        Me.cmdClose.TabIndex = 2
        Me.cmdClose.Text = "Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdActivationNow
        '
        Me.cmdActivationNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdActivationNow.Location = New System.Drawing.Point(296, 444)
        Me.cmdActivationNow.Name = "cmdActivationNow"
        Me.cmdActivationNow.Size = New System.Drawing.Size(223, 50)
        Me.cmdActivationNow.TabIndex = 1
        Me.cmdActivationNow.Text = "Activation Now"
        Me.cmdActivationNow.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Arial Black", 25.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(320, 130)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(440, 48)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Software will expire in"
        '
        'lblDays
        '
        Me.lblDays.AutoSize = True
        Me.lblDays.Font = New System.Drawing.Font("Arial Black", 100.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDays.ForeColor = System.Drawing.Color.White
        Me.lblDays.Location = New System.Drawing.Point(419, 170)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(169, 188)
        Me.lblDays.TabIndex = 4
        Me.lblDays.Text = "5"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(585, 302)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(200, 147)
        Me.ListBox1.TabIndex = 1248
        Me.ListBox1.Visible = False
        '
        'cmdLedger
        '
        Me.cmdLedger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLedger.Location = New System.Drawing.Point(1, 356)
        Me.cmdLedger.Name = "cmdLedger"
        Me.cmdLedger.Size = New System.Drawing.Size(121, 31)
        Me.cmdLedger.TabIndex = 1250
        Me.cmdLedger.Text = "Ledger"
        Me.cmdLedger.UseVisualStyleBackColor = True
        '
        'cmdOutstanding
        '
        Me.cmdOutstanding.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOutstanding.Location = New System.Drawing.Point(1, 386)
        Me.cmdOutstanding.Name = "cmdOutstanding"
        Me.cmdOutstanding.Size = New System.Drawing.Size(121, 31)
        Me.cmdOutstanding.TabIndex = 1251
        Me.cmdOutstanding.Text = "Outstanding"
        Me.cmdOutstanding.UseVisualStyleBackColor = True
        '
        'cmdRegister
        '
        Me.cmdRegister.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegister.Location = New System.Drawing.Point(1, 416)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.Size = New System.Drawing.Size(121, 31)
        Me.cmdRegister.TabIndex = 1252
        Me.cmdRegister.Text = "Register"
        Me.cmdRegister.UseVisualStyleBackColor = True
        '
        'mnuLogout
        '
        Me.mnuLogout.Name = "mnuLogout"
        Me.mnuLogout.Size = New System.Drawing.Size(64, 20)
        Me.mnuLogout.Text = "Logout"
        '
        'MDIForm2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.PanelExpire)
        Me.Controls.Add(Me.dtpToday)
        Me.Controls.Add(Me.chkFastTrack)
        Me.Controls.Add(Me.cmdGeneral)
        Me.Controls.Add(Me.dtpFYear2)
        Me.Controls.Add(Me.cmdSales)
        Me.Controls.Add(Me.cmdPurchase)
        Me.Controls.Add(Me.dtpFYear1)
        Me.Controls.Add(Me.cmdProduct)
        Me.Controls.Add(Me.lblScroll1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdStock)
        Me.Controls.Add(Me.lnkTime)
        Me.Controls.Add(Me.cmdAccount)
        Me.Controls.Add(Me.lnkFirm)
        Me.Controls.Add(Me.cmdCashBook)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.cmdCreditNote)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.cmdDebitNote)
        Me.Controls.Add(Me.cmdLetterHead)
        Me.Controls.Add(Me.cmdUser)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.cmdLedger)
        Me.Controls.Add(Me.cmdOutstanding)
        Me.Controls.Add(Me.cmdRegister)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIForm2"
        Me.Text = "Valrador Solution Limited  ::  VeldeTra"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.PanelExpire.ResumeLayout(False)
        Me.PanelExpire.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
