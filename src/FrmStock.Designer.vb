<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FrmStock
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
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.lblValue = New System.Windows.Forms.LinkLabel
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblItems = New System.Windows.Forms.LinkLabel
        Me.cmdGo = New System.Windows.Forms.Button
        Me.cboCompany = New System.Windows.Forms.ComboBox
        Me.lblCompany = New System.Windows.Forms.Label
        Me.gridView = New System.Windows.Forms.DataGrid
        Me.lblCategory = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.lblExpiry = New System.Windows.Forms.Label
        Me.dtpExpiry = New System.Windows.Forms.DateTimePicker
        Me.lblGodownName = New System.Windows.Forms.Label
        Me.cboGodownName = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboCalculationOn = New System.Windows.Forms.ComboBox
        Me.chkUpdate = New System.Windows.Forms.CheckBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpStockOn = New System.Windows.Forms.DateTimePicker
        Me.chkAllProduct = New System.Windows.Forms.CheckBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboGroup = New System.Windows.Forms.ComboBox
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(825, 63)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(60, 60)
        Me.cmdExit.TabIndex = 1006
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(759, 63)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(60, 60)
        Me.cmdPrint.TabIndex = 1006
        Me.cmdPrint.Text = "Go"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'lblValue
        '
        Me.lblValue.ActiveLinkColor = System.Drawing.Color.Yellow
        Me.lblValue.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblValue.DisabledLinkColor = System.Drawing.SystemColors.ButtonFace
        Me.lblValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblValue.LinkColor = System.Drawing.Color.Red
        Me.lblValue.Location = New System.Drawing.Point(832, 447)
        Me.lblValue.Name = "lblValue"
        Me.lblValue.Size = New System.Drawing.Size(71, 16)
        Me.lblValue.TabIndex = 1011
        Me.lblValue.TabStop = True
        Me.lblValue.Text = "Value"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Maroon
        Me.Label2.Location = New System.Drawing.Point(199, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(148, 25)
        Me.Label2.TabIndex = 1013
        Me.Label2.Text = "Stock Report"
        '
        'lblItems
        '
        Me.lblItems.ActiveLinkColor = System.Drawing.Color.Yellow
        Me.lblItems.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblItems.DisabledLinkColor = System.Drawing.SystemColors.ButtonFace
        Me.lblItems.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblItems.LinkColor = System.Drawing.Color.Red
        Me.lblItems.Location = New System.Drawing.Point(210, 447)
        Me.lblItems.Name = "lblItems"
        Me.lblItems.Size = New System.Drawing.Size(71, 16)
        Me.lblItems.TabIndex = 1021
        Me.lblItems.TabStop = True
        Me.lblItems.Text = "Items"
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.Color.FromArgb(128, 255, 255)
        Me.cmdGo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(891, 63)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(60, 60)
        Me.cmdGo.TabIndex = 1023
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = False
        Me.cmdGo.Visible = False
        '
        'cboCompany
        '
        Me.cboCompany.DropDownHeight = 200
        Me.cboCompany.DropDownWidth = 300
        Me.cboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompany.FormattingEnabled = True
        Me.cboCompany.IntegralHeight = False
        Me.cboCompany.Location = New System.Drawing.Point(593, 66)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(142, 24)
        Me.cboCompany.TabIndex = 1026
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCompany.Location = New System.Drawing.Point(480, 69)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(73, 16)
        Me.lblCompany.TabIndex = 1027
        Me.lblCompany.Text = "Company"
        '
        'gridView
        '
        Me.gridView.AlternatingBackColor = System.Drawing.SystemColors.AppWorkspace
        Me.gridView.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.gridView.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        Me.gridView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.gridView.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridView.CaptionForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.gridView.CaptionVisible = False
        Me.gridView.DataMember = ""
        Me.gridView.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridView.ForeColor = System.Drawing.SystemColors.Info
        Me.gridView.GridLineColor = System.Drawing.Color.White
        Me.gridView.HeaderBackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.gridView.HeaderFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridView.HeaderForeColor = System.Drawing.Color.LightGray
        Me.gridView.LinkColor = System.Drawing.SystemColors.GrayText
        Me.gridView.Location = New System.Drawing.Point(199, 205)
        Me.gridView.Name = "gridView"
        Me.gridView.ParentRowsBackColor = System.Drawing.SystemColors.AppWorkspace
        Me.gridView.ParentRowsForeColor = System.Drawing.SystemColors.Info
        Me.gridView.PreferredRowHeight = 30
        Me.gridView.RowHeaderWidth = 15
        Me.gridView.SelectionBackColor = System.Drawing.SystemColors.GrayText
        Me.gridView.Size = New System.Drawing.Size(752, 228)
        Me.gridView.TabIndex = 1004
        Me.gridView.Visible = False
        '
        'lblCategory
        '
        Me.lblCategory.AutoSize = True
        Me.lblCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCategory.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCategory.Location = New System.Drawing.Point(206, 69)
        Me.lblCategory.Name = "lblCategory"
        Me.lblCategory.Size = New System.Drawing.Size(71, 16)
        Me.lblCategory.TabIndex = 1051
        Me.lblCategory.Text = "Category"
        '
        'cboCategory
        '
        Me.cboCategory.DropDownWidth = 200
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Location = New System.Drawing.Point(319, 66)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(143, 24)
        Me.cboCategory.TabIndex = 1050
        Me.cboCategory.Text = "Batch Wise"
        '
        'lblExpiry
        '
        Me.lblExpiry.AutoSize = True
        Me.lblExpiry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpiry.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblExpiry.Location = New System.Drawing.Point(480, 129)
        Me.lblExpiry.Name = "lblExpiry"
        Me.lblExpiry.Size = New System.Drawing.Size(51, 16)
        Me.lblExpiry.TabIndex = 1049
        Me.lblExpiry.Text = "Exipry"
        Me.lblExpiry.Visible = False
        '
        'dtpExpiry
        '
        Me.dtpExpiry.CustomFormat = "dd-MMM-yy"
        Me.dtpExpiry.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpExpiry.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpExpiry.Location = New System.Drawing.Point(593, 126)
        Me.dtpExpiry.MaxDate = New Date(2045, 3, 31, 0, 0, 0, 0)
        Me.dtpExpiry.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtpExpiry.Name = "dtpExpiry"
        Me.dtpExpiry.Size = New System.Drawing.Size(142, 23)
        Me.dtpExpiry.TabIndex = 1048
        Me.dtpExpiry.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        Me.dtpExpiry.Visible = False
        '
        'lblGodownName
        '
        Me.lblGodownName.AutoSize = True
        Me.lblGodownName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGodownName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGodownName.Location = New System.Drawing.Point(480, 160)
        Me.lblGodownName.Name = "lblGodownName"
        Me.lblGodownName.Size = New System.Drawing.Size(109, 16)
        Me.lblGodownName.TabIndex = 1053
        Me.lblGodownName.Text = "Godown Name"
        Me.lblGodownName.Visible = False
        '
        'cboGodownName
        '
        Me.cboGodownName.DropDownHeight = 200
        Me.cboGodownName.DropDownWidth = 300
        Me.cboGodownName.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGodownName.FormattingEnabled = True
        Me.cboGodownName.IntegralHeight = False
        Me.cboGodownName.Location = New System.Drawing.Point(593, 156)
        Me.cboGodownName.Name = "cboGodownName"
        Me.cboGodownName.Size = New System.Drawing.Size(142, 24)
        Me.cboGodownName.TabIndex = 1052
        Me.cboGodownName.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(206, 99)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(106, 16)
        Me.Label1.TabIndex = 1055
        Me.Label1.Text = "Calculation on"
        '
        'cboCalculationOn
        '
        Me.cboCalculationOn.DropDownWidth = 200
        Me.cboCalculationOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCalculationOn.FormattingEnabled = True
        Me.cboCalculationOn.Items.AddRange(New Object() {"MRP", "Sales Rate", "Sales Rate + GST", "Net Rate", "Net Rate - GST", "Purchase Rate"})
        Me.cboCalculationOn.Location = New System.Drawing.Point(319, 96)
        Me.cboCalculationOn.Name = "cboCalculationOn"
        Me.cboCalculationOn.Size = New System.Drawing.Size(143, 24)
        Me.cboCalculationOn.TabIndex = 1054
        Me.cboCalculationOn.Text = "Net Rate - GST"
        '
        'chkUpdate
        '
        Me.chkUpdate.AutoSize = True
        Me.chkUpdate.Checked = True
        Me.chkUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpdate.ForeColor = System.Drawing.Color.Red
        Me.chkUpdate.Location = New System.Drawing.Point(759, 16)
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.Size = New System.Drawing.Size(104, 17)
        Me.chkUpdate.TabIndex = 1090
        Me.chkUpdate.Text = "Update Stock"
        Me.chkUpdate.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(207, 129)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(70, 16)
        Me.Label3.TabIndex = 1092
        Me.Label3.Text = "Stock On"
        '
        'dtpStockOn
        '
        Me.dtpStockOn.CustomFormat = "dd-MMM-yy"
        Me.dtpStockOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStockOn.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpStockOn.Location = New System.Drawing.Point(320, 125)
        Me.dtpStockOn.MaxDate = New Date(2045, 3, 31, 0, 0, 0, 0)
        Me.dtpStockOn.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtpStockOn.Name = "dtpStockOn"
        Me.dtpStockOn.Size = New System.Drawing.Size(142, 23)
        Me.dtpStockOn.TabIndex = 1091
        Me.dtpStockOn.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'chkAllProduct
        '
        Me.chkAllProduct.AutoSize = True
        Me.chkAllProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAllProduct.ForeColor = System.Drawing.Color.Red
        Me.chkAllProduct.Location = New System.Drawing.Point(759, 40)
        Me.chkAllProduct.Name = "chkAllProduct"
        Me.chkAllProduct.Size = New System.Drawing.Size(88, 17)
        Me.chkAllProduct.TabIndex = 1093
        Me.chkAllProduct.Text = "All Product"
        Me.chkAllProduct.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(480, 99)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(50, 16)
        Me.Label4.TabIndex = 1095
        Me.Label4.Text = "Group"
        '
        'cboGroup
        '
        Me.cboGroup.DropDownHeight = 200
        Me.cboGroup.DropDownWidth = 300
        Me.cboGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.IntegralHeight = False
        Me.cboGroup.Location = New System.Drawing.Point(593, 96)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(142, 24)
        Me.cboGroup.TabIndex = 1094
        '
        'FrmStock
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cboGroup)
        Me.Controls.Add(Me.chkAllProduct)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpStockOn)
        Me.Controls.Add(Me.chkUpdate)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboCalculationOn)
        Me.Controls.Add(Me.lblGodownName)
        Me.Controls.Add(Me.cboGodownName)
        Me.Controls.Add(Me.lblCategory)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.lblExpiry)
        Me.Controls.Add(Me.dtpExpiry)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.cboCompany)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.lblItems)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.gridView)
        Me.Controls.Add(Me.lblValue)
        Me.Name = "FrmStock"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Stock Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents lblValue As System.Windows.Forms.LinkLabel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblItems As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents gridView As System.Windows.Forms.DataGrid
    Friend WithEvents lblCategory As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents lblExpiry As System.Windows.Forms.Label
    Friend WithEvents lblGodownName As System.Windows.Forms.Label
    Friend WithEvents cboGodownName As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCalculationOn As System.Windows.Forms.ComboBox
    Friend WithEvents chkUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpStockOn As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkAllProduct As System.Windows.Forms.CheckBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents dtpExpiry As System.Windows.Forms.DateTimePicker
End Class
