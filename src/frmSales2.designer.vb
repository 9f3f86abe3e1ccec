Partial Class frmSales2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSales2))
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
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtLrDate = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtCases = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtLrNo = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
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
        Me.cboLess = New System.Windows.Forms.ComboBox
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
        Me.cboBatchNo1 = New System.Windows.Forms.ComboBox
        Me.dtpEXP = New System.Windows.Forms.DateTimePicker
        Me.gridBatch = New System.Windows.Forms.DataGrid
        Me.cmdOk = New System.Windows.Forms.Button
        Me.txtAddAmount = New System.Windows.Forms.TextBox
        Me.lblAdd = New System.Windows.Forms.Label
        Me.txtLessAmount = New System.Windows.Forms.TextBox
        Me.lblLess = New System.Windows.Forms.Label
        Me.txtPayableAmount = New System.Windows.Forms.TextBox
        Me.txtDiscPercent = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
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
        Me.SuspendLayout()
        'cmdCancel
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(834, 156)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(54, 30)
        Me.cmdCancel.TabIndex = 164
        Me.cmdCancel.Text = "Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        Me.cmdCancel.Visible = False
        'cmdModify
        Me.cmdModify.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdModify.Location = New System.Drawing.Point(834, 119)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(54, 30)
        Me.cmdModify.TabIndex = 163
        Me.cmdModify.Text = "Modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        Me.cmdModify.Visible = False
        'cmdAdd
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(834, 83)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(54, 30)
        Me.cmdAdd.TabIndex = 162
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        Me.cmdAdd.Visible = False
        'cmdExit
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(537, 5)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(39, 30)
        Me.cmdExit.TabIndex = 160
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        'cmdDelete
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(325, 5)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(52, 30)
        Me.cmdDelete.TabIndex = 158
        Me.cmdDelete.Text = "Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        'cmdUpdate
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(267, 5)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(56, 30)
        Me.cmdUpdate.TabIndex = 156
        Me.cmdUpdate.Text = "&Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        'cmdNew
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(225, 5)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(40, 30)
        Me.cmdNew.TabIndex = 155
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        'txtBonus1
        Me.txtBonus1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtBonus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBonus1.Location = New System.Drawing.Point(600, 107)
        Me.txtBonus1.Name = "txtBonus1"
        Me.txtBonus1.ReadOnly = True
        Me.txtBonus1.Size = New System.Drawing.Size(33, 24)
        Me.txtBonus1.TabIndex = 152
        Me.txtBonus1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBonus1.Visible = False
        'txtRpl
        Me.txtRpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRpl.Location = New System.Drawing.Point(685, 680)
        Me.txtRpl.Name = "txtRpl"
        Me.txtRpl.Size = New System.Drawing.Size(61, 20)
        Me.txtRpl.TabIndex = 149
        Me.txtRpl.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtRpl.Visible = False
        'txtFree
        Me.txtFree.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFree.Location = New System.Drawing.Point(598, 26)
        Me.txtFree.Name = "txtFree"
        Me.txtFree.ReadOnly = True
        Me.txtFree.Size = New System.Drawing.Size(56, 24)
        Me.txtFree.TabIndex = 148
        Me.txtFree.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblBonus
        Me.lblBonus.AutoSize = True
        Me.lblBonus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBonus.ForeColor = System.Drawing.Color.Green
        Me.lblBonus.Location = New System.Drawing.Point(535, 111)
        Me.lblBonus.Name = "lblBonus"
        Me.lblBonus.Size = New System.Drawing.Size(51, 16)
        Me.lblBonus.TabIndex = 140
        Me.lblBonus.Text = "Bonus"
        Me.lblBonus.Visible = False
        'Label31
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label31.Location = New System.Drawing.Point(607, 682)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(32, 16)
        Me.Label31.TabIndex = 139
        Me.Label31.Text = "Rpl"
        Me.Label31.Visible = False
        'lblFree
        Me.lblFree.AutoSize = True
        Me.lblFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFree.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblFree.Location = New System.Drawing.Point(608, 5)
        Me.lblFree.Name = "lblFree"
        Me.lblFree.Size = New System.Drawing.Size(40, 16)
        Me.lblFree.TabIndex = 138
        Me.lblFree.Text = "Free"
        'lblQty
        Me.lblQty.AutoSize = True
        Me.lblQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQty.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblQty.Location = New System.Drawing.Point(539, 5)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(31, 16)
        Me.lblQty.TabIndex = 137
        Me.lblQty.Text = "Qty"
        'lblRate
        Me.lblRate.AutoSize = True
        Me.lblRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRate.Location = New System.Drawing.Point(450, 5)
        Me.lblRate.Name = "lblRate"
        Me.lblRate.Size = New System.Drawing.Size(41, 16)
        Me.lblRate.TabIndex = 136
        Me.lblRate.Text = "Rate"
        'lblMRP
        Me.lblMRP.AutoSize = True
        Me.lblMRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMRP.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMRP.Location = New System.Drawing.Point(337, 5)
        Me.lblMRP.Name = "lblMRP"
        Me.lblMRP.Size = New System.Drawing.Size(53, 16)
        Me.lblMRP.TabIndex = 135
        Me.lblMRP.Text = "M.R.P."
        'lblExpiry
        Me.lblExpiry.AutoSize = True
        Me.lblExpiry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpiry.Location = New System.Drawing.Point(10, 421)
        Me.lblExpiry.Name = "lblExpiry"
        Me.lblExpiry.Size = New System.Drawing.Size(45, 16)
        Me.lblExpiry.TabIndex = 134
        Me.lblExpiry.Text = "Expiry"
        'lblBatchNo
        Me.lblBatchNo.AutoSize = True
        Me.lblBatchNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchNo.Location = New System.Drawing.Point(10, 397)
        Me.lblBatchNo.Name = "lblBatchNo"
        Me.lblBatchNo.Size = New System.Drawing.Size(63, 16)
        Me.lblBatchNo.TabIndex = 133
        Me.lblBatchNo.Text = "Batch No"
        'txtMrp
        Me.txtMrp.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtMrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMrp.Location = New System.Drawing.Point(319, 26)
        Me.txtMrp.Name = "txtMrp"
        Me.txtMrp.ReadOnly = True
        Me.txtMrp.Size = New System.Drawing.Size(90, 24)
        Me.txtMrp.TabIndex = 145
        Me.txtMrp.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtQty
        Me.txtQty.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.Location = New System.Drawing.Point(519, 26)
        Me.txtQty.Name = "txtQty"
        Me.txtQty.ReadOnly = True
        Me.txtQty.Size = New System.Drawing.Size(75, 24)
        Me.txtQty.TabIndex = 156
        Me.txtQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtRate
        Me.txtRate.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate.Location = New System.Drawing.Point(418, 26)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.ReadOnly = True
        Me.txtRate.Size = New System.Drawing.Size(97, 24)
        Me.txtRate.TabIndex = 146
        Me.txtRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblProductName
        Me.lblProductName.AutoSize = True
        Me.lblProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblProductName.Location = New System.Drawing.Point(46, 5)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(106, 16)
        Me.lblProductName.TabIndex = 132
        Me.lblProductName.Text = "Product Name"
        'lblInvNo
        Me.lblInvNo.AutoSize = True
        Me.lblInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInvNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblInvNo.Location = New System.Drawing.Point(726, 7)
        Me.lblInvNo.Name = "lblInvNo"
        Me.lblInvNo.Size = New System.Drawing.Size(52, 16)
        Me.lblInvNo.TabIndex = 3
        Me.lblInvNo.Text = "Inv No"
        'DtpDate
        Me.DtpDate.CustomFormat = "dd-MMM-yy"
        Me.DtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDate.Location = New System.Drawing.Point(783, 32)
        Me.DtpDate.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.DtpDate.Name = "DtpDate"
        Me.DtpDate.Size = New System.Drawing.Size(102, 22)
        Me.DtpDate.TabIndex = 130
        Me.DtpDate.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        'cboSalesMan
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
        'cboSeries
        Me.cboSeries.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSeries.FormattingEnabled = True
        Me.cboSeries.Location = New System.Drawing.Point(502, 720)
        Me.cboSeries.Name = "cboSeries"
        Me.cboSeries.Size = New System.Drawing.Size(88, 21)
        Me.cboSeries.TabIndex = 120
        Me.cboSeries.Visible = False
        'cboAccountName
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
        'txtAddress1
        Me.txtAddress1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(335, 4)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(227, 22)
        Me.txtAddress1.TabIndex = 118
        'cboMode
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
        'txtAccountNo
        Me.txtAccountNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAccountNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountNo.Location = New System.Drawing.Point(501, 640)
        Me.txtAccountNo.Name = "txtAccountNo"
        Me.txtAccountNo.ReadOnly = True
        Me.txtAccountNo.Size = New System.Drawing.Size(89, 20)
        Me.txtAccountNo.TabIndex = 114
        Me.txtAccountNo.Visible = False
        'Label22
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(388, 720)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(53, 16)
        Me.Label22.TabIndex = 113
        Me.Label22.Text = "Series"
        Me.Label22.Visible = False
        'lblSalesMan
        Me.lblSalesMan.AutoSize = True
        Me.lblSalesMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalesMan.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSalesMan.Location = New System.Drawing.Point(155, 35)
        Me.lblSalesMan.Name = "lblSalesMan"
        Me.lblSalesMan.Size = New System.Drawing.Size(81, 16)
        Me.lblSalesMan.TabIndex = 105
        Me.lblSalesMan.Text = "Sales Man"
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(387, 660)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(73, 16)
        Me.Label7.TabIndex = 98
        Me.Label7.Text = "Due Date"
        Me.Label7.Visible = False
        'lblAcName
        Me.lblAcName.AutoSize = True
        Me.lblAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAcName.Location = New System.Drawing.Point(7, 7)
        Me.lblAcName.Name = "lblAcName"
        Me.lblAcName.Size = New System.Drawing.Size(49, 16)
        Me.lblAcName.TabIndex = 97
        Me.lblAcName.Text = "Name"
        'lblMode
        Me.lblMode.AutoSize = True
        Me.lblMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMode.Location = New System.Drawing.Point(7, 35)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(47, 16)
        Me.lblMode.TabIndex = 95
        Me.lblMode.Text = "Mode"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(387, 640)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 16)
        Me.Label2.TabIndex = 94
        Me.Label2.Text = "A/c No"
        Me.Label2.Visible = False
        'dtpDated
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
        'txtTransport
        Me.txtTransport.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransport.Location = New System.Drawing.Point(479, 32)
        Me.txtTransport.Name = "txtTransport"
        Me.txtTransport.Size = New System.Drawing.Size(246, 22)
        Me.txtTransport.TabIndex = 139
        'lblTransport
        Me.lblTransport.AutoSize = True
        Me.lblTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTransport.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTransport.Location = New System.Drawing.Point(400, 35)
        Me.lblTransport.Name = "lblTransport"
        Me.lblTransport.Size = New System.Drawing.Size(75, 16)
        Me.lblTransport.TabIndex = 138
        Me.lblTransport.Text = "Transport"
        'txtCurrentBalance
        Me.txtCurrentBalance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCurrentBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentBalance.ForeColor = System.Drawing.Color.Red
        Me.txtCurrentBalance.Location = New System.Drawing.Point(635, 4)
        Me.txtCurrentBalance.Name = "txtCurrentBalance"
        Me.txtCurrentBalance.ReadOnly = True
        Me.txtCurrentBalance.Size = New System.Drawing.Size(90, 22)
        Me.txtCurrentBalance.TabIndex = 133
        Me.txtCurrentBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblCurrentBalance
        Me.lblCurrentBalance.AutoSize = True
        Me.lblCurrentBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentBalance.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCurrentBalance.Location = New System.Drawing.Point(566, 7)
        Me.lblCurrentBalance.Name = "lblCurrentBalance"
        Me.lblCurrentBalance.Size = New System.Drawing.Size(65, 16)
        Me.lblCurrentBalance.TabIndex = 132
        Me.lblCurrentBalance.Text = "Balance"
        'Label41
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label41.Location = New System.Drawing.Point(726, 35)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(41, 16)
        Me.Label41.TabIndex = 32
        Me.Label41.Text = "Date"
        'txtInvNo
        Me.txtInvNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvNo.Location = New System.Drawing.Point(783, 4)
        Me.txtInvNo.Name = "txtInvNo"
        Me.txtInvNo.ReadOnly = True
        Me.txtInvNo.Size = New System.Drawing.Size(102, 22)
        Me.txtInvNo.TabIndex = 25
        'txtPermitNo
        Me.txtPermitNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPermitNo.Location = New System.Drawing.Point(848, 640)
        Me.txtPermitNo.Name = "txtPermitNo"
        Me.txtPermitNo.Size = New System.Drawing.Size(61, 20)
        Me.txtPermitNo.TabIndex = 143
        Me.txtPermitNo.Visible = False
        'Label46
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label46.Location = New System.Drawing.Point(770, 640)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(76, 16)
        Me.Label46.TabIndex = 142
        Me.Label46.Text = "Permit No"
        Me.Label46.Visible = False
        'txtLrDate
        Me.txtLrDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLrDate.Location = New System.Drawing.Point(848, 680)
        Me.txtLrDate.Name = "txtLrDate"
        Me.txtLrDate.Size = New System.Drawing.Size(61, 20)
        Me.txtLrDate.TabIndex = 141
        Me.txtLrDate.Visible = False
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(770, 660)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(52, 16)
        Me.Label13.TabIndex = 140
        Me.Label13.Text = "Cases"
        Me.Label13.Visible = False
        'txtCases
        Me.txtCases.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCases.Location = New System.Drawing.Point(848, 660)
        Me.txtCases.Name = "txtCases"
        Me.txtCases.Size = New System.Drawing.Size(61, 20)
        Me.txtCases.TabIndex = 137
        Me.txtCases.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCases.Visible = False
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(770, 680)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(41, 16)
        Me.Label11.TabIndex = 136
        Me.Label11.Text = "Date"
        Me.Label11.Visible = False
        'txtLrNo
        Me.txtLrNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLrNo.Location = New System.Drawing.Point(848, 700)
        Me.txtLrNo.Name = "txtLrNo"
        Me.txtLrNo.Size = New System.Drawing.Size(60, 20)
        Me.txtLrNo.TabIndex = 135
        Me.txtLrNo.Visible = False
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label10.Location = New System.Drawing.Point(770, 700)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 16)
        Me.Label10.TabIndex = 134
        Me.Label10.Text = "Lr No"
        Me.Label10.Visible = False
        'dtpDueDate
        Me.dtpDueDate.CustomFormat = "dd-MMM-yy"
        Me.dtpDueDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDueDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDueDate.Location = New System.Drawing.Point(501, 660)
        Me.dtpDueDate.Name = "dtpDueDate"
        Me.dtpDueDate.Size = New System.Drawing.Size(89, 20)
        Me.dtpDueDate.TabIndex = 131
        Me.dtpDueDate.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        'lblBonusPlus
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
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(127, 4)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(102, 29)
        Me.Label1.TabIndex = 93
        Me.Label1.Text = "Sales-2"
        'CmdPrint
        Me.CmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdPrint.Location = New System.Drawing.Point(381, 5)
        Me.CmdPrint.Name = "CmdPrint"
        Me.CmdPrint.Size = New System.Drawing.Size(48, 30)
        Me.CmdPrint.TabIndex = 564
        Me.CmdPrint.Text = "&Print"
        Me.CmdPrint.UseVisualStyleBackColor = True
        'lblGodown
        Me.lblGodown.AutoSize = True
        Me.lblGodown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGodown.Location = New System.Drawing.Point(10, 469)
        Me.lblGodown.Name = "lblGodown"
        Me.lblGodown.Size = New System.Drawing.Size(58, 16)
        Me.lblGodown.TabIndex = 57
        Me.lblGodown.Text = "Godown"
        'lblExice
        Me.lblExice.AutoSize = True
        Me.lblExice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExice.Location = New System.Drawing.Point(189, 445)
        Me.lblExice.Name = "lblExice"
        Me.lblExice.Size = New System.Drawing.Size(41, 16)
        Me.lblExice.TabIndex = 55
        Me.lblExice.Text = "Exice"
        'lblSurcharge
        Me.lblSurcharge.AutoSize = True
        Me.lblSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurcharge.Location = New System.Drawing.Point(189, 469)
        Me.lblSurcharge.Name = "lblSurcharge"
        Me.lblSurcharge.Size = New System.Drawing.Size(70, 16)
        Me.lblSurcharge.TabIndex = 56
        Me.lblSurcharge.Text = "Surcharge"
        'txtCst
        Me.txtCst.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCst.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCst.Location = New System.Drawing.Point(260, 418)
        Me.txtCst.Name = "txtCst"
        Me.txtCst.ReadOnly = True
        Me.txtCst.Size = New System.Drawing.Size(63, 22)
        Me.txtCst.TabIndex = 75
        Me.txtCst.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtExice
        Me.txtExice.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtExice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExice.Location = New System.Drawing.Point(260, 442)
        Me.txtExice.Name = "txtExice"
        Me.txtExice.ReadOnly = True
        Me.txtExice.Size = New System.Drawing.Size(63, 22)
        Me.txtExice.TabIndex = 76
        Me.txtExice.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblCST
        Me.lblCST.AutoSize = True
        Me.lblCST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCST.Location = New System.Drawing.Point(189, 421)
        Me.lblCST.Name = "lblCST"
        Me.lblCST.Size = New System.Drawing.Size(35, 16)
        Me.lblCST.TabIndex = 54
        Me.lblCST.Text = "CST"
        'txtSurcharge
        Me.txtSurcharge.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurcharge.Location = New System.Drawing.Point(260, 466)
        Me.txtSurcharge.Name = "txtSurcharge"
        Me.txtSurcharge.ReadOnly = True
        Me.txtSurcharge.Size = New System.Drawing.Size(63, 22)
        Me.txtSurcharge.TabIndex = 77
        Me.txtSurcharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'gridDetails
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
        'cboGodown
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
        'txtBonus2
        Me.txtBonus2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtBonus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBonus2.Location = New System.Drawing.Point(655, 107)
        Me.txtBonus2.Name = "txtBonus2"
        Me.txtBonus2.ReadOnly = True
        Me.txtBonus2.Size = New System.Drawing.Size(33, 24)
        Me.txtBonus2.TabIndex = 73
        Me.txtBonus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtBonus2.Visible = False
        'cboProductName
        Me.cboProductName.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboProductName.DropDownHeight = 200
        Me.cboProductName.DropDownWidth = 400
        Me.cboProductName.Enabled = False
        Me.cboProductName.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProductName.FormattingEnabled = True
        Me.cboProductName.IntegralHeight = False
        Me.cboProductName.ItemHeight = 18
        Me.cboProductName.Location = New System.Drawing.Point(5, 26)
        Me.cboProductName.Name = "cboProductName"
        Me.cboProductName.Size = New System.Drawing.Size(308, 26)
        Me.cboProductName.TabIndex = 523
        'lblDisc
        Me.lblDisc.AutoSize = True
        Me.lblDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisc.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDisc.Location = New System.Drawing.Point(673, 5)
        Me.lblDisc.Name = "lblDisc"
        Me.lblDisc.Size = New System.Drawing.Size(39, 16)
        Me.lblDisc.TabIndex = 525
        Me.lblDisc.Text = "Disc"
        'txtDisc
        Me.txtDisc.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc.Location = New System.Drawing.Point(658, 26)
        Me.txtDisc.Name = "txtDisc"
        Me.txtDisc.ReadOnly = True
        Me.txtDisc.Size = New System.Drawing.Size(76, 24)
        Me.txtDisc.TabIndex = 524
        Me.txtDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblAmount
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAmount.Location = New System.Drawing.Point(756, 5)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(59, 16)
        Me.lblAmount.TabIndex = 527
        Me.lblAmount.Text = "Amount"
        'txtAmount
        Me.txtAmount.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(736, 26)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.ReadOnly = True
        Me.txtAmount.Size = New System.Drawing.Size(98, 24)
        Me.txtAmount.TabIndex = 526
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblVAT
        Me.lblVAT.AutoSize = True
        Me.lblVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVAT.Location = New System.Drawing.Point(10, 445)
        Me.lblVAT.Name = "lblVAT"
        Me.lblVAT.Size = New System.Drawing.Size(35, 16)
        Me.lblVAT.TabIndex = 528
        Me.lblVAT.Text = "VAT"
        'cboVat
        Me.cboVat.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboVat.DropDownHeight = 50
        Me.cboVat.Enabled = False
        Me.cboVat.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboVat.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboVat.FormattingEnabled = True
        Me.cboVat.IntegralHeight = False
        Me.cboVat.Location = New System.Drawing.Point(79, 442)
        Me.cboVat.Name = "cboVat"
        Me.cboVat.Size = New System.Drawing.Size(104, 24)
        Me.cboVat.TabIndex = 529
        'Label16
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.Location = New System.Drawing.Point(387, 680)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(105, 16)
        Me.Label16.TabIndex = 530
        Me.Label16.Text = "Batch To Print"
        Me.Label16.Visible = False
        'txtBatchToPrint
        Me.txtBatchToPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatchToPrint.Location = New System.Drawing.Point(502, 680)
        Me.txtBatchToPrint.Name = "txtBatchToPrint"
        Me.txtBatchToPrint.Size = New System.Drawing.Size(88, 20)
        Me.txtBatchToPrint.TabIndex = 531
        Me.txtBatchToPrint.Visible = False
        'lblItems
        Me.lblItems.AutoSize = True
        Me.lblItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItems.Location = New System.Drawing.Point(10, 373)
        Me.lblItems.Name = "lblItems"
        Me.lblItems.Size = New System.Drawing.Size(40, 16)
        Me.lblItems.TabIndex = 532
        Me.lblItems.Text = "Items"
        'txtItems
        Me.txtItems.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtItems.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItems.ForeColor = System.Drawing.Color.Red
        Me.txtItems.Location = New System.Drawing.Point(79, 374)
        Me.txtItems.Name = "txtItems"
        Me.txtItems.ReadOnly = True
        Me.txtItems.Size = New System.Drawing.Size(48, 15)
        Me.txtItems.TabIndex = 533
        'txtRemarks
        Me.txtRemarks.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.Location = New System.Drawing.Point(97, 327)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(789, 24)
        Me.txtRemarks.TabIndex = 535
        'lblTotal
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(603, 378)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(39, 16)
        Me.lblTotal.TabIndex = 536
        Me.lblTotal.Text = "Total"
        'txtTotal
        Me.txtTotal.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTotal.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(800, 375)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(85, 15)
        Me.txtTotal.TabIndex = 537
        Me.txtTotal.Text = "550000.00"
        Me.txtTotal.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblCurrentQty
        Me.lblCurrentQty.AutoSize = True
        Me.lblCurrentQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentQty.Location = New System.Drawing.Point(139, 373)
        Me.lblCurrentQty.Name = "lblCurrentQty"
        Me.lblCurrentQty.Size = New System.Drawing.Size(73, 16)
        Me.lblCurrentQty.TabIndex = 538
        Me.lblCurrentQty.Text = "Current Qty"
        'txtCurrentQty
        Me.txtCurrentQty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCurrentQty.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCurrentQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentQty.ForeColor = System.Drawing.Color.Red
        Me.txtCurrentQty.Location = New System.Drawing.Point(228, 374)
        Me.txtCurrentQty.Name = "txtCurrentQty"
        Me.txtCurrentQty.ReadOnly = True
        Me.txtCurrentQty.Size = New System.Drawing.Size(95, 15)
        Me.txtCurrentQty.TabIndex = 539
        'lblCSTOn
        Me.lblCSTOn.AutoSize = True
        Me.lblCSTOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSTOn.Location = New System.Drawing.Point(330, 378)
        Me.lblCSTOn.Name = "lblCSTOn"
        Me.lblCSTOn.Size = New System.Drawing.Size(55, 16)
        Me.lblCSTOn.TabIndex = 540
        Me.lblCSTOn.Text = "CST On"
        'txtCstOn
        Me.txtCstOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCstOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCstOn.Location = New System.Drawing.Point(448, 375)
        Me.txtCstOn.Name = "txtCstOn"
        Me.txtCstOn.ReadOnly = True
        Me.txtCstOn.Size = New System.Drawing.Size(70, 22)
        Me.txtCstOn.TabIndex = 541
        Me.txtCstOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtCstAmount
        Me.txtCstAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCstAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCstAmount.Location = New System.Drawing.Point(529, 375)
        Me.txtCstAmount.Name = "txtCstAmount"
        Me.txtCstAmount.ReadOnly = True
        Me.txtCstAmount.Size = New System.Drawing.Size(70, 22)
        Me.txtCstAmount.TabIndex = 543
        Me.txtCstAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblExiceOn
        Me.lblExiceOn.AutoSize = True
        Me.lblExiceOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExiceOn.Location = New System.Drawing.Point(330, 399)
        Me.lblExiceOn.Name = "lblExiceOn"
        Me.lblExiceOn.Size = New System.Drawing.Size(61, 16)
        Me.lblExiceOn.TabIndex = 544
        Me.lblExiceOn.Text = "Exice On"
        'txtExiceOn
        Me.txtExiceOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExiceOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExiceOn.Location = New System.Drawing.Point(448, 396)
        Me.txtExiceOn.Name = "txtExiceOn"
        Me.txtExiceOn.ReadOnly = True
        Me.txtExiceOn.Size = New System.Drawing.Size(70, 22)
        Me.txtExiceOn.TabIndex = 545
        Me.txtExiceOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtExiceAmount
        Me.txtExiceAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExiceAmount.Location = New System.Drawing.Point(529, 396)
        Me.txtExiceAmount.Name = "txtExiceAmount"
        Me.txtExiceAmount.ReadOnly = True
        Me.txtExiceAmount.Size = New System.Drawing.Size(70, 22)
        Me.txtExiceAmount.TabIndex = 546
        Me.txtExiceAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblSurchargeOn
        Me.lblSurchargeOn.AutoSize = True
        Me.lblSurchargeOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurchargeOn.Location = New System.Drawing.Point(330, 420)
        Me.lblSurchargeOn.Name = "lblSurchargeOn"
        Me.lblSurchargeOn.Size = New System.Drawing.Size(90, 16)
        Me.lblSurchargeOn.TabIndex = 547
        Me.lblSurchargeOn.Text = "Surcharge On"
        'txtSurOn
        Me.txtSurOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSurOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurOn.Location = New System.Drawing.Point(448, 417)
        Me.txtSurOn.Name = "txtSurOn"
        Me.txtSurOn.ReadOnly = True
        Me.txtSurOn.Size = New System.Drawing.Size(70, 22)
        Me.txtSurOn.TabIndex = 548
        Me.txtSurOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtSurAmount
        Me.txtSurAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSurAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurAmount.Location = New System.Drawing.Point(529, 417)
        Me.txtSurAmount.Name = "txtSurAmount"
        Me.txtSurAmount.ReadOnly = True
        Me.txtSurAmount.Size = New System.Drawing.Size(70, 22)
        Me.txtSurAmount.TabIndex = 549
        Me.txtSurAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblVATOn
        Me.lblVATOn.AutoSize = True
        Me.lblVATOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVATOn.Location = New System.Drawing.Point(603, 420)
        Me.lblVATOn.Name = "lblVATOn"
        Me.lblVATOn.Size = New System.Drawing.Size(48, 16)
        Me.lblVATOn.TabIndex = 550
        Me.lblVATOn.Text = "Vat On"
        'txtVatOn
        Me.txtVatOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVatOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVatOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVatOn.Location = New System.Drawing.Point(711, 417)
        Me.txtVatOn.Name = "txtVatOn"
        Me.txtVatOn.ReadOnly = True
        Me.txtVatOn.Size = New System.Drawing.Size(85, 15)
        Me.txtVatOn.TabIndex = 551
        Me.txtVatOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtVatAmount
        Me.txtVatAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVatAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVatAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVatAmount.Location = New System.Drawing.Point(800, 417)
        Me.txtVatAmount.Name = "txtVatAmount"
        Me.txtVatAmount.ReadOnly = True
        Me.txtVatAmount.Size = New System.Drawing.Size(85, 15)
        Me.txtVatAmount.TabIndex = 552
        Me.txtVatAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblSplDiscOn
        Me.lblSplDiscOn.AutoSize = True
        Me.lblSplDiscOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSplDiscOn.Location = New System.Drawing.Point(603, 399)
        Me.lblSplDiscOn.Name = "lblSplDiscOn"
        Me.lblSplDiscOn.Size = New System.Drawing.Size(78, 16)
        Me.lblSplDiscOn.TabIndex = 553
        Me.lblSplDiscOn.Text = "Spl Disc On"
        'txtSplDiscOn
        Me.txtSplDiscOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSplDiscOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSplDiscOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSplDiscOn.Location = New System.Drawing.Point(711, 396)
        Me.txtSplDiscOn.Name = "txtSplDiscOn"
        Me.txtSplDiscOn.ReadOnly = True
        Me.txtSplDiscOn.Size = New System.Drawing.Size(85, 15)
        Me.txtSplDiscOn.TabIndex = 554
        Me.txtSplDiscOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtSplDiscAmount
        Me.txtSplDiscAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSplDiscAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSplDiscAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSplDiscAmount.Location = New System.Drawing.Point(800, 396)
        Me.txtSplDiscAmount.Name = "txtSplDiscAmount"
        Me.txtSplDiscAmount.ReadOnly = True
        Me.txtSplDiscAmount.Size = New System.Drawing.Size(85, 15)
        Me.txtSplDiscAmount.TabIndex = 555
        Me.txtSplDiscAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblDiscPer
        Me.lblDiscPer.AutoSize = True
        Me.lblDiscPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscPer.Location = New System.Drawing.Point(603, 441)
        Me.lblDiscPer.Name = "lblDiscPer"
        Me.lblDiscPer.Size = New System.Drawing.Size(50, 16)
        Me.lblDiscPer.TabIndex = 556
        Me.lblDiscPer.Text = "Disc %"
        Me.lblDiscPer.Visible = False
        'txtDiscOn
        Me.txtDiscOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiscOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiscOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscOn.Location = New System.Drawing.Point(711, 438)
        Me.txtDiscOn.Name = "txtDiscOn"
        Me.txtDiscOn.ReadOnly = True
        Me.txtDiscOn.Size = New System.Drawing.Size(85, 15)
        Me.txtDiscOn.TabIndex = 557
        Me.txtDiscOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscOn.Visible = False
        'txtDiscAmount
        Me.txtDiscAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiscAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiscAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscAmount.Location = New System.Drawing.Point(800, 438)
        Me.txtDiscAmount.Name = "txtDiscAmount"
        Me.txtDiscAmount.ReadOnly = True
        Me.txtDiscAmount.Size = New System.Drawing.Size(85, 15)
        Me.txtDiscAmount.TabIndex = 558
        Me.txtDiscAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscAmount.Visible = False
        'Panel2
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cboLess)
        Me.Panel2.Controls.Add(Me.cboAdd)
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
        Me.Panel2.Controls.Add(Me.gridBatch)
        Me.Panel2.Controls.Add(Me.cmdOk)
        Me.Panel2.Controls.Add(Me.cboProductName)
        Me.Panel2.Controls.Add(Me.txtAddAmount)
        Me.Panel2.Controls.Add(Me.lblAdd)
        Me.Panel2.Controls.Add(Me.txtLessAmount)
        Me.Panel2.Controls.Add(Me.lblLess)
        Me.Panel2.Controls.Add(Me.txtPayableAmount)
        Me.Panel2.Controls.Add(Me.cmdCancel)
        Me.Panel2.Controls.Add(Me.txtDiscPercent)
        Me.Panel2.Controls.Add(Me.cmdModify)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.cmdAdd)
        Me.Panel2.Controls.Add(Me.txtDiscAmount)
        Me.Panel2.Controls.Add(Me.txtDiscOn)
        Me.Panel2.Controls.Add(Me.lblDiscPer)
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
        Me.Panel2.Controls.Add(Me.txtItems)
        Me.Panel2.Controls.Add(Me.lblItems)
        Me.Panel2.Controls.Add(Me.cboVat)
        Me.Panel2.Controls.Add(Me.lblVAT)
        Me.Panel2.Controls.Add(Me.txtAmount)
        Me.Panel2.Controls.Add(Me.lblAmount)
        Me.Panel2.Controls.Add(Me.txtDisc)
        Me.Panel2.Controls.Add(Me.lblDisc)
        Me.Panel2.Controls.Add(Me.cboGodown)
        Me.Panel2.Controls.Add(Me.gridDetails)
        Me.Panel2.Controls.Add(Me.txtSurcharge)
        Me.Panel2.Controls.Add(Me.lblCST)
        Me.Panel2.Controls.Add(Me.txtExice)
        Me.Panel2.Controls.Add(Me.txtCst)
        Me.Panel2.Controls.Add(Me.lblSurcharge)
        Me.Panel2.Controls.Add(Me.lblExice)
        Me.Panel2.Controls.Add(Me.lblGodown)
        Me.Panel2.Controls.Add(Me.txtQty)
        Me.Panel2.Controls.Add(Me.lblProductName)
        Me.Panel2.Controls.Add(Me.txtRate)
        Me.Panel2.Controls.Add(Me.txtMrp)
        Me.Panel2.Controls.Add(Me.lblBatchNo)
        Me.Panel2.Controls.Add(Me.lblExpiry)
        Me.Panel2.Controls.Add(Me.lblMRP)
        Me.Panel2.Controls.Add(Me.lblRate)
        Me.Panel2.Controls.Add(Me.lblQty)
        Me.Panel2.Controls.Add(Me.lblFree)
        Me.Panel2.Controls.Add(Me.txtFree)
        Me.Panel2.Location = New System.Drawing.Point(130, 137)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(890, 499)
        Me.Panel2.TabIndex = 154
        'cboLess
        Me.cboLess.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboLess.DropDownHeight = 50
        Me.cboLess.Enabled = False
        Me.cboLess.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboLess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLess.FormattingEnabled = True
        Me.cboLess.IntegralHeight = False
        Me.cboLess.Items.AddRange(New Object() {"Cash Payment", "Card Payment", "Paytm/Others Payment", "Disc", "Credit Note"})
        Me.cboLess.Location = New System.Drawing.Point(382, 440)
        Me.cboLess.Name = "cboLess"
        Me.cboLess.Size = New System.Drawing.Size(144, 21)
        Me.cboLess.TabIndex = 1246
        'cboAdd
        Me.cboAdd.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboAdd.DropDownHeight = 50
        Me.cboAdd.Enabled = False
        Me.cboAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAdd.FormattingEnabled = True
        Me.cboAdd.IntegralHeight = False
        Me.cboAdd.Items.AddRange(New Object() {"Freight"})
        Me.cboAdd.Location = New System.Drawing.Point(382, 464)
        Me.cboAdd.Name = "cboAdd"
        Me.cboAdd.Size = New System.Drawing.Size(144, 21)
        Me.cboAdd.TabIndex = 1245
        'lblRemarks
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.ForeColor = System.Drawing.Color.Green
        Me.lblRemarks.Location = New System.Drawing.Point(7, 328)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(64, 15)
        Me.lblRemarks.TabIndex = 1220
        Me.lblRemarks.Text = "Remarks"
        Me.lblRemarks.Visible = False
        'txtC5
        Me.txtC5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC5.Location = New System.Drawing.Point(795, 296)
        Me.txtC5.Name = "txtC5"
        Me.txtC5.ReadOnly = True
        Me.txtC5.Size = New System.Drawing.Size(92, 24)
        Me.txtC5.TabIndex = 1219
        Me.txtC5.Visible = False
        'lblC5
        Me.lblC5.AutoSize = True
        Me.lblC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC5.ForeColor = System.Drawing.Color.Green
        Me.lblC5.Location = New System.Drawing.Point(712, 300)
        Me.lblC5.Name = "lblC5"
        Me.lblC5.Size = New System.Drawing.Size(40, 15)
        Me.lblC5.TabIndex = 1218
        Me.lblC5.Text = "Code"
        Me.lblC5.Visible = False
        'txtC4
        Me.txtC4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC4.Location = New System.Drawing.Point(621, 297)
        Me.txtC4.Name = "txtC4"
        Me.txtC4.ReadOnly = True
        Me.txtC4.Size = New System.Drawing.Size(92, 24)
        Me.txtC4.TabIndex = 1217
        Me.txtC4.Visible = False
        'lblC4
        Me.lblC4.AutoSize = True
        Me.lblC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC4.ForeColor = System.Drawing.Color.Green
        Me.lblC4.Location = New System.Drawing.Point(538, 301)
        Me.lblC4.Name = "lblC4"
        Me.lblC4.Size = New System.Drawing.Size(40, 15)
        Me.lblC4.TabIndex = 1216
        Me.lblC4.Text = "Code"
        Me.lblC4.Visible = False
        'txtC3
        Me.txtC3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC3.Location = New System.Drawing.Point(444, 297)
        Me.txtC3.Name = "txtC3"
        Me.txtC3.ReadOnly = True
        Me.txtC3.Size = New System.Drawing.Size(92, 24)
        Me.txtC3.TabIndex = 1215
        Me.txtC3.Visible = False
        'lblC3
        Me.lblC3.AutoSize = True
        Me.lblC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC3.ForeColor = System.Drawing.Color.Green
        Me.lblC3.Location = New System.Drawing.Point(361, 301)
        Me.lblC3.Name = "lblC3"
        Me.lblC3.Size = New System.Drawing.Size(40, 15)
        Me.lblC3.TabIndex = 1214
        Me.lblC3.Text = "Code"
        Me.lblC3.Visible = False
        'txtC2
        Me.txtC2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC2.Location = New System.Drawing.Point(270, 297)
        Me.txtC2.Name = "txtC2"
        Me.txtC2.ReadOnly = True
        Me.txtC2.Size = New System.Drawing.Size(92, 24)
        Me.txtC2.TabIndex = 1213
        Me.txtC2.Visible = False
        'lblC2
        Me.lblC2.AutoSize = True
        Me.lblC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC2.ForeColor = System.Drawing.Color.Green
        Me.lblC2.Location = New System.Drawing.Point(187, 301)
        Me.lblC2.Name = "lblC2"
        Me.lblC2.Size = New System.Drawing.Size(40, 15)
        Me.lblC2.TabIndex = 1212
        Me.lblC2.Text = "Code"
        Me.lblC2.Visible = False
        'txtC1
        Me.txtC1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC1.Location = New System.Drawing.Point(97, 297)
        Me.txtC1.Name = "txtC1"
        Me.txtC1.ReadOnly = True
        Me.txtC1.Size = New System.Drawing.Size(92, 24)
        Me.txtC1.TabIndex = 1211
        Me.txtC1.Visible = False
        'lblC1
        Me.lblC1.AutoSize = True
        Me.lblC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC1.ForeColor = System.Drawing.Color.Green
        Me.lblC1.Location = New System.Drawing.Point(6, 301)
        Me.lblC1.Name = "lblC1"
        Me.lblC1.Size = New System.Drawing.Size(40, 15)
        Me.lblC1.TabIndex = 1210
        Me.lblC1.Text = "Code"
        Me.lblC1.Visible = False
        'cboBatchNo2
        Me.cboBatchNo2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboBatchNo2.DropDownHeight = 100
        Me.cboBatchNo2.DropDownWidth = 150
        Me.cboBatchNo2.Enabled = False
        Me.cboBatchNo2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboBatchNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBatchNo2.FormattingEnabled = True
        Me.cboBatchNo2.IntegralHeight = False
        Me.cboBatchNo2.Location = New System.Drawing.Point(192, 394)
        Me.cboBatchNo2.Name = "cboBatchNo2"
        Me.cboBatchNo2.Size = New System.Drawing.Size(131, 24)
        Me.cboBatchNo2.TabIndex = 786
        'cboBatchNo1
        Me.cboBatchNo1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboBatchNo1.DropDownHeight = 100
        Me.cboBatchNo1.DropDownWidth = 150
        Me.cboBatchNo1.Enabled = False
        Me.cboBatchNo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboBatchNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBatchNo1.FormattingEnabled = True
        Me.cboBatchNo1.IntegralHeight = False
        Me.cboBatchNo1.Location = New System.Drawing.Point(79, 394)
        Me.cboBatchNo1.Name = "cboBatchNo1"
        Me.cboBatchNo1.Size = New System.Drawing.Size(104, 24)
        Me.cboBatchNo1.TabIndex = 785
        'dtpEXP
        Me.dtpEXP.CustomFormat = "dd/MM/yy"
        Me.dtpEXP.Enabled = False
        Me.dtpEXP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEXP.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEXP.Location = New System.Drawing.Point(79, 418)
        Me.dtpEXP.Name = "dtpEXP"
        Me.dtpEXP.Size = New System.Drawing.Size(104, 22)
        Me.dtpEXP.TabIndex = 784
        Me.dtpEXP.Visible = False
        'gridBatch
        Me.gridBatch.BackColor = System.Drawing.SystemColors.Control
        Me.gridBatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridBatch.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridBatch.CaptionVisible = False
        Me.gridBatch.DataMember = ""
        Me.gridBatch.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridBatch.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridBatch.Location = New System.Drawing.Point(5, 56)
        Me.gridBatch.Name = "gridBatch"
        Me.gridBatch.PreferredRowHeight = 30
        Me.gridBatch.ReadOnly = True
        Me.gridBatch.RowHeadersVisible = False
        Me.gridBatch.RowHeaderWidth = 15
        Me.gridBatch.Size = New System.Drawing.Size(829, 234)
        Me.gridBatch.TabIndex = 526
        Me.gridBatch.Visible = False
        'cmdOk
        Me.cmdOk.Enabled = False
        Me.cmdOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(834, 192)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(54, 30)
        Me.cmdOk.TabIndex = 567
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        'txtAddAmount
        Me.txtAddAmount.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAddAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddAmount.Location = New System.Drawing.Point(529, 461)
        Me.txtAddAmount.Name = "txtAddAmount"
        Me.txtAddAmount.ReadOnly = True
        Me.txtAddAmount.Size = New System.Drawing.Size(70, 22)
        Me.txtAddAmount.TabIndex = 567
        Me.txtAddAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblAdd
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(330, 464)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(33, 16)
        Me.lblAdd.TabIndex = 565
        Me.lblAdd.Text = "Add"
        'txtLessAmount
        Me.txtLessAmount.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLessAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLessAmount.Location = New System.Drawing.Point(529, 439)
        Me.txtLessAmount.Name = "txtLessAmount"
        Me.txtLessAmount.ReadOnly = True
        Me.txtLessAmount.Size = New System.Drawing.Size(70, 22)
        Me.txtLessAmount.TabIndex = 564
        Me.txtLessAmount.Text = "5000.00"
        Me.txtLessAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'lblLess
        Me.lblLess.AutoSize = True
        Me.lblLess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLess.Location = New System.Drawing.Point(330, 442)
        Me.lblLess.Name = "lblLess"
        Me.lblLess.Size = New System.Drawing.Size(37, 16)
        Me.lblLess.TabIndex = 562
        Me.lblLess.Text = "Less"
        'txtPayableAmount
        Me.txtPayableAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPayableAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtPayableAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayableAmount.ForeColor = System.Drawing.Color.Red
        Me.txtPayableAmount.Location = New System.Drawing.Point(738, 459)
        Me.txtPayableAmount.Name = "txtPayableAmount"
        Me.txtPayableAmount.ReadOnly = True
        Me.txtPayableAmount.Size = New System.Drawing.Size(147, 17)
        Me.txtPayableAmount.TabIndex = 561
        Me.txtPayableAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        'txtDiscPercent
        Me.txtDiscPercent.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiscPercent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiscPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscPercent.Location = New System.Drawing.Point(660, 438)
        Me.txtDiscPercent.Name = "txtDiscPercent"
        Me.txtDiscPercent.ReadOnly = True
        Me.txtDiscPercent.Size = New System.Drawing.Size(46, 15)
        Me.txtDiscPercent.TabIndex = 560
        Me.txtDiscPercent.Text = "3.00"
        Me.txtDiscPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscPercent.Visible = False
        'Label43
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Red
        Me.Label43.Location = New System.Drawing.Point(602, 463)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(121, 16)
        Me.Label43.TabIndex = 559
        Me.Label43.Text = "Payable Amount"
        'cmdOut
        Me.cmdOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut.Location = New System.Drawing.Point(496, 5)
        Me.cmdOut.Name = "cmdOut"
        Me.cmdOut.Size = New System.Drawing.Size(36, 30)
        Me.cmdOut.TabIndex = 575
        Me.cmdOut.Text = "Out"
        Me.cmdOut.UseVisualStyleBackColor = True
        'cmdSearch
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(665, 3)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(55, 30)
        Me.cmdSearch.TabIndex = 571
        Me.cmdSearch.Text = "&Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        'cmdLast
        Me.cmdLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLast.Location = New System.Drawing.Point(833, 4)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(30, 30)
        Me.cmdLast.TabIndex = 570
        Me.cmdLast.Text = ">>"
        Me.cmdLast.UseVisualStyleBackColor = True
        'cmdNext
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(798, 4)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(30, 30)
        Me.cmdNext.TabIndex = 569
        Me.cmdNext.Text = ">"
        Me.cmdNext.UseVisualStyleBackColor = True
        'cmdPrev
        Me.cmdPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrev.Location = New System.Drawing.Point(762, 4)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(30, 30)
        Me.cmdPrev.TabIndex = 568
        Me.cmdPrev.Text = "<"
        Me.cmdPrev.UseVisualStyleBackColor = True
        'cmdFirst
        Me.cmdFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFirst.Location = New System.Drawing.Point(726, 4)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(30, 30)
        Me.cmdFirst.TabIndex = 167
        Me.cmdFirst.Text = "<<"
        Me.cmdFirst.UseVisualStyleBackColor = True
        'txtSearch
        Me.txtSearch.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(579, 7)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(80, 24)
        Me.txtSearch.TabIndex = 534
        'cmdLastInv
        Me.cmdLastInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLastInv.Location = New System.Drawing.Point(26, 532)
        Me.cmdLastInv.Name = "cmdLastInv"
        Me.cmdLastInv.Size = New System.Drawing.Size(83, 30)
        Me.cmdLastInv.TabIndex = 162
        Me.cmdLastInv.Text = "Last Inv"
        Me.cmdLastInv.UseVisualStyleBackColor = True
        'cmdVisible
        Me.cmdVisible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVisible.Location = New System.Drawing.Point(921, 642)
        Me.cmdVisible.Name = "cmdVisible"
        Me.cmdVisible.Size = New System.Drawing.Size(99, 25)
        Me.cmdVisible.TabIndex = 574
        Me.cmdVisible.Text = "&Visible"
        Me.cmdVisible.UseVisualStyleBackColor = True
        Me.cmdVisible.Visible = False
        'cboDetailsFrom
        Me.cboDetailsFrom.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cboDetailsFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDetailsFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDetailsFrom.FormattingEnabled = True
        Me.cboDetailsFrom.Location = New System.Drawing.Point(866, 7)
        Me.cboDetailsFrom.Name = "cboDetailsFrom"
        Me.cboDetailsFrom.Size = New System.Drawing.Size(123, 24)
        Me.cboDetailsFrom.TabIndex = 585
        Me.cboDetailsFrom.TabStop = False
        'GroupLastSale
        Me.GroupLastSale.Controls.Add(Me.txtLSBonus2)
        Me.GroupLastSale.Controls.Add(Me.txtLSRpl)
        Me.GroupLastSale.Controls.Add(Me.txtLSFree)
        Me.GroupLastSale.Controls.Add(Me.lblLSRpl)
        Me.GroupLastSale.Controls.Add(Me.lblLSFree)
        Me.GroupLastSale.Controls.Add(Me.lblLSQty)
        Me.GroupLastSale.Controls.Add(Me.txtLSQty)
        Me.GroupLastSale.Controls.Add(Me.lblLSBonus)
        Me.GroupLastSale.Controls.Add(Me.lblLSDate)
        Me.GroupLastSale.Controls.Add(Me.lblLSRate)
        Me.GroupLastSale.Controls.Add(Me.lblLSMRP)
        Me.GroupLastSale.Controls.Add(Me.txtLSBonus1)
        Me.GroupLastSale.Controls.Add(Me.lblLSInvNo)
        Me.GroupLastSale.Controls.Add(Me.txtLSMrp)
        Me.GroupLastSale.Controls.Add(Me.txtLSRate)
        Me.GroupLastSale.Controls.Add(Me.txtLSInvNo)
        Me.GroupLastSale.Controls.Add(Me.DtpLSDate)
        Me.GroupLastSale.Controls.Add(Me.lblLSBonusPlus)
        Me.GroupLastSale.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupLastSale.ForeColor = System.Drawing.Color.Red
        Me.GroupLastSale.Location = New System.Drawing.Point(136, 194)
        Me.GroupLastSale.Name = "GroupLastSale"
        Me.GroupLastSale.Size = New System.Drawing.Size(829, 234)
        Me.GroupLastSale.TabIndex = 589
        Me.GroupLastSale.TabStop = False
        Me.GroupLastSale.Text = "Last Sale"
        Me.GroupLastSale.Visible = False
        'txtLSBonus2
        Me.txtLSBonus2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSBonus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSBonus2.Location = New System.Drawing.Point(661, 75)
        Me.txtLSBonus2.Name = "txtLSBonus2"
        Me.txtLSBonus2.ReadOnly = True
        Me.txtLSBonus2.Size = New System.Drawing.Size(38, 23)
        Me.txtLSBonus2.TabIndex = 171
        Me.txtLSBonus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtLSRpl
        Me.txtLSRpl.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSRpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSRpl.Location = New System.Drawing.Point(550, 75)
        Me.txtLSRpl.Name = "txtLSRpl"
        Me.txtLSRpl.ReadOnly = True
        Me.txtLSRpl.Size = New System.Drawing.Size(49, 23)
        Me.txtLSRpl.TabIndex = 169
        Me.txtLSRpl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLSRpl.Visible = False
        'txtLSFree
        Me.txtLSFree.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSFree.Location = New System.Drawing.Point(482, 75)
        Me.txtLSFree.Name = "txtLSFree"
        Me.txtLSFree.ReadOnly = True
        Me.txtLSFree.Size = New System.Drawing.Size(56, 23)
        Me.txtLSFree.TabIndex = 168
        Me.txtLSFree.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'lblLSRpl
        Me.lblLSRpl.AutoSize = True
        Me.lblLSRpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSRpl.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSRpl.Location = New System.Drawing.Point(557, 48)
        Me.lblLSRpl.Name = "lblLSRpl"
        Me.lblLSRpl.Size = New System.Drawing.Size(32, 17)
        Me.lblLSRpl.TabIndex = 167
        Me.lblLSRpl.Text = "Rpl"
        Me.lblLSRpl.Visible = False
        'lblLSFree
        Me.lblLSFree.AutoSize = True
        Me.lblLSFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSFree.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSFree.Location = New System.Drawing.Point(489, 48)
        Me.lblLSFree.Name = "lblLSFree"
        Me.lblLSFree.Size = New System.Drawing.Size(41, 17)
        Me.lblLSFree.TabIndex = 166
        Me.lblLSFree.Text = "Free"
        'lblLSQty
        Me.lblLSQty.AutoSize = True
        Me.lblLSQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSQty.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSQty.Location = New System.Drawing.Point(425, 48)
        Me.lblLSQty.Name = "lblLSQty"
        Me.lblLSQty.Size = New System.Drawing.Size(33, 17)
        Me.lblLSQty.TabIndex = 165
        Me.lblLSQty.Text = "Qty"
        'txtLSQty
        Me.txtLSQty.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSQty.Location = New System.Drawing.Point(409, 75)
        Me.txtLSQty.Name = "txtLSQty"
        Me.txtLSQty.ReadOnly = True
        Me.txtLSQty.Size = New System.Drawing.Size(65, 23)
        Me.txtLSQty.TabIndex = 170
        Me.txtLSQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'lblLSBonus
        Me.lblLSBonus.AutoSize = True
        Me.lblLSBonus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSBonus.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSBonus.Location = New System.Drawing.Point(627, 48)
        Me.lblLSBonus.Name = "lblLSBonus"
        Me.lblLSBonus.Size = New System.Drawing.Size(53, 17)
        Me.lblLSBonus.TabIndex = 160
        Me.lblLSBonus.Text = "Bonus"
        'lblLSDate
        Me.lblLSDate.AutoSize = True
        Me.lblLSDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSDate.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSDate.Location = New System.Drawing.Point(136, 48)
        Me.lblLSDate.Name = "lblLSDate"
        Me.lblLSDate.Size = New System.Drawing.Size(42, 17)
        Me.lblLSDate.TabIndex = 156
        Me.lblLSDate.Text = "Date"
        'lblLSRate
        Me.lblLSRate.AutoSize = True
        Me.lblLSRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSRate.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSRate.Location = New System.Drawing.Point(334, 48)
        Me.lblLSRate.Name = "lblLSRate"
        Me.lblLSRate.Size = New System.Drawing.Size(42, 17)
        Me.lblLSRate.TabIndex = 159
        Me.lblLSRate.Text = "Rate"
        'lblLSMRP
        Me.lblLSMRP.AutoSize = True
        Me.lblLSMRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSMRP.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSMRP.Location = New System.Drawing.Point(233, 48)
        Me.lblLSMRP.Name = "lblLSMRP"
        Me.lblLSMRP.Size = New System.Drawing.Size(56, 17)
        Me.lblLSMRP.TabIndex = 158
        Me.lblLSMRP.Text = "M.R.P."
        'txtLSBonus1
        Me.txtLSBonus1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSBonus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSBonus1.Location = New System.Drawing.Point(606, 75)
        Me.txtLSBonus1.Name = "txtLSBonus1"
        Me.txtLSBonus1.ReadOnly = True
        Me.txtLSBonus1.Size = New System.Drawing.Size(40, 23)
        Me.txtLSBonus1.TabIndex = 163
        Me.txtLSBonus1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'lblLSInvNo
        Me.lblLSInvNo.AutoSize = True
        Me.lblLSInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSInvNo.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSInvNo.Location = New System.Drawing.Point(33, 48)
        Me.lblLSInvNo.Name = "lblLSInvNo"
        Me.lblLSInvNo.Size = New System.Drawing.Size(54, 17)
        Me.lblLSInvNo.TabIndex = 154
        Me.lblLSInvNo.Text = "Inv No"
        'txtLSMrp
        Me.txtLSMrp.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSMrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSMrp.Location = New System.Drawing.Point(221, 75)
        Me.txtLSMrp.Name = "txtLSMrp"
        Me.txtLSMrp.ReadOnly = True
        Me.txtLSMrp.Size = New System.Drawing.Size(76, 23)
        Me.txtLSMrp.TabIndex = 161
        Me.txtLSMrp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtLSRate
        Me.txtLSRate.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSRate.Location = New System.Drawing.Point(304, 75)
        Me.txtLSRate.Name = "txtLSRate"
        Me.txtLSRate.ReadOnly = True
        Me.txtLSRate.Size = New System.Drawing.Size(97, 23)
        Me.txtLSRate.TabIndex = 162
        Me.txtLSRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'txtLSInvNo
        Me.txtLSInvNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSInvNo.Location = New System.Drawing.Point(13, 75)
        Me.txtLSInvNo.Name = "txtLSInvNo"
        Me.txtLSInvNo.ReadOnly = True
        Me.txtLSInvNo.Size = New System.Drawing.Size(92, 23)
        Me.txtLSInvNo.TabIndex = 155
        Me.txtLSInvNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        'DtpLSDate
        Me.DtpLSDate.CustomFormat = "dd-MMM-yy"
        Me.DtpLSDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpLSDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpLSDate.Location = New System.Drawing.Point(116, 75)
        Me.DtpLSDate.Name = "DtpLSDate"
        Me.DtpLSDate.Size = New System.Drawing.Size(93, 23)
        Me.DtpLSDate.TabIndex = 157
        Me.DtpLSDate.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        'lblLSBonusPlus
        Me.lblLSBonusPlus.AutoSize = True
        Me.lblLSBonusPlus.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSBonusPlus.ForeColor = System.Drawing.Color.Red
        Me.lblLSBonusPlus.Location = New System.Drawing.Point(645, 74)
        Me.lblLSBonusPlus.Name = "lblLSBonusPlus"
        Me.lblLSBonusPlus.Size = New System.Drawing.Size(19, 21)
        Me.lblLSBonusPlus.TabIndex = 164
        Me.lblLSBonusPlus.Text = "+"
        Me.lblLSBonusPlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'gridLastSaleDetails
        Me.gridLastSaleDetails.BackColor = System.Drawing.SystemColors.Control
        Me.gridLastSaleDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridLastSaleDetails.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLastSaleDetails.CaptionVisible = False
        Me.gridLastSaleDetails.DataMember = ""
        Me.gridLastSaleDetails.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.gridLastSaleDetails.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridLastSaleDetails.Location = New System.Drawing.Point(134, 198)
        Me.gridLastSaleDetails.Name = "gridLastSaleDetails"
        Me.gridLastSaleDetails.PreferredRowHeight = 30
        Me.gridLastSaleDetails.ReadOnly = True
        Me.gridLastSaleDetails.RowHeadersVisible = False
        Me.gridLastSaleDetails.RowHeaderWidth = 15
        Me.gridLastSaleDetails.Size = New System.Drawing.Size(884, 434)
        Me.gridLastSaleDetails.TabIndex = 590
        Me.gridLastSaleDetails.Visible = False
        'cmdUpdateAc
        Me.cmdUpdateAc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdateAc.Location = New System.Drawing.Point(26, 497)
        Me.cmdUpdateAc.Name = "cmdUpdateAc"
        Me.cmdUpdateAc.Size = New System.Drawing.Size(83, 30)
        Me.cmdUpdateAc.TabIndex = 599
        Me.cmdUpdateAc.Text = "Update A/c"
        Me.cmdUpdateAc.UseVisualStyleBackColor = True
        'lblCompany
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCompany.Location = New System.Drawing.Point(607, 660)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(73, 16)
        Me.lblCompany.TabIndex = 601
        Me.lblCompany.Text = "Company"
        Me.lblCompany.Visible = False
        'cmdPreview
        Me.cmdPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPreview.Location = New System.Drawing.Point(432, 5)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Size = New System.Drawing.Size(60, 30)
        Me.cmdPreview.TabIndex = 602
        Me.cmdPreview.Text = "Preview"
        Me.cmdPreview.UseVisualStyleBackColor = True
        'lblGroup
        Me.lblGroup.AutoSize = True
        Me.lblGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroup.Location = New System.Drawing.Point(607, 640)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(50, 16)
        Me.lblGroup.TabIndex = 605
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Visible = False
        'txtCB
        Me.txtCB.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCB.Location = New System.Drawing.Point(485, 108)
        Me.txtCB.Name = "txtCB"
        Me.txtCB.ReadOnly = True
        Me.txtCB.Size = New System.Drawing.Size(45, 24)
        Me.txtCB.TabIndex = 787
        Me.txtCB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCB.Visible = False
        'lblCB
        Me.lblCB.AutoSize = True
        Me.lblCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCB.ForeColor = System.Drawing.Color.Green
        Me.lblCB.Location = New System.Drawing.Point(447, 112)
        Me.lblCB.Name = "lblCB"
        Me.lblCB.Size = New System.Drawing.Size(33, 16)
        Me.lblCB.TabIndex = 786
        Me.lblCB.Text = "C/B"
        Me.lblCB.Visible = False
        'txtSchemeDisc
        Me.txtSchemeDisc.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSchemeDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchemeDisc.Location = New System.Drawing.Point(952, 107)
        Me.txtSchemeDisc.Name = "txtSchemeDisc"
        Me.txtSchemeDisc.ReadOnly = True
        Me.txtSchemeDisc.Size = New System.Drawing.Size(72, 24)
        Me.txtSchemeDisc.TabIndex = 789
        Me.txtSchemeDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSchemeDisc.Visible = False
        'lblSchemeDisc
        Me.lblSchemeDisc.AutoSize = True
        Me.lblSchemeDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchemeDisc.ForeColor = System.Drawing.Color.Green
        Me.lblSchemeDisc.Location = New System.Drawing.Point(847, 111)
        Me.lblSchemeDisc.Name = "lblSchemeDisc"
        Me.lblSchemeDisc.Size = New System.Drawing.Size(99, 16)
        Me.lblSchemeDisc.TabIndex = 788
        Me.lblSchemeDisc.Text = "Scheme Disc"
        Me.lblSchemeDisc.Visible = False
        'PicControlRoom
        Me.PicControlRoom.BackColor = System.Drawing.Color.Yellow
        Me.PicControlRoom.Location = New System.Drawing.Point(993, 9)
        Me.PicControlRoom.Name = "PicControlRoom"
        Me.PicControlRoom.Size = New System.Drawing.Size(25, 25)
        Me.PicControlRoom.TabIndex = 1207
        Me.PicControlRoom.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicControlRoom, "Control Room")
        'txtCode
        Me.txtCode.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(208, 108)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(101, 24)
        Me.txtCode.TabIndex = 1209
        Me.txtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCode.Visible = False
        'lblCode
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ForeColor = System.Drawing.Color.Green
        Me.lblCode.Location = New System.Drawing.Point(133, 112)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(45, 16)
        Me.lblCode.TabIndex = 1208
        Me.lblCode.Text = "Code"
        Me.lblCode.Visible = False
        'Panel1
        Me.Panel1.Controls.Add(Me.txtA5)
        Me.Panel1.Controls.Add(Me.lblA5)
        Me.Panel1.Controls.Add(Me.txtA4)
        Me.Panel1.Controls.Add(Me.lblA4)
        Me.Panel1.Controls.Add(Me.txtA3)
        Me.Panel1.Controls.Add(Me.lblA3)
        Me.Panel1.Controls.Add(Me.txtA2)
        Me.Panel1.Controls.Add(Me.lblA2)
        Me.Panel1.Controls.Add(Me.lblComposition)
        Me.Panel1.Controls.Add(Me.cboComposition)
        Me.Panel1.Controls.Add(Me.lblCompany2)
        Me.Panel1.Controls.Add(Me.cboCompany)
        Me.Panel1.Controls.Add(Me.txtA1)
        Me.Panel1.Controls.Add(Me.lblA1)
        Me.Panel1.Location = New System.Drawing.Point(130, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(890, 97)
        Me.Panel1.TabIndex = 1210
        Me.Panel1.Visible = False
        'txtA5
        Me.txtA5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA5.Location = New System.Drawing.Point(670, 63)
        Me.txtA5.Name = "txtA5"
        Me.txtA5.Size = New System.Drawing.Size(207, 22)
        Me.txtA5.TabIndex = 798
        'lblA5
        Me.lblA5.AutoSize = True
        Me.lblA5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA5.Location = New System.Drawing.Point(566, 65)
        Me.lblA5.Name = "lblA5"
        Me.lblA5.Size = New System.Drawing.Size(23, 15)
        Me.lblA5.TabIndex = 797
        Me.lblA5.Text = "A5"
        'txtA4
        Me.txtA4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA4.Location = New System.Drawing.Point(385, 63)
        Me.txtA4.Name = "txtA4"
        Me.txtA4.Size = New System.Drawing.Size(177, 22)
        Me.txtA4.TabIndex = 796
        'lblA4
        Me.lblA4.AutoSize = True
        Me.lblA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA4.Location = New System.Drawing.Point(295, 65)
        Me.lblA4.Name = "lblA4"
        Me.lblA4.Size = New System.Drawing.Size(23, 15)
        Me.lblA4.TabIndex = 795
        Me.lblA4.Text = "A4"
        'txtA3
        Me.txtA3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA3.Location = New System.Drawing.Point(113, 62)
        Me.txtA3.Name = "txtA3"
        Me.txtA3.Size = New System.Drawing.Size(180, 22)
        Me.txtA3.TabIndex = 794
        'lblA3
        Me.lblA3.AutoSize = True
        Me.lblA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA3.Location = New System.Drawing.Point(5, 64)
        Me.lblA3.Name = "lblA3"
        Me.lblA3.Size = New System.Drawing.Size(23, 15)
        Me.lblA3.TabIndex = 793
        Me.lblA3.Text = "A3"
        'txtA2
        Me.txtA2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA2.Location = New System.Drawing.Point(113, 34)
        Me.txtA2.Name = "txtA2"
        Me.txtA2.Size = New System.Drawing.Size(449, 22)
        Me.txtA2.TabIndex = 792
        'lblA2
        Me.lblA2.AutoSize = True
        Me.lblA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA2.Location = New System.Drawing.Point(5, 36)
        Me.lblA2.Name = "lblA2"
        Me.lblA2.Size = New System.Drawing.Size(23, 15)
        Me.lblA2.TabIndex = 791
        Me.lblA2.Text = "A2"
        'lblComposition
        Me.lblComposition.AutoSize = True
        Me.lblComposition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComposition.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblComposition.Location = New System.Drawing.Point(566, 34)
        Me.lblComposition.Name = "lblComposition"
        Me.lblComposition.Size = New System.Drawing.Size(91, 15)
        Me.lblComposition.TabIndex = 790
        Me.lblComposition.Text = "Compostition"
        'cboComposition
        Me.cboComposition.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboComposition.DropDownHeight = 200
        Me.cboComposition.DropDownWidth = 300
        Me.cboComposition.Enabled = False
        Me.cboComposition.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboComposition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboComposition.FormattingEnabled = True
        Me.cboComposition.IntegralHeight = False
        Me.cboComposition.Location = New System.Drawing.Point(670, 31)
        Me.cboComposition.Name = "cboComposition"
        Me.cboComposition.Size = New System.Drawing.Size(207, 24)
        Me.cboComposition.TabIndex = 789
        'lblCompany2
        Me.lblCompany2.AutoSize = True
        Me.lblCompany2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCompany2.Location = New System.Drawing.Point(566, 7)
        Me.lblCompany2.Name = "lblCompany2"
        Me.lblCompany2.Size = New System.Drawing.Size(66, 15)
        Me.lblCompany2.TabIndex = 788
        Me.lblCompany2.Text = "Company"
        'cboCompany
        Me.cboCompany.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboCompany.DropDownHeight = 200
        Me.cboCompany.DropDownWidth = 210
        Me.cboCompany.Enabled = False
        Me.cboCompany.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompany.FormattingEnabled = True
        Me.cboCompany.IntegralHeight = False
        Me.cboCompany.Location = New System.Drawing.Point(670, 4)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(207, 24)
        Me.cboCompany.TabIndex = 787
        'txtA1
        Me.txtA1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA1.Location = New System.Drawing.Point(113, 7)
        Me.txtA1.Name = "txtA1"
        Me.txtA1.Size = New System.Drawing.Size(449, 22)
        Me.txtA1.TabIndex = 139
        'lblA1
        Me.lblA1.AutoSize = True
        Me.lblA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA1.Location = New System.Drawing.Point(5, 9)
        Me.lblA1.Name = "lblA1"
        Me.lblA1.Size = New System.Drawing.Size(23, 15)
        Me.lblA1.TabIndex = 97
        Me.lblA1.Text = "A1"
        'Panel3
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(130, 500)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(890, 1)
        Me.Panel3.TabIndex = 787
        'txtSize2
        Me.txtSize2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSize2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSize2.Location = New System.Drawing.Point(414, 108)
        Me.txtSize2.Name = "txtSize2"
        Me.txtSize2.ReadOnly = True
        Me.txtSize2.Size = New System.Drawing.Size(33, 24)
        Me.txtSize2.TabIndex = 1211
        Me.txtSize2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSize2.Visible = False
        'lblSizePlus
        Me.lblSizePlus.AutoSize = True
        Me.lblSizePlus.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSizePlus.ForeColor = System.Drawing.Color.Red
        Me.lblSizePlus.Location = New System.Drawing.Point(394, 108)
        Me.lblSizePlus.Name = "lblSizePlus"
        Me.lblSizePlus.Size = New System.Drawing.Size(19, 21)
        Me.lblSizePlus.TabIndex = 1214
        Me.lblSizePlus.Text = "x"
        Me.lblSizePlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSizePlus.Visible = False
        'txtSize1
        Me.txtSize1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSize1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSize1.Location = New System.Drawing.Point(359, 108)
        Me.txtSize1.Name = "txtSize1"
        Me.txtSize1.ReadOnly = True
        Me.txtSize1.Size = New System.Drawing.Size(33, 24)
        Me.txtSize1.TabIndex = 1213
        Me.txtSize1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSize1.Visible = False
        'lblSize
        Me.lblSize.AutoSize = True
        Me.lblSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSize.ForeColor = System.Drawing.Color.Green
        Me.lblSize.Location = New System.Drawing.Point(315, 112)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(38, 16)
        Me.lblSize.TabIndex = 1212
        Me.lblSize.Text = "Size"
        Me.lblSize.Visible = False
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(607, 700)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 16)
        Me.Label5.TabIndex = 1215
        Me.Label5.Text = "Inv No-2"
        Me.Label5.Visible = False
        'txtInvNo2
        Me.txtInvNo2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtInvNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvNo2.Location = New System.Drawing.Point(685, 700)
        Me.txtInvNo2.Name = "txtInvNo2"
        Me.txtInvNo2.ReadOnly = True
        Me.txtInvNo2.Size = New System.Drawing.Size(61, 20)
        Me.txtInvNo2.TabIndex = 1216
        Me.txtInvNo2.Visible = False
        'PicRefresh
        Me.PicRefresh.BackColor = System.Drawing.Color.Green
        Me.PicRefresh.Location = New System.Drawing.Point(1026, 9)
        Me.PicRefresh.Name = "PicRefresh"
        Me.PicRefresh.Size = New System.Drawing.Size(25, 25)
        Me.PicRefresh.TabIndex = 1217
        Me.PicRefresh.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicRefresh, "Refresh")
        'gridLastPurDetails
        Me.gridLastPurDetails.BackColor = System.Drawing.SystemColors.Control
        Me.gridLastPurDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridLastPurDetails.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLastPurDetails.CaptionVisible = False
        Me.gridLastPurDetails.DataMember = ""
        Me.gridLastPurDetails.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.gridLastPurDetails.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridLastPurDetails.Location = New System.Drawing.Point(134, 198)
        Me.gridLastPurDetails.Name = "gridLastPurDetails"
        Me.gridLastPurDetails.PreferredRowHeight = 30
        Me.gridLastPurDetails.ReadOnly = True
        Me.gridLastPurDetails.RowHeadersVisible = False
        Me.gridLastPurDetails.RowHeaderWidth = 15
        Me.gridLastPurDetails.Size = New System.Drawing.Size(884, 434)
        Me.gridLastPurDetails.TabIndex = 587
        Me.gridLastPurDetails.Visible = False
        'txtDisc3
        Me.txtDisc3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDisc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc3.Location = New System.Drawing.Point(816, 107)
        Me.txtDisc3.Name = "txtDisc3"
        Me.txtDisc3.ReadOnly = True
        Me.txtDisc3.Size = New System.Drawing.Size(33, 24)
        Me.txtDisc3.TabIndex = 1241
        Me.txtDisc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDisc3.Visible = False
        'txtDisc2
        Me.txtDisc2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDisc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc2.Location = New System.Drawing.Point(778, 107)
        Me.txtDisc2.Name = "txtDisc2"
        Me.txtDisc2.ReadOnly = True
        Me.txtDisc2.Size = New System.Drawing.Size(33, 24)
        Me.txtDisc2.TabIndex = 1240
        Me.txtDisc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDisc2.Visible = False
        'txtDisc1
        Me.txtDisc1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDisc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc1.Location = New System.Drawing.Point(741, 107)
        Me.txtDisc1.Name = "txtDisc1"
        Me.txtDisc1.ReadOnly = True
        Me.txtDisc1.Size = New System.Drawing.Size(33, 24)
        Me.txtDisc1.TabIndex = 1239
        Me.txtDisc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDisc1.Visible = False
        'lblStepDisc
        Me.lblStepDisc.AutoSize = True
        Me.lblStepDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStepDisc.ForeColor = System.Drawing.Color.Green
        Me.lblStepDisc.Location = New System.Drawing.Point(691, 111)
        Me.lblStepDisc.Name = "lblStepDisc"
        Me.lblStepDisc.Size = New System.Drawing.Size(39, 16)
        Me.lblStepDisc.TabIndex = 1238
        Me.lblStepDisc.Text = "Disc"
        Me.lblStepDisc.Visible = False
        'cmdExitPrint
        Me.cmdExitPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExitPrint.Location = New System.Drawing.Point(921, 675)
        Me.cmdExitPrint.Name = "cmdExitPrint"
        Me.cmdExitPrint.Size = New System.Drawing.Size(99, 25)
        Me.cmdExitPrint.TabIndex = 588
        Me.cmdExitPrint.Text = "E&xit"
        Me.cmdExitPrint.UseVisualStyleBackColor = True
        Me.cmdExitPrint.Visible = False
        'txtFlatRate
        Me.txtFlatRate.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtFlatRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFlatRate.Location = New System.Drawing.Point(502, 700)
        Me.txtFlatRate.Name = "txtFlatRate"
        Me.txtFlatRate.Size = New System.Drawing.Size(88, 20)
        Me.txtFlatRate.TabIndex = 574
        Me.txtFlatRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtFlatRate.Visible = False
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(387, 700)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 16)
        Me.Label3.TabIndex = 1242
        Me.Label3.Text = "Flat Rate"
        Me.Label3.Visible = False
        'frmSales2
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.gridLastSaleDetails)
        Me.Controls.Add(Me.gridLastPurDetails)
        Me.Controls.Add(Me.PicRefresh)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtInvNo2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PicControlRoom)
        Me.Controls.Add(Me.txtSchemeDisc)
        Me.Controls.Add(Me.lblSchemeDisc)
        Me.Controls.Add(Me.txtCB)
        Me.Controls.Add(Me.lblCB)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txtBonus2)
        Me.Controls.Add(Me.txtFlatRate)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.CmdPrint)
        Me.Controls.Add(Me.txtLrDate)
        Me.Controls.Add(Me.cmdOut)
        Me.Controls.Add(Me.txtPermitNo)
        Me.Controls.Add(Me.txtLrNo)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.dtpDueDate)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.cmdLast)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdPrev)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cmdFirst)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.txtCases)
        Me.Controls.Add(Me.lblGroup)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmdPreview)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.cmdUpdateAc)
        Me.Controls.Add(Me.txtBatchToPrint)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.GroupLastSale)
        Me.Controls.Add(Me.cmdExitPrint)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cboDetailsFrom)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.lblBonusPlus)
        Me.Controls.Add(Me.cmdVisible)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtRpl)
        Me.Controls.Add(Me.cmdLastInv)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtBonus1)
        Me.Controls.Add(Me.lblBonus)
        Me.Controls.Add(Me.txtAccountNo)
        Me.Controls.Add(Me.cboSeries)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.dtpDated)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.txtSize2)
        Me.Controls.Add(Me.lblSizePlus)
        Me.Controls.Add(Me.txtSize1)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.txtDisc3)
        Me.Controls.Add(Me.txtDisc2)
        Me.Controls.Add(Me.txtDisc1)
        Me.Controls.Add(Me.lblStepDisc)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSales2"
        Me.Text = "Sales-2"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.dtpDated.ResumeLayout(False)
        Me.dtpDated.PerformLayout()
        CType(Me.gridDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.gridBatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupLastSale.ResumeLayout(False)
        Me.GroupLastSale.PerformLayout()
        CType(Me.gridLastSaleDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridLastPurDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
