Partial Class frmAccountControl
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdExit = New System.Windows.Forms.Button
        Me.txt = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkShowDuesPanel = New System.Windows.Forms.CheckBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkStopMS = New System.Windows.Forms.CheckBox
        Me.chkShowMS = New System.Windows.Forms.CheckBox
        Me.txtMS = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkStopBillsForLocking = New System.Windows.Forms.CheckBox
        Me.chkShowBillsForLocking = New System.Windows.Forms.CheckBox
        Me.chkStopLockingDays = New System.Windows.Forms.CheckBox
        Me.chkShowLockingDays = New System.Windows.Forms.CheckBox
        Me.chkStopCreditLimit = New System.Windows.Forms.CheckBox
        Me.chkShowCreditLimit = New System.Windows.Forms.CheckBox
        Me.chkStopCreditDays = New System.Windows.Forms.CheckBox
        Me.chkShowCreditDays = New System.Windows.Forms.CheckBox
        Me.chkStopCreditAllow = New System.Windows.Forms.CheckBox
        Me.chkShowCreditAllow = New System.Windows.Forms.CheckBox
        Me.chkStopCreditDisc = New System.Windows.Forms.CheckBox
        Me.chkShowCreditDisc = New System.Windows.Forms.CheckBox
        Me.chkStopCashDisc = New System.Windows.Forms.CheckBox
        Me.chkShowCashDisc = New System.Windows.Forms.CheckBox
        Me.chkStopSalesMan = New System.Windows.Forms.CheckBox
        Me.chkShowSalesMan = New System.Windows.Forms.CheckBox
        Me.chkStopStation = New System.Windows.Forms.CheckBox
        Me.chkShowStation = New System.Windows.Forms.CheckBox
        Me.chkStopCity = New System.Windows.Forms.CheckBox
        Me.chkShowCity = New System.Windows.Forms.CheckBox
        Me.chkStopNameToPrint = New System.Windows.Forms.CheckBox
        Me.chkShowNameToPrint = New System.Windows.Forms.CheckBox
        Me.chkStopBillingOn = New System.Windows.Forms.CheckBox
        Me.chkShowBillingOn = New System.Windows.Forms.CheckBox
        Me.chkStopPrefix = New System.Windows.Forms.CheckBox
        Me.chkShowPrefix = New System.Windows.Forms.CheckBox
        Me.chkStopStatus = New System.Windows.Forms.CheckBox
        Me.chkShowStatus = New System.Windows.Forms.CheckBox
        Me.chkStopDLNo = New System.Windows.Forms.CheckBox
        Me.chkShowDLNo = New System.Windows.Forms.CheckBox
        Me.chkStopCSTNo = New System.Windows.Forms.CheckBox
        Me.chkShowCSTNo = New System.Windows.Forms.CheckBox
        Me.chkStopTINNo = New System.Windows.Forms.CheckBox
        Me.chkShowTINNo = New System.Windows.Forms.CheckBox
        Me.chkStopEmail = New System.Windows.Forms.CheckBox
        Me.chkShowEmail = New System.Windows.Forms.CheckBox
        Me.chkStopMobileNo = New System.Windows.Forms.CheckBox
        Me.chkShowMobileNo = New System.Windows.Forms.CheckBox
        Me.chkStopAddress = New System.Windows.Forms.CheckBox
        Me.chkShowAddress = New System.Windows.Forms.CheckBox
        Me.txtCreditAllow = New System.Windows.Forms.TextBox
        Me.txtSalesMan = New System.Windows.Forms.TextBox
        Me.txtStation = New System.Windows.Forms.TextBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.txtBillingOn = New System.Windows.Forms.TextBox
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.txtCSTNo = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtPrefix = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtNameToPrint = New System.Windows.Forms.TextBox
        Me.txtBillsForLocking = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtLockingDays = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtCreditDays = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtCreditLimit = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtCreditDisc = New System.Windows.Forms.TextBox
        Me.txtCashDisc = New System.Windows.Forms.TextBox
        Me.txtTinNo = New System.Windows.Forms.TextBox
        Me.txtDLNo = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtMobileNo = New System.Windows.Forms.TextBox
        Me.chkStopOCr = New System.Windows.Forms.CheckBox
        Me.chkShowOCr = New System.Windows.Forms.CheckBox
        Me.chkStopODr = New System.Windows.Forms.CheckBox
        Me.chkShowODr = New System.Windows.Forms.CheckBox
        Me.txtOCr = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtODr = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdSave = New System.Windows.Forms.Button
        Me.lblPage = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkStopDueDate = New System.Windows.Forms.CheckBox
        Me.chkShowDueDate = New System.Windows.Forms.CheckBox
        Me.chkStopDated = New System.Windows.Forms.CheckBox
        Me.chkShowDated = New System.Windows.Forms.CheckBox
        Me.chkStopInvNo = New System.Windows.Forms.CheckBox
        Me.chkShowInvNo = New System.Windows.Forms.CheckBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtDueDate = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtInvNo = New System.Windows.Forms.TextBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtDated = New System.Windows.Forms.TextBox
        Me.chkStopOpeningDate2 = New System.Windows.Forms.CheckBox
        Me.chkShowOpeningDate2 = New System.Windows.Forms.CheckBox
        Me.chkStopRemarks = New System.Windows.Forms.CheckBox
        Me.chkShowRemarks = New System.Windows.Forms.CheckBox
        Me.chkStopCredit = New System.Windows.Forms.CheckBox
        Me.chkShowCredit = New System.Windows.Forms.CheckBox
        Me.chkStopDebit = New System.Windows.Forms.CheckBox
        Me.chkShowDebit = New System.Windows.Forms.CheckBox
        Me.txtOpeningDate2 = New System.Windows.Forms.TextBox
        Me.txtCredit = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label40 = New System.Windows.Forms.Label
        Me.txtDebit = New System.Windows.Forms.TextBox
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.chkStopStateCode = New System.Windows.Forms.CheckBox
        Me.chkShowStateCode = New System.Windows.Forms.CheckBox
        Me.chkStopState = New System.Windows.Forms.CheckBox
        Me.chkShowState = New System.Windows.Forms.CheckBox
        Me.chkStopGSTIN = New System.Windows.Forms.CheckBox
        Me.chkShowGSTIN = New System.Windows.Forms.CheckBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtStateCode = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtGSTIN = New System.Windows.Forms.TextBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.txtState = New System.Windows.Forms.TextBox
        Me.chkStopOpeningDate = New System.Windows.Forms.CheckBox
        Me.chkShowOpeningDate = New System.Windows.Forms.CheckBox
        Me.chkStopSalary = New System.Windows.Forms.CheckBox
        Me.chkShowSalary = New System.Windows.Forms.CheckBox
        Me.chkStopMode = New System.Windows.Forms.CheckBox
        Me.chkShowMode = New System.Windows.Forms.CheckBox
        Me.chkStopDuesAdjust = New System.Windows.Forms.CheckBox
        Me.chkShowDuesAdjust = New System.Windows.Forms.CheckBox
        Me.chkStopPAN = New System.Windows.Forms.CheckBox
        Me.chkShowPAN = New System.Windows.Forms.CheckBox
        Me.chkStopAadhaar = New System.Windows.Forms.CheckBox
        Me.chkShowAadhaar = New System.Windows.Forms.CheckBox
        Me.chkStopGroup = New System.Windows.Forms.CheckBox
        Me.chkShowGroup = New System.Windows.Forms.CheckBox
        Me.chkStopAcName = New System.Windows.Forms.CheckBox
        Me.chkShowAcName = New System.Windows.Forms.CheckBox
        Me.chkStopAcNo = New System.Windows.Forms.CheckBox
        Me.chkShowAcNo = New System.Windows.Forms.CheckBox
        Me.txtOpeningDate = New System.Windows.Forms.TextBox
        Me.txtMode = New System.Windows.Forms.TextBox
        Me.txtPAN = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtSalary = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtGroup = New System.Windows.Forms.TextBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.txtAadhaar = New System.Windows.Forms.TextBox
        Me.txtDuesAdjust = New System.Windows.Forms.TextBox
        Me.txtAcNo = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.txtAcName = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(860, 25)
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
        Me.txt.Location = New System.Drawing.Point(200, 9)
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(329, 26)
        Me.txt.TabIndex = 163
        Me.txt.Text = "Account Master Control Panel"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkShowDuesPanel)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.chkStopMS)
        Me.Panel1.Controls.Add(Me.chkShowMS)
        Me.Panel1.Controls.Add(Me.txtMS)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.chkStopBillsForLocking)
        Me.Panel1.Controls.Add(Me.chkShowBillsForLocking)
        Me.Panel1.Controls.Add(Me.chkStopLockingDays)
        Me.Panel1.Controls.Add(Me.chkShowLockingDays)
        Me.Panel1.Controls.Add(Me.chkStopCreditLimit)
        Me.Panel1.Controls.Add(Me.chkShowCreditLimit)
        Me.Panel1.Controls.Add(Me.chkStopCreditDays)
        Me.Panel1.Controls.Add(Me.chkShowCreditDays)
        Me.Panel1.Controls.Add(Me.chkStopCreditAllow)
        Me.Panel1.Controls.Add(Me.chkShowCreditAllow)
        Me.Panel1.Controls.Add(Me.chkStopCreditDisc)
        Me.Panel1.Controls.Add(Me.chkShowCreditDisc)
        Me.Panel1.Controls.Add(Me.chkStopCashDisc)
        Me.Panel1.Controls.Add(Me.chkShowCashDisc)
        Me.Panel1.Controls.Add(Me.chkStopSalesMan)
        Me.Panel1.Controls.Add(Me.chkShowSalesMan)
        Me.Panel1.Controls.Add(Me.chkStopStation)
        Me.Panel1.Controls.Add(Me.chkShowStation)
        Me.Panel1.Controls.Add(Me.chkStopCity)
        Me.Panel1.Controls.Add(Me.chkShowCity)
        Me.Panel1.Controls.Add(Me.chkStopNameToPrint)
        Me.Panel1.Controls.Add(Me.chkShowNameToPrint)
        Me.Panel1.Controls.Add(Me.chkStopBillingOn)
        Me.Panel1.Controls.Add(Me.chkShowBillingOn)
        Me.Panel1.Controls.Add(Me.chkStopPrefix)
        Me.Panel1.Controls.Add(Me.chkShowPrefix)
        Me.Panel1.Controls.Add(Me.chkStopStatus)
        Me.Panel1.Controls.Add(Me.chkShowStatus)
        Me.Panel1.Controls.Add(Me.chkStopDLNo)
        Me.Panel1.Controls.Add(Me.chkShowDLNo)
        Me.Panel1.Controls.Add(Me.chkStopCSTNo)
        Me.Panel1.Controls.Add(Me.chkShowCSTNo)
        Me.Panel1.Controls.Add(Me.chkStopTINNo)
        Me.Panel1.Controls.Add(Me.chkShowTINNo)
        Me.Panel1.Controls.Add(Me.chkStopEmail)
        Me.Panel1.Controls.Add(Me.chkShowEmail)
        Me.Panel1.Controls.Add(Me.chkStopMobileNo)
        Me.Panel1.Controls.Add(Me.chkShowMobileNo)
        Me.Panel1.Controls.Add(Me.chkStopAddress)
        Me.Panel1.Controls.Add(Me.chkShowAddress)
        Me.Panel1.Controls.Add(Me.txtCreditAllow)
        Me.Panel1.Controls.Add(Me.txtSalesMan)
        Me.Panel1.Controls.Add(Me.txtStation)
        Me.Panel1.Controls.Add(Me.txtCity)
        Me.Panel1.Controls.Add(Me.txtBillingOn)
        Me.Panel1.Controls.Add(Me.txtStatus)
        Me.Panel1.Controls.Add(Me.txtCSTNo)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.txtPrefix)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.txtNameToPrint)
        Me.Panel1.Controls.Add(Me.txtBillsForLocking)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.txtLockingDays)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.txtCreditDays)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.txtCreditLimit)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.txtEmail)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtCreditDisc)
        Me.Panel1.Controls.Add(Me.txtCashDisc)
        Me.Panel1.Controls.Add(Me.txtTinNo)
        Me.Panel1.Controls.Add(Me.txtDLNo)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.txtAddress)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txtMobileNo)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(196, 66)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(765, 568)
        Me.Panel1.TabIndex = 164
        '
        'chkShowDuesPanel
        '
        Me.chkShowDuesPanel.AutoSize = True
        Me.chkShowDuesPanel.ForeColor = System.Drawing.Color.Red
        Me.chkShowDuesPanel.Location = New System.Drawing.Point(695, 16)
        Me.chkShowDuesPanel.Name = "chkShowDuesPanel"
        Me.chkShowDuesPanel.Size = New System.Drawing.Size(64, 20)
        Me.chkShowDuesPanel.TabIndex = 601
        Me.chkShowDuesPanel.Text = "Show"
        Me.chkShowDuesPanel.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(591, 16)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 599
        Me.Label2.Text = "Dues Panel"
        '
        'chkStopMS
        '
        Me.chkStopMS.AutoSize = True
        Me.chkStopMS.ForeColor = System.Drawing.Color.Red
        Me.chkStopMS.Location = New System.Drawing.Point(284, 248)
        Me.chkStopMS.Name = "chkStopMS"
        Me.chkStopMS.Size = New System.Drawing.Size(108, 20)
        Me.chkStopMS.TabIndex = 598
        Me.chkStopMS.Text = "Cursor Stop"
        Me.chkStopMS.UseVisualStyleBackColor = True
        '
        'chkShowMS
        '
        Me.chkShowMS.AutoSize = True
        Me.chkShowMS.ForeColor = System.Drawing.Color.Red
        Me.chkShowMS.Location = New System.Drawing.Point(196, 248)
        Me.chkShowMS.Name = "chkShowMS"
        Me.chkShowMS.Size = New System.Drawing.Size(64, 20)
        Me.chkShowMS.TabIndex = 597
        Me.chkShowMS.Text = "Show"
        Me.chkShowMS.UseVisualStyleBackColor = True
        '
        'txtMS
        '
        Me.txtMS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMS.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMS.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMS.Location = New System.Drawing.Point(417, 247)
        Me.txtMS.MaxLength = 100
        Me.txtMS.Name = "txtMS"
        Me.txtMS.Size = New System.Drawing.Size(160, 24)
        Me.txtMS.TabIndex = 596
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(39, 248)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 16)
        Me.Label1.TabIndex = 595
        Me.Label1.Text = "M/s"
        '
        'chkStopBillsForLocking
        '
        Me.chkStopBillsForLocking.AutoSize = True
        Me.chkStopBillsForLocking.ForeColor = System.Drawing.Color.Red
        Me.chkStopBillsForLocking.Location = New System.Drawing.Point(284, 534)
        Me.chkStopBillsForLocking.Name = "chkStopBillsForLocking"
        Me.chkStopBillsForLocking.Size = New System.Drawing.Size(108, 20)
        Me.chkStopBillsForLocking.TabIndex = 594
        Me.chkStopBillsForLocking.Text = "Cursor Stop"
        Me.chkStopBillsForLocking.UseVisualStyleBackColor = True
        '
        'chkShowBillsForLocking
        '
        Me.chkShowBillsForLocking.AutoSize = True
        Me.chkShowBillsForLocking.ForeColor = System.Drawing.Color.Red
        Me.chkShowBillsForLocking.Location = New System.Drawing.Point(196, 534)
        Me.chkShowBillsForLocking.Name = "chkShowBillsForLocking"
        Me.chkShowBillsForLocking.Size = New System.Drawing.Size(64, 20)
        Me.chkShowBillsForLocking.TabIndex = 593
        Me.chkShowBillsForLocking.Text = "Show"
        Me.chkShowBillsForLocking.UseVisualStyleBackColor = True
        '
        'chkStopLockingDays
        '
        Me.chkStopLockingDays.AutoSize = True
        Me.chkStopLockingDays.ForeColor = System.Drawing.Color.Red
        Me.chkStopLockingDays.Location = New System.Drawing.Point(284, 508)
        Me.chkStopLockingDays.Name = "chkStopLockingDays"
        Me.chkStopLockingDays.Size = New System.Drawing.Size(108, 20)
        Me.chkStopLockingDays.TabIndex = 592
        Me.chkStopLockingDays.Text = "Cursor Stop"
        Me.chkStopLockingDays.UseVisualStyleBackColor = True
        '
        'chkShowLockingDays
        '
        Me.chkShowLockingDays.AutoSize = True
        Me.chkShowLockingDays.ForeColor = System.Drawing.Color.Red
        Me.chkShowLockingDays.Location = New System.Drawing.Point(196, 508)
        Me.chkShowLockingDays.Name = "chkShowLockingDays"
        Me.chkShowLockingDays.Size = New System.Drawing.Size(64, 20)
        Me.chkShowLockingDays.TabIndex = 591
        Me.chkShowLockingDays.Text = "Show"
        Me.chkShowLockingDays.UseVisualStyleBackColor = True
        '
        'chkStopCreditLimit
        '
        Me.chkStopCreditLimit.AutoSize = True
        Me.chkStopCreditLimit.ForeColor = System.Drawing.Color.Red
        Me.chkStopCreditLimit.Location = New System.Drawing.Point(284, 482)
        Me.chkStopCreditLimit.Name = "chkStopCreditLimit"
        Me.chkStopCreditLimit.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCreditLimit.TabIndex = 590
        Me.chkStopCreditLimit.Text = "Cursor Stop"
        Me.chkStopCreditLimit.UseVisualStyleBackColor = True
        '
        'chkShowCreditLimit
        '
        Me.chkShowCreditLimit.AutoSize = True
        Me.chkShowCreditLimit.ForeColor = System.Drawing.Color.Red
        Me.chkShowCreditLimit.Location = New System.Drawing.Point(196, 482)
        Me.chkShowCreditLimit.Name = "chkShowCreditLimit"
        Me.chkShowCreditLimit.Size = New System.Drawing.Size(64, 20)
        Me.chkShowCreditLimit.TabIndex = 589
        Me.chkShowCreditLimit.Text = "Show"
        Me.chkShowCreditLimit.UseVisualStyleBackColor = True
        '
        'chkStopCreditDays
        '
        Me.chkStopCreditDays.AutoSize = True
        Me.chkStopCreditDays.ForeColor = System.Drawing.Color.Red
        Me.chkStopCreditDays.Location = New System.Drawing.Point(284, 456)
        Me.chkStopCreditDays.Name = "chkStopCreditDays"
        Me.chkStopCreditDays.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCreditDays.TabIndex = 588
        Me.chkStopCreditDays.Text = "Cursor Stop"
        Me.chkStopCreditDays.UseVisualStyleBackColor = True
        '
        'chkShowCreditDays
        '
        Me.chkShowCreditDays.AutoSize = True
        Me.chkShowCreditDays.ForeColor = System.Drawing.Color.Red
        Me.chkShowCreditDays.Location = New System.Drawing.Point(196, 456)
        Me.chkShowCreditDays.Name = "chkShowCreditDays"
        Me.chkShowCreditDays.Size = New System.Drawing.Size(64, 20)
        Me.chkShowCreditDays.TabIndex = 587
        Me.chkShowCreditDays.Text = "Show"
        Me.chkShowCreditDays.UseVisualStyleBackColor = True
        '
        'chkStopCreditAllow
        '
        Me.chkStopCreditAllow.AutoSize = True
        Me.chkStopCreditAllow.ForeColor = System.Drawing.Color.Red
        Me.chkStopCreditAllow.Location = New System.Drawing.Point(284, 430)
        Me.chkStopCreditAllow.Name = "chkStopCreditAllow"
        Me.chkStopCreditAllow.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCreditAllow.TabIndex = 586
        Me.chkStopCreditAllow.Text = "Cursor Stop"
        Me.chkStopCreditAllow.UseVisualStyleBackColor = True
        '
        'chkShowCreditAllow
        '
        Me.chkShowCreditAllow.AutoSize = True
        Me.chkShowCreditAllow.ForeColor = System.Drawing.Color.Red
        Me.chkShowCreditAllow.Location = New System.Drawing.Point(196, 430)
        Me.chkShowCreditAllow.Name = "chkShowCreditAllow"
        Me.chkShowCreditAllow.Size = New System.Drawing.Size(64, 20)
        Me.chkShowCreditAllow.TabIndex = 585
        Me.chkShowCreditAllow.Text = "Show"
        Me.chkShowCreditAllow.UseVisualStyleBackColor = True
        '
        'chkStopCreditDisc
        '
        Me.chkStopCreditDisc.AutoSize = True
        Me.chkStopCreditDisc.ForeColor = System.Drawing.Color.Red
        Me.chkStopCreditDisc.Location = New System.Drawing.Point(284, 404)
        Me.chkStopCreditDisc.Name = "chkStopCreditDisc"
        Me.chkStopCreditDisc.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCreditDisc.TabIndex = 584
        Me.chkStopCreditDisc.Text = "Cursor Stop"
        Me.chkStopCreditDisc.UseVisualStyleBackColor = True
        '
        'chkShowCreditDisc
        '
        Me.chkShowCreditDisc.AutoSize = True
        Me.chkShowCreditDisc.ForeColor = System.Drawing.Color.Red
        Me.chkShowCreditDisc.Location = New System.Drawing.Point(196, 404)
        Me.chkShowCreditDisc.Name = "chkShowCreditDisc"
        Me.chkShowCreditDisc.Size = New System.Drawing.Size(64, 20)
        Me.chkShowCreditDisc.TabIndex = 583
        Me.chkShowCreditDisc.Text = "Show"
        Me.chkShowCreditDisc.UseVisualStyleBackColor = True
        '
        'chkStopCashDisc
        '
        Me.chkStopCashDisc.AutoSize = True
        Me.chkStopCashDisc.ForeColor = System.Drawing.Color.Red
        Me.chkStopCashDisc.Location = New System.Drawing.Point(284, 378)
        Me.chkStopCashDisc.Name = "chkStopCashDisc"
        Me.chkStopCashDisc.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCashDisc.TabIndex = 582
        Me.chkStopCashDisc.Text = "Cursor Stop"
        Me.chkStopCashDisc.UseVisualStyleBackColor = True
        '
        'chkShowCashDisc
        '
        Me.chkShowCashDisc.AutoSize = True
        Me.chkShowCashDisc.ForeColor = System.Drawing.Color.Red
        Me.chkShowCashDisc.Location = New System.Drawing.Point(196, 378)
        Me.chkShowCashDisc.Name = "chkShowCashDisc"
        Me.chkShowCashDisc.Size = New System.Drawing.Size(64, 20)
        Me.chkShowCashDisc.TabIndex = 581
        Me.chkShowCashDisc.Text = "Show"
        Me.chkShowCashDisc.UseVisualStyleBackColor = True
        '
        'chkStopSalesMan
        '
        Me.chkStopSalesMan.AutoSize = True
        Me.chkStopSalesMan.ForeColor = System.Drawing.Color.Red
        Me.chkStopSalesMan.Location = New System.Drawing.Point(284, 352)
        Me.chkStopSalesMan.Name = "chkStopSalesMan"
        Me.chkStopSalesMan.Size = New System.Drawing.Size(108, 20)
        Me.chkStopSalesMan.TabIndex = 580
        Me.chkStopSalesMan.Text = "Cursor Stop"
        Me.chkStopSalesMan.UseVisualStyleBackColor = True
        '
        'chkShowSalesMan
        '
        Me.chkShowSalesMan.AutoSize = True
        Me.chkShowSalesMan.ForeColor = System.Drawing.Color.Red
        Me.chkShowSalesMan.Location = New System.Drawing.Point(196, 352)
        Me.chkShowSalesMan.Name = "chkShowSalesMan"
        Me.chkShowSalesMan.Size = New System.Drawing.Size(64, 20)
        Me.chkShowSalesMan.TabIndex = 579
        Me.chkShowSalesMan.Text = "Show"
        Me.chkShowSalesMan.UseVisualStyleBackColor = True
        '
        'chkStopStation
        '
        Me.chkStopStation.AutoSize = True
        Me.chkStopStation.ForeColor = System.Drawing.Color.Red
        Me.chkStopStation.Location = New System.Drawing.Point(284, 326)
        Me.chkStopStation.Name = "chkStopStation"
        Me.chkStopStation.Size = New System.Drawing.Size(108, 20)
        Me.chkStopStation.TabIndex = 578
        Me.chkStopStation.Text = "Cursor Stop"
        Me.chkStopStation.UseVisualStyleBackColor = True
        '
        'chkShowStation
        '
        Me.chkShowStation.AutoSize = True
        Me.chkShowStation.ForeColor = System.Drawing.Color.Red
        Me.chkShowStation.Location = New System.Drawing.Point(196, 326)
        Me.chkShowStation.Name = "chkShowStation"
        Me.chkShowStation.Size = New System.Drawing.Size(64, 20)
        Me.chkShowStation.TabIndex = 577
        Me.chkShowStation.Text = "Show"
        Me.chkShowStation.UseVisualStyleBackColor = True
        '
        'chkStopCity
        '
        Me.chkStopCity.AutoSize = True
        Me.chkStopCity.ForeColor = System.Drawing.Color.Red
        Me.chkStopCity.Location = New System.Drawing.Point(284, 300)
        Me.chkStopCity.Name = "chkStopCity"
        Me.chkStopCity.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCity.TabIndex = 576
        Me.chkStopCity.Text = "Cursor Stop"
        Me.chkStopCity.UseVisualStyleBackColor = True
        '
        'chkShowCity
        '
        Me.chkShowCity.AutoSize = True
        Me.chkShowCity.ForeColor = System.Drawing.Color.Red
        Me.chkShowCity.Location = New System.Drawing.Point(196, 300)
        Me.chkShowCity.Name = "chkShowCity"
        Me.chkShowCity.Size = New System.Drawing.Size(64, 20)
        Me.chkShowCity.TabIndex = 575
        Me.chkShowCity.Text = "Show"
        Me.chkShowCity.UseVisualStyleBackColor = True
        '
        'chkStopNameToPrint
        '
        Me.chkStopNameToPrint.AutoSize = True
        Me.chkStopNameToPrint.ForeColor = System.Drawing.Color.Red
        Me.chkStopNameToPrint.Location = New System.Drawing.Point(284, 274)
        Me.chkStopNameToPrint.Name = "chkStopNameToPrint"
        Me.chkStopNameToPrint.Size = New System.Drawing.Size(108, 20)
        Me.chkStopNameToPrint.TabIndex = 574
        Me.chkStopNameToPrint.Text = "Cursor Stop"
        Me.chkStopNameToPrint.UseVisualStyleBackColor = True
        '
        'chkShowNameToPrint
        '
        Me.chkShowNameToPrint.AutoSize = True
        Me.chkShowNameToPrint.ForeColor = System.Drawing.Color.Red
        Me.chkShowNameToPrint.Location = New System.Drawing.Point(196, 274)
        Me.chkShowNameToPrint.Name = "chkShowNameToPrint"
        Me.chkShowNameToPrint.Size = New System.Drawing.Size(64, 20)
        Me.chkShowNameToPrint.TabIndex = 573
        Me.chkShowNameToPrint.Text = "Show"
        Me.chkShowNameToPrint.UseVisualStyleBackColor = True
        '
        'chkStopBillingOn
        '
        Me.chkStopBillingOn.AutoSize = True
        Me.chkStopBillingOn.ForeColor = System.Drawing.Color.Red
        Me.chkStopBillingOn.Location = New System.Drawing.Point(284, 222)
        Me.chkStopBillingOn.Name = "chkStopBillingOn"
        Me.chkStopBillingOn.Size = New System.Drawing.Size(108, 20)
        Me.chkStopBillingOn.TabIndex = 572
        Me.chkStopBillingOn.Text = "Cursor Stop"
        Me.chkStopBillingOn.UseVisualStyleBackColor = True
        '
        'chkShowBillingOn
        '
        Me.chkShowBillingOn.AutoSize = True
        Me.chkShowBillingOn.ForeColor = System.Drawing.Color.Red
        Me.chkShowBillingOn.Location = New System.Drawing.Point(196, 222)
        Me.chkShowBillingOn.Name = "chkShowBillingOn"
        Me.chkShowBillingOn.Size = New System.Drawing.Size(64, 20)
        Me.chkShowBillingOn.TabIndex = 571
        Me.chkShowBillingOn.Text = "Show"
        Me.chkShowBillingOn.UseVisualStyleBackColor = True
        '
        'chkStopPrefix
        '
        Me.chkStopPrefix.AutoSize = True
        Me.chkStopPrefix.ForeColor = System.Drawing.Color.Red
        Me.chkStopPrefix.Location = New System.Drawing.Point(284, 196)
        Me.chkStopPrefix.Name = "chkStopPrefix"
        Me.chkStopPrefix.Size = New System.Drawing.Size(108, 20)
        Me.chkStopPrefix.TabIndex = 570
        Me.chkStopPrefix.Text = "Cursor Stop"
        Me.chkStopPrefix.UseVisualStyleBackColor = True
        '
        'chkShowPrefix
        '
        Me.chkShowPrefix.AutoSize = True
        Me.chkShowPrefix.ForeColor = System.Drawing.Color.Red
        Me.chkShowPrefix.Location = New System.Drawing.Point(196, 196)
        Me.chkShowPrefix.Name = "chkShowPrefix"
        Me.chkShowPrefix.Size = New System.Drawing.Size(64, 20)
        Me.chkShowPrefix.TabIndex = 569
        Me.chkShowPrefix.Text = "Show"
        Me.chkShowPrefix.UseVisualStyleBackColor = True
        '
        'chkStopStatus
        '
        Me.chkStopStatus.AutoSize = True
        Me.chkStopStatus.ForeColor = System.Drawing.Color.Red
        Me.chkStopStatus.Location = New System.Drawing.Point(284, 170)
        Me.chkStopStatus.Name = "chkStopStatus"
        Me.chkStopStatus.Size = New System.Drawing.Size(108, 20)
        Me.chkStopStatus.TabIndex = 568
        Me.chkStopStatus.Text = "Cursor Stop"
        Me.chkStopStatus.UseVisualStyleBackColor = True
        '
        'chkShowStatus
        '
        Me.chkShowStatus.AutoSize = True
        Me.chkShowStatus.ForeColor = System.Drawing.Color.Red
        Me.chkShowStatus.Location = New System.Drawing.Point(196, 170)
        Me.chkShowStatus.Name = "chkShowStatus"
        Me.chkShowStatus.Size = New System.Drawing.Size(64, 20)
        Me.chkShowStatus.TabIndex = 567
        Me.chkShowStatus.Text = "Show"
        Me.chkShowStatus.UseVisualStyleBackColor = True
        '
        'chkStopDLNo
        '
        Me.chkStopDLNo.AutoSize = True
        Me.chkStopDLNo.ForeColor = System.Drawing.Color.Red
        Me.chkStopDLNo.Location = New System.Drawing.Point(284, 144)
        Me.chkStopDLNo.Name = "chkStopDLNo"
        Me.chkStopDLNo.Size = New System.Drawing.Size(108, 20)
        Me.chkStopDLNo.TabIndex = 566
        Me.chkStopDLNo.Text = "Cursor Stop"
        Me.chkStopDLNo.UseVisualStyleBackColor = True
        '
        'chkShowDLNo
        '
        Me.chkShowDLNo.AutoSize = True
        Me.chkShowDLNo.ForeColor = System.Drawing.Color.Red
        Me.chkShowDLNo.Location = New System.Drawing.Point(196, 144)
        Me.chkShowDLNo.Name = "chkShowDLNo"
        Me.chkShowDLNo.Size = New System.Drawing.Size(64, 20)
        Me.chkShowDLNo.TabIndex = 565
        Me.chkShowDLNo.Text = "Show"
        Me.chkShowDLNo.UseVisualStyleBackColor = True
        '
        'chkStopCSTNo
        '
        Me.chkStopCSTNo.AutoSize = True
        Me.chkStopCSTNo.ForeColor = System.Drawing.Color.Red
        Me.chkStopCSTNo.Location = New System.Drawing.Point(284, 118)
        Me.chkStopCSTNo.Name = "chkStopCSTNo"
        Me.chkStopCSTNo.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCSTNo.TabIndex = 564
        Me.chkStopCSTNo.Text = "Cursor Stop"
        Me.chkStopCSTNo.UseVisualStyleBackColor = True
        '
        'chkShowCSTNo
        '
        Me.chkShowCSTNo.AutoSize = True
        Me.chkShowCSTNo.ForeColor = System.Drawing.Color.Red
        Me.chkShowCSTNo.Location = New System.Drawing.Point(196, 118)
        Me.chkShowCSTNo.Name = "chkShowCSTNo"
        Me.chkShowCSTNo.Size = New System.Drawing.Size(64, 20)
        Me.chkShowCSTNo.TabIndex = 563
        Me.chkShowCSTNo.Text = "Show"
        Me.chkShowCSTNo.UseVisualStyleBackColor = True
        '
        'chkStopTINNo
        '
        Me.chkStopTINNo.AutoSize = True
        Me.chkStopTINNo.ForeColor = System.Drawing.Color.Red
        Me.chkStopTINNo.Location = New System.Drawing.Point(284, 92)
        Me.chkStopTINNo.Name = "chkStopTINNo"
        Me.chkStopTINNo.Size = New System.Drawing.Size(108, 20)
        Me.chkStopTINNo.TabIndex = 562
        Me.chkStopTINNo.Text = "Cursor Stop"
        Me.chkStopTINNo.UseVisualStyleBackColor = True
        '
        'chkShowTINNo
        '
        Me.chkShowTINNo.AutoSize = True
        Me.chkShowTINNo.ForeColor = System.Drawing.Color.Red
        Me.chkShowTINNo.Location = New System.Drawing.Point(196, 92)
        Me.chkShowTINNo.Name = "chkShowTINNo"
        Me.chkShowTINNo.Size = New System.Drawing.Size(64, 20)
        Me.chkShowTINNo.TabIndex = 561
        Me.chkShowTINNo.Text = "Show"
        Me.chkShowTINNo.UseVisualStyleBackColor = True
        '
        'chkStopEmail
        '
        Me.chkStopEmail.AutoSize = True
        Me.chkStopEmail.ForeColor = System.Drawing.Color.Red
        Me.chkStopEmail.Location = New System.Drawing.Point(284, 66)
        Me.chkStopEmail.Name = "chkStopEmail"
        Me.chkStopEmail.Size = New System.Drawing.Size(108, 20)
        Me.chkStopEmail.TabIndex = 560
        Me.chkStopEmail.Text = "Cursor Stop"
        Me.chkStopEmail.UseVisualStyleBackColor = True
        '
        'chkShowEmail
        '
        Me.chkShowEmail.AutoSize = True
        Me.chkShowEmail.ForeColor = System.Drawing.Color.Red
        Me.chkShowEmail.Location = New System.Drawing.Point(196, 66)
        Me.chkShowEmail.Name = "chkShowEmail"
        Me.chkShowEmail.Size = New System.Drawing.Size(64, 20)
        Me.chkShowEmail.TabIndex = 559
        Me.chkShowEmail.Text = "Show"
        Me.chkShowEmail.UseVisualStyleBackColor = True
        '
        'chkStopMobileNo
        '
        Me.chkStopMobileNo.AutoSize = True
        Me.chkStopMobileNo.ForeColor = System.Drawing.Color.Red
        Me.chkStopMobileNo.Location = New System.Drawing.Point(284, 40)
        Me.chkStopMobileNo.Name = "chkStopMobileNo"
        Me.chkStopMobileNo.Size = New System.Drawing.Size(108, 20)
        Me.chkStopMobileNo.TabIndex = 558
        Me.chkStopMobileNo.Text = "Cursor Stop"
        Me.chkStopMobileNo.UseVisualStyleBackColor = True
        '
        'chkShowMobileNo
        '
        Me.chkShowMobileNo.AutoSize = True
        Me.chkShowMobileNo.ForeColor = System.Drawing.Color.Red
        Me.chkShowMobileNo.Location = New System.Drawing.Point(196, 40)
        Me.chkShowMobileNo.Name = "chkShowMobileNo"
        Me.chkShowMobileNo.Size = New System.Drawing.Size(64, 20)
        Me.chkShowMobileNo.TabIndex = 557
        Me.chkShowMobileNo.Text = "Show"
        Me.chkShowMobileNo.UseVisualStyleBackColor = True
        '
        'chkStopAddress
        '
        Me.chkStopAddress.AutoSize = True
        Me.chkStopAddress.ForeColor = System.Drawing.Color.Red
        Me.chkStopAddress.Location = New System.Drawing.Point(284, 14)
        Me.chkStopAddress.Name = "chkStopAddress"
        Me.chkStopAddress.Size = New System.Drawing.Size(108, 20)
        Me.chkStopAddress.TabIndex = 556
        Me.chkStopAddress.Text = "Cursor Stop"
        Me.chkStopAddress.UseVisualStyleBackColor = True
        '
        'chkShowAddress
        '
        Me.chkShowAddress.AutoSize = True
        Me.chkShowAddress.ForeColor = System.Drawing.Color.Red
        Me.chkShowAddress.Location = New System.Drawing.Point(196, 14)
        Me.chkShowAddress.Name = "chkShowAddress"
        Me.chkShowAddress.Size = New System.Drawing.Size(64, 20)
        Me.chkShowAddress.TabIndex = 555
        Me.chkShowAddress.Text = "Show"
        Me.chkShowAddress.UseVisualStyleBackColor = True
        '
        'txtCreditAllow
        '
        Me.txtCreditAllow.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCreditAllow.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCreditAllow.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditAllow.Location = New System.Drawing.Point(417, 428)
        Me.txtCreditAllow.MaxLength = 100
        Me.txtCreditAllow.Name = "txtCreditAllow"
        Me.txtCreditAllow.Size = New System.Drawing.Size(159, 24)
        Me.txtCreditAllow.TabIndex = 554
        '
        'txtSalesMan
        '
        Me.txtSalesMan.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSalesMan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSalesMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesMan.Location = New System.Drawing.Point(417, 350)
        Me.txtSalesMan.MaxLength = 100
        Me.txtSalesMan.Name = "txtSalesMan"
        Me.txtSalesMan.Size = New System.Drawing.Size(159, 24)
        Me.txtSalesMan.TabIndex = 553
        '
        'txtStation
        '
        Me.txtStation.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStation.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStation.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStation.Location = New System.Drawing.Point(417, 324)
        Me.txtStation.MaxLength = 100
        Me.txtStation.Name = "txtStation"
        Me.txtStation.Size = New System.Drawing.Size(159, 24)
        Me.txtStation.TabIndex = 552
        '
        'txtCity
        '
        Me.txtCity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(417, 298)
        Me.txtCity.MaxLength = 100
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(159, 24)
        Me.txtCity.TabIndex = 551
        '
        'txtBillingOn
        '
        Me.txtBillingOn.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBillingOn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBillingOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillingOn.Location = New System.Drawing.Point(417, 220)
        Me.txtBillingOn.MaxLength = 100
        Me.txtBillingOn.Name = "txtBillingOn"
        Me.txtBillingOn.Size = New System.Drawing.Size(159, 24)
        Me.txtBillingOn.TabIndex = 550
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = New System.Drawing.Point(417, 168)
        Me.txtStatus.MaxLength = 100
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(159, 24)
        Me.txtStatus.TabIndex = 549
        '
        'txtCSTNo
        '
        Me.txtCSTNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCSTNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCSTNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSTNo.Location = New System.Drawing.Point(417, 116)
        Me.txtCSTNo.Name = "txtCSTNo"
        Me.txtCSTNo.Size = New System.Drawing.Size(159, 24)
        Me.txtCSTNo.TabIndex = 168
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label32.Location = New System.Drawing.Point(38, 118)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(62, 16)
        Me.Label32.TabIndex = 167
        Me.Label32.Text = "CST No"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label31.Location = New System.Drawing.Point(38, 430)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(90, 16)
        Me.Label31.TabIndex = 165
        Me.Label31.Text = "Credit Allow"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(38, 170)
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
        Me.Label33.Location = New System.Drawing.Point(38, 196)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(47, 16)
        Me.Label33.TabIndex = 547
        Me.Label33.Text = "Prefix"
        '
        'txtPrefix
        '
        Me.txtPrefix.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrefix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefix.Location = New System.Drawing.Point(417, 194)
        Me.txtPrefix.MaxLength = 100
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(159, 24)
        Me.txtPrefix.TabIndex = 548
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(38, 14)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(66, 16)
        Me.Label22.TabIndex = 114
        Me.Label22.Text = "Address"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.Location = New System.Drawing.Point(38, 92)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(57, 16)
        Me.Label16.TabIndex = 107
        Me.Label16.Text = "TIN No"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(38, 222)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(74, 16)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "Billing On"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(38, 144)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(51, 16)
        Me.Label13.TabIndex = 104
        Me.Label13.Text = "DL No"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label21.Location = New System.Drawing.Point(38, 326)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(56, 16)
        Me.Label21.TabIndex = 158
        Me.Label21.Text = "Station"
        '
        'txtNameToPrint
        '
        Me.txtNameToPrint.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNameToPrint.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNameToPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNameToPrint.Location = New System.Drawing.Point(417, 272)
        Me.txtNameToPrint.Name = "txtNameToPrint"
        Me.txtNameToPrint.Size = New System.Drawing.Size(159, 24)
        Me.txtNameToPrint.TabIndex = 120
        '
        'txtBillsForLocking
        '
        Me.txtBillsForLocking.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBillsForLocking.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBillsForLocking.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBillsForLocking.Location = New System.Drawing.Point(417, 532)
        Me.txtBillsForLocking.MaxLength = 100
        Me.txtBillsForLocking.Name = "txtBillsForLocking"
        Me.txtBillsForLocking.Size = New System.Drawing.Size(160, 24)
        Me.txtBillsForLocking.TabIndex = 149
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label46.Location = New System.Drawing.Point(39, 534)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(123, 16)
        Me.Label46.TabIndex = 148
        Me.Label46.Text = "Bills For Locking"
        '
        'txtLockingDays
        '
        Me.txtLockingDays.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtLockingDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtLockingDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLockingDays.Location = New System.Drawing.Point(417, 506)
        Me.txtLockingDays.Name = "txtLockingDays"
        Me.txtLockingDays.Size = New System.Drawing.Size(161, 24)
        Me.txtLockingDays.TabIndex = 147
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label45.Location = New System.Drawing.Point(39, 508)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(102, 16)
        Me.Label45.TabIndex = 146
        Me.Label45.Text = "Locking Days"
        '
        'txtCreditDays
        '
        Me.txtCreditDays.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCreditDays.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCreditDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditDays.Location = New System.Drawing.Point(417, 454)
        Me.txtCreditDays.Name = "txtCreditDays"
        Me.txtCreditDays.Size = New System.Drawing.Size(160, 24)
        Me.txtCreditDays.TabIndex = 145
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label44.Location = New System.Drawing.Point(39, 456)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(89, 16)
        Me.Label44.TabIndex = 144
        Me.Label44.Text = "Credit Days"
        '
        'txtCreditLimit
        '
        Me.txtCreditLimit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCreditLimit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCreditLimit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditLimit.Location = New System.Drawing.Point(417, 480)
        Me.txtCreditLimit.Name = "txtCreditLimit"
        Me.txtCreditLimit.Size = New System.Drawing.Size(161, 24)
        Me.txtCreditLimit.TabIndex = 143
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label43.Location = New System.Drawing.Point(39, 482)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(85, 16)
        Me.Label43.TabIndex = 142
        Me.Label43.Text = "Credit Limit"
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(417, 64)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(159, 24)
        Me.txtEmail.TabIndex = 141
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label42.Location = New System.Drawing.Point(38, 66)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(52, 16)
        Me.Label42.TabIndex = 140
        Me.Label42.Text = "E-Mail"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(38, 300)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(34, 16)
        Me.Label9.TabIndex = 130
        Me.Label9.Text = "City"
        '
        'txtCreditDisc
        '
        Me.txtCreditDisc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCreditDisc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCreditDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCreditDisc.Location = New System.Drawing.Point(417, 402)
        Me.txtCreditDisc.Name = "txtCreditDisc"
        Me.txtCreditDisc.Size = New System.Drawing.Size(161, 24)
        Me.txtCreditDisc.TabIndex = 125
        '
        'txtCashDisc
        '
        Me.txtCashDisc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCashDisc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCashDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCashDisc.Location = New System.Drawing.Point(417, 376)
        Me.txtCashDisc.Name = "txtCashDisc"
        Me.txtCashDisc.Size = New System.Drawing.Size(159, 24)
        Me.txtCashDisc.TabIndex = 124
        '
        'txtTinNo
        '
        Me.txtTinNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTinNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTinNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTinNo.Location = New System.Drawing.Point(417, 90)
        Me.txtTinNo.MaxLength = 100
        Me.txtTinNo.Name = "txtTinNo"
        Me.txtTinNo.Size = New System.Drawing.Size(159, 24)
        Me.txtTinNo.TabIndex = 123
        Me.txtTinNo.Text = "99999999999"
        '
        'txtDLNo
        '
        Me.txtDLNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDLNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDLNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLNo.Location = New System.Drawing.Point(417, 142)
        Me.txtDLNo.Name = "txtDLNo"
        Me.txtDLNo.Size = New System.Drawing.Size(159, 24)
        Me.txtDLNo.TabIndex = 122
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(38, 352)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 16)
        Me.Label8.TabIndex = 120
        Me.Label8.Text = "Sales Man"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(38, 274)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(107, 16)
        Me.Label11.TabIndex = 102
        Me.Label11.Text = "Name To Print"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label14.Location = New System.Drawing.Point(38, 378)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 16)
        Me.Label14.TabIndex = 105
        Me.Label14.Text = "Cash Disc"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label20.Location = New System.Drawing.Point(38, 404)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(84, 16)
        Me.Label20.TabIndex = 111
        Me.Label20.Text = "Credit Disc"
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAddress.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(417, 12)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(159, 24)
        Me.txtAddress.TabIndex = 128
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label17.Location = New System.Drawing.Point(38, 40)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(83, 16)
        Me.Label17.TabIndex = 108
        Me.Label17.Text = "Mobile No."
        '
        'txtMobileNo
        '
        Me.txtMobileNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMobileNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo.Location = New System.Drawing.Point(417, 38)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(159, 24)
        Me.txtMobileNo.TabIndex = 131
        Me.txtMobileNo.Text = "9000000001"
        '
        'chkStopOCr
        '
        Me.chkStopOCr.AutoSize = True
        Me.chkStopOCr.ForeColor = System.Drawing.Color.Red
        Me.chkStopOCr.Location = New System.Drawing.Point(284, 326)
        Me.chkStopOCr.Name = "chkStopOCr"
        Me.chkStopOCr.Size = New System.Drawing.Size(108, 20)
        Me.chkStopOCr.TabIndex = 609
        Me.chkStopOCr.Text = "Cursor Stop"
        Me.chkStopOCr.UseVisualStyleBackColor = True
        '
        'chkShowOCr
        '
        Me.chkShowOCr.AutoSize = True
        Me.chkShowOCr.ForeColor = System.Drawing.Color.Red
        Me.chkShowOCr.Location = New System.Drawing.Point(196, 326)
        Me.chkShowOCr.Name = "chkShowOCr"
        Me.chkShowOCr.Size = New System.Drawing.Size(64, 20)
        Me.chkShowOCr.TabIndex = 608
        Me.chkShowOCr.Text = "Show"
        Me.chkShowOCr.UseVisualStyleBackColor = True
        '
        'chkStopODr
        '
        Me.chkStopODr.AutoSize = True
        Me.chkStopODr.ForeColor = System.Drawing.Color.Red
        Me.chkStopODr.Location = New System.Drawing.Point(284, 300)
        Me.chkStopODr.Name = "chkStopODr"
        Me.chkStopODr.Size = New System.Drawing.Size(108, 20)
        Me.chkStopODr.TabIndex = 607
        Me.chkStopODr.Text = "Cursor Stop"
        Me.chkStopODr.UseVisualStyleBackColor = True
        '
        'chkShowODr
        '
        Me.chkShowODr.AutoSize = True
        Me.chkShowODr.ForeColor = System.Drawing.Color.Red
        Me.chkShowODr.Location = New System.Drawing.Point(196, 300)
        Me.chkShowODr.Name = "chkShowODr"
        Me.chkShowODr.Size = New System.Drawing.Size(64, 20)
        Me.chkShowODr.TabIndex = 606
        Me.chkShowODr.Text = "Show"
        Me.chkShowODr.UseVisualStyleBackColor = True
        '
        'txtOCr
        '
        Me.txtOCr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOCr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOCr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOCr.Location = New System.Drawing.Point(417, 324)
        Me.txtOCr.MaxLength = 100
        Me.txtOCr.Name = "txtOCr"
        Me.txtOCr.Size = New System.Drawing.Size(159, 24)
        Me.txtOCr.TabIndex = 605
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(38, 326)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(111, 16)
        Me.Label4.TabIndex = 604
        Me.Label4.Text = "Opening Credit"
        '
        'txtODr
        '
        Me.txtODr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtODr.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtODr.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtODr.Location = New System.Drawing.Point(417, 298)
        Me.txtODr.Name = "txtODr"
        Me.txtODr.Size = New System.Drawing.Size(159, 24)
        Me.txtODr.TabIndex = 603
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(38, 300)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(107, 16)
        Me.Label5.TabIndex = 602
        Me.Label5.Text = "Opening Debit"
        '
        'cmdSave
        '
        Me.cmdSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(754, 25)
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
        Me.lblPage.Location = New System.Drawing.Point(610, 30)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(85, 16)
        Me.lblPage.TabIndex = 602
        Me.lblPage.Text = "Page No. 2"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkStopOCr)
        Me.Panel2.Controls.Add(Me.chkStopDueDate)
        Me.Panel2.Controls.Add(Me.chkShowOCr)
        Me.Panel2.Controls.Add(Me.chkShowDueDate)
        Me.Panel2.Controls.Add(Me.chkStopODr)
        Me.Panel2.Controls.Add(Me.chkStopDated)
        Me.Panel2.Controls.Add(Me.chkShowODr)
        Me.Panel2.Controls.Add(Me.txtOCr)
        Me.Panel2.Controls.Add(Me.chkShowDated)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.chkStopInvNo)
        Me.Panel2.Controls.Add(Me.txtODr)
        Me.Panel2.Controls.Add(Me.chkShowInvNo)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.txtDueDate)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.txtInvNo)
        Me.Panel2.Controls.Add(Me.Label30)
        Me.Panel2.Controls.Add(Me.txtDated)
        Me.Panel2.Controls.Add(Me.chkStopOpeningDate2)
        Me.Panel2.Controls.Add(Me.chkShowOpeningDate2)
        Me.Panel2.Controls.Add(Me.chkStopRemarks)
        Me.Panel2.Controls.Add(Me.chkShowRemarks)
        Me.Panel2.Controls.Add(Me.chkStopCredit)
        Me.Panel2.Controls.Add(Me.chkShowCredit)
        Me.Panel2.Controls.Add(Me.chkStopDebit)
        Me.Panel2.Controls.Add(Me.chkShowDebit)
        Me.Panel2.Controls.Add(Me.txtOpeningDate2)
        Me.Panel2.Controls.Add(Me.txtCredit)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label40)
        Me.Panel2.Controls.Add(Me.txtDebit)
        Me.Panel2.Controls.Add(Me.txtRemarks)
        Me.Panel2.Controls.Add(Me.chkStopStateCode)
        Me.Panel2.Controls.Add(Me.chkShowStateCode)
        Me.Panel2.Controls.Add(Me.chkStopState)
        Me.Panel2.Controls.Add(Me.chkShowState)
        Me.Panel2.Controls.Add(Me.chkStopGSTIN)
        Me.Panel2.Controls.Add(Me.chkShowGSTIN)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.txtStateCode)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.txtGSTIN)
        Me.Panel2.Controls.Add(Me.Label15)
        Me.Panel2.Controls.Add(Me.txtState)
        Me.Panel2.Controls.Add(Me.chkStopOpeningDate)
        Me.Panel2.Controls.Add(Me.chkShowOpeningDate)
        Me.Panel2.Controls.Add(Me.chkStopSalary)
        Me.Panel2.Controls.Add(Me.chkShowSalary)
        Me.Panel2.Controls.Add(Me.chkStopMode)
        Me.Panel2.Controls.Add(Me.chkShowMode)
        Me.Panel2.Controls.Add(Me.chkStopDuesAdjust)
        Me.Panel2.Controls.Add(Me.chkShowDuesAdjust)
        Me.Panel2.Controls.Add(Me.chkStopPAN)
        Me.Panel2.Controls.Add(Me.chkShowPAN)
        Me.Panel2.Controls.Add(Me.chkStopAadhaar)
        Me.Panel2.Controls.Add(Me.chkShowAadhaar)
        Me.Panel2.Controls.Add(Me.chkStopGroup)
        Me.Panel2.Controls.Add(Me.chkShowGroup)
        Me.Panel2.Controls.Add(Me.chkStopAcName)
        Me.Panel2.Controls.Add(Me.chkShowAcName)
        Me.Panel2.Controls.Add(Me.chkStopAcNo)
        Me.Panel2.Controls.Add(Me.chkShowAcNo)
        Me.Panel2.Controls.Add(Me.txtOpeningDate)
        Me.Panel2.Controls.Add(Me.txtMode)
        Me.Panel2.Controls.Add(Me.txtPAN)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.Label24)
        Me.Panel2.Controls.Add(Me.txtSalary)
        Me.Panel2.Controls.Add(Me.Label25)
        Me.Panel2.Controls.Add(Me.Label26)
        Me.Panel2.Controls.Add(Me.Label27)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.txtGroup)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.txtAadhaar)
        Me.Panel2.Controls.Add(Me.txtDuesAdjust)
        Me.Panel2.Controls.Add(Me.txtAcNo)
        Me.Panel2.Controls.Add(Me.Label48)
        Me.Panel2.Controls.Add(Me.txtAcName)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(196, 66)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(765, 568)
        Me.Panel2.TabIndex = 603
        Me.Panel2.Visible = False
        '
        'chkStopDueDate
        '
        Me.chkStopDueDate.AutoSize = True
        Me.chkStopDueDate.ForeColor = System.Drawing.Color.Red
        Me.chkStopDueDate.Location = New System.Drawing.Point(284, 440)
        Me.chkStopDueDate.Name = "chkStopDueDate"
        Me.chkStopDueDate.Size = New System.Drawing.Size(108, 20)
        Me.chkStopDueDate.TabIndex = 649
        Me.chkStopDueDate.Text = "Cursor Stop"
        Me.chkStopDueDate.UseVisualStyleBackColor = True
        '
        'chkShowDueDate
        '
        Me.chkShowDueDate.AutoSize = True
        Me.chkShowDueDate.ForeColor = System.Drawing.Color.Red
        Me.chkShowDueDate.Location = New System.Drawing.Point(196, 440)
        Me.chkShowDueDate.Name = "chkShowDueDate"
        Me.chkShowDueDate.Size = New System.Drawing.Size(64, 20)
        Me.chkShowDueDate.TabIndex = 648
        Me.chkShowDueDate.Text = "Show"
        Me.chkShowDueDate.UseVisualStyleBackColor = True
        '
        'chkStopDated
        '
        Me.chkStopDated.AutoSize = True
        Me.chkStopDated.ForeColor = System.Drawing.Color.Red
        Me.chkStopDated.Location = New System.Drawing.Point(284, 414)
        Me.chkStopDated.Name = "chkStopDated"
        Me.chkStopDated.Size = New System.Drawing.Size(108, 20)
        Me.chkStopDated.TabIndex = 647
        Me.chkStopDated.Text = "Cursor Stop"
        Me.chkStopDated.UseVisualStyleBackColor = True
        '
        'chkShowDated
        '
        Me.chkShowDated.AutoSize = True
        Me.chkShowDated.ForeColor = System.Drawing.Color.Red
        Me.chkShowDated.Location = New System.Drawing.Point(196, 414)
        Me.chkShowDated.Name = "chkShowDated"
        Me.chkShowDated.Size = New System.Drawing.Size(64, 20)
        Me.chkShowDated.TabIndex = 646
        Me.chkShowDated.Text = "Show"
        Me.chkShowDated.UseVisualStyleBackColor = True
        '
        'chkStopInvNo
        '
        Me.chkStopInvNo.AutoSize = True
        Me.chkStopInvNo.ForeColor = System.Drawing.Color.Red
        Me.chkStopInvNo.Location = New System.Drawing.Point(284, 388)
        Me.chkStopInvNo.Name = "chkStopInvNo"
        Me.chkStopInvNo.Size = New System.Drawing.Size(108, 20)
        Me.chkStopInvNo.TabIndex = 645
        Me.chkStopInvNo.Text = "Cursor Stop"
        Me.chkStopInvNo.UseVisualStyleBackColor = True
        '
        'chkShowInvNo
        '
        Me.chkShowInvNo.AutoSize = True
        Me.chkShowInvNo.ForeColor = System.Drawing.Color.Red
        Me.chkShowInvNo.Location = New System.Drawing.Point(196, 388)
        Me.chkShowInvNo.Name = "chkShowInvNo"
        Me.chkShowInvNo.Size = New System.Drawing.Size(64, 20)
        Me.chkShowInvNo.TabIndex = 644
        Me.chkShowInvNo.Text = "Show"
        Me.chkShowInvNo.UseVisualStyleBackColor = True
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Green
        Me.Label19.Location = New System.Drawing.Point(38, 388)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(56, 16)
        Me.Label19.TabIndex = 639
        Me.Label19.Text = "Inv No."
        '
        'txtDueDate
        '
        Me.txtDueDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDueDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDueDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDueDate.Location = New System.Drawing.Point(417, 438)
        Me.txtDueDate.Name = "txtDueDate"
        Me.txtDueDate.Size = New System.Drawing.Size(159, 24)
        Me.txtDueDate.TabIndex = 643
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Green
        Me.Label29.Location = New System.Drawing.Point(38, 440)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(73, 16)
        Me.Label29.TabIndex = 642
        Me.Label29.Text = "Due Date"
        '
        'txtInvNo
        '
        Me.txtInvNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtInvNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvNo.Location = New System.Drawing.Point(417, 386)
        Me.txtInvNo.Name = "txtInvNo"
        Me.txtInvNo.Size = New System.Drawing.Size(159, 24)
        Me.txtInvNo.TabIndex = 640
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Green
        Me.Label30.Location = New System.Drawing.Point(38, 414)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(50, 16)
        Me.Label30.TabIndex = 638
        Me.Label30.Text = "Dated"
        '
        'txtDated
        '
        Me.txtDated.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDated.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDated.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDated.Location = New System.Drawing.Point(417, 412)
        Me.txtDated.Name = "txtDated"
        Me.txtDated.Size = New System.Drawing.Size(159, 24)
        Me.txtDated.TabIndex = 641
        '
        'chkStopOpeningDate2
        '
        Me.chkStopOpeningDate2.AutoSize = True
        Me.chkStopOpeningDate2.ForeColor = System.Drawing.Color.Red
        Me.chkStopOpeningDate2.Location = New System.Drawing.Point(284, 544)
        Me.chkStopOpeningDate2.Name = "chkStopOpeningDate2"
        Me.chkStopOpeningDate2.Size = New System.Drawing.Size(108, 20)
        Me.chkStopOpeningDate2.TabIndex = 633
        Me.chkStopOpeningDate2.Text = "Cursor Stop"
        Me.chkStopOpeningDate2.UseVisualStyleBackColor = True
        '
        'chkShowOpeningDate2
        '
        Me.chkShowOpeningDate2.AutoSize = True
        Me.chkShowOpeningDate2.ForeColor = System.Drawing.Color.Red
        Me.chkShowOpeningDate2.Location = New System.Drawing.Point(196, 544)
        Me.chkShowOpeningDate2.Name = "chkShowOpeningDate2"
        Me.chkShowOpeningDate2.Size = New System.Drawing.Size(64, 20)
        Me.chkShowOpeningDate2.TabIndex = 632
        Me.chkShowOpeningDate2.Text = "Show"
        Me.chkShowOpeningDate2.UseVisualStyleBackColor = True
        '
        'chkStopRemarks
        '
        Me.chkStopRemarks.AutoSize = True
        Me.chkStopRemarks.ForeColor = System.Drawing.Color.Red
        Me.chkStopRemarks.Location = New System.Drawing.Point(284, 518)
        Me.chkStopRemarks.Name = "chkStopRemarks"
        Me.chkStopRemarks.Size = New System.Drawing.Size(108, 20)
        Me.chkStopRemarks.TabIndex = 631
        Me.chkStopRemarks.Text = "Cursor Stop"
        Me.chkStopRemarks.UseVisualStyleBackColor = True
        '
        'chkShowRemarks
        '
        Me.chkShowRemarks.AutoSize = True
        Me.chkShowRemarks.ForeColor = System.Drawing.Color.Red
        Me.chkShowRemarks.Location = New System.Drawing.Point(196, 518)
        Me.chkShowRemarks.Name = "chkShowRemarks"
        Me.chkShowRemarks.Size = New System.Drawing.Size(64, 20)
        Me.chkShowRemarks.TabIndex = 630
        Me.chkShowRemarks.Text = "Show"
        Me.chkShowRemarks.UseVisualStyleBackColor = True
        '
        'chkStopCredit
        '
        Me.chkStopCredit.AutoSize = True
        Me.chkStopCredit.ForeColor = System.Drawing.Color.Red
        Me.chkStopCredit.Location = New System.Drawing.Point(284, 492)
        Me.chkStopCredit.Name = "chkStopCredit"
        Me.chkStopCredit.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCredit.TabIndex = 629
        Me.chkStopCredit.Text = "Cursor Stop"
        Me.chkStopCredit.UseVisualStyleBackColor = True
        '
        'chkShowCredit
        '
        Me.chkShowCredit.AutoSize = True
        Me.chkShowCredit.ForeColor = System.Drawing.Color.Red
        Me.chkShowCredit.Location = New System.Drawing.Point(196, 492)
        Me.chkShowCredit.Name = "chkShowCredit"
        Me.chkShowCredit.Size = New System.Drawing.Size(64, 20)
        Me.chkShowCredit.TabIndex = 628
        Me.chkShowCredit.Text = "Show"
        Me.chkShowCredit.UseVisualStyleBackColor = True
        '
        'chkStopDebit
        '
        Me.chkStopDebit.AutoSize = True
        Me.chkStopDebit.ForeColor = System.Drawing.Color.Red
        Me.chkStopDebit.Location = New System.Drawing.Point(284, 466)
        Me.chkStopDebit.Name = "chkStopDebit"
        Me.chkStopDebit.Size = New System.Drawing.Size(108, 20)
        Me.chkStopDebit.TabIndex = 627
        Me.chkStopDebit.Text = "Cursor Stop"
        Me.chkStopDebit.UseVisualStyleBackColor = True
        '
        'chkShowDebit
        '
        Me.chkShowDebit.AutoSize = True
        Me.chkShowDebit.ForeColor = System.Drawing.Color.Red
        Me.chkShowDebit.Location = New System.Drawing.Point(196, 466)
        Me.chkShowDebit.Name = "chkShowDebit"
        Me.chkShowDebit.Size = New System.Drawing.Size(64, 20)
        Me.chkShowDebit.TabIndex = 626
        Me.chkShowDebit.Text = "Show"
        Me.chkShowDebit.UseVisualStyleBackColor = True
        '
        'txtOpeningDate2
        '
        Me.txtOpeningDate2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOpeningDate2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOpeningDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpeningDate2.Location = New System.Drawing.Point(417, 542)
        Me.txtOpeningDate2.MaxLength = 100
        Me.txtOpeningDate2.Name = "txtOpeningDate2"
        Me.txtOpeningDate2.Size = New System.Drawing.Size(159, 24)
        Me.txtOpeningDate2.TabIndex = 624
        '
        'txtCredit
        '
        Me.txtCredit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCredit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCredit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCredit.Location = New System.Drawing.Point(417, 490)
        Me.txtCredit.Name = "txtCredit"
        Me.txtCredit.Size = New System.Drawing.Size(159, 24)
        Me.txtCredit.TabIndex = 621
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Green
        Me.Label34.Location = New System.Drawing.Point(38, 492)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(49, 16)
        Me.Label34.TabIndex = 620
        Me.Label34.Text = "Credit"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Green
        Me.Label35.Location = New System.Drawing.Point(38, 544)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(127, 16)
        Me.Label35.TabIndex = 615
        Me.Label35.Text = "Transaction Date"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Green
        Me.Label38.Location = New System.Drawing.Point(38, 466)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 16)
        Me.Label38.TabIndex = 617
        Me.Label38.Text = "Debit"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Green
        Me.Label40.Location = New System.Drawing.Point(38, 518)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(70, 16)
        Me.Label40.TabIndex = 616
        Me.Label40.Text = "Remarks"
        '
        'txtDebit
        '
        Me.txtDebit.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDebit.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDebit.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDebit.Location = New System.Drawing.Point(417, 464)
        Me.txtDebit.MaxLength = 100
        Me.txtDebit.Name = "txtDebit"
        Me.txtDebit.Size = New System.Drawing.Size(159, 24)
        Me.txtDebit.TabIndex = 619
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.Location = New System.Drawing.Point(417, 516)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(159, 24)
        Me.txtRemarks.TabIndex = 618
        '
        'chkStopStateCode
        '
        Me.chkStopStateCode.AutoSize = True
        Me.chkStopStateCode.ForeColor = System.Drawing.Color.Red
        Me.chkStopStateCode.Location = New System.Drawing.Point(284, 144)
        Me.chkStopStateCode.Name = "chkStopStateCode"
        Me.chkStopStateCode.Size = New System.Drawing.Size(108, 20)
        Me.chkStopStateCode.TabIndex = 613
        Me.chkStopStateCode.Text = "Cursor Stop"
        Me.chkStopStateCode.UseVisualStyleBackColor = True
        '
        'chkShowStateCode
        '
        Me.chkShowStateCode.AutoSize = True
        Me.chkShowStateCode.ForeColor = System.Drawing.Color.Red
        Me.chkShowStateCode.Location = New System.Drawing.Point(196, 144)
        Me.chkShowStateCode.Name = "chkShowStateCode"
        Me.chkShowStateCode.Size = New System.Drawing.Size(64, 20)
        Me.chkShowStateCode.TabIndex = 612
        Me.chkShowStateCode.Text = "Show"
        Me.chkShowStateCode.UseVisualStyleBackColor = True
        '
        'chkStopState
        '
        Me.chkStopState.AutoSize = True
        Me.chkStopState.ForeColor = System.Drawing.Color.Red
        Me.chkStopState.Location = New System.Drawing.Point(284, 118)
        Me.chkStopState.Name = "chkStopState"
        Me.chkStopState.Size = New System.Drawing.Size(108, 20)
        Me.chkStopState.TabIndex = 611
        Me.chkStopState.Text = "Cursor Stop"
        Me.chkStopState.UseVisualStyleBackColor = True
        '
        'chkShowState
        '
        Me.chkShowState.AutoSize = True
        Me.chkShowState.ForeColor = System.Drawing.Color.Red
        Me.chkShowState.Location = New System.Drawing.Point(196, 118)
        Me.chkShowState.Name = "chkShowState"
        Me.chkShowState.Size = New System.Drawing.Size(64, 20)
        Me.chkShowState.TabIndex = 610
        Me.chkShowState.Text = "Show"
        Me.chkShowState.UseVisualStyleBackColor = True
        '
        'chkStopGSTIN
        '
        Me.chkStopGSTIN.AutoSize = True
        Me.chkStopGSTIN.ForeColor = System.Drawing.Color.Red
        Me.chkStopGSTIN.Location = New System.Drawing.Point(284, 92)
        Me.chkStopGSTIN.Name = "chkStopGSTIN"
        Me.chkStopGSTIN.Size = New System.Drawing.Size(108, 20)
        Me.chkStopGSTIN.TabIndex = 609
        Me.chkStopGSTIN.Text = "Cursor Stop"
        Me.chkStopGSTIN.UseVisualStyleBackColor = True
        '
        'chkShowGSTIN
        '
        Me.chkShowGSTIN.AutoSize = True
        Me.chkShowGSTIN.ForeColor = System.Drawing.Color.Red
        Me.chkShowGSTIN.Location = New System.Drawing.Point(196, 92)
        Me.chkShowGSTIN.Name = "chkShowGSTIN"
        Me.chkShowGSTIN.Size = New System.Drawing.Size(64, 20)
        Me.chkShowGSTIN.TabIndex = 608
        Me.chkShowGSTIN.Text = "Show"
        Me.chkShowGSTIN.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(38, 92)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(54, 16)
        Me.Label6.TabIndex = 603
        Me.Label6.Text = "GSTIN"
        '
        'txtStateCode
        '
        Me.txtStateCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStateCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStateCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateCode.Location = New System.Drawing.Point(417, 142)
        Me.txtStateCode.Name = "txtStateCode"
        Me.txtStateCode.Size = New System.Drawing.Size(159, 24)
        Me.txtStateCode.TabIndex = 607
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label10.Location = New System.Drawing.Point(38, 144)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(85, 16)
        Me.Label10.TabIndex = 606
        Me.Label10.Text = "State Code"
        '
        'txtGSTIN
        '
        Me.txtGSTIN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGSTIN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGSTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSTIN.Location = New System.Drawing.Point(417, 90)
        Me.txtGSTIN.Name = "txtGSTIN"
        Me.txtGSTIN.Size = New System.Drawing.Size(159, 24)
        Me.txtGSTIN.TabIndex = 604
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label15.Location = New System.Drawing.Point(38, 118)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(44, 16)
        Me.Label15.TabIndex = 602
        Me.Label15.Text = "State"
        '
        'txtState
        '
        Me.txtState.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtState.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtState.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtState.Location = New System.Drawing.Point(417, 116)
        Me.txtState.Name = "txtState"
        Me.txtState.Size = New System.Drawing.Size(159, 24)
        Me.txtState.TabIndex = 605
        '
        'chkStopOpeningDate
        '
        Me.chkStopOpeningDate.AutoSize = True
        Me.chkStopOpeningDate.ForeColor = System.Drawing.Color.Red
        Me.chkStopOpeningDate.Location = New System.Drawing.Point(284, 352)
        Me.chkStopOpeningDate.Name = "chkStopOpeningDate"
        Me.chkStopOpeningDate.Size = New System.Drawing.Size(108, 20)
        Me.chkStopOpeningDate.TabIndex = 572
        Me.chkStopOpeningDate.Text = "Cursor Stop"
        Me.chkStopOpeningDate.UseVisualStyleBackColor = True
        '
        'chkShowOpeningDate
        '
        Me.chkShowOpeningDate.AutoSize = True
        Me.chkShowOpeningDate.ForeColor = System.Drawing.Color.Red
        Me.chkShowOpeningDate.Location = New System.Drawing.Point(196, 352)
        Me.chkShowOpeningDate.Name = "chkShowOpeningDate"
        Me.chkShowOpeningDate.Size = New System.Drawing.Size(64, 20)
        Me.chkShowOpeningDate.TabIndex = 571
        Me.chkShowOpeningDate.Text = "Show"
        Me.chkShowOpeningDate.UseVisualStyleBackColor = True
        '
        'chkStopSalary
        '
        Me.chkStopSalary.AutoSize = True
        Me.chkStopSalary.ForeColor = System.Drawing.Color.Red
        Me.chkStopSalary.Location = New System.Drawing.Point(284, 274)
        Me.chkStopSalary.Name = "chkStopSalary"
        Me.chkStopSalary.Size = New System.Drawing.Size(108, 20)
        Me.chkStopSalary.TabIndex = 570
        Me.chkStopSalary.Text = "Cursor Stop"
        Me.chkStopSalary.UseVisualStyleBackColor = True
        '
        'chkShowSalary
        '
        Me.chkShowSalary.AutoSize = True
        Me.chkShowSalary.ForeColor = System.Drawing.Color.Red
        Me.chkShowSalary.Location = New System.Drawing.Point(196, 274)
        Me.chkShowSalary.Name = "chkShowSalary"
        Me.chkShowSalary.Size = New System.Drawing.Size(64, 20)
        Me.chkShowSalary.TabIndex = 569
        Me.chkShowSalary.Text = "Show"
        Me.chkShowSalary.UseVisualStyleBackColor = True
        '
        'chkStopMode
        '
        Me.chkStopMode.AutoSize = True
        Me.chkStopMode.ForeColor = System.Drawing.Color.Red
        Me.chkStopMode.Location = New System.Drawing.Point(284, 248)
        Me.chkStopMode.Name = "chkStopMode"
        Me.chkStopMode.Size = New System.Drawing.Size(108, 20)
        Me.chkStopMode.TabIndex = 568
        Me.chkStopMode.Text = "Cursor Stop"
        Me.chkStopMode.UseVisualStyleBackColor = True
        '
        'chkShowMode
        '
        Me.chkShowMode.AutoSize = True
        Me.chkShowMode.ForeColor = System.Drawing.Color.Red
        Me.chkShowMode.Location = New System.Drawing.Point(196, 248)
        Me.chkShowMode.Name = "chkShowMode"
        Me.chkShowMode.Size = New System.Drawing.Size(64, 20)
        Me.chkShowMode.TabIndex = 567
        Me.chkShowMode.Text = "Show"
        Me.chkShowMode.UseVisualStyleBackColor = True
        '
        'chkStopDuesAdjust
        '
        Me.chkStopDuesAdjust.AutoSize = True
        Me.chkStopDuesAdjust.ForeColor = System.Drawing.Color.Red
        Me.chkStopDuesAdjust.Location = New System.Drawing.Point(284, 222)
        Me.chkStopDuesAdjust.Name = "chkStopDuesAdjust"
        Me.chkStopDuesAdjust.Size = New System.Drawing.Size(108, 20)
        Me.chkStopDuesAdjust.TabIndex = 566
        Me.chkStopDuesAdjust.Text = "Cursor Stop"
        Me.chkStopDuesAdjust.UseVisualStyleBackColor = True
        '
        'chkShowDuesAdjust
        '
        Me.chkShowDuesAdjust.AutoSize = True
        Me.chkShowDuesAdjust.ForeColor = System.Drawing.Color.Red
        Me.chkShowDuesAdjust.Location = New System.Drawing.Point(196, 222)
        Me.chkShowDuesAdjust.Name = "chkShowDuesAdjust"
        Me.chkShowDuesAdjust.Size = New System.Drawing.Size(64, 20)
        Me.chkShowDuesAdjust.TabIndex = 565
        Me.chkShowDuesAdjust.Text = "Show"
        Me.chkShowDuesAdjust.UseVisualStyleBackColor = True
        '
        'chkStopPAN
        '
        Me.chkStopPAN.AutoSize = True
        Me.chkStopPAN.ForeColor = System.Drawing.Color.Red
        Me.chkStopPAN.Location = New System.Drawing.Point(284, 196)
        Me.chkStopPAN.Name = "chkStopPAN"
        Me.chkStopPAN.Size = New System.Drawing.Size(108, 20)
        Me.chkStopPAN.TabIndex = 564
        Me.chkStopPAN.Text = "Cursor Stop"
        Me.chkStopPAN.UseVisualStyleBackColor = True
        '
        'chkShowPAN
        '
        Me.chkShowPAN.AutoSize = True
        Me.chkShowPAN.ForeColor = System.Drawing.Color.Red
        Me.chkShowPAN.Location = New System.Drawing.Point(196, 196)
        Me.chkShowPAN.Name = "chkShowPAN"
        Me.chkShowPAN.Size = New System.Drawing.Size(64, 20)
        Me.chkShowPAN.TabIndex = 563
        Me.chkShowPAN.Text = "Show"
        Me.chkShowPAN.UseVisualStyleBackColor = True
        '
        'chkStopAadhaar
        '
        Me.chkStopAadhaar.AutoSize = True
        Me.chkStopAadhaar.ForeColor = System.Drawing.Color.Red
        Me.chkStopAadhaar.Location = New System.Drawing.Point(284, 170)
        Me.chkStopAadhaar.Name = "chkStopAadhaar"
        Me.chkStopAadhaar.Size = New System.Drawing.Size(108, 20)
        Me.chkStopAadhaar.TabIndex = 562
        Me.chkStopAadhaar.Text = "Cursor Stop"
        Me.chkStopAadhaar.UseVisualStyleBackColor = True
        '
        'chkShowAadhaar
        '
        Me.chkShowAadhaar.AutoSize = True
        Me.chkShowAadhaar.ForeColor = System.Drawing.Color.Red
        Me.chkShowAadhaar.Location = New System.Drawing.Point(196, 170)
        Me.chkShowAadhaar.Name = "chkShowAadhaar"
        Me.chkShowAadhaar.Size = New System.Drawing.Size(64, 20)
        Me.chkShowAadhaar.TabIndex = 561
        Me.chkShowAadhaar.Text = "Show"
        Me.chkShowAadhaar.UseVisualStyleBackColor = True
        '
        'chkStopGroup
        '
        Me.chkStopGroup.AutoSize = True
        Me.chkStopGroup.ForeColor = System.Drawing.Color.Red
        Me.chkStopGroup.Location = New System.Drawing.Point(284, 66)
        Me.chkStopGroup.Name = "chkStopGroup"
        Me.chkStopGroup.Size = New System.Drawing.Size(108, 20)
        Me.chkStopGroup.TabIndex = 560
        Me.chkStopGroup.Text = "Cursor Stop"
        Me.chkStopGroup.UseVisualStyleBackColor = True
        '
        'chkShowGroup
        '
        Me.chkShowGroup.AutoSize = True
        Me.chkShowGroup.ForeColor = System.Drawing.Color.Red
        Me.chkShowGroup.Location = New System.Drawing.Point(196, 66)
        Me.chkShowGroup.Name = "chkShowGroup"
        Me.chkShowGroup.Size = New System.Drawing.Size(64, 20)
        Me.chkShowGroup.TabIndex = 559
        Me.chkShowGroup.Text = "Show"
        Me.chkShowGroup.UseVisualStyleBackColor = True
        '
        'chkStopAcName
        '
        Me.chkStopAcName.AutoSize = True
        Me.chkStopAcName.ForeColor = System.Drawing.Color.Red
        Me.chkStopAcName.Location = New System.Drawing.Point(284, 40)
        Me.chkStopAcName.Name = "chkStopAcName"
        Me.chkStopAcName.Size = New System.Drawing.Size(108, 20)
        Me.chkStopAcName.TabIndex = 558
        Me.chkStopAcName.Text = "Cursor Stop"
        Me.chkStopAcName.UseVisualStyleBackColor = True
        '
        'chkShowAcName
        '
        Me.chkShowAcName.AutoSize = True
        Me.chkShowAcName.ForeColor = System.Drawing.Color.Red
        Me.chkShowAcName.Location = New System.Drawing.Point(196, 40)
        Me.chkShowAcName.Name = "chkShowAcName"
        Me.chkShowAcName.Size = New System.Drawing.Size(64, 20)
        Me.chkShowAcName.TabIndex = 557
        Me.chkShowAcName.Text = "Show"
        Me.chkShowAcName.UseVisualStyleBackColor = True
        '
        'chkStopAcNo
        '
        Me.chkStopAcNo.AutoSize = True
        Me.chkStopAcNo.ForeColor = System.Drawing.Color.Red
        Me.chkStopAcNo.Location = New System.Drawing.Point(284, 14)
        Me.chkStopAcNo.Name = "chkStopAcNo"
        Me.chkStopAcNo.Size = New System.Drawing.Size(108, 20)
        Me.chkStopAcNo.TabIndex = 556
        Me.chkStopAcNo.Text = "Cursor Stop"
        Me.chkStopAcNo.UseVisualStyleBackColor = True
        '
        'chkShowAcNo
        '
        Me.chkShowAcNo.AutoSize = True
        Me.chkShowAcNo.ForeColor = System.Drawing.Color.Red
        Me.chkShowAcNo.Location = New System.Drawing.Point(196, 14)
        Me.chkShowAcNo.Name = "chkShowAcNo"
        Me.chkShowAcNo.Size = New System.Drawing.Size(64, 20)
        Me.chkShowAcNo.TabIndex = 555
        Me.chkShowAcNo.Text = "Show"
        Me.chkShowAcNo.UseVisualStyleBackColor = True
        '
        'txtOpeningDate
        '
        Me.txtOpeningDate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtOpeningDate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtOpeningDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOpeningDate.Location = New System.Drawing.Point(417, 350)
        Me.txtOpeningDate.MaxLength = 100
        Me.txtOpeningDate.Name = "txtOpeningDate"
        Me.txtOpeningDate.Size = New System.Drawing.Size(159, 24)
        Me.txtOpeningDate.TabIndex = 550
        '
        'txtMode
        '
        Me.txtMode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMode.Location = New System.Drawing.Point(417, 246)
        Me.txtMode.MaxLength = 100
        Me.txtMode.Name = "txtMode"
        Me.txtMode.Size = New System.Drawing.Size(159, 24)
        Me.txtMode.TabIndex = 549
        '
        'txtPAN
        '
        Me.txtPAN.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPAN.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPAN.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPAN.Location = New System.Drawing.Point(417, 194)
        Me.txtPAN.Name = "txtPAN"
        Me.txtPAN.Size = New System.Drawing.Size(159, 24)
        Me.txtPAN.TabIndex = 168
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label18.Location = New System.Drawing.Point(38, 196)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(67, 16)
        Me.Label18.TabIndex = 167
        Me.Label18.Text = "PAN No."
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label23.Location = New System.Drawing.Point(38, 248)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(96, 16)
        Me.Label23.TabIndex = 99
        Me.Label23.Text = "Salary Mode"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label24.Location = New System.Drawing.Point(38, 274)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(115, 16)
        Me.Label24.TabIndex = 547
        Me.Label24.Text = "Salary / Wages"
        '
        'txtSalary
        '
        Me.txtSalary.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSalary.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSalary.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalary.Location = New System.Drawing.Point(417, 272)
        Me.txtSalary.MaxLength = 100
        Me.txtSalary.Name = "txtSalary"
        Me.txtSalary.Size = New System.Drawing.Size(159, 24)
        Me.txtSalary.TabIndex = 548
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label25.Location = New System.Drawing.Point(38, 14)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(91, 16)
        Me.Label25.TabIndex = 114
        Me.Label25.Text = "Account No."
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label26.Location = New System.Drawing.Point(38, 170)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(67, 16)
        Me.Label26.TabIndex = 107
        Me.Label26.Text = "Aadhaar"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label27.Location = New System.Drawing.Point(38, 352)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(103, 16)
        Me.Label27.TabIndex = 95
        Me.Label27.Text = "Opening Date"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label28.Location = New System.Drawing.Point(38, 222)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(91, 16)
        Me.Label28.TabIndex = 104
        Me.Label28.Text = "Dues Adjust"
        '
        'txtGroup
        '
        Me.txtGroup.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGroup.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGroup.Location = New System.Drawing.Point(417, 64)
        Me.txtGroup.Name = "txtGroup"
        Me.txtGroup.Size = New System.Drawing.Size(159, 24)
        Me.txtGroup.TabIndex = 141
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label37.Location = New System.Drawing.Point(38, 66)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(50, 16)
        Me.Label37.TabIndex = 140
        Me.Label37.Text = "Group"
        '
        'txtAadhaar
        '
        Me.txtAadhaar.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAadhaar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAadhaar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAadhaar.Location = New System.Drawing.Point(417, 168)
        Me.txtAadhaar.MaxLength = 100
        Me.txtAadhaar.Name = "txtAadhaar"
        Me.txtAadhaar.Size = New System.Drawing.Size(159, 24)
        Me.txtAadhaar.TabIndex = 123
        '
        'txtDuesAdjust
        '
        Me.txtDuesAdjust.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDuesAdjust.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDuesAdjust.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDuesAdjust.Location = New System.Drawing.Point(417, 220)
        Me.txtDuesAdjust.Name = "txtDuesAdjust"
        Me.txtDuesAdjust.Size = New System.Drawing.Size(159, 24)
        Me.txtDuesAdjust.TabIndex = 122
        '
        'txtAcNo
        '
        Me.txtAcNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAcNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAcNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcNo.Location = New System.Drawing.Point(417, 12)
        Me.txtAcNo.Name = "txtAcNo"
        Me.txtAcNo.Size = New System.Drawing.Size(159, 24)
        Me.txtAcNo.TabIndex = 128
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label48.Location = New System.Drawing.Point(38, 40)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(108, 16)
        Me.Label48.TabIndex = 108
        Me.Label48.Text = "Account Name"
        '
        'txtAcName
        '
        Me.txtAcName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAcName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAcName.Location = New System.Drawing.Point(417, 38)
        Me.txtAcName.Name = "txtAcName"
        Me.txtAcName.Size = New System.Drawing.Size(159, 24)
        Me.txtAcName.TabIndex = 131
        '
        'frmAccountControl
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
        Me.Name = "frmAccountControl"
        Me.Text = "Account Master Control Panel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
