<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGSTSummary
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
        Me.cmdGo = New System.Windows.Forms.Button
        Me.DtpDate1 = New System.Windows.Forms.DateTimePicker
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker
        Me.cmdExit = New System.Windows.Forms.Button
        Me.lblPayable = New System.Windows.Forms.Label
        Me.cboDetailsFrom = New System.Windows.Forms.ComboBox
        Me.rdoPurchase = New System.Windows.Forms.RadioButton
        Me.rdoSales = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.lblAcName = New System.Windows.Forms.Label
        Me.cboAcName = New System.Windows.Forms.ComboBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.cboGroup = New System.Windows.Forms.ComboBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.TextBox3 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.txtNetCess = New System.Windows.Forms.TextBox
        Me.txtNetSGST = New System.Windows.Forms.TextBox
        Me.txtNetCGST = New System.Windows.Forms.TextBox
        Me.txtLIGST = New System.Windows.Forms.TextBox
        Me.txtNetIGST = New System.Windows.Forms.TextBox
        Me.txtLCGST = New System.Windows.Forms.TextBox
        Me.txtICess = New System.Windows.Forms.TextBox
        Me.txtLSGST = New System.Windows.Forms.TextBox
        Me.txtISGST = New System.Windows.Forms.TextBox
        Me.txtLCess = New System.Windows.Forms.TextBox
        Me.txtICGST = New System.Windows.Forms.TextBox
        Me.txtIIGST = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(652, 49)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(55, 55)
        Me.cmdGo.TabIndex = 523
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'DtpDate1
        '
        Me.DtpDate1.CustomFormat = "dd-MMM-yy"
        Me.DtpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDate1.Location = New System.Drawing.Point(296, 81)
        Me.DtpDate1.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.DtpDate1.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.DtpDate1.Name = "DtpDate1"
        Me.DtpDate1.Size = New System.Drawing.Size(192, 23)
        Me.DtpDate1.TabIndex = 525
        Me.DtpDate1.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'dtpDate2
        '
        Me.dtpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate2.Location = New System.Drawing.Point(510, 81)
        Me.dtpDate2.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.dtpDate2.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtpDate2.Name = "dtpDate2"
        Me.dtpDate2.Size = New System.Drawing.Size(131, 23)
        Me.dtpDate2.TabIndex = 527
        Me.dtpDate2.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(728, 49)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(55, 55)
        Me.cmdExit.TabIndex = 529
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lblPayable
        '
        Me.lblPayable.AutoSize = True
        Me.lblPayable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayable.ForeColor = System.Drawing.Color.Red
        Me.lblPayable.Location = New System.Drawing.Point(1001, 290)
        Me.lblPayable.Name = "lblPayable"
        Me.lblPayable.Size = New System.Drawing.Size(58, 13)
        Me.lblPayable.TabIndex = 531
        Me.lblPayable.Text = "lblPayble"
        '
        'cboDetailsFrom
        '
        Me.cboDetailsFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDetailsFrom.FormattingEnabled = True
        Me.cboDetailsFrom.Location = New System.Drawing.Point(510, 49)
        Me.cboDetailsFrom.Name = "cboDetailsFrom"
        Me.cboDetailsFrom.Size = New System.Drawing.Size(131, 24)
        Me.cboDetailsFrom.TabIndex = 533
        '
        'rdoPurchase
        '
        Me.rdoPurchase.AutoSize = True
        Me.rdoPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPurchase.ForeColor = System.Drawing.Color.Red
        Me.rdoPurchase.Location = New System.Drawing.Point(306, 20)
        Me.rdoPurchase.Name = "rdoPurchase"
        Me.rdoPurchase.Size = New System.Drawing.Size(91, 20)
        Me.rdoPurchase.TabIndex = 591
        Me.rdoPurchase.Text = "Purchase"
        Me.rdoPurchase.UseVisualStyleBackColor = True
        Me.rdoPurchase.Visible = False
        '
        'rdoSales
        '
        Me.rdoSales.AutoSize = True
        Me.rdoSales.Checked = True
        Me.rdoSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSales.ForeColor = System.Drawing.Color.Red
        Me.rdoSales.Location = New System.Drawing.Point(201, 20)
        Me.rdoSales.Name = "rdoSales"
        Me.rdoSales.Size = New System.Drawing.Size(70, 20)
        Me.rdoSales.TabIndex = 590
        Me.rdoSales.TabStop = True
        Me.rdoSales.Text = "Sales "
        Me.rdoSales.UseVisualStyleBackColor = True
        Me.rdoSales.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(195, 84)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 16)
        Me.Label3.TabIndex = 589
        Me.Label3.Text = "Period"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(195, 52)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 16)
        Me.Label2.TabIndex = 1047
        Me.Label2.Text = "Category"
        '
        'cboCategory
        '
        Me.cboCategory.DropDownWidth = 200
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Items.AddRange(New Object() {"Party Wise", "Bill Wise", "Single Party Vat Form"})
        Me.cboCategory.Location = New System.Drawing.Point(803, 44)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(192, 24)
        Me.cboCategory.TabIndex = 1046
        Me.cboCategory.Text = "Party Wise"
        Me.cboCategory.Visible = False
        '
        'lblAcName
        '
        Me.lblAcName.AutoSize = True
        Me.lblAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAcName.Location = New System.Drawing.Point(903, 334)
        Me.lblAcName.Name = "lblAcName"
        Me.lblAcName.Size = New System.Drawing.Size(76, 16)
        Me.lblAcName.TabIndex = 1045
        Me.lblAcName.Text = "A/c Name"
        '
        'cboAcName
        '
        Me.cboAcName.DropDownHeight = 330
        Me.cboAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcName.FormattingEnabled = True
        Me.cboAcName.IntegralHeight = False
        Me.cboAcName.Items.AddRange(New Object() {"General", "Money Receipt", "Voucher"})
        Me.cboAcName.Location = New System.Drawing.Point(1004, 331)
        Me.cboAcName.Name = "cboAcName"
        Me.cboAcName.Size = New System.Drawing.Size(345, 24)
        Me.cboAcName.TabIndex = 1044
        '
        'cboGroup
        '
        Me.cboGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.Items.AddRange(New Object() {"Grid View", "Print"})
        Me.cboGroup.Location = New System.Drawing.Point(296, 49)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(131, 24)
        Me.cboGroup.TabIndex = 1049
        Me.cboGroup.Text = "Grid View"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.TextBox3)
        Me.Panel1.Controls.Add(Me.TextBox2)
        Me.Panel1.Controls.Add(Me.TextBox1)
        Me.Panel1.Controls.Add(Me.txtNetCess)
        Me.Panel1.Controls.Add(Me.txtNetSGST)
        Me.Panel1.Controls.Add(Me.txtNetCGST)
        Me.Panel1.Controls.Add(Me.txtLIGST)
        Me.Panel1.Controls.Add(Me.txtNetIGST)
        Me.Panel1.Controls.Add(Me.txtLCGST)
        Me.Panel1.Controls.Add(Me.txtICess)
        Me.Panel1.Controls.Add(Me.txtLSGST)
        Me.Panel1.Controls.Add(Me.txtISGST)
        Me.Panel1.Controls.Add(Me.txtLCess)
        Me.Panel1.Controls.Add(Me.txtICGST)
        Me.Panel1.Controls.Add(Me.txtIIGST)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(196, 128)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(700, 239)
        Me.Panel1.TabIndex = 1051
        Me.Panel1.Visible = False
        '
        'TextBox3
        '
        Me.TextBox3.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBox3.Location = New System.Drawing.Point(15, 95)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(199, 16)
        Me.TextBox3.TabIndex = 1068
        Me.TextBox3.Text = "Net Liability / Net Credit"
        '
        'TextBox2
        '
        Me.TextBox2.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBox2.Location = New System.Drawing.Point(15, 69)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(199, 16)
        Me.TextBox2.TabIndex = 1067
        Me.TextBox2.Text = "Input Tax Credit"
        '
        'TextBox1
        '
        Me.TextBox1.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBox1.Location = New System.Drawing.Point(15, 43)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(199, 16)
        Me.TextBox1.TabIndex = 1066
        Me.TextBox1.Text = "Liability related to Return"
        '
        'txtNetCess
        '
        Me.txtNetCess.BackColor = System.Drawing.SystemColors.Control
        Me.txtNetCess.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNetCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetCess.ForeColor = System.Drawing.Color.Red
        Me.txtNetCess.Location = New System.Drawing.Point(606, 95)
        Me.txtNetCess.Name = "txtNetCess"
        Me.txtNetCess.Size = New System.Drawing.Size(85, 16)
        Me.txtNetCess.TabIndex = 1065
        Me.txtNetCess.Text = "L-IGST"
        Me.txtNetCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNetSGST
        '
        Me.txtNetSGST.BackColor = System.Drawing.SystemColors.Control
        Me.txtNetSGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNetSGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetSGST.ForeColor = System.Drawing.Color.Red
        Me.txtNetSGST.Location = New System.Drawing.Point(506, 95)
        Me.txtNetSGST.Name = "txtNetSGST"
        Me.txtNetSGST.Size = New System.Drawing.Size(85, 16)
        Me.txtNetSGST.TabIndex = 1064
        Me.txtNetSGST.Text = "L-IGST"
        Me.txtNetSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNetCGST
        '
        Me.txtNetCGST.BackColor = System.Drawing.SystemColors.Control
        Me.txtNetCGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNetCGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetCGST.ForeColor = System.Drawing.Color.Red
        Me.txtNetCGST.Location = New System.Drawing.Point(406, 95)
        Me.txtNetCGST.Name = "txtNetCGST"
        Me.txtNetCGST.Size = New System.Drawing.Size(85, 16)
        Me.txtNetCGST.TabIndex = 1063
        Me.txtNetCGST.Text = "L-IGST"
        Me.txtNetCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLIGST
        '
        Me.txtLIGST.BackColor = System.Drawing.SystemColors.Control
        Me.txtLIGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLIGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLIGST.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtLIGST.Location = New System.Drawing.Point(306, 43)
        Me.txtLIGST.Name = "txtLIGST"
        Me.txtLIGST.Size = New System.Drawing.Size(85, 16)
        Me.txtLIGST.TabIndex = 1054
        Me.txtLIGST.Text = "L-IGST"
        Me.txtLIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtNetIGST
        '
        Me.txtNetIGST.BackColor = System.Drawing.SystemColors.Control
        Me.txtNetIGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtNetIGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNetIGST.ForeColor = System.Drawing.Color.Red
        Me.txtNetIGST.Location = New System.Drawing.Point(306, 95)
        Me.txtNetIGST.Name = "txtNetIGST"
        Me.txtNetIGST.Size = New System.Drawing.Size(85, 16)
        Me.txtNetIGST.TabIndex = 1062
        Me.txtNetIGST.Text = "L-IGST"
        Me.txtNetIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLCGST
        '
        Me.txtLCGST.BackColor = System.Drawing.SystemColors.Control
        Me.txtLCGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLCGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLCGST.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtLCGST.Location = New System.Drawing.Point(406, 43)
        Me.txtLCGST.Name = "txtLCGST"
        Me.txtLCGST.Size = New System.Drawing.Size(85, 16)
        Me.txtLCGST.TabIndex = 1055
        Me.txtLCGST.Text = "L-IGST"
        Me.txtLCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtICess
        '
        Me.txtICess.BackColor = System.Drawing.SystemColors.Control
        Me.txtICess.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtICess.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtICess.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtICess.Location = New System.Drawing.Point(606, 69)
        Me.txtICess.Name = "txtICess"
        Me.txtICess.Size = New System.Drawing.Size(85, 16)
        Me.txtICess.TabIndex = 1061
        Me.txtICess.Text = "L-IGST"
        Me.txtICess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLSGST
        '
        Me.txtLSGST.BackColor = System.Drawing.SystemColors.Control
        Me.txtLSGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLSGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSGST.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtLSGST.Location = New System.Drawing.Point(506, 43)
        Me.txtLSGST.Name = "txtLSGST"
        Me.txtLSGST.Size = New System.Drawing.Size(85, 16)
        Me.txtLSGST.TabIndex = 1056
        Me.txtLSGST.Text = "L-IGST"
        Me.txtLSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtISGST
        '
        Me.txtISGST.BackColor = System.Drawing.SystemColors.Control
        Me.txtISGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtISGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtISGST.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtISGST.Location = New System.Drawing.Point(506, 69)
        Me.txtISGST.Name = "txtISGST"
        Me.txtISGST.Size = New System.Drawing.Size(85, 16)
        Me.txtISGST.TabIndex = 1060
        Me.txtISGST.Text = "L-IGST"
        Me.txtISGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtLCess
        '
        Me.txtLCess.BackColor = System.Drawing.SystemColors.Control
        Me.txtLCess.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtLCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLCess.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtLCess.Location = New System.Drawing.Point(606, 43)
        Me.txtLCess.Name = "txtLCess"
        Me.txtLCess.Size = New System.Drawing.Size(85, 16)
        Me.txtLCess.TabIndex = 1057
        Me.txtLCess.Text = "L-IGST"
        Me.txtLCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtICGST
        '
        Me.txtICGST.BackColor = System.Drawing.SystemColors.Control
        Me.txtICGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtICGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtICGST.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtICGST.Location = New System.Drawing.Point(406, 69)
        Me.txtICGST.Name = "txtICGST"
        Me.txtICGST.Size = New System.Drawing.Size(85, 16)
        Me.txtICGST.TabIndex = 1059
        Me.txtICGST.Text = "L-IGST"
        Me.txtICGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIIGST
        '
        Me.txtIIGST.BackColor = System.Drawing.SystemColors.Control
        Me.txtIIGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIIGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIIGST.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtIIGST.Location = New System.Drawing.Point(306, 69)
        Me.txtIIGST.Name = "txtIIGST"
        Me.txtIIGST.Size = New System.Drawing.Size(85, 16)
        Me.txtIIGST.TabIndex = 1058
        Me.txtIIGST.Text = "L-IGST"
        Me.txtIIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(0, 36)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(700, 1)
        Me.Panel3.TabIndex = 1053
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(625, 9)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(43, 16)
        Me.Label7.TabIndex = 1055
        Me.Label7.Text = "Cess"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(76, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(82, 16)
        Me.Label1.TabIndex = 1054
        Me.Label1.Text = "Particulars"
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.Panel4)
        Me.Panel2.Location = New System.Drawing.Point(300, -1)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(300, 239)
        Me.Panel2.TabIndex = 1052
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(224, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 16)
        Me.Label6.TabIndex = 1055
        Me.Label6.Text = "SGST"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(33, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(43, 16)
        Me.Label4.TabIndex = 1055
        Me.Label4.Text = "IGST"
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Location = New System.Drawing.Point(97, -1)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(100, 239)
        Me.Panel4.TabIndex = 1053
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(27, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(49, 16)
        Me.Label5.TabIndex = 1055
        Me.Label5.Text = "CGST"
        '
        'frmGSTSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.cboGroup)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.lblAcName)
        Me.Controls.Add(Me.cboAcName)
        Me.Controls.Add(Me.rdoPurchase)
        Me.Controls.Add(Me.rdoSales)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboDetailsFrom)
        Me.Controls.Add(Me.lblPayable)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.DtpDate1)
        Me.Controls.Add(Me.cmdGo)
        Me.Name = "frmGSTSummary"
        Me.Text = "GST Summary"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents DtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblPayable As System.Windows.Forms.Label
    Friend WithEvents cboDetailsFrom As System.Windows.Forms.ComboBox
    Friend WithEvents rdoPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSales As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents lblAcName As System.Windows.Forms.Label
    Friend WithEvents cboAcName As System.Windows.Forms.ComboBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtLIGST As System.Windows.Forms.TextBox
    Friend WithEvents txtLCGST As System.Windows.Forms.TextBox
    Friend WithEvents txtLSGST As System.Windows.Forms.TextBox
    Friend WithEvents txtLCess As System.Windows.Forms.TextBox
    Friend WithEvents txtICess As System.Windows.Forms.TextBox
    Friend WithEvents txtISGST As System.Windows.Forms.TextBox
    Friend WithEvents txtICGST As System.Windows.Forms.TextBox
    Friend WithEvents txtIIGST As System.Windows.Forms.TextBox
    Friend WithEvents txtNetCess As System.Windows.Forms.TextBox
    Friend WithEvents txtNetSGST As System.Windows.Forms.TextBox
    Friend WithEvents txtNetCGST As System.Windows.Forms.TextBox
    Friend WithEvents txtNetIGST As System.Windows.Forms.TextBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
End Class
