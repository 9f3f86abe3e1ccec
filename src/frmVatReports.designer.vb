<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class frmVatReports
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
        Me.gridPartyWise = New System.Windows.Forms.DataGrid
        Me.cmdGo = New System.Windows.Forms.Button
        Me.DtpDate1 = New System.Windows.Forms.DateTimePicker
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker
        Me.cmdExit = New System.Windows.Forms.Button
        Me.lblPayable = New System.Windows.Forms.Label
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cboDetailsFrom = New System.Windows.Forms.ComboBox
        Me.rdoPurchase = New System.Windows.Forms.RadioButton
        Me.rdoSales = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.lblAcName = New System.Windows.Forms.Label
        Me.cboAcName = New System.Windows.Forms.ComboBox
        Me.gridBillWise = New System.Windows.Forms.DataGrid
        CType(Me.gridPartyWise, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridBillWise, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridPartyWise
        '
        Me.gridPartyWise.BackColor = System.Drawing.SystemColors.Control
        Me.gridPartyWise.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridPartyWise.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridPartyWise.CaptionVisible = False
        Me.gridPartyWise.DataMember = ""
        Me.gridPartyWise.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridPartyWise.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridPartyWise.Location = New System.Drawing.Point(150, 143)
        Me.gridPartyWise.Name = "gridPartyWise"
        Me.gridPartyWise.PreferredRowHeight = 30
        Me.gridPartyWise.ReadOnly = True
        Me.gridPartyWise.RowHeadersVisible = False
        Me.gridPartyWise.RowHeaderWidth = 15
        Me.gridPartyWise.Size = New System.Drawing.Size(855, 291)
        Me.gridPartyWise.TabIndex = 524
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
        Me.cmdExit.Location = New System.Drawing.Point(784, 49)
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
        Me.lblPayable.Location = New System.Drawing.Point(902, 437)
        Me.lblPayable.Name = "lblPayable"
        Me.lblPayable.Size = New System.Drawing.Size(58, 13)
        Me.lblPayable.TabIndex = 531
        Me.lblPayable.Text = "lblPayble"
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(717, 49)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(55, 55)
        Me.cmdPrint.TabIndex = 532
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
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
        Me.cboCategory.Location = New System.Drawing.Point(296, 49)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(192, 24)
        Me.cboCategory.TabIndex = 1046
        Me.cboCategory.Text = "Party Wise"
        '
        'lblAcName
        '
        Me.lblAcName.AutoSize = True
        Me.lblAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAcName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblAcName.Location = New System.Drawing.Point(195, 116)
        Me.lblAcName.Name = "lblAcName"
        Me.lblAcName.Size = New System.Drawing.Size(76, 16)
        Me.lblAcName.TabIndex = 1045
        Me.lblAcName.Text = "A/c Name"
        Me.lblAcName.Visible = False
        '
        'cboAcName
        '
        Me.cboAcName.DropDownHeight = 330
        Me.cboAcName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAcName.FormattingEnabled = True
        Me.cboAcName.IntegralHeight = False
        Me.cboAcName.Items.AddRange(New Object() {"General", "Money Receipt", "Voucher"})
        Me.cboAcName.Location = New System.Drawing.Point(296, 113)
        Me.cboAcName.Name = "cboAcName"
        Me.cboAcName.Size = New System.Drawing.Size(345, 24)
        Me.cboAcName.TabIndex = 1044
        Me.cboAcName.Visible = False
        '
        'gridBillWise
        '
        Me.gridBillWise.BackColor = System.Drawing.SystemColors.Control
        Me.gridBillWise.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridBillWise.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridBillWise.CaptionVisible = False
        Me.gridBillWise.DataMember = ""
        Me.gridBillWise.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridBillWise.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridBillWise.Location = New System.Drawing.Point(150, 143)
        Me.gridBillWise.Name = "gridBillWise"
        Me.gridBillWise.PreferredRowHeight = 30
        Me.gridBillWise.ReadOnly = True
        Me.gridBillWise.RowHeadersVisible = False
        Me.gridBillWise.RowHeaderWidth = 15
        Me.gridBillWise.Size = New System.Drawing.Size(855, 291)
        Me.gridBillWise.TabIndex = 1048
        Me.gridBillWise.Visible = False
        '
        'frmVatReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.gridBillWise)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.lblAcName)
        Me.Controls.Add(Me.cboAcName)
        Me.Controls.Add(Me.rdoPurchase)
        Me.Controls.Add(Me.rdoSales)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboDetailsFrom)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.lblPayable)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.DtpDate1)
        Me.Controls.Add(Me.gridPartyWise)
        Me.Controls.Add(Me.cmdGo)
        Me.Name = "frmVatReports"
        Me.Text = "VAT Reports"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridPartyWise, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridBillWise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gridPartyWise As System.Windows.Forms.DataGrid
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents DtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblPayable As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cboDetailsFrom As System.Windows.Forms.ComboBox
    Friend WithEvents rdoPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSales As System.Windows.Forms.RadioButton
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents lblAcName As System.Windows.Forms.Label
    Friend WithEvents cboAcName As System.Windows.Forms.ComboBox
    Friend WithEvents gridBillWise As System.Windows.Forms.DataGrid
End Class
