<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompany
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCompany))
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.txtCompany = New System.Windows.Forms.TextBox
        Me.lblCompany = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtRNo = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtValidity = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtGSTIN = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtStateCode = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboState = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblCAEmail = New System.Windows.Forms.Label
        Me.txtCAEmail = New System.Windows.Forms.TextBox
        Me.dtpFYear2 = New System.Windows.Forms.DateTimePicker
        Me.cboStatus = New System.Windows.Forms.ComboBox
        Me.dtpFYear1 = New System.Windows.Forms.DateTimePicker
        Me.lblFYear = New System.Windows.Forms.Label
        Me.lblNature = New System.Windows.Forms.Label
        Me.lblWebsite = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.txtWebsite = New System.Windows.Forms.TextBox
        Me.lblEmail = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.lblCSTNo = New System.Windows.Forms.Label
        Me.txtCSTNo = New System.Windows.Forms.TextBox
        Me.lblTINNo = New System.Windows.Forms.Label
        Me.txtTinNo = New System.Windows.Forms.TextBox
        Me.lblDLNo = New System.Windows.Forms.Label
        Me.txtDLNo = New System.Windows.Forms.TextBox
        Me.lblMobileNo = New System.Windows.Forms.Label
        Me.txtMobileNo2 = New System.Windows.Forms.TextBox
        Me.txtMobileNo1 = New System.Windows.Forms.TextBox
        Me.lblCity = New System.Windows.Forms.Label
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.lblAddress = New System.Windows.Forms.Label
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.lblProprietor = New System.Windows.Forms.Label
        Me.txtProprietor = New System.Windows.Forms.TextBox
        Me.lblPrefix = New System.Windows.Forms.Label
        Me.txtPrefix = New System.Windows.Forms.TextBox
        Me.cboNature = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.cmdPhotoUpdate = New System.Windows.Forms.Button
        Me.cmdBrowse = New System.Windows.Forms.Button
        Me.lblPhoto = New System.Windows.Forms.Label
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.PicRefresh = New System.Windows.Forms.PictureBox
        Me.cmdUpdateControlRoom = New System.Windows.Forms.Button
        Me.cmdImageClear = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(558, 412)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(60, 29)
        Me.cmdSave.TabIndex = 100
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(624, 412)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(52, 29)
        Me.cmdExit.TabIndex = 161
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'txtCompany
        '
        Me.txtCompany.BackColor = System.Drawing.Color.White
        Me.txtCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompany.Location = New System.Drawing.Point(137, 13)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.ReadOnly = True
        Me.txtCompany.Size = New System.Drawing.Size(301, 24)
        Me.txtCompany.TabIndex = 34
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCompany.Location = New System.Drawing.Point(18, 15)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(83, 16)
        Me.lblCompany.TabIndex = 95
        Me.lblCompany.Text = "Firm Name"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtRNo)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtValidity)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtGSTIN)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.txtStateCode)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.cboState)
        Me.Panel1.Controls.Add(Me.Label6)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.lblCAEmail)
        Me.Panel1.Controls.Add(Me.txtCAEmail)
        Me.Panel1.Controls.Add(Me.dtpFYear2)
        Me.Panel1.Controls.Add(Me.cboStatus)
        Me.Panel1.Controls.Add(Me.dtpFYear1)
        Me.Panel1.Controls.Add(Me.lblFYear)
        Me.Panel1.Controls.Add(Me.lblNature)
        Me.Panel1.Controls.Add(Me.lblWebsite)
        Me.Panel1.Controls.Add(Me.lblStatus)
        Me.Panel1.Controls.Add(Me.txtWebsite)
        Me.Panel1.Controls.Add(Me.lblEmail)
        Me.Panel1.Controls.Add(Me.txtEmail)
        Me.Panel1.Controls.Add(Me.lblCSTNo)
        Me.Panel1.Controls.Add(Me.txtCSTNo)
        Me.Panel1.Controls.Add(Me.lblTINNo)
        Me.Panel1.Controls.Add(Me.txtTinNo)
        Me.Panel1.Controls.Add(Me.lblDLNo)
        Me.Panel1.Controls.Add(Me.txtDLNo)
        Me.Panel1.Controls.Add(Me.lblMobileNo)
        Me.Panel1.Controls.Add(Me.txtMobileNo2)
        Me.Panel1.Controls.Add(Me.txtMobileNo1)
        Me.Panel1.Controls.Add(Me.lblCity)
        Me.Panel1.Controls.Add(Me.txtCity)
        Me.Panel1.Controls.Add(Me.txtAddress2)
        Me.Panel1.Controls.Add(Me.lblAddress)
        Me.Panel1.Controls.Add(Me.txtAddress1)
        Me.Panel1.Controls.Add(Me.lblProprietor)
        Me.Panel1.Controls.Add(Me.txtProprietor)
        Me.Panel1.Controls.Add(Me.lblPrefix)
        Me.Panel1.Controls.Add(Me.txtPrefix)
        Me.Panel1.Controls.Add(Me.cboNature)
        Me.Panel1.Controls.Add(Me.lblCompany)
        Me.Panel1.Controls.Add(Me.txtCompany)
        Me.Panel1.Location = New System.Drawing.Point(190, 51)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(802, 355)
        Me.Panel1.TabIndex = 96
        '
        'txtRNo
        '
        Me.txtRNo.BackColor = System.Drawing.Color.White
        Me.txtRNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRNo.ForeColor = System.Drawing.Color.Red
        Me.txtRNo.Location = New System.Drawing.Point(678, 11)
        Me.txtRNo.Name = "txtRNo"
        Me.txtRNo.ReadOnly = True
        Me.txtRNo.Size = New System.Drawing.Size(120, 24)
        Me.txtRNo.TabIndex = 1226
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(451, 15)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(60, 16)
        Me.Label9.TabIndex = 1224
        Me.Label9.Text = "Validity"
        '
        'txtValidity
        '
        Me.txtValidity.BackColor = System.Drawing.Color.White
        Me.txtValidity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValidity.ForeColor = System.Drawing.Color.Red
        Me.txtValidity.Location = New System.Drawing.Point(542, 11)
        Me.txtValidity.Name = "txtValidity"
        Me.txtValidity.ReadOnly = True
        Me.txtValidity.Size = New System.Drawing.Size(121, 24)
        Me.txtValidity.TabIndex = 1225
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label8.Location = New System.Drawing.Point(451, 135)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(54, 16)
        Me.Label8.TabIndex = 1222
        Me.Label8.Text = "GSTIN"
        '
        'txtGSTIN
        '
        Me.txtGSTIN.BackColor = System.Drawing.Color.White
        Me.txtGSTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGSTIN.Location = New System.Drawing.Point(542, 133)
        Me.txtGSTIN.MaxLength = 25
        Me.txtGSTIN.Name = "txtGSTIN"
        Me.txtGSTIN.ReadOnly = True
        Me.txtGSTIN.Size = New System.Drawing.Size(256, 24)
        Me.txtGSTIN.TabIndex = 1223
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label7.Location = New System.Drawing.Point(451, 105)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(85, 16)
        Me.Label7.TabIndex = 1220
        Me.Label7.Text = "State Code"
        '
        'txtStateCode
        '
        Me.txtStateCode.BackColor = System.Drawing.Color.White
        Me.txtStateCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStateCode.Location = New System.Drawing.Point(542, 103)
        Me.txtStateCode.Name = "txtStateCode"
        Me.txtStateCode.ReadOnly = True
        Me.txtStateCode.Size = New System.Drawing.Size(256, 24)
        Me.txtStateCode.TabIndex = 1221
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Fuchsia
        Me.Label5.Location = New System.Drawing.Point(451, 75)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 16)
        Me.Label5.TabIndex = 1219
        Me.Label5.Text = "State"
        '
        'cboState
        '
        Me.cboState.BackColor = System.Drawing.Color.White
        Me.cboState.DropDownHeight = 300
        Me.cboState.DropDownWidth = 400
        Me.cboState.Enabled = False
        Me.cboState.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboState.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboState.FormattingEnabled = True
        Me.cboState.IntegralHeight = False
        Me.cboState.Items.AddRange(New Object() {"Andaman And Nicobar Island", "Andhra Pradesh (New)", "Andhra Pradesh (Old)", "Arunachal Pradesh", "Assam", "Bihar", "Chandigarh", "Chattisgarh", "Dadra And Nagar Haveli", "Daman And Diu", "Delhi", "Goa", "Gujarat", "Haryana", "Himachal Pradesh", "Jammu and Kashmir", "Jharkhand", "Karnataka", "Kerala", "Lakshwadeep", "Madhya Pradesh", "Maharashtra", "Manipur", "Meghlaya", "Mizoram", "Nagaland", "Odisha", "Puducherry", "Punjab", "Rajasthan", "Sikkim", "Tamil Nadu", "Telangana", "Tripura", "Uttar Pradesh", "Uttarakhand", "West Bengal"})
        Me.cboState.Location = New System.Drawing.Point(542, 73)
        Me.cboState.Name = "cboState"
        Me.cboState.Size = New System.Drawing.Size(256, 26)
        Me.cboState.TabIndex = 1218
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Red
        Me.Label6.Location = New System.Drawing.Point(74, 288)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(14, 16)
        Me.Label6.TabIndex = 1217
        Me.Label6.Text = "*"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Red
        Me.Label4.Location = New System.Drawing.Point(98, 168)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(14, 16)
        Me.Label4.TabIndex = 1215
        Me.Label4.Text = "*"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Red
        Me.Label3.Location = New System.Drawing.Point(53, 138)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(14, 16)
        Me.Label3.TabIndex = 1214
        Me.Label3.Text = "*"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(102, 18)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 16)
        Me.Label2.TabIndex = 1213
        Me.Label2.Text = "*"
        '
        'lblCAEmail
        '
        Me.lblCAEmail.AutoSize = True
        Me.lblCAEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCAEmail.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCAEmail.Location = New System.Drawing.Point(451, 255)
        Me.lblCAEmail.Name = "lblCAEmail"
        Me.lblCAEmail.Size = New System.Drawing.Size(71, 16)
        Me.lblCAEmail.TabIndex = 141
        Me.lblCAEmail.Text = "CA Email"
        '
        'txtCAEmail
        '
        Me.txtCAEmail.BackColor = System.Drawing.Color.White
        Me.txtCAEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCAEmail.Location = New System.Drawing.Point(542, 253)
        Me.txtCAEmail.Name = "txtCAEmail"
        Me.txtCAEmail.ReadOnly = True
        Me.txtCAEmail.Size = New System.Drawing.Size(256, 24)
        Me.txtCAEmail.TabIndex = 142
        '
        'dtpFYear2
        '
        Me.dtpFYear2.CustomFormat = "dd-MMM-yy"
        Me.dtpFYear2.Enabled = False
        Me.dtpFYear2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFYear2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFYear2.Location = New System.Drawing.Point(298, 313)
        Me.dtpFYear2.Name = "dtpFYear2"
        Me.dtpFYear2.Size = New System.Drawing.Size(141, 24)
        Me.dtpFYear2.TabIndex = 139
        Me.dtpFYear2.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'cboStatus
        '
        Me.cboStatus.BackColor = System.Drawing.Color.White
        Me.cboStatus.Enabled = False
        Me.cboStatus.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Items.AddRange(New Object() {"Show", "Hide", "Close"})
        Me.cboStatus.Location = New System.Drawing.Point(542, 285)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(256, 26)
        Me.cboStatus.TabIndex = 140
        '
        'dtpFYear1
        '
        Me.dtpFYear1.CustomFormat = "dd-MMM-yy"
        Me.dtpFYear1.Enabled = False
        Me.dtpFYear1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFYear1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFYear1.Location = New System.Drawing.Point(136, 313)
        Me.dtpFYear1.Name = "dtpFYear1"
        Me.dtpFYear1.Size = New System.Drawing.Size(156, 24)
        Me.dtpFYear1.TabIndex = 138
        Me.dtpFYear1.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'lblFYear
        '
        Me.lblFYear.AutoSize = True
        Me.lblFYear.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFYear.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblFYear.Location = New System.Drawing.Point(18, 315)
        Me.lblFYear.Name = "lblFYear"
        Me.lblFYear.Size = New System.Drawing.Size(108, 16)
        Me.lblFYear.TabIndex = 137
        Me.lblFYear.Text = "Financial Year"
        '
        'lblNature
        '
        Me.lblNature.AutoSize = True
        Me.lblNature.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNature.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblNature.Location = New System.Drawing.Point(18, 285)
        Me.lblNature.Name = "lblNature"
        Me.lblNature.Size = New System.Drawing.Size(54, 16)
        Me.lblNature.TabIndex = 133
        Me.lblNature.Text = "Nature"
        '
        'lblWebsite
        '
        Me.lblWebsite.AutoSize = True
        Me.lblWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWebsite.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblWebsite.Location = New System.Drawing.Point(451, 225)
        Me.lblWebsite.Name = "lblWebsite"
        Me.lblWebsite.Size = New System.Drawing.Size(65, 16)
        Me.lblWebsite.TabIndex = 131
        Me.lblWebsite.Text = "Website"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblStatus.Location = New System.Drawing.Point(451, 285)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(51, 16)
        Me.lblStatus.TabIndex = 135
        Me.lblStatus.Text = "Status"
        '
        'txtWebsite
        '
        Me.txtWebsite.BackColor = System.Drawing.Color.White
        Me.txtWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.Location = New System.Drawing.Point(542, 223)
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.ReadOnly = True
        Me.txtWebsite.Size = New System.Drawing.Size(256, 24)
        Me.txtWebsite.TabIndex = 132
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblEmail.Location = New System.Drawing.Point(18, 255)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(52, 16)
        Me.lblEmail.TabIndex = 129
        Me.lblEmail.Text = "E-Mail"
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.White
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(137, 253)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.ReadOnly = True
        Me.txtEmail.Size = New System.Drawing.Size(301, 24)
        Me.txtEmail.TabIndex = 130
        '
        'lblCSTNo
        '
        Me.lblCSTNo.AutoSize = True
        Me.lblCSTNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCSTNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCSTNo.Location = New System.Drawing.Point(451, 197)
        Me.lblCSTNo.Name = "lblCSTNo"
        Me.lblCSTNo.Size = New System.Drawing.Size(62, 16)
        Me.lblCSTNo.TabIndex = 125
        Me.lblCSTNo.Text = "CST No"
        '
        'txtCSTNo
        '
        Me.txtCSTNo.BackColor = System.Drawing.Color.White
        Me.txtCSTNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSTNo.Location = New System.Drawing.Point(542, 193)
        Me.txtCSTNo.Name = "txtCSTNo"
        Me.txtCSTNo.ReadOnly = True
        Me.txtCSTNo.Size = New System.Drawing.Size(256, 24)
        Me.txtCSTNo.TabIndex = 126
        '
        'lblTINNo
        '
        Me.lblTINNo.AutoSize = True
        Me.lblTINNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTINNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblTINNo.Location = New System.Drawing.Point(18, 225)
        Me.lblTINNo.Name = "lblTINNo"
        Me.lblTINNo.Size = New System.Drawing.Size(57, 16)
        Me.lblTINNo.TabIndex = 123
        Me.lblTINNo.Text = "TIN No"
        '
        'txtTinNo
        '
        Me.txtTinNo.BackColor = System.Drawing.Color.White
        Me.txtTinNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTinNo.Location = New System.Drawing.Point(137, 223)
        Me.txtTinNo.Name = "txtTinNo"
        Me.txtTinNo.ReadOnly = True
        Me.txtTinNo.Size = New System.Drawing.Size(301, 24)
        Me.txtTinNo.TabIndex = 124
        '
        'lblDLNo
        '
        Me.lblDLNo.AutoSize = True
        Me.lblDLNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDLNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDLNo.Location = New System.Drawing.Point(451, 165)
        Me.lblDLNo.Name = "lblDLNo"
        Me.lblDLNo.Size = New System.Drawing.Size(51, 16)
        Me.lblDLNo.TabIndex = 121
        Me.lblDLNo.Text = "DL No"
        '
        'txtDLNo
        '
        Me.txtDLNo.BackColor = System.Drawing.Color.White
        Me.txtDLNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLNo.Location = New System.Drawing.Point(542, 163)
        Me.txtDLNo.Name = "txtDLNo"
        Me.txtDLNo.ReadOnly = True
        Me.txtDLNo.Size = New System.Drawing.Size(256, 24)
        Me.txtDLNo.TabIndex = 122
        '
        'lblMobileNo
        '
        Me.lblMobileNo.AutoSize = True
        Me.lblMobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobileNo.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblMobileNo.Location = New System.Drawing.Point(18, 165)
        Me.lblMobileNo.Name = "lblMobileNo"
        Me.lblMobileNo.Size = New System.Drawing.Size(79, 16)
        Me.lblMobileNo.TabIndex = 119
        Me.lblMobileNo.Text = "Mobile No"
        '
        'txtMobileNo2
        '
        Me.txtMobileNo2.BackColor = System.Drawing.Color.White
        Me.txtMobileNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo2.Location = New System.Drawing.Point(137, 193)
        Me.txtMobileNo2.Name = "txtMobileNo2"
        Me.txtMobileNo2.ReadOnly = True
        Me.txtMobileNo2.Size = New System.Drawing.Size(301, 24)
        Me.txtMobileNo2.TabIndex = 120
        '
        'txtMobileNo1
        '
        Me.txtMobileNo1.BackColor = System.Drawing.Color.White
        Me.txtMobileNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo1.Location = New System.Drawing.Point(137, 163)
        Me.txtMobileNo1.Name = "txtMobileNo1"
        Me.txtMobileNo1.ReadOnly = True
        Me.txtMobileNo1.Size = New System.Drawing.Size(301, 24)
        Me.txtMobileNo1.TabIndex = 118
        '
        'lblCity
        '
        Me.lblCity.AutoSize = True
        Me.lblCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCity.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCity.Location = New System.Drawing.Point(18, 135)
        Me.lblCity.Name = "lblCity"
        Me.lblCity.Size = New System.Drawing.Size(34, 16)
        Me.lblCity.TabIndex = 109
        Me.lblCity.Text = "City"
        '
        'txtCity
        '
        Me.txtCity.BackColor = System.Drawing.Color.White
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(137, 133)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.ReadOnly = True
        Me.txtCity.Size = New System.Drawing.Size(301, 24)
        Me.txtCity.TabIndex = 110
        '
        'txtAddress2
        '
        Me.txtAddress2.BackColor = System.Drawing.Color.White
        Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(137, 103)
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.ReadOnly = True
        Me.txtAddress2.Size = New System.Drawing.Size(301, 24)
        Me.txtAddress2.TabIndex = 108
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAddress.Location = New System.Drawing.Point(18, 75)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(66, 16)
        Me.lblAddress.TabIndex = 106
        Me.lblAddress.Text = "Address"
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.Color.White
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(137, 73)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.ReadOnly = True
        Me.txtAddress1.Size = New System.Drawing.Size(301, 24)
        Me.txtAddress1.TabIndex = 107
        '
        'lblProprietor
        '
        Me.lblProprietor.AutoSize = True
        Me.lblProprietor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProprietor.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblProprietor.Location = New System.Drawing.Point(18, 45)
        Me.lblProprietor.Name = "lblProprietor"
        Me.lblProprietor.Size = New System.Drawing.Size(77, 16)
        Me.lblProprietor.TabIndex = 102
        Me.lblProprietor.Text = "Proprietor"
        '
        'txtProprietor
        '
        Me.txtProprietor.BackColor = System.Drawing.Color.White
        Me.txtProprietor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProprietor.Location = New System.Drawing.Point(137, 43)
        Me.txtProprietor.Name = "txtProprietor"
        Me.txtProprietor.ReadOnly = True
        Me.txtProprietor.Size = New System.Drawing.Size(301, 24)
        Me.txtProprietor.TabIndex = 103
        '
        'lblPrefix
        '
        Me.lblPrefix.AutoSize = True
        Me.lblPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrefix.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPrefix.Location = New System.Drawing.Point(451, 45)
        Me.lblPrefix.Name = "lblPrefix"
        Me.lblPrefix.Size = New System.Drawing.Size(47, 16)
        Me.lblPrefix.TabIndex = 100
        Me.lblPrefix.Text = "Prefix"
        '
        'txtPrefix
        '
        Me.txtPrefix.BackColor = System.Drawing.Color.White
        Me.txtPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefix.Location = New System.Drawing.Point(542, 41)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.ReadOnly = True
        Me.txtPrefix.Size = New System.Drawing.Size(256, 24)
        Me.txtPrefix.TabIndex = 101
        '
        'cboNature
        '
        Me.cboNature.BackColor = System.Drawing.Color.White
        Me.cboNature.DropDownHeight = 300
        Me.cboNature.DropDownWidth = 400
        Me.cboNature.Enabled = False
        Me.cboNature.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboNature.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboNature.FormattingEnabled = True
        Me.cboNature.IntegralHeight = False
        Me.cboNature.Items.AddRange(New Object() {"Automobiles Sales", "Automobiles Spares", "Computer Shop Retail", "Computer Shop Wholesale / Distributor", "Electronics Retail", "Electronics Wholesale / Distributor", "Electric Retail", "Electric Wholesale / Distributor", "Fertiliser", "FMCG Retail", "FMCG Wholesale / Distributor", "Footwear Retail", "Footwear Wholesale / Distributor", "Garments Retail", "Garments Wholesale / Distributor", "Hardware Retail", "Hardware Wholesale / Distributor", "Jewelry Retail", "Jewelry Wholesale / Distributor", "Medicine Retail", "Medicine Wholesale / Distributor", "Mines", "Mobile Shop Retail", "Mobile Shop Wholesale / Distributor", "Packaging Industries", "Rice Meal", "Sanitary Retail", "Sanitary Wholesale / Distributor", "Service Industry", "Stone Chips", "Textile Retail", "Textile Wholesale / Distributor", "Watch Retail", "Water Treatment Plant", "Others"})
        Me.cboNature.Location = New System.Drawing.Point(136, 283)
        Me.cboNature.Name = "cboNature"
        Me.cboNature.Size = New System.Drawing.Size(302, 26)
        Me.cboNature.TabIndex = 115
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(163, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(122, 29)
        Me.Label1.TabIndex = 94
        Me.Label1.Text = "Company"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(990, 5)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2, 10)
        Me.Panel3.TabIndex = 1205
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(492, 412)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(60, 29)
        Me.cmdUpdate.TabIndex = 1206
        Me.cmdUpdate.Text = "&Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Yellow
        Me.PictureBox1.Location = New System.Drawing.Point(846, 3)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(36, 25)
        Me.PictureBox1.TabIndex = 1207
        Me.PictureBox1.TabStop = False
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(401, 479)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(375, 16)
        Me.lblMsg.TabIndex = 1208
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdPhotoUpdate
        '
        Me.cmdPhotoUpdate.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPhotoUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPhotoUpdate.Location = New System.Drawing.Point(75, 117)
        Me.cmdPhotoUpdate.Name = "cmdPhotoUpdate"
        Me.cmdPhotoUpdate.Size = New System.Drawing.Size(100, 25)
        Me.cmdPhotoUpdate.TabIndex = 1211
        Me.cmdPhotoUpdate.Text = "Image Update"
        Me.cmdPhotoUpdate.UseVisualStyleBackColor = True
        Me.cmdPhotoUpdate.Visible = False
        '
        'cmdBrowse
        '
        Me.cmdBrowse.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdBrowse.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdBrowse.Location = New System.Drawing.Point(459, 17)
        Me.cmdBrowse.Name = "cmdBrowse"
        Me.cmdBrowse.Size = New System.Drawing.Size(70, 25)
        Me.cmdBrowse.TabIndex = 1210
        Me.cmdBrowse.Text = "Browse"
        Me.cmdBrowse.UseVisualStyleBackColor = True
        '
        'lblPhoto
        '
        Me.lblPhoto.AutoSize = True
        Me.lblPhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPhoto.ForeColor = System.Drawing.Color.Red
        Me.lblPhoto.Location = New System.Drawing.Point(627, 19)
        Me.lblPhoto.Name = "lblPhoto"
        Me.lblPhoto.Size = New System.Drawing.Size(48, 16)
        Me.lblPhoto.TabIndex = 1212
        Me.lblPhoto.Text = "Photo"
        '
        'cboType
        '
        Me.cboType.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Logo", "Signature1", "Signature2", "Background"})
        Me.cboType.Location = New System.Drawing.Point(327, 19)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(115, 21)
        Me.cboType.TabIndex = 1209
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'PicRefresh
        '
        Me.PicRefresh.BackColor = System.Drawing.Color.Green
        Me.PicRefresh.Location = New System.Drawing.Point(888, 3)
        Me.PicRefresh.Name = "PicRefresh"
        Me.PicRefresh.Size = New System.Drawing.Size(36, 25)
        Me.PicRefresh.TabIndex = 1213
        Me.PicRefresh.TabStop = False
        '
        'cmdUpdateControlRoom
        '
        Me.cmdUpdateControlRoom.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdateControlRoom.Location = New System.Drawing.Point(829, 412)
        Me.cmdUpdateControlRoom.Name = "cmdUpdateControlRoom"
        Me.cmdUpdateControlRoom.Size = New System.Drawing.Size(163, 29)
        Me.cmdUpdateControlRoom.TabIndex = 1207
        Me.cmdUpdateControlRoom.Text = "Control Room Update"
        Me.cmdUpdateControlRoom.UseVisualStyleBackColor = True
        '
        'cmdImageClear
        '
        Me.cmdImageClear.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdImageClear.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImageClear.Location = New System.Drawing.Point(535, 17)
        Me.cmdImageClear.Name = "cmdImageClear"
        Me.cmdImageClear.Size = New System.Drawing.Size(86, 25)
        Me.cmdImageClear.TabIndex = 1214
        Me.cmdImageClear.Text = "Image Clear"
        Me.cmdImageClear.UseVisualStyleBackColor = True
        '
        'frmCompany
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.cmdImageClear)
        Me.Controls.Add(Me.cmdUpdateControlRoom)
        Me.Controls.Add(Me.PicRefresh)
        Me.Controls.Add(Me.cmdPhotoUpdate)
        Me.Controls.Add(Me.cmdBrowse)
        Me.Controls.Add(Me.lblPhoto)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmCompany"
        Me.Text = "Company"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents txtCompany As System.Windows.Forms.TextBox
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents cboNature As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblPrefix As System.Windows.Forms.Label
    Friend WithEvents txtPrefix As System.Windows.Forms.TextBox
    Friend WithEvents lblProprietor As System.Windows.Forms.Label
    Friend WithEvents txtProprietor As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCity As System.Windows.Forms.Label
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents lblMobileNo As System.Windows.Forms.Label
    Friend WithEvents txtMobileNo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMobileNo1 As System.Windows.Forms.TextBox
    Friend WithEvents lblCSTNo As System.Windows.Forms.Label
    Friend WithEvents txtCSTNo As System.Windows.Forms.TextBox
    Friend WithEvents lblTINNo As System.Windows.Forms.Label
    Friend WithEvents txtTinNo As System.Windows.Forms.TextBox
    Friend WithEvents lblDLNo As System.Windows.Forms.Label
    Friend WithEvents txtDLNo As System.Windows.Forms.TextBox
    Friend WithEvents lblWebsite As System.Windows.Forms.Label
    Friend WithEvents txtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblFYear As System.Windows.Forms.Label
    Friend WithEvents lblNature As System.Windows.Forms.Label
    Friend WithEvents dtpFYear2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFYear1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
    Friend WithEvents cmdPhotoUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdBrowse As System.Windows.Forms.Button
    Friend WithEvents lblPhoto As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents PicRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents lblCAEmail As System.Windows.Forms.Label
    Friend WithEvents txtCAEmail As System.Windows.Forms.TextBox
    Friend WithEvents cmdUpdateControlRoom As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtGSTIN As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtStateCode As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboState As System.Windows.Forms.ComboBox
    Friend WithEvents cmdImageClear As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtValidity As System.Windows.Forms.TextBox
    Friend WithEvents txtRNo As System.Windows.Forms.TextBox
End Class
