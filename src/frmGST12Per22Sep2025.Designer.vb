<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGST12Per22Sep2025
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
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdGo = New System.Windows.Forms.Button()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.chkStockUpdate = New System.Windows.Forms.CheckBox()
        Me.chkGST12to5 = New System.Windows.Forms.CheckBox()
        Me.chkGST18to5 = New System.Windows.Forms.CheckBox()
        Me.chkGST28to5 = New System.Windows.Forms.CheckBox()
        Me.chkGST28to18 = New System.Windows.Forms.CheckBox()
        Me.chkGST12to0 = New System.Windows.Forms.CheckBox()
        Me.chkGST12to0RateRevised = New System.Windows.Forms.CheckBox()
        Me.chkGST28to18RateRevised = New System.Windows.Forms.CheckBox()
        Me.chkGST28to5RateRevised = New System.Windows.Forms.CheckBox()
        Me.chkGST18to5RateRevised = New System.Windows.Forms.CheckBox()
        Me.chkGST12to5RateRevised = New System.Windows.Forms.CheckBox()
        Me.lbl0 = New System.Windows.Forms.Label()
        Me.lbl5 = New System.Windows.Forms.Label()
        Me.lbl18 = New System.Windows.Forms.Label()
        Me.lbl12 = New System.Windows.Forms.Label()
        Me.lbl28 = New System.Windows.Forms.Label()
        Me.chk5PerRateRevised = New System.Windows.Forms.CheckBox()
        Me.chkGST12to0MRPRevised = New System.Windows.Forms.CheckBox()
        Me.chkGST28to18MRPRevised = New System.Windows.Forms.CheckBox()
        Me.chkGST28to5MRPRevised = New System.Windows.Forms.CheckBox()
        Me.chkGST18to5MRPRevised = New System.Windows.Forms.CheckBox()
        Me.chkGST12to5MRPRevised = New System.Windows.Forms.CheckBox()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(521, 361)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(69, 33)
        Me.cmdExit.TabIndex = 5
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(425, 361)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(74, 33)
        Me.cmdGo.TabIndex = 528
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.Location = New System.Drawing.Point(425, 317)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(113, 20)
        Me.txtPassword.TabIndex = 0
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(280, 318)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(76, 16)
        Me.Label6.TabIndex = 530
        Me.Label6.Text = "Password"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(185, 54)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(296, 29)
        Me.Label1.TabIndex = 529
        Me.Label1.Text = "GST 12% - 22-Sep-2025"
        '
        'chkStockUpdate
        '
        Me.chkStockUpdate.AutoSize = True
        Me.chkStockUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStockUpdate.ForeColor = System.Drawing.Color.Red
        Me.chkStockUpdate.Location = New System.Drawing.Point(425, 130)
        Me.chkStockUpdate.Name = "chkStockUpdate"
        Me.chkStockUpdate.Size = New System.Drawing.Size(104, 17)
        Me.chkStockUpdate.TabIndex = 1215
        Me.chkStockUpdate.Text = "Stock Update"
        Me.chkStockUpdate.UseVisualStyleBackColor = True
        '
        'chkGST12to5
        '
        Me.chkGST12to5.AutoSize = True
        Me.chkGST12to5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST12to5.ForeColor = System.Drawing.Color.Red
        Me.chkGST12to5.Location = New System.Drawing.Point(425, 190)
        Me.chkGST12to5.Name = "chkGST12to5"
        Me.chkGST12to5.Size = New System.Drawing.Size(113, 17)
        Me.chkGST12to5.TabIndex = 1216
        Me.chkGST12to5.Text = "GST 12% to 5%"
        Me.chkGST12to5.UseVisualStyleBackColor = True
        '
        'chkGST18to5
        '
        Me.chkGST18to5.AutoSize = True
        Me.chkGST18to5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST18to5.ForeColor = System.Drawing.Color.Red
        Me.chkGST18to5.Location = New System.Drawing.Point(425, 220)
        Me.chkGST18to5.Name = "chkGST18to5"
        Me.chkGST18to5.Size = New System.Drawing.Size(113, 17)
        Me.chkGST18to5.TabIndex = 1217
        Me.chkGST18to5.Text = "GST 18% to 5%"
        Me.chkGST18to5.UseVisualStyleBackColor = True
        '
        'chkGST28to5
        '
        Me.chkGST28to5.AutoSize = True
        Me.chkGST28to5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST28to5.ForeColor = System.Drawing.Color.Red
        Me.chkGST28to5.Location = New System.Drawing.Point(425, 250)
        Me.chkGST28to5.Name = "chkGST28to5"
        Me.chkGST28to5.Size = New System.Drawing.Size(113, 17)
        Me.chkGST28to5.TabIndex = 1218
        Me.chkGST28to5.Text = "GST 28% to 5%"
        Me.chkGST28to5.UseVisualStyleBackColor = True
        '
        'chkGST28to18
        '
        Me.chkGST28to18.AutoSize = True
        Me.chkGST28to18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST28to18.ForeColor = System.Drawing.Color.Red
        Me.chkGST28to18.Location = New System.Drawing.Point(425, 280)
        Me.chkGST28to18.Name = "chkGST28to18"
        Me.chkGST28to18.Size = New System.Drawing.Size(120, 17)
        Me.chkGST28to18.TabIndex = 1219
        Me.chkGST28to18.Text = "GST 28% to 18%"
        Me.chkGST28to18.UseVisualStyleBackColor = True
        '
        'chkGST12to0
        '
        Me.chkGST12to0.AutoSize = True
        Me.chkGST12to0.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST12to0.ForeColor = System.Drawing.Color.Red
        Me.chkGST12to0.Location = New System.Drawing.Point(425, 160)
        Me.chkGST12to0.Name = "chkGST12to0"
        Me.chkGST12to0.Size = New System.Drawing.Size(113, 17)
        Me.chkGST12to0.TabIndex = 1220
        Me.chkGST12to0.Text = "GST 12% to 0%"
        Me.chkGST12to0.UseVisualStyleBackColor = True
        '
        'chkGST12to0RateRevised
        '
        Me.chkGST12to0RateRevised.AutoSize = True
        Me.chkGST12to0RateRevised.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST12to0RateRevised.ForeColor = System.Drawing.Color.Red
        Me.chkGST12to0RateRevised.Location = New System.Drawing.Point(563, 160)
        Me.chkGST12to0RateRevised.Name = "chkGST12to0RateRevised"
        Me.chkGST12to0RateRevised.Size = New System.Drawing.Size(103, 17)
        Me.chkGST12to0RateRevised.TabIndex = 1225
        Me.chkGST12to0RateRevised.Text = "Rate Revised"
        Me.chkGST12to0RateRevised.UseVisualStyleBackColor = True
        '
        'chkGST28to18RateRevised
        '
        Me.chkGST28to18RateRevised.AutoSize = True
        Me.chkGST28to18RateRevised.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST28to18RateRevised.ForeColor = System.Drawing.Color.Red
        Me.chkGST28to18RateRevised.Location = New System.Drawing.Point(563, 280)
        Me.chkGST28to18RateRevised.Name = "chkGST28to18RateRevised"
        Me.chkGST28to18RateRevised.Size = New System.Drawing.Size(103, 17)
        Me.chkGST28to18RateRevised.TabIndex = 1224
        Me.chkGST28to18RateRevised.Text = "Rate Revised"
        Me.chkGST28to18RateRevised.UseVisualStyleBackColor = True
        '
        'chkGST28to5RateRevised
        '
        Me.chkGST28to5RateRevised.AutoSize = True
        Me.chkGST28to5RateRevised.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST28to5RateRevised.ForeColor = System.Drawing.Color.Red
        Me.chkGST28to5RateRevised.Location = New System.Drawing.Point(563, 250)
        Me.chkGST28to5RateRevised.Name = "chkGST28to5RateRevised"
        Me.chkGST28to5RateRevised.Size = New System.Drawing.Size(103, 17)
        Me.chkGST28to5RateRevised.TabIndex = 1223
        Me.chkGST28to5RateRevised.Text = "Rate Revised"
        Me.chkGST28to5RateRevised.UseVisualStyleBackColor = True
        '
        'chkGST18to5RateRevised
        '
        Me.chkGST18to5RateRevised.AutoSize = True
        Me.chkGST18to5RateRevised.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST18to5RateRevised.ForeColor = System.Drawing.Color.Red
        Me.chkGST18to5RateRevised.Location = New System.Drawing.Point(563, 220)
        Me.chkGST18to5RateRevised.Name = "chkGST18to5RateRevised"
        Me.chkGST18to5RateRevised.Size = New System.Drawing.Size(103, 17)
        Me.chkGST18to5RateRevised.TabIndex = 1222
        Me.chkGST18to5RateRevised.Text = "Rate Revised"
        Me.chkGST18to5RateRevised.UseVisualStyleBackColor = True
        '
        'chkGST12to5RateRevised
        '
        Me.chkGST12to5RateRevised.AutoSize = True
        Me.chkGST12to5RateRevised.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST12to5RateRevised.ForeColor = System.Drawing.Color.Red
        Me.chkGST12to5RateRevised.Location = New System.Drawing.Point(563, 190)
        Me.chkGST12to5RateRevised.Name = "chkGST12to5RateRevised"
        Me.chkGST12to5RateRevised.Size = New System.Drawing.Size(103, 17)
        Me.chkGST12to5RateRevised.TabIndex = 1221
        Me.chkGST12to5RateRevised.Text = "Rate Revised"
        Me.chkGST12to5RateRevised.UseVisualStyleBackColor = True
        '
        'lbl0
        '
        Me.lbl0.AutoSize = True
        Me.lbl0.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl0.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl0.Location = New System.Drawing.Point(280, 160)
        Me.lbl0.Name = "lbl0"
        Me.lbl0.Size = New System.Drawing.Size(76, 16)
        Me.lbl0.TabIndex = 1226
        Me.lbl0.Text = "Password"
        '
        'lbl5
        '
        Me.lbl5.AutoSize = True
        Me.lbl5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl5.Location = New System.Drawing.Point(280, 190)
        Me.lbl5.Name = "lbl5"
        Me.lbl5.Size = New System.Drawing.Size(76, 16)
        Me.lbl5.TabIndex = 1227
        Me.lbl5.Text = "Password"
        '
        'lbl18
        '
        Me.lbl18.AutoSize = True
        Me.lbl18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl18.Location = New System.Drawing.Point(280, 250)
        Me.lbl18.Name = "lbl18"
        Me.lbl18.Size = New System.Drawing.Size(76, 16)
        Me.lbl18.TabIndex = 1229
        Me.lbl18.Text = "Password"
        '
        'lbl12
        '
        Me.lbl12.AutoSize = True
        Me.lbl12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl12.Location = New System.Drawing.Point(280, 220)
        Me.lbl12.Name = "lbl12"
        Me.lbl12.Size = New System.Drawing.Size(76, 16)
        Me.lbl12.TabIndex = 1228
        Me.lbl12.Text = "Password"
        '
        'lbl28
        '
        Me.lbl28.AutoSize = True
        Me.lbl28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbl28.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lbl28.Location = New System.Drawing.Point(280, 280)
        Me.lbl28.Name = "lbl28"
        Me.lbl28.Size = New System.Drawing.Size(76, 16)
        Me.lbl28.TabIndex = 1230
        Me.lbl28.Text = "Password"
        '
        'chk5PerRateRevised
        '
        Me.chk5PerRateRevised.AutoSize = True
        Me.chk5PerRateRevised.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chk5PerRateRevised.ForeColor = System.Drawing.Color.Green
        Me.chk5PerRateRevised.Location = New System.Drawing.Point(838, 394)
        Me.chk5PerRateRevised.Name = "chk5PerRateRevised"
        Me.chk5PerRateRevised.Size = New System.Drawing.Size(123, 17)
        Me.chk5PerRateRevised.TabIndex = 1231
        Me.chk5PerRateRevised.Text = "5% Rate Revised"
        Me.chk5PerRateRevised.UseVisualStyleBackColor = True
        '
        'chkGST12to0MRPRevised
        '
        Me.chkGST12to0MRPRevised.AutoSize = True
        Me.chkGST12to0MRPRevised.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST12to0MRPRevised.ForeColor = System.Drawing.Color.Red
        Me.chkGST12to0MRPRevised.Location = New System.Drawing.Point(690, 160)
        Me.chkGST12to0MRPRevised.Name = "chkGST12to0MRPRevised"
        Me.chkGST12to0MRPRevised.Size = New System.Drawing.Size(103, 17)
        Me.chkGST12to0MRPRevised.TabIndex = 1236
        Me.chkGST12to0MRPRevised.Text = "MRP Revised"
        Me.chkGST12to0MRPRevised.UseVisualStyleBackColor = True
        Me.chkGST12to0MRPRevised.Visible = False
        '
        'chkGST28to18MRPRevised
        '
        Me.chkGST28to18MRPRevised.AutoSize = True
        Me.chkGST28to18MRPRevised.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST28to18MRPRevised.ForeColor = System.Drawing.Color.Red
        Me.chkGST28to18MRPRevised.Location = New System.Drawing.Point(690, 280)
        Me.chkGST28to18MRPRevised.Name = "chkGST28to18MRPRevised"
        Me.chkGST28to18MRPRevised.Size = New System.Drawing.Size(103, 17)
        Me.chkGST28to18MRPRevised.TabIndex = 1235
        Me.chkGST28to18MRPRevised.Text = "MRP Revised"
        Me.chkGST28to18MRPRevised.UseVisualStyleBackColor = True
        Me.chkGST28to18MRPRevised.Visible = False
        '
        'chkGST28to5MRPRevised
        '
        Me.chkGST28to5MRPRevised.AutoSize = True
        Me.chkGST28to5MRPRevised.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST28to5MRPRevised.ForeColor = System.Drawing.Color.Red
        Me.chkGST28to5MRPRevised.Location = New System.Drawing.Point(690, 250)
        Me.chkGST28to5MRPRevised.Name = "chkGST28to5MRPRevised"
        Me.chkGST28to5MRPRevised.Size = New System.Drawing.Size(103, 17)
        Me.chkGST28to5MRPRevised.TabIndex = 1234
        Me.chkGST28to5MRPRevised.Text = "MRP Revised"
        Me.chkGST28to5MRPRevised.UseVisualStyleBackColor = True
        Me.chkGST28to5MRPRevised.Visible = False
        '
        'chkGST18to5MRPRevised
        '
        Me.chkGST18to5MRPRevised.AutoSize = True
        Me.chkGST18to5MRPRevised.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST18to5MRPRevised.ForeColor = System.Drawing.Color.Red
        Me.chkGST18to5MRPRevised.Location = New System.Drawing.Point(690, 220)
        Me.chkGST18to5MRPRevised.Name = "chkGST18to5MRPRevised"
        Me.chkGST18to5MRPRevised.Size = New System.Drawing.Size(103, 17)
        Me.chkGST18to5MRPRevised.TabIndex = 1233
        Me.chkGST18to5MRPRevised.Text = "MRP Revised"
        Me.chkGST18to5MRPRevised.UseVisualStyleBackColor = True
        '
        'chkGST12to5MRPRevised
        '
        Me.chkGST12to5MRPRevised.AutoSize = True
        Me.chkGST12to5MRPRevised.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST12to5MRPRevised.ForeColor = System.Drawing.Color.Red
        Me.chkGST12to5MRPRevised.Location = New System.Drawing.Point(690, 190)
        Me.chkGST12to5MRPRevised.Name = "chkGST12to5MRPRevised"
        Me.chkGST12to5MRPRevised.Size = New System.Drawing.Size(103, 17)
        Me.chkGST12to5MRPRevised.TabIndex = 1232
        Me.chkGST12to5MRPRevised.Text = "MRP Revised"
        Me.chkGST12to5MRPRevised.UseVisualStyleBackColor = True
        '
        'frmGST12Per22Sep2025
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.chkGST12to0MRPRevised)
        Me.Controls.Add(Me.chkGST28to18MRPRevised)
        Me.Controls.Add(Me.chkGST28to5MRPRevised)
        Me.Controls.Add(Me.chkGST18to5MRPRevised)
        Me.Controls.Add(Me.chkGST12to5MRPRevised)
        Me.Controls.Add(Me.chk5PerRateRevised)
        Me.Controls.Add(Me.lbl28)
        Me.Controls.Add(Me.lbl18)
        Me.Controls.Add(Me.lbl12)
        Me.Controls.Add(Me.lbl5)
        Me.Controls.Add(Me.lbl0)
        Me.Controls.Add(Me.chkGST12to0RateRevised)
        Me.Controls.Add(Me.chkGST28to18RateRevised)
        Me.Controls.Add(Me.chkGST28to5RateRevised)
        Me.Controls.Add(Me.chkGST18to5RateRevised)
        Me.Controls.Add(Me.chkGST12to5RateRevised)
        Me.Controls.Add(Me.chkGST12to0)
        Me.Controls.Add(Me.chkGST28to18)
        Me.Controls.Add(Me.chkGST28to5)
        Me.Controls.Add(Me.chkGST18to5)
        Me.Controls.Add(Me.chkGST12to5)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.chkStockUpdate)
        Me.Name = "frmGST12Per22Sep2025"
        Me.Text = "GST 12% - 22-Sep-2025"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkStockUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST12to5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST18to5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST28to5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST28to18 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST12to0 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST12to0RateRevised As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST28to18RateRevised As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST28to5RateRevised As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST18to5RateRevised As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST12to5RateRevised As System.Windows.Forms.CheckBox
    Friend WithEvents lbl0 As System.Windows.Forms.Label
    Friend WithEvents lbl5 As System.Windows.Forms.Label
    Friend WithEvents lbl18 As System.Windows.Forms.Label
    Friend WithEvents lbl12 As System.Windows.Forms.Label
    Friend WithEvents lbl28 As System.Windows.Forms.Label
    Friend WithEvents chk5PerRateRevised As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST12to0MRPRevised As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST28to18MRPRevised As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST28to5MRPRevised As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST18to5MRPRevised As System.Windows.Forms.CheckBox
    Friend WithEvents chkGST12to5MRPRevised As System.Windows.Forms.CheckBox
End Class
