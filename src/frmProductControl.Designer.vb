Partial Class frmProductControl
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdExit = New System.Windows.Forms.Button
        Me.txt = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkPanelBatch = New System.Windows.Forms.CheckBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.chkAllowInInv = New System.Windows.Forms.CheckBox
        Me.chkStopComposition = New System.Windows.Forms.CheckBox
        Me.chkComposition = New System.Windows.Forms.CheckBox
        Me.txtComposition = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkStopMinMarzine = New System.Windows.Forms.CheckBox
        Me.chkMinMarzine = New System.Windows.Forms.CheckBox
        Me.chkStopMaxQty = New System.Windows.Forms.CheckBox
        Me.chkMaxQty = New System.Windows.Forms.CheckBox
        Me.chkStopDiscAllow = New System.Windows.Forms.CheckBox
        Me.chkDiscountAllow = New System.Windows.Forms.CheckBox
        Me.chkStopAllowInInv = New System.Windows.Forms.CheckBox
        Me.chkHighlight = New System.Windows.Forms.CheckBox
        Me.chkStopHighlight = New System.Windows.Forms.CheckBox
        Me.chkRackNo = New System.Windows.Forms.CheckBox
        Me.chkStopRackNo = New System.Windows.Forms.CheckBox
        Me.chkPacking = New System.Windows.Forms.CheckBox
        Me.chkStopPacking = New System.Windows.Forms.CheckBox
        Me.chkUnit = New System.Windows.Forms.CheckBox
        Me.chkStopUnit = New System.Windows.Forms.CheckBox
        Me.chkShowNameToPrint = New System.Windows.Forms.CheckBox
        Me.chkStopGroup = New System.Windows.Forms.CheckBox
        Me.chkGroup = New System.Windows.Forms.CheckBox
        Me.chkStopCode = New System.Windows.Forms.CheckBox
        Me.chkCode = New System.Windows.Forms.CheckBox
        Me.chkStopStatus = New System.Windows.Forms.CheckBox
        Me.chkStatus = New System.Windows.Forms.CheckBox
        Me.chkStopMinQty = New System.Windows.Forms.CheckBox
        Me.chkMinQty = New System.Windows.Forms.CheckBox
        Me.chkStopCBPack = New System.Windows.Forms.CheckBox
        Me.chkCBPack = New System.Windows.Forms.CheckBox
        Me.chkStopPurchaseVAT = New System.Windows.Forms.CheckBox
        Me.chkPurchaseVAT = New System.Windows.Forms.CheckBox
        Me.chkStopSalesVAT = New System.Windows.Forms.CheckBox
        Me.chkSalesVAT = New System.Windows.Forms.CheckBox
        Me.chkStopProductName = New System.Windows.Forms.CheckBox
        Me.chkProductName = New System.Windows.Forms.CheckBox
        Me.chkStopCompany = New System.Windows.Forms.CheckBox
        Me.chkCompany = New System.Windows.Forms.CheckBox
        Me.txtMaxQty = New System.Windows.Forms.TextBox
        Me.txtHighlight = New System.Windows.Forms.TextBox
        Me.txtRackNo = New System.Windows.Forms.TextBox
        Me.txtPacking = New System.Windows.Forms.TextBox
        Me.txtGroup = New System.Windows.Forms.TextBox
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.txtCBPack = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtUnit = New System.Windows.Forms.TextBox
        Me.txtMinMarzine = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtSalesVAT = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtDiscAllow = New System.Windows.Forms.TextBox
        Me.txtAllowInInv = New System.Windows.Forms.TextBox
        Me.txtPurchaseVAT = New System.Windows.Forms.TextBox
        Me.txtMinQty = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtProductName = New System.Windows.Forms.TextBox
        Me.chkCST = New System.Windows.Forms.CheckBox
        Me.chkStopGodown = New System.Windows.Forms.CheckBox
        Me.chkGodown = New System.Windows.Forms.CheckBox
        Me.chkStopSurcharge = New System.Windows.Forms.CheckBox
        Me.chkSurcharge = New System.Windows.Forms.CheckBox
        Me.chkStopExice = New System.Windows.Forms.CheckBox
        Me.chkExice = New System.Windows.Forms.CheckBox
        Me.chkStopCST = New System.Windows.Forms.CheckBox
        Me.chkSalesRateC = New System.Windows.Forms.CheckBox
        Me.chkStopSalesRateC = New System.Windows.Forms.CheckBox
        Me.chkSalesRateB = New System.Windows.Forms.CheckBox
        Me.chkStopSalesRateB = New System.Windows.Forms.CheckBox
        Me.chkSalesRateA = New System.Windows.Forms.CheckBox
        Me.chkStopSalesRateA = New System.Windows.Forms.CheckBox
        Me.txtSurcharge = New System.Windows.Forms.TextBox
        Me.txtSalesRateC = New System.Windows.Forms.TextBox
        Me.txtSalesRateB = New System.Windows.Forms.TextBox
        Me.txtSalesRateA = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtGodown = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtExice = New System.Windows.Forms.TextBox
        Me.txtCST = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.chkStopEXP = New System.Windows.Forms.CheckBox
        Me.chkEXP = New System.Windows.Forms.CheckBox
        Me.chkStopBatchNo2 = New System.Windows.Forms.CheckBox
        Me.chkBatchNo2 = New System.Windows.Forms.CheckBox
        Me.chkStopBatchNo1 = New System.Windows.Forms.CheckBox
        Me.chkBatchNo1 = New System.Windows.Forms.CheckBox
        Me.txtEXP = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtBatchNo2 = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtBatchNo1 = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.cmdSave = New System.Windows.Forms.Button
        Me.lblPage = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkStopCess2 = New System.Windows.Forms.CheckBox
        Me.chkShowCess2 = New System.Windows.Forms.CheckBox
        Me.txtCess2 = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.chkShowOpeningDate2 = New System.Windows.Forms.CheckBox
        Me.chkStopOpeningDate2 = New System.Windows.Forms.CheckBox
        Me.chkShowOpeningQty = New System.Windows.Forms.CheckBox
        Me.chkStopOpeningQty = New System.Windows.Forms.CheckBox
        Me.chkShowPurchaseRate = New System.Windows.Forms.CheckBox
        Me.chkStopPurchaseRate = New System.Windows.Forms.CheckBox
        Me.txtOpeningDate2 = New System.Windows.Forms.TextBox
        Me.txtOpeningQty = New System.Windows.Forms.TextBox
        Me.txtPurchaseRate = New System.Windows.Forms.TextBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.chkStopMRP = New System.Windows.Forms.CheckBox
        Me.chkShowMRP = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtMRP = New System.Windows.Forms.TextBox
        Me.chkStopOpeningDate = New System.Windows.Forms.CheckBox
        Me.chkShowOpeningDate = New System.Windows.Forms.CheckBox
        Me.chkStopCategory = New System.Windows.Forms.CheckBox
        Me.chkShowCategory = New System.Windows.Forms.CheckBox
        Me.chkStopCommodity = New System.Windows.Forms.CheckBox
        Me.chkShowCommodity = New System.Windows.Forms.CheckBox
        Me.chkStopHSNCode = New System.Windows.Forms.CheckBox
        Me.chkShowHSNCode = New System.Windows.Forms.CheckBox
        Me.chkStopCess = New System.Windows.Forms.CheckBox
        Me.chkShowCess = New System.Windows.Forms.CheckBox
        Me.chkStopGST = New System.Windows.Forms.CheckBox
        Me.chkShowGST = New System.Windows.Forms.CheckBox
        Me.chkStopProductId = New System.Windows.Forms.CheckBox
        Me.chkShowProductId = New System.Windows.Forms.CheckBox
        Me.txtOpeningDate = New System.Windows.Forms.TextBox
        Me.txtCommodity = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtCess = New System.Windows.Forms.TextBox
        Me.Label52 = New System.Windows.Forms.Label
        Me.txtHSNCode = New System.Windows.Forms.TextBox
        Me.txtCategory = New System.Windows.Forms.TextBox
        Me.txtProductId = New System.Windows.Forms.TextBox
        Me.Label58 = New System.Windows.Forms.Label
        Me.txtGST = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(822, 12)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(57, 27)
        Me.cmdExit.TabIndex = 165
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        Me.cmdExit.Visible = False
        '
        'txt
        '
        Me.txt.AutoSize = True
        Me.txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt.ForeColor = System.Drawing.Color.Maroon
        Me.txt.Location = New System.Drawing.Point(200, 11)
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(325, 26)
        Me.txt.TabIndex = 163
        Me.txt.Text = "Product Master Control Panel"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkPanelBatch)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.chkAllowInInv)
        Me.Panel1.Controls.Add(Me.chkStopComposition)
        Me.Panel1.Controls.Add(Me.chkComposition)
        Me.Panel1.Controls.Add(Me.txtComposition)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.chkStopMinMarzine)
        Me.Panel1.Controls.Add(Me.chkMinMarzine)
        Me.Panel1.Controls.Add(Me.chkStopMaxQty)
        Me.Panel1.Controls.Add(Me.chkMaxQty)
        Me.Panel1.Controls.Add(Me.chkStopDiscAllow)
        Me.Panel1.Controls.Add(Me.chkDiscountAllow)
        Me.Panel1.Controls.Add(Me.chkStopAllowInInv)
        Me.Panel1.Controls.Add(Me.chkHighlight)
        Me.Panel1.Controls.Add(Me.chkStopHighlight)
        Me.Panel1.Controls.Add(Me.chkRackNo)
        Me.Panel1.Controls.Add(Me.chkStopRackNo)
        Me.Panel1.Controls.Add(Me.chkPacking)
        Me.Panel1.Controls.Add(Me.chkStopPacking)
        Me.Panel1.Controls.Add(Me.chkUnit)
        Me.Panel1.Controls.Add(Me.chkStopUnit)
        Me.Panel1.Controls.Add(Me.chkShowNameToPrint)
        Me.Panel1.Controls.Add(Me.chkStopGroup)
        Me.Panel1.Controls.Add(Me.chkGroup)
        Me.Panel1.Controls.Add(Me.chkStopCode)
        Me.Panel1.Controls.Add(Me.chkCode)
        Me.Panel1.Controls.Add(Me.chkStopStatus)
        Me.Panel1.Controls.Add(Me.chkStatus)
        Me.Panel1.Controls.Add(Me.chkStopMinQty)
        Me.Panel1.Controls.Add(Me.chkMinQty)
        Me.Panel1.Controls.Add(Me.chkStopCBPack)
        Me.Panel1.Controls.Add(Me.chkCBPack)
        Me.Panel1.Controls.Add(Me.chkStopPurchaseVAT)
        Me.Panel1.Controls.Add(Me.chkPurchaseVAT)
        Me.Panel1.Controls.Add(Me.chkStopSalesVAT)
        Me.Panel1.Controls.Add(Me.chkSalesVAT)
        Me.Panel1.Controls.Add(Me.chkStopProductName)
        Me.Panel1.Controls.Add(Me.chkProductName)
        Me.Panel1.Controls.Add(Me.chkStopCompany)
        Me.Panel1.Controls.Add(Me.chkCompany)
        Me.Panel1.Controls.Add(Me.txtMaxQty)
        Me.Panel1.Controls.Add(Me.txtHighlight)
        Me.Panel1.Controls.Add(Me.txtRackNo)
        Me.Panel1.Controls.Add(Me.txtPacking)
        Me.Panel1.Controls.Add(Me.txtGroup)
        Me.Panel1.Controls.Add(Me.txtStatus)
        Me.Panel1.Controls.Add(Me.txtCBPack)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.txtCode)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.txtUnit)
        Me.Panel1.Controls.Add(Me.txtMinMarzine)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.txtSalesVAT)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtDiscAllow)
        Me.Panel1.Controls.Add(Me.txtAllowInInv)
        Me.Panel1.Controls.Add(Me.txtPurchaseVAT)
        Me.Panel1.Controls.Add(Me.txtMinQty)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.txtCompany)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txtProductName)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(196, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(865, 663)
        Me.Panel1.TabIndex = 164
        '
        'chkPanelBatch
        '
        Me.chkPanelBatch.AutoSize = True
        Me.chkPanelBatch.ForeColor = System.Drawing.Color.Red
        Me.chkPanelBatch.Location = New System.Drawing.Point(688, 3)
        Me.chkPanelBatch.Name = "chkPanelBatch"
        Me.chkPanelBatch.Size = New System.Drawing.Size(64, 20)
        Me.chkPanelBatch.TabIndex = 641
        Me.chkPanelBatch.Text = "Show"
        Me.chkPanelBatch.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(591, 3)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(91, 16)
        Me.Label5.TabIndex = 640
        Me.Label5.Text = "Panel Batch"
        '
        'chkAllowInInv
        '
        Me.chkAllowInInv.AutoSize = True
        Me.chkAllowInInv.ForeColor = System.Drawing.Color.Red
        Me.chkAllowInInv.Location = New System.Drawing.Point(196, 311)
        Me.chkAllowInInv.Name = "chkAllowInInv"
        Me.chkAllowInInv.Size = New System.Drawing.Size(64, 20)
        Me.chkAllowInInv.TabIndex = 599
        Me.chkAllowInInv.Text = "Show"
        Me.chkAllowInInv.UseVisualStyleBackColor = True
        '
        'chkStopComposition
        '
        Me.chkStopComposition.AutoSize = True
        Me.chkStopComposition.ForeColor = System.Drawing.Color.Red
        Me.chkStopComposition.Location = New System.Drawing.Point(284, 201)
        Me.chkStopComposition.Name = "chkStopComposition"
        Me.chkStopComposition.Size = New System.Drawing.Size(108, 20)
        Me.chkStopComposition.TabIndex = 598
        Me.chkStopComposition.Text = "Cursor Stop"
        Me.chkStopComposition.UseVisualStyleBackColor = True
        '
        'chkComposition
        '
        Me.chkComposition.AutoSize = True
        Me.chkComposition.ForeColor = System.Drawing.Color.Red
        Me.chkComposition.Location = New System.Drawing.Point(196, 201)
        Me.chkComposition.Name = "chkComposition"
        Me.chkComposition.Size = New System.Drawing.Size(64, 20)
        Me.chkComposition.TabIndex = 597
        Me.chkComposition.Text = "Show"
        Me.chkComposition.UseVisualStyleBackColor = True
        '
        'txtComposition
        '
        Me.txtComposition.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtComposition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComposition.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComposition.Location = New System.Drawing.Point(417, 199)
        Me.txtComposition.MaxLength = 100
        Me.txtComposition.Name = "txtComposition"
        Me.txtComposition.Size = New System.Drawing.Size(159, 24)
        Me.txtComposition.TabIndex = 596
        Me.txtComposition.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(38, 201)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(94, 16)
        Me.Label1.TabIndex = 595
        Me.Label1.Text = "Composition"
        '
        'chkStopMinMarzine
        '
        Me.chkStopMinMarzine.AutoSize = True
        Me.chkStopMinMarzine.ForeColor = System.Drawing.Color.Red
        Me.chkStopMinMarzine.Location = New System.Drawing.Point(284, 377)
        Me.chkStopMinMarzine.Name = "chkStopMinMarzine"
        Me.chkStopMinMarzine.Size = New System.Drawing.Size(108, 20)
        Me.chkStopMinMarzine.TabIndex = 588
        Me.chkStopMinMarzine.Text = "Cursor Stop"
        Me.chkStopMinMarzine.UseVisualStyleBackColor = True
        '
        'chkMinMarzine
        '
        Me.chkMinMarzine.AutoSize = True
        Me.chkMinMarzine.ForeColor = System.Drawing.Color.Red
        Me.chkMinMarzine.Location = New System.Drawing.Point(196, 377)
        Me.chkMinMarzine.Name = "chkMinMarzine"
        Me.chkMinMarzine.Size = New System.Drawing.Size(64, 20)
        Me.chkMinMarzine.TabIndex = 587
        Me.chkMinMarzine.Text = "Show"
        Me.chkMinMarzine.UseVisualStyleBackColor = True
        '
        'chkStopMaxQty
        '
        Me.chkStopMaxQty.AutoSize = True
        Me.chkStopMaxQty.ForeColor = System.Drawing.Color.Red
        Me.chkStopMaxQty.Location = New System.Drawing.Point(284, 355)
        Me.chkStopMaxQty.Name = "chkStopMaxQty"
        Me.chkStopMaxQty.Size = New System.Drawing.Size(108, 20)
        Me.chkStopMaxQty.TabIndex = 586
        Me.chkStopMaxQty.Text = "Cursor Stop"
        Me.chkStopMaxQty.UseVisualStyleBackColor = True
        '
        'chkMaxQty
        '
        Me.chkMaxQty.AutoSize = True
        Me.chkMaxQty.ForeColor = System.Drawing.Color.Red
        Me.chkMaxQty.Location = New System.Drawing.Point(196, 355)
        Me.chkMaxQty.Name = "chkMaxQty"
        Me.chkMaxQty.Size = New System.Drawing.Size(64, 20)
        Me.chkMaxQty.TabIndex = 585
        Me.chkMaxQty.Text = "Show"
        Me.chkMaxQty.UseVisualStyleBackColor = True
        '
        'chkStopDiscAllow
        '
        Me.chkStopDiscAllow.AutoSize = True
        Me.chkStopDiscAllow.ForeColor = System.Drawing.Color.Red
        Me.chkStopDiscAllow.Location = New System.Drawing.Point(284, 333)
        Me.chkStopDiscAllow.Name = "chkStopDiscAllow"
        Me.chkStopDiscAllow.Size = New System.Drawing.Size(108, 20)
        Me.chkStopDiscAllow.TabIndex = 584
        Me.chkStopDiscAllow.Text = "Cursor Stop"
        Me.chkStopDiscAllow.UseVisualStyleBackColor = True
        '
        'chkDiscountAllow
        '
        Me.chkDiscountAllow.AutoSize = True
        Me.chkDiscountAllow.ForeColor = System.Drawing.Color.Red
        Me.chkDiscountAllow.Location = New System.Drawing.Point(196, 333)
        Me.chkDiscountAllow.Name = "chkDiscountAllow"
        Me.chkDiscountAllow.Size = New System.Drawing.Size(64, 20)
        Me.chkDiscountAllow.TabIndex = 583
        Me.chkDiscountAllow.Text = "Show"
        Me.chkDiscountAllow.UseVisualStyleBackColor = True
        '
        'chkStopAllowInInv
        '
        Me.chkStopAllowInInv.AutoSize = True
        Me.chkStopAllowInInv.ForeColor = System.Drawing.Color.Red
        Me.chkStopAllowInInv.Location = New System.Drawing.Point(284, 311)
        Me.chkStopAllowInInv.Name = "chkStopAllowInInv"
        Me.chkStopAllowInInv.Size = New System.Drawing.Size(108, 20)
        Me.chkStopAllowInInv.TabIndex = 582
        Me.chkStopAllowInInv.Text = "Cursor Stop"
        Me.chkStopAllowInInv.UseVisualStyleBackColor = True
        '
        'chkHighlight
        '
        Me.chkHighlight.AutoSize = True
        Me.chkHighlight.ForeColor = System.Drawing.Color.Red
        Me.chkHighlight.Location = New System.Drawing.Point(196, 289)
        Me.chkHighlight.Name = "chkHighlight"
        Me.chkHighlight.Size = New System.Drawing.Size(64, 20)
        Me.chkHighlight.TabIndex = 581
        Me.chkHighlight.Text = "Show"
        Me.chkHighlight.UseVisualStyleBackColor = True
        '
        'chkStopHighlight
        '
        Me.chkStopHighlight.AutoSize = True
        Me.chkStopHighlight.ForeColor = System.Drawing.Color.Red
        Me.chkStopHighlight.Location = New System.Drawing.Point(284, 289)
        Me.chkStopHighlight.Name = "chkStopHighlight"
        Me.chkStopHighlight.Size = New System.Drawing.Size(108, 20)
        Me.chkStopHighlight.TabIndex = 580
        Me.chkStopHighlight.Text = "Cursor Stop"
        Me.chkStopHighlight.UseVisualStyleBackColor = True
        '
        'chkRackNo
        '
        Me.chkRackNo.AutoSize = True
        Me.chkRackNo.ForeColor = System.Drawing.Color.Red
        Me.chkRackNo.Location = New System.Drawing.Point(196, 267)
        Me.chkRackNo.Name = "chkRackNo"
        Me.chkRackNo.Size = New System.Drawing.Size(64, 20)
        Me.chkRackNo.TabIndex = 579
        Me.chkRackNo.Text = "Show"
        Me.chkRackNo.UseVisualStyleBackColor = True
        '
        'chkStopRackNo
        '
        Me.chkStopRackNo.AutoSize = True
        Me.chkStopRackNo.ForeColor = System.Drawing.Color.Red
        Me.chkStopRackNo.Location = New System.Drawing.Point(284, 267)
        Me.chkStopRackNo.Name = "chkStopRackNo"
        Me.chkStopRackNo.Size = New System.Drawing.Size(108, 20)
        Me.chkStopRackNo.TabIndex = 578
        Me.chkStopRackNo.Text = "Cursor Stop"
        Me.chkStopRackNo.UseVisualStyleBackColor = True
        '
        'chkPacking
        '
        Me.chkPacking.AutoSize = True
        Me.chkPacking.ForeColor = System.Drawing.Color.Red
        Me.chkPacking.Location = New System.Drawing.Point(196, 245)
        Me.chkPacking.Name = "chkPacking"
        Me.chkPacking.Size = New System.Drawing.Size(64, 20)
        Me.chkPacking.TabIndex = 577
        Me.chkPacking.Text = "Show"
        Me.chkPacking.UseVisualStyleBackColor = True
        '
        'chkStopPacking
        '
        Me.chkStopPacking.AutoSize = True
        Me.chkStopPacking.ForeColor = System.Drawing.Color.Red
        Me.chkStopPacking.Location = New System.Drawing.Point(284, 245)
        Me.chkStopPacking.Name = "chkStopPacking"
        Me.chkStopPacking.Size = New System.Drawing.Size(108, 20)
        Me.chkStopPacking.TabIndex = 576
        Me.chkStopPacking.Text = "Cursor Stop"
        Me.chkStopPacking.UseVisualStyleBackColor = True
        '
        'chkUnit
        '
        Me.chkUnit.AutoSize = True
        Me.chkUnit.ForeColor = System.Drawing.Color.Red
        Me.chkUnit.Location = New System.Drawing.Point(196, 223)
        Me.chkUnit.Name = "chkUnit"
        Me.chkUnit.Size = New System.Drawing.Size(64, 20)
        Me.chkUnit.TabIndex = 575
        Me.chkUnit.Text = "Show"
        Me.chkUnit.UseVisualStyleBackColor = True
        '
        'chkStopUnit
        '
        Me.chkStopUnit.AutoSize = True
        Me.chkStopUnit.ForeColor = System.Drawing.Color.Red
        Me.chkStopUnit.Location = New System.Drawing.Point(284, 223)
        Me.chkStopUnit.Name = "chkStopUnit"
        Me.chkStopUnit.Size = New System.Drawing.Size(108, 20)
        Me.chkStopUnit.TabIndex = 574
        Me.chkStopUnit.Text = "Cursor Stop"
        Me.chkStopUnit.UseVisualStyleBackColor = True
        '
        'chkShowNameToPrint
        '
        Me.chkShowNameToPrint.AutoSize = True
        Me.chkShowNameToPrint.ForeColor = System.Drawing.Color.Red
        Me.chkShowNameToPrint.Location = New System.Drawing.Point(196, 223)
        Me.chkShowNameToPrint.Name = "chkShowNameToPrint"
        Me.chkShowNameToPrint.Size = New System.Drawing.Size(64, 20)
        Me.chkShowNameToPrint.TabIndex = 573
        Me.chkShowNameToPrint.Text = "Show"
        Me.chkShowNameToPrint.UseVisualStyleBackColor = True
        '
        'chkStopGroup
        '
        Me.chkStopGroup.AutoSize = True
        Me.chkStopGroup.ForeColor = System.Drawing.Color.Red
        Me.chkStopGroup.Location = New System.Drawing.Point(284, 179)
        Me.chkStopGroup.Name = "chkStopGroup"
        Me.chkStopGroup.Size = New System.Drawing.Size(108, 20)
        Me.chkStopGroup.TabIndex = 572
        Me.chkStopGroup.Text = "Cursor Stop"
        Me.chkStopGroup.UseVisualStyleBackColor = True
        '
        'chkGroup
        '
        Me.chkGroup.AutoSize = True
        Me.chkGroup.ForeColor = System.Drawing.Color.Red
        Me.chkGroup.Location = New System.Drawing.Point(196, 179)
        Me.chkGroup.Name = "chkGroup"
        Me.chkGroup.Size = New System.Drawing.Size(64, 20)
        Me.chkGroup.TabIndex = 571
        Me.chkGroup.Text = "Show"
        Me.chkGroup.UseVisualStyleBackColor = True
        '
        'chkStopCode
        '
        Me.chkStopCode.AutoSize = True
        Me.chkStopCode.ForeColor = System.Drawing.Color.Red
        Me.chkStopCode.Location = New System.Drawing.Point(284, 157)
        Me.chkStopCode.Name = "chkStopCode"
        Me.chkStopCode.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCode.TabIndex = 570
        Me.chkStopCode.Text = "Cursor Stop"
        Me.chkStopCode.UseVisualStyleBackColor = True
        '
        'chkCode
        '
        Me.chkCode.AutoSize = True
        Me.chkCode.ForeColor = System.Drawing.Color.Red
        Me.chkCode.Location = New System.Drawing.Point(196, 157)
        Me.chkCode.Name = "chkCode"
        Me.chkCode.Size = New System.Drawing.Size(64, 20)
        Me.chkCode.TabIndex = 569
        Me.chkCode.Text = "Show"
        Me.chkCode.UseVisualStyleBackColor = True
        '
        'chkStopStatus
        '
        Me.chkStopStatus.AutoSize = True
        Me.chkStopStatus.ForeColor = System.Drawing.Color.Red
        Me.chkStopStatus.Location = New System.Drawing.Point(284, 135)
        Me.chkStopStatus.Name = "chkStopStatus"
        Me.chkStopStatus.Size = New System.Drawing.Size(108, 20)
        Me.chkStopStatus.TabIndex = 568
        Me.chkStopStatus.Text = "Cursor Stop"
        Me.chkStopStatus.UseVisualStyleBackColor = True
        '
        'chkStatus
        '
        Me.chkStatus.AutoSize = True
        Me.chkStatus.ForeColor = System.Drawing.Color.Red
        Me.chkStatus.Location = New System.Drawing.Point(196, 135)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Size = New System.Drawing.Size(64, 20)
        Me.chkStatus.TabIndex = 567
        Me.chkStatus.Text = "Show"
        Me.chkStatus.UseVisualStyleBackColor = True
        '
        'chkStopMinQty
        '
        Me.chkStopMinQty.AutoSize = True
        Me.chkStopMinQty.ForeColor = System.Drawing.Color.Red
        Me.chkStopMinQty.Location = New System.Drawing.Point(284, 113)
        Me.chkStopMinQty.Name = "chkStopMinQty"
        Me.chkStopMinQty.Size = New System.Drawing.Size(108, 20)
        Me.chkStopMinQty.TabIndex = 566
        Me.chkStopMinQty.Text = "Cursor Stop"
        Me.chkStopMinQty.UseVisualStyleBackColor = True
        '
        'chkMinQty
        '
        Me.chkMinQty.AutoSize = True
        Me.chkMinQty.ForeColor = System.Drawing.Color.Red
        Me.chkMinQty.Location = New System.Drawing.Point(196, 113)
        Me.chkMinQty.Name = "chkMinQty"
        Me.chkMinQty.Size = New System.Drawing.Size(64, 20)
        Me.chkMinQty.TabIndex = 565
        Me.chkMinQty.Text = "Show"
        Me.chkMinQty.UseVisualStyleBackColor = True
        '
        'chkStopCBPack
        '
        Me.chkStopCBPack.AutoSize = True
        Me.chkStopCBPack.ForeColor = System.Drawing.Color.Red
        Me.chkStopCBPack.Location = New System.Drawing.Point(284, 91)
        Me.chkStopCBPack.Name = "chkStopCBPack"
        Me.chkStopCBPack.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCBPack.TabIndex = 564
        Me.chkStopCBPack.Text = "Cursor Stop"
        Me.chkStopCBPack.UseVisualStyleBackColor = True
        '
        'chkCBPack
        '
        Me.chkCBPack.AutoSize = True
        Me.chkCBPack.ForeColor = System.Drawing.Color.Red
        Me.chkCBPack.Location = New System.Drawing.Point(196, 91)
        Me.chkCBPack.Name = "chkCBPack"
        Me.chkCBPack.Size = New System.Drawing.Size(64, 20)
        Me.chkCBPack.TabIndex = 563
        Me.chkCBPack.Text = "Show"
        Me.chkCBPack.UseVisualStyleBackColor = True
        '
        'chkStopPurchaseVAT
        '
        Me.chkStopPurchaseVAT.AutoSize = True
        Me.chkStopPurchaseVAT.ForeColor = System.Drawing.Color.Red
        Me.chkStopPurchaseVAT.Location = New System.Drawing.Point(284, 69)
        Me.chkStopPurchaseVAT.Name = "chkStopPurchaseVAT"
        Me.chkStopPurchaseVAT.Size = New System.Drawing.Size(108, 20)
        Me.chkStopPurchaseVAT.TabIndex = 562
        Me.chkStopPurchaseVAT.Text = "Cursor Stop"
        Me.chkStopPurchaseVAT.UseVisualStyleBackColor = True
        '
        'chkPurchaseVAT
        '
        Me.chkPurchaseVAT.AutoSize = True
        Me.chkPurchaseVAT.ForeColor = System.Drawing.Color.Red
        Me.chkPurchaseVAT.Location = New System.Drawing.Point(196, 69)
        Me.chkPurchaseVAT.Name = "chkPurchaseVAT"
        Me.chkPurchaseVAT.Size = New System.Drawing.Size(64, 20)
        Me.chkPurchaseVAT.TabIndex = 561
        Me.chkPurchaseVAT.Text = "Show"
        Me.chkPurchaseVAT.UseVisualStyleBackColor = True
        '
        'chkStopSalesVAT
        '
        Me.chkStopSalesVAT.AutoSize = True
        Me.chkStopSalesVAT.ForeColor = System.Drawing.Color.Red
        Me.chkStopSalesVAT.Location = New System.Drawing.Point(284, 47)
        Me.chkStopSalesVAT.Name = "chkStopSalesVAT"
        Me.chkStopSalesVAT.Size = New System.Drawing.Size(108, 20)
        Me.chkStopSalesVAT.TabIndex = 560
        Me.chkStopSalesVAT.Text = "Cursor Stop"
        Me.chkStopSalesVAT.UseVisualStyleBackColor = True
        '
        'chkSalesVAT
        '
        Me.chkSalesVAT.AutoSize = True
        Me.chkSalesVAT.ForeColor = System.Drawing.Color.Red
        Me.chkSalesVAT.Location = New System.Drawing.Point(196, 47)
        Me.chkSalesVAT.Name = "chkSalesVAT"
        Me.chkSalesVAT.Size = New System.Drawing.Size(64, 20)
        Me.chkSalesVAT.TabIndex = 559
        Me.chkSalesVAT.Text = "Show"
        Me.chkSalesVAT.UseVisualStyleBackColor = True
        '
        'chkStopProductName
        '
        Me.chkStopProductName.AutoSize = True
        Me.chkStopProductName.ForeColor = System.Drawing.Color.Red
        Me.chkStopProductName.Location = New System.Drawing.Point(284, 25)
        Me.chkStopProductName.Name = "chkStopProductName"
        Me.chkStopProductName.Size = New System.Drawing.Size(108, 20)
        Me.chkStopProductName.TabIndex = 558
        Me.chkStopProductName.Text = "Cursor Stop"
        Me.chkStopProductName.UseVisualStyleBackColor = True
        '
        'chkProductName
        '
        Me.chkProductName.AutoSize = True
        Me.chkProductName.ForeColor = System.Drawing.Color.Red
        Me.chkProductName.Location = New System.Drawing.Point(196, 25)
        Me.chkProductName.Name = "chkProductName"
        Me.chkProductName.Size = New System.Drawing.Size(64, 20)
        Me.chkProductName.TabIndex = 557
        Me.chkProductName.Text = "Show"
        Me.chkProductName.UseVisualStyleBackColor = True
        '
        'chkStopCompany
        '
        Me.chkStopCompany.AutoSize = True
        Me.chkStopCompany.ForeColor = System.Drawing.Color.Red
        Me.chkStopCompany.Location = New System.Drawing.Point(284, 3)
        Me.chkStopCompany.Name = "chkStopCompany"
        Me.chkStopCompany.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCompany.TabIndex = 556
        Me.chkStopCompany.Text = "Cursor Stop"
        Me.chkStopCompany.UseVisualStyleBackColor = True
        '
        'chkCompany
        '
        Me.chkCompany.AutoSize = True
        Me.chkCompany.ForeColor = System.Drawing.Color.Red
        Me.chkCompany.Location = New System.Drawing.Point(196, 3)
        Me.chkCompany.Name = "chkCompany"
        Me.chkCompany.Size = New System.Drawing.Size(64, 20)
        Me.chkCompany.TabIndex = 555
        Me.chkCompany.Text = "Show"
        Me.chkCompany.UseVisualStyleBackColor = True
        '
        'txtMaxQty
        '
        Me.txtMaxQty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMaxQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMaxQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMaxQty.Location = New System.Drawing.Point(417, 353)
        Me.txtMaxQty.MaxLength = 100
        Me.txtMaxQty.Name = "txtMaxQty"
        Me.txtMaxQty.Size = New System.Drawing.Size(159, 24)
        Me.txtMaxQty.TabIndex = 554
        Me.txtMaxQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtHighlight
        '
        Me.txtHighlight.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtHighlight.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHighlight.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHighlight.Location = New System.Drawing.Point(417, 287)
        Me.txtHighlight.MaxLength = 100
        Me.txtHighlight.Name = "txtHighlight"
        Me.txtHighlight.Size = New System.Drawing.Size(159, 24)
        Me.txtHighlight.TabIndex = 553
        Me.txtHighlight.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRackNo
        '
        Me.txtRackNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRackNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRackNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRackNo.Location = New System.Drawing.Point(417, 265)
        Me.txtRackNo.MaxLength = 100
        Me.txtRackNo.Name = "txtRackNo"
        Me.txtRackNo.Size = New System.Drawing.Size(159, 24)
        Me.txtRackNo.TabIndex = 552
        Me.txtRackNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPacking
        '
        Me.txtPacking.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPacking.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPacking.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPacking.Location = New System.Drawing.Point(417, 243)
        Me.txtPacking.MaxLength = 100
        Me.txtPacking.Name = "txtPacking"
        Me.txtPacking.Size = New System.Drawing.Size(159, 24)
        Me.txtPacking.TabIndex = 551
        Me.txtPacking.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtGroup
        '
        Me.txtGroup.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGroup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroup.Location = New System.Drawing.Point(417, 177)
        Me.txtGroup.MaxLength = 100
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(159, 24)
        Me.txtGroup.TabIndex = 550
        Me.txtGroup.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = New System.Drawing.Point(417, 133)
        Me.txtStatus.MaxLength = 100
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(159, 24)
        Me.txtStatus.TabIndex = 549
        Me.txtStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCBPack
        '
        Me.txtCBPack.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCBPack.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCBPack.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCBPack.Location = New System.Drawing.Point(417, 89)
        Me.txtCBPack.Name = "txtCBPack"
        Me.txtCBPack.Size = New System.Drawing.Size(159, 24)
        Me.txtCBPack.TabIndex = 168
        Me.txtCBPack.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label32.Location = New System.Drawing.Point(38, 91)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(72, 16)
        Me.Label32.TabIndex = 167
        Me.Label32.Text = "C/B Pack"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label31.Location = New System.Drawing.Point(38, 355)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(99, 16)
        Me.Label31.TabIndex = 165
        Me.Label31.Text = "Maximum Qty"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(38, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(51, 16)
        Me.Label7.TabIndex = 99
        Me.Label7.Text = "Status"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label33.Location = New System.Drawing.Point(38, 157)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(45, 16)
        Me.Label33.TabIndex = 547
        Me.Label33.Text = "Code"
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(417, 155)
        Me.txtCode.MaxLength = 100
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(159, 24)
        Me.txtCode.TabIndex = 548
        Me.txtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(38, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 16)
        Me.Label22.TabIndex = 114
        Me.Label22.Text = "Company"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.Location = New System.Drawing.Point(38, 69)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(107, 16)
        Me.Label16.TabIndex = 107
        Me.Label16.Text = "Purchase VAT"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(38, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 16)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "Group"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(38, 113)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(95, 16)
        Me.Label13.TabIndex = 104
        Me.Label13.Text = "Minimum Qty"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label21.Location = New System.Drawing.Point(38, 267)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(68, 16)
        Me.Label21.TabIndex = 158
        Me.Label21.Text = "Rack No"
        '
        'txtUnit
        '
        Me.txtUnit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtUnit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnit.Location = New System.Drawing.Point(417, 221)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.Size = New System.Drawing.Size(159, 24)
        Me.txtUnit.TabIndex = 120
        Me.txtUnit.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinMarzine
        '
        Me.txtMinMarzine.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMinMarzine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinMarzine.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinMarzine.Location = New System.Drawing.Point(417, 375)
        Me.txtMinMarzine.Name = "txtMinMarzine"
        Me.txtMinMarzine.Size = New System.Drawing.Size(159, 24)
        Me.txtMinMarzine.TabIndex = 145
        Me.txtMinMarzine.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label44.Location = New System.Drawing.Point(39, 377)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(126, 16)
        Me.Label44.TabIndex = 144
        Me.Label44.Text = "Minimum Marzine"
        '
        'txtSalesVAT
        '
        Me.txtSalesVAT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSalesVAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSalesVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesVAT.Location = New System.Drawing.Point(417, 45)
        Me.txtSalesVAT.Name = "txtSalesVAT"
        Me.txtSalesVAT.Size = New System.Drawing.Size(159, 24)
        Me.txtSalesVAT.TabIndex = 141
        Me.txtSalesVAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label42.Location = New System.Drawing.Point(38, 47)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(82, 16)
        Me.Label42.TabIndex = 140
        Me.Label42.Text = "Sales VAT"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(38, 245)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(64, 16)
        Me.Label9.TabIndex = 130
        Me.Label9.Text = "Packing"
        '
        'txtDiscAllow
        '
        Me.txtDiscAllow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiscAllow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDiscAllow.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscAllow.Location = New System.Drawing.Point(417, 331)
        Me.txtDiscAllow.Name = "txtDiscAllow"
        Me.txtDiscAllow.Size = New System.Drawing.Size(159, 24)
        Me.txtDiscAllow.TabIndex = 125
        Me.txtDiscAllow.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAllowInInv
        '
        Me.txtAllowInInv.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAllowInInv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAllowInInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAllowInInv.Location = New System.Drawing.Point(417, 309)
        Me.txtAllowInInv.Name = "txtAllowInInv"
        Me.txtAllowInInv.Size = New System.Drawing.Size(159, 24)
        Me.txtAllowInInv.TabIndex = 124
        Me.txtAllowInInv.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPurchaseVAT
        '
        Me.txtPurchaseVAT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPurchaseVAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPurchaseVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchaseVAT.Location = New System.Drawing.Point(417, 67)
        Me.txtPurchaseVAT.MaxLength = 100
        Me.txtPurchaseVAT.Name = "txtPurchaseVAT"
        Me.txtPurchaseVAT.Size = New System.Drawing.Size(159, 24)
        Me.txtPurchaseVAT.TabIndex = 123
        Me.txtPurchaseVAT.Text = "99999999999"
        Me.txtPurchaseVAT.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMinQty
        '
        Me.txtMinQty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMinQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMinQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMinQty.Location = New System.Drawing.Point(417, 111)
        Me.txtMinQty.Name = "txtMinQty"
        Me.txtMinQty.Size = New System.Drawing.Size(159, 24)
        Me.txtMinQty.TabIndex = 122
        Me.txtMinQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(38, 289)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(69, 16)
        Me.Label8.TabIndex = 120
        Me.Label8.Text = "Highlight"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(38, 223)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 16)
        Me.Label11.TabIndex = 102
        Me.Label11.Text = "Unit"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label14.Location = New System.Drawing.Point(38, 311)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(85, 16)
        Me.Label14.TabIndex = 105
        Me.Label14.Text = "Allow in Inv"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label20.Location = New System.Drawing.Point(38, 333)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(109, 16)
        Me.Label20.TabIndex = 111
        Me.Label20.Text = "Discount Allow"
        '
        'txtCompany
        '
        Me.txtCompany.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompany.Location = New System.Drawing.Point(417, 1)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(159, 24)
        Me.txtCompany.TabIndex = 128
        Me.txtCompany.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label17.Location = New System.Drawing.Point(38, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(106, 16)
        Me.Label17.TabIndex = 108
        Me.Label17.Text = "Product Name"
        '
        'txtProductName
        '
        Me.txtProductName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtProductName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProductName.Location = New System.Drawing.Point(417, 23)
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Size = New System.Drawing.Size(159, 24)
        Me.txtProductName.TabIndex = 131
        Me.txtProductName.Text = "9000012345"
        Me.txtProductName.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkCST
        '
        Me.chkCST.AutoSize = True
        Me.chkCST.ForeColor = System.Drawing.Color.Red
        Me.chkCST.Location = New System.Drawing.Point(196, 473)
        Me.chkCST.Name = "chkCST"
        Me.chkCST.Size = New System.Drawing.Size(64, 20)
        Me.chkCST.TabIndex = 639
        Me.chkCST.Text = "Show"
        Me.chkCST.UseVisualStyleBackColor = True
        Me.chkCST.Visible = False
        '
        'chkStopGodown
        '
        Me.chkStopGodown.AutoSize = True
        Me.chkStopGodown.ForeColor = System.Drawing.Color.Red
        Me.chkStopGodown.Location = New System.Drawing.Point(284, 450)
        Me.chkStopGodown.Name = "chkStopGodown"
        Me.chkStopGodown.Size = New System.Drawing.Size(108, 20)
        Me.chkStopGodown.TabIndex = 632
        Me.chkStopGodown.Text = "Cursor Stop"
        Me.chkStopGodown.UseVisualStyleBackColor = True
        '
        'chkGodown
        '
        Me.chkGodown.AutoSize = True
        Me.chkGodown.ForeColor = System.Drawing.Color.Red
        Me.chkGodown.Location = New System.Drawing.Point(196, 450)
        Me.chkGodown.Name = "chkGodown"
        Me.chkGodown.Size = New System.Drawing.Size(64, 20)
        Me.chkGodown.TabIndex = 631
        Me.chkGodown.Text = "Show"
        Me.chkGodown.UseVisualStyleBackColor = True
        '
        'chkStopSurcharge
        '
        Me.chkStopSurcharge.AutoSize = True
        Me.chkStopSurcharge.ForeColor = System.Drawing.Color.Red
        Me.chkStopSurcharge.Location = New System.Drawing.Point(284, 517)
        Me.chkStopSurcharge.Name = "chkStopSurcharge"
        Me.chkStopSurcharge.Size = New System.Drawing.Size(108, 20)
        Me.chkStopSurcharge.TabIndex = 630
        Me.chkStopSurcharge.Text = "Cursor Stop"
        Me.chkStopSurcharge.UseVisualStyleBackColor = True
        Me.chkStopSurcharge.Visible = False
        '
        'chkSurcharge
        '
        Me.chkSurcharge.AutoSize = True
        Me.chkSurcharge.ForeColor = System.Drawing.Color.Red
        Me.chkSurcharge.Location = New System.Drawing.Point(196, 517)
        Me.chkSurcharge.Name = "chkSurcharge"
        Me.chkSurcharge.Size = New System.Drawing.Size(64, 20)
        Me.chkSurcharge.TabIndex = 629
        Me.chkSurcharge.Text = "Show"
        Me.chkSurcharge.UseVisualStyleBackColor = True
        Me.chkSurcharge.Visible = False
        '
        'chkStopExice
        '
        Me.chkStopExice.AutoSize = True
        Me.chkStopExice.ForeColor = System.Drawing.Color.Red
        Me.chkStopExice.Location = New System.Drawing.Point(284, 495)
        Me.chkStopExice.Name = "chkStopExice"
        Me.chkStopExice.Size = New System.Drawing.Size(108, 20)
        Me.chkStopExice.TabIndex = 628
        Me.chkStopExice.Text = "Cursor Stop"
        Me.chkStopExice.UseVisualStyleBackColor = True
        Me.chkStopExice.Visible = False
        '
        'chkExice
        '
        Me.chkExice.AutoSize = True
        Me.chkExice.ForeColor = System.Drawing.Color.Red
        Me.chkExice.Location = New System.Drawing.Point(196, 495)
        Me.chkExice.Name = "chkExice"
        Me.chkExice.Size = New System.Drawing.Size(64, 20)
        Me.chkExice.TabIndex = 627
        Me.chkExice.Text = "Show"
        Me.chkExice.UseVisualStyleBackColor = True
        Me.chkExice.Visible = False
        '
        'chkStopCST
        '
        Me.chkStopCST.AutoSize = True
        Me.chkStopCST.ForeColor = System.Drawing.Color.Red
        Me.chkStopCST.Location = New System.Drawing.Point(284, 473)
        Me.chkStopCST.Name = "chkStopCST"
        Me.chkStopCST.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCST.TabIndex = 626
        Me.chkStopCST.Text = "Cursor Stop"
        Me.chkStopCST.UseVisualStyleBackColor = True
        Me.chkStopCST.Visible = False
        '
        'chkSalesRateC
        '
        Me.chkSalesRateC.AutoSize = True
        Me.chkSalesRateC.ForeColor = System.Drawing.Color.Red
        Me.chkSalesRateC.Location = New System.Drawing.Point(196, 360)
        Me.chkSalesRateC.Name = "chkSalesRateC"
        Me.chkSalesRateC.Size = New System.Drawing.Size(64, 20)
        Me.chkSalesRateC.TabIndex = 625
        Me.chkSalesRateC.Text = "Show"
        Me.chkSalesRateC.UseVisualStyleBackColor = True
        '
        'chkStopSalesRateC
        '
        Me.chkStopSalesRateC.AutoSize = True
        Me.chkStopSalesRateC.ForeColor = System.Drawing.Color.Red
        Me.chkStopSalesRateC.Location = New System.Drawing.Point(284, 360)
        Me.chkStopSalesRateC.Name = "chkStopSalesRateC"
        Me.chkStopSalesRateC.Size = New System.Drawing.Size(108, 20)
        Me.chkStopSalesRateC.TabIndex = 624
        Me.chkStopSalesRateC.Text = "Cursor Stop"
        Me.chkStopSalesRateC.UseVisualStyleBackColor = True
        '
        'chkSalesRateB
        '
        Me.chkSalesRateB.AutoSize = True
        Me.chkSalesRateB.ForeColor = System.Drawing.Color.Red
        Me.chkSalesRateB.Location = New System.Drawing.Point(196, 338)
        Me.chkSalesRateB.Name = "chkSalesRateB"
        Me.chkSalesRateB.Size = New System.Drawing.Size(64, 20)
        Me.chkSalesRateB.TabIndex = 623
        Me.chkSalesRateB.Text = "Show"
        Me.chkSalesRateB.UseVisualStyleBackColor = True
        '
        'chkStopSalesRateB
        '
        Me.chkStopSalesRateB.AutoSize = True
        Me.chkStopSalesRateB.ForeColor = System.Drawing.Color.Red
        Me.chkStopSalesRateB.Location = New System.Drawing.Point(284, 338)
        Me.chkStopSalesRateB.Name = "chkStopSalesRateB"
        Me.chkStopSalesRateB.Size = New System.Drawing.Size(108, 20)
        Me.chkStopSalesRateB.TabIndex = 622
        Me.chkStopSalesRateB.Text = "Cursor Stop"
        Me.chkStopSalesRateB.UseVisualStyleBackColor = True
        '
        'chkSalesRateA
        '
        Me.chkSalesRateA.AutoSize = True
        Me.chkSalesRateA.ForeColor = System.Drawing.Color.Red
        Me.chkSalesRateA.Location = New System.Drawing.Point(196, 316)
        Me.chkSalesRateA.Name = "chkSalesRateA"
        Me.chkSalesRateA.Size = New System.Drawing.Size(64, 20)
        Me.chkSalesRateA.TabIndex = 621
        Me.chkSalesRateA.Text = "Show"
        Me.chkSalesRateA.UseVisualStyleBackColor = True
        '
        'chkStopSalesRateA
        '
        Me.chkStopSalesRateA.AutoSize = True
        Me.chkStopSalesRateA.ForeColor = System.Drawing.Color.Red
        Me.chkStopSalesRateA.Location = New System.Drawing.Point(284, 316)
        Me.chkStopSalesRateA.Name = "chkStopSalesRateA"
        Me.chkStopSalesRateA.Size = New System.Drawing.Size(108, 20)
        Me.chkStopSalesRateA.TabIndex = 620
        Me.chkStopSalesRateA.Text = "Cursor Stop"
        Me.chkStopSalesRateA.UseVisualStyleBackColor = True
        '
        'txtSurcharge
        '
        Me.txtSurcharge.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSurcharge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurcharge.Location = New System.Drawing.Point(417, 515)
        Me.txtSurcharge.MaxLength = 100
        Me.txtSurcharge.Name = "txtSurcharge"
        Me.txtSurcharge.Size = New System.Drawing.Size(159, 24)
        Me.txtSurcharge.TabIndex = 619
        Me.txtSurcharge.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtSurcharge.Visible = False
        '
        'txtSalesRateC
        '
        Me.txtSalesRateC.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSalesRateC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSalesRateC.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesRateC.Location = New System.Drawing.Point(417, 358)
        Me.txtSalesRateC.MaxLength = 100
        Me.txtSalesRateC.Name = "txtSalesRateC"
        Me.txtSalesRateC.Size = New System.Drawing.Size(159, 24)
        Me.txtSalesRateC.TabIndex = 618
        Me.txtSalesRateC.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSalesRateB
        '
        Me.txtSalesRateB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSalesRateB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSalesRateB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesRateB.Location = New System.Drawing.Point(417, 336)
        Me.txtSalesRateB.MaxLength = 100
        Me.txtSalesRateB.Name = "txtSalesRateB"
        Me.txtSalesRateB.Size = New System.Drawing.Size(159, 24)
        Me.txtSalesRateB.TabIndex = 617
        Me.txtSalesRateB.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtSalesRateA
        '
        Me.txtSalesRateA.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSalesRateA.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSalesRateA.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesRateA.Location = New System.Drawing.Point(417, 314)
        Me.txtSalesRateA.MaxLength = 100
        Me.txtSalesRateA.Name = "txtSalesRateA"
        Me.txtSalesRateA.Size = New System.Drawing.Size(159, 24)
        Me.txtSalesRateA.TabIndex = 616
        Me.txtSalesRateA.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Green
        Me.Label2.Location = New System.Drawing.Point(38, 517)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 16)
        Me.Label2.TabIndex = 615
        Me.Label2.Text = "Surcharge"
        Me.Label2.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Green
        Me.Label4.Location = New System.Drawing.Point(38, 338)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(108, 16)
        Me.Label4.TabIndex = 614
        Me.Label4.Text = "Sales Rate - B"
        '
        'txtGodown
        '
        Me.txtGodown.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGodown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGodown.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGodown.Location = New System.Drawing.Point(417, 448)
        Me.txtGodown.Name = "txtGodown"
        Me.txtGodown.Size = New System.Drawing.Size(159, 24)
        Me.txtGodown.TabIndex = 609
        Me.txtGodown.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Green
        Me.Label10.Location = New System.Drawing.Point(39, 450)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 16)
        Me.Label10.TabIndex = 608
        Me.Label10.Text = "Godown"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Green
        Me.Label15.Location = New System.Drawing.Point(38, 316)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(108, 16)
        Me.Label15.TabIndex = 605
        Me.Label15.Text = "Sales Rate - A"
        '
        'txtExice
        '
        Me.txtExice.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtExice.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExice.Location = New System.Drawing.Point(417, 493)
        Me.txtExice.Name = "txtExice"
        Me.txtExice.Size = New System.Drawing.Size(159, 24)
        Me.txtExice.TabIndex = 604
        Me.txtExice.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtExice.Visible = False
        '
        'txtCST
        '
        Me.txtCST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCST.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCST.Location = New System.Drawing.Point(417, 471)
        Me.txtCST.Name = "txtCST"
        Me.txtCST.Size = New System.Drawing.Size(159, 24)
        Me.txtCST.TabIndex = 603
        Me.txtCST.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtCST.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Green
        Me.Label18.Location = New System.Drawing.Point(38, 360)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(108, 16)
        Me.Label18.TabIndex = 602
        Me.Label18.Text = "Sales Rate - C"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Green
        Me.Label19.Location = New System.Drawing.Point(38, 473)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(50, 16)
        Me.Label19.TabIndex = 600
        Me.Label19.Text = "C.S.T."
        Me.Label19.Visible = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.Color.Green
        Me.Label23.Location = New System.Drawing.Point(38, 495)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(46, 16)
        Me.Label23.TabIndex = 601
        Me.Label23.Text = "Exice"
        Me.Label23.Visible = False
        '
        'chkStopEXP
        '
        Me.chkStopEXP.AutoSize = True
        Me.chkStopEXP.ForeColor = System.Drawing.Color.Red
        Me.chkStopEXP.Location = New System.Drawing.Point(284, 273)
        Me.chkStopEXP.Name = "chkStopEXP"
        Me.chkStopEXP.Size = New System.Drawing.Size(108, 20)
        Me.chkStopEXP.TabIndex = 594
        Me.chkStopEXP.Text = "Cursor Stop"
        Me.chkStopEXP.UseVisualStyleBackColor = True
        '
        'chkEXP
        '
        Me.chkEXP.AutoSize = True
        Me.chkEXP.ForeColor = System.Drawing.Color.Red
        Me.chkEXP.Location = New System.Drawing.Point(196, 273)
        Me.chkEXP.Name = "chkEXP"
        Me.chkEXP.Size = New System.Drawing.Size(64, 20)
        Me.chkEXP.TabIndex = 593
        Me.chkEXP.Text = "Show"
        Me.chkEXP.UseVisualStyleBackColor = True
        '
        'chkStopBatchNo2
        '
        Me.chkStopBatchNo2.AutoSize = True
        Me.chkStopBatchNo2.ForeColor = System.Drawing.Color.Red
        Me.chkStopBatchNo2.Location = New System.Drawing.Point(284, 251)
        Me.chkStopBatchNo2.Name = "chkStopBatchNo2"
        Me.chkStopBatchNo2.Size = New System.Drawing.Size(108, 20)
        Me.chkStopBatchNo2.TabIndex = 592
        Me.chkStopBatchNo2.Text = "Cursor Stop"
        Me.chkStopBatchNo2.UseVisualStyleBackColor = True
        '
        'chkBatchNo2
        '
        Me.chkBatchNo2.AutoSize = True
        Me.chkBatchNo2.ForeColor = System.Drawing.Color.Red
        Me.chkBatchNo2.Location = New System.Drawing.Point(196, 251)
        Me.chkBatchNo2.Name = "chkBatchNo2"
        Me.chkBatchNo2.Size = New System.Drawing.Size(64, 20)
        Me.chkBatchNo2.TabIndex = 591
        Me.chkBatchNo2.Text = "Show"
        Me.chkBatchNo2.UseVisualStyleBackColor = True
        '
        'chkStopBatchNo1
        '
        Me.chkStopBatchNo1.AutoSize = True
        Me.chkStopBatchNo1.ForeColor = System.Drawing.Color.Red
        Me.chkStopBatchNo1.Location = New System.Drawing.Point(284, 229)
        Me.chkStopBatchNo1.Name = "chkStopBatchNo1"
        Me.chkStopBatchNo1.Size = New System.Drawing.Size(108, 20)
        Me.chkStopBatchNo1.TabIndex = 590
        Me.chkStopBatchNo1.Text = "Cursor Stop"
        Me.chkStopBatchNo1.UseVisualStyleBackColor = True
        '
        'chkBatchNo1
        '
        Me.chkBatchNo1.AutoSize = True
        Me.chkBatchNo1.ForeColor = System.Drawing.Color.Red
        Me.chkBatchNo1.Location = New System.Drawing.Point(196, 229)
        Me.chkBatchNo1.Name = "chkBatchNo1"
        Me.chkBatchNo1.Size = New System.Drawing.Size(64, 20)
        Me.chkBatchNo1.TabIndex = 589
        Me.chkBatchNo1.Text = "Show"
        Me.chkBatchNo1.UseVisualStyleBackColor = True
        '
        'txtEXP
        '
        Me.txtEXP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtEXP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEXP.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEXP.Location = New System.Drawing.Point(417, 271)
        Me.txtEXP.MaxLength = 100
        Me.txtEXP.Name = "txtEXP"
        Me.txtEXP.Size = New System.Drawing.Size(159, 24)
        Me.txtEXP.TabIndex = 149
        Me.txtEXP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Green
        Me.Label46.Location = New System.Drawing.Point(39, 273)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(51, 16)
        Me.Label46.TabIndex = 148
        Me.Label46.Text = "Expiry"
        '
        'txtBatchNo2
        '
        Me.txtBatchNo2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBatchNo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBatchNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatchNo2.Location = New System.Drawing.Point(417, 249)
        Me.txtBatchNo2.Name = "txtBatchNo2"
        Me.txtBatchNo2.Size = New System.Drawing.Size(159, 24)
        Me.txtBatchNo2.TabIndex = 147
        Me.txtBatchNo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Green
        Me.Label45.Location = New System.Drawing.Point(39, 251)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(96, 16)
        Me.Label45.TabIndex = 146
        Me.Label45.Text = "Batch No. - 2"
        '
        'txtBatchNo1
        '
        Me.txtBatchNo1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBatchNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBatchNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatchNo1.Location = New System.Drawing.Point(417, 227)
        Me.txtBatchNo1.Name = "txtBatchNo1"
        Me.txtBatchNo1.Size = New System.Drawing.Size(159, 24)
        Me.txtBatchNo1.TabIndex = 143
        Me.txtBatchNo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Green
        Me.Label43.Location = New System.Drawing.Point(39, 229)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(96, 16)
        Me.Label43.TabIndex = 142
        Me.Label43.Text = "Batch No. - 1"
        '
        'cmdSave
        '
        Me.cmdSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(749, 12)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(120, 27)
        Me.cmdSave.TabIndex = 166
        Me.cmdSave.Text = "&Save && Exit"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'lblPage
        '
        Me.lblPage.AutoSize = True
        Me.lblPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage.ForeColor = System.Drawing.Color.Green
        Me.lblPage.Location = New System.Drawing.Point(631, 22)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(85, 16)
        Me.lblPage.TabIndex = 603
        Me.lblPage.Text = "Page No. 2"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkStopCess2)
        Me.Panel2.Controls.Add(Me.chkShowCess2)
        Me.Panel2.Controls.Add(Me.txtCess2)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.chkShowOpeningDate2)
        Me.Panel2.Controls.Add(Me.chkStopOpeningDate2)
        Me.Panel2.Controls.Add(Me.chkShowOpeningQty)
        Me.Panel2.Controls.Add(Me.chkStopOpeningQty)
        Me.Panel2.Controls.Add(Me.chkShowPurchaseRate)
        Me.Panel2.Controls.Add(Me.chkStopPurchaseRate)
        Me.Panel2.Controls.Add(Me.txtOpeningDate2)
        Me.Panel2.Controls.Add(Me.txtOpeningQty)
        Me.Panel2.Controls.Add(Me.txtPurchaseRate)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.chkStopMRP)
        Me.Panel2.Controls.Add(Me.chkShowMRP)
        Me.Panel2.Controls.Add(Me.Label12)
        Me.Panel2.Controls.Add(Me.txtMRP)
        Me.Panel2.Controls.Add(Me.chkCST)
        Me.Panel2.Controls.Add(Me.chkStopGodown)
        Me.Panel2.Controls.Add(Me.chkGodown)
        Me.Panel2.Controls.Add(Me.chkStopSurcharge)
        Me.Panel2.Controls.Add(Me.chkSurcharge)
        Me.Panel2.Controls.Add(Me.chkStopExice)
        Me.Panel2.Controls.Add(Me.chkExice)
        Me.Panel2.Controls.Add(Me.chkStopCST)
        Me.Panel2.Controls.Add(Me.chkSalesRateC)
        Me.Panel2.Controls.Add(Me.chkStopSalesRateC)
        Me.Panel2.Controls.Add(Me.chkSalesRateB)
        Me.Panel2.Controls.Add(Me.chkStopSalesRateB)
        Me.Panel2.Controls.Add(Me.chkSalesRateA)
        Me.Panel2.Controls.Add(Me.chkStopSalesRateA)
        Me.Panel2.Controls.Add(Me.txtSurcharge)
        Me.Panel2.Controls.Add(Me.txtSalesRateC)
        Me.Panel2.Controls.Add(Me.txtSalesRateB)
        Me.Panel2.Controls.Add(Me.txtSalesRateA)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.txtGodown)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.txtExice)
        Me.Panel2.Controls.Add(Me.txtCST)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.chkStopOpeningDate)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.chkShowOpeningDate)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.chkStopCategory)
        Me.Panel2.Controls.Add(Me.chkShowCategory)
        Me.Panel2.Controls.Add(Me.chkStopCommodity)
        Me.Panel2.Controls.Add(Me.chkShowCommodity)
        Me.Panel2.Controls.Add(Me.chkStopHSNCode)
        Me.Panel2.Controls.Add(Me.chkShowHSNCode)
        Me.Panel2.Controls.Add(Me.chkStopEXP)
        Me.Panel2.Controls.Add(Me.chkStopCess)
        Me.Panel2.Controls.Add(Me.chkEXP)
        Me.Panel2.Controls.Add(Me.chkShowCess)
        Me.Panel2.Controls.Add(Me.chkStopBatchNo2)
        Me.Panel2.Controls.Add(Me.chkStopGST)
        Me.Panel2.Controls.Add(Me.chkBatchNo2)
        Me.Panel2.Controls.Add(Me.chkShowGST)
        Me.Panel2.Controls.Add(Me.chkStopBatchNo1)
        Me.Panel2.Controls.Add(Me.chkStopProductId)
        Me.Panel2.Controls.Add(Me.chkBatchNo1)
        Me.Panel2.Controls.Add(Me.chkShowProductId)
        Me.Panel2.Controls.Add(Me.txtOpeningDate)
        Me.Panel2.Controls.Add(Me.txtCommodity)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.Label41)
        Me.Panel2.Controls.Add(Me.txtCess)
        Me.Panel2.Controls.Add(Me.Label52)
        Me.Panel2.Controls.Add(Me.txtHSNCode)
        Me.Panel2.Controls.Add(Me.txtCategory)
        Me.Panel2.Controls.Add(Me.txtProductId)
        Me.Panel2.Controls.Add(Me.Label58)
        Me.Panel2.Controls.Add(Me.txtGST)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.txtBatchNo1)
        Me.Panel2.Controls.Add(Me.Label45)
        Me.Panel2.Controls.Add(Me.txtBatchNo2)
        Me.Panel2.Controls.Add(Me.Label46)
        Me.Panel2.Controls.Add(Me.txtEXP)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(196, 56)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(865, 665)
        Me.Panel2.TabIndex = 604
        Me.Panel2.Visible = False
        '
        'chkStopCess2
        '
        Me.chkStopCess2.AutoSize = True
        Me.chkStopCess2.ForeColor = System.Drawing.Color.Red
        Me.chkStopCess2.Location = New System.Drawing.Point(284, 90)
        Me.chkStopCess2.Name = "chkStopCess2"
        Me.chkStopCess2.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCess2.TabIndex = 661
        Me.chkStopCess2.Text = "Cursor Stop"
        Me.chkStopCess2.UseVisualStyleBackColor = True
        '
        'chkShowCess2
        '
        Me.chkShowCess2.AutoSize = True
        Me.chkShowCess2.ForeColor = System.Drawing.Color.Red
        Me.chkShowCess2.Location = New System.Drawing.Point(196, 90)
        Me.chkShowCess2.Name = "chkShowCess2"
        Me.chkShowCess2.Size = New System.Drawing.Size(64, 20)
        Me.chkShowCess2.TabIndex = 660
        Me.chkShowCess2.Text = "Show"
        Me.chkShowCess2.UseVisualStyleBackColor = True
        '
        'txtCess2
        '
        Me.txtCess2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCess2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCess2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCess2.Location = New System.Drawing.Point(417, 88)
        Me.txtCess2.Name = "txtCess2"
        Me.txtCess2.Size = New System.Drawing.Size(159, 24)
        Me.txtCess2.TabIndex = 659
        Me.txtCess2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(38, 90)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(70, 16)
        Me.Label6.TabIndex = 658
        Me.Label6.Text = "Cess Rs."
        '
        'chkShowOpeningDate2
        '
        Me.chkShowOpeningDate2.AutoSize = True
        Me.chkShowOpeningDate2.ForeColor = System.Drawing.Color.Red
        Me.chkShowOpeningDate2.Location = New System.Drawing.Point(196, 427)
        Me.chkShowOpeningDate2.Name = "chkShowOpeningDate2"
        Me.chkShowOpeningDate2.Size = New System.Drawing.Size(64, 20)
        Me.chkShowOpeningDate2.TabIndex = 657
        Me.chkShowOpeningDate2.Text = "Show"
        Me.chkShowOpeningDate2.UseVisualStyleBackColor = True
        '
        'chkStopOpeningDate2
        '
        Me.chkStopOpeningDate2.AutoSize = True
        Me.chkStopOpeningDate2.ForeColor = System.Drawing.Color.Red
        Me.chkStopOpeningDate2.Location = New System.Drawing.Point(284, 427)
        Me.chkStopOpeningDate2.Name = "chkStopOpeningDate2"
        Me.chkStopOpeningDate2.Size = New System.Drawing.Size(108, 20)
        Me.chkStopOpeningDate2.TabIndex = 656
        Me.chkStopOpeningDate2.Text = "Cursor Stop"
        Me.chkStopOpeningDate2.UseVisualStyleBackColor = True
        '
        'chkShowOpeningQty
        '
        Me.chkShowOpeningQty.AutoSize = True
        Me.chkShowOpeningQty.ForeColor = System.Drawing.Color.Red
        Me.chkShowOpeningQty.Location = New System.Drawing.Point(196, 405)
        Me.chkShowOpeningQty.Name = "chkShowOpeningQty"
        Me.chkShowOpeningQty.Size = New System.Drawing.Size(64, 20)
        Me.chkShowOpeningQty.TabIndex = 655
        Me.chkShowOpeningQty.Text = "Show"
        Me.chkShowOpeningQty.UseVisualStyleBackColor = True
        '
        'chkStopOpeningQty
        '
        Me.chkStopOpeningQty.AutoSize = True
        Me.chkStopOpeningQty.ForeColor = System.Drawing.Color.Red
        Me.chkStopOpeningQty.Location = New System.Drawing.Point(284, 405)
        Me.chkStopOpeningQty.Name = "chkStopOpeningQty"
        Me.chkStopOpeningQty.Size = New System.Drawing.Size(108, 20)
        Me.chkStopOpeningQty.TabIndex = 654
        Me.chkStopOpeningQty.Text = "Cursor Stop"
        Me.chkStopOpeningQty.UseVisualStyleBackColor = True
        '
        'chkShowPurchaseRate
        '
        Me.chkShowPurchaseRate.AutoSize = True
        Me.chkShowPurchaseRate.ForeColor = System.Drawing.Color.Red
        Me.chkShowPurchaseRate.Location = New System.Drawing.Point(196, 383)
        Me.chkShowPurchaseRate.Name = "chkShowPurchaseRate"
        Me.chkShowPurchaseRate.Size = New System.Drawing.Size(64, 20)
        Me.chkShowPurchaseRate.TabIndex = 653
        Me.chkShowPurchaseRate.Text = "Show"
        Me.chkShowPurchaseRate.UseVisualStyleBackColor = True
        '
        'chkStopPurchaseRate
        '
        Me.chkStopPurchaseRate.AutoSize = True
        Me.chkStopPurchaseRate.ForeColor = System.Drawing.Color.Red
        Me.chkStopPurchaseRate.Location = New System.Drawing.Point(284, 383)
        Me.chkStopPurchaseRate.Name = "chkStopPurchaseRate"
        Me.chkStopPurchaseRate.Size = New System.Drawing.Size(108, 20)
        Me.chkStopPurchaseRate.TabIndex = 652
        Me.chkStopPurchaseRate.Text = "Cursor Stop"
        Me.chkStopPurchaseRate.UseVisualStyleBackColor = True
        '
        'txtOpeningDate2
        '
        Me.txtOpeningDate2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOpeningDate2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOpeningDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpeningDate2.Location = New System.Drawing.Point(417, 425)
        Me.txtOpeningDate2.MaxLength = 100
        Me.txtOpeningDate2.Name = "txtOpeningDate2"
        Me.txtOpeningDate2.Size = New System.Drawing.Size(159, 24)
        Me.txtOpeningDate2.TabIndex = 651
        Me.txtOpeningDate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtOpeningQty
        '
        Me.txtOpeningQty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOpeningQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOpeningQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpeningQty.Location = New System.Drawing.Point(417, 403)
        Me.txtOpeningQty.MaxLength = 100
        Me.txtOpeningQty.Name = "txtOpeningQty"
        Me.txtOpeningQty.Size = New System.Drawing.Size(159, 24)
        Me.txtOpeningQty.TabIndex = 650
        Me.txtOpeningQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtPurchaseRate
        '
        Me.txtPurchaseRate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPurchaseRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPurchaseRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchaseRate.Location = New System.Drawing.Point(417, 381)
        Me.txtPurchaseRate.MaxLength = 100
        Me.txtPurchaseRate.Name = "txtPurchaseRate"
        Me.txtPurchaseRate.Size = New System.Drawing.Size(159, 24)
        Me.txtPurchaseRate.TabIndex = 649
        Me.txtPurchaseRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Green
        Me.Label24.Location = New System.Drawing.Point(38, 405)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(93, 16)
        Me.Label24.TabIndex = 648
        Me.Label24.Text = "Opening Qty"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Green
        Me.Label25.Location = New System.Drawing.Point(38, 383)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(110, 16)
        Me.Label25.TabIndex = 647
        Me.Label25.Text = "Purchase Rate"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Green
        Me.Label26.Location = New System.Drawing.Point(38, 427)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(103, 16)
        Me.Label26.TabIndex = 646
        Me.Label26.Text = "Opening Date"
        '
        'chkStopMRP
        '
        Me.chkStopMRP.AutoSize = True
        Me.chkStopMRP.ForeColor = System.Drawing.Color.Red
        Me.chkStopMRP.Location = New System.Drawing.Point(284, 295)
        Me.chkStopMRP.Name = "chkStopMRP"
        Me.chkStopMRP.Size = New System.Drawing.Size(108, 20)
        Me.chkStopMRP.TabIndex = 645
        Me.chkStopMRP.Text = "Cursor Stop"
        Me.chkStopMRP.UseVisualStyleBackColor = True
        '
        'chkShowMRP
        '
        Me.chkShowMRP.AutoSize = True
        Me.chkShowMRP.ForeColor = System.Drawing.Color.Red
        Me.chkShowMRP.Location = New System.Drawing.Point(196, 295)
        Me.chkShowMRP.Name = "chkShowMRP"
        Me.chkShowMRP.Size = New System.Drawing.Size(64, 20)
        Me.chkShowMRP.TabIndex = 644
        Me.chkShowMRP.Text = "Show"
        Me.chkShowMRP.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Green
        Me.Label12.Location = New System.Drawing.Point(39, 295)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(41, 16)
        Me.Label12.TabIndex = 642
        Me.Label12.Text = "MRP"
        '
        'txtMRP
        '
        Me.txtMRP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMRP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMRP.Location = New System.Drawing.Point(417, 293)
        Me.txtMRP.MaxLength = 100
        Me.txtMRP.Name = "txtMRP"
        Me.txtMRP.Size = New System.Drawing.Size(159, 24)
        Me.txtMRP.TabIndex = 643
        Me.txtMRP.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkStopOpeningDate
        '
        Me.chkStopOpeningDate.AutoSize = True
        Me.chkStopOpeningDate.ForeColor = System.Drawing.Color.Red
        Me.chkStopOpeningDate.Location = New System.Drawing.Point(284, 179)
        Me.chkStopOpeningDate.Name = "chkStopOpeningDate"
        Me.chkStopOpeningDate.Size = New System.Drawing.Size(108, 20)
        Me.chkStopOpeningDate.TabIndex = 568
        Me.chkStopOpeningDate.Text = "Cursor Stop"
        Me.chkStopOpeningDate.UseVisualStyleBackColor = True
        '
        'chkShowOpeningDate
        '
        Me.chkShowOpeningDate.AutoSize = True
        Me.chkShowOpeningDate.ForeColor = System.Drawing.Color.Red
        Me.chkShowOpeningDate.Location = New System.Drawing.Point(196, 179)
        Me.chkShowOpeningDate.Name = "chkShowOpeningDate"
        Me.chkShowOpeningDate.Size = New System.Drawing.Size(64, 20)
        Me.chkShowOpeningDate.TabIndex = 567
        Me.chkShowOpeningDate.Text = "Show"
        Me.chkShowOpeningDate.UseVisualStyleBackColor = True
        '
        'chkStopCategory
        '
        Me.chkStopCategory.AutoSize = True
        Me.chkStopCategory.ForeColor = System.Drawing.Color.Red
        Me.chkStopCategory.Location = New System.Drawing.Point(284, 157)
        Me.chkStopCategory.Name = "chkStopCategory"
        Me.chkStopCategory.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCategory.TabIndex = 566
        Me.chkStopCategory.Text = "Cursor Stop"
        Me.chkStopCategory.UseVisualStyleBackColor = True
        '
        'chkShowCategory
        '
        Me.chkShowCategory.AutoSize = True
        Me.chkShowCategory.ForeColor = System.Drawing.Color.Red
        Me.chkShowCategory.Location = New System.Drawing.Point(196, 157)
        Me.chkShowCategory.Name = "chkShowCategory"
        Me.chkShowCategory.Size = New System.Drawing.Size(64, 20)
        Me.chkShowCategory.TabIndex = 565
        Me.chkShowCategory.Text = "Show"
        Me.chkShowCategory.UseVisualStyleBackColor = True
        '
        'chkStopCommodity
        '
        Me.chkStopCommodity.AutoSize = True
        Me.chkStopCommodity.ForeColor = System.Drawing.Color.Red
        Me.chkStopCommodity.Location = New System.Drawing.Point(284, 135)
        Me.chkStopCommodity.Name = "chkStopCommodity"
        Me.chkStopCommodity.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCommodity.TabIndex = 564
        Me.chkStopCommodity.Text = "Cursor Stop"
        Me.chkStopCommodity.UseVisualStyleBackColor = True
        '
        'chkShowCommodity
        '
        Me.chkShowCommodity.AutoSize = True
        Me.chkShowCommodity.ForeColor = System.Drawing.Color.Red
        Me.chkShowCommodity.Location = New System.Drawing.Point(196, 135)
        Me.chkShowCommodity.Name = "chkShowCommodity"
        Me.chkShowCommodity.Size = New System.Drawing.Size(64, 20)
        Me.chkShowCommodity.TabIndex = 563
        Me.chkShowCommodity.Text = "Show"
        Me.chkShowCommodity.UseVisualStyleBackColor = True
        '
        'chkStopHSNCode
        '
        Me.chkStopHSNCode.AutoSize = True
        Me.chkStopHSNCode.ForeColor = System.Drawing.Color.Red
        Me.chkStopHSNCode.Location = New System.Drawing.Point(284, 113)
        Me.chkStopHSNCode.Name = "chkStopHSNCode"
        Me.chkStopHSNCode.Size = New System.Drawing.Size(108, 20)
        Me.chkStopHSNCode.TabIndex = 562
        Me.chkStopHSNCode.Text = "Cursor Stop"
        Me.chkStopHSNCode.UseVisualStyleBackColor = True
        '
        'chkShowHSNCode
        '
        Me.chkShowHSNCode.AutoSize = True
        Me.chkShowHSNCode.ForeColor = System.Drawing.Color.Red
        Me.chkShowHSNCode.Location = New System.Drawing.Point(196, 113)
        Me.chkShowHSNCode.Name = "chkShowHSNCode"
        Me.chkShowHSNCode.Size = New System.Drawing.Size(64, 20)
        Me.chkShowHSNCode.TabIndex = 561
        Me.chkShowHSNCode.Text = "Show"
        Me.chkShowHSNCode.UseVisualStyleBackColor = True
        '
        'chkStopCess
        '
        Me.chkStopCess.AutoSize = True
        Me.chkStopCess.ForeColor = System.Drawing.Color.Red
        Me.chkStopCess.Location = New System.Drawing.Point(284, 67)
        Me.chkStopCess.Name = "chkStopCess"
        Me.chkStopCess.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCess.TabIndex = 560
        Me.chkStopCess.Text = "Cursor Stop"
        Me.chkStopCess.UseVisualStyleBackColor = True
        '
        'chkShowCess
        '
        Me.chkShowCess.AutoSize = True
        Me.chkShowCess.ForeColor = System.Drawing.Color.Red
        Me.chkShowCess.Location = New System.Drawing.Point(196, 67)
        Me.chkShowCess.Name = "chkShowCess"
        Me.chkShowCess.Size = New System.Drawing.Size(64, 20)
        Me.chkShowCess.TabIndex = 559
        Me.chkShowCess.Text = "Show"
        Me.chkShowCess.UseVisualStyleBackColor = True
        '
        'chkStopGST
        '
        Me.chkStopGST.AutoSize = True
        Me.chkStopGST.ForeColor = System.Drawing.Color.Red
        Me.chkStopGST.Location = New System.Drawing.Point(284, 45)
        Me.chkStopGST.Name = "chkStopGST"
        Me.chkStopGST.Size = New System.Drawing.Size(108, 20)
        Me.chkStopGST.TabIndex = 558
        Me.chkStopGST.Text = "Cursor Stop"
        Me.chkStopGST.UseVisualStyleBackColor = True
        '
        'chkShowGST
        '
        Me.chkShowGST.AutoSize = True
        Me.chkShowGST.ForeColor = System.Drawing.Color.Red
        Me.chkShowGST.Location = New System.Drawing.Point(196, 45)
        Me.chkShowGST.Name = "chkShowGST"
        Me.chkShowGST.Size = New System.Drawing.Size(64, 20)
        Me.chkShowGST.TabIndex = 557
        Me.chkShowGST.Text = "Show"
        Me.chkShowGST.UseVisualStyleBackColor = True
        '
        'chkStopProductId
        '
        Me.chkStopProductId.AutoSize = True
        Me.chkStopProductId.ForeColor = System.Drawing.Color.Red
        Me.chkStopProductId.Location = New System.Drawing.Point(284, 23)
        Me.chkStopProductId.Name = "chkStopProductId"
        Me.chkStopProductId.Size = New System.Drawing.Size(108, 20)
        Me.chkStopProductId.TabIndex = 556
        Me.chkStopProductId.Text = "Cursor Stop"
        Me.chkStopProductId.UseVisualStyleBackColor = True
        '
        'chkShowProductId
        '
        Me.chkShowProductId.AutoSize = True
        Me.chkShowProductId.ForeColor = System.Drawing.Color.Red
        Me.chkShowProductId.Location = New System.Drawing.Point(196, 23)
        Me.chkShowProductId.Name = "chkShowProductId"
        Me.chkShowProductId.Size = New System.Drawing.Size(64, 20)
        Me.chkShowProductId.TabIndex = 555
        Me.chkShowProductId.Text = "Show"
        Me.chkShowProductId.UseVisualStyleBackColor = True
        '
        'txtOpeningDate
        '
        Me.txtOpeningDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOpeningDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOpeningDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpeningDate.Location = New System.Drawing.Point(417, 177)
        Me.txtOpeningDate.MaxLength = 100
        Me.txtOpeningDate.Name = "txtOpeningDate"
        Me.txtOpeningDate.Size = New System.Drawing.Size(159, 24)
        Me.txtOpeningDate.TabIndex = 549
        Me.txtOpeningDate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCommodity
        '
        Me.txtCommodity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCommodity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCommodity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCommodity.Location = New System.Drawing.Point(417, 133)
        Me.txtCommodity.Name = "txtCommodity"
        Me.txtCommodity.Size = New System.Drawing.Size(159, 24)
        Me.txtCommodity.TabIndex = 168
        Me.txtCommodity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label34.Location = New System.Drawing.Point(38, 135)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(85, 16)
        Me.Label34.TabIndex = 167
        Me.Label34.Text = "Commodity"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label36.Location = New System.Drawing.Point(38, 179)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(103, 16)
        Me.Label36.TabIndex = 99
        Me.Label36.Text = "Opening Date"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label38.Location = New System.Drawing.Point(38, 23)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(78, 16)
        Me.Label38.TabIndex = 114
        Me.Label38.Text = "Product Id"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label39.Location = New System.Drawing.Point(38, 113)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(81, 16)
        Me.Label39.TabIndex = 107
        Me.Label39.Text = "HSN Code"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label41.Location = New System.Drawing.Point(38, 157)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(71, 16)
        Me.Label41.TabIndex = 104
        Me.Label41.Text = "Category"
        '
        'txtCess
        '
        Me.txtCess.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCess.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCess.Location = New System.Drawing.Point(417, 65)
        Me.txtCess.Name = "txtCess"
        Me.txtCess.Size = New System.Drawing.Size(159, 24)
        Me.txtCess.TabIndex = 141
        Me.txtCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label52.Location = New System.Drawing.Point(38, 67)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(60, 16)
        Me.Label52.TabIndex = 140
        Me.Label52.Text = "Cess %"
        '
        'txtHSNCode
        '
        Me.txtHSNCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtHSNCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtHSNCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHSNCode.Location = New System.Drawing.Point(417, 111)
        Me.txtHSNCode.MaxLength = 100
        Me.txtHSNCode.Name = "txtHSNCode"
        Me.txtHSNCode.Size = New System.Drawing.Size(159, 24)
        Me.txtHSNCode.TabIndex = 123
        Me.txtHSNCode.Text = "99999999999"
        Me.txtHSNCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCategory
        '
        Me.txtCategory.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCategory.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCategory.Location = New System.Drawing.Point(417, 155)
        Me.txtCategory.Name = "txtCategory"
        Me.txtCategory.Size = New System.Drawing.Size(159, 24)
        Me.txtCategory.TabIndex = 122
        Me.txtCategory.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtProductId
        '
        Me.txtProductId.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtProductId.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProductId.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProductId.Location = New System.Drawing.Point(417, 21)
        Me.txtProductId.Name = "txtProductId"
        Me.txtProductId.Size = New System.Drawing.Size(159, 24)
        Me.txtProductId.TabIndex = 128
        Me.txtProductId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label58.Location = New System.Drawing.Point(38, 45)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(56, 16)
        Me.Label58.TabIndex = 108
        Me.Label58.Text = "GST %"
        '
        'txtGST
        '
        Me.txtGST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGST.Location = New System.Drawing.Point(417, 43)
        Me.txtGST.Name = "txtGST"
        Me.txtGST.Size = New System.Drawing.Size(159, 24)
        Me.txtGST.TabIndex = 131
        Me.txtGST.Text = "9000012345"
        Me.txtGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmProductControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdSave
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.lblPage)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txt)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmProductControl"
        Me.Text = "Product Master Control Panel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
