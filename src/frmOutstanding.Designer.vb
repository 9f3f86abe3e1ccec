<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOutstanding
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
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
        Me.cmdGo = New System.Windows.Forms.Button
        Me.GridLegder = New System.Windows.Forms.DataGrid
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cboName = New System.Windows.Forms.ComboBox
        Me.lblName = New System.Windows.Forms.Label
        Me.rdoPurchase = New System.Windows.Forms.RadioButton
        Me.rdoSales = New System.Windows.Forms.RadioButton
        Me.LnkPaybleAmount = New System.Windows.Forms.LinkLabel
        Me.LnkPaidAmount = New System.Windows.Forms.LinkLabel
        Me.LnkBalance = New System.Windows.Forms.LinkLabel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.dtpToday = New System.Windows.Forms.DateTimePicker
        Me.dtpDate = New System.Windows.Forms.DateTimePicker
        Me.cmdUpdate = New System.Windows.Forms.Button
        CType(Me.GridLegder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(812, 39)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(55, 55)
        Me.cmdExit.TabIndex = 1010
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdGo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(656, 39)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(55, 55)
        Me.cmdGo.TabIndex = 1009
        Me.cmdGo.Text = "&Go"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        'GridLegder
        '
        Me.GridLegder.AlternatingBackColor = System.Drawing.SystemColors.AppWorkspace
        Me.GridLegder.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.GridLegder.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        Me.GridLegder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridLegder.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.GridLegder.CaptionForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GridLegder.CaptionVisible = False
        Me.GridLegder.DataMember = ""
        Me.GridLegder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridLegder.ForeColor = System.Drawing.SystemColors.Info
        Me.GridLegder.GridLineColor = System.Drawing.Color.White
        Me.GridLegder.HeaderBackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GridLegder.HeaderFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridLegder.HeaderForeColor = System.Drawing.Color.LightGray
        Me.GridLegder.LinkColor = System.Drawing.SystemColors.GrayText
        Me.GridLegder.Location = New System.Drawing.Point(143, 116)
        Me.GridLegder.Name = "GridLegder"
        Me.GridLegder.ParentRowsBackColor = System.Drawing.SystemColors.AppWorkspace
        Me.GridLegder.ParentRowsForeColor = System.Drawing.SystemColors.Info
        Me.GridLegder.PreferredRowHeight = 30
        Me.GridLegder.RowHeaderWidth = 15
        Me.GridLegder.SelectionBackColor = System.Drawing.SystemColors.GrayText
        Me.GridLegder.Size = New System.Drawing.Size(878, 347)
        Me.GridLegder.TabIndex = 1008
        Me.GridLegder.Visible = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(732, 39)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(55, 55)
        Me.cmdPrint.TabIndex = 1006
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cboName
        '
        Me.cboName.DropDownHeight = 330
        Me.cboName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboName.FormattingEnabled = True
        Me.cboName.IntegralHeight = False
        Me.cboName.Location = New System.Drawing.Point(345, 74)
        Me.cboName.Name = "cboName"
        Me.cboName.Size = New System.Drawing.Size(290, 24)
        Me.cboName.TabIndex = 1014
        Me.cboName.Visible = False
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblName.Location = New System.Drawing.Point(214, 77)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(49, 16)
        Me.lblName.TabIndex = 1016
        Me.lblName.Text = "Name"
        Me.lblName.Visible = False
        '
        'rdoPurchase
        '
        Me.rdoPurchase.AutoSize = True
        Me.rdoPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPurchase.ForeColor = System.Drawing.Color.Red
        Me.rdoPurchase.Location = New System.Drawing.Point(345, 12)
        Me.rdoPurchase.Name = "rdoPurchase"
        Me.rdoPurchase.Size = New System.Drawing.Size(78, 17)
        Me.rdoPurchase.TabIndex = 1019
        Me.rdoPurchase.Text = "&Purchase"
        Me.rdoPurchase.UseVisualStyleBackColor = True
        '
        'rdoSales
        '
        Me.rdoSales.AutoSize = True
        Me.rdoSales.Checked = True
        Me.rdoSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSales.ForeColor = System.Drawing.Color.Red
        Me.rdoSales.Location = New System.Drawing.Point(217, 12)
        Me.rdoSales.Name = "rdoSales"
        Me.rdoSales.Size = New System.Drawing.Size(56, 17)
        Me.rdoSales.TabIndex = 1018
        Me.rdoSales.TabStop = True
        Me.rdoSales.Text = "Sa&les"
        Me.rdoSales.UseVisualStyleBackColor = True
        '
        'LnkPaybleAmount
        '
        Me.LnkPaybleAmount.AutoSize = True
        Me.LnkPaybleAmount.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LnkPaybleAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkPaybleAmount.LinkColor = System.Drawing.Color.Red
        Me.LnkPaybleAmount.Location = New System.Drawing.Point(763, 466)
        Me.LnkPaybleAmount.Name = "LnkPaybleAmount"
        Me.LnkPaybleAmount.Size = New System.Drawing.Size(45, 13)
        Me.LnkPaybleAmount.TabIndex = 1027
        Me.LnkPaybleAmount.TabStop = True
        Me.LnkPaybleAmount.Text = "Payble"
        Me.LnkPaybleAmount.Visible = False
        '
        'LnkPaidAmount
        '
        Me.LnkPaidAmount.AutoSize = True
        Me.LnkPaidAmount.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LnkPaidAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkPaidAmount.LinkColor = System.Drawing.Color.Red
        Me.LnkPaidAmount.Location = New System.Drawing.Point(856, 466)
        Me.LnkPaidAmount.Name = "LnkPaidAmount"
        Me.LnkPaidAmount.Size = New System.Drawing.Size(32, 13)
        Me.LnkPaidAmount.TabIndex = 1026
        Me.LnkPaidAmount.TabStop = True
        Me.LnkPaidAmount.Text = "Paid"
        Me.LnkPaidAmount.Visible = False
        '
        'LnkBalance
        '
        Me.LnkBalance.AutoSize = True
        Me.LnkBalance.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.LnkBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkBalance.LinkColor = System.Drawing.Color.Red
        Me.LnkBalance.Location = New System.Drawing.Point(934, 466)
        Me.LnkBalance.Name = "LnkBalance"
        Me.LnkBalance.Size = New System.Drawing.Size(53, 13)
        Me.LnkBalance.TabIndex = 1025
        Me.LnkBalance.TabStop = True
        Me.LnkBalance.Text = "Balance"
        Me.LnkBalance.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(214, 42)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 16)
        Me.Label1.TabIndex = 1030
        Me.Label1.Text = "Category"
        '
        'cboCategory
        '
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Items.AddRange(New Object() {"All", "Account Wise", "Station Wise", "Sales Man Wise"})
        Me.cboCategory.Location = New System.Drawing.Point(345, 39)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(290, 24)
        Me.cboCategory.TabIndex = 1029
        '
        'dtpToday
        '
        Me.dtpToday.CustomFormat = "dd-MMM-yy"
        Me.dtpToday.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToday.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToday.Location = New System.Drawing.Point(497, 41)
        Me.dtpToday.Name = "dtpToday"
        Me.dtpToday.Size = New System.Drawing.Size(128, 22)
        Me.dtpToday.TabIndex = 1039
        Me.dtpToday.Value = New Date(2013, 4, 1, 5, 0, 0, 0)
        '
        'dtpDate
        '
        Me.dtpDate.CustomFormat = "dd-MMM-yy"
        Me.dtpDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate.Location = New System.Drawing.Point(345, 41)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(128, 22)
        Me.dtpDate.TabIndex = 1040
        Me.dtpDate.Value = New Date(2013, 4, 1, 5, 0, 0, 0)
        '
        'cmdUpdate
        '
        Me.cmdUpdate.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdUpdate.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(916, 38)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(55, 55)
        Me.cmdUpdate.TabIndex = 1041
        Me.cmdUpdate.Text = "Update"
        Me.cmdUpdate.UseVisualStyleBackColor = False
        '
        'frmOutstanding
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.rdoPurchase)
        Me.Controls.Add(Me.rdoSales)
        Me.Controls.Add(Me.LnkPaybleAmount)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.LnkPaidAmount)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.LnkBalance)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.cboName)
        Me.Controls.Add(Me.GridLegder)
        Me.Controls.Add(Me.dtpToday)
        Me.Name = "frmOutstanding"
        Me.Text = "Outstanding"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GridLegder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents cboName As System.Windows.Forms.ComboBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents rdoPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSales As System.Windows.Forms.RadioButton
    Friend WithEvents LnkPaybleAmount As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkPaidAmount As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkBalance As System.Windows.Forms.LinkLabel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Public WithEvents dtpToday As System.Windows.Forms.DateTimePicker
    Public WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents GridLegder As System.Windows.Forms.DataGrid
End Class
