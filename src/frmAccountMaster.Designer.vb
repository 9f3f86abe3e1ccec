Partial Class frmAccountMaster
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAccountMaster))
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdGrid = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.txtCredit = New System.Windows.Forms.TextBox
        Me.txtDebit = New System.Windows.Forms.TextBox
        Me.txtInvNo = New System.Windows.Forms.TextBox
        Me.lblOpeningDate2 = New System.Windows.Forms.Label
        Me.lblRemarks = New System.Windows.Forms.Label
        Me.lblCredit = New System.Windows.Forms.Label
        Me.lblDebit = New System.Windows.Forms.Label
        Me.lblDueDate = New System.Windows.Forms.Label
        Me.lblDated = New System.Windows.Forms.Label
        Me.lblInvNo = New System.Windows.Forms.Label
        Me.dtpOpDate = New System.Windows.Forms.DateTimePicker
        Me.txtMobileNo = New System.Windows.Forms.TextBox
        Me.txtRefrenceBy = New System.Windows.Forms.TextBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.cboSearch = New System.Windows.Forms.ComboBox
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.gridDues = New System.Windows.Forms.DataGrid
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdModify = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.txtNameToPrint = New System.Windows.Forms.TextBox
        Me.txtAcName = New System.Windows.Forms.TextBox
        Me.cboBillingOn = New System.Windows.Forms.ComboBox
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.txtAcNo = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.lblCreditDisc = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.lblMobileNo = New System.Windows.Forms.Label
        Me.lblTINNo = New System.Windows.Forms.Label
        Me.lblCashDisc = New System.Windows.Forms.Label
        Me.lblDLNO = New System.Windows.Forms.Label
        Me.lblNameToPrint = New System.Windows.Forms.Label
        Me.lblAcName = New System.Windows.Forms.Label
        Me.lblOpeningDate = New System.Windows.Forms.Label
        Me.lblCode = New System.Windows.Forms.Label
        Me.lblBillingOn = New System.Windows.Forms.Label
        Me.lblAcNo = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.dtpGSTINDate = New System.Windows.Forms.DateTimePicker
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblPAN = New System.Windows.Forms.Label
        Me.txtPAN = New System.Windows.Forms.TextBox
        Me.lblAadhaar = New System.Windows.Forms.Label
        Me.txtAadhaar = New System.Windows.Forms.TextBox
        Me.lblStateCode = New System.Windows.Forms.Label
        Me.txtStateCode = New System.Windows.Forms.TextBox
        Me.cboState = New System.Windows.Forms.ComboBox
        Me.lblState = New System.Windows.Forms.Label
        Me.lblGSTIN = New System.Windows.Forms.Label
        Me.txtGSTIN = New System.Windows.Forms.TextBox
        Me.cboDuesAdjust = New System.Windows.Forms.ComboBox
        Me.lblDuesAdjust = New System.Windows.Forms.Label
        Me.cboMode = New System.Windows.Forms.ComboBox
        Me.lblWages = New System.Windows.Forms.Label
        Me.txtWages = New System.Windows.Forms.TextBox
        Me.lblMode = New System.Windows.Forms.Label
        Me.txtOCr = New System.Windows.Forms.TextBox
        Me.lblOCr = New System.Windows.Forms.Label
        Me.txtODr = New System.Windows.Forms.TextBox
        Me.lblODr = New System.Windows.Forms.Label
        Me.cboCreditAllow = New System.Windows.Forms.ComboBox
        Me.cboCity = New System.Windows.Forms.ComboBox
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.cmdHistory = New System.Windows.Forms.Button
        Me.txtCST = New System.Windows.Forms.TextBox
        Me.lblCSTNo = New System.Windows.Forms.Label
        Me.lblCreditAllow = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblPrefix = New System.Windows.Forms.Label
        Me.txtPrefix = New System.Windows.Forms.TextBox
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.cboStation = New System.Windows.Forms.ComboBox
        Me.lblStation = New System.Windows.Forms.Label
        Me.txtBillsForLocking = New System.Windows.Forms.TextBox
        Me.lblBillsForLocking = New System.Windows.Forms.Label
        Me.txtLockingDays = New System.Windows.Forms.TextBox
        Me.lblLockingDays = New System.Windows.Forms.Label
        Me.txtCreditDays = New System.Windows.Forms.TextBox
        Me.lblCreditDays = New System.Windows.Forms.Label
        Me.txtCreditLimit = New System.Windows.Forms.TextBox
        Me.lblCreditLimit = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblEmailId = New System.Windows.Forms.Label
        Me.txtTinNo = New System.Windows.Forms.TextBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.txtCreditDisc = New System.Windows.Forms.TextBox
        Me.txtCashDisc = New System.Windows.Forms.TextBox
        Me.txtDLNo = New System.Windows.Forms.TextBox
        Me.cboSalesMan = New System.Windows.Forms.ComboBox
        Me.lblSalesMan = New System.Windows.Forms.Label
        Me.cboGroup = New System.Windows.Forms.ComboBox
        Me.lblGroup = New System.Windows.Forms.Label
        Me.txtVehicleNo = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtContactNo = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.txtTransport = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtBank = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtLastRate = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtMarzine = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtAreaSl = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.grpHistory = New System.Windows.Forms.GroupBox
        Me.cmdOut = New System.Windows.Forms.Button
        Me.txtHistory = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtPartner = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtProprietor = New System.Windows.Forms.TextBox
        Me.txtFaxNo = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtContact3 = New System.Windows.Forms.TextBox
        Me.txtContact2 = New System.Windows.Forms.TextBox
        Me.txtPinCode = New System.Windows.Forms.TextBox
        Me.txtDistric = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cboCompany = New System.Windows.Forms.ComboBox
        Me.lblCompany = New System.Windows.Forms.Label
        Me.cmdHolds = New System.Windows.Forms.Button
        Me.dtpDueDate = New System.Windows.Forms.DateTimePicker
        Me.dtpDated = New System.Windows.Forms.DateTimePicker
        Me.dtpOpDate2 = New System.Windows.Forms.DateTimePicker
        Me.cmdOut2 = New System.Windows.Forms.Button
        Me.txt = New System.Windows.Forms.Label
        Me.gridView = New System.Windows.Forms.DataGrid
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.lblSearch = New System.Windows.Forms.Label
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PicVideoHelpline = New System.Windows.Forms.PictureBox
        Me.PicHelpline = New System.Windows.Forms.PictureBox
        Me.PicRefresh = New System.Windows.Forms.PictureBox
        Me.PicControlRoom = New System.Windows.Forms.PictureBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.cmdExcel = New System.Windows.Forms.Button
        Me.cmdExcel2 = New System.Windows.Forms.Button
        Me.cmdBulkUpdate = New System.Windows.Forms.Button
        CType(Me.gridDues, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.grpHistory.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicVideoHelpline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHelpline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(396, 11)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(54, 28)
        Me.cmdExit.TabIndex = 162
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdGrid
        '
        Me.cmdGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGrid.Location = New System.Drawing.Point(210, 11)
        Me.cmdGrid.Name = "cmdGrid"
        Me.cmdGrid.Size = New System.Drawing.Size(46, 28)
        Me.cmdGrid.TabIndex = 161
        Me.cmdGrid.TabStop = False
        Me.cmdGrid.Text = "&Grid"
        Me.cmdGrid.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(136, 11)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(66, 28)
        Me.cmdDelete.TabIndex = 160
        Me.cmdDelete.TabStop = False
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(264, 11)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(57, 28)
        Me.cmdSave.TabIndex = 159
        Me.cmdSave.TabStop = False
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(61, 11)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(68, 28)
        Me.cmdUpdate.TabIndex = 158
        Me.cmdUpdate.TabStop = False
        Me.cmdUpdate.Text = "&Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(6, 11)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(50, 28)
        Me.cmdNew.TabIndex = 521
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.White
        Me.txtRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.Location = New System.Drawing.Point(422, 27)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.ReadOnly = True
        Me.txtRemarks.Size = New System.Drawing.Size(120, 24)
        Me.txtRemarks.TabIndex = 148
        Me.txtRemarks.TabStop = False
        '
        'txtCredit
        '
        Me.txtCredit.BackColor = System.Drawing.Color.White
        Me.txtCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCredit.Location = New System.Drawing.Point(350, 27)
        Me.txtCredit.Name = "txtCredit"
        Me.txtCredit.ReadOnly = True
        Me.txtCredit.Size = New System.Drawing.Size(70, 24)
        Me.txtCredit.TabIndex = 147
        Me.txtCredit.TabStop = False
        Me.txtCredit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtDebit
        '
        Me.txtDebit.BackColor = System.Drawing.Color.White
        Me.txtDebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebit.Location = New System.Drawing.Point(277, 27)
        Me.txtDebit.Name = "txtDebit"
        Me.txtDebit.ReadOnly = True
        Me.txtDebit.Size = New System.Drawing.Size(70, 24)
        Me.txtDebit.TabIndex = 146
        Me.txtDebit.TabStop = False
        Me.txtDebit.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtInvNo
        '
        Me.txtInvNo.BackColor = System.Drawing.Color.White
        Me.txtInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvNo.Location = New System.Drawing.Point(8, 27)
        Me.txtInvNo.Name = "txtInvNo"
        Me.txtInvNo.ReadOnly = True
        Me.txtInvNo.Size = New System.Drawing.Size(75, 24)
        Me.txtInvNo.TabIndex = 143
        Me.txtInvNo.TabStop = False
        Me.txtInvNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblOpeningDate2
        '
        Me.lblOpeningDate2.AutoSize = True
        Me.lblOpeningDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpeningDate2.ForeColor = System.Drawing.Color.Green
        Me.lblOpeningDate2.Location = New System.Drawing.Point(541, 5)
        Me.lblOpeningDate2.Name = "lblOpeningDate2"
        Me.lblOpeningDate2.Size = New System.Drawing.Size(103, 16)
        Me.lblOpeningDate2.TabIndex = 139
        Me.lblOpeningDate2.Text = "Opening Date"
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.ForeColor = System.Drawing.Color.Green
        Me.lblRemarks.Location = New System.Drawing.Point(451, 5)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(70, 16)
        Me.lblRemarks.TabIndex = 138
        Me.lblRemarks.Text = "Remarks"
        '
        'lblCredit
        '
        Me.lblCredit.AutoSize = True
        Me.lblCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredit.ForeColor = System.Drawing.Color.Green
        Me.lblCredit.Location = New System.Drawing.Point(361, 5)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.Size = New System.Drawing.Size(49, 16)
        Me.lblCredit.TabIndex = 137
        Me.lblCredit.Text = "Credit"
        '
        'lblDebit
        '
        Me.lblDebit.AutoSize = True
        Me.lblDebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebit.ForeColor = System.Drawing.Color.Green
        Me.lblDebit.Location = New System.Drawing.Point(290, 5)
        Me.lblDebit.Name = "lblDebit"
        Me.lblDebit.Size = New System.Drawing.Size(45, 16)
        Me.lblDebit.TabIndex = 136
        Me.lblDebit.Text = "Debit"
        '
        'lblDueDate
        '
        Me.lblDueDate.AutoSize = True
        Me.lblDueDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDueDate.ForeColor = System.Drawing.Color.Green
        Me.lblDueDate.Location = New System.Drawing.Point(195, 5)
        Me.lblDueDate.Name = "lblDueDate"
        Me.lblDueDate.Size = New System.Drawing.Size(73, 16)
        Me.lblDueDate.TabIndex = 135
        Me.lblDueDate.Text = "Due Date"
        '
        'lblDated
        '
        Me.lblDated.AutoSize = True
        Me.lblDated.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDated.ForeColor = System.Drawing.Color.Green
        Me.lblDated.Location = New System.Drawing.Point(109, 5)
        Me.lblDated.Name = "lblDated"
        Me.lblDated.Size = New System.Drawing.Size(50, 16)
        Me.lblDated.TabIndex = 134
        Me.lblDated.Text = "Dated"
        '
        'lblInvNo
        '
        Me.lblInvNo.AutoSize = True
        Me.lblInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvNo.ForeColor = System.Drawing.Color.Green
        Me.lblInvNo.Location = New System.Drawing.Point(20, 5)
        Me.lblInvNo.Name = "lblInvNo"
        Me.lblInvNo.Size = New System.Drawing.Size(52, 16)
        Me.lblInvNo.TabIndex = 133
        Me.lblInvNo.Text = "Inv No"
        '
        'dtpOpDate
        '
        Me.dtpOpDate.CustomFormat = "dd-MMM-yy"
        Me.dtpOpDate.Enabled = False
        Me.dtpOpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOpDate.Location = New System.Drawing.Point(725, 303)
        Me.dtpOpDate.Name = "dtpOpDate"
        Me.dtpOpDate.Size = New System.Drawing.Size(108, 22)
        Me.dtpOpDate.TabIndex = 132
        Me.dtpOpDate.TabStop = False
        Me.dtpOpDate.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'txtMobileNo
        '
        Me.txtMobileNo.BackColor = System.Drawing.Color.White
        Me.txtMobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo.Location = New System.Drawing.Point(119, 108)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.ReadOnly = True
        Me.txtMobileNo.Size = New System.Drawing.Size(227, 24)
        Me.txtMobileNo.TabIndex = 131
        Me.txtMobileNo.TabStop = False
        '
        'txtRefrenceBy
        '
        Me.txtRefrenceBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRefrenceBy.Location = New System.Drawing.Point(1104, 250)
        Me.txtRefrenceBy.Name = "txtRefrenceBy"
        Me.txtRefrenceBy.Size = New System.Drawing.Size(111, 22)
        Me.txtRefrenceBy.TabIndex = 130
        Me.txtRefrenceBy.Visible = False
        '
        'txtAddress2
        '
        Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(1091, 12)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(123, 22)
        Me.txtAddress2.TabIndex = 129
        Me.txtAddress2.Visible = False
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.Color.White
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(119, 82)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.Size = New System.Drawing.Size(227, 24)
        Me.txtAddress1.TabIndex = 128
        Me.txtAddress1.TabStop = False
        '
        'cboSearch
        '
        Me.cboSearch.DropDownHeight = 220
        Me.cboSearch.DropDownWidth = 300
        Me.cboSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.IntegralHeight = False
        Me.cboSearch.Location = New System.Drawing.Point(566, 378)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(372, 26)
        Me.cboSearch.TabIndex = 168
        Me.cboSearch.TabStop = False
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(775, 144)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(65, 32)
        Me.cmdCancel.TabIndex = 166
        Me.cmdCancel.TabStop = False
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'gridDues
        '
        Me.gridDues.BackColor = System.Drawing.SystemColors.Control
        Me.gridDues.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridDues.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridDues.CaptionVisible = False
        Me.gridDues.DataMember = ""
        Me.gridDues.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridDues.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridDues.Location = New System.Drawing.Point(6, 54)
        Me.gridDues.Name = "gridDues"
        Me.gridDues.PreferredRowHeight = 30
        Me.gridDues.ReadOnly = True
        Me.gridDues.RowHeadersVisible = False
        Me.gridDues.RowHeaderWidth = 15
        Me.gridDues.Size = New System.Drawing.Size(763, 161)
        Me.gridDues.TabIndex = 2500
        '
        'cmdAdd
        '
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(775, 63)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(65, 35)
        Me.cmdAdd.TabIndex = 0
        Me.cmdAdd.TabStop = False
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdModify.Location = New System.Drawing.Point(775, 104)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(65, 34)
        Me.cmdModify.TabIndex = 165
        Me.cmdModify.TabStop = False
        Me.cmdModify.Text = "&Modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.Enabled = False
        Me.cmdOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(775, 8)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(65, 36)
        Me.cmdOk.TabIndex = 522
        Me.cmdOk.TabStop = False
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'txtNameToPrint
        '
        Me.txtNameToPrint.BackColor = System.Drawing.Color.White
        Me.txtNameToPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameToPrint.Location = New System.Drawing.Point(504, 33)
        Me.txtNameToPrint.Name = "txtNameToPrint"
        Me.txtNameToPrint.ReadOnly = True
        Me.txtNameToPrint.Size = New System.Drawing.Size(182, 24)
        Me.txtNameToPrint.TabIndex = 120
        Me.txtNameToPrint.TabStop = False
        '
        'txtAcName
        '
        Me.txtAcName.BackColor = System.Drawing.Color.White
        Me.txtAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcName.Location = New System.Drawing.Point(119, 56)
        Me.txtAcName.Name = "txtAcName"
        Me.txtAcName.ReadOnly = True
        Me.txtAcName.Size = New System.Drawing.Size(227, 24)
        Me.txtAcName.TabIndex = 119
        Me.txtAcName.TabStop = False
        '
        'cboBillingOn
        '
        Me.cboBillingOn.BackColor = System.Drawing.Color.White
        Me.cboBillingOn.DropDownHeight = 200
        Me.cboBillingOn.Enabled = False
        Me.cboBillingOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboBillingOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBillingOn.FormattingEnabled = True
        Me.cboBillingOn.IntegralHeight = False
        Me.cboBillingOn.Location = New System.Drawing.Point(697, 4)
        Me.cboBillingOn.Name = "cboBillingOn"
        Me.cboBillingOn.Size = New System.Drawing.Size(128, 26)
        Me.cboBillingOn.TabIndex = 118
        Me.cboBillingOn.TabStop = False
        '
        'txtCode
        '
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(65, 219)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(40, 22)
        Me.txtCode.TabIndex = 116
        Me.txtCode.Visible = False
        '
        'txtAcNo
        '
        Me.txtAcNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAcNo.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtAcNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcNo.Location = New System.Drawing.Point(120, 4)
        Me.txtAcNo.Name = "txtAcNo"
        Me.txtAcNo.ReadOnly = True
        Me.txtAcNo.Size = New System.Drawing.Size(227, 17)
        Me.txtAcNo.TabIndex = 115
        Me.txtAcNo.TabStop = False
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAddress.Location = New System.Drawing.Point(17, 84)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(66, 16)
        Me.lblAddress.TabIndex = 114
        Me.lblAddress.Text = "Address"
        '
        'lblCreditDisc
        '
        Me.lblCreditDisc.AutoSize = True
        Me.lblCreditDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditDisc.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCreditDisc.Location = New System.Drawing.Point(612, 145)
        Me.lblCreditDisc.Name = "lblCreditDisc"
        Me.lblCreditDisc.Size = New System.Drawing.Size(84, 16)
        Me.lblCreditDisc.TabIndex = 111
        Me.lblCreditDisc.Text = "Credit Disc"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(12, 65)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(65, 16)
        Me.Label19.TabIndex = 110
        Me.Label19.Text = "Pincode"
        Me.Label19.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label18.Location = New System.Drawing.Point(997, 253)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(93, 16)
        Me.Label18.TabIndex = 109
        Me.Label18.Text = "Refrence By"
        Me.Label18.Visible = False
        '
        'lblMobileNo
        '
        Me.lblMobileNo.AutoSize = True
        Me.lblMobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobileNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMobileNo.Location = New System.Drawing.Point(17, 110)
        Me.lblMobileNo.Name = "lblMobileNo"
        Me.lblMobileNo.Size = New System.Drawing.Size(83, 16)
        Me.lblMobileNo.TabIndex = 108
        Me.lblMobileNo.Text = "Mobile No."
        '
        'lblTINNo
        '
        Me.lblTINNo.AutoSize = True
        Me.lblTINNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTINNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTINNo.Location = New System.Drawing.Point(17, 291)
        Me.lblTINNo.Name = "lblTINNo"
        Me.lblTINNo.Size = New System.Drawing.Size(57, 16)
        Me.lblTINNo.TabIndex = 107
        Me.lblTINNo.Text = "TIN No"
        '
        'lblCashDisc
        '
        Me.lblCashDisc.AutoSize = True
        Me.lblCashDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCashDisc.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCashDisc.Location = New System.Drawing.Point(369, 145)
        Me.lblCashDisc.Name = "lblCashDisc"
        Me.lblCashDisc.Size = New System.Drawing.Size(78, 16)
        Me.lblCashDisc.TabIndex = 105
        Me.lblCashDisc.Text = "Cash Disc"
        '
        'lblDLNO
        '
        Me.lblDLNO.AutoSize = True
        Me.lblDLNO.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDLNO.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDLNO.Location = New System.Drawing.Point(17, 162)
        Me.lblDLNO.Name = "lblDLNO"
        Me.lblDLNO.Size = New System.Drawing.Size(51, 16)
        Me.lblDLNO.TabIndex = 104
        Me.lblDLNO.Text = "DL No"
        '
        'lblNameToPrint
        '
        Me.lblNameToPrint.AutoSize = True
        Me.lblNameToPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNameToPrint.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblNameToPrint.Location = New System.Drawing.Point(369, 35)
        Me.lblNameToPrint.Name = "lblNameToPrint"
        Me.lblNameToPrint.Size = New System.Drawing.Size(107, 16)
        Me.lblNameToPrint.TabIndex = 102
        Me.lblNameToPrint.Text = "Name To Print"
        '
        'lblAcName
        '
        Me.lblAcName.AutoSize = True
        Me.lblAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAcName.Location = New System.Drawing.Point(17, 58)
        Me.lblAcName.Name = "lblAcName"
        Me.lblAcName.Size = New System.Drawing.Size(76, 16)
        Me.lblAcName.TabIndex = 98
        Me.lblAcName.Text = "A/c Name"
        '
        'lblOpeningDate
        '
        Me.lblOpeningDate.AutoSize = True
        Me.lblOpeningDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpeningDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblOpeningDate.Location = New System.Drawing.Point(612, 303)
        Me.lblOpeningDate.Name = "lblOpeningDate"
        Me.lblOpeningDate.Size = New System.Drawing.Size(103, 16)
        Me.lblOpeningDate.TabIndex = 97
        Me.lblOpeningDate.Text = "Opening Date"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.Location = New System.Drawing.Point(23, 220)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(45, 16)
        Me.lblCode.TabIndex = 96
        Me.lblCode.Text = "Code"
        Me.lblCode.Visible = False
        '
        'lblBillingOn
        '
        Me.lblBillingOn.AutoSize = True
        Me.lblBillingOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillingOn.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBillingOn.Location = New System.Drawing.Point(612, 4)
        Me.lblBillingOn.Name = "lblBillingOn"
        Me.lblBillingOn.Size = New System.Drawing.Size(74, 16)
        Me.lblBillingOn.TabIndex = 95
        Me.lblBillingOn.Text = "Billing On"
        '
        'lblAcNo
        '
        Me.lblAcNo.AutoSize = True
        Me.lblAcNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAcNo.Location = New System.Drawing.Point(17, 6)
        Me.lblAcNo.Name = "lblAcNo"
        Me.lblAcNo.Size = New System.Drawing.Size(59, 16)
        Me.lblAcNo.TabIndex = 94
        Me.lblAcNo.Text = "A/c No."
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.dtpGSTINDate)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblPAN)
        Me.Panel1.Controls.Add(Me.txtPAN)
        Me.Panel1.Controls.Add(Me.lblAadhaar)
        Me.Panel1.Controls.Add(Me.txtAadhaar)
        Me.Panel1.Controls.Add(Me.lblStateCode)
        Me.Panel1.Controls.Add(Me.txtStateCode)
        Me.Panel1.Controls.Add(Me.cboState)
        Me.Panel1.Controls.Add(Me.lblState)
        Me.Panel1.Controls.Add(Me.lblGSTIN)
        Me.Panel1.Controls.Add(Me.txtGSTIN)
        Me.Panel1.Controls.Add(Me.cboDuesAdjust)
        Me.Panel1.Controls.Add(Me.lblDuesAdjust)
        Me.Panel1.Controls.Add(Me.cboMode)
        Me.Panel1.Controls.Add(Me.lblWages)
        Me.Panel1.Controls.Add(Me.txtWages)
        Me.Panel1.Controls.Add(Me.lblMode)
        Me.Panel1.Controls.Add(Me.txtOCr)
        Me.Panel1.Controls.Add(Me.lblOCr)
        Me.Panel1.Controls.Add(Me.txtODr)
        Me.Panel1.Controls.Add(Me.lblODr)
        Me.Panel1.Controls.Add(Me.cboCreditAllow)
        Me.Panel1.Controls.Add(Me.cboCity)
        Me.Panel1.Controls.Add(Me.cboType)
        Me.Panel1.Controls.Add(Me.cmdHistory)
        Me.Panel1.Controls.Add(Me.txtCST)
        Me.Panel1.Controls.Add(Me.txtAcNo)
        Me.Panel1.Controls.Add(Me.txtAcName)
        Me.Panel1.Controls.Add(Me.cboBillingOn)
        Me.Panel1.Controls.Add(Me.lblCSTNo)
        Me.Panel1.Controls.Add(Me.lblCreditAllow)
        Me.Panel1.Controls.Add(Me.lblStatus)
        Me.Panel1.Controls.Add(Me.lblPrefix)
        Me.Panel1.Controls.Add(Me.txtPrefix)
        Me.Panel1.Controls.Add(Me.lblAddress)
        Me.Panel1.Controls.Add(Me.lblBillingOn)
        Me.Panel1.Controls.Add(Me.lblDLNO)
        Me.Panel1.Controls.Add(Me.cboStatus)
        Me.Panel1.Controls.Add(Me.cboStation)
        Me.Panel1.Controls.Add(Me.lblTINNo)
        Me.Panel1.Controls.Add(Me.lblAcNo)
        Me.Panel1.Controls.Add(Me.lblStation)
        Me.Panel1.Controls.Add(Me.txtNameToPrint)
        Me.Panel1.Controls.Add(Me.lblAcName)
        Me.Panel1.Controls.Add(Me.txtBillsForLocking)
        Me.Panel1.Controls.Add(Me.lblBillsForLocking)
        Me.Panel1.Controls.Add(Me.txtLockingDays)
        Me.Panel1.Controls.Add(Me.lblLockingDays)
        Me.Panel1.Controls.Add(Me.txtCreditDays)
        Me.Panel1.Controls.Add(Me.lblCreditDays)
        Me.Panel1.Controls.Add(Me.txtCreditLimit)
        Me.Panel1.Controls.Add(Me.lblCreditLimit)
        Me.Panel1.Controls.Add(Me.txtEmail)
        Me.Panel1.Controls.Add(Me.lblEmailId)
        Me.Panel1.Controls.Add(Me.txtTinNo)
        Me.Panel1.Controls.Add(Me.lblCity)
        Me.Panel1.Controls.Add(Me.dtpOpDate)
        Me.Panel1.Controls.Add(Me.txtCreditDisc)
        Me.Panel1.Controls.Add(Me.txtCashDisc)
        Me.Panel1.Controls.Add(Me.txtDLNo)
        Me.Panel1.Controls.Add(Me.cboSalesMan)
        Me.Panel1.Controls.Add(Me.lblSalesMan)
        Me.Panel1.Controls.Add(Me.cboGroup)
        Me.Panel1.Controls.Add(Me.lblGroup)
        Me.Panel1.Controls.Add(Me.lblNameToPrint)
        Me.Panel1.Controls.Add(Me.lblCashDisc)
        Me.Panel1.Controls.Add(Me.lblCreditDisc)
        Me.Panel1.Controls.Add(Me.txtAddress1)
        Me.Panel1.Controls.Add(Me.lblMobileNo)
        Me.Panel1.Controls.Add(Me.txtMobileNo)
        Me.Panel1.Controls.Add(Me.lblOpeningDate)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(133, 35)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(836, 342)
        Me.Panel1.TabIndex = 113
        '
        'dtpGSTINDate
        '
        Me.dtpGSTINDate.CustomFormat = "dd-MMM-yy"
        Me.dtpGSTINDate.Enabled = False
        Me.dtpGSTINDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpGSTINDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpGSTINDate.Location = New System.Drawing.Point(263, 186)
        Me.dtpGSTINDate.Name = "dtpGSTINDate"
        Me.dtpGSTINDate.Size = New System.Drawing.Size(108, 22)
        Me.dtpGSTINDate.TabIndex = 1217
        Me.dtpGSTINDate.TabStop = False
        Me.dtpGSTINDate.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(67, 217)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 16)
        Me.Label4.TabIndex = 1216
        Me.Label4.Text = "*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(96, 62)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 16)
        Me.Label3.TabIndex = 1215
        Me.Label3.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(69, 37)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 16)
        Me.Label2.TabIndex = 1214
        Me.Label2.Text = "*"
        '
        'lblPAN
        '
        Me.lblPAN.AutoSize = True
        Me.lblPAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPAN.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblPAN.Location = New System.Drawing.Point(18, 265)
        Me.lblPAN.Name = "lblPAN"
        Me.lblPAN.Size = New System.Drawing.Size(67, 16)
        Me.lblPAN.TabIndex = 576
        Me.lblPAN.Text = "PAN No."
        '
        'txtPAN
        '
        Me.txtPAN.BackColor = System.Drawing.Color.White
        Me.txtPAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAN.Location = New System.Drawing.Point(119, 264)
        Me.txtPAN.Name = "txtPAN"
        Me.txtPAN.ReadOnly = True
        Me.txtPAN.Size = New System.Drawing.Size(228, 24)
        Me.txtPAN.TabIndex = 577
        Me.txtPAN.TabStop = False
        '
        'lblAadhaar
        '
        Me.lblAadhaar.AutoSize = True
        Me.lblAadhaar.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAadhaar.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblAadhaar.Location = New System.Drawing.Point(17, 239)
        Me.lblAadhaar.Name = "lblAadhaar"
        Me.lblAadhaar.Size = New System.Drawing.Size(67, 16)
        Me.lblAadhaar.TabIndex = 574
        Me.lblAadhaar.Text = "Aadhaar"
        '
        'txtAadhaar
        '
        Me.txtAadhaar.BackColor = System.Drawing.Color.White
        Me.txtAadhaar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAadhaar.Location = New System.Drawing.Point(119, 238)
        Me.txtAadhaar.Name = "txtAadhaar"
        Me.txtAadhaar.ReadOnly = True
        Me.txtAadhaar.Size = New System.Drawing.Size(228, 24)
        Me.txtAadhaar.TabIndex = 575
        Me.txtAadhaar.TabStop = False
        '
        'lblStateCode
        '
        Me.lblStateCode.AutoSize = True
        Me.lblStateCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStateCode.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblStateCode.Location = New System.Drawing.Point(228, 215)
        Me.lblStateCode.Name = "lblStateCode"
        Me.lblStateCode.Size = New System.Drawing.Size(85, 16)
        Me.lblStateCode.TabIndex = 572
        Me.lblStateCode.Text = "State Code"
        '
        'txtStateCode
        '
        Me.txtStateCode.BackColor = System.Drawing.Color.White
        Me.txtStateCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateCode.Location = New System.Drawing.Point(314, 212)
        Me.txtStateCode.Name = "txtStateCode"
        Me.txtStateCode.ReadOnly = True
        Me.txtStateCode.Size = New System.Drawing.Size(32, 24)
        Me.txtStateCode.TabIndex = 573
        Me.txtStateCode.TabStop = False
        '
        'cboState
        '
        Me.cboState.BackColor = System.Drawing.Color.White
        Me.cboState.DropDownHeight = 200
        Me.cboState.DropDownWidth = 300
        Me.cboState.Enabled = False
        Me.cboState.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboState.FormattingEnabled = True
        Me.cboState.IntegralHeight = False
        Me.cboState.Location = New System.Drawing.Point(119, 212)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(106, 26)
        Me.cboState.TabIndex = 571
        Me.cboState.TabStop = False
        '
        'lblState
        '
        Me.lblState.AutoSize = True
        Me.lblState.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblState.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblState.Location = New System.Drawing.Point(17, 214)
        Me.lblState.Name = "lblState"
        Me.lblState.Size = New System.Drawing.Size(44, 16)
        Me.lblState.TabIndex = 570
        Me.lblState.Text = "State"
        '
        'lblGSTIN
        '
        Me.lblGSTIN.AutoSize = True
        Me.lblGSTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGSTIN.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblGSTIN.Location = New System.Drawing.Point(17, 188)
        Me.lblGSTIN.Name = "lblGSTIN"
        Me.lblGSTIN.Size = New System.Drawing.Size(54, 16)
        Me.lblGSTIN.TabIndex = 568
        Me.lblGSTIN.Text = "GSTIN"
        '
        'txtGSTIN
        '
        Me.txtGSTIN.BackColor = System.Drawing.Color.White
        Me.txtGSTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSTIN.Location = New System.Drawing.Point(119, 186)
        Me.txtGSTIN.Name = "txtGSTIN"
        Me.txtGSTIN.ReadOnly = True
        Me.txtGSTIN.Size = New System.Drawing.Size(142, 24)
        Me.txtGSTIN.TabIndex = 569
        Me.txtGSTIN.TabStop = False
        '
        'cboDuesAdjust
        '
        Me.cboDuesAdjust.BackColor = System.Drawing.Color.White
        Me.cboDuesAdjust.DropDownHeight = 200
        Me.cboDuesAdjust.Enabled = False
        Me.cboDuesAdjust.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboDuesAdjust.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDuesAdjust.FormattingEnabled = True
        Me.cboDuesAdjust.IntegralHeight = False
        Me.cboDuesAdjust.Items.AddRange(New Object() {"Auto", "Manual"})
        Me.cboDuesAdjust.Location = New System.Drawing.Point(725, 169)
        Me.cboDuesAdjust.Name = "cboDuesAdjust"
        Me.cboDuesAdjust.Size = New System.Drawing.Size(108, 26)
        Me.cboDuesAdjust.TabIndex = 567
        Me.cboDuesAdjust.TabStop = False
        Me.cboDuesAdjust.Text = "Auto"
        '
        'lblDuesAdjust
        '
        Me.lblDuesAdjust.AutoSize = True
        Me.lblDuesAdjust.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDuesAdjust.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDuesAdjust.Location = New System.Drawing.Point(612, 171)
        Me.lblDuesAdjust.Name = "lblDuesAdjust"
        Me.lblDuesAdjust.Size = New System.Drawing.Size(91, 16)
        Me.lblDuesAdjust.TabIndex = 566
        Me.lblDuesAdjust.Text = "Dues Adjust"
        '
        'cboMode
        '
        Me.cboMode.BackColor = System.Drawing.Color.White
        Me.cboMode.DropDownHeight = 200
        Me.cboMode.Enabled = False
        Me.cboMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMode.FormattingEnabled = True
        Me.cboMode.IntegralHeight = False
        Me.cboMode.Items.AddRange(New Object() {"None", "Daily", "Monthly"})
        Me.cboMode.Location = New System.Drawing.Point(725, 197)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(108, 26)
        Me.cboMode.TabIndex = 565
        Me.cboMode.TabStop = False
        Me.cboMode.Visible = False
        '
        'lblWages
        '
        Me.lblWages.AutoSize = True
        Me.lblWages.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWages.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblWages.Location = New System.Drawing.Point(612, 225)
        Me.lblWages.Name = "lblWages"
        Me.lblWages.Size = New System.Drawing.Size(53, 16)
        Me.lblWages.TabIndex = 564
        Me.lblWages.Text = "Salary"
        Me.lblWages.Visible = False
        '
        'txtWages
        '
        Me.txtWages.BackColor = System.Drawing.Color.White
        Me.txtWages.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWages.Location = New System.Drawing.Point(725, 223)
        Me.txtWages.Name = "txtWages"
        Me.txtWages.ReadOnly = True
        Me.txtWages.Size = New System.Drawing.Size(108, 24)
        Me.txtWages.TabIndex = 563
        Me.txtWages.TabStop = False
        Me.txtWages.Visible = False
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMode.Location = New System.Drawing.Point(612, 199)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(47, 16)
        Me.lblMode.TabIndex = 562
        Me.lblMode.Text = "Mode"
        Me.lblMode.Visible = False
        '
        'txtOCr
        '
        Me.txtOCr.BackColor = System.Drawing.Color.White
        Me.txtOCr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCr.Location = New System.Drawing.Point(725, 274)
        Me.txtOCr.Name = "txtOCr"
        Me.txtOCr.ReadOnly = True
        Me.txtOCr.Size = New System.Drawing.Size(108, 24)
        Me.txtOCr.TabIndex = 561
        Me.txtOCr.TabStop = False
        '
        'lblOCr
        '
        Me.lblOCr.AutoSize = True
        Me.lblOCr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOCr.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblOCr.Location = New System.Drawing.Point(612, 276)
        Me.lblOCr.Name = "lblOCr"
        Me.lblOCr.Size = New System.Drawing.Size(111, 16)
        Me.lblOCr.TabIndex = 560
        Me.lblOCr.Text = "Opening Credit"
        '
        'txtODr
        '
        Me.txtODr.BackColor = System.Drawing.Color.White
        Me.txtODr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtODr.Location = New System.Drawing.Point(725, 249)
        Me.txtODr.Name = "txtODr"
        Me.txtODr.ReadOnly = True
        Me.txtODr.Size = New System.Drawing.Size(108, 24)
        Me.txtODr.TabIndex = 559
        Me.txtODr.TabStop = False
        '
        'lblODr
        '
        Me.lblODr.AutoSize = True
        Me.lblODr.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblODr.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblODr.Location = New System.Drawing.Point(612, 251)
        Me.lblODr.Name = "lblODr"
        Me.lblODr.Size = New System.Drawing.Size(107, 16)
        Me.lblODr.TabIndex = 558
        Me.lblODr.Text = "Opening Debit"
        '
        'cboCreditAllow
        '
        Me.cboCreditAllow.BackColor = System.Drawing.Color.White
        Me.cboCreditAllow.DropDownHeight = 200
        Me.cboCreditAllow.Enabled = False
        Me.cboCreditAllow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCreditAllow.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCreditAllow.FormattingEnabled = True
        Me.cboCreditAllow.IntegralHeight = False
        Me.cboCreditAllow.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboCreditAllow.Location = New System.Drawing.Point(504, 169)
        Me.cboCreditAllow.Name = "cboCreditAllow"
        Me.cboCreditAllow.Size = New System.Drawing.Size(103, 26)
        Me.cboCreditAllow.TabIndex = 557
        Me.cboCreditAllow.TabStop = False
        '
        'cboCity
        '
        Me.cboCity.BackColor = System.Drawing.Color.White
        Me.cboCity.DropDownHeight = 200
        Me.cboCity.Enabled = False
        Me.cboCity.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCity.FormattingEnabled = True
        Me.cboCity.IntegralHeight = False
        Me.cboCity.Location = New System.Drawing.Point(504, 59)
        Me.cboCity.Name = "cboCity"
        Me.cboCity.Size = New System.Drawing.Size(182, 26)
        Me.cboCity.TabIndex = 556
        Me.cboCity.TabStop = False
        '
        'cboType
        '
        Me.cboType.BackColor = System.Drawing.Color.White
        Me.cboType.DropDownHeight = 200
        Me.cboType.Enabled = False
        Me.cboType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboType.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.FormattingEnabled = True
        Me.cboType.IntegralHeight = False
        Me.cboType.Items.AddRange(New Object() {"M/s", "Dr."})
        Me.cboType.Location = New System.Drawing.Point(697, 33)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(73, 26)
        Me.cboType.TabIndex = 549
        Me.cboType.TabStop = False
        '
        'cmdHistory
        '
        Me.cmdHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHistory.Location = New System.Drawing.Point(784, 59)
        Me.cmdHistory.Name = "cmdHistory"
        Me.cmdHistory.Size = New System.Drawing.Size(24, 22)
        Me.cmdHistory.TabIndex = 169
        Me.cmdHistory.Text = "&H"
        Me.cmdHistory.UseVisualStyleBackColor = True
        Me.cmdHistory.Visible = False
        '
        'txtCST
        '
        Me.txtCST.BackColor = System.Drawing.Color.White
        Me.txtCST.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCST.Location = New System.Drawing.Point(119, 315)
        Me.txtCST.Name = "txtCST"
        Me.txtCST.ReadOnly = True
        Me.txtCST.Size = New System.Drawing.Size(227, 24)
        Me.txtCST.TabIndex = 168
        Me.txtCST.TabStop = False
        '
        'lblCSTNo
        '
        Me.lblCSTNo.AutoSize = True
        Me.lblCSTNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSTNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCSTNo.Location = New System.Drawing.Point(17, 317)
        Me.lblCSTNo.Name = "lblCSTNo"
        Me.lblCSTNo.Size = New System.Drawing.Size(62, 16)
        Me.lblCSTNo.TabIndex = 167
        Me.lblCSTNo.Text = "CST No"
        '
        'lblCreditAllow
        '
        Me.lblCreditAllow.AutoSize = True
        Me.lblCreditAllow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditAllow.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCreditAllow.Location = New System.Drawing.Point(369, 171)
        Me.lblCreditAllow.Name = "lblCreditAllow"
        Me.lblCreditAllow.Size = New System.Drawing.Size(90, 16)
        Me.lblCreditAllow.TabIndex = 165
        Me.lblCreditAllow.Text = "Credit Allow"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblStatus.Location = New System.Drawing.Point(370, 303)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(51, 16)
        Me.lblStatus.TabIndex = 99
        Me.lblStatus.Text = "Status"
        '
        'lblPrefix
        '
        Me.lblPrefix.AutoSize = True
        Me.lblPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrefix.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPrefix.Location = New System.Drawing.Point(369, 6)
        Me.lblPrefix.Name = "lblPrefix"
        Me.lblPrefix.Size = New System.Drawing.Size(47, 16)
        Me.lblPrefix.TabIndex = 547
        Me.lblPrefix.Text = "Prefix"
        '
        'txtPrefix
        '
        Me.txtPrefix.BackColor = System.Drawing.Color.White
        Me.txtPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefix.Location = New System.Drawing.Point(504, 4)
        Me.txtPrefix.MaxLength = 4
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.ReadOnly = True
        Me.txtPrefix.Size = New System.Drawing.Size(95, 24)
        Me.txtPrefix.TabIndex = 548
        Me.txtPrefix.TabStop = False
        '
        'cboStatus
        '
        Me.cboStatus.BackColor = System.Drawing.Color.White
        Me.cboStatus.DropDownHeight = 200
        Me.cboStatus.Enabled = False
        Me.cboStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.IntegralHeight = False
        Me.cboStatus.Items.AddRange(New Object() {"Show", "Close", "Hide"})
        Me.cboStatus.Location = New System.Drawing.Point(504, 301)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(95, 26)
        Me.cboStatus.TabIndex = 117
        Me.cboStatus.TabStop = False
        '
        'cboStation
        '
        Me.cboStation.BackColor = System.Drawing.Color.White
        Me.cboStation.DropDownHeight = 200
        Me.cboStation.Enabled = False
        Me.cboStation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboStation.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStation.FormattingEnabled = True
        Me.cboStation.IntegralHeight = False
        Me.cboStation.Location = New System.Drawing.Point(504, 88)
        Me.cboStation.Name = "cboStation"
        Me.cboStation.Size = New System.Drawing.Size(182, 26)
        Me.cboStation.TabIndex = 159
        Me.cboStation.TabStop = False
        '
        'lblStation
        '
        Me.lblStation.AutoSize = True
        Me.lblStation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStation.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblStation.Location = New System.Drawing.Point(369, 90)
        Me.lblStation.Name = "lblStation"
        Me.lblStation.Size = New System.Drawing.Size(56, 16)
        Me.lblStation.TabIndex = 158
        Me.lblStation.Text = "Station"
        '
        'txtBillsForLocking
        '
        Me.txtBillsForLocking.BackColor = System.Drawing.Color.White
        Me.txtBillsForLocking.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillsForLocking.Location = New System.Drawing.Point(504, 275)
        Me.txtBillsForLocking.MaxLength = 1
        Me.txtBillsForLocking.Name = "txtBillsForLocking"
        Me.txtBillsForLocking.ReadOnly = True
        Me.txtBillsForLocking.Size = New System.Drawing.Size(103, 24)
        Me.txtBillsForLocking.TabIndex = 149
        Me.txtBillsForLocking.TabStop = False
        '
        'lblBillsForLocking
        '
        Me.lblBillsForLocking.AutoSize = True
        Me.lblBillsForLocking.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBillsForLocking.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBillsForLocking.Location = New System.Drawing.Point(370, 277)
        Me.lblBillsForLocking.Name = "lblBillsForLocking"
        Me.lblBillsForLocking.Size = New System.Drawing.Size(123, 16)
        Me.lblBillsForLocking.TabIndex = 148
        Me.lblBillsForLocking.Text = "Bills For Locking"
        '
        'txtLockingDays
        '
        Me.txtLockingDays.BackColor = System.Drawing.Color.White
        Me.txtLockingDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLockingDays.Location = New System.Drawing.Point(504, 249)
        Me.txtLockingDays.Name = "txtLockingDays"
        Me.txtLockingDays.ReadOnly = True
        Me.txtLockingDays.Size = New System.Drawing.Size(104, 24)
        Me.txtLockingDays.TabIndex = 147
        Me.txtLockingDays.TabStop = False
        '
        'lblLockingDays
        '
        Me.lblLockingDays.AutoSize = True
        Me.lblLockingDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLockingDays.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblLockingDays.Location = New System.Drawing.Point(370, 251)
        Me.lblLockingDays.Name = "lblLockingDays"
        Me.lblLockingDays.Size = New System.Drawing.Size(102, 16)
        Me.lblLockingDays.TabIndex = 146
        Me.lblLockingDays.Text = "Locking Days"
        '
        'txtCreditDays
        '
        Me.txtCreditDays.BackColor = System.Drawing.Color.White
        Me.txtCreditDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditDays.Location = New System.Drawing.Point(504, 197)
        Me.txtCreditDays.Name = "txtCreditDays"
        Me.txtCreditDays.ReadOnly = True
        Me.txtCreditDays.Size = New System.Drawing.Size(103, 24)
        Me.txtCreditDays.TabIndex = 145
        Me.txtCreditDays.TabStop = False
        '
        'lblCreditDays
        '
        Me.lblCreditDays.AutoSize = True
        Me.lblCreditDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditDays.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCreditDays.Location = New System.Drawing.Point(370, 199)
        Me.lblCreditDays.Name = "lblCreditDays"
        Me.lblCreditDays.Size = New System.Drawing.Size(89, 16)
        Me.lblCreditDays.TabIndex = 144
        Me.lblCreditDays.Text = "Credit Days"
        '
        'txtCreditLimit
        '
        Me.txtCreditLimit.BackColor = System.Drawing.Color.White
        Me.txtCreditLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditLimit.Location = New System.Drawing.Point(504, 223)
        Me.txtCreditLimit.Name = "txtCreditLimit"
        Me.txtCreditLimit.ReadOnly = True
        Me.txtCreditLimit.Size = New System.Drawing.Size(104, 24)
        Me.txtCreditLimit.TabIndex = 143
        Me.txtCreditLimit.TabStop = False
        '
        'lblCreditLimit
        '
        Me.lblCreditLimit.AutoSize = True
        Me.lblCreditLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCreditLimit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCreditLimit.Location = New System.Drawing.Point(370, 225)
        Me.lblCreditLimit.Name = "lblCreditLimit"
        Me.lblCreditLimit.Size = New System.Drawing.Size(85, 16)
        Me.lblCreditLimit.TabIndex = 142
        Me.lblCreditLimit.Text = "Credit Limit"
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(119, 134)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.Size = New System.Drawing.Size(227, 24)
        Me.txtEmail.TabIndex = 141
        Me.txtEmail.TabStop = False
        '
        'lblEmailId
        '
        Me.lblEmailId.AutoSize = True
        Me.lblEmailId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmailId.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEmailId.Location = New System.Drawing.Point(17, 136)
        Me.lblEmailId.Name = "lblEmailId"
        Me.lblEmailId.Size = New System.Drawing.Size(52, 16)
        Me.lblEmailId.TabIndex = 140
        Me.lblEmailId.Text = "E-Mail"
        '
        'txtTinNo
        '
        Me.txtTinNo.BackColor = System.Drawing.Color.White
        Me.txtTinNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTinNo.Location = New System.Drawing.Point(119, 289)
        Me.txtTinNo.MaxLength = 11
        Me.txtTinNo.Name = "txtTinNo"
        Me.txtTinNo.ReadOnly = True
        Me.txtTinNo.Size = New System.Drawing.Size(227, 24)
        Me.txtTinNo.TabIndex = 123
        Me.txtTinNo.TabStop = False
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCity.Location = New System.Drawing.Point(369, 61)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(34, 16)
        Me.lblCity.TabIndex = 130
        Me.lblCity.Text = "City"
        '
        'txtCreditDisc
        '
        Me.txtCreditDisc.BackColor = System.Drawing.Color.White
        Me.txtCreditDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditDisc.Location = New System.Drawing.Point(725, 143)
        Me.txtCreditDisc.Name = "txtCreditDisc"
        Me.txtCreditDisc.ReadOnly = True
        Me.txtCreditDisc.Size = New System.Drawing.Size(108, 24)
        Me.txtCreditDisc.TabIndex = 125
        Me.txtCreditDisc.TabStop = False
        '
        'txtCashDisc
        '
        Me.txtCashDisc.BackColor = System.Drawing.Color.White
        Me.txtCashDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCashDisc.Location = New System.Drawing.Point(504, 143)
        Me.txtCashDisc.Name = "txtCashDisc"
        Me.txtCashDisc.ReadOnly = True
        Me.txtCashDisc.Size = New System.Drawing.Size(102, 24)
        Me.txtCashDisc.TabIndex = 124
        Me.txtCashDisc.TabStop = False
        '
        'txtDLNo
        '
        Me.txtDLNo.BackColor = System.Drawing.Color.White
        Me.txtDLNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLNo.Location = New System.Drawing.Point(119, 160)
        Me.txtDLNo.Name = "txtDLNo"
        Me.txtDLNo.ReadOnly = True
        Me.txtDLNo.Size = New System.Drawing.Size(227, 24)
        Me.txtDLNo.TabIndex = 122
        Me.txtDLNo.TabStop = False
        '
        'cboSalesMan
        '
        Me.cboSalesMan.BackColor = System.Drawing.Color.White
        Me.cboSalesMan.DropDownHeight = 200
        Me.cboSalesMan.Enabled = False
        Me.cboSalesMan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSalesMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSalesMan.FormattingEnabled = True
        Me.cboSalesMan.IntegralHeight = False
        Me.cboSalesMan.Location = New System.Drawing.Point(504, 117)
        Me.cboSalesMan.Name = "cboSalesMan"
        Me.cboSalesMan.Size = New System.Drawing.Size(183, 26)
        Me.cboSalesMan.TabIndex = 121
        Me.cboSalesMan.TabStop = False
        '
        'lblSalesMan
        '
        Me.lblSalesMan.AutoSize = True
        Me.lblSalesMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalesMan.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSalesMan.Location = New System.Drawing.Point(369, 119)
        Me.lblSalesMan.Name = "lblSalesMan"
        Me.lblSalesMan.Size = New System.Drawing.Size(81, 16)
        Me.lblSalesMan.TabIndex = 120
        Me.lblSalesMan.Text = "Sales Man"
        '
        'cboGroup
        '
        Me.cboGroup.BackColor = System.Drawing.Color.White
        Me.cboGroup.DropDownHeight = 200
        Me.cboGroup.Enabled = False
        Me.cboGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.IntegralHeight = False
        Me.cboGroup.Items.AddRange(New Object() {"Bank A/c", "Indirect Expenses"})
        Me.cboGroup.Location = New System.Drawing.Point(119, 30)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(227, 26)
        Me.cboGroup.TabIndex = 119
        Me.cboGroup.TabStop = False
        '
        'lblGroup
        '
        Me.lblGroup.AutoSize = True
        Me.lblGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroup.Location = New System.Drawing.Point(17, 32)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(50, 16)
        Me.lblGroup.TabIndex = 118
        Me.lblGroup.Text = "Group"
        '
        'txtVehicleNo
        '
        Me.txtVehicleNo.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtVehicleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVehicleNo.Location = New System.Drawing.Point(1089, 280)
        Me.txtVehicleNo.Name = "txtVehicleNo"
        Me.txtVehicleNo.Size = New System.Drawing.Size(87, 22)
        Me.txtVehicleNo.TabIndex = 157
        Me.txtVehicleNo.Visible = False
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label50.Location = New System.Drawing.Point(1006, 280)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(84, 16)
        Me.Label50.TabIndex = 156
        Me.Label50.Text = "Vehicle No"
        Me.Label50.Visible = False
        '
        'txtContactNo
        '
        Me.txtContactNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContactNo.Location = New System.Drawing.Point(1089, 313)
        Me.txtContactNo.Name = "txtContactNo"
        Me.txtContactNo.Size = New System.Drawing.Size(87, 22)
        Me.txtContactNo.TabIndex = 155
        Me.txtContactNo.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label49.Location = New System.Drawing.Point(1006, 313)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(84, 16)
        Me.Label49.TabIndex = 154
        Me.Label49.Text = "Contact No"
        Me.Label49.Visible = False
        '
        'txtTransport
        '
        Me.txtTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransport.Location = New System.Drawing.Point(1079, 350)
        Me.txtTransport.Name = "txtTransport"
        Me.txtTransport.Size = New System.Drawing.Size(135, 22)
        Me.txtTransport.TabIndex = 153
        Me.txtTransport.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label48.Location = New System.Drawing.Point(1006, 350)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(75, 16)
        Me.Label48.TabIndex = 152
        Me.Label48.Text = "Transport"
        Me.Label48.Visible = False
        '
        'txtBank
        '
        Me.txtBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBank.Location = New System.Drawing.Point(1047, 219)
        Me.txtBank.Name = "txtBank"
        Me.txtBank.Size = New System.Drawing.Size(144, 22)
        Me.txtBank.TabIndex = 151
        Me.txtBank.Visible = False
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label47.Location = New System.Drawing.Point(1006, 219)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(43, 16)
        Me.Label47.TabIndex = 150
        Me.Label47.Text = "Bank"
        Me.Label47.Visible = False
        '
        'txtLastRate
        '
        Me.txtLastRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastRate.Location = New System.Drawing.Point(1000, 186)
        Me.txtLastRate.MaxLength = 1
        Me.txtLastRate.Name = "txtLastRate"
        Me.txtLastRate.Size = New System.Drawing.Size(28, 22)
        Me.txtLastRate.TabIndex = 555
        Me.txtLastRate.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(982, 164)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(74, 16)
        Me.Label36.TabIndex = 554
        Me.Label36.Text = "Last Rate"
        Me.Label36.Visible = False
        '
        'txtMarzine
        '
        Me.txtMarzine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarzine.Location = New System.Drawing.Point(990, 138)
        Me.txtMarzine.Name = "txtMarzine"
        Me.txtMarzine.Size = New System.Drawing.Size(49, 22)
        Me.txtMarzine.TabIndex = 553
        Me.txtMarzine.Visible = False
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.Location = New System.Drawing.Point(987, 117)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(62, 16)
        Me.Label35.TabIndex = 552
        Me.Label35.Text = "Marzine"
        Me.Label35.Visible = False
        '
        'txtAreaSl
        '
        Me.txtAreaSl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAreaSl.Location = New System.Drawing.Point(990, 91)
        Me.txtAreaSl.MaxLength = 3
        Me.txtAreaSl.Name = "txtAreaSl"
        Me.txtAreaSl.Size = New System.Drawing.Size(49, 22)
        Me.txtAreaSl.TabIndex = 551
        Me.txtAreaSl.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.Location = New System.Drawing.Point(987, 69)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(63, 16)
        Me.Label34.TabIndex = 550
        Me.Label34.Text = "Area SL"
        Me.Label34.Visible = False
        '
        'grpHistory
        '
        Me.grpHistory.Controls.Add(Me.cmdOut)
        Me.grpHistory.Controls.Add(Me.txtHistory)
        Me.grpHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grpHistory.Location = New System.Drawing.Point(1204, 203)
        Me.grpHistory.Name = "grpHistory"
        Me.grpHistory.Size = New System.Drawing.Size(323, 175)
        Me.grpHistory.TabIndex = 548
        Me.grpHistory.TabStop = False
        Me.grpHistory.Text = "History"
        Me.grpHistory.Visible = False
        '
        'cmdOut
        '
        Me.cmdOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut.Location = New System.Drawing.Point(158, 149)
        Me.cmdOut.Name = "cmdOut"
        Me.cmdOut.Size = New System.Drawing.Size(42, 22)
        Me.cmdOut.TabIndex = 170
        Me.cmdOut.Text = "&Out"
        Me.cmdOut.UseVisualStyleBackColor = True
        '
        'txtHistory
        '
        Me.txtHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHistory.Location = New System.Drawing.Point(11, 17)
        Me.txtHistory.MaxLength = 254
        Me.txtHistory.Multiline = True
        Me.txtHistory.Name = "txtHistory"
        Me.txtHistory.Size = New System.Drawing.Size(307, 132)
        Me.txtHistory.TabIndex = 134
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(19, 118)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 16)
        Me.Label1.TabIndex = 163
        Me.Label1.Text = "Partner"
        Me.Label1.Visible = False
        '
        'txtPartner
        '
        Me.txtPartner.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartner.Location = New System.Drawing.Point(12, 141)
        Me.txtPartner.Name = "txtPartner"
        Me.txtPartner.Size = New System.Drawing.Size(93, 22)
        Me.txtPartner.TabIndex = 164
        Me.txtPartner.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.Location = New System.Drawing.Point(28, 248)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(77, 16)
        Me.Label30.TabIndex = 161
        Me.Label30.Text = "Proprietor"
        Me.Label30.Visible = False
        '
        'txtProprietor
        '
        Me.txtProprietor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProprietor.Location = New System.Drawing.Point(15, 276)
        Me.txtProprietor.Name = "txtProprietor"
        Me.txtProprietor.Size = New System.Drawing.Size(79, 22)
        Me.txtProprietor.TabIndex = 162
        Me.txtProprietor.Visible = False
        '
        'txtFaxNo
        '
        Me.txtFaxNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFaxNo.Location = New System.Drawing.Point(26, 389)
        Me.txtFaxNo.Name = "txtFaxNo"
        Me.txtFaxNo.Size = New System.Drawing.Size(90, 22)
        Me.txtFaxNo.TabIndex = 139
        Me.txtFaxNo.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(23, 362)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(57, 16)
        Me.Label15.TabIndex = 138
        Me.Label15.Text = "Fax No"
        Me.Label15.Visible = False
        '
        'txtContact3
        '
        Me.txtContact3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact3.Location = New System.Drawing.Point(32, 445)
        Me.txtContact3.Name = "txtContact3"
        Me.txtContact3.Size = New System.Drawing.Size(76, 22)
        Me.txtContact3.TabIndex = 137
        Me.txtContact3.Visible = False
        '
        'txtContact2
        '
        Me.txtContact2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtContact2.Location = New System.Drawing.Point(29, 417)
        Me.txtContact2.Name = "txtContact2"
        Me.txtContact2.Size = New System.Drawing.Size(76, 22)
        Me.txtContact2.TabIndex = 136
        Me.txtContact2.Visible = False
        '
        'txtPinCode
        '
        Me.txtPinCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPinCode.Location = New System.Drawing.Point(15, 87)
        Me.txtPinCode.Name = "txtPinCode"
        Me.txtPinCode.Size = New System.Drawing.Size(63, 22)
        Me.txtPinCode.TabIndex = 135
        Me.txtPinCode.Visible = False
        '
        'txtDistric
        '
        Me.txtDistric.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistric.Location = New System.Drawing.Point(22, 335)
        Me.txtDistric.Name = "txtDistric"
        Me.txtDistric.Size = New System.Drawing.Size(90, 22)
        Me.txtDistric.TabIndex = 133
        Me.txtDistric.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(28, 309)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 16)
        Me.Label10.TabIndex = 131
        Me.Label10.Text = "Distric"
        Me.Label10.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Linen
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cboCompany)
        Me.Panel2.Controls.Add(Me.lblCompany)
        Me.Panel2.Controls.Add(Me.cmdHolds)
        Me.Panel2.Controls.Add(Me.dtpDueDate)
        Me.Panel2.Controls.Add(Me.cmdCancel)
        Me.Panel2.Controls.Add(Me.dtpDated)
        Me.Panel2.Controls.Add(Me.gridDues)
        Me.Panel2.Controls.Add(Me.cmdModify)
        Me.Panel2.Controls.Add(Me.dtpOpDate2)
        Me.Panel2.Controls.Add(Me.lblOpeningDate2)
        Me.Panel2.Controls.Add(Me.cmdAdd)
        Me.Panel2.Controls.Add(Me.lblRemarks)
        Me.Panel2.Controls.Add(Me.lblDebit)
        Me.Panel2.Controls.Add(Me.lblCredit)
        Me.Panel2.Controls.Add(Me.txtDebit)
        Me.Panel2.Controls.Add(Me.txtCredit)
        Me.Panel2.Controls.Add(Me.txtRemarks)
        Me.Panel2.Controls.Add(Me.cmdOk)
        Me.Panel2.Controls.Add(Me.lblDueDate)
        Me.Panel2.Controls.Add(Me.lblDated)
        Me.Panel2.Controls.Add(Me.txtInvNo)
        Me.Panel2.Controls.Add(Me.lblInvNo)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(133, 408)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(859, 220)
        Me.Panel2.TabIndex = 156
        '
        'cboCompany
        '
        Me.cboCompany.BackColor = System.Drawing.Color.White
        Me.cboCompany.DropDownHeight = 200
        Me.cboCompany.Enabled = False
        Me.cboCompany.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompany.FormattingEnabled = True
        Me.cboCompany.IntegralHeight = False
        Me.cboCompany.Items.AddRange(New Object() {"Show", "Close", "Hide"})
        Me.cboCompany.Location = New System.Drawing.Point(666, 27)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(95, 24)
        Me.cboCompany.TabIndex = 2502
        Me.cboCompany.TabStop = False
        Me.cboCompany.Visible = False
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.ForeColor = System.Drawing.Color.Green
        Me.lblCompany.Location = New System.Drawing.Point(671, 5)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(73, 16)
        Me.lblCompany.TabIndex = 2501
        Me.lblCompany.Text = "Company"
        Me.lblCompany.Visible = False
        '
        'cmdHolds
        '
        Me.cmdHolds.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHolds.Location = New System.Drawing.Point(775, 182)
        Me.cmdHolds.Name = "cmdHolds"
        Me.cmdHolds.Size = New System.Drawing.Size(65, 32)
        Me.cmdHolds.TabIndex = 526
        Me.cmdHolds.TabStop = False
        Me.cmdHolds.Text = "Holds"
        Me.cmdHolds.UseVisualStyleBackColor = True
        '
        'dtpDueDate
        '
        Me.dtpDueDate.CustomFormat = "dd-MMM-yy"
        Me.dtpDueDate.Enabled = False
        Me.dtpDueDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDueDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDueDate.Location = New System.Drawing.Point(180, 27)
        Me.dtpDueDate.Name = "dtpDueDate"
        Me.dtpDueDate.Size = New System.Drawing.Size(95, 22)
        Me.dtpDueDate.TabIndex = 525
        Me.dtpDueDate.TabStop = False
        Me.dtpDueDate.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'dtpDated
        '
        Me.dtpDated.CustomFormat = "dd-MMM-yy"
        Me.dtpDated.Enabled = False
        Me.dtpDated.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDated.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDated.Location = New System.Drawing.Point(84, 27)
        Me.dtpDated.Name = "dtpDated"
        Me.dtpDated.Size = New System.Drawing.Size(95, 22)
        Me.dtpDated.TabIndex = 524
        Me.dtpDated.TabStop = False
        Me.dtpDated.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'dtpOpDate2
        '
        Me.dtpOpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpOpDate2.Enabled = False
        Me.dtpOpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOpDate2.Location = New System.Drawing.Point(544, 27)
        Me.dtpOpDate2.Name = "dtpOpDate2"
        Me.dtpOpDate2.Size = New System.Drawing.Size(116, 22)
        Me.dtpOpDate2.TabIndex = 60
        Me.dtpOpDate2.TabStop = False
        Me.dtpOpDate2.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'cmdOut2
        '
        Me.cmdOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut2.Location = New System.Drawing.Point(330, 11)
        Me.cmdOut2.Name = "cmdOut2"
        Me.cmdOut2.Size = New System.Drawing.Size(60, 28)
        Me.cmdOut2.TabIndex = 523
        Me.cmdOut2.TabStop = False
        Me.cmdOut2.Text = "&Out"
        Me.cmdOut2.UseVisualStyleBackColor = True
        '
        'txt
        '
        Me.txt.AutoSize = True
        Me.txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt.ForeColor = System.Drawing.Color.Maroon
        Me.txt.Location = New System.Drawing.Point(137, 3)
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(177, 26)
        Me.txt.TabIndex = 93
        Me.txt.Text = "Account Master"
        '
        'gridView
        '
        Me.gridView.BackColor = System.Drawing.SystemColors.Control
        Me.gridView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridView.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridView.CaptionVisible = False
        Me.gridView.DataMember = ""
        Me.gridView.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridView.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridView.Location = New System.Drawing.Point(125, 35)
        Me.gridView.Name = "gridView"
        Me.gridView.PreferredRowHeight = 30
        Me.gridView.ReadOnly = True
        Me.gridView.RowHeadersVisible = False
        Me.gridView.RowHeaderWidth = 15
        Me.gridView.Size = New System.Drawing.Size(869, 593)
        Me.gridView.TabIndex = 537
        Me.gridView.Visible = False
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(412, 629)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(100, 26)
        Me.cmdClose.TabIndex = 161
        Me.cmdClose.TabStop = False
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        Me.cmdClose.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(990, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2, 10)
        Me.Panel3.TabIndex = 556
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(367, 634)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(383, 16)
        Me.lblMsg.TabIndex = 557
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Red
        Me.lblSearch.Location = New System.Drawing.Point(503, 383)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(57, 16)
        Me.lblSearch.TabIndex = 558
        Me.lblSearch.Text = "Search"
        '
        'PicVideoHelpline
        '
        Me.PicVideoHelpline.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PicVideoHelpline.Location = New System.Drawing.Point(820, 5)
        Me.PicVideoHelpline.Name = "PicVideoHelpline"
        Me.PicVideoHelpline.Size = New System.Drawing.Size(36, 25)
        Me.PicVideoHelpline.TabIndex = 2504
        Me.PicVideoHelpline.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicVideoHelpline, "Video Helpline")
        '
        'PicHelpline
        '
        Me.PicHelpline.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PicHelpline.Location = New System.Drawing.Point(862, 5)
        Me.PicHelpline.Name = "PicHelpline"
        Me.PicHelpline.Size = New System.Drawing.Size(36, 25)
        Me.PicHelpline.TabIndex = 2503
        Me.PicHelpline.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicHelpline, "Helpline")
        '
        'PicRefresh
        '
        Me.PicRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PicRefresh.Location = New System.Drawing.Point(947, 5)
        Me.PicRefresh.Name = "PicRefresh"
        Me.PicRefresh.Size = New System.Drawing.Size(36, 25)
        Me.PicRefresh.TabIndex = 2502
        Me.PicRefresh.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicRefresh, "Refresh")
        '
        'PicControlRoom
        '
        Me.PicControlRoom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PicControlRoom.Location = New System.Drawing.Point(905, 5)
        Me.PicControlRoom.Name = "PicControlRoom"
        Me.PicControlRoom.Size = New System.Drawing.Size(36, 25)
        Me.PicControlRoom.TabIndex = 2501
        Me.PicControlRoom.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicControlRoom, "Control Room")
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmdDelete)
        Me.Panel4.Controls.Add(Me.cmdUpdate)
        Me.Panel4.Controls.Add(Me.cmdNew)
        Me.Panel4.Controls.Add(Me.cmdSave)
        Me.Panel4.Controls.Add(Me.cmdGrid)
        Me.Panel4.Controls.Add(Me.cmdExit)
        Me.Panel4.Controls.Add(Me.cmdOut2)
        Me.Panel4.Location = New System.Drawing.Point(331, -6)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(479, 42)
        Me.Panel4.TabIndex = 2505
        '
        'cmdExcel
        '
        Me.cmdExcel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(534, 629)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(100, 26)
        Me.cmdExcel.TabIndex = 2507
        Me.cmdExcel.TabStop = False
        Me.cmdExcel.Text = "Excel - 1"
        Me.cmdExcel.UseVisualStyleBackColor = True
        Me.cmdExcel.Visible = False
        '
        'cmdExcel2
        '
        Me.cmdExcel2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExcel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcel2.Location = New System.Drawing.Point(653, 629)
        Me.cmdExcel2.Name = "cmdExcel2"
        Me.cmdExcel2.Size = New System.Drawing.Size(100, 26)
        Me.cmdExcel2.TabIndex = 2508
        Me.cmdExcel2.TabStop = False
        Me.cmdExcel2.Text = "Excel - 2"
        Me.cmdExcel2.UseVisualStyleBackColor = True
        Me.cmdExcel2.Visible = False
        '
        'cmdBulkUpdate
        '
        Me.cmdBulkUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBulkUpdate.Location = New System.Drawing.Point(11, 498)
        Me.cmdBulkUpdate.Name = "cmdBulkUpdate"
        Me.cmdBulkUpdate.Size = New System.Drawing.Size(108, 28)
        Me.cmdBulkUpdate.TabIndex = 2509
        Me.cmdBulkUpdate.TabStop = False
        Me.cmdBulkUpdate.Text = "Bulk Update"
        Me.cmdBulkUpdate.UseVisualStyleBackColor = True
        '
        'frmAccountMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.cmdBulkUpdate)
        Me.Controls.Add(Me.cmdExcel2)
        Me.Controls.Add(Me.cmdExcel)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.PicVideoHelpline)
        Me.Controls.Add(Me.PicHelpline)
        Me.Controls.Add(Me.PicRefresh)
        Me.Controls.Add(Me.gridView)
        Me.Controls.Add(Me.PicControlRoom)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.txtLastRate)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.txtMarzine)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.txtAreaSl)
        Me.Controls.Add(Me.txtVehicleNo)
        Me.Controls.Add(Me.txtTransport)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.txtContactNo)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.grpHistory)
        Me.Controls.Add(Me.cboSearch)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtProprietor)
        Me.Controls.Add(Me.txtPartner)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtBank)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.txt)
        Me.Controls.Add(Me.txtAddress2)
        Me.Controls.Add(Me.txtPinCode)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtDistric)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.txtFaxNo)
        Me.Controls.Add(Me.txtContact2)
        Me.Controls.Add(Me.txtContact3)
        Me.Controls.Add(Me.txtRefrenceBy)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAccountMaster"
        Me.Text = "Account Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridDues, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.grpHistory.ResumeLayout(False)
        Me.grpHistory.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicVideoHelpline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHelpline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
