<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBackupOnline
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
        Me.cmdUploadBackup = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.Button1 = New System.Windows.Forms.Button
        Me.ChkUpload = New System.Windows.Forms.CheckBox
        Me.cmdDownload = New System.Windows.Forms.Button
        Me.SuspendLayout()
        '
        'cmdUploadBackup
        '
        Me.cmdUploadBackup.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdUploadBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUploadBackup.Location = New System.Drawing.Point(406, 207)
        Me.cmdUploadBackup.Name = "cmdUploadBackup"
        Me.cmdUploadBackup.Size = New System.Drawing.Size(150, 100)
        Me.cmdUploadBackup.TabIndex = 2
        Me.cmdUploadBackup.Text = "Upload"
        Me.cmdUploadBackup.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(574, 207)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(150, 100)
        Me.cmdExit.TabIndex = 3
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(181, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(165, 25)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Backup Online"
        '
        'cboCategory
        '
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.Items.AddRange(New Object() {"Automatic", "Manual"})
        Me.cboCategory.Location = New System.Drawing.Point(218, 138)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(188, 24)
        Me.cboCategory.TabIndex = 1037
        Me.cboCategory.Text = "Automatic"
        Me.cboCategory.Visible = False
        '
        'Button1
        '
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(672, 60)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(188, 102)
        Me.Button1.TabIndex = 1038
        Me.Button1.Text = "Attendance Import"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'ChkUpload
        '
        Me.ChkUpload.AutoSize = True
        Me.ChkUpload.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkUpload.ForeColor = System.Drawing.Color.Red
        Me.ChkUpload.Location = New System.Drawing.Point(409, 326)
        Me.ChkUpload.Name = "ChkUpload"
        Me.ChkUpload.Size = New System.Drawing.Size(147, 20)
        Me.ChkUpload.TabIndex = 1039
        Me.ChkUpload.Text = "&Upload for Import"
        Me.ChkUpload.UseVisualStyleBackColor = True
        Me.ChkUpload.Visible = False
        '
        'cmdDownload
        '
        Me.cmdDownload.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDownload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDownload.Location = New System.Drawing.Point(218, 207)
        Me.cmdDownload.Name = "cmdDownload"
        Me.cmdDownload.Size = New System.Drawing.Size(150, 100)
        Me.cmdDownload.TabIndex = 1040
        Me.cmdDownload.Text = "Download"
        Me.cmdDownload.UseVisualStyleBackColor = True
        Me.cmdDownload.Visible = False
        '
        'frmBackupOnline
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.cmdDownload)
        Me.Controls.Add(Me.ChkUpload)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdUploadBackup)
        Me.Name = "frmBackupOnline"
        Me.Text = "Backup Online"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdUploadBackup As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents ServiceController1 As System.ServiceProcess.ServiceController
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents ChkUpload As System.Windows.Forms.CheckBox
    Friend WithEvents cmdDownload As System.Windows.Forms.Button
End Class
