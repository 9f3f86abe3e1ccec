Partial Class frmPurchase
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cmdOut = New System.Windows.Forms.Button
        Me.txtFlatRate = New System.Windows.Forms.TextBox
        Me.cmdOk = New System.Windows.Forms.Button
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.cmdLast = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdPrev = New System.Windows.Forms.Button
        Me.gridRegister = New System.Windows.Forms.DataGrid
        Me.dtpRDate = New System.Windows.Forms.DateTimePicker
        Me.lblBDate = New System.Windows.Forms.Label
        Me.gridBatch = New System.Windows.Forms.DataGrid
        Me.cboProductName = New System.Windows.Forms.ComboBox
        Me.txtInvNo = New System.Windows.Forms.TextBox
        Me.CmdPrint = New System.Windows.Forms.Button
        Me.cmdVisible = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtTotQty = New System.Windows.Forms.TextBox
        Me.txtCessAmt = New System.Windows.Forms.TextBox
        Me.lblCess = New System.Windows.Forms.Label
        Me.GroupSale = New System.Windows.Forms.GroupBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtBatchNo2 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtBatchNo1 = New System.Windows.Forms.TextBox
        Me.txtSC1 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtSC2 = New System.Windows.Forms.TextBox
        Me.dtpSC5 = New System.Windows.Forms.DateTimePicker
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtSC4 = New System.Windows.Forms.TextBox
        Me.txtSC3 = New System.Windows.Forms.TextBox
        Me.lblSBatchInInv = New System.Windows.Forms.Label
        Me.txtSBatchInInv = New System.Windows.Forms.TextBox
        Me.lblSDisc = New System.Windows.Forms.Label
        Me.txtSDisc = New System.Windows.Forms.TextBox
        Me.txtSBonus2 = New System.Windows.Forms.TextBox
        Me.txtSSurcharge = New System.Windows.Forms.TextBox
        Me.txtSExice = New System.Windows.Forms.TextBox
        Me.lblSSurcharge = New System.Windows.Forms.Label
        Me.lblSExice = New System.Windows.Forms.Label
        Me.lblSCST = New System.Windows.Forms.Label
        Me.txtSCst = New System.Windows.Forms.TextBox
        Me.lblSBonus = New System.Windows.Forms.Label
        Me.lblSRateC = New System.Windows.Forms.Label
        Me.lblSRateB = New System.Windows.Forms.Label
        Me.txtSBonus1 = New System.Windows.Forms.TextBox
        Me.lblSRateA = New System.Windows.Forms.Label
        Me.txtSRateB = New System.Windows.Forms.TextBox
        Me.txtSRateC = New System.Windows.Forms.TextBox
        Me.txtSRateA = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.GroupLastPurchase = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtLSDisc = New System.Windows.Forms.TextBox
        Me.lblLSRpl = New System.Windows.Forms.Label
        Me.lblLSFree = New System.Windows.Forms.Label
        Me.lblLSQty = New System.Windows.Forms.Label
        Me.lblLSBonus = New System.Windows.Forms.Label
        Me.lblLSDate = New System.Windows.Forms.Label
        Me.lblLSRate = New System.Windows.Forms.Label
        Me.lblLSMRP = New System.Windows.Forms.Label
        Me.lblLSInvNo = New System.Windows.Forms.Label
        Me.txtLSbonus2 = New System.Windows.Forms.TextBox
        Me.txtLSScheme = New System.Windows.Forms.TextBox
        Me.txtLSFree = New System.Windows.Forms.TextBox
        Me.txtLSQty = New System.Windows.Forms.TextBox
        Me.txtLSBonus1 = New System.Windows.Forms.TextBox
        Me.txtLSMrp = New System.Windows.Forms.TextBox
        Me.txtLSRate = New System.Windows.Forms.TextBox
        Me.txtLSInvNo = New System.Windows.Forms.TextBox
        Me.DtpLSDate = New System.Windows.Forms.DateTimePicker
        Me.lblLSBonusPlus = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblRemarks = New System.Windows.Forms.Label
        Me.txtC5 = New System.Windows.Forms.TextBox
        Me.lblC5 = New System.Windows.Forms.Label
        Me.txtC4 = New System.Windows.Forms.TextBox
        Me.lblC4 = New System.Windows.Forms.Label
        Me.txtC3 = New System.Windows.Forms.TextBox
        Me.lblC3 = New System.Windows.Forms.Label
        Me.txtC2 = New System.Windows.Forms.TextBox
        Me.lblC2 = New System.Windows.Forms.Label
        Me.txtC1 = New System.Windows.Forms.TextBox
        Me.lblC1 = New System.Windows.Forms.Label
        Me.cboBatchNo2 = New System.Windows.Forms.ComboBox
        Me.cboBatchNo1 = New System.Windows.Forms.ComboBox
        Me.dtpEXP = New System.Windows.Forms.DateTimePicker
        Me.txtLess = New System.Windows.Forms.TextBox
        Me.txtAddAmount = New System.Windows.Forms.TextBox
        Me.txtAdd = New System.Windows.Forms.TextBox
        Me.lblAdd = New System.Windows.Forms.Label
        Me.txtLessAmount = New System.Windows.Forms.TextBox
        Me.lblLess = New System.Windows.Forms.Label
        Me.txtPayableAmount = New System.Windows.Forms.TextBox
        Me.lblPayableAmount = New System.Windows.Forms.Label
        Me.txtSplDiscAmount = New System.Windows.Forms.TextBox
        Me.txtSplDiscOn = New System.Windows.Forms.TextBox
        Me.lblSplDiscOn = New System.Windows.Forms.Label
        Me.txtVatAmount = New System.Windows.Forms.TextBox
        Me.txtVatOn = New System.Windows.Forms.TextBox
        Me.lblVATOn = New System.Windows.Forms.Label
        Me.txtSurAmount = New System.Windows.Forms.TextBox
        Me.txtSurOn = New System.Windows.Forms.TextBox
        Me.lblSurchargeOn = New System.Windows.Forms.Label
        Me.txtExiceAmount = New System.Windows.Forms.TextBox
        Me.txtExiceOn = New System.Windows.Forms.TextBox
        Me.lblExiceOn = New System.Windows.Forms.Label
        Me.txtCstAmount = New System.Windows.Forms.TextBox
        Me.txtCstOn = New System.Windows.Forms.TextBox
        Me.lblCSTOn = New System.Windows.Forms.Label
        Me.txtCurrentQty = New System.Windows.Forms.TextBox
        Me.lblCurrentQty = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.lblTotal = New System.Windows.Forms.Label
        Me.lblMRP = New System.Windows.Forms.Label
        Me.txtMrp = New System.Windows.Forms.TextBox
        Me.lblRate = New System.Windows.Forms.Label
        Me.lblQty = New System.Windows.Forms.Label
        Me.txtItems = New System.Windows.Forms.TextBox
        Me.lblItems = New System.Windows.Forms.Label
        Me.lblProductName = New System.Windows.Forms.Label
        Me.cboVat = New System.Windows.Forms.ComboBox
        Me.lblVAT = New System.Windows.Forms.Label
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.cboGodown = New System.Windows.Forms.ComboBox
        Me.txtSurcharge = New System.Windows.Forms.TextBox
        Me.lblCST = New System.Windows.Forms.Label
        Me.txtExice = New System.Windows.Forms.TextBox
        Me.txtCst = New System.Windows.Forms.TextBox
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.lblSurcharge = New System.Windows.Forms.Label
        Me.lblExice = New System.Windows.Forms.Label
        Me.lblGodown = New System.Windows.Forms.Label
        Me.lblBatchNo = New System.Windows.Forms.Label
        Me.lblFree = New System.Windows.Forms.Label
        Me.lblExpiry = New System.Windows.Forms.Label
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.txtFree = New System.Windows.Forms.TextBox
        Me.cmdModify = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.lblAmount = New System.Windows.Forms.Label
        Me.txtDisc = New System.Windows.Forms.TextBox
        Me.lblDisc = New System.Windows.Forms.Label
        Me.gridDetails = New System.Windows.Forms.DataGrid
        Me.txtDiscPercent = New System.Windows.Forms.TextBox
        Me.txtDiscAmount = New System.Windows.Forms.TextBox
        Me.txtDiscOn = New System.Windows.Forms.TextBox
        Me.lblDiscPer = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblSalesMan = New System.Windows.Forms.Label
        Me.cboSalesMan = New System.Windows.Forms.ComboBox
        Me.lblCompany2 = New System.Windows.Forms.Label
        Me.txtA5 = New System.Windows.Forms.TextBox
        Me.lblA5 = New System.Windows.Forms.Label
        Me.txtA4 = New System.Windows.Forms.TextBox
        Me.lblA4 = New System.Windows.Forms.Label
        Me.txtA3 = New System.Windows.Forms.TextBox
        Me.lblA3 = New System.Windows.Forms.Label
        Me.txtA2 = New System.Windows.Forms.TextBox
        Me.lblA2 = New System.Windows.Forms.Label
        Me.txtA1 = New System.Windows.Forms.TextBox
        Me.lblA1 = New System.Windows.Forms.Label
        Me.cboCompany = New System.Windows.Forms.ComboBox
        Me.lblCases = New System.Windows.Forms.Label
        Me.txtCases = New System.Windows.Forms.TextBox
        Me.txtLrDate = New System.Windows.Forms.TextBox
        Me.lblTransport = New System.Windows.Forms.Label
        Me.lblLRDate = New System.Windows.Forms.Label
        Me.txtTransport = New System.Windows.Forms.TextBox
        Me.txtLRNo = New System.Windows.Forms.TextBox
        Me.lblLRNo = New System.Windows.Forms.Label
        Me.lblCompany = New System.Windows.Forms.Label
        Me.txtMarzine = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.cmdFirst = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.cmdLastInv = New System.Windows.Forms.Button
        Me.txtAccountNo = New System.Windows.Forms.TextBox
        Me.cboSeries = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtRpl = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.lblAcName = New System.Windows.Forms.Label
        Me.lblInvNo = New System.Windows.Forms.Label
        Me.dtpBDate = New System.Windows.Forms.DateTimePicker
        Me.cboMode = New System.Windows.Forms.ComboBox
        Me.dtpDated = New System.Windows.Forms.Panel
        Me.txtCurrentBalance = New System.Windows.Forms.TextBox
        Me.lblCurrentBalance = New System.Windows.Forms.Label
        Me.lblPurNo = New System.Windows.Forms.Label
        Me.txtPurNo = New System.Windows.Forms.TextBox
        Me.cboAccountName = New System.Windows.Forms.ComboBox
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.lblMode = New System.Windows.Forms.Label
        Me.lblRDate = New System.Windows.Forms.Label
        Me.lblAccountNo = New System.Windows.Forms.Label
        Me.cboDF = New System.Windows.Forms.ComboBox
        Me.GroupTransfer = New System.Windows.Forms.GroupBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.txtTransferInvNo = New System.Windows.Forms.TextBox
        Me.cboAccountName2 = New System.Windows.Forms.ComboBox
        Me.lblTransferMsg = New System.Windows.Forms.Label
        Me.cboTransferMode = New System.Windows.Forms.ComboBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.dtpTransferDate = New System.Windows.Forms.DateTimePicker
        Me.cmdExitTransfer = New System.Windows.Forms.Button
        Me.cmdSure = New System.Windows.Forms.Button
        Me.rdoNetSales = New System.Windows.Forms.RadioButton
        Me.rdoChallan = New System.Windows.Forms.RadioButton
        Me.rdoSales = New System.Windows.Forms.RadioButton
        Me.rdoInvoice = New System.Windows.Forms.RadioButton
        Me.cmdExitPrint = New System.Windows.Forms.Button
        Me.gridLastRate = New System.Windows.Forms.DataGrid
        Me.txtAllSalesInInv = New System.Windows.Forms.TextBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.gridLastRateAll = New System.Windows.Forms.DataGrid
        Me.cmdUpdateAc = New System.Windows.Forms.Button
        Me.txtSchemeDisc = New System.Windows.Forms.TextBox
        Me.lblSchemeDisc = New System.Windows.Forms.Label
        Me.txtCB = New System.Windows.Forms.TextBox
        Me.lblCB = New System.Windows.Forms.Label
        Me.txtBonus2 = New System.Windows.Forms.TextBox
        Me.lblBonusPlus = New System.Windows.Forms.Label
        Me.txtBonus1 = New System.Windows.Forms.TextBox
        Me.lblBonus = New System.Windows.Forms.Label
        Me.txtSize2 = New System.Windows.Forms.TextBox
        Me.lblSizePlus = New System.Windows.Forms.Label
        Me.txtSize1 = New System.Windows.Forms.TextBox
        Me.lblSize = New System.Windows.Forms.Label
        Me.lblCode = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.txtDisc1 = New System.Windows.Forms.TextBox
        Me.lblStepDisc = New System.Windows.Forms.Label
        Me.txtDisc2 = New System.Windows.Forms.TextBox
        Me.txtDisc3 = New System.Windows.Forms.TextBox
        Me.PicRefresh = New System.Windows.Forms.PictureBox
        Me.PicControlRoom = New System.Windows.Forms.PictureBox
        Me.cmdBarCode = New System.Windows.Forms.Button
        Me.cboBarCode = New System.Windows.Forms.ComboBox
        Me.lblPacking = New System.Windows.Forms.Label
        Me.cboDetailsFrom2 = New System.Windows.Forms.ComboBox
        Me.cmdTransfer = New System.Windows.Forms.Button
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelProduct = New System.Windows.Forms.Panel
        Me.txtCQty = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtHSNCode = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtGST = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtCBPack = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPacking = New System.Windows.Forms.TextBox
        Me.txtRackNo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtUnit = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        CType(Me.gridRegister, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        Me.GroupSale.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.GroupLastPurchase.SuspendLayout()
        CType(Me.gridDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.dtpDated.SuspendLayout()
        Me.GroupTransfer.SuspendLayout()
        CType(Me.gridLastRate, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridLastRateAll, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelProduct.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdOut
        '
        Me.cmdOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut.Location = New System.Drawing.Point(474, 4)
        Me.cmdOut.Name = "cmdOut"
        Me.cmdOut.Size = New System.Drawing.Size(36, 30)
        Me.cmdOut.TabIndex = 575
        Me.cmdOut.Text = "Out"
        Me.cmdOut.UseVisualStyleBackColor = True
        '
        'txtFlatRate
        '
        Me.txtFlatRate.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtFlatRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFlatRate.Location = New System.Drawing.Point(1129, 602)
        Me.txtFlatRate.Name = "txtFlatRate"
        Me.txtFlatRate.Size = New System.Drawing.Size(30, 20)
        Me.txtFlatRate.TabIndex = 574
        Me.txtFlatRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtFlatRate.Visible = False
        '
        'cmdOk
        '
        Me.cmdOk.Enabled = False
        Me.cmdOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(833, 183)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(54, 32)
        Me.cmdOk.TabIndex = 567
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(657, 4)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(55, 30)
        Me.cmdSearch.TabIndex = 571
        Me.cmdSearch.Text = "&Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'cmdLast
        '
        Me.cmdLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLast.Location = New System.Drawing.Point(819, 4)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(30, 30)
        Me.cmdLast.TabIndex = 570
        Me.cmdLast.Text = ">>"
        Me.cmdLast.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(785, 4)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(30, 30)
        Me.cmdNext.TabIndex = 569
        Me.cmdNext.Text = ">"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdPrev
        '
        Me.cmdPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrev.Location = New System.Drawing.Point(750, 4)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(30, 30)
        Me.cmdPrev.TabIndex = 568
        Me.cmdPrev.Text = "<"
        Me.cmdPrev.UseVisualStyleBackColor = True
        '
        'gridRegister
        '
        Me.gridRegister.BackColor = System.Drawing.SystemColors.Control
        Me.gridRegister.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridRegister.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridRegister.CaptionVisible = False
        Me.gridRegister.DataMember = ""
        Me.gridRegister.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridRegister.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridRegister.Location = New System.Drawing.Point(1267, 570)
        Me.gridRegister.Name = "gridRegister"
        Me.gridRegister.PreferredRowHeight = 30
        Me.gridRegister.ReadOnly = True
        Me.gridRegister.RowHeadersVisible = False
        Me.gridRegister.RowHeaderWidth = 15
        Me.gridRegister.Size = New System.Drawing.Size(20, 122)
        Me.gridRegister.TabIndex = 610
        Me.gridRegister.Visible = False
        '
        'dtpRDate
        '
        Me.dtpRDate.CustomFormat = "dd-MMM-yy"
        Me.dtpRDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpRDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpRDate.Location = New System.Drawing.Point(784, 34)
        Me.dtpRDate.Name = "dtpRDate"
        Me.dtpRDate.Size = New System.Drawing.Size(97, 22)
        Me.dtpRDate.TabIndex = 131
        Me.dtpRDate.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'lblBDate
        '
        Me.lblBDate.AutoSize = True
        Me.lblBDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBDate.Location = New System.Drawing.Point(464, 37)
        Me.lblBDate.Name = "lblBDate"
        Me.lblBDate.Size = New System.Drawing.Size(88, 16)
        Me.lblBDate.TabIndex = 32
        Me.lblBDate.Text = "Billing Date"
        '
        'gridBatch
        '
        Me.gridBatch.BackColor = System.Drawing.SystemColors.Control
        Me.gridBatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridBatch.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridBatch.CaptionVisible = False
        Me.gridBatch.DataMember = ""
        Me.gridBatch.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridBatch.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridBatch.Location = New System.Drawing.Point(4, 52)
        Me.gridBatch.Name = "gridBatch"
        Me.gridBatch.PreferredRowHeight = 30
        Me.gridBatch.ReadOnly = True
        Me.gridBatch.RowHeadersVisible = False
        Me.gridBatch.RowHeaderWidth = 15
        Me.gridBatch.Size = New System.Drawing.Size(823, 240)
        Me.gridBatch.TabIndex = 526
        Me.gridBatch.Visible = False
        '
        'cboProductName
        '
        Me.cboProductName.DropDownHeight = 200
        Me.cboProductName.DropDownWidth = 300
        Me.cboProductName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProductName.FormattingEnabled = True
        Me.cboProductName.IntegralHeight = False
        Me.cboProductName.Location = New System.Drawing.Point(4, 24)
        Me.cboProductName.Name = "cboProductName"
        Me.cboProductName.Size = New System.Drawing.Size(311, 24)
        Me.cboProductName.TabIndex = 523
        '
        'txtInvNo
        '
        Me.txtInvNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvNo.Location = New System.Drawing.Point(301, 34)
        Me.txtInvNo.Name = "txtInvNo"
        Me.txtInvNo.Size = New System.Drawing.Size(157, 22)
        Me.txtInvNo.TabIndex = 25
        '
        'CmdPrint
        '
        Me.CmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPrint.Location = New System.Drawing.Point(428, 4)
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(44, 30)
        Me.CmdPrint.TabIndex = 564
        Me.CmdPrint.Text = "Print"
        Me.CmdPrint.UseVisualStyleBackColor = True
        '
        'cmdVisible
        '
        Me.cmdVisible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVisible.Location = New System.Drawing.Point(29, 244)
        Me.cmdVisible.Name = "cmdVisible"
        Me.cmdVisible.Size = New System.Drawing.Size(63, 34)
        Me.cmdVisible.TabIndex = 612
        Me.cmdVisible.Text = "&Visible"
        Me.cmdVisible.UseVisualStyleBackColor = True
        Me.cmdVisible.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(133, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 29)
        Me.Label1.TabIndex = 575
        Me.Label1.Text = "Purchase"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtTotQty)
        Me.Panel2.Controls.Add(Me.txtCessAmt)
        Me.Panel2.Controls.Add(Me.lblCess)
        Me.Panel2.Controls.Add(Me.GroupSale)
        Me.Panel2.Controls.Add(Me.GroupLastPurchase)
        Me.Panel2.Controls.Add(Me.gridBatch)
        Me.Panel2.Controls.Add(Me.Panel3)
        Me.Panel2.Controls.Add(Me.lblRemarks)
        Me.Panel2.Controls.Add(Me.txtC5)
        Me.Panel2.Controls.Add(Me.lblC5)
        Me.Panel2.Controls.Add(Me.txtC4)
        Me.Panel2.Controls.Add(Me.lblC4)
        Me.Panel2.Controls.Add(Me.txtC3)
        Me.Panel2.Controls.Add(Me.lblC3)
        Me.Panel2.Controls.Add(Me.txtC2)
        Me.Panel2.Controls.Add(Me.lblC2)
        Me.Panel2.Controls.Add(Me.txtC1)
        Me.Panel2.Controls.Add(Me.lblC1)
        Me.Panel2.Controls.Add(Me.cboBatchNo2)
        Me.Panel2.Controls.Add(Me.cboBatchNo1)
        Me.Panel2.Controls.Add(Me.dtpEXP)
        Me.Panel2.Controls.Add(Me.txtLess)
        Me.Panel2.Controls.Add(Me.txtAddAmount)
        Me.Panel2.Controls.Add(Me.txtAdd)
        Me.Panel2.Controls.Add(Me.lblAdd)
        Me.Panel2.Controls.Add(Me.txtLessAmount)
        Me.Panel2.Controls.Add(Me.lblLess)
        Me.Panel2.Controls.Add(Me.txtPayableAmount)
        Me.Panel2.Controls.Add(Me.lblPayableAmount)
        Me.Panel2.Controls.Add(Me.txtSplDiscAmount)
        Me.Panel2.Controls.Add(Me.txtSplDiscOn)
        Me.Panel2.Controls.Add(Me.lblSplDiscOn)
        Me.Panel2.Controls.Add(Me.txtVatAmount)
        Me.Panel2.Controls.Add(Me.txtVatOn)
        Me.Panel2.Controls.Add(Me.lblVATOn)
        Me.Panel2.Controls.Add(Me.txtSurAmount)
        Me.Panel2.Controls.Add(Me.txtSurOn)
        Me.Panel2.Controls.Add(Me.lblSurchargeOn)
        Me.Panel2.Controls.Add(Me.txtExiceAmount)
        Me.Panel2.Controls.Add(Me.txtExiceOn)
        Me.Panel2.Controls.Add(Me.lblExiceOn)
        Me.Panel2.Controls.Add(Me.txtCstAmount)
        Me.Panel2.Controls.Add(Me.txtCstOn)
        Me.Panel2.Controls.Add(Me.lblCSTOn)
        Me.Panel2.Controls.Add(Me.txtCurrentQty)
        Me.Panel2.Controls.Add(Me.lblCurrentQty)
        Me.Panel2.Controls.Add(Me.txtTotal)
        Me.Panel2.Controls.Add(Me.txtRemarks)
        Me.Panel2.Controls.Add(Me.lblTotal)
        Me.Panel2.Controls.Add(Me.lblMRP)
        Me.Panel2.Controls.Add(Me.txtMrp)
        Me.Panel2.Controls.Add(Me.lblRate)
        Me.Panel2.Controls.Add(Me.lblQty)
        Me.Panel2.Controls.Add(Me.txtItems)
        Me.Panel2.Controls.Add(Me.lblItems)
        Me.Panel2.Controls.Add(Me.lblProductName)
        Me.Panel2.Controls.Add(Me.cboVat)
        Me.Panel2.Controls.Add(Me.lblVAT)
        Me.Panel2.Controls.Add(Me.txtRate)
        Me.Panel2.Controls.Add(Me.cboGodown)
        Me.Panel2.Controls.Add(Me.txtSurcharge)
        Me.Panel2.Controls.Add(Me.lblCST)
        Me.Panel2.Controls.Add(Me.txtExice)
        Me.Panel2.Controls.Add(Me.txtCst)
        Me.Panel2.Controls.Add(Me.txtQty)
        Me.Panel2.Controls.Add(Me.lblSurcharge)
        Me.Panel2.Controls.Add(Me.lblExice)
        Me.Panel2.Controls.Add(Me.lblGodown)
        Me.Panel2.Controls.Add(Me.lblBatchNo)
        Me.Panel2.Controls.Add(Me.lblFree)
        Me.Panel2.Controls.Add(Me.lblExpiry)
        Me.Panel2.Controls.Add(Me.cmdOk)
        Me.Panel2.Controls.Add(Me.cboProductName)
        Me.Panel2.Controls.Add(Me.cmdCancel)
        Me.Panel2.Controls.Add(Me.txtFree)
        Me.Panel2.Controls.Add(Me.cmdModify)
        Me.Panel2.Controls.Add(Me.cmdAdd)
        Me.Panel2.Controls.Add(Me.txtAmount)
        Me.Panel2.Controls.Add(Me.lblAmount)
        Me.Panel2.Controls.Add(Me.txtDisc)
        Me.Panel2.Controls.Add(Me.lblDisc)
        Me.Panel2.Controls.Add(Me.gridDetails)
        Me.Panel2.Location = New System.Drawing.Point(130, 138)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(890, 499)
        Me.Panel2.TabIndex = 599
        '
        'txtTotQty
        '
        Me.txtTotQty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotQty.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotQty.ForeColor = System.Drawing.Color.Red
        Me.txtTotQty.Location = New System.Drawing.Point(517, 304)
        Me.txtTotQty.Name = "txtTotQty"
        Me.txtTotQty.ReadOnly = True
        Me.txtTotQty.Size = New System.Drawing.Size(50, 15)
        Me.txtTotQty.TabIndex = 1284
        Me.txtTotQty.Text = "TotQty"
        '
        'txtCessAmt
        '
        Me.txtCessAmt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCessAmt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCessAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCessAmt.Location = New System.Drawing.Point(800, 441)
        Me.txtCessAmt.Name = "txtCessAmt"
        Me.txtCessAmt.ReadOnly = True
        Me.txtCessAmt.Size = New System.Drawing.Size(85, 15)
        Me.txtCessAmt.TabIndex = 1283
        Me.txtCessAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCess
        '
        Me.lblCess.AutoSize = True
        Me.lblCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCess.Location = New System.Drawing.Point(602, 444)
        Me.lblCess.Name = "lblCess"
        Me.lblCess.Size = New System.Drawing.Size(39, 16)
        Me.lblCess.TabIndex = 1282
        Me.lblCess.Text = "Cess"
        '
        'GroupSale
        '
        Me.GroupSale.Controls.Add(Me.Panel4)
        Me.GroupSale.Controls.Add(Me.lblSBatchInInv)
        Me.GroupSale.Controls.Add(Me.txtSBatchInInv)
        Me.GroupSale.Controls.Add(Me.lblSDisc)
        Me.GroupSale.Controls.Add(Me.txtSDisc)
        Me.GroupSale.Controls.Add(Me.txtSBonus2)
        Me.GroupSale.Controls.Add(Me.txtSSurcharge)
        Me.GroupSale.Controls.Add(Me.txtSExice)
        Me.GroupSale.Controls.Add(Me.lblSSurcharge)
        Me.GroupSale.Controls.Add(Me.lblSExice)
        Me.GroupSale.Controls.Add(Me.lblSCST)
        Me.GroupSale.Controls.Add(Me.txtSCst)
        Me.GroupSale.Controls.Add(Me.lblSBonus)
        Me.GroupSale.Controls.Add(Me.lblSRateC)
        Me.GroupSale.Controls.Add(Me.lblSRateB)
        Me.GroupSale.Controls.Add(Me.txtSBonus1)
        Me.GroupSale.Controls.Add(Me.lblSRateA)
        Me.GroupSale.Controls.Add(Me.txtSRateB)
        Me.GroupSale.Controls.Add(Me.txtSRateC)
        Me.GroupSale.Controls.Add(Me.txtSRateA)
        Me.GroupSale.Controls.Add(Me.Label71)
        Me.GroupSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupSale.ForeColor = System.Drawing.Color.Red
        Me.GroupSale.Location = New System.Drawing.Point(4, 54)
        Me.GroupSale.Name = "GroupSale"
        Me.GroupSale.Size = New System.Drawing.Size(823, 239)
        Me.GroupSale.TabIndex = 621
        Me.GroupSale.TabStop = False
        Me.GroupSale.Text = "Set Information for Sales"
        Me.GroupSale.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.txtBatchNo2)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.txtBatchNo1)
        Me.Panel4.Controls.Add(Me.txtSC1)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.txtSC2)
        Me.Panel4.Controls.Add(Me.dtpSC5)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.txtSC4)
        Me.Panel4.Controls.Add(Me.txtSC3)
        Me.Panel4.Location = New System.Drawing.Point(1, 153)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(825, 68)
        Me.Panel4.TabIndex = 1237
        Me.Panel4.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label4.Location = New System.Drawing.Point(42, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(77, 16)
        Me.Label4.TabIndex = 1233
        Me.Label4.Text = "Serial No."
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label3.Location = New System.Drawing.Point(158, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(84, 16)
        Me.Label3.TabIndex = 1234
        Me.Label3.Text = "Engine No."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(585, 9)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 16)
        Me.Label11.TabIndex = 1226
        Me.Label11.Text = "Mattery Make"
        '
        'txtBatchNo2
        '
        Me.txtBatchNo2.BackColor = System.Drawing.Color.White
        Me.txtBatchNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatchNo2.Location = New System.Drawing.Point(148, 28)
        Me.txtBatchNo2.Name = "txtBatchNo2"
        Me.txtBatchNo2.ReadOnly = True
        Me.txtBatchNo2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBatchNo2.Size = New System.Drawing.Size(130, 24)
        Me.txtBatchNo2.TabIndex = 1236
        Me.txtBatchNo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(304, 9)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 16)
        Me.Label12.TabIndex = 1223
        Me.Label12.Text = "Chassis No."
        '
        'txtBatchNo1
        '
        Me.txtBatchNo1.BackColor = System.Drawing.Color.White
        Me.txtBatchNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatchNo1.Location = New System.Drawing.Point(8, 28)
        Me.txtBatchNo1.Name = "txtBatchNo1"
        Me.txtBatchNo1.ReadOnly = True
        Me.txtBatchNo1.Size = New System.Drawing.Size(135, 24)
        Me.txtBatchNo1.TabIndex = 1235
        Me.txtBatchNo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSC1
        '
        Me.txtSC1.BackColor = System.Drawing.Color.White
        Me.txtSC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSC1.Location = New System.Drawing.Point(289, 28)
        Me.txtSC1.Name = "txtSC1"
        Me.txtSC1.ReadOnly = True
        Me.txtSC1.Size = New System.Drawing.Size(116, 24)
        Me.txtSC1.TabIndex = 1227
        Me.txtSC1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(495, 9)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 16)
        Me.Label13.TabIndex = 1225
        Me.Label13.Text = "Battery No."
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(693, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(129, 16)
        Me.Label10.TabIndex = 1232
        Me.Label10.Text = "Manufacture Date"
        '
        'txtSC2
        '
        Me.txtSC2.BackColor = System.Drawing.Color.White
        Me.txtSC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSC2.Location = New System.Drawing.Point(410, 28)
        Me.txtSC2.Name = "txtSC2"
        Me.txtSC2.ReadOnly = True
        Me.txtSC2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSC2.Size = New System.Drawing.Size(78, 24)
        Me.txtSC2.TabIndex = 1228
        Me.txtSC2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'dtpSC5
        '
        Me.dtpSC5.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.dtpSC5.CalendarTitleForeColor = System.Drawing.Color.Red
        Me.dtpSC5.CustomFormat = "MMM-yyyy"
        Me.dtpSC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSC5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSC5.Location = New System.Drawing.Point(691, 28)
        Me.dtpSC5.Name = "dtpSC5"
        Me.dtpSC5.Size = New System.Drawing.Size(124, 24)
        Me.dtpSC5.TabIndex = 1231
        Me.dtpSC5.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(417, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 16)
        Me.Label14.TabIndex = 1224
        Me.Label14.Text = "Key No."
        '
        'txtSC4
        '
        Me.txtSC4.BackColor = System.Drawing.Color.White
        Me.txtSC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSC4.Location = New System.Drawing.Point(587, 28)
        Me.txtSC4.Name = "txtSC4"
        Me.txtSC4.ReadOnly = True
        Me.txtSC4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSC4.Size = New System.Drawing.Size(99, 24)
        Me.txtSC4.TabIndex = 1230
        Me.txtSC4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSC3
        '
        Me.txtSC3.BackColor = System.Drawing.Color.White
        Me.txtSC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSC3.Location = New System.Drawing.Point(500, 28)
        Me.txtSC3.Name = "txtSC3"
        Me.txtSC3.ReadOnly = True
        Me.txtSC3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSC3.Size = New System.Drawing.Size(74, 24)
        Me.txtSC3.TabIndex = 1229
        Me.txtSC3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSBatchInInv
        '
        Me.lblSBatchInInv.AutoSize = True
        Me.lblSBatchInInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSBatchInInv.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblSBatchInInv.Location = New System.Drawing.Point(462, 85)
        Me.lblSBatchInInv.Name = "lblSBatchInInv"
        Me.lblSBatchInInv.Size = New System.Drawing.Size(87, 16)
        Me.lblSBatchInInv.TabIndex = 176
        Me.lblSBatchInInv.Text = "Batch In Inv"
        '
        'txtSBatchInInv
        '
        Me.txtSBatchInInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSBatchInInv.Location = New System.Drawing.Point(481, 109)
        Me.txtSBatchInInv.MaxLength = 1
        Me.txtSBatchInInv.Name = "txtSBatchInInv"
        Me.txtSBatchInInv.Size = New System.Drawing.Size(41, 23)
        Me.txtSBatchInInv.TabIndex = 175
        Me.txtSBatchInInv.Text = "Y"
        Me.txtSBatchInInv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSDisc
        '
        Me.lblSDisc.AutoSize = True
        Me.lblSDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSDisc.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblSDisc.Location = New System.Drawing.Point(462, 39)
        Me.lblSDisc.Name = "lblSDisc"
        Me.lblSDisc.Size = New System.Drawing.Size(83, 16)
        Me.lblSDisc.TabIndex = 172
        Me.lblSDisc.Text = "Sales Disc"
        '
        'txtSDisc
        '
        Me.txtSDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSDisc.ForeColor = System.Drawing.Color.Black
        Me.txtSDisc.Location = New System.Drawing.Point(462, 60)
        Me.txtSDisc.Name = "txtSDisc"
        Me.txtSDisc.Size = New System.Drawing.Size(83, 22)
        Me.txtSDisc.TabIndex = 173
        Me.txtSDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSBonus2
        '
        Me.txtSBonus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSBonus2.ForeColor = System.Drawing.Color.Black
        Me.txtSBonus2.Location = New System.Drawing.Point(381, 108)
        Me.txtSBonus2.Name = "txtSBonus2"
        Me.txtSBonus2.Size = New System.Drawing.Size(37, 22)
        Me.txtSBonus2.TabIndex = 171
        Me.txtSBonus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSSurcharge
        '
        Me.txtSSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSSurcharge.ForeColor = System.Drawing.Color.Black
        Me.txtSSurcharge.Location = New System.Drawing.Point(206, 108)
        Me.txtSSurcharge.Name = "txtSSurcharge"
        Me.txtSSurcharge.Size = New System.Drawing.Size(70, 22)
        Me.txtSSurcharge.TabIndex = 169
        Me.txtSSurcharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSExice
        '
        Me.txtSExice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSExice.ForeColor = System.Drawing.Color.Black
        Me.txtSExice.Location = New System.Drawing.Point(123, 108)
        Me.txtSExice.Name = "txtSExice"
        Me.txtSExice.Size = New System.Drawing.Size(58, 22)
        Me.txtSExice.TabIndex = 168
        Me.txtSExice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSSurcharge
        '
        Me.lblSSurcharge.AutoSize = True
        Me.lblSSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSSurcharge.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblSSurcharge.Location = New System.Drawing.Point(203, 85)
        Me.lblSSurcharge.Name = "lblSSurcharge"
        Me.lblSSurcharge.Size = New System.Drawing.Size(79, 16)
        Me.lblSSurcharge.TabIndex = 167
        Me.lblSSurcharge.Text = "Surcharge"
        '
        'lblSExice
        '
        Me.lblSExice.AutoSize = True
        Me.lblSExice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSExice.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblSExice.Location = New System.Drawing.Point(129, 85)
        Me.lblSExice.Name = "lblSExice"
        Me.lblSExice.Size = New System.Drawing.Size(46, 16)
        Me.lblSExice.TabIndex = 166
        Me.lblSExice.Text = "Exice"
        '
        'lblSCST
        '
        Me.lblSCST.AutoSize = True
        Me.lblSCST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSCST.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblSCST.Location = New System.Drawing.Point(35, 85)
        Me.lblSCST.Name = "lblSCST"
        Me.lblSCST.Size = New System.Drawing.Size(58, 16)
        Me.lblSCST.TabIndex = 165
        Me.lblSCST.Text = "C. S. T."
        '
        'txtSCst
        '
        Me.txtSCst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSCst.ForeColor = System.Drawing.Color.Black
        Me.txtSCst.Location = New System.Drawing.Point(24, 108)
        Me.txtSCst.Name = "txtSCst"
        Me.txtSCst.Size = New System.Drawing.Size(80, 22)
        Me.txtSCst.TabIndex = 170
        Me.txtSCst.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSBonus
        '
        Me.lblSBonus.AutoSize = True
        Me.lblSBonus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSBonus.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblSBonus.Location = New System.Drawing.Point(325, 85)
        Me.lblSBonus.Name = "lblSBonus"
        Me.lblSBonus.Size = New System.Drawing.Size(95, 16)
        Me.lblSBonus.TabIndex = 160
        Me.lblSBonus.Text = "Sales Bonus"
        '
        'lblSRateC
        '
        Me.lblSRateC.AutoSize = True
        Me.lblSRateC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSRateC.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblSRateC.Location = New System.Drawing.Point(318, 39)
        Me.lblSRateC.Name = "lblSRateC"
        Me.lblSRateC.Size = New System.Drawing.Size(100, 16)
        Me.lblSRateC.TabIndex = 159
        Me.lblSRateC.Text = "Sales Rate-C"
        '
        'lblSRateB
        '
        Me.lblSRateB.AutoSize = True
        Me.lblSRateB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSRateB.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblSRateB.Location = New System.Drawing.Point(182, 39)
        Me.lblSRateB.Name = "lblSRateB"
        Me.lblSRateB.Size = New System.Drawing.Size(100, 16)
        Me.lblSRateB.TabIndex = 158
        Me.lblSRateB.Text = "Sales Rate-B"
        '
        'txtSBonus1
        '
        Me.txtSBonus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSBonus1.ForeColor = System.Drawing.Color.Black
        Me.txtSBonus1.Location = New System.Drawing.Point(317, 108)
        Me.txtSBonus1.Name = "txtSBonus1"
        Me.txtSBonus1.Size = New System.Drawing.Size(39, 22)
        Me.txtSBonus1.TabIndex = 163
        Me.txtSBonus1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSRateA
        '
        Me.lblSRateA.AutoSize = True
        Me.lblSRateA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSRateA.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblSRateA.Location = New System.Drawing.Point(21, 39)
        Me.lblSRateA.Name = "lblSRateA"
        Me.lblSRateA.Size = New System.Drawing.Size(100, 16)
        Me.lblSRateA.TabIndex = 154
        Me.lblSRateA.Text = "Sales Rate-A"
        '
        'txtSRateB
        '
        Me.txtSRateB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSRateB.ForeColor = System.Drawing.Color.Black
        Me.txtSRateB.Location = New System.Drawing.Point(184, 60)
        Me.txtSRateB.Name = "txtSRateB"
        Me.txtSRateB.Size = New System.Drawing.Size(98, 22)
        Me.txtSRateB.TabIndex = 161
        Me.txtSRateB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSRateC
        '
        Me.txtSRateC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSRateC.ForeColor = System.Drawing.Color.Black
        Me.txtSRateC.Location = New System.Drawing.Point(317, 60)
        Me.txtSRateC.Name = "txtSRateC"
        Me.txtSRateC.Size = New System.Drawing.Size(101, 22)
        Me.txtSRateC.TabIndex = 162
        Me.txtSRateC.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSRateA
        '
        Me.txtSRateA.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSRateA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSRateA.ForeColor = System.Drawing.Color.Black
        Me.txtSRateA.Location = New System.Drawing.Point(25, 60)
        Me.txtSRateA.Name = "txtSRateA"
        Me.txtSRateA.Size = New System.Drawing.Size(99, 22)
        Me.txtSRateA.TabIndex = 155
        Me.txtSRateA.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Red
        Me.Label71.Location = New System.Drawing.Point(362, 109)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(16, 16)
        Me.Label71.TabIndex = 164
        Me.Label71.Text = "+"
        Me.Label71.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupLastPurchase
        '
        Me.GroupLastPurchase.Controls.Add(Me.Label2)
        Me.GroupLastPurchase.Controls.Add(Me.txtLSDisc)
        Me.GroupLastPurchase.Controls.Add(Me.lblLSRpl)
        Me.GroupLastPurchase.Controls.Add(Me.lblLSFree)
        Me.GroupLastPurchase.Controls.Add(Me.lblLSQty)
        Me.GroupLastPurchase.Controls.Add(Me.lblLSBonus)
        Me.GroupLastPurchase.Controls.Add(Me.lblLSDate)
        Me.GroupLastPurchase.Controls.Add(Me.lblLSRate)
        Me.GroupLastPurchase.Controls.Add(Me.lblLSMRP)
        Me.GroupLastPurchase.Controls.Add(Me.lblLSInvNo)
        Me.GroupLastPurchase.Controls.Add(Me.txtLSbonus2)
        Me.GroupLastPurchase.Controls.Add(Me.txtLSScheme)
        Me.GroupLastPurchase.Controls.Add(Me.txtLSFree)
        Me.GroupLastPurchase.Controls.Add(Me.txtLSQty)
        Me.GroupLastPurchase.Controls.Add(Me.txtLSBonus1)
        Me.GroupLastPurchase.Controls.Add(Me.txtLSMrp)
        Me.GroupLastPurchase.Controls.Add(Me.txtLSRate)
        Me.GroupLastPurchase.Controls.Add(Me.txtLSInvNo)
        Me.GroupLastPurchase.Controls.Add(Me.DtpLSDate)
        Me.GroupLastPurchase.Controls.Add(Me.lblLSBonusPlus)
        Me.GroupLastPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupLastPurchase.ForeColor = System.Drawing.Color.Red
        Me.GroupLastPurchase.Location = New System.Drawing.Point(4, 52)
        Me.GroupLastPurchase.Name = "GroupLastPurchase"
        Me.GroupLastPurchase.Size = New System.Drawing.Size(824, 242)
        Me.GroupLastPurchase.TabIndex = 615
        Me.GroupLastPurchase.TabStop = False
        Me.GroupLastPurchase.Text = "Last Purchase Details"
        Me.GroupLastPurchase.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label2.Location = New System.Drawing.Point(577, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(39, 17)
        Me.Label2.TabIndex = 181
        Me.Label2.Text = "Disc"
        '
        'txtLSDisc
        '
        Me.txtLSDisc.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSDisc.Location = New System.Drawing.Point(567, 51)
        Me.txtLSDisc.Name = "txtLSDisc"
        Me.txtLSDisc.ReadOnly = True
        Me.txtLSDisc.Size = New System.Drawing.Size(57, 22)
        Me.txtLSDisc.TabIndex = 180
        Me.txtLSDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLSRpl
        '
        Me.lblLSRpl.AutoSize = True
        Me.lblLSRpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSRpl.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSRpl.Location = New System.Drawing.Point(735, 28)
        Me.lblLSRpl.Name = "lblLSRpl"
        Me.lblLSRpl.Size = New System.Drawing.Size(65, 17)
        Me.lblLSRpl.TabIndex = 179
        Me.lblLSRpl.Text = "Scheme"
        '
        'lblLSFree
        '
        Me.lblLSFree.AutoSize = True
        Me.lblLSFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSFree.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSFree.Location = New System.Drawing.Point(507, 28)
        Me.lblLSFree.Name = "lblLSFree"
        Me.lblLSFree.Size = New System.Drawing.Size(41, 17)
        Me.lblLSFree.TabIndex = 178
        Me.lblLSFree.Text = "Free"
        '
        'lblLSQty
        '
        Me.lblLSQty.AutoSize = True
        Me.lblLSQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSQty.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSQty.Location = New System.Drawing.Point(441, 28)
        Me.lblLSQty.Name = "lblLSQty"
        Me.lblLSQty.Size = New System.Drawing.Size(33, 17)
        Me.lblLSQty.TabIndex = 177
        Me.lblLSQty.Text = "Qty"
        '
        'lblLSBonus
        '
        Me.lblLSBonus.AutoSize = True
        Me.lblLSBonus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSBonus.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSBonus.Location = New System.Drawing.Point(646, 29)
        Me.lblLSBonus.Name = "lblLSBonus"
        Me.lblLSBonus.Size = New System.Drawing.Size(53, 17)
        Me.lblLSBonus.TabIndex = 176
        Me.lblLSBonus.Text = "Bonus"
        '
        'lblLSDate
        '
        Me.lblLSDate.AutoSize = True
        Me.lblLSDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSDate.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSDate.Location = New System.Drawing.Point(148, 28)
        Me.lblLSDate.Name = "lblLSDate"
        Me.lblLSDate.Size = New System.Drawing.Size(42, 17)
        Me.lblLSDate.TabIndex = 173
        Me.lblLSDate.Text = "Date"
        '
        'lblLSRate
        '
        Me.lblLSRate.AutoSize = True
        Me.lblLSRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSRate.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSRate.Location = New System.Drawing.Point(350, 28)
        Me.lblLSRate.Name = "lblLSRate"
        Me.lblLSRate.Size = New System.Drawing.Size(42, 17)
        Me.lblLSRate.TabIndex = 175
        Me.lblLSRate.Text = "Rate"
        '
        'lblLSMRP
        '
        Me.lblLSMRP.AutoSize = True
        Me.lblLSMRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSMRP.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSMRP.Location = New System.Drawing.Point(249, 28)
        Me.lblLSMRP.Name = "lblLSMRP"
        Me.lblLSMRP.Size = New System.Drawing.Size(56, 17)
        Me.lblLSMRP.TabIndex = 174
        Me.lblLSMRP.Text = "M.R.P."
        '
        'lblLSInvNo
        '
        Me.lblLSInvNo.AutoSize = True
        Me.lblLSInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSInvNo.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSInvNo.Location = New System.Drawing.Point(40, 28)
        Me.lblLSInvNo.Name = "lblLSInvNo"
        Me.lblLSInvNo.Size = New System.Drawing.Size(54, 17)
        Me.lblLSInvNo.TabIndex = 172
        Me.lblLSInvNo.Text = "Inv No"
        '
        'txtLSbonus2
        '
        Me.txtLSbonus2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSbonus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSbonus2.Location = New System.Drawing.Point(688, 51)
        Me.txtLSbonus2.Name = "txtLSbonus2"
        Me.txtLSbonus2.ReadOnly = True
        Me.txtLSbonus2.Size = New System.Drawing.Size(34, 22)
        Me.txtLSbonus2.TabIndex = 171
        Me.txtLSbonus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLSScheme
        '
        Me.txtLSScheme.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSScheme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSScheme.Location = New System.Drawing.Point(733, 51)
        Me.txtLSScheme.Name = "txtLSScheme"
        Me.txtLSScheme.ReadOnly = True
        Me.txtLSScheme.Size = New System.Drawing.Size(75, 22)
        Me.txtLSScheme.TabIndex = 169
        Me.txtLSScheme.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLSFree
        '
        Me.txtLSFree.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSFree.Location = New System.Drawing.Point(497, 51)
        Me.txtLSFree.Name = "txtLSFree"
        Me.txtLSFree.ReadOnly = True
        Me.txtLSFree.Size = New System.Drawing.Size(57, 22)
        Me.txtLSFree.TabIndex = 168
        Me.txtLSFree.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLSQty
        '
        Me.txtLSQty.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSQty.Location = New System.Drawing.Point(422, 51)
        Me.txtLSQty.Name = "txtLSQty"
        Me.txtLSQty.ReadOnly = True
        Me.txtLSQty.Size = New System.Drawing.Size(66, 22)
        Me.txtLSQty.TabIndex = 170
        Me.txtLSQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLSBonus1
        '
        Me.txtLSBonus1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSBonus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSBonus1.Location = New System.Drawing.Point(629, 51)
        Me.txtLSBonus1.Name = "txtLSBonus1"
        Me.txtLSBonus1.ReadOnly = True
        Me.txtLSBonus1.Size = New System.Drawing.Size(42, 22)
        Me.txtLSBonus1.TabIndex = 163
        Me.txtLSBonus1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLSBonus1.Visible = False
        '
        'txtLSMrp
        '
        Me.txtLSMrp.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSMrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSMrp.Location = New System.Drawing.Point(231, 51)
        Me.txtLSMrp.Name = "txtLSMrp"
        Me.txtLSMrp.ReadOnly = True
        Me.txtLSMrp.Size = New System.Drawing.Size(86, 22)
        Me.txtLSMrp.TabIndex = 161
        Me.txtLSMrp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLSRate
        '
        Me.txtLSRate.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSRate.Location = New System.Drawing.Point(328, 51)
        Me.txtLSRate.Name = "txtLSRate"
        Me.txtLSRate.ReadOnly = True
        Me.txtLSRate.Size = New System.Drawing.Size(85, 22)
        Me.txtLSRate.TabIndex = 162
        Me.txtLSRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLSInvNo
        '
        Me.txtLSInvNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSInvNo.Location = New System.Drawing.Point(13, 51)
        Me.txtLSInvNo.Name = "txtLSInvNo"
        Me.txtLSInvNo.ReadOnly = True
        Me.txtLSInvNo.Size = New System.Drawing.Size(100, 22)
        Me.txtLSInvNo.TabIndex = 155
        Me.txtLSInvNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DtpLSDate
        '
        Me.DtpLSDate.CustomFormat = "dd-MMM-yy"
        Me.DtpLSDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpLSDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpLSDate.Location = New System.Drawing.Point(127, 51)
        Me.DtpLSDate.Name = "DtpLSDate"
        Me.DtpLSDate.Size = New System.Drawing.Size(93, 22)
        Me.DtpLSDate.TabIndex = 157
        Me.DtpLSDate.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'lblLSBonusPlus
        '
        Me.lblLSBonusPlus.AutoSize = True
        Me.lblLSBonusPlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSBonusPlus.ForeColor = System.Drawing.Color.Red
        Me.lblLSBonusPlus.Location = New System.Drawing.Point(671, 54)
        Me.lblLSBonusPlus.Name = "lblLSBonusPlus"
        Me.lblLSBonusPlus.Size = New System.Drawing.Size(16, 16)
        Me.lblLSBonusPlus.TabIndex = 164
        Me.lblLSBonusPlus.Text = "+"
        Me.lblLSBonusPlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(-1, 363)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(890, 1)
        Me.Panel3.TabIndex = 1281
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.ForeColor = System.Drawing.Color.Green
        Me.lblRemarks.Location = New System.Drawing.Point(6, 331)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(64, 15)
        Me.lblRemarks.TabIndex = 1280
        Me.lblRemarks.Text = "Remarks"
        Me.lblRemarks.Visible = False
        '
        'txtC5
        '
        Me.txtC5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC5.Location = New System.Drawing.Point(793, 299)
        Me.txtC5.Name = "txtC5"
        Me.txtC5.ReadOnly = True
        Me.txtC5.Size = New System.Drawing.Size(92, 24)
        Me.txtC5.TabIndex = 1279
        Me.txtC5.Visible = False
        '
        'lblC5
        '
        Me.lblC5.AutoSize = True
        Me.lblC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC5.ForeColor = System.Drawing.Color.Green
        Me.lblC5.Location = New System.Drawing.Point(716, 303)
        Me.lblC5.Name = "lblC5"
        Me.lblC5.Size = New System.Drawing.Size(40, 15)
        Me.lblC5.TabIndex = 1278
        Me.lblC5.Text = "Code"
        Me.lblC5.Visible = False
        '
        'txtC4
        '
        Me.txtC4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC4.Location = New System.Drawing.Point(620, 300)
        Me.txtC4.Name = "txtC4"
        Me.txtC4.ReadOnly = True
        Me.txtC4.Size = New System.Drawing.Size(92, 24)
        Me.txtC4.TabIndex = 1277
        Me.txtC4.Visible = False
        '
        'lblC4
        '
        Me.lblC4.AutoSize = True
        Me.lblC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC4.ForeColor = System.Drawing.Color.Green
        Me.lblC4.Location = New System.Drawing.Point(564, 304)
        Me.lblC4.Name = "lblC4"
        Me.lblC4.Size = New System.Drawing.Size(40, 15)
        Me.lblC4.TabIndex = 1276
        Me.lblC4.Text = "Code"
        Me.lblC4.Visible = False
        '
        'txtC3
        '
        Me.txtC3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC3.Location = New System.Drawing.Point(421, 300)
        Me.txtC3.Name = "txtC3"
        Me.txtC3.ReadOnly = True
        Me.txtC3.Size = New System.Drawing.Size(92, 24)
        Me.txtC3.TabIndex = 1275
        Me.txtC3.Visible = False
        '
        'lblC3
        '
        Me.lblC3.AutoSize = True
        Me.lblC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC3.ForeColor = System.Drawing.Color.Green
        Me.lblC3.Location = New System.Drawing.Point(365, 304)
        Me.lblC3.Name = "lblC3"
        Me.lblC3.Size = New System.Drawing.Size(40, 15)
        Me.lblC3.TabIndex = 1274
        Me.lblC3.Text = "Code"
        Me.lblC3.Visible = False
        '
        'txtC2
        '
        Me.txtC2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC2.Location = New System.Drawing.Point(269, 300)
        Me.txtC2.Name = "txtC2"
        Me.txtC2.ReadOnly = True
        Me.txtC2.Size = New System.Drawing.Size(92, 24)
        Me.txtC2.TabIndex = 1273
        Me.txtC2.Visible = False
        '
        'lblC2
        '
        Me.lblC2.AutoSize = True
        Me.lblC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC2.ForeColor = System.Drawing.Color.Green
        Me.lblC2.Location = New System.Drawing.Point(191, 304)
        Me.lblC2.Name = "lblC2"
        Me.lblC2.Size = New System.Drawing.Size(40, 15)
        Me.lblC2.TabIndex = 1272
        Me.lblC2.Text = "Code"
        Me.lblC2.Visible = False
        '
        'txtC1
        '
        Me.txtC1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC1.Location = New System.Drawing.Point(96, 300)
        Me.txtC1.Name = "txtC1"
        Me.txtC1.ReadOnly = True
        Me.txtC1.Size = New System.Drawing.Size(92, 24)
        Me.txtC1.TabIndex = 1271
        Me.txtC1.Visible = False
        '
        'lblC1
        '
        Me.lblC1.AutoSize = True
        Me.lblC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC1.ForeColor = System.Drawing.Color.Green
        Me.lblC1.Location = New System.Drawing.Point(5, 304)
        Me.lblC1.Name = "lblC1"
        Me.lblC1.Size = New System.Drawing.Size(40, 15)
        Me.lblC1.TabIndex = 1270
        Me.lblC1.Text = "Code"
        Me.lblC1.Visible = False
        '
        'cboBatchNo2
        '
        Me.cboBatchNo2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboBatchNo2.DropDownHeight = 100
        Me.cboBatchNo2.DropDownWidth = 150
        Me.cboBatchNo2.Enabled = False
        Me.cboBatchNo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboBatchNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBatchNo2.FormattingEnabled = True
        Me.cboBatchNo2.IntegralHeight = False
        Me.cboBatchNo2.Location = New System.Drawing.Point(191, 397)
        Me.cboBatchNo2.Name = "cboBatchNo2"
        Me.cboBatchNo2.Size = New System.Drawing.Size(131, 24)
        Me.cboBatchNo2.TabIndex = 1269
        '
        'cboBatchNo1
        '
        Me.cboBatchNo1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboBatchNo1.DropDownHeight = 100
        Me.cboBatchNo1.DropDownWidth = 150
        Me.cboBatchNo1.Enabled = False
        Me.cboBatchNo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboBatchNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBatchNo1.FormattingEnabled = True
        Me.cboBatchNo1.IntegralHeight = False
        Me.cboBatchNo1.Location = New System.Drawing.Point(78, 397)
        Me.cboBatchNo1.MaxLength = 40
        Me.cboBatchNo1.Name = "cboBatchNo1"
        Me.cboBatchNo1.Size = New System.Drawing.Size(104, 24)
        Me.cboBatchNo1.TabIndex = 1268
        '
        'dtpEXP
        '
        Me.dtpEXP.CustomFormat = "dd/MM/yy"
        Me.dtpEXP.Enabled = False
        Me.dtpEXP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEXP.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEXP.Location = New System.Drawing.Point(78, 421)
        Me.dtpEXP.Name = "dtpEXP"
        Me.dtpEXP.Size = New System.Drawing.Size(104, 22)
        Me.dtpEXP.TabIndex = 1267
        Me.dtpEXP.Visible = False
        '
        'txtLess
        '
        Me.txtLess.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLess.Location = New System.Drawing.Point(370, 441)
        Me.txtLess.Name = "txtLess"
        Me.txtLess.ReadOnly = True
        Me.txtLess.Size = New System.Drawing.Size(159, 22)
        Me.txtLess.TabIndex = 1262
        '
        'txtAddAmount
        '
        Me.txtAddAmount.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAddAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddAmount.Location = New System.Drawing.Point(528, 462)
        Me.txtAddAmount.Name = "txtAddAmount"
        Me.txtAddAmount.ReadOnly = True
        Me.txtAddAmount.Size = New System.Drawing.Size(70, 22)
        Me.txtAddAmount.TabIndex = 1266
        Me.txtAddAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAdd
        '
        Me.txtAdd.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdd.Location = New System.Drawing.Point(370, 462)
        Me.txtAdd.Name = "txtAdd"
        Me.txtAdd.ReadOnly = True
        Me.txtAdd.Size = New System.Drawing.Size(159, 22)
        Me.txtAdd.TabIndex = 1265
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(329, 465)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(33, 16)
        Me.lblAdd.TabIndex = 1264
        Me.lblAdd.Text = "Add"
        '
        'txtLessAmount
        '
        Me.txtLessAmount.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLessAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLessAmount.Location = New System.Drawing.Point(528, 441)
        Me.txtLessAmount.Name = "txtLessAmount"
        Me.txtLessAmount.ReadOnly = True
        Me.txtLessAmount.Size = New System.Drawing.Size(70, 22)
        Me.txtLessAmount.TabIndex = 1263
        Me.txtLessAmount.Text = "5000.00"
        Me.txtLessAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLess
        '
        Me.lblLess.AutoSize = True
        Me.lblLess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLess.Location = New System.Drawing.Point(329, 444)
        Me.lblLess.Name = "lblLess"
        Me.lblLess.Size = New System.Drawing.Size(37, 16)
        Me.lblLess.TabIndex = 1261
        Me.lblLess.Text = "Less"
        '
        'txtPayableAmount
        '
        Me.txtPayableAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPayableAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayableAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayableAmount.ForeColor = System.Drawing.Color.Red
        Me.txtPayableAmount.Location = New System.Drawing.Point(737, 462)
        Me.txtPayableAmount.Name = "txtPayableAmount"
        Me.txtPayableAmount.ReadOnly = True
        Me.txtPayableAmount.Size = New System.Drawing.Size(147, 17)
        Me.txtPayableAmount.TabIndex = 1260
        Me.txtPayableAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblPayableAmount
        '
        Me.lblPayableAmount.AutoSize = True
        Me.lblPayableAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayableAmount.ForeColor = System.Drawing.Color.Red
        Me.lblPayableAmount.Location = New System.Drawing.Point(601, 466)
        Me.lblPayableAmount.Name = "lblPayableAmount"
        Me.lblPayableAmount.Size = New System.Drawing.Size(121, 16)
        Me.lblPayableAmount.TabIndex = 1258
        Me.lblPayableAmount.Text = "Payable Amount"
        '
        'txtSplDiscAmount
        '
        Me.txtSplDiscAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSplDiscAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSplDiscAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSplDiscAmount.Location = New System.Drawing.Point(800, 399)
        Me.txtSplDiscAmount.Name = "txtSplDiscAmount"
        Me.txtSplDiscAmount.ReadOnly = True
        Me.txtSplDiscAmount.Size = New System.Drawing.Size(85, 15)
        Me.txtSplDiscAmount.TabIndex = 1254
        Me.txtSplDiscAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSplDiscOn
        '
        Me.txtSplDiscOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSplDiscOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSplDiscOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSplDiscOn.Location = New System.Drawing.Point(710, 399)
        Me.txtSplDiscOn.Name = "txtSplDiscOn"
        Me.txtSplDiscOn.ReadOnly = True
        Me.txtSplDiscOn.Size = New System.Drawing.Size(85, 15)
        Me.txtSplDiscOn.TabIndex = 1253
        Me.txtSplDiscOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSplDiscOn
        '
        Me.lblSplDiscOn.AutoSize = True
        Me.lblSplDiscOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSplDiscOn.Location = New System.Drawing.Point(602, 402)
        Me.lblSplDiscOn.Name = "lblSplDiscOn"
        Me.lblSplDiscOn.Size = New System.Drawing.Size(78, 16)
        Me.lblSplDiscOn.TabIndex = 1252
        Me.lblSplDiscOn.Text = "Spl Disc On"
        '
        'txtVatAmount
        '
        Me.txtVatAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVatAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVatAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVatAmount.Location = New System.Drawing.Point(800, 420)
        Me.txtVatAmount.Name = "txtVatAmount"
        Me.txtVatAmount.ReadOnly = True
        Me.txtVatAmount.Size = New System.Drawing.Size(85, 15)
        Me.txtVatAmount.TabIndex = 1251
        Me.txtVatAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVatOn
        '
        Me.txtVatOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVatOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVatOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVatOn.Location = New System.Drawing.Point(710, 420)
        Me.txtVatOn.Name = "txtVatOn"
        Me.txtVatOn.ReadOnly = True
        Me.txtVatOn.Size = New System.Drawing.Size(85, 15)
        Me.txtVatOn.TabIndex = 1250
        Me.txtVatOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblVATOn
        '
        Me.lblVATOn.AutoSize = True
        Me.lblVATOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVATOn.Location = New System.Drawing.Point(602, 423)
        Me.lblVATOn.Name = "lblVATOn"
        Me.lblVATOn.Size = New System.Drawing.Size(48, 16)
        Me.lblVATOn.TabIndex = 1249
        Me.lblVATOn.Text = "Vat On"
        '
        'txtSurAmount
        '
        Me.txtSurAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSurAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSurAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurAmount.Location = New System.Drawing.Point(528, 420)
        Me.txtSurAmount.Name = "txtSurAmount"
        Me.txtSurAmount.ReadOnly = True
        Me.txtSurAmount.Size = New System.Drawing.Size(66, 15)
        Me.txtSurAmount.TabIndex = 1248
        Me.txtSurAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSurOn
        '
        Me.txtSurOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSurOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSurOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurOn.Location = New System.Drawing.Point(447, 420)
        Me.txtSurOn.Name = "txtSurOn"
        Me.txtSurOn.ReadOnly = True
        Me.txtSurOn.Size = New System.Drawing.Size(70, 15)
        Me.txtSurOn.TabIndex = 1247
        Me.txtSurOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSurchargeOn
        '
        Me.lblSurchargeOn.AutoSize = True
        Me.lblSurchargeOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurchargeOn.Location = New System.Drawing.Point(329, 423)
        Me.lblSurchargeOn.Name = "lblSurchargeOn"
        Me.lblSurchargeOn.Size = New System.Drawing.Size(90, 16)
        Me.lblSurchargeOn.TabIndex = 1246
        Me.lblSurchargeOn.Text = "Surcharge On"
        '
        'txtExiceAmount
        '
        Me.txtExiceAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExiceAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExiceAmount.Location = New System.Drawing.Point(528, 399)
        Me.txtExiceAmount.Name = "txtExiceAmount"
        Me.txtExiceAmount.ReadOnly = True
        Me.txtExiceAmount.Size = New System.Drawing.Size(66, 15)
        Me.txtExiceAmount.TabIndex = 1245
        Me.txtExiceAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExiceOn
        '
        Me.txtExiceOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExiceOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExiceOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExiceOn.Location = New System.Drawing.Point(447, 399)
        Me.txtExiceOn.Name = "txtExiceOn"
        Me.txtExiceOn.ReadOnly = True
        Me.txtExiceOn.Size = New System.Drawing.Size(70, 15)
        Me.txtExiceOn.TabIndex = 1244
        Me.txtExiceOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblExiceOn
        '
        Me.lblExiceOn.AutoSize = True
        Me.lblExiceOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExiceOn.Location = New System.Drawing.Point(329, 402)
        Me.lblExiceOn.Name = "lblExiceOn"
        Me.lblExiceOn.Size = New System.Drawing.Size(61, 16)
        Me.lblExiceOn.TabIndex = 1243
        Me.lblExiceOn.Text = "Exice On"
        '
        'txtCstAmount
        '
        Me.txtCstAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCstAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCstAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCstAmount.Location = New System.Drawing.Point(528, 378)
        Me.txtCstAmount.Name = "txtCstAmount"
        Me.txtCstAmount.ReadOnly = True
        Me.txtCstAmount.Size = New System.Drawing.Size(66, 15)
        Me.txtCstAmount.TabIndex = 1242
        Me.txtCstAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCstOn
        '
        Me.txtCstOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCstOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCstOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCstOn.Location = New System.Drawing.Point(447, 378)
        Me.txtCstOn.Name = "txtCstOn"
        Me.txtCstOn.ReadOnly = True
        Me.txtCstOn.Size = New System.Drawing.Size(70, 15)
        Me.txtCstOn.TabIndex = 1241
        Me.txtCstOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCSTOn
        '
        Me.lblCSTOn.AutoSize = True
        Me.lblCSTOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSTOn.Location = New System.Drawing.Point(329, 381)
        Me.lblCSTOn.Name = "lblCSTOn"
        Me.lblCSTOn.Size = New System.Drawing.Size(55, 16)
        Me.lblCSTOn.TabIndex = 1240
        Me.lblCSTOn.Text = "CST On"
        '
        'txtCurrentQty
        '
        Me.txtCurrentQty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCurrentQty.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCurrentQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentQty.ForeColor = System.Drawing.Color.Red
        Me.txtCurrentQty.Location = New System.Drawing.Point(270, 373)
        Me.txtCurrentQty.Name = "txtCurrentQty"
        Me.txtCurrentQty.ReadOnly = True
        Me.txtCurrentQty.Size = New System.Drawing.Size(52, 15)
        Me.txtCurrentQty.TabIndex = 1239
        Me.txtCurrentQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCurrentQty
        '
        Me.lblCurrentQty.AutoSize = True
        Me.lblCurrentQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentQty.Location = New System.Drawing.Point(188, 376)
        Me.lblCurrentQty.Name = "lblCurrentQty"
        Me.lblCurrentQty.Size = New System.Drawing.Size(73, 16)
        Me.lblCurrentQty.TabIndex = 1238
        Me.lblCurrentQty.Text = "Current Qty"
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(800, 378)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(85, 15)
        Me.txtTotal.TabIndex = 1237
        Me.txtTotal.Text = "550000.00"
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.Location = New System.Drawing.Point(96, 330)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(789, 24)
        Me.txtRemarks.TabIndex = 1235
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(602, 381)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(39, 16)
        Me.lblTotal.TabIndex = 1236
        Me.lblTotal.Text = "Total"
        '
        'lblMRP
        '
        Me.lblMRP.AutoSize = True
        Me.lblMRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMRP.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMRP.Location = New System.Drawing.Point(336, 3)
        Me.lblMRP.Name = "lblMRP"
        Me.lblMRP.Size = New System.Drawing.Size(53, 16)
        Me.lblMRP.TabIndex = 585
        Me.lblMRP.Text = "M.R.P."
        '
        'txtMrp
        '
        Me.txtMrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMrp.Location = New System.Drawing.Point(318, 24)
        Me.txtMrp.Name = "txtMrp"
        Me.txtMrp.Size = New System.Drawing.Size(88, 22)
        Me.txtMrp.TabIndex = 593
        Me.txtMrp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblRate
        '
        Me.lblRate.AutoSize = True
        Me.lblRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRate.Location = New System.Drawing.Point(438, 3)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(41, 16)
        Me.lblRate.TabIndex = 586
        Me.lblRate.Text = "Rate"
        '
        'lblQty
        '
        Me.lblQty.AutoSize = True
        Me.lblQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQty.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblQty.Location = New System.Drawing.Point(529, 3)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(31, 16)
        Me.lblQty.TabIndex = 587
        Me.lblQty.Text = "Qty"
        '
        'txtItems
        '
        Me.txtItems.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtItems.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItems.ForeColor = System.Drawing.Color.Red
        Me.txtItems.Location = New System.Drawing.Point(78, 373)
        Me.txtItems.Name = "txtItems"
        Me.txtItems.ReadOnly = True
        Me.txtItems.Size = New System.Drawing.Size(34, 15)
        Me.txtItems.TabIndex = 1234
        '
        'lblItems
        '
        Me.lblItems.AutoSize = True
        Me.lblItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItems.Location = New System.Drawing.Point(9, 376)
        Me.lblItems.Name = "lblItems"
        Me.lblItems.Size = New System.Drawing.Size(40, 16)
        Me.lblItems.TabIndex = 1233
        Me.lblItems.Text = "Items"
        '
        'lblProductName
        '
        Me.lblProductName.AutoSize = True
        Me.lblProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblProductName.Location = New System.Drawing.Point(60, 3)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(106, 16)
        Me.lblProductName.TabIndex = 582
        Me.lblProductName.Text = "Product Name"
        '
        'cboVat
        '
        Me.cboVat.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboVat.DropDownHeight = 50
        Me.cboVat.Enabled = False
        Me.cboVat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboVat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboVat.FormattingEnabled = True
        Me.cboVat.IntegralHeight = False
        Me.cboVat.Location = New System.Drawing.Point(78, 445)
        Me.cboVat.Name = "cboVat"
        Me.cboVat.Size = New System.Drawing.Size(104, 24)
        Me.cboVat.TabIndex = 1232
        '
        'lblVAT
        '
        Me.lblVAT.AutoSize = True
        Me.lblVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVAT.Location = New System.Drawing.Point(9, 448)
        Me.lblVAT.Name = "lblVAT"
        Me.lblVAT.Size = New System.Drawing.Size(35, 16)
        Me.lblVAT.TabIndex = 1231
        Me.lblVAT.Text = "VAT"
        '
        'txtRate
        '
        Me.txtRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate.Location = New System.Drawing.Point(408, 24)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(94, 22)
        Me.txtRate.TabIndex = 594
        Me.txtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboGodown
        '
        Me.cboGodown.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboGodown.DropDownHeight = 50
        Me.cboGodown.Enabled = False
        Me.cboGodown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboGodown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGodown.FormattingEnabled = True
        Me.cboGodown.IntegralHeight = False
        Me.cboGodown.Location = New System.Drawing.Point(78, 469)
        Me.cboGodown.Name = "cboGodown"
        Me.cboGodown.Size = New System.Drawing.Size(104, 24)
        Me.cboGodown.TabIndex = 1228
        '
        'txtSurcharge
        '
        Me.txtSurcharge.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurcharge.Location = New System.Drawing.Point(259, 469)
        Me.txtSurcharge.Name = "txtSurcharge"
        Me.txtSurcharge.ReadOnly = True
        Me.txtSurcharge.Size = New System.Drawing.Size(63, 22)
        Me.txtSurcharge.TabIndex = 1227
        Me.txtSurcharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCST
        '
        Me.lblCST.AutoSize = True
        Me.lblCST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCST.Location = New System.Drawing.Point(188, 424)
        Me.lblCST.Name = "lblCST"
        Me.lblCST.Size = New System.Drawing.Size(35, 16)
        Me.lblCST.TabIndex = 1221
        Me.lblCST.Text = "CST"
        '
        'txtExice
        '
        Me.txtExice.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtExice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExice.Location = New System.Drawing.Point(259, 445)
        Me.txtExice.Name = "txtExice"
        Me.txtExice.ReadOnly = True
        Me.txtExice.Size = New System.Drawing.Size(63, 22)
        Me.txtExice.TabIndex = 1226
        Me.txtExice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCst
        '
        Me.txtCst.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCst.Location = New System.Drawing.Point(259, 421)
        Me.txtCst.Name = "txtCst"
        Me.txtCst.ReadOnly = True
        Me.txtCst.Size = New System.Drawing.Size(63, 22)
        Me.txtCst.TabIndex = 1225
        Me.txtCst.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQty
        '
        Me.txtQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.Location = New System.Drawing.Point(505, 24)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(76, 22)
        Me.txtQty.TabIndex = 600
        Me.txtQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSurcharge
        '
        Me.lblSurcharge.AutoSize = True
        Me.lblSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurcharge.Location = New System.Drawing.Point(188, 472)
        Me.lblSurcharge.Name = "lblSurcharge"
        Me.lblSurcharge.Size = New System.Drawing.Size(70, 16)
        Me.lblSurcharge.TabIndex = 1223
        Me.lblSurcharge.Text = "Surcharge"
        '
        'lblExice
        '
        Me.lblExice.AutoSize = True
        Me.lblExice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExice.Location = New System.Drawing.Point(188, 448)
        Me.lblExice.Name = "lblExice"
        Me.lblExice.Size = New System.Drawing.Size(41, 16)
        Me.lblExice.TabIndex = 1222
        Me.lblExice.Text = "Exice"
        '
        'lblGodown
        '
        Me.lblGodown.AutoSize = True
        Me.lblGodown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGodown.Location = New System.Drawing.Point(9, 472)
        Me.lblGodown.Name = "lblGodown"
        Me.lblGodown.Size = New System.Drawing.Size(58, 16)
        Me.lblGodown.TabIndex = 1224
        Me.lblGodown.Text = "Godown"
        '
        'lblBatchNo
        '
        Me.lblBatchNo.AutoSize = True
        Me.lblBatchNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchNo.Location = New System.Drawing.Point(9, 400)
        Me.lblBatchNo.Name = "lblBatchNo"
        Me.lblBatchNo.Size = New System.Drawing.Size(63, 16)
        Me.lblBatchNo.TabIndex = 1229
        Me.lblBatchNo.Text = "Batch No"
        '
        'lblFree
        '
        Me.lblFree.AutoSize = True
        Me.lblFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFree.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblFree.Location = New System.Drawing.Point(589, 3)
        Me.lblFree.Name = "lblFree"
        Me.lblFree.Size = New System.Drawing.Size(40, 16)
        Me.lblFree.TabIndex = 588
        Me.lblFree.Text = "Free"
        '
        'lblExpiry
        '
        Me.lblExpiry.AutoSize = True
        Me.lblExpiry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpiry.Location = New System.Drawing.Point(9, 424)
        Me.lblExpiry.Name = "lblExpiry"
        Me.lblExpiry.Size = New System.Drawing.Size(45, 16)
        Me.lblExpiry.TabIndex = 1230
        Me.lblExpiry.Text = "Expiry"
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(833, 145)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(54, 32)
        Me.cmdCancel.TabIndex = 164
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Visible = False
        '
        'txtFree
        '
        Me.txtFree.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFree.Location = New System.Drawing.Point(584, 24)
        Me.txtFree.Name = "txtFree"
        Me.txtFree.Size = New System.Drawing.Size(50, 22)
        Me.txtFree.TabIndex = 595
        Me.txtFree.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cmdModify
        '
        Me.cmdModify.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdModify.Location = New System.Drawing.Point(833, 107)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(54, 32)
        Me.cmdModify.TabIndex = 163
        Me.cmdModify.Text = "Modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        Me.cmdModify.Visible = False
        '
        'cmdAdd
        '
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(833, 69)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(54, 32)
        Me.cmdAdd.TabIndex = 162
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        Me.cmdAdd.Visible = False
        '
        'txtAmount
        '
        Me.txtAmount.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(711, 24)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.ReadOnly = True
        Me.txtAmount.Size = New System.Drawing.Size(115, 22)
        Me.txtAmount.TabIndex = 526
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAmount.Location = New System.Drawing.Point(753, 2)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(59, 16)
        Me.lblAmount.TabIndex = 527
        Me.lblAmount.Text = "Amount"
        '
        'txtDisc
        '
        Me.txtDisc.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc.Location = New System.Drawing.Point(637, 24)
        Me.txtDisc.Name = "txtDisc"
        Me.txtDisc.Size = New System.Drawing.Size(69, 22)
        Me.txtDisc.TabIndex = 524
        Me.txtDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDisc
        '
        Me.lblDisc.AutoSize = True
        Me.lblDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisc.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDisc.Location = New System.Drawing.Point(654, 3)
        Me.lblDisc.Name = "lblDisc"
        Me.lblDisc.Size = New System.Drawing.Size(39, 16)
        Me.lblDisc.TabIndex = 525
        Me.lblDisc.Text = "Disc"
        '
        'gridDetails
        '
        Me.gridDetails.BackColor = System.Drawing.SystemColors.Control
        Me.gridDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridDetails.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridDetails.CaptionVisible = False
        Me.gridDetails.DataMember = ""
        Me.gridDetails.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridDetails.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridDetails.Location = New System.Drawing.Point(4, 52)
        Me.gridDetails.Name = "gridDetails"
        Me.gridDetails.PreferredRowHeight = 30
        Me.gridDetails.ReadOnly = True
        Me.gridDetails.RowHeadersVisible = False
        Me.gridDetails.RowHeaderWidth = 15
        Me.gridDetails.Size = New System.Drawing.Size(823, 240)
        Me.gridDetails.TabIndex = 521
        '
        'txtDiscPercent
        '
        Me.txtDiscPercent.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiscPercent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiscPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscPercent.Location = New System.Drawing.Point(790, 643)
        Me.txtDiscPercent.Name = "txtDiscPercent"
        Me.txtDiscPercent.ReadOnly = True
        Me.txtDiscPercent.Size = New System.Drawing.Size(46, 15)
        Me.txtDiscPercent.TabIndex = 1259
        Me.txtDiscPercent.Text = "3.00"
        Me.txtDiscPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscPercent.Visible = False
        '
        'txtDiscAmount
        '
        Me.txtDiscAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiscAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiscAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscAmount.Location = New System.Drawing.Point(931, 643)
        Me.txtDiscAmount.Name = "txtDiscAmount"
        Me.txtDiscAmount.ReadOnly = True
        Me.txtDiscAmount.Size = New System.Drawing.Size(85, 15)
        Me.txtDiscAmount.TabIndex = 1257
        Me.txtDiscAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscAmount.Visible = False
        '
        'txtDiscOn
        '
        Me.txtDiscOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiscOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiscOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscOn.Location = New System.Drawing.Point(841, 643)
        Me.txtDiscOn.Name = "txtDiscOn"
        Me.txtDiscOn.ReadOnly = True
        Me.txtDiscOn.Size = New System.Drawing.Size(85, 15)
        Me.txtDiscOn.TabIndex = 1256
        Me.txtDiscOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscOn.Visible = False
        '
        'lblDiscPer
        '
        Me.lblDiscPer.AutoSize = True
        Me.lblDiscPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscPer.Location = New System.Drawing.Point(733, 646)
        Me.lblDiscPer.Name = "lblDiscPer"
        Me.lblDiscPer.Size = New System.Drawing.Size(50, 16)
        Me.lblDiscPer.TabIndex = 1255
        Me.lblDiscPer.Text = "Disc %"
        Me.lblDiscPer.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblSalesMan)
        Me.Panel1.Controls.Add(Me.cboSalesMan)
        Me.Panel1.Controls.Add(Me.lblCompany2)
        Me.Panel1.Controls.Add(Me.txtA5)
        Me.Panel1.Controls.Add(Me.lblA5)
        Me.Panel1.Controls.Add(Me.txtA4)
        Me.Panel1.Controls.Add(Me.lblA4)
        Me.Panel1.Controls.Add(Me.txtA3)
        Me.Panel1.Controls.Add(Me.lblA3)
        Me.Panel1.Controls.Add(Me.txtA2)
        Me.Panel1.Controls.Add(Me.lblA2)
        Me.Panel1.Controls.Add(Me.txtA1)
        Me.Panel1.Controls.Add(Me.lblA1)
        Me.Panel1.Controls.Add(Me.cboCompany)
        Me.Panel1.Controls.Add(Me.lblCases)
        Me.Panel1.Controls.Add(Me.txtCases)
        Me.Panel1.Controls.Add(Me.txtLrDate)
        Me.Panel1.Controls.Add(Me.lblTransport)
        Me.Panel1.Controls.Add(Me.lblLRDate)
        Me.Panel1.Controls.Add(Me.txtTransport)
        Me.Panel1.Controls.Add(Me.txtLRNo)
        Me.Panel1.Controls.Add(Me.lblLRNo)
        Me.Panel1.Location = New System.Drawing.Point(130, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(890, 98)
        Me.Panel1.TabIndex = 1220
        Me.Panel1.Visible = False
        '
        'lblSalesMan
        '
        Me.lblSalesMan.AutoSize = True
        Me.lblSalesMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalesMan.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSalesMan.Location = New System.Drawing.Point(168, 65)
        Me.lblSalesMan.Name = "lblSalesMan"
        Me.lblSalesMan.Size = New System.Drawing.Size(81, 16)
        Me.lblSalesMan.TabIndex = 810
        Me.lblSalesMan.Text = "Sales Man"
        '
        'cboSalesMan
        '
        Me.cboSalesMan.DropDownHeight = 190
        Me.cboSalesMan.DropDownWidth = 200
        Me.cboSalesMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSalesMan.FormattingEnabled = True
        Me.cboSalesMan.IntegralHeight = False
        Me.cboSalesMan.Location = New System.Drawing.Point(257, 62)
        Me.cboSalesMan.Name = "cboSalesMan"
        Me.cboSalesMan.Size = New System.Drawing.Size(73, 24)
        Me.cboSalesMan.TabIndex = 809
        '
        'lblCompany2
        '
        Me.lblCompany2.AutoSize = True
        Me.lblCompany2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCompany2.Location = New System.Drawing.Point(612, 37)
        Me.lblCompany2.Name = "lblCompany2"
        Me.lblCompany2.Size = New System.Drawing.Size(66, 15)
        Me.lblCompany2.TabIndex = 808
        Me.lblCompany2.Text = "Company"
        '
        'txtA5
        '
        Me.txtA5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA5.Location = New System.Drawing.Point(776, 62)
        Me.txtA5.Name = "txtA5"
        Me.txtA5.Size = New System.Drawing.Size(102, 22)
        Me.txtA5.TabIndex = 806
        '
        'lblA5
        '
        Me.lblA5.AutoSize = True
        Me.lblA5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA5.Location = New System.Drawing.Point(747, 65)
        Me.lblA5.Name = "lblA5"
        Me.lblA5.Size = New System.Drawing.Size(23, 15)
        Me.lblA5.TabIndex = 805
        Me.lblA5.Text = "A5"
        '
        'txtA4
        '
        Me.txtA4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA4.Location = New System.Drawing.Point(429, 62)
        Me.txtA4.Name = "txtA4"
        Me.txtA4.Size = New System.Drawing.Size(180, 22)
        Me.txtA4.TabIndex = 804
        '
        'lblA4
        '
        Me.lblA4.AutoSize = True
        Me.lblA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA4.Location = New System.Drawing.Point(331, 65)
        Me.lblA4.Name = "lblA4"
        Me.lblA4.Size = New System.Drawing.Size(23, 15)
        Me.lblA4.TabIndex = 803
        Me.lblA4.Text = "A4"
        '
        'txtA3
        '
        Me.txtA3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA3.Location = New System.Drawing.Point(639, 62)
        Me.txtA3.Name = "txtA3"
        Me.txtA3.Size = New System.Drawing.Size(102, 22)
        Me.txtA3.TabIndex = 802
        '
        'lblA3
        '
        Me.lblA3.AutoSize = True
        Me.lblA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA3.Location = New System.Drawing.Point(610, 65)
        Me.lblA3.Name = "lblA3"
        Me.lblA3.Size = New System.Drawing.Size(23, 15)
        Me.lblA3.TabIndex = 801
        Me.lblA3.Text = "A3"
        '
        'txtA2
        '
        Me.txtA2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA2.Location = New System.Drawing.Point(429, 36)
        Me.txtA2.Name = "txtA2"
        Me.txtA2.Size = New System.Drawing.Size(180, 22)
        Me.txtA2.TabIndex = 800
        '
        'lblA2
        '
        Me.lblA2.AutoSize = True
        Me.lblA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA2.Location = New System.Drawing.Point(331, 39)
        Me.lblA2.Name = "lblA2"
        Me.lblA2.Size = New System.Drawing.Size(23, 15)
        Me.lblA2.TabIndex = 799
        Me.lblA2.Text = "A2"
        '
        'txtA1
        '
        Me.txtA1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA1.Location = New System.Drawing.Point(429, 10)
        Me.txtA1.Name = "txtA1"
        Me.txtA1.Size = New System.Drawing.Size(449, 22)
        Me.txtA1.TabIndex = 798
        '
        'lblA1
        '
        Me.lblA1.AutoSize = True
        Me.lblA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA1.Location = New System.Drawing.Point(331, 12)
        Me.lblA1.Name = "lblA1"
        Me.lblA1.Size = New System.Drawing.Size(23, 15)
        Me.lblA1.TabIndex = 797
        Me.lblA1.Text = "A1"
        '
        'cboCompany
        '
        Me.cboCompany.DropDownHeight = 190
        Me.cboCompany.DropDownWidth = 200
        Me.cboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompany.FormattingEnabled = True
        Me.cboCompany.IntegralHeight = False
        Me.cboCompany.Location = New System.Drawing.Point(689, 35)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(189, 24)
        Me.cboCompany.TabIndex = 125
        '
        'lblCases
        '
        Me.lblCases.AutoSize = True
        Me.lblCases.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCases.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCases.Location = New System.Drawing.Point(168, 39)
        Me.lblCases.Name = "lblCases"
        Me.lblCases.Size = New System.Drawing.Size(89, 16)
        Me.lblCases.TabIndex = 140
        Me.lblCases.Text = "No. of Case"
        '
        'txtCases
        '
        Me.txtCases.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCases.Location = New System.Drawing.Point(257, 36)
        Me.txtCases.Name = "txtCases"
        Me.txtCases.Size = New System.Drawing.Size(73, 22)
        Me.txtCases.TabIndex = 137
        Me.txtCases.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLrDate
        '
        Me.txtLrDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLrDate.Location = New System.Drawing.Point(87, 62)
        Me.txtLrDate.Name = "txtLrDate"
        Me.txtLrDate.Size = New System.Drawing.Size(79, 22)
        Me.txtLrDate.TabIndex = 141
        '
        'lblTransport
        '
        Me.lblTransport.AutoSize = True
        Me.lblTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransport.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTransport.Location = New System.Drawing.Point(8, 12)
        Me.lblTransport.Name = "lblTransport"
        Me.lblTransport.Size = New System.Drawing.Size(75, 16)
        Me.lblTransport.TabIndex = 138
        Me.lblTransport.Text = "Transport"
        '
        'lblLRDate
        '
        Me.lblLRDate.AutoSize = True
        Me.lblLRDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblLRDate.Location = New System.Drawing.Point(8, 65)
        Me.lblLRDate.Name = "lblLRDate"
        Me.lblLRDate.Size = New System.Drawing.Size(72, 16)
        Me.lblLRDate.TabIndex = 136
        Me.lblLRDate.Text = "L.R. Date"
        '
        'txtTransport
        '
        Me.txtTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransport.Location = New System.Drawing.Point(87, 10)
        Me.txtTransport.Name = "txtTransport"
        Me.txtTransport.Size = New System.Drawing.Size(243, 22)
        Me.txtTransport.TabIndex = 139
        '
        'txtLRNo
        '
        Me.txtLRNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLRNo.Location = New System.Drawing.Point(87, 36)
        Me.txtLRNo.Name = "txtLRNo"
        Me.txtLRNo.Size = New System.Drawing.Size(79, 22)
        Me.txtLRNo.TabIndex = 135
        '
        'lblLRNo
        '
        Me.lblLRNo.AutoSize = True
        Me.lblLRNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblLRNo.Location = New System.Drawing.Point(8, 39)
        Me.lblLRNo.Name = "lblLRNo"
        Me.lblLRNo.Size = New System.Drawing.Size(59, 16)
        Me.lblLRNo.TabIndex = 134
        Me.lblLRNo.Text = "L.R. No"
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCompany.Location = New System.Drawing.Point(26, 321)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(81, 16)
        Me.lblCompany.TabIndex = 105
        Me.lblCompany.Text = "Sales Man"
        '
        'txtMarzine
        '
        Me.txtMarzine.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtMarzine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarzine.Location = New System.Drawing.Point(1299, 557)
        Me.txtMarzine.Name = "txtMarzine"
        Me.txtMarzine.ReadOnly = True
        Me.txtMarzine.Size = New System.Drawing.Size(46, 20)
        Me.txtMarzine.TabIndex = 583
        Me.txtMarzine.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtMarzine.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.Location = New System.Drawing.Point(1293, 535)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(57, 18)
        Me.Label49.TabIndex = 582
        Me.Label49.Text = "Marzine"
        Me.Label49.Visible = False
        '
        'cmdFirst
        '
        Me.cmdFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFirst.Location = New System.Drawing.Point(716, 4)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(30, 30)
        Me.cmdFirst.TabIndex = 167
        Me.cmdFirst.Text = "<<"
        Me.cmdFirst.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(372, 4)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(52, 30)
        Me.cmdDelete.TabIndex = 158
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(313, 4)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(56, 30)
        Me.cmdUpdate.TabIndex = 156
        Me.cmdUpdate.Text = "Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(269, 4)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(40, 30)
        Me.cmdNew.TabIndex = 155
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(514, 4)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(39, 30)
        Me.cmdExit.TabIndex = 160
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(562, 5)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(92, 23)
        Me.txtSearch.TabIndex = 534
        '
        'cmdLastInv
        '
        Me.cmdLastInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLastInv.Location = New System.Drawing.Point(4, 490)
        Me.cmdLastInv.Name = "cmdLastInv"
        Me.cmdLastInv.Size = New System.Drawing.Size(102, 30)
        Me.cmdLastInv.TabIndex = 601
        Me.cmdLastInv.Text = "Last Inv"
        Me.cmdLastInv.UseVisualStyleBackColor = True
        '
        'txtAccountNo
        '
        Me.txtAccountNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountNo.Location = New System.Drawing.Point(55, 76)
        Me.txtAccountNo.Name = "txtAccountNo"
        Me.txtAccountNo.Size = New System.Drawing.Size(69, 20)
        Me.txtAccountNo.TabIndex = 580
        Me.txtAccountNo.Visible = False
        '
        'cboSeries
        '
        Me.cboSeries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSeries.FormattingEnabled = True
        Me.cboSeries.Location = New System.Drawing.Point(55, 98)
        Me.cboSeries.Name = "cboSeries"
        Me.cboSeries.Size = New System.Drawing.Size(70, 21)
        Me.cboSeries.TabIndex = 581
        Me.cboSeries.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.Location = New System.Drawing.Point(4, 100)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 18)
        Me.Label22.TabIndex = 579
        Me.Label22.Text = "Series"
        Me.Label22.Visible = False
        '
        'txtRpl
        '
        Me.txtRpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRpl.Location = New System.Drawing.Point(1079, 163)
        Me.txtRpl.Name = "txtRpl"
        Me.txtRpl.Size = New System.Drawing.Size(30, 22)
        Me.txtRpl.TabIndex = 596
        Me.txtRpl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRpl.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label31.Location = New System.Drawing.Point(1029, 163)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 16)
        Me.Label31.TabIndex = 589
        Me.Label31.Text = "Rpl"
        Me.Label31.Visible = False
        '
        'lblAcName
        '
        Me.lblAcName.AutoSize = True
        Me.lblAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAcName.Location = New System.Drawing.Point(8, 9)
        Me.lblAcName.Name = "lblAcName"
        Me.lblAcName.Size = New System.Drawing.Size(49, 16)
        Me.lblAcName.TabIndex = 577
        Me.lblAcName.Text = "Name"
        '
        'lblInvNo
        '
        Me.lblInvNo.AutoSize = True
        Me.lblInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblInvNo.Location = New System.Drawing.Point(208, 37)
        Me.lblInvNo.Name = "lblInvNo"
        Me.lblInvNo.Size = New System.Drawing.Size(82, 16)
        Me.lblInvNo.TabIndex = 3
        Me.lblInvNo.Text = "Invoice No"
        '
        'dtpBDate
        '
        Me.dtpBDate.CustomFormat = "dd-MMM-yy"
        Me.dtpBDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBDate.Location = New System.Drawing.Point(562, 34)
        Me.dtpBDate.Name = "dtpBDate"
        Me.dtpBDate.Size = New System.Drawing.Size(97, 22)
        Me.dtpBDate.TabIndex = 130
        Me.dtpBDate.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'cboMode
        '
        Me.cboMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMode.FormattingEnabled = True
        Me.cboMode.Items.AddRange(New Object() {"CASH", "CREDIT"})
        Me.cboMode.Location = New System.Drawing.Point(61, 34)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(90, 24)
        Me.cboMode.TabIndex = 116
        '
        'dtpDated
        '
        Me.dtpDated.Controls.Add(Me.txtCurrentBalance)
        Me.dtpDated.Controls.Add(Me.lblCurrentBalance)
        Me.dtpDated.Controls.Add(Me.txtInvNo)
        Me.dtpDated.Controls.Add(Me.lblPurNo)
        Me.dtpDated.Controls.Add(Me.txtPurNo)
        Me.dtpDated.Controls.Add(Me.dtpRDate)
        Me.dtpDated.Controls.Add(Me.lblBDate)
        Me.dtpDated.Controls.Add(Me.lblInvNo)
        Me.dtpDated.Controls.Add(Me.dtpBDate)
        Me.dtpDated.Controls.Add(Me.cboMode)
        Me.dtpDated.Controls.Add(Me.cboAccountName)
        Me.dtpDated.Controls.Add(Me.txtAddress)
        Me.dtpDated.Controls.Add(Me.lblMode)
        Me.dtpDated.Controls.Add(Me.lblRDate)
        Me.dtpDated.Controls.Add(Me.lblAcName)
        Me.dtpDated.Location = New System.Drawing.Point(130, 38)
        Me.dtpDated.Name = "dtpDated"
        Me.dtpDated.Size = New System.Drawing.Size(890, 64)
        Me.dtpDated.TabIndex = 578
        '
        'txtCurrentBalance
        '
        Me.txtCurrentBalance.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCurrentBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentBalance.ForeColor = System.Drawing.Color.Red
        Me.txtCurrentBalance.Location = New System.Drawing.Point(562, 9)
        Me.txtCurrentBalance.Name = "txtCurrentBalance"
        Me.txtCurrentBalance.ReadOnly = True
        Me.txtCurrentBalance.Size = New System.Drawing.Size(97, 22)
        Me.txtCurrentBalance.TabIndex = 579
        Me.txtCurrentBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCurrentBalance
        '
        Me.lblCurrentBalance.AutoSize = True
        Me.lblCurrentBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentBalance.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCurrentBalance.Location = New System.Drawing.Point(463, 12)
        Me.lblCurrentBalance.Name = "lblCurrentBalance"
        Me.lblCurrentBalance.Size = New System.Drawing.Size(97, 16)
        Me.lblCurrentBalance.TabIndex = 578
        Me.lblCurrentBalance.Text = "Curr Balance"
        '
        'lblPurNo
        '
        Me.lblPurNo.AutoSize = True
        Me.lblPurNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPurNo.Location = New System.Drawing.Point(663, 12)
        Me.lblPurNo.Name = "lblPurNo"
        Me.lblPurNo.Size = New System.Drawing.Size(97, 16)
        Me.lblPurNo.TabIndex = 143
        Me.lblPurNo.Text = "Purchase No"
        '
        'txtPurNo
        '
        Me.txtPurNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPurNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurNo.Location = New System.Drawing.Point(782, 8)
        Me.txtPurNo.Name = "txtPurNo"
        Me.txtPurNo.ReadOnly = True
        Me.txtPurNo.Size = New System.Drawing.Size(99, 22)
        Me.txtPurNo.TabIndex = 142
        '
        'cboAccountName
        '
        Me.cboAccountName.DropDownHeight = 200
        Me.cboAccountName.DropDownWidth = 300
        Me.cboAccountName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccountName.FormattingEnabled = True
        Me.cboAccountName.IntegralHeight = False
        Me.cboAccountName.Location = New System.Drawing.Point(63, 6)
        Me.cboAccountName.Name = "cboAccountName"
        Me.cboAccountName.Size = New System.Drawing.Size(233, 24)
        Me.cboAccountName.TabIndex = 119
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(301, 6)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Size = New System.Drawing.Size(157, 22)
        Me.txtAddress.TabIndex = 118
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMode.Location = New System.Drawing.Point(8, 37)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(47, 16)
        Me.lblMode.TabIndex = 95
        Me.lblMode.Text = "Mode"
        '
        'lblRDate
        '
        Me.lblRDate.AutoSize = True
        Me.lblRDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRDate.Location = New System.Drawing.Point(663, 37)
        Me.lblRDate.Name = "lblRDate"
        Me.lblRDate.Size = New System.Drawing.Size(115, 16)
        Me.lblRDate.TabIndex = 98
        Me.lblRDate.Text = "Receiving Date"
        '
        'lblAccountNo
        '
        Me.lblAccountNo.AutoSize = True
        Me.lblAccountNo.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountNo.Location = New System.Drawing.Point(4, 75)
        Me.lblAccountNo.Name = "lblAccountNo"
        Me.lblAccountNo.Size = New System.Drawing.Size(52, 18)
        Me.lblAccountNo.TabIndex = 576
        Me.lblAccountNo.Text = "A/c No"
        Me.lblAccountNo.Visible = False
        '
        'cboDF
        '
        Me.cboDF.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDF.DropDownWidth = 120
        Me.cboDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDF.FormattingEnabled = True
        Me.cboDF.Location = New System.Drawing.Point(855, 5)
        Me.cboDF.Name = "cboDF"
        Me.cboDF.Size = New System.Drawing.Size(106, 24)
        Me.cboDF.TabIndex = 613
        '
        'GroupTransfer
        '
        Me.GroupTransfer.Controls.Add(Me.Label62)
        Me.GroupTransfer.Controls.Add(Me.txtTransferInvNo)
        Me.GroupTransfer.Controls.Add(Me.cboAccountName2)
        Me.GroupTransfer.Controls.Add(Me.lblTransferMsg)
        Me.GroupTransfer.Controls.Add(Me.cboTransferMode)
        Me.GroupTransfer.Controls.Add(Me.Label61)
        Me.GroupTransfer.Controls.Add(Me.Label50)
        Me.GroupTransfer.Controls.Add(Me.Label51)
        Me.GroupTransfer.Controls.Add(Me.dtpTransferDate)
        Me.GroupTransfer.Controls.Add(Me.cmdExitTransfer)
        Me.GroupTransfer.Controls.Add(Me.cmdSure)
        Me.GroupTransfer.Controls.Add(Me.rdoNetSales)
        Me.GroupTransfer.Controls.Add(Me.rdoChallan)
        Me.GroupTransfer.Controls.Add(Me.rdoSales)
        Me.GroupTransfer.Controls.Add(Me.rdoInvoice)
        Me.GroupTransfer.Location = New System.Drawing.Point(1111, 232)
        Me.GroupTransfer.Name = "GroupTransfer"
        Me.GroupTransfer.Size = New System.Drawing.Size(354, 140)
        Me.GroupTransfer.TabIndex = 614
        Me.GroupTransfer.TabStop = False
        Me.GroupTransfer.Text = "Transfer To"
        Me.GroupTransfer.Visible = False
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.Location = New System.Drawing.Point(97, 51)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(49, 18)
        Me.Label62.TabIndex = 574
        Me.Label62.Text = "Inv No"
        '
        'txtTransferInvNo
        '
        Me.txtTransferInvNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtTransferInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransferInvNo.Location = New System.Drawing.Point(93, 71)
        Me.txtTransferInvNo.Name = "txtTransferInvNo"
        Me.txtTransferInvNo.ReadOnly = True
        Me.txtTransferInvNo.Size = New System.Drawing.Size(60, 20)
        Me.txtTransferInvNo.TabIndex = 575
        '
        'cboAccountName2
        '
        Me.cboAccountName2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccountName2.FormattingEnabled = True
        Me.cboAccountName2.Location = New System.Drawing.Point(7, 30)
        Me.cboAccountName2.Name = "cboAccountName2"
        Me.cboAccountName2.Size = New System.Drawing.Size(304, 21)
        Me.cboAccountName2.TabIndex = 567
        '
        'lblTransferMsg
        '
        Me.lblTransferMsg.AutoSize = True
        Me.lblTransferMsg.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransferMsg.Location = New System.Drawing.Point(101, 116)
        Me.lblTransferMsg.Name = "lblTransferMsg"
        Me.lblTransferMsg.Size = New System.Drawing.Size(100, 18)
        Me.lblTransferMsg.TabIndex = 573
        Me.lblTransferMsg.Text = "Transfer Mode"
        '
        'cboTransferMode
        '
        Me.cboTransferMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTransferMode.FormattingEnabled = True
        Me.cboTransferMode.Items.AddRange(New Object() {"CASH", "CREDIT"})
        Me.cboTransferMode.Location = New System.Drawing.Point(264, 70)
        Me.cboTransferMode.Name = "cboTransferMode"
        Me.cboTransferMode.Size = New System.Drawing.Size(71, 21)
        Me.cboTransferMode.TabIndex = 572
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.Location = New System.Drawing.Point(252, 52)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(100, 18)
        Me.Label61.TabIndex = 571
        Me.Label61.Text = "Transfer Mode"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.Location = New System.Drawing.Point(157, 51)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(95, 18)
        Me.Label50.TabIndex = 570
        Me.Label50.Text = "Transfer Date"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.Location = New System.Drawing.Point(4, 13)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(275, 18)
        Me.Label51.TabIndex = 569
        Me.Label51.Text = "Select Accoun Name for Transfer Pack Slip"
        '
        'dtpTransferDate
        '
        Me.dtpTransferDate.CustomFormat = "dd/MM/yyyy"
        Me.dtpTransferDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTransferDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTransferDate.Location = New System.Drawing.Point(157, 71)
        Me.dtpTransferDate.Name = "dtpTransferDate"
        Me.dtpTransferDate.Size = New System.Drawing.Size(103, 20)
        Me.dtpTransferDate.TabIndex = 568
        Me.dtpTransferDate.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'cmdExitTransfer
        '
        Me.cmdExitTransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExitTransfer.Location = New System.Drawing.Point(224, 93)
        Me.cmdExitTransfer.Name = "cmdExitTransfer"
        Me.cmdExitTransfer.Size = New System.Drawing.Size(53, 23)
        Me.cmdExitTransfer.TabIndex = 566
        Me.cmdExitTransfer.Text = "Exit"
        Me.cmdExitTransfer.UseVisualStyleBackColor = True
        '
        'cmdSure
        '
        Me.cmdSure.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSure.Location = New System.Drawing.Point(171, 93)
        Me.cmdSure.Name = "cmdSure"
        Me.cmdSure.Size = New System.Drawing.Size(53, 23)
        Me.cmdSure.TabIndex = 565
        Me.cmdSure.Text = "Sure"
        Me.cmdSure.UseVisualStyleBackColor = True
        '
        'rdoNetSales
        '
        Me.rdoNetSales.AutoSize = True
        Me.rdoNetSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoNetSales.Location = New System.Drawing.Point(15, 109)
        Me.rdoNetSales.Name = "rdoNetSales"
        Me.rdoNetSales.Size = New System.Drawing.Size(80, 17)
        Me.rdoNetSales.TabIndex = 5
        Me.rdoNetSales.TabStop = True
        Me.rdoNetSales.Text = "Net Sales"
        Me.rdoNetSales.UseVisualStyleBackColor = True
        '
        'rdoChallan
        '
        Me.rdoChallan.AutoSize = True
        Me.rdoChallan.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoChallan.Location = New System.Drawing.Point(15, 89)
        Me.rdoChallan.Name = "rdoChallan"
        Me.rdoChallan.Size = New System.Drawing.Size(67, 17)
        Me.rdoChallan.TabIndex = 4
        Me.rdoChallan.TabStop = True
        Me.rdoChallan.Text = "Challan"
        Me.rdoChallan.UseVisualStyleBackColor = True
        '
        'rdoSales
        '
        Me.rdoSales.AutoSize = True
        Me.rdoSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSales.Location = New System.Drawing.Point(15, 70)
        Me.rdoSales.Name = "rdoSales"
        Me.rdoSales.Size = New System.Drawing.Size(78, 17)
        Me.rdoSales.TabIndex = 3
        Me.rdoSales.TabStop = True
        Me.rdoSales.Text = "Purchase"
        Me.rdoSales.UseVisualStyleBackColor = True
        '
        'rdoInvoice
        '
        Me.rdoInvoice.AutoSize = True
        Me.rdoInvoice.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoInvoice.Location = New System.Drawing.Point(15, 50)
        Me.rdoInvoice.Name = "rdoInvoice"
        Me.rdoInvoice.Size = New System.Drawing.Size(67, 17)
        Me.rdoInvoice.TabIndex = 2
        Me.rdoInvoice.TabStop = True
        Me.rdoInvoice.Text = "Invoice"
        Me.rdoInvoice.UseVisualStyleBackColor = True
        '
        'cmdExitPrint
        '
        Me.cmdExitPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExitPrint.Location = New System.Drawing.Point(906, 727)
        Me.cmdExitPrint.Name = "cmdExitPrint"
        Me.cmdExitPrint.Size = New System.Drawing.Size(81, 23)
        Me.cmdExitPrint.TabIndex = 617
        Me.cmdExitPrint.Text = "E&xit"
        Me.cmdExitPrint.UseVisualStyleBackColor = True
        '
        'gridLastRate
        '
        Me.gridLastRate.BackColor = System.Drawing.SystemColors.Control
        Me.gridLastRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridLastRate.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLastRate.CaptionVisible = False
        Me.gridLastRate.DataMember = ""
        Me.gridLastRate.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.gridLastRate.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridLastRate.Location = New System.Drawing.Point(135, 437)
        Me.gridLastRate.Name = "gridLastRate"
        Me.gridLastRate.PreferredRowHeight = 30
        Me.gridLastRate.ReadOnly = True
        Me.gridLastRate.RowHeadersVisible = False
        Me.gridLastRate.RowHeaderWidth = 15
        Me.gridLastRate.Size = New System.Drawing.Size(881, 195)
        Me.gridLastRate.TabIndex = 616
        Me.gridLastRate.Visible = False
        '
        'txtAllSalesInInv
        '
        Me.txtAllSalesInInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAllSalesInInv.Location = New System.Drawing.Point(55, 145)
        Me.txtAllSalesInInv.MaxLength = 1
        Me.txtAllSalesInInv.Name = "txtAllSalesInInv"
        Me.txtAllSalesInInv.Size = New System.Drawing.Size(24, 20)
        Me.txtAllSalesInInv.TabIndex = 623
        Me.txtAllSalesInInv.Visible = False
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.Location = New System.Drawing.Point(4, 122)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(104, 18)
        Me.Label73.TabIndex = 622
        Me.Label73.Text = "All Sales In Inv"
        Me.Label73.Visible = False
        '
        'gridLastRateAll
        '
        Me.gridLastRateAll.BackColor = System.Drawing.SystemColors.Control
        Me.gridLastRateAll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridLastRateAll.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLastRateAll.CaptionVisible = False
        Me.gridLastRateAll.DataMember = ""
        Me.gridLastRateAll.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLastRateAll.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridLastRateAll.Location = New System.Drawing.Point(1182, 449)
        Me.gridLastRateAll.Name = "gridLastRateAll"
        Me.gridLastRateAll.PreferredRowHeight = 30
        Me.gridLastRateAll.ReadOnly = True
        Me.gridLastRateAll.RowHeadersVisible = False
        Me.gridLastRateAll.RowHeaderWidth = 15
        Me.gridLastRateAll.Size = New System.Drawing.Size(63, 44)
        Me.gridLastRateAll.TabIndex = 626
        Me.gridLastRateAll.Visible = False
        '
        'cmdUpdateAc
        '
        Me.cmdUpdateAc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdateAc.Location = New System.Drawing.Point(4, 460)
        Me.cmdUpdateAc.Name = "cmdUpdateAc"
        Me.cmdUpdateAc.Size = New System.Drawing.Size(102, 30)
        Me.cmdUpdateAc.TabIndex = 629
        Me.cmdUpdateAc.Text = "Update A/c"
        Me.cmdUpdateAc.UseVisualStyleBackColor = True
        '
        'txtSchemeDisc
        '
        Me.txtSchemeDisc.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSchemeDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchemeDisc.Location = New System.Drawing.Point(964, 107)
        Me.txtSchemeDisc.Name = "txtSchemeDisc"
        Me.txtSchemeDisc.ReadOnly = True
        Me.txtSchemeDisc.Size = New System.Drawing.Size(54, 24)
        Me.txtSchemeDisc.TabIndex = 1227
        Me.txtSchemeDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSchemeDisc.Visible = False
        '
        'lblSchemeDisc
        '
        Me.lblSchemeDisc.AutoSize = True
        Me.lblSchemeDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchemeDisc.ForeColor = System.Drawing.Color.Green
        Me.lblSchemeDisc.Location = New System.Drawing.Point(860, 111)
        Me.lblSchemeDisc.Name = "lblSchemeDisc"
        Me.lblSchemeDisc.Size = New System.Drawing.Size(99, 16)
        Me.lblSchemeDisc.TabIndex = 1226
        Me.lblSchemeDisc.Text = "Scheme Disc"
        Me.lblSchemeDisc.Visible = False
        '
        'txtCB
        '
        Me.txtCB.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCB.Location = New System.Drawing.Point(492, 108)
        Me.txtCB.Name = "txtCB"
        Me.txtCB.ReadOnly = True
        Me.txtCB.Size = New System.Drawing.Size(53, 24)
        Me.txtCB.TabIndex = 1225
        Me.txtCB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCB.Visible = False
        '
        'lblCB
        '
        Me.lblCB.AutoSize = True
        Me.lblCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCB.ForeColor = System.Drawing.Color.Green
        Me.lblCB.Location = New System.Drawing.Point(456, 112)
        Me.lblCB.Name = "lblCB"
        Me.lblCB.Size = New System.Drawing.Size(33, 16)
        Me.lblCB.TabIndex = 1224
        Me.lblCB.Text = "C/B"
        Me.lblCB.Visible = False
        '
        'txtBonus2
        '
        Me.txtBonus2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtBonus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBonus2.Location = New System.Drawing.Point(654, 107)
        Me.txtBonus2.Name = "txtBonus2"
        Me.txtBonus2.ReadOnly = True
        Me.txtBonus2.Size = New System.Drawing.Size(33, 24)
        Me.txtBonus2.TabIndex = 1220
        Me.txtBonus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBonus2.Visible = False
        '
        'lblBonusPlus
        '
        Me.lblBonusPlus.AutoSize = True
        Me.lblBonusPlus.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBonusPlus.ForeColor = System.Drawing.Color.Red
        Me.lblBonusPlus.Location = New System.Drawing.Point(634, 107)
        Me.lblBonusPlus.Name = "lblBonusPlus"
        Me.lblBonusPlus.Size = New System.Drawing.Size(19, 21)
        Me.lblBonusPlus.TabIndex = 1223
        Me.lblBonusPlus.Text = "+"
        Me.lblBonusPlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBonusPlus.Visible = False
        '
        'txtBonus1
        '
        Me.txtBonus1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtBonus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBonus1.Location = New System.Drawing.Point(599, 107)
        Me.txtBonus1.Name = "txtBonus1"
        Me.txtBonus1.ReadOnly = True
        Me.txtBonus1.Size = New System.Drawing.Size(33, 24)
        Me.txtBonus1.TabIndex = 1222
        Me.txtBonus1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBonus1.Visible = False
        '
        'lblBonus
        '
        Me.lblBonus.AutoSize = True
        Me.lblBonus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBonus.ForeColor = System.Drawing.Color.Green
        Me.lblBonus.Location = New System.Drawing.Point(547, 111)
        Me.lblBonus.Name = "lblBonus"
        Me.lblBonus.Size = New System.Drawing.Size(51, 16)
        Me.lblBonus.TabIndex = 1221
        Me.lblBonus.Text = "Bonus"
        Me.lblBonus.Visible = False
        '
        'txtSize2
        '
        Me.txtSize2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSize2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSize2.Location = New System.Drawing.Point(421, 108)
        Me.txtSize2.Name = "txtSize2"
        Me.txtSize2.ReadOnly = True
        Me.txtSize2.Size = New System.Drawing.Size(33, 24)
        Me.txtSize2.TabIndex = 1230
        Me.txtSize2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSize2.Visible = False
        '
        'lblSizePlus
        '
        Me.lblSizePlus.AutoSize = True
        Me.lblSizePlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSizePlus.ForeColor = System.Drawing.Color.Red
        Me.lblSizePlus.Location = New System.Drawing.Point(401, 112)
        Me.lblSizePlus.Name = "lblSizePlus"
        Me.lblSizePlus.Size = New System.Drawing.Size(15, 16)
        Me.lblSizePlus.TabIndex = 1233
        Me.lblSizePlus.Text = "x"
        Me.lblSizePlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSizePlus.Visible = False
        '
        'txtSize1
        '
        Me.txtSize1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSize1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSize1.Location = New System.Drawing.Point(366, 108)
        Me.txtSize1.Name = "txtSize1"
        Me.txtSize1.ReadOnly = True
        Me.txtSize1.Size = New System.Drawing.Size(33, 24)
        Me.txtSize1.TabIndex = 1232
        Me.txtSize1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSize1.Visible = False
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSize.ForeColor = System.Drawing.Color.Green
        Me.lblSize.Location = New System.Drawing.Point(322, 112)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(38, 16)
        Me.lblSize.TabIndex = 1231
        Me.lblSize.Text = "Size"
        Me.lblSize.Visible = False
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ForeColor = System.Drawing.Color.Green
        Me.lblCode.Location = New System.Drawing.Point(132, 112)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(45, 16)
        Me.lblCode.TabIndex = 1228
        Me.lblCode.Text = "Code"
        Me.lblCode.Visible = False
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(210, 107)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(112, 24)
        Me.txtCode.TabIndex = 1229
        Me.txtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCode.Visible = False
        '
        'txtDisc1
        '
        Me.txtDisc1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDisc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc1.Location = New System.Drawing.Point(745, 107)
        Me.txtDisc1.Name = "txtDisc1"
        Me.txtDisc1.ReadOnly = True
        Me.txtDisc1.Size = New System.Drawing.Size(33, 24)
        Me.txtDisc1.TabIndex = 1235
        Me.txtDisc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDisc1.Visible = False
        '
        'lblStepDisc
        '
        Me.lblStepDisc.AutoSize = True
        Me.lblStepDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStepDisc.ForeColor = System.Drawing.Color.Green
        Me.lblStepDisc.Location = New System.Drawing.Point(695, 111)
        Me.lblStepDisc.Name = "lblStepDisc"
        Me.lblStepDisc.Size = New System.Drawing.Size(39, 16)
        Me.lblStepDisc.TabIndex = 1234
        Me.lblStepDisc.Text = "Disc"
        Me.lblStepDisc.Visible = False
        '
        'txtDisc2
        '
        Me.txtDisc2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDisc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc2.Location = New System.Drawing.Point(782, 107)
        Me.txtDisc2.Name = "txtDisc2"
        Me.txtDisc2.ReadOnly = True
        Me.txtDisc2.Size = New System.Drawing.Size(33, 24)
        Me.txtDisc2.TabIndex = 1236
        Me.txtDisc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDisc2.Visible = False
        '
        'txtDisc3
        '
        Me.txtDisc3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDisc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc3.Location = New System.Drawing.Point(820, 107)
        Me.txtDisc3.Name = "txtDisc3"
        Me.txtDisc3.ReadOnly = True
        Me.txtDisc3.Size = New System.Drawing.Size(33, 24)
        Me.txtDisc3.TabIndex = 1237
        Me.txtDisc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDisc3.Visible = False
        '
        'PicRefresh
        '
        Me.PicRefresh.BackColor = System.Drawing.Color.Green
        Me.PicRefresh.Location = New System.Drawing.Point(996, 7)
        Me.PicRefresh.Name = "PicRefresh"
        Me.PicRefresh.Size = New System.Drawing.Size(25, 25)
        Me.PicRefresh.TabIndex = 1239
        Me.PicRefresh.TabStop = False
        '
        'PicControlRoom
        '
        Me.PicControlRoom.BackColor = System.Drawing.Color.Yellow
        Me.PicControlRoom.Location = New System.Drawing.Point(967, 7)
        Me.PicControlRoom.Name = "PicControlRoom"
        Me.PicControlRoom.Size = New System.Drawing.Size(25, 25)
        Me.PicControlRoom.TabIndex = 1238
        Me.PicControlRoom.TabStop = False
        '
        'cmdBarCode
        '
        Me.cmdBarCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBarCode.Location = New System.Drawing.Point(4, 577)
        Me.cmdBarCode.Name = "cmdBarCode"
        Me.cmdBarCode.Size = New System.Drawing.Size(102, 31)
        Me.cmdBarCode.TabIndex = 1240
        Me.cmdBarCode.Text = "Print Bar Code"
        Me.cmdBarCode.UseVisualStyleBackColor = True
        Me.cmdBarCode.Visible = False
        '
        'cboBarCode
        '
        Me.cboBarCode.DropDownWidth = 120
        Me.cboBarCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBarCode.FormattingEnabled = True
        Me.cboBarCode.Items.AddRange(New Object() {"All", "Single"})
        Me.cboBarCode.Location = New System.Drawing.Point(4, 609)
        Me.cboBarCode.Name = "cboBarCode"
        Me.cboBarCode.Size = New System.Drawing.Size(102, 24)
        Me.cboBarCode.TabIndex = 1260
        Me.cboBarCode.Text = "Single"
        Me.cboBarCode.Visible = False
        '
        'lblPacking
        '
        Me.lblPacking.AutoSize = True
        Me.lblPacking.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPacking.ForeColor = System.Drawing.Color.Red
        Me.lblPacking.Location = New System.Drawing.Point(1029, 242)
        Me.lblPacking.Name = "lblPacking"
        Me.lblPacking.Size = New System.Drawing.Size(64, 16)
        Me.lblPacking.TabIndex = 1261
        Me.lblPacking.Text = "Packing"
        '
        'cboDetailsFrom2
        '
        Me.cboDetailsFrom2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cboDetailsFrom2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDetailsFrom2.FormattingEnabled = True
        Me.cboDetailsFrom2.Location = New System.Drawing.Point(4, 521)
        Me.cboDetailsFrom2.Name = "cboDetailsFrom2"
        Me.cboDetailsFrom2.Size = New System.Drawing.Size(123, 24)
        Me.cboDetailsFrom2.TabIndex = 1263
        Me.cboDetailsFrom2.TabStop = False
        Me.cboDetailsFrom2.Visible = False
        '
        'cmdTransfer
        '
        Me.cmdTransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTransfer.Location = New System.Drawing.Point(4, 546)
        Me.cmdTransfer.Name = "cmdTransfer"
        Me.cmdTransfer.Size = New System.Drawing.Size(103, 30)
        Me.cmdTransfer.TabIndex = 1262
        Me.cmdTransfer.Text = "Transfer"
        Me.cmdTransfer.UseVisualStyleBackColor = True
        '
        'PanelProduct
        '
        Me.PanelProduct.Controls.Add(Me.txtCQty)
        Me.PanelProduct.Controls.Add(Me.Label40)
        Me.PanelProduct.Controls.Add(Me.txtHSNCode)
        Me.PanelProduct.Controls.Add(Me.Label5)
        Me.PanelProduct.Controls.Add(Me.txtGST)
        Me.PanelProduct.Controls.Add(Me.Label39)
        Me.PanelProduct.Controls.Add(Me.txtCBPack)
        Me.PanelProduct.Controls.Add(Me.Label6)
        Me.PanelProduct.Controls.Add(Me.txtPacking)
        Me.PanelProduct.Controls.Add(Me.txtRackNo)
        Me.PanelProduct.Controls.Add(Me.Label7)
        Me.PanelProduct.Controls.Add(Me.txtUnit)
        Me.PanelProduct.Controls.Add(Me.Label8)
        Me.PanelProduct.Controls.Add(Me.Label63)
        Me.PanelProduct.Controls.Add(Me.txtCompany)
        Me.PanelProduct.Controls.Add(Me.Label64)
        Me.PanelProduct.Location = New System.Drawing.Point(133, 437)
        Me.PanelProduct.Name = "PanelProduct"
        Me.PanelProduct.Size = New System.Drawing.Size(883, 195)
        Me.PanelProduct.TabIndex = 1264
        Me.PanelProduct.Visible = False
        '
        'txtCQty
        '
        Me.txtCQty.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCQty.ForeColor = System.Drawing.Color.Red
        Me.txtCQty.Location = New System.Drawing.Point(393, 15)
        Me.txtCQty.Name = "txtCQty"
        Me.txtCQty.ReadOnly = True
        Me.txtCQty.Size = New System.Drawing.Size(97, 22)
        Me.txtCQty.TabIndex = 806
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(296, 15)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(78, 15)
        Me.Label40.TabIndex = 805
        Me.Label40.Text = "Current Qty"
        '
        'txtHSNCode
        '
        Me.txtHSNCode.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtHSNCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHSNCode.Location = New System.Drawing.Point(392, 50)
        Me.txtHSNCode.Name = "txtHSNCode"
        Me.txtHSNCode.ReadOnly = True
        Me.txtHSNCode.Size = New System.Drawing.Size(97, 22)
        Me.txtHSNCode.TabIndex = 804
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(295, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 15)
        Me.Label5.TabIndex = 803
        Me.Label5.Text = "HSN Code"
        '
        'txtGST
        '
        Me.txtGST.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGST.Location = New System.Drawing.Point(136, 50)
        Me.txtGST.Name = "txtGST"
        Me.txtGST.ReadOnly = True
        Me.txtGST.Size = New System.Drawing.Size(143, 22)
        Me.txtGST.TabIndex = 802
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label39.Location = New System.Drawing.Point(10, 50)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(50, 15)
        Me.Label39.TabIndex = 801
        Me.Label39.Text = "GST %"
        '
        'txtCBPack
        '
        Me.txtCBPack.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCBPack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCBPack.Location = New System.Drawing.Point(392, 85)
        Me.txtCBPack.Name = "txtCBPack"
        Me.txtCBPack.ReadOnly = True
        Me.txtCBPack.Size = New System.Drawing.Size(97, 22)
        Me.txtCBPack.TabIndex = 800
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(295, 85)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(64, 15)
        Me.Label6.TabIndex = 799
        Me.Label6.Text = "C/B Pack"
        '
        'txtPacking
        '
        Me.txtPacking.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPacking.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPacking.Location = New System.Drawing.Point(135, 120)
        Me.txtPacking.Name = "txtPacking"
        Me.txtPacking.ReadOnly = True
        Me.txtPacking.Size = New System.Drawing.Size(144, 22)
        Me.txtPacking.TabIndex = 798
        '
        'txtRackNo
        '
        Me.txtRackNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRackNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRackNo.Location = New System.Drawing.Point(392, 120)
        Me.txtRackNo.Name = "txtRackNo"
        Me.txtRackNo.ReadOnly = True
        Me.txtRackNo.Size = New System.Drawing.Size(97, 22)
        Me.txtRackNo.TabIndex = 794
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(295, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(61, 15)
        Me.Label7.TabIndex = 793
        Me.Label7.Text = "Rack No"
        '
        'txtUnit
        '
        Me.txtUnit.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnit.Location = New System.Drawing.Point(136, 85)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.ReadOnly = True
        Me.txtUnit.Size = New System.Drawing.Size(143, 22)
        Me.txtUnit.TabIndex = 792
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(10, 85)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(33, 15)
        Me.Label8.TabIndex = 791
        Me.Label8.Text = "Unit"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label63.Location = New System.Drawing.Point(9, 120)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(58, 15)
        Me.Label63.TabIndex = 788
        Me.Label63.Text = "Packing"
        '
        'txtCompany
        '
        Me.txtCompany.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompany.Location = New System.Drawing.Point(136, 15)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.ReadOnly = True
        Me.txtCompany.Size = New System.Drawing.Size(143, 22)
        Me.txtCompany.TabIndex = 139
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label64.Location = New System.Drawing.Point(10, 15)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(66, 15)
        Me.Label64.TabIndex = 97
        Me.Label64.Text = "Company"
        '
        'frmPurchase
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.PanelProduct)
        Me.Controls.Add(Me.cboDetailsFrom2)
        Me.Controls.Add(Me.cmdTransfer)
        Me.Controls.Add(Me.lblPacking)
        Me.Controls.Add(Me.cboBarCode)
        Me.Controls.Add(Me.cmdBarCode)
        Me.Controls.Add(Me.PicRefresh)
        Me.Controls.Add(Me.PicControlRoom)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtMarzine)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.CmdPrint)
        Me.Controls.Add(Me.cmdUpdateAc)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.txtFlatRate)
        Me.Controls.Add(Me.gridLastRateAll)
        Me.Controls.Add(Me.cmdOut)
        Me.Controls.Add(Me.txtAllSalesInInv)
        Me.Controls.Add(Me.Label73)
        Me.Controls.Add(Me.cmdLast)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.cmdPrev)
        Me.Controls.Add(Me.cmdFirst)
        Me.Controls.Add(Me.gridLastRate)
        Me.Controls.Add(Me.cmdExitPrint)
        Me.Controls.Add(Me.txtDiscPercent)
        Me.Controls.Add(Me.GroupTransfer)
        Me.Controls.Add(Me.cboDF)
        Me.Controls.Add(Me.txtDiscAmount)
        Me.Controls.Add(Me.gridRegister)
        Me.Controls.Add(Me.txtDiscOn)
        Me.Controls.Add(Me.lblDiscPer)
        Me.Controls.Add(Me.cmdVisible)
        Me.Controls.Add(Me.cmdLastInv)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.txtAccountNo)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cboSeries)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtRpl)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.dtpDated)
        Me.Controls.Add(Me.lblAccountNo)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.txtDisc3)
        Me.Controls.Add(Me.txtDisc2)
        Me.Controls.Add(Me.txtDisc1)
        Me.Controls.Add(Me.lblStepDisc)
        Me.Controls.Add(Me.txtSchemeDisc)
        Me.Controls.Add(Me.lblSchemeDisc)
        Me.Controls.Add(Me.txtSize2)
        Me.Controls.Add(Me.lblSizePlus)
        Me.Controls.Add(Me.txtSize1)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.txtBonus2)
        Me.Controls.Add(Me.lblBonusPlus)
        Me.Controls.Add(Me.txtBonus1)
        Me.Controls.Add(Me.lblBonus)
        Me.Controls.Add(Me.txtCB)
        Me.Controls.Add(Me.lblCB)
        Me.Name = "frmPurchase"
        Me.Text = "Purchase"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridRegister, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridBatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.GroupSale.ResumeLayout(False)
        Me.GroupSale.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.GroupLastPurchase.ResumeLayout(False)
        Me.GroupLastPurchase.PerformLayout()
        CType(Me.gridDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.dtpDated.ResumeLayout(False)
        Me.dtpDated.PerformLayout()
        Me.GroupTransfer.ResumeLayout(False)
        Me.GroupTransfer.PerformLayout()
        CType(Me.gridLastRate, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridLastRateAll, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelProduct.ResumeLayout(False)
        Me.PanelProduct.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
