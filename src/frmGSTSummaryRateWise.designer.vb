<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGSTSummaryRateWise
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
        Me.lblTotalGST = New System.Windows.Forms.Label
        Me.cboDetailsFrom = New System.Windows.Forms.ComboBox
        Me.rdoPurchase = New System.Windows.Forms.RadioButton
        Me.rdoSales = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.txtTaxable4 = New System.Windows.Forms.TextBox
        Me.txtTaxable6 = New System.Windows.Forms.TextBox
        Me.txtTotalTaxable = New System.Windows.Forms.TextBox
        Me.txtTaxable5 = New System.Windows.Forms.TextBox
        Me.TextBox8 = New System.Windows.Forms.TextBox
        Me.txtTotalCess = New System.Windows.Forms.TextBox
        Me.txtTaxable1 = New System.Windows.Forms.TextBox
        Me.txtTotalSGST = New System.Windows.Forms.TextBox
        Me.txtTaxable3 = New System.Windows.Forms.TextBox
        Me.txtTotalCGST = New System.Windows.Forms.TextBox
        Me.txtTaxable2 = New System.Windows.Forms.TextBox
        Me.txtTotalIGST = New System.Windows.Forms.TextBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.txtRate6 = New System.Windows.Forms.TextBox
        Me.txtRate5 = New System.Windows.Forms.TextBox
        Me.txtRate4 = New System.Windows.Forms.TextBox
        Me.txtCess6 = New System.Windows.Forms.TextBox
        Me.txtSGST6 = New System.Windows.Forms.TextBox
        Me.txtCGST6 = New System.Windows.Forms.TextBox
        Me.txtIGST4 = New System.Windows.Forms.TextBox
        Me.txtIGST6 = New System.Windows.Forms.TextBox
        Me.txtCGST4 = New System.Windows.Forms.TextBox
        Me.txtCess5 = New System.Windows.Forms.TextBox
        Me.txtSGST4 = New System.Windows.Forms.TextBox
        Me.txtSGST5 = New System.Windows.Forms.TextBox
        Me.txtCess4 = New System.Windows.Forms.TextBox
        Me.txtCGST5 = New System.Windows.Forms.TextBox
        Me.txtIGST5 = New System.Windows.Forms.TextBox
        Me.txtRate3 = New System.Windows.Forms.TextBox
        Me.txtRate2 = New System.Windows.Forms.TextBox
        Me.txtRate1 = New System.Windows.Forms.TextBox
        Me.txtCess3 = New System.Windows.Forms.TextBox
        Me.txtSGST3 = New System.Windows.Forms.TextBox
        Me.txtCGST3 = New System.Windows.Forms.TextBox
        Me.txtIGST1 = New System.Windows.Forms.TextBox
        Me.txtIGST3 = New System.Windows.Forms.TextBox
        Me.txtCGST1 = New System.Windows.Forms.TextBox
        Me.txtCess2 = New System.Windows.Forms.TextBox
        Me.txtSGST1 = New System.Windows.Forms.TextBox
        Me.txtSGST2 = New System.Windows.Forms.TextBox
        Me.txtCess1 = New System.Windows.Forms.TextBox
        Me.txtCGST2 = New System.Windows.Forms.TextBox
        Me.txtIGST2 = New System.Windows.Forms.TextBox
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.Label7 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label4 = New System.Windows.Forms.Label
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.lblTotalCess = New System.Windows.Forms.Label
        Me.TextBox13 = New System.Windows.Forms.TextBox
        Me.TextBox14 = New System.Windows.Forms.TextBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.rdoCreditNote = New System.Windows.Forms.RadioButton
        Me.rdoDebitNote = New System.Windows.Forms.RadioButton
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(654, 80)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(72, 55)
        Me.cmdGo.TabIndex = 523
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'DtpDate1
        '
        Me.DtpDate1.CustomFormat = "dd-MMM-yy"
        Me.DtpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDate1.Location = New System.Drawing.Point(310, 110)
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
        Me.dtpDate2.Location = New System.Drawing.Point(511, 110)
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
        Me.cmdExit.Location = New System.Drawing.Point(827, 80)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(72, 55)
        Me.cmdExit.TabIndex = 529
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lblTotalGST
        '
        Me.lblTotalGST.AutoSize = True
        Me.lblTotalGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalGST.ForeColor = System.Drawing.Color.Red
        Me.lblTotalGST.Location = New System.Drawing.Point(233, 18)
        Me.lblTotalGST.Name = "lblTotalGST"
        Me.lblTotalGST.Size = New System.Drawing.Size(58, 13)
        Me.lblTotalGST.TabIndex = 531
        Me.lblTotalGST.Text = "lblPayble"
        '
        'cboDetailsFrom
        '
        Me.cboDetailsFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDetailsFrom.FormattingEnabled = True
        Me.cboDetailsFrom.Location = New System.Drawing.Point(511, 80)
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
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(196, 115)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 16)
        Me.Label3.TabIndex = 589
        Me.Label3.Text = "Period"
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Controls.Add(Me.txtTaxable4)
        Me.Panel1.Controls.Add(Me.txtTaxable6)
        Me.Panel1.Controls.Add(Me.txtTotalTaxable)
        Me.Panel1.Controls.Add(Me.txtTaxable5)
        Me.Panel1.Controls.Add(Me.TextBox8)
        Me.Panel1.Controls.Add(Me.txtTotalCess)
        Me.Panel1.Controls.Add(Me.txtTaxable1)
        Me.Panel1.Controls.Add(Me.txtTotalSGST)
        Me.Panel1.Controls.Add(Me.txtTaxable3)
        Me.Panel1.Controls.Add(Me.txtTotalCGST)
        Me.Panel1.Controls.Add(Me.txtTaxable2)
        Me.Panel1.Controls.Add(Me.txtTotalIGST)
        Me.Panel1.Controls.Add(Me.Label8)
        Me.Panel1.Controls.Add(Me.txtRate6)
        Me.Panel1.Controls.Add(Me.txtRate5)
        Me.Panel1.Controls.Add(Me.txtRate4)
        Me.Panel1.Controls.Add(Me.txtCess6)
        Me.Panel1.Controls.Add(Me.txtSGST6)
        Me.Panel1.Controls.Add(Me.txtCGST6)
        Me.Panel1.Controls.Add(Me.txtIGST4)
        Me.Panel1.Controls.Add(Me.txtIGST6)
        Me.Panel1.Controls.Add(Me.txtCGST4)
        Me.Panel1.Controls.Add(Me.txtCess5)
        Me.Panel1.Controls.Add(Me.txtSGST4)
        Me.Panel1.Controls.Add(Me.txtSGST5)
        Me.Panel1.Controls.Add(Me.txtCess4)
        Me.Panel1.Controls.Add(Me.txtCGST5)
        Me.Panel1.Controls.Add(Me.txtIGST5)
        Me.Panel1.Controls.Add(Me.txtRate3)
        Me.Panel1.Controls.Add(Me.txtRate2)
        Me.Panel1.Controls.Add(Me.txtRate1)
        Me.Panel1.Controls.Add(Me.txtCess3)
        Me.Panel1.Controls.Add(Me.txtSGST3)
        Me.Panel1.Controls.Add(Me.txtCGST3)
        Me.Panel1.Controls.Add(Me.txtIGST1)
        Me.Panel1.Controls.Add(Me.txtIGST3)
        Me.Panel1.Controls.Add(Me.txtCGST1)
        Me.Panel1.Controls.Add(Me.txtCess2)
        Me.Panel1.Controls.Add(Me.txtSGST1)
        Me.Panel1.Controls.Add(Me.txtSGST2)
        Me.Panel1.Controls.Add(Me.txtCess1)
        Me.Panel1.Controls.Add(Me.txtCGST2)
        Me.Panel1.Controls.Add(Me.txtIGST2)
        Me.Panel1.Controls.Add(Me.Panel3)
        Me.Panel1.Controls.Add(Me.Label7)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.Panel2)
        Me.Panel1.Location = New System.Drawing.Point(197, 159)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(700, 239)
        Me.Panel1.TabIndex = 1051
        Me.Panel1.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(183, -1)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(1, 239)
        Me.Panel5.TabIndex = 1054
        '
        'txtTaxable4
        '
        Me.txtTaxable4.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxable4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTaxable4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxable4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtTaxable4.Location = New System.Drawing.Point(190, 122)
        Me.txtTaxable4.Name = "txtTaxable4"
        Me.txtTaxable4.Size = New System.Drawing.Size(100, 16)
        Me.txtTaxable4.TabIndex = 1088
        Me.txtTaxable4.Text = "L-IGST"
        Me.txtTaxable4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxable6
        '
        Me.txtTaxable6.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxable6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTaxable6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxable6.ForeColor = System.Drawing.Color.Black
        Me.txtTaxable6.Location = New System.Drawing.Point(190, 174)
        Me.txtTaxable6.Name = "txtTaxable6"
        Me.txtTaxable6.Size = New System.Drawing.Size(100, 16)
        Me.txtTaxable6.TabIndex = 1090
        Me.txtTaxable6.Text = "L-IGST"
        Me.txtTaxable6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalTaxable
        '
        Me.txtTotalTaxable.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalTaxable.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotalTaxable.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalTaxable.ForeColor = System.Drawing.Color.Red
        Me.txtTotalTaxable.Location = New System.Drawing.Point(190, 206)
        Me.txtTotalTaxable.Name = "txtTotalTaxable"
        Me.txtTotalTaxable.Size = New System.Drawing.Size(100, 16)
        Me.txtTotalTaxable.TabIndex = 1096
        Me.txtTotalTaxable.Text = "L-IGST"
        Me.txtTotalTaxable.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxable5
        '
        Me.txtTaxable5.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxable5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTaxable5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxable5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtTaxable5.Location = New System.Drawing.Point(190, 148)
        Me.txtTaxable5.Name = "txtTaxable5"
        Me.txtTaxable5.Size = New System.Drawing.Size(100, 16)
        Me.txtTaxable5.TabIndex = 1089
        Me.txtTaxable5.Text = "L-IGST"
        Me.txtTaxable5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TextBox8
        '
        Me.TextBox8.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox8.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox8.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBox8.Location = New System.Drawing.Point(15, 206)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(119, 16)
        Me.TextBox8.TabIndex = 1095
        Me.TextBox8.Text = "Total"
        Me.TextBox8.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtTotalCess
        '
        Me.txtTotalCess.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalCess.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotalCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCess.ForeColor = System.Drawing.Color.Red
        Me.txtTotalCess.Location = New System.Drawing.Point(606, 206)
        Me.txtTotalCess.Name = "txtTotalCess"
        Me.txtTotalCess.Size = New System.Drawing.Size(85, 16)
        Me.txtTotalCess.TabIndex = 1094
        Me.txtTotalCess.Text = "L-IGST"
        Me.txtTotalCess.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxable1
        '
        Me.txtTaxable1.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxable1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTaxable1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxable1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtTaxable1.Location = New System.Drawing.Point(190, 43)
        Me.txtTaxable1.Name = "txtTaxable1"
        Me.txtTaxable1.Size = New System.Drawing.Size(100, 16)
        Me.txtTaxable1.TabIndex = 1084
        Me.txtTaxable1.Text = "L-IGST"
        Me.txtTaxable1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalSGST
        '
        Me.txtTotalSGST.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalSGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotalSGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalSGST.ForeColor = System.Drawing.Color.Red
        Me.txtTotalSGST.Location = New System.Drawing.Point(506, 206)
        Me.txtTotalSGST.Name = "txtTotalSGST"
        Me.txtTotalSGST.Size = New System.Drawing.Size(85, 16)
        Me.txtTotalSGST.TabIndex = 1093
        Me.txtTotalSGST.Text = "L-IGST"
        Me.txtTotalSGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxable3
        '
        Me.txtTaxable3.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxable3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTaxable3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxable3.ForeColor = System.Drawing.Color.Black
        Me.txtTaxable3.Location = New System.Drawing.Point(190, 95)
        Me.txtTaxable3.Name = "txtTaxable3"
        Me.txtTaxable3.Size = New System.Drawing.Size(100, 16)
        Me.txtTaxable3.TabIndex = 1087
        Me.txtTaxable3.Text = "L-IGST"
        Me.txtTaxable3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalCGST
        '
        Me.txtTotalCGST.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalCGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotalCGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalCGST.ForeColor = System.Drawing.Color.Red
        Me.txtTotalCGST.Location = New System.Drawing.Point(406, 206)
        Me.txtTotalCGST.Name = "txtTotalCGST"
        Me.txtTotalCGST.Size = New System.Drawing.Size(85, 16)
        Me.txtTotalCGST.TabIndex = 1092
        Me.txtTotalCGST.Text = "L-IGST"
        Me.txtTotalCGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTaxable2
        '
        Me.txtTaxable2.BackColor = System.Drawing.SystemColors.Control
        Me.txtTaxable2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTaxable2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaxable2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtTaxable2.Location = New System.Drawing.Point(190, 69)
        Me.txtTaxable2.Name = "txtTaxable2"
        Me.txtTaxable2.Size = New System.Drawing.Size(100, 16)
        Me.txtTaxable2.TabIndex = 1086
        Me.txtTaxable2.Text = "L-IGST"
        Me.txtTaxable2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtTotalIGST
        '
        Me.txtTotalIGST.BackColor = System.Drawing.SystemColors.Control
        Me.txtTotalIGST.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtTotalIGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTotalIGST.ForeColor = System.Drawing.Color.Red
        Me.txtTotalIGST.Location = New System.Drawing.Point(306, 206)
        Me.txtTotalIGST.Name = "txtTotalIGST"
        Me.txtTotalIGST.Size = New System.Drawing.Size(85, 16)
        Me.txtTotalIGST.TabIndex = 1091
        Me.txtTotalIGST.Text = "L-IGST"
        Me.txtTotalIGST.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(215, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(65, 16)
        Me.Label8.TabIndex = 1085
        Me.Label8.Text = "Taxable"
        '
        'txtRate6
        '
        Me.txtRate6.BackColor = System.Drawing.SystemColors.Control
        Me.txtRate6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRate6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate6.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtRate6.Location = New System.Drawing.Point(15, 174)
        Me.txtRate6.Name = "txtRate6"
        Me.txtRate6.Size = New System.Drawing.Size(119, 16)
        Me.txtRate6.TabIndex = 1083
        Me.txtRate6.Text = "28%"
        Me.txtRate6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRate5
        '
        Me.txtRate5.BackColor = System.Drawing.SystemColors.Control
        Me.txtRate5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRate5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtRate5.Location = New System.Drawing.Point(15, 148)
        Me.txtRate5.Name = "txtRate5"
        Me.txtRate5.Size = New System.Drawing.Size(119, 16)
        Me.txtRate5.TabIndex = 1082
        Me.txtRate5.Text = "18%"
        Me.txtRate5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRate4
        '
        Me.txtRate4.BackColor = System.Drawing.SystemColors.Control
        Me.txtRate4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRate4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtRate4.Location = New System.Drawing.Point(15, 122)
        Me.txtRate4.Name = "txtRate4"
        Me.txtRate4.Size = New System.Drawing.Size(119, 16)
        Me.txtRate4.TabIndex = 1081
        Me.txtRate4.Text = "12%"
        Me.txtRate4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCess6
        '
        Me.txtCess6.BackColor = System.Drawing.SystemColors.Control
        Me.txtCess6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCess6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCess6.ForeColor = System.Drawing.Color.Black
        Me.txtCess6.Location = New System.Drawing.Point(606, 174)
        Me.txtCess6.Name = "txtCess6"
        Me.txtCess6.Size = New System.Drawing.Size(85, 16)
        Me.txtCess6.TabIndex = 1080
        Me.txtCess6.Text = "L-IGST"
        Me.txtCess6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSGST6
        '
        Me.txtSGST6.BackColor = System.Drawing.SystemColors.Control
        Me.txtSGST6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSGST6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSGST6.ForeColor = System.Drawing.Color.Black
        Me.txtSGST6.Location = New System.Drawing.Point(506, 174)
        Me.txtSGST6.Name = "txtSGST6"
        Me.txtSGST6.Size = New System.Drawing.Size(85, 16)
        Me.txtSGST6.TabIndex = 1079
        Me.txtSGST6.Text = "L-IGST"
        Me.txtSGST6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCGST6
        '
        Me.txtCGST6.BackColor = System.Drawing.SystemColors.Control
        Me.txtCGST6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCGST6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCGST6.ForeColor = System.Drawing.Color.Black
        Me.txtCGST6.Location = New System.Drawing.Point(406, 174)
        Me.txtCGST6.Name = "txtCGST6"
        Me.txtCGST6.Size = New System.Drawing.Size(85, 16)
        Me.txtCGST6.TabIndex = 1078
        Me.txtCGST6.Text = "L-IGST"
        Me.txtCGST6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIGST4
        '
        Me.txtIGST4.BackColor = System.Drawing.SystemColors.Control
        Me.txtIGST4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIGST4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIGST4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtIGST4.Location = New System.Drawing.Point(306, 122)
        Me.txtIGST4.Name = "txtIGST4"
        Me.txtIGST4.Size = New System.Drawing.Size(85, 16)
        Me.txtIGST4.TabIndex = 1069
        Me.txtIGST4.Text = "L-IGST"
        Me.txtIGST4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIGST6
        '
        Me.txtIGST6.BackColor = System.Drawing.SystemColors.Control
        Me.txtIGST6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIGST6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIGST6.ForeColor = System.Drawing.Color.Black
        Me.txtIGST6.Location = New System.Drawing.Point(306, 174)
        Me.txtIGST6.Name = "txtIGST6"
        Me.txtIGST6.Size = New System.Drawing.Size(85, 16)
        Me.txtIGST6.TabIndex = 1077
        Me.txtIGST6.Text = "L-IGST"
        Me.txtIGST6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCGST4
        '
        Me.txtCGST4.BackColor = System.Drawing.SystemColors.Control
        Me.txtCGST4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCGST4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCGST4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtCGST4.Location = New System.Drawing.Point(406, 122)
        Me.txtCGST4.Name = "txtCGST4"
        Me.txtCGST4.Size = New System.Drawing.Size(85, 16)
        Me.txtCGST4.TabIndex = 1070
        Me.txtCGST4.Text = "L-IGST"
        Me.txtCGST4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCess5
        '
        Me.txtCess5.BackColor = System.Drawing.SystemColors.Control
        Me.txtCess5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCess5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCess5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtCess5.Location = New System.Drawing.Point(606, 148)
        Me.txtCess5.Name = "txtCess5"
        Me.txtCess5.Size = New System.Drawing.Size(85, 16)
        Me.txtCess5.TabIndex = 1076
        Me.txtCess5.Text = "L-IGST"
        Me.txtCess5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSGST4
        '
        Me.txtSGST4.BackColor = System.Drawing.SystemColors.Control
        Me.txtSGST4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSGST4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSGST4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtSGST4.Location = New System.Drawing.Point(506, 122)
        Me.txtSGST4.Name = "txtSGST4"
        Me.txtSGST4.Size = New System.Drawing.Size(85, 16)
        Me.txtSGST4.TabIndex = 1071
        Me.txtSGST4.Text = "L-IGST"
        Me.txtSGST4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSGST5
        '
        Me.txtSGST5.BackColor = System.Drawing.SystemColors.Control
        Me.txtSGST5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSGST5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSGST5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtSGST5.Location = New System.Drawing.Point(506, 148)
        Me.txtSGST5.Name = "txtSGST5"
        Me.txtSGST5.Size = New System.Drawing.Size(85, 16)
        Me.txtSGST5.TabIndex = 1075
        Me.txtSGST5.Text = "L-IGST"
        Me.txtSGST5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCess4
        '
        Me.txtCess4.BackColor = System.Drawing.SystemColors.Control
        Me.txtCess4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCess4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCess4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtCess4.Location = New System.Drawing.Point(606, 122)
        Me.txtCess4.Name = "txtCess4"
        Me.txtCess4.Size = New System.Drawing.Size(85, 16)
        Me.txtCess4.TabIndex = 1072
        Me.txtCess4.Text = "L-IGST"
        Me.txtCess4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCGST5
        '
        Me.txtCGST5.BackColor = System.Drawing.SystemColors.Control
        Me.txtCGST5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCGST5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCGST5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtCGST5.Location = New System.Drawing.Point(406, 148)
        Me.txtCGST5.Name = "txtCGST5"
        Me.txtCGST5.Size = New System.Drawing.Size(85, 16)
        Me.txtCGST5.TabIndex = 1074
        Me.txtCGST5.Text = "L-IGST"
        Me.txtCGST5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIGST5
        '
        Me.txtIGST5.BackColor = System.Drawing.SystemColors.Control
        Me.txtIGST5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIGST5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIGST5.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtIGST5.Location = New System.Drawing.Point(306, 148)
        Me.txtIGST5.Name = "txtIGST5"
        Me.txtIGST5.Size = New System.Drawing.Size(85, 16)
        Me.txtIGST5.TabIndex = 1073
        Me.txtIGST5.Text = "L-IGST"
        Me.txtIGST5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtRate3
        '
        Me.txtRate3.BackColor = System.Drawing.SystemColors.Control
        Me.txtRate3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRate3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate3.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtRate3.Location = New System.Drawing.Point(15, 95)
        Me.txtRate3.Name = "txtRate3"
        Me.txtRate3.Size = New System.Drawing.Size(119, 16)
        Me.txtRate3.TabIndex = 1068
        Me.txtRate3.Text = "5%"
        Me.txtRate3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRate2
        '
        Me.txtRate2.BackColor = System.Drawing.SystemColors.Control
        Me.txtRate2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtRate2.Location = New System.Drawing.Point(15, 69)
        Me.txtRate2.Name = "txtRate2"
        Me.txtRate2.Size = New System.Drawing.Size(119, 16)
        Me.txtRate2.TabIndex = 1067
        Me.txtRate2.Text = "3%"
        Me.txtRate2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtRate1
        '
        Me.txtRate1.BackColor = System.Drawing.SystemColors.Control
        Me.txtRate1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtRate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRate1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtRate1.Location = New System.Drawing.Point(15, 43)
        Me.txtRate1.Name = "txtRate1"
        Me.txtRate1.Size = New System.Drawing.Size(119, 16)
        Me.txtRate1.TabIndex = 1066
        Me.txtRate1.Text = "0%"
        Me.txtRate1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtCess3
        '
        Me.txtCess3.BackColor = System.Drawing.SystemColors.Control
        Me.txtCess3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCess3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCess3.ForeColor = System.Drawing.Color.Black
        Me.txtCess3.Location = New System.Drawing.Point(606, 95)
        Me.txtCess3.Name = "txtCess3"
        Me.txtCess3.Size = New System.Drawing.Size(85, 16)
        Me.txtCess3.TabIndex = 1065
        Me.txtCess3.Text = "L-IGST"
        Me.txtCess3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSGST3
        '
        Me.txtSGST3.BackColor = System.Drawing.SystemColors.Control
        Me.txtSGST3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSGST3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSGST3.ForeColor = System.Drawing.Color.Black
        Me.txtSGST3.Location = New System.Drawing.Point(506, 95)
        Me.txtSGST3.Name = "txtSGST3"
        Me.txtSGST3.Size = New System.Drawing.Size(85, 16)
        Me.txtSGST3.TabIndex = 1064
        Me.txtSGST3.Text = "L-IGST"
        Me.txtSGST3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCGST3
        '
        Me.txtCGST3.BackColor = System.Drawing.SystemColors.Control
        Me.txtCGST3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCGST3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCGST3.ForeColor = System.Drawing.Color.Black
        Me.txtCGST3.Location = New System.Drawing.Point(406, 95)
        Me.txtCGST3.Name = "txtCGST3"
        Me.txtCGST3.Size = New System.Drawing.Size(85, 16)
        Me.txtCGST3.TabIndex = 1063
        Me.txtCGST3.Text = "L-IGST"
        Me.txtCGST3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIGST1
        '
        Me.txtIGST1.BackColor = System.Drawing.SystemColors.Control
        Me.txtIGST1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIGST1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIGST1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtIGST1.Location = New System.Drawing.Point(306, 43)
        Me.txtIGST1.Name = "txtIGST1"
        Me.txtIGST1.Size = New System.Drawing.Size(85, 16)
        Me.txtIGST1.TabIndex = 1054
        Me.txtIGST1.Text = "L-IGST"
        Me.txtIGST1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIGST3
        '
        Me.txtIGST3.BackColor = System.Drawing.SystemColors.Control
        Me.txtIGST3.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIGST3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIGST3.ForeColor = System.Drawing.Color.Black
        Me.txtIGST3.Location = New System.Drawing.Point(306, 95)
        Me.txtIGST3.Name = "txtIGST3"
        Me.txtIGST3.Size = New System.Drawing.Size(85, 16)
        Me.txtIGST3.TabIndex = 1062
        Me.txtIGST3.Text = "L-IGST"
        Me.txtIGST3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCGST1
        '
        Me.txtCGST1.BackColor = System.Drawing.SystemColors.Control
        Me.txtCGST1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCGST1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCGST1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtCGST1.Location = New System.Drawing.Point(406, 43)
        Me.txtCGST1.Name = "txtCGST1"
        Me.txtCGST1.Size = New System.Drawing.Size(85, 16)
        Me.txtCGST1.TabIndex = 1055
        Me.txtCGST1.Text = "L-IGST"
        Me.txtCGST1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCess2
        '
        Me.txtCess2.BackColor = System.Drawing.SystemColors.Control
        Me.txtCess2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCess2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCess2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtCess2.Location = New System.Drawing.Point(606, 69)
        Me.txtCess2.Name = "txtCess2"
        Me.txtCess2.Size = New System.Drawing.Size(85, 16)
        Me.txtCess2.TabIndex = 1061
        Me.txtCess2.Text = "L-IGST"
        Me.txtCess2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSGST1
        '
        Me.txtSGST1.BackColor = System.Drawing.SystemColors.Control
        Me.txtSGST1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSGST1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSGST1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtSGST1.Location = New System.Drawing.Point(506, 43)
        Me.txtSGST1.Name = "txtSGST1"
        Me.txtSGST1.Size = New System.Drawing.Size(85, 16)
        Me.txtSGST1.TabIndex = 1056
        Me.txtSGST1.Text = "L-IGST"
        Me.txtSGST1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtSGST2
        '
        Me.txtSGST2.BackColor = System.Drawing.SystemColors.Control
        Me.txtSGST2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtSGST2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSGST2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtSGST2.Location = New System.Drawing.Point(506, 69)
        Me.txtSGST2.Name = "txtSGST2"
        Me.txtSGST2.Size = New System.Drawing.Size(85, 16)
        Me.txtSGST2.TabIndex = 1060
        Me.txtSGST2.Text = "L-IGST"
        Me.txtSGST2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCess1
        '
        Me.txtCess1.BackColor = System.Drawing.SystemColors.Control
        Me.txtCess1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCess1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCess1.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtCess1.Location = New System.Drawing.Point(606, 43)
        Me.txtCess1.Name = "txtCess1"
        Me.txtCess1.Size = New System.Drawing.Size(85, 16)
        Me.txtCess1.TabIndex = 1057
        Me.txtCess1.Text = "L-IGST"
        Me.txtCess1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtCGST2
        '
        Me.txtCGST2.BackColor = System.Drawing.SystemColors.Control
        Me.txtCGST2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCGST2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCGST2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtCGST2.Location = New System.Drawing.Point(406, 69)
        Me.txtCGST2.Name = "txtCGST2"
        Me.txtCGST2.Size = New System.Drawing.Size(85, 16)
        Me.txtCGST2.TabIndex = 1059
        Me.txtCGST2.Text = "L-IGST"
        Me.txtCGST2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txtIGST2
        '
        Me.txtIGST2.BackColor = System.Drawing.SystemColors.Control
        Me.txtIGST2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtIGST2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtIGST2.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.txtIGST2.Location = New System.Drawing.Point(306, 69)
        Me.txtIGST2.Name = "txtIGST2"
        Me.txtIGST2.Size = New System.Drawing.Size(85, 16)
        Me.txtIGST2.TabIndex = 1058
        Me.txtIGST2.Text = "L-IGST"
        Me.txtIGST2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.Label1.Location = New System.Drawing.Point(53, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(41, 16)
        Me.Label1.TabIndex = 1054
        Me.Label1.Text = "Rate"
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
        'lblTotalCess
        '
        Me.lblTotalCess.AutoSize = True
        Me.lblTotalCess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalCess.ForeColor = System.Drawing.Color.Red
        Me.lblTotalCess.Location = New System.Drawing.Point(233, 51)
        Me.lblTotalCess.Name = "lblTotalCess"
        Me.lblTotalCess.Size = New System.Drawing.Size(58, 13)
        Me.lblTotalCess.TabIndex = 1097
        Me.lblTotalCess.Text = "lblPayble"
        '
        'TextBox13
        '
        Me.TextBox13.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox13.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox13.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBox13.Location = New System.Drawing.Point(16, 15)
        Me.TextBox13.Name = "TextBox13"
        Me.TextBox13.Size = New System.Drawing.Size(119, 16)
        Me.TextBox13.TabIndex = 1098
        Me.TextBox13.Text = "Total GST"
        Me.TextBox13.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox14
        '
        Me.TextBox14.BackColor = System.Drawing.SystemColors.Control
        Me.TextBox14.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox14.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.TextBox14.Location = New System.Drawing.Point(16, 48)
        Me.TextBox14.Name = "TextBox14"
        Me.TextBox14.Size = New System.Drawing.Size(119, 16)
        Me.TextBox14.TabIndex = 1099
        Me.TextBox14.Text = "Total Cess"
        Me.TextBox14.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(740, 80)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(72, 55)
        Me.cmdPrint.TabIndex = 1100
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.lblTotalGST)
        Me.Panel6.Controls.Add(Me.lblTotalCess)
        Me.Panel6.Controls.Add(Me.TextBox14)
        Me.Panel6.Controls.Add(Me.TextBox13)
        Me.Panel6.Location = New System.Drawing.Point(197, 422)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(305, 100)
        Me.Panel6.TabIndex = 1101
        Me.Panel6.Visible = False
        '
        'rdoCreditNote
        '
        Me.rdoCreditNote.AutoSize = True
        Me.rdoCreditNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCreditNote.ForeColor = System.Drawing.Color.Red
        Me.rdoCreditNote.Location = New System.Drawing.Point(428, 20)
        Me.rdoCreditNote.Name = "rdoCreditNote"
        Me.rdoCreditNote.Size = New System.Drawing.Size(104, 20)
        Me.rdoCreditNote.TabIndex = 1102
        Me.rdoCreditNote.Text = "Credit Note"
        Me.rdoCreditNote.UseVisualStyleBackColor = True
        '
        'rdoDebitNote
        '
        Me.rdoDebitNote.AutoSize = True
        Me.rdoDebitNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoDebitNote.ForeColor = System.Drawing.Color.Red
        Me.rdoDebitNote.Location = New System.Drawing.Point(564, 20)
        Me.rdoDebitNote.Name = "rdoDebitNote"
        Me.rdoDebitNote.Size = New System.Drawing.Size(100, 20)
        Me.rdoDebitNote.TabIndex = 1103
        Me.rdoDebitNote.Text = "Debit Note"
        Me.rdoDebitNote.UseVisualStyleBackColor = True
        '
        'frmGSTSummaryRateWise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.rdoDebitNote)
        Me.Controls.Add(Me.rdoCreditNote)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.rdoPurchase)
        Me.Controls.Add(Me.rdoSales)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboDetailsFrom)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.DtpDate1)
        Me.Controls.Add(Me.cmdGo)
        Me.Name = "frmGSTSummaryRateWise"
        Me.Text = "GST Summary"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents DtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblTotalGST As System.Windows.Forms.Label
    Friend WithEvents cboDetailsFrom As System.Windows.Forms.ComboBox
    Friend WithEvents rdoPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSales As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtIGST1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCGST1 As System.Windows.Forms.TextBox
    Friend WithEvents txtSGST1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCess1 As System.Windows.Forms.TextBox
    Friend WithEvents txtCess2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSGST2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCGST2 As System.Windows.Forms.TextBox
    Friend WithEvents txtIGST2 As System.Windows.Forms.TextBox
    Friend WithEvents txtCess3 As System.Windows.Forms.TextBox
    Friend WithEvents txtSGST3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCGST3 As System.Windows.Forms.TextBox
    Friend WithEvents txtIGST3 As System.Windows.Forms.TextBox
    Friend WithEvents txtRate1 As System.Windows.Forms.TextBox
    Friend WithEvents txtRate2 As System.Windows.Forms.TextBox
    Friend WithEvents txtRate3 As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxable4 As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxable6 As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxable5 As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxable1 As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxable3 As System.Windows.Forms.TextBox
    Friend WithEvents txtTaxable2 As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents txtRate6 As System.Windows.Forms.TextBox
    Friend WithEvents txtRate5 As System.Windows.Forms.TextBox
    Friend WithEvents txtRate4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCess6 As System.Windows.Forms.TextBox
    Friend WithEvents txtSGST6 As System.Windows.Forms.TextBox
    Friend WithEvents txtCGST6 As System.Windows.Forms.TextBox
    Friend WithEvents txtIGST4 As System.Windows.Forms.TextBox
    Friend WithEvents txtIGST6 As System.Windows.Forms.TextBox
    Friend WithEvents txtCGST4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCess5 As System.Windows.Forms.TextBox
    Friend WithEvents txtSGST4 As System.Windows.Forms.TextBox
    Friend WithEvents txtSGST5 As System.Windows.Forms.TextBox
    Friend WithEvents txtCess4 As System.Windows.Forms.TextBox
    Friend WithEvents txtCGST5 As System.Windows.Forms.TextBox
    Friend WithEvents txtIGST5 As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents txtTotalTaxable As System.Windows.Forms.TextBox
    Friend WithEvents TextBox8 As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalCess As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalSGST As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalCGST As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalIGST As System.Windows.Forms.TextBox
    Friend WithEvents lblTotalCess As System.Windows.Forms.Label
    Friend WithEvents TextBox13 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox14 As System.Windows.Forms.TextBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents rdoCreditNote As System.Windows.Forms.RadioButton
    Friend WithEvents rdoDebitNote As System.Windows.Forms.RadioButton
End Class
