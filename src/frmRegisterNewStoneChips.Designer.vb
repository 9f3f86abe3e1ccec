<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegisterNewStoneChips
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
        Me.lblName = New System.Windows.Forms.Label
        Me.cboName = New System.Windows.Forms.ComboBox
        Me.gridPurchase = New System.Windows.Forms.DataGrid
        Me.rdoPurchase = New System.Windows.Forms.RadioButton
        Me.rdoSales = New System.Windows.Forms.RadioButton
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.lblPayable = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker
        Me.DtpDate1 = New System.Windows.Forms.DateTimePicker
        Me.gridSales = New System.Windows.Forms.DataGrid
        Me.cmdGo = New System.Windows.Forms.Button
        Me.cmdExcel = New System.Windows.Forms.Button
        Me.cmdSearch = New System.Windows.Forms.Button
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.Button1 = New System.Windows.Forms.Button
        CType(Me.gridPurchase, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridSales, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblName.Location = New System.Drawing.Point(216, 95)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(76, 16)
        Me.lblName.TabIndex = 1065
        Me.lblName.Text = "A/c Name"
        '
        'cboName
        '
        Me.cboName.DropDownHeight = 330
        Me.cboName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboName.FormattingEnabled = True
        Me.cboName.IntegralHeight = False
        Me.cboName.Items.AddRange(New Object() {"General", "Money Receipt", "Voucher"})
        Me.cboName.Location = New System.Drawing.Point(320, 92)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(313, 24)
        Me.cboName.TabIndex = 1064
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
        Me.gridPurchase.Location = New System.Drawing.Point(177, 188)
        Me.gridPurchase.Name = "gridPurchase"
        Me.gridPurchase.PreferredRowHeight = 30
        Me.gridPurchase.ReadOnly = True
        Me.gridPurchase.RowHeadersVisible = False
        Me.gridPurchase.RowHeaderWidth = 15
        Me.gridPurchase.Size = New System.Drawing.Size(861, 396)
        Me.gridPurchase.TabIndex = 1063
        Me.gridPurchase.Visible = False
        '
        'rdoPurchase
        '
        Me.rdoPurchase.AutoSize = True
        Me.rdoPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPurchase.ForeColor = System.Drawing.Color.Red
        Me.rdoPurchase.Location = New System.Drawing.Point(320, 23)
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
        Me.rdoSales.Location = New System.Drawing.Point(215, 23)
        Me.rdoSales.Name = "rdoSales"
        Me.rdoSales.Size = New System.Drawing.Size(70, 20)
        Me.rdoSales.TabIndex = 1061
        Me.rdoSales.TabStop = True
        Me.rdoSales.Text = "Sales "
        Me.rdoSales.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(660, 92)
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
        Me.lblPayable.Location = New System.Drawing.Point(928, 587)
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
        Me.cmdExit.Location = New System.Drawing.Point(820, 90)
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
        Me.Label2.Location = New System.Drawing.Point(216, 125)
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
        Me.dtpDate2.Location = New System.Drawing.Point(476, 123)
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
        Me.DtpDate1.Location = New System.Drawing.Point(320, 122)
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
        Me.gridSales.Location = New System.Drawing.Point(177, 188)
        Me.gridSales.Name = "gridSales"
        Me.gridSales.PreferredRowHeight = 30
        Me.gridSales.ReadOnly = True
        Me.gridSales.RowHeadersVisible = False
        Me.gridSales.RowHeaderWidth = 15
        Me.gridSales.Size = New System.Drawing.Size(861, 396)
        Me.gridSales.TabIndex = 1054
        Me.gridSales.Visible = False
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(872, 23)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(55, 55)
        Me.cmdGo.TabIndex = 1053
        Me.cmdGo.Text = "&Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        Me.cmdGo.Visible = True
        '
        'cmdExcel
        '
        Me.cmdExcel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExcel.Location = New System.Drawing.Point(738, 91)
        Me.cmdExcel.Name = "cmdExcel"
        Me.cmdExcel.Size = New System.Drawing.Size(55, 55)
        Me.cmdExcel.TabIndex = 1070
        Me.cmdExcel.Text = "Excel"
        Me.cmdExcel.UseVisualStyleBackColor = True
        '
        'cmdSearch
        '
        Me.cmdSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSearch.Location = New System.Drawing.Point(738, 23)
        Me.cmdSearch.Name = "cmdSearch"
        Me.cmdSearch.Size = New System.Drawing.Size(55, 55)
        Me.cmdSearch.TabIndex = 1071
        Me.cmdSearch.Text = "Search"
        Me.cmdSearch.UseVisualStyleBackColor = True
        Me.cmdSearch.Visible = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(216, 65)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(71, 16)
        Me.Label4.TabIndex = 1073
        Me.Label4.Text = "Category"
        '
        'cboCategory
        '
        Me.cboCategory.DropDownHeight = 330
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.IntegralHeight = False
        Me.cboCategory.Items.AddRange(New Object() {"Account Name Wise", "Truck No Wise", "Broker Wise"})
        Me.cboCategory.Location = New System.Drawing.Point(320, 62)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(313, 24)
        Me.cboCategory.TabIndex = 1072
        Me.cboCategory.Text = "Account Name Wise"
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(799, 23)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(55, 55)
        Me.Button1.TabIndex = 1074
        Me.Button1.Text = "&More"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'frmRegisterNewStoneChips
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.cmdExcel)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.cboName)
        Me.Controls.Add(Me.gridPurchase)
        Me.Controls.Add(Me.rdoPurchase)
        Me.Controls.Add(Me.rdoSales)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.lblPayable)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.DtpDate1)
        Me.Controls.Add(Me.gridSales)
        Me.Controls.Add(Me.cmdGo)
        Me.Name = "frmRegisterNewStoneChips"
        Me.Text = "Register"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridPurchase, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridSales, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents gridPurchase As System.Windows.Forms.DataGrid
    Friend WithEvents rdoPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSales As System.Windows.Forms.RadioButton
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents lblPayable As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents gridSales As System.Windows.Forms.DataGrid
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents cmdExcel As System.Windows.Forms.Button
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
