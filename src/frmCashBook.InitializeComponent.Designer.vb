Partial Class frmCashBook
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.gridView = New System.Windows.Forms.DataGrid()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.CmdNew = New System.Windows.Forms.Button()
        Me.dtpDated = New System.Windows.Forms.DateTimePicker()
        Me.txtDebit = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.cmdAdjust = New System.Windows.Forms.Button()
        Me.cboAdjustInBank = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtGSTOn = New System.Windows.Forms.TextBox()
        Me.lblInterest = New System.Windows.Forms.Label()
        Me.txtInterest = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtGST = New System.Windows.Forms.TextBox()
        Me.lblDated = New System.Windows.Forms.Label()
        Me.lblAdjustInvNo = New System.Windows.Forms.Label()
        Me.cboAdjustInvNo = New System.Windows.Forms.ComboBox()
        Me.chkChequeReturn = New System.Windows.Forms.CheckBox()
        Me.lblInWords = New System.Windows.Forms.TextBox()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblAdjustInBank = New System.Windows.Forms.Label()
        Me.lblBankCharges = New System.Windows.Forms.Label()
        Me.lblChqDate = New System.Windows.Forms.Label()
        Me.lblChqNo = New System.Windows.Forms.Label()
        Me.lblBankName = New System.Windows.Forms.Label()
        Me.txtBankCharges = New System.Windows.Forms.TextBox()
        Me.lblDiscount = New System.Windows.Forms.Label()
        Me.lblRemarks = New System.Windows.Forms.Label()
        Me.lblCredit = New System.Windows.Forms.Label()
        Me.lblDebit = New System.Windows.Forms.Label()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.lblAccountName = New System.Windows.Forms.Label()
        Me.lblEntryNo = New System.Windows.Forms.Label()
        Me.txtChqDate = New System.Windows.Forms.TextBox()
        Me.txtDisc = New System.Windows.Forms.TextBox()
        Me.txtCurrBalance = New System.Windows.Forms.TextBox()
        Me.txtAddress = New System.Windows.Forms.TextBox()
        Me.txtChqNo = New System.Windows.Forms.TextBox()
        Me.txtBank = New System.Windows.Forms.TextBox()
        Me.cboMode = New System.Windows.Forms.ComboBox()
        Me.txtCredit = New System.Windows.Forms.TextBox()
        Me.txtRemarks = New System.Windows.Forms.TextBox()
        Me.txtEntryNo = New System.Windows.Forms.TextBox()
        Me.cboAccountName = New System.Windows.Forms.ComboBox()
        Me.cmdGrid = New System.Windows.Forms.Button()
        Me.CmdDelete = New System.Windows.Forms.Button()
        Me.CmdUpdate = New System.Windows.Forms.Button()
        Me.cmdPrint = New System.Windows.Forms.Button()
        Me.cmdOut = New System.Windows.Forms.Button()
        Me.cmdLast = New System.Windows.Forms.Button()
        Me.cmdNext = New System.Windows.Forms.Button()
        Me.cmdPrev = New System.Windows.Forms.Button()
        Me.cmdFirst = New System.Windows.Forms.Button()
        Me.cmdSearch = New System.Windows.Forms.Button()
        Me.txtSearch = New System.Windows.Forms.TextBox()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.txtMsg = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboCategory = New System.Windows.Forms.ComboBox()
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PicVideoHelpline = New System.Windows.Forms.PictureBox()
        Me.PicHelpline = New System.Windows.Forms.PictureBox()
        Me.PicRefresh = New System.Windows.Forms.PictureBox()
        Me.PicControlRoom = New System.Windows.Forms.PictureBox()
        Me.lblAmount = New System.Windows.Forms.Label()
        Me.PanelAdjustment = New System.Windows.Forms.Panel()
        Me.cmdCloseAdjust = New System.Windows.Forms.Button()
        Me.cmdDeleteAdjust = New System.Windows.Forms.Button()
        Me.cmdEdit = New System.Windows.Forms.Button()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.gridAdjustment = New System.Windows.Forms.DataGrid()
        Me.cmdAdd = New System.Windows.Forms.Button()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtBalance = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.txtPaidAmount = New System.Windows.Forms.TextBox()
        Me.txtBillAmount = New System.Windows.Forms.TextBox()
        Me.txtBillDate = New System.Windows.Forms.TextBox()
        Me.cboInvNo = New System.Windows.Forms.ComboBox()
        Me.cboCompany = New System.Windows.Forms.ComboBox()
        Me.txtAmount = New System.Windows.Forms.TextBox()
        Me.cmdExcel = New System.Windows.Forms.Button()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PicVideoHelpline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHelpline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAdjustment.SuspendLayout()
        CType(Me.gridAdjustment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.Black
        Me.cmdClose.Location = New System.Drawing.Point(498, 595)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(97, 27)
        Me.cmdClose.TabIndex = 523
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = False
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
        Me.gridView.Location = New System.Drawing.Point(201, 46)
        Me.gridView.Name = "gridView"
        Me.gridView.PreferredRowHeight = 30
        Me.gridView.ReadOnly = True
        Me.gridView.RowHeadersVisible = False
        Me.gridView.RowHeaderWidth = 15
        Me.gridView.Size = New System.Drawing.Size(791, 543)
        Me.gridView.TabIndex = 520
        Me.gridView.Visible = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdExit.ForeColor = System.Drawing.Color.Black
        Me.CmdExit.Location = New System.Drawing.Point(752, 402)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(46, 29)
        Me.CmdExit.TabIndex = 525
        Me.CmdExit.Text = "E&xit"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdSave.Enabled = False
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Black
        Me.cmdSave.Location = New System.Drawing.Point(539, 402)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(58, 29)
        Me.cmdSave.TabIndex = 524
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'CmdNew
        '
        Me.CmdNew.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdNew.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNew.ForeColor = System.Drawing.Color.Black
        Me.CmdNew.Location = New System.Drawing.Point(359, 402)
        Me.CmdNew.Name = "CmdNew"
        Me.CmdNew.Size = New System.Drawing.Size(46, 29)
        Me.CmdNew.TabIndex = 502
        Me.CmdNew.Text = "&New"
        Me.CmdNew.UseVisualStyleBackColor = False
        '
        'dtpDated
        '
        Me.dtpDated.CustomFormat = "dd-MMM-yy"
        Me.dtpDated.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDated.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDated.Location = New System.Drawing.Point(370, 16)
        Me.dtpDated.Name = "dtpDated"
        Me.dtpDated.Size = New System.Drawing.Size(123, 24)
        Me.dtpDated.TabIndex = 532
        '
        'txtDebit
        '
        Me.txtDebit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebit.Location = New System.Drawing.Point(157, 127)
        Me.txtDebit.Name = "txtDebit"
        Me.txtDebit.ReadOnly = True
        Me.txtDebit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDebit.Size = New System.Drawing.Size(103, 24)
        Me.txtDebit.TabIndex = 505
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.cmdAdjust)
        Me.Panel1.Controls.Add(Me.cboAdjustInBank)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtGSTOn)
        Me.Panel1.Controls.Add(Me.lblInterest)
        Me.Panel1.Controls.Add(Me.txtInterest)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.txtGST)
        Me.Panel1.Controls.Add(Me.lblDated)
        Me.Panel1.Controls.Add(Me.lblAdjustInvNo)
        Me.Panel1.Controls.Add(Me.cboAdjustInvNo)
        Me.Panel1.Controls.Add(Me.chkChequeReturn)
        Me.Panel1.Controls.Add(Me.lblInWords)
        Me.Panel1.Controls.Add(Me.lblDate)
        Me.Panel1.Controls.Add(Me.lblAdjustInBank)
        Me.Panel1.Controls.Add(Me.lblBankCharges)
        Me.Panel1.Controls.Add(Me.lblChqDate)
        Me.Panel1.Controls.Add(Me.lblChqNo)
        Me.Panel1.Controls.Add(Me.lblBankName)
        Me.Panel1.Controls.Add(Me.txtBankCharges)
        Me.Panel1.Controls.Add(Me.lblDiscount)
        Me.Panel1.Controls.Add(Me.lblRemarks)
        Me.Panel1.Controls.Add(Me.lblCredit)
        Me.Panel1.Controls.Add(Me.lblDebit)
        Me.Panel1.Controls.Add(Me.lblMode)
        Me.Panel1.Controls.Add(Me.lblAccountName)
        Me.Panel1.Controls.Add(Me.lblEntryNo)
        Me.Panel1.Controls.Add(Me.txtChqDate)
        Me.Panel1.Controls.Add(Me.txtDisc)
        Me.Panel1.Controls.Add(Me.txtCurrBalance)
        Me.Panel1.Controls.Add(Me.txtAddress)
        Me.Panel1.Controls.Add(Me.txtChqNo)
        Me.Panel1.Controls.Add(Me.txtBank)
        Me.Panel1.Controls.Add(Me.cboMode)
        Me.Panel1.Controls.Add(Me.txtCredit)
        Me.Panel1.Controls.Add(Me.txtRemarks)
        Me.Panel1.Controls.Add(Me.txtEntryNo)
        Me.Panel1.Controls.Add(Me.dtpDated)
        Me.Panel1.Controls.Add(Me.cboAccountName)
        Me.Panel1.Controls.Add(Me.txtDebit)
        Me.Panel1.Location = New System.Drawing.Point(213, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(772, 350)
        Me.Panel1.TabIndex = 521
        '
        'cmdAdjust
        '
        Me.cmdAdjust.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdAdjust.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAdjust.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdjust.ForeColor = System.Drawing.Color.Black
        Me.cmdAdjust.Location = New System.Drawing.Point(683, 285)
        Me.cmdAdjust.Name = "cmdAdjust"
        Me.cmdAdjust.Size = New System.Drawing.Size(60, 30)
        Me.cmdAdjust.TabIndex = 2517
        Me.cmdAdjust.Text = "Adjust"
        Me.cmdAdjust.UseVisualStyleBackColor = False
        Me.cmdAdjust.Visible = False
        '
        'cboAdjustInBank
        '
        Me.cboAdjustInBank.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboAdjustInBank.DropDownHeight = 200
        Me.cboAdjustInBank.Enabled = False
        Me.cboAdjustInBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAdjustInBank.IntegralHeight = False
        Me.cboAdjustInBank.Location = New System.Drawing.Point(157, 238)
        Me.cboAdjustInBank.Name = "cboAdjustInBank"
        Me.cboAdjustInBank.Size = New System.Drawing.Size(257, 26)
        Me.cboAdjustInBank.TabIndex = 2516
        Me.cboAdjustInBank.TabStop = False
        Me.cboAdjustInBank.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label3.Location = New System.Drawing.Point(582, 164)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 16)
        Me.Label3.TabIndex = 2515
        Me.Label3.Text = "GST On"
        '
        'txtGSTOn
        '
        Me.txtGSTOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGSTOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSTOn.Location = New System.Drawing.Point(656, 162)
        Me.txtGSTOn.Name = "txtGSTOn"
        Me.txtGSTOn.ReadOnly = True
        Me.txtGSTOn.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtGSTOn.Size = New System.Drawing.Size(79, 24)
        Me.txtGSTOn.TabIndex = 2514
        '
        'lblInterest
        '
        Me.lblInterest.AutoSize = True
        Me.lblInterest.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInterest.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblInterest.Location = New System.Drawing.Point(582, 128)
        Me.lblInterest.Name = "lblInterest"
        Me.lblInterest.Size = New System.Drawing.Size(59, 16)
        Me.lblInterest.TabIndex = 2513
        Me.lblInterest.Text = "Interest"
        '
        'txtInterest
        '
        Me.txtInterest.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtInterest.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInterest.Location = New System.Drawing.Point(656, 127)
        Me.txtInterest.Name = "txtInterest"
        Me.txtInterest.ReadOnly = True
        Me.txtInterest.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtInterest.Size = New System.Drawing.Size(79, 24)
        Me.txtInterest.TabIndex = 2512
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label1.Location = New System.Drawing.Point(582, 200)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 16)
        Me.Label1.TabIndex = 2511
        Me.Label1.Text = "GST %"
        '
        'txtGST
        '
        Me.txtGST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGST.Location = New System.Drawing.Point(656, 198)
        Me.txtGST.Name = "txtGST"
        Me.txtGST.ReadOnly = True
        Me.txtGST.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtGST.Size = New System.Drawing.Size(79, 24)
        Me.txtGST.TabIndex = 2510
        '
        'lblDated
        '
        Me.lblDated.AutoSize = True
        Me.lblDated.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDated.ForeColor = System.Drawing.Color.Red
        Me.lblDated.Location = New System.Drawing.Point(676, 266)
        Me.lblDated.Name = "lblDated"
        Me.lblDated.Size = New System.Drawing.Size(50, 16)
        Me.lblDated.TabIndex = 2509
        Me.lblDated.Text = "Dated"
        '
        'lblAdjustInvNo
        '
        Me.lblAdjustInvNo.AutoSize = True
        Me.lblAdjustInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdjustInvNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAdjustInvNo.Location = New System.Drawing.Point(422, 246)
        Me.lblAdjustInvNo.Name = "lblAdjustInvNo"
        Me.lblAdjustInvNo.Size = New System.Drawing.Size(103, 16)
        Me.lblAdjustInvNo.TabIndex = 1214
        Me.lblAdjustInvNo.Text = "Adjust Inv No."
        Me.lblAdjustInvNo.Visible = False
        '
        'cboAdjustInvNo
        '
        Me.cboAdjustInvNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboAdjustInvNo.DropDownHeight = 200
        Me.cboAdjustInvNo.Enabled = False
        Me.cboAdjustInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAdjustInvNo.IntegralHeight = False
        Me.cboAdjustInvNo.Location = New System.Drawing.Point(539, 245)
        Me.cboAdjustInvNo.Name = "cboAdjustInvNo"
        Me.cboAdjustInvNo.Size = New System.Drawing.Size(132, 26)
        Me.cboAdjustInvNo.TabIndex = 1213
        Me.cboAdjustInvNo.Visible = False
        '
        'chkChequeReturn
        '
        Me.chkChequeReturn.AutoSize = True
        Me.chkChequeReturn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkChequeReturn.ForeColor = System.Drawing.Color.Red
        Me.chkChequeReturn.Location = New System.Drawing.Point(434, 224)
        Me.chkChequeReturn.Name = "chkChequeReturn"
        Me.chkChequeReturn.Size = New System.Drawing.Size(136, 21)
        Me.chkChequeReturn.TabIndex = 1212
        Me.chkChequeReturn.Text = "Cheque Return"
        Me.chkChequeReturn.UseVisualStyleBackColor = True
        Me.chkChequeReturn.Visible = False
        '
        'lblInWords
        '
        Me.lblInWords.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblInWords.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblInWords.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInWords.ForeColor = System.Drawing.Color.Red
        Me.lblInWords.Location = New System.Drawing.Point(12, 320)
        Me.lblInWords.Name = "lblInWords"
        Me.lblInWords.ReadOnly = True
        Me.lblInWords.Size = New System.Drawing.Size(750, 16)
        Me.lblInWords.TabIndex = 1209
        Me.lblInWords.Text = "TextBox1"
        Me.lblInWords.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDate.Location = New System.Drawing.Point(309, 21)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(41, 16)
        Me.lblDate.TabIndex = 576
        Me.lblDate.Text = "Date"
        '
        'lblAdjustInBank
        '
        Me.lblAdjustInBank.AutoSize = True
        Me.lblAdjustInBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAdjustInBank.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAdjustInBank.Location = New System.Drawing.Point(40, 246)
        Me.lblAdjustInBank.Name = "lblAdjustInBank"
        Me.lblAdjustInBank.Size = New System.Drawing.Size(94, 16)
        Me.lblAdjustInBank.TabIndex = 575
        Me.lblAdjustInBank.Text = "Adjust in A/c"
        Me.lblAdjustInBank.Visible = False
        '
        'lblBankCharges
        '
        Me.lblBankCharges.AutoSize = True
        Me.lblBankCharges.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBankCharges.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBankCharges.Location = New System.Drawing.Point(309, 200)
        Me.lblBankCharges.Name = "lblBankCharges"
        Me.lblBankCharges.Size = New System.Drawing.Size(105, 16)
        Me.lblBankCharges.TabIndex = 573
        Me.lblBankCharges.Text = "Bank Charges"
        Me.lblBankCharges.Visible = False
        '
        'lblChqDate
        '
        Me.lblChqDate.AutoSize = True
        Me.lblChqDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChqDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblChqDate.Location = New System.Drawing.Point(309, 164)
        Me.lblChqDate.Name = "lblChqDate"
        Me.lblChqDate.Size = New System.Drawing.Size(72, 16)
        Me.lblChqDate.TabIndex = 572
        Me.lblChqDate.Text = "Chq Date"
        Me.lblChqDate.Visible = False
        '
        'lblChqNo
        '
        Me.lblChqNo.AutoSize = True
        Me.lblChqNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChqNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblChqNo.Location = New System.Drawing.Point(309, 128)
        Me.lblChqNo.Name = "lblChqNo"
        Me.lblChqNo.Size = New System.Drawing.Size(63, 16)
        Me.lblChqNo.TabIndex = 571
        Me.lblChqNo.Text = "Chq No."
        Me.lblChqNo.Visible = False
        '
        'lblBankName
        '
        Me.lblBankName.AutoSize = True
        Me.lblBankName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBankName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBankName.Location = New System.Drawing.Point(309, 92)
        Me.lblBankName.Name = "lblBankName"
        Me.lblBankName.Size = New System.Drawing.Size(88, 16)
        Me.lblBankName.TabIndex = 570
        Me.lblBankName.Text = "Bank Name"
        Me.lblBankName.Visible = False
        '
        'txtBankCharges
        '
        Me.txtBankCharges.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBankCharges.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBankCharges.Location = New System.Drawing.Point(465, 199)
        Me.txtBankCharges.Name = "txtBankCharges"
        Me.txtBankCharges.ReadOnly = True
        Me.txtBankCharges.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBankCharges.Size = New System.Drawing.Size(105, 24)
        Me.txtBankCharges.TabIndex = 569
        Me.txtBankCharges.Visible = False
        '
        'lblDiscount
        '
        Me.lblDiscount.AutoSize = True
        Me.lblDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscount.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDiscount.Location = New System.Drawing.Point(40, 200)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(68, 16)
        Me.lblDiscount.TabIndex = 568
        Me.lblDiscount.Text = "Discount"
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRemarks.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRemarks.Location = New System.Drawing.Point(40, 282)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(70, 16)
        Me.lblRemarks.TabIndex = 567
        Me.lblRemarks.Text = "Remarks"
        '
        'lblCredit
        '
        Me.lblCredit.AutoSize = True
        Me.lblCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCredit.Location = New System.Drawing.Point(40, 164)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.Size = New System.Drawing.Size(75, 16)
        Me.lblCredit.TabIndex = 566
        Me.lblCredit.Text = "Credit (In)"
        '
        'lblDebit
        '
        Me.lblDebit.AutoSize = True
        Me.lblDebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDebit.Location = New System.Drawing.Point(40, 128)
        Me.lblDebit.Name = "lblDebit"
        Me.lblDebit.Size = New System.Drawing.Size(82, 16)
        Me.lblDebit.TabIndex = 565
        Me.lblDebit.Text = "Debit (Out)"
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMode.Location = New System.Drawing.Point(40, 92)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(47, 16)
        Me.lblMode.TabIndex = 564
        Me.lblMode.Text = "Mode"
        '
        'lblAccountName
        '
        Me.lblAccountName.AutoSize = True
        Me.lblAccountName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAccountName.Location = New System.Drawing.Point(40, 56)
        Me.lblAccountName.Name = "lblAccountName"
        Me.lblAccountName.Size = New System.Drawing.Size(108, 16)
        Me.lblAccountName.TabIndex = 563
        Me.lblAccountName.Text = "Account Name"
        '
        'lblEntryNo
        '
        Me.lblEntryNo.AutoSize = True
        Me.lblEntryNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntryNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEntryNo.Location = New System.Drawing.Point(40, 21)
        Me.lblEntryNo.Name = "lblEntryNo"
        Me.lblEntryNo.Size = New System.Drawing.Size(67, 16)
        Me.lblEntryNo.TabIndex = 562
        Me.lblEntryNo.Text = "Entry No"
        '
        'txtChqDate
        '
        Me.txtChqDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtChqDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChqDate.Location = New System.Drawing.Point(465, 163)
        Me.txtChqDate.Name = "txtChqDate"
        Me.txtChqDate.ReadOnly = True
        Me.txtChqDate.Size = New System.Drawing.Size(105, 24)
        Me.txtChqDate.TabIndex = 561
        Me.txtChqDate.Text = "12-02-2015"
        Me.txtChqDate.Visible = False
        '
        'txtDisc
        '
        Me.txtDisc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc.Location = New System.Drawing.Point(157, 199)
        Me.txtDisc.Name = "txtDisc"
        Me.txtDisc.ReadOnly = True
        Me.txtDisc.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtDisc.Size = New System.Drawing.Size(105, 24)
        Me.txtDisc.TabIndex = 560
        '
        'txtCurrBalance
        '
        Me.txtCurrBalance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCurrBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrBalance.ForeColor = System.Drawing.Color.Red
        Me.txtCurrBalance.Location = New System.Drawing.Point(502, 16)
        Me.txtCurrBalance.Name = "txtCurrBalance"
        Me.txtCurrBalance.ReadOnly = True
        Me.txtCurrBalance.Size = New System.Drawing.Size(169, 24)
        Me.txtCurrBalance.TabIndex = 557
        Me.txtCurrBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(465, 55)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.ReadOnly = True
        Me.txtAddress.Size = New System.Drawing.Size(206, 24)
        Me.txtAddress.TabIndex = 555
        '
        'txtChqNo
        '
        Me.txtChqNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtChqNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtChqNo.Location = New System.Drawing.Point(465, 127)
        Me.txtChqNo.Name = "txtChqNo"
        Me.txtChqNo.ReadOnly = True
        Me.txtChqNo.Size = New System.Drawing.Size(105, 24)
        Me.txtChqNo.TabIndex = 553
        Me.txtChqNo.Visible = False
        '
        'txtBank
        '
        Me.txtBank.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBank.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBank.Location = New System.Drawing.Point(465, 91)
        Me.txtBank.Name = "txtBank"
        Me.txtBank.ReadOnly = True
        Me.txtBank.Size = New System.Drawing.Size(206, 24)
        Me.txtBank.TabIndex = 549
        Me.txtBank.Visible = False
        '
        'cboMode
        '
        Me.cboMode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboMode.DropDownWidth = 120
        Me.cboMode.Enabled = False
        Me.cboMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMode.Items.AddRange(New Object() {"Cash", "Card", "Cheque", "Draft", "NEFT", "RTGS", "Bank Interest", "Credit Note", "Debit Note", "Goods", "Fund Transfer"})
        Me.cboMode.Location = New System.Drawing.Point(157, 91)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(105, 26)
        Me.cboMode.TabIndex = 548
        '
        'txtCredit
        '
        Me.txtCredit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCredit.Location = New System.Drawing.Point(157, 163)
        Me.txtCredit.Name = "txtCredit"
        Me.txtCredit.ReadOnly = True
        Me.txtCredit.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCredit.Size = New System.Drawing.Size(103, 24)
        Me.txtCredit.TabIndex = 546
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.Location = New System.Drawing.Point(157, 281)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.ReadOnly = True
        Me.txtRemarks.Size = New System.Drawing.Size(514, 24)
        Me.txtRemarks.TabIndex = 542
        '
        'txtEntryNo
        '
        Me.txtEntryNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtEntryNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntryNo.Location = New System.Drawing.Point(157, 19)
        Me.txtEntryNo.Name = "txtEntryNo"
        Me.txtEntryNo.ReadOnly = True
        Me.txtEntryNo.Size = New System.Drawing.Size(103, 24)
        Me.txtEntryNo.TabIndex = 535
        '
        'cboAccountName
        '
        Me.cboAccountName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboAccountName.DropDownHeight = 290
        Me.cboAccountName.DropDownWidth = 350
        Me.cboAccountName.Enabled = False
        Me.cboAccountName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccountName.IntegralHeight = False
        Me.cboAccountName.Location = New System.Drawing.Point(157, 55)
        Me.cboAccountName.Name = "cboAccountName"
        Me.cboAccountName.Size = New System.Drawing.Size(302, 26)
        Me.cboAccountName.TabIndex = 370
        Me.cboAccountName.TabStop = False
        '
        'cmdGrid
        '
        Me.cmdGrid.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdGrid.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGrid.ForeColor = System.Drawing.Color.Black
        Me.cmdGrid.Location = New System.Drawing.Point(650, 402)
        Me.cmdGrid.Name = "cmdGrid"
        Me.cmdGrid.Size = New System.Drawing.Size(46, 29)
        Me.cmdGrid.TabIndex = 543
        Me.cmdGrid.Text = "&Grid"
        Me.cmdGrid.UseVisualStyleBackColor = False
        '
        'CmdDelete
        '
        Me.CmdDelete.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDelete.ForeColor = System.Drawing.Color.Black
        Me.CmdDelete.Location = New System.Drawing.Point(474, 402)
        Me.CmdDelete.Name = "CmdDelete"
        Me.CmdDelete.Size = New System.Drawing.Size(61, 29)
        Me.CmdDelete.TabIndex = 544
        Me.CmdDelete.Text = "&Delete"
        Me.CmdDelete.UseVisualStyleBackColor = False
        '
        'CmdUpdate
        '
        Me.CmdUpdate.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdUpdate.ForeColor = System.Drawing.Color.Black
        Me.CmdUpdate.Location = New System.Drawing.Point(409, 402)
        Me.CmdUpdate.Name = "CmdUpdate"
        Me.CmdUpdate.Size = New System.Drawing.Size(61, 29)
        Me.CmdUpdate.TabIndex = 542
        Me.CmdUpdate.Text = "&Update"
        Me.CmdUpdate.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.Black
        Me.cmdPrint.Location = New System.Drawing.Point(601, 402)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(46, 29)
        Me.cmdPrint.TabIndex = 545
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdOut
        '
        Me.cmdOut.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdOut.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut.ForeColor = System.Drawing.Color.Black
        Me.cmdOut.Location = New System.Drawing.Point(700, 402)
        Me.cmdOut.Name = "cmdOut"
        Me.cmdOut.Size = New System.Drawing.Size(48, 29)
        Me.cmdOut.TabIndex = 570
        Me.cmdOut.Text = "O&ut"
        Me.cmdOut.UseVisualStyleBackColor = False
        '
        'cmdLast
        '
        Me.cmdLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLast.Location = New System.Drawing.Point(671, 516)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(67, 32)
        Me.cmdLast.TabIndex = 590
        Me.cmdLast.Text = ">>"
        Me.cmdLast.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(595, 516)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(67, 32)
        Me.cmdNext.TabIndex = 589
        Me.cmdNext.Text = ">"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdPrev
        '
        Me.cmdPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrev.Location = New System.Drawing.Point(518, 516)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(67, 32)
        Me.cmdPrev.TabIndex = 588
        Me.cmdPrev.Text = "<"
        Me.cmdPrev.UseVisualStyleBackColor = True
        '
        'cmdFirst
        '
        Me.cmdFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFirst.Location = New System.Drawing.Point(440, 516)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(67, 32)
        Me.cmdFirst.TabIndex = 587
        Me.cmdFirst.Text = "<<"
        Me.cmdFirst.UseVisualStyleBackColor = True
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(678, 471)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(63, 32)
        Me.cmdSearch.TabIndex = 592
        Me.cmdSearch.Text = "&Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(562, 476)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(110, 24)
        Me.txtSearch.TabIndex = 591
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Maroon
        Me.lblHeader.Location = New System.Drawing.Point(208, 9)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(128, 26)
        Me.lblHeader.TabIndex = 593
        Me.lblHeader.Text = "Cash Book"
        '
        'txtMsg
        '
        Me.txtMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsg.ForeColor = System.Drawing.Color.Red
        Me.txtMsg.Location = New System.Drawing.Point(394, 573)
        Me.txtMsg.Name = "txtMsg"
        Me.txtMsg.ReadOnly = True
        Me.txtMsg.Size = New System.Drawing.Size(383, 16)
        Me.txtMsg.TabIndex = 1205
        Me.txtMsg.Text = "txtMsg"
        Me.txtMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(990, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2, 10)
        Me.Panel3.TabIndex = 1208
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(379, 11)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 16)
        Me.Label2.TabIndex = 1210
        Me.Label2.Text = "Category"
        '
        'cboCategory
        '
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Items.AddRange(New Object() {"General", "Money Receipt", "Voucher"})
        Me.cboCategory.Location = New System.Drawing.Point(496, 8)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(287, 24)
        Me.cboCategory.TabIndex = 1209
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Red
        Me.lblSearch.Location = New System.Drawing.Point(437, 479)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(120, 16)
        Me.lblSearch.TabIndex = 1211
        Me.lblSearch.Text = "Search Entry No"
        '
        'PicVideoHelpline
        '
        Me.PicVideoHelpline.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PicVideoHelpline.Location = New System.Drawing.Point(822, 3)
        Me.PicVideoHelpline.Name = "PicVideoHelpline"
        Me.PicVideoHelpline.Size = New System.Drawing.Size(36, 25)
        Me.PicVideoHelpline.TabIndex = 2508
        Me.PicVideoHelpline.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicVideoHelpline, "Video Helpline")
        '
        'PicHelpline
        '
        Me.PicHelpline.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PicHelpline.Location = New System.Drawing.Point(864, 3)
        Me.PicHelpline.Name = "PicHelpline"
        Me.PicHelpline.Size = New System.Drawing.Size(36, 25)
        Me.PicHelpline.TabIndex = 2507
        Me.PicHelpline.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicHelpline, "Helpline")
        '
        'PicRefresh
        '
        Me.PicRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PicRefresh.Location = New System.Drawing.Point(949, 3)
        Me.PicRefresh.Name = "PicRefresh"
        Me.PicRefresh.Size = New System.Drawing.Size(36, 25)
        Me.PicRefresh.TabIndex = 2506
        Me.PicRefresh.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicRefresh, "Refresh")
        '
        'PicControlRoom
        '
        Me.PicControlRoom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PicControlRoom.Location = New System.Drawing.Point(907, 3)
        Me.PicControlRoom.Name = "PicControlRoom"
        Me.PicControlRoom.Size = New System.Drawing.Size(36, 25)
        Me.PicControlRoom.TabIndex = 2505
        Me.PicControlRoom.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicControlRoom, "Control Room")
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.Color.Red
        Me.lblAmount.Location = New System.Drawing.Point(889, 286)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(59, 16)
        Me.lblAmount.TabIndex = 1215
        Me.lblAmount.Text = "Amount"
        '
        'PanelAdjustment
        '
        Me.PanelAdjustment.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.PanelAdjustment.Controls.Add(Me.cmdCloseAdjust)
        Me.PanelAdjustment.Controls.Add(Me.cmdDeleteAdjust)
        Me.PanelAdjustment.Controls.Add(Me.cmdEdit)
        Me.PanelAdjustment.Controls.Add(Me.lblTotal)
        Me.PanelAdjustment.Controls.Add(Me.gridAdjustment)
        Me.PanelAdjustment.Controls.Add(Me.cmdAdd)
        Me.PanelAdjustment.Controls.Add(Me.Label11)
        Me.PanelAdjustment.Controls.Add(Me.Label12)
        Me.PanelAdjustment.Controls.Add(Me.Label13)
        Me.PanelAdjustment.Controls.Add(Me.Label14)
        Me.PanelAdjustment.Controls.Add(Me.txtBalance)
        Me.PanelAdjustment.Controls.Add(Me.Label18)
        Me.PanelAdjustment.Controls.Add(Me.Label19)
        Me.PanelAdjustment.Controls.Add(Me.Label20)
        Me.PanelAdjustment.Controls.Add(Me.txtPaidAmount)
        Me.PanelAdjustment.Controls.Add(Me.txtBillAmount)
        Me.PanelAdjustment.Controls.Add(Me.txtBillDate)
        Me.PanelAdjustment.Controls.Add(Me.cboInvNo)
        Me.PanelAdjustment.Controls.Add(Me.cboCompany)
        Me.PanelAdjustment.Controls.Add(Me.txtAmount)
        Me.PanelAdjustment.Location = New System.Drawing.Point(213, 46)
        Me.PanelAdjustment.Name = "PanelAdjustment"
        Me.PanelAdjustment.Size = New System.Drawing.Size(772, 350)
        Me.PanelAdjustment.TabIndex = 2509
        Me.PanelAdjustment.Visible = False
        '
        'cmdCloseAdjust
        '
        Me.cmdCloseAdjust.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdCloseAdjust.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdCloseAdjust.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCloseAdjust.ForeColor = System.Drawing.Color.Black
        Me.cmdCloseAdjust.Location = New System.Drawing.Point(633, 240)
        Me.cmdCloseAdjust.Name = "cmdCloseAdjust"
        Me.cmdCloseAdjust.Size = New System.Drawing.Size(93, 29)
        Me.cmdCloseAdjust.TabIndex = 579
        Me.cmdCloseAdjust.Text = "Close"
        Me.cmdCloseAdjust.UseVisualStyleBackColor = False
        '
        'cmdDeleteAdjust
        '
        Me.cmdDeleteAdjust.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdDeleteAdjust.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdDeleteAdjust.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteAdjust.ForeColor = System.Drawing.Color.Black
        Me.cmdDeleteAdjust.Location = New System.Drawing.Point(633, 203)
        Me.cmdDeleteAdjust.Name = "cmdDeleteAdjust"
        Me.cmdDeleteAdjust.Size = New System.Drawing.Size(93, 29)
        Me.cmdDeleteAdjust.TabIndex = 578
        Me.cmdDeleteAdjust.Text = "Delete"
        Me.cmdDeleteAdjust.UseVisualStyleBackColor = False
        '
        'cmdEdit
        '
        Me.cmdEdit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdEdit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdEdit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdEdit.ForeColor = System.Drawing.Color.Black
        Me.cmdEdit.Location = New System.Drawing.Point(633, 168)
        Me.cmdEdit.Name = "cmdEdit"
        Me.cmdEdit.Size = New System.Drawing.Size(93, 29)
        Me.cmdEdit.TabIndex = 577
        Me.cmdEdit.Text = "Update"
        Me.cmdEdit.UseVisualStyleBackColor = False
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Red
        Me.lblTotal.Location = New System.Drawing.Point(568, 320)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(44, 16)
        Me.lblTotal.TabIndex = 576
        Me.lblTotal.Text = "Total"
        '
        'gridAdjustment
        '
        Me.gridAdjustment.BackColor = System.Drawing.SystemColors.Control
        Me.gridAdjustment.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridAdjustment.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridAdjustment.CaptionVisible = False
        Me.gridAdjustment.DataMember = ""
        Me.gridAdjustment.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridAdjustment.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridAdjustment.Location = New System.Drawing.Point(12, 134)
        Me.gridAdjustment.Name = "gridAdjustment"
        Me.gridAdjustment.PreferredRowHeight = 30
        Me.gridAdjustment.ReadOnly = True
        Me.gridAdjustment.RowHeadersVisible = False
        Me.gridAdjustment.RowHeaderWidth = 15
        Me.gridAdjustment.Size = New System.Drawing.Size(615, 181)
        Me.gridAdjustment.TabIndex = 575
        '
        'cmdAdd
        '
        Me.cmdAdd.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdAdd.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdAdd.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAdd.ForeColor = System.Drawing.Color.Black
        Me.cmdAdd.Location = New System.Drawing.Point(633, 132)
        Me.cmdAdd.Name = "cmdAdd"
        Me.cmdAdd.Size = New System.Drawing.Size(93, 29)
        Me.cmdAdd.TabIndex = 574
        Me.cmdAdd.Text = "Add"
        Me.cmdAdd.UseVisualStyleBackColor = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(518, 89)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(65, 16)
        Me.Label11.TabIndex = 573
        Me.Label11.Text = "Balance"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.Location = New System.Drawing.Point(285, 88)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(95, 16)
        Me.Label12.TabIndex = 572
        Me.Label12.Text = "Paid Amount"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(518, 50)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(85, 16)
        Me.Label13.TabIndex = 571
        Me.Label13.Text = "Bill Amount"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label14.Location = New System.Drawing.Point(285, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(67, 16)
        Me.Label14.TabIndex = 570
        Me.Label14.Text = "Bill Date"
        '
        'txtBalance
        '
        Me.txtBalance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBalance.Location = New System.Drawing.Point(629, 88)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.ReadOnly = True
        Me.txtBalance.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBalance.Size = New System.Drawing.Size(105, 24)
        Me.txtBalance.TabIndex = 569
        Me.txtBalance.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label18.Location = New System.Drawing.Point(40, 86)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 16)
        Me.Label18.TabIndex = 565
        Me.Label18.Text = "Amount"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label19.Location = New System.Drawing.Point(40, 50)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(82, 16)
        Me.Label19.TabIndex = 564
        Me.Label19.Text = "Invoice No"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label20.Location = New System.Drawing.Point(40, 14)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(73, 16)
        Me.Label20.TabIndex = 563
        Me.Label20.Text = "Company"
        '
        'txtPaidAmount
        '
        Me.txtPaidAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPaidAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidAmount.Location = New System.Drawing.Point(396, 87)
        Me.txtPaidAmount.Name = "txtPaidAmount"
        Me.txtPaidAmount.ReadOnly = True
        Me.txtPaidAmount.Size = New System.Drawing.Size(105, 24)
        Me.txtPaidAmount.TabIndex = 561
        Me.txtPaidAmount.Text = "0.00"
        Me.txtPaidAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBillAmount
        '
        Me.txtBillAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBillAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillAmount.Location = New System.Drawing.Point(629, 49)
        Me.txtBillAmount.Name = "txtBillAmount"
        Me.txtBillAmount.ReadOnly = True
        Me.txtBillAmount.Size = New System.Drawing.Size(105, 24)
        Me.txtBillAmount.TabIndex = 553
        Me.txtBillAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtBillDate
        '
        Me.txtBillDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBillDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillDate.Location = New System.Drawing.Point(396, 49)
        Me.txtBillDate.Name = "txtBillDate"
        Me.txtBillDate.ReadOnly = True
        Me.txtBillDate.Size = New System.Drawing.Size(105, 24)
        Me.txtBillDate.TabIndex = 549
        '
        'cboInvNo
        '
        Me.cboInvNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboInvNo.DropDownWidth = 120
        Me.cboInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInvNo.Items.AddRange(New Object() {"Cash", "Card", "Cheque", "Draft", "NEFT", "RTGS", "Bank Interest", "Credit Note", "Debit Note", "Goods", "Fund Transfer"})
        Me.cboInvNo.Location = New System.Drawing.Point(137, 49)
        Me.cboInvNo.Name = "cboInvNo"
        Me.cboInvNo.Size = New System.Drawing.Size(117, 26)
        Me.cboInvNo.TabIndex = 406
        '
        'cboCompany
        '
        Me.cboCompany.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboCompany.DropDownHeight = 290
        Me.cboCompany.DropDownWidth = 350
        Me.cboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompany.IntegralHeight = False
        Me.cboCompany.Location = New System.Drawing.Point(137, 13)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(185, 26)
        Me.cboCompany.TabIndex = 405
        Me.cboCompany.TabStop = False
        '
        'txtAmount
        '
        Me.txtAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAmount.Location = New System.Drawing.Point(137, 85)
        Me.txtAmount.Name = "txtAmount"
        Me.txtAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAmount.Size = New System.Drawing.Size(115, 24)
        Me.txtAmount.TabIndex = 505
        '
        'cmdExcel
        '
        Me.cmdExcel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(601, 595)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(100, 27)
        Me.cmdExcel.TabIndex = 15007
        Me.cmdExcel.TabStop = False
        Me.cmdExcel.Text = "Excel"
        Me.cmdExcel.UseVisualStyleBackColor = True
        Me.cmdExcel.Visible = False
        '
        'frmCashBook
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.cmdExcel)
        Me.Controls.Add(Me.gridView)
        Me.Controls.Add(Me.PanelAdjustment)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.PicVideoHelpline)
        Me.Controls.Add(Me.PicHelpline)
        Me.Controls.Add(Me.PicRefresh)
        Me.Controls.Add(Me.PicControlRoom)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.txtMsg)
        Me.Controls.Add(Me.cmdOut)
        Me.Controls.Add(Me.CmdExit)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.cmdLast)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdPrev)
        Me.Controls.Add(Me.cmdFirst)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdGrid)
        Me.Controls.Add(Me.CmdDelete)
        Me.Controls.Add(Me.CmdUpdate)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.CmdNew)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmCashBook"
        Me.Text = "Cash Book"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PicVideoHelpline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHelpline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAdjustment.ResumeLayout(False)
        Me.PanelAdjustment.PerformLayout()
        CType(Me.gridAdjustment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
