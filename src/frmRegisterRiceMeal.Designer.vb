<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmRegisterRiceMeal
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
        Me.rdoDebitNote = New System.Windows.Forms.RadioButton
        Me.rdoCreditNote = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboGroup = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboAcName = New System.Windows.Forms.ComboBox
        Me.gridPurchase = New System.Windows.Forms.DataGrid
        Me.rdoPurchase = New System.Windows.Forms.RadioButton
        Me.rdoSales = New System.Windows.Forms.RadioButton
        Me.cboDetailsFrom = New System.Windows.Forms.ComboBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.lblPayable = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker
        Me.DtpDate1 = New System.Windows.Forms.DateTimePicker
        Me.gridSales = New System.Windows.Forms.DataGrid
        Me.cmdGo = New System.Windows.Forms.Button
        Me.rdoLabor = New System.Windows.Forms.RadioButton
        Me.rdoBroker = New System.Windows.Forms.RadioButton
        Me.rdoPayment = New System.Windows.Forms.RadioButton
        CType(Me.gridPurchase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridSales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'rdoDebitNote
        '
        Me.rdoDebitNote.AutoSize = True
        Me.rdoDebitNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoDebitNote.ForeColor = System.Drawing.Color.Red
        Me.rdoDebitNote.Location = New System.Drawing.Point(849, 12)
        Me.rdoDebitNote.Name = "rdoDebitNote"
        Me.rdoDebitNote.Size = New System.Drawing.Size(100, 20)
        Me.rdoDebitNote.TabIndex = 1069
        Me.rdoDebitNote.Text = "Debit Note"
        Me.rdoDebitNote.UseVisualStyleBackColor = True
        Me.rdoDebitNote.Visible = False
        '
        'rdoCreditNote
        '
        Me.rdoCreditNote.AutoSize = True
        Me.rdoCreditNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCreditNote.ForeColor = System.Drawing.Color.Red
        Me.rdoCreditNote.Location = New System.Drawing.Point(739, 12)
        Me.rdoCreditNote.Name = "rdoCreditNote"
        Me.rdoCreditNote.Size = New System.Drawing.Size(104, 20)
        Me.rdoCreditNote.TabIndex = 1068
        Me.rdoCreditNote.Text = "Credit Note"
        Me.rdoCreditNote.UseVisualStyleBackColor = True
        Me.rdoCreditNote.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(200, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(50, 16)
        Me.Label3.TabIndex = 1067
        Me.Label3.Text = "Group"
        '
        'cboGroup
        '
        Me.cboGroup.DropDownHeight = 330
        Me.cboGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.IntegralHeight = False
        Me.cboGroup.Items.AddRange(New Object() {"General", "Money Receipt", "Voucher"})
        Me.cboGroup.Location = New System.Drawing.Point(304, 53)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(150, 24)
        Me.cboGroup.TabIndex = 1066
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(200, 86)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(76, 16)
        Me.Label1.TabIndex = 1065
        Me.Label1.Text = "A/c Name"
        '
        'cboAcName
        '
        Me.cboAcName.DropDownHeight = 330
        Me.cboAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcName.FormattingEnabled = True
        Me.cboAcName.IntegralHeight = False
        Me.cboAcName.Items.AddRange(New Object() {"General", "Money Receipt", "Voucher"})
        Me.cboAcName.Location = New System.Drawing.Point(304, 83)
        Me.cboAcName.Name = "cboAcName"
        Me.cboAcName.Size = New System.Drawing.Size(313, 24)
        Me.cboAcName.TabIndex = 1064
        '
        'gridPurchase
        '
        Me.gridPurchase.BackColor = System.Drawing.SystemColors.Control
        Me.gridPurchase.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridPurchase.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridPurchase.CaptionVisible = False
        Me.gridPurchase.DataMember = ""
        Me.gridPurchase.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridPurchase.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridPurchase.Location = New System.Drawing.Point(161, 146)
        Me.gridPurchase.Name = "gridPurchase"
        Me.gridPurchase.PreferredRowHeight = 30
        Me.gridPurchase.ReadOnly = True
        Me.gridPurchase.RowHeadersVisible = False
        Me.gridPurchase.RowHeaderWidth = 15
        Me.gridPurchase.Size = New System.Drawing.Size(861, 282)
        Me.gridPurchase.TabIndex = 1063
        Me.gridPurchase.Visible = False
        '
        'rdoPurchase
        '
        Me.rdoPurchase.AutoSize = True
        Me.rdoPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPurchase.ForeColor = System.Drawing.Color.Red
        Me.rdoPurchase.Location = New System.Drawing.Point(304, 12)
        Me.rdoPurchase.Name = "rdoPurchase"
        Me.rdoPurchase.Size = New System.Drawing.Size(91, 20)
        Me.rdoPurchase.TabIndex = 1062
        Me.rdoPurchase.Text = "Purchase"
        Me.rdoPurchase.UseVisualStyleBackColor = True
        '
        'rdoSales
        '
        Me.rdoSales.AutoSize = True
        Me.rdoSales.Checked = True
        Me.rdoSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSales.ForeColor = System.Drawing.Color.Red
        Me.rdoSales.Location = New System.Drawing.Point(199, 12)
        Me.rdoSales.Name = "rdoSales"
        Me.rdoSales.Size = New System.Drawing.Size(70, 20)
        Me.rdoSales.TabIndex = 1061
        Me.rdoSales.TabStop = True
        Me.rdoSales.Text = "Sales "
        Me.rdoSales.UseVisualStyleBackColor = True
        '
        'cboDetailsFrom
        '
        Me.cboDetailsFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDetailsFrom.FormattingEnabled = True
        Me.cboDetailsFrom.Location = New System.Drawing.Point(460, 52)
        Me.cboDetailsFrom.Name = "cboDetailsFrom"
        Me.cboDetailsFrom.Size = New System.Drawing.Size(157, 24)
        Me.cboDetailsFrom.TabIndex = 1052
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(717, 80)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(55, 55)
        Me.cmdPrint.TabIndex = 1060
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'lblPayable
        '
        Me.lblPayable.AutoSize = True
        Me.lblPayable.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayable.ForeColor = System.Drawing.Color.Red
        Me.lblPayable.Location = New System.Drawing.Point(912, 431)
        Me.lblPayable.Name = "lblPayable"
        Me.lblPayable.Size = New System.Drawing.Size(65, 13)
        Me.lblPayable.TabIndex = 1059
        Me.lblPayable.Text = "lblPayable"
        Me.lblPayable.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(788, 80)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(55, 55)
        Me.cmdExit.TabIndex = 1058
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(200, 117)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(54, 16)
        Me.Label2.TabIndex = 1057
        Me.Label2.Text = "Period"
        '
        'dtpDate2
        '
        Me.dtpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate2.Location = New System.Drawing.Point(460, 114)
        Me.dtpDate2.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.dtpDate2.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtpDate2.Name = "dtpDate2"
        Me.dtpDate2.Size = New System.Drawing.Size(157, 22)
        Me.dtpDate2.TabIndex = 1056
        Me.dtpDate2.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'DtpDate1
        '
        Me.DtpDate1.CustomFormat = "dd-MMM-yy"
        Me.DtpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDate1.Location = New System.Drawing.Point(304, 113)
        Me.DtpDate1.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.DtpDate1.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.DtpDate1.Name = "DtpDate1"
        Me.DtpDate1.Size = New System.Drawing.Size(132, 22)
        Me.DtpDate1.TabIndex = 1055
        Me.DtpDate1.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'gridSales
        '
        Me.gridSales.BackColor = System.Drawing.SystemColors.Control
        Me.gridSales.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridSales.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridSales.CaptionVisible = False
        Me.gridSales.DataMember = ""
        Me.gridSales.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridSales.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridSales.Location = New System.Drawing.Point(161, 146)
        Me.gridSales.Name = "gridSales"
        Me.gridSales.PreferredRowHeight = 30
        Me.gridSales.ReadOnly = True
        Me.gridSales.RowHeadersVisible = False
        Me.gridSales.RowHeaderWidth = 15
        Me.gridSales.Size = New System.Drawing.Size(861, 280)
        Me.gridSales.TabIndex = 1054
        Me.gridSales.Visible = False
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(645, 80)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(55, 55)
        Me.cmdGo.TabIndex = 1053
        Me.cmdGo.Text = "&Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'rdoLabor
        '
        Me.rdoLabor.AutoSize = True
        Me.rdoLabor.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoLabor.ForeColor = System.Drawing.Color.Red
        Me.rdoLabor.Location = New System.Drawing.Point(426, 12)
        Me.rdoLabor.Name = "rdoLabor"
        Me.rdoLabor.Size = New System.Drawing.Size(66, 20)
        Me.rdoLabor.TabIndex = 1070
        Me.rdoLabor.Text = "Labor"
        Me.rdoLabor.UseVisualStyleBackColor = True
        '
        'rdoBroker
        '
        Me.rdoBroker.AutoSize = True
        Me.rdoBroker.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoBroker.ForeColor = System.Drawing.Color.Red
        Me.rdoBroker.Location = New System.Drawing.Point(526, 12)
        Me.rdoBroker.Name = "rdoBroker"
        Me.rdoBroker.Size = New System.Drawing.Size(72, 20)
        Me.rdoBroker.TabIndex = 1071
        Me.rdoBroker.Text = "Broker"
        Me.rdoBroker.UseVisualStyleBackColor = True
        '
        'rdoPayment
        '
        Me.rdoPayment.AutoSize = True
        Me.rdoPayment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPayment.ForeColor = System.Drawing.Color.Red
        Me.rdoPayment.Location = New System.Drawing.Point(628, 12)
        Me.rdoPayment.Name = "rdoPayment"
        Me.rdoPayment.Size = New System.Drawing.Size(86, 20)
        Me.rdoPayment.TabIndex = 1072
        Me.rdoPayment.Text = "Payment"
        Me.rdoPayment.UseVisualStyleBackColor = True
        '
        'frmRegisterRiceMeal
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.rdoPayment)
        Me.Controls.Add(Me.rdoBroker)
        Me.Controls.Add(Me.rdoLabor)
        Me.Controls.Add(Me.rdoDebitNote)
        Me.Controls.Add(Me.rdoCreditNote)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboGroup)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboAcName)
        Me.Controls.Add(Me.gridPurchase)
        Me.Controls.Add(Me.rdoPurchase)
        Me.Controls.Add(Me.rdoSales)
        Me.Controls.Add(Me.cboDetailsFrom)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.lblPayable)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.DtpDate1)
        Me.Controls.Add(Me.gridSales)
        Me.Controls.Add(Me.cmdGo)
        Me.Name = "frmRegisterRiceMeal"
        Me.Text = "Register"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridPurchase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridSales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents rdoDebitNote As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCreditNote As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboAcName As System.Windows.Forms.ComboBox
    Friend WithEvents gridPurchase As System.Windows.Forms.DataGrid
    Friend WithEvents rdoPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSales As System.Windows.Forms.RadioButton
    Friend WithEvents cboDetailsFrom As System.Windows.Forms.ComboBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents lblPayable As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents gridSales As System.Windows.Forms.DataGrid
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents rdoLabor As System.Windows.Forms.RadioButton
    Friend WithEvents rdoBroker As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPayment As System.Windows.Forms.RadioButton
End Class
