<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCompanyWiseReports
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

    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdExit = New System.Windows.Forms.Button
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdGo = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cboCompany = New System.Windows.Forms.ComboBox
        Me.lblCompany = New System.Windows.Forms.Label
        Me.cmdPrintPriceList = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker
        Me.dtpDate1 = New System.Windows.Forms.DateTimePicker
        Me.gridDetails = New System.Windows.Forms.DataGrid
        Me.lblItems = New System.Windows.Forms.Label
        Me.lblQty = New System.Windows.Forms.Label
        Me.lblFree = New System.Windows.Forms.Label
        Me.lblAmount = New System.Windows.Forms.Label
        Me.rdoPurchase = New System.Windows.Forms.RadioButton
        Me.rdoSales = New System.Windows.Forms.RadioButton
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboAccountName = New System.Windows.Forms.ComboBox
        Me.lblStation = New System.Windows.Forms.Label
        Me.cboStation = New System.Windows.Forms.ComboBox
        Me.chkGST = New System.Windows.Forms.CheckBox
        Me.rdoGroupWise = New System.Windows.Forms.RadioButton
        Me.rdoCompanyWise = New System.Windows.Forms.RadioButton
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        CType(Me.gridDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(925, 75)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(56, 33)
        Me.cmdExit.TabIndex = 1006
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(149, 21)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(258, 25)
        Me.Label2.TabIndex = 1013
        Me.Label2.Text = "Company Wise Reports"
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdGo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(813, 75)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(44, 33)
        Me.cmdGo.TabIndex = 1023
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(863, 75)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(56, 33)
        Me.cmdPrint.TabIndex = 1024
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cboCompany
        '
        Me.cboCompany.DropDownHeight = 385
        Me.cboCompany.DropDownWidth = 230
        Me.cboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompany.FormattingEnabled = True
        Me.cboCompany.IntegralHeight = False
        Me.cboCompany.Location = New System.Drawing.Point(576, 78)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(231, 24)
        Me.cboCompany.TabIndex = 1026
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCompany.Location = New System.Drawing.Point(452, 83)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(118, 16)
        Me.lblCompany.TabIndex = 1027
        Me.lblCompany.Text = "Company Name"
        '
        'cmdPrintPriceList
        '
        Me.cmdPrintPriceList.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdPrintPriceList.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPrintPriceList.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrintPriceList.Location = New System.Drawing.Point(925, 75)
        Me.cmdPrintPriceList.Name = "cmdPrintPriceList"
        Me.cmdPrintPriceList.Size = New System.Drawing.Size(56, 33)
        Me.cmdPrintPriceList.TabIndex = 1029
        Me.cmdPrintPriceList.Text = "&Print PL"
        Me.cmdPrintPriceList.UseVisualStyleBackColor = False
        Me.cmdPrintPriceList.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(163, 82)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(54, 16)
        Me.Label5.TabIndex = 1032
        Me.Label5.Text = "Period"
        '
        'dtpDate2
        '
        Me.dtpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate2.Location = New System.Drawing.Point(341, 79)
        Me.dtpDate2.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.dtpDate2.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtpDate2.Name = "dtpDate2"
        Me.dtpDate2.Size = New System.Drawing.Size(105, 23)
        Me.dtpDate2.TabIndex = 1031
        Me.dtpDate2.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'dtpDate1
        '
        Me.dtpDate1.CustomFormat = "dd-MMM-yy"
        Me.dtpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate1.Location = New System.Drawing.Point(235, 79)
        Me.dtpDate1.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.dtpDate1.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtpDate1.Name = "dtpDate1"
        Me.dtpDate1.Size = New System.Drawing.Size(100, 23)
        Me.dtpDate1.TabIndex = 1030
        Me.dtpDate1.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'gridDetails
        '
        Me.gridDetails.AlternatingBackColor = System.Drawing.SystemColors.AppWorkspace
        Me.gridDetails.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.gridDetails.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        Me.gridDetails.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gridDetails.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridDetails.CaptionForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.gridDetails.CaptionVisible = False
        Me.gridDetails.DataMember = ""
        Me.gridDetails.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridDetails.ForeColor = System.Drawing.SystemColors.Info
        Me.gridDetails.GridLineColor = System.Drawing.Color.White
        Me.gridDetails.HeaderBackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.gridDetails.HeaderFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridDetails.HeaderForeColor = System.Drawing.Color.LightGray
        Me.gridDetails.LinkColor = System.Drawing.SystemColors.GrayText
        Me.gridDetails.Location = New System.Drawing.Point(154, 167)
        Me.gridDetails.Name = "gridDetails"
        Me.gridDetails.ParentRowsBackColor = System.Drawing.SystemColors.AppWorkspace
        Me.gridDetails.ParentRowsForeColor = System.Drawing.SystemColors.Info
        Me.gridDetails.PreferredRowHeight = 30
        Me.gridDetails.RowHeaderWidth = 15
        Me.gridDetails.SelectionBackColor = System.Drawing.SystemColors.GrayText
        Me.gridDetails.Size = New System.Drawing.Size(834, 349)
        Me.gridDetails.TabIndex = 1004
        Me.gridDetails.Visible = False
        '
        'lblItems
        '
        Me.lblItems.AutoSize = True
        Me.lblItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItems.ForeColor = System.Drawing.Color.Red
        Me.lblItems.Location = New System.Drawing.Point(163, 528)
        Me.lblItems.Name = "lblItems"
        Me.lblItems.Size = New System.Drawing.Size(37, 13)
        Me.lblItems.TabIndex = 1033
        Me.lblItems.Text = "Items"
        '
        'lblQty
        '
        Me.lblQty.AutoSize = True
        Me.lblQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblQty.ForeColor = System.Drawing.Color.Red
        Me.lblQty.Location = New System.Drawing.Point(793, 528)
        Me.lblQty.Name = "lblQty"
        Me.lblQty.Size = New System.Drawing.Size(26, 13)
        Me.lblQty.TabIndex = 1034
        Me.lblQty.Text = "Qty"
        '
        'lblFree
        '
        Me.lblFree.AutoSize = True
        Me.lblFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFree.ForeColor = System.Drawing.Color.Red
        Me.lblFree.Location = New System.Drawing.Point(843, 528)
        Me.lblFree.Name = "lblFree"
        Me.lblFree.Size = New System.Drawing.Size(32, 13)
        Me.lblFree.TabIndex = 1035
        Me.lblFree.Text = "Free"
        '
        'lblAmount
        '
        Me.lblAmount.AutoSize = True
        Me.lblAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAmount.ForeColor = System.Drawing.Color.Red
        Me.lblAmount.Location = New System.Drawing.Point(901, 528)
        Me.lblAmount.Name = "lblAmount"
        Me.lblAmount.Size = New System.Drawing.Size(49, 13)
        Me.lblAmount.TabIndex = 1036
        Me.lblAmount.Text = "Amount"
        '
        'rdoPurchase
        '
        Me.rdoPurchase.AutoSize = True
        Me.rdoPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPurchase.ForeColor = System.Drawing.Color.Red
        Me.rdoPurchase.Location = New System.Drawing.Point(118, 16)
        Me.rdoPurchase.Name = "rdoPurchase"
        Me.rdoPurchase.Size = New System.Drawing.Size(91, 20)
        Me.rdoPurchase.TabIndex = 1038
        Me.rdoPurchase.Text = "Purchase"
        Me.rdoPurchase.UseVisualStyleBackColor = True
        '
        'rdoSales
        '
        Me.rdoSales.AutoSize = True
        Me.rdoSales.Checked = True
        Me.rdoSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSales.ForeColor = System.Drawing.Color.Red
        Me.rdoSales.Location = New System.Drawing.Point(21, 16)
        Me.rdoSales.Name = "rdoSales"
        Me.rdoSales.Size = New System.Drawing.Size(70, 20)
        Me.rdoSales.TabIndex = 1037
        Me.rdoSales.TabStop = True
        Me.rdoSales.Text = "Sales "
        Me.rdoSales.UseVisualStyleBackColor = True
        '
        'cboType
        '
        Me.cboType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Type-1", "Type-2", "Type-3", "Type-4", "Type-5"})
        Me.cboType.Location = New System.Drawing.Point(701, 26)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(106, 24)
        Me.cboType.TabIndex = 1039
        Me.cboType.Text = "Type-1"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(452, 113)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(108, 16)
        Me.Label1.TabIndex = 1041
        Me.Label1.Text = "Account Name"
        '
        'cboAccountName
        '
        Me.cboAccountName.DropDownHeight = 385
        Me.cboAccountName.DropDownWidth = 230
        Me.cboAccountName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboAccountName.FormattingEnabled = True
        Me.cboAccountName.IntegralHeight = False
        Me.cboAccountName.Location = New System.Drawing.Point(576, 108)
        Me.cboAccountName.Name = "cboAccountName"
        Me.cboAccountName.Size = New System.Drawing.Size(231, 24)
        Me.cboAccountName.TabIndex = 1040
        '
        'lblStation
        '
        Me.lblStation.AutoSize = True
        Me.lblStation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStation.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblStation.Location = New System.Drawing.Point(452, 142)
        Me.lblStation.Name = "lblStation"
        Me.lblStation.Size = New System.Drawing.Size(56, 16)
        Me.lblStation.TabIndex = 1043
        Me.lblStation.Text = "Station"
        '
        'cboStation
        '
        Me.cboStation.DropDownHeight = 385
        Me.cboStation.DropDownWidth = 230
        Me.cboStation.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStation.FormattingEnabled = True
        Me.cboStation.IntegralHeight = False
        Me.cboStation.Location = New System.Drawing.Point(576, 137)
        Me.cboStation.Name = "cboStation"
        Me.cboStation.Size = New System.Drawing.Size(231, 24)
        Me.cboStation.TabIndex = 1042
        '
        'chkGST
        '
        Me.chkGST.AutoSize = True
        Me.chkGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST.ForeColor = System.Drawing.Color.Red
        Me.chkGST.Location = New System.Drawing.Point(813, 29)
        Me.chkGST.Name = "chkGST"
        Me.chkGST.Size = New System.Drawing.Size(59, 21)
        Me.chkGST.TabIndex = 1044
        Me.chkGST.Text = "GST"
        Me.chkGST.UseVisualStyleBackColor = True
        '
        'rdoGroupWise
        '
        Me.rdoGroupWise.AutoSize = True
        Me.rdoGroupWise.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoGroupWise.ForeColor = System.Drawing.Color.FromArgb(0, 64, 0)
        Me.rdoGroupWise.Location = New System.Drawing.Point(340, 137)
        Me.rdoGroupWise.Name = "rdoGroupWise"
        Me.rdoGroupWise.Size = New System.Drawing.Size(107, 20)
        Me.rdoGroupWise.TabIndex = 1046
        Me.rdoGroupWise.Text = "Group Wise"
        Me.rdoGroupWise.UseVisualStyleBackColor = True
        '
        'rdoCompanyWise
        '
        Me.rdoCompanyWise.AutoSize = True
        Me.rdoCompanyWise.Checked = True
        Me.rdoCompanyWise.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoCompanyWise.ForeColor = System.Drawing.Color.FromArgb(0, 64, 0)
        Me.rdoCompanyWise.Location = New System.Drawing.Point(166, 137)
        Me.rdoCompanyWise.Name = "rdoCompanyWise"
        Me.rdoCompanyWise.Size = New System.Drawing.Size(130, 20)
        Me.rdoCompanyWise.TabIndex = 1045
        Me.rdoCompanyWise.TabStop = True
        Me.rdoCompanyWise.Text = "Company Wise"
        Me.rdoCompanyWise.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.rdoPurchase)
        Me.GroupBox1.Controls.Add(Me.rdoSales)
        Me.GroupBox1.Location = New System.Drawing.Point(455, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(227, 47)
        Me.GroupBox1.TabIndex = 1047
        Me.GroupBox1.TabStop = False
        '
        'frmCompanyWiseReports
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.rdoGroupWise)
        Me.Controls.Add(Me.rdoCompanyWise)
        Me.Controls.Add(Me.chkGST)
        Me.Controls.Add(Me.lblStation)
        Me.Controls.Add(Me.cboStation)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboAccountName)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.lblAmount)
        Me.Controls.Add(Me.lblFree)
        Me.Controls.Add(Me.lblQty)
        Me.Controls.Add(Me.lblItems)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.dtpDate1)
        Me.Controls.Add(Me.cmdPrintPriceList)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.cboCompany)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.gridDetails)
        Me.Controls.Add(Me.cmdPrint)
        Me.Name = "frmCompanyWiseReports"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Company Wise Reports"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents cmdPrintPriceList As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblItems As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblFree As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents rdoPurchase As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSales As System.Windows.Forms.RadioButton
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboAccountName As System.Windows.Forms.ComboBox
    Friend WithEvents lblStation As System.Windows.Forms.Label
    Friend WithEvents cboStation As System.Windows.Forms.ComboBox
    Friend WithEvents chkGST As System.Windows.Forms.CheckBox
    Friend WithEvents rdoGroupWise As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCompanyWise As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents gridDetails As System.Windows.Forms.DataGrid
End Class
