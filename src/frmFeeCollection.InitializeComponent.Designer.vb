Partial Class frmFeeCollection
    Inherits System.Windows.Forms.Form

    ' InitializeComponent of frmFeeCollection: creates each control the form declares and places it;
    ' the handlers join through their Handles clauses.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.gridView = New System.Windows.Forms.DataGrid
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtEntryNo = New System.Windows.Forms.TextBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpDated = New System.Windows.Forms.DateTimePicker
        Me.Label30 = New System.Windows.Forms.Label
        Me.txtSl1 = New System.Windows.Forms.TextBox
        Me.txtSl2 = New System.Windows.Forms.TextBox
        Me.rdoNewAdmission = New System.Windows.Forms.RadioButton
        Me.rdoOldStudent = New System.Windows.Forms.RadioButton
        Me.Label20 = New System.Windows.Forms.Label
        Me.txtSearch = New System.Windows.Forms.TextBox
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtAdmNo = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboName = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboFather = New System.Windows.Forms.ComboBox
        Me.cmdPhoto = New System.Windows.Forms.Button
        Me.PictureBox11 = New System.Windows.Forms.PictureBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.txtClass = New System.Windows.Forms.TextBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtSection = New System.Windows.Forms.TextBox
        Me.txtRoll = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.Label35 = New System.Windows.Forms.Label
        Me.txtPaidStatus = New System.Windows.Forms.TextBox
        Me.dtpToday = New System.Windows.Forms.DateTimePicker
        Me.Label28 = New System.Windows.Forms.Label
        Me.cboM1 = New System.Windows.Forms.ComboBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.cboM2 = New System.Windows.Forms.ComboBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.cboPrev = New System.Windows.Forms.ComboBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.cboAnnual = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.cboEx1 = New System.Windows.Forms.ComboBox
        Me.cboEx2 = New System.Windows.Forms.ComboBox
        Me.cboEx3 = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblHead01 = New System.Windows.Forms.Label
        Me.txtHead01 = New System.Windows.Forms.TextBox
        Me.chkHead01 = New System.Windows.Forms.CheckBox
        Me.lblPM01 = New System.Windows.Forms.Label
        Me.lblHead02 = New System.Windows.Forms.Label
        Me.txtHead02 = New System.Windows.Forms.TextBox
        Me.chkHead02 = New System.Windows.Forms.CheckBox
        Me.lblPM02 = New System.Windows.Forms.Label
        Me.lblHead03 = New System.Windows.Forms.Label
        Me.txtHead03 = New System.Windows.Forms.TextBox
        Me.chkHead03 = New System.Windows.Forms.CheckBox
        Me.lblPM03 = New System.Windows.Forms.Label
        Me.lblHead04 = New System.Windows.Forms.Label
        Me.txtHead04 = New System.Windows.Forms.TextBox
        Me.chkHead04 = New System.Windows.Forms.CheckBox
        Me.lblPM04 = New System.Windows.Forms.Label
        Me.lblHead05 = New System.Windows.Forms.Label
        Me.txtHead05 = New System.Windows.Forms.TextBox
        Me.chkHead05 = New System.Windows.Forms.CheckBox
        Me.lblPM05 = New System.Windows.Forms.Label
        Me.lblHead06 = New System.Windows.Forms.Label
        Me.txtHead06 = New System.Windows.Forms.TextBox
        Me.chkHead06 = New System.Windows.Forms.CheckBox
        Me.lblPM06 = New System.Windows.Forms.Label
        Me.lblHead07 = New System.Windows.Forms.Label
        Me.txtHead07 = New System.Windows.Forms.TextBox
        Me.chkHead07 = New System.Windows.Forms.CheckBox
        Me.lblPM07 = New System.Windows.Forms.Label
        Me.lblHead08 = New System.Windows.Forms.Label
        Me.txtHead08 = New System.Windows.Forms.TextBox
        Me.chkHead08 = New System.Windows.Forms.CheckBox
        Me.lblPM08 = New System.Windows.Forms.Label
        Me.lblHead09 = New System.Windows.Forms.Label
        Me.txtHead09 = New System.Windows.Forms.TextBox
        Me.chkHead09 = New System.Windows.Forms.CheckBox
        Me.lblPM09 = New System.Windows.Forms.Label
        Me.lblHead10 = New System.Windows.Forms.Label
        Me.txtHead10 = New System.Windows.Forms.TextBox
        Me.chkHead10 = New System.Windows.Forms.CheckBox
        Me.lblPM10 = New System.Windows.Forms.Label
        Me.lblHead11 = New System.Windows.Forms.Label
        Me.txtHead11 = New System.Windows.Forms.TextBox
        Me.chkHead11 = New System.Windows.Forms.CheckBox
        Me.lblPM11 = New System.Windows.Forms.Label
        Me.lblHead12 = New System.Windows.Forms.Label
        Me.txtHead12 = New System.Windows.Forms.TextBox
        Me.chkHead12 = New System.Windows.Forms.CheckBox
        Me.lblPM12 = New System.Windows.Forms.Label
        Me.lblHead13 = New System.Windows.Forms.Label
        Me.txtHead13 = New System.Windows.Forms.TextBox
        Me.chkHead13 = New System.Windows.Forms.CheckBox
        Me.lblPM13 = New System.Windows.Forms.Label
        Me.lblHead14 = New System.Windows.Forms.Label
        Me.txtHead14 = New System.Windows.Forms.TextBox
        Me.chkHead14 = New System.Windows.Forms.CheckBox
        Me.lblPM14 = New System.Windows.Forms.Label
        Me.lblHead15 = New System.Windows.Forms.Label
        Me.txtHead15 = New System.Windows.Forms.TextBox
        Me.chkHead15 = New System.Windows.Forms.CheckBox
        Me.lblPM15 = New System.Windows.Forms.Label
        Me.lblHead16 = New System.Windows.Forms.Label
        Me.txtHead16 = New System.Windows.Forms.TextBox
        Me.chkHead16 = New System.Windows.Forms.CheckBox
        Me.lblPM16 = New System.Windows.Forms.Label
        Me.lblHead17 = New System.Windows.Forms.Label
        Me.txtHead17 = New System.Windows.Forms.TextBox
        Me.chkHead17 = New System.Windows.Forms.CheckBox
        Me.lblPM17 = New System.Windows.Forms.Label
        Me.lblHead18 = New System.Windows.Forms.Label
        Me.txtHead18 = New System.Windows.Forms.TextBox
        Me.chkHead18 = New System.Windows.Forms.CheckBox
        Me.lblPM18 = New System.Windows.Forms.Label
        Me.lblHead19 = New System.Windows.Forms.Label
        Me.txtHead19 = New System.Windows.Forms.TextBox
        Me.chkHead19 = New System.Windows.Forms.CheckBox
        Me.lblPM19 = New System.Windows.Forms.Label
        Me.lblHead20 = New System.Windows.Forms.Label
        Me.txtHead20 = New System.Windows.Forms.TextBox
        Me.chkHead20 = New System.Windows.Forms.CheckBox
        Me.lblPM20 = New System.Windows.Forms.Label
        Me.lblHead21 = New System.Windows.Forms.Label
        Me.txtHead21 = New System.Windows.Forms.TextBox
        Me.chkHead21 = New System.Windows.Forms.CheckBox
        Me.lblPM21 = New System.Windows.Forms.Label
        Me.lblHead22 = New System.Windows.Forms.Label
        Me.txtHead22 = New System.Windows.Forms.TextBox
        Me.chkHead22 = New System.Windows.Forms.CheckBox
        Me.lblPM22 = New System.Windows.Forms.Label
        Me.lblHead23 = New System.Windows.Forms.Label
        Me.txtHead23 = New System.Windows.Forms.TextBox
        Me.chkHead23 = New System.Windows.Forms.CheckBox
        Me.lblPM23 = New System.Windows.Forms.Label
        Me.lblHead24 = New System.Windows.Forms.Label
        Me.txtHead24 = New System.Windows.Forms.TextBox
        Me.chkHead24 = New System.Windows.Forms.CheckBox
        Me.lblPM24 = New System.Windows.Forms.Label
        Me.lblHead25 = New System.Windows.Forms.Label
        Me.txtHead25 = New System.Windows.Forms.TextBox
        Me.chkHead25 = New System.Windows.Forms.CheckBox
        Me.lblPM25 = New System.Windows.Forms.Label
        Me.lblHead26 = New System.Windows.Forms.Label
        Me.txtHead26 = New System.Windows.Forms.TextBox
        Me.chkHead26 = New System.Windows.Forms.CheckBox
        Me.lblPM26 = New System.Windows.Forms.Label
        Me.lblHead27 = New System.Windows.Forms.Label
        Me.txtHead27 = New System.Windows.Forms.TextBox
        Me.chkHead27 = New System.Windows.Forms.CheckBox
        Me.lblPM27 = New System.Windows.Forms.Label
        Me.lblHead28 = New System.Windows.Forms.Label
        Me.txtHead28 = New System.Windows.Forms.TextBox
        Me.chkHead28 = New System.Windows.Forms.CheckBox
        Me.lblPM28 = New System.Windows.Forms.Label
        Me.lblHead29 = New System.Windows.Forms.Label
        Me.txtHead29 = New System.Windows.Forms.TextBox
        Me.chkHead29 = New System.Windows.Forms.CheckBox
        Me.lblPM29 = New System.Windows.Forms.Label
        Me.lblHead30 = New System.Windows.Forms.Label
        Me.txtHead30 = New System.Windows.Forms.TextBox
        Me.chkHead30 = New System.Windows.Forms.CheckBox
        Me.lblPM30 = New System.Windows.Forms.Label
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtPrevious = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtBackPay = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtPrevDues = New System.Windows.Forms.TextBox
        Me.lblFeeMiscDues = New System.Windows.Forms.Label
        Me.txtFeeMiscDues = New System.Windows.Forms.TextBox
        Me.txtServiceCharge = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtTotal = New System.Windows.Forms.TextBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.txtPaidAmount = New System.Windows.Forms.TextBox
        Me.CheckBox1 = New System.Windows.Forms.CheckBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.txtDuesAmount = New System.Windows.Forms.TextBox
        Me.chkPreview = New System.Windows.Forms.CheckBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdGrid = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdOut = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cboUpdate = New System.Windows.Forms.ComboBox
        Me.cmdFirst = New System.Windows.Forms.Button
        Me.cmdPrev = New System.Windows.Forms.Button
        Me.cmdNext = New System.Windows.Forms.Button
        Me.cmdLast = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridView
        '
        Me.gridView.CaptionVisible = False
        Me.gridView.DataMember = ""
        Me.gridView.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridView.ReadOnly = True
        Me.gridView.RowHeadersVisible = False
        Me.gridView.Visible = False
        Me.gridView.Location = New System.Drawing.Point(10, 40)
        Me.gridView.Name = "gridView"
        Me.gridView.Size = New System.Drawing.Size(990, 520)
        Me.gridView.TabIndex = 0
        '
        'cmdClose
        '
        Me.cmdClose.Visible = False
        Me.cmdClose.Location = New System.Drawing.Point(460, 565)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(80, 30)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "&Close"
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(10, 13)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(65, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Entry No"
        '
        'txtEntryNo
        '
        Me.txtEntryNo.ReadOnly = True
        Me.txtEntryNo.Location = New System.Drawing.Point(80, 10)
        Me.txtEntryNo.Name = "txtEntryNo"
        Me.txtEntryNo.Size = New System.Drawing.Size(80, 20)
        Me.txtEntryNo.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(170, 13)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(40, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Date"
        '
        'dtpDated
        '
        Me.dtpDated.CustomFormat = "dd-MMM-yy"
        Me.dtpDated.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDated.Location = New System.Drawing.Point(215, 10)
        Me.dtpDated.Name = "dtpDated"
        Me.dtpDated.Size = New System.Drawing.Size(105, 20)
        Me.dtpDated.TabIndex = 5
        '
        'Label30
        '
        Me.Label30.Location = New System.Drawing.Point(330, 13)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(45, 18)
        Me.Label30.TabIndex = 6
        Me.Label30.Text = "Sl No"
        '
        'txtSl1
        '
        Me.txtSl1.Location = New System.Drawing.Point(375, 10)
        Me.txtSl1.Name = "txtSl1"
        Me.txtSl1.Size = New System.Drawing.Size(50, 20)
        Me.txtSl1.TabIndex = 7
        '
        'txtSl2
        '
        Me.txtSl2.Location = New System.Drawing.Point(430, 10)
        Me.txtSl2.Name = "txtSl2"
        Me.txtSl2.Size = New System.Drawing.Size(50, 20)
        Me.txtSl2.TabIndex = 8
        '
        'rdoNewAdmission
        '
        Me.rdoNewAdmission.Location = New System.Drawing.Point(500, 10)
        Me.rdoNewAdmission.Name = "rdoNewAdmission"
        Me.rdoNewAdmission.Size = New System.Drawing.Size(110, 20)
        Me.rdoNewAdmission.TabIndex = 9
        Me.rdoNewAdmission.Text = "New Admission"
        '
        'rdoOldStudent
        '
        Me.rdoOldStudent.Checked = True
        Me.rdoOldStudent.Location = New System.Drawing.Point(615, 10)
        Me.rdoOldStudent.Name = "rdoOldStudent"
        Me.rdoOldStudent.Size = New System.Drawing.Size(110, 20)
        Me.rdoOldStudent.TabIndex = 10
        Me.rdoOldStudent.Text = "Old Student"
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(740, 13)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(45, 18)
        Me.Label20.TabIndex = 11
        Me.Label20.Text = "Search"
        '
        'txtSearch
        '
        Me.txtSearch.Location = New System.Drawing.Point(790, 10)
        Me.txtSearch.Name = "txtSearch"
        Me.txtSearch.Size = New System.Drawing.Size(90, 20)
        Me.txtSearch.TabIndex = 12
        '
        'cmdSearch
        '
        Me.cmdSearch.Location = New System.Drawing.Point(885, 8)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(60, 24)
        Me.cmdSearch.TabIndex = 13
        Me.cmdSearch.Text = "&Search"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(10, 43)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 18)
        Me.Label1.TabIndex = 14
        Me.Label1.Text = "Adm No"
        '
        'txtAdmNo
        '
        Me.txtAdmNo.Location = New System.Drawing.Point(80, 40)
        Me.txtAdmNo.Name = "txtAdmNo"
        Me.txtAdmNo.Size = New System.Drawing.Size(80, 20)
        Me.txtAdmNo.TabIndex = 15
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(170, 43)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(40, 18)
        Me.Label4.TabIndex = 16
        Me.Label4.Text = "Name"
        '
        'cboName
        '
        Me.cboName.Location = New System.Drawing.Point(215, 40)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(200, 21)
        Me.cboName.TabIndex = 17
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(425, 43)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(50, 18)
        Me.Label9.TabIndex = 18
        Me.Label9.Text = "Father"
        '
        'cboFather
        '
        Me.cboFather.Location = New System.Drawing.Point(480, 40)
        Me.cboFather.Name = "cboFather"
        Me.cboFather.Size = New System.Drawing.Size(200, 21)
        Me.cboFather.TabIndex = 19
        '
        'cmdPhoto
        '
        Me.cmdPhoto.Location = New System.Drawing.Point(690, 38)
        Me.cmdPhoto.Name = "cmdPhoto"
        Me.cmdPhoto.Size = New System.Drawing.Size(60, 24)
        Me.cmdPhoto.TabIndex = 20
        Me.cmdPhoto.Text = "P&hoto"
        '
        'PictureBox11
        '
        Me.PictureBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.Location = New System.Drawing.Point(890, 40)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(100, 85)
        Me.PictureBox11.TabIndex = 21
        '
        'Label10
        '
        Me.Label10.Location = New System.Drawing.Point(10, 73)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(65, 18)
        Me.Label10.TabIndex = 22
        Me.Label10.Text = "Class"
        '
        'txtClass
        '
        Me.txtClass.ReadOnly = True
        Me.txtClass.Location = New System.Drawing.Point(80, 70)
        Me.txtClass.Name = "txtClass"
        Me.txtClass.Size = New System.Drawing.Size(80, 20)
        Me.txtClass.TabIndex = 23
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(170, 73)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(40, 18)
        Me.Label11.TabIndex = 24
        Me.Label11.Text = "Sec/Roll"
        '
        'txtSection
        '
        Me.txtSection.ReadOnly = True
        Me.txtSection.Location = New System.Drawing.Point(215, 70)
        Me.txtSection.Name = "txtSection"
        Me.txtSection.Size = New System.Drawing.Size(50, 20)
        Me.txtSection.TabIndex = 25
        '
        'txtRoll
        '
        Me.txtRoll.ReadOnly = True
        Me.txtRoll.Location = New System.Drawing.Point(270, 70)
        Me.txtRoll.Name = "txtRoll"
        Me.txtRoll.Size = New System.Drawing.Size(50, 20)
        Me.txtRoll.TabIndex = 26
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(330, 73)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 18)
        Me.Label8.TabIndex = 27
        Me.Label8.Text = "Category"
        '
        'cboCategory
        '
        Me.cboCategory.Items.AddRange(New Object() {"New Admission", "Old Admission"})
        Me.cboCategory.Location = New System.Drawing.Point(395, 70)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(130, 21)
        Me.cboCategory.TabIndex = 28
        '
        'Label35
        '
        Me.Label35.Location = New System.Drawing.Point(535, 73)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(70, 18)
        Me.Label35.TabIndex = 29
        Me.Label35.Text = "Paid Status"
        '
        'txtPaidStatus
        '
        Me.txtPaidStatus.ReadOnly = True
        Me.txtPaidStatus.Location = New System.Drawing.Point(610, 70)
        Me.txtPaidStatus.Name = "txtPaidStatus"
        Me.txtPaidStatus.Size = New System.Drawing.Size(40, 20)
        Me.txtPaidStatus.TabIndex = 30
        '
        'dtpToday
        '
        Me.dtpToday.CustomFormat = "dd-MMM-yy"
        Me.dtpToday.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToday.Visible = False
        Me.dtpToday.Location = New System.Drawing.Point(660, 70)
        Me.dtpToday.Name = "dtpToday"
        Me.dtpToday.Size = New System.Drawing.Size(105, 20)
        Me.dtpToday.TabIndex = 31
        '
        'Label28
        '
        Me.Label28.Location = New System.Drawing.Point(10, 103)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(65, 18)
        Me.Label28.TabIndex = 32
        Me.Label28.Text = "From Month"
        '
        'cboM1
        '
        Me.cboM1.Location = New System.Drawing.Point(80, 100)
        Me.cboM1.Name = "cboM1"
        Me.cboM1.Size = New System.Drawing.Size(70, 21)
        Me.cboM1.TabIndex = 33
        '
        'Label29
        '
        Me.Label29.Location = New System.Drawing.Point(160, 103)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(50, 18)
        Me.Label29.TabIndex = 34
        Me.Label29.Text = "To Month"
        '
        'cboM2
        '
        Me.cboM2.Location = New System.Drawing.Point(215, 100)
        Me.cboM2.Name = "cboM2"
        Me.cboM2.Size = New System.Drawing.Size(70, 21)
        Me.cboM2.TabIndex = 35
        '
        'Label33
        '
        Me.Label33.Location = New System.Drawing.Point(295, 103)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(40, 18)
        Me.Label33.TabIndex = 36
        Me.Label33.Text = "Prev"
        '
        'cboPrev
        '
        Me.cboPrev.Items.AddRange(New Object() {"No", "Prev"})
        Me.cboPrev.Location = New System.Drawing.Point(340, 100)
        Me.cboPrev.Name = "cboPrev"
        Me.cboPrev.Size = New System.Drawing.Size(70, 21)
        Me.cboPrev.TabIndex = 37
        '
        'Label31
        '
        Me.Label31.Location = New System.Drawing.Point(420, 103)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(50, 18)
        Me.Label31.TabIndex = 38
        Me.Label31.Text = "Annual"
        '
        'cboAnnual
        '
        Me.cboAnnual.Items.AddRange(New Object() {"No", "Annual"})
        Me.cboAnnual.Location = New System.Drawing.Point(475, 100)
        Me.cboAnnual.Name = "cboAnnual"
        Me.cboAnnual.Size = New System.Drawing.Size(70, 21)
        Me.cboAnnual.TabIndex = 39
        '
        'Label32
        '
        Me.Label32.Location = New System.Drawing.Point(555, 103)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(40, 18)
        Me.Label32.TabIndex = 40
        Me.Label32.Text = "Exam"
        '
        'cboEx1
        '
        Me.cboEx1.Items.AddRange(New Object() {"No", "Exam1"})
        Me.cboEx1.Location = New System.Drawing.Point(600, 100)
        Me.cboEx1.Name = "cboEx1"
        Me.cboEx1.Size = New System.Drawing.Size(70, 21)
        Me.cboEx1.TabIndex = 41
        '
        'cboEx2
        '
        Me.cboEx2.Items.AddRange(New Object() {"No", "Exam2"})
        Me.cboEx2.Location = New System.Drawing.Point(675, 100)
        Me.cboEx2.Name = "cboEx2"
        Me.cboEx2.Size = New System.Drawing.Size(70, 21)
        Me.cboEx2.TabIndex = 42
        '
        'cboEx3
        '
        Me.cboEx3.Items.AddRange(New Object() {"No", "Exam3"})
        Me.cboEx3.Location = New System.Drawing.Point(750, 100)
        Me.cboEx3.Name = "cboEx3"
        Me.cboEx3.Size = New System.Drawing.Size(70, 21)
        Me.cboEx3.TabIndex = 43
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.lblHead01)
        Me.Panel1.Controls.Add(Me.txtHead01)
        Me.Panel1.Controls.Add(Me.chkHead01)
        Me.Panel1.Controls.Add(Me.lblPM01)
        Me.Panel1.Controls.Add(Me.lblHead02)
        Me.Panel1.Controls.Add(Me.txtHead02)
        Me.Panel1.Controls.Add(Me.chkHead02)
        Me.Panel1.Controls.Add(Me.lblPM02)
        Me.Panel1.Controls.Add(Me.lblHead03)
        Me.Panel1.Controls.Add(Me.txtHead03)
        Me.Panel1.Controls.Add(Me.chkHead03)
        Me.Panel1.Controls.Add(Me.lblPM03)
        Me.Panel1.Controls.Add(Me.lblHead04)
        Me.Panel1.Controls.Add(Me.txtHead04)
        Me.Panel1.Controls.Add(Me.chkHead04)
        Me.Panel1.Controls.Add(Me.lblPM04)
        Me.Panel1.Controls.Add(Me.lblHead05)
        Me.Panel1.Controls.Add(Me.txtHead05)
        Me.Panel1.Controls.Add(Me.chkHead05)
        Me.Panel1.Controls.Add(Me.lblPM05)
        Me.Panel1.Controls.Add(Me.lblHead06)
        Me.Panel1.Controls.Add(Me.txtHead06)
        Me.Panel1.Controls.Add(Me.chkHead06)
        Me.Panel1.Controls.Add(Me.lblPM06)
        Me.Panel1.Controls.Add(Me.lblHead07)
        Me.Panel1.Controls.Add(Me.txtHead07)
        Me.Panel1.Controls.Add(Me.chkHead07)
        Me.Panel1.Controls.Add(Me.lblPM07)
        Me.Panel1.Controls.Add(Me.lblHead08)
        Me.Panel1.Controls.Add(Me.txtHead08)
        Me.Panel1.Controls.Add(Me.chkHead08)
        Me.Panel1.Controls.Add(Me.lblPM08)
        Me.Panel1.Controls.Add(Me.lblHead09)
        Me.Panel1.Controls.Add(Me.txtHead09)
        Me.Panel1.Controls.Add(Me.chkHead09)
        Me.Panel1.Controls.Add(Me.lblPM09)
        Me.Panel1.Controls.Add(Me.lblHead10)
        Me.Panel1.Controls.Add(Me.txtHead10)
        Me.Panel1.Controls.Add(Me.chkHead10)
        Me.Panel1.Controls.Add(Me.lblPM10)
        Me.Panel1.Controls.Add(Me.lblHead11)
        Me.Panel1.Controls.Add(Me.txtHead11)
        Me.Panel1.Controls.Add(Me.chkHead11)
        Me.Panel1.Controls.Add(Me.lblPM11)
        Me.Panel1.Controls.Add(Me.lblHead12)
        Me.Panel1.Controls.Add(Me.txtHead12)
        Me.Panel1.Controls.Add(Me.chkHead12)
        Me.Panel1.Controls.Add(Me.lblPM12)
        Me.Panel1.Controls.Add(Me.lblHead13)
        Me.Panel1.Controls.Add(Me.txtHead13)
        Me.Panel1.Controls.Add(Me.chkHead13)
        Me.Panel1.Controls.Add(Me.lblPM13)
        Me.Panel1.Controls.Add(Me.lblHead14)
        Me.Panel1.Controls.Add(Me.txtHead14)
        Me.Panel1.Controls.Add(Me.chkHead14)
        Me.Panel1.Controls.Add(Me.lblPM14)
        Me.Panel1.Controls.Add(Me.lblHead15)
        Me.Panel1.Controls.Add(Me.txtHead15)
        Me.Panel1.Controls.Add(Me.chkHead15)
        Me.Panel1.Controls.Add(Me.lblPM15)
        Me.Panel1.Controls.Add(Me.lblHead16)
        Me.Panel1.Controls.Add(Me.txtHead16)
        Me.Panel1.Controls.Add(Me.chkHead16)
        Me.Panel1.Controls.Add(Me.lblPM16)
        Me.Panel1.Controls.Add(Me.lblHead17)
        Me.Panel1.Controls.Add(Me.txtHead17)
        Me.Panel1.Controls.Add(Me.chkHead17)
        Me.Panel1.Controls.Add(Me.lblPM17)
        Me.Panel1.Controls.Add(Me.lblHead18)
        Me.Panel1.Controls.Add(Me.txtHead18)
        Me.Panel1.Controls.Add(Me.chkHead18)
        Me.Panel1.Controls.Add(Me.lblPM18)
        Me.Panel1.Controls.Add(Me.lblHead19)
        Me.Panel1.Controls.Add(Me.txtHead19)
        Me.Panel1.Controls.Add(Me.chkHead19)
        Me.Panel1.Controls.Add(Me.lblPM19)
        Me.Panel1.Controls.Add(Me.lblHead20)
        Me.Panel1.Controls.Add(Me.txtHead20)
        Me.Panel1.Controls.Add(Me.chkHead20)
        Me.Panel1.Controls.Add(Me.lblPM20)
        Me.Panel1.Controls.Add(Me.lblHead21)
        Me.Panel1.Controls.Add(Me.txtHead21)
        Me.Panel1.Controls.Add(Me.chkHead21)
        Me.Panel1.Controls.Add(Me.lblPM21)
        Me.Panel1.Controls.Add(Me.lblHead22)
        Me.Panel1.Controls.Add(Me.txtHead22)
        Me.Panel1.Controls.Add(Me.chkHead22)
        Me.Panel1.Controls.Add(Me.lblPM22)
        Me.Panel1.Controls.Add(Me.lblHead23)
        Me.Panel1.Controls.Add(Me.txtHead23)
        Me.Panel1.Controls.Add(Me.chkHead23)
        Me.Panel1.Controls.Add(Me.lblPM23)
        Me.Panel1.Controls.Add(Me.lblHead24)
        Me.Panel1.Controls.Add(Me.txtHead24)
        Me.Panel1.Controls.Add(Me.chkHead24)
        Me.Panel1.Controls.Add(Me.lblPM24)
        Me.Panel1.Controls.Add(Me.lblHead25)
        Me.Panel1.Controls.Add(Me.txtHead25)
        Me.Panel1.Controls.Add(Me.chkHead25)
        Me.Panel1.Controls.Add(Me.lblPM25)
        Me.Panel1.Controls.Add(Me.lblHead26)
        Me.Panel1.Controls.Add(Me.txtHead26)
        Me.Panel1.Controls.Add(Me.chkHead26)
        Me.Panel1.Controls.Add(Me.lblPM26)
        Me.Panel1.Controls.Add(Me.lblHead27)
        Me.Panel1.Controls.Add(Me.txtHead27)
        Me.Panel1.Controls.Add(Me.chkHead27)
        Me.Panel1.Controls.Add(Me.lblPM27)
        Me.Panel1.Controls.Add(Me.lblHead28)
        Me.Panel1.Controls.Add(Me.txtHead28)
        Me.Panel1.Controls.Add(Me.chkHead28)
        Me.Panel1.Controls.Add(Me.lblPM28)
        Me.Panel1.Controls.Add(Me.lblHead29)
        Me.Panel1.Controls.Add(Me.txtHead29)
        Me.Panel1.Controls.Add(Me.chkHead29)
        Me.Panel1.Controls.Add(Me.lblPM29)
        Me.Panel1.Controls.Add(Me.lblHead30)
        Me.Panel1.Controls.Add(Me.txtHead30)
        Me.Panel1.Controls.Add(Me.chkHead30)
        Me.Panel1.Controls.Add(Me.lblPM30)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(10, 130)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(990, 330)
        Me.Panel1.TabIndex = 44
        '
        'lblHead01
        '
        Me.lblHead01.Visible = False
        Me.lblHead01.Location = New System.Drawing.Point(5, 8)
        Me.lblHead01.Name = "lblHead01"
        Me.lblHead01.Size = New System.Drawing.Size(120, 18)
        Me.lblHead01.TabIndex = 45
        '
        'txtHead01
        '
        Me.txtHead01.ReadOnly = True
        Me.txtHead01.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead01.Visible = False
        Me.txtHead01.Location = New System.Drawing.Point(130, 5)
        Me.txtHead01.Name = "txtHead01"
        Me.txtHead01.Size = New System.Drawing.Size(80, 20)
        Me.txtHead01.TabIndex = 46
        '
        'chkHead01
        '
        Me.chkHead01.Visible = False
        Me.chkHead01.Location = New System.Drawing.Point(215, 5)
        Me.chkHead01.Name = "chkHead01"
        Me.chkHead01.Size = New System.Drawing.Size(20, 20)
        Me.chkHead01.TabIndex = 47
        '
        'lblPM01
        '
        Me.lblPM01.Visible = False
        Me.lblPM01.Location = New System.Drawing.Point(240, 8)
        Me.lblPM01.Name = "lblPM01"
        Me.lblPM01.Size = New System.Drawing.Size(90, 18)
        Me.lblPM01.TabIndex = 48
        '
        'lblHead02
        '
        Me.lblHead02.Visible = False
        Me.lblHead02.Location = New System.Drawing.Point(5, 40)
        Me.lblHead02.Name = "lblHead02"
        Me.lblHead02.Size = New System.Drawing.Size(120, 18)
        Me.lblHead02.TabIndex = 49
        '
        'txtHead02
        '
        Me.txtHead02.ReadOnly = True
        Me.txtHead02.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead02.Visible = False
        Me.txtHead02.Location = New System.Drawing.Point(130, 37)
        Me.txtHead02.Name = "txtHead02"
        Me.txtHead02.Size = New System.Drawing.Size(80, 20)
        Me.txtHead02.TabIndex = 50
        '
        'chkHead02
        '
        Me.chkHead02.Visible = False
        Me.chkHead02.Location = New System.Drawing.Point(215, 37)
        Me.chkHead02.Name = "chkHead02"
        Me.chkHead02.Size = New System.Drawing.Size(20, 20)
        Me.chkHead02.TabIndex = 51
        '
        'lblPM02
        '
        Me.lblPM02.Visible = False
        Me.lblPM02.Location = New System.Drawing.Point(240, 40)
        Me.lblPM02.Name = "lblPM02"
        Me.lblPM02.Size = New System.Drawing.Size(90, 18)
        Me.lblPM02.TabIndex = 52
        '
        'lblHead03
        '
        Me.lblHead03.Visible = False
        Me.lblHead03.Location = New System.Drawing.Point(5, 72)
        Me.lblHead03.Name = "lblHead03"
        Me.lblHead03.Size = New System.Drawing.Size(120, 18)
        Me.lblHead03.TabIndex = 53
        '
        'txtHead03
        '
        Me.txtHead03.ReadOnly = True
        Me.txtHead03.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead03.Visible = False
        Me.txtHead03.Location = New System.Drawing.Point(130, 69)
        Me.txtHead03.Name = "txtHead03"
        Me.txtHead03.Size = New System.Drawing.Size(80, 20)
        Me.txtHead03.TabIndex = 54
        '
        'chkHead03
        '
        Me.chkHead03.Visible = False
        Me.chkHead03.Location = New System.Drawing.Point(215, 69)
        Me.chkHead03.Name = "chkHead03"
        Me.chkHead03.Size = New System.Drawing.Size(20, 20)
        Me.chkHead03.TabIndex = 55
        '
        'lblPM03
        '
        Me.lblPM03.Visible = False
        Me.lblPM03.Location = New System.Drawing.Point(240, 72)
        Me.lblPM03.Name = "lblPM03"
        Me.lblPM03.Size = New System.Drawing.Size(90, 18)
        Me.lblPM03.TabIndex = 56
        '
        'lblHead04
        '
        Me.lblHead04.Visible = False
        Me.lblHead04.Location = New System.Drawing.Point(5, 104)
        Me.lblHead04.Name = "lblHead04"
        Me.lblHead04.Size = New System.Drawing.Size(120, 18)
        Me.lblHead04.TabIndex = 57
        '
        'txtHead04
        '
        Me.txtHead04.ReadOnly = True
        Me.txtHead04.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead04.Visible = False
        Me.txtHead04.Location = New System.Drawing.Point(130, 101)
        Me.txtHead04.Name = "txtHead04"
        Me.txtHead04.Size = New System.Drawing.Size(80, 20)
        Me.txtHead04.TabIndex = 58
        '
        'chkHead04
        '
        Me.chkHead04.Visible = False
        Me.chkHead04.Location = New System.Drawing.Point(215, 101)
        Me.chkHead04.Name = "chkHead04"
        Me.chkHead04.Size = New System.Drawing.Size(20, 20)
        Me.chkHead04.TabIndex = 59
        '
        'lblPM04
        '
        Me.lblPM04.Visible = False
        Me.lblPM04.Location = New System.Drawing.Point(240, 104)
        Me.lblPM04.Name = "lblPM04"
        Me.lblPM04.Size = New System.Drawing.Size(90, 18)
        Me.lblPM04.TabIndex = 60
        '
        'lblHead05
        '
        Me.lblHead05.Visible = False
        Me.lblHead05.Location = New System.Drawing.Point(5, 136)
        Me.lblHead05.Name = "lblHead05"
        Me.lblHead05.Size = New System.Drawing.Size(120, 18)
        Me.lblHead05.TabIndex = 61
        '
        'txtHead05
        '
        Me.txtHead05.ReadOnly = True
        Me.txtHead05.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead05.Visible = False
        Me.txtHead05.Location = New System.Drawing.Point(130, 133)
        Me.txtHead05.Name = "txtHead05"
        Me.txtHead05.Size = New System.Drawing.Size(80, 20)
        Me.txtHead05.TabIndex = 62
        '
        'chkHead05
        '
        Me.chkHead05.Visible = False
        Me.chkHead05.Location = New System.Drawing.Point(215, 133)
        Me.chkHead05.Name = "chkHead05"
        Me.chkHead05.Size = New System.Drawing.Size(20, 20)
        Me.chkHead05.TabIndex = 63
        '
        'lblPM05
        '
        Me.lblPM05.Visible = False
        Me.lblPM05.Location = New System.Drawing.Point(240, 136)
        Me.lblPM05.Name = "lblPM05"
        Me.lblPM05.Size = New System.Drawing.Size(90, 18)
        Me.lblPM05.TabIndex = 64
        '
        'lblHead06
        '
        Me.lblHead06.Visible = False
        Me.lblHead06.Location = New System.Drawing.Point(5, 168)
        Me.lblHead06.Name = "lblHead06"
        Me.lblHead06.Size = New System.Drawing.Size(120, 18)
        Me.lblHead06.TabIndex = 65
        '
        'txtHead06
        '
        Me.txtHead06.ReadOnly = True
        Me.txtHead06.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead06.Visible = False
        Me.txtHead06.Location = New System.Drawing.Point(130, 165)
        Me.txtHead06.Name = "txtHead06"
        Me.txtHead06.Size = New System.Drawing.Size(80, 20)
        Me.txtHead06.TabIndex = 66
        '
        'chkHead06
        '
        Me.chkHead06.Visible = False
        Me.chkHead06.Location = New System.Drawing.Point(215, 165)
        Me.chkHead06.Name = "chkHead06"
        Me.chkHead06.Size = New System.Drawing.Size(20, 20)
        Me.chkHead06.TabIndex = 67
        '
        'lblPM06
        '
        Me.lblPM06.Visible = False
        Me.lblPM06.Location = New System.Drawing.Point(240, 168)
        Me.lblPM06.Name = "lblPM06"
        Me.lblPM06.Size = New System.Drawing.Size(90, 18)
        Me.lblPM06.TabIndex = 68
        '
        'lblHead07
        '
        Me.lblHead07.Visible = False
        Me.lblHead07.Location = New System.Drawing.Point(5, 200)
        Me.lblHead07.Name = "lblHead07"
        Me.lblHead07.Size = New System.Drawing.Size(120, 18)
        Me.lblHead07.TabIndex = 69
        '
        'txtHead07
        '
        Me.txtHead07.ReadOnly = True
        Me.txtHead07.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead07.Visible = False
        Me.txtHead07.Location = New System.Drawing.Point(130, 197)
        Me.txtHead07.Name = "txtHead07"
        Me.txtHead07.Size = New System.Drawing.Size(80, 20)
        Me.txtHead07.TabIndex = 70
        '
        'chkHead07
        '
        Me.chkHead07.Visible = False
        Me.chkHead07.Location = New System.Drawing.Point(215, 197)
        Me.chkHead07.Name = "chkHead07"
        Me.chkHead07.Size = New System.Drawing.Size(20, 20)
        Me.chkHead07.TabIndex = 71
        '
        'lblPM07
        '
        Me.lblPM07.Visible = False
        Me.lblPM07.Location = New System.Drawing.Point(240, 200)
        Me.lblPM07.Name = "lblPM07"
        Me.lblPM07.Size = New System.Drawing.Size(90, 18)
        Me.lblPM07.TabIndex = 72
        '
        'lblHead08
        '
        Me.lblHead08.Visible = False
        Me.lblHead08.Location = New System.Drawing.Point(5, 232)
        Me.lblHead08.Name = "lblHead08"
        Me.lblHead08.Size = New System.Drawing.Size(120, 18)
        Me.lblHead08.TabIndex = 73
        '
        'txtHead08
        '
        Me.txtHead08.ReadOnly = True
        Me.txtHead08.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead08.Visible = False
        Me.txtHead08.Location = New System.Drawing.Point(130, 229)
        Me.txtHead08.Name = "txtHead08"
        Me.txtHead08.Size = New System.Drawing.Size(80, 20)
        Me.txtHead08.TabIndex = 74
        '
        'chkHead08
        '
        Me.chkHead08.Visible = False
        Me.chkHead08.Location = New System.Drawing.Point(215, 229)
        Me.chkHead08.Name = "chkHead08"
        Me.chkHead08.Size = New System.Drawing.Size(20, 20)
        Me.chkHead08.TabIndex = 75
        '
        'lblPM08
        '
        Me.lblPM08.Visible = False
        Me.lblPM08.Location = New System.Drawing.Point(240, 232)
        Me.lblPM08.Name = "lblPM08"
        Me.lblPM08.Size = New System.Drawing.Size(90, 18)
        Me.lblPM08.TabIndex = 76
        '
        'lblHead09
        '
        Me.lblHead09.Visible = False
        Me.lblHead09.Location = New System.Drawing.Point(5, 264)
        Me.lblHead09.Name = "lblHead09"
        Me.lblHead09.Size = New System.Drawing.Size(120, 18)
        Me.lblHead09.TabIndex = 77
        '
        'txtHead09
        '
        Me.txtHead09.ReadOnly = True
        Me.txtHead09.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead09.Visible = False
        Me.txtHead09.Location = New System.Drawing.Point(130, 261)
        Me.txtHead09.Name = "txtHead09"
        Me.txtHead09.Size = New System.Drawing.Size(80, 20)
        Me.txtHead09.TabIndex = 78
        '
        'chkHead09
        '
        Me.chkHead09.Visible = False
        Me.chkHead09.Location = New System.Drawing.Point(215, 261)
        Me.chkHead09.Name = "chkHead09"
        Me.chkHead09.Size = New System.Drawing.Size(20, 20)
        Me.chkHead09.TabIndex = 79
        '
        'lblPM09
        '
        Me.lblPM09.Visible = False
        Me.lblPM09.Location = New System.Drawing.Point(240, 264)
        Me.lblPM09.Name = "lblPM09"
        Me.lblPM09.Size = New System.Drawing.Size(90, 18)
        Me.lblPM09.TabIndex = 80
        '
        'lblHead10
        '
        Me.lblHead10.Visible = False
        Me.lblHead10.Location = New System.Drawing.Point(5, 296)
        Me.lblHead10.Name = "lblHead10"
        Me.lblHead10.Size = New System.Drawing.Size(120, 18)
        Me.lblHead10.TabIndex = 81
        '
        'txtHead10
        '
        Me.txtHead10.ReadOnly = True
        Me.txtHead10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead10.Visible = False
        Me.txtHead10.Location = New System.Drawing.Point(130, 293)
        Me.txtHead10.Name = "txtHead10"
        Me.txtHead10.Size = New System.Drawing.Size(80, 20)
        Me.txtHead10.TabIndex = 82
        '
        'chkHead10
        '
        Me.chkHead10.Visible = False
        Me.chkHead10.Location = New System.Drawing.Point(215, 293)
        Me.chkHead10.Name = "chkHead10"
        Me.chkHead10.Size = New System.Drawing.Size(20, 20)
        Me.chkHead10.TabIndex = 83
        '
        'lblPM10
        '
        Me.lblPM10.Visible = False
        Me.lblPM10.Location = New System.Drawing.Point(240, 296)
        Me.lblPM10.Name = "lblPM10"
        Me.lblPM10.Size = New System.Drawing.Size(90, 18)
        Me.lblPM10.TabIndex = 84
        '
        'lblHead11
        '
        Me.lblHead11.Visible = False
        Me.lblHead11.Location = New System.Drawing.Point(335, 8)
        Me.lblHead11.Name = "lblHead11"
        Me.lblHead11.Size = New System.Drawing.Size(120, 18)
        Me.lblHead11.TabIndex = 85
        '
        'txtHead11
        '
        Me.txtHead11.ReadOnly = True
        Me.txtHead11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead11.Visible = False
        Me.txtHead11.Location = New System.Drawing.Point(460, 5)
        Me.txtHead11.Name = "txtHead11"
        Me.txtHead11.Size = New System.Drawing.Size(80, 20)
        Me.txtHead11.TabIndex = 86
        '
        'chkHead11
        '
        Me.chkHead11.Visible = False
        Me.chkHead11.Location = New System.Drawing.Point(545, 5)
        Me.chkHead11.Name = "chkHead11"
        Me.chkHead11.Size = New System.Drawing.Size(20, 20)
        Me.chkHead11.TabIndex = 87
        '
        'lblPM11
        '
        Me.lblPM11.Visible = False
        Me.lblPM11.Location = New System.Drawing.Point(570, 8)
        Me.lblPM11.Name = "lblPM11"
        Me.lblPM11.Size = New System.Drawing.Size(90, 18)
        Me.lblPM11.TabIndex = 88
        '
        'lblHead12
        '
        Me.lblHead12.Visible = False
        Me.lblHead12.Location = New System.Drawing.Point(335, 40)
        Me.lblHead12.Name = "lblHead12"
        Me.lblHead12.Size = New System.Drawing.Size(120, 18)
        Me.lblHead12.TabIndex = 89
        '
        'txtHead12
        '
        Me.txtHead12.ReadOnly = True
        Me.txtHead12.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead12.Visible = False
        Me.txtHead12.Location = New System.Drawing.Point(460, 37)
        Me.txtHead12.Name = "txtHead12"
        Me.txtHead12.Size = New System.Drawing.Size(80, 20)
        Me.txtHead12.TabIndex = 90
        '
        'chkHead12
        '
        Me.chkHead12.Visible = False
        Me.chkHead12.Location = New System.Drawing.Point(545, 37)
        Me.chkHead12.Name = "chkHead12"
        Me.chkHead12.Size = New System.Drawing.Size(20, 20)
        Me.chkHead12.TabIndex = 91
        '
        'lblPM12
        '
        Me.lblPM12.Visible = False
        Me.lblPM12.Location = New System.Drawing.Point(570, 40)
        Me.lblPM12.Name = "lblPM12"
        Me.lblPM12.Size = New System.Drawing.Size(90, 18)
        Me.lblPM12.TabIndex = 92
        '
        'lblHead13
        '
        Me.lblHead13.Visible = False
        Me.lblHead13.Location = New System.Drawing.Point(335, 72)
        Me.lblHead13.Name = "lblHead13"
        Me.lblHead13.Size = New System.Drawing.Size(120, 18)
        Me.lblHead13.TabIndex = 93
        '
        'txtHead13
        '
        Me.txtHead13.ReadOnly = True
        Me.txtHead13.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead13.Visible = False
        Me.txtHead13.Location = New System.Drawing.Point(460, 69)
        Me.txtHead13.Name = "txtHead13"
        Me.txtHead13.Size = New System.Drawing.Size(80, 20)
        Me.txtHead13.TabIndex = 94
        '
        'chkHead13
        '
        Me.chkHead13.Visible = False
        Me.chkHead13.Location = New System.Drawing.Point(545, 69)
        Me.chkHead13.Name = "chkHead13"
        Me.chkHead13.Size = New System.Drawing.Size(20, 20)
        Me.chkHead13.TabIndex = 95
        '
        'lblPM13
        '
        Me.lblPM13.Visible = False
        Me.lblPM13.Location = New System.Drawing.Point(570, 72)
        Me.lblPM13.Name = "lblPM13"
        Me.lblPM13.Size = New System.Drawing.Size(90, 18)
        Me.lblPM13.TabIndex = 96
        '
        'lblHead14
        '
        Me.lblHead14.Visible = False
        Me.lblHead14.Location = New System.Drawing.Point(335, 104)
        Me.lblHead14.Name = "lblHead14"
        Me.lblHead14.Size = New System.Drawing.Size(120, 18)
        Me.lblHead14.TabIndex = 97
        '
        'txtHead14
        '
        Me.txtHead14.ReadOnly = True
        Me.txtHead14.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead14.Visible = False
        Me.txtHead14.Location = New System.Drawing.Point(460, 101)
        Me.txtHead14.Name = "txtHead14"
        Me.txtHead14.Size = New System.Drawing.Size(80, 20)
        Me.txtHead14.TabIndex = 98
        '
        'chkHead14
        '
        Me.chkHead14.Visible = False
        Me.chkHead14.Location = New System.Drawing.Point(545, 101)
        Me.chkHead14.Name = "chkHead14"
        Me.chkHead14.Size = New System.Drawing.Size(20, 20)
        Me.chkHead14.TabIndex = 99
        '
        'lblPM14
        '
        Me.lblPM14.Visible = False
        Me.lblPM14.Location = New System.Drawing.Point(570, 104)
        Me.lblPM14.Name = "lblPM14"
        Me.lblPM14.Size = New System.Drawing.Size(90, 18)
        Me.lblPM14.TabIndex = 100
        '
        'lblHead15
        '
        Me.lblHead15.Visible = False
        Me.lblHead15.Location = New System.Drawing.Point(335, 136)
        Me.lblHead15.Name = "lblHead15"
        Me.lblHead15.Size = New System.Drawing.Size(120, 18)
        Me.lblHead15.TabIndex = 101
        '
        'txtHead15
        '
        Me.txtHead15.ReadOnly = True
        Me.txtHead15.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead15.Visible = False
        Me.txtHead15.Location = New System.Drawing.Point(460, 133)
        Me.txtHead15.Name = "txtHead15"
        Me.txtHead15.Size = New System.Drawing.Size(80, 20)
        Me.txtHead15.TabIndex = 102
        '
        'chkHead15
        '
        Me.chkHead15.Visible = False
        Me.chkHead15.Location = New System.Drawing.Point(545, 133)
        Me.chkHead15.Name = "chkHead15"
        Me.chkHead15.Size = New System.Drawing.Size(20, 20)
        Me.chkHead15.TabIndex = 103
        '
        'lblPM15
        '
        Me.lblPM15.Visible = False
        Me.lblPM15.Location = New System.Drawing.Point(570, 136)
        Me.lblPM15.Name = "lblPM15"
        Me.lblPM15.Size = New System.Drawing.Size(90, 18)
        Me.lblPM15.TabIndex = 104
        '
        'lblHead16
        '
        Me.lblHead16.Visible = False
        Me.lblHead16.Location = New System.Drawing.Point(335, 168)
        Me.lblHead16.Name = "lblHead16"
        Me.lblHead16.Size = New System.Drawing.Size(120, 18)
        Me.lblHead16.TabIndex = 105
        '
        'txtHead16
        '
        Me.txtHead16.ReadOnly = True
        Me.txtHead16.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead16.Visible = False
        Me.txtHead16.Location = New System.Drawing.Point(460, 165)
        Me.txtHead16.Name = "txtHead16"
        Me.txtHead16.Size = New System.Drawing.Size(80, 20)
        Me.txtHead16.TabIndex = 106
        '
        'chkHead16
        '
        Me.chkHead16.Visible = False
        Me.chkHead16.Location = New System.Drawing.Point(545, 165)
        Me.chkHead16.Name = "chkHead16"
        Me.chkHead16.Size = New System.Drawing.Size(20, 20)
        Me.chkHead16.TabIndex = 107
        '
        'lblPM16
        '
        Me.lblPM16.Visible = False
        Me.lblPM16.Location = New System.Drawing.Point(570, 168)
        Me.lblPM16.Name = "lblPM16"
        Me.lblPM16.Size = New System.Drawing.Size(90, 18)
        Me.lblPM16.TabIndex = 108
        '
        'lblHead17
        '
        Me.lblHead17.Visible = False
        Me.lblHead17.Location = New System.Drawing.Point(335, 200)
        Me.lblHead17.Name = "lblHead17"
        Me.lblHead17.Size = New System.Drawing.Size(120, 18)
        Me.lblHead17.TabIndex = 109
        '
        'txtHead17
        '
        Me.txtHead17.ReadOnly = True
        Me.txtHead17.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead17.Visible = False
        Me.txtHead17.Location = New System.Drawing.Point(460, 197)
        Me.txtHead17.Name = "txtHead17"
        Me.txtHead17.Size = New System.Drawing.Size(80, 20)
        Me.txtHead17.TabIndex = 110
        '
        'chkHead17
        '
        Me.chkHead17.Visible = False
        Me.chkHead17.Location = New System.Drawing.Point(545, 197)
        Me.chkHead17.Name = "chkHead17"
        Me.chkHead17.Size = New System.Drawing.Size(20, 20)
        Me.chkHead17.TabIndex = 111
        '
        'lblPM17
        '
        Me.lblPM17.Visible = False
        Me.lblPM17.Location = New System.Drawing.Point(570, 200)
        Me.lblPM17.Name = "lblPM17"
        Me.lblPM17.Size = New System.Drawing.Size(90, 18)
        Me.lblPM17.TabIndex = 112
        '
        'lblHead18
        '
        Me.lblHead18.Visible = False
        Me.lblHead18.Location = New System.Drawing.Point(335, 232)
        Me.lblHead18.Name = "lblHead18"
        Me.lblHead18.Size = New System.Drawing.Size(120, 18)
        Me.lblHead18.TabIndex = 113
        '
        'txtHead18
        '
        Me.txtHead18.ReadOnly = True
        Me.txtHead18.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead18.Visible = False
        Me.txtHead18.Location = New System.Drawing.Point(460, 229)
        Me.txtHead18.Name = "txtHead18"
        Me.txtHead18.Size = New System.Drawing.Size(80, 20)
        Me.txtHead18.TabIndex = 114
        '
        'chkHead18
        '
        Me.chkHead18.Visible = False
        Me.chkHead18.Location = New System.Drawing.Point(545, 229)
        Me.chkHead18.Name = "chkHead18"
        Me.chkHead18.Size = New System.Drawing.Size(20, 20)
        Me.chkHead18.TabIndex = 115
        '
        'lblPM18
        '
        Me.lblPM18.Visible = False
        Me.lblPM18.Location = New System.Drawing.Point(570, 232)
        Me.lblPM18.Name = "lblPM18"
        Me.lblPM18.Size = New System.Drawing.Size(90, 18)
        Me.lblPM18.TabIndex = 116
        '
        'lblHead19
        '
        Me.lblHead19.Visible = False
        Me.lblHead19.Location = New System.Drawing.Point(335, 264)
        Me.lblHead19.Name = "lblHead19"
        Me.lblHead19.Size = New System.Drawing.Size(120, 18)
        Me.lblHead19.TabIndex = 117
        '
        'txtHead19
        '
        Me.txtHead19.ReadOnly = True
        Me.txtHead19.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead19.Visible = False
        Me.txtHead19.Location = New System.Drawing.Point(460, 261)
        Me.txtHead19.Name = "txtHead19"
        Me.txtHead19.Size = New System.Drawing.Size(80, 20)
        Me.txtHead19.TabIndex = 118
        '
        'chkHead19
        '
        Me.chkHead19.Visible = False
        Me.chkHead19.Location = New System.Drawing.Point(545, 261)
        Me.chkHead19.Name = "chkHead19"
        Me.chkHead19.Size = New System.Drawing.Size(20, 20)
        Me.chkHead19.TabIndex = 119
        '
        'lblPM19
        '
        Me.lblPM19.Visible = False
        Me.lblPM19.Location = New System.Drawing.Point(570, 264)
        Me.lblPM19.Name = "lblPM19"
        Me.lblPM19.Size = New System.Drawing.Size(90, 18)
        Me.lblPM19.TabIndex = 120
        '
        'lblHead20
        '
        Me.lblHead20.Visible = False
        Me.lblHead20.Location = New System.Drawing.Point(335, 296)
        Me.lblHead20.Name = "lblHead20"
        Me.lblHead20.Size = New System.Drawing.Size(120, 18)
        Me.lblHead20.TabIndex = 121
        '
        'txtHead20
        '
        Me.txtHead20.ReadOnly = True
        Me.txtHead20.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead20.Visible = False
        Me.txtHead20.Location = New System.Drawing.Point(460, 293)
        Me.txtHead20.Name = "txtHead20"
        Me.txtHead20.Size = New System.Drawing.Size(80, 20)
        Me.txtHead20.TabIndex = 122
        '
        'chkHead20
        '
        Me.chkHead20.Visible = False
        Me.chkHead20.Location = New System.Drawing.Point(545, 293)
        Me.chkHead20.Name = "chkHead20"
        Me.chkHead20.Size = New System.Drawing.Size(20, 20)
        Me.chkHead20.TabIndex = 123
        '
        'lblPM20
        '
        Me.lblPM20.Visible = False
        Me.lblPM20.Location = New System.Drawing.Point(570, 296)
        Me.lblPM20.Name = "lblPM20"
        Me.lblPM20.Size = New System.Drawing.Size(90, 18)
        Me.lblPM20.TabIndex = 124
        '
        'lblHead21
        '
        Me.lblHead21.Visible = False
        Me.lblHead21.Location = New System.Drawing.Point(665, 8)
        Me.lblHead21.Name = "lblHead21"
        Me.lblHead21.Size = New System.Drawing.Size(120, 18)
        Me.lblHead21.TabIndex = 125
        '
        'txtHead21
        '
        Me.txtHead21.ReadOnly = True
        Me.txtHead21.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead21.Visible = False
        Me.txtHead21.Location = New System.Drawing.Point(790, 5)
        Me.txtHead21.Name = "txtHead21"
        Me.txtHead21.Size = New System.Drawing.Size(80, 20)
        Me.txtHead21.TabIndex = 126
        '
        'chkHead21
        '
        Me.chkHead21.Visible = False
        Me.chkHead21.Location = New System.Drawing.Point(875, 5)
        Me.chkHead21.Name = "chkHead21"
        Me.chkHead21.Size = New System.Drawing.Size(20, 20)
        Me.chkHead21.TabIndex = 127
        '
        'lblPM21
        '
        Me.lblPM21.Visible = False
        Me.lblPM21.Location = New System.Drawing.Point(900, 8)
        Me.lblPM21.Name = "lblPM21"
        Me.lblPM21.Size = New System.Drawing.Size(90, 18)
        Me.lblPM21.TabIndex = 128
        '
        'lblHead22
        '
        Me.lblHead22.Visible = False
        Me.lblHead22.Location = New System.Drawing.Point(665, 40)
        Me.lblHead22.Name = "lblHead22"
        Me.lblHead22.Size = New System.Drawing.Size(120, 18)
        Me.lblHead22.TabIndex = 129
        '
        'txtHead22
        '
        Me.txtHead22.ReadOnly = True
        Me.txtHead22.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead22.Visible = False
        Me.txtHead22.Location = New System.Drawing.Point(790, 37)
        Me.txtHead22.Name = "txtHead22"
        Me.txtHead22.Size = New System.Drawing.Size(80, 20)
        Me.txtHead22.TabIndex = 130
        '
        'chkHead22
        '
        Me.chkHead22.Visible = False
        Me.chkHead22.Location = New System.Drawing.Point(875, 37)
        Me.chkHead22.Name = "chkHead22"
        Me.chkHead22.Size = New System.Drawing.Size(20, 20)
        Me.chkHead22.TabIndex = 131
        '
        'lblPM22
        '
        Me.lblPM22.Visible = False
        Me.lblPM22.Location = New System.Drawing.Point(900, 40)
        Me.lblPM22.Name = "lblPM22"
        Me.lblPM22.Size = New System.Drawing.Size(90, 18)
        Me.lblPM22.TabIndex = 132
        '
        'lblHead23
        '
        Me.lblHead23.Visible = False
        Me.lblHead23.Location = New System.Drawing.Point(665, 72)
        Me.lblHead23.Name = "lblHead23"
        Me.lblHead23.Size = New System.Drawing.Size(120, 18)
        Me.lblHead23.TabIndex = 133
        '
        'txtHead23
        '
        Me.txtHead23.ReadOnly = True
        Me.txtHead23.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead23.Visible = False
        Me.txtHead23.Location = New System.Drawing.Point(790, 69)
        Me.txtHead23.Name = "txtHead23"
        Me.txtHead23.Size = New System.Drawing.Size(80, 20)
        Me.txtHead23.TabIndex = 134
        '
        'chkHead23
        '
        Me.chkHead23.Visible = False
        Me.chkHead23.Location = New System.Drawing.Point(875, 69)
        Me.chkHead23.Name = "chkHead23"
        Me.chkHead23.Size = New System.Drawing.Size(20, 20)
        Me.chkHead23.TabIndex = 135
        '
        'lblPM23
        '
        Me.lblPM23.Visible = False
        Me.lblPM23.Location = New System.Drawing.Point(900, 72)
        Me.lblPM23.Name = "lblPM23"
        Me.lblPM23.Size = New System.Drawing.Size(90, 18)
        Me.lblPM23.TabIndex = 136
        '
        'lblHead24
        '
        Me.lblHead24.Visible = False
        Me.lblHead24.Location = New System.Drawing.Point(665, 104)
        Me.lblHead24.Name = "lblHead24"
        Me.lblHead24.Size = New System.Drawing.Size(120, 18)
        Me.lblHead24.TabIndex = 137
        '
        'txtHead24
        '
        Me.txtHead24.ReadOnly = True
        Me.txtHead24.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead24.Visible = False
        Me.txtHead24.Location = New System.Drawing.Point(790, 101)
        Me.txtHead24.Name = "txtHead24"
        Me.txtHead24.Size = New System.Drawing.Size(80, 20)
        Me.txtHead24.TabIndex = 138
        '
        'chkHead24
        '
        Me.chkHead24.Visible = False
        Me.chkHead24.Location = New System.Drawing.Point(875, 101)
        Me.chkHead24.Name = "chkHead24"
        Me.chkHead24.Size = New System.Drawing.Size(20, 20)
        Me.chkHead24.TabIndex = 139
        '
        'lblPM24
        '
        Me.lblPM24.Visible = False
        Me.lblPM24.Location = New System.Drawing.Point(900, 104)
        Me.lblPM24.Name = "lblPM24"
        Me.lblPM24.Size = New System.Drawing.Size(90, 18)
        Me.lblPM24.TabIndex = 140
        '
        'lblHead25
        '
        Me.lblHead25.Visible = False
        Me.lblHead25.Location = New System.Drawing.Point(665, 136)
        Me.lblHead25.Name = "lblHead25"
        Me.lblHead25.Size = New System.Drawing.Size(120, 18)
        Me.lblHead25.TabIndex = 141
        '
        'txtHead25
        '
        Me.txtHead25.ReadOnly = True
        Me.txtHead25.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead25.Visible = False
        Me.txtHead25.Location = New System.Drawing.Point(790, 133)
        Me.txtHead25.Name = "txtHead25"
        Me.txtHead25.Size = New System.Drawing.Size(80, 20)
        Me.txtHead25.TabIndex = 142
        '
        'chkHead25
        '
        Me.chkHead25.Visible = False
        Me.chkHead25.Location = New System.Drawing.Point(875, 133)
        Me.chkHead25.Name = "chkHead25"
        Me.chkHead25.Size = New System.Drawing.Size(20, 20)
        Me.chkHead25.TabIndex = 143
        '
        'lblPM25
        '
        Me.lblPM25.Visible = False
        Me.lblPM25.Location = New System.Drawing.Point(900, 136)
        Me.lblPM25.Name = "lblPM25"
        Me.lblPM25.Size = New System.Drawing.Size(90, 18)
        Me.lblPM25.TabIndex = 144
        '
        'lblHead26
        '
        Me.lblHead26.Visible = False
        Me.lblHead26.Location = New System.Drawing.Point(665, 168)
        Me.lblHead26.Name = "lblHead26"
        Me.lblHead26.Size = New System.Drawing.Size(120, 18)
        Me.lblHead26.TabIndex = 145
        '
        'txtHead26
        '
        Me.txtHead26.ReadOnly = True
        Me.txtHead26.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead26.Visible = False
        Me.txtHead26.Location = New System.Drawing.Point(790, 165)
        Me.txtHead26.Name = "txtHead26"
        Me.txtHead26.Size = New System.Drawing.Size(80, 20)
        Me.txtHead26.TabIndex = 146
        '
        'chkHead26
        '
        Me.chkHead26.Visible = False
        Me.chkHead26.Location = New System.Drawing.Point(875, 165)
        Me.chkHead26.Name = "chkHead26"
        Me.chkHead26.Size = New System.Drawing.Size(20, 20)
        Me.chkHead26.TabIndex = 147
        '
        'lblPM26
        '
        Me.lblPM26.Visible = False
        Me.lblPM26.Location = New System.Drawing.Point(900, 168)
        Me.lblPM26.Name = "lblPM26"
        Me.lblPM26.Size = New System.Drawing.Size(90, 18)
        Me.lblPM26.TabIndex = 148
        '
        'lblHead27
        '
        Me.lblHead27.Visible = False
        Me.lblHead27.Location = New System.Drawing.Point(665, 200)
        Me.lblHead27.Name = "lblHead27"
        Me.lblHead27.Size = New System.Drawing.Size(120, 18)
        Me.lblHead27.TabIndex = 149
        '
        'txtHead27
        '
        Me.txtHead27.ReadOnly = True
        Me.txtHead27.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead27.Visible = False
        Me.txtHead27.Location = New System.Drawing.Point(790, 197)
        Me.txtHead27.Name = "txtHead27"
        Me.txtHead27.Size = New System.Drawing.Size(80, 20)
        Me.txtHead27.TabIndex = 150
        '
        'chkHead27
        '
        Me.chkHead27.Visible = False
        Me.chkHead27.Location = New System.Drawing.Point(875, 197)
        Me.chkHead27.Name = "chkHead27"
        Me.chkHead27.Size = New System.Drawing.Size(20, 20)
        Me.chkHead27.TabIndex = 151
        '
        'lblPM27
        '
        Me.lblPM27.Visible = False
        Me.lblPM27.Location = New System.Drawing.Point(900, 200)
        Me.lblPM27.Name = "lblPM27"
        Me.lblPM27.Size = New System.Drawing.Size(90, 18)
        Me.lblPM27.TabIndex = 152
        '
        'lblHead28
        '
        Me.lblHead28.Visible = False
        Me.lblHead28.Location = New System.Drawing.Point(665, 232)
        Me.lblHead28.Name = "lblHead28"
        Me.lblHead28.Size = New System.Drawing.Size(120, 18)
        Me.lblHead28.TabIndex = 153
        '
        'txtHead28
        '
        Me.txtHead28.ReadOnly = True
        Me.txtHead28.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead28.Visible = False
        Me.txtHead28.Location = New System.Drawing.Point(790, 229)
        Me.txtHead28.Name = "txtHead28"
        Me.txtHead28.Size = New System.Drawing.Size(80, 20)
        Me.txtHead28.TabIndex = 154
        '
        'chkHead28
        '
        Me.chkHead28.Visible = False
        Me.chkHead28.Location = New System.Drawing.Point(875, 229)
        Me.chkHead28.Name = "chkHead28"
        Me.chkHead28.Size = New System.Drawing.Size(20, 20)
        Me.chkHead28.TabIndex = 155
        '
        'lblPM28
        '
        Me.lblPM28.Visible = False
        Me.lblPM28.Location = New System.Drawing.Point(900, 232)
        Me.lblPM28.Name = "lblPM28"
        Me.lblPM28.Size = New System.Drawing.Size(90, 18)
        Me.lblPM28.TabIndex = 156
        '
        'lblHead29
        '
        Me.lblHead29.Visible = False
        Me.lblHead29.Location = New System.Drawing.Point(665, 264)
        Me.lblHead29.Name = "lblHead29"
        Me.lblHead29.Size = New System.Drawing.Size(120, 18)
        Me.lblHead29.TabIndex = 157
        '
        'txtHead29
        '
        Me.txtHead29.ReadOnly = True
        Me.txtHead29.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead29.Visible = False
        Me.txtHead29.Location = New System.Drawing.Point(790, 261)
        Me.txtHead29.Name = "txtHead29"
        Me.txtHead29.Size = New System.Drawing.Size(80, 20)
        Me.txtHead29.TabIndex = 158
        '
        'chkHead29
        '
        Me.chkHead29.Visible = False
        Me.chkHead29.Location = New System.Drawing.Point(875, 261)
        Me.chkHead29.Name = "chkHead29"
        Me.chkHead29.Size = New System.Drawing.Size(20, 20)
        Me.chkHead29.TabIndex = 159
        '
        'lblPM29
        '
        Me.lblPM29.Visible = False
        Me.lblPM29.Location = New System.Drawing.Point(900, 264)
        Me.lblPM29.Name = "lblPM29"
        Me.lblPM29.Size = New System.Drawing.Size(90, 18)
        Me.lblPM29.TabIndex = 160
        '
        'lblHead30
        '
        Me.lblHead30.Visible = False
        Me.lblHead30.Location = New System.Drawing.Point(665, 296)
        Me.lblHead30.Name = "lblHead30"
        Me.lblHead30.Size = New System.Drawing.Size(120, 18)
        Me.lblHead30.TabIndex = 161
        '
        'txtHead30
        '
        Me.txtHead30.ReadOnly = True
        Me.txtHead30.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtHead30.Visible = False
        Me.txtHead30.Location = New System.Drawing.Point(790, 293)
        Me.txtHead30.Name = "txtHead30"
        Me.txtHead30.Size = New System.Drawing.Size(80, 20)
        Me.txtHead30.TabIndex = 162
        '
        'chkHead30
        '
        Me.chkHead30.Visible = False
        Me.chkHead30.Location = New System.Drawing.Point(875, 293)
        Me.chkHead30.Name = "chkHead30"
        Me.chkHead30.Size = New System.Drawing.Size(20, 20)
        Me.chkHead30.TabIndex = 163
        '
        'lblPM30
        '
        Me.lblPM30.Visible = False
        Me.lblPM30.Location = New System.Drawing.Point(900, 296)
        Me.lblPM30.Name = "lblPM30"
        Me.lblPM30.Size = New System.Drawing.Size(90, 18)
        Me.lblPM30.TabIndex = 164
        '
        'Label12
        '
        Me.Label12.Location = New System.Drawing.Point(10, 473)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(65, 18)
        Me.Label12.TabIndex = 165
        Me.Label12.Text = "Previous"
        '
        'txtPrevious
        '
        Me.txtPrevious.Location = New System.Drawing.Point(80, 470)
        Me.txtPrevious.Name = "txtPrevious"
        Me.txtPrevious.Size = New System.Drawing.Size(80, 20)
        Me.txtPrevious.TabIndex = 166
        '
        'Label13
        '
        Me.Label13.Location = New System.Drawing.Point(170, 473)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(60, 18)
        Me.Label13.TabIndex = 167
        Me.Label13.Text = "Back Pay"
        '
        'txtBackPay
        '
        Me.txtBackPay.Location = New System.Drawing.Point(235, 470)
        Me.txtBackPay.Name = "txtBackPay"
        Me.txtBackPay.Size = New System.Drawing.Size(80, 20)
        Me.txtBackPay.TabIndex = 168
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(325, 473)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(65, 18)
        Me.Label6.TabIndex = 169
        Me.Label6.Text = "Prev Dues"
        '
        'txtPrevDues
        '
        Me.txtPrevDues.ReadOnly = True
        Me.txtPrevDues.Location = New System.Drawing.Point(395, 470)
        Me.txtPrevDues.Name = "txtPrevDues"
        Me.txtPrevDues.Size = New System.Drawing.Size(80, 20)
        Me.txtPrevDues.TabIndex = 170
        '
        'lblFeeMiscDues
        '
        Me.lblFeeMiscDues.Location = New System.Drawing.Point(485, 473)
        Me.lblFeeMiscDues.Name = "lblFeeMiscDues"
        Me.lblFeeMiscDues.Size = New System.Drawing.Size(70, 18)
        Me.lblFeeMiscDues.TabIndex = 171
        Me.lblFeeMiscDues.Text = "Misc Dues"
        '
        'txtFeeMiscDues
        '
        Me.txtFeeMiscDues.ReadOnly = True
        Me.txtFeeMiscDues.Location = New System.Drawing.Point(560, 470)
        Me.txtFeeMiscDues.Name = "txtFeeMiscDues"
        Me.txtFeeMiscDues.Size = New System.Drawing.Size(80, 20)
        Me.txtFeeMiscDues.TabIndex = 172
        '
        'txtServiceCharge
        '
        Me.txtServiceCharge.Visible = False
        Me.txtServiceCharge.Location = New System.Drawing.Point(650, 470)
        Me.txtServiceCharge.Name = "txtServiceCharge"
        Me.txtServiceCharge.Size = New System.Drawing.Size(80, 20)
        Me.txtServiceCharge.TabIndex = 173
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(10, 503)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 18)
        Me.Label5.TabIndex = 174
        Me.Label5.Text = "Total"
        '
        'txtTotal
        '
        Me.txtTotal.ReadOnly = True
        Me.txtTotal.Location = New System.Drawing.Point(80, 500)
        Me.txtTotal.Name = "txtTotal"
        Me.txtTotal.Size = New System.Drawing.Size(80, 20)
        Me.txtTotal.TabIndex = 175
        '
        'Label23
        '
        Me.Label23.Location = New System.Drawing.Point(170, 503)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(60, 18)
        Me.Label23.TabIndex = 176
        Me.Label23.Text = "Paid"
        '
        'txtPaidAmount
        '
        Me.txtPaidAmount.Location = New System.Drawing.Point(235, 500)
        Me.txtPaidAmount.Name = "txtPaidAmount"
        Me.txtPaidAmount.Size = New System.Drawing.Size(80, 20)
        Me.txtPaidAmount.TabIndex = 177
        '
        'CheckBox1
        '
        Me.CheckBox1.Location = New System.Drawing.Point(325, 500)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(110, 20)
        Me.CheckBox1.TabIndex = 178
        Me.CheckBox1.Text = "Part Payment"
        '
        'Label22
        '
        Me.Label22.Location = New System.Drawing.Point(440, 503)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 18)
        Me.Label22.TabIndex = 179
        Me.Label22.Text = "Dues"
        '
        'txtDuesAmount
        '
        Me.txtDuesAmount.ReadOnly = True
        Me.txtDuesAmount.Location = New System.Drawing.Point(490, 500)
        Me.txtDuesAmount.Name = "txtDuesAmount"
        Me.txtDuesAmount.Size = New System.Drawing.Size(80, 20)
        Me.txtDuesAmount.TabIndex = 180
        '
        'chkPreview
        '
        Me.chkPreview.Location = New System.Drawing.Point(590, 500)
        Me.chkPreview.Name = "chkPreview"
        Me.chkPreview.Size = New System.Drawing.Size(80, 20)
        Me.chkPreview.TabIndex = 181
        Me.chkPreview.Text = "Preview"
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(10, 533)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(65, 18)
        Me.Label7.TabIndex = 182
        Me.Label7.Text = "Remarks"
        '
        'txtRemarks
        '
        Me.txtRemarks.Location = New System.Drawing.Point(80, 530)
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.Size = New System.Drawing.Size(490, 20)
        Me.txtRemarks.TabIndex = 183
        '
        'lblMsg
        '
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.TabStop = False
        Me.lblMsg.Location = New System.Drawing.Point(590, 530)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(400, 20)
        Me.lblMsg.TabIndex = 184
        '
        'cmdNew
        '
        Me.cmdNew.Location = New System.Drawing.Point(10, 610)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(75, 30)
        Me.cmdNew.TabIndex = 185
        Me.cmdNew.Text = "&New"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(90, 610)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(75, 30)
        Me.cmdSave.TabIndex = 186
        Me.cmdSave.Text = "&Save"
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Location = New System.Drawing.Point(170, 610)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(75, 30)
        Me.cmdUpdate.TabIndex = 187
        Me.cmdUpdate.Text = "&Update"
        '
        'cmdDelete
        '
        Me.cmdDelete.Location = New System.Drawing.Point(250, 610)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(75, 30)
        Me.cmdDelete.TabIndex = 188
        Me.cmdDelete.Text = "&Delete"
        '
        'cmdGrid
        '
        Me.cmdGrid.Location = New System.Drawing.Point(330, 610)
        Me.cmdGrid.Name = "cmdGrid"
        Me.cmdGrid.Size = New System.Drawing.Size(75, 30)
        Me.cmdGrid.TabIndex = 189
        Me.cmdGrid.Text = "&Grid"
        '
        'cmdPrint
        '
        Me.cmdPrint.Location = New System.Drawing.Point(410, 610)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(75, 30)
        Me.cmdPrint.TabIndex = 190
        Me.cmdPrint.Text = "&Print"
        '
        'cmdOut
        '
        Me.cmdOut.Location = New System.Drawing.Point(490, 610)
        Me.cmdOut.Name = "cmdOut"
        Me.cmdOut.Size = New System.Drawing.Size(75, 30)
        Me.cmdOut.TabIndex = 191
        Me.cmdOut.Text = "&Cancel"
        '
        'cmdExit
        '
        Me.cmdExit.Location = New System.Drawing.Point(570, 610)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(75, 30)
        Me.cmdExit.TabIndex = 192
        Me.cmdExit.Text = "E&xit"
        '
        'cboUpdate
        '
        Me.cboUpdate.Location = New System.Drawing.Point(655, 615)
        Me.cboUpdate.Name = "cboUpdate"
        Me.cboUpdate.Size = New System.Drawing.Size(90, 21)
        Me.cboUpdate.TabIndex = 193
        '
        'cmdFirst
        '
        Me.cmdFirst.Location = New System.Drawing.Point(760, 610)
        Me.cmdFirst.Name = "cmdFirst"
        Me.cmdFirst.Size = New System.Drawing.Size(40, 30)
        Me.cmdFirst.TabIndex = 194
        Me.cmdFirst.Text = "|<"
        '
        'cmdPrev
        '
        Me.cmdPrev.Location = New System.Drawing.Point(805, 610)
        Me.cmdPrev.Name = "cmdPrev"
        Me.cmdPrev.Size = New System.Drawing.Size(40, 30)
        Me.cmdPrev.TabIndex = 195
        Me.cmdPrev.Text = "<"
        '
        'cmdNext
        '
        Me.cmdNext.Location = New System.Drawing.Point(850, 610)
        Me.cmdNext.Name = "cmdNext"
        Me.cmdNext.Size = New System.Drawing.Size(40, 30)
        Me.cmdNext.TabIndex = 196
        Me.cmdNext.Text = ">"
        '
        'cmdLast
        '
        Me.cmdLast.Location = New System.Drawing.Point(895, 610)
        Me.cmdLast.Name = "cmdLast"
        Me.cmdLast.Size = New System.Drawing.Size(40, 30)
        Me.cmdLast.TabIndex = 197
        Me.cmdLast.Text = ">|"
        '
        'frmFeeCollection
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1010, 650)
        Me.Controls.Add(Me.gridView)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtEntryNo)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpDated)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.txtSl1)
        Me.Controls.Add(Me.txtSl2)
        Me.Controls.Add(Me.rdoNewAdmission)
        Me.Controls.Add(Me.rdoOldStudent)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtAdmNo)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboName)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.cboFather)
        Me.Controls.Add(Me.cmdPhoto)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.txtClass)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.txtSection)
        Me.Controls.Add(Me.txtRoll)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.txtPaidStatus)
        Me.Controls.Add(Me.dtpToday)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.cboM1)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.cboM2)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.cboPrev)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.cboAnnual)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.cboEx1)
        Me.Controls.Add(Me.cboEx2)
        Me.Controls.Add(Me.cboEx3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.txtPrevious)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.txtBackPay)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtPrevDues)
        Me.Controls.Add(Me.lblFeeMiscDues)
        Me.Controls.Add(Me.txtFeeMiscDues)
        Me.Controls.Add(Me.txtServiceCharge)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtTotal)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.txtPaidAmount)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.txtDuesAmount)
        Me.Controls.Add(Me.chkPreview)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.txtRemarks)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdGrid)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdOut)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cboUpdate)
        Me.Controls.Add(Me.cmdFirst)
        Me.Controls.Add(Me.cmdPrev)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdLast)
        Me.CancelButton = Me.cmdExit
        Me.Name = "frmFeeCollection"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Fee Collection"
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
