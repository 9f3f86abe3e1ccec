<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmReward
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
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.gridView = New System.Windows.Forms.DataGrid
        Me.cmdAccept = New System.Windows.Forms.Button
        Me.lblFile = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.txtMobileNo = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.cmdLogin = New System.Windows.Forms.Button
        Me.txtMessage = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel02 = New System.Windows.Forms.Panel
        Me.Panel03 = New System.Windows.Forms.Panel
        Me.Panel04 = New System.Windows.Forms.Panel
        Me.cmdRejected = New System.Windows.Forms.Button
        Me.txtSolution = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cmdSolved = New System.Windows.Forms.Button
        Me.rdoClosed = New System.Windows.Forms.RadioButton
        Me.rdoSolved = New System.Windows.Forms.RadioButton
        Me.rdoAccept = New System.Windows.Forms.RadioButton
        Me.rdoPending = New System.Windows.Forms.RadioButton
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtValradorId = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtPin = New System.Windows.Forms.TextBox
        Me.Panel01 = New System.Windows.Forms.Panel
        Me.cmdCRM = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdPhoto = New System.Windows.Forms.Button
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel02.SuspendLayout()
        Me.Panel03.SuspendLayout()
        Me.Panel04.SuspendLayout()
        Me.Panel01.SuspendLayout()
        Me.SuspendLayout()
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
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
        Me.gridView.Location = New System.Drawing.Point(33, 38)
        Me.gridView.Name = "gridView"
        Me.gridView.PreferredRowHeight = 30
        Me.gridView.ReadOnly = True
        Me.gridView.RowHeadersVisible = False
        Me.gridView.RowHeaderWidth = 15
        Me.gridView.Size = New System.Drawing.Size(768, 145)
        Me.gridView.TabIndex = 1243
        Me.gridView.Visible = False
        '
        'cmdAccept
        '
        Me.cmdAccept.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdAccept.Location = New System.Drawing.Point(569, 94)
        Me.cmdAccept.Name = "cmdAccept"
        Me.cmdAccept.Size = New System.Drawing.Size(100, 64)
        Me.cmdAccept.TabIndex = 1241
        Me.cmdAccept.Text = "Accept"
        Me.cmdAccept.UseVisualStyleBackColor = True
        '
        'lblFile
        '
        Me.lblFile.AutoSize = True
        Me.lblFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFile.ForeColor = System.Drawing.Color.Red
        Me.lblFile.Location = New System.Drawing.Point(566, 41)
        Me.lblFile.Name = "lblFile"
        Me.lblFile.Size = New System.Drawing.Size(121, 16)
        Me.lblFile.TabIndex = 1242
        Me.lblFile.Text = "Attachment View"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(806, 12)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(69, 33)
        Me.cmdExit.TabIndex = 1240
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'txtMobileNo
        '
        Me.txtMobileNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMobileNo.Location = New System.Drawing.Point(112, 19)
        Me.txtMobileNo.Name = "txtMobileNo"
        Me.txtMobileNo.Size = New System.Drawing.Size(421, 20)
        Me.txtMobileNo.TabIndex = 1238
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(19, 20)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 16)
        Me.Label2.TabIndex = 1239
        Me.Label2.Text = "Mobile No"
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(365, 55)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(360, 16)
        Me.lblMsg.TabIndex = 1237
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdLogin
        '
        Me.cmdLogin.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdLogin.Location = New System.Drawing.Point(487, 15)
        Me.cmdLogin.Name = "cmdLogin"
        Me.cmdLogin.Size = New System.Drawing.Size(74, 26)
        Me.cmdLogin.TabIndex = 1234
        Me.cmdLogin.Text = "Login"
        Me.cmdLogin.UseVisualStyleBackColor = True
        '
        'txtMessage
        '
        Me.txtMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtMessage.Location = New System.Drawing.Point(123, 20)
        Me.txtMessage.Multiline = True
        Me.txtMessage.Name = "txtMessage"
        Me.txtMessage.Size = New System.Drawing.Size(421, 138)
        Me.txtMessage.TabIndex = 1233
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(30, 21)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(72, 16)
        Me.Label6.TabIndex = 1236
        Me.Label6.Text = "Message"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(229, 24)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(103, 29)
        Me.Label1.TabIndex = 1235
        Me.Label1.Text = "Reward"
        '
        'Panel02
        '
        Me.Panel02.Controls.Add(Me.Panel03)
        Me.Panel02.Controls.Add(Me.rdoClosed)
        Me.Panel02.Controls.Add(Me.rdoSolved)
        Me.Panel02.Controls.Add(Me.rdoAccept)
        Me.Panel02.Controls.Add(Me.rdoPending)
        Me.Panel02.Controls.Add(Me.gridView)
        Me.Panel02.Location = New System.Drawing.Point(181, 79)
        Me.Panel02.Name = "Panel02"
        Me.Panel02.Size = New System.Drawing.Size(825, 521)
        Me.Panel02.TabIndex = 1244
        Me.Panel02.Visible = False
        '
        'Panel03
        '
        Me.Panel03.Controls.Add(Me.Panel04)
        Me.Panel03.Controls.Add(Me.Label6)
        Me.Panel03.Controls.Add(Me.lblFile)
        Me.Panel03.Controls.Add(Me.cmdAccept)
        Me.Panel03.Controls.Add(Me.txtMessage)
        Me.Panel03.Location = New System.Drawing.Point(15, 189)
        Me.Panel03.Name = "Panel03"
        Me.Panel03.Size = New System.Drawing.Size(802, 318)
        Me.Panel03.TabIndex = 1251
        Me.Panel03.Visible = False
        '
        'Panel04
        '
        Me.Panel04.Controls.Add(Me.cmdRejected)
        Me.Panel04.Controls.Add(Me.txtMobileNo)
        Me.Panel04.Controls.Add(Me.txtSolution)
        Me.Panel04.Controls.Add(Me.Label2)
        Me.Panel04.Controls.Add(Me.Label5)
        Me.Panel04.Controls.Add(Me.cmdSolved)
        Me.Panel04.Location = New System.Drawing.Point(11, 164)
        Me.Panel04.Name = "Panel04"
        Me.Panel04.Size = New System.Drawing.Size(786, 144)
        Me.Panel04.TabIndex = 1249
        Me.Panel04.Visible = False
        '
        'cmdRejected
        '
        Me.cmdRejected.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdRejected.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRejected.Location = New System.Drawing.Point(675, 71)
        Me.cmdRejected.Name = "cmdRejected"
        Me.cmdRejected.Size = New System.Drawing.Size(100, 64)
        Me.cmdRejected.TabIndex = 1247
        Me.cmdRejected.Text = "Rejected"
        Me.cmdRejected.UseVisualStyleBackColor = True
        '
        'txtSolution
        '
        Me.txtSolution.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSolution.ForeColor = System.Drawing.Color.Red
        Me.txtSolution.Location = New System.Drawing.Point(112, 49)
        Me.txtSolution.Multiline = True
        Me.txtSolution.Name = "txtSolution"
        Me.txtSolution.Size = New System.Drawing.Size(421, 90)
        Me.txtSolution.TabIndex = 1244
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Red
        Me.Label5.Location = New System.Drawing.Point(19, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 16)
        Me.Label5.TabIndex = 1245
        Me.Label5.Text = "Solution"
        '
        'cmdSolved
        '
        Me.cmdSolved.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdSolved.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSolved.Location = New System.Drawing.Point(558, 71)
        Me.cmdSolved.Name = "cmdSolved"
        Me.cmdSolved.Size = New System.Drawing.Size(100, 64)
        Me.cmdSolved.TabIndex = 1246
        Me.cmdSolved.Text = "Solved"
        Me.cmdSolved.UseVisualStyleBackColor = True
        '
        'rdoClosed
        '
        Me.rdoClosed.AutoSize = True
        Me.rdoClosed.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoClosed.ForeColor = System.Drawing.Color.Red
        Me.rdoClosed.Location = New System.Drawing.Point(550, 12)
        Me.rdoClosed.Name = "rdoClosed"
        Me.rdoClosed.Size = New System.Drawing.Size(75, 20)
        Me.rdoClosed.TabIndex = 1250
        Me.rdoClosed.Text = "Closed"
        Me.rdoClosed.UseVisualStyleBackColor = True
        '
        'rdoSolved
        '
        Me.rdoSolved.AutoSize = True
        Me.rdoSolved.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoSolved.ForeColor = System.Drawing.Color.Red
        Me.rdoSolved.Location = New System.Drawing.Point(400, 12)
        Me.rdoSolved.Name = "rdoSolved"
        Me.rdoSolved.Size = New System.Drawing.Size(75, 20)
        Me.rdoSolved.TabIndex = 1249
        Me.rdoSolved.Text = "Solved"
        Me.rdoSolved.UseVisualStyleBackColor = True
        '
        'rdoAccept
        '
        Me.rdoAccept.AutoSize = True
        Me.rdoAccept.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoAccept.ForeColor = System.Drawing.Color.Red
        Me.rdoAccept.Location = New System.Drawing.Point(250, 12)
        Me.rdoAccept.Name = "rdoAccept"
        Me.rdoAccept.Size = New System.Drawing.Size(74, 20)
        Me.rdoAccept.TabIndex = 1248
        Me.rdoAccept.Text = "Accept"
        Me.rdoAccept.UseVisualStyleBackColor = True
        '
        'rdoPending
        '
        Me.rdoPending.AutoSize = True
        Me.rdoPending.Checked = True
        Me.rdoPending.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rdoPending.ForeColor = System.Drawing.Color.Red
        Me.rdoPending.Location = New System.Drawing.Point(100, 12)
        Me.rdoPending.Name = "rdoPending"
        Me.rdoPending.Size = New System.Drawing.Size(83, 20)
        Me.rdoPending.TabIndex = 1247
        Me.rdoPending.TabStop = True
        Me.rdoPending.Text = "Pending"
        Me.rdoPending.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(13, 19)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 16)
        Me.Label3.TabIndex = 1246
        Me.Label3.Text = "Valrador Id"
        '
        'txtValradorId
        '
        Me.txtValradorId.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtValradorId.Location = New System.Drawing.Point(106, 16)
        Me.txtValradorId.MaxLength = 6
        Me.txtValradorId.Name = "txtValradorId"
        Me.txtValradorId.Size = New System.Drawing.Size(118, 23)
        Me.txtValradorId.TabIndex = 0
        Me.txtValradorId.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(271, 19)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(30, 16)
        Me.Label4.TabIndex = 1248
        Me.Label4.Text = "Pin"
        '
        'txtPin
        '
        Me.txtPin.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPin.Location = New System.Drawing.Point(329, 16)
        Me.txtPin.MaxLength = 4
        Me.txtPin.Name = "txtPin"
        Me.txtPin.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPin.Size = New System.Drawing.Size(118, 23)
        Me.txtPin.TabIndex = 1
        Me.txtPin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.txtPin.UseSystemPasswordChar = True
        '
        'Panel01
        '
        Me.Panel01.Controls.Add(Me.txtPin)
        Me.Panel01.Controls.Add(Me.Label4)
        Me.Panel01.Controls.Add(Me.txtValradorId)
        Me.Panel01.Controls.Add(Me.cmdLogin)
        Me.Panel01.Controls.Add(Me.Label3)
        Me.Panel01.Location = New System.Drawing.Point(234, 79)
        Me.Panel01.Name = "Panel01"
        Me.Panel01.Size = New System.Drawing.Size(641, 50)
        Me.Panel01.TabIndex = 0
        '
        'cmdCRM
        '
        Me.cmdCRM.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdCRM.Location = New System.Drawing.Point(726, 12)
        Me.cmdCRM.Name = "cmdCRM"
        Me.cmdCRM.Size = New System.Drawing.Size(69, 33)
        Me.cmdCRM.TabIndex = 1245
        Me.cmdCRM.Text = "CRM"
        Me.cmdCRM.UseVisualStyleBackColor = True
        Me.cmdCRM.Visible = False
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(891, 12)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(69, 33)
        Me.cmdPrint.TabIndex = 1246
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdPhoto
        '
        Me.cmdPhoto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPhoto.Location = New System.Drawing.Point(1016, 12)
        Me.cmdPhoto.Name = "cmdPhoto"
        Me.cmdPhoto.Size = New System.Drawing.Size(69, 33)
        Me.cmdPhoto.TabIndex = 1247
        Me.cmdPhoto.Text = "Photo"
        Me.cmdPhoto.UseVisualStyleBackColor = True
        '
        'frmReward
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.cmdPhoto)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdCRM)
        Me.Controls.Add(Me.Panel01)
        Me.Controls.Add(Me.Panel02)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdExit)
        Me.Name = "frmReward"
        Me.Text = "Reward"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel02.ResumeLayout(False)
        Me.Panel02.PerformLayout()
        Me.Panel03.ResumeLayout(False)
        Me.Panel03.PerformLayout()
        Me.Panel04.ResumeLayout(False)
        Me.Panel04.PerformLayout()
        Me.Panel01.ResumeLayout(False)
        Me.Panel01.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents gridView As System.Windows.Forms.DataGrid
    Friend WithEvents cmdAccept As System.Windows.Forms.Button
    Friend WithEvents lblFile As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents txtMobileNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
    Friend WithEvents cmdLogin As System.Windows.Forms.Button
    Friend WithEvents txtMessage As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel02 As System.Windows.Forms.Panel
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtValradorId As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtPin As System.Windows.Forms.TextBox
    Friend WithEvents Panel01 As System.Windows.Forms.Panel
    Friend WithEvents cmdSolved As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtSolution As System.Windows.Forms.TextBox
    Friend WithEvents rdoClosed As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSolved As System.Windows.Forms.RadioButton
    Friend WithEvents rdoAccept As System.Windows.Forms.RadioButton
    Friend WithEvents rdoPending As System.Windows.Forms.RadioButton
    Friend WithEvents Panel03 As System.Windows.Forms.Panel
    Friend WithEvents Panel04 As System.Windows.Forms.Panel
    Friend WithEvents cmdRejected As System.Windows.Forms.Button
    Friend WithEvents cmdCRM As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdPhoto As System.Windows.Forms.Button
End Class
