Partial Class frmSales1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer. 
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdModify = New System.Windows.Forms.Button
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.txtBonus1 = New System.Windows.Forms.TextBox
        Me.txtRpl = New System.Windows.Forms.TextBox
        Me.txtFree = New System.Windows.Forms.TextBox
        Me.lblBonus = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.lblFree = New System.Windows.Forms.Label
        Me.lblQty = New System.Windows.Forms.Label
        Me.lblRate = New System.Windows.Forms.Label
        Me.lblMRP = New System.Windows.Forms.Label
        Me.lblExpiry = New System.Windows.Forms.Label
        Me.lblBatchNo = New System.Windows.Forms.Label
        Me.txtMrp = New System.Windows.Forms.TextBox
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.lblProductName = New System.Windows.Forms.Label
        Me.lblInvNo = New System.Windows.Forms.Label
        Me.DtpDate = New System.Windows.Forms.DateTimePicker
        Me.cboSalesMan = New System.Windows.Forms.ComboBox
        Me.cboSeries = New System.Windows.Forms.ComboBox
        Me.cboAccountName = New System.Windows.Forms.ComboBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.cboMode = New System.Windows.Forms.ComboBox
        Me.txtAccountNo = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblSalesMan = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.lblAcName = New System.Windows.Forms.Label
        Me.lblMode = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpDated = New System.Windows.Forms.Panel
        Me.txtTransport = New System.Windows.Forms.TextBox
        Me.lblTransport = New System.Windows.Forms.Label
        Me.txtCurrentBalance = New System.Windows.Forms.TextBox
        Me.lblCurrentBalance = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtInvNo = New System.Windows.Forms.TextBox
        Me.txtPermitNo = New System.Windows.Forms.TextBox
        Me.lblPermitNo = New System.Windows.Forms.Label
        Me.txtLrDate = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtCases = New System.Windows.Forms.TextBox
        Me.lblLRDate = New System.Windows.Forms.Label
        Me.txtLrNo = New System.Windows.Forms.TextBox
        Me.lblLRNo = New System.Windows.Forms.Label
        Me.dtpDueDate = New System.Windows.Forms.DateTimePicker
        Me.lblBonusPlus = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.CmdPrint = New System.Windows.Forms.Button
        Me.lblGodown = New System.Windows.Forms.Label
        Me.lblExice = New System.Windows.Forms.Label
        Me.lblSurcharge = New System.Windows.Forms.Label
        Me.txtCst = New System.Windows.Forms.TextBox
        Me.txtExice = New System.Windows.Forms.TextBox
        Me.lblCST = New System.Windows.Forms.Label
        Me.txtSurcharge = New System.Windows.Forms.TextBox
        Me.gridDetails = New System.Windows.Forms.DataGrid
        Me.cboGodown = New System.Windows.Forms.ComboBox
        Me.txtBonus2 = New System.Windows.Forms.TextBox
        Me.cboProductName = New System.Windows.Forms.ComboBox
        Me.lblDisc = New System.Windows.Forms.Label
        Me.txtDisc = New System.Windows.Forms.TextBox
        Me.lblAmount = New System.Windows.Forms.Label
        Me.txtAmount = New System.Windows.Forms.TextBox
        Me.lblVAT = New System.Windows.Forms.Label
        Me.cboVat = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtBatchToPrint = New System.Windows.Forms.TextBox
        Me.lblItems = New System.Windows.Forms.Label
        Me.txtItems = New System.Windows.Forms.TextBox
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.lblTotal = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.lblCurrentQty = New System.Windows.Forms.Label
        Me.txtCurrentQty = New System.Windows.Forms.TextBox
        Me.lblCSTOn = New System.Windows.Forms.Label
        Me.txtCstOn = New System.Windows.Forms.TextBox
        Me.txtCstAmount = New System.Windows.Forms.TextBox
        Me.lblExiceOn = New System.Windows.Forms.Label
        Me.txtExiceOn = New System.Windows.Forms.TextBox
        Me.txtExiceAmount = New System.Windows.Forms.TextBox
        Me.lblSurchargeOn = New System.Windows.Forms.Label
        Me.txtSurOn = New System.Windows.Forms.TextBox
        Me.txtSurAmount = New System.Windows.Forms.TextBox
        Me.lblVATOn = New System.Windows.Forms.Label
        Me.txtVatOn = New System.Windows.Forms.TextBox
        Me.txtVatAmount = New System.Windows.Forms.TextBox
        Me.lblSplDiscOn = New System.Windows.Forms.Label
        Me.txtSplDiscOn = New System.Windows.Forms.TextBox
        Me.txtSplDiscAmount = New System.Windows.Forms.TextBox
        Me.lblDiscPer = New System.Windows.Forms.Label
        Me.txtDiscOn = New System.Windows.Forms.TextBox
        Me.txtDiscAmount = New System.Windows.Forms.TextBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.cmdStatus = New System.Windows.Forms.Button
        Me.chkAlert = New System.Windows.Forms.CheckBox
        Me.cmdeWay = New System.Windows.Forms.Button
        Me.txtCessAmt = New System.Windows.Forms.TextBox
        Me.cboLess = New System.Windows.Forms.ComboBox
        Me.lblCess = New System.Windows.Forms.Label
        Me.cboAdd = New System.Windows.Forms.ComboBox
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
        Me.dtpEXP = New System.Windows.Forms.DateTimePicker
        Me.gridBatch = New System.Windows.Forms.DataGrid
        Me.cmdOk = New System.Windows.Forms.Button
        Me.txtAddAmount = New System.Windows.Forms.TextBox
        Me.lblAdd = New System.Windows.Forms.Label
        Me.txtLessAmount = New System.Windows.Forms.TextBox
        Me.lblLess = New System.Windows.Forms.Label
        Me.txtPayableAmount = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtDiscPercent = New System.Windows.Forms.TextBox
        Me.cboBatchNo1 = New System.Windows.Forms.ComboBox
        Me.cmdOut = New System.Windows.Forms.Button
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.cmdLast = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdPrev = New System.Windows.Forms.Button
        Me.cmdFirst = New System.Windows.Forms.Button
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.cmdLastInv = New System.Windows.Forms.Button
        Me.cmdVisible = New System.Windows.Forms.Button
        Me.cboDetailsFrom = New System.Windows.Forms.ComboBox
        Me.GroupLastSale = New System.Windows.Forms.GroupBox
        Me.txtLSDisc = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtLSBonus2 = New System.Windows.Forms.TextBox
        Me.txtLSRpl = New System.Windows.Forms.TextBox
        Me.txtLSFree = New System.Windows.Forms.TextBox
        Me.lblLSRpl = New System.Windows.Forms.Label
        Me.lblLSFree = New System.Windows.Forms.Label
        Me.lblLSQty = New System.Windows.Forms.Label
        Me.txtLSQty = New System.Windows.Forms.TextBox
        Me.lblLSBonus = New System.Windows.Forms.Label
        Me.lblLSDate = New System.Windows.Forms.Label
        Me.lblLSRate = New System.Windows.Forms.Label
        Me.lblLSMRP = New System.Windows.Forms.Label
        Me.txtLSBonus1 = New System.Windows.Forms.TextBox
        Me.lblLSInvNo = New System.Windows.Forms.Label
        Me.txtLSMrp = New System.Windows.Forms.TextBox
        Me.txtLSRate = New System.Windows.Forms.TextBox
        Me.txtLSInvNo = New System.Windows.Forms.TextBox
        Me.DtpLSDate = New System.Windows.Forms.DateTimePicker
        Me.lblLSBonusPlus = New System.Windows.Forms.Label
        Me.gridLastSaleDetails = New System.Windows.Forms.DataGrid
        Me.cmdUpdateAc = New System.Windows.Forms.Button
        Me.lblCompany = New System.Windows.Forms.Label
        Me.cmdPreview = New System.Windows.Forms.Button
        Me.lblGroup = New System.Windows.Forms.Label
        Me.txtCB = New System.Windows.Forms.TextBox
        Me.lblCB = New System.Windows.Forms.Label
        Me.txtSchemeDisc = New System.Windows.Forms.TextBox
        Me.lblSchemeDisc = New System.Windows.Forms.Label
        Me.PicControlRoom = New System.Windows.Forms.PictureBox
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.lblCode = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtA5 = New System.Windows.Forms.TextBox
        Me.lblA5 = New System.Windows.Forms.Label
        Me.txtA4 = New System.Windows.Forms.TextBox
        Me.lblA4 = New System.Windows.Forms.Label
        Me.txtA3 = New System.Windows.Forms.TextBox
        Me.lblA3 = New System.Windows.Forms.Label
        Me.txtA2 = New System.Windows.Forms.TextBox
        Me.lblA2 = New System.Windows.Forms.Label
        Me.lblComposition = New System.Windows.Forms.Label
        Me.cboComposition = New System.Windows.Forms.ComboBox
        Me.lblCompany2 = New System.Windows.Forms.Label
        Me.cboCompany = New System.Windows.Forms.ComboBox
        Me.txtA1 = New System.Windows.Forms.TextBox
        Me.lblA1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.txtSize2 = New System.Windows.Forms.TextBox
        Me.lblSizePlus = New System.Windows.Forms.Label
        Me.txtSize1 = New System.Windows.Forms.TextBox
        Me.lblSize = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtInvNo2 = New System.Windows.Forms.TextBox
        Me.PicRefresh = New System.Windows.Forms.PictureBox
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.gridLastPurDetails = New System.Windows.Forms.DataGrid
        Me.txtDisc3 = New System.Windows.Forms.TextBox
        Me.txtDisc2 = New System.Windows.Forms.TextBox
        Me.txtDisc1 = New System.Windows.Forms.TextBox
        Me.lblStepDisc = New System.Windows.Forms.Label
        Me.cmdExitPrint = New System.Windows.Forms.Button
        Me.txtFlatRate = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdTransfer = New System.Windows.Forms.Button
        Me.cboDetailsFrom2 = New System.Windows.Forms.ComboBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.cboBranch = New System.Windows.Forms.ComboBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtRSA = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtTCS = New System.Windows.Forms.TextBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtExchange = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.txtLoyalti = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtRegistration = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.txtFreeAccessories = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtPaidAccessories = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtRemodling = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtTaflon = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtShield = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.dtpValidOn = New System.Windows.Forms.DateTimePicker
        Me.txtInsuranceCommission = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.dtpPolicyDate = New System.Windows.Forms.DateTimePicker
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtOD = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtPremium = New System.Windows.Forms.TextBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.cboInsurance = New System.Windows.Forms.ComboBox
        Me.txtPolicyNo = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.txtDOPayoutValue = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.dtpDODate = New System.Windows.Forms.DateTimePicker
        Me.txtDOCommission = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.txtDOAmount = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtDOPercentage = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtFinanceAmount = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.cboHypothecation = New System.Windows.Forms.ComboBox
        Me.txtDONo = New System.Windows.Forms.TextBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PanelProduct = New System.Windows.Forms.Panel
        Me.txtCQty = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtHSNCode = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtGST = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtCBPack = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPacking = New System.Windows.Forms.TextBox
        Me.txtRackNo = New System.Windows.Forms.TextBox
        Me.Label61 = New System.Windows.Forms.Label
        Me.txtUnit = New System.Windows.Forms.TextBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.Label63 = New System.Windows.Forms.Label
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.dtpDate1 = New System.Windows.Forms.DateTimePicker
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker
        Me.dtpDated.SuspendLayout()
        CType(Me.gridDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel2.SuspendLayout()
        CType(Me.gridBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupLastSale.SuspendLayout()
        CType(Me.gridLastSaleDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridLastPurDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.PanelProduct.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(834, 140)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(54, 30)
        Me.cmdCancel.TabIndex = 164
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Visible = False
        '
        'cmdModify
        '
        Me.cmdModify.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdModify.Location = New System.Drawing.Point(834, 105)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(54, 30)
        Me.cmdModify.TabIndex = 163
        Me.cmdModify.Text = "Modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        Me.cmdModify.Visible = False
        '
        'cmdAdd
        '
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(834, 70)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(54, 30)
        Me.cmdAdd.TabIndex = 162
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        Me.cmdAdd.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(514, 5)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(39, 30)
        Me.cmdExit.TabIndex = 160
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(311, 5)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(52, 30)
        Me.cmdDelete.TabIndex = 158
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(253, 5)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(56, 30)
        Me.cmdUpdate.TabIndex = 156
        Me.cmdUpdate.Text = "&Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(211, 5)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(40, 30)
        Me.cmdNew.TabIndex = 155
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'txtBonus1
        '
        Me.txtBonus1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtBonus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBonus1.Location = New System.Drawing.Point(600, 107)
        Me.txtBonus1.Name = "txtBonus1"
        Me.txtBonus1.ReadOnly = True
        Me.txtBonus1.Size = New System.Drawing.Size(33, 24)
        Me.txtBonus1.TabIndex = 152
        Me.txtBonus1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBonus1.Visible = False
        '
        'txtRpl
        '
        Me.txtRpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRpl.Location = New System.Drawing.Point(685, 680)
        Me.txtRpl.Name = "txtRpl"
        Me.txtRpl.Size = New System.Drawing.Size(61, 20)
        Me.txtRpl.TabIndex = 149
        Me.txtRpl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRpl.Visible = False
        '
        'txtFree
        '
        Me.txtFree.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFree.Location = New System.Drawing.Point(598, 26)
        Me.txtFree.Name = "txtFree"
        Me.txtFree.ReadOnly = True
        Me.txtFree.Size = New System.Drawing.Size(56, 24)
        Me.txtFree.TabIndex = 148
        Me.txtFree.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblBonus
        '
        Me.lblBonus.AutoSize = True
        Me.lblBonus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBonus.ForeColor = System.Drawing.Color.Green
        Me.lblBonus.Location = New System.Drawing.Point(535, 111)
        Me.lblBonus.Name = "lblBonus"
        Me.lblBonus.Size = New System.Drawing.Size(51, 16)
        Me.lblBonus.TabIndex = 140
        Me.lblBonus.Text = "Bonus"
        Me.lblBonus.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label31.Location = New System.Drawing.Point(607, 682)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 16)
        Me.Label31.TabIndex = 139
        Me.Label31.Text = "Rpl"
        Me.Label31.Visible = False
        '
        'lblFree
        '
        Me.lblFree.AutoSize = True
        Me.lblFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFree.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblFree.Location = New System.Drawing.Point(608, 5)
        Me.lblFree.Name = "lblFree"
        Me.lblFree.Size = New System.Drawing.Size(40, 16)
        Me.lblFree.TabIndex = 138
        Me.lblFree.Text = "Free"
        '
        'lblQty
        '
        Me.lblQty.AutoSize = True
        Me.lblQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQty.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblQty.Location = New System.Drawing.Point(539, 5)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(31, 16)
        Me.lblQty.TabIndex = 137
        Me.lblQty.Text = "Qty"
        '
        'lblRate
        '
        Me.lblRate.AutoSize = True
        Me.lblRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRate.Location = New System.Drawing.Point(450, 5)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(41, 16)
        Me.lblRate.TabIndex = 136
        Me.lblRate.Text = "Rate"
        '
        'lblMRP
        '
        Me.lblMRP.AutoSize = True
        Me.lblMRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMRP.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMRP.Location = New System.Drawing.Point(337, 5)
        Me.lblMRP.Name = "lblMRP"
        Me.lblMRP.Size = New System.Drawing.Size(53, 16)
        Me.lblMRP.TabIndex = 135
        Me.lblMRP.Text = "M.R.P."
        '
        'lblExpiry
        '
        Me.lblExpiry.AutoSize = True
        Me.lblExpiry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpiry.Location = New System.Drawing.Point(10, 421)
        Me.lblExpiry.Name = "lblExpiry"
        Me.lblExpiry.Size = New System.Drawing.Size(45, 16)
        Me.lblExpiry.TabIndex = 134
        Me.lblExpiry.Text = "Expiry"
        '
        'lblBatchNo
        '
        Me.lblBatchNo.AutoSize = True
        Me.lblBatchNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchNo.Location = New System.Drawing.Point(140, 534)
        Me.lblBatchNo.Name = "lblBatchNo"
        Me.lblBatchNo.Size = New System.Drawing.Size(63, 16)
        Me.lblBatchNo.TabIndex = 133
        Me.lblBatchNo.Text = "Batch No"
        '
        'txtMrp
        '
        Me.txtMrp.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtMrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMrp.Location = New System.Drawing.Point(319, 26)
        Me.txtMrp.Name = "txtMrp"
        Me.txtMrp.ReadOnly = True
        Me.txtMrp.Size = New System.Drawing.Size(90, 24)
        Me.txtMrp.TabIndex = 145
        Me.txtMrp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtQty
        '
        Me.txtQty.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.Location = New System.Drawing.Point(519, 26)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.ReadOnly = True
        Me.txtQty.Size = New System.Drawing.Size(75, 24)
        Me.txtQty.TabIndex = 156
        Me.txtQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRate
        '
        Me.txtRate.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate.Location = New System.Drawing.Point(418, 26)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.ReadOnly = True
        Me.txtRate.Size = New System.Drawing.Size(97, 24)
        Me.txtRate.TabIndex = 146
        Me.txtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblProductName
        '
        Me.lblProductName.AutoSize = True
        Me.lblProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblProductName.Location = New System.Drawing.Point(46, 5)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(106, 16)
        Me.lblProductName.TabIndex = 132
        Me.lblProductName.Text = "Product Name"
        '
        'lblInvNo
        '
        Me.lblInvNo.AutoSize = True
        Me.lblInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblInvNo.Location = New System.Drawing.Point(726, 7)
        Me.lblInvNo.Name = "lblInvNo"
        Me.lblInvNo.Size = New System.Drawing.Size(52, 16)
        Me.lblInvNo.TabIndex = 3
        Me.lblInvNo.Text = "Inv No"
        '
        'DtpDate
        '
        Me.DtpDate.CustomFormat = "dd-MMM-yy"
        Me.DtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDate.Location = New System.Drawing.Point(783, 32)
        Me.DtpDate.MaxDate = New Date(2029, 4, 1, 0, 0, 0, 0)
        Me.DtpDate.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.DtpDate.Name = "DtpDate"
        Me.DtpDate.Size = New System.Drawing.Size(102, 22)
        Me.DtpDate.TabIndex = 130
        Me.DtpDate.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'cboSalesMan
        '
        Me.cboSalesMan.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboSalesMan.DropDownHeight = 200
        Me.cboSalesMan.DropDownWidth = 200
        Me.cboSalesMan.Enabled = False
        Me.cboSalesMan.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSalesMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSalesMan.FormattingEnabled = True
        Me.cboSalesMan.IntegralHeight = False
        Me.cboSalesMan.Location = New System.Drawing.Point(243, 32)
        Me.cboSalesMan.Name = "cboSalesMan"
        Me.cboSalesMan.Size = New System.Drawing.Size(154, 24)
        Me.cboSalesMan.TabIndex = 125
        '
        'cboSeries
        '
        Me.cboSeries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSeries.FormattingEnabled = True
        Me.cboSeries.Location = New System.Drawing.Point(502, 720)
        Me.cboSeries.Name = "cboSeries"
        Me.cboSeries.Size = New System.Drawing.Size(88, 21)
        Me.cboSeries.TabIndex = 120
        Me.cboSeries.Visible = False
        '
        'cboAccountName
        '
        Me.cboAccountName.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboAccountName.DropDownHeight = 200
        Me.cboAccountName.DropDownWidth = 400
        Me.cboAccountName.Enabled = False
        Me.cboAccountName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboAccountName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccountName.FormattingEnabled = True
        Me.cboAccountName.IntegralHeight = False
        Me.cboAccountName.Location = New System.Drawing.Point(66, 4)
        Me.cboAccountName.Name = "cboAccountName"
        Me.cboAccountName.Size = New System.Drawing.Size(263, 24)
        Me.cboAccountName.TabIndex = 119
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(335, 4)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(227, 22)
        Me.txtAddress1.TabIndex = 118
        '
        'cboMode
        '
        Me.cboMode.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboMode.DropDownHeight = 200
        Me.cboMode.Enabled = False
        Me.cboMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMode.FormattingEnabled = True
        Me.cboMode.IntegralHeight = False
        Me.cboMode.Items.AddRange(New Object() {"CASH", "CREDIT"})
        Me.cboMode.Location = New System.Drawing.Point(66, 32)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(91, 24)
        Me.cboMode.TabIndex = 116
        '
        'txtAccountNo
        '
        Me.txtAccountNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAccountNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountNo.Location = New System.Drawing.Point(501, 640)
        Me.txtAccountNo.Name = "txtAccountNo"
        Me.txtAccountNo.ReadOnly = True
        Me.txtAccountNo.Size = New System.Drawing.Size(89, 20)
        Me.txtAccountNo.TabIndex = 114
        Me.txtAccountNo.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(388, 720)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 16)
        Me.Label22.TabIndex = 113
        Me.Label22.Text = "Series"
        Me.Label22.Visible = False
        '
        'lblSalesMan
        '
        Me.lblSalesMan.AutoSize = True
        Me.lblSalesMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalesMan.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSalesMan.Location = New System.Drawing.Point(155, 35)
        Me.lblSalesMan.Name = "lblSalesMan"
        Me.lblSalesMan.Size = New System.Drawing.Size(81, 16)
        Me.lblSalesMan.TabIndex = 105
        Me.lblSalesMan.Text = "Sales Man"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(387, 660)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 16)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "Due Date"
        Me.Label7.Visible = False
        '
        'lblAcName
        '
        Me.lblAcName.AutoSize = True
        Me.lblAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAcName.Location = New System.Drawing.Point(7, 7)
        Me.lblAcName.Name = "lblAcName"
        Me.lblAcName.Size = New System.Drawing.Size(49, 16)
        Me.lblAcName.TabIndex = 97
        Me.lblAcName.Text = "Name"
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMode.Location = New System.Drawing.Point(7, 35)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(47, 16)
        Me.lblMode.TabIndex = 95
        Me.lblMode.Text = "Mode"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(387, 640)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 16)
        Me.Label2.TabIndex = 94
        Me.Label2.Text = "A/c No"
        Me.Label2.Visible = False
        '
        'dtpDated
        '
        Me.dtpDated.Controls.Add(Me.txtTransport)
        Me.dtpDated.Controls.Add(Me.lblTransport)
        Me.dtpDated.Controls.Add(Me.txtCurrentBalance)
        Me.dtpDated.Controls.Add(Me.lblCurrentBalance)
        Me.dtpDated.Controls.Add(Me.Label41)
        Me.dtpDated.Controls.Add(Me.lblInvNo)
        Me.dtpDated.Controls.Add(Me.txtInvNo)
        Me.dtpDated.Controls.Add(Me.DtpDate)
        Me.dtpDated.Controls.Add(Me.cboMode)
        Me.dtpDated.Controls.Add(Me.cboAccountName)
        Me.dtpDated.Controls.Add(Me.txtAddress1)
        Me.dtpDated.Controls.Add(Me.lblSalesMan)
        Me.dtpDated.Controls.Add(Me.cboSalesMan)
        Me.dtpDated.Controls.Add(Me.lblMode)
        Me.dtpDated.Controls.Add(Me.lblAcName)
        Me.dtpDated.Location = New System.Drawing.Point(130, 38)
        Me.dtpDated.Name = "dtpDated"
        Me.dtpDated.Size = New System.Drawing.Size(890, 63)
        Me.dtpDated.TabIndex = 112
        '
        'txtTransport
        '
        Me.txtTransport.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransport.Location = New System.Drawing.Point(479, 32)
        Me.txtTransport.Name = "txtTransport"
        Me.txtTransport.Size = New System.Drawing.Size(246, 22)
        Me.txtTransport.TabIndex = 139
        '
        'lblTransport
        '
        Me.lblTransport.AutoSize = True
        Me.lblTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransport.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTransport.Location = New System.Drawing.Point(400, 35)
        Me.lblTransport.Name = "lblTransport"
        Me.lblTransport.Size = New System.Drawing.Size(75, 16)
        Me.lblTransport.TabIndex = 138
        Me.lblTransport.Text = "Transport"
        '
        'txtCurrentBalance
        '
        Me.txtCurrentBalance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCurrentBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentBalance.ForeColor = System.Drawing.Color.Red
        Me.txtCurrentBalance.Location = New System.Drawing.Point(635, 4)
        Me.txtCurrentBalance.Name = "txtCurrentBalance"
        Me.txtCurrentBalance.ReadOnly = True
        Me.txtCurrentBalance.Size = New System.Drawing.Size(90, 22)
        Me.txtCurrentBalance.TabIndex = 133
        Me.txtCurrentBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCurrentBalance
        '
        Me.lblCurrentBalance.AutoSize = True
        Me.lblCurrentBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentBalance.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCurrentBalance.Location = New System.Drawing.Point(566, 7)
        Me.lblCurrentBalance.Name = "lblCurrentBalance"
        Me.lblCurrentBalance.Size = New System.Drawing.Size(65, 16)
        Me.lblCurrentBalance.TabIndex = 132
        Me.lblCurrentBalance.Text = "Balance"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label41.Location = New System.Drawing.Point(726, 35)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 16)
        Me.Label41.TabIndex = 32
        Me.Label41.Text = "Date"
        '
        'txtInvNo
        '
        Me.txtInvNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvNo.Location = New System.Drawing.Point(783, 4)
        Me.txtInvNo.Name = "txtInvNo"
        Me.txtInvNo.ReadOnly = True
        Me.txtInvNo.Size = New System.Drawing.Size(102, 22)
        Me.txtInvNo.TabIndex = 25
        '
        'txtPermitNo
        '
        Me.txtPermitNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitNo.Location = New System.Drawing.Point(501, 62)
        Me.txtPermitNo.Name = "txtPermitNo"
        Me.txtPermitNo.Size = New System.Drawing.Size(130, 22)
        Me.txtPermitNo.TabIndex = 143
        Me.txtPermitNo.Visible = False
        '
        'lblPermitNo
        '
        Me.lblPermitNo.AutoSize = True
        Me.lblPermitNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPermitNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPermitNo.Location = New System.Drawing.Point(422, 64)
        Me.lblPermitNo.Name = "lblPermitNo"
        Me.lblPermitNo.Size = New System.Drawing.Size(76, 15)
        Me.lblPermitNo.TabIndex = 142
        Me.lblPermitNo.Text = "Vehicle No"
        Me.lblPermitNo.Visible = False
        '
        'txtLrDate
        '
        Me.txtLrDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLrDate.Location = New System.Drawing.Point(733, 62)
        Me.txtLrDate.Name = "txtLrDate"
        Me.txtLrDate.Size = New System.Drawing.Size(144, 22)
        Me.txtLrDate.TabIndex = 141
        Me.txtLrDate.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(770, 660)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 16)
        Me.Label13.TabIndex = 140
        Me.Label13.Text = "Cases"
        Me.Label13.Visible = False
        '
        'txtCases
        '
        Me.txtCases.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCases.Location = New System.Drawing.Point(848, 660)
        Me.txtCases.Name = "txtCases"
        Me.txtCases.Size = New System.Drawing.Size(61, 20)
        Me.txtCases.TabIndex = 137
        Me.txtCases.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCases.Visible = False
        '
        'lblLRDate
        '
        Me.lblLRDate.AutoSize = True
        Me.lblLRDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblLRDate.Location = New System.Drawing.Point(632, 64)
        Me.lblLRDate.Name = "lblLRDate"
        Me.lblLRDate.Size = New System.Drawing.Size(89, 15)
        Me.lblLRDate.TabIndex = 136
        Me.lblLRDate.Text = "Driver`s Mob"
        Me.lblLRDate.Visible = False
        '
        'txtLrNo
        '
        Me.txtLrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLrNo.Location = New System.Drawing.Point(312, 62)
        Me.txtLrNo.Name = "txtLrNo"
        Me.txtLrNo.Size = New System.Drawing.Size(110, 22)
        Me.txtLrNo.TabIndex = 135
        Me.txtLrNo.Visible = False
        '
        'lblLRNo
        '
        Me.lblLRNo.AutoSize = True
        Me.lblLRNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLRNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblLRNo.Location = New System.Drawing.Point(238, 64)
        Me.lblLRNo.Name = "lblLRNo"
        Me.lblLRNo.Size = New System.Drawing.Size(53, 15)
        Me.lblLRNo.TabIndex = 134
        Me.lblLRNo.Text = "GR No."
        Me.lblLRNo.Visible = False
        '
        'dtpDueDate
        '
        Me.dtpDueDate.CustomFormat = "dd-MMM-yy"
        Me.dtpDueDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDueDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDueDate.Location = New System.Drawing.Point(501, 660)
        Me.dtpDueDate.Name = "dtpDueDate"
        Me.dtpDueDate.Size = New System.Drawing.Size(89, 20)
        Me.dtpDueDate.TabIndex = 131
        Me.dtpDueDate.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'lblBonusPlus
        '
        Me.lblBonusPlus.AutoSize = True
        Me.lblBonusPlus.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBonusPlus.ForeColor = System.Drawing.Color.Red
        Me.lblBonusPlus.Location = New System.Drawing.Point(635, 107)
        Me.lblBonusPlus.Name = "lblBonusPlus"
        Me.lblBonusPlus.Size = New System.Drawing.Size(19, 21)
        Me.lblBonusPlus.TabIndex = 153
        Me.lblBonusPlus.Text = "+"
        Me.lblBonusPlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblBonusPlus.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(127, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(79, 29)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Sales"
        '
        'CmdPrint
        '
        Me.CmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPrint.Location = New System.Drawing.Point(364, 5)
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(45, 30)
        Me.CmdPrint.TabIndex = 564
        Me.CmdPrint.Text = "&Print"
        Me.CmdPrint.UseVisualStyleBackColor = True
        '
        'lblGodown
        '
        Me.lblGodown.AutoSize = True
        Me.lblGodown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGodown.Location = New System.Drawing.Point(10, 469)
        Me.lblGodown.Name = "lblGodown"
        Me.lblGodown.Size = New System.Drawing.Size(58, 16)
        Me.lblGodown.TabIndex = 57
        Me.lblGodown.Text = "Godown"
        '
        'lblExice
        '
        Me.lblExice.AutoSize = True
        Me.lblExice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExice.Location = New System.Drawing.Point(189, 445)
        Me.lblExice.Name = "lblExice"
        Me.lblExice.Size = New System.Drawing.Size(41, 16)
        Me.lblExice.TabIndex = 55
        Me.lblExice.Text = "Exice"
        '
        'lblSurcharge
        '
        Me.lblSurcharge.AutoSize = True
        Me.lblSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurcharge.Location = New System.Drawing.Point(189, 469)
        Me.lblSurcharge.Name = "lblSurcharge"
        Me.lblSurcharge.Size = New System.Drawing.Size(70, 16)
        Me.lblSurcharge.TabIndex = 56
        Me.lblSurcharge.Text = "Surcharge"
        '
        'txtCst
        '
        Me.txtCst.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCst.Location = New System.Drawing.Point(260, 418)
        Me.txtCst.Name = "txtCst"
        Me.txtCst.ReadOnly = True
        Me.txtCst.Size = New System.Drawing.Size(63, 22)
        Me.txtCst.TabIndex = 75
        Me.txtCst.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExice
        '
        Me.txtExice.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtExice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExice.Location = New System.Drawing.Point(260, 442)
        Me.txtExice.Name = "txtExice"
        Me.txtExice.ReadOnly = True
        Me.txtExice.Size = New System.Drawing.Size(63, 22)
        Me.txtExice.TabIndex = 76
        Me.txtExice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblCST
        '
        Me.lblCST.AutoSize = True
        Me.lblCST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCST.Location = New System.Drawing.Point(189, 421)
        Me.lblCST.Name = "lblCST"
        Me.lblCST.Size = New System.Drawing.Size(35, 16)
        Me.lblCST.TabIndex = 54
        Me.lblCST.Text = "CST"
        '
        'txtSurcharge
        '
        Me.txtSurcharge.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurcharge.Location = New System.Drawing.Point(260, 466)
        Me.txtSurcharge.Name = "txtSurcharge"
        Me.txtSurcharge.ReadOnly = True
        Me.txtSurcharge.Size = New System.Drawing.Size(63, 22)
        Me.txtSurcharge.TabIndex = 77
        Me.txtSurcharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.gridDetails.Location = New System.Drawing.Point(5, 60)
        Me.gridDetails.Name = "gridDetails"
        Me.gridDetails.PreferredRowHeight = 30
        Me.gridDetails.ReadOnly = True
        Me.gridDetails.RowHeadersVisible = False
        Me.gridDetails.RowHeaderWidth = 15
        Me.gridDetails.Size = New System.Drawing.Size(829, 230)
        Me.gridDetails.TabIndex = 521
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
        Me.cboGodown.Location = New System.Drawing.Point(79, 466)
        Me.cboGodown.Name = "cboGodown"
        Me.cboGodown.Size = New System.Drawing.Size(104, 24)
        Me.cboGodown.TabIndex = 79
        '
        'txtBonus2
        '
        Me.txtBonus2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtBonus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBonus2.Location = New System.Drawing.Point(655, 107)
        Me.txtBonus2.Name = "txtBonus2"
        Me.txtBonus2.ReadOnly = True
        Me.txtBonus2.Size = New System.Drawing.Size(33, 24)
        Me.txtBonus2.TabIndex = 73
        Me.txtBonus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBonus2.Visible = False
        '
        'cboProductName
        '
        Me.cboProductName.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboProductName.DropDownHeight = 200
        Me.cboProductName.DropDownWidth = 400
        Me.cboProductName.Enabled = False
        Me.cboProductName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
    End Sub
End Class
