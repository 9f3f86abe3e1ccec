<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRestore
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.txtRestoreName = New System.Windows.Forms.TextBox
        Me.DirListBox1 = New Microsoft.VisualBasic.Compatibility.VB6.DirListBox
        Me.DriveListBox1 = New Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
        Me.FileListBox1 = New Microsoft.VisualBasic.Compatibility.VB6.FileListBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.CmdExit = New System.Windows.Forms.Button
        Me.cmdRestore = New System.Windows.Forms.Button
        Me.lblMsg = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.txtRestoreName)
        Me.Panel1.Location = New System.Drawing.Point(254, 55)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(387, 198)
        Me.Panel1.TabIndex = 0
        '
        'txtRestoreName
        '
        Me.txtRestoreName.BackColor = System.Drawing.SystemColors.Menu
        Me.txtRestoreName.Location = New System.Drawing.Point(178, 164)
        Me.txtRestoreName.Name = "txtRestoreName"
        Me.txtRestoreName.ReadOnly = True
        Me.txtRestoreName.Size = New System.Drawing.Size(196, 20)
        Me.txtRestoreName.TabIndex = 487
        '
        'DirListBox1
        '
        Me.DirListBox1.FormattingEnabled = True
        Me.DirListBox1.IntegralHeight = False
        Me.DirListBox1.Location = New System.Drawing.Point(264, 67)
        Me.DirListBox1.Name = "DirListBox1"
        Me.DirListBox1.Size = New System.Drawing.Size(159, 146)
        Me.DirListBox1.TabIndex = 1
        '
        'DriveListBox1
        '
        Me.DriveListBox1.FormattingEnabled = True
        Me.DriveListBox1.Location = New System.Drawing.Point(264, 219)
        Me.DriveListBox1.Name = "DriveListBox1"
        Me.DriveListBox1.Size = New System.Drawing.Size(159, 21)
        Me.DriveListBox1.TabIndex = 2
        '
        'FileListBox1
        '
        Me.FileListBox1.FormattingEnabled = True
        Me.FileListBox1.Location = New System.Drawing.Point(432, 67)
        Me.FileListBox1.Name = "FileListBox1"
        Me.FileListBox1.Pattern = "*.*"
        Me.FileListBox1.Size = New System.Drawing.Size(196, 147)
        Me.FileListBox1.TabIndex = 3
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Comic Sans MS", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Maroon
        Me.Label8.Location = New System.Drawing.Point(216, 22)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 30)
        Me.Label8.TabIndex = 484
        Me.Label8.Text = "Restore"
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.Color.Red
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdExit.ForeColor = System.Drawing.Color.White
        Me.CmdExit.Location = New System.Drawing.Point(451, 259)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(72, 28)
        Me.CmdExit.TabIndex = 485
        Me.CmdExit.Text = "E&xit"
        Me.CmdExit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.CmdExit.UseVisualStyleBackColor = False
        '
        'cmdRestore
        '
        Me.cmdRestore.BackColor = System.Drawing.Color.Red
        Me.cmdRestore.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdRestore.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdRestore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRestore.ForeColor = System.Drawing.Color.White
        Me.cmdRestore.Location = New System.Drawing.Point(363, 259)
        Me.cmdRestore.Name = "cmdRestore"
        Me.cmdRestore.Size = New System.Drawing.Size(72, 28)
        Me.cmdRestore.TabIndex = 486
        Me.cmdRestore.Text = "&Restore"
        Me.cmdRestore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.cmdRestore.UseVisualStyleBackColor = False
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.Font = New System.Drawing.Font("Comic Sans MS", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(360, 300)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(48, 18)
        Me.lblMsg.TabIndex = 528
        Me.lblMsg.Text = "lblMsg"
        '
        'frmRestore
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.cmdRestore)
        Me.Controls.Add(Me.CmdExit)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.FileListBox1)
        Me.Controls.Add(Me.DriveListBox1)
        Me.Controls.Add(Me.DirListBox1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frmRestore"
        Me.Text = "Restore"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DirListBox1 As Microsoft.VisualBasic.Compatibility.VB6.DirListBox
    Friend WithEvents DriveListBox1 As Microsoft.VisualBasic.Compatibility.VB6.DriveListBox
    Friend WithEvents FileListBox1 As Microsoft.VisualBasic.Compatibility.VB6.FileListBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdRestore As System.Windows.Forms.Button
    Friend WithEvents txtRestoreName As System.Windows.Forms.TextBox
    Friend WithEvents lblMsg As System.Windows.Forms.Label
End Class
