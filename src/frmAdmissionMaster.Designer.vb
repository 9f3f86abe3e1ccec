Partial Class frmAdmissionMaster
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdmissionMaster))
        Me.Label6 = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.cboActive = New System.Windows.Forms.ComboBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.Label41 = New System.Windows.Forms.Label
        Me.txtSession = New System.Windows.Forms.TextBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.cboDOBCertificate = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.txtEmailId = New System.Windows.Forms.TextBox
        Me.Label38 = New System.Windows.Forms.Label
        Me.cboResultPublish = New System.Windows.Forms.ComboBox
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label34 = New System.Windows.Forms.Label
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtBusNo = New System.Windows.Forms.TextBox
        Me.cboAdmissionStatus = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtWhatsAppNo = New System.Windows.Forms.TextBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.txtRebateTransport = New System.Windows.Forms.TextBox
        Me.lblRebateHostel = New System.Windows.Forms.Label
        Me.txtRebateHostel = New System.Windows.Forms.TextBox
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.cboHostel = New System.Windows.Forms.ComboBox
        Me.cboTransport = New System.Windows.Forms.ComboBox
        Me.cboMOccupation = New System.Windows.Forms.ComboBox
        Me.cboReligion = New System.Windows.Forms.ComboBox
        Me.cboFOccupation = New System.Windows.Forms.ComboBox
        Me.txtAdmNo2 = New System.Windows.Forms.TextBox
        Me.cboArea = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.txtPreviousSchool = New System.Windows.Forms.TextBox
        Me.Label27 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.txtCaste = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.Label24 = New System.Windows.Forms.Label
        Me.txtSecurityMoney = New System.Windows.Forms.TextBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.txtBSAdmissionNo = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtBPLNo = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtAadhaarNo = New System.Windows.Forms.TextBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.Label19 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtAge = New System.Windows.Forms.TextBox
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.lblCategory = New System.Windows.Forms.Label
        Me.lblBus = New System.Windows.Forms.Label
        Me.lblRebate = New System.Windows.Forms.Label
        Me.txtRebate = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.dtpDated = New System.Windows.Forms.DateTimePicker
        Me.Label13 = New System.Windows.Forms.Label
        Me.dtpDOB = New System.Windows.Forms.DateTimePicker
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtMobileNo = New System.Windows.Forms.TextBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboSection = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboClass = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboSex = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRollNo = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtMother = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtFather = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtAdmNo = New System.Windows.Forms.TextBox
        Me.txtName = New System.Windows.Forms.TextBox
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
        Me.cmdPhoto = New System.Windows.Forms.Button
        Me.cmdFirst = New System.Windows.Forms.Button
        Me.cmdPrev = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdLast = New System.Windows.Forms.Button
        Me.cboName = New System.Windows.Forms.ComboBox
        Me.cboFather = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.cmdCommaRemove = New System.Windows.Forms.Button
        Me.cmdBulkUpdate = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.chkPreview = New System.Windows.Forms.CheckBox
        Me.dtpToday = New System.Windows.Forms.DateTimePicker
        Me.cmdDeleteResult = New System.Windows.Forms.Button
        Me.cmdIDCard = New System.Windows.Forms.Button
        Me.cmdBulkPhoto = New System.Windows.Forms.Button
        Me.Label42 = New System.Windows.Forms.Label
        Me.txtValradorId = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.txtPin = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(10, 35)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 16)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Name"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.cboActive)
        Me.Panel1.Controls.Add(Me.Label44)
        Me.Panel1.Controls.Add(Me.Label41)
        Me.Panel1.Controls.Add(Me.txtSession)
        Me.Panel1.Controls.Add(Me.Label40)
        Me.Panel1.Controls.Add(Me.cboDOBCertificate)
        Me.Panel1.Controls.Add(Me.Label39)
        Me.Panel1.Controls.Add(Me.txtEmailId)
        Me.Panel1.Controls.Add(Me.Label38)
        Me.Panel1.Controls.Add(Me.cboResultPublish)
        Me.Panel1.Controls.Add(Me.Label37)
        Me.Panel1.Controls.Add(Me.Label36)
        Me.Panel1.Controls.Add(Me.Label35)
        Me.Panel1.Controls.Add(Me.Label34)
        Me.Panel1.Controls.Add(Me.Label14)
        Me.Panel1.Controls.Add(Me.txtBusNo)
        Me.Panel1.Controls.Add(Me.cboAdmissionStatus)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.txtWhatsAppNo)
        Me.Panel1.Controls.Add(Me.Label31)
        Me.Panel1.Controls.Add(Me.txtRebateTransport)
        Me.Panel1.Controls.Add(Me.lblRebateHostel)
        Me.Panel1.Controls.Add(Me.txtRebateHostel)
        Me.Panel1.Controls.Add(Me.PictureBox11)
        Me.Panel1.Controls.Add(Me.cboStatus)
        Me.Panel1.Controls.Add(Me.cboHostel)
        Me.Panel1.Controls.Add(Me.cboTransport)
        Me.Panel1.Controls.Add(Me.cboMOccupation)
        Me.Panel1.Controls.Add(Me.cboReligion)
        Me.Panel1.Controls.Add(Me.cboFOccupation)
        Me.Panel1.Controls.Add(Me.txtAdmNo2)
        Me.Panel1.Controls.Add(Me.cboArea)
        Me.Panel1.Controls.Add(Me.Label30)
        Me.Panel1.Controls.Add(Me.Label29)
        Me.Panel1.Controls.Add(Me.txtPreviousSchool)
        Me.Panel1.Controls.Add(Me.Label27)
        Me.Panel1.Controls.Add(Me.Label28)
        Me.Panel1.Controls.Add(Me.txtCaste)
        Me.Panel1.Controls.Add(Me.Label26)
        Me.Panel1.Controls.Add(Me.Label24)
        Me.Panel1.Controls.Add(Me.txtSecurityMoney)
        Me.Panel1.Controls.Add(Me.Label25)
        Me.Panel1.Controls.Add(Me.txtBSAdmissionNo)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.txtBPLNo)
        Me.Panel1.Controls.Add(Me.Label23)
        Me.Panel1.Controls.Add(Me.txtAadhaarNo)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.txtAge)
        Me.Panel1.Controls.Add(Me.cboCategory)
        Me.Panel1.Controls.Add(Me.lblCategory)
        Me.Panel1.Controls.Add(Me.lblBus)
        Me.Panel1.Controls.Add(Me.lblRebate)
        Me.Panel1.Controls.Add(Me.txtRebate)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.dtpDated)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.dtpDOB)
        Me.Panel1.Controls.Add(Me.Label12)
        Me.Panel1.Controls.Add(Me.txtMobileNo)
        Me.Panel1.Controls.Add(Me.txtAddress2)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtAddress1)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.cboSection)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.cboClass)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.cboSex)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtRollNo)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.txtMother)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.txtFather)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtAdmNo)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Location = New System.Drawing.Point(167, 78)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(771, 442)
        Me.Panel1.TabIndex = 47
        '
        'cboActive
        '
        Me.cboActive.DropDownHeight = 200
        Me.cboActive.DropDownWidth = 85
        Me.cboActive.Enabled = False
        Me.cboActive.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboActive.FormattingEnabled = True
        Me.cboActive.IntegralHeight = False
        Me.cboActive.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboActive.Location = New System.Drawing.Point(684, 411)
        Me.cboActive.Name = "cboActive"
        Me.cboActive.Size = New System.Drawing.Size(84, 24)
        Me.cboActive.TabIndex = 677
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label44.Location = New System.Drawing.Point(543, 411)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(51, 16)
        Me.Label44.TabIndex = 676
        Me.Label44.Text = "Active"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label41.Location = New System.Drawing.Point(311, 411)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(64, 16)
        Me.Label41.TabIndex = 675
        Me.Label41.Text = "Session"
        '
        'txtSession
        '
        Me.txtSession.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSession.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSession.Location = New System.Drawing.Point(426, 409)
        Me.txtSession.Name = "txtSession"
        Me.txtSession.ReadOnly = True
        Me.txtSession.Size = New System.Drawing.Size(110, 23)
        Me.txtSession.TabIndex = 674
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label40.Location = New System.Drawing.Point(543, 312)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(114, 16)
        Me.Label40.TabIndex = 672
        Me.Label40.Text = "DOB Certificate"
        '
        'cboDOBCertificate
        '
        Me.cboDOBCertificate.DropDownHeight = 200
        Me.cboDOBCertificate.DropDownWidth = 85
        Me.cboDOBCertificate.Enabled = False
        Me.cboDOBCertificate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDOBCertificate.FormattingEnabled = True
        Me.cboDOBCertificate.IntegralHeight = False
        Me.cboDOBCertificate.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboDOBCertificate.Location = New System.Drawing.Point(684, 311)
        Me.cboDOBCertificate.Name = "cboDOBCertificate"
        Me.cboDOBCertificate.Size = New System.Drawing.Size(84, 24)
        Me.cboDOBCertificate.TabIndex = 673
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label39.Location = New System.Drawing.Point(10, 260)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(64, 16)
        Me.Label39.TabIndex = 671
        Me.Label39.Text = "Email Id"
        '
        'txtEmailId
        '
        Me.txtEmailId.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtEmailId.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailId.Location = New System.Drawing.Point(145, 260)
        Me.txtEmailId.Name = "txtEmailId"
        Me.txtEmailId.ReadOnly = True
        Me.txtEmailId.Size = New System.Drawing.Size(392, 23)
        Me.txtEmailId.TabIndex = 670
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label38.Location = New System.Drawing.Point(543, 337)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(107, 16)
        Me.Label38.TabIndex = 668
        Me.Label38.Text = "Result Publish"
        '
        'cboResultPublish
        '
        Me.cboResultPublish.DropDownHeight = 200
        Me.cboResultPublish.DropDownWidth = 85
        Me.cboResultPublish.Enabled = False
        Me.cboResultPublish.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboResultPublish.FormattingEnabled = True
        Me.cboResultPublish.IntegralHeight = False
        Me.cboResultPublish.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboResultPublish.Location = New System.Drawing.Point(684, 336)
        Me.cboResultPublish.Name = "cboResultPublish"
        Me.cboResultPublish.Size = New System.Drawing.Size(84, 24)
        Me.cboResultPublish.TabIndex = 669
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(310, 139)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 16)
        Me.Label37.TabIndex = 667
        Me.Label37.Text = "*"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(436, 138)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 16)
        Me.Label36.TabIndex = 666
        Me.Label36.Text = "*"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(57, 137)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(14, 16)
        Me.Label35.TabIndex = 665
        Me.Label35.Text = "*"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(57, 39)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(14, 16)
        Me.Label34.TabIndex = 664
        Me.Label34.Text = "*"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label14.Location = New System.Drawing.Point(543, 261)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(58, 16)
        Me.Label14.TabIndex = 663
        Me.Label14.Text = "Bus No"
        '
        'txtBusNo
        '
        Me.txtBusNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtBusNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBusNo.Location = New System.Drawing.Point(684, 261)
        Me.txtBusNo.Name = "txtBusNo"
        Me.txtBusNo.ReadOnly = True
        Me.txtBusNo.Size = New System.Drawing.Size(84, 23)
        Me.txtBusNo.TabIndex = 662
        '
        'cboAdmissionStatus
        '
        Me.cboAdmissionStatus.DropDownHeight = 200
        Me.cboAdmissionStatus.DropDownWidth = 140
        Me.cboAdmissionStatus.Enabled = False
        Me.cboAdmissionStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAdmissionStatus.FormattingEnabled = True
        Me.cboAdmissionStatus.IntegralHeight = False
        Me.cboAdmissionStatus.Items.AddRange(New Object() {"New Admission", "Old Admission"})
        Me.cboAdmissionStatus.Location = New System.Drawing.Point(630, 386)
        Me.cboAdmissionStatus.Name = "cboAdmissionStatus"
        Me.cboAdmissionStatus.Size = New System.Drawing.Size(138, 24)
        Me.cboAdmissionStatus.TabIndex = 661
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label33.Location = New System.Drawing.Point(543, 386)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(86, 16)
        Me.Label33.TabIndex = 660
        Me.Label33.Text = "Adm Status"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label32.Location = New System.Drawing.Point(10, 235)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(103, 16)
        Me.Label32.TabIndex = 659
        Me.Label32.Text = "WhatsApp No"
        '
        'txtWhatsAppNo
        '
        Me.txtWhatsAppNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtWhatsAppNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWhatsAppNo.Location = New System.Drawing.Point(145, 235)
        Me.txtWhatsAppNo.Name = "txtWhatsAppNo"
        Me.txtWhatsAppNo.ReadOnly = True
        Me.txtWhatsAppNo.Size = New System.Drawing.Size(392, 23)
        Me.txtWhatsAppNo.TabIndex = 658
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label31.Location = New System.Drawing.Point(543, 187)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(140, 16)
        Me.Label31.TabIndex = 657
        Me.Label31.Text = "Rebate (Transport)"
        '
        'txtRebateTransport
        '
        Me.txtRebateTransport.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRebateTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebateTransport.Location = New System.Drawing.Point(684, 187)
        Me.txtRebateTransport.Name = "txtRebateTransport"
        Me.txtRebateTransport.ReadOnly = True
        Me.txtRebateTransport.Size = New System.Drawing.Size(84, 23)
        Me.txtRebateTransport.TabIndex = 656
        '
        'lblRebateHostel
        '
        Me.lblRebateHostel.AutoSize = True
        Me.lblRebateHostel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRebateHostel.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRebateHostel.Location = New System.Drawing.Point(543, 161)
        Me.lblRebateHostel.Name = "lblRebateHostel"
        Me.lblRebateHostel.Size = New System.Drawing.Size(118, 16)
        Me.lblRebateHostel.TabIndex = 655
        Me.lblRebateHostel.Text = "Rebate (Hostel)"
        '
        'txtRebateHostel
        '
        Me.txtRebateHostel.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRebateHostel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebateHostel.Location = New System.Drawing.Point(684, 161)
        Me.txtRebateHostel.Name = "txtRebateHostel"
        Me.txtRebateHostel.ReadOnly = True
        Me.txtRebateHostel.Size = New System.Drawing.Size(84, 23)
        Me.txtRebateHostel.TabIndex = 654
        '
        'PictureBox11
        '
        Me.PictureBox11.Location = New System.Drawing.Point(555, 9)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(117, 122)
        Me.PictureBox11.TabIndex = 653
        Me.PictureBox11.TabStop = False
        Me.PictureBox11.Visible = False
        '
        'cboStatus
        '
        Me.cboStatus.DropDownHeight = 200
        Me.cboStatus.DropDownWidth = 140
        Me.cboStatus.Enabled = False
        Me.cboStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.IntegralHeight = False
        Me.cboStatus.Items.AddRange(New Object() {"Continue", "Left School", "Free Candidate"})
        Me.cboStatus.Location = New System.Drawing.Point(630, 361)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(138, 24)
        Me.cboStatus.TabIndex = 652
        '
        'cboHostel
        '
        Me.cboHostel.DropDownHeight = 200
        Me.cboHostel.DropDownWidth = 85
        Me.cboHostel.Enabled = False
        Me.cboHostel.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHostel.FormattingEnabled = True
        Me.cboHostel.IntegralHeight = False
        Me.cboHostel.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboHostel.Location = New System.Drawing.Point(684, 211)
        Me.cboHostel.Name = "cboHostel"
        Me.cboHostel.Size = New System.Drawing.Size(84, 24)
        Me.cboHostel.TabIndex = 651
        '
        'cboTransport
        '
        Me.cboTransport.DropDownHeight = 200
        Me.cboTransport.DropDownWidth = 85
        Me.cboTransport.Enabled = False
        Me.cboTransport.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTransport.FormattingEnabled = True
        Me.cboTransport.IntegralHeight = False
        Me.cboTransport.Items.AddRange(New Object() {"Yes", "No"})
        Me.cboTransport.Location = New System.Drawing.Point(684, 236)
        Me.cboTransport.Name = "cboTransport"
        Me.cboTransport.Size = New System.Drawing.Size(84, 24)
        Me.cboTransport.TabIndex = 650
        '
        'cboMOccupation
        '
        Me.cboMOccupation.Enabled = False
        Me.cboMOccupation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMOccupation.FormattingEnabled = True
        Me.cboMOccupation.Location = New System.Drawing.Point(433, 309)
        Me.cboMOccupation.Name = "cboMOccupation"
        Me.cboMOccupation.Size = New System.Drawing.Size(103, 24)
        Me.cboMOccupation.TabIndex = 649
        '
        'cboReligion
        '
        Me.cboReligion.Enabled = False
        Me.cboReligion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboReligion.FormattingEnabled = True
        Me.cboReligion.Location = New System.Drawing.Point(306, 284)
        Me.cboReligion.Name = "cboReligion"
        Me.cboReligion.Size = New System.Drawing.Size(97, 24)
        Me.cboReligion.TabIndex = 648
        '
        'cboFOccupation
        '
        Me.cboFOccupation.Enabled = False
        Me.cboFOccupation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFOccupation.FormattingEnabled = True
        Me.cboFOccupation.Location = New System.Drawing.Point(145, 309)
        Me.cboFOccupation.Name = "cboFOccupation"
        Me.cboFOccupation.Size = New System.Drawing.Size(138, 24)
        Me.cboFOccupation.TabIndex = 647
        '
        'txtAdmNo2
        '
        Me.txtAdmNo2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAdmNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmNo2.Location = New System.Drawing.Point(246, 10)
        Me.txtAdmNo2.Name = "txtAdmNo2"
        Me.txtAdmNo2.ReadOnly = True
        Me.txtAdmNo2.Size = New System.Drawing.Size(133, 23)
        Me.txtAdmNo2.TabIndex = 646
        '
        'cboArea
        '
        Me.cboArea.DropDownHeight = 200
        Me.cboArea.DropDownWidth = 200
        Me.cboArea.Enabled = False
        Me.cboArea.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboArea.FormattingEnabled = True
        Me.cboArea.IntegralHeight = False
        Me.cboArea.Items.AddRange(New Object() {"ST", "SC", "OBC", "GEN", "BC-I", "BC-II", "BPL"})
        Me.cboArea.Location = New System.Drawing.Point(630, 286)
        Me.cboArea.Name = "cboArea"
        Me.cboArea.Size = New System.Drawing.Size(138, 24)
        Me.cboArea.TabIndex = 644
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label30.Location = New System.Drawing.Point(543, 287)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(41, 16)
        Me.Label30.TabIndex = 645
        Me.Label30.Text = "Area"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label29.Location = New System.Drawing.Point(10, 384)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(96, 16)
        Me.Label29.TabIndex = 643
        Me.Label29.Text = "Prev. School"
        '
        'txtPreviousSchool
        '
        Me.txtPreviousSchool.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPreviousSchool.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPreviousSchool.Location = New System.Drawing.Point(145, 384)
        Me.txtPreviousSchool.Name = "txtPreviousSchool"
        Me.txtPreviousSchool.ReadOnly = True
        Me.txtPreviousSchool.Size = New System.Drawing.Size(392, 23)
        Me.txtPreviousSchool.TabIndex = 642
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label27.Location = New System.Drawing.Point(404, 284)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(48, 16)
        Me.Label27.TabIndex = 639
        Me.Label27.Text = "Caste"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label28.Location = New System.Drawing.Point(543, 211)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(107, 16)
        Me.Label28.TabIndex = 641
        Me.Label28.Text = "Hostel Facility"
        '
        'txtCaste
        '
        Me.txtCaste.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCaste.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCaste.Location = New System.Drawing.Point(455, 285)
        Me.txtCaste.Name = "txtCaste"
        Me.txtCaste.ReadOnly = True
        Me.txtCaste.Size = New System.Drawing.Size(81, 23)
        Me.txtCaste.TabIndex = 638
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label26.Location = New System.Drawing.Point(288, 309)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(137, 16)
        Me.Label26.TabIndex = 637
        Me.Label26.Text = "Mother Occupation"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label24.Location = New System.Drawing.Point(288, 359)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(114, 16)
        Me.Label24.TabIndex = 635
        Me.Label24.Text = "Security Money"
        '
        'txtSecurityMoney
        '
        Me.txtSecurityMoney.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSecurityMoney.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSecurityMoney.Location = New System.Drawing.Point(426, 359)
        Me.txtSecurityMoney.Name = "txtSecurityMoney"
        Me.txtSecurityMoney.ReadOnly = True
        Me.txtSecurityMoney.Size = New System.Drawing.Size(110, 23)
        Me.txtSecurityMoney.TabIndex = 634
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label25.Location = New System.Drawing.Point(10, 359)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(114, 16)
        Me.Label25.TabIndex = 633
        Me.Label25.Text = "Bro/Sis AdmNo"
        '
        'txtBSAdmissionNo
        '
        Me.txtBSAdmissionNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtBSAdmissionNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBSAdmissionNo.Location = New System.Drawing.Point(145, 359)
        Me.txtBSAdmissionNo.Name = "txtBSAdmissionNo"
        Me.txtBSAdmissionNo.ReadOnly = True
        Me.txtBSAdmissionNo.Size = New System.Drawing.Size(138, 23)
        Me.txtBSAdmissionNo.TabIndex = 632
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(288, 334)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(64, 16)
        Me.Label22.TabIndex = 631
        Me.Label22.Text = "BPL No."
        '
        'txtBPLNo
        '
        Me.txtBPLNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtBPLNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBPLNo.Location = New System.Drawing.Point(426, 334)
        Me.txtBPLNo.Name = "txtBPLNo"
        Me.txtBPLNo.ReadOnly = True
        Me.txtBPLNo.Size = New System.Drawing.Size(110, 23)
        Me.txtBPLNo.TabIndex = 630
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label23.Location = New System.Drawing.Point(10, 334)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(95, 16)
        Me.Label23.TabIndex = 629
        Me.Label23.Text = "Aadhaar No."
        '
        'txtAadhaarNo
        '
        Me.txtAadhaarNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAadhaarNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAadhaarNo.Location = New System.Drawing.Point(145, 334)
        Me.txtAadhaarNo.Name = "txtAadhaarNo"
        Me.txtAadhaarNo.ReadOnly = True
        Me.txtAadhaarNo.Size = New System.Drawing.Size(138, 23)
        Me.txtAadhaarNo.TabIndex = 628
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label21.Location = New System.Drawing.Point(234, 284)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(66, 16)
        Me.Label21.TabIndex = 627
        Me.Label21.Text = "Religion"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label19.Location = New System.Drawing.Point(10, 309)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(134, 16)
        Me.Label19.TabIndex = 625
        Me.Label19.Text = "Father Occupation"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label18.Location = New System.Drawing.Point(255, 110)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(36, 16)
        Me.Label18.TabIndex = 623
        Me.Label18.Text = "Age"
        '
        'txtAge
        '
        Me.txtAge.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAge.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAge.Location = New System.Drawing.Point(326, 110)
        Me.txtAge.Name = "txtAge"
        Me.txtAge.ReadOnly = True
        Me.txtAge.Size = New System.Drawing.Size(50, 23)
        Me.txtAge.TabIndex = 622
        '
        'cboCategory
        '
        Me.cboCategory.Enabled = False
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Items.AddRange(New Object() {"ST", "SC", "OBC", "GEN", "BC-I", "BC-II", "BPL"})
        Me.cboCategory.Location = New System.Drawing.Point(145, 284)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(83, 24)
        Me.cboCategory.TabIndex = 620
        '
        'lblCategory
        '
        Me.lblCategory.AutoSize = True
        Me.lblCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCategory.Location = New System.Drawing.Point(10, 284)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(71, 16)
        Me.lblCategory.TabIndex = 621
        Me.lblCategory.Text = "Category"
        '
        'lblBus
        '
        Me.lblBus.AutoSize = True
        Me.lblBus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBus.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblBus.Location = New System.Drawing.Point(543, 236)
        Me.lblBus.Name = "lblBus"
        Me.lblBus.Size = New System.Drawing.Size(129, 16)
        Me.lblBus.TabIndex = 619
        Me.lblBus.Text = "Transport Facility"
        '
        'lblRebate
        '
        Me.lblRebate.AutoSize = True
        Me.lblRebate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRebate.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblRebate.Location = New System.Drawing.Point(543, 136)
        Me.lblRebate.Name = "lblRebate"
        Me.lblRebate.Size = New System.Drawing.Size(116, 16)
        Me.lblRebate.TabIndex = 617
        Me.lblRebate.Text = "Rebate (Tution)"
        '
        'txtRebate
        '
        Me.txtRebate.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRebate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRebate.Location = New System.Drawing.Point(684, 136)
        Me.txtRebate.Name = "txtRebate"
        Me.txtRebate.ReadOnly = True
        Me.txtRebate.Size = New System.Drawing.Size(84, 23)
        Me.txtRebate.TabIndex = 616
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label17.Location = New System.Drawing.Point(543, 361)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(51, 16)
        Me.Label17.TabIndex = 615
        Me.Label17.Text = "Status"
        '
        'dtpDated
        '
        Me.dtpDated.CustomFormat = "dd-MMM-yy"
        Me.dtpDated.Enabled = False
        Me.dtpDated.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDated.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDated.Location = New System.Drawing.Point(433, 10)
        Me.dtpDated.Name = "dtpDated"
        Me.dtpDated.Size = New System.Drawing.Size(104, 23)
        Me.dtpDated.TabIndex = 60
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(381, 11)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(41, 16)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "Date"
        '
        'dtpDOB
        '
        Me.dtpDOB.CustomFormat = "dd-MMM-yy"
        Me.dtpDOB.Enabled = False
        Me.dtpDOB.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDOB.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDOB.Location = New System.Drawing.Point(145, 110)
        Me.dtpDOB.Name = "dtpDOB"
        Me.dtpDOB.Size = New System.Drawing.Size(104, 23)
        Me.dtpDOB.TabIndex = 58
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.Location = New System.Drawing.Point(10, 210)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(83, 16)
        Me.Label12.TabIndex = 56
        Me.Label12.Text = "Mobile No."
        '
        'txtMobileNo
        '
        Me.txtMobileNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtMobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo.Location = New System.Drawing.Point(145, 210)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.ReadOnly = True
        Me.txtMobileNo.Size = New System.Drawing.Size(392, 23)
        Me.txtMobileNo.TabIndex = 55
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(145, 185)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.ReadOnly = True
        Me.txtAddress2.Size = New System.Drawing.Size(392, 23)
        Me.txtAddress2.TabIndex = 54
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(10, 160)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(66, 16)
        Me.Label11.TabIndex = 53
        Me.Label11.Text = "Address"
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(145, 160)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.Size = New System.Drawing.Size(392, 23)
        Me.txtAddress1.TabIndex = 52
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label10.Location = New System.Drawing.Point(379, 135)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(60, 16)
        Me.Label10.TabIndex = 51
        Me.Label10.Text = "Roll No"
        '
        'cboSection
        '
        Me.cboSection.Enabled = False
        Me.cboSection.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSection.FormattingEnabled = True
        Me.cboSection.Items.AddRange(New Object() {"A", "B", "C", "D"})
        Me.cboSection.Location = New System.Drawing.Point(326, 136)
        Me.cboSection.Name = "cboSection"
        Me.cboSection.Size = New System.Drawing.Size(50, 24)
        Me.cboSection.TabIndex = 49
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(255, 135)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 16)
        Me.Label9.TabIndex = 50
        Me.Label9.Text = "Section"
        '
        'cboClass
        '
        Me.cboClass.Enabled = False
        Me.cboClass.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboClass.FormattingEnabled = True
        Me.cboClass.Location = New System.Drawing.Point(145, 135)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(109, 24)
        Me.cboClass.TabIndex = 47
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(10, 135)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 16)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Class"
        '
        'cboSex
        '
        Me.cboSex.Enabled = False
        Me.cboSex.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSex.FormattingEnabled = True
        Me.cboSex.Items.AddRange(New Object() {"Male", "Female"})
        Me.cboSex.Location = New System.Drawing.Point(455, 110)
        Me.cboSex.Name = "cboSex"
        Me.cboSex.Size = New System.Drawing.Size(82, 24)
        Me.cboSex.TabIndex = 45
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(379, 110)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(34, 16)
        Me.Label7.TabIndex = 46
        Me.Label7.Text = "Sex"
        '
        'txtRollNo
        '
        Me.txtRollNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRollNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRollNo.Location = New System.Drawing.Point(455, 135)
        Me.txtRollNo.Name = "txtRollNo"
        Me.txtRollNo.ReadOnly = True
        Me.txtRollNo.Size = New System.Drawing.Size(82, 23)
        Me.txtRollNo.TabIndex = 43
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(10, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(93, 16)
        Me.Label5.TabIndex = 44
        Me.Label5.Text = "Date of Birth"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(10, 85)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 16)
        Me.Label4.TabIndex = 42
        Me.Label4.Text = "Mother`s Name"
        '
        'txtMother
        '
        Me.txtMother.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtMother.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMother.Location = New System.Drawing.Point(145, 85)
        Me.txtMother.Name = "txtMother"
        Me.txtMother.ReadOnly = True
        Me.txtMother.Size = New System.Drawing.Size(392, 23)
        Me.txtMother.TabIndex = 41
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(10, 60)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(110, 16)
        Me.Label3.TabIndex = 40
        Me.Label3.Text = "Father`s Name"
        '
        'txtFather
        '
        Me.txtFather.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtFather.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFather.Location = New System.Drawing.Point(145, 60)
        Me.txtFather.Name = "txtFather"
        Me.txtFather.ReadOnly = True
        Me.txtFather.Size = New System.Drawing.Size(392, 23)
        Me.txtFather.TabIndex = 39
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(10, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(104, 16)
        Me.Label2.TabIndex = 38
        Me.Label2.Text = "Admission No"
        '
        'txtAdmNo
        '
        Me.txtAdmNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAdmNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAdmNo.Location = New System.Drawing.Point(145, 10)
        Me.txtAdmNo.Name = "txtAdmNo"
        Me.txtAdmNo.ReadOnly = True
        Me.txtAdmNo.Size = New System.Drawing.Size(99, 23)
        Me.txtAdmNo.TabIndex = 37
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(145, 35)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(392, 23)
        Me.txtName.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(149, 13)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(199, 25)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "Admission Master"
        '
        'cmdGrid
        '
        Me.cmdGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGrid.Location = New System.Drawing.Point(470, 526)
        Me.cmdGrid.Name = "cmdGrid"
        Me.cmdGrid.Size = New System.Drawing.Size(46, 30)
        Me.cmdGrid.TabIndex = 92
        Me.cmdGrid.Text = "&Grid"
        Me.cmdGrid.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(347, 526)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(58, 30)
        Me.cmdDelete.TabIndex = 91
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(410, 526)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(54, 30)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(282, 526)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(59, 30)
        Me.cmdUpdate.TabIndex = 89
        Me.cmdUpdate.Text = "&Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(227, 526)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(50, 30)
        Me.cmdNew.TabIndex = 1
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdOut2
        '
        Me.cmdOut2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut2.Location = New System.Drawing.Point(522, 526)
        Me.cmdOut2.Name = "cmdOut2"
        Me.cmdOut2.Size = New System.Drawing.Size(42, 30)
        Me.cmdOut2.TabIndex = 531
        Me.cmdOut2.Text = "&Out"
        Me.cmdOut2.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(618, 526)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(45, 30)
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
        Me.gridView.Location = New System.Drawing.Point(154, 78)
        Me.gridView.Name = "gridView"
        Me.gridView.PreferredRowHeight = 30
        Me.gridView.ReadOnly = True
        Me.gridView.RowHeadersVisible = False
        Me.gridView.RowHeaderWidth = 15
        Me.gridView.Size = New System.Drawing.Size(900, 539)
        Me.gridView.TabIndex = 522
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(573, 621)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(65, 30)
        Me.cmdClose.TabIndex = 161
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        '
        'cmdPhoto
        '
        Me.cmdPhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPhoto.Location = New System.Drawing.Point(788, 526)
        Me.cmdPhoto.Name = "cmdPhoto"
        Me.cmdPhoto.Size = New System.Drawing.Size(70, 30)
        Me.cmdPhoto.TabIndex = 612
        Me.cmdPhoto.Text = "Photo"
        Me.cmdPhoto.UseVisualStyleBackColor = True
        '
        'cmdFirst
        '
        Me.cmdFirst.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdFirst.Location = New System.Drawing.Point(227, 582)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(50, 30)
        Me.cmdFirst.TabIndex = 613
        Me.cmdFirst.Text = "<<"
        Me.cmdFirst.UseVisualStyleBackColor = True
        '
        'cmdPrev
        '
        Me.cmdPrev.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrev.Location = New System.Drawing.Point(283, 582)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(50, 30)
        Me.cmdPrev.TabIndex = 614
        Me.cmdPrev.Text = "<"
        Me.cmdPrev.UseVisualStyleBackColor = True
        '
        'cmdNext
        '
        Me.cmdNext.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNext.Location = New System.Drawing.Point(340, 582)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(50, 30)
        Me.cmdNext.TabIndex = 615
        Me.cmdNext.Text = ">"
        Me.cmdNext.UseVisualStyleBackColor = True
        '
        'cmdLast
        '
        Me.cmdLast.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLast.Location = New System.Drawing.Point(397, 582)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(50, 30)
        Me.cmdLast.TabIndex = 616
        Me.cmdLast.Text = ">>"
        Me.cmdLast.UseVisualStyleBackColor = True
        '
        'cboName
        '
        Me.cboName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboName.FormattingEnabled = True
        Me.cboName.Location = New System.Drawing.Point(265, 48)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(208, 24)
        Me.cboName.TabIndex = 617
        '
        'cboFather
        '
        Me.cboFather.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFather.FormattingEnabled = True
        Me.cboFather.Location = New System.Drawing.Point(533, 48)
        Me.cboFather.Name = "cboFather"
        Me.cboFather.Size = New System.Drawing.Size(222, 24)
        Me.cboFather.TabIndex = 618
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Red
        Me.Label15.Location = New System.Drawing.Point(176, 53)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(49, 16)
        Me.Label15.TabIndex = 619
        Me.Label15.Text = "Name"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Red
        Me.Label16.Location = New System.Drawing.Point(476, 53)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(52, 16)
        Me.Label16.TabIndex = 620
        Me.Label16.Text = "Father"
        '
        'cmdBrowse
        '
        Me.cmdBrowse.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowse.Location = New System.Drawing.Point(864, 526)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(67, 30)
        Me.cmdBrowse.TabIndex = 633
        Me.cmdBrowse.Text = "Browse"
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Red
        Me.Label20.Location = New System.Drawing.Point(461, 590)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(120, 16)
        Me.Label20.TabIndex = 631
        Me.Label20.Text = "Search Adm No."
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(591, 589)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(103, 23)
        Me.txtSearch.TabIndex = 630
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(703, 586)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(70, 30)
        Me.cmdSearch.TabIndex = 632
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(288, 628)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(375, 16)
        Me.lblMsg.TabIndex = 635
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdCommaRemove
        '
        Me.cmdCommaRemove.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCommaRemove.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCommaRemove.Location = New System.Drawing.Point(781, 8)
        Me.cmdCommaRemove.Name = "cmdCommaRemove"
        Me.cmdCommaRemove.Size = New System.Drawing.Size(93, 30)
        Me.cmdCommaRemove.TabIndex = 636
        Me.cmdCommaRemove.Text = ""","" Remove"
        Me.cmdCommaRemove.UseVisualStyleBackColor = True
        '
        'cmdBulkUpdate
        '
        Me.cmdBulkUpdate.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdBulkUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBulkUpdate.Location = New System.Drawing.Point(880, 8)
        Me.cmdBulkUpdate.Name = "cmdBulkUpdate"
        Me.cmdBulkUpdate.Size = New System.Drawing.Size(93, 30)
        Me.cmdBulkUpdate.TabIndex = 637
        Me.cmdBulkUpdate.Text = "Bulk Update"
        Me.cmdBulkUpdate.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(570, 526)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(42, 30)
        Me.cmdPrint.TabIndex = 638
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'chkPreview
        '
        Me.chkPreview.AutoSize = True
        Me.chkPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPreview.ForeColor = System.Drawing.Color.Red
        Me.chkPreview.Location = New System.Drawing.Point(560, 562)
        Me.chkPreview.Name = "chkPreview"
        Me.chkPreview.Size = New System.Drawing.Size(71, 17)
        Me.chkPreview.TabIndex = 1043
        Me.chkPreview.Text = "Preview"
        Me.chkPreview.UseVisualStyleBackColor = True
        '
        'dtpToday
        '
        Me.dtpToday.CustomFormat = "dd-MMM-yy"
        Me.dtpToday.Enabled = False
        Me.dtpToday.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToday.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToday.Location = New System.Drawing.Point(629, 360)
        Me.dtpToday.Name = "dtpToday"
        Me.dtpToday.Size = New System.Drawing.Size(104, 23)
        Me.dtpToday.TabIndex = 1044
        '
        'cmdDeleteResult
        '
        Me.cmdDeleteResult.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDeleteResult.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteResult.Location = New System.Drawing.Point(836, 589)
        Me.cmdDeleteResult.Name = "cmdDeleteResult"
        Me.cmdDeleteResult.Size = New System.Drawing.Size(95, 30)
        Me.cmdDeleteResult.TabIndex = 1045
        Me.cmdDeleteResult.Text = "Delete Result"
        Me.cmdDeleteResult.UseVisualStyleBackColor = True
        '
        'cmdIDCard
        '
        Me.cmdIDCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdIDCard.Location = New System.Drawing.Point(712, 526)
        Me.cmdIDCard.Name = "cmdIDCard"
        Me.cmdIDCard.Size = New System.Drawing.Size(70, 30)
        Me.cmdIDCard.TabIndex = 1046
        Me.cmdIDCard.Text = "ID Card"
        Me.cmdIDCard.UseVisualStyleBackColor = True
        '
        'cmdBulkPhoto
        '
        Me.cmdBulkPhoto.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdBulkPhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBulkPhoto.Location = New System.Drawing.Point(940, 526)
        Me.cmdBulkPhoto.Name = "cmdBulkPhoto"
        Me.cmdBulkPhoto.Size = New System.Drawing.Size(84, 30)
        Me.cmdBulkPhoto.TabIndex = 1047
        Me.cmdBulkPhoto.Text = "Bulk Photo"
        Me.cmdBulkPhoto.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label42.Location = New System.Drawing.Point(944, 417)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(71, 16)
        Me.Label42.TabIndex = 1049
        Me.Label42.Text = "Valrador Id"
        '
        'txtValradorId
        '
        Me.txtValradorId.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtValradorId.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValradorId.Location = New System.Drawing.Point(944, 440)
        Me.txtValradorId.Name = "txtValradorId"
        Me.txtValradorId.ReadOnly = True
        Me.txtValradorId.Size = New System.Drawing.Size(110, 23)
        Me.txtValradorId.TabIndex = 1048
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label43.Location = New System.Drawing.Point(944, 469)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(30, 16)
        Me.Label43.TabIndex = 1051
        Me.Label43.Text = "Pin"
        '
        'txtPin
        '
        Me.txtPin.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPin.Location = New System.Drawing.Point(944, 489)
        Me.txtPin.Name = "txtPin"
        Me.txtPin.ReadOnly = True
        Me.txtPin.Size = New System.Drawing.Size(110, 23)
        Me.txtPin.TabIndex = 1050
        '
        'frmAdmissionMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.gridView)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.txtPin)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.txtValradorId)
        Me.Controls.Add(Me.cmdBulkPhoto)
        Me.Controls.Add(Me.cmdIDCard)
        Me.Controls.Add(Me.cmdDeleteResult)
        Me.Controls.Add(Me.chkPreview)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdBulkUpdate)
        Me.Controls.Add(Me.cmdCommaRemove)
        Me.Controls.Add(Me.cmdOut2)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.cmdGrid)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.cboFather)
        Me.Controls.Add(Me.cboName)
        Me.Controls.Add(Me.cmdLast)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdPrev)
        Me.Controls.Add(Me.cmdFirst)
        Me.Controls.Add(Me.cmdPhoto)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.dtpToday)
        Me.Controls.Add(Me.lblMsg)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAdmissionMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Admission Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
