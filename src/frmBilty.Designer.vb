<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBilty
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents gridView As System.Windows.Forms.DataGrid
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents CmdNew As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtEntryNo As System.Windows.Forms.TextBox
    Friend WithEvents dtpBiltyDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtValueOfGoods As System.Windows.Forms.TextBox
    Friend WithEvents cmdGrid As System.Windows.Forms.Button
    Friend WithEvents CmdDelete As System.Windows.Forms.Button
    Friend WithEvents CmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdOut As System.Windows.Forms.Button
    Friend WithEvents txtFreight As System.Windows.Forms.TextBox
    Friend WithEvents txtVehicleNo As System.Windows.Forms.TextBox
    Friend WithEvents txtFrom As System.Windows.Forms.TextBox
    Friend WithEvents txtBiltyNo As System.Windows.Forms.TextBox
    Friend WithEvents txtKanta As System.Windows.Forms.TextBox
    Friend WithEvents cmdLast As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdPrev As System.Windows.Forms.Button
    Friend WithEvents cmdFirst As System.Windows.Forms.Button
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents lblEntryNo As System.Windows.Forms.Label
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents lblCredit As System.Windows.Forms.Label
    Friend WithEvents lblDebit As System.Windows.Forms.Label
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents lblAccountName As System.Windows.Forms.Label
    Friend WithEvents lblChqDate As System.Windows.Forms.Label
    Friend WithEvents lblChqNo As System.Windows.Forms.Label
    Friend WithEvents lblBankName As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents txtMsg As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents PicVideoHelpline As System.Windows.Forms.PictureBox
    Friend WithEvents PicHelpline As System.Windows.Forms.PictureBox
    Friend WithEvents PicRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents PicControlRoom As System.Windows.Forms.PictureBox
    Friend WithEvents txtDeliveryAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtInvNo As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtConsigneeGSTIN As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtConsignorGSTIN As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignee As System.Windows.Forms.TextBox
    Friend WithEvents txtConsignor As System.Windows.Forms.TextBox
    Friend WithEvents txtDescriptionOfGoods As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtCGSTAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtGR As System.Windows.Forms.TextBox
    Friend WithEvents txtIGSTPer As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtIGSTAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtSGSTPer As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtSGSTAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtCGSTPer As System.Windows.Forms.TextBox
    Friend WithEvents cboPayMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtAdvance As System.Windows.Forms.TextBox
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents cboGSTINPaidBy As System.Windows.Forms.ComboBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtSealNo As System.Windows.Forms.TextBox
    Friend WithEvents txtInvDate As System.Windows.Forms.TextBox
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.gridView = New System.Windows.Forms.DataGrid()
        Me.CmdExit = New System.Windows.Forms.Button()
        Me.cmdSave = New System.Windows.Forms.Button()
        Me.CmdNew = New System.Windows.Forms.Button()
        Me.dtpBiltyDate = New System.Windows.Forms.DateTimePicker()
        Me.txtValueOfGoods = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.txtInvDate = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.txtSealNo = New System.Windows.Forms.TextBox()
        Me.cboGSTINPaidBy = New System.Windows.Forms.ComboBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.cboPayMode = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.txtBalance = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.txtAdvance = New System.Windows.Forms.TextBox()
        Me.txtTotal = New System.Windows.Forms.TextBox()
        Me.txtIGSTPer = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.txtIGSTAmount = New System.Windows.Forms.TextBox()
        Me.txtSGSTPer = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.txtSGSTAmount = New System.Windows.Forms.TextBox()
        Me.txtCGSTPer = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.txtCGSTAmount = New System.Windows.Forms.TextBox()
        Me.txtGR = New System.Windows.Forms.TextBox()
        Me.txtDescriptionOfGoods = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.txtConsigneeGSTIN = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.txtConsignorGSTIN = New System.Windows.Forms.TextBox()
        Me.txtConsignee = New System.Windows.Forms.TextBox()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.txtConsignor = New System.Windows.Forms.TextBox()
        Me.txtDeliveryAddress = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.txtInvNo = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblChqDate = New System.Windows.Forms.Label()
        Me.lblChqNo = New System.Windows.Forms.Label()
        Me.lblBankName = New System.Windows.Forms.Label()
        Me.lblDiscount = New System.Windows.Forms.Label()
        Me.lblCredit = New System.Windows.Forms.Label()
        Me.lblDebit = New System.Windows.Forms.Label()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.lblAccountName = New System.Windows.Forms.Label()
        Me.lblEntryNo = New System.Windows.Forms.Label()
        Me.txtKanta = New System.Windows.Forms.TextBox()
        Me.txtBiltyNo = New System.Windows.Forms.TextBox()
        Me.txtFrom = New System.Windows.Forms.TextBox()
        Me.txtVehicleNo = New System.Windows.Forms.TextBox()
        Me.txtFreight = New System.Windows.Forms.TextBox()
        Me.txtEntryNo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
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
        Me.lblSearch = New System.Windows.Forms.Label()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PicVideoHelpline = New System.Windows.Forms.PictureBox()
        Me.PicHelpline = New System.Windows.Forms.PictureBox()
        Me.PicRefresh = New System.Windows.Forms.PictureBox()
        Me.PicControlRoom = New System.Windows.Forms.PictureBox()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PicVideoHelpline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHelpline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdClose
        '
        Me.cmdClose.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.ForeColor = System.Drawing.Color.Black
        Me.cmdClose.Location = New System.Drawing.Point(589, 621)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(97, 25)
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
        Me.gridView.Location = New System.Drawing.Point(200, 38)
        Me.gridView.Name = "gridView"
        Me.gridView.PreferredRowHeight = 30
        Me.gridView.ReadOnly = True
        Me.gridView.RowHeadersVisible = False
        Me.gridView.RowHeaderWidth = 15
        Me.gridView.Size = New System.Drawing.Size(847, 578)
        Me.gridView.TabIndex = 520
        Me.gridView.Visible = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdExit.ForeColor = System.Drawing.Color.Black
        Me.CmdExit.Location = New System.Drawing.Point(795, 439)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(46, 29)
        Me.CmdExit.TabIndex = 525
        Me.CmdExit.Text = "E&xit"
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'cmdSave
        '
        Me.cmdSave.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdSave.Enabled = False
        Me.cmdSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.ForeColor = System.Drawing.Color.Black
        Me.cmdSave.Location = New System.Drawing.Point(582, 439)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(58, 29)
        Me.cmdSave.TabIndex = 524
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = False
        '
        'CmdNew
        '
        Me.CmdNew.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.CmdNew.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdNew.ForeColor = System.Drawing.Color.Black
        Me.CmdNew.Location = New System.Drawing.Point(402, 439)
        Me.CmdNew.Name = "CmdNew"
        Me.CmdNew.Size = New System.Drawing.Size(46, 29)
        Me.CmdNew.TabIndex = 502
        Me.CmdNew.Text = "&New"
        Me.CmdNew.UseVisualStyleBackColor = False
        '
        'dtpBiltyDate
        '
        Me.dtpBiltyDate.CustomFormat = "dd-MMM-yy"
        Me.dtpBiltyDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpBiltyDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpBiltyDate.Location = New System.Drawing.Point(356, 20)
        Me.dtpBiltyDate.Name = "dtpBiltyDate"
        Me.dtpBiltyDate.Size = New System.Drawing.Size(123, 24)
        Me.dtpBiltyDate.TabIndex = 532
        '
        'txtValueOfGoods
        '
        Me.txtValueOfGoods.BackColor = System.Drawing.Color.White
        Me.txtValueOfGoods.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValueOfGoods.Location = New System.Drawing.Point(573, 170)
        Me.txtValueOfGoods.Name = "txtValueOfGoods"
        Me.txtValueOfGoods.ReadOnly = True
        Me.txtValueOfGoods.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtValueOfGoods.Size = New System.Drawing.Size(103, 24)
        Me.txtValueOfGoods.TabIndex = 505
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel1.Controls.Add(Me.txtInvDate)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtSealNo)
        Me.Panel1.Controls.Add(Me.cboGSTINPaidBy)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.cboPayMode)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.txtBalance)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txtAdvance)
        Me.Panel1.Controls.Add(Me.txtTotal)
        Me.Panel1.Controls.Add(Me.txtIGSTPer)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.txtIGSTAmount)
        Me.Panel1.Controls.Add(Me.txtSGSTPer)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.txtSGSTAmount)
        Me.Panel1.Controls.Add(Me.txtCGSTPer)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.txtCGSTAmount)
        Me.Panel1.Controls.Add(Me.txtGR)
        Me.Panel1.Controls.Add(Me.txtDescriptionOfGoods)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtConsigneeGSTIN)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtConsignorGSTIN)
        Me.Panel1.Controls.Add(Me.txtConsignee)
        Me.Panel1.Controls.Add(Me.txtTo)
        Me.Panel1.Controls.Add(Me.txtConsignor)
        Me.Panel1.Controls.Add(Me.txtDeliveryAddress)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.txtInvNo)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.lblDate)
        Me.Panel1.Controls.Add(Me.lblChqDate)
        Me.Panel1.Controls.Add(Me.lblChqNo)
        Me.Panel1.Controls.Add(Me.lblBankName)
        Me.Panel1.Controls.Add(Me.lblDiscount)
        Me.Panel1.Controls.Add(Me.lblCredit)
        Me.Panel1.Controls.Add(Me.lblDebit)
        Me.Panel1.Controls.Add(Me.lblMode)
        Me.Panel1.Controls.Add(Me.lblAccountName)
        Me.Panel1.Controls.Add(Me.lblEntryNo)
        Me.Panel1.Controls.Add(Me.txtKanta)
        Me.Panel1.Controls.Add(Me.txtBiltyNo)
        Me.Panel1.Controls.Add(Me.txtFrom)
        Me.Panel1.Controls.Add(Me.txtVehicleNo)
        Me.Panel1.Controls.Add(Me.txtFreight)
        Me.Panel1.Controls.Add(Me.txtEntryNo)
        Me.Panel1.Controls.Add(Me.dtpBiltyDate)
        Me.Panel1.Controls.Add(Me.txtValueOfGoods)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Location = New System.Drawing.Point(213, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(826, 387)
        Me.Panel1.TabIndex = 521
        '
        'txtInvDate
        '
        Me.txtInvDate.BackColor = System.Drawing.Color.White
        Me.txtInvDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvDate.Location = New System.Drawing.Point(356, 50)
        Me.txtInvDate.Name = "txtInvDate"
        Me.txtInvDate.ReadOnly = True
        Me.txtInvDate.Size = New System.Drawing.Size(123, 24)
        Me.txtInvDate.TabIndex = 2557
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(485, 320)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(64, 16)
        Me.Label3.TabIndex = 2556
        Me.Label3.Text = "Seal No"
        '
        'txtSealNo
        '
        Me.txtSealNo.BackColor = System.Drawing.Color.White
        Me.txtSealNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSealNo.Location = New System.Drawing.Point(651, 320)
        Me.txtSealNo.Name = "txtSealNo"
        Me.txtSealNo.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSealNo.Size = New System.Drawing.Size(128, 24)
        Me.txtSealNo.TabIndex = 2555
        '
        'cboGSTINPaidBy
        '
        Me.cboGSTINPaidBy.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGSTINPaidBy.FormattingEnabled = True
        Me.cboGSTINPaidBy.Items.AddRange(New Object() {"Consignor", "Consignee", "N.T.L."})
        Me.cboGSTINPaidBy.Location = New System.Drawing.Point(651, 287)
        Me.cboGSTINPaidBy.Name = "cboGSTINPaidBy"
        Me.cboGSTINPaidBy.Size = New System.Drawing.Size(125, 24)
        Me.cboGSTINPaidBy.TabIndex = 2554
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(485, 290)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(112, 16)
        Me.Label2.TabIndex = 2553
        Me.Label2.Text = "GSTIN Paid By"
        '
        'cboPayMode
        '
        Me.cboPayMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPayMode.FormattingEnabled = True
        Me.cboPayMode.Items.AddRange(New Object() {"ToPay", "Paid", "To Be Billed at Delhi"})
        Me.cboPayMode.Location = New System.Drawing.Point(380, 317)
        Me.cboPayMode.Name = "cboPayMode"
        Me.cboPayMode.Size = New System.Drawing.Size(97, 24)
        Me.cboPayMode.TabIndex = 2552
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(294, 320)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(78, 16)
        Me.Label1.TabIndex = 2551
        Me.Label1.Text = "Pay Mode"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label15.Location = New System.Drawing.Point(294, 290)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 16)
        Me.Label15.TabIndex = 2549
        Me.Label15.Text = "Balance"
        '
        'txtBalance
        '
        Me.txtBalance.BackColor = System.Drawing.Color.White
        Me.txtBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBalance.Location = New System.Drawing.Point(380, 290)
        Me.txtBalance.Name = "txtBalance"
        Me.txtBalance.ReadOnly = True
        Me.txtBalance.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtBalance.Size = New System.Drawing.Size(97, 24)
        Me.txtBalance.TabIndex = 2548
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.Location = New System.Drawing.Point(294, 260)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(69, 16)
        Me.Label16.TabIndex = 2547
        Me.Label16.Text = "Advance"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label17.Location = New System.Drawing.Point(294, 230)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(44, 16)
        Me.Label17.TabIndex = 2546
        Me.Label17.Text = "Total"
        '
        'txtAdvance
        '
        Me.txtAdvance.BackColor = System.Drawing.Color.White
        Me.txtAdvance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdvance.Location = New System.Drawing.Point(380, 260)
        Me.txtAdvance.Name = "txtAdvance"
        Me.txtAdvance.ReadOnly = True
        Me.txtAdvance.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtAdvance.Size = New System.Drawing.Size(97, 24)
        Me.txtAdvance.TabIndex = 2545
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.Color.White
        Me.txtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.Location = New System.Drawing.Point(380, 230)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtTotal.Size = New System.Drawing.Size(97, 24)
        Me.txtTotal.TabIndex = 2544
        '
        'txtIGSTPer
        '
        Me.txtIGSTPer.BackColor = System.Drawing.Color.White
        Me.txtIGSTPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIGSTPer.Location = New System.Drawing.Point(94, 350)
        Me.txtIGSTPer.Name = "txtIGSTPer"
        Me.txtIGSTPer.ReadOnly = True
        Me.txtIGSTPer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtIGSTPer.Size = New System.Drawing.Size(60, 24)
        Me.txtIGSTPer.TabIndex = 2543
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label14.Location = New System.Drawing.Point(15, 350)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(60, 16)
        Me.Label14.TabIndex = 2542
        Me.Label14.Text = "IGST %"
        '
        'txtIGSTAmount
        '
        Me.txtIGSTAmount.BackColor = System.Drawing.Color.White
        Me.txtIGSTAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIGSTAmount.Location = New System.Drawing.Point(170, 350)
        Me.txtIGSTAmount.Name = "txtIGSTAmount"
        Me.txtIGSTAmount.ReadOnly = True
        Me.txtIGSTAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtIGSTAmount.Size = New System.Drawing.Size(100, 24)
        Me.txtIGSTAmount.TabIndex = 2541
        '
        'txtSGSTPer
        '
        Me.txtSGSTPer.BackColor = System.Drawing.Color.White
        Me.txtSGSTPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSGSTPer.Location = New System.Drawing.Point(94, 320)
        Me.txtSGSTPer.Name = "txtSGSTPer"
        Me.txtSGSTPer.ReadOnly = True
        Me.txtSGSTPer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSGSTPer.Size = New System.Drawing.Size(60, 24)
        Me.txtSGSTPer.TabIndex = 2540
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(15, 320)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(66, 16)
        Me.Label13.TabIndex = 2539
        Me.Label13.Text = "SGST %"
        '
        'txtSGSTAmount
        '
        Me.txtSGSTAmount.BackColor = System.Drawing.Color.White
        Me.txtSGSTAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSGSTAmount.Location = New System.Drawing.Point(170, 320)
        Me.txtSGSTAmount.Name = "txtSGSTAmount"
        Me.txtSGSTAmount.ReadOnly = True
        Me.txtSGSTAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtSGSTAmount.Size = New System.Drawing.Size(100, 24)
        Me.txtSGSTAmount.TabIndex = 2538
        '
        'txtCGSTPer
        '
        Me.txtCGSTPer.BackColor = System.Drawing.Color.White
        Me.txtCGSTPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCGSTPer.Location = New System.Drawing.Point(94, 290)
        Me.txtCGSTPer.Name = "txtCGSTPer"
        Me.txtCGSTPer.ReadOnly = True
        Me.txtCGSTPer.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCGSTPer.Size = New System.Drawing.Size(60, 24)
        Me.txtCGSTPer.TabIndex = 2537
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(15, 290)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 16)
        Me.Label11.TabIndex = 2536
        Me.Label11.Text = "CGST %"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.Location = New System.Drawing.Point(15, 260)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(38, 16)
        Me.Label12.TabIndex = 2535
        Me.Label12.Text = "G.R."
        '
        'txtCGSTAmount
        '
        Me.txtCGSTAmount.BackColor = System.Drawing.Color.White
        Me.txtCGSTAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCGSTAmount.Location = New System.Drawing.Point(170, 290)
        Me.txtCGSTAmount.Name = "txtCGSTAmount"
        Me.txtCGSTAmount.ReadOnly = True
        Me.txtCGSTAmount.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtCGSTAmount.Size = New System.Drawing.Size(100, 24)
        Me.txtCGSTAmount.TabIndex = 2534
        '
        'txtGR
        '
        Me.txtGR.BackColor = System.Drawing.Color.White
        Me.txtGR.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGR.Location = New System.Drawing.Point(170, 260)
        Me.txtGR.Name = "txtGR"
        Me.txtGR.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtGR.Size = New System.Drawing.Size(100, 24)
        Me.txtGR.TabIndex = 2533
        '
        'txtDescriptionOfGoods
        '
        Me.txtDescriptionOfGoods.BackColor = System.Drawing.Color.White
        Me.txtDescriptionOfGoods.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescriptionOfGoods.Location = New System.Drawing.Point(170, 170)
        Me.txtDescriptionOfGoods.Name = "txtDescriptionOfGoods"
        Me.txtDescriptionOfGoods.ReadOnly = True
        Me.txtDescriptionOfGoods.Size = New System.Drawing.Size(307, 24)
        Me.txtDescriptionOfGoods.TabIndex = 2532
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label10.Location = New System.Drawing.Point(15, 170)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(154, 16)
        Me.Label10.TabIndex = 2531
        Me.Label10.Text = "Description of Goods"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(485, 140)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(67, 16)
        Me.Label9.TabIndex = 2530
        Me.Label9.Text = "GST No."
        '
        'txtConsigneeGSTIN
        '
        Me.txtConsigneeGSTIN.BackColor = System.Drawing.Color.White
        Me.txtConsigneeGSTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsigneeGSTIN.Location = New System.Drawing.Point(573, 140)
        Me.txtConsigneeGSTIN.Name = "txtConsigneeGSTIN"
        Me.txtConsigneeGSTIN.ReadOnly = True
        Me.txtConsigneeGSTIN.Size = New System.Drawing.Size(206, 24)
        Me.txtConsigneeGSTIN.TabIndex = 2529
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(485, 110)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(67, 16)
        Me.Label8.TabIndex = 2528
        Me.Label8.Text = "GST No."
        '
        'txtConsignorGSTIN
        '
        Me.txtConsignorGSTIN.BackColor = System.Drawing.Color.White
        Me.txtConsignorGSTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsignorGSTIN.Location = New System.Drawing.Point(573, 110)
        Me.txtConsignorGSTIN.Name = "txtConsignorGSTIN"
        Me.txtConsignorGSTIN.ReadOnly = True
        Me.txtConsignorGSTIN.Size = New System.Drawing.Size(206, 24)
        Me.txtConsignorGSTIN.TabIndex = 2527
        '
        'txtConsignee
        '
        Me.txtConsignee.BackColor = System.Drawing.Color.White
        Me.txtConsignee.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsignee.Location = New System.Drawing.Point(170, 140)
        Me.txtConsignee.Name = "txtConsignee"
        Me.txtConsignee.ReadOnly = True
        Me.txtConsignee.Size = New System.Drawing.Size(307, 24)
        Me.txtConsignee.TabIndex = 2526
        '
        'txtTo
        '
        Me.txtTo.BackColor = System.Drawing.Color.White
        Me.txtTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTo.Location = New System.Drawing.Point(710, 50)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.ReadOnly = True
        Me.txtTo.Size = New System.Drawing.Size(104, 24)
        Me.txtTo.TabIndex = 2524
        '
        'txtConsignor
        '
        Me.txtConsignor.BackColor = System.Drawing.Color.White
        Me.txtConsignor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConsignor.Location = New System.Drawing.Point(170, 110)
        Me.txtConsignor.Name = "txtConsignor"
        Me.txtConsignor.ReadOnly = True
        Me.txtConsignor.Size = New System.Drawing.Size(307, 24)
        Me.txtConsignor.TabIndex = 2525
        '
        'txtDeliveryAddress
        '
        Me.txtDeliveryAddress.BackColor = System.Drawing.Color.White
        Me.txtDeliveryAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDeliveryAddress.Location = New System.Drawing.Point(170, 80)
        Me.txtDeliveryAddress.Name = "txtDeliveryAddress"
        Me.txtDeliveryAddress.ReadOnly = True
        Me.txtDeliveryAddress.Size = New System.Drawing.Size(307, 24)
        Me.txtDeliveryAddress.TabIndex = 2524
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(485, 50)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 16)
        Me.Label6.TabIndex = 2522
        Me.Label6.Text = "From"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(278, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 16)
        Me.Label5.TabIndex = 2521
        Me.Label5.Text = "Inv Date"
        '
        'txtInvNo
        '
        Me.txtInvNo.BackColor = System.Drawing.Color.White
        Me.txtInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvNo.Location = New System.Drawing.Point(170, 50)
        Me.txtInvNo.Name = "txtInvNo"
        Me.txtInvNo.ReadOnly = True
        Me.txtInvNo.Size = New System.Drawing.Size(100, 24)
        Me.txtInvNo.TabIndex = 2519
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(485, 20)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 16)
        Me.Label4.TabIndex = 2518
        Me.Label4.Text = "Bilty No"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDate.Location = New System.Drawing.Point(278, 20)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(75, 16)
        Me.lblDate.TabIndex = 576
        Me.lblDate.Text = "Bilty Date"
        '
        'lblChqDate
        '
        Me.lblChqDate.AutoSize = True
        Me.lblChqDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChqDate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblChqDate.Location = New System.Drawing.Point(15, 140)
        Me.lblChqDate.Name = "lblChqDate"
        Me.lblChqDate.Size = New System.Drawing.Size(158, 16)
        Me.lblChqDate.TabIndex = 572
        Me.lblChqDate.Text = "Consignee && Address"
        '
        'lblChqNo
        '
        Me.lblChqNo.AutoSize = True
        Me.lblChqNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblChqNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblChqNo.Location = New System.Drawing.Point(15, 110)
        Me.lblChqNo.Name = "lblChqNo"
        Me.lblChqNo.Size = New System.Drawing.Size(154, 16)
        Me.lblChqNo.TabIndex = 571
        Me.lblChqNo.Text = "Consignor && Address"
        '
        'lblBankName
        '
        Me.lblBankName.AutoSize = True
        Me.lblBankName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBankName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBankName.Location = New System.Drawing.Point(485, 80)
        Me.lblBankName.Name = "lblBankName"
        Me.lblBankName.Size = New System.Drawing.Size(84, 16)
        Me.lblBankName.TabIndex = 570
        Me.lblBankName.Text = "Vehicle No"
        '
        'lblDiscount
        '
        Me.lblDiscount.AutoSize = True
        Me.lblDiscount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDiscount.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDiscount.Location = New System.Drawing.Point(15, 230)
        Me.lblDiscount.Name = "lblDiscount"
        Me.lblDiscount.Size = New System.Drawing.Size(47, 16)
        Me.lblDiscount.TabIndex = 568
        Me.lblDiscount.Text = "Kanta"
        '
        'lblCredit
        '
        Me.lblCredit.AutoSize = True
        Me.lblCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCredit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCredit.Location = New System.Drawing.Point(15, 200)
        Me.lblCredit.Name = "lblCredit"
        Me.lblCredit.Size = New System.Drawing.Size(56, 16)
        Me.lblCredit.TabIndex = 566
        Me.lblCredit.Text = "Freight"
        '
        'lblDebit
        '
        Me.lblDebit.AutoSize = True
        Me.lblDebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDebit.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDebit.Location = New System.Drawing.Point(485, 170)
        Me.lblDebit.Name = "lblDebit"
        Me.lblDebit.Size = New System.Drawing.Size(48, 16)
        Me.lblDebit.TabIndex = 565
        Me.lblDebit.Text = "Value"
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMode.Location = New System.Drawing.Point(15, 80)
        Me.lblMode.Name = "lblMode"
        Me.lblMode.Size = New System.Drawing.Size(128, 16)
        Me.lblMode.TabIndex = 564
        Me.lblMode.Text = "Delivery Address"
        '
        'lblAccountName
        '
        Me.lblAccountName.AutoSize = True
        Me.lblAccountName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAccountName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAccountName.Location = New System.Drawing.Point(15, 50)
        Me.lblAccountName.Name = "lblAccountName"
        Me.lblAccountName.Size = New System.Drawing.Size(52, 16)
        Me.lblAccountName.TabIndex = 563
        Me.lblAccountName.Text = "Inv No"
        '
        'lblEntryNo
        '
        Me.lblEntryNo.AutoSize = True
        Me.lblEntryNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEntryNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEntryNo.Location = New System.Drawing.Point(15, 20)
        Me.lblEntryNo.Name = "lblEntryNo"
        Me.lblEntryNo.Size = New System.Drawing.Size(67, 16)
        Me.lblEntryNo.TabIndex = 562
        Me.lblEntryNo.Text = "Entry No"
        '
        'txtKanta
        '
        Me.txtKanta.BackColor = System.Drawing.Color.White
        Me.txtKanta.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtKanta.Location = New System.Drawing.Point(170, 230)
        Me.txtKanta.Name = "txtKanta"
        Me.txtKanta.ReadOnly = True
        Me.txtKanta.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtKanta.Size = New System.Drawing.Size(100, 24)
        Me.txtKanta.TabIndex = 560
        '
        'txtBiltyNo
        '
        Me.txtBiltyNo.BackColor = System.Drawing.Color.White
        Me.txtBiltyNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBiltyNo.ForeColor = System.Drawing.Color.Black
        Me.txtBiltyNo.Location = New System.Drawing.Point(573, 20)
        Me.txtBiltyNo.Name = "txtBiltyNo"
        Me.txtBiltyNo.ReadOnly = True
        Me.txtBiltyNo.Size = New System.Drawing.Size(103, 24)
        Me.txtBiltyNo.TabIndex = 557
        '
        'txtFrom
        '
        Me.txtFrom.BackColor = System.Drawing.Color.White
        Me.txtFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFrom.Location = New System.Drawing.Point(573, 50)
        Me.txtFrom.Name = "txtFrom"
        Me.txtFrom.ReadOnly = True
        Me.txtFrom.Size = New System.Drawing.Size(104, 24)
        Me.txtFrom.TabIndex = 555
        '
        'txtVehicleNo
        '
        Me.txtVehicleNo.BackColor = System.Drawing.Color.White
        Me.txtVehicleNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVehicleNo.Location = New System.Drawing.Point(573, 80)
        Me.txtVehicleNo.Name = "txtVehicleNo"
        Me.txtVehicleNo.ReadOnly = True
        Me.txtVehicleNo.Size = New System.Drawing.Size(206, 24)
        Me.txtVehicleNo.TabIndex = 549
        '
        'txtFreight
        '
        Me.txtFreight.BackColor = System.Drawing.Color.White
        Me.txtFreight.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFreight.Location = New System.Drawing.Point(170, 200)
        Me.txtFreight.Name = "txtFreight"
        Me.txtFreight.ReadOnly = True
        Me.txtFreight.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.txtFreight.Size = New System.Drawing.Size(100, 24)
        Me.txtFreight.TabIndex = 546
        '
        'txtEntryNo
        '
        Me.txtEntryNo.BackColor = System.Drawing.Color.White
        Me.txtEntryNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEntryNo.Location = New System.Drawing.Point(170, 20)
        Me.txtEntryNo.Name = "txtEntryNo"
        Me.txtEntryNo.ReadOnly = True
        Me.txtEntryNo.Size = New System.Drawing.Size(100, 24)
        Me.txtEntryNo.TabIndex = 535
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(677, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(27, 16)
        Me.Label7.TabIndex = 2523
        Me.Label7.Text = "To"
        '
        'cmdGrid
        '
        Me.cmdGrid.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdGrid.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGrid.ForeColor = System.Drawing.Color.Black
        Me.cmdGrid.Location = New System.Drawing.Point(693, 439)
        Me.cmdGrid.Name = "cmdGrid"
        Me.cmdGrid.Size = New System.Drawing.Size(46, 29)
        Me.cmdGrid.TabIndex = 543
        Me.cmdGrid.Text = "&Grid"
        Me.cmdGrid.UseVisualStyleBackColor = False
        '
        'CmdDelete
        '
        Me.CmdDelete.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.CmdDelete.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdDelete.ForeColor = System.Drawing.Color.Black
        Me.CmdDelete.Location = New System.Drawing.Point(517, 439)
        Me.CmdDelete.Name = "CmdDelete"
        Me.CmdDelete.Size = New System.Drawing.Size(61, 29)
        Me.CmdDelete.TabIndex = 544
        Me.CmdDelete.Text = "&Delete"
        Me.CmdDelete.UseVisualStyleBackColor = False
        '
        'CmdUpdate
        '
        Me.CmdUpdate.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.CmdUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdUpdate.ForeColor = System.Drawing.Color.Black
        Me.CmdUpdate.Location = New System.Drawing.Point(452, 439)
        Me.CmdUpdate.Name = "CmdUpdate"
        Me.CmdUpdate.Size = New System.Drawing.Size(61, 29)
        Me.CmdUpdate.TabIndex = 542
        Me.CmdUpdate.Text = "&Update"
        Me.CmdUpdate.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdPrint.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.ForeColor = System.Drawing.Color.Black
        Me.cmdPrint.Location = New System.Drawing.Point(644, 439)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(46, 29)
        Me.cmdPrint.TabIndex = 545
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdOut
        '
        Me.cmdOut.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdOut.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut.ForeColor = System.Drawing.Color.Black
        Me.cmdOut.Location = New System.Drawing.Point(743, 439)
        Me.cmdOut.Name = "cmdOut"
        Me.cmdOut.Size = New System.Drawing.Size(48, 29)
        Me.cmdOut.TabIndex = 570
        Me.cmdOut.Text = "O&ut"
        Me.cmdOut.UseVisualStyleBackColor = False
        '
        'cmdLast
        '
        Me.cmdLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLast.Location = New System.Drawing.Point(714, 553)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(67, 32)
        Me.cmdLast.TabIndex = 590
        Me.cmdLast.Text = ">>"
        Me.cmdLast.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(638, 553)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(67, 32)
        Me.cmdNext.TabIndex = 589
        Me.cmdNext.Text = ">"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdPrev
        '
        Me.cmdPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrev.Location = New System.Drawing.Point(561, 553)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(67, 32)
        Me.cmdPrev.TabIndex = 588
        Me.cmdPrev.Text = "<"
        Me.cmdPrev.UseVisualStyleBackColor = True
        '
        'cmdFirst
        '
        Me.cmdFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFirst.Location = New System.Drawing.Point(483, 553)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(67, 32)
        Me.cmdFirst.TabIndex = 587
        Me.cmdFirst.Text = "<<"
        Me.cmdFirst.UseVisualStyleBackColor = True
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(721, 508)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(63, 32)
        Me.cmdSearch.TabIndex = 592
        Me.cmdSearch.Text = "&Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'txtSearch
        '
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(605, 513)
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
        Me.lblHeader.Size = New System.Drawing.Size(122, 26)
        Me.lblHeader.TabIndex = 593
        Me.lblHeader.Text = "Bilty Entry"
        '
        'txtMsg
        '
        Me.txtMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMsg.ForeColor = System.Drawing.Color.Red
        Me.txtMsg.Location = New System.Drawing.Point(455, 598)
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
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Red
        Me.lblSearch.Location = New System.Drawing.Point(480, 516)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(120, 16)
        Me.lblSearch.TabIndex = 1211
        Me.lblSearch.Text = "Search Entry No"
        '
        'PicVideoHelpline
        '
        Me.PicVideoHelpline.BackColor = System.Drawing.Color.FromArgb(128, 128, 255)
        Me.PicVideoHelpline.Location = New System.Drawing.Point(822, 3)
        Me.PicVideoHelpline.Name = "PicVideoHelpline"
        Me.PicVideoHelpline.Size = New System.Drawing.Size(36, 25)
        Me.PicVideoHelpline.TabIndex = 2508
        Me.PicVideoHelpline.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicVideoHelpline, "Video Helpline")
        Me.PicVideoHelpline.Visible = False
        '
        'PicHelpline
        '
        Me.PicHelpline.BackColor = System.Drawing.Color.FromArgb(255, 128, 255)
        Me.PicHelpline.Location = New System.Drawing.Point(864, 3)
        Me.PicHelpline.Name = "PicHelpline"
        Me.PicHelpline.Size = New System.Drawing.Size(36, 25)
        Me.PicHelpline.TabIndex = 2507
        Me.PicHelpline.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicHelpline, "Helpline")
        Me.PicHelpline.Visible = False
        '
        'PicRefresh
        '
        Me.PicRefresh.BackColor = System.Drawing.Color.FromArgb(128, 255, 128)
        Me.PicRefresh.Location = New System.Drawing.Point(949, 3)
        Me.PicRefresh.Name = "PicRefresh"
        Me.PicRefresh.Size = New System.Drawing.Size(36, 25)
        Me.PicRefresh.TabIndex = 2506
        Me.PicRefresh.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicRefresh, "Refresh")
        Me.PicRefresh.Visible = False
        '
        'PicControlRoom
        '
        Me.PicControlRoom.BackColor = System.Drawing.Color.FromArgb(255, 255, 128)
        Me.PicControlRoom.Location = New System.Drawing.Point(907, 3)
        Me.PicControlRoom.Name = "PicControlRoom"
        Me.PicControlRoom.Size = New System.Drawing.Size(36, 25)
        Me.PicControlRoom.TabIndex = 2505
        Me.PicControlRoom.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicControlRoom, "Control Room")
        Me.PicControlRoom.Visible = False
        '
        'frmBilty
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.CmdExit
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.gridView)
        Me.Controls.Add(Me.PicVideoHelpline)
        Me.Controls.Add(Me.PicHelpline)
        Me.Controls.Add(Me.PicRefresh)
        Me.Controls.Add(Me.PicControlRoom)
        Me.Controls.Add(Me.lblSearch)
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
        Me.Name = "frmBilty"
        Me.Text = "Bilty Entry"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PicVideoHelpline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHelpline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
#End Region
End Class
