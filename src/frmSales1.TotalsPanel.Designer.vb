Partial Class frmSales1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        '
        'cboProductName
        '
        Me.cboProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProductName.FormattingEnabled = True
        Me.cboProductName.IntegralHeight = False
        Me.cboProductName.ItemHeight = 18
        Me.cboProductName.Location = New System.Drawing.Point(5, 26)
        Me.cboProductName.Name = "cboProductName"
        Me.cboProductName.Size = New System.Drawing.Size(308, 26)
        Me.cboProductName.TabIndex = 523
        '
        'lblDisc
        '
        Me.lblDisc.AutoSize = True
        Me.lblDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDisc.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDisc.Location = New System.Drawing.Point(673, 5)
        Me.lblDisc.Name = "lblDisc"
        Me.lblDisc.Size = New System.Drawing.Size(39, 16)
        Me.lblDisc.TabIndex = 525
        Me.lblDisc.Text = "Disc"
        '
        'txtDisc
        '
        Me.txtDisc.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc.Location = New System.Drawing.Point(658, 26)
        Me.txtDisc.Name = "txtDisc"
        Me.txtDisc.ReadOnly = True
        Me.txtDisc.Size = New System.Drawing.Size(76, 24)
        Me.txtDisc.TabIndex = 524
        Me.txtDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAmount.Location = New System.Drawing.Point(756, 5)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(59, 16)
        Me.lblAmount.TabIndex = 527
        Me.lblAmount.Text = "Amount"
        '
        'txtAmount
        '
        Me.txtAmount.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(736, 26)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.ReadOnly = True
        Me.txtAmount.Size = New System.Drawing.Size(98, 24)
        Me.txtAmount.TabIndex = 526
        Me.txtAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblVAT
        '
        Me.lblVAT.AutoSize = True
        Me.lblVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVAT.Location = New System.Drawing.Point(10, 445)
        Me.lblVAT.Name = "lblVAT"
        Me.lblVAT.Size = New System.Drawing.Size(35, 16)
        Me.lblVAT.TabIndex = 528
        Me.lblVAT.Text = "VAT"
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
        Me.cboVat.Location = New System.Drawing.Point(79, 442)
        Me.cboVat.Name = "cboVat"
        Me.cboVat.Size = New System.Drawing.Size(104, 24)
        Me.cboVat.TabIndex = 529
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.Location = New System.Drawing.Point(387, 680)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(105, 16)
        Me.Label16.TabIndex = 530
        Me.Label16.Text = "Batch To Print"
        Me.Label16.Visible = False
        '
        'txtBatchToPrint
        '
        Me.txtBatchToPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatchToPrint.Location = New System.Drawing.Point(502, 680)
        Me.txtBatchToPrint.Name = "txtBatchToPrint"
        Me.txtBatchToPrint.Size = New System.Drawing.Size(88, 20)
        Me.txtBatchToPrint.TabIndex = 531
        Me.txtBatchToPrint.Visible = False
        '
        'lblItems
        '
        Me.lblItems.AutoSize = True
        Me.lblItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItems.Location = New System.Drawing.Point(10, 373)
        Me.lblItems.Name = "lblItems"
        Me.lblItems.Size = New System.Drawing.Size(40, 16)
        Me.lblItems.TabIndex = 532
        Me.lblItems.Text = "Items"
        '
        'txtItems
        '
        Me.txtItems.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtItems.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtItems.ForeColor = System.Drawing.Color.Red
        Me.txtItems.Location = New System.Drawing.Point(79, 374)
        Me.txtItems.Name = "txtItems"
        Me.txtItems.ReadOnly = True
        Me.txtItems.Size = New System.Drawing.Size(48, 15)
        Me.txtItems.TabIndex = 533
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.Location = New System.Drawing.Point(97, 327)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(699, 24)
        Me.txtRemarks.TabIndex = 535
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.Location = New System.Drawing.Point(603, 378)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(39, 16)
        Me.lblTotal.TabIndex = 536
        Me.lblTotal.Text = "Total"
        '
        'txtTotal
        '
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
        '
        'lblCurrentQty
        '
        Me.lblCurrentQty.AutoSize = True
        Me.lblCurrentQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrentQty.Location = New System.Drawing.Point(139, 373)
        Me.lblCurrentQty.Name = "lblCurrentQty"
        Me.lblCurrentQty.Size = New System.Drawing.Size(73, 16)
        Me.lblCurrentQty.TabIndex = 538
        Me.lblCurrentQty.Text = "Current Qty"
        '
        'txtCurrentQty
        '
        Me.txtCurrentQty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCurrentQty.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCurrentQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentQty.ForeColor = System.Drawing.Color.Red
        Me.txtCurrentQty.Location = New System.Drawing.Point(228, 374)
        Me.txtCurrentQty.Name = "txtCurrentQty"
        Me.txtCurrentQty.ReadOnly = True
        Me.txtCurrentQty.Size = New System.Drawing.Size(95, 15)
        Me.txtCurrentQty.TabIndex = 539
        '
        'lblCSTOn
        '
        Me.lblCSTOn.AutoSize = True
        Me.lblCSTOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSTOn.Location = New System.Drawing.Point(330, 378)
        Me.lblCSTOn.Name = "lblCSTOn"
        Me.lblCSTOn.Size = New System.Drawing.Size(55, 16)
        Me.lblCSTOn.TabIndex = 540
        Me.lblCSTOn.Text = "CST On"
        '
        'txtCstOn
        '
        Me.txtCstOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCstOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCstOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCstOn.Location = New System.Drawing.Point(448, 375)
        Me.txtCstOn.Name = "txtCstOn"
        Me.txtCstOn.ReadOnly = True
        Me.txtCstOn.Size = New System.Drawing.Size(70, 15)
        Me.txtCstOn.TabIndex = 541
        Me.txtCstOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCstAmount
        '
        Me.txtCstAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCstAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCstAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCstAmount.Location = New System.Drawing.Point(529, 375)
        Me.txtCstAmount.Name = "txtCstAmount"
        Me.txtCstAmount.ReadOnly = True
        Me.txtCstAmount.Size = New System.Drawing.Size(70, 15)
        Me.txtCstAmount.TabIndex = 543
        Me.txtCstAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblExiceOn
        '
        Me.lblExiceOn.AutoSize = True
        Me.lblExiceOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExiceOn.Location = New System.Drawing.Point(330, 399)
        Me.lblExiceOn.Name = "lblExiceOn"
        Me.lblExiceOn.Size = New System.Drawing.Size(61, 16)
        Me.lblExiceOn.TabIndex = 544
        Me.lblExiceOn.Text = "Exice On"
        '
        'txtExiceOn
        '
        Me.txtExiceOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExiceOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExiceOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExiceOn.Location = New System.Drawing.Point(448, 396)
        Me.txtExiceOn.Name = "txtExiceOn"
        Me.txtExiceOn.ReadOnly = True
        Me.txtExiceOn.Size = New System.Drawing.Size(70, 15)
        Me.txtExiceOn.TabIndex = 545
        Me.txtExiceOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtExiceAmount
        '
        Me.txtExiceAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExiceAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtExiceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExiceAmount.Location = New System.Drawing.Point(529, 396)
        Me.txtExiceAmount.Name = "txtExiceAmount"
        Me.txtExiceAmount.ReadOnly = True
        Me.txtExiceAmount.Size = New System.Drawing.Size(70, 15)
        Me.txtExiceAmount.TabIndex = 546
        Me.txtExiceAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSurchargeOn
        '
        Me.lblSurchargeOn.AutoSize = True
        Me.lblSurchargeOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSurchargeOn.Location = New System.Drawing.Point(330, 420)
        Me.lblSurchargeOn.Name = "lblSurchargeOn"
        Me.lblSurchargeOn.Size = New System.Drawing.Size(90, 16)
        Me.lblSurchargeOn.TabIndex = 547
        Me.lblSurchargeOn.Text = "Surcharge On"
        '
        'txtSurOn
        '
        Me.txtSurOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSurOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSurOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurOn.Location = New System.Drawing.Point(448, 417)
        Me.txtSurOn.Name = "txtSurOn"
        Me.txtSurOn.ReadOnly = True
        Me.txtSurOn.Size = New System.Drawing.Size(70, 15)
        Me.txtSurOn.TabIndex = 548
        Me.txtSurOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSurAmount
        '
        Me.txtSurAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSurAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSurAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurAmount.Location = New System.Drawing.Point(529, 417)
        Me.txtSurAmount.Name = "txtSurAmount"
        Me.txtSurAmount.ReadOnly = True
        Me.txtSurAmount.Size = New System.Drawing.Size(70, 15)
        Me.txtSurAmount.TabIndex = 549
        Me.txtSurAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblVATOn
        '
        Me.lblVATOn.AutoSize = True
        Me.lblVATOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVATOn.Location = New System.Drawing.Point(603, 420)
        Me.lblVATOn.Name = "lblVATOn"
        Me.lblVATOn.Size = New System.Drawing.Size(48, 16)
        Me.lblVATOn.TabIndex = 550
        Me.lblVATOn.Text = "Vat On"
        '
        'txtVatOn
        '
        Me.txtVatOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVatOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVatOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVatOn.Location = New System.Drawing.Point(711, 417)
        Me.txtVatOn.Name = "txtVatOn"
        Me.txtVatOn.ReadOnly = True
        Me.txtVatOn.Size = New System.Drawing.Size(85, 15)
        Me.txtVatOn.TabIndex = 551
        Me.txtVatOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtVatAmount
        '
        Me.txtVatAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVatAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVatAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVatAmount.Location = New System.Drawing.Point(800, 417)
        Me.txtVatAmount.Name = "txtVatAmount"
        Me.txtVatAmount.ReadOnly = True
        Me.txtVatAmount.Size = New System.Drawing.Size(85, 15)
        Me.txtVatAmount.TabIndex = 552
        Me.txtVatAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblSplDiscOn
        '
        Me.lblSplDiscOn.AutoSize = True
        Me.lblSplDiscOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSplDiscOn.Location = New System.Drawing.Point(603, 399)
        Me.lblSplDiscOn.Name = "lblSplDiscOn"
        Me.lblSplDiscOn.Size = New System.Drawing.Size(78, 16)
        Me.lblSplDiscOn.TabIndex = 553
        Me.lblSplDiscOn.Text = "Spl Disc On"
        '
        'txtSplDiscOn
        '
        Me.txtSplDiscOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSplDiscOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSplDiscOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSplDiscOn.Location = New System.Drawing.Point(711, 396)
        Me.txtSplDiscOn.Name = "txtSplDiscOn"
        Me.txtSplDiscOn.ReadOnly = True
        Me.txtSplDiscOn.Size = New System.Drawing.Size(85, 15)
        Me.txtSplDiscOn.TabIndex = 554
        Me.txtSplDiscOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSplDiscAmount
        '
        Me.txtSplDiscAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSplDiscAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSplDiscAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSplDiscAmount.Location = New System.Drawing.Point(800, 396)
        Me.txtSplDiscAmount.Name = "txtSplDiscAmount"
        Me.txtSplDiscAmount.ReadOnly = True
        Me.txtSplDiscAmount.Size = New System.Drawing.Size(85, 15)
        Me.txtSplDiscAmount.TabIndex = 555
        Me.txtSplDiscAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblDiscPer
        '
        Me.lblDiscPer.AutoSize = True
        Me.lblDiscPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscPer.Location = New System.Drawing.Point(925, 683)
        Me.lblDiscPer.Name = "lblDiscPer"
        Me.lblDiscPer.Size = New System.Drawing.Size(50, 16)
        Me.lblDiscPer.TabIndex = 556
        Me.lblDiscPer.Text = "Disc %"
        Me.lblDiscPer.Visible = False
        '
        'txtDiscOn
        '
        Me.txtDiscOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiscOn.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiscOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscOn.Location = New System.Drawing.Point(1033, 680)
        Me.txtDiscOn.Name = "txtDiscOn"
        Me.txtDiscOn.ReadOnly = True
        Me.txtDiscOn.Size = New System.Drawing.Size(85, 15)
        Me.txtDiscOn.TabIndex = 557
        Me.txtDiscOn.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscOn.Visible = False
        '
        'txtDiscAmount
        '
        Me.txtDiscAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiscAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiscAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscAmount.Location = New System.Drawing.Point(1122, 680)
        Me.txtDiscAmount.Name = "txtDiscAmount"
        Me.txtDiscAmount.ReadOnly = True
        Me.txtDiscAmount.Size = New System.Drawing.Size(85, 15)
        Me.txtDiscAmount.TabIndex = 558
        Me.txtDiscAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscAmount.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.cmdStatus)
        Me.Panel2.Controls.Add(Me.chkAlert)
        Me.Panel2.Controls.Add(Me.cmdeWay)
        Me.Panel2.Controls.Add(Me.txtCessAmt)
        Me.Panel2.Controls.Add(Me.cboLess)
        Me.Panel2.Controls.Add(Me.lblCess)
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
        Me.Panel2.Controls.Add(Me.cmdModify)
        Me.Panel2.Controls.Add(Me.Label43)
        Me.Panel2.Controls.Add(Me.cmdAdd)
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
        '
        'cmdStatus
        '
        Me.cmdStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdStatus.Location = New System.Drawing.Point(816, 325)
        Me.cmdStatus.Name = "cmdStatus"
        Me.cmdStatus.Size = New System.Drawing.Size(60, 30)
        Me.cmdStatus.TabIndex = 1287
        Me.cmdStatus.Text = "Status"
        Me.cmdStatus.UseVisualStyleBackColor = True
        Me.cmdStatus.Visible = False
        '
        'chkAlert
        '
        Me.chkAlert.AutoSize = True
        Me.chkAlert.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAlert.ForeColor = System.Drawing.Color.Red
        Me.chkAlert.Location = New System.Drawing.Point(837, 252)
        Me.chkAlert.Name = "chkAlert"
        Me.chkAlert.Size = New System.Drawing.Size(52, 17)
        Me.chkAlert.TabIndex = 1251
        Me.chkAlert.Text = "Alert"
        Me.chkAlert.UseVisualStyleBackColor = True
        '
        'cmdeWay
        '
        Me.cmdeWay.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdeWay.Location = New System.Drawing.Point(834, 210)
        Me.cmdeWay.Name = "cmdeWay"
        Me.cmdeWay.Size = New System.Drawing.Size(54, 30)
        Me.cmdeWay.TabIndex = 1286
        Me.cmdeWay.Text = "eWay"
        Me.cmdeWay.UseVisualStyleBackColor = True
        '
        'txtCessAmt
        '
        Me.txtCessAmt.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCessAmt.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCessAmt.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCessAmt.Location = New System.Drawing.Point(800, 439)
        Me.txtCessAmt.Name = "txtCessAmt"
        Me.txtCessAmt.ReadOnly = True
        Me.txtCessAmt.Size = New System.Drawing.Size(85, 15)
        Me.txtCessAmt.TabIndex = 1285
        Me.txtCessAmt.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'cboLess
        '
        Me.cboLess.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboLess.DropDownHeight = 50
        Me.cboLess.Enabled = False
        Me.cboLess.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboLess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLess.FormattingEnabled = True
        Me.cboLess.IntegralHeight = False
        Me.cboLess.Items.AddRange(New Object() {"Cash Payment", "Card Payment", "Paytm/Others Payment", "Disc", "Credit Note"})
        Me.cboLess.Location = New System.Drawing.Point(374, 440)
        Me.cboLess.Name = "cboLess"
        Me.cboLess.Size = New System.Drawing.Size(144, 21)
        Me.cboLess.TabIndex = 1244
        '
        'lblCess
        '
        Me.lblCess.AutoSize = True
        Me.lblCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCess.Location = New System.Drawing.Point(602, 442)
        Me.lblCess.Name = "lblCess"
        Me.lblCess.Size = New System.Drawing.Size(39, 16)
        Me.lblCess.TabIndex = 1284
        Me.lblCess.Text = "Cess"
        '
        'cboAdd
        '
        Me.cboAdd.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboAdd.DropDownHeight = 50
        Me.cboAdd.Enabled = False
        Me.cboAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAdd.FormattingEnabled = True
        Me.cboAdd.IntegralHeight = False
        Me.cboAdd.Items.AddRange(New Object() {"Freight"})
        Me.cboAdd.Location = New System.Drawing.Point(374, 464)
        Me.cboAdd.Name = "cboAdd"
        Me.cboAdd.Size = New System.Drawing.Size(144, 21)
        Me.cboAdd.TabIndex = 1243
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.ForeColor = System.Drawing.Color.Green
        Me.lblRemarks.Location = New System.Drawing.Point(7, 328)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(64, 15)
        Me.lblRemarks.TabIndex = 1220
        Me.lblRemarks.Text = "Remarks"
        Me.lblRemarks.Visible = False
        '
        'txtC5
        '
        Me.txtC5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC5.Location = New System.Drawing.Point(795, 296)
        Me.txtC5.Name = "txtC5"
        Me.txtC5.ReadOnly = True
        Me.txtC5.Size = New System.Drawing.Size(92, 24)
        Me.txtC5.TabIndex = 1219
        Me.txtC5.Visible = False
        '
        'lblC5
        '
        Me.lblC5.AutoSize = True
        Me.lblC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC5.ForeColor = System.Drawing.Color.Green
        Me.lblC5.Location = New System.Drawing.Point(712, 300)
        Me.lblC5.Name = "lblC5"
        Me.lblC5.Size = New System.Drawing.Size(40, 15)
        Me.lblC5.TabIndex = 1218
        Me.lblC5.Text = "Code"
        Me.lblC5.Visible = False
        '
        'txtC4
        '
        Me.txtC4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC4.Location = New System.Drawing.Point(621, 297)
        Me.txtC4.Name = "txtC4"
        Me.txtC4.ReadOnly = True
        Me.txtC4.Size = New System.Drawing.Size(92, 24)
        Me.txtC4.TabIndex = 1217
        Me.txtC4.Visible = False
        '
        'lblC4
        '
        Me.lblC4.AutoSize = True
        Me.lblC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC4.ForeColor = System.Drawing.Color.Green
        Me.lblC4.Location = New System.Drawing.Point(538, 301)
        Me.lblC4.Name = "lblC4"
        Me.lblC4.Size = New System.Drawing.Size(40, 15)
        Me.lblC4.TabIndex = 1216
        Me.lblC4.Text = "Code"
        Me.lblC4.Visible = False
        '
        'txtC3
        '
        Me.txtC3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC3.Location = New System.Drawing.Point(444, 297)
        Me.txtC3.Name = "txtC3"
        Me.txtC3.ReadOnly = True
        Me.txtC3.Size = New System.Drawing.Size(92, 24)
        Me.txtC3.TabIndex = 1215
        Me.txtC3.Visible = False
        '
        'lblC3
        '
        Me.lblC3.AutoSize = True
        Me.lblC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC3.ForeColor = System.Drawing.Color.Green
        Me.lblC3.Location = New System.Drawing.Point(364, 301)
        Me.lblC3.Name = "lblC3"
        Me.lblC3.Size = New System.Drawing.Size(40, 15)
        Me.lblC3.TabIndex = 1214
        Me.lblC3.Text = "Code"
        Me.lblC3.Visible = False
        '
        'txtC2
        '
        Me.txtC2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC2.Location = New System.Drawing.Point(270, 297)
        Me.txtC2.Name = "txtC2"
        Me.txtC2.ReadOnly = True
        Me.txtC2.Size = New System.Drawing.Size(92, 24)
        Me.txtC2.TabIndex = 1213
        Me.txtC2.Visible = False
        '
        'lblC2
        '
        Me.lblC2.AutoSize = True
        Me.lblC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC2.ForeColor = System.Drawing.Color.Green
        Me.lblC2.Location = New System.Drawing.Point(190, 301)
        Me.lblC2.Name = "lblC2"
        Me.lblC2.Size = New System.Drawing.Size(40, 15)
        Me.lblC2.TabIndex = 1212
        Me.lblC2.Text = "Code"
        Me.lblC2.Visible = False
        '
        'txtC1
        '
        Me.txtC1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC1.Location = New System.Drawing.Point(97, 297)
        Me.txtC1.Name = "txtC1"
        Me.txtC1.ReadOnly = True
        Me.txtC1.Size = New System.Drawing.Size(92, 24)
        Me.txtC1.TabIndex = 1211
        Me.txtC1.Visible = False
        '
        'lblC1
        '
        Me.lblC1.AutoSize = True
        Me.lblC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC1.ForeColor = System.Drawing.Color.Green
        Me.lblC1.Location = New System.Drawing.Point(6, 301)
        Me.lblC1.Name = "lblC1"
        Me.lblC1.Size = New System.Drawing.Size(40, 15)
        Me.lblC1.TabIndex = 1210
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
        Me.cboBatchNo2.Location = New System.Drawing.Point(192, 394)
        Me.cboBatchNo2.Name = "cboBatchNo2"
        Me.cboBatchNo2.Size = New System.Drawing.Size(131, 24)
        Me.cboBatchNo2.TabIndex = 786
        '
        'dtpEXP
        '
        Me.dtpEXP.CustomFormat = "dd/MM/yy"
        Me.dtpEXP.Enabled = False
        Me.dtpEXP.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEXP.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpEXP.Location = New System.Drawing.Point(79, 418)
        Me.dtpEXP.Name = "dtpEXP"
        Me.dtpEXP.Size = New System.Drawing.Size(104, 22)
        Me.dtpEXP.TabIndex = 784
        Me.dtpEXP.Visible = False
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
        Me.gridBatch.Location = New System.Drawing.Point(5, 56)
        Me.gridBatch.Name = "gridBatch"
        Me.gridBatch.PreferredRowHeight = 30
        Me.gridBatch.ReadOnly = True
        Me.gridBatch.RowHeadersVisible = False
        Me.gridBatch.RowHeaderWidth = 15
        Me.gridBatch.Size = New System.Drawing.Size(829, 234)
        Me.gridBatch.TabIndex = 526
        Me.gridBatch.Visible = False
        '
        'cmdOk
        '
        Me.cmdOk.Enabled = False
        Me.cmdOk.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOk.Location = New System.Drawing.Point(834, 175)
        Me.cmdOk.Name = "cmdOk"
        Me.cmdOk.Size = New System.Drawing.Size(54, 30)
        Me.cmdOk.TabIndex = 567
        Me.cmdOk.Text = "&Ok"
        Me.cmdOk.UseVisualStyleBackColor = True
        '
        'txtAddAmount
        '
        Me.txtAddAmount.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAddAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddAmount.Location = New System.Drawing.Point(529, 461)
        Me.txtAddAmount.Name = "txtAddAmount"
        Me.txtAddAmount.ReadOnly = True
        Me.txtAddAmount.Size = New System.Drawing.Size(70, 22)
        Me.txtAddAmount.TabIndex = 567
        Me.txtAddAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblAdd
        '
        Me.lblAdd.AutoSize = True
        Me.lblAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdd.Location = New System.Drawing.Point(330, 464)
        Me.lblAdd.Name = "lblAdd"
        Me.lblAdd.Size = New System.Drawing.Size(33, 16)
        Me.lblAdd.TabIndex = 565
        Me.lblAdd.Text = "Add"
        '
        'txtLessAmount
        '
        Me.txtLessAmount.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLessAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLessAmount.Location = New System.Drawing.Point(529, 439)
        Me.txtLessAmount.Name = "txtLessAmount"
        Me.txtLessAmount.ReadOnly = True
        Me.txtLessAmount.Size = New System.Drawing.Size(70, 22)
        Me.txtLessAmount.TabIndex = 564
        Me.txtLessAmount.Text = "5000.00"
        Me.txtLessAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblLess
        '
        Me.lblLess.AutoSize = True
        Me.lblLess.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLess.Location = New System.Drawing.Point(330, 442)
        Me.lblLess.Name = "lblLess"
        Me.lblLess.Size = New System.Drawing.Size(37, 16)
        Me.lblLess.TabIndex = 562
        Me.lblLess.Text = "Less"
        '
        'txtPayableAmount
        '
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
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Red
        Me.Label43.Location = New System.Drawing.Point(602, 463)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(121, 16)
        Me.Label43.TabIndex = 559
        Me.Label43.Text = "Payable Amount"
        '
        'txtDiscPercent
        '
        Me.txtDiscPercent.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDiscPercent.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDiscPercent.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDiscPercent.Location = New System.Drawing.Point(982, 680)
        Me.txtDiscPercent.Name = "txtDiscPercent"
        Me.txtDiscPercent.ReadOnly = True
        Me.txtDiscPercent.Size = New System.Drawing.Size(46, 15)
        Me.txtDiscPercent.TabIndex = 560
        Me.txtDiscPercent.Text = "3.00"
        Me.txtDiscPercent.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDiscPercent.Visible = False
        '
        'cboBatchNo1
        '
        Me.cboBatchNo1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboBatchNo1.DropDownHeight = 100
        Me.cboBatchNo1.DropDownWidth = 200
        Me.cboBatchNo1.Enabled = False
        Me.cboBatchNo1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboBatchNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBatchNo1.FormattingEnabled = True
        Me.cboBatchNo1.IntegralHeight = False
        Me.cboBatchNo1.Location = New System.Drawing.Point(209, 531)
        Me.cboBatchNo1.Name = "cboBatchNo1"
        Me.cboBatchNo1.Size = New System.Drawing.Size(104, 24)
        Me.cboBatchNo1.TabIndex = 785
        '
        'cmdOut
        '
        Me.cmdOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut.Location = New System.Drawing.Point(473, 5)
        Me.cmdOut.Name = "cmdOut"
        Me.cmdOut.Size = New System.Drawing.Size(36, 30)
        Me.cmdOut.TabIndex = 575
        Me.cmdOut.Text = "Out"
        Me.cmdOut.UseVisualStyleBackColor = True
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(642, 4)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(55, 30)
        Me.cmdSearch.TabIndex = 571
        Me.cmdSearch.Text = "&Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'cmdLast
        '
        Me.cmdLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLast.Location = New System.Drawing.Point(798, 4)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(30, 30)
        Me.cmdLast.TabIndex = 570
        Me.cmdLast.Text = ">>"
        Me.cmdLast.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(765, 4)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(30, 30)
        Me.cmdNext.TabIndex = 569
        Me.cmdNext.Text = ">"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdPrev
        '
        Me.cmdPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrev.Location = New System.Drawing.Point(732, 4)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(30, 30)
        Me.cmdPrev.TabIndex = 568
        Me.cmdPrev.Text = "<"
        Me.cmdPrev.UseVisualStyleBackColor = True
        '
        'cmdFirst
        '
        Me.cmdFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFirst.Location = New System.Drawing.Point(700, 4)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(30, 30)
        Me.cmdFirst.TabIndex = 167
        Me.cmdFirst.Text = "<<"
        Me.cmdFirst.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(556, 7)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(80, 24)
        Me.txtSearch.TabIndex = 534
        '
        'cmdLastInv
        '
        Me.cmdLastInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLastInv.Location = New System.Drawing.Point(27, 594)
        Me.cmdLastInv.Name = "cmdLastInv"
        Me.cmdLastInv.Size = New System.Drawing.Size(83, 30)
        Me.cmdLastInv.TabIndex = 162
        Me.cmdLastInv.Text = "Last Inv"
        Me.cmdLastInv.UseVisualStyleBackColor = True
        '
        'cmdVisible
        '
        Me.cmdVisible.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdVisible.Location = New System.Drawing.Point(918, 727)
        Me.cmdVisible.Name = "cmdVisible"
        Me.cmdVisible.Size = New System.Drawing.Size(99, 25)
        Me.cmdVisible.TabIndex = 574
        Me.cmdVisible.Text = "&Visible"
        Me.cmdVisible.UseVisualStyleBackColor = True
        Me.cmdVisible.Visible = False
        '
        'cboDetailsFrom
        '
        Me.cboDetailsFrom.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cboDetailsFrom.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDetailsFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDetailsFrom.FormattingEnabled = True
        Me.cboDetailsFrom.Location = New System.Drawing.Point(831, 7)
        Me.cboDetailsFrom.Name = "cboDetailsFrom"
        Me.cboDetailsFrom.Size = New System.Drawing.Size(123, 24)
        Me.cboDetailsFrom.TabIndex = 585
        Me.cboDetailsFrom.TabStop = False
        '
        'GroupLastSale
        '
        Me.GroupLastSale.Controls.Add(Me.txtLSDisc)
        Me.GroupLastSale.Controls.Add(Me.Label4)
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
        '
        'txtLSDisc
        '
        Me.txtLSDisc.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSDisc.Location = New System.Drawing.Point(544, 75)
        Me.txtLSDisc.Name = "txtLSDisc"
        Me.txtLSDisc.ReadOnly = True
        Me.txtLSDisc.Size = New System.Drawing.Size(77, 23)
        Me.txtLSDisc.TabIndex = 173
        Me.txtLSDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.GrayText
        Me.Label4.Location = New System.Drawing.Point(563, 47)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 17)
        Me.Label4.TabIndex = 172
        Me.Label4.Text = "Disc"
        '
        'txtLSBonus2
        '
        Me.txtLSBonus2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSBonus2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSBonus2.Location = New System.Drawing.Point(738, 75)
        Me.txtLSBonus2.Name = "txtLSBonus2"
        Me.txtLSBonus2.ReadOnly = True
        Me.txtLSBonus2.Size = New System.Drawing.Size(38, 23)
        Me.txtLSBonus2.TabIndex = 171
        Me.txtLSBonus2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLSRpl
        '
        Me.txtLSRpl.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSRpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSRpl.Location = New System.Drawing.Point(627, 75)
        Me.txtLSRpl.Name = "txtLSRpl"
        Me.txtLSRpl.ReadOnly = True
        Me.txtLSRpl.Size = New System.Drawing.Size(49, 23)
        Me.txtLSRpl.TabIndex = 169
        Me.txtLSRpl.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtLSRpl.Visible = False
        '
    End Sub

End Class
