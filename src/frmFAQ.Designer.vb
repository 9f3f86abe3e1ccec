<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFAQ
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
        Me.lblSearch = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.cmdExit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.CodeLabel1 = New System.Windows.Forms.Label
        Me.FAQLabel1 = New System.Windows.Forms.Label
        Me.FAQLabel2 = New System.Windows.Forms.Label
        Me.CodeLabel2 = New System.Windows.Forms.Label
        Me.FAQLabel4 = New System.Windows.Forms.Label
        Me.CodeLabel4 = New System.Windows.Forms.Label
        Me.FAQLabel3 = New System.Windows.Forms.Label
        Me.CodeLabel3 = New System.Windows.Forms.Label
        Me.FAQLabel8 = New System.Windows.Forms.Label
        Me.CodeLabel8 = New System.Windows.Forms.Label
        Me.FAQLabel7 = New System.Windows.Forms.Label
        Me.CodeLabel7 = New System.Windows.Forms.Label
        Me.FAQLabel6 = New System.Windows.Forms.Label
        Me.CodeLabel6 = New System.Windows.Forms.Label
        Me.FAQLabel5 = New System.Windows.Forms.Label
        Me.CodeLabel5 = New System.Windows.Forms.Label
        Me.FAQLabel16 = New System.Windows.Forms.Label
        Me.CodeLabel16 = New System.Windows.Forms.Label
        Me.FAQLabel15 = New System.Windows.Forms.Label
        Me.CodeLabel15 = New System.Windows.Forms.Label
        Me.FAQLabel14 = New System.Windows.Forms.Label
        Me.CodeLabel14 = New System.Windows.Forms.Label
        Me.FAQLabel13 = New System.Windows.Forms.Label
        Me.CodeLabel13 = New System.Windows.Forms.Label
        Me.FAQLabel12 = New System.Windows.Forms.Label
        Me.CodeLabel12 = New System.Windows.Forms.Label
        Me.FAQLabel11 = New System.Windows.Forms.Label
        Me.CodeLabel11 = New System.Windows.Forms.Label
        Me.FAQLabel10 = New System.Windows.Forms.Label
        Me.CodeLabel10 = New System.Windows.Forms.Label
        Me.FAQLabel9 = New System.Windows.Forms.Label
        Me.CodeLabel9 = New System.Windows.Forms.Label
        Me.FAQLabel18 = New System.Windows.Forms.Label
        Me.CodeLabel18 = New System.Windows.Forms.Label
        Me.FAQLabel17 = New System.Windows.Forms.Label
        Me.CodeLabel17 = New System.Windows.Forms.Label
        Me.SuspendLayout()
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Red
        Me.lblSearch.Location = New System.Drawing.Point(434, 38)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(71, 16)
        Me.lblSearch.TabIndex = 1218
        Me.lblSearch.Text = "Category"
        '
        'cboCategory
        '
        Me.cboCategory.DropDownHeight = 220
        Me.cboCategory.DropDownWidth = 165
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.IntegralHeight = False
        Me.cboCategory.Items.AddRange(New Object() {"Cash Book", "General Master", "Ledger", "Sales", "Purchase Register", "Register", "", ""})
        Me.cboCategory.Location = New System.Drawing.Point(511, 33)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(284, 26)
        Me.cboCategory.TabIndex = 1217
        Me.cboCategory.TabStop = False
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(259, 75)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(331, 16)
        Me.lblMsg.TabIndex = 1216
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(814, 31)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(80, 30)
        Me.cmdExit.TabIndex = 1215
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(162, 28)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(65, 29)
        Me.Label1.TabIndex = 1213
        Me.Label1.Text = "FAQ"
        '
        'CodeLabel1
        '
        Me.CodeLabel1.AutoSize = True
        Me.CodeLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel1.Location = New System.Drawing.Point(132, 110)
        Me.CodeLabel1.Name = "CodeLabel1"
        Me.CodeLabel1.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel1.TabIndex = 1219
        Me.CodeLabel1.Text = "G101"
        Me.CodeLabel1.Visible = False
        '
        'FAQLabel1
        '
        Me.FAQLabel1.AutoSize = True
        Me.FAQLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel1.Location = New System.Drawing.Point(193, 110)
        Me.FAQLabel1.Name = "FAQLabel1"
        Me.FAQLabel1.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel1.TabIndex = 1220
        Me.FAQLabel1.Text = "G101"
        '
        'FAQLabel2
        '
        Me.FAQLabel2.AutoSize = True
        Me.FAQLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel2.Location = New System.Drawing.Point(193, 140)
        Me.FAQLabel2.Name = "FAQLabel2"
        Me.FAQLabel2.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel2.TabIndex = 1222
        Me.FAQLabel2.Text = "G101"
        '
        'CodeLabel2
        '
        Me.CodeLabel2.AutoSize = True
        Me.CodeLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel2.Location = New System.Drawing.Point(132, 140)
        Me.CodeLabel2.Name = "CodeLabel2"
        Me.CodeLabel2.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel2.TabIndex = 1221
        Me.CodeLabel2.Text = "G101"
        Me.CodeLabel2.Visible = False
        '
        'FAQLabel4
        '
        Me.FAQLabel4.AutoSize = True
        Me.FAQLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel4.Location = New System.Drawing.Point(193, 200)
        Me.FAQLabel4.Name = "FAQLabel4"
        Me.FAQLabel4.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel4.TabIndex = 1226
        Me.FAQLabel4.Text = "G101"
        '
        'CodeLabel4
        '
        Me.CodeLabel4.AutoSize = True
        Me.CodeLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel4.Location = New System.Drawing.Point(132, 200)
        Me.CodeLabel4.Name = "CodeLabel4"
        Me.CodeLabel4.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel4.TabIndex = 1225
        Me.CodeLabel4.Text = "G101"
        Me.CodeLabel4.Visible = False
        '
        'FAQLabel3
        '
        Me.FAQLabel3.AutoSize = True
        Me.FAQLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel3.Location = New System.Drawing.Point(193, 170)
        Me.FAQLabel3.Name = "FAQLabel3"
        Me.FAQLabel3.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel3.TabIndex = 1224
        Me.FAQLabel3.Text = "G101"
        '
        'CodeLabel3
        '
        Me.CodeLabel3.AutoSize = True
        Me.CodeLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel3.Location = New System.Drawing.Point(132, 170)
        Me.CodeLabel3.Name = "CodeLabel3"
        Me.CodeLabel3.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel3.TabIndex = 1223
        Me.CodeLabel3.Text = "G101"
        Me.CodeLabel3.Visible = False
        '
        'FAQLabel8
        '
        Me.FAQLabel8.AutoSize = True
        Me.FAQLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel8.Location = New System.Drawing.Point(193, 320)
        Me.FAQLabel8.Name = "FAQLabel8"
        Me.FAQLabel8.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel8.TabIndex = 1234
        Me.FAQLabel8.Text = "G101"
        '
        'CodeLabel8
        '
        Me.CodeLabel8.AutoSize = True
        Me.CodeLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel8.Location = New System.Drawing.Point(132, 320)
        Me.CodeLabel8.Name = "CodeLabel8"
        Me.CodeLabel8.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel8.TabIndex = 1233
        Me.CodeLabel8.Text = "G101"
        Me.CodeLabel8.Visible = False
        '
        'FAQLabel7
        '
        Me.FAQLabel7.AutoSize = True
        Me.FAQLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel7.Location = New System.Drawing.Point(193, 290)
        Me.FAQLabel7.Name = "FAQLabel7"
        Me.FAQLabel7.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel7.TabIndex = 1232
        Me.FAQLabel7.Text = "G101"
        '
        'CodeLabel7
        '
        Me.CodeLabel7.AutoSize = True
        Me.CodeLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel7.Location = New System.Drawing.Point(132, 290)
        Me.CodeLabel7.Name = "CodeLabel7"
        Me.CodeLabel7.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel7.TabIndex = 1231
        Me.CodeLabel7.Text = "G101"
        Me.CodeLabel7.Visible = False
        '
        'FAQLabel6
        '
        Me.FAQLabel6.AutoSize = True
        Me.FAQLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel6.Location = New System.Drawing.Point(193, 260)
        Me.FAQLabel6.Name = "FAQLabel6"
        Me.FAQLabel6.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel6.TabIndex = 1230
        Me.FAQLabel6.Text = "G101"
        '
        'CodeLabel6
        '
        Me.CodeLabel6.AutoSize = True
        Me.CodeLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel6.Location = New System.Drawing.Point(132, 260)
        Me.CodeLabel6.Name = "CodeLabel6"
        Me.CodeLabel6.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel6.TabIndex = 1229
        Me.CodeLabel6.Text = "G101"
        Me.CodeLabel6.Visible = False
        '
        'FAQLabel5
        '
        Me.FAQLabel5.AutoSize = True
        Me.FAQLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel5.Location = New System.Drawing.Point(193, 230)
        Me.FAQLabel5.Name = "FAQLabel5"
        Me.FAQLabel5.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel5.TabIndex = 1228
        Me.FAQLabel5.Text = "G101"
        '
        'CodeLabel5
        '
        Me.CodeLabel5.AutoSize = True
        Me.CodeLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel5.Location = New System.Drawing.Point(132, 230)
        Me.CodeLabel5.Name = "CodeLabel5"
        Me.CodeLabel5.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel5.TabIndex = 1227
        Me.CodeLabel5.Text = "G101"
        Me.CodeLabel5.Visible = False
        '
        'FAQLabel16
        '
        Me.FAQLabel16.AutoSize = True
        Me.FAQLabel16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel16.Location = New System.Drawing.Point(193, 560)
        Me.FAQLabel16.Name = "FAQLabel16"
        Me.FAQLabel16.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel16.TabIndex = 1250
        Me.FAQLabel16.Text = "G101"
        '
        'CodeLabel16
        '
        Me.CodeLabel16.AutoSize = True
        Me.CodeLabel16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel16.Location = New System.Drawing.Point(132, 560)
        Me.CodeLabel16.Name = "CodeLabel16"
        Me.CodeLabel16.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel16.TabIndex = 1249
        Me.CodeLabel16.Text = "G101"
        Me.CodeLabel16.Visible = False
        '
        'FAQLabel15
        '
        Me.FAQLabel15.AutoSize = True
        Me.FAQLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel15.Location = New System.Drawing.Point(193, 530)
        Me.FAQLabel15.Name = "FAQLabel15"
        Me.FAQLabel15.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel15.TabIndex = 1248
        Me.FAQLabel15.Text = "G101"
        '
        'CodeLabel15
        '
        Me.CodeLabel15.AutoSize = True
        Me.CodeLabel15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel15.Location = New System.Drawing.Point(132, 530)
        Me.CodeLabel15.Name = "CodeLabel15"
        Me.CodeLabel15.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel15.TabIndex = 1247
        Me.CodeLabel15.Text = "G101"
        Me.CodeLabel15.Visible = False
        '
        'FAQLabel14
        '
        Me.FAQLabel14.AutoSize = True
        Me.FAQLabel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel14.Location = New System.Drawing.Point(193, 500)
        Me.FAQLabel14.Name = "FAQLabel14"
        Me.FAQLabel14.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel14.TabIndex = 1246
        Me.FAQLabel14.Text = "G101"
        '
        'CodeLabel14
        '
        Me.CodeLabel14.AutoSize = True
        Me.CodeLabel14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel14.Location = New System.Drawing.Point(132, 500)
        Me.CodeLabel14.Name = "CodeLabel14"
        Me.CodeLabel14.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel14.TabIndex = 1245
        Me.CodeLabel14.Text = "G101"
        Me.CodeLabel14.Visible = False
        '
        'FAQLabel13
        '
        Me.FAQLabel13.AutoSize = True
        Me.FAQLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel13.Location = New System.Drawing.Point(193, 470)
        Me.FAQLabel13.Name = "FAQLabel13"
        Me.FAQLabel13.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel13.TabIndex = 1244
        Me.FAQLabel13.Text = "G101"
        '
        'CodeLabel13
        '
        Me.CodeLabel13.AutoSize = True
        Me.CodeLabel13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel13.Location = New System.Drawing.Point(132, 470)
        Me.CodeLabel13.Name = "CodeLabel13"
        Me.CodeLabel13.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel13.TabIndex = 1243
        Me.CodeLabel13.Text = "G101"
        Me.CodeLabel13.Visible = False
        '
        'FAQLabel12
        '
        Me.FAQLabel12.AutoSize = True
        Me.FAQLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel12.Location = New System.Drawing.Point(193, 440)
        Me.FAQLabel12.Name = "FAQLabel12"
        Me.FAQLabel12.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel12.TabIndex = 1242
        Me.FAQLabel12.Text = "G101"
        '
        'CodeLabel12
        '
        Me.CodeLabel12.AutoSize = True
        Me.CodeLabel12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel12.Location = New System.Drawing.Point(132, 440)
        Me.CodeLabel12.Name = "CodeLabel12"
        Me.CodeLabel12.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel12.TabIndex = 1241
        Me.CodeLabel12.Text = "G101"
        Me.CodeLabel12.Visible = False
        '
        'FAQLabel11
        '
        Me.FAQLabel11.AutoSize = True
        Me.FAQLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel11.Location = New System.Drawing.Point(193, 410)
        Me.FAQLabel11.Name = "FAQLabel11"
        Me.FAQLabel11.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel11.TabIndex = 1240
        Me.FAQLabel11.Text = "G101"
        '
        'CodeLabel11
        '
        Me.CodeLabel11.AutoSize = True
        Me.CodeLabel11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel11.Location = New System.Drawing.Point(132, 410)
        Me.CodeLabel11.Name = "CodeLabel11"
        Me.CodeLabel11.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel11.TabIndex = 1239
        Me.CodeLabel11.Text = "G101"
        Me.CodeLabel11.Visible = False
        '
        'FAQLabel10
        '
        Me.FAQLabel10.AutoSize = True
        Me.FAQLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel10.Location = New System.Drawing.Point(193, 380)
        Me.FAQLabel10.Name = "FAQLabel10"
        Me.FAQLabel10.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel10.TabIndex = 1238
        Me.FAQLabel10.Text = "G101"
        '
        'CodeLabel10
        '
        Me.CodeLabel10.AutoSize = True
        Me.CodeLabel10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel10.Location = New System.Drawing.Point(132, 380)
        Me.CodeLabel10.Name = "CodeLabel10"
        Me.CodeLabel10.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel10.TabIndex = 1237
        Me.CodeLabel10.Text = "G101"
        Me.CodeLabel10.Visible = False
        '
        'FAQLabel9
        '
        Me.FAQLabel9.AutoSize = True
        Me.FAQLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel9.Location = New System.Drawing.Point(193, 350)
        Me.FAQLabel9.Name = "FAQLabel9"
        Me.FAQLabel9.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel9.TabIndex = 1236
        Me.FAQLabel9.Text = "G101"
        '
        'CodeLabel9
        '
        Me.CodeLabel9.AutoSize = True
        Me.CodeLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel9.Location = New System.Drawing.Point(132, 350)
        Me.CodeLabel9.Name = "CodeLabel9"
        Me.CodeLabel9.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel9.TabIndex = 1235
        Me.CodeLabel9.Text = "G101"
        Me.CodeLabel9.Visible = False
        '
        'FAQLabel18
        '
        Me.FAQLabel18.AutoSize = True
        Me.FAQLabel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel18.Location = New System.Drawing.Point(193, 618)
        Me.FAQLabel18.Name = "FAQLabel18"
        Me.FAQLabel18.Size = New System.Drawing.Size(16, 17)
        Me.FAQLabel18.TabIndex = 1254
        Me.FAQLabel18.Text = "z"
        '
        'CodeLabel18
        '
        Me.CodeLabel18.AutoSize = True
        Me.CodeLabel18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel18.Location = New System.Drawing.Point(132, 618)
        Me.CodeLabel18.Name = "CodeLabel18"
        Me.CodeLabel18.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel18.TabIndex = 1253
        Me.CodeLabel18.Text = "G101"
        Me.CodeLabel18.Visible = False
        '
        'FAQLabel17
        '
        Me.FAQLabel17.AutoSize = True
        Me.FAQLabel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FAQLabel17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.FAQLabel17.Location = New System.Drawing.Point(193, 588)
        Me.FAQLabel17.Name = "FAQLabel17"
        Me.FAQLabel17.Size = New System.Drawing.Size(47, 17)
        Me.FAQLabel17.TabIndex = 1252
        Me.FAQLabel17.Text = "G101"
        '
        'CodeLabel17
        '
        Me.CodeLabel17.AutoSize = True
        Me.CodeLabel17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CodeLabel17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.CodeLabel17.Location = New System.Drawing.Point(132, 588)
        Me.CodeLabel17.Name = "CodeLabel17"
        Me.CodeLabel17.Size = New System.Drawing.Size(47, 17)
        Me.CodeLabel17.TabIndex = 1251
        Me.CodeLabel17.Text = "G101"
        Me.CodeLabel17.Visible = False
        '
        'frmFAQ
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.FAQLabel18)
        Me.Controls.Add(Me.CodeLabel18)
        Me.Controls.Add(Me.FAQLabel17)
        Me.Controls.Add(Me.CodeLabel17)
        Me.Controls.Add(Me.FAQLabel16)
        Me.Controls.Add(Me.CodeLabel16)
        Me.Controls.Add(Me.FAQLabel15)
        Me.Controls.Add(Me.CodeLabel15)
        Me.Controls.Add(Me.FAQLabel14)
        Me.Controls.Add(Me.CodeLabel14)
        Me.Controls.Add(Me.FAQLabel13)
        Me.Controls.Add(Me.CodeLabel13)
        Me.Controls.Add(Me.FAQLabel12)
        Me.Controls.Add(Me.CodeLabel12)
        Me.Controls.Add(Me.FAQLabel11)
        Me.Controls.Add(Me.CodeLabel11)
        Me.Controls.Add(Me.FAQLabel10)
        Me.Controls.Add(Me.CodeLabel10)
        Me.Controls.Add(Me.FAQLabel9)
        Me.Controls.Add(Me.CodeLabel9)
        Me.Controls.Add(Me.FAQLabel8)
        Me.Controls.Add(Me.CodeLabel8)
        Me.Controls.Add(Me.FAQLabel7)
        Me.Controls.Add(Me.CodeLabel7)
        Me.Controls.Add(Me.FAQLabel6)
        Me.Controls.Add(Me.CodeLabel6)
        Me.Controls.Add(Me.FAQLabel5)
        Me.Controls.Add(Me.CodeLabel5)
        Me.Controls.Add(Me.FAQLabel4)
        Me.Controls.Add(Me.CodeLabel4)
        Me.Controls.Add(Me.FAQLabel3)
        Me.Controls.Add(Me.CodeLabel3)
        Me.Controls.Add(Me.FAQLabel2)
        Me.Controls.Add(Me.CodeLabel2)
        Me.Controls.Add(Me.FAQLabel1)
        Me.Controls.Add(Me.CodeLabel1)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmFAQ"
        Me.Text = "FAQ"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel1 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel1 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel2 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel2 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel4 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel4 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel3 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel3 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel8 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel8 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel7 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel7 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel6 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel6 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel5 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel5 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel16 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel16 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel15 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel15 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel14 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel14 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel13 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel13 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel12 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel12 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel11 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel11 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel10 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel10 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel9 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel9 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel18 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel18 As System.Windows.Forms.Label
    Friend WithEvents FAQLabel17 As System.Windows.Forms.Label
    Friend WithEvents CodeLabel17 As System.Windows.Forms.Label
End Class
