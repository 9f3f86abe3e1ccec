<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGeneralMaster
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmGeneralMaster))
        Me.lblName = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtC2 = New System.Windows.Forms.TextBox
        Me.lblC2 = New System.Windows.Forms.Label
        Me.txtC1 = New System.Windows.Forms.TextBox
        Me.lblC1 = New System.Windows.Forms.Label
        Me.txtId = New System.Windows.Forms.TextBox
        Me.lblId = New System.Windows.Forms.Label
        Me.cboGroup = New System.Windows.Forms.ComboBox
        Me.lblGroup = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.lblHeader = New System.Windows.Forms.Label
        Me.cmdGrid = New System.Windows.Forms.Button
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cmdNew = New System.Windows.Forms.Button
        Me.cmdOut = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.gridView = New System.Windows.Forms.DataGrid
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.cmdClose = New System.Windows.Forms.Button
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblSearch = New System.Windows.Forms.Label
        Me.cboSearch = New System.Windows.Forms.ComboBox
        Me.PicControlRoom = New System.Windows.Forms.PictureBox
        Me.PicRefresh = New System.Windows.Forms.PictureBox
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.PicHelpline = New System.Windows.Forms.PictureBox
        Me.PicVideoHelpline = New System.Windows.Forms.PictureBox
        Me.cmdDeleteAllProduct = New System.Windows.Forms.Button
        Me.Panel1.SuspendLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicHelpline, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PicVideoHelpline, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblName.Location = New System.Drawing.Point(54, 122)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(49, 17)
        Me.lblName.TabIndex = 36
        Me.lblName.Text = "Name"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.txtC2)
        Me.Panel1.Controls.Add(Me.lblC2)
        Me.Panel1.Controls.Add(Me.txtC1)
        Me.Panel1.Controls.Add(Me.lblC1)
        Me.Panel1.Controls.Add(Me.txtId)
        Me.Panel1.Controls.Add(Me.lblId)
        Me.Panel1.Controls.Add(Me.cboGroup)
        Me.Panel1.Controls.Add(Me.lblGroup)
        Me.Panel1.Controls.Add(Me.txtName)
        Me.Panel1.Controls.Add(Me.lblName)
        Me.Panel1.Location = New System.Drawing.Point(150, 88)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(505, 245)
        Me.Panel1.TabIndex = 47
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Red
        Me.Label2.Location = New System.Drawing.Point(152, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(14, 16)
        Me.Label2.TabIndex = 1214
        Me.Label2.Text = "*"
        '
        'txtC2
        '
        Me.txtC2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC2.Location = New System.Drawing.Point(169, 203)
        Me.txtC2.Name = "txtC2"
        Me.txtC2.ReadOnly = True
        Me.txtC2.Size = New System.Drawing.Size(271, 24)
        Me.txtC2.TabIndex = 121
        Me.txtC2.TabStop = False
        Me.txtC2.Visible = False
        '
        'lblC2
        '
        Me.lblC2.AutoSize = True
        Me.lblC2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblC2.Location = New System.Drawing.Point(54, 204)
        Me.lblC2.Name = "lblC2"
        Me.lblC2.Size = New System.Drawing.Size(27, 17)
        Me.lblC2.TabIndex = 120
        Me.lblC2.Text = "C2"
        Me.lblC2.Visible = False
        '
        'txtC1
        '
        Me.txtC1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtC1.Location = New System.Drawing.Point(169, 162)
        Me.txtC1.Name = "txtC1"
        Me.txtC1.ReadOnly = True
        Me.txtC1.Size = New System.Drawing.Size(271, 24)
        Me.txtC1.TabIndex = 119
        Me.txtC1.TabStop = False
        Me.txtC1.Visible = False
        '
        'lblC1
        '
        Me.lblC1.AutoSize = True
        Me.lblC1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblC1.Location = New System.Drawing.Point(54, 163)
        Me.lblC1.Name = "lblC1"
        Me.lblC1.Size = New System.Drawing.Size(27, 17)
        Me.lblC1.TabIndex = 118
        Me.lblC1.Text = "C1"
        Me.lblC1.Visible = False
        '
        'txtId
        '
        Me.txtId.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtId.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtId.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId.Location = New System.Drawing.Point(169, 31)
        Me.txtId.Name = "txtId"
        Me.txtId.ReadOnly = True
        Me.txtId.Size = New System.Drawing.Size(227, 17)
        Me.txtId.TabIndex = 117
        Me.txtId.TabStop = False
        '
        'lblId
        '
        Me.lblId.AutoSize = True
        Me.lblId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblId.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblId.Location = New System.Drawing.Point(54, 32)
        Me.lblId.Name = "lblId"
        Me.lblId.Size = New System.Drawing.Size(21, 16)
        Me.lblId.TabIndex = 116
        Me.lblId.Text = "Id"
        '
        'cboGroup
        '
        Me.cboGroup.BackColor = System.Drawing.Color.WhiteSmoke
        Me.cboGroup.DropDownHeight = 200
        Me.cboGroup.Enabled = False
        Me.cboGroup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboGroup.FormattingEnabled = True
        Me.cboGroup.IntegralHeight = False
        Me.cboGroup.Location = New System.Drawing.Point(169, 74)
        Me.cboGroup.Name = "cboGroup"
        Me.cboGroup.Size = New System.Drawing.Size(271, 26)
        Me.cboGroup.TabIndex = 3
        Me.cboGroup.TabStop = False
        '
        'lblGroup
        '
        Me.lblGroup.AutoSize = True
        Me.lblGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroup.Location = New System.Drawing.Point(54, 75)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(53, 17)
        Me.lblGroup.TabIndex = 34
        Me.lblGroup.Text = "Group"
        '
        'txtName
        '
        Me.txtName.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(169, 121)
        Me.txtName.Name = "txtName"
        Me.txtName.ReadOnly = True
        Me.txtName.Size = New System.Drawing.Size(271, 24)
        Me.txtName.TabIndex = 100
        Me.txtName.TabStop = False
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Maroon
        Me.lblHeader.Location = New System.Drawing.Point(157, 18)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(175, 26)
        Me.lblHeader.TabIndex = 33
        Me.lblHeader.Text = "General Master"
        '
        'cmdGrid
        '
        Me.cmdGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGrid.Location = New System.Drawing.Point(450, 339)
        Me.cmdGrid.Name = "cmdGrid"
        Me.cmdGrid.Size = New System.Drawing.Size(46, 29)
        Me.cmdGrid.TabIndex = 92
        Me.cmdGrid.Text = "&Grid"
        Me.cmdGrid.UseVisualStyleBackColor = True
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(327, 339)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(58, 29)
        Me.cmdDelete.TabIndex = 91
        Me.cmdDelete.Text = "&Delete"
        Me.cmdDelete.UseVisualStyleBackColor = True
        '
        'cmdSave
        '
        Me.cmdSave.Enabled = False
        Me.cmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSave.Location = New System.Drawing.Point(390, 339)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(54, 29)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(262, 339)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(59, 29)
        Me.cmdUpdate.TabIndex = 89
        Me.cmdUpdate.Text = "&Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(207, 339)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(50, 29)
        Me.cmdNew.TabIndex = 1
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdOut
        '
        Me.cmdOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut.Location = New System.Drawing.Point(498, 339)
        Me.cmdOut.Name = "cmdOut"
        Me.cmdOut.Size = New System.Drawing.Size(42, 29)
        Me.cmdOut.TabIndex = 531
        Me.cmdOut.Text = "&Out"
        Me.cmdOut.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(546, 339)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(36, 29)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'gridView
        '
        Me.gridView.BackColor = System.Drawing.SystemColors.Control
        Me.gridView.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridView.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridView.CaptionVisible = False
        Me.gridView.DataMember = ""
        Me.gridView.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridView.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridView.Location = New System.Drawing.Point(150, 79)
        Me.gridView.Name = "gridView"
        Me.gridView.PreferredRowHeight = 30
        Me.gridView.ReadOnly = True
        Me.gridView.RowHeadersVisible = False
        Me.gridView.RowHeaderWidth = 15
        Me.gridView.Size = New System.Drawing.Size(621, 449)
        Me.gridView.TabIndex = 522
        Me.gridView.Visible = False
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(207, 411)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(375, 16)
        Me.lblMsg.TabIndex = 612
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdClose
        '
        Me.cmdClose.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdClose.Location = New System.Drawing.Point(390, 534)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(131, 35)
        Me.cmdClose.TabIndex = 611
        Me.cmdClose.Text = "&Close"
        Me.cmdClose.UseVisualStyleBackColor = True
        Me.cmdClose.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(990, 6)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(2, 10)
        Me.Panel3.TabIndex = 613
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Red
        Me.lblSearch.Location = New System.Drawing.Point(590, 52)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(57, 16)
        Me.lblSearch.TabIndex = 615
        Me.lblSearch.Text = "Search"
        '
        'cboSearch
        '
        Me.cboSearch.DropDownHeight = 220
        Me.cboSearch.DropDownWidth = 300
        Me.cboSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.IntegralHeight = False
        Me.cboSearch.Location = New System.Drawing.Point(653, 47)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(314, 26)
        Me.cboSearch.TabIndex = 614
        Me.cboSearch.TabStop = False
        '
        'PicControlRoom
        '
        Me.PicControlRoom.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PicControlRoom.Location = New System.Drawing.Point(909, 6)
        Me.PicControlRoom.Name = "PicControlRoom"
        Me.PicControlRoom.Size = New System.Drawing.Size(36, 25)
        Me.PicControlRoom.TabIndex = 616
        Me.PicControlRoom.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicControlRoom, "Control Room")
        '
        'PicRefresh
        '
        Me.PicRefresh.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.PicRefresh.Location = New System.Drawing.Point(951, 6)
        Me.PicRefresh.Name = "PicRefresh"
        Me.PicRefresh.Size = New System.Drawing.Size(36, 25)
        Me.PicRefresh.TabIndex = 1209
        Me.PicRefresh.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicRefresh, "Refresh")
        '
        'PicHelpline
        '
        Me.PicHelpline.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PicHelpline.Location = New System.Drawing.Point(866, 6)
        Me.PicHelpline.Name = "PicHelpline"
        Me.PicHelpline.Size = New System.Drawing.Size(36, 25)
        Me.PicHelpline.TabIndex = 1210
        Me.PicHelpline.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicHelpline, "Helpline")
        '
        'PicVideoHelpline
        '
        Me.PicVideoHelpline.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.PicVideoHelpline.Location = New System.Drawing.Point(824, 6)
        Me.PicVideoHelpline.Name = "PicVideoHelpline"
        Me.PicVideoHelpline.Size = New System.Drawing.Size(36, 25)
        Me.PicVideoHelpline.TabIndex = 1211
        Me.PicVideoHelpline.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicVideoHelpline, "Video Helpline")
        '
        'cmdDeleteAllProduct
        '
        Me.cmdDeleteAllProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDeleteAllProduct.Location = New System.Drawing.Point(336, 476)
        Me.cmdDeleteAllProduct.Name = "cmdDeleteAllProduct"
        Me.cmdDeleteAllProduct.Size = New System.Drawing.Size(129, 29)
        Me.cmdDeleteAllProduct.TabIndex = 1212
        Me.cmdDeleteAllProduct.Text = "Delete All Product"
        Me.cmdDeleteAllProduct.UseVisualStyleBackColor = True
        Me.cmdDeleteAllProduct.Visible = False
        '
        'frmGeneralMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.PicVideoHelpline)
        Me.Controls.Add(Me.PicHelpline)
        Me.Controls.Add(Me.PicRefresh)
        Me.Controls.Add(Me.PicControlRoom)
        Me.Controls.Add(Me.gridView)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.cboSearch)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.cmdOut)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.cmdClose)
        Me.Controls.Add(Me.cmdGrid)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.cmdSave)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.cmdDeleteAllProduct)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmGeneralMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "General Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicHelpline, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicVideoHelpline, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents cmdGrid As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents gridView As System.Windows.Forms.DataGrid
    Friend WithEvents cmdOut As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents txtId As System.Windows.Forms.TextBox
    Friend WithEvents lblId As System.Windows.Forms.Label
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents cboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents PicControlRoom As System.Windows.Forms.PictureBox
    Friend WithEvents PicRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents PicHelpline As System.Windows.Forms.PictureBox
    Friend WithEvents PicVideoHelpline As System.Windows.Forms.PictureBox
    Friend WithEvents txtC2 As System.Windows.Forms.TextBox
    Friend WithEvents lblC2 As System.Windows.Forms.Label
    Friend WithEvents txtC1 As System.Windows.Forms.TextBox
    Friend WithEvents lblC1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdDeleteAllProduct As System.Windows.Forms.Button
End Class
