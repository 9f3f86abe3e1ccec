<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVat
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
        Me.gridLedger = New System.Windows.Forms.DataGrid
        Me.cmdGo = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboAcName = New System.Windows.Forms.ComboBox
        Me.lblAcNo = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.LnkPaybleAmount = New System.Windows.Forms.LinkLabel
        Me.LnkPaidAmount = New System.Windows.Forms.LinkLabel
        Me.LnkBalance = New System.Windows.Forms.LinkLabel
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rdoDebtor = New System.Windows.Forms.RadioButton
        Me.rdoCreditor = New System.Windows.Forms.RadioButton
        Me.rdoGeneral = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker
        Me.DtpDate1 = New System.Windows.Forms.DateTimePicker
        CType(Me.gridLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.SuspendLayout()
        '
        'gridLedger
        '
        Me.gridLedger.BackColor = System.Drawing.SystemColors.Control
        Me.gridLedger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridLedger.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLedger.CaptionVisible = False
        Me.gridLedger.DataMember = ""
        Me.gridLedger.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLedger.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridLedger.Location = New System.Drawing.Point(194, 69)
        Me.gridLedger.Name = "gridLedger"
        Me.gridLedger.PreferredRowHeight = 30
        Me.gridLedger.ReadOnly = True
        Me.gridLedger.RowHeadersVisible = False
        Me.gridLedger.RowHeaderWidth = 15
        Me.gridLedger.Size = New System.Drawing.Size(755, 273)
        Me.gridLedger.TabIndex = 601
        Me.gridLedger.Visible = False
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(729, 23)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(64, 30)
        Me.cmdGo.TabIndex = 600
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(201, 23)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(191, 30)
        Me.Label1.TabIndex = 599
        Me.Label1.Text = "Input Output Vat"
        '
        'cboAcName
        '
        Me.cboAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcName.FormattingEnabled = True
        Me.cboAcName.Items.AddRange(New Object() {"General", "Money Receipt", "Voucher"})
        Me.cboAcName.Location = New System.Drawing.Point(739, 452)
        Me.cboAcName.Name = "cboAcName"
        Me.cboAcName.Size = New System.Drawing.Size(248, 24)
        Me.cboAcName.TabIndex = 603
        Me.cboAcName.Visible = False
        '
        'lblAcNo
        '
        Me.lblAcNo.BackColor = System.Drawing.SystemColors.Control
        Me.lblAcNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcNo.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAcNo.Location = New System.Drawing.Point(568, 452)
        Me.lblAcNo.Name = "lblAcNo"
        Me.lblAcNo.Size = New System.Drawing.Size(76, 23)
        Me.lblAcNo.TabIndex = 602
        Me.lblAcNo.Text = "No"
        Me.lblAcNo.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblAcNo.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.Location = New System.Drawing.Point(659, 450)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(69, 23)
        Me.Label2.TabIndex = 604
        Me.Label2.Text = "A/c Name"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.Location = New System.Drawing.Point(486, 450)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(76, 23)
        Me.Label3.TabIndex = 605
        Me.Label3.Text = "A/c No"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label3.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(881, 23)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(68, 30)
        Me.cmdExit.TabIndex = 606
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'LnkPaybleAmount
        '
        Me.LnkPaybleAmount.AutoSize = True
        Me.LnkPaybleAmount.BackColor = System.Drawing.SystemColors.Control
        Me.LnkPaybleAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkPaybleAmount.LinkColor = System.Drawing.Color.Red
        Me.LnkPaybleAmount.Location = New System.Drawing.Point(613, 420)
        Me.LnkPaybleAmount.Name = "LnkPaybleAmount"
        Me.LnkPaybleAmount.Size = New System.Drawing.Size(25, 17)
        Me.LnkPaybleAmount.TabIndex = 609
        Me.LnkPaybleAmount.TabStop = True
        Me.LnkPaybleAmount.Text = "Dr"
        Me.LnkPaybleAmount.Visible = False
        '
        'LnkPaidAmount
        '
        Me.LnkPaidAmount.AutoSize = True
        Me.LnkPaidAmount.BackColor = System.Drawing.SystemColors.Control
        Me.LnkPaidAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkPaidAmount.LinkColor = System.Drawing.Color.Red
        Me.LnkPaidAmount.Location = New System.Drawing.Point(720, 420)
        Me.LnkPaidAmount.Name = "LnkPaidAmount"
        Me.LnkPaidAmount.Size = New System.Drawing.Size(24, 17)
        Me.LnkPaidAmount.TabIndex = 608
        Me.LnkPaidAmount.TabStop = True
        Me.LnkPaidAmount.Text = "Cr"
        Me.LnkPaidAmount.Visible = False
        '
        'LnkBalance
        '
        Me.LnkBalance.AutoSize = True
        Me.LnkBalance.BackColor = System.Drawing.SystemColors.Control
        Me.LnkBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkBalance.LinkColor = System.Drawing.Color.Green
        Me.LnkBalance.Location = New System.Drawing.Point(809, 420)
        Me.LnkBalance.Name = "LnkBalance"
        Me.LnkBalance.Size = New System.Drawing.Size(66, 17)
        Me.LnkBalance.TabIndex = 607
        Me.LnkBalance.TabStop = True
        Me.LnkBalance.Text = "Balance"
        Me.LnkBalance.Visible = False
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(799, 23)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(76, 30)
        Me.cmdPrint.TabIndex = 610
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.rdoDebtor)
        Me.GroupBox2.Controls.Add(Me.rdoCreditor)
        Me.GroupBox2.Controls.Add(Me.rdoGeneral)
        Me.GroupBox2.Location = New System.Drawing.Point(723, 440)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(325, 47)
        Me.GroupBox2.TabIndex = 1023
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Visible = False
        '
        'rdoDebtor
        '
        Me.rdoDebtor.AutoSize = True
        Me.rdoDebtor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoDebtor.Location = New System.Drawing.Point(215, 17)
        Me.rdoDebtor.Name = "rdoDebtor"
        Me.rdoDebtor.Size = New System.Drawing.Size(63, 17)
        Me.rdoDebtor.TabIndex = 1019
        Me.rdoDebtor.TabStop = True
        Me.rdoDebtor.Text = "Debtor"
        Me.rdoDebtor.UseVisualStyleBackColor = True
        '
        'rdoCreditor
        '
        Me.rdoCreditor.AutoSize = True
        Me.rdoCreditor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCreditor.Location = New System.Drawing.Point(113, 16)
        Me.rdoCreditor.Name = "rdoCreditor"
        Me.rdoCreditor.Size = New System.Drawing.Size(69, 17)
        Me.rdoCreditor.TabIndex = 1018
        Me.rdoCreditor.TabStop = True
        Me.rdoCreditor.Text = "Creditor"
        Me.rdoCreditor.UseVisualStyleBackColor = True
        '
        'rdoGeneral
        '
        Me.rdoGeneral.AutoSize = True
        Me.rdoGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoGeneral.Location = New System.Drawing.Point(6, 16)
        Me.rdoGeneral.Name = "rdoGeneral"
        Me.rdoGeneral.Size = New System.Drawing.Size(69, 17)
        Me.rdoGeneral.TabIndex = 1017
        Me.rdoGeneral.TabStop = True
        Me.rdoGeneral.Text = "General"
        Me.rdoGeneral.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(412, 29)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(75, 13)
        Me.Label4.TabIndex = 1026
        Me.Label4.Text = "Date Range"
        '
        'dtpDate2
        '
        Me.dtpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate2.Location = New System.Drawing.Point(600, 26)
        Me.dtpDate2.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.dtpDate2.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtpDate2.Name = "dtpDate2"
        Me.dtpDate2.Size = New System.Drawing.Size(105, 20)
        Me.dtpDate2.TabIndex = 1025
        Me.dtpDate2.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'DtpDate1
        '
        Me.DtpDate1.CustomFormat = "dd-MMM-yy"
        Me.DtpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDate1.Location = New System.Drawing.Point(490, 26)
        Me.DtpDate1.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.DtpDate1.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.DtpDate1.Name = "DtpDate1"
        Me.DtpDate1.Size = New System.Drawing.Size(100, 20)
        Me.DtpDate1.TabIndex = 1024
        Me.DtpDate1.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'frmVat
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.DtpDate1)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.LnkPaybleAmount)
        Me.Controls.Add(Me.LnkPaidAmount)
        Me.Controls.Add(Me.LnkBalance)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboAcName)
        Me.Controls.Add(Me.lblAcNo)
        Me.Controls.Add(Me.gridLedger)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmVat"
        Me.Text = "Input Output Vat"
        CType(Me.gridLedger, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gridLedger As System.Windows.Forms.DataGrid
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboAcName As System.Windows.Forms.ComboBox
    Friend WithEvents lblAcNo As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents LnkPaybleAmount As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkPaidAmount As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkBalance As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDebtor As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCreditor As System.Windows.Forms.RadioButton
    Friend WithEvents rdoGeneral As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpDate1 As System.Windows.Forms.DateTimePicker
End Class
