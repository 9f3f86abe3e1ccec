Partial Class frmProduct
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProduct))
        Me.lblHeader = New System.Windows.Forms.Label
        Me.lblProductId = New System.Windows.Forms.Label
        Me.lblComposition = New System.Windows.Forms.Label
        Me.lblCode = New System.Windows.Forms.Label
        Me.lblOpeningDate = New System.Windows.Forms.Label
        Me.lblProductName = New System.Windows.Forms.Label
        Me.lblCompany = New System.Windows.Forms.Label
        Me.lblUnit = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblDiscountAllow = New System.Windows.Forms.Label
        Me.lblPacking = New System.Windows.Forms.Label
        Me.lblMinMarzine = New System.Windows.Forms.Label
        Me.lblSalesVAT = New System.Windows.Forms.Label
        Me.lblAllowInInv = New System.Windows.Forms.Label
        Me.lblMaxQty = New System.Windows.Forms.Label
        Me.lblMinQty = New System.Windows.Forms.Label
        Me.lblPurchaseVAT = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblCess2 = New System.Windows.Forms.Label
        Me.txtCess2 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtGST = New System.Windows.Forms.TextBox
        Me.cboDiscAllow = New System.Windows.Forms.ComboBox
        Me.lblCess = New System.Windows.Forms.Label
        Me.cboHighlight = New System.Windows.Forms.ComboBox
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.txtCess = New System.Windows.Forms.TextBox
        Me.cboAllowInInv = New System.Windows.Forms.ComboBox
        Me.lblHighlight = New System.Windows.Forms.Label
        Me.lblCommodity = New System.Windows.Forms.Label
        Me.lblCBPack = New System.Windows.Forms.Label
        Me.txtCBPack = New System.Windows.Forms.TextBox
        Me.txtCommodity = New System.Windows.Forms.TextBox
        Me.cboRackNo = New System.Windows.Forms.ComboBox
        Me.lblRackNo = New System.Windows.Forms.Label
        Me.lblHSNCode = New System.Windows.Forms.Label
        Me.cboGroup = New System.Windows.Forms.ComboBox
        Me.lblGroup = New System.Windows.Forms.Label
        Me.cboHSNCode = New System.Windows.Forms.ComboBox
        Me.lblCategory = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.cboCompany = New System.Windows.Forms.ComboBox
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.lblGST = New System.Windows.Forms.Label
        Me.cboComposition = New System.Windows.Forms.ComboBox
        Me.txtId = New System.Windows.Forms.TextBox
        Me.dtpOpDate = New System.Windows.Forms.DateTimePicker
        Me.txtName = New System.Windows.Forms.TextBox
        Me.txtPacking = New System.Windows.Forms.TextBox
        Me.txtMaximumQty = New System.Windows.Forms.TextBox
        Me.cboUnit = New System.Windows.Forms.ComboBox
        Me.txtMinimumQty = New System.Windows.Forms.TextBox
        Me.cboSalesVAT = New System.Windows.Forms.ComboBox
        Me.txtMinimumMarzine = New System.Windows.Forms.TextBox
        Me.cboPurchaseVAT = New System.Windows.Forms.ComboBox
        Me.lblBatchNo = New System.Windows.Forms.Label
        Me.lblMRP = New System.Windows.Forms.Label
        Me.lblSRateA = New System.Windows.Forms.Label
        Me.lblSRateB = New System.Windows.Forms.Label
        Me.lblSRateC = New System.Windows.Forms.Label
        Me.lblPurchaseRate = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.lblCST = New System.Windows.Forms.Label
        Me.lblExice = New System.Windows.Forms.Label
        Me.lblSurcharge = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.lblOpeningDate2 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.dtpOpDate2 = New System.Windows.Forms.DateTimePicker
        Me.txtBatchNo1 = New System.Windows.Forms.TextBox
        Me.txtMRP = New System.Windows.Forms.TextBox
        Me.txtSalesRateA = New System.Windows.Forms.TextBox
        Me.txtSalesRateB = New System.Windows.Forms.TextBox
        Me.txtSalesRateC = New System.Windows.Forms.TextBox
        Me.txtPurchaseRate = New System.Windows.Forms.TextBox
        Me.txtScheme1 = New System.Windows.Forms.TextBox
        Me.txtScheme2 = New System.Windows.Forms.TextBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtSalesDisc = New System.Windows.Forms.TextBox
        Me.txtSalesScheme2 = New System.Windows.Forms.TextBox
        Me.txtSalesScheme1 = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtCst = New System.Windows.Forms.TextBox
        Me.txtExice = New System.Windows.Forms.TextBox
        Me.txtSurcharge = New System.Windows.Forms.TextBox
        Me.txtNetRate = New System.Windows.Forms.TextBox
        Me.cboGodown = New System.Windows.Forms.ComboBox
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.gridBatch = New System.Windows.Forms.DataGrid
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Label10 = New System.Windows.Forms.Label
        Me.dtpSC5 = New System.Windows.Forms.DateTimePicker
        Me.txtSC4 = New System.Windows.Forms.TextBox
        Me.txtSC3 = New System.Windows.Forms.TextBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtSC2 = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtSC1 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.lblGodown = New System.Windows.Forms.Label
        Me.cmdFullSaleY2 = New System.Windows.Forms.Button
        Me.cmdFullSaleN2 = New System.Windows.Forms.Button
        Me.txtBatchNo2 = New System.Windows.Forms.TextBox
        Me.dtpEXP = New System.Windows.Forms.DateTimePicker
        Me.lblExp = New System.Windows.Forms.Label
        Me.lblOpeningQty = New System.Windows.Forms.Label
        Me.cmdAdd = New System.Windows.Forms.Button
        Me.cmdModify = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.cmdOk = New System.Windows.Forms.Button
        Me.txtOpeningQty = New System.Windows.Forms.TextBox
        Me.cmdFullSaleY = New System.Windows.Forms.Button
        Me.cmdFullSaleN = New System.Windows.Forms.Button
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtDisc = New System.Windows.Forms.TextBox
        Me.cmdOut2 = New System.Windows.Forms.Button
        Me.txtMarzine = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtBatchInInv = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdGrid = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cboSearch = New System.Windows.Forms.ComboBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.gridView = New System.Windows.Forms.DataGrid
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblSearch = New System.Windows.Forms.Label
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PicVideoHelpline = New System.Windows.Forms.PictureBox
        Me.PicHelpline = New System.Windows.Forms.PictureBox
        Me.PicRefresh = New System.Windows.Forms.PictureBox
        Me.PicControlRoom = New System.Windows.Forms.PictureBox
        Me.lblMsg2 = New System.Windows.Forms.TextBox
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblSearchBatch = New System.Windows.Forms.Label
        Me.cboSearchBatchNo = New System.Windows.Forms.ComboBox
        Me.cmdStockUpdate = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtC9 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtC10 = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtC7 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtC6 = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtC5 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtC8 = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtC3 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtC2 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtC1 = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.txtC4 = New System.Windows.Forms.TextBox
        Me.cboSelect = New System.Windows.Forms.ComboBox
        Me.cmdExcel = New System.Windows.Forms.Button
        Me.cmdExcel2 = New System.Windows.Forms.Button
        Me.cmdExcel3 = New System.Windows.Forms.Button
        Me.cmdBulkUpdate = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.gridBatch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel6.SuspendLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicVideoHelpline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHelpline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Maroon
        Me.lblHeader.Location = New System.Drawing.Point(165, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(173, 26)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Product Master"
        '
        'lblProductId
        '
        Me.lblProductId.AutoSize = True
        Me.lblProductId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductId.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblProductId.Location = New System.Drawing.Point(25, 12)
        Me.lblProductId.Name = "lblProductId"
        Me.lblProductId.Size = New System.Drawing.Size(78, 16)
        Me.lblProductId.TabIndex = 1
        Me.lblProductId.Text = "Product Id"
        '
        'lblComposition
        '
        Me.lblComposition.AutoSize = True
        Me.lblComposition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComposition.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblComposition.Location = New System.Drawing.Point(390, 40)
        Me.lblComposition.Name = "lblComposition"
        Me.lblComposition.Size = New System.Drawing.Size(94, 16)
        Me.lblComposition.TabIndex = 2
        Me.lblComposition.Text = "Composition"
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCode.Location = New System.Drawing.Point(390, 12)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(45, 16)
        Me.lblCode.TabIndex = 3
        Me.lblCode.Text = "Code"
        '
        'lblOpeningDate
        '
        Me.lblOpeningDate.AutoSize = True
        Me.lblOpeningDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpeningDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblOpeningDate.Location = New System.Drawing.Point(608, 236)
        Me.lblOpeningDate.Name = "lblOpeningDate"
        Me.lblOpeningDate.Size = New System.Drawing.Size(103, 16)
        Me.lblOpeningDate.TabIndex = 4
        Me.lblOpeningDate.Text = "Opening Date"
        '
        'lblProductName
        '
        Me.lblProductName.AutoSize = True
        Me.lblProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProductName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblProductName.Location = New System.Drawing.Point(24, 96)
        Me.lblProductName.Name = "lblProductName"
        Me.lblProductName.Size = New System.Drawing.Size(106, 16)
        Me.lblProductName.TabIndex = 5
        Me.lblProductName.Text = "Product Name"
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCompany.Location = New System.Drawing.Point(24, 68)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(73, 16)
        Me.lblCompany.TabIndex = 6
        Me.lblCompany.Text = "Company"
        '
        'lblUnit
        '
        Me.lblUnit.AutoSize = True
        Me.lblUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblUnit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblUnit.Location = New System.Drawing.Point(390, 68)
        Me.lblUnit.Name = "lblUnit"
        Me.lblUnit.Size = New System.Drawing.Size(35, 16)
        Me.lblUnit.TabIndex = 7
        Me.lblUnit.Text = "Unit"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblStatus.Location = New System.Drawing.Point(608, 208)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(51, 16)
        Me.lblStatus.TabIndex = 8
        Me.lblStatus.Text = "Status"
        '
        'lblDiscountAllow
        '
        Me.lblDiscountAllow.AutoSize = True
        Me.lblDiscountAllow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscountAllow.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDiscountAllow.Location = New System.Drawing.Point(608, 152)
        Me.lblDiscountAllow.Name = "lblDiscountAllow"
        Me.lblDiscountAllow.Size = New System.Drawing.Size(109, 16)
        Me.lblDiscountAllow.TabIndex = 9
        Me.lblDiscountAllow.Text = "Discount Allow"
        '
        'lblPacking
        '
        Me.lblPacking.AutoSize = True
        Me.lblPacking.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPacking.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPacking.Location = New System.Drawing.Point(608, 68)
        Me.lblPacking.Name = "lblPacking"
        Me.lblPacking.Size = New System.Drawing.Size(64, 16)
        Me.lblPacking.TabIndex = 10
        Me.lblPacking.Text = "Packing"
        '
        'lblMinMarzine
        '
        Me.lblMinMarzine.AutoSize = True
        Me.lblMinMarzine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinMarzine.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMinMarzine.Location = New System.Drawing.Point(608, 180)
        Me.lblMinMarzine.Name = "lblMinMarzine"
        Me.lblMinMarzine.Size = New System.Drawing.Size(94, 16)
        Me.lblMinMarzine.TabIndex = 11
        Me.lblMinMarzine.Text = "Min. Marzine"
        '
        'lblSalesVAT
        '
        Me.lblSalesVAT.AutoSize = True
        Me.lblSalesVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalesVAT.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblSalesVAT.Location = New System.Drawing.Point(390, 124)
        Me.lblSalesVAT.Name = "lblSalesVAT"
        Me.lblSalesVAT.Size = New System.Drawing.Size(82, 16)
        Me.lblSalesVAT.TabIndex = 13
        Me.lblSalesVAT.Text = "Sales VAT"
        '
        'lblAllowInInv
        '
        Me.lblAllowInInv.AutoSize = True
        Me.lblAllowInInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAllowInInv.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAllowInInv.Location = New System.Drawing.Point(608, 124)
        Me.lblAllowInInv.Name = "lblAllowInInv"
        Me.lblAllowInInv.Size = New System.Drawing.Size(85, 16)
        Me.lblAllowInInv.TabIndex = 16
        Me.lblAllowInInv.Text = "Allow In Inv"
        '
        'lblMaxQty
        '
        Me.lblMaxQty.AutoSize = True
        Me.lblMaxQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMaxQty.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMaxQty.Location = New System.Drawing.Point(390, 236)
        Me.lblMaxQty.Name = "lblMaxQty"
        Me.lblMaxQty.Size = New System.Drawing.Size(99, 16)
        Me.lblMaxQty.TabIndex = 17
        Me.lblMaxQty.Text = "Maximum Qty"
        '
        'lblMinQty
        '
        Me.lblMinQty.AutoSize = True
        Me.lblMinQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMinQty.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMinQty.Location = New System.Drawing.Point(390, 208)
        Me.lblMinQty.Name = "lblMinQty"
        Me.lblMinQty.Size = New System.Drawing.Size(91, 16)
        Me.lblMinQty.TabIndex = 18
        Me.lblMinQty.Text = "Minimun Qty"
        '
        'lblPurchaseVAT
        '
        Me.lblPurchaseVAT.AutoSize = True
        Me.lblPurchaseVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseVAT.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPurchaseVAT.Location = New System.Drawing.Point(390, 152)
        Me.lblPurchaseVAT.Name = "lblPurchaseVAT"
        Me.lblPurchaseVAT.Size = New System.Drawing.Size(107, 16)
        Me.lblPurchaseVAT.TabIndex = 19
        Me.lblPurchaseVAT.Text = "Purchase VAT"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblCess2)
        Me.Panel1.Controls.Add(Me.txtCess2)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtGST)
        Me.Panel1.Controls.Add(Me.cboDiscAllow)
        Me.Panel1.Controls.Add(Me.lblCess)
        Me.Panel1.Controls.Add(Me.cboHighlight)
        Me.Panel1.Controls.Add(Me.cboStatus)
        Me.Panel1.Controls.Add(Me.txtCess)
        Me.Panel1.Controls.Add(Me.cboAllowInInv)
        Me.Panel1.Controls.Add(Me.lblHighlight)
        Me.Panel1.Controls.Add(Me.lblCommodity)
        Me.Panel1.Controls.Add(Me.lblCBPack)
        Me.Panel1.Controls.Add(Me.txtCBPack)
        Me.Panel1.Controls.Add(Me.txtCommodity)
        Me.Panel1.Controls.Add(Me.cboRackNo)
        Me.Panel1.Controls.Add(Me.lblRackNo)
        Me.Panel1.Controls.Add(Me.lblHSNCode)
        Me.Panel1.Controls.Add(Me.cboGroup)
        Me.Panel1.Controls.Add(Me.lblGroup)
        Me.Panel1.Controls.Add(Me.cboHSNCode)
        Me.Panel1.Controls.Add(Me.lblStatus)
        Me.Panel1.Controls.Add(Me.lblCode)
        Me.Panel1.Controls.Add(Me.lblCategory)
        Me.Panel1.Controls.Add(Me.txtCode)
        Me.Panel1.Controls.Add(Me.cboCompany)
        Me.Panel1.Controls.Add(Me.cboCategory)
        Me.Panel1.Controls.Add(Me.lblComposition)
        Me.Panel1.Controls.Add(Me.lblOpeningDate)
        Me.Panel1.Controls.Add(Me.lblGST)
        Me.Panel1.Controls.Add(Me.lblProductName)
        Me.Panel1.Controls.Add(Me.lblCompany)
        Me.Panel1.Controls.Add(Me.lblUnit)
        Me.Panel1.Controls.Add(Me.lblDiscountAllow)
        Me.Panel1.Controls.Add(Me.lblPacking)
        Me.Panel1.Controls.Add(Me.lblMinMarzine)
        Me.Panel1.Controls.Add(Me.lblSalesVAT)
        Me.Panel1.Controls.Add(Me.lblAllowInInv)
        Me.Panel1.Controls.Add(Me.lblMaxQty)
        Me.Panel1.Controls.Add(Me.lblMinQty)
        Me.Panel1.Controls.Add(Me.lblPurchaseVAT)
        Me.Panel1.Controls.Add(Me.cboComposition)
        Me.Panel1.Controls.Add(Me.txtId)
        Me.Panel1.Controls.Add(Me.dtpOpDate)
        Me.Panel1.Controls.Add(Me.lblProductId)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Controls.Add(Me.txtPacking)
        Me.Panel1.Controls.Add(Me.txtMaximumQty)
        Me.Panel1.Controls.Add(Me.cboUnit)
        Me.Panel1.Controls.Add(Me.txtMinimumQty)
        Me.Panel1.Controls.Add(Me.cboSalesVAT)
        Me.Panel1.Controls.Add(Me.txtMinimumMarzine)
        Me.Panel1.Controls.Add(Me.cboPurchaseVAT)
        Me.Panel1.Location = New System.Drawing.Point(170, 42)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(831, 263)
        Me.Panel1.TabIndex = 22
        '
        'lblCess2
        '
        Me.lblCess2.AutoSize = True
        Me.lblCess2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCess2.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCess2.Location = New System.Drawing.Point(254, 152)
        Me.lblCess2.Name = "lblCess2"
        Me.lblCess2.Size = New System.Drawing.Size(43, 16)
        Me.lblCess2.TabIndex = 1216
        Me.lblCess2.Text = "Cess"
        '
        'txtCess2
        '
        Me.txtCess2.BackColor = System.Drawing.Color.White
        Me.txtCess2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCess2.Location = New System.Drawing.Point(322, 147)
        Me.txtCess2.Name = "txtCess2"
        Me.txtCess2.ReadOnly = True
        Me.txtCess2.Size = New System.Drawing.Size(69, 24)
        Me.txtCess2.TabIndex = 1215
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(131, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 16)
        Me.Label2.TabIndex = 1214
        Me.Label2.Text = "*"
        '
        'txtGST
        '
        Me.txtGST.BackColor = System.Drawing.Color.White
        Me.txtGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGST.Location = New System.Drawing.Point(151, 120)
        Me.txtGST.Name = "txtGST"
        Me.txtGST.ReadOnly = True
        Me.txtGST.Size = New System.Drawing.Size(102, 24)
        Me.txtGST.TabIndex = 60
        '
        'cboDiscAllow
        '
        Me.cboDiscAllow.BackColor = System.Drawing.Color.White
        Me.cboDiscAllow.DropDownHeight = 200
        Me.cboDiscAllow.DropDownWidth = 150
        Me.cboDiscAllow.Enabled = False
        Me.cboDiscAllow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboDiscAllow.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDiscAllow.FormattingEnabled = True
        Me.cboDiscAllow.IntegralHeight = False
        Me.cboDiscAllow.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboDiscAllow.Location = New System.Drawing.Point(720, 150)
        Me.cboDiscAllow.Name = "cboDiscAllow"
        Me.cboDiscAllow.Size = New System.Drawing.Size(102, 26)
        Me.cboDiscAllow.TabIndex = 49
        '
        'lblCess
        '
        Me.lblCess.AutoSize = True
        Me.lblCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCess.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCess.Location = New System.Drawing.Point(24, 152)
        Me.lblCess.Name = "lblCess"
        Me.lblCess.Size = New System.Drawing.Size(43, 16)
        Me.lblCess.TabIndex = 58
        Me.lblCess.Text = "Cess"
        '
        'cboHighlight
        '
        Me.cboHighlight.BackColor = System.Drawing.Color.White
        Me.cboHighlight.DropDownHeight = 200
        Me.cboHighlight.DropDownWidth = 150
        Me.cboHighlight.Enabled = False
        Me.cboHighlight.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboHighlight.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHighlight.FormattingEnabled = True
        Me.cboHighlight.IntegralHeight = False
        Me.cboHighlight.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboHighlight.Location = New System.Drawing.Point(720, 94)
        Me.cboHighlight.Name = "cboHighlight"
        Me.cboHighlight.Size = New System.Drawing.Size(102, 26)
        Me.cboHighlight.TabIndex = 48
        '
        'cboStatus
        '
        Me.cboStatus.BackColor = System.Drawing.Color.White
        Me.cboStatus.DropDownHeight = 200
        Me.cboStatus.DropDownWidth = 150
        Me.cboStatus.Enabled = False
        Me.cboStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.IntegralHeight = False
        Me.cboStatus.Items.AddRange(New Object() {"Show", "Close", "Hide"})
        Me.cboStatus.Location = New System.Drawing.Point(720, 206)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(102, 26)
        Me.cboStatus.TabIndex = 47
        '
        'txtCess
        '
        Me.txtCess.BackColor = System.Drawing.Color.White
        Me.txtCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCess.Location = New System.Drawing.Point(151, 146)
        Me.txtCess.Name = "txtCess"
        Me.txtCess.ReadOnly = True
        Me.txtCess.Size = New System.Drawing.Size(101, 24)
        Me.txtCess.TabIndex = 59
        '
        'cboAllowInInv
        '
        Me.cboAllowInInv.BackColor = System.Drawing.Color.White
        Me.cboAllowInInv.DropDownHeight = 200
        Me.cboAllowInInv.DropDownWidth = 150
        Me.cboAllowInInv.Enabled = False
        Me.cboAllowInInv.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboAllowInInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAllowInInv.FormattingEnabled = True
        Me.cboAllowInInv.IntegralHeight = False
        Me.cboAllowInInv.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboAllowInInv.Location = New System.Drawing.Point(720, 122)
        Me.cboAllowInInv.Name = "cboAllowInInv"
        Me.cboAllowInInv.Size = New System.Drawing.Size(102, 26)
        Me.cboAllowInInv.TabIndex = 46
        '
        'lblHighlight
        '
        Me.lblHighlight.AutoSize = True
        Me.lblHighlight.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHighlight.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblHighlight.Location = New System.Drawing.Point(608, 96)
        Me.lblHighlight.Name = "lblHighlight"
        Me.lblHighlight.Size = New System.Drawing.Size(69, 16)
        Me.lblHighlight.TabIndex = 45
        Me.lblHighlight.Text = "Highlight"
        '
        'lblCommodity
        '
        Me.lblCommodity.AutoSize = True
        Me.lblCommodity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCommodity.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCommodity.Location = New System.Drawing.Point(24, 208)
        Me.lblCommodity.Name = "lblCommodity"
        Me.lblCommodity.Size = New System.Drawing.Size(85, 16)
        Me.lblCommodity.TabIndex = 56
        Me.lblCommodity.Text = "Commodity"
        '
        'lblCBPack
        '
        Me.lblCBPack.AutoSize = True
        Me.lblCBPack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCBPack.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCBPack.Location = New System.Drawing.Point(390, 180)
        Me.lblCBPack.Name = "lblCBPack"
        Me.lblCBPack.Size = New System.Drawing.Size(72, 16)
        Me.lblCBPack.TabIndex = 43
        Me.lblCBPack.Text = "C/B Pack"
        '
        'txtCBPack
        '
        Me.txtCBPack.BackColor = System.Drawing.Color.White
        Me.txtCBPack.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCBPack.Location = New System.Drawing.Point(497, 180)
        Me.txtCBPack.MaxLength = 0
        Me.txtCBPack.Name = "txtCBPack"
        Me.txtCBPack.ReadOnly = True
        Me.txtCBPack.Size = New System.Drawing.Size(103, 24)
        Me.txtCBPack.TabIndex = 44
        '
        'txtCommodity
        '
        Me.txtCommodity.BackColor = System.Drawing.Color.White
        Me.txtCommodity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommodity.Location = New System.Drawing.Point(151, 201)
        Me.txtCommodity.Name = "txtCommodity"
        Me.txtCommodity.ReadOnly = True
        Me.txtCommodity.Size = New System.Drawing.Size(101, 24)
        Me.txtCommodity.TabIndex = 57
        '
        'cboRackNo
        '
        Me.cboRackNo.BackColor = System.Drawing.Color.White
        Me.cboRackNo.DropDownHeight = 200
        Me.cboRackNo.DropDownWidth = 150
        Me.cboRackNo.Enabled = False
        Me.cboRackNo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboRackNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRackNo.FormattingEnabled = True
        Me.cboRackNo.IntegralHeight = False
        Me.cboRackNo.Location = New System.Drawing.Point(498, 94)
        Me.cboRackNo.Name = "cboRackNo"
        Me.cboRackNo.Size = New System.Drawing.Size(102, 26)
        Me.cboRackNo.TabIndex = 42
        '
        'lblRackNo
        '
        Me.lblRackNo.AutoSize = True
        Me.lblRackNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRackNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRackNo.Location = New System.Drawing.Point(390, 96)
        Me.lblRackNo.Name = "lblRackNo"
        Me.lblRackNo.Size = New System.Drawing.Size(68, 16)
        Me.lblRackNo.TabIndex = 41
        Me.lblRackNo.Text = "Rack No"
        '
        'lblHSNCode
        '
        Me.lblHSNCode.AutoSize = True
        Me.lblHSNCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHSNCode.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblHSNCode.Location = New System.Drawing.Point(24, 180)
        Me.lblHSNCode.Name = "lblHSNCode"
        Me.lblHSNCode.Size = New System.Drawing.Size(81, 16)
        Me.lblHSNCode.TabIndex = 54
        Me.lblHSNCode.Text = "HSN Code"
        '
        'cboGroup
        '
        Me.cboGroup.BackColor = System.Drawing.Color.White
        Me.cboGroup.DropDownHeight = 300
        Me.cboGroup.DropDownWidth = 250
        Me.cboGroup.Enabled = False
        Me.cboGroup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.IntegralHeight = False
        Me.cboGroup.Location = New System.Drawing.Point(151, 38)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(241, 26)
        Me.cboGroup.TabIndex = 33
        '
        'lblGroup
        '
        Me.lblGroup.AutoSize = True
        Me.lblGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroup.Location = New System.Drawing.Point(24, 40)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(50, 16)
        Me.lblGroup.TabIndex = 32
        Me.lblGroup.Text = "Group"
        '
        'cboHSNCode
        '
        Me.cboHSNCode.BackColor = System.Drawing.Color.White
        Me.cboHSNCode.DropDownHeight = 200
        Me.cboHSNCode.DropDownWidth = 150
        Me.cboHSNCode.Enabled = False
        Me.cboHSNCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboHSNCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHSNCode.FormattingEnabled = True
        Me.cboHSNCode.IntegralHeight = False
        Me.cboHSNCode.Location = New System.Drawing.Point(151, 173)
        Me.cboHSNCode.Name = "cboHSNCode"
        Me.cboHSNCode.Size = New System.Drawing.Size(101, 26)
        Me.cboHSNCode.TabIndex = 55
        Me.cboHSNCode.TabStop = False
        '
        'lblCategory
        '
        Me.lblCategory.AutoSize = True
        Me.lblCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblCategory.Location = New System.Drawing.Point(24, 236)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(71, 16)
        Me.lblCategory.TabIndex = 52
        Me.lblCategory.Text = "Category"
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.White
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(498, 10)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(295, 24)
        Me.txtCode.TabIndex = 25
        Me.txtCode.TabStop = False
        '
        'cboCompany
        '
        Me.cboCompany.BackColor = System.Drawing.Color.White
        Me.cboCompany.DropDownHeight = 200
        Me.cboCompany.DropDownWidth = 200
        Me.cboCompany.Enabled = False
        Me.cboCompany.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompany.FormattingEnabled = True
        Me.cboCompany.IntegralHeight = False
        Me.cboCompany.Location = New System.Drawing.Point(151, 66)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(241, 26)
        Me.cboCompany.TabIndex = 26
        '
        'cboCategory
        '
        Me.cboCategory.BackColor = System.Drawing.Color.White
        Me.cboCategory.DropDownHeight = 200
        Me.cboCategory.DropDownWidth = 150
        Me.cboCategory.Enabled = False
        Me.cboCategory.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.IntegralHeight = False
        Me.cboCategory.Items.AddRange(New Object() {"Goods", "Service"})
        Me.cboCategory.Location = New System.Drawing.Point(151, 227)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(103, 26)
        Me.cboCategory.TabIndex = 53
        '
        'lblGST
        '
        Me.lblGST.AutoSize = True
        Me.lblGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGST.ForeColor = System.Drawing.Color.Fuchsia
        Me.lblGST.Location = New System.Drawing.Point(24, 124)
        Me.lblGST.Name = "lblGST"
        Me.lblGST.Size = New System.Drawing.Size(56, 16)
        Me.lblGST.TabIndex = 50
        Me.lblGST.Text = "GST %"
        '
        'cboComposition
        '
        Me.cboComposition.BackColor = System.Drawing.Color.White
        Me.cboComposition.DropDownHeight = 200
        Me.cboComposition.DropDownWidth = 200
        Me.cboComposition.Enabled = False
        Me.cboComposition.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboComposition.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboComposition.FormattingEnabled = True
        Me.cboComposition.IntegralHeight = False
        Me.cboComposition.Location = New System.Drawing.Point(498, 38)
        Me.cboComposition.Name = "cboComposition"
        Me.cboComposition.Size = New System.Drawing.Size(294, 26)
        Me.cboComposition.TabIndex = 27
        '
        'txtId
        '
        Me.txtId.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtId.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtId.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId.Location = New System.Drawing.Point(151, 10)
        Me.txtId.Name = "txtId"
        Me.txtId.ReadOnly = True
        Me.txtId.Size = New System.Drawing.Size(213, 17)
        Me.txtId.TabIndex = 25
        '
        'dtpOpDate
        '
        Me.dtpOpDate.CustomFormat = "dd-MMM-yy"
        Me.dtpOpDate.Enabled = False
        Me.dtpOpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOpDate.Location = New System.Drawing.Point(720, 234)
        Me.dtpOpDate.Name = "dtpOpDate"
        Me.dtpOpDate.Size = New System.Drawing.Size(102, 24)
        Me.dtpOpDate.TabIndex = 43
        Me.dtpOpDate.Value = New Date(2010, 5, 2, 20, 35, 0, 0)
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.White
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(151, 96)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(240, 24)
        Me.txtName.TabIndex = 28
        '
        'txtPacking
        '
        Me.txtPacking.BackColor = System.Drawing.Color.White
        Me.txtPacking.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPacking.Location = New System.Drawing.Point(720, 66)
        Me.txtPacking.Name = "txtPacking"
        Me.txtPacking.ReadOnly = True
        Me.txtPacking.Size = New System.Drawing.Size(102, 24)
        Me.txtPacking.TabIndex = 29
        '
        'txtMaximumQty
        '
        Me.txtMaximumQty.BackColor = System.Drawing.Color.White
        Me.txtMaximumQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaximumQty.Location = New System.Drawing.Point(497, 232)
        Me.txtMaximumQty.Name = "txtMaximumQty"
        Me.txtMaximumQty.ReadOnly = True
        Me.txtMaximumQty.Size = New System.Drawing.Size(101, 24)
        Me.txtMaximumQty.TabIndex = 41
        '
        'cboUnit
        '
        Me.cboUnit.BackColor = System.Drawing.Color.White
        Me.cboUnit.DropDownHeight = 200
        Me.cboUnit.DropDownWidth = 150
        Me.cboUnit.Enabled = False
        Me.cboUnit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboUnit.FormattingEnabled = True
        Me.cboUnit.IntegralHeight = False
        Me.cboUnit.Location = New System.Drawing.Point(498, 66)
        Me.cboUnit.Name = "cboUnit"
        Me.cboUnit.Size = New System.Drawing.Size(102, 26)
        Me.cboUnit.TabIndex = 32
        '
        'txtMinimumQty
        '
        Me.txtMinimumQty.BackColor = System.Drawing.Color.White
        Me.txtMinimumQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinimumQty.Location = New System.Drawing.Point(497, 206)
        Me.txtMinimumQty.Name = "txtMinimumQty"
        Me.txtMinimumQty.ReadOnly = True
        Me.txtMinimumQty.Size = New System.Drawing.Size(103, 24)
        Me.txtMinimumQty.TabIndex = 40
        '
        'cboSalesVAT
        '
        Me.cboSalesVAT.BackColor = System.Drawing.Color.White
        Me.cboSalesVAT.DropDownHeight = 200
        Me.cboSalesVAT.DropDownWidth = 150
        Me.cboSalesVAT.Enabled = False
        Me.cboSalesVAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSalesVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSalesVAT.FormattingEnabled = True
        Me.cboSalesVAT.IntegralHeight = False
        Me.cboSalesVAT.Location = New System.Drawing.Point(497, 122)
        Me.cboSalesVAT.Name = "cboSalesVAT"
        Me.cboSalesVAT.Size = New System.Drawing.Size(103, 26)
        Me.cboSalesVAT.TabIndex = 33
        '
        'txtMinimumMarzine
        '
        Me.txtMinimumMarzine.BackColor = System.Drawing.Color.White
        Me.txtMinimumMarzine.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinimumMarzine.Location = New System.Drawing.Point(753, 178)
        Me.txtMinimumMarzine.Name = "txtMinimumMarzine"
        Me.txtMinimumMarzine.ReadOnly = True
        Me.txtMinimumMarzine.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMinimumMarzine.Size = New System.Drawing.Size(69, 24)
        Me.txtMinimumMarzine.TabIndex = 39
        '
        'cboPurchaseVAT
        '
        Me.cboPurchaseVAT.BackColor = System.Drawing.Color.White
        Me.cboPurchaseVAT.DropDownHeight = 200
        Me.cboPurchaseVAT.DropDownWidth = 150
        Me.cboPurchaseVAT.Enabled = False
        Me.cboPurchaseVAT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPurchaseVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPurchaseVAT.FormattingEnabled = True
        Me.cboPurchaseVAT.IntegralHeight = False
        Me.cboPurchaseVAT.Location = New System.Drawing.Point(497, 150)
        Me.cboPurchaseVAT.Name = "cboPurchaseVAT"
        Me.cboPurchaseVAT.Size = New System.Drawing.Size(103, 26)
        Me.cboPurchaseVAT.TabIndex = 36
        '
        'lblBatchNo
        '
        Me.lblBatchNo.AutoSize = True
        Me.lblBatchNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBatchNo.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblBatchNo.Location = New System.Drawing.Point(35, 5)
        Me.lblBatchNo.Name = "lblBatchNo"
        Me.lblBatchNo.Size = New System.Drawing.Size(71, 16)
        Me.lblBatchNo.TabIndex = 44
        Me.lblBatchNo.Text = "Batch No"
        '
        'lblMRP
        '
        Me.lblMRP.AutoSize = True
        Me.lblMRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMRP.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMRP.Location = New System.Drawing.Point(201, 5)
        Me.lblMRP.Name = "lblMRP"
        Me.lblMRP.Size = New System.Drawing.Size(53, 16)
        Me.lblMRP.TabIndex = 46
        Me.lblMRP.Text = "M.R.P."
        '
        'lblSRateA
        '
        Me.lblSRateA.AutoSize = True
        Me.lblSRateA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSRateA.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSRateA.Location = New System.Drawing.Point(321, 5)
        Me.lblSRateA.Name = "lblSRateA"
        Me.lblSRateA.Size = New System.Drawing.Size(85, 16)
        Me.lblSRateA.TabIndex = 47
        Me.lblSRateA.Text = "Sales Rate"
        '
        'lblSRateB
        '
        Me.lblSRateB.AutoSize = True
        Me.lblSRateB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSRateB.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSRateB.Location = New System.Drawing.Point(343, 53)
        Me.lblSRateB.Name = "lblSRateB"
        Me.lblSRateB.Size = New System.Drawing.Size(74, 16)
        Me.lblSRateB.TabIndex = 48
        Me.lblSRateB.Text = "S. Rate-B"
        Me.lblSRateB.Visible = False
        '
        'lblSRateC
        '
        Me.lblSRateC.AutoSize = True
        Me.lblSRateC.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSRateC.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSRateC.Location = New System.Drawing.Point(496, 53)
        Me.lblSRateC.Name = "lblSRateC"
        Me.lblSRateC.Size = New System.Drawing.Size(74, 16)
        Me.lblSRateC.TabIndex = 49
        Me.lblSRateC.Text = "S. Rate-C"
        '
        'lblPurchaseRate
        '
        Me.lblPurchaseRate.AutoSize = True
        Me.lblPurchaseRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseRate.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblPurchaseRate.Location = New System.Drawing.Point(454, 5)
        Me.lblPurchaseRate.Name = "lblPurchaseRate"
        Me.lblPurchaseRate.Size = New System.Drawing.Size(110, 16)
        Me.lblPurchaseRate.TabIndex = 50
        Me.lblPurchaseRate.Text = "Purchase Rate"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label30.Location = New System.Drawing.Point(1023, 571)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(64, 16)
        Me.Label30.TabIndex = 51
        Me.Label30.Text = "Scheme"
        Me.Label30.Visible = False
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label31.Location = New System.Drawing.Point(1087, 571)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(83, 16)
        Me.Label31.TabIndex = 52
        Me.Label31.Text = "Sales Disc"
        Me.Label31.Visible = False
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label32.Location = New System.Drawing.Point(1158, 571)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(108, 16)
        Me.Label32.TabIndex = 53
        Me.Label32.Text = "Sales Scheme"
        Me.Label32.Visible = False
        '
        'lblCST
        '
        Me.lblCST.AutoSize = True
        Me.lblCST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCST.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblCST.Location = New System.Drawing.Point(1031, 547)
        Me.lblCST.Name = "lblCST"
        Me.lblCST.Size = New System.Drawing.Size(38, 16)
        Me.lblCST.TabIndex = 54
        Me.lblCST.Text = "CST"
        '
        'lblExice
        '
        Me.lblExice.AutoSize = True
        Me.lblExice.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExice.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblExice.Location = New System.Drawing.Point(1130, 547)
        Me.lblExice.Name = "lblExice"
        Me.lblExice.Size = New System.Drawing.Size(46, 16)
        Me.lblExice.TabIndex = 55
        Me.lblExice.Text = "Exice"
        '
        'lblSurcharge
        '
        Me.lblSurcharge.AutoSize = True
        Me.lblSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurcharge.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSurcharge.Location = New System.Drawing.Point(1255, 547)
        Me.lblSurcharge.Name = "lblSurcharge"
        Me.lblSurcharge.Size = New System.Drawing.Size(79, 16)
        Me.lblSurcharge.TabIndex = 56
        Me.lblSurcharge.Text = "Surcharge"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.Location = New System.Drawing.Point(1170, 465)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(56, 18)
        Me.Label36.TabIndex = 57
        Me.Label36.Text = "Godown"
        Me.Label36.Visible = False
        '
        'lblOpeningDate2
        '
        Me.lblOpeningDate2.AutoSize = True
        Me.lblOpeningDate2.Enabled = False
        Me.lblOpeningDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpeningDate2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOpeningDate2.Location = New System.Drawing.Point(692, 5)
        Me.lblOpeningDate2.Name = "lblOpeningDate2"
        Me.lblOpeningDate2.Size = New System.Drawing.Size(103, 16)
        Me.lblOpeningDate2.TabIndex = 58
        Me.lblOpeningDate2.Text = "Opening Date"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.Location = New System.Drawing.Point(749, 248)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(69, 16)
        Me.Label38.TabIndex = 59
        Me.Label38.Text = "Net Rate"
        '
        'dtpOpDate2
        '
        Me.dtpOpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpOpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOpDate2.Location = New System.Drawing.Point(688, 24)
        Me.dtpOpDate2.Name = "dtpOpDate2"
        Me.dtpOpDate2.Size = New System.Drawing.Size(124, 24)
        Me.dtpOpDate2.TabIndex = 60
        Me.dtpOpDate2.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'txtBatchNo1
        '
        Me.txtBatchNo1.BackColor = System.Drawing.Color.White
        Me.txtBatchNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatchNo1.Location = New System.Drawing.Point(7, 24)
        Me.txtBatchNo1.MaxLength = 40
        Me.txtBatchNo1.Name = "txtBatchNo1"
        Me.txtBatchNo1.ReadOnly = True
        Me.txtBatchNo1.Size = New System.Drawing.Size(160, 24)
        Me.txtBatchNo1.TabIndex = 61
        '
        'txtMRP
        '
        Me.txtMRP.BackColor = System.Drawing.Color.White
        Me.txtMRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMRP.Location = New System.Drawing.Point(185, 24)
        Me.txtMRP.Name = "txtMRP"
        Me.txtMRP.ReadOnly = True
        Me.txtMRP.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtMRP.Size = New System.Drawing.Size(110, 24)
        Me.txtMRP.TabIndex = 63
        '
        'txtSalesRateA
        '
        Me.txtSalesRateA.BackColor = System.Drawing.Color.White
        Me.txtSalesRateA.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesRateA.Location = New System.Drawing.Point(321, 24)
        Me.txtSalesRateA.Name = "txtSalesRateA"
        Me.txtSalesRateA.ReadOnly = True
        Me.txtSalesRateA.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSalesRateA.Size = New System.Drawing.Size(110, 24)
        Me.txtSalesRateA.TabIndex = 64
        '
        'txtSalesRateB
        '
        Me.txtSalesRateB.BackColor = System.Drawing.Color.White
        Me.txtSalesRateB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesRateB.Location = New System.Drawing.Point(418, 50)
        Me.txtSalesRateB.Name = "txtSalesRateB"
        Me.txtSalesRateB.ReadOnly = True
        Me.txtSalesRateB.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSalesRateB.Size = New System.Drawing.Size(78, 24)
        Me.txtSalesRateB.TabIndex = 65
        Me.txtSalesRateB.Visible = False
        '
        'txtSalesRateC
        '
        Me.txtSalesRateC.BackColor = System.Drawing.Color.White
        Me.txtSalesRateC.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesRateC.Location = New System.Drawing.Point(571, 50)
        Me.txtSalesRateC.Name = "txtSalesRateC"
        Me.txtSalesRateC.ReadOnly = True
        Me.txtSalesRateC.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSalesRateC.Size = New System.Drawing.Size(63, 24)
        Me.txtSalesRateC.TabIndex = 66
        '
        'txtPurchaseRate
        '
        Me.txtPurchaseRate.BackColor = System.Drawing.Color.White
        Me.txtPurchaseRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchaseRate.Location = New System.Drawing.Point(454, 24)
        Me.txtPurchaseRate.Name = "txtPurchaseRate"
        Me.txtPurchaseRate.ReadOnly = True
        Me.txtPurchaseRate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtPurchaseRate.Size = New System.Drawing.Size(110, 24)
        Me.txtPurchaseRate.TabIndex = 67
        '
        'txtScheme1
        '
        Me.txtScheme1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScheme1.Location = New System.Drawing.Point(1016, 594)
        Me.txtScheme1.Name = "txtScheme1"
        Me.txtScheme1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtScheme1.Size = New System.Drawing.Size(27, 24)
        Me.txtScheme1.TabIndex = 68
        Me.txtScheme1.Visible = False
        '
        'txtScheme2
        '
        Me.txtScheme2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtScheme2.Location = New System.Drawing.Point(1060, 594)
        Me.txtScheme2.Name = "txtScheme2"
        Me.txtScheme2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtScheme2.Size = New System.Drawing.Size(28, 24)
        Me.txtScheme2.TabIndex = 69
        Me.txtScheme2.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Red
        Me.Label39.Location = New System.Drawing.Point(1043, 592)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(18, 18)
        Me.Label39.TabIndex = 70
        Me.Label39.Text = "+"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label39.Visible = False
        '
        'txtSalesDisc
        '
        Me.txtSalesDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesDisc.Location = New System.Drawing.Point(1095, 595)
        Me.txtSalesDisc.Name = "txtSalesDisc"
        Me.txtSalesDisc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSalesDisc.Size = New System.Drawing.Size(50, 24)
        Me.txtSalesDisc.TabIndex = 71
        Me.txtSalesDisc.Visible = False
        '
        'txtSalesScheme2
        '
        Me.txtSalesScheme2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesScheme2.Location = New System.Drawing.Point(1223, 593)
        Me.txtSalesScheme2.Name = "txtSalesScheme2"
        Me.txtSalesScheme2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSalesScheme2.Size = New System.Drawing.Size(28, 24)
        Me.txtSalesScheme2.TabIndex = 73
        Me.txtSalesScheme2.Visible = False
        '
        'txtSalesScheme1
        '
        Me.txtSalesScheme1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesScheme1.Location = New System.Drawing.Point(1161, 594)
        Me.txtSalesScheme1.Name = "txtSalesScheme1"
        Me.txtSalesScheme1.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSalesScheme1.Size = New System.Drawing.Size(31, 24)
        Me.txtSalesScheme1.TabIndex = 72
        Me.txtSalesScheme1.Visible = False
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(1195, 593)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(18, 18)
        Me.Label40.TabIndex = 74
        Me.Label40.Text = "+"
        Me.Label40.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label40.Visible = False
        '
        'txtCst
        '
        Me.txtCst.BackColor = System.Drawing.Color.White
        Me.txtCst.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCst.Location = New System.Drawing.Point(1068, 544)
        Me.txtCst.Name = "txtCst"
        Me.txtCst.ReadOnly = True
        Me.txtCst.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCst.Size = New System.Drawing.Size(56, 24)
        Me.txtCst.TabIndex = 75
        '
        'txtExice
        '
        Me.txtExice.BackColor = System.Drawing.Color.White
        Me.txtExice.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExice.Location = New System.Drawing.Point(1178, 544)
        Me.txtExice.Name = "txtExice"
        Me.txtExice.ReadOnly = True
        Me.txtExice.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtExice.Size = New System.Drawing.Size(69, 24)
        Me.txtExice.TabIndex = 76
        '
        'txtSurcharge
        '
        Me.txtSurcharge.BackColor = System.Drawing.Color.White
        Me.txtSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurcharge.Location = New System.Drawing.Point(1340, 544)
        Me.txtSurcharge.Name = "txtSurcharge"
        Me.txtSurcharge.ReadOnly = True
        Me.txtSurcharge.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSurcharge.Size = New System.Drawing.Size(64, 24)
        Me.txtSurcharge.TabIndex = 77
        '
        'txtNetRate
        '
        Me.txtNetRate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNetRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetRate.Location = New System.Drawing.Point(754, 265)
        Me.txtNetRate.Name = "txtNetRate"
        Me.txtNetRate.ReadOnly = True
        Me.txtNetRate.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtNetRate.Size = New System.Drawing.Size(57, 20)
        Me.txtNetRate.TabIndex = 78
        Me.txtNetRate.Visible = False
        '
        'cboGodown
        '
        Me.cboGodown.BackColor = System.Drawing.Color.White
        Me.cboGodown.DropDownHeight = 200
        Me.cboGodown.DropDownWidth = 150
        Me.cboGodown.Enabled = False
        Me.cboGodown.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboGodown.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGodown.FormattingEnabled = True
        Me.cboGodown.IntegralHeight = False
        Me.cboGodown.Location = New System.Drawing.Point(703, 50)
        Me.cboGodown.Name = "cboGodown"
        Me.cboGodown.Size = New System.Drawing.Size(108, 26)
        Me.cboGodown.TabIndex = 79
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.Linen
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.gridBatch)
        Me.Panel2.Controls.Add(Me.Panel6)
        Me.Panel2.Controls.Add(Me.lblGodown)
        Me.Panel2.Controls.Add(Me.cmdFullSaleY2)
        Me.Panel2.Controls.Add(Me.cmdFullSaleN2)
        Me.Panel2.Controls.Add(Me.txtBatchNo2)
        Me.Panel2.Controls.Add(Me.dtpEXP)
        Me.Panel2.Controls.Add(Me.lblExp)
        Me.Panel2.Controls.Add(Me.lblOpeningQty)
        Me.Panel2.Controls.Add(Me.cmdAdd)
        Me.Panel2.Controls.Add(Me.cmdModify)
        Me.Panel2.Controls.Add(Me.cmdCancel)
        Me.Panel2.Controls.Add(Me.txtPurchaseRate)
        Me.Panel2.Controls.Add(Me.cmdOk)
        Me.Panel2.Controls.Add(Me.txtSalesRateB)
        Me.Panel2.Controls.Add(Me.txtSalesRateA)
        Me.Panel2.Controls.Add(Me.txtOpeningQty)
        Me.Panel2.Controls.Add(Me.txtMRP)
        Me.Panel2.Controls.Add(Me.txtBatchNo1)
        Me.Panel2.Controls.Add(Me.lblOpeningDate2)
        Me.Panel2.Controls.Add(Me.dtpOpDate2)
        Me.Panel2.Controls.Add(Me.txtSalesRateC)
        Me.Panel2.Controls.Add(Me.lblPurchaseRate)
        Me.Panel2.Controls.Add(Me.txtNetRate)
        Me.Panel2.Controls.Add(Me.lblSRateB)
        Me.Panel2.Controls.Add(Me.lblBatchNo)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.lblSRateA)
        Me.Panel2.Controls.Add(Me.lblMRP)
        Me.Panel2.Controls.Add(Me.cboGodown)
        Me.Panel2.Controls.Add(Me.lblSRateC)
        Me.Panel2.Location = New System.Drawing.Point(170, 340)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(817, 288)
        Me.Panel2.TabIndex = 80
        '
        'gridBatch
        '
        Me.gridBatch.BackColor = System.Drawing.SystemColors.Control
        Me.gridBatch.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridBatch.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridBatch.CaptionVisible = False
        Me.gridBatch.DataMember = ""
        Me.gridBatch.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.gridBatch.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridBatch.Location = New System.Drawing.Point(6, 76)
        Me.gridBatch.Name = "gridBatch"
        Me.gridBatch.PreferredRowHeight = 30
        Me.gridBatch.ReadOnly = True
        Me.gridBatch.RowHeadersVisible = False
        Me.gridBatch.RowHeaderWidth = 15
        Me.gridBatch.Size = New System.Drawing.Size(742, 158)
        Me.gridBatch.TabIndex = 529
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.Linen
        Me.Panel6.Controls.Add(Me.Label10)
        Me.Panel6.Controls.Add(Me.dtpSC5)
        Me.Panel6.Controls.Add(Me.txtSC4)
        Me.Panel6.Controls.Add(Me.txtSC3)
        Me.Panel6.Controls.Add(Me.Label14)
        Me.Panel6.Controls.Add(Me.txtSC2)
        Me.Panel6.Controls.Add(Me.Label13)
        Me.Panel6.Controls.Add(Me.txtSC1)
        Me.Panel6.Controls.Add(Me.Label12)
        Me.Panel6.Controls.Add(Me.Label11)
        Me.Panel6.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Panel6.Location = New System.Drawing.Point(1, 232)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(749, 52)
        Me.Panel6.TabIndex = 15004
        Me.Panel6.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label10.Location = New System.Drawing.Point(590, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(129, 16)
        Me.Label10.TabIndex = 1222
        Me.Label10.Text = "Manufacture Date"
        '
        'dtpSC5
        '
        Me.dtpSC5.CustomFormat = "MMM-yyyy"
        Me.dtpSC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSC5.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpSC5.Location = New System.Drawing.Point(588, 25)
        Me.dtpSC5.Name = "dtpSC5"
        Me.dtpSC5.Size = New System.Drawing.Size(124, 24)
        Me.dtpSC5.TabIndex = 1221
        Me.dtpSC5.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'txtSC4
        '
        Me.txtSC4.BackColor = System.Drawing.Color.White
        Me.txtSC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSC4.Location = New System.Drawing.Point(458, 25)
        Me.txtSC4.Name = "txtSC4"
        Me.txtSC4.ReadOnly = True
        Me.txtSC4.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSC4.Size = New System.Drawing.Size(110, 24)
        Me.txtSC4.TabIndex = 1219
        '
        'txtSC3
        '
        Me.txtSC3.BackColor = System.Drawing.Color.White
        Me.txtSC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSC3.Location = New System.Drawing.Point(325, 25)
        Me.txtSC3.Name = "txtSC3"
        Me.txtSC3.ReadOnly = True
        Me.txtSC3.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSC3.Size = New System.Drawing.Size(110, 24)
        Me.txtSC3.TabIndex = 1218
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label14.Location = New System.Drawing.Point(206, 6)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(62, 16)
        Me.Label14.TabIndex = 1211
        Me.Label14.Text = "Key No."
        '
        'txtSC2
        '
        Me.txtSC2.BackColor = System.Drawing.Color.White
        Me.txtSC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSC2.Location = New System.Drawing.Point(189, 25)
        Me.txtSC2.Name = "txtSC2"
        Me.txtSC2.ReadOnly = True
        Me.txtSC2.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSC2.Size = New System.Drawing.Size(110, 24)
        Me.txtSC2.TabIndex = 1217
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label13.Location = New System.Drawing.Point(338, 6)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 16)
        Me.Label13.TabIndex = 1212
        Me.Label13.Text = "Battery No."
        '
        'txtSC1
        '
        Me.txtSC1.BackColor = System.Drawing.Color.White
        Me.txtSC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSC1.Location = New System.Drawing.Point(11, 25)
        Me.txtSC1.Name = "txtSC1"
        Me.txtSC1.ReadOnly = True
        Me.txtSC1.Size = New System.Drawing.Size(160, 24)
        Me.txtSC1.TabIndex = 1216
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label12.Location = New System.Drawing.Point(39, 6)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(91, 16)
        Me.Label12.TabIndex = 1210
        Me.Label12.Text = "Chassis No."
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label11.Location = New System.Drawing.Point(464, 6)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(101, 16)
        Me.Label11.TabIndex = 1213
        Me.Label11.Text = "Mattery Make"
        '
        'lblGodown
        '
        Me.lblGodown.AutoSize = True
        Me.lblGodown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGodown.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblGodown.Location = New System.Drawing.Point(636, 53)
        Me.lblGodown.Name = "lblGodown"
        Me.lblGodown.Size = New System.Drawing.Size(64, 16)
        Me.lblGodown.TabIndex = 1209
        Me.lblGodown.Text = "Godown"
        '
        'cmdFullSaleY2
        '
        Me.cmdFullSaleY2.BackColor = System.Drawing.Color.Lime
        Me.cmdFullSaleY2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFullSaleY2.Location = New System.Drawing.Point(754, 199)
        Me.cmdFullSaleY2.Name = "cmdFullSaleY2"
        Me.cmdFullSaleY2.Size = New System.Drawing.Size(28, 25)
        Me.cmdFullSaleY2.TabIndex = 1207
        Me.cmdFullSaleY2.Text = "&Y"
        Me.cmdFullSaleY2.UseVisualStyleBackColor = False
        '
        'cmdFullSaleN2
        '
        Me.cmdFullSaleN2.BackColor = System.Drawing.Color.Lime
        Me.cmdFullSaleN2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFullSaleN2.Location = New System.Drawing.Point(785, 199)
        Me.cmdFullSaleN2.Name = "cmdFullSaleN2"
        Me.cmdFullSaleN2.Size = New System.Drawing.Size(28, 25)
        Me.cmdFullSaleN2.TabIndex = 1208
        Me.cmdFullSaleN2.Text = "N"
        Me.cmdFullSaleN2.UseVisualStyleBackColor = False
        '
        'txtBatchNo2
        '
        Me.txtBatchNo2.BackColor = System.Drawing.Color.White
        Me.txtBatchNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatchNo2.Location = New System.Drawing.Point(7, 50)
        Me.txtBatchNo2.MaxLength = 40
        Me.txtBatchNo2.Name = "txtBatchNo2"
        Me.txtBatchNo2.ReadOnly = True
        Me.txtBatchNo2.Size = New System.Drawing.Size(160, 24)
        Me.txtBatchNo2.TabIndex = 1206
        '
        'dtpEXP
        '
        Me.dtpEXP.CustomFormat = "dd/MM/yy"
        Me.dtpEXP.Enabled = False
        Me.dtpEXP.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEXP.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEXP.Location = New System.Drawing.Point(240, 50)
        Me.dtpEXP.Name = "dtpEXP"
        Me.dtpEXP.Size = New System.Drawing.Size(102, 24)
        Me.dtpEXP.TabIndex = 1205
        Me.dtpEXP.Value = New Date(2010, 5, 2, 20, 35, 0, 0)
        '
        'lblExp
        '
        Me.lblExp.AutoSize = True
        Me.lblExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblExp.Location = New System.Drawing.Point(183, 53)
        Me.lblExp.Name = "lblExp"
        Me.lblExp.Size = New System.Drawing.Size(51, 16)
        Me.lblExp.TabIndex = 1204
        Me.lblExp.Text = "Expiry"
        '
        'lblOpeningQty
        '
        Me.lblOpeningQty.AutoSize = True
        Me.lblOpeningQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpeningQty.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOpeningQty.Location = New System.Drawing.Point(586, 5)
        Me.lblOpeningQty.Name = "lblOpeningQty"
        Me.lblOpeningQty.Size = New System.Drawing.Size(93, 16)
        Me.lblOpeningQty.TabIndex = 1203
        Me.lblOpeningQty.Text = "Opening Qty"
        '
        'cmdAdd
        '
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.Location = New System.Drawing.Point(754, 110)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(59, 27)
        Me.cmdAdd.TabIndex = 95
        Me.cmdAdd.Text = "&Add"
        Me.cmdAdd.UseVisualStyleBackColor = True
        '
        'cmdModify
        '
        Me.cmdModify.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdModify.Location = New System.Drawing.Point(754, 139)
        Me.cmdModify.Name = "cmdModify"
        Me.cmdModify.Size = New System.Drawing.Size(59, 27)
        Me.cmdModify.TabIndex = 89
        Me.cmdModify.Text = "&Modify"
        Me.cmdModify.UseVisualStyleBackColor = True
        '
        'cmdCancel
        '
        Me.cmdCancel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCancel.Location = New System.Drawing.Point(754, 168)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(59, 27)
        Me.cmdCancel.TabIndex = 90
        Me.cmdCancel.Text = "&Cancel"
        Me.cmdCancel.UseVisualStyleBackColor = True
        '
        'cmdOk
        '
        Me.cmdOk.Enabled = False
        Me.cmdOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(754, 81)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(58, 26)
        Me.cmdOk.TabIndex = 522
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'txtOpeningQty
        '
        Me.txtOpeningQty.BackColor = System.Drawing.Color.White
        Me.txtOpeningQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpeningQty.Location = New System.Drawing.Point(589, 24)
        Me.txtOpeningQty.Name = "txtOpeningQty"
        Me.txtOpeningQty.ReadOnly = True
        Me.txtOpeningQty.Size = New System.Drawing.Size(86, 24)
        Me.txtOpeningQty.TabIndex = 526
        '
        'cmdFullSaleY
        '
        Me.cmdFullSaleY.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFullSaleY.Location = New System.Drawing.Point(916, 705)
        Me.cmdFullSaleY.Name = "cmdFullSaleY"
        Me.cmdFullSaleY.Size = New System.Drawing.Size(28, 25)
        Me.cmdFullSaleY.TabIndex = 1201
        Me.cmdFullSaleY.Text = "&Y"
        Me.cmdFullSaleY.UseVisualStyleBackColor = True
        Me.cmdFullSaleY.Visible = False
        '
        'cmdFullSaleN
        '
        Me.cmdFullSaleN.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFullSaleN.Location = New System.Drawing.Point(947, 705)
        Me.cmdFullSaleN.Name = "cmdFullSaleN"
        Me.cmdFullSaleN.Size = New System.Drawing.Size(28, 25)
        Me.cmdFullSaleN.TabIndex = 1202
        Me.cmdFullSaleN.Text = "N"
        Me.cmdFullSaleN.UseVisualStyleBackColor = True
        Me.cmdFullSaleN.Visible = False
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.Location = New System.Drawing.Point(1168, 415)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(34, 18)
        Me.Label48.TabIndex = 531
        Me.Label48.Text = "Disc"
        Me.Label48.Visible = False
        '
        'txtDisc
        '
        Me.txtDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc.Location = New System.Drawing.Point(1155, 442)
        Me.txtDisc.Name = "txtDisc"
        Me.txtDisc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDisc.Size = New System.Drawing.Size(49, 20)
        Me.txtDisc.TabIndex = 532
        Me.txtDisc.Visible = False
        '
        'cmdOut2
        '
        Me.cmdOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut2.Location = New System.Drawing.Point(300, 10)
        Me.cmdOut2.Name = "cmdOut2"
        Me.cmdOut2.Size = New System.Drawing.Size(44, 26)
        Me.cmdOut2.TabIndex = 530
        Me.cmdOut2.Text = "O&ut"
        Me.cmdOut2.UseVisualStyleBackColor = True
        '
        'txtMarzine
        '
        Me.txtMarzine.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMarzine.Location = New System.Drawing.Point(1124, 470)
        Me.txtMarzine.Name = "txtMarzine"
        Me.txtMarzine.Size = New System.Drawing.Size(40, 20)
        Me.txtMarzine.TabIndex = 528
        Me.txtMarzine.Visible = False
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.Location = New System.Drawing.Point(1147, 518)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(57, 18)
        Me.Label44.TabIndex = 527
        Me.Label44.Text = "Marzine"
        Me.Label44.Visible = False
        '
        'txtBatchInInv
        '
        Me.txtBatchInInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatchInInv.Location = New System.Drawing.Point(1162, 392)
        Me.txtBatchInInv.MaxLength = 1
        Me.txtBatchInInv.Name = "txtBatchInInv"
        Me.txtBatchInInv.Size = New System.Drawing.Size(40, 20)
        Me.txtBatchInInv.TabIndex = 524
        Me.txtBatchInInv.Visible = False
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.Location = New System.Drawing.Point(1141, 365)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(84, 18)
        Me.Label42.TabIndex = 523
        Me.Label42.Text = "Batch In Inv"
        Me.Label42.Visible = False
        '
        'cmdNew
        '
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(8, 10)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(50, 26)
        Me.cmdNew.TabIndex = 0
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(63, 10)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(59, 26)
        Me.cmdUpdate.TabIndex = 82
        Me.cmdUpdate.Text = "&Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(191, 10)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(54, 26)
        Me.cmdSave.TabIndex = 83
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(128, 10)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(58, 26)
        Me.cmdDelete.TabIndex = 84
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdGrid
        '
        Me.cmdGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGrid.Location = New System.Drawing.Point(251, 10)
        Me.cmdGrid.Name = "cmdGrid"
        Me.cmdGrid.Size = New System.Drawing.Size(46, 26)
        Me.cmdGrid.TabIndex = 85
        Me.cmdGrid.Text = "&Grid"
        Me.cmdGrid.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(350, 10)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(46, 26)
        Me.cmdExit.TabIndex = 86
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cboSearch
        '
        Me.cboSearch.DropDownHeight = 200
        Me.cboSearch.DropDownWidth = 200
        Me.cboSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.IntegralHeight = False
        Me.cboSearch.Location = New System.Drawing.Point(671, 308)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(317, 26)
        Me.cboSearch.TabIndex = 1200
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(423, 629)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(100, 27)
        Me.cmdClose.TabIndex = 161
        Me.cmdClose.Text = "C&lose"
        Me.cmdClose.UseVisualStyleBackColor = True
        Me.cmdClose.Visible = False
        '
        'gridView
        '
        Me.gridView.BackColor = System.Drawing.SystemColors.Control
        Me.gridView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridView.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridView.CaptionVisible = False
        Me.gridView.DataMember = ""
        Me.gridView.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridView.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridView.Location = New System.Drawing.Point(168, 41)
        Me.gridView.Name = "gridView"
        Me.gridView.PreferredRowHeight = 30
        Me.gridView.ReadOnly = True
        Me.gridView.RowHeadersVisible = False
        Me.gridView.RowHeaderWidth = 15
        Me.gridView.Size = New System.Drawing.Size(833, 586)
        Me.gridView.TabIndex = 530
        Me.gridView.Visible = False
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(395, 634)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(383, 16)
        Me.lblMsg.TabIndex = 1203
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(990, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2, 10)
        Me.Panel3.TabIndex = 1204
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Red
        Me.lblSearch.Location = New System.Drawing.Point(605, 312)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(57, 16)
        Me.lblSearch.TabIndex = 1205
        Me.lblSearch.Text = "Search"
        '
        'PicVideoHelpline
        '
        Me.PicVideoHelpline.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PicVideoHelpline.Location = New System.Drawing.Point(820, 4)
        Me.PicVideoHelpline.Name = "PicVideoHelpline"
        Me.PicVideoHelpline.Size = New System.Drawing.Size(36, 25)
        Me.PicVideoHelpline.TabIndex = 1215
        Me.PicVideoHelpline.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicVideoHelpline, "Video Helpline")
        '
        'PicHelpline
        '
        Me.PicHelpline.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PicHelpline.Location = New System.Drawing.Point(862, 4)
        Me.PicHelpline.Name = "PicHelpline"
        Me.PicHelpline.Size = New System.Drawing.Size(36, 25)
        Me.PicHelpline.TabIndex = 1214
        Me.PicHelpline.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicHelpline, "Helpline")
        '
        'PicRefresh
        '
        Me.PicRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PicRefresh.Location = New System.Drawing.Point(947, 4)
        Me.PicRefresh.Name = "PicRefresh"
        Me.PicRefresh.Size = New System.Drawing.Size(36, 25)
        Me.PicRefresh.TabIndex = 1213
        Me.PicRefresh.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicRefresh, "Refresh")
        '
        'PicControlRoom
        '
        Me.PicControlRoom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PicControlRoom.Location = New System.Drawing.Point(905, 4)
        Me.PicControlRoom.Name = "PicControlRoom"
        Me.PicControlRoom.Size = New System.Drawing.Size(36, 25)
        Me.PicControlRoom.TabIndex = 1212
        Me.PicControlRoom.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicControlRoom, "Control Room")
        '
        'lblMsg2
        '
        Me.lblMsg2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg2.ForeColor = System.Drawing.Color.Red
        Me.lblMsg2.Location = New System.Drawing.Point(395, 634)
        Me.lblMsg2.Name = "lblMsg2"
        Me.lblMsg2.ReadOnly = True
        Me.lblMsg2.Size = New System.Drawing.Size(383, 16)
        Me.lblMsg2.TabIndex = 1209
        Me.lblMsg2.Text = "Msg-2"
        Me.lblMsg2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cmdSave)
        Me.Panel4.Controls.Add(Me.cmdExit)
        Me.Panel4.Controls.Add(Me.cmdGrid)
        Me.Panel4.Controls.Add(Me.cmdDelete)
        Me.Panel4.Controls.Add(Me.cmdOut2)
        Me.Panel4.Controls.Add(Me.cmdNew)
        Me.Panel4.Controls.Add(Me.cmdUpdate)
        Me.Panel4.Location = New System.Drawing.Point(344, -2)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(408, 44)
        Me.Panel4.TabIndex = 1216
        '
        'lblSearchBatch
        '
        Me.lblSearchBatch.AutoSize = True
        Me.lblSearchBatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchBatch.ForeColor = System.Drawing.Color.Red
        Me.lblSearchBatch.Location = New System.Drawing.Point(341, 312)
        Me.lblSearchBatch.Name = "lblSearchBatch"
        Me.lblSearchBatch.Size = New System.Drawing.Size(71, 16)
        Me.lblSearchBatch.TabIndex = 1219
        Me.lblSearchBatch.Text = "Merchant"
        Me.lblSearchBatch.Visible = False
        '
        'cboSearchBatchNo
        '
        Me.cboSearchBatchNo.DropDownHeight = 200
        Me.cboSearchBatchNo.DropDownWidth = 200
        Me.cboSearchBatchNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearchBatchNo.FormattingEnabled = True
        Me.cboSearchBatchNo.IntegralHeight = False
        Me.cboSearchBatchNo.Location = New System.Drawing.Point(418, 308)
        Me.cboSearchBatchNo.Name = "cboSearchBatchNo"
        Me.cboSearchBatchNo.Size = New System.Drawing.Size(181, 26)
        Me.cboSearchBatchNo.TabIndex = 1218
        Me.cboSearchBatchNo.Visible = False
        '
        'cmdStockUpdate
        '
        Me.cmdStockUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStockUpdate.Location = New System.Drawing.Point(43, 560)
        Me.cmdStockUpdate.Name = "cmdStockUpdate"
        Me.cmdStockUpdate.Size = New System.Drawing.Size(90, 45)
        Me.cmdStockUpdate.TabIndex = 15002
        Me.cmdStockUpdate.Text = "Stock Update"
        Me.cmdStockUpdate.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label7)
        Me.Panel5.Controls.Add(Me.txtC9)
        Me.Panel5.Controls.Add(Me.Label8)
        Me.Panel5.Controls.Add(Me.txtC10)
        Me.Panel5.Controls.Add(Me.Label3)
        Me.Panel5.Controls.Add(Me.txtC7)
        Me.Panel5.Controls.Add(Me.Label4)
        Me.Panel5.Controls.Add(Me.txtC6)
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.txtC5)
        Me.Panel5.Controls.Add(Me.Label6)
        Me.Panel5.Controls.Add(Me.txtC8)
        Me.Panel5.Controls.Add(Me.Label17)
        Me.Panel5.Controls.Add(Me.txtC3)
        Me.Panel5.Controls.Add(Me.Label9)
        Me.Panel5.Controls.Add(Me.txtC2)
        Me.Panel5.Controls.Add(Me.Label1)
        Me.Panel5.Controls.Add(Me.txtC1)
        Me.Panel5.Controls.Add(Me.Label16)
        Me.Panel5.Controls.Add(Me.txtC4)
        Me.Panel5.Location = New System.Drawing.Point(170, 42)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(831, 263)
        Me.Panel5.TabIndex = 15003
        Me.Panel5.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(401, 11)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(122, 16)
        Me.Label7.TabIndex = 77
        Me.Label7.Text = "Private 3rd party"
        '
        'txtC9
        '
        Me.txtC9.BackColor = System.Drawing.Color.White
        Me.txtC9.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC9.Location = New System.Drawing.Point(572, 11)
        Me.txtC9.Name = "txtC9"
        Me.txtC9.ReadOnly = True
        Me.txtC9.Size = New System.Drawing.Size(196, 24)
        Me.txtC9.TabIndex = 78
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(401, 41)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(155, 16)
        Me.Label8.TabIndex = 75
        Me.Label8.Text = "Commercial 3rd party"
        '
        'txtC10
        '
        Me.txtC10.BackColor = System.Drawing.Color.White
        Me.txtC10.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC10.Location = New System.Drawing.Point(572, 41)
        Me.txtC10.Name = "txtC10"
        Me.txtC10.ReadOnly = True
        Me.txtC10.Size = New System.Drawing.Size(196, 24)
        Me.txtC10.TabIndex = 76
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(24, 190)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(155, 16)
        Me.Label3.TabIndex = 73
        Me.Label3.Text = "Registration (Private)"
        '
        'txtC7
        '
        Me.txtC7.BackColor = System.Drawing.Color.White
        Me.txtC7.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC7.Location = New System.Drawing.Point(248, 190)
        Me.txtC7.Name = "txtC7"
        Me.txtC7.ReadOnly = True
        Me.txtC7.Size = New System.Drawing.Size(143, 24)
        Me.txtC7.TabIndex = 74
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(24, 160)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(100, 16)
        Me.Label4.TabIndex = 71
        Me.Label4.Text = "Type of body"
        '
        'txtC6
        '
        Me.txtC6.BackColor = System.Drawing.Color.White
        Me.txtC6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC6.Location = New System.Drawing.Point(248, 160)
        Me.txtC6.Name = "txtC6"
        Me.txtC6.ReadOnly = True
        Me.txtC6.Size = New System.Drawing.Size(143, 24)
        Me.txtC6.TabIndex = 72
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(24, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 16)
        Me.Label5.TabIndex = 69
        Me.Label5.Text = "Wheel base"
        '
        'txtC5
        '
        Me.txtC5.BackColor = System.Drawing.Color.White
        Me.txtC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC5.Location = New System.Drawing.Point(248, 130)
        Me.txtC5.Name = "txtC5"
        Me.txtC5.ReadOnly = True
        Me.txtC5.Size = New System.Drawing.Size(143, 24)
        Me.txtC5.TabIndex = 70
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(24, 220)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(188, 16)
        Me.Label6.TabIndex = 67
        Me.Label6.Text = "Registration (Commercial)"
        '
        'txtC8
        '
        Me.txtC8.BackColor = System.Drawing.Color.White
        Me.txtC8.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC8.Location = New System.Drawing.Point(248, 220)
        Me.txtC8.Name = "txtC8"
        Me.txtC8.ReadOnly = True
        Me.txtC8.Size = New System.Drawing.Size(143, 24)
        Me.txtC8.TabIndex = 68
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label17.Location = New System.Drawing.Point(24, 70)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(123, 16)
        Me.Label17.TabIndex = 65
        Me.Label17.Text = "Unleaden weight"
        '
        'txtC3
        '
        Me.txtC3.BackColor = System.Drawing.Color.White
        Me.txtC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC3.Location = New System.Drawing.Point(248, 70)
        Me.txtC3.Name = "txtC3"
        Me.txtC3.ReadOnly = True
        Me.txtC3.Size = New System.Drawing.Size(143, 24)
        Me.txtC3.TabIndex = 66
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(24, 40)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(126, 16)
        Me.Label9.TabIndex = 63
        Me.Label9.Text = "Seating Capacity"
        '
        'txtC2
        '
        Me.txtC2.BackColor = System.Drawing.Color.White
        Me.txtC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC2.Location = New System.Drawing.Point(248, 40)
        Me.txtC2.Name = "txtC2"
        Me.txtC2.ReadOnly = True
        Me.txtC2.Size = New System.Drawing.Size(143, 24)
        Me.txtC2.TabIndex = 64
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(24, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 16)
        Me.Label1.TabIndex = 61
        Me.Label1.Text = "No of Cylender"
        '
        'txtC1
        '
        Me.txtC1.BackColor = System.Drawing.Color.White
        Me.txtC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC1.Location = New System.Drawing.Point(248, 10)
        Me.txtC1.Name = "txtC1"
        Me.txtC1.ReadOnly = True
        Me.txtC1.Size = New System.Drawing.Size(143, 24)
        Me.txtC1.TabIndex = 62
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.Location = New System.Drawing.Point(24, 100)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(151, 16)
        Me.Label16.TabIndex = 5
        Me.Label16.Text = "Gross vehicle weight"
        '
        'txtC4
        '
        Me.txtC4.BackColor = System.Drawing.Color.White
        Me.txtC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC4.Location = New System.Drawing.Point(248, 100)
        Me.txtC4.Name = "txtC4"
        Me.txtC4.ReadOnly = True
        Me.txtC4.Size = New System.Drawing.Size(143, 24)
        Me.txtC4.TabIndex = 28
        '
        'cboSelect
        '
        Me.cboSelect.DropDownHeight = 200
        Me.cboSelect.DropDownWidth = 200
        Me.cboSelect.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSelect.FormattingEnabled = True
        Me.cboSelect.IntegralHeight = False
        Me.cboSelect.Items.AddRange(New Object() {"Stock Update", "Batch Update", "NetRate Update", "Negative All Batch Lock", "Repair"})
        Me.cboSelect.Location = New System.Drawing.Point(29, 519)
        Me.cboSelect.Name = "cboSelect"
        Me.cboSelect.Size = New System.Drawing.Size(133, 26)
        Me.cboSelect.TabIndex = 15005
        Me.cboSelect.Text = "Stock Update"
        '
        'cmdExcel
        '
        Me.cmdExcel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(543, 629)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(100, 27)
        Me.cmdExcel.TabIndex = 15006
        Me.cmdExcel.TabStop = False
        Me.cmdExcel.Text = "Excel - 1"
        Me.cmdExcel.UseVisualStyleBackColor = True
        Me.cmdExcel.Visible = False
        '
        'cmdExcel2
        '
        Me.cmdExcel2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExcel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcel2.Location = New System.Drawing.Point(662, 629)
        Me.cmdExcel2.Name = "cmdExcel2"
        Me.cmdExcel2.Size = New System.Drawing.Size(100, 27)
        Me.cmdExcel2.TabIndex = 15007
        Me.cmdExcel2.TabStop = False
        Me.cmdExcel2.Text = "Excel - 2"
        Me.cmdExcel2.UseVisualStyleBackColor = True
        Me.cmdExcel2.Visible = False
        '
        'cmdExcel3
        '
        Me.cmdExcel3.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExcel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcel3.Location = New System.Drawing.Point(784, 629)
        Me.cmdExcel3.Name = "cmdExcel3"
        Me.cmdExcel3.Size = New System.Drawing.Size(100, 27)
        Me.cmdExcel3.TabIndex = 15008
        Me.cmdExcel3.TabStop = False
        Me.cmdExcel3.Text = "Excel - 3"
        Me.cmdExcel3.UseVisualStyleBackColor = True
        Me.cmdExcel3.Visible = False
        '
        'cmdBulkUpdate
        '
        Me.cmdBulkUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBulkUpdate.Location = New System.Drawing.Point(1007, 167)
        Me.cmdBulkUpdate.Name = "cmdBulkUpdate"
        Me.cmdBulkUpdate.Size = New System.Drawing.Size(62, 51)
        Me.cmdBulkUpdate.TabIndex = 15009
        Me.cmdBulkUpdate.Text = "Bulk Update"
        Me.cmdBulkUpdate.UseVisualStyleBackColor = True
        '
        'frmProduct
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1370, 742)
        Me.Controls.Add(Me.cmdBulkUpdate)
        Me.Controls.Add(Me.cmdExcel3)
        Me.Controls.Add(Me.cmdExcel2)
        Me.Controls.Add(Me.cmdExcel)
        Me.Controls.Add(Me.cboSelect)
        Me.Controls.Add(Me.gridView)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.cmdStockUpdate)
        Me.Controls.Add(Me.lblSearchBatch)
        Me.Controls.Add(Me.cboSearchBatchNo)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.PicVideoHelpline)
        Me.Controls.Add(Me.PicHelpline)
        Me.Controls.Add(Me.cmdFullSaleY)
        Me.Controls.Add(Me.PicRefresh)
        Me.Controls.Add(Me.PicControlRoom)
        Me.Controls.Add(Me.cmdFullSaleN)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.txtMarzine)
        Me.Controls.Add(Me.txtDisc)
        Me.Controls.Add(Me.txtSalesScheme2)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.txtSalesScheme1)
        Me.Controls.Add(Me.txtSalesDisc)
        Me.Controls.Add(Me.txtSurcharge)
        Me.Controls.Add(Me.txtScheme2)
        Me.Controls.Add(Me.cboSearch)
        Me.Controls.Add(Me.txtScheme1)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.txtExice)
        Me.Controls.Add(Me.lblExice)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.lblCST)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblSurcharge)
        Me.Controls.Add(Me.txtCst)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtBatchInInv)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.lblMsg2)
        Me.Controls.Add(Me.lblMsg)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProduct"
        Me.Text = "Product Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.gridBatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicVideoHelpline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHelpline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
