Partial Class frmRetailSale
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRetailSale))
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboBatch5 = New System.Windows.Forms.ComboBox
        Me.cboProduct5 = New System.Windows.Forms.ComboBox
        Me.txtReturnQty5 = New System.Windows.Forms.TextBox
        Me.txtQty5 = New System.Windows.Forms.TextBox
        Me.cboBatch4 = New System.Windows.Forms.ComboBox
        Me.cboProduct4 = New System.Windows.Forms.ComboBox
        Me.txtReturnQty4 = New System.Windows.Forms.TextBox
        Me.txtQty4 = New System.Windows.Forms.TextBox
        Me.cboBatch3 = New System.Windows.Forms.ComboBox
        Me.cboProduct3 = New System.Windows.Forms.ComboBox
        Me.txtReturnQty3 = New System.Windows.Forms.TextBox
        Me.txtQty3 = New System.Windows.Forms.TextBox
        Me.cboBatch2 = New System.Windows.Forms.ComboBox
        Me.cboProduct2 = New System.Windows.Forms.ComboBox
        Me.txtReturnQty2 = New System.Windows.Forms.TextBox
        Me.txtQty2 = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboBatch1 = New System.Windows.Forms.ComboBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.cboProduct1 = New System.Windows.Forms.ComboBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.cboAccountName = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPayment = New System.Windows.Forms.TextBox
        Me.txtReturnQty1 = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpDated = New System.Windows.Forms.DateTimePicker
        Me.cboSalesMan = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEntryNo = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtQty1 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdGrid = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdOut2 = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.gridView = New System.Windows.Forms.DataGrid
        Me.cmdClose = New System.Windows.Forms.Button
        Me.cboTransfer = New System.Windows.Forms.Button
        Me.lblPending = New System.Windows.Forms.Label
        Me.lblTotal = New System.Windows.Forms.Label
        Me.ChkParty = New System.Windows.Forms.CheckBox
        Me.cmdReports = New System.Windows.Forms.Button
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.lblSearch = New System.Windows.Forms.Label
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.cmdLast = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdPrev = New System.Windows.Forms.Button
        Me.cmdFirst = New System.Windows.Forms.Button
        Me.PanelPending = New System.Windows.Forms.Panel
        Me.lblBalance = New System.Windows.Forms.Label
        Me.lblPaid = New System.Windows.Forms.Label
        Me.lblAmount = New System.Windows.Forms.Label
        Me.lblQtyP2 = New System.Windows.Forms.Label
        Me.lblQtyP1 = New System.Windows.Forms.Label
        Me.Label22 = New System.Windows.Forms.Label
        Me.lblQtyR2 = New System.Windows.Forms.Label
        Me.lblQtyR1 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.lblQty2 = New System.Windows.Forms.Label
        Me.lblQty1 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.lblProduct2 = New System.Windows.Forms.Label
        Me.lblProduct1 = New System.Windows.Forms.Label
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblAmount2 = New System.Windows.Forms.Label
        Me.lblAmount1 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.chkDisplayHistory = New System.Windows.Forms.CheckBox
        Me.Panel1.SuspendLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelPending.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(72, 120)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(106, 16)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Product Name"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cboBatch5)
        Me.Panel1.Controls.Add(Me.cboProduct5)
        Me.Panel1.Controls.Add(Me.txtReturnQty5)
        Me.Panel1.Controls.Add(Me.txtQty5)
        Me.Panel1.Controls.Add(Me.cboBatch4)
        Me.Panel1.Controls.Add(Me.cboProduct4)
        Me.Panel1.Controls.Add(Me.txtReturnQty4)
        Me.Panel1.Controls.Add(Me.txtQty4)
        Me.Panel1.Controls.Add(Me.cboBatch3)
        Me.Panel1.Controls.Add(Me.cboProduct3)
        Me.Panel1.Controls.Add(Me.txtReturnQty3)
        Me.Panel1.Controls.Add(Me.txtQty3)
        Me.Panel1.Controls.Add(Me.cboBatch2)
        Me.Panel1.Controls.Add(Me.cboProduct2)
        Me.Panel1.Controls.Add(Me.txtReturnQty2)
        Me.Panel1.Controls.Add(Me.txtQty2)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.cboBatch1)
        Me.Panel1.Controls.Add(Me.lblAddress)
        Me.Panel1.Controls.Add(Me.cboProduct1)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.cboAccountName)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtRemarks)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.txtPayment)
        Me.Panel1.Controls.Add(Me.txtReturnQty1)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.dtpDated)
        Me.Panel1.Controls.Add(Me.cboSalesMan)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtEntryNo)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtQty1)
        Me.Panel1.Location = New System.Drawing.Point(174, 68)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(517, 359)
        Me.Panel1.TabIndex = 47
        '
        'cboBatch5
        '
        Me.cboBatch5.DropDownHeight = 100
        Me.cboBatch5.Enabled = False
        Me.cboBatch5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBatch5.FormattingEnabled = True
        Me.cboBatch5.IntegralHeight = False
        Me.cboBatch5.Location = New System.Drawing.Point(224, 270)
        Me.cboBatch5.Name = "cboBatch5"
        Me.cboBatch5.Size = New System.Drawing.Size(90, 24)
        Me.cboBatch5.TabIndex = 638
        '
        'cboProduct5
        '
        Me.cboProduct5.DropDownHeight = 100
        Me.cboProduct5.Enabled = False
        Me.cboProduct5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProduct5.FormattingEnabled = True
        Me.cboProduct5.IntegralHeight = False
        Me.cboProduct5.Location = New System.Drawing.Point(12, 270)
        Me.cboProduct5.Name = "cboProduct5"
        Me.cboProduct5.Size = New System.Drawing.Size(198, 24)
        Me.cboProduct5.TabIndex = 637
        '
        'txtReturnQty5
        '
        Me.txtReturnQty5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtReturnQty5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturnQty5.Location = New System.Drawing.Point(420, 270)
        Me.txtReturnQty5.Name = "txtReturnQty5"
        Me.txtReturnQty5.ReadOnly = True
        Me.txtReturnQty5.Size = New System.Drawing.Size(77, 23)
        Me.txtReturnQty5.TabIndex = 635
        '
        'txtQty5
        '
        Me.txtQty5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtQty5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty5.Location = New System.Drawing.Point(327, 270)
        Me.txtQty5.Name = "txtQty5"
        Me.txtQty5.ReadOnly = True
        Me.txtQty5.Size = New System.Drawing.Size(83, 23)
        Me.txtQty5.TabIndex = 636
        '
        'cboBatch4
        '
        Me.cboBatch4.DropDownHeight = 100
        Me.cboBatch4.Enabled = False
        Me.cboBatch4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBatch4.FormattingEnabled = True
        Me.cboBatch4.IntegralHeight = False
        Me.cboBatch4.Location = New System.Drawing.Point(224, 240)
        Me.cboBatch4.Name = "cboBatch4"
        Me.cboBatch4.Size = New System.Drawing.Size(90, 24)
        Me.cboBatch4.TabIndex = 634
        '
        'cboProduct4
        '
        Me.cboProduct4.DropDownHeight = 100
        Me.cboProduct4.Enabled = False
        Me.cboProduct4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProduct4.FormattingEnabled = True
        Me.cboProduct4.IntegralHeight = False
        Me.cboProduct4.Location = New System.Drawing.Point(12, 240)
        Me.cboProduct4.Name = "cboProduct4"
        Me.cboProduct4.Size = New System.Drawing.Size(198, 24)
        Me.cboProduct4.TabIndex = 633
        '
        'txtReturnQty4
        '
        Me.txtReturnQty4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtReturnQty4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturnQty4.Location = New System.Drawing.Point(420, 240)
        Me.txtReturnQty4.Name = "txtReturnQty4"
        Me.txtReturnQty4.ReadOnly = True
        Me.txtReturnQty4.Size = New System.Drawing.Size(77, 23)
        Me.txtReturnQty4.TabIndex = 631
        '
        'txtQty4
        '
        Me.txtQty4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtQty4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty4.Location = New System.Drawing.Point(327, 240)
        Me.txtQty4.Name = "txtQty4"
        Me.txtQty4.ReadOnly = True
        Me.txtQty4.Size = New System.Drawing.Size(83, 23)
        Me.txtQty4.TabIndex = 632
        '
        'cboBatch3
        '
        Me.cboBatch3.DropDownHeight = 100
        Me.cboBatch3.Enabled = False
        Me.cboBatch3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBatch3.FormattingEnabled = True
        Me.cboBatch3.IntegralHeight = False
        Me.cboBatch3.Location = New System.Drawing.Point(224, 210)
        Me.cboBatch3.Name = "cboBatch3"
        Me.cboBatch3.Size = New System.Drawing.Size(90, 24)
        Me.cboBatch3.TabIndex = 630
        '
        'cboProduct3
        '
        Me.cboProduct3.DropDownHeight = 100
        Me.cboProduct3.Enabled = False
        Me.cboProduct3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProduct3.FormattingEnabled = True
        Me.cboProduct3.IntegralHeight = False
        Me.cboProduct3.Location = New System.Drawing.Point(12, 210)
        Me.cboProduct3.Name = "cboProduct3"
        Me.cboProduct3.Size = New System.Drawing.Size(198, 24)
        Me.cboProduct3.TabIndex = 629
        '
        'txtReturnQty3
        '
        Me.txtReturnQty3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtReturnQty3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturnQty3.Location = New System.Drawing.Point(420, 210)
        Me.txtReturnQty3.Name = "txtReturnQty3"
        Me.txtReturnQty3.ReadOnly = True
        Me.txtReturnQty3.Size = New System.Drawing.Size(77, 23)
        Me.txtReturnQty3.TabIndex = 627
        '
        'txtQty3
        '
        Me.txtQty3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtQty3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty3.Location = New System.Drawing.Point(327, 210)
        Me.txtQty3.Name = "txtQty3"
        Me.txtQty3.ReadOnly = True
        Me.txtQty3.Size = New System.Drawing.Size(83, 23)
        Me.txtQty3.TabIndex = 628
        '
        'cboBatch2
        '
        Me.cboBatch2.DropDownHeight = 100
        Me.cboBatch2.Enabled = False
        Me.cboBatch2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBatch2.FormattingEnabled = True
        Me.cboBatch2.IntegralHeight = False
        Me.cboBatch2.Location = New System.Drawing.Point(224, 180)
        Me.cboBatch2.Name = "cboBatch2"
        Me.cboBatch2.Size = New System.Drawing.Size(90, 24)
        Me.cboBatch2.TabIndex = 626
        '
        'cboProduct2
        '
        Me.cboProduct2.DropDownHeight = 100
        Me.cboProduct2.Enabled = False
        Me.cboProduct2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProduct2.FormattingEnabled = True
        Me.cboProduct2.IntegralHeight = False
        Me.cboProduct2.Location = New System.Drawing.Point(12, 180)
        Me.cboProduct2.Name = "cboProduct2"
        Me.cboProduct2.Size = New System.Drawing.Size(198, 24)
        Me.cboProduct2.TabIndex = 625
        '
        'txtReturnQty2
        '
        Me.txtReturnQty2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtReturnQty2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturnQty2.Location = New System.Drawing.Point(420, 180)
        Me.txtReturnQty2.Name = "txtReturnQty2"
        Me.txtReturnQty2.ReadOnly = True
        Me.txtReturnQty2.Size = New System.Drawing.Size(77, 23)
        Me.txtReturnQty2.TabIndex = 623
        '
        'txtQty2
        '
        Me.txtQty2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtQty2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty2.Location = New System.Drawing.Point(327, 180)
        Me.txtQty2.Name = "txtQty2"
        Me.txtQty2.ReadOnly = True
        Me.txtQty2.Size = New System.Drawing.Size(83, 23)
        Me.txtQty2.TabIndex = 624
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(239, 120)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(53, 16)
        Me.Label7.TabIndex = 622
        Me.Label7.Text = "Lot No"
        '
        'cboBatch1
        '
        Me.cboBatch1.DropDownHeight = 100
        Me.cboBatch1.Enabled = False
        Me.cboBatch1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBatch1.FormattingEnabled = True
        Me.cboBatch1.IntegralHeight = False
        Me.cboBatch1.Location = New System.Drawing.Point(224, 150)
        Me.cboBatch1.Name = "cboBatch1"
        Me.cboBatch1.Size = New System.Drawing.Size(90, 24)
        Me.cboBatch1.TabIndex = 621
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ForeColor = System.Drawing.Color.Red
        Me.lblAddress.Location = New System.Drawing.Point(287, 50)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(66, 16)
        Me.lblAddress.TabIndex = 620
        Me.lblAddress.Text = "Address"
        '
        'cboProduct1
        '
        Me.cboProduct1.DropDownHeight = 100
        Me.cboProduct1.Enabled = False
        Me.cboProduct1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProduct1.FormattingEnabled = True
        Me.cboProduct1.IntegralHeight = False
        Me.cboProduct1.Location = New System.Drawing.Point(12, 150)
        Me.cboProduct1.Name = "cboProduct1"
        Me.cboProduct1.Size = New System.Drawing.Size(198, 24)
        Me.cboProduct1.TabIndex = 619
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(417, 120)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(80, 16)
        Me.Label13.TabIndex = 618
        Me.Label13.Text = "Return Qty"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.Location = New System.Drawing.Point(351, 120)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(31, 16)
        Me.Label12.TabIndex = 617
        Me.Label12.Text = "Qty"
        '
        'cboAccountName
        '
        Me.cboAccountName.DropDownHeight = 290
        Me.cboAccountName.Enabled = False
        Me.cboAccountName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccountName.FormattingEnabled = True
        Me.cboAccountName.IntegralHeight = False
        Me.cboAccountName.Location = New System.Drawing.Point(132, 85)
        Me.cboAccountName.Name = "cboAccountName"
        Me.cboAccountName.Size = New System.Drawing.Size(365, 24)
        Me.cboAccountName.TabIndex = 616
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(12, 330)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(70, 16)
        Me.Label11.TabIndex = 164
        Me.Label11.Text = "Remarks"
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.Location = New System.Drawing.Point(132, 328)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.ReadOnly = True
        Me.txtRemarks.Size = New System.Drawing.Size(365, 23)
        Me.txtRemarks.TabIndex = 163
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label10.Location = New System.Drawing.Point(12, 300)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(68, 16)
        Me.Label10.TabIndex = 162
        Me.Label10.Text = "Payment"
        '
        'txtPayment
        '
        Me.txtPayment.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPayment.Location = New System.Drawing.Point(132, 300)
        Me.txtPayment.Name = "txtPayment"
        Me.txtPayment.ReadOnly = True
        Me.txtPayment.Size = New System.Drawing.Size(81, 23)
        Me.txtPayment.TabIndex = 161
        '
        'txtReturnQty1
        '
        Me.txtReturnQty1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtReturnQty1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReturnQty1.Location = New System.Drawing.Point(420, 150)
        Me.txtReturnQty1.Name = "txtReturnQty1"
        Me.txtReturnQty1.ReadOnly = True
        Me.txtReturnQty1.Size = New System.Drawing.Size(77, 23)
        Me.txtReturnQty1.TabIndex = 153
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(287, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 16)
        Me.Label4.TabIndex = 152
        Me.Label4.Text = "Dated"
        '
        'dtpDated
        '
        Me.dtpDated.CustomFormat = "dd-MMM-yy"
        Me.dtpDated.Enabled = False
        Me.dtpDated.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDated.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDated.Location = New System.Drawing.Point(361, 13)
        Me.dtpDated.Name = "dtpDated"
        Me.dtpDated.Size = New System.Drawing.Size(136, 23)
        Me.dtpDated.TabIndex = 151
        Me.dtpDated.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'cboSalesMan
        '
        Me.cboSalesMan.Enabled = False
        Me.cboSalesMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSalesMan.FormattingEnabled = True
        Me.cboSalesMan.Location = New System.Drawing.Point(132, 50)
        Me.cboSalesMan.Name = "cboSalesMan"
        Me.cboSalesMan.Size = New System.Drawing.Size(147, 24)
        Me.cboSalesMan.TabIndex = 39
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(12, 50)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(81, 16)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Sales Man"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(12, 15)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(67, 16)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Entry No"
        '
        'txtEntryNo
        '
        Me.txtEntryNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtEntryNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntryNo.Location = New System.Drawing.Point(132, 15)
        Me.txtEntryNo.Name = "txtEntryNo"
        Me.txtEntryNo.ReadOnly = True
        Me.txtEntryNo.Size = New System.Drawing.Size(109, 23)
        Me.txtEntryNo.TabIndex = 37
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label41.Location = New System.Drawing.Point(12, 85)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(76, 16)
        Me.Label41.TabIndex = 34
        Me.Label41.Text = "A/c Name"
        '
        'txtQty1
        '
        Me.txtQty1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtQty1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty1.Location = New System.Drawing.Point(327, 150)
        Me.txtQty1.Name = "txtQty1"
        Me.txtQty1.ReadOnly = True
        Me.txtQty1.Size = New System.Drawing.Size(83, 23)
        Me.txtQty1.TabIndex = 615
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(178, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(127, 25)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Retail Sale"
        '
        'cmdGrid
        '
        Me.cmdGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGrid.Location = New System.Drawing.Point(466, 433)
        Me.cmdGrid.Name = "cmdGrid"
        Me.cmdGrid.Size = New System.Drawing.Size(60, 30)
        Me.cmdGrid.TabIndex = 92
        Me.cmdGrid.Text = "&Grid"
        Me.cmdGrid.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(334, 433)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(60, 30)
        Me.cmdDelete.TabIndex = 91
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(400, 433)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(60, 30)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(268, 433)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(60, 30)
        Me.cmdUpdate.TabIndex = 89
        Me.cmdUpdate.Text = "&Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(202, 433)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(60, 30)
        Me.cmdNew.TabIndex = 1
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdOut2
        '
        Me.cmdOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut2.Location = New System.Drawing.Point(532, 433)
        Me.cmdOut2.Name = "cmdOut2"
        Me.cmdOut2.Size = New System.Drawing.Size(60, 30)
        Me.cmdOut2.TabIndex = 531
        Me.cmdOut2.Text = "&Out"
        Me.cmdOut2.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(598, 433)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(60, 30)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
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
        Me.gridView.Location = New System.Drawing.Point(152, 56)
        Me.gridView.Name = "gridView"
        Me.gridView.PreferredRowHeight = 30
        Me.gridView.ReadOnly = True
        Me.gridView.RowHeadersVisible = False
        Me.gridView.RowHeaderWidth = 15
        Me.gridView.Size = New System.Drawing.Size(539, 538)
        Me.gridView.TabIndex = 522
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(562, 600)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(66, 30)
        Me.cmdClose.TabIndex = 161
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cboTransfer
        '
        Me.cboTransfer.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cboTransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTransfer.Location = New System.Drawing.Point(740, 137)
        Me.cboTransfer.Name = "cboTransfer"
        Me.cboTransfer.Size = New System.Drawing.Size(141, 32)
        Me.cboTransfer.TabIndex = 614
        Me.cboTransfer.Text = "Transfer"
        Me.cboTransfer.UseVisualStyleBackColor = True
        '
        'lblPending
        '
        Me.lblPending.AutoSize = True
        Me.lblPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPending.ForeColor = System.Drawing.Color.Red
        Me.lblPending.Location = New System.Drawing.Point(708, 476)
        Me.lblPending.Name = "lblPending"
        Me.lblPending.Size = New System.Drawing.Size(145, 16)
        Me.lblPending.TabIndex = 1004
        Me.lblPending.Text = "Pending Jar Normal"
        Me.lblPending.Visible = False
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTotal.Location = New System.Drawing.Point(708, 446)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(130, 16)
        Me.lblTotal.TabIndex = 1003
        Me.lblTotal.Text = "Pending Jar Child"
        Me.lblTotal.Visible = False
        '
        'ChkParty
        '
        Me.ChkParty.AutoSize = True
        Me.ChkParty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkParty.ForeColor = System.Drawing.Color.Red
        Me.ChkParty.Location = New System.Drawing.Point(750, 101)
        Me.ChkParty.Name = "ChkParty"
        Me.ChkParty.Size = New System.Drawing.Size(105, 21)
        Me.ChkParty.TabIndex = 1005
        Me.ChkParty.Text = "Party Wise"
        Me.ChkParty.UseVisualStyleBackColor = True
        '
        'cmdReports
        '
        Me.cmdReports.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdReports.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdReports.Location = New System.Drawing.Point(740, 185)
        Me.cmdReports.Name = "cmdReports"
        Me.cmdReports.Size = New System.Drawing.Size(141, 32)
        Me.cmdReports.TabIndex = 1006
        Me.cmdReports.Text = "Reports"
        Me.cmdReports.UseVisualStyleBackColor = True
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(229, 482)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(375, 16)
        Me.lblMsg.TabIndex = 1007
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Red
        Me.lblSearch.Location = New System.Drawing.Point(300, 514)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(120, 16)
        Me.lblSearch.TabIndex = 1218
        Me.lblSearch.Text = "Search Entry No"
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(541, 506)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(63, 32)
        Me.cmdSearch.TabIndex = 1217
        Me.cmdSearch.Text = "&Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(425, 511)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(110, 24)
        Me.txtSearch.TabIndex = 1216
        '
        'cmdLast
        '
        Me.cmdLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLast.Location = New System.Drawing.Point(534, 551)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(67, 32)
        Me.cmdLast.TabIndex = 1215
        Me.cmdLast.Text = ">>"
        Me.cmdLast.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(458, 551)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(67, 32)
        Me.cmdNext.TabIndex = 1214
        Me.cmdNext.Text = ">"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdPrev
        '
        Me.cmdPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrev.Location = New System.Drawing.Point(381, 551)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(67, 32)
        Me.cmdPrev.TabIndex = 1213
        Me.cmdPrev.Text = "<"
        Me.cmdPrev.UseVisualStyleBackColor = True
        '
        'cmdFirst
        '
        Me.cmdFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFirst.Location = New System.Drawing.Point(303, 551)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(67, 32)
        Me.cmdFirst.TabIndex = 1212
        Me.cmdFirst.Text = "<<"
        Me.cmdFirst.UseVisualStyleBackColor = True
        '
        'PanelPending
        '
        Me.PanelPending.Controls.Add(Me.lblAmount2)
        Me.PanelPending.Controls.Add(Me.lblAmount1)
        Me.PanelPending.Controls.Add(Me.Label14)
        Me.PanelPending.Controls.Add(Me.lblBalance)
        Me.PanelPending.Controls.Add(Me.lblPaid)
        Me.PanelPending.Controls.Add(Me.lblAmount)
        Me.PanelPending.Controls.Add(Me.lblQtyP2)
        Me.PanelPending.Controls.Add(Me.lblQtyP1)
        Me.PanelPending.Controls.Add(Me.Label22)
        Me.PanelPending.Controls.Add(Me.lblQtyR2)
        Me.PanelPending.Controls.Add(Me.lblQtyR1)
        Me.PanelPending.Controls.Add(Me.Label19)
        Me.PanelPending.Controls.Add(Me.lblQty2)
        Me.PanelPending.Controls.Add(Me.lblQty1)
        Me.PanelPending.Controls.Add(Me.Label16)
        Me.PanelPending.Controls.Add(Me.lblProduct2)
        Me.PanelPending.Controls.Add(Me.lblProduct1)
        Me.PanelPending.Controls.Add(Me.Label5)
        Me.PanelPending.Location = New System.Drawing.Point(692, 245)
        Me.PanelPending.Name = "PanelPending"
        Me.PanelPending.Size = New System.Drawing.Size(438, 198)
        Me.PanelPending.TabIndex = 1219
        Me.PanelPending.Visible = False
        '
        'lblBalance
        '
        Me.lblBalance.AutoSize = True
        Me.lblBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBalance.ForeColor = System.Drawing.Color.Red
        Me.lblBalance.Location = New System.Drawing.Point(5, 179)
        Me.lblBalance.Name = "lblBalance"
        Me.lblBalance.Size = New System.Drawing.Size(65, 16)
        Me.lblBalance.TabIndex = 1018
        Me.lblBalance.Text = "Balance"
        '
        'lblPaid
        '
        Me.lblPaid.AutoSize = True
        Me.lblPaid.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPaid.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPaid.Location = New System.Drawing.Point(157, 143)
        Me.lblPaid.Name = "lblPaid"
        Me.lblPaid.Size = New System.Drawing.Size(40, 16)
        Me.lblPaid.TabIndex = 1017
        Me.lblPaid.Text = "Paid"
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAmount.Location = New System.Drawing.Point(7, 143)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(59, 16)
        Me.lblAmount.TabIndex = 1016
        Me.lblAmount.Text = "Amount"
        '
        'lblQtyP2
        '
        Me.lblQtyP2.AutoSize = True
        Me.lblQtyP2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtyP2.ForeColor = System.Drawing.Color.Red
        Me.lblQtyP2.Location = New System.Drawing.Point(278, 85)
        Me.lblQtyP2.Name = "lblQtyP2"
        Me.lblQtyP2.Size = New System.Drawing.Size(65, 16)
        Me.lblQtyP2.TabIndex = 1015
        Me.lblQtyP2.Text = "Pending"
        '
        'lblQtyP1
        '
        Me.lblQtyP1.AutoSize = True
        Me.lblQtyP1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtyP1.ForeColor = System.Drawing.Color.Red
        Me.lblQtyP1.Location = New System.Drawing.Point(278, 50)
        Me.lblQtyP1.Name = "lblQtyP1"
        Me.lblQtyP1.Size = New System.Drawing.Size(65, 16)
        Me.lblQtyP1.TabIndex = 1014
        Me.lblQtyP1.Text = "Pending"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(272, 15)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(65, 16)
        Me.Label22.TabIndex = 1013
        Me.Label22.Text = "Pending"
        '
        'lblQtyR2
        '
        Me.lblQtyR2.AutoSize = True
        Me.lblQtyR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtyR2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblQtyR2.Location = New System.Drawing.Point(216, 85)
        Me.lblQtyR2.Name = "lblQtyR2"
        Me.lblQtyR2.Size = New System.Drawing.Size(53, 16)
        Me.lblQtyR2.TabIndex = 1012
        Me.lblQtyR2.Text = "Return"
        '
        'lblQtyR1
        '
        Me.lblQtyR1.AutoSize = True
        Me.lblQtyR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQtyR1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblQtyR1.Location = New System.Drawing.Point(216, 50)
        Me.lblQtyR1.Name = "lblQtyR1"
        Me.lblQtyR1.Size = New System.Drawing.Size(53, 16)
        Me.lblQtyR1.TabIndex = 1011
        Me.lblQtyR1.Text = "Return"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(210, 15)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(53, 16)
        Me.Label19.TabIndex = 1010
        Me.Label19.Text = "Return"
        '
        'lblQty2
        '
        Me.lblQty2.AutoSize = True
        Me.lblQty2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQty2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblQty2.Location = New System.Drawing.Point(163, 85)
        Me.lblQty2.Name = "lblQty2"
        Me.lblQty2.Size = New System.Drawing.Size(40, 16)
        Me.lblQty2.TabIndex = 1009
        Me.lblQty2.Text = "Sold"
        '
        'lblQty1
        '
        Me.lblQty1.AutoSize = True
        Me.lblQty1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQty1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblQty1.Location = New System.Drawing.Point(163, 50)
        Me.lblQty1.Name = "lblQty1"
        Me.lblQty1.Size = New System.Drawing.Size(40, 16)
        Me.lblQty1.TabIndex = 1008
        Me.lblQty1.Text = "Sold"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(157, 15)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 16)
        Me.Label16.TabIndex = 1007
        Me.Label16.Text = "Sold"
        '
        'lblProduct2
        '
        Me.lblProduct2.AutoSize = True
        Me.lblProduct2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblProduct2.Location = New System.Drawing.Point(7, 85)
        Me.lblProduct2.Name = "lblProduct2"
        Me.lblProduct2.Size = New System.Drawing.Size(130, 16)
        Me.lblProduct2.TabIndex = 1006
        Me.lblProduct2.Text = "Pending Jar Child"
        '
        'lblProduct1
        '
        Me.lblProduct1.AutoSize = True
        Me.lblProduct1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProduct1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblProduct1.Location = New System.Drawing.Point(7, 50)
        Me.lblProduct1.Name = "lblProduct1"
        Me.lblProduct1.Size = New System.Drawing.Size(130, 16)
        Me.lblProduct1.TabIndex = 1005
        Me.lblProduct1.Text = "Pending Jar Child"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(7, 15)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(106, 16)
        Me.Label5.TabIndex = 1004
        Me.Label5.Text = "Product Name"
        '
        'lblAmount2
        '
        Me.lblAmount2.AutoSize = True
        Me.lblAmount2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount2.ForeColor = System.Drawing.Color.Red
        Me.lblAmount2.Location = New System.Drawing.Point(360, 85)
        Me.lblAmount2.Name = "lblAmount2"
        Me.lblAmount2.Size = New System.Drawing.Size(65, 16)
        Me.lblAmount2.TabIndex = 1021
        Me.lblAmount2.Text = "Pending"
        '
        'lblAmount1
        '
        Me.lblAmount1.AutoSize = True
        Me.lblAmount1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount1.ForeColor = System.Drawing.Color.Red
        Me.lblAmount1.Location = New System.Drawing.Point(360, 50)
        Me.lblAmount1.Name = "lblAmount1"
        Me.lblAmount1.Size = New System.Drawing.Size(65, 16)
        Me.lblAmount1.TabIndex = 1020
        Me.lblAmount1.Text = "Pending"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(354, 15)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(59, 16)
        Me.Label14.TabIndex = 1019
        Me.Label14.Text = "Amount"
        '
        'chkDisplayHistory
        '
        Me.chkDisplayHistory.AutoSize = True
        Me.chkDisplayHistory.Checked = True
        Me.chkDisplayHistory.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkDisplayHistory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayHistory.ForeColor = System.Drawing.Color.Red
        Me.chkDisplayHistory.Location = New System.Drawing.Point(750, 68)
        Me.chkDisplayHistory.Name = "chkDisplayHistory"
        Me.chkDisplayHistory.Size = New System.Drawing.Size(136, 21)
        Me.chkDisplayHistory.TabIndex = 1220
        Me.chkDisplayHistory.Text = "Display History"
        Me.chkDisplayHistory.UseVisualStyleBackColor = True
        '
        'frmRetailSale
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1362, 749)
        Me.Controls.Add(Me.chkDisplayHistory)
        Me.Controls.Add(Me.gridView)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.cmdLast)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdPrev)
        Me.Controls.Add(Me.cmdFirst)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.cmdOut2)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdReports)
        Me.Controls.Add(Me.ChkParty)
        Me.Controls.Add(Me.lblPending)
        Me.Controls.Add(Me.lblTotal)
        Me.Controls.Add(Me.cboTransfer)
        Me.Controls.Add(Me.cmdGrid)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PanelPending)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRetailSale"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Retail Sale"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelPending.ResumeLayout(False)
        Me.PanelPending.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
