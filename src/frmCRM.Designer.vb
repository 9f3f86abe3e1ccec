<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCRM
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCRM))
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdSubmit = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.cboProduct = New System.Windows.Forms.ComboBox
        Me.txtId = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtAddress = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtPhone1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtEmailId = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtSource = New System.Windows.Forms.TextBox
        Me.dtpNextDate = New System.Windows.Forms.DateTimePicker
        Me.Label15 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtPost = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtOrganization = New System.Windows.Forms.TextBox
        Me.txtPhone2 = New System.Windows.Forms.TextBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtWhatsAppNo = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtNature = New System.Windows.Forms.TextBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.cboSoftwareUsing = New System.Windows.Forms.ComboBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.cboDemo = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.cboProspect = New System.Windows.Forms.ComboBox
        Me.Label21 = New System.Windows.Forms.Label
        Me.cboReVisit = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtCompanyName = New System.Windows.Forms.TextBox
        Me.PanelBasic = New System.Windows.Forms.Panel
        Me.txtPhone4 = New System.Windows.Forms.TextBox
        Me.Phone3 = New System.Windows.Forms.TextBox
        Me.txtWebsite = New System.Windows.Forms.TextBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.txtPincode = New System.Windows.Forms.TextBox
        Me.Label46 = New System.Windows.Forms.Label
        Me.txtDistrict = New System.Windows.Forms.TextBox
        Me.Label45 = New System.Windows.Forms.Label
        Me.txtLocality = New System.Windows.Forms.TextBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.txtSubCategory = New System.Windows.Forms.TextBox
        Me.Label43 = New System.Windows.Forms.Label
        Me.Label38 = New System.Windows.Forms.Label
        Me.Label37 = New System.Windows.Forms.Label
        Me.Label31 = New System.Windows.Forms.Label
        Me.Label30 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Label28 = New System.Windows.Forms.Label
        Me.Label27 = New System.Windows.Forms.Label
        Me.cboState = New System.Windows.Forms.ComboBox
        Me.Label40 = New System.Windows.Forms.Label
        Me.Label36 = New System.Windows.Forms.Label
        Me.Label35 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.Label32 = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.cboStage = New System.Windows.Forms.ComboBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtLastConversation = New System.Windows.Forms.TextBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.PanelProfile = New System.Windows.Forms.Panel
        Me.PanelFollowUp = New System.Windows.Forms.Panel
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtMobileNo = New System.Windows.Forms.TextBox
        Me.txtTime1 = New System.Windows.Forms.TextBox
        Me.Label48 = New System.Windows.Forms.Label
        Me.cboStageFollowUp = New System.Windows.Forms.ComboBox
        Me.dtpDated = New System.Windows.Forms.DateTimePicker
        Me.txtConversation = New System.Windows.Forms.TextBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.Label50 = New System.Windows.Forms.Label
        Me.Label51 = New System.Windows.Forms.Label
        Me.dtpNextDateFollowUp = New System.Windows.Forms.DateTimePicker
        Me.PanelGridView = New System.Windows.Forms.Panel
        Me.GridView1 = New System.Windows.Forms.DataGrid
        Me.rdoBasic = New System.Windows.Forms.RadioButton
        Me.rdoProfile = New System.Windows.Forms.RadioButton
        Me.rdoFollowUp = New System.Windows.Forms.RadioButton
        Me.rdoGridView = New System.Windows.Forms.RadioButton
        Me.PanelBasic.SuspendLayout()
        Me.PanelProfile.SuspendLayout()
        Me.PanelFollowUp.SuspendLayout()
        Me.PanelGridView.SuspendLayout()
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(159, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(63, 25)
        Me.Label1.TabIndex = 33
        Me.Label1.Text = "CRM"
        '
        'cmdSubmit
        '
        Me.cmdSubmit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSubmit.Location = New System.Drawing.Point(810, 97)
        Me.cmdSubmit.Name = "cmdSubmit"
        Me.cmdSubmit.Size = New System.Drawing.Size(115, 28)
        Me.cmdSubmit.TabIndex = 4
        Me.cmdSubmit.Text = "&Save && Next"
        Me.cmdSubmit.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(719, 14)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(58, 28)
        Me.cmdNew.TabIndex = 1
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        Me.cmdNew.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(655, 14)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(58, 28)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(402, 487)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(375, 16)
        Me.lblMsg.TabIndex = 1012
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(20, 40)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 16)
        Me.Label6.TabIndex = 36
        Me.Label6.Text = "Name"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(180, 40)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(247, 23)
        Me.txtName.TabIndex = 2
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label41.Location = New System.Drawing.Point(20, 20)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(135, 16)
        Me.Label41.TabIndex = 34
        Me.Label41.Text = "Product / Services"
        '
        'cboProduct
        '
        Me.cboProduct.DropDownHeight = 185
        Me.cboProduct.DropDownWidth = 247
        Me.cboProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProduct.FormattingEnabled = True
        Me.cboProduct.IntegralHeight = False
        Me.cboProduct.Items.AddRange(New Object() {"VeldeTra - Business", "VeldeTra - School", "VeldeTra - Hotel", "VeldeTra - Restaurant", "VeldeTra - Hospital", "VeldeTra - Pathology", "Websites", "Logo", "GST Filling", "ITR Filling", "Corporate Partner", "Support Partner", "Execlusive Store", "eOperator", "IT Consultant", "Others"})
        Me.cboProduct.Location = New System.Drawing.Point(182, 20)
        Me.cboProduct.Name = "cboProduct"
        Me.cboProduct.Size = New System.Drawing.Size(214, 24)
        Me.cboProduct.TabIndex = 3
        '
        'txtId
        '
        Me.txtId.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtId.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId.ForeColor = System.Drawing.Color.Black
        Me.txtId.Location = New System.Drawing.Point(849, 19)
        Me.txtId.Name = "txtId"
        Me.txtId.ReadOnly = True
        Me.txtId.Size = New System.Drawing.Size(156, 23)
        Me.txtId.TabIndex = 649
        Me.txtId.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(817, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(21, 16)
        Me.Label2.TabIndex = 650
        Me.Label2.Text = "Id"
        Me.Label2.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(350, 80)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(70, 16)
        Me.Label4.TabIndex = 656
        Me.Label4.Text = "Remarks"
        '
        'txtRemarks
        '
        Me.txtRemarks.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemarks.Location = New System.Drawing.Point(509, 80)
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(316, 83)
        Me.txtRemarks.TabIndex = 655
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(20, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(66, 16)
        Me.Label5.TabIndex = 658
        Me.Label5.Text = "Address"
        '
        'txtAddress
        '
        Me.txtAddress.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress.Location = New System.Drawing.Point(180, 100)
        Me.txtAddress.Name = "txtAddress"
        Me.txtAddress.Size = New System.Drawing.Size(645, 23)
        Me.txtAddress.TabIndex = 657
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(20, 250)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(83, 16)
        Me.Label7.TabIndex = 660
        Me.Label7.Text = "Mobile No."
        '
        'txtPhone1
        '
        Me.txtPhone1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPhone1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone1.Location = New System.Drawing.Point(180, 250)
        Me.txtPhone1.Name = "txtPhone1"
        Me.txtPhone1.Size = New System.Drawing.Size(120, 23)
        Me.txtPhone1.TabIndex = 659
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(435, 190)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(64, 16)
        Me.Label8.TabIndex = 662
        Me.Label8.Text = "Email Id"
        '
        'txtEmailId
        '
        Me.txtEmailId.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtEmailId.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmailId.Location = New System.Drawing.Point(578, 190)
        Me.txtEmailId.Name = "txtEmailId"
        Me.txtEmailId.Size = New System.Drawing.Size(247, 23)
        Me.txtEmailId.TabIndex = 661
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(435, 250)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(113, 16)
        Me.Label9.TabIndex = 664
        Me.Label9.Text = "Source of Lead"
        '
        'txtSource
        '
        Me.txtSource.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSource.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSource.Location = New System.Drawing.Point(578, 250)
        Me.txtSource.Name = "txtSource"
        Me.txtSource.Size = New System.Drawing.Size(247, 23)
        Me.txtSource.TabIndex = 663
        '
        'dtpNextDate
        '
        Me.dtpNextDate.CustomFormat = "dd-MMM-yyyy"
        Me.dtpNextDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpNextDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNextDate.Location = New System.Drawing.Point(183, 170)
        Me.dtpNextDate.Name = "dtpNextDate"
        Me.dtpNextDate.Size = New System.Drawing.Size(131, 23)
        Me.dtpNextDate.TabIndex = 1008
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label15.Location = New System.Drawing.Point(21, 170)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(149, 16)
        Me.Label15.TabIndex = 1007
        Me.Label15.Text = "Next Follow Up Date"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(20, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 16)
        Me.Label3.TabIndex = 1010
        Me.Label3.Text = "Category"
        '
        'cboCategory
        '
        Me.cboCategory.DropDownHeight = 185
        Me.cboCategory.DropDownWidth = 247
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.IntegralHeight = False
        Me.cboCategory.Items.AddRange(New Object() {"B2B", "B2C"})
        Me.cboCategory.Location = New System.Drawing.Point(180, 10)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(156, 24)
        Me.cboCategory.TabIndex = 1009
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label10.Location = New System.Drawing.Point(435, 40)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(39, 16)
        Me.Label10.TabIndex = 1012
        Me.Label10.Text = "Post"
        '
        'txtPost
        '
        Me.txtPost.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPost.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPost.Location = New System.Drawing.Point(578, 40)
        Me.txtPost.Name = "txtPost"
        Me.txtPost.Size = New System.Drawing.Size(247, 23)
        Me.txtPost.TabIndex = 1011
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(20, 70)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(95, 16)
        Me.Label11.TabIndex = 1014
        Me.Label11.Text = "Organization"
        '
        'txtOrganization
        '
        Me.txtOrganization.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtOrganization.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOrganization.Location = New System.Drawing.Point(180, 70)
        Me.txtOrganization.Name = "txtOrganization"
        Me.txtOrganization.Size = New System.Drawing.Size(247, 23)
        Me.txtOrganization.TabIndex = 1013
        '
        'txtPhone2
        '
        Me.txtPhone2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPhone2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone2.Location = New System.Drawing.Point(307, 250)
        Me.txtPhone2.Name = "txtPhone2"
        Me.txtPhone2.Size = New System.Drawing.Size(120, 23)
        Me.txtPhone2.TabIndex = 1015
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.Location = New System.Drawing.Point(435, 220)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(111, 16)
        Me.Label12.TabIndex = 1017
        Me.Label12.Text = "Whats App No."
        '
        'txtWhatsAppNo
        '
        Me.txtWhatsAppNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtWhatsAppNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWhatsAppNo.Location = New System.Drawing.Point(578, 220)
        Me.txtWhatsAppNo.MaxLength = 100
        Me.txtWhatsAppNo.Name = "txtWhatsAppNo"
        Me.txtWhatsAppNo.Size = New System.Drawing.Size(247, 23)
        Me.txtWhatsAppNo.TabIndex = 1016
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(435, 130)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(34, 16)
        Me.Label13.TabIndex = 1019
        Me.Label13.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(578, 130)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(247, 23)
        Me.txtCity.TabIndex = 1018
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.Location = New System.Drawing.Point(435, 160)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(44, 16)
        Me.Label16.TabIndex = 1021
        Me.Label16.Text = "State"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label17.Location = New System.Drawing.Point(435, 70)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(138, 16)
        Me.Label17.TabIndex = 1023
        Me.Label17.Text = "Nature of Business"
        '
        'txtNature
        '
        Me.txtNature.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtNature.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNature.Location = New System.Drawing.Point(578, 70)
        Me.txtNature.Name = "txtNature"
        Me.txtNature.Size = New System.Drawing.Size(247, 23)
        Me.txtNature.TabIndex = 1022
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label18.Location = New System.Drawing.Point(20, 50)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(120, 16)
        Me.Label18.TabIndex = 1025
        Me.Label18.Text = "Software Using?"
        '
        'cboSoftwareUsing
        '
        Me.cboSoftwareUsing.DropDownHeight = 185
        Me.cboSoftwareUsing.DropDownWidth = 247
        Me.cboSoftwareUsing.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSoftwareUsing.FormattingEnabled = True
        Me.cboSoftwareUsing.IntegralHeight = False
        Me.cboSoftwareUsing.Items.AddRange(New Object() {"Yes", "No", "Not Sure"})
        Me.cboSoftwareUsing.Location = New System.Drawing.Point(182, 50)
        Me.cboSoftwareUsing.Name = "cboSoftwareUsing"
        Me.cboSoftwareUsing.Size = New System.Drawing.Size(131, 24)
        Me.cboSoftwareUsing.TabIndex = 1024
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label19.Location = New System.Drawing.Point(20, 80)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(152, 16)
        Me.Label19.TabIndex = 1027
        Me.Label19.Text = "Interested for Demo?"
        '
        'cboDemo
        '
        Me.cboDemo.DropDownHeight = 185
        Me.cboDemo.DropDownWidth = 247
        Me.cboDemo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDemo.FormattingEnabled = True
        Me.cboDemo.IntegralHeight = False
        Me.cboDemo.Items.AddRange(New Object() {"Yes", "No", "Not Sure"})
        Me.cboDemo.Location = New System.Drawing.Point(182, 80)
        Me.cboDemo.Name = "cboDemo"
        Me.cboDemo.Size = New System.Drawing.Size(131, 24)
        Me.cboDemo.TabIndex = 1026
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label20.Location = New System.Drawing.Point(21, 110)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(70, 16)
        Me.Label20.TabIndex = 1029
        Me.Label20.Text = "Prospect"
        '
        'cboProspect
        '
        Me.cboProspect.DropDownHeight = 185
        Me.cboProspect.DropDownWidth = 247
        Me.cboProspect.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProspect.FormattingEnabled = True
        Me.cboProspect.IntegralHeight = False
        Me.cboProspect.Items.AddRange(New Object() {"Hot", "Warm", "Cold", "Not Sure"})
        Me.cboProspect.Location = New System.Drawing.Point(183, 110)
        Me.cboProspect.Name = "cboProspect"
        Me.cboProspect.Size = New System.Drawing.Size(131, 24)
        Me.cboProspect.TabIndex = 1028
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label21.Location = New System.Drawing.Point(21, 140)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(137, 16)
        Me.Label21.TabIndex = 1031
        Me.Label21.Text = "Need Re-Visit/Call"
        '
        'cboReVisit
        '
        Me.cboReVisit.DropDownHeight = 185
        Me.cboReVisit.DropDownWidth = 247
        Me.cboReVisit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboReVisit.FormattingEnabled = True
        Me.cboReVisit.IntegralHeight = False
        Me.cboReVisit.Items.AddRange(New Object() {"Yes", "No", "Not Sure"})
        Me.cboReVisit.Location = New System.Drawing.Point(183, 140)
        Me.cboReVisit.Name = "cboReVisit"
        Me.cboReVisit.Size = New System.Drawing.Size(131, 24)
        Me.cboReVisit.TabIndex = 1030
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(350, 50)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(153, 16)
        Me.Label22.TabIndex = 1033
        Me.Label22.Text = "Soft. Company Name"
        '
        'txtCompanyName
        '
        Me.txtCompanyName.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCompanyName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompanyName.Location = New System.Drawing.Point(509, 50)
        Me.txtCompanyName.Name = "txtCompanyName"
        Me.txtCompanyName.Size = New System.Drawing.Size(316, 23)
        Me.txtCompanyName.TabIndex = 1032
        '
        'PanelBasic
        '
        Me.PanelBasic.Controls.Add(Me.txtPhone4)
        Me.PanelBasic.Controls.Add(Me.Phone3)
        Me.PanelBasic.Controls.Add(Me.txtWebsite)
        Me.PanelBasic.Controls.Add(Me.Label47)
        Me.PanelBasic.Controls.Add(Me.txtPincode)
        Me.PanelBasic.Controls.Add(Me.Label46)
        Me.PanelBasic.Controls.Add(Me.txtDistrict)
        Me.PanelBasic.Controls.Add(Me.Label45)
        Me.PanelBasic.Controls.Add(Me.txtLocality)
        Me.PanelBasic.Controls.Add(Me.Label44)
        Me.PanelBasic.Controls.Add(Me.txtSubCategory)
        Me.PanelBasic.Controls.Add(Me.Label43)
        Me.PanelBasic.Controls.Add(Me.Label38)
        Me.PanelBasic.Controls.Add(Me.Label37)
        Me.PanelBasic.Controls.Add(Me.Label31)
        Me.PanelBasic.Controls.Add(Me.Label30)
        Me.PanelBasic.Controls.Add(Me.Label29)
        Me.PanelBasic.Controls.Add(Me.Label28)
        Me.PanelBasic.Controls.Add(Me.Label27)
        Me.PanelBasic.Controls.Add(Me.cboState)
        Me.PanelBasic.Controls.Add(Me.txtNature)
        Me.PanelBasic.Controls.Add(Me.Label17)
        Me.PanelBasic.Controls.Add(Me.Label16)
        Me.PanelBasic.Controls.Add(Me.txtCity)
        Me.PanelBasic.Controls.Add(Me.Label13)
        Me.PanelBasic.Controls.Add(Me.txtWhatsAppNo)
        Me.PanelBasic.Controls.Add(Me.Label12)
        Me.PanelBasic.Controls.Add(Me.txtPhone2)
        Me.PanelBasic.Controls.Add(Me.txtOrganization)
        Me.PanelBasic.Controls.Add(Me.Label11)
        Me.PanelBasic.Controls.Add(Me.txtPost)
        Me.PanelBasic.Controls.Add(Me.Label10)
        Me.PanelBasic.Controls.Add(Me.cboCategory)
        Me.PanelBasic.Controls.Add(Me.Label3)
        Me.PanelBasic.Controls.Add(Me.txtSource)
        Me.PanelBasic.Controls.Add(Me.Label9)
        Me.PanelBasic.Controls.Add(Me.txtEmailId)
        Me.PanelBasic.Controls.Add(Me.Label8)
        Me.PanelBasic.Controls.Add(Me.txtPhone1)
        Me.PanelBasic.Controls.Add(Me.Label7)
        Me.PanelBasic.Controls.Add(Me.txtAddress)
        Me.PanelBasic.Controls.Add(Me.Label5)
        Me.PanelBasic.Controls.Add(Me.txtName)
        Me.PanelBasic.Controls.Add(Me.Label6)
        Me.PanelBasic.Location = New System.Drawing.Point(164, 146)
        Me.PanelBasic.Name = "PanelBasic"
        Me.PanelBasic.Size = New System.Drawing.Size(844, 320)
        Me.PanelBasic.TabIndex = 47
        '
        'txtPhone4
        '
        Me.txtPhone4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPhone4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPhone4.Location = New System.Drawing.Point(307, 280)
        Me.txtPhone4.Name = "txtPhone4"
        Me.txtPhone4.Size = New System.Drawing.Size(120, 23)
        Me.txtPhone4.TabIndex = 1068
        '
        'Phone3
        '
        Me.Phone3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Phone3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Phone3.Location = New System.Drawing.Point(180, 280)
        Me.Phone3.Name = "Phone3"
        Me.Phone3.Size = New System.Drawing.Size(120, 23)
        Me.Phone3.TabIndex = 1067
        '
        'txtWebsite
        '
        Me.txtWebsite.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.Location = New System.Drawing.Point(180, 220)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(247, 23)
        Me.txtWebsite.TabIndex = 1065
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label47.Location = New System.Drawing.Point(20, 220)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(65, 16)
        Me.Label47.TabIndex = 1066
        Me.Label47.Text = "Website"
        '
        'txtPincode
        '
        Me.txtPincode.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPincode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPincode.Location = New System.Drawing.Point(180, 190)
        Me.txtPincode.MaxLength = 6
        Me.txtPincode.Name = "txtPincode"
        Me.txtPincode.Size = New System.Drawing.Size(120, 23)
        Me.txtPincode.TabIndex = 1063
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label46.Location = New System.Drawing.Point(20, 190)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(65, 16)
        Me.Label46.TabIndex = 1064
        Me.Label46.Text = "Pincode"
        '
        'txtDistrict
        '
        Me.txtDistrict.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDistrict.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDistrict.Location = New System.Drawing.Point(180, 160)
        Me.txtDistrict.Name = "txtDistrict"
        Me.txtDistrict.Size = New System.Drawing.Size(247, 23)
        Me.txtDistrict.TabIndex = 1061
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label45.Location = New System.Drawing.Point(20, 160)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(56, 16)
        Me.Label45.TabIndex = 1062
        Me.Label45.Text = "District"
        '
        'txtLocality
        '
        Me.txtLocality.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLocality.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLocality.Location = New System.Drawing.Point(180, 130)
        Me.txtLocality.Name = "txtLocality"
        Me.txtLocality.Size = New System.Drawing.Size(247, 23)
        Me.txtLocality.TabIndex = 1059
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label44.Location = New System.Drawing.Point(20, 130)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(62, 16)
        Me.Label44.TabIndex = 1060
        Me.Label44.Text = "Locality"
        '
        'txtSubCategory
        '
        Me.txtSubCategory.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSubCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubCategory.Location = New System.Drawing.Point(578, 10)
        Me.txtSubCategory.Name = "txtSubCategory"
        Me.txtSubCategory.Size = New System.Drawing.Size(247, 23)
        Me.txtSubCategory.TabIndex = 1057
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label43.Location = New System.Drawing.Point(435, 10)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(102, 16)
        Me.Label43.TabIndex = 1058
        Me.Label43.Text = "Sub Category"
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Red
        Me.Label38.Location = New System.Drawing.Point(554, 250)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(14, 16)
        Me.Label38.TabIndex = 1054
        Me.Label38.Text = "*"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Red
        Me.Label37.Location = New System.Drawing.Point(485, 160)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(14, 16)
        Me.Label37.TabIndex = 1053
        Me.Label37.Text = "*"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Red
        Me.Label31.Location = New System.Drawing.Point(101, 250)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(14, 16)
        Me.Label31.TabIndex = 1047
        Me.Label31.Text = "*"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Red
        Me.Label30.Location = New System.Drawing.Point(475, 130)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(14, 16)
        Me.Label30.TabIndex = 1046
        Me.Label30.Text = "*"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Red
        Me.Label29.Location = New System.Drawing.Point(121, 70)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(14, 16)
        Me.Label29.TabIndex = 1045
        Me.Label29.Text = "*"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Red
        Me.Label28.Location = New System.Drawing.Point(77, 40)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(14, 16)
        Me.Label28.TabIndex = 1044
        Me.Label28.Text = "*"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Red
        Me.Label27.Location = New System.Drawing.Point(92, 10)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(14, 16)
        Me.Label27.TabIndex = 1043
        Me.Label27.Text = "*"
        '
        'cboState
        '
        Me.cboState.DropDownHeight = 185
        Me.cboState.DropDownWidth = 247
        Me.cboState.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboState.FormattingEnabled = True
        Me.cboState.IntegralHeight = False
        Me.cboState.Items.AddRange(New Object() {"Andaman And Nicobar Island", "Andhra Pradesh", "Arunachal Pradesh", "Assam", "Bihar", "Chandigarh", "Chattisgarh", "Dadra And Nagar Haveli", "Daman And Diu", "Delhi", "Goa", "Gujarat", "Haryana", "Himachal Pradesh", "Jammu and Kashmir", "Jharkhand", "Karnataka", "Kerala", "Lakshwadeep", "Madhya Pradesh", "Maharashtra", "Manipur", "Meghlaya", "Mizoram", "Nagaland", "Odisha", "Puducherry", "Punjab", "Rajasthan", "Sikkim", "Tamil Nadu", "Telangana", "Tripura", "Uttar Pradesh", "Uttarakhand", "West Bengal", "Not Sure"})
        Me.cboState.Location = New System.Drawing.Point(578, 160)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(247, 24)
        Me.cboState.TabIndex = 1038
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(426, 53)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(14, 16)
        Me.Label40.TabIndex = 1056
        Me.Label40.Text = "*"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Red
        Me.Label36.Location = New System.Drawing.Point(166, 140)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(14, 16)
        Me.Label36.TabIndex = 1052
        Me.Label36.Text = "*"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Red
        Me.Label35.Location = New System.Drawing.Point(97, 110)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(14, 16)
        Me.Label35.TabIndex = 1051
        Me.Label35.Text = "*"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Red
        Me.Label33.Location = New System.Drawing.Point(141, 50)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(14, 16)
        Me.Label33.TabIndex = 1049
        Me.Label33.Text = "*"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Red
        Me.Label32.Location = New System.Drawing.Point(155, 20)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(14, 16)
        Me.Label32.TabIndex = 1048
        Me.Label32.Text = "*"
        '
        'txtTotal
        '
        Me.txtTotal.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotal.ForeColor = System.Drawing.Color.Red
        Me.txtTotal.Location = New System.Drawing.Point(183, 200)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Size = New System.Drawing.Size(131, 23)
        Me.txtTotal.TabIndex = 1041
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label26.Location = New System.Drawing.Point(20, 200)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(122, 16)
        Me.Label26.TabIndex = 1042
        Me.Label26.Text = "No. of Follow Up"
        '
        'cboStatus
        '
        Me.cboStatus.DropDownHeight = 185
        Me.cboStatus.DropDownWidth = 247
        Me.cboStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.IntegralHeight = False
        Me.cboStatus.Items.AddRange(New Object() {"Show", "Close"})
        Me.cboStatus.Location = New System.Drawing.Point(183, 260)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(131, 24)
        Me.cboStatus.TabIndex = 1039
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label25.Location = New System.Drawing.Point(20, 260)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(51, 16)
        Me.Label25.TabIndex = 1040
        Me.Label25.Text = "Status"
        '
        'cboStage
        '
        Me.cboStage.DropDownHeight = 185
        Me.cboStage.DropDownWidth = 247
        Me.cboStage.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStage.ForeColor = System.Drawing.Color.Red
        Me.cboStage.FormattingEnabled = True
        Me.cboStage.IntegralHeight = False
        Me.cboStage.Items.AddRange(New Object() {"Follow Up", "Demo", "Payment", "Purchased", "Not Interested", "Closed"})
        Me.cboStage.Location = New System.Drawing.Point(183, 230)
        Me.cboStage.Name = "cboStage"
        Me.cboStage.Size = New System.Drawing.Size(131, 24)
        Me.cboStage.TabIndex = 1036
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label24.Location = New System.Drawing.Point(20, 230)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(49, 16)
        Me.Label24.TabIndex = 1037
        Me.Label24.Text = "Stage"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label23.Location = New System.Drawing.Point(350, 170)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(132, 16)
        Me.Label23.TabIndex = 1035
        Me.Label23.Text = "Last Conversation"
        '
        'txtLastConversation
        '
        Me.txtLastConversation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLastConversation.Location = New System.Drawing.Point(509, 170)
        Me.txtLastConversation.Multiline = True
        Me.txtLastConversation.Name = "txtLastConversation"
        Me.txtLastConversation.Size = New System.Drawing.Size(316, 114)
        Me.txtLastConversation.TabIndex = 1034
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Red
        Me.Label34.Location = New System.Drawing.Point(169, 83)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(14, 16)
        Me.Label34.TabIndex = 1050
        Me.Label34.Text = "*"
        '
        'txtSearch
        '
        Me.txtSearch.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSearch.Location = New System.Drawing.Point(402, 16)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(177, 23)
        Me.txtSearch.TabIndex = 1034
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Red
        Me.Label42.Location = New System.Drawing.Point(333, 19)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(57, 16)
        Me.Label42.TabIndex = 1035
        Me.Label42.Text = "Search"
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(591, 14)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(58, 28)
        Me.cmdSearch.TabIndex = 1036
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        '
        'PanelProfile
        '
        Me.PanelProfile.Controls.Add(Me.cboProduct)
        Me.PanelProfile.Controls.Add(Me.Label41)
        Me.PanelProfile.Controls.Add(Me.Label18)
        Me.PanelProfile.Controls.Add(Me.cboSoftwareUsing)
        Me.PanelProfile.Controls.Add(Me.Label19)
        Me.PanelProfile.Controls.Add(Me.cboDemo)
        Me.PanelProfile.Controls.Add(Me.Label22)
        Me.PanelProfile.Controls.Add(Me.txtCompanyName)
        Me.PanelProfile.Controls.Add(Me.txtLastConversation)
        Me.PanelProfile.Controls.Add(Me.Label23)
        Me.PanelProfile.Controls.Add(Me.Label32)
        Me.PanelProfile.Controls.Add(Me.Label40)
        Me.PanelProfile.Controls.Add(Me.Label33)
        Me.PanelProfile.Controls.Add(Me.cboProspect)
        Me.PanelProfile.Controls.Add(Me.Label36)
        Me.PanelProfile.Controls.Add(Me.dtpNextDate)
        Me.PanelProfile.Controls.Add(Me.Label35)
        Me.PanelProfile.Controls.Add(Me.txtTotal)
        Me.PanelProfile.Controls.Add(Me.Label15)
        Me.PanelProfile.Controls.Add(Me.Label26)
        Me.PanelProfile.Controls.Add(Me.Label20)
        Me.PanelProfile.Controls.Add(Me.cboStatus)
        Me.PanelProfile.Controls.Add(Me.Label21)
        Me.PanelProfile.Controls.Add(Me.Label25)
        Me.PanelProfile.Controls.Add(Me.cboReVisit)
        Me.PanelProfile.Controls.Add(Me.txtRemarks)
        Me.PanelProfile.Controls.Add(Me.cboStage)
        Me.PanelProfile.Controls.Add(Me.Label24)
        Me.PanelProfile.Controls.Add(Me.Label4)
        Me.PanelProfile.Controls.Add(Me.Label34)
        Me.PanelProfile.Location = New System.Drawing.Point(164, 146)
        Me.PanelProfile.Name = "PanelProfile"
        Me.PanelProfile.Size = New System.Drawing.Size(844, 320)
        Me.PanelProfile.TabIndex = 1037
        Me.PanelProfile.Visible = False
        '
        'PanelFollowUp
        '
        Me.PanelFollowUp.Controls.Add(Me.Label14)
        Me.PanelFollowUp.Controls.Add(Me.txtMobileNo)
        Me.PanelFollowUp.Controls.Add(Me.txtTime1)
        Me.PanelFollowUp.Controls.Add(Me.Label48)
        Me.PanelFollowUp.Controls.Add(Me.cboStageFollowUp)
        Me.PanelFollowUp.Controls.Add(Me.dtpDated)
        Me.PanelFollowUp.Controls.Add(Me.txtConversation)
        Me.PanelFollowUp.Controls.Add(Me.Label49)
        Me.PanelFollowUp.Controls.Add(Me.Label50)
        Me.PanelFollowUp.Controls.Add(Me.Label51)
        Me.PanelFollowUp.Controls.Add(Me.dtpNextDateFollowUp)
        Me.PanelFollowUp.Location = New System.Drawing.Point(164, 146)
        Me.PanelFollowUp.Name = "PanelFollowUp"
        Me.PanelFollowUp.Size = New System.Drawing.Size(844, 320)
        Me.PanelFollowUp.TabIndex = 1038
        Me.PanelFollowUp.Visible = False
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label14.Location = New System.Drawing.Point(20, 50)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(79, 16)
        Me.Label14.TabIndex = 1017
        Me.Label14.Text = "Mobile No"
        '
        'txtMobileNo
        '
        Me.txtMobileNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtMobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo.Location = New System.Drawing.Point(128, 50)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.ReadOnly = True
        Me.txtMobileNo.Size = New System.Drawing.Size(131, 23)
        Me.txtMobileNo.TabIndex = 1016
        '
        'txtTime1
        '
        Me.txtTime1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtTime1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTime1.Location = New System.Drawing.Point(265, 20)
        Me.txtTime1.Name = "txtTime1"
        Me.txtTime1.Size = New System.Drawing.Size(98, 23)
        Me.txtTime1.TabIndex = 1015
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label48.Location = New System.Drawing.Point(20, 140)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(99, 16)
        Me.Label48.TabIndex = 1012
        Me.Label48.Text = "Conversation"
        '
        'cboStageFollowUp
        '
        Me.cboStageFollowUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStageFollowUp.ForeColor = System.Drawing.Color.Red
        Me.cboStageFollowUp.FormattingEnabled = True
        Me.cboStageFollowUp.Items.AddRange(New Object() {"Follow Up", "Demo", "Payment", "Purchased", "Not Interested", "Closed"})
        Me.cboStageFollowUp.Location = New System.Drawing.Point(128, 80)
        Me.cboStageFollowUp.Name = "cboStageFollowUp"
        Me.cboStageFollowUp.Size = New System.Drawing.Size(131, 24)
        Me.cboStageFollowUp.TabIndex = 1011
        Me.cboStageFollowUp.TabStop = False
        '
        'dtpDated
        '
        Me.dtpDated.CustomFormat = "dd-MMM-yyyy"
        Me.dtpDated.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDated.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDated.Location = New System.Drawing.Point(128, 20)
        Me.dtpDated.Name = "dtpDated"
        Me.dtpDated.Size = New System.Drawing.Size(131, 23)
        Me.dtpDated.TabIndex = 1004
        '
        'txtConversation
        '
        Me.txtConversation.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.txtConversation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtConversation.Location = New System.Drawing.Point(128, 140)
        Me.txtConversation.Multiline = True
        Me.txtConversation.Name = "txtConversation"
        Me.txtConversation.ReadOnly = True
        Me.txtConversation.Size = New System.Drawing.Size(414, 111)
        Me.txtConversation.TabIndex = 1007
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label49.Location = New System.Drawing.Point(20, 20)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(41, 16)
        Me.Label49.TabIndex = 1003
        Me.Label49.Text = "Date"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label50.Location = New System.Drawing.Point(20, 80)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(49, 16)
        Me.Label50.TabIndex = 1008
        Me.Label50.Text = "Stage"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label51.Location = New System.Drawing.Point(20, 110)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(76, 16)
        Me.Label51.TabIndex = 1005
        Me.Label51.Text = "Next Date"
        '
        'dtpNextDateFollowUp
        '
        Me.dtpNextDateFollowUp.CustomFormat = "dd-MMM-yyyy"
        Me.dtpNextDateFollowUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpNextDateFollowUp.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpNextDateFollowUp.Location = New System.Drawing.Point(128, 110)
        Me.dtpNextDateFollowUp.Name = "dtpNextDateFollowUp"
        Me.dtpNextDateFollowUp.Size = New System.Drawing.Size(131, 23)
        Me.dtpNextDateFollowUp.TabIndex = 1006
        '
        'PanelGridView
        '
        Me.PanelGridView.Controls.Add(Me.GridView1)
        Me.PanelGridView.Location = New System.Drawing.Point(164, 146)
        Me.PanelGridView.Name = "PanelGridView"
        Me.PanelGridView.Size = New System.Drawing.Size(844, 320)
        Me.PanelGridView.TabIndex = 1039
        Me.PanelGridView.Visible = False
        '
        'GridView1
        '
        Me.GridView1.BackColor = System.Drawing.SystemColors.Control
        Me.GridView1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.GridView1.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.GridView1.CaptionVisible = False
        Me.GridView1.DataMember = ""
        Me.GridView1.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.GridView1.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.GridView1.Location = New System.Drawing.Point(3, 3)
        Me.GridView1.Name = "GridView1"
        Me.GridView1.PreferredRowHeight = 30
        Me.GridView1.ReadOnly = True
        Me.GridView1.RowHeadersVisible = False
        Me.GridView1.RowHeaderWidth = 15
        Me.GridView1.Size = New System.Drawing.Size(838, 305)
        Me.GridView1.TabIndex = 523
        '
        'rdoBasic
        '
        Me.rdoBasic.AutoSize = True
        Me.rdoBasic.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBasic.ForeColor = System.Drawing.Color.Red
        Me.rdoBasic.Location = New System.Drawing.Point(165, 103)
        Me.rdoBasic.Name = "rdoBasic"
        Me.rdoBasic.Size = New System.Drawing.Size(56, 17)
        Me.rdoBasic.TabIndex = 1040
        Me.rdoBasic.TabStop = True
        Me.rdoBasic.Text = "Basic"
        Me.rdoBasic.UseVisualStyleBackColor = True
        '
        'rdoProfile
        '
        Me.rdoProfile.AutoSize = True
        Me.rdoProfile.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoProfile.ForeColor = System.Drawing.Color.Red
        Me.rdoProfile.Location = New System.Drawing.Point(330, 103)
        Me.rdoProfile.Name = "rdoProfile"
        Me.rdoProfile.Size = New System.Drawing.Size(61, 17)
        Me.rdoProfile.TabIndex = 1041
        Me.rdoProfile.TabStop = True
        Me.rdoProfile.Text = "Profile"
        Me.rdoProfile.UseVisualStyleBackColor = True
        '
        'rdoFollowUp
        '
        Me.rdoFollowUp.AutoSize = True
        Me.rdoFollowUp.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoFollowUp.ForeColor = System.Drawing.Color.Red
        Me.rdoFollowUp.Location = New System.Drawing.Point(495, 103)
        Me.rdoFollowUp.Name = "rdoFollowUp"
        Me.rdoFollowUp.Size = New System.Drawing.Size(81, 17)
        Me.rdoFollowUp.TabIndex = 1042
        Me.rdoFollowUp.TabStop = True
        Me.rdoFollowUp.Text = "Follow Up"
        Me.rdoFollowUp.UseVisualStyleBackColor = True
        '
        'rdoGridView
        '
        Me.rdoGridView.AutoSize = True
        Me.rdoGridView.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoGridView.ForeColor = System.Drawing.Color.Red
        Me.rdoGridView.Location = New System.Drawing.Point(660, 103)
        Me.rdoGridView.Name = "rdoGridView"
        Me.rdoGridView.Size = New System.Drawing.Size(79, 17)
        Me.rdoGridView.TabIndex = 1043
        Me.rdoGridView.TabStop = True
        Me.rdoGridView.Text = "Grid View"
        Me.rdoGridView.UseVisualStyleBackColor = True
        '
        'frmCRM
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.rdoGridView)
        Me.Controls.Add(Me.rdoFollowUp)
        Me.Controls.Add(Me.rdoProfile)
        Me.Controls.Add(Me.rdoBasic)
        Me.Controls.Add(Me.PanelGridView)
        Me.Controls.Add(Me.PanelFollowUp)
        Me.Controls.Add(Me.PanelProfile)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdSubmit)
        Me.Controls.Add(Me.PanelBasic)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.txtId)
        Me.Controls.Add(Me.Label2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCRM"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "CRM"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelBasic.ResumeLayout(False)
        Me.PanelBasic.PerformLayout()
        Me.PanelProfile.ResumeLayout(False)
        Me.PanelProfile.PerformLayout()
        Me.PanelFollowUp.ResumeLayout(False)
        Me.PanelFollowUp.PerformLayout()
        Me.PanelGridView.ResumeLayout(False)
        CType(Me.GridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdSubmit As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents cboProduct As System.Windows.Forms.ComboBox
    Friend WithEvents txtId As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtPhone1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtEmailId As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtSource As System.Windows.Forms.TextBox
    Friend WithEvents dtpNextDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtPost As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtOrganization As System.Windows.Forms.TextBox
    Friend WithEvents txtPhone2 As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtWhatsAppNo As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtNature As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents cboSoftwareUsing As System.Windows.Forms.ComboBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents cboDemo As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cboProspect As System.Windows.Forms.ComboBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents cboReVisit As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtCompanyName As System.Windows.Forms.TextBox
    Friend WithEvents PanelBasic As System.Windows.Forms.Panel
    Friend WithEvents cboStage As System.Windows.Forms.ComboBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents txtLastConversation As System.Windows.Forms.TextBox
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents txtLocality As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents txtSubCategory As System.Windows.Forms.TextBox
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents txtDistrict As System.Windows.Forms.TextBox
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents txtPincode As System.Windows.Forms.TextBox
    Friend WithEvents Label46 As System.Windows.Forms.Label
    Friend WithEvents txtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents txtPhone4 As System.Windows.Forms.TextBox
    Friend WithEvents Phone3 As System.Windows.Forms.TextBox
    Friend WithEvents PanelProfile As System.Windows.Forms.Panel
    Friend WithEvents PanelFollowUp As System.Windows.Forms.Panel
    Friend WithEvents txtMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents txtTime1 As System.Windows.Forms.TextBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents cboStageFollowUp As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDated As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtConversation As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents dtpNextDateFollowUp As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents PanelGridView As System.Windows.Forms.Panel
    Friend WithEvents GridView1 As System.Windows.Forms.DataGrid
    Friend WithEvents rdoBasic As System.Windows.Forms.RadioButton
    Friend WithEvents rdoProfile As System.Windows.Forms.RadioButton
    Friend WithEvents rdoFollowUp As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGridView As System.Windows.Forms.RadioButton
End Class
