Partial Class frmCreditNoteControl    
    Inherits System.Windows.Forms.Form
 
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdExit = New System.Windows.Forms.Button
        Me.txt = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkCurrentQty = New System.Windows.Forms.CheckBox
        Me.chkStopCurrentQty = New System.Windows.Forms.CheckBox
        Me.chkBonus = New System.Windows.Forms.CheckBox
        Me.chkStopBonus = New System.Windows.Forms.CheckBox
        Me.chkCB = New System.Windows.Forms.CheckBox
        Me.chkStopCB = New System.Windows.Forms.CheckBox
        Me.txtCurrentQty = New System.Windows.Forms.TextBox
        Me.txtBonus = New System.Windows.Forms.TextBox
        Me.txtCB = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.chkMRP = New System.Windows.Forms.CheckBox
        Me.chkStopA5 = New System.Windows.Forms.CheckBox
        Me.chkA5 = New System.Windows.Forms.CheckBox
        Me.txtA5 = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkStopSize = New System.Windows.Forms.CheckBox
        Me.chkSize = New System.Windows.Forms.CheckBox
        Me.chkStopSchemeDisc = New System.Windows.Forms.CheckBox
        Me.chkSchemeDisc = New System.Windows.Forms.CheckBox
        Me.chkStopDisc = New System.Windows.Forms.CheckBox
        Me.chkDisc = New System.Windows.Forms.CheckBox
        Me.chkStopFree = New System.Windows.Forms.CheckBox
        Me.chkFree = New System.Windows.Forms.CheckBox
        Me.chkStopQty = New System.Windows.Forms.CheckBox
        Me.chkQty = New System.Windows.Forms.CheckBox
        Me.chkStopRate = New System.Windows.Forms.CheckBox
        Me.chkRate = New System.Windows.Forms.CheckBox
        Me.chkStopMRP = New System.Windows.Forms.CheckBox
        Me.chkProductName = New System.Windows.Forms.CheckBox
        Me.chkStopProductName = New System.Windows.Forms.CheckBox
        Me.chkCode = New System.Windows.Forms.CheckBox
        Me.chkStopCode = New System.Windows.Forms.CheckBox
        Me.chkComposition = New System.Windows.Forms.CheckBox
        Me.chkStopComposition = New System.Windows.Forms.CheckBox
        Me.chkCompany = New System.Windows.Forms.CheckBox
        Me.chkStopCompany = New System.Windows.Forms.CheckBox
        Me.chkShowNameToPrint = New System.Windows.Forms.CheckBox
        Me.chkStopA4 = New System.Windows.Forms.CheckBox
        Me.chkA4 = New System.Windows.Forms.CheckBox
        Me.chkStopA3 = New System.Windows.Forms.CheckBox
        Me.chkA3 = New System.Windows.Forms.CheckBox
        Me.chkStopA2 = New System.Windows.Forms.CheckBox
        Me.chkA2 = New System.Windows.Forms.CheckBox
        Me.chkStopA1 = New System.Windows.Forms.CheckBox
        Me.chkA1 = New System.Windows.Forms.CheckBox
        Me.chkStopTransport = New System.Windows.Forms.CheckBox
        Me.chkTransport = New System.Windows.Forms.CheckBox
        Me.chkStopCurrentBalance = New System.Windows.Forms.CheckBox
        Me.chkCurrentBalance = New System.Windows.Forms.CheckBox
        Me.chkStopSalesMan = New System.Windows.Forms.CheckBox
        Me.chkSalesMan = New System.Windows.Forms.CheckBox
        Me.chkStopMode = New System.Windows.Forms.CheckBox
        Me.chkMode = New System.Windows.Forms.CheckBox
        Me.chkStopAccountName = New System.Windows.Forms.CheckBox
        Me.chkAccountName = New System.Windows.Forms.CheckBox
        Me.txtQty = New System.Windows.Forms.TextBox
        Me.txtProductName = New System.Windows.Forms.TextBox
        Me.txtCode = New System.Windows.Forms.TextBox
        Me.txtComposition = New System.Windows.Forms.TextBox
        Me.txtA4 = New System.Windows.Forms.TextBox
        Me.txtA2 = New System.Windows.Forms.TextBox
        Me.txtTransport = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtA3 = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.txtSize = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtSchemeDisc = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtFree = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtDisc = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtSalesMan = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtRate = New System.Windows.Forms.TextBox
        Me.txtMRP = New System.Windows.Forms.TextBox
        Me.txtCurrentBalance = New System.Windows.Forms.TextBox
        Me.txtA1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtAccountName = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtMode = New System.Windows.Forms.TextBox
        Me.chkC1 = New System.Windows.Forms.CheckBox
        Me.chkStopC4 = New System.Windows.Forms.CheckBox
        Me.chkC4 = New System.Windows.Forms.CheckBox
        Me.chkStopC3 = New System.Windows.Forms.CheckBox
        Me.chkC3 = New System.Windows.Forms.CheckBox
        Me.chkStopC2 = New System.Windows.Forms.CheckBox
        Me.chkC2 = New System.Windows.Forms.CheckBox
        Me.chkStopC1 = New System.Windows.Forms.CheckBox
        Me.txtC3 = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtC4 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtC2 = New System.Windows.Forms.TextBox
        Me.txtC1 = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.cmdSave = New System.Windows.Forms.Button
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.chkStopRemarks = New System.Windows.Forms.CheckBox
        Me.chkRemarks = New System.Windows.Forms.CheckBox
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.Label28 = New System.Windows.Forms.Label
        Me.chkStepDisc = New System.Windows.Forms.CheckBox
        Me.chkStopStepDisc = New System.Windows.Forms.CheckBox
        Me.CheckBox39 = New System.Windows.Forms.CheckBox
        Me.chkStopSurcharge = New System.Windows.Forms.CheckBox
        Me.chkSurcharge = New System.Windows.Forms.CheckBox
        Me.chkStopExice = New System.Windows.Forms.CheckBox
        Me.chkExice = New System.Windows.Forms.CheckBox
        Me.chkStopCST = New System.Windows.Forms.CheckBox
        Me.chkCST = New System.Windows.Forms.CheckBox
        Me.chkStopGodown = New System.Windows.Forms.CheckBox
        Me.chkGodown = New System.Windows.Forms.CheckBox
        Me.chkStopVAT = New System.Windows.Forms.CheckBox
        Me.chkVAT = New System.Windows.Forms.CheckBox
        Me.chkStopExp = New System.Windows.Forms.CheckBox
        Me.chkExp = New System.Windows.Forms.CheckBox
        Me.chkStopBatchNo2 = New System.Windows.Forms.CheckBox
        Me.chkBatchNo2 = New System.Windows.Forms.CheckBox
        Me.chkStopBatchNo1 = New System.Windows.Forms.CheckBox
        Me.chkBatchNo1 = New System.Windows.Forms.CheckBox
        Me.chkStopC5 = New System.Windows.Forms.CheckBox
        Me.chkC5 = New System.Windows.Forms.CheckBox
        Me.txtSurcharge = New System.Windows.Forms.TextBox
        Me.txtCST = New System.Windows.Forms.TextBox
        Me.txtVAT = New System.Windows.Forms.TextBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtExice = New System.Windows.Forms.TextBox
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtStepDisc = New System.Windows.Forms.TextBox
        Me.txtBatchNo2 = New System.Windows.Forms.TextBox
        Me.Label50 = New System.Windows.Forms.Label
        Me.txtExp = New System.Windows.Forms.TextBox
        Me.txtGodown = New System.Windows.Forms.TextBox
        Me.Label53 = New System.Windows.Forms.Label
        Me.txtC5 = New System.Windows.Forms.TextBox
        Me.Label56 = New System.Windows.Forms.Label
        Me.txtBatchNo1 = New System.Windows.Forms.TextBox
        Me.lblPage = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(822, 1)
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
        Me.txt.Location = New System.Drawing.Point(200, 6)
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(287, 26)
        Me.txt.TabIndex = 163
        Me.txt.Text = "Credit Note Control Room"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkCurrentQty)
        Me.Panel1.Controls.Add(Me.chkStopCurrentQty)
        Me.Panel1.Controls.Add(Me.chkBonus)
        Me.Panel1.Controls.Add(Me.chkStopBonus)
        Me.Panel1.Controls.Add(Me.chkCB)
        Me.Panel1.Controls.Add(Me.chkStopCB)
        Me.Panel1.Controls.Add(Me.txtCurrentQty)
        Me.Panel1.Controls.Add(Me.txtBonus)
        Me.Panel1.Controls.Add(Me.txtCB)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.chkMRP)
        Me.Panel1.Controls.Add(Me.chkStopA5)
        Me.Panel1.Controls.Add(Me.chkA5)
        Me.Panel1.Controls.Add(Me.txtA5)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.chkStopSize)
        Me.Panel1.Controls.Add(Me.chkSize)
        Me.Panel1.Controls.Add(Me.chkStopSchemeDisc)
        Me.Panel1.Controls.Add(Me.chkSchemeDisc)
        Me.Panel1.Controls.Add(Me.chkStopDisc)
        Me.Panel1.Controls.Add(Me.chkDisc)
        Me.Panel1.Controls.Add(Me.chkStopFree)
        Me.Panel1.Controls.Add(Me.chkFree)
        Me.Panel1.Controls.Add(Me.chkStopQty)
        Me.Panel1.Controls.Add(Me.chkQty)
        Me.Panel1.Controls.Add(Me.chkStopRate)
        Me.Panel1.Controls.Add(Me.chkRate)
        Me.Panel1.Controls.Add(Me.chkStopMRP)
        Me.Panel1.Controls.Add(Me.chkProductName)
        Me.Panel1.Controls.Add(Me.chkStopProductName)
        Me.Panel1.Controls.Add(Me.chkCode)
        Me.Panel1.Controls.Add(Me.chkStopCode)
        Me.Panel1.Controls.Add(Me.chkComposition)
        Me.Panel1.Controls.Add(Me.chkStopComposition)
        Me.Panel1.Controls.Add(Me.chkCompany)
        Me.Panel1.Controls.Add(Me.chkStopCompany)
        Me.Panel1.Controls.Add(Me.chkShowNameToPrint)
        Me.Panel1.Controls.Add(Me.chkStopA4)
        Me.Panel1.Controls.Add(Me.chkA4)
        Me.Panel1.Controls.Add(Me.chkStopA3)
        Me.Panel1.Controls.Add(Me.chkA3)
        Me.Panel1.Controls.Add(Me.chkStopA2)
        Me.Panel1.Controls.Add(Me.chkA2)
        Me.Panel1.Controls.Add(Me.chkStopA1)
        Me.Panel1.Controls.Add(Me.chkA1)
        Me.Panel1.Controls.Add(Me.chkStopTransport)
        Me.Panel1.Controls.Add(Me.chkTransport)
        Me.Panel1.Controls.Add(Me.chkStopCurrentBalance)
        Me.Panel1.Controls.Add(Me.chkCurrentBalance)
        Me.Panel1.Controls.Add(Me.chkStopSalesMan)
        Me.Panel1.Controls.Add(Me.chkSalesMan)
        Me.Panel1.Controls.Add(Me.chkStopMode)
        Me.Panel1.Controls.Add(Me.chkMode)
        Me.Panel1.Controls.Add(Me.chkStopAccountName)
        Me.Panel1.Controls.Add(Me.chkAccountName)
        Me.Panel1.Controls.Add(Me.txtQty)
        Me.Panel1.Controls.Add(Me.txtProductName)
        Me.Panel1.Controls.Add(Me.txtCode)
        Me.Panel1.Controls.Add(Me.txtComposition)
        Me.Panel1.Controls.Add(Me.txtA4)
        Me.Panel1.Controls.Add(Me.txtA2)
        Me.Panel1.Controls.Add(Me.txtTransport)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.txtA3)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.txtCompany)
        Me.Panel1.Controls.Add(Me.txtSize)
        Me.Panel1.Controls.Add(Me.Label46)
        Me.Panel1.Controls.Add(Me.txtSchemeDisc)
        Me.Panel1.Controls.Add(Me.Label45)
        Me.Panel1.Controls.Add(Me.txtFree)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.txtDisc)
        Me.Panel1.Controls.Add(Me.Label43)
        Me.Panel1.Controls.Add(Me.txtSalesMan)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtRate)
        Me.Panel1.Controls.Add(Me.txtMRP)
        Me.Panel1.Controls.Add(Me.txtCurrentBalance)
        Me.Panel1.Controls.Add(Me.txtA1)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.txtAccountName)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txtMode)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(200, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(715, 550)
        Me.Panel1.TabIndex = 164
        '
        'chkCurrentQty
        '
        Me.chkCurrentQty.AutoSize = True
        Me.chkCurrentQty.ForeColor = System.Drawing.Color.Red
        Me.chkCurrentQty.Location = New System.Drawing.Point(196, 510)
        Me.chkCurrentQty.Name = "chkCurrentQty"
        Me.chkCurrentQty.Size = New System.Drawing.Size(64, 20)
        Me.chkCurrentQty.TabIndex = 625
        Me.chkCurrentQty.Text = "Show"
        Me.chkCurrentQty.UseVisualStyleBackColor = True
        '
        'chkStopCurrentQty
        '
        Me.chkStopCurrentQty.AutoSize = True
        Me.chkStopCurrentQty.ForeColor = System.Drawing.Color.Red
        Me.chkStopCurrentQty.Location = New System.Drawing.Point(284, 510)
        Me.chkStopCurrentQty.Name = "chkStopCurrentQty"
        Me.chkStopCurrentQty.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCurrentQty.TabIndex = 624
        Me.chkStopCurrentQty.Text = "Cursor Stop"
        Me.chkStopCurrentQty.UseVisualStyleBackColor = True
        Me.chkStopCurrentQty.Visible = False
        '
        'chkBonus
        '
        Me.chkBonus.AutoSize = True
        Me.chkBonus.ForeColor = System.Drawing.Color.Red
        Me.chkBonus.Location = New System.Drawing.Point(196, 488)
        Me.chkBonus.Name = "chkBonus"
        Me.chkBonus.Size = New System.Drawing.Size(64, 20)
        Me.chkBonus.TabIndex = 623
        Me.chkBonus.Text = "Show"
        Me.chkBonus.UseVisualStyleBackColor = True
        '
        'chkStopBonus
        '
        Me.chkStopBonus.AutoSize = True
        Me.chkStopBonus.ForeColor = System.Drawing.Color.Red
        Me.chkStopBonus.Location = New System.Drawing.Point(284, 488)
        Me.chkStopBonus.Name = "chkStopBonus"
        Me.chkStopBonus.Size = New System.Drawing.Size(108, 20)
        Me.chkStopBonus.TabIndex = 622
        Me.chkStopBonus.Text = "Cursor Stop"
        Me.chkStopBonus.UseVisualStyleBackColor = True
        '
        'chkCB
        '
        Me.chkCB.AutoSize = True
        Me.chkCB.ForeColor = System.Drawing.Color.Red
        Me.chkCB.Location = New System.Drawing.Point(196, 466)
        Me.chkCB.Name = "chkCB"
        Me.chkCB.Size = New System.Drawing.Size(64, 20)
        Me.chkCB.TabIndex = 621
        Me.chkCB.Text = "Show"
        Me.chkCB.UseVisualStyleBackColor = True
        '
        'chkStopCB
        '
        Me.chkStopCB.AutoSize = True
        Me.chkStopCB.ForeColor = System.Drawing.Color.Red
        Me.chkStopCB.Location = New System.Drawing.Point(284, 466)
        Me.chkStopCB.Name = "chkStopCB"
        Me.chkStopCB.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCB.TabIndex = 620
        Me.chkStopCB.Text = "Cursor Stop"
        Me.chkStopCB.UseVisualStyleBackColor = True
        '
        'txtCurrentQty
        '
        Me.txtCurrentQty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCurrentQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCurrentQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentQty.Location = New System.Drawing.Point(417, 508)
        Me.txtCurrentQty.MaxLength = 100
        Me.txtCurrentQty.Name = "txtCurrentQty"
        Me.txtCurrentQty.Size = New System.Drawing.Size(159, 24)
        Me.txtCurrentQty.TabIndex = 618
        '
        'txtBonus
        '
        Me.txtBonus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBonus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBonus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBonus.Location = New System.Drawing.Point(417, 486)
        Me.txtBonus.MaxLength = 100
        Me.txtBonus.Name = "txtBonus"
        Me.txtBonus.Size = New System.Drawing.Size(159, 24)
        Me.txtBonus.TabIndex = 617
        '
        'txtCB
        '
        Me.txtCB.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCB.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCB.Location = New System.Drawing.Point(417, 464)
        Me.txtCB.MaxLength = 100
        Me.txtCB.Name = "txtCB"
        Me.txtCB.Size = New System.Drawing.Size(159, 24)
        Me.txtCB.TabIndex = 616
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(38, 488)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(51, 16)
        Me.Label4.TabIndex = 614
        Me.Label4.Text = "Bonus"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label15.Location = New System.Drawing.Point(38, 466)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(28, 16)
        Me.Label15.TabIndex = 605
        Me.Label15.Text = "CB"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label18.Location = New System.Drawing.Point(38, 510)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(84, 16)
        Me.Label18.TabIndex = 602
        Me.Label18.Text = "Current Qty"
        '
        'chkMRP
        '
        Me.chkMRP.AutoSize = True
        Me.chkMRP.ForeColor = System.Drawing.Color.Red
        Me.chkMRP.Location = New System.Drawing.Point(196, 311)
        Me.chkMRP.Name = "chkMRP"
        Me.chkMRP.Size = New System.Drawing.Size(64, 20)
        Me.chkMRP.TabIndex = 599
        Me.chkMRP.Text = "Show"
        Me.chkMRP.UseVisualStyleBackColor = True
        '
        'chkStopA5
        '
        Me.chkStopA5.AutoSize = True
        Me.chkStopA5.ForeColor = System.Drawing.Color.Red
        Me.chkStopA5.Location = New System.Drawing.Point(284, 201)
        Me.chkStopA5.Name = "chkStopA5"
        Me.chkStopA5.Size = New System.Drawing.Size(108, 20)
        Me.chkStopA5.TabIndex = 598
        Me.chkStopA5.Text = "Cursor Stop"
        Me.chkStopA5.UseVisualStyleBackColor = True
        '
        'chkA5
        '
        Me.chkA5.AutoSize = True
        Me.chkA5.ForeColor = System.Drawing.Color.Red
        Me.chkA5.Location = New System.Drawing.Point(196, 201)
        Me.chkA5.Name = "chkA5"
        Me.chkA5.Size = New System.Drawing.Size(64, 20)
        Me.chkA5.TabIndex = 597
        Me.chkA5.Text = "Show"
        Me.chkA5.UseVisualStyleBackColor = True
        '
        'txtA5
        '
        Me.txtA5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtA5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtA5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA5.Location = New System.Drawing.Point(417, 199)
        Me.txtA5.MaxLength = 100
        Me.txtA5.Name = "txtA5"
        Me.txtA5.Size = New System.Drawing.Size(159, 24)
        Me.txtA5.TabIndex = 596
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(38, 201)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(26, 16)
        Me.Label1.TabIndex = 595
        Me.Label1.Text = "A5"
        '
        'chkStopSize
        '
        Me.chkStopSize.AutoSize = True
        Me.chkStopSize.ForeColor = System.Drawing.Color.Red
        Me.chkStopSize.Location = New System.Drawing.Point(284, 443)
        Me.chkStopSize.Name = "chkStopSize"
        Me.chkStopSize.Size = New System.Drawing.Size(108, 20)
        Me.chkStopSize.TabIndex = 594
        Me.chkStopSize.Text = "Cursor Stop"
        Me.chkStopSize.UseVisualStyleBackColor = True
        '
        'chkSize
        '
        Me.chkSize.AutoSize = True
        Me.chkSize.ForeColor = System.Drawing.Color.Red
        Me.chkSize.Location = New System.Drawing.Point(196, 443)
        Me.chkSize.Name = "chkSize"
        Me.chkSize.Size = New System.Drawing.Size(64, 20)
        Me.chkSize.TabIndex = 593
        Me.chkSize.Text = "Show"
        Me.chkSize.UseVisualStyleBackColor = True
        '
        'chkStopSchemeDisc
        '
        Me.chkStopSchemeDisc.AutoSize = True
        Me.chkStopSchemeDisc.ForeColor = System.Drawing.Color.Red
        Me.chkStopSchemeDisc.Location = New System.Drawing.Point(284, 421)
        Me.chkStopSchemeDisc.Name = "chkStopSchemeDisc"
        Me.chkStopSchemeDisc.Size = New System.Drawing.Size(108, 20)
        Me.chkStopSchemeDisc.TabIndex = 592
        Me.chkStopSchemeDisc.Text = "Cursor Stop"
        Me.chkStopSchemeDisc.UseVisualStyleBackColor = True
        '
        'chkSchemeDisc
        '
        Me.chkSchemeDisc.AutoSize = True
        Me.chkSchemeDisc.ForeColor = System.Drawing.Color.Red
        Me.chkSchemeDisc.Location = New System.Drawing.Point(196, 421)
        Me.chkSchemeDisc.Name = "chkSchemeDisc"
        Me.chkSchemeDisc.Size = New System.Drawing.Size(64, 20)
        Me.chkSchemeDisc.TabIndex = 591
        Me.chkSchemeDisc.Text = "Show"
        Me.chkSchemeDisc.UseVisualStyleBackColor = True
        '
        'chkStopDisc
        '
        Me.chkStopDisc.AutoSize = True
        Me.chkStopDisc.ForeColor = System.Drawing.Color.Red
        Me.chkStopDisc.Location = New System.Drawing.Point(284, 399)
        Me.chkStopDisc.Name = "chkStopDisc"
        Me.chkStopDisc.Size = New System.Drawing.Size(108, 20)
        Me.chkStopDisc.TabIndex = 590
        Me.chkStopDisc.Text = "Cursor Stop"
        Me.chkStopDisc.UseVisualStyleBackColor = True
        '
        'chkDisc
        '
        Me.chkDisc.AutoSize = True
        Me.chkDisc.ForeColor = System.Drawing.Color.Red
        Me.chkDisc.Location = New System.Drawing.Point(196, 399)
        Me.chkDisc.Name = "chkDisc"
        Me.chkDisc.Size = New System.Drawing.Size(64, 20)
        Me.chkDisc.TabIndex = 589
        Me.chkDisc.Text = "Show"
        Me.chkDisc.UseVisualStyleBackColor = True
        '
        'chkStopFree
        '
        Me.chkStopFree.AutoSize = True
        Me.chkStopFree.ForeColor = System.Drawing.Color.Red
        Me.chkStopFree.Location = New System.Drawing.Point(284, 377)
        Me.chkStopFree.Name = "chkStopFree"
        Me.chkStopFree.Size = New System.Drawing.Size(108, 20)
        Me.chkStopFree.TabIndex = 588
        Me.chkStopFree.Text = "Cursor Stop"
        Me.chkStopFree.UseVisualStyleBackColor = True
        '
        'chkFree
        '
        Me.chkFree.AutoSize = True
        Me.chkFree.ForeColor = System.Drawing.Color.Red
        Me.chkFree.Location = New System.Drawing.Point(196, 377)
        Me.chkFree.Name = "chkFree"
        Me.chkFree.Size = New System.Drawing.Size(64, 20)
        Me.chkFree.TabIndex = 587
        Me.chkFree.Text = "Show"
        Me.chkFree.UseVisualStyleBackColor = True
        '
        'chkStopQty
        '
        Me.chkStopQty.AutoSize = True
        Me.chkStopQty.ForeColor = System.Drawing.Color.Red
        Me.chkStopQty.Location = New System.Drawing.Point(284, 355)
        Me.chkStopQty.Name = "chkStopQty"
        Me.chkStopQty.Size = New System.Drawing.Size(108, 20)
        Me.chkStopQty.TabIndex = 586
        Me.chkStopQty.Text = "Cursor Stop"
        Me.chkStopQty.UseVisualStyleBackColor = True
        '
        'chkQty
        '
        Me.chkQty.AutoSize = True
        Me.chkQty.ForeColor = System.Drawing.Color.Red
        Me.chkQty.Location = New System.Drawing.Point(196, 355)
        Me.chkQty.Name = "chkQty"
        Me.chkQty.Size = New System.Drawing.Size(64, 20)
        Me.chkQty.TabIndex = 585
        Me.chkQty.Text = "Show"
        Me.chkQty.UseVisualStyleBackColor = True
        '
        'chkStopRate
        '
        Me.chkStopRate.AutoSize = True
        Me.chkStopRate.ForeColor = System.Drawing.Color.Red
        Me.chkStopRate.Location = New System.Drawing.Point(284, 333)
        Me.chkStopRate.Name = "chkStopRate"
        Me.chkStopRate.Size = New System.Drawing.Size(108, 20)
        Me.chkStopRate.TabIndex = 584
        Me.chkStopRate.Text = "Cursor Stop"
        Me.chkStopRate.UseVisualStyleBackColor = True
        '
        'chkRate
        '
        Me.chkRate.AutoSize = True
        Me.chkRate.ForeColor = System.Drawing.Color.Red
        Me.chkRate.Location = New System.Drawing.Point(196, 333)
        Me.chkRate.Name = "chkRate"
        Me.chkRate.Size = New System.Drawing.Size(64, 20)
        Me.chkRate.TabIndex = 583
        Me.chkRate.Text = "Show"
        Me.chkRate.UseVisualStyleBackColor = True
        '
        'chkStopMRP
        '
        Me.chkStopMRP.AutoSize = True
        Me.chkStopMRP.ForeColor = System.Drawing.Color.Red
        Me.chkStopMRP.Location = New System.Drawing.Point(284, 311)
        Me.chkStopMRP.Name = "chkStopMRP"
        Me.chkStopMRP.Size = New System.Drawing.Size(108, 20)
        Me.chkStopMRP.TabIndex = 582
        Me.chkStopMRP.Text = "Cursor Stop"
        Me.chkStopMRP.UseVisualStyleBackColor = True
        '
        'chkProductName
        '
        Me.chkProductName.AutoSize = True
        Me.chkProductName.ForeColor = System.Drawing.Color.Red
        Me.chkProductName.Location = New System.Drawing.Point(196, 289)
        Me.chkProductName.Name = "chkProductName"
        Me.chkProductName.Size = New System.Drawing.Size(64, 20)
        Me.chkProductName.TabIndex = 581
        Me.chkProductName.Text = "Show"
        Me.chkProductName.UseVisualStyleBackColor = True
        '
        'chkStopProductName
        '
        Me.chkStopProductName.AutoSize = True
        Me.chkStopProductName.ForeColor = System.Drawing.Color.Red
        Me.chkStopProductName.Location = New System.Drawing.Point(284, 289)
        Me.chkStopProductName.Name = "chkStopProductName"
        Me.chkStopProductName.Size = New System.Drawing.Size(108, 20)
        Me.chkStopProductName.TabIndex = 580
        Me.chkStopProductName.Text = "Cursor Stop"
        Me.chkStopProductName.UseVisualStyleBackColor = True
        '
        'chkCode
        '
        Me.chkCode.AutoSize = True
        Me.chkCode.ForeColor = System.Drawing.Color.Red
        Me.chkCode.Location = New System.Drawing.Point(196, 267)
        Me.chkCode.Name = "chkCode"
        Me.chkCode.Size = New System.Drawing.Size(64, 20)
        Me.chkCode.TabIndex = 579
        Me.chkCode.Text = "Show"
        Me.chkCode.UseVisualStyleBackColor = True
        '
        'chkStopCode
        '
        Me.chkStopCode.AutoSize = True
        Me.chkStopCode.ForeColor = System.Drawing.Color.Red
        Me.chkStopCode.Location = New System.Drawing.Point(284, 267)
        Me.chkStopCode.Name = "chkStopCode"
        Me.chkStopCode.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCode.TabIndex = 578
        Me.chkStopCode.Text = "Cursor Stop"
        Me.chkStopCode.UseVisualStyleBackColor = True
        '
        'chkComposition
        '
        Me.chkComposition.AutoSize = True
        Me.chkComposition.ForeColor = System.Drawing.Color.Red
        Me.chkComposition.Location = New System.Drawing.Point(196, 245)
        Me.chkComposition.Name = "chkComposition"
        Me.chkComposition.Size = New System.Drawing.Size(64, 20)
        Me.chkComposition.TabIndex = 577
        Me.chkComposition.Text = "Show"
        Me.chkComposition.UseVisualStyleBackColor = True
        '
        'chkStopComposition
        '
        Me.chkStopComposition.AutoSize = True
        Me.chkStopComposition.ForeColor = System.Drawing.Color.Red
        Me.chkStopComposition.Location = New System.Drawing.Point(284, 245)
        Me.chkStopComposition.Name = "chkStopComposition"
        Me.chkStopComposition.Size = New System.Drawing.Size(108, 20)
        Me.chkStopComposition.TabIndex = 576
        Me.chkStopComposition.Text = "Cursor Stop"
        Me.chkStopComposition.UseVisualStyleBackColor = True
        '
        'chkCompany
        '
        Me.chkCompany.AutoSize = True
        Me.chkCompany.ForeColor = System.Drawing.Color.Red
        Me.chkCompany.Location = New System.Drawing.Point(196, 223)
        Me.chkCompany.Name = "chkCompany"
        Me.chkCompany.Size = New System.Drawing.Size(64, 20)
        Me.chkCompany.TabIndex = 575
        Me.chkCompany.Text = "Show"
        Me.chkCompany.UseVisualStyleBackColor = True
        '
        'chkStopCompany
        '
        Me.chkStopCompany.AutoSize = True
        Me.chkStopCompany.ForeColor = System.Drawing.Color.Red
        Me.chkStopCompany.Location = New System.Drawing.Point(284, 223)
        Me.chkStopCompany.Name = "chkStopCompany"
        Me.chkStopCompany.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCompany.TabIndex = 574
        Me.chkStopCompany.Text = "Cursor Stop"
        Me.chkStopCompany.UseVisualStyleBackColor = True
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
        'chkStopA4
        '
        Me.chkStopA4.AutoSize = True
        Me.chkStopA4.ForeColor = System.Drawing.Color.Red
        Me.chkStopA4.Location = New System.Drawing.Point(284, 179)
        Me.chkStopA4.Name = "chkStopA4"
        Me.chkStopA4.Size = New System.Drawing.Size(108, 20)
        Me.chkStopA4.TabIndex = 572
        Me.chkStopA4.Text = "Cursor Stop"
        Me.chkStopA4.UseVisualStyleBackColor = True
        '
        'chkA4
        '
        Me.chkA4.AutoSize = True
        Me.chkA4.ForeColor = System.Drawing.Color.Red
        Me.chkA4.Location = New System.Drawing.Point(196, 179)
        Me.chkA4.Name = "chkA4"
        Me.chkA4.Size = New System.Drawing.Size(64, 20)
        Me.chkA4.TabIndex = 571
        Me.chkA4.Text = "Show"
        Me.chkA4.UseVisualStyleBackColor = True
        '
        'chkStopA3
        '
        Me.chkStopA3.AutoSize = True
        Me.chkStopA3.ForeColor = System.Drawing.Color.Red
        Me.chkStopA3.Location = New System.Drawing.Point(284, 157)
        Me.chkStopA3.Name = "chkStopA3"
        Me.chkStopA3.Size = New System.Drawing.Size(108, 20)
        Me.chkStopA3.TabIndex = 570
        Me.chkStopA3.Text = "Cursor Stop"
        Me.chkStopA3.UseVisualStyleBackColor = True
        '
        'chkA3
        '
        Me.chkA3.AutoSize = True
        Me.chkA3.ForeColor = System.Drawing.Color.Red
        Me.chkA3.Location = New System.Drawing.Point(196, 157)
        Me.chkA3.Name = "chkA3"
        Me.chkA3.Size = New System.Drawing.Size(64, 20)
        Me.chkA3.TabIndex = 569
        Me.chkA3.Text = "Show"
        Me.chkA3.UseVisualStyleBackColor = True
        '
        'chkStopA2
        '
        Me.chkStopA2.AutoSize = True
        Me.chkStopA2.ForeColor = System.Drawing.Color.Red
        Me.chkStopA2.Location = New System.Drawing.Point(284, 135)
        Me.chkStopA2.Name = "chkStopA2"
        Me.chkStopA2.Size = New System.Drawing.Size(108, 20)
        Me.chkStopA2.TabIndex = 568
        Me.chkStopA2.Text = "Cursor Stop"
        Me.chkStopA2.UseVisualStyleBackColor = True
        '
        'chkA2
        '
        Me.chkA2.AutoSize = True
        Me.chkA2.ForeColor = System.Drawing.Color.Red
        Me.chkA2.Location = New System.Drawing.Point(196, 135)
        Me.chkA2.Name = "chkA2"
        Me.chkA2.Size = New System.Drawing.Size(64, 20)
        Me.chkA2.TabIndex = 567
        Me.chkA2.Text = "Show"
        Me.chkA2.UseVisualStyleBackColor = True
        '
        'chkStopA1
        '
        Me.chkStopA1.AutoSize = True
        Me.chkStopA1.ForeColor = System.Drawing.Color.Red
        Me.chkStopA1.Location = New System.Drawing.Point(284, 113)
        Me.chkStopA1.Name = "chkStopA1"
        Me.chkStopA1.Size = New System.Drawing.Size(108, 20)
        Me.chkStopA1.TabIndex = 566
        Me.chkStopA1.Text = "Cursor Stop"
        Me.chkStopA1.UseVisualStyleBackColor = True
        '
        'chkA1
        '
        Me.chkA1.AutoSize = True
        Me.chkA1.ForeColor = System.Drawing.Color.Red
        Me.chkA1.Location = New System.Drawing.Point(196, 113)
        Me.chkA1.Name = "chkA1"
        Me.chkA1.Size = New System.Drawing.Size(64, 20)
        Me.chkA1.TabIndex = 565
        Me.chkA1.Text = "Show"
        Me.chkA1.UseVisualStyleBackColor = True
        '
        'chkStopTransport
        '
        Me.chkStopTransport.AutoSize = True
        Me.chkStopTransport.ForeColor = System.Drawing.Color.Red
        Me.chkStopTransport.Location = New System.Drawing.Point(284, 91)
        Me.chkStopTransport.Name = "chkStopTransport"
        Me.chkStopTransport.Size = New System.Drawing.Size(108, 20)
        Me.chkStopTransport.TabIndex = 564
        Me.chkStopTransport.Text = "Cursor Stop"
        Me.chkStopTransport.UseVisualStyleBackColor = True
        '
        'chkTransport
        '
        Me.chkTransport.AutoSize = True
        Me.chkTransport.ForeColor = System.Drawing.Color.Red
        Me.chkTransport.Location = New System.Drawing.Point(196, 91)
        Me.chkTransport.Name = "chkTransport"
        Me.chkTransport.Size = New System.Drawing.Size(64, 20)
        Me.chkTransport.TabIndex = 563
        Me.chkTransport.Text = "Show"
        Me.chkTransport.UseVisualStyleBackColor = True
        '
        'chkStopCurrentBalance
        '
        Me.chkStopCurrentBalance.AutoSize = True
        Me.chkStopCurrentBalance.ForeColor = System.Drawing.Color.Red
        Me.chkStopCurrentBalance.Location = New System.Drawing.Point(284, 69)
        Me.chkStopCurrentBalance.Name = "chkStopCurrentBalance"
        Me.chkStopCurrentBalance.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCurrentBalance.TabIndex = 562
        Me.chkStopCurrentBalance.Text = "Cursor Stop"
        Me.chkStopCurrentBalance.UseVisualStyleBackColor = True
        Me.chkStopCurrentBalance.Visible = False
        '
        'chkCurrentBalance
        '
        Me.chkCurrentBalance.AutoSize = True
        Me.chkCurrentBalance.ForeColor = System.Drawing.Color.Red
        Me.chkCurrentBalance.Location = New System.Drawing.Point(196, 69)
        Me.chkCurrentBalance.Name = "chkCurrentBalance"
        Me.chkCurrentBalance.Size = New System.Drawing.Size(64, 20)
        Me.chkCurrentBalance.TabIndex = 561
        Me.chkCurrentBalance.Text = "Show"
        Me.chkCurrentBalance.UseVisualStyleBackColor = True
        '
        'chkStopSalesMan
        '
        Me.chkStopSalesMan.AutoSize = True
        Me.chkStopSalesMan.ForeColor = System.Drawing.Color.Red
        Me.chkStopSalesMan.Location = New System.Drawing.Point(284, 47)
        Me.chkStopSalesMan.Name = "chkStopSalesMan"
        Me.chkStopSalesMan.Size = New System.Drawing.Size(108, 20)
        Me.chkStopSalesMan.TabIndex = 560
        Me.chkStopSalesMan.Text = "Cursor Stop"
        Me.chkStopSalesMan.UseVisualStyleBackColor = True
        '
        'chkSalesMan
        '
        Me.chkSalesMan.AutoSize = True
        Me.chkSalesMan.ForeColor = System.Drawing.Color.Red
        Me.chkSalesMan.Location = New System.Drawing.Point(196, 47)
        Me.chkSalesMan.Name = "chkSalesMan"
        Me.chkSalesMan.Size = New System.Drawing.Size(64, 20)
        Me.chkSalesMan.TabIndex = 559
        Me.chkSalesMan.Text = "Show"
        Me.chkSalesMan.UseVisualStyleBackColor = True
        '
        'chkStopMode
        '
        Me.chkStopMode.AutoSize = True
        Me.chkStopMode.ForeColor = System.Drawing.Color.Red
        Me.chkStopMode.Location = New System.Drawing.Point(284, 25)
        Me.chkStopMode.Name = "chkStopMode"
        Me.chkStopMode.Size = New System.Drawing.Size(108, 20)
        Me.chkStopMode.TabIndex = 558
        Me.chkStopMode.Text = "Cursor Stop"
        Me.chkStopMode.UseVisualStyleBackColor = True
        '
        'chkMode
        '
        Me.chkMode.AutoSize = True
        Me.chkMode.ForeColor = System.Drawing.Color.Red
        Me.chkMode.Location = New System.Drawing.Point(196, 25)
        Me.chkMode.Name = "chkMode"
        Me.chkMode.Size = New System.Drawing.Size(64, 20)
        Me.chkMode.TabIndex = 557
        Me.chkMode.Text = "Show"
        Me.chkMode.UseVisualStyleBackColor = True
        '
        'chkStopAccountName
        '
        Me.chkStopAccountName.AutoSize = True
        Me.chkStopAccountName.ForeColor = System.Drawing.Color.Red
        Me.chkStopAccountName.Location = New System.Drawing.Point(284, 3)
        Me.chkStopAccountName.Name = "chkStopAccountName"
        Me.chkStopAccountName.Size = New System.Drawing.Size(108, 20)
        Me.chkStopAccountName.TabIndex = 556
        Me.chkStopAccountName.Text = "Cursor Stop"
        Me.chkStopAccountName.UseVisualStyleBackColor = True
        '
        'chkAccountName
        '
        Me.chkAccountName.AutoSize = True
        Me.chkAccountName.ForeColor = System.Drawing.Color.Red
        Me.chkAccountName.Location = New System.Drawing.Point(196, 3)
        Me.chkAccountName.Name = "chkAccountName"
        Me.chkAccountName.Size = New System.Drawing.Size(64, 20)
        Me.chkAccountName.TabIndex = 555
        Me.chkAccountName.Text = "Show"
        Me.chkAccountName.UseVisualStyleBackColor = True
        '
        'txtQty
        '
        Me.txtQty.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtQty.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtQty.Location = New System.Drawing.Point(417, 353)
        Me.txtQty.MaxLength = 100
        Me.txtQty.Name = "txtQty"
        Me.txtQty.Size = New System.Drawing.Size(159, 24)
        Me.txtQty.TabIndex = 554
        '
        'txtProductName
        '
        Me.txtProductName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtProductName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProductName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProductName.Location = New System.Drawing.Point(417, 287)
        Me.txtProductName.MaxLength = 100
        Me.txtProductName.Name = "txtProductName"
        Me.txtProductName.Size = New System.Drawing.Size(159, 24)
        Me.txtProductName.TabIndex = 553
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(417, 265)
        Me.txtCode.MaxLength = 100
        Me.txtCode.Name = "txtCode"
        Me.txtCode.Size = New System.Drawing.Size(159, 24)
        Me.txtCode.TabIndex = 552
        '
        'txtComposition
        '
        Me.txtComposition.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtComposition.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtComposition.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtComposition.Location = New System.Drawing.Point(417, 243)
        Me.txtComposition.MaxLength = 100
        Me.txtComposition.Name = "txtComposition"
        Me.txtComposition.Size = New System.Drawing.Size(159, 24)
        Me.txtComposition.TabIndex = 551
        '
        'txtA4
        '
        Me.txtA4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtA4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA4.Location = New System.Drawing.Point(417, 177)
        Me.txtA4.MaxLength = 100
        Me.txtA4.Name = "txtA4"
        Me.txtA4.Size = New System.Drawing.Size(159, 24)
        Me.txtA4.TabIndex = 550
        '
        'txtA2
        '
        Me.txtA2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtA2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA2.Location = New System.Drawing.Point(417, 133)
        Me.txtA2.MaxLength = 100
        Me.txtA2.Name = "txtA2"
        Me.txtA2.Size = New System.Drawing.Size(159, 24)
        Me.txtA2.TabIndex = 549
        '
        'txtTransport
        '
        Me.txtTransport.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTransport.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTransport.Location = New System.Drawing.Point(417, 89)
        Me.txtTransport.Name = "txtTransport"
        Me.txtTransport.Size = New System.Drawing.Size(159, 24)
        Me.txtTransport.TabIndex = 168
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label32.Location = New System.Drawing.Point(38, 91)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(75, 16)
        Me.Label32.TabIndex = 167
        Me.Label32.Text = "Transport"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label31.Location = New System.Drawing.Point(38, 355)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(64, 16)
        Me.Label31.TabIndex = 165
        Me.Label31.Text = "Quantity"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(38, 135)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(26, 16)
        Me.Label7.TabIndex = 99
        Me.Label7.Text = "A2"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label33.Location = New System.Drawing.Point(38, 157)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(26, 16)
        Me.Label33.TabIndex = 547
        Me.Label33.Text = "A3"
        '
        'txtA3
        '
        Me.txtA3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtA3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA3.Location = New System.Drawing.Point(417, 155)
        Me.txtA3.MaxLength = 100
        Me.txtA3.Name = "txtA3"
        Me.txtA3.Size = New System.Drawing.Size(159, 24)
        Me.txtA3.TabIndex = 548
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(38, 3)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(108, 16)
        Me.Label22.TabIndex = 114
        Me.Label22.Text = "Account Name"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.Location = New System.Drawing.Point(38, 69)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(118, 16)
        Me.Label16.TabIndex = 107
        Me.Label16.Text = "Current Balance"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(38, 179)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(26, 16)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "A4"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(38, 113)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(26, 16)
        Me.Label13.TabIndex = 104
        Me.Label13.Text = "A1"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label21.Location = New System.Drawing.Point(38, 267)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 16)
        Me.Label21.TabIndex = 158
        Me.Label21.Text = "Code"
        '
        'txtCompany
        '
        Me.txtCompany.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCompany.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompany.Location = New System.Drawing.Point(417, 221)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.Size = New System.Drawing.Size(159, 24)
        Me.txtCompany.TabIndex = 120
        '
        'txtSize
        '
        Me.txtSize.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSize.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSize.Location = New System.Drawing.Point(417, 441)
        Me.txtSize.MaxLength = 100
        Me.txtSize.Name = "txtSize"
        Me.txtSize.Size = New System.Drawing.Size(159, 24)
        Me.txtSize.TabIndex = 149
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label46.Location = New System.Drawing.Point(39, 443)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(38, 16)
        Me.Label46.TabIndex = 148
        Me.Label46.Text = "Size"
        '
        'txtSchemeDisc
        '
        Me.txtSchemeDisc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSchemeDisc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSchemeDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchemeDisc.Location = New System.Drawing.Point(417, 419)
        Me.txtSchemeDisc.Name = "txtSchemeDisc"
        Me.txtSchemeDisc.Size = New System.Drawing.Size(159, 24)
        Me.txtSchemeDisc.TabIndex = 147
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label45.Location = New System.Drawing.Point(39, 421)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(128, 16)
        Me.Label45.TabIndex = 146
        Me.Label45.Text = "Scheme Discount"
        '
        'txtFree
        '
        Me.txtFree.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtFree.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFree.Location = New System.Drawing.Point(417, 375)
        Me.txtFree.Name = "txtFree"
        Me.txtFree.Size = New System.Drawing.Size(159, 24)
        Me.txtFree.TabIndex = 145
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label44.Location = New System.Drawing.Point(39, 377)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(40, 16)
        Me.Label44.TabIndex = 144
        Me.Label44.Text = "Free"
        '
        'txtDisc
        '
        Me.txtDisc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDisc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc.Location = New System.Drawing.Point(417, 397)
        Me.txtDisc.Name = "txtDisc"
        Me.txtDisc.Size = New System.Drawing.Size(159, 24)
        Me.txtDisc.TabIndex = 143
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label43.Location = New System.Drawing.Point(39, 399)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(68, 16)
        Me.Label43.TabIndex = 142
        Me.Label43.Text = "Discount"
        '
        'txtSalesMan
        '
        Me.txtSalesMan.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSalesMan.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSalesMan.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesMan.Location = New System.Drawing.Point(417, 45)
        Me.txtSalesMan.Name = "txtSalesMan"
        Me.txtSalesMan.Size = New System.Drawing.Size(159, 24)
        Me.txtSalesMan.TabIndex = 141
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label42.Location = New System.Drawing.Point(38, 47)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(81, 16)
        Me.Label42.TabIndex = 140
        Me.Label42.Text = "Sales Man"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(38, 245)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(94, 16)
        Me.Label9.TabIndex = 130
        Me.Label9.Text = "Composition"
        '
        'txtRate
        '
        Me.txtRate.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRate.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate.Location = New System.Drawing.Point(417, 331)
        Me.txtRate.Name = "txtRate"
        Me.txtRate.Size = New System.Drawing.Size(159, 24)
        Me.txtRate.TabIndex = 125
        '
        'txtMRP
        '
        Me.txtMRP.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMRP.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMRP.Location = New System.Drawing.Point(417, 309)
        Me.txtMRP.Name = "txtMRP"
        Me.txtMRP.Size = New System.Drawing.Size(159, 24)
        Me.txtMRP.TabIndex = 124
        '
        'txtCurrentBalance
        '
        Me.txtCurrentBalance.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCurrentBalance.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCurrentBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCurrentBalance.Location = New System.Drawing.Point(417, 67)
        Me.txtCurrentBalance.MaxLength = 100
        Me.txtCurrentBalance.Name = "txtCurrentBalance"
        Me.txtCurrentBalance.Size = New System.Drawing.Size(159, 24)
        Me.txtCurrentBalance.TabIndex = 123
        Me.txtCurrentBalance.Text = "99999999999"
        '
        'txtA1
        '
        Me.txtA1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtA1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA1.Location = New System.Drawing.Point(417, 111)
        Me.txtA1.Name = "txtA1"
        Me.txtA1.Size = New System.Drawing.Size(159, 24)
        Me.txtA1.TabIndex = 122
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(38, 289)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(106, 16)
        Me.Label8.TabIndex = 120
        Me.Label8.Text = "Product Name"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(38, 223)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(73, 16)
        Me.Label11.TabIndex = 102
        Me.Label11.Text = "Company"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label14.Location = New System.Drawing.Point(38, 311)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(53, 16)
        Me.Label14.TabIndex = 105
        Me.Label14.Text = "M.R.P."
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label20.Location = New System.Drawing.Point(38, 333)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(41, 16)
        Me.Label20.TabIndex = 111
        Me.Label20.Text = "Rate"
        '
        'txtAccountName
        '
        Me.txtAccountName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAccountName.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAccountName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAccountName.Location = New System.Drawing.Point(417, 1)
        Me.txtAccountName.Name = "txtAccountName"
        Me.txtAccountName.Size = New System.Drawing.Size(159, 24)
        Me.txtAccountName.TabIndex = 128
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label17.Location = New System.Drawing.Point(38, 25)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(47, 16)
        Me.Label17.TabIndex = 108
        Me.Label17.Text = "Mode"
        '
        'txtMode
        '
        Me.txtMode.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMode.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMode.Location = New System.Drawing.Point(417, 23)
        Me.txtMode.Name = "txtMode"
        Me.txtMode.Size = New System.Drawing.Size(159, 24)
        Me.txtMode.TabIndex = 131
        Me.txtMode.Text = "5550001234"
        '
        'chkC1
        '
        Me.chkC1.AutoSize = True
        Me.chkC1.ForeColor = System.Drawing.Color.Red
        Me.chkC1.Location = New System.Drawing.Point(196, 3)
        Me.chkC1.Name = "chkC1"
        Me.chkC1.Size = New System.Drawing.Size(64, 20)
        Me.chkC1.TabIndex = 639
        Me.chkC1.Text = "Show"
        Me.chkC1.UseVisualStyleBackColor = True
        '
        'chkStopC4
        '
        Me.chkStopC4.AutoSize = True
        Me.chkStopC4.ForeColor = System.Drawing.Color.Red
        Me.chkStopC4.Location = New System.Drawing.Point(284, 69)
        Me.chkStopC4.Name = "chkStopC4"
        Me.chkStopC4.Size = New System.Drawing.Size(108, 20)
        Me.chkStopC4.TabIndex = 632
        Me.chkStopC4.Text = "Cursor Stop"
        Me.chkStopC4.UseVisualStyleBackColor = True
        '
        'chkC4
        '
        Me.chkC4.AutoSize = True
        Me.chkC4.ForeColor = System.Drawing.Color.Red
        Me.chkC4.Location = New System.Drawing.Point(196, 69)
        Me.chkC4.Name = "chkC4"
        Me.chkC4.Size = New System.Drawing.Size(64, 20)
        Me.chkC4.TabIndex = 631
        Me.chkC4.Text = "Show"
        Me.chkC4.UseVisualStyleBackColor = True
        '
        'chkStopC3
        '
        Me.chkStopC3.AutoSize = True
        Me.chkStopC3.ForeColor = System.Drawing.Color.Red
        Me.chkStopC3.Location = New System.Drawing.Point(284, 47)
        Me.chkStopC3.Name = "chkStopC3"
        Me.chkStopC3.Size = New System.Drawing.Size(108, 20)
        Me.chkStopC3.TabIndex = 630
        Me.chkStopC3.Text = "Cursor Stop"
        Me.chkStopC3.UseVisualStyleBackColor = True
        '
        'chkC3
        '
        Me.chkC3.AutoSize = True
        Me.chkC3.ForeColor = System.Drawing.Color.Red
        Me.chkC3.Location = New System.Drawing.Point(196, 47)
        Me.chkC3.Name = "chkC3"
        Me.chkC3.Size = New System.Drawing.Size(64, 20)
        Me.chkC3.TabIndex = 629
        Me.chkC3.Text = "Show"
        Me.chkC3.UseVisualStyleBackColor = True
        '
        'chkStopC2
        '
        Me.chkStopC2.AutoSize = True
        Me.chkStopC2.ForeColor = System.Drawing.Color.Red
        Me.chkStopC2.Location = New System.Drawing.Point(284, 25)
        Me.chkStopC2.Name = "chkStopC2"
        Me.chkStopC2.Size = New System.Drawing.Size(108, 20)
        Me.chkStopC2.TabIndex = 628
        Me.chkStopC2.Text = "Cursor Stop"
        Me.chkStopC2.UseVisualStyleBackColor = True
        '
        'chkC2
        '
        Me.chkC2.AutoSize = True
        Me.chkC2.ForeColor = System.Drawing.Color.Red
        Me.chkC2.Location = New System.Drawing.Point(196, 25)
        Me.chkC2.Name = "chkC2"
        Me.chkC2.Size = New System.Drawing.Size(64, 20)
        Me.chkC2.TabIndex = 627
        Me.chkC2.Text = "Show"
        Me.chkC2.UseVisualStyleBackColor = True
        '
        'chkStopC1
        '
        Me.chkStopC1.AutoSize = True
        Me.chkStopC1.ForeColor = System.Drawing.Color.Red
        Me.chkStopC1.Location = New System.Drawing.Point(284, 3)
        Me.chkStopC1.Name = "chkStopC1"
        Me.chkStopC1.Size = New System.Drawing.Size(108, 20)
        Me.chkStopC1.TabIndex = 626
        Me.chkStopC1.Text = "Cursor Stop"
        Me.chkStopC1.UseVisualStyleBackColor = True
        '
        'txtC3
        '
        Me.txtC3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtC3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtC3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC3.Location = New System.Drawing.Point(417, 45)
        Me.txtC3.MaxLength = 100
        Me.txtC3.Name = "txtC3"
        Me.txtC3.Size = New System.Drawing.Size(159, 24)
        Me.txtC3.TabIndex = 619
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(38, 47)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(26, 16)
        Me.Label2.TabIndex = 615
        Me.Label2.Text = "C3"
        '
        'txtC4
        '
        Me.txtC4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtC4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtC4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC4.Location = New System.Drawing.Point(417, 67)
        Me.txtC4.Name = "txtC4"
        Me.txtC4.Size = New System.Drawing.Size(159, 24)
        Me.txtC4.TabIndex = 609
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label10.Location = New System.Drawing.Point(39, 69)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(26, 16)
        Me.Label10.TabIndex = 608
        Me.Label10.Text = "C4"
        '
        'txtC2
        '
        Me.txtC2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtC2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC2.Location = New System.Drawing.Point(417, 23)
        Me.txtC2.Name = "txtC2"
        Me.txtC2.Size = New System.Drawing.Size(159, 24)
        Me.txtC2.TabIndex = 604
        '
        'txtC1
        '
        Me.txtC1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtC1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC1.Location = New System.Drawing.Point(417, 1)
        Me.txtC1.Name = "txtC1"
        Me.txtC1.Size = New System.Drawing.Size(159, 24)
        Me.txtC1.TabIndex = 603
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label19.Location = New System.Drawing.Point(38, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(26, 16)
        Me.Label19.TabIndex = 600
        Me.Label19.Text = "C1"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label23.Location = New System.Drawing.Point(38, 25)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(26, 16)
        Me.Label23.TabIndex = 601
        Me.Label23.Text = "C2"
        '
        'cmdSave
        '
        Me.cmdSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(749, 1)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(120, 27)
        Me.cmdSave.TabIndex = 166
        Me.cmdSave.Text = "&Save && Exit"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.chkC1)
        Me.Panel2.Controls.Add(Me.chkStopRemarks)
        Me.Panel2.Controls.Add(Me.chkStopC4)
        Me.Panel2.Controls.Add(Me.chkRemarks)
        Me.Panel2.Controls.Add(Me.chkC4)
        Me.Panel2.Controls.Add(Me.txtRemarks)
        Me.Panel2.Controls.Add(Me.chkStopC3)
        Me.Panel2.Controls.Add(Me.Label28)
        Me.Panel2.Controls.Add(Me.chkC3)
        Me.Panel2.Controls.Add(Me.chkStepDisc)
        Me.Panel2.Controls.Add(Me.chkStopC2)
        Me.Panel2.Controls.Add(Me.chkStopStepDisc)
        Me.Panel2.Controls.Add(Me.chkC2)
        Me.Panel2.Controls.Add(Me.CheckBox39)
        Me.Panel2.Controls.Add(Me.chkStopC1)
        Me.Panel2.Controls.Add(Me.chkStopSurcharge)
        Me.Panel2.Controls.Add(Me.chkSurcharge)
        Me.Panel2.Controls.Add(Me.chkStopExice)
        Me.Panel2.Controls.Add(Me.chkExice)
        Me.Panel2.Controls.Add(Me.chkStopCST)
        Me.Panel2.Controls.Add(Me.chkCST)
        Me.Panel2.Controls.Add(Me.chkStopGodown)
        Me.Panel2.Controls.Add(Me.txtC3)
        Me.Panel2.Controls.Add(Me.chkGodown)
        Me.Panel2.Controls.Add(Me.chkStopVAT)
        Me.Panel2.Controls.Add(Me.chkVAT)
        Me.Panel2.Controls.Add(Me.chkStopExp)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.chkExp)
        Me.Panel2.Controls.Add(Me.chkStopBatchNo2)
        Me.Panel2.Controls.Add(Me.txtC4)
        Me.Panel2.Controls.Add(Me.chkBatchNo2)
        Me.Panel2.Controls.Add(Me.Label10)
        Me.Panel2.Controls.Add(Me.chkStopBatchNo1)
        Me.Panel2.Controls.Add(Me.chkBatchNo1)
        Me.Panel2.Controls.Add(Me.txtC2)
        Me.Panel2.Controls.Add(Me.chkStopC5)
        Me.Panel2.Controls.Add(Me.txtC1)
        Me.Panel2.Controls.Add(Me.chkC5)
        Me.Panel2.Controls.Add(Me.txtSurcharge)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label23)
        Me.Panel2.Controls.Add(Me.txtCST)
        Me.Panel2.Controls.Add(Me.txtVAT)
        Me.Panel2.Controls.Add(Me.Label29)
        Me.Panel2.Controls.Add(Me.Label34)
        Me.Panel2.Controls.Add(Me.Label35)
        Me.Panel2.Controls.Add(Me.txtExice)
        Me.Panel2.Controls.Add(Me.Label36)
        Me.Panel2.Controls.Add(Me.Label37)
        Me.Panel2.Controls.Add(Me.Label38)
        Me.Panel2.Controls.Add(Me.Label39)
        Me.Panel2.Controls.Add(Me.txtStepDisc)
        Me.Panel2.Controls.Add(Me.txtBatchNo2)
        Me.Panel2.Controls.Add(Me.Label50)
        Me.Panel2.Controls.Add(Me.txtExp)
        Me.Panel2.Controls.Add(Me.txtGodown)
        Me.Panel2.Controls.Add(Me.Label53)
        Me.Panel2.Controls.Add(Me.txtC5)
        Me.Panel2.Controls.Add(Me.Label56)
        Me.Panel2.Controls.Add(Me.txtBatchNo1)
        Me.Panel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel2.Location = New System.Drawing.Point(200, 46)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(715, 550)
        Me.Panel2.TabIndex = 167
        Me.Panel2.Visible = False
        '
        'chkStopRemarks
        '
        Me.chkStopRemarks.AutoSize = True
        Me.chkStopRemarks.ForeColor = System.Drawing.Color.Red
        Me.chkStopRemarks.Location = New System.Drawing.Point(284, 290)
        Me.chkStopRemarks.Name = "chkStopRemarks"
        Me.chkStopRemarks.Size = New System.Drawing.Size(108, 20)
        Me.chkStopRemarks.TabIndex = 598
        Me.chkStopRemarks.Text = "Cursor Stop"
        Me.chkStopRemarks.UseVisualStyleBackColor = True
        '
        'chkRemarks
        '
        Me.chkRemarks.AutoSize = True
        Me.chkRemarks.ForeColor = System.Drawing.Color.Red
        Me.chkRemarks.Location = New System.Drawing.Point(196, 290)
        Me.chkRemarks.Name = "chkRemarks"
        Me.chkRemarks.Size = New System.Drawing.Size(64, 20)
        Me.chkRemarks.TabIndex = 597
        Me.chkRemarks.Text = "Show"
        Me.chkRemarks.UseVisualStyleBackColor = True
        '
        'txtRemarks
        '
        Me.txtRemarks.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtRemarks.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.Location = New System.Drawing.Point(417, 288)
        Me.txtRemarks.MaxLength = 100
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(159, 24)
        Me.txtRemarks.TabIndex = 596
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label28.Location = New System.Drawing.Point(38, 290)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(70, 16)
        Me.Label28.TabIndex = 595
        Me.Label28.Text = "Remarks"
        '
        'chkStepDisc
        '
        Me.chkStepDisc.AutoSize = True
        Me.chkStepDisc.ForeColor = System.Drawing.Color.Red
        Me.chkStepDisc.Location = New System.Drawing.Point(196, 312)
        Me.chkStepDisc.Name = "chkStepDisc"
        Me.chkStepDisc.Size = New System.Drawing.Size(64, 20)
        Me.chkStepDisc.TabIndex = 575
        Me.chkStepDisc.Text = "Show"
        Me.chkStepDisc.UseVisualStyleBackColor = True
        '
        'chkStopStepDisc
        '
        Me.chkStopStepDisc.AutoSize = True
        Me.chkStopStepDisc.ForeColor = System.Drawing.Color.Red
        Me.chkStopStepDisc.Location = New System.Drawing.Point(284, 312)
        Me.chkStopStepDisc.Name = "chkStopStepDisc"
        Me.chkStopStepDisc.Size = New System.Drawing.Size(108, 20)
        Me.chkStopStepDisc.TabIndex = 574
        Me.chkStopStepDisc.Text = "Cursor Stop"
        Me.chkStopStepDisc.UseVisualStyleBackColor = True
        '
        'CheckBox39
        '
        Me.CheckBox39.AutoSize = True
        Me.CheckBox39.ForeColor = System.Drawing.Color.Red
        Me.CheckBox39.Location = New System.Drawing.Point(196, 312)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(64, 20)
        Me.CheckBox39.TabIndex = 573
        Me.CheckBox39.Text = "Show"
        Me.CheckBox39.UseVisualStyleBackColor = True
        '
        'chkStopSurcharge
        '
        Me.chkStopSurcharge.AutoSize = True
        Me.chkStopSurcharge.ForeColor = System.Drawing.Color.Red
        Me.chkStopSurcharge.Location = New System.Drawing.Point(284, 268)
        Me.chkStopSurcharge.Name = "chkStopSurcharge"
        Me.chkStopSurcharge.Size = New System.Drawing.Size(108, 20)
        Me.chkStopSurcharge.TabIndex = 572
        Me.chkStopSurcharge.Text = "Cursor Stop"
        Me.chkStopSurcharge.UseVisualStyleBackColor = True
        '
        'chkSurcharge
        '
        Me.chkSurcharge.AutoSize = True
        Me.chkSurcharge.ForeColor = System.Drawing.Color.Red
        Me.chkSurcharge.Location = New System.Drawing.Point(196, 268)
        Me.chkSurcharge.Name = "chkSurcharge"
        Me.chkSurcharge.Size = New System.Drawing.Size(64, 20)
        Me.chkSurcharge.TabIndex = 571
        Me.chkSurcharge.Text = "Show"
        Me.chkSurcharge.UseVisualStyleBackColor = True
        '
        'chkStopExice
        '
        Me.chkStopExice.AutoSize = True
        Me.chkStopExice.ForeColor = System.Drawing.Color.Red
        Me.chkStopExice.Location = New System.Drawing.Point(284, 246)
        Me.chkStopExice.Name = "chkStopExice"
        Me.chkStopExice.Size = New System.Drawing.Size(108, 20)
        Me.chkStopExice.TabIndex = 570
        Me.chkStopExice.Text = "Cursor Stop"
        Me.chkStopExice.UseVisualStyleBackColor = True
        '
        'chkExice
        '
        Me.chkExice.AutoSize = True
        Me.chkExice.ForeColor = System.Drawing.Color.Red
        Me.chkExice.Location = New System.Drawing.Point(196, 246)
        Me.chkExice.Name = "chkExice"
        Me.chkExice.Size = New System.Drawing.Size(64, 20)
        Me.chkExice.TabIndex = 569
        Me.chkExice.Text = "Show"
        Me.chkExice.UseVisualStyleBackColor = True
        '
        'chkStopCST
        '
        Me.chkStopCST.AutoSize = True
        Me.chkStopCST.ForeColor = System.Drawing.Color.Red
        Me.chkStopCST.Location = New System.Drawing.Point(284, 224)
        Me.chkStopCST.Name = "chkStopCST"
        Me.chkStopCST.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCST.TabIndex = 568
        Me.chkStopCST.Text = "Cursor Stop"
        Me.chkStopCST.UseVisualStyleBackColor = True
        '
        'chkCST
        '
        Me.chkCST.AutoSize = True
        Me.chkCST.ForeColor = System.Drawing.Color.Red
        Me.chkCST.Location = New System.Drawing.Point(196, 224)
        Me.chkCST.Name = "chkCST"
        Me.chkCST.Size = New System.Drawing.Size(64, 20)
        Me.chkCST.TabIndex = 567
        Me.chkCST.Text = "Show"
        Me.chkCST.UseVisualStyleBackColor = True
        '
        'chkStopGodown
        '
        Me.chkStopGodown.AutoSize = True
        Me.chkStopGodown.ForeColor = System.Drawing.Color.Red
        Me.chkStopGodown.Location = New System.Drawing.Point(284, 202)
        Me.chkStopGodown.Name = "chkStopGodown"
        Me.chkStopGodown.Size = New System.Drawing.Size(108, 20)
        Me.chkStopGodown.TabIndex = 566
        Me.chkStopGodown.Text = "Cursor Stop"
        Me.chkStopGodown.UseVisualStyleBackColor = True
        '
        'chkGodown
        '
        Me.chkGodown.AutoSize = True
        Me.chkGodown.ForeColor = System.Drawing.Color.Red
        Me.chkGodown.Location = New System.Drawing.Point(196, 202)
        Me.chkGodown.Name = "chkGodown"
        Me.chkGodown.Size = New System.Drawing.Size(64, 20)
        Me.chkGodown.TabIndex = 565
        Me.chkGodown.Text = "Show"
        Me.chkGodown.UseVisualStyleBackColor = True
        '
        'chkStopVAT
        '
        Me.chkStopVAT.AutoSize = True
        Me.chkStopVAT.ForeColor = System.Drawing.Color.Red
        Me.chkStopVAT.Location = New System.Drawing.Point(284, 180)
        Me.chkStopVAT.Name = "chkStopVAT"
        Me.chkStopVAT.Size = New System.Drawing.Size(108, 20)
        Me.chkStopVAT.TabIndex = 564
        Me.chkStopVAT.Text = "Cursor Stop"
        Me.chkStopVAT.UseVisualStyleBackColor = True
        '
        'chkVAT
        '
        Me.chkVAT.AutoSize = True
        Me.chkVAT.ForeColor = System.Drawing.Color.Red
        Me.chkVAT.Location = New System.Drawing.Point(196, 180)
        Me.chkVAT.Name = "chkVAT"
        Me.chkVAT.Size = New System.Drawing.Size(64, 20)
        Me.chkVAT.TabIndex = 563
        Me.chkVAT.Text = "Show"
        Me.chkVAT.UseVisualStyleBackColor = True
        '
        'chkStopExp
        '
        Me.chkStopExp.AutoSize = True
        Me.chkStopExp.ForeColor = System.Drawing.Color.Red
        Me.chkStopExp.Location = New System.Drawing.Point(284, 158)
        Me.chkStopExp.Name = "chkStopExp"
        Me.chkStopExp.Size = New System.Drawing.Size(108, 20)
        Me.chkStopExp.TabIndex = 562
        Me.chkStopExp.Text = "Cursor Stop"
        Me.chkStopExp.UseVisualStyleBackColor = True
        '
        'chkExp
        '
        Me.chkExp.AutoSize = True
        Me.chkExp.ForeColor = System.Drawing.Color.Red
        Me.chkExp.Location = New System.Drawing.Point(196, 158)
        Me.chkExp.Name = "chkExp"
        Me.chkExp.Size = New System.Drawing.Size(64, 20)
        Me.chkExp.TabIndex = 561
        Me.chkExp.Text = "Show"
        Me.chkExp.UseVisualStyleBackColor = True
        '
        'chkStopBatchNo2
        '
        Me.chkStopBatchNo2.AutoSize = True
        Me.chkStopBatchNo2.ForeColor = System.Drawing.Color.Red
        Me.chkStopBatchNo2.Location = New System.Drawing.Point(284, 136)
        Me.chkStopBatchNo2.Name = "chkStopBatchNo2"
        Me.chkStopBatchNo2.Size = New System.Drawing.Size(108, 20)
        Me.chkStopBatchNo2.TabIndex = 560
        Me.chkStopBatchNo2.Text = "Cursor Stop"
        Me.chkStopBatchNo2.UseVisualStyleBackColor = True
        '
        'chkBatchNo2
        '
        Me.chkBatchNo2.AutoSize = True
        Me.chkBatchNo2.ForeColor = System.Drawing.Color.Red
        Me.chkBatchNo2.Location = New System.Drawing.Point(196, 136)
        Me.chkBatchNo2.Name = "chkBatchNo2"
        Me.chkBatchNo2.Size = New System.Drawing.Size(64, 20)
        Me.chkBatchNo2.TabIndex = 559
        Me.chkBatchNo2.Text = "Show"
        Me.chkBatchNo2.UseVisualStyleBackColor = True
        '
        'chkStopBatchNo1
        '
        Me.chkStopBatchNo1.AutoSize = True
        Me.chkStopBatchNo1.ForeColor = System.Drawing.Color.Red
        Me.chkStopBatchNo1.Location = New System.Drawing.Point(284, 114)
        Me.chkStopBatchNo1.Name = "chkStopBatchNo1"
        Me.chkStopBatchNo1.Size = New System.Drawing.Size(108, 20)
        Me.chkStopBatchNo1.TabIndex = 558
        Me.chkStopBatchNo1.Text = "Cursor Stop"
        Me.chkStopBatchNo1.UseVisualStyleBackColor = True
        '
        'chkBatchNo1
        '
        Me.chkBatchNo1.AutoSize = True
        Me.chkBatchNo1.ForeColor = System.Drawing.Color.Red
        Me.chkBatchNo1.Location = New System.Drawing.Point(196, 114)
        Me.chkBatchNo1.Name = "chkBatchNo1"
        Me.chkBatchNo1.Size = New System.Drawing.Size(64, 20)
        Me.chkBatchNo1.TabIndex = 557
        Me.chkBatchNo1.Text = "Show"
        Me.chkBatchNo1.UseVisualStyleBackColor = True
        '
        'chkStopC5
        '
        Me.chkStopC5.AutoSize = True
        Me.chkStopC5.ForeColor = System.Drawing.Color.Red
        Me.chkStopC5.Location = New System.Drawing.Point(284, 92)
        Me.chkStopC5.Name = "chkStopC5"
        Me.chkStopC5.Size = New System.Drawing.Size(108, 20)
        Me.chkStopC5.TabIndex = 556
        Me.chkStopC5.Text = "Cursor Stop"
        Me.chkStopC5.UseVisualStyleBackColor = True
        '
        'chkC5
        '
        Me.chkC5.AutoSize = True
        Me.chkC5.ForeColor = System.Drawing.Color.Red
        Me.chkC5.Location = New System.Drawing.Point(196, 92)
        Me.chkC5.Name = "chkC5"
        Me.chkC5.Size = New System.Drawing.Size(64, 20)
        Me.chkC5.TabIndex = 555
        Me.chkC5.Text = "Show"
        Me.chkC5.UseVisualStyleBackColor = True
        '
        'txtSurcharge
        '
        Me.txtSurcharge.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtSurcharge.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtSurcharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSurcharge.Location = New System.Drawing.Point(417, 266)
        Me.txtSurcharge.MaxLength = 100
        Me.txtSurcharge.Name = "txtSurcharge"
        Me.txtSurcharge.Size = New System.Drawing.Size(159, 24)
        Me.txtSurcharge.TabIndex = 550
        '
        'txtCST
        '
        Me.txtCST.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCST.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCST.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCST.Location = New System.Drawing.Point(417, 222)
        Me.txtCST.MaxLength = 100
        Me.txtCST.Name = "txtCST"
        Me.txtCST.Size = New System.Drawing.Size(159, 24)
        Me.txtCST.TabIndex = 549
        '
        'txtVAT
        '
        Me.txtVAT.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVAT.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtVAT.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVAT.Location = New System.Drawing.Point(417, 178)
        Me.txtVAT.Name = "txtVAT"
        Me.txtVAT.Size = New System.Drawing.Size(159, 24)
        Me.txtVAT.TabIndex = 168
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label29.Location = New System.Drawing.Point(38, 180)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(39, 16)
        Me.Label29.TabIndex = 167
        Me.Label29.Text = "GST"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label34.Location = New System.Drawing.Point(38, 224)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(43, 16)
        Me.Label34.TabIndex = 99
        Me.Label34.Text = "IGST"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label35.Location = New System.Drawing.Point(38, 246)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(49, 16)
        Me.Label35.TabIndex = 547
        Me.Label35.Text = "CGST"
        '
        'txtExice
        '
        Me.txtExice.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExice.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtExice.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExice.Location = New System.Drawing.Point(417, 244)
        Me.txtExice.MaxLength = 100
        Me.txtExice.Name = "txtExice"
        Me.txtExice.Size = New System.Drawing.Size(159, 24)
        Me.txtExice.TabIndex = 548
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label36.Location = New System.Drawing.Point(38, 92)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(26, 16)
        Me.Label36.TabIndex = 114
        Me.Label36.Text = "C5"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label37.Location = New System.Drawing.Point(38, 158)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(51, 16)
        Me.Label37.TabIndex = 107
        Me.Label37.Text = "Expiry"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label38.Location = New System.Drawing.Point(38, 268)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(49, 16)
        Me.Label38.TabIndex = 95
        Me.Label38.Text = "SGST"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label39.Location = New System.Drawing.Point(38, 202)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 16)
        Me.Label39.TabIndex = 104
        Me.Label39.Text = "Godown"
        '
        'txtStepDisc
        '
        Me.txtStepDisc.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStepDisc.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStepDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStepDisc.Location = New System.Drawing.Point(417, 310)
        Me.txtStepDisc.Name = "txtStepDisc"
        Me.txtStepDisc.Size = New System.Drawing.Size(159, 24)
        Me.txtStepDisc.TabIndex = 120
        '
        'txtBatchNo2
        '
        Me.txtBatchNo2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBatchNo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBatchNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatchNo2.Location = New System.Drawing.Point(417, 134)
        Me.txtBatchNo2.Name = "txtBatchNo2"
        Me.txtBatchNo2.Size = New System.Drawing.Size(159, 24)
        Me.txtBatchNo2.TabIndex = 141
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label50.Location = New System.Drawing.Point(38, 136)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(84, 16)
        Me.Label50.TabIndex = 140
        Me.Label50.Text = "Batch No-2"
        '
        'txtExp
        '
        Me.txtExp.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtExp.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtExp.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExp.Location = New System.Drawing.Point(417, 156)
        Me.txtExp.MaxLength = 100
        Me.txtExp.Name = "txtExp"
        Me.txtExp.Size = New System.Drawing.Size(159, 24)
        Me.txtExp.TabIndex = 123
        Me.txtExp.Text = "99999999999"
        '
        'txtGodown
        '
        Me.txtGodown.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtGodown.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtGodown.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGodown.Location = New System.Drawing.Point(417, 200)
        Me.txtGodown.Name = "txtGodown"
        Me.txtGodown.Size = New System.Drawing.Size(159, 24)
        Me.txtGodown.TabIndex = 122
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label53.Location = New System.Drawing.Point(38, 312)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(104, 16)
        Me.Label53.TabIndex = 102
        Me.Label53.Text = "Step Discount"
        '
        'txtC5
        '
        Me.txtC5.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtC5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtC5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC5.Location = New System.Drawing.Point(417, 90)
        Me.txtC5.Name = "txtC5"
        Me.txtC5.Size = New System.Drawing.Size(159, 24)
        Me.txtC5.TabIndex = 128
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label56.Location = New System.Drawing.Point(38, 114)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(84, 16)
        Me.Label56.TabIndex = 108
        Me.Label56.Text = "Batch No-1"
        '
        'txtBatchNo1
        '
        Me.txtBatchNo1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtBatchNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtBatchNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBatchNo1.Location = New System.Drawing.Point(417, 112)
        Me.txtBatchNo1.Name = "txtBatchNo1"
        Me.txtBatchNo1.Size = New System.Drawing.Size(159, 24)
        Me.txtBatchNo1.TabIndex = 131
        Me.txtBatchNo1.Text = "5550001234"
        '
        'lblPage
        '
        Me.lblPage.AutoSize = True
        Me.lblPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPage.ForeColor = System.Drawing.Color.Green
        Me.lblPage.Location = New System.Drawing.Point(566, 12)
        Me.lblPage.Name = "lblPage"
        Me.lblPage.Size = New System.Drawing.Size(85, 16)
        Me.lblPage.TabIndex = 601
        Me.lblPage.Text = "Page No. 2"
        '
        'frmCreditNoteControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdSave
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.lblPage)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txt)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmCreditNoteControl"
        Me.Text = "Credit Note Control Panel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
