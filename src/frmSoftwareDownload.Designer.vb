<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSoftwareDownload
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdGo = New System.Windows.Forms.Button()
        Me.lblMsg = New System.Windows.Forms.TextBox()
        Me.chkTeamViewer = New System.Windows.Forms.CheckBox()
        Me.chkCrystalReports200532bit = New System.Windows.Forms.CheckBox()
        Me.chkWinRAR32bit = New System.Windows.Forms.CheckBox()
        Me.chkNetFramework = New System.Windows.Forms.CheckBox()
        Me.chkCrystalReports200564bit = New System.Windows.Forms.CheckBox()
        Me.chkAccessDatabaseEngine = New System.Windows.Forms.CheckBox()
        Me.chkAnyDesk = New System.Windows.Forms.CheckBox()
        Me.chkWinRAR64bit = New System.Windows.Forms.CheckBox()
        Me.chkWindowsInstaller = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkUltraViewer = New System.Windows.Forms.CheckBox()
        Me.chkGSTR1OfflineTool2025 = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(210, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(240, 29)
        Me.Label1.TabIndex = 576
        Me.Label1.Text = "Software Download"
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(482, 433)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(73, 33)
        Me.cmdExit.TabIndex = 1008
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdGo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(385, 433)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(73, 33)
        Me.cmdGo.TabIndex = 1007
        Me.cmdGo.Text = "&Go"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(303, 486)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(331, 16)
        Me.lblMsg.TabIndex = 1205
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'chkTeamViewer
        '
        Me.chkTeamViewer.AutoSize = True
        Me.chkTeamViewer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTeamViewer.ForeColor = System.Drawing.Color.Red
        Me.chkTeamViewer.Location = New System.Drawing.Point(20, 230)
        Me.chkTeamViewer.Name = "chkTeamViewer"
        Me.chkTeamViewer.Size = New System.Drawing.Size(118, 20)
        Me.chkTeamViewer.TabIndex = 1018
        Me.chkTeamViewer.Text = "Team Viewer"
        Me.chkTeamViewer.UseVisualStyleBackColor = True
        '
        'chkCrystalReports200532bit
        '
        Me.chkCrystalReports200532bit.AutoSize = True
        Me.chkCrystalReports200532bit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCrystalReports200532bit.ForeColor = System.Drawing.Color.Red
        Me.chkCrystalReports200532bit.Location = New System.Drawing.Point(20, 110)
        Me.chkCrystalReports200532bit.Name = "chkCrystalReports200532bit"
        Me.chkCrystalReports200532bit.Size = New System.Drawing.Size(212, 20)
        Me.chkCrystalReports200532bit.TabIndex = 1017
        Me.chkCrystalReports200532bit.Text = "Crystal Reports 2005 32-bit"
        Me.chkCrystalReports200532bit.UseVisualStyleBackColor = True
        '
        'chkWinRAR32bit
        '
        Me.chkWinRAR32bit.AutoSize = True
        Me.chkWinRAR32bit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWinRAR32bit.ForeColor = System.Drawing.Color.Red
        Me.chkWinRAR32bit.Location = New System.Drawing.Point(20, 290)
        Me.chkWinRAR32bit.Name = "chkWinRAR32bit"
        Me.chkWinRAR32bit.Size = New System.Drawing.Size(131, 20)
        Me.chkWinRAR32bit.TabIndex = 1019
        Me.chkWinRAR32bit.Text = "Win RAR 32-bit"
        Me.chkWinRAR32bit.UseVisualStyleBackColor = True
        '
        'chkNetFramework
        '
        Me.chkNetFramework.AutoSize = True
        Me.chkNetFramework.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNetFramework.ForeColor = System.Drawing.Color.Red
        Me.chkNetFramework.Location = New System.Drawing.Point(20, 20)
        Me.chkNetFramework.Name = "chkNetFramework"
        Me.chkNetFramework.Size = New System.Drawing.Size(159, 20)
        Me.chkNetFramework.TabIndex = 0
        Me.chkNetFramework.Text = ".Net Framework 2.0"
        Me.chkNetFramework.UseVisualStyleBackColor = True
        '
        'chkCrystalReports200564bit
        '
        Me.chkCrystalReports200564bit.AutoSize = True
        Me.chkCrystalReports200564bit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCrystalReports200564bit.ForeColor = System.Drawing.Color.Red
        Me.chkCrystalReports200564bit.Location = New System.Drawing.Point(20, 140)
        Me.chkCrystalReports200564bit.Name = "chkCrystalReports200564bit"
        Me.chkCrystalReports200564bit.Size = New System.Drawing.Size(212, 20)
        Me.chkCrystalReports200564bit.TabIndex = 1025
        Me.chkCrystalReports200564bit.Text = "Crystal Reports 2005 64-bit"
        Me.chkCrystalReports200564bit.UseVisualStyleBackColor = True
        '
        'chkAccessDatabaseEngine
        '
        Me.chkAccessDatabaseEngine.AutoSize = True
        Me.chkAccessDatabaseEngine.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAccessDatabaseEngine.ForeColor = System.Drawing.Color.Red
        Me.chkAccessDatabaseEngine.Location = New System.Drawing.Point(20, 50)
        Me.chkAccessDatabaseEngine.Name = "chkAccessDatabaseEngine"
        Me.chkAccessDatabaseEngine.Size = New System.Drawing.Size(244, 20)
        Me.chkAccessDatabaseEngine.TabIndex = 1036
        Me.chkAccessDatabaseEngine.Text = "Access Database Engine 64-bit"
        Me.chkAccessDatabaseEngine.UseVisualStyleBackColor = True
        '
        'chkAnyDesk
        '
        Me.chkAnyDesk.AutoSize = True
        Me.chkAnyDesk.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAnyDesk.ForeColor = System.Drawing.Color.Red
        Me.chkAnyDesk.Location = New System.Drawing.Point(20, 80)
        Me.chkAnyDesk.Name = "chkAnyDesk"
        Me.chkAnyDesk.Size = New System.Drawing.Size(93, 20)
        Me.chkAnyDesk.TabIndex = 1037
        Me.chkAnyDesk.Text = "Any Desk"
        Me.chkAnyDesk.UseVisualStyleBackColor = True
        '
        'chkWinRAR64bit
        '
        Me.chkWinRAR64bit.AutoSize = True
        Me.chkWinRAR64bit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWinRAR64bit.ForeColor = System.Drawing.Color.Red
        Me.chkWinRAR64bit.Location = New System.Drawing.Point(20, 320)
        Me.chkWinRAR64bit.Name = "chkWinRAR64bit"
        Me.chkWinRAR64bit.Size = New System.Drawing.Size(131, 20)
        Me.chkWinRAR64bit.TabIndex = 1038
        Me.chkWinRAR64bit.Text = "Win RAR 64-bit"
        Me.chkWinRAR64bit.UseVisualStyleBackColor = True
        '
        'chkWindowsInstaller
        '
        Me.chkWindowsInstaller.AutoSize = True
        Me.chkWindowsInstaller.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWindowsInstaller.ForeColor = System.Drawing.Color.Red
        Me.chkWindowsInstaller.Location = New System.Drawing.Point(20, 260)
        Me.chkWindowsInstaller.Name = "chkWindowsInstaller"
        Me.chkWindowsInstaller.Size = New System.Drawing.Size(172, 20)
        Me.chkWindowsInstaller.TabIndex = 1039
        Me.chkWindowsInstaller.Text = "Windows Installer 3.1"
        Me.chkWindowsInstaller.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkGSTR1OfflineTool2025)
        Me.Panel1.Controls.Add(Me.chkUltraViewer)
        Me.Panel1.Controls.Add(Me.chkWindowsInstaller)
        Me.Panel1.Controls.Add(Me.chkWinRAR64bit)
        Me.Panel1.Controls.Add(Me.chkAnyDesk)
        Me.Panel1.Controls.Add(Me.chkAccessDatabaseEngine)
        Me.Panel1.Controls.Add(Me.chkCrystalReports200564bit)
        Me.Panel1.Controls.Add(Me.chkNetFramework)
        Me.Panel1.Controls.Add(Me.chkWinRAR32bit)
        Me.Panel1.Controls.Add(Me.chkCrystalReports200532bit)
        Me.Panel1.Controls.Add(Me.chkTeamViewer)
        Me.Panel1.Location = New System.Drawing.Point(310, 63)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(348, 364)
        Me.Panel1.TabIndex = 1025
        '
        'chkUltraViewer
        '
        Me.chkUltraViewer.AutoSize = True
        Me.chkUltraViewer.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUltraViewer.ForeColor = System.Drawing.Color.Red
        Me.chkUltraViewer.Location = New System.Drawing.Point(20, 200)
        Me.chkUltraViewer.Name = "chkUltraViewer"
        Me.chkUltraViewer.Size = New System.Drawing.Size(111, 20)
        Me.chkUltraViewer.TabIndex = 1040
        Me.chkUltraViewer.Text = "Ultra Viewer"
        Me.chkUltraViewer.UseVisualStyleBackColor = True
        '
        'chkGSTR1OfflineTool2025
        '
        Me.chkGSTR1OfflineTool2025.AutoSize = True
        Me.chkGSTR1OfflineTool2025.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGSTR1OfflineTool2025.ForeColor = System.Drawing.Color.Red
        Me.chkGSTR1OfflineTool2025.Location = New System.Drawing.Point(20, 170)
        Me.chkGSTR1OfflineTool2025.Name = "chkGSTR1OfflineTool2025"
        Me.chkGSTR1OfflineTool2025.Size = New System.Drawing.Size(216, 20)
        Me.chkGSTR1OfflineTool2025.TabIndex = 1041
        Me.chkGSTR1OfflineTool2025.Text = "GSTR-1 Offiline Tool (2025)"
        Me.chkGSTR1OfflineTool2025.UseVisualStyleBackColor = True
        '
        'frmSoftwareDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(933, 590)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmSoftwareDownload"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Software Download"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
    Friend WithEvents chkTeamViewer As System.Windows.Forms.CheckBox
    Friend WithEvents chkCrystalReports200532bit As System.Windows.Forms.CheckBox
    Friend WithEvents chkWinRAR32bit As System.Windows.Forms.CheckBox
    Friend WithEvents chkNetFramework As System.Windows.Forms.CheckBox
    Friend WithEvents chkCrystalReports200564bit As System.Windows.Forms.CheckBox
    Friend WithEvents chkAccessDatabaseEngine As System.Windows.Forms.CheckBox
    Friend WithEvents chkAnyDesk As System.Windows.Forms.CheckBox
    Friend WithEvents chkWinRAR64bit As System.Windows.Forms.CheckBox
    Friend WithEvents chkWindowsInstaller As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkUltraViewer As System.Windows.Forms.CheckBox
    Friend WithEvents chkGSTR1OfflineTool2025 As System.Windows.Forms.CheckBox
End Class
