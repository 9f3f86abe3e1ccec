Partial Class MDIForm
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the MDI Form Designer
    'It can be modified using the MDI Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(MDIForm))
        Me.MenuStrip = New System.Windows.Forms.MenuStrip
        Me.FileMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuAdmission = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuVisitors = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCashBook = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFee = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeeCollection = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeeDues = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPreviousBalance = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRoutineEntry = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExamination = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMarksEntry = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAttendanceEntry = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRemarksEntry = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHealthEntry = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMarksReady = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMarksExportImport = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNameFill = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployee = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmployeeAttendance = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSalaryPreparation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCertificate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSchoolLeavingCertificate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCharacterCertificate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeeCertificate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDateOfBirthCertificate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuExperienceCertificate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLiabrary = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBookCirculation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBookReservation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBookMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLetterHead = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPhotoInsert = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuOnlineClasses = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEnrollment = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRecharge = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLiveClasses = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.ViewMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeeStructure = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGeneralMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClass = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSection = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSubject = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuClassSub = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuPrintingMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSMSMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuEmailMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUserMaster = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccountsAndReports = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDayBook = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAcFee = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeeNotice = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuHeadWiseFeeCollection = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdmNoWiseFeeDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuNewAdmissionFeeRevised = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeeCollectionClassWise = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAcExamination = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdmitCard = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCrossList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuMarksPrint = New System.Windows.Forms.ToolStripMenuItem
        Me.ClassTeacherSignatureToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuToppersList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDemotedList = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuRecord = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuStudentDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuICard = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAccounts = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLedger = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBalanceSheet = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLibraryR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBookCirculationR = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBookSearch = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBookStock = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBookMaxUse = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBookUserWiseCirculation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSMSPanel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuServiceCharge = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuPasswordReset = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackup = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackupOnline = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuBackupPenDrive = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuImportData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuImportFromExcel = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDeleteAllData = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuUpdation = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuFeeHead = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuControlRoom = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCompanyInformation = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuCloseYear = New System.Windows.Forms.ToolStripMenuItem
        Me.WindowsMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.CloseAllToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.HelpMenu = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuTicketCreate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuCompanyProfile = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuGoToWebsite = New System.Windows.Forms.ToolStripMenuItem
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator
        Me.mnuVersion = New System.Windows.Forms.ToolStripMenuItem
        Me.Viewers = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuDownload = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuAdmin = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuSoftwareUpdate = New System.Windows.Forms.ToolStripMenuItem
        Me.mnuLogout = New System.Windows.Forms.ToolStripMenuItem
        Me.StatusStrip = New System.Windows.Forms.StatusStrip
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblScroll = New System.Windows.Forms.Label
        Me.lnkFirm = New System.Windows.Forms.LinkLabel
        Me.lnkTime = New System.Windows.Forms.LinkLabel
        Me.TimerBackup = New System.Windows.Forms.Timer(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TimerTimeOver = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.TimerScroll = New System.Windows.Forms.Timer(Me.components)
        Me.lblScroll1 = New System.Windows.Forms.Label
        Me.dtpFYear2 = New System.Windows.Forms.DateTimePicker
        Me.dtpFYear1 = New System.Windows.Forms.DateTimePicker
        Me.dtpToday = New System.Windows.Forms.DateTimePicker
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.PanelExpire = New System.Windows.Forms.Panel
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cmdActivationNow = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblDays = New System.Windows.Forms.Label
        Me.cmdGeneral = New System.Windows.Forms.Button
        Me.cmdAdmission = New System.Windows.Forms.Button
        Me.cmdFeeCollection = New System.Windows.Forms.Button
        Me.cmdProduct = New System.Windows.Forms.Button
        Me.cmdStock = New System.Windows.Forms.Button
        Me.cmdDayBook = New System.Windows.Forms.Button
        Me.cmdCashBook = New System.Windows.Forms.Button
        Me.cmdCreditNote = New System.Windows.Forms.Button
        Me.cmdDebitNote = New System.Windows.Forms.Button
        Me.cmdLetterHead = New System.Windows.Forms.Button
        Me.cmdUser = New System.Windows.Forms.Button
        Me.cmdLedger = New System.Windows.Forms.Button
        Me.cmdOutstanding = New System.Windows.Forms.Button
        Me.cmdRegister = New System.Windows.Forms.Button
        Me.MenuStrip.SuspendLayout()
        Me.StatusStrip.SuspendLayout()
        Me.PanelExpire.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip
        '
        Me.MenuStrip.BackColor = System.Drawing.Color.Lavender
        Me.MenuStrip.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.MenuStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FileMenu, Me.ViewMenu, Me.mnuAccountsAndReports, Me.ToolsMenu, Me.WindowsMenu, Me.HelpMenu, Me.mnuSoftwareUpdate, Me.mnuLogout})
        Me.MenuStrip.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip.MdiWindowListItem = Me.WindowsMenu
        Me.MenuStrip.Name = "MenuStrip"
        Me.MenuStrip.Size = New System.Drawing.Size(1362, 24)
        Me.MenuStrip.TabIndex = 5
        Me.MenuStrip.Text = "MenuStrip"
        '
        'FileMenu
        '
        Me.FileMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator4, Me.mnuAdmission, Me.mnuVisitors, Me.mnuCashBook, Me.mnuFee, Me.ToolStripMenuItem1, Me.mnuExamination, Me.mnuEmployee, Me.mnuCertificate, Me.mnuLiabrary, Me.mnuLetterHead, Me.mnuPhotoInsert, Me.mnuOnlineClasses, Me.ToolStripSeparator9, Me.ExitToolStripMenuItem})
        Me.FileMenu.ImageTransparentColor = System.Drawing.SystemColors.ActiveBorder
        Me.FileMenu.Name = "FileMenu"
        Me.FileMenu.Size = New System.Drawing.Size(104, 20)
        Me.FileMenu.Text = "     &Main Menu   "
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(216, 6)
        Me.ToolStripSeparator4.Visible = False
        '
        'mnuAdmission
        '
        Me.mnuAdmission.Name = "mnuAdmission"
        Me.mnuAdmission.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuAdmission.Size = New System.Drawing.Size(219, 22)
        Me.mnuAdmission.Text = "Admission Master"
        '
        'mnuVisitors
        '
        Me.mnuVisitors.Name = "mnuVisitors"
        Me.mnuVisitors.Size = New System.Drawing.Size(219, 22)
        Me.mnuVisitors.Text = "Visitors"
        '
        'mnuCashBook
        '
        Me.mnuCashBook.Name = "mnuCashBook"
        Me.mnuCashBook.Size = New System.Drawing.Size(219, 22)
        Me.mnuCashBook.Text = "Cash Book"
        '
        'mnuFee
        '
        Me.mnuFee.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFeeCollection, Me.mnuFeeDues, Me.mnuPreviousBalance})
        Me.mnuFee.Name = "mnuFee"
        Me.mnuFee.Size = New System.Drawing.Size(219, 22)
        Me.mnuFee.Text = "Fee"
        '
        'mnuFeeCollection
        '
        Me.mnuFeeCollection.Name = "mnuFeeCollection"
        Me.mnuFeeCollection.Size = New System.Drawing.Size(170, 22)
        Me.mnuFeeCollection.Text = "Fee Collection"
        '
        'mnuFeeDues
        '
        Me.mnuFeeDues.Name = "mnuFeeDues"
        Me.mnuFeeDues.Size = New System.Drawing.Size(170, 22)
        Me.mnuFeeDues.Text = "Fee Dues"
        '
        'mnuPreviousBalance
        '
        Me.mnuPreviousBalance.Name = "mnuPreviousBalance"
        Me.mnuPreviousBalance.Size = New System.Drawing.Size(170, 22)
        Me.mnuPreviousBalance.Text = "Previous Balance"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRoutineEntry})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(219, 22)
        Me.ToolStripMenuItem1.Text = "Class Routine"
        '
        'mnuRoutineEntry
        '
        Me.mnuRoutineEntry.Name = "mnuRoutineEntry"
        Me.mnuRoutineEntry.Size = New System.Drawing.Size(151, 22)
        Me.mnuRoutineEntry.Text = "Routine Entry"
        '
        'mnuExamination
        '
        Me.mnuExamination.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMarksEntry, Me.mnuAttendanceEntry, Me.mnuRemarksEntry, Me.mnuHealthEntry, Me.mnuMarksReady, Me.mnuMarksExportImport, Me.mnuNameFill})
        Me.mnuExamination.Name = "mnuExamination"
        Me.mnuExamination.Size = New System.Drawing.Size(219, 22)
        Me.mnuExamination.Text = "Examination"
        '
        'mnuMarksEntry
        '
        Me.mnuMarksEntry.Name = "mnuMarksEntry"
        Me.mnuMarksEntry.Size = New System.Drawing.Size(201, 22)
        Me.mnuMarksEntry.Text = "Marks Entry"
        '
        'mnuAttendanceEntry
        '
        Me.mnuAttendanceEntry.Name = "mnuAttendanceEntry"
        Me.mnuAttendanceEntry.Size = New System.Drawing.Size(201, 22)
        Me.mnuAttendanceEntry.Text = "Attendance Entry"
        '
        'mnuRemarksEntry
        '
        Me.mnuRemarksEntry.Name = "mnuRemarksEntry"
        Me.mnuRemarksEntry.Size = New System.Drawing.Size(201, 22)
        Me.mnuRemarksEntry.Text = "Remarks Entry"
        '
        'mnuHealthEntry
        '
        Me.mnuHealthEntry.Name = "mnuHealthEntry"
        Me.mnuHealthEntry.Size = New System.Drawing.Size(201, 22)
        Me.mnuHealthEntry.Text = "Health Entry"
        '
        'mnuMarksReady
        '
        Me.mnuMarksReady.Name = "mnuMarksReady"
        Me.mnuMarksReady.Size = New System.Drawing.Size(201, 22)
        Me.mnuMarksReady.Text = "Marks Ready"
        '
        'mnuMarksExportImport
        '
        Me.mnuMarksExportImport.Name = "mnuMarksExportImport"
        Me.mnuMarksExportImport.Size = New System.Drawing.Size(201, 22)
        Me.mnuMarksExportImport.Text = "Marks Export / Import"
        '
        'mnuNameFill
        '
        Me.mnuNameFill.Name = "mnuNameFill"
        Me.mnuNameFill.Size = New System.Drawing.Size(201, 22)
        Me.mnuNameFill.Text = "Name Fill / Delete"
        '
        'mnuEmployee
        '
        Me.mnuEmployee.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEmployeeAttendance, Me.mnuSalaryPreparation})
        Me.mnuEmployee.Name = "mnuEmployee"
        Me.mnuEmployee.Size = New System.Drawing.Size(219, 22)
        Me.mnuEmployee.Text = "Employee"
        '
        'mnuEmployeeAttendance
        '
        Me.mnuEmployeeAttendance.Name = "mnuEmployeeAttendance"
        Me.mnuEmployeeAttendance.Size = New System.Drawing.Size(180, 22)
        Me.mnuEmployeeAttendance.Text = "Attendance"
        '
        'mnuSalaryPreparation
        '
        Me.mnuSalaryPreparation.Name = "mnuSalaryPreparation"
        Me.mnuSalaryPreparation.Size = New System.Drawing.Size(180, 22)
        Me.mnuSalaryPreparation.Text = "Salary Preparation"
        '
        'mnuCertificate
        '
        Me.mnuCertificate.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSchoolLeavingCertificate, Me.mnuCharacterCertificate, Me.mnuFeeCertificate, Me.mnuDateOfBirthCertificate, Me.mnuExperienceCertificate})
        Me.mnuCertificate.Name = "mnuCertificate"
        Me.mnuCertificate.Size = New System.Drawing.Size(219, 22)
        Me.mnuCertificate.Text = "Certificate"
        '
        'mnuSchoolLeavingCertificate
        '
        Me.mnuSchoolLeavingCertificate.Name = "mnuSchoolLeavingCertificate"
        Me.mnuSchoolLeavingCertificate.Size = New System.Drawing.Size(220, 22)
        Me.mnuSchoolLeavingCertificate.Text = "School Leaving Certificate"
        '
        'mnuCharacterCertificate
        '
        Me.mnuCharacterCertificate.Name = "mnuCharacterCertificate"
        Me.mnuCharacterCertificate.Size = New System.Drawing.Size(220, 22)
        Me.mnuCharacterCertificate.Text = "Character Certificate"
        '
        'mnuFeeCertificate
        '
        Me.mnuFeeCertificate.Name = "mnuFeeCertificate"
        Me.mnuFeeCertificate.Size = New System.Drawing.Size(220, 22)
        Me.mnuFeeCertificate.Text = "Fee Certificate"
        '
        'mnuDateOfBirthCertificate
        '
        Me.mnuDateOfBirthCertificate.Name = "mnuDateOfBirthCertificate"
        Me.mnuDateOfBirthCertificate.Size = New System.Drawing.Size(220, 22)
        Me.mnuDateOfBirthCertificate.Text = "Date of birth Certificate"
        '
        'mnuExperienceCertificate
        '
        Me.mnuExperienceCertificate.Name = "mnuExperienceCertificate"
        Me.mnuExperienceCertificate.Size = New System.Drawing.Size(220, 22)
        Me.mnuExperienceCertificate.Text = "Experience Certificate"
        '
        'mnuLiabrary
        '
        Me.mnuLiabrary.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBookCirculation, Me.mnuBookReservation, Me.mnuBookMaster})
        Me.mnuLiabrary.Name = "mnuLiabrary"
        Me.mnuLiabrary.Size = New System.Drawing.Size(219, 22)
        Me.mnuLiabrary.Text = "Library"
        '
        'mnuBookCirculation
        '
        Me.mnuBookCirculation.Name = "mnuBookCirculation"
        Me.mnuBookCirculation.Size = New System.Drawing.Size(174, 22)
        Me.mnuBookCirculation.Text = "Book Circulation"
        '
        'mnuBookReservation
        '
        Me.mnuBookReservation.Name = "mnuBookReservation"
        Me.mnuBookReservation.Size = New System.Drawing.Size(174, 22)
        Me.mnuBookReservation.Text = "Book Reservation"
        '
        'mnuBookMaster
        '
        Me.mnuBookMaster.Name = "mnuBookMaster"
        Me.mnuBookMaster.Size = New System.Drawing.Size(174, 22)
        Me.mnuBookMaster.Text = "Book Master"
        '
        'mnuLetterHead
        '
        Me.mnuLetterHead.Name = "mnuLetterHead"
        Me.mnuLetterHead.Size = New System.Drawing.Size(219, 22)
        Me.mnuLetterHead.Text = "Letter Head"
        '
        'mnuPhotoInsert
        '
        Me.mnuPhotoInsert.Name = "mnuPhotoInsert"
        Me.mnuPhotoInsert.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.mnuPhotoInsert.Size = New System.Drawing.Size(219, 22)
        Me.mnuPhotoInsert.Text = "Photo Insert"
        '
        'mnuOnlineClasses
        '
        Me.mnuOnlineClasses.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuEnrollment, Me.mnuRecharge, Me.mnuLiveClasses})
        Me.mnuOnlineClasses.Name = "mnuOnlineClasses"
        Me.mnuOnlineClasses.Size = New System.Drawing.Size(219, 22)
        Me.mnuOnlineClasses.Text = "Online Classes"
        '
        'mnuEnrollment
        '
        Me.mnuEnrollment.Name = "mnuEnrollment"
        Me.mnuEnrollment.Size = New System.Drawing.Size(142, 22)
        Me.mnuEnrollment.Text = "Enrollment"
        '
        'mnuRecharge
        '
        Me.mnuRecharge.Name = "mnuRecharge"
        Me.mnuRecharge.Size = New System.Drawing.Size(142, 22)
        Me.mnuRecharge.Text = "Recharge"
        '
        'mnuLiveClasses
        '
        Me.mnuLiveClasses.Name = "mnuLiveClasses"
        Me.mnuLiveClasses.Size = New System.Drawing.Size(142, 22)
        Me.mnuLiveClasses.Text = "Live Classes"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(216, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(219, 22)
        Me.ExitToolStripMenuItem.Text = "E&xit"
        '
        'ViewMenu
        '
        Me.ViewMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFeeStructure, Me.mnuGeneralMaster, Me.mnuClass, Me.mnuSection, Me.mnuSubject, Me.mnuClassSub, Me.mnuAccountMaster, Me.ToolStripSeparator2, Me.mnuPrintingMaster, Me.mnuSMSMaster, Me.mnuEmailMaster, Me.mnuUserMaster})
        Me.ViewMenu.Name = "ViewMenu"
        Me.ViewMenu.Size = New System.Drawing.Size(122, 20)
        Me.ViewMenu.Text = "  Master &Creation  "
        '
        'mnuFeeStructure
        '
        Me.mnuFeeStructure.Name = "mnuFeeStructure"
        Me.mnuFeeStructure.Size = New System.Drawing.Size(207, 22)
        Me.mnuFeeStructure.Text = "Fee Structure"
        '
        'mnuGeneralMaster
        '
        Me.mnuGeneralMaster.Name = "mnuGeneralMaster"
        Me.mnuGeneralMaster.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.mnuGeneralMaster.Size = New System.Drawing.Size(207, 22)
        Me.mnuGeneralMaster.Text = "General Master"
        '
        'mnuClass
        '
        Me.mnuClass.Name = "mnuClass"
        Me.mnuClass.Size = New System.Drawing.Size(207, 22)
        Me.mnuClass.Text = "Class"
        '
        'mnuSection
        '
        Me.mnuSection.Name = "mnuSection"
        Me.mnuSection.Size = New System.Drawing.Size(207, 22)
        Me.mnuSection.Text = "Section"
        '
        'mnuSubject
        '
        Me.mnuSubject.Name = "mnuSubject"
        Me.mnuSubject.Size = New System.Drawing.Size(207, 22)
        Me.mnuSubject.Text = "Subject"
        '
        'mnuClassSub
        '
        Me.mnuClassSub.Name = "mnuClassSub"
        Me.mnuClassSub.Size = New System.Drawing.Size(207, 22)
        Me.mnuClassSub.Text = "Class Subject"
        '
        'mnuAccountMaster
        '
        Me.mnuAccountMaster.Name = "mnuAccountMaster"
        Me.mnuAccountMaster.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Shift) Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.mnuAccountMaster.Size = New System.Drawing.Size(207, 22)
        Me.mnuAccountMaster.Text = "Account Master"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(204, 6)
        Me.ToolStripSeparator2.Visible = False
        '
        'mnuPrintingMaster
        '
        Me.mnuPrintingMaster.Name = "mnuPrintingMaster"
        Me.mnuPrintingMaster.Size = New System.Drawing.Size(207, 22)
        Me.mnuPrintingMaster.Text = "Printing Master"
        '
        'mnuSMSMaster
        '
        Me.mnuSMSMaster.Name = "mnuSMSMaster"
        Me.mnuSMSMaster.Size = New System.Drawing.Size(207, 22)
        Me.mnuSMSMaster.Text = "SMS Master"
        '
        'mnuEmailMaster
        '
        Me.mnuEmailMaster.Name = "mnuEmailMaster"
        Me.mnuEmailMaster.Size = New System.Drawing.Size(207, 22)
        Me.mnuEmailMaster.Text = "Email Master"
        '
        'mnuUserMaster
        '
        Me.mnuUserMaster.Name = "mnuUserMaster"
        Me.mnuUserMaster.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.mnuUserMaster.Size = New System.Drawing.Size(207, 22)
        Me.mnuUserMaster.Text = "&User Master"
        '
        'mnuAccountsAndReports
        '
        Me.mnuAccountsAndReports.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuDayBook, Me.mnuAcFee, Me.mnuAcExamination, Me.mnuRecord, Me.mnuAccounts, Me.mnuLibraryR, Me.mnuSMSPanel, Me.mnuServiceCharge})
        Me.mnuAccountsAndReports.Name = "mnuAccountsAndReports"
        Me.mnuAccountsAndReports.Size = New System.Drawing.Size(155, 20)
        Me.mnuAccountsAndReports.Text = "  Acc&ounts and Reports  "
        '
        'mnuDayBook
        '
        Me.mnuDayBook.Name = "mnuDayBook"
        Me.mnuDayBook.Size = New System.Drawing.Size(159, 22)
        Me.mnuDayBook.Text = "Day Book"
        '
        'mnuAcFee
        '
        Me.mnuAcFee.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFeeNotice, Me.mnuHeadWiseFeeCollection, Me.mnuAdmNoWiseFeeDetails, Me.mnuNewAdmissionFeeRevised, Me.mnuFeeCollectionClassWise})
        Me.mnuAcFee.Name = "mnuAcFee"
        Me.mnuAcFee.Size = New System.Drawing.Size(159, 22)
        Me.mnuAcFee.Text = "Fee"
        '
        'mnuFeeNotice
        '
        Me.mnuFeeNotice.Name = "mnuFeeNotice"
        Me.mnuFeeNotice.Size = New System.Drawing.Size(229, 22)
        Me.mnuFeeNotice.Text = "Fee Notice"
        '
        'mnuHeadWiseFeeCollection
        '
        Me.mnuHeadWiseFeeCollection.Name = "mnuHeadWiseFeeCollection"
        Me.mnuHeadWiseFeeCollection.Size = New System.Drawing.Size(229, 22)
        Me.mnuHeadWiseFeeCollection.Text = "Head Wise Fee Collection"
        '
        'mnuAdmNoWiseFeeDetails
        '
        Me.mnuAdmNoWiseFeeDetails.Name = "mnuAdmNoWiseFeeDetails"
        Me.mnuAdmNoWiseFeeDetails.Size = New System.Drawing.Size(229, 22)
        Me.mnuAdmNoWiseFeeDetails.Text = "Adm No Wise Fee Details"
        '
        'mnuNewAdmissionFeeRevised
        '
        Me.mnuNewAdmissionFeeRevised.Name = "mnuNewAdmissionFeeRevised"
        Me.mnuNewAdmissionFeeRevised.Size = New System.Drawing.Size(229, 22)
        Me.mnuNewAdmissionFeeRevised.Text = "New Admission Fee Revised"
        '
        'mnuFeeCollectionClassWise
        '
        Me.mnuFeeCollectionClassWise.Name = "mnuFeeCollectionClassWise"
        Me.mnuFeeCollectionClassWise.Size = New System.Drawing.Size(229, 22)
        Me.mnuFeeCollectionClassWise.Text = "Fee Collection Class Wise"
        '
        'mnuAcExamination
        '
        Me.mnuAcExamination.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuAdmitCard, Me.mnuCrossList, Me.mnuMarksPrint, Me.ClassTeacherSignatureToolStripMenuItem, Me.mnuToppersList, Me.mnuDemotedList})
        Me.mnuAcExamination.Name = "mnuAcExamination"
        Me.mnuAcExamination.Size = New System.Drawing.Size(159, 22)
        Me.mnuAcExamination.Text = "Examination"
        '
        'mnuAdmitCard
        '
        Me.mnuAdmitCard.Name = "mnuAdmitCard"
        Me.mnuAdmitCard.Size = New System.Drawing.Size(241, 22)
        Me.mnuAdmitCard.Text = "Admit Card"
        '
        'mnuCrossList
        '
        Me.mnuCrossList.Name = "mnuCrossList"
        Me.mnuCrossList.Size = New System.Drawing.Size(241, 22)
        Me.mnuCrossList.Text = "Cross List"
        '
        'mnuMarksPrint
        '
        Me.mnuMarksPrint.Name = "mnuMarksPrint"
        Me.mnuMarksPrint.Size = New System.Drawing.Size(241, 22)
        Me.mnuMarksPrint.Text = "Marks Print"
        '
        'ClassTeacherSignatureToolStripMenuItem
        '
        Me.ClassTeacherSignatureToolStripMenuItem.Name = "ClassTeacherSignatureToolStripMenuItem"
        Me.ClassTeacherSignatureToolStripMenuItem.Size = New System.Drawing.Size(241, 22)
        Me.ClassTeacherSignatureToolStripMenuItem.Text = "Class Teacher Signature Code"
        '
        'mnuToppersList
        '
        Me.mnuToppersList.Name = "mnuToppersList"
        Me.mnuToppersList.Size = New System.Drawing.Size(241, 22)
        Me.mnuToppersList.Text = "Toppers List"
        '
        'mnuDemotedList
        '
        Me.mnuDemotedList.Name = "mnuDemotedList"
        Me.mnuDemotedList.Size = New System.Drawing.Size(241, 22)
        Me.mnuDemotedList.Text = "Demoted List"
        '
        'mnuRecord
        '
        Me.mnuRecord.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuStudentDetails, Me.mnuICard})
        Me.mnuRecord.Name = "mnuRecord"
        Me.mnuRecord.Size = New System.Drawing.Size(159, 22)
        Me.mnuRecord.Text = "Record"
        '
        'mnuStudentDetails
        '
        Me.mnuStudentDetails.Name = "mnuStudentDetails"
        Me.mnuStudentDetails.Size = New System.Drawing.Size(161, 22)
        Me.mnuStudentDetails.Text = "Student Details"
        '
        'mnuICard
        '
        Me.mnuICard.Name = "mnuICard"
        Me.mnuICard.Size = New System.Drawing.Size(161, 22)
        Me.mnuICard.Text = "ID Card"
        '
        'mnuAccounts
        '
        Me.mnuAccounts.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuLedger, Me.mnuBalanceSheet})
        Me.mnuAccounts.Name = "mnuAccounts"
        Me.mnuAccounts.Size = New System.Drawing.Size(159, 22)
        Me.mnuAccounts.Text = "Accounts"
        '
        'mnuLedger
        '
        Me.mnuLedger.Name = "mnuLedger"
        Me.mnuLedger.Size = New System.Drawing.Size(154, 22)
        Me.mnuLedger.Text = "Ledger"
        '
        'mnuBalanceSheet
        '
        Me.mnuBalanceSheet.Name = "mnuBalanceSheet"
        Me.mnuBalanceSheet.Size = New System.Drawing.Size(154, 22)
        Me.mnuBalanceSheet.Text = "Balance Sheet"
        '
        'mnuLibraryR
        '
        Me.mnuLibraryR.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuBookCirculationR, Me.mnuBookSearch, Me.mnuBookStock, Me.mnuBookMaxUse, Me.mnuBookUserWiseCirculation})
        Me.mnuLibraryR.Name = "mnuLibraryR"
        Me.mnuLibraryR.Size = New System.Drawing.Size(159, 22)
        Me.mnuLibraryR.Text = "Library"
        '
        'mnuBookCirculationR
        '
        Me.mnuBookCirculationR.Name = "mnuBookCirculationR"
        Me.mnuBookCirculationR.Size = New System.Drawing.Size(224, 22)
        Me.mnuBookCirculationR.Text = "Book Circulation"
        '
        'mnuBookSearch
        '
        Me.mnuBookSearch.Name = "mnuBookSearch"
        Me.mnuBookSearch.Size = New System.Drawing.Size(224, 22)
        Me.mnuBookSearch.Text = "Book Search"
        '
        'mnuBookStock
        '
        Me.mnuBookStock.Name = "mnuBookStock"
        Me.mnuBookStock.Size = New System.Drawing.Size(224, 22)
        Me.mnuBookStock.Text = "Book Stock"
        '
        'mnuBookMaxUse
        '
        Me.mnuBookMaxUse.Name = "mnuBookMaxUse"
        Me.mnuBookMaxUse.Size = New System.Drawing.Size(224, 22)
        Me.mnuBookMaxUse.Text = "Book Max Use"
        '
        'mnuBookUserWiseCirculation
        '
        Me.mnuBookUserWiseCirculation.Name = "mnuBookUserWiseCirculation"
        Me.mnuBookUserWiseCirculation.Size = New System.Drawing.Size(224, 22)
        Me.mnuBookUserWiseCirculation.Text = "Book User Wise Circulation"
        '
        'mnuSMSPanel
        '
        Me.mnuSMSPanel.Name = "mnuSMSPanel"
        Me.mnuSMSPanel.Size = New System.Drawing.Size(159, 22)
        Me.mnuSMSPanel.Text = "SMS Panel"
        '
        'mnuServiceCharge
        '
        Me.mnuServiceCharge.Name = "mnuServiceCharge"
        Me.mnuServiceCharge.Size = New System.Drawing.Size(159, 22)
        Me.mnuServiceCharge.Text = "Service Charge"
        Me.mnuServiceCharge.Visible = False
        '
        'ToolsMenu
        '
        Me.ToolsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuPasswordReset, Me.mnuBackup, Me.mnuBackupOnline, Me.mnuBackupPenDrive, Me.ToolStripSeparator3, Me.mnuImportData, Me.mnuImportFromExcel, Me.mnuDeleteAllData, Me.mnuUpdation, Me.mnuFeeHead, Me.mnuControlRoom, Me.mnuCompanyInformation, Me.ToolStripSeparator1, Me.mnuCloseYear})
        Me.ToolsMenu.Name = "ToolsMenu"
        Me.ToolsMenu.ShortcutKeys = System.Windows.Forms.Keys.F12
        Me.ToolsMenu.Size = New System.Drawing.Size(74, 20)
        Me.ToolsMenu.Text = "    &Utility   "
        '
        'mnuPasswordReset
        '
        Me.mnuPasswordReset.Name = "mnuPasswordReset"
        Me.mnuPasswordReset.Size = New System.Drawing.Size(198, 22)
        Me.mnuPasswordReset.Text = "Password Reset"
        '
        'mnuBackup
        '
        Me.mnuBackup.Name = "mnuBackup"
        Me.mnuBackup.Size = New System.Drawing.Size(198, 22)
        Me.mnuBackup.Text = "Backup"
        '
        'mnuBackupOnline
        '
        Me.mnuBackupOnline.Name = "mnuBackupOnline"
        Me.mnuBackupOnline.Size = New System.Drawing.Size(198, 22)
        Me.mnuBackupOnline.Text = "Backup Online"
        '
        'mnuBackupPenDrive
        '
        Me.mnuBackupPenDrive.Name = "mnuBackupPenDrive"
        Me.mnuBackupPenDrive.Size = New System.Drawing.Size(198, 22)
        Me.mnuBackupPenDrive.Text = "Backup Pen Drive"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(195, 6)
        '
        'mnuImportData
        '
        Me.mnuImportData.Name = "mnuImportData"
        Me.mnuImportData.Size = New System.Drawing.Size(198, 22)
        Me.mnuImportData.Text = "Import Data"
        '
        'mnuImportFromExcel
        '
        Me.mnuImportFromExcel.Name = "mnuImportFromExcel"
        Me.mnuImportFromExcel.Size = New System.Drawing.Size(198, 22)
        Me.mnuImportFromExcel.Text = "Import from Excel"
        '
        'mnuDeleteAllData
        '
        Me.mnuDeleteAllData.Name = "mnuDeleteAllData"
        Me.mnuDeleteAllData.Size = New System.Drawing.Size(198, 22)
        Me.mnuDeleteAllData.Text = "Delete All Data"
        '
        'mnuUpdation
        '
        Me.mnuUpdation.Name = "mnuUpdation"
        Me.mnuUpdation.Size = New System.Drawing.Size(198, 22)
        Me.mnuUpdation.Text = "Updation"
        '
        'mnuFeeHead
        '
        Me.mnuFeeHead.Name = "mnuFeeHead"
        Me.mnuFeeHead.Size = New System.Drawing.Size(198, 22)
        Me.mnuFeeHead.Text = "Fee Head"
        '
        'mnuControlRoom
        '
        Me.mnuControlRoom.Name = "mnuControlRoom"
        Me.mnuControlRoom.Size = New System.Drawing.Size(198, 22)
        Me.mnuControlRoom.Text = "Control Room"
        '
        'mnuCompanyInformation
        '
        Me.mnuCompanyInformation.Name = "mnuCompanyInformation"
        Me.mnuCompanyInformation.Size = New System.Drawing.Size(198, 22)
        Me.mnuCompanyInformation.Text = "Company Information"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(195, 6)
        '
        'mnuCloseYear
        '
        Me.mnuCloseYear.Name = "mnuCloseYear"
        Me.mnuCloseYear.Size = New System.Drawing.Size(198, 22)
        Me.mnuCloseYear.Text = "Close Year"
        '
        'WindowsMenu
        '
        Me.WindowsMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CloseAllToolStripMenuItem})
        Me.WindowsMenu.Name = "WindowsMenu"
        Me.WindowsMenu.Size = New System.Drawing.Size(90, 20)
        Me.WindowsMenu.Text = "    &Windows   "
        '
        'CloseAllToolStripMenuItem
        '
        Me.CloseAllToolStripMenuItem.Name = "CloseAllToolStripMenuItem"
        Me.CloseAllToolStripMenuItem.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.CloseAllToolStripMenuItem.Size = New System.Drawing.Size(141, 22)
        Me.CloseAllToolStripMenuItem.Text = "C&lose All"
        '
        'HelpMenu
        '
        Me.HelpMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuTicketCreate, Me.mnuCompanyProfile, Me.mnuGoToWebsite, Me.ToolStripSeparator5, Me.mnuVersion, Me.Viewers, Me.mnuDownload, Me.mnuAdmin})
        Me.HelpMenu.Name = "HelpMenu"
        Me.HelpMenu.Size = New System.Drawing.Size(65, 20)
        Me.HelpMenu.Text = "    &Help   "
        '
        'mnuTicketCreate
        '
        Me.mnuTicketCreate.Name = "mnuTicketCreate"
        Me.mnuTicketCreate.Size = New System.Drawing.Size(166, 22)
        Me.mnuTicketCreate.Text = "Ticket Create"
        '
        'mnuCompanyProfile
        '
        Me.mnuCompanyProfile.Name = "mnuCompanyProfile"
        Me.mnuCompanyProfile.Size = New System.Drawing.Size(166, 22)
        Me.mnuCompanyProfile.Text = "Company Profile"
        '
        'mnuGoToWebsite
        '
        Me.mnuGoToWebsite.Name = "mnuGoToWebsite"
        Me.mnuGoToWebsite.Size = New System.Drawing.Size(166, 22)
        Me.mnuGoToWebsite.Text = "Go to Website"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(163, 6)
        '
        'mnuVersion
        '
        Me.mnuVersion.Name = "mnuVersion"
        Me.mnuVersion.Size = New System.Drawing.Size(166, 22)
        Me.mnuVersion.Text = "Version"
        '
        'Viewers
        '
        Me.Viewers.Name = "Viewers"
        Me.Viewers.Size = New System.Drawing.Size(166, 22)
        Me.Viewers.Text = "Viewers"
        '
        'mnuDownload
        '
        Me.mnuDownload.Name = "mnuDownload"
        Me.mnuDownload.Size = New System.Drawing.Size(166, 22)
        Me.mnuDownload.Text = "Download"
        '
        'mnuAdmin
        '
        Me.mnuAdmin.Name = "mnuAdmin"
        Me.mnuAdmin.Size = New System.Drawing.Size(166, 22)
        Me.mnuAdmin.Text = "Admin"
        '
        'mnuSoftwareUpdate
        '
        Me.mnuSoftwareUpdate.Name = "mnuSoftwareUpdate"
        Me.mnuSoftwareUpdate.Size = New System.Drawing.Size(114, 20)
        Me.mnuSoftwareUpdate.Text = "Software Update"
        '
        'mnuLogout
        '
        Me.mnuLogout.Name = "mnuLogout"
        Me.mnuLogout.Size = New System.Drawing.Size(58, 20)
        Me.mnuLogout.Text = "Logout"
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 720)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(1362, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(0, 17)
        '
        'lblScroll
        '
        Me.lblScroll.AutoSize = True
        Me.lblScroll.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScroll.Location = New System.Drawing.Point(1, 685)
        Me.lblScroll.Name = "lblScroll"
        Me.lblScroll.Size = New System.Drawing.Size(52, 13)
        Me.lblScroll.TabIndex = 129
        Me.lblScroll.Text = "lblScroll"
        Me.lblScroll.Visible = False
        '
        'lnkFirm
        '
        Me.lnkFirm.AutoSize = True
        Me.lnkFirm.BackColor = System.Drawing.Color.Maroon
        Me.lnkFirm.DisabledLinkColor = System.Drawing.Color.White
        Me.lnkFirm.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkFirm.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkFirm.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkFirm.Location = New System.Drawing.Point(1, 665)
        Me.lnkFirm.Name = "lnkFirm"
        Me.lnkFirm.Size = New System.Drawing.Size(78, 15)
        Me.lnkFirm.TabIndex = 130
        Me.lnkFirm.TabStop = True
        Me.lnkFirm.Text = "LinkLabel1"
        '
        'lnkTime
        '
        Me.lnkTime.AutoSize = True
        Me.lnkTime.BackColor = System.Drawing.Color.Maroon
        Me.lnkTime.DisabledLinkColor = System.Drawing.Color.White
        Me.lnkTime.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lnkTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkTime.LinkColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lnkTime.Location = New System.Drawing.Point(925, 666)
        Me.lnkTime.Name = "lnkTime"
        Me.lnkTime.Size = New System.Drawing.Size(78, 15)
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
        Me.Label1.Location = New System.Drawing.Point(1, 27)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(11, 13)
        Me.Label1.TabIndex = 133
        Me.Label1.Text = "ll"
        Me.Label1.Visible = False
        '
        'TimerScroll
        '
        Me.TimerScroll.Enabled = True
        Me.TimerScroll.Interval = 15
        '
        'lblScroll1
        '
        Me.lblScroll1.AutoSize = True
        Me.lblScroll1.BackColor = System.Drawing.Color.Maroon
        Me.lblScroll1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScroll1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.lblScroll1.Location = New System.Drawing.Point(925, 684)
        Me.lblScroll1.Name = "lblScroll1"
        Me.lblScroll1.Size = New System.Drawing.Size(69, 18)
        Me.lblScroll1.TabIndex = 145
        Me.lblScroll1.Text = "lblScroll"
        Me.lblScroll1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'dtpFYear2
        '
        Me.dtpFYear2.CustomFormat = "dd-MMM-yy"
        Me.dtpFYear2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFYear2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFYear2.Location = New System.Drawing.Point(586, 599)
        Me.dtpFYear2.Name = "dtpFYear2"
        Me.dtpFYear2.Size = New System.Drawing.Size(117, 20)
        Me.dtpFYear2.TabIndex = 152
        Me.dtpFYear2.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        Me.dtpFYear2.Visible = False
        '
        'dtpFYear1
        '
        Me.dtpFYear1.CustomFormat = "dd-MMM-yy"
        Me.dtpFYear1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFYear1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFYear1.Location = New System.Drawing.Point(452, 599)
        Me.dtpFYear1.Name = "dtpFYear1"
        Me.dtpFYear1.Size = New System.Drawing.Size(115, 20)
        Me.dtpFYear1.TabIndex = 151
        Me.dtpFYear1.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        Me.dtpFYear1.Visible = False
        '
        'dtpToday
        '
        Me.dtpToday.CustomFormat = "dd-MMM-yy"
        Me.dtpToday.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToday.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToday.Location = New System.Drawing.Point(586, 557)
        Me.dtpToday.Name = "dtpToday"
        Me.dtpToday.Size = New System.Drawing.Size(117, 20)
        Me.dtpToday.TabIndex = 154
        Me.dtpToday.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        Me.dtpToday.Visible = False
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(581, 298)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(200, 147)
        Me.ListBox1.TabIndex = 1249
        Me.ListBox1.Visible = False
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
        Me.PanelExpire.TabIndex = 1251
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
        'cmdGeneral
        '
        Me.cmdGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGeneral.Location = New System.Drawing.Point(2, 175)
        Me.cmdGeneral.Name = "cmdGeneral"
        Me.cmdGeneral.Size = New System.Drawing.Size(121, 31)
        Me.cmdGeneral.TabIndex = 1261
        Me.cmdGeneral.Text = "General"
        Me.cmdGeneral.UseVisualStyleBackColor = True
        Me.cmdGeneral.Visible = False
        '
        'cmdAdmission
        '
        Me.cmdAdmission.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdmission.Location = New System.Drawing.Point(2, 25)
        Me.cmdAdmission.Name = "cmdAdmission"
        Me.cmdAdmission.Size = New System.Drawing.Size(121, 31)
        Me.cmdAdmission.TabIndex = 1253
        Me.cmdAdmission.Text = "Admission"
        Me.cmdAdmission.UseVisualStyleBackColor = True
        '
        'cmdFeeCollection
        '
        Me.cmdFeeCollection.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFeeCollection.Location = New System.Drawing.Point(2, 55)
        Me.cmdFeeCollection.Name = "cmdFeeCollection"
        Me.cmdFeeCollection.Size = New System.Drawing.Size(121, 31)
        Me.cmdFeeCollection.TabIndex = 1254
        Me.cmdFeeCollection.Text = "Fee Collection"
        Me.cmdFeeCollection.UseVisualStyleBackColor = True
        '
        'cmdProduct
        '
        Me.cmdProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdProduct.Location = New System.Drawing.Point(2, 145)
        Me.cmdProduct.Name = "cmdProduct"
        Me.cmdProduct.Size = New System.Drawing.Size(121, 31)
        Me.cmdProduct.TabIndex = 1255
        Me.cmdProduct.Text = "Product"
        Me.cmdProduct.UseVisualStyleBackColor = True
        Me.cmdProduct.Visible = False
        '
        'cmdStock
        '
        Me.cmdStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStock.Location = New System.Drawing.Point(2, 325)
        Me.cmdStock.Name = "cmdStock"
        Me.cmdStock.Size = New System.Drawing.Size(121, 31)
        Me.cmdStock.TabIndex = 1263
        Me.cmdStock.Text = "&Stock"
        Me.cmdStock.UseVisualStyleBackColor = True
        Me.cmdStock.Visible = False
        '
        'cmdDayBook
        '
        Me.cmdDayBook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDayBook.Location = New System.Drawing.Point(2, 115)
        Me.cmdDayBook.Name = "cmdDayBook"
        Me.cmdDayBook.Size = New System.Drawing.Size(121, 31)
        Me.cmdDayBook.TabIndex = 1256
        Me.cmdDayBook.Text = "Day Book"
        Me.cmdDayBook.UseVisualStyleBackColor = True
        '
        'cmdCashBook
        '
        Me.cmdCashBook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCashBook.Location = New System.Drawing.Point(2, 85)
        Me.cmdCashBook.Name = "cmdCashBook"
        Me.cmdCashBook.Size = New System.Drawing.Size(121, 31)
        Me.cmdCashBook.TabIndex = 1257
        Me.cmdCashBook.Text = "Cash Book"
        Me.cmdCashBook.UseVisualStyleBackColor = True
        '
        'cmdCreditNote
        '
        Me.cmdCreditNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCreditNote.Location = New System.Drawing.Point(2, 205)
        Me.cmdCreditNote.Name = "cmdCreditNote"
        Me.cmdCreditNote.Size = New System.Drawing.Size(121, 31)
        Me.cmdCreditNote.TabIndex = 1258
        Me.cmdCreditNote.Text = "Credit Note"
        Me.cmdCreditNote.UseVisualStyleBackColor = True
        Me.cmdCreditNote.Visible = False
        '
        'cmdDebitNote
        '
        Me.cmdDebitNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDebitNote.Location = New System.Drawing.Point(2, 235)
        Me.cmdDebitNote.Name = "cmdDebitNote"
        Me.cmdDebitNote.Size = New System.Drawing.Size(121, 31)
        Me.cmdDebitNote.TabIndex = 1259
        Me.cmdDebitNote.Text = "Debit Note"
        Me.cmdDebitNote.UseVisualStyleBackColor = True
        Me.cmdDebitNote.Visible = False
        '
        'cmdLetterHead
        '
        Me.cmdLetterHead.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLetterHead.Location = New System.Drawing.Point(2, 265)
        Me.cmdLetterHead.Name = "cmdLetterHead"
        Me.cmdLetterHead.Size = New System.Drawing.Size(121, 31)
        Me.cmdLetterHead.TabIndex = 1260
        Me.cmdLetterHead.Text = "Letter Head"
        Me.cmdLetterHead.UseVisualStyleBackColor = True
        Me.cmdLetterHead.Visible = False
        '
        'cmdUser
        '
        Me.cmdUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUser.Location = New System.Drawing.Point(2, 295)
        Me.cmdUser.Name = "cmdUser"
        Me.cmdUser.Size = New System.Drawing.Size(121, 31)
        Me.cmdUser.TabIndex = 1262
        Me.cmdUser.Text = "User"
        Me.cmdUser.UseVisualStyleBackColor = True
        Me.cmdUser.Visible = False
        '
        'cmdLedger
        '
        Me.cmdLedger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLedger.Location = New System.Drawing.Point(2, 355)
        Me.cmdLedger.Name = "cmdLedger"
        Me.cmdLedger.Size = New System.Drawing.Size(121, 31)
        Me.cmdLedger.TabIndex = 1264
        Me.cmdLedger.Text = "Ledger"
        Me.cmdLedger.UseVisualStyleBackColor = True
        Me.cmdLedger.Visible = False
        '
        'cmdOutstanding
        '
        Me.cmdOutstanding.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOutstanding.Location = New System.Drawing.Point(2, 385)
        Me.cmdOutstanding.Name = "cmdOutstanding"
        Me.cmdOutstanding.Size = New System.Drawing.Size(121, 31)
        Me.cmdOutstanding.TabIndex = 1265
        Me.cmdOutstanding.Text = "Outstanding"
        Me.cmdOutstanding.UseVisualStyleBackColor = True
        Me.cmdOutstanding.Visible = False
        '
        'cmdRegister
        '
        Me.cmdRegister.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegister.Location = New System.Drawing.Point(2, 415)
        Me.cmdRegister.Name = "cmdRegister"
        Me.cmdRegister.Size = New System.Drawing.Size(121, 31)
        Me.cmdRegister.TabIndex = 1266
        Me.cmdRegister.Text = "Register"
        Me.cmdRegister.UseVisualStyleBackColor = True
        Me.cmdRegister.Visible = False
        '
        'MDIForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.PanelExpire)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.dtpToday)
        Me.Controls.Add(Me.dtpFYear2)
        Me.Controls.Add(Me.dtpFYear1)
        Me.Controls.Add(Me.lblScroll1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lnkTime)
        Me.Controls.Add(Me.lnkFirm)
        Me.Controls.Add(Me.lblScroll)
        Me.Controls.Add(Me.MenuStrip)
        Me.Controls.Add(Me.StatusStrip)
        Me.Controls.Add(Me.cmdGeneral)
        Me.Controls.Add(Me.cmdAdmission)
        Me.Controls.Add(Me.cmdFeeCollection)
        Me.Controls.Add(Me.cmdProduct)
        Me.Controls.Add(Me.cmdStock)
        Me.Controls.Add(Me.cmdDayBook)
        Me.Controls.Add(Me.cmdCashBook)
        Me.Controls.Add(Me.cmdCreditNote)
        Me.Controls.Add(Me.cmdDebitNote)
        Me.Controls.Add(Me.cmdLetterHead)
        Me.Controls.Add(Me.cmdUser)
        Me.Controls.Add(Me.cmdLedger)
        Me.Controls.Add(Me.cmdOutstanding)
        Me.Controls.Add(Me.cmdRegister)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip
        Me.Name = "MDIForm"
        Me.Text = "Valrador Solution Limited :: VeldeTra"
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
