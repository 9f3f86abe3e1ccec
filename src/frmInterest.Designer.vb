<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmInterest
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
        Me.cmdExit = New System.Windows.Forms.Button
        Me.LnkPaybleAmount = New System.Windows.Forms.LinkLabel
        Me.LnkPaidAmount = New System.Windows.Forms.LinkLabel
        Me.LnkBalance = New System.Windows.Forms.LinkLabel
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.rdoDebtor = New System.Windows.Forms.RadioButton
        Me.rdoCreditor = New System.Windows.Forms.RadioButton
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtInterest = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtGDays = New System.Windows.Forms.TextBox
        Me.dtpTo = New System.Windows.Forms.DateTimePicker
        Me.Label11 = New System.Windows.Forms.Label
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.dtpOpDate1 = New System.Windows.Forms.DateTimePicker
        Me.Label2 = New System.Windows.Forms.Label
        CType(Me.gridLedger, System.ComponentModel.ISupportInitialize).BeginInit()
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
        Me.gridLedger.Location = New System.Drawing.Point(185, 175)
        Me.gridLedger.Name = "gridLedger"
        Me.gridLedger.PreferredRowHeight = 30
        Me.gridLedger.ReadOnly = True
        Me.gridLedger.RowHeadersVisible = False
        Me.gridLedger.RowHeaderWidth = 15
        Me.gridLedger.Size = New System.Drawing.Size(716, 235)
        Me.gridLedger.TabIndex = 601
        Me.gridLedger.Visible = False
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(683, 74)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(70, 50)
        Me.cmdGo.TabIndex = 600
        Me.cmdGo.TabStop = False
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(180, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(91, 25)
        Me.Label1.TabIndex = 599
        Me.Label1.Text = "Interest"
        '
        'cboAcName
        '
        Me.cboAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcName.FormattingEnabled = True
        Me.cboAcName.Items.AddRange(New Object() {"General", "Money Receipt", "Voucher"})
        Me.cboAcName.Location = New System.Drawing.Point(435, 101)
        Me.cboAcName.Name = "cboAcName"
        Me.cboAcName.Size = New System.Drawing.Size(239, 24)
        Me.cboAcName.TabIndex = 603
        Me.cboAcName.TabStop = False
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(830, 74)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(70, 50)
        Me.cmdExit.TabIndex = 606
        Me.cmdExit.TabStop = False
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'LnkPaybleAmount
        '
        Me.LnkPaybleAmount.AutoSize = True
        Me.LnkPaybleAmount.BackColor = System.Drawing.SystemColors.Control
        Me.LnkPaybleAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkPaybleAmount.LinkColor = System.Drawing.Color.Red
        Me.LnkPaybleAmount.Location = New System.Drawing.Point(526, 431)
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
        Me.LnkPaidAmount.Location = New System.Drawing.Point(759, 431)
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
        Me.LnkBalance.Location = New System.Drawing.Point(835, 431)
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
        Me.cmdPrint.Location = New System.Drawing.Point(757, 74)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(70, 50)
        Me.cmdPrint.TabIndex = 610
        Me.cmdPrint.TabStop = False
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'rdoDebtor
        '
        Me.rdoDebtor.AutoSize = True
        Me.rdoDebtor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoDebtor.ForeColor = System.Drawing.Color.Red
        Me.rdoDebtor.Location = New System.Drawing.Point(539, 33)
        Me.rdoDebtor.Name = "rdoDebtor"
        Me.rdoDebtor.Size = New System.Drawing.Size(75, 21)
        Me.rdoDebtor.TabIndex = 1019
        Me.rdoDebtor.TabStop = True
        Me.rdoDebtor.Text = "Debtor"
        Me.rdoDebtor.UseVisualStyleBackColor = True
        '
        'rdoCreditor
        '
        Me.rdoCreditor.AutoSize = True
        Me.rdoCreditor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCreditor.ForeColor = System.Drawing.Color.Red
        Me.rdoCreditor.Location = New System.Drawing.Point(435, 33)
        Me.rdoCreditor.Name = "rdoCreditor"
        Me.rdoCreditor.Size = New System.Drawing.Size(84, 21)
        Me.rdoCreditor.TabIndex = 1018
        Me.rdoCreditor.TabStop = True
        Me.rdoCreditor.Text = "Creditor"
        Me.rdoCreditor.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(316, 77)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(113, 16)
        Me.Label4.TabIndex = 1024
        Me.Label4.Text = "Rate of Interest"
        '
        'txtInterest
        '
        Me.txtInterest.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtInterest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInterest.Location = New System.Drawing.Point(435, 74)
        Me.txtInterest.Name = "txtInterest"
        Me.txtInterest.Size = New System.Drawing.Size(65, 23)
        Me.txtInterest.TabIndex = 0
        Me.txtInterest.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(516, 74)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 16)
        Me.Label5.TabIndex = 1026
        Me.Label5.Text = "Grace Days"
        '
        'txtGDays
        '
        Me.txtGDays.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtGDays.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGDays.Location = New System.Drawing.Point(609, 74)
        Me.txtGDays.Name = "txtGDays"
        Me.txtGDays.Size = New System.Drawing.Size(65, 23)
        Me.txtGDays.TabIndex = 1027
        Me.txtGDays.TabStop = False
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd-MMM-yy"
        Me.dtpTo.Enabled = False
        Me.dtpTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(572, 128)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(102, 23)
        Me.dtpTo.TabIndex = 1036
        Me.dtpTo.TabStop = False
        Me.dtpTo.Value = New Date(2013, 4, 1, 5, 0, 0, 0)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(316, 134)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 16)
        Me.Label11.TabIndex = 1034
        Me.Label11.Text = "Period"
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd-MMM-yy"
        Me.dtpFrom.Enabled = False
        Me.dtpFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(435, 128)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(102, 23)
        Me.dtpFrom.TabIndex = 1035
        Me.dtpFrom.TabStop = False
        Me.dtpFrom.Value = New Date(2013, 4, 1, 5, 0, 0, 0)
        '
        'dtpOpDate1
        '
        Me.dtpOpDate1.CustomFormat = "dd-MMM-yy"
        Me.dtpOpDate1.Enabled = False
        Me.dtpOpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOpDate1.Location = New System.Drawing.Point(1600, 211)
        Me.dtpOpDate1.Name = "dtpOpDate1"
        Me.dtpOpDate1.Size = New System.Drawing.Size(102, 20)
        Me.dtpOpDate1.TabIndex = 1037
        Me.dtpOpDate1.Value = New Date(2013, 4, 1, 5, 0, 0, 0)
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(316, 105)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(108, 16)
        Me.Label2.TabIndex = 1038
        Me.Label2.Text = "Account Name"
        '
        'frmInterest
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.gridLedger)
        Me.Controls.Add(Me.rdoDebtor)
        Me.Controls.Add(Me.rdoCreditor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpOpDate1)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtGDays)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtInterest)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.LnkPaybleAmount)
        Me.Controls.Add(Me.LnkPaidAmount)
        Me.Controls.Add(Me.LnkBalance)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cboAcName)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmInterest"
        Me.Text = "Interest"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridLedger, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gridLedger As System.Windows.Forms.DataGrid
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboAcName As System.Windows.Forms.ComboBox
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents LnkPaybleAmount As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkPaidAmount As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkBalance As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents rdoDebtor As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCreditor As System.Windows.Forms.RadioButton
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtInterest As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtGDays As System.Windows.Forms.TextBox
    Public WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Public WithEvents dtpOpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label2 As System.Windows.Forms.Label
End Class
