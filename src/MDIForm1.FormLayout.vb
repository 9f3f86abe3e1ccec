Partial Public Class MDIForm1

    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIForm1))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSales2 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPurchase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashBook = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCreditNote = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDebitNote = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLetterHead = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOrderBook = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuQuotation = New System.Windows.Forms.ToolStripMenuItem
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
        Me.mnuTradingAc = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTrailBalance = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuProfitLoss = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBalanceSheet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSMSPanel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPrintBarCode = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackupOnline = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackupEmailToCompany = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRepairDatabase = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDataTransfer = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBatchClosing = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteAllData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImportData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRestore = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRecycleBin = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRemarksSetting = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUpdation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCompanyInformation = New System.Windows.Forms.ToolStripMenuItem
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
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PicExit = New System.Windows.Forms.PictureBox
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
        Me.mnuAcSummary = New System.Windows.Forms.ToolStripMenuItem
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        CType(Me.PicExit, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.Lavender
        Me.MenuStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ViewMenu, Me.ToolStripMenuItem3, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu, Me.mnuUpdateNow})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1020, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSales, Me.mnuSales2, Me.mnuPurchase, Me.mnuCashBook, Me.mnuCreditNote, Me.mnuDebitNote, Me.mnuLetterHead, Me.mnuOrderBook, Me.mnuQuotation, Me.mnuStockStatement, Me.ToolStripSeparator9, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(118, 20)
        Me.FileMenu.Text = "     &Main Menu   "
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
        Me.mnuSales2.Text = "Sales 2"
        Me.mnuSales2.Visible = False
        '
        'mnuPurchase
        '
        Me.mnuPurchase.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuPurchase.Name = "mnuPurchase"
        Me.mnuPurchase.Size = New System.Drawing.Size(179, 22)
        Me.mnuPurchase.Text = "&Purchase "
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
        '
        'mnuQuotation
        '
        Me.mnuQuotation.Name = "mnuQuotation"
        Me.mnuQuotation.Size = New System.Drawing.Size(179, 22)
        Me.mnuQuotation.Text = "Quotation"
        '
        'mnuStockStatement
        '
        Me.mnuStockStatement.ImageTransparentColor = System.Drawing.Color.Black
        Me.mnuStockStatement.Name = "mnuStockStatement"
        Me.mnuStockStatement.Size = New System.Drawing.Size(179, 22)
        Me.mnuStockStatement.Text = "Stock Statement"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(176, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(179, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuProductMaster, Me.mnuAccountMaster, Me.mnuGeneralMaster, Me.mnuUserMaster, Me.ToolStripSeparator4, Me.mnuPrintingMaster, Me.mnuVATMaster, Me.mnuSMSMaster, Me.mnuEmailMaster})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(125, 20)
        Me.ViewMenu.Text = "Master &Credation"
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
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSalesPurchase, Me.mnuCashBookRegister, Me.mnuStock, Me.mnuDaySheet, Me.mnuAccounts, Me.mnuSMSPanel, Me.mnuPrintBarCode})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(172, 20)
        Me.ToolStripMenuItem3.Text = "  Acc&ounts and Reports  "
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
        Me.mnuAccounts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuInterest, Me.mnuCashInHand, Me.mnuTradingAc, Me.mnuTrailBalance, Me.mnuProfitLoss, Me.mnuBalanceSheet})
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
        'mnuTradingAc
        '
        Me.mnuTradingAc.Name = "mnuTradingAc"
        Me.mnuTradingAc.Size = New System.Drawing.Size(179, 22)
        Me.mnuTradingAc.Text = "Trading A/c"
        '
        'mnuTrailBalance
        '
        Me.mnuTrailBalance.Name = "mnuTrailBalance"
        Me.mnuTrailBalance.Size = New System.Drawing.Size(179, 22)
        Me.mnuTrailBalance.Text = "Trail Balance"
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
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBackup, Me.mnuBackupOnline, Me.mnuBackupEmailToCompany, Me.mnuRepairDatabase, Me.mnuDataTransfer, Me.mnuBatchClosing, Me.mnuDeleteAllData, Me.mnuImportData, Me.mnuRestore, Me.mnuRecycleBin, Me.mnuRemarksSetting, Me.mnuUpdation, Me.mnuControlRoom, Me.mnuCompanyInformation, Me.mnuCloseYear})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.ToolsMenu.Size = New System.Drawing.Size(83, 20)
        Me.ToolsMenu.Text = "    &Utility   "
        '
        'mnuBackup
        '
        Me.mnuBackup.Name = "mnuBackup"
        Me.mnuBackup.Size = New System.Drawing.Size(232, 22)
        Me.mnuBackup.Text = "Backup"
        '
        'mnuBackupOnline
        '
        Me.mnuBackupOnline.Name = "mnuBackupOnline"
        Me.mnuBackupOnline.Size = New System.Drawing.Size(232, 22)
        Me.mnuBackupOnline.Text = "Backup Online"
        '
        'mnuBackupEmailToCompany
        '
        Me.mnuBackupEmailToCompany.Name = "mnuBackupEmailToCompany"
        Me.mnuBackupEmailToCompany.Size = New System.Drawing.Size(232, 22)
        Me.mnuBackupEmailToCompany.Text = "Backup Email to Company"
        '
        'mnuRepairDatabase
        '
        Me.mnuRepairDatabase.Name = "mnuRepairDatabase"
        Me.mnuRepairDatabase.Size = New System.Drawing.Size(232, 22)
        Me.mnuRepairDatabase.Text = "Repair Database"
        '
        'mnuDataTransfer
        '
        Me.mnuDataTransfer.Name = "mnuDataTransfer"
        Me.mnuDataTransfer.Size = New System.Drawing.Size(232, 22)
        Me.mnuDataTransfer.Text = "Data Transfer"
        '
        'mnuBatchClosing
        '
        Me.mnuBatchClosing.Name = "mnuBatchClosing"
        Me.mnuBatchClosing.Size = New System.Drawing.Size(232, 22)
        Me.mnuBatchClosing.Text = "Batch Closing"
        '
        'mnuDeleteAllData
        '
        Me.mnuDeleteAllData.Name = "mnuDeleteAllData"
        Me.mnuDeleteAllData.Size = New System.Drawing.Size(232, 22)
        Me.mnuDeleteAllData.Text = "Delete All Data"
        '
        'mnuImportData
        '
        Me.mnuImportData.Name = "mnuImportData"
        Me.mnuImportData.Size = New System.Drawing.Size(232, 22)
        Me.mnuImportData.Text = "Import Data"
        '
        'mnuRestore
        '
        Me.mnuRestore.Name = "mnuRestore"
        Me.mnuRestore.Size = New System.Drawing.Size(232, 22)
        Me.mnuRestore.Text = "Restore"
        '
        'mnuRecycleBin
        '
        Me.mnuRecycleBin.Name = "mnuRecycleBin"
        Me.mnuRecycleBin.Size = New System.Drawing.Size(232, 22)
        Me.mnuRecycleBin.Text = "Recycle Bin"
        '
        'mnuRemarksSetting
        '
        Me.mnuRemarksSetting.Name = "mnuRemarksSetting"
        Me.mnuRemarksSetting.Size = New System.Drawing.Size(232, 22)
        Me.mnuRemarksSetting.Text = "Remarks Setting"
        '
        'mnuUpdation
        '
        Me.mnuUpdation.Name = "mnuUpdation"
        Me.mnuUpdation.Size = New System.Drawing.Size(232, 22)
        Me.mnuUpdation.Text = "Updation"
        '
        'mnuControlRoom
        '
        Me.mnuControlRoom.Name = "mnuControlRoom"
        Me.mnuControlRoom.Size = New System.Drawing.Size(232, 22)
        Me.mnuControlRoom.Text = "Control Room"
        '
        'mnuCompanyInformation
        '
        Me.mnuCompanyInformation.Name = "mnuCompanyInformation"
        Me.mnuCompanyInformation.Size = New System.Drawing.Size(232, 22)
        Me.mnuCompanyInformation.Text = "Company Information"
        '
        'mnuCloseYear
        '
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
        'StatusStrip
        '
        Me.StatusStrip.BackColor = System.Drawing.SystemColors.Control
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 720)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1020, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'PicExit
        '
        Me.PicExit.BackColor = System.Drawing.Color.Red
        Me.PicExit.Location = New System.Drawing.Point(982, -23)
        Me.PicExit.Name = "PicExit"
        Me.PicExit.Size = New System.Drawing.Size(36, 25)
        Me.PicExit.TabIndex = 1251
        Me.PicExit.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicExit, "Helpline")
        Me.PicExit.Visible = False
        '
        'cmdSales
        '
        Me.cmdSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSales.Location = New System.Drawing.Point(1, 25)
        Me.cmdSales.Name = "cmdSales"
        Me.cmdSales.Size = New System.Drawing.Size(121, 31)
        Me.cmdSales.TabIndex = 1100
        Me.cmdSales.Text = "Sales "
        Me.cmdSales.UseVisualStyleBackColor = True
        '
        'cmdPurchase
        '
        Me.cmdPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPurchase.Location = New System.Drawing.Point(1, 55)
        Me.cmdPurchase.Name = "cmdPurchase"
        Me.cmdPurchase.Size = New System.Drawing.Size(121, 31)
        Me.cmdPurchase.TabIndex = 1101
        Me.cmdPurchase.Text = "Purchase"
        Me.cmdPurchase.UseVisualStyleBackColor = True
        '
        'cmdAccount
        '
        Me.cmdAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccount.Location = New System.Drawing.Point(1, 115)
        Me.cmdAccount.Name = "cmdAccount"
        Me.cmdAccount.Size = New System.Drawing.Size(121, 31)
        Me.cmdAccount.TabIndex = 1103
        Me.cmdAccount.Text = "Account"
        Me.cmdAccount.UseVisualStyleBackColor = True
        '
        'cmdProduct
        '
        Me.cmdProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProduct.Location = New System.Drawing.Point(1, 85)
        Me.cmdProduct.Name = "cmdProduct"
        Me.cmdProduct.Size = New System.Drawing.Size(121, 31)
        Me.cmdProduct.TabIndex = 1102
        Me.cmdProduct.Text = "Product"
        Me.cmdProduct.UseVisualStyleBackColor = True
        '
        'cmdCashBook
        '
        Me.cmdCashBook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCashBook.Location = New System.Drawing.Point(1, 145)
        Me.cmdCashBook.Name = "cmdCashBook"
        Me.cmdCashBook.Size = New System.Drawing.Size(121, 31)
        Me.cmdCashBook.TabIndex = 1104
        Me.cmdCashBook.Text = "Cash Book"
        Me.cmdCashBook.UseVisualStyleBackColor = True
        '
        'cmdUser
        '
        Me.cmdUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUser.Location = New System.Drawing.Point(1, 295)
        Me.cmdUser.Name = "cmdUser"
        Me.cmdUser.Size = New System.Drawing.Size(121, 31)
        Me.cmdUser.TabIndex = 1109
        Me.cmdUser.Text = "User"
        Me.cmdUser.UseVisualStyleBackColor = True
        '
        'cmdLetterHead
        '
        Me.cmdLetterHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLetterHead.Location = New System.Drawing.Point(1, 235)
        Me.cmdLetterHead.Name = "cmdLetterHead"
        Me.cmdLetterHead.Size = New System.Drawing.Size(121, 31)
        Me.cmdLetterHead.TabIndex = 1107
        Me.cmdLetterHead.Text = "Letter Head"
        Me.cmdLetterHead.UseVisualStyleBackColor = True
        '
        'cmdDebitNote
        '
        Me.cmdDebitNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDebitNote.Location = New System.Drawing.Point(1, 205)
        Me.cmdDebitNote.Name = "cmdDebitNote"
        Me.cmdDebitNote.Size = New System.Drawing.Size(121, 31)
        Me.cmdDebitNote.TabIndex = 1106
        Me.cmdDebitNote.Text = "Debit Note"
        Me.cmdDebitNote.UseVisualStyleBackColor = True
        '
        'cmdCreditNote
        '
        Me.cmdCreditNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreditNote.Location = New System.Drawing.Point(1, 175)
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
        Me.cmdStock.Location = New System.Drawing.Point(1, 325)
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
        Me.cmdGeneral.Location = New System.Drawing.Point(1, 265)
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
        'mnuAcSummary
        '
        Me.mnuAcSummary.Name = "mnuAcSummary"
        Me.mnuAcSummary.Size = New System.Drawing.Size(170, 22)
        Me.mnuAcSummary.Text = "A/c Summary"
        Me.mnuAcSummary.Visible = False
        '
        'MDIForm1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1020, 742)
        Me.Controls.Add(Me.PicExit)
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
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIForm1"
        Me.Text = "PATH  ::  Business.Net ERP 17"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.MenuStrip.ResumeLayout(False)
        Me.MenuStrip.PerformLayout()
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        CType(Me.PicExit, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
