<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmVATMaster
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    'NOTE: The following procedure is required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmVATMaster))
        Me.lblPlanName = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.chkShow = New System.Windows.Forms.CheckBox
        Me.cboCol = New System.Windows.Forms.ComboBox
        Me.lblCol = New System.Windows.Forms.Label
        Me.chkFreeQty = New System.Windows.Forms.CheckBox
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.txtPrintMark = New System.Windows.Forms.TextBox
        Me.lblPrintMark = New System.Windows.Forms.Label
        Me.txtPer = New System.Windows.Forms.TextBox
        Me.lblPer = New System.Windows.Forms.Label
        Me.cboVATOn = New System.Windows.Forms.ComboBox
        Me.lblVATOn = New System.Windows.Forms.Label
        Me.txtId = New System.Windows.Forms.TextBox
        Me.lblId = New System.Windows.Forms.Label
        Me.cboFor = New System.Windows.Forms.ComboBox
        Me.lblFor = New System.Windows.Forms.Label
        Me.txtPlanName = New System.Windows.Forms.TextBox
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
        Me.Panel1.SuspendLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblPlanName
        '
        Me.lblPlanName.AutoSize = True
        Me.lblPlanName.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlanName.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPlanName.Location = New System.Drawing.Point(35, 75)
        Me.lblPlanName.Name = "lblPlanName"
        Me.lblPlanName.Size = New System.Drawing.Size(86, 17)
        Me.lblPlanName.TabIndex = 36
        Me.lblPlanName.Text = "Plan Name"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkShow)
        Me.Panel1.Controls.Add(Me.cboCol)
        Me.Panel1.Controls.Add(Me.lblCol)
        Me.Panel1.Controls.Add(Me.chkFreeQty)
        Me.Panel1.Controls.Add(Me.txtDescription)
        Me.Panel1.Controls.Add(Me.lblDescription)
        Me.Panel1.Controls.Add(Me.txtPrintMark)
        Me.Panel1.Controls.Add(Me.lblPrintMark)
        Me.Panel1.Controls.Add(Me.txtPer)
        Me.Panel1.Controls.Add(Me.lblPer)
        Me.Panel1.Controls.Add(Me.cboVATOn)
        Me.Panel1.Controls.Add(Me.lblVATOn)
        Me.Panel1.Controls.Add(Me.txtId)
        Me.Panel1.Controls.Add(Me.lblId)
        Me.Panel1.Controls.Add(Me.cboFor)
        Me.Panel1.Controls.Add(Me.lblFor)
        Me.Panel1.Controls.Add(Me.txtPlanName)
        Me.Panel1.Controls.Add(Me.lblPlanName)
        Me.Panel1.Location = New System.Drawing.Point(173, 62)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(648, 247)
        Me.Panel1.TabIndex = 47
        '
        'chkShow
        '
        Me.chkShow.AutoSize = True
        Me.chkShow.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShow.ForeColor = System.Drawing.Color.Red
        Me.chkShow.Location = New System.Drawing.Point(322, 195)
        Me.chkShow.Name = "chkShow"
        Me.chkShow.Size = New System.Drawing.Size(64, 20)
        Me.chkShow.TabIndex = 129
        Me.chkShow.Text = "Show"
        Me.chkShow.UseVisualStyleBackColor = True
        '
        'cboCol
        '
        Me.cboCol.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboCol.DropDownHeight = 200
        Me.cboCol.Enabled = False
        Me.cboCol.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCol.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCol.FormattingEnabled = True
        Me.cboCol.IntegralHeight = False
        Me.cboCol.Items.AddRange(New Object() {"1", "2", "3", "4", "5"})
        Me.cboCol.Location = New System.Drawing.Point(158, 195)
        Me.cboCol.Name = "cboCol"
        Me.cboCol.Size = New System.Drawing.Size(117, 26)
        Me.cboCol.TabIndex = 127
        Me.cboCol.TabStop = False
        '
        'lblCol
        '
        Me.lblCol.AutoSize = True
        Me.lblCol.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCol.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCol.Location = New System.Drawing.Point(35, 195)
        Me.lblCol.Name = "lblCol"
        Me.lblCol.Size = New System.Drawing.Size(91, 17)
        Me.lblCol.TabIndex = 128
        Me.lblCol.Text = "Column No."
        '
        'chkFreeQty
        '
        Me.chkFreeQty.AutoSize = True
        Me.chkFreeQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFreeQty.ForeColor = System.Drawing.Color.Red
        Me.chkFreeQty.Location = New System.Drawing.Point(322, 75)
        Me.chkFreeQty.Name = "chkFreeQty"
        Me.chkFreeQty.Size = New System.Drawing.Size(109, 20)
        Me.chkFreeQty.TabIndex = 126
        Me.chkFreeQty.Text = "On Free Qty"
        Me.chkFreeQty.UseVisualStyleBackColor = True
        '
        'txtDescription
        '
        Me.txtDescription.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(158, 165)
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ReadOnly = True
        Me.txtDescription.Size = New System.Drawing.Size(373, 24)
        Me.txtDescription.TabIndex = 125
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblDescription.Location = New System.Drawing.Point(35, 165)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(90, 17)
        Me.lblDescription.TabIndex = 124
        Me.lblDescription.Text = "Description"
        '
        'txtPrintMark
        '
        Me.txtPrintMark.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPrintMark.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPrintMark.Location = New System.Drawing.Point(414, 135)
        Me.txtPrintMark.Name = "txtPrintMark"
        Me.txtPrintMark.ReadOnly = True
        Me.txtPrintMark.Size = New System.Drawing.Size(117, 24)
        Me.txtPrintMark.TabIndex = 123
        '
        'lblPrintMark
        '
        Me.lblPrintMark.AutoSize = True
        Me.lblPrintMark.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPrintMark.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPrintMark.Location = New System.Drawing.Point(319, 135)
        Me.lblPrintMark.Name = "lblPrintMark"
        Me.lblPrintMark.Size = New System.Drawing.Size(82, 17)
        Me.lblPrintMark.TabIndex = 122
        Me.lblPrintMark.Text = "Print Mark"
        '
        'txtPer
        '
        Me.txtPer.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPer.Location = New System.Drawing.Point(158, 135)
        Me.txtPer.Name = "txtPer"
        Me.txtPer.ReadOnly = True
        Me.txtPer.Size = New System.Drawing.Size(117, 24)
        Me.txtPer.TabIndex = 121
        '
        'lblPer
        '
        Me.lblPer.AutoSize = True
        Me.lblPer.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPer.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblPer.Location = New System.Drawing.Point(35, 135)
        Me.lblPer.Name = "lblPer"
        Me.lblPer.Size = New System.Drawing.Size(91, 17)
        Me.lblPer.TabIndex = 120
        Me.lblPer.Text = "Percentage"
        '
        'cboVATOn
        '
        Me.cboVATOn.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboVATOn.DropDownHeight = 200
        Me.cboVATOn.DropDownWidth = 200
        Me.cboVATOn.Enabled = False
        Me.cboVATOn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboVATOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboVATOn.FormattingEnabled = True
        Me.cboVATOn.IntegralHeight = False
        Me.cboVATOn.Items.AddRange(New Object() {"Rate", "MRP", "MRP Inclusive"})
        Me.cboVATOn.Location = New System.Drawing.Point(158, 105)
        Me.cboVATOn.Name = "cboVATOn"
        Me.cboVATOn.Size = New System.Drawing.Size(117, 26)
        Me.cboVATOn.TabIndex = 118
        Me.cboVATOn.TabStop = False
        '
        'lblVATOn
        '
        Me.lblVATOn.AutoSize = True
        Me.lblVATOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblVATOn.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblVATOn.Location = New System.Drawing.Point(35, 105)
        Me.lblVATOn.Name = "lblVATOn"
        Me.lblVATOn.Size = New System.Drawing.Size(114, 17)
        Me.lblVATOn.TabIndex = 119
        Me.lblVATOn.Text = "Calculation On"
        '
        'txtId
        '
        Me.txtId.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtId.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtId.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtId.Location = New System.Drawing.Point(158, 15)
        Me.txtId.Name = "txtId"
        Me.txtId.ReadOnly = True
        Me.txtId.Size = New System.Drawing.Size(117, 17)
        Me.txtId.TabIndex = 117
        Me.txtId.TabStop = False
        '
        'lblId
        '
        Me.lblId.AutoSize = True
        Me.lblId.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblId.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblId.Location = New System.Drawing.Point(35, 15)
        Me.lblId.Name = "lblId"
        Me.lblId.Size = New System.Drawing.Size(21, 16)
        Me.lblId.TabIndex = 116
        Me.lblId.Text = "Id"
        '
        'cboFor
        '
        Me.cboFor.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboFor.DropDownHeight = 200
        Me.cboFor.Enabled = False
        Me.cboFor.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboFor.FormattingEnabled = True
        Me.cboFor.IntegralHeight = False
        Me.cboFor.Items.AddRange(New Object() {"Sales", "Purchase"})
        Me.cboFor.Location = New System.Drawing.Point(158, 45)
        Me.cboFor.Name = "cboFor"
        Me.cboFor.Size = New System.Drawing.Size(117, 26)
        Me.cboFor.TabIndex = 3
        Me.cboFor.TabStop = False
        '
        'lblFor
        '
        Me.lblFor.AutoSize = True
        Me.lblFor.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFor.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblFor.Location = New System.Drawing.Point(35, 45)
        Me.lblFor.Name = "lblFor"
        Me.lblFor.Size = New System.Drawing.Size(32, 17)
        Me.lblFor.TabIndex = 34
        Me.lblFor.Text = "For"
        '
        'txtPlanName
        '
        Me.txtPlanName.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPlanName.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPlanName.Location = New System.Drawing.Point(158, 75)
        Me.txtPlanName.Name = "txtPlanName"
        Me.txtPlanName.ReadOnly = True
        Me.txtPlanName.Size = New System.Drawing.Size(117, 24)
        Me.txtPlanName.TabIndex = 100
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Maroon
        Me.lblHeader.Location = New System.Drawing.Point(157, 18)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(136, 26)
        Me.lblHeader.TabIndex = 33
        Me.lblHeader.Text = "VAT Master"
        '
        'cmdGrid
        '
        Me.cmdGrid.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGrid.Location = New System.Drawing.Point(587, 653)
        Me.cmdGrid.Name = "cmdGrid"
        Me.cmdGrid.Size = New System.Drawing.Size(46, 29)
        Me.cmdGrid.TabIndex = 92
        Me.cmdGrid.Text = "&Grid"
        Me.cmdGrid.UseVisualStyleBackColor = True
        Me.cmdGrid.Visible = False
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.Location = New System.Drawing.Point(433, 315)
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
        Me.cmdSave.Location = New System.Drawing.Point(496, 315)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(54, 29)
        Me.cmdSave.TabIndex = 4
        Me.cmdSave.Text = "&Save"
        Me.cmdSave.UseVisualStyleBackColor = True
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(368, 315)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(59, 29)
        Me.cmdUpdate.TabIndex = 89
        Me.cmdUpdate.Text = "&Update"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cmdNew
        '
        Me.cmdNew.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdNew.Location = New System.Drawing.Point(313, 315)
        Me.cmdNew.Name = "cmdNew"
        Me.cmdNew.Size = New System.Drawing.Size(50, 29)
        Me.cmdNew.TabIndex = 1
        Me.cmdNew.Text = "&New"
        Me.cmdNew.UseVisualStyleBackColor = True
        '
        'cmdOut
        '
        Me.cmdOut.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdOut.Location = New System.Drawing.Point(556, 315)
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
        Me.cmdExit.Location = New System.Drawing.Point(604, 315)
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
        Me.gridView.Location = New System.Drawing.Point(173, 395)
        Me.gridView.Name = "gridView"
        Me.gridView.PreferredRowHeight = 30
        Me.gridView.ReadOnly = True
        Me.gridView.RowHeadersVisible = False
        Me.gridView.RowHeaderWidth = 15
        Me.gridView.Size = New System.Drawing.Size(758, 220)
        Me.gridView.TabIndex = 522
        Me.gridView.Visible = False
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(290, 353)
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
        Me.cmdClose.Location = New System.Drawing.Point(433, 653)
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
        Me.lblSearch.Enabled = False
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Red
        Me.lblSearch.Location = New System.Drawing.Point(590, 26)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(57, 16)
        Me.lblSearch.TabIndex = 615
        Me.lblSearch.Text = "Search"
        Me.lblSearch.Visible = False
        '
        'cboSearch
        '
        Me.cboSearch.DropDownHeight = 220
        Me.cboSearch.DropDownWidth = 300
        Me.cboSearch.Enabled = False
        Me.cboSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSearch.FormattingEnabled = True
        Me.cboSearch.IntegralHeight = False
        Me.cboSearch.Location = New System.Drawing.Point(653, 21)
        Me.cboSearch.Name = "cboSearch"
        Me.cboSearch.Size = New System.Drawing.Size(314, 26)
        Me.cboSearch.TabIndex = 614
        Me.cboSearch.Visible = False
        '
        'frmVATMaster
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1362, 742)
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
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmVATMaster"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "VAT Master"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblPlanName As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents txtPlanName As System.Windows.Forms.TextBox
    Friend WithEvents cboFor As System.Windows.Forms.ComboBox
    Friend WithEvents lblFor As System.Windows.Forms.Label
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
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtPrintMark As System.Windows.Forms.TextBox
    Friend WithEvents lblPrintMark As System.Windows.Forms.Label
    Friend WithEvents txtPer As System.Windows.Forms.TextBox
    Friend WithEvents lblPer As System.Windows.Forms.Label
    Friend WithEvents cboVATOn As System.Windows.Forms.ComboBox
    Friend WithEvents lblVATOn As System.Windows.Forms.Label
    Friend WithEvents chkFreeQty As System.Windows.Forms.CheckBox
    Friend WithEvents chkShow As System.Windows.Forms.CheckBox
    Friend WithEvents cboCol As System.Windows.Forms.ComboBox
    Friend WithEvents lblCol As System.Windows.Forms.Label
#End Region
End Class
