<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanyControl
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
        Me.cmdExit = New System.Windows.Forms.Button
        Me.txt = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkCAEmail = New System.Windows.Forms.CheckBox
        Me.chkStopCAEmail = New System.Windows.Forms.CheckBox
        Me.CheckBox3 = New System.Windows.Forms.CheckBox
        Me.txtCAEmail = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkStopCSTNo = New System.Windows.Forms.CheckBox
        Me.chkCSTNo = New System.Windows.Forms.CheckBox
        Me.txtCSTNo = New System.Windows.Forms.TextBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.chkStatus = New System.Windows.Forms.CheckBox
        Me.chkStopStatus = New System.Windows.Forms.CheckBox
        Me.chkNature = New System.Windows.Forms.CheckBox
        Me.chkStopNature = New System.Windows.Forms.CheckBox
        Me.chkWebsite = New System.Windows.Forms.CheckBox
        Me.chkStopWebsite = New System.Windows.Forms.CheckBox
        Me.chkEmail = New System.Windows.Forms.CheckBox
        Me.chkStopEmail = New System.Windows.Forms.CheckBox
        Me.chkShowNameToPrint = New System.Windows.Forms.CheckBox
        Me.chkStopTINNo = New System.Windows.Forms.CheckBox
        Me.chkTINNo = New System.Windows.Forms.CheckBox
        Me.chkStopDLNo = New System.Windows.Forms.CheckBox
        Me.chkDLNo = New System.Windows.Forms.CheckBox
        Me.chkStopMobileNo2 = New System.Windows.Forms.CheckBox
        Me.chkMobileNo2 = New System.Windows.Forms.CheckBox
        Me.chkStopMobileNo1 = New System.Windows.Forms.CheckBox
        Me.chkMobileNo1 = New System.Windows.Forms.CheckBox
        Me.chkStopCity = New System.Windows.Forms.CheckBox
        Me.chkCity = New System.Windows.Forms.CheckBox
        Me.chkStopAddress2 = New System.Windows.Forms.CheckBox
        Me.chkAddress2 = New System.Windows.Forms.CheckBox
        Me.chkStopAddress1 = New System.Windows.Forms.CheckBox
        Me.chkAddress1 = New System.Windows.Forms.CheckBox
        Me.chkStopProprietor = New System.Windows.Forms.CheckBox
        Me.chkProprietor = New System.Windows.Forms.CheckBox
        Me.chkStopPrefix = New System.Windows.Forms.CheckBox
        Me.chkPrefix = New System.Windows.Forms.CheckBox
        Me.txtStatus = New System.Windows.Forms.TextBox
        Me.txtNature = New System.Windows.Forms.TextBox
        Me.txtWebsite = New System.Windows.Forms.TextBox
        Me.txtTINNo = New System.Windows.Forms.TextBox
        Me.txtMobileNo2 = New System.Windows.Forms.TextBox
        Me.txtCity = New System.Windows.Forms.TextBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label33 = New System.Windows.Forms.Label
        Me.txtDLNo = New System.Windows.Forms.TextBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label13 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtEmail = New System.Windows.Forms.TextBox
        Me.txtAddress1 = New System.Windows.Forms.TextBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtAddress2 = New System.Windows.Forms.TextBox
        Me.txtMobileNo1 = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.Label11 = New System.Windows.Forms.Label
        Me.txtPrefix = New System.Windows.Forms.TextBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtProprietor = New System.Windows.Forms.TextBox
        Me.cmdSave = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(822, 10)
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
        Me.txt.Size = New System.Drawing.Size(265, 26)
        Me.txt.TabIndex = 163
        Me.txt.Text = "Company Control Panel"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkCAEmail)
        Me.Panel1.Controls.Add(Me.chkStopCAEmail)
        Me.Panel1.Controls.Add(Me.CheckBox3)
        Me.Panel1.Controls.Add(Me.txtCAEmail)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.chkStopCSTNo)
        Me.Panel1.Controls.Add(Me.chkCSTNo)
        Me.Panel1.Controls.Add(Me.txtCSTNo)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.chkStatus)
        Me.Panel1.Controls.Add(Me.chkStopStatus)
        Me.Panel1.Controls.Add(Me.chkNature)
        Me.Panel1.Controls.Add(Me.chkStopNature)
        Me.Panel1.Controls.Add(Me.chkWebsite)
        Me.Panel1.Controls.Add(Me.chkStopWebsite)
        Me.Panel1.Controls.Add(Me.chkEmail)
        Me.Panel1.Controls.Add(Me.chkStopEmail)
        Me.Panel1.Controls.Add(Me.chkShowNameToPrint)
        Me.Panel1.Controls.Add(Me.chkStopTINNo)
        Me.Panel1.Controls.Add(Me.chkTINNo)
        Me.Panel1.Controls.Add(Me.chkStopDLNo)
        Me.Panel1.Controls.Add(Me.chkDLNo)
        Me.Panel1.Controls.Add(Me.chkStopMobileNo2)
        Me.Panel1.Controls.Add(Me.chkMobileNo2)
        Me.Panel1.Controls.Add(Me.chkStopMobileNo1)
        Me.Panel1.Controls.Add(Me.chkMobileNo1)
        Me.Panel1.Controls.Add(Me.chkStopCity)
        Me.Panel1.Controls.Add(Me.chkCity)
        Me.Panel1.Controls.Add(Me.chkStopAddress2)
        Me.Panel1.Controls.Add(Me.chkAddress2)
        Me.Panel1.Controls.Add(Me.chkStopAddress1)
        Me.Panel1.Controls.Add(Me.chkAddress1)
        Me.Panel1.Controls.Add(Me.chkStopProprietor)
        Me.Panel1.Controls.Add(Me.chkProprietor)
        Me.Panel1.Controls.Add(Me.chkStopPrefix)
        Me.Panel1.Controls.Add(Me.chkPrefix)
        Me.Panel1.Controls.Add(Me.txtStatus)
        Me.Panel1.Controls.Add(Me.txtNature)
        Me.Panel1.Controls.Add(Me.txtWebsite)
        Me.Panel1.Controls.Add(Me.txtTINNo)
        Me.Panel1.Controls.Add(Me.txtMobileNo2)
        Me.Panel1.Controls.Add(Me.txtCity)
        Me.Panel1.Controls.Add(Me.Label32)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label33)
        Me.Panel1.Controls.Add(Me.txtDLNo)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label21)
        Me.Panel1.Controls.Add(Me.txtEmail)
        Me.Panel1.Controls.Add(Me.txtAddress1)
        Me.Panel1.Controls.Add(Me.Label42)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.txtAddress2)
        Me.Panel1.Controls.Add(Me.txtMobileNo1)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.txtPrefix)
        Me.Panel1.Controls.Add(Me.Label17)
        Me.Panel1.Controls.Add(Me.txtProprietor)
        Me.Panel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Panel1.Location = New System.Drawing.Point(196, 43)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(865, 411)
        Me.Panel1.TabIndex = 164
        '
        'chkCAEmail
        '
        Me.chkCAEmail.AutoSize = True
        Me.chkCAEmail.ForeColor = System.Drawing.Color.Red
        Me.chkCAEmail.Location = New System.Drawing.Point(196, 288)
        Me.chkCAEmail.Name = "chkCAEmail"
        Me.chkCAEmail.Size = New System.Drawing.Size(64, 20)
        Me.chkCAEmail.TabIndex = 603
        Me.chkCAEmail.Text = "Show"
        Me.chkCAEmail.UseVisualStyleBackColor = True
        '
        'chkStopCAEmail
        '
        Me.chkStopCAEmail.AutoSize = True
        Me.chkStopCAEmail.ForeColor = System.Drawing.Color.Red
        Me.chkStopCAEmail.Location = New System.Drawing.Point(284, 288)
        Me.chkStopCAEmail.Name = "chkStopCAEmail"
        Me.chkStopCAEmail.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCAEmail.TabIndex = 602
        Me.chkStopCAEmail.Text = "Cursor Stop"
        Me.chkStopCAEmail.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.ForeColor = System.Drawing.Color.Red
        Me.CheckBox3.Location = New System.Drawing.Point(196, 288)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(64, 20)
        Me.CheckBox3.TabIndex = 601
        Me.CheckBox3.Text = "Show"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'txtCAEmail
        '
        Me.txtCAEmail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCAEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCAEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCAEmail.Location = New System.Drawing.Point(417, 286)
        Me.txtCAEmail.Name = "txtCAEmail"
        Me.txtCAEmail.Size = New System.Drawing.Size(159, 24)
        Me.txtCAEmail.TabIndex = 600
        Me.txtCAEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(38, 288)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 16)
        Me.Label2.TabIndex = 599
        Me.Label2.Text = "CA Email Id"
        '
        'chkStopCSTNo
        '
        Me.chkStopCSTNo.AutoSize = True
        Me.chkStopCSTNo.ForeColor = System.Drawing.Color.Red
        Me.chkStopCSTNo.Location = New System.Drawing.Point(284, 238)
        Me.chkStopCSTNo.Name = "chkStopCSTNo"
        Me.chkStopCSTNo.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCSTNo.TabIndex = 598
        Me.chkStopCSTNo.Text = "Cursor Stop"
        Me.chkStopCSTNo.UseVisualStyleBackColor = True
        '
        'chkCSTNo
        '
        Me.chkCSTNo.AutoSize = True
        Me.chkCSTNo.ForeColor = System.Drawing.Color.Red
        Me.chkCSTNo.Location = New System.Drawing.Point(196, 238)
        Me.chkCSTNo.Name = "chkCSTNo"
        Me.chkCSTNo.Size = New System.Drawing.Size(64, 20)
        Me.chkCSTNo.TabIndex = 597
        Me.chkCSTNo.Text = "Show"
        Me.chkCSTNo.UseVisualStyleBackColor = True
        '
        'txtCSTNo
        '
        Me.txtCSTNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCSTNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCSTNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCSTNo.Location = New System.Drawing.Point(417, 236)
        Me.txtCSTNo.MaxLength = 100
        Me.txtCSTNo.Name = "txtCSTNo"
        Me.txtCSTNo.Size = New System.Drawing.Size(159, 24)
        Me.txtCSTNo.TabIndex = 596
        Me.txtCSTNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(38, 238)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 16)
        Me.Label1.TabIndex = 595
        Me.Label1.Text = "CST No."
        '
        'chkStatus
        '
        Me.chkStatus.AutoSize = True
        Me.chkStatus.ForeColor = System.Drawing.Color.Red
        Me.chkStatus.Location = New System.Drawing.Point(196, 363)
        Me.chkStatus.Name = "chkStatus"
        Me.chkStatus.Size = New System.Drawing.Size(64, 20)
        Me.chkStatus.TabIndex = 581
        Me.chkStatus.Text = "Show"
        Me.chkStatus.UseVisualStyleBackColor = True
        '
        'chkStopStatus
        '
        Me.chkStopStatus.AutoSize = True
        Me.chkStopStatus.ForeColor = System.Drawing.Color.Red
        Me.chkStopStatus.Location = New System.Drawing.Point(284, 363)
        Me.chkStopStatus.Name = "chkStopStatus"
        Me.chkStopStatus.Size = New System.Drawing.Size(108, 20)
        Me.chkStopStatus.TabIndex = 580
        Me.chkStopStatus.Text = "Cursor Stop"
        Me.chkStopStatus.UseVisualStyleBackColor = True
        '
        'chkNature
        '
        Me.chkNature.AutoSize = True
        Me.chkNature.ForeColor = System.Drawing.Color.Red
        Me.chkNature.Location = New System.Drawing.Point(196, 338)
        Me.chkNature.Name = "chkNature"
        Me.chkNature.Size = New System.Drawing.Size(64, 20)
        Me.chkNature.TabIndex = 579
        Me.chkNature.Text = "Show"
        Me.chkNature.UseVisualStyleBackColor = True
        '
        'chkStopNature
        '
        Me.chkStopNature.AutoSize = True
        Me.chkStopNature.ForeColor = System.Drawing.Color.Red
        Me.chkStopNature.Location = New System.Drawing.Point(284, 338)
        Me.chkStopNature.Name = "chkStopNature"
        Me.chkStopNature.Size = New System.Drawing.Size(108, 20)
        Me.chkStopNature.TabIndex = 578
        Me.chkStopNature.Text = "Cursor Stop"
        Me.chkStopNature.UseVisualStyleBackColor = True
        '
        'chkWebsite
        '
        Me.chkWebsite.AutoSize = True
        Me.chkWebsite.ForeColor = System.Drawing.Color.Red
        Me.chkWebsite.Location = New System.Drawing.Point(196, 313)
        Me.chkWebsite.Name = "chkWebsite"
        Me.chkWebsite.Size = New System.Drawing.Size(64, 20)
        Me.chkWebsite.TabIndex = 577
        Me.chkWebsite.Text = "Show"
        Me.chkWebsite.UseVisualStyleBackColor = True
        '
        'chkStopWebsite
        '
        Me.chkStopWebsite.AutoSize = True
        Me.chkStopWebsite.ForeColor = System.Drawing.Color.Red
        Me.chkStopWebsite.Location = New System.Drawing.Point(284, 313)
        Me.chkStopWebsite.Name = "chkStopWebsite"
        Me.chkStopWebsite.Size = New System.Drawing.Size(108, 20)
        Me.chkStopWebsite.TabIndex = 576
        Me.chkStopWebsite.Text = "Cursor Stop"
        Me.chkStopWebsite.UseVisualStyleBackColor = True
        '
        'chkEmail
        '
        Me.chkEmail.AutoSize = True
        Me.chkEmail.ForeColor = System.Drawing.Color.Red
        Me.chkEmail.Location = New System.Drawing.Point(196, 263)
        Me.chkEmail.Name = "chkEmail"
        Me.chkEmail.Size = New System.Drawing.Size(64, 20)
        Me.chkEmail.TabIndex = 575
        Me.chkEmail.Text = "Show"
        Me.chkEmail.UseVisualStyleBackColor = True
        '
        'chkStopEmail
        '
        Me.chkStopEmail.AutoSize = True
        Me.chkStopEmail.ForeColor = System.Drawing.Color.Red
        Me.chkStopEmail.Location = New System.Drawing.Point(284, 263)
        Me.chkStopEmail.Name = "chkStopEmail"
        Me.chkStopEmail.Size = New System.Drawing.Size(108, 20)
        Me.chkStopEmail.TabIndex = 574
        Me.chkStopEmail.Text = "Cursor Stop"
        Me.chkStopEmail.UseVisualStyleBackColor = True
        '
        'chkShowNameToPrint
        '
        Me.chkShowNameToPrint.AutoSize = True
        Me.chkShowNameToPrint.ForeColor = System.Drawing.Color.Red
        Me.chkShowNameToPrint.Location = New System.Drawing.Point(196, 263)
        Me.chkShowNameToPrint.Name = "chkShowNameToPrint"
        Me.chkShowNameToPrint.Size = New System.Drawing.Size(64, 20)
        Me.chkShowNameToPrint.TabIndex = 573
        Me.chkShowNameToPrint.Text = "Show"
        Me.chkShowNameToPrint.UseVisualStyleBackColor = True
        '
        'chkStopTINNo
        '
        Me.chkStopTINNo.AutoSize = True
        Me.chkStopTINNo.ForeColor = System.Drawing.Color.Red
        Me.chkStopTINNo.Location = New System.Drawing.Point(284, 213)
        Me.chkStopTINNo.Name = "chkStopTINNo"
        Me.chkStopTINNo.Size = New System.Drawing.Size(108, 20)
        Me.chkStopTINNo.TabIndex = 572
        Me.chkStopTINNo.Text = "Cursor Stop"
        Me.chkStopTINNo.UseVisualStyleBackColor = True
        '
        'chkTINNo
        '
        Me.chkTINNo.AutoSize = True
        Me.chkTINNo.ForeColor = System.Drawing.Color.Red
        Me.chkTINNo.Location = New System.Drawing.Point(196, 213)
        Me.chkTINNo.Name = "chkTINNo"
        Me.chkTINNo.Size = New System.Drawing.Size(64, 20)
        Me.chkTINNo.TabIndex = 571
        Me.chkTINNo.Text = "Show"
        Me.chkTINNo.UseVisualStyleBackColor = True
        '
        'chkStopDLNo
        '
        Me.chkStopDLNo.AutoSize = True
        Me.chkStopDLNo.ForeColor = System.Drawing.Color.Red
        Me.chkStopDLNo.Location = New System.Drawing.Point(284, 188)
        Me.chkStopDLNo.Name = "chkStopDLNo"
        Me.chkStopDLNo.Size = New System.Drawing.Size(108, 20)
        Me.chkStopDLNo.TabIndex = 570
        Me.chkStopDLNo.Text = "Cursor Stop"
        Me.chkStopDLNo.UseVisualStyleBackColor = True
        '
        'chkDLNo
        '
        Me.chkDLNo.AutoSize = True
        Me.chkDLNo.ForeColor = System.Drawing.Color.Red
        Me.chkDLNo.Location = New System.Drawing.Point(196, 188)
        Me.chkDLNo.Name = "chkDLNo"
        Me.chkDLNo.Size = New System.Drawing.Size(64, 20)
        Me.chkDLNo.TabIndex = 569
        Me.chkDLNo.Text = "Show"
        Me.chkDLNo.UseVisualStyleBackColor = True
        '
        'chkStopMobileNo2
        '
        Me.chkStopMobileNo2.AutoSize = True
        Me.chkStopMobileNo2.ForeColor = System.Drawing.Color.Red
        Me.chkStopMobileNo2.Location = New System.Drawing.Point(284, 163)
        Me.chkStopMobileNo2.Name = "chkStopMobileNo2"
        Me.chkStopMobileNo2.Size = New System.Drawing.Size(108, 20)
        Me.chkStopMobileNo2.TabIndex = 568
        Me.chkStopMobileNo2.Text = "Cursor Stop"
        Me.chkStopMobileNo2.UseVisualStyleBackColor = True
        '
        'chkMobileNo2
        '
        Me.chkMobileNo2.AutoSize = True
        Me.chkMobileNo2.ForeColor = System.Drawing.Color.Red
        Me.chkMobileNo2.Location = New System.Drawing.Point(196, 163)
        Me.chkMobileNo2.Name = "chkMobileNo2"
        Me.chkMobileNo2.Size = New System.Drawing.Size(64, 20)
        Me.chkMobileNo2.TabIndex = 567
        Me.chkMobileNo2.Text = "Show"
        Me.chkMobileNo2.UseVisualStyleBackColor = True
        '
        'chkStopMobileNo1
        '
        Me.chkStopMobileNo1.AutoSize = True
        Me.chkStopMobileNo1.ForeColor = System.Drawing.Color.Red
        Me.chkStopMobileNo1.Location = New System.Drawing.Point(284, 138)
        Me.chkStopMobileNo1.Name = "chkStopMobileNo1"
        Me.chkStopMobileNo1.Size = New System.Drawing.Size(108, 20)
        Me.chkStopMobileNo1.TabIndex = 566
        Me.chkStopMobileNo1.Text = "Cursor Stop"
        Me.chkStopMobileNo1.UseVisualStyleBackColor = True
        '
        'chkMobileNo1
        '
        Me.chkMobileNo1.AutoSize = True
        Me.chkMobileNo1.ForeColor = System.Drawing.Color.Red
        Me.chkMobileNo1.Location = New System.Drawing.Point(196, 138)
        Me.chkMobileNo1.Name = "chkMobileNo1"
        Me.chkMobileNo1.Size = New System.Drawing.Size(64, 20)
        Me.chkMobileNo1.TabIndex = 565
        Me.chkMobileNo1.Text = "Show"
        Me.chkMobileNo1.UseVisualStyleBackColor = True
        '
        'chkStopCity
        '
        Me.chkStopCity.AutoSize = True
        Me.chkStopCity.ForeColor = System.Drawing.Color.Red
        Me.chkStopCity.Location = New System.Drawing.Point(284, 113)
        Me.chkStopCity.Name = "chkStopCity"
        Me.chkStopCity.Size = New System.Drawing.Size(108, 20)
        Me.chkStopCity.TabIndex = 564
        Me.chkStopCity.Text = "Cursor Stop"
        Me.chkStopCity.UseVisualStyleBackColor = True
        '
        'chkCity
        '
        Me.chkCity.AutoSize = True
        Me.chkCity.ForeColor = System.Drawing.Color.Red
        Me.chkCity.Location = New System.Drawing.Point(196, 113)
        Me.chkCity.Name = "chkCity"
        Me.chkCity.Size = New System.Drawing.Size(64, 20)
        Me.chkCity.TabIndex = 563
        Me.chkCity.Text = "Show"
        Me.chkCity.UseVisualStyleBackColor = True
        '
        'chkStopAddress2
        '
        Me.chkStopAddress2.AutoSize = True
        Me.chkStopAddress2.ForeColor = System.Drawing.Color.Red
        Me.chkStopAddress2.Location = New System.Drawing.Point(284, 88)
        Me.chkStopAddress2.Name = "chkStopAddress2"
        Me.chkStopAddress2.Size = New System.Drawing.Size(108, 20)
        Me.chkStopAddress2.TabIndex = 562
        Me.chkStopAddress2.Text = "Cursor Stop"
        Me.chkStopAddress2.UseVisualStyleBackColor = True
        '
        'chkAddress2
        '
        Me.chkAddress2.AutoSize = True
        Me.chkAddress2.ForeColor = System.Drawing.Color.Red
        Me.chkAddress2.Location = New System.Drawing.Point(196, 88)
        Me.chkAddress2.Name = "chkAddress2"
        Me.chkAddress2.Size = New System.Drawing.Size(64, 20)
        Me.chkAddress2.TabIndex = 561
        Me.chkAddress2.Text = "Show"
        Me.chkAddress2.UseVisualStyleBackColor = True
        '
        'chkStopAddress1
        '
        Me.chkStopAddress1.AutoSize = True
        Me.chkStopAddress1.ForeColor = System.Drawing.Color.Red
        Me.chkStopAddress1.Location = New System.Drawing.Point(284, 63)
        Me.chkStopAddress1.Name = "chkStopAddress1"
        Me.chkStopAddress1.Size = New System.Drawing.Size(108, 20)
        Me.chkStopAddress1.TabIndex = 560
        Me.chkStopAddress1.Text = "Cursor Stop"
        Me.chkStopAddress1.UseVisualStyleBackColor = True
        '
        'chkAddress1
        '
        Me.chkAddress1.AutoSize = True
        Me.chkAddress1.ForeColor = System.Drawing.Color.Red
        Me.chkAddress1.Location = New System.Drawing.Point(196, 63)
        Me.chkAddress1.Name = "chkAddress1"
        Me.chkAddress1.Size = New System.Drawing.Size(64, 20)
        Me.chkAddress1.TabIndex = 559
        Me.chkAddress1.Text = "Show"
        Me.chkAddress1.UseVisualStyleBackColor = True
        '
        'chkStopProprietor
        '
        Me.chkStopProprietor.AutoSize = True
        Me.chkStopProprietor.ForeColor = System.Drawing.Color.Red
        Me.chkStopProprietor.Location = New System.Drawing.Point(284, 38)
        Me.chkStopProprietor.Name = "chkStopProprietor"
        Me.chkStopProprietor.Size = New System.Drawing.Size(108, 20)
        Me.chkStopProprietor.TabIndex = 558
        Me.chkStopProprietor.Text = "Cursor Stop"
        Me.chkStopProprietor.UseVisualStyleBackColor = True
        '
        'chkProprietor
        '
        Me.chkProprietor.AutoSize = True
        Me.chkProprietor.ForeColor = System.Drawing.Color.Red
        Me.chkProprietor.Location = New System.Drawing.Point(196, 38)
        Me.chkProprietor.Name = "chkProprietor"
        Me.chkProprietor.Size = New System.Drawing.Size(64, 20)
        Me.chkProprietor.TabIndex = 557
        Me.chkProprietor.Text = "Show"
        Me.chkProprietor.UseVisualStyleBackColor = True
        '
        'chkStopPrefix
        '
        Me.chkStopPrefix.AutoSize = True
        Me.chkStopPrefix.ForeColor = System.Drawing.Color.Red
        Me.chkStopPrefix.Location = New System.Drawing.Point(284, 13)
        Me.chkStopPrefix.Name = "chkStopPrefix"
        Me.chkStopPrefix.Size = New System.Drawing.Size(108, 20)
        Me.chkStopPrefix.TabIndex = 556
        Me.chkStopPrefix.Text = "Cursor Stop"
        Me.chkStopPrefix.UseVisualStyleBackColor = True
        '
        'chkPrefix
        '
        Me.chkPrefix.AutoSize = True
        Me.chkPrefix.ForeColor = System.Drawing.Color.Red
        Me.chkPrefix.Location = New System.Drawing.Point(196, 13)
        Me.chkPrefix.Name = "chkPrefix"
        Me.chkPrefix.Size = New System.Drawing.Size(64, 20)
        Me.chkPrefix.TabIndex = 555
        Me.chkPrefix.Text = "Show"
        Me.chkPrefix.UseVisualStyleBackColor = True
        '
        'txtStatus
        '
        Me.txtStatus.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtStatus.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtStatus.Location = New System.Drawing.Point(417, 361)
        Me.txtStatus.MaxLength = 100
        Me.txtStatus.Name = "txtStatus"
        Me.txtStatus.Size = New System.Drawing.Size(159, 24)
        Me.txtStatus.TabIndex = 553
        Me.txtStatus.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtNature
        '
        Me.txtNature.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtNature.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtNature.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNature.Location = New System.Drawing.Point(417, 336)
        Me.txtNature.MaxLength = 100
        Me.txtNature.Name = "txtNature"
        Me.txtNature.Size = New System.Drawing.Size(159, 24)
        Me.txtNature.TabIndex = 552
        Me.txtNature.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtWebsite
        '
        Me.txtWebsite.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtWebsite.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtWebsite.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWebsite.Location = New System.Drawing.Point(417, 311)
        Me.txtWebsite.MaxLength = 100
        Me.txtWebsite.Name = "txtWebsite"
        Me.txtWebsite.Size = New System.Drawing.Size(159, 24)
        Me.txtWebsite.TabIndex = 551
        Me.txtWebsite.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTINNo
        '
        Me.txtTINNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtTINNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtTINNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTINNo.Location = New System.Drawing.Point(417, 211)
        Me.txtTINNo.MaxLength = 100
        Me.txtTINNo.Name = "txtTINNo"
        Me.txtTINNo.Size = New System.Drawing.Size(159, 24)
        Me.txtTINNo.TabIndex = 550
        Me.txtTINNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMobileNo2
        '
        Me.txtMobileNo2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMobileNo2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobileNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo2.Location = New System.Drawing.Point(417, 161)
        Me.txtMobileNo2.MaxLength = 100
        Me.txtMobileNo2.Name = "txtMobileNo2"
        Me.txtMobileNo2.Size = New System.Drawing.Size(159, 24)
        Me.txtMobileNo2.TabIndex = 549
        Me.txtMobileNo2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCity
        '
        Me.txtCity.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtCity.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtCity.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCity.Location = New System.Drawing.Point(417, 111)
        Me.txtCity.Name = "txtCity"
        Me.txtCity.Size = New System.Drawing.Size(159, 24)
        Me.txtCity.TabIndex = 168
        Me.txtCity.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label32.Location = New System.Drawing.Point(38, 113)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(34, 16)
        Me.Label32.TabIndex = 167
        Me.Label32.Text = "City"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(38, 163)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(92, 16)
        Me.Label7.TabIndex = 99
        Me.Label7.Text = "Mobile No-2"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label33.Location = New System.Drawing.Point(38, 188)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(47, 16)
        Me.Label33.TabIndex = 547
        Me.Label33.Text = "DLNo"
        '
        'txtDLNo
        '
        Me.txtDLNo.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDLNo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtDLNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDLNo.Location = New System.Drawing.Point(417, 186)
        Me.txtDLNo.MaxLength = 100
        Me.txtDLNo.Name = "txtDLNo"
        Me.txtDLNo.Size = New System.Drawing.Size(159, 24)
        Me.txtDLNo.TabIndex = 548
        Me.txtDLNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(38, 13)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(47, 16)
        Me.Label22.TabIndex = 114
        Me.Label22.Text = "Prefix"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.Location = New System.Drawing.Point(38, 88)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(79, 16)
        Me.Label16.TabIndex = 107
        Me.Label16.Text = "Address-2"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(38, 213)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 16)
        Me.Label3.TabIndex = 95
        Me.Label3.Text = "TIN No."
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(38, 138)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(92, 16)
        Me.Label13.TabIndex = 104
        Me.Label13.Text = "Mobile No-1"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label21.Location = New System.Drawing.Point(38, 338)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(54, 16)
        Me.Label21.TabIndex = 158
        Me.Label21.Text = "Nature"
        '
        'txtEmail
        '
        Me.txtEmail.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtEmail.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmail.Location = New System.Drawing.Point(417, 261)
        Me.txtEmail.Name = "txtEmail"
        Me.txtEmail.Size = New System.Drawing.Size(159, 24)
        Me.txtEmail.TabIndex = 120
        Me.txtEmail.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtAddress1
        '
        Me.txtAddress1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAddress1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress1.Location = New System.Drawing.Point(417, 61)
        Me.txtAddress1.Name = "txtAddress1"
        Me.txtAddress1.Size = New System.Drawing.Size(159, 24)
        Me.txtAddress1.TabIndex = 141
        Me.txtAddress1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label42.Location = New System.Drawing.Point(38, 63)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(79, 16)
        Me.Label42.TabIndex = 140
        Me.Label42.Text = "Address-1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(38, 313)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 16)
        Me.Label9.TabIndex = 130
        Me.Label9.Text = "Website"
        '
        'txtAddress2
        '
        Me.txtAddress2.AcceptsReturn = True
        Me.txtAddress2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtAddress2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtAddress2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtAddress2.Location = New System.Drawing.Point(417, 86)
        Me.txtAddress2.MaxLength = 100
        Me.txtAddress2.Name = "txtAddress2"
        Me.txtAddress2.Size = New System.Drawing.Size(159, 24)
        Me.txtAddress2.TabIndex = 123
        Me.txtAddress2.Text = "99999999999"
        Me.txtAddress2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtMobileNo1
        '
        Me.txtMobileNo1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtMobileNo1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtMobileNo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo1.Location = New System.Drawing.Point(417, 136)
        Me.txtMobileNo1.Name = "txtMobileNo1"
        Me.txtMobileNo1.Size = New System.Drawing.Size(159, 24)
        Me.txtMobileNo1.TabIndex = 122
        Me.txtMobileNo1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(38, 363)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(51, 16)
        Me.Label8.TabIndex = 120
        Me.Label8.Text = "Status"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(38, 263)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(47, 16)
        Me.Label11.TabIndex = 102
        Me.Label11.Text = "Email"
        '
        'txtPrefix
        '
        Me.txtPrefix.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtPrefix.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrefix.Location = New System.Drawing.Point(417, 11)
        Me.txtPrefix.Name = "txtPrefix"
        Me.txtPrefix.Size = New System.Drawing.Size(159, 24)
        Me.txtPrefix.TabIndex = 128
        Me.txtPrefix.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label17.Location = New System.Drawing.Point(38, 38)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(77, 16)
        Me.Label17.TabIndex = 108
        Me.Label17.Text = "Proprietor"
        '
        'txtProprietor
        '
        Me.txtProprietor.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtProprietor.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.txtProprietor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProprietor.Location = New System.Drawing.Point(417, 36)
        Me.txtProprietor.Name = "txtProprietor"
        Me.txtProprietor.Size = New System.Drawing.Size(159, 24)
        Me.txtProprietor.TabIndex = 131
        Me.txtProprietor.Text = "9000000001"
        Me.txtProprietor.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdSave
        '
        Me.cmdSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(749, 10)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(120, 27)
        Me.cmdSave.TabIndex = 166
        Me.cmdSave.Text = "&Save && Exit"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'frmCompanyControl
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdSave
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txt)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmCompanyControl"
        Me.Text = "Company Control Panel"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents txt As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtCity As System.Windows.Forms.TextBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtDLNo As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtAddress2 As System.Windows.Forms.TextBox
    Friend WithEvents txtMobileNo1 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtProprietor As System.Windows.Forms.TextBox
    Friend WithEvents txtStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtNature As System.Windows.Forms.TextBox
    Friend WithEvents txtWebsite As System.Windows.Forms.TextBox
    Friend WithEvents txtTINNo As System.Windows.Forms.TextBox
    Friend WithEvents txtMobileNo2 As System.Windows.Forms.TextBox
    Friend WithEvents chkStopPrefix As System.Windows.Forms.CheckBox
    Friend WithEvents chkPrefix As System.Windows.Forms.CheckBox
    Friend WithEvents chkStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopStatus As System.Windows.Forms.CheckBox
    Friend WithEvents chkNature As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopNature As System.Windows.Forms.CheckBox
    Friend WithEvents chkWebsite As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopWebsite As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowNameToPrint As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopTINNo As System.Windows.Forms.CheckBox
    Friend WithEvents chkTINNo As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopDLNo As System.Windows.Forms.CheckBox
    Friend WithEvents chkDLNo As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopMobileNo2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMobileNo2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopMobileNo1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkMobileNo1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopCity As System.Windows.Forms.CheckBox
    Friend WithEvents chkCity As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopAddress2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddress2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopAddress1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkAddress1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopProprietor As System.Windows.Forms.CheckBox
    Friend WithEvents chkProprietor As System.Windows.Forms.CheckBox
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents chkStopCSTNo As System.Windows.Forms.CheckBox
    Friend WithEvents chkCSTNo As System.Windows.Forms.CheckBox
    Friend WithEvents txtCSTNo As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkCAEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopCAEmail As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCAEmail As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
