<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCashInHand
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
    Me.cmdGo = New System.Windows.Forms.Button
    Me.Label1 = New System.Windows.Forms.Label
    Me.cmdExit = New System.Windows.Forms.Button
    Me.cmdPrint = New System.Windows.Forms.Button
    Me.lblDr = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.Panel2 = New System.Windows.Forms.Panel
    Me.chkUpdate = New System.Windows.Forms.CheckBox
    Me.Panel2.SuspendLayout()
    Me.SuspendLayout()
    '
    'cmdGo
    '
    Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdGo.Location = New System.Drawing.Point(670, 113)
    Me.cmdGo.Name = "cmdGo"
    Me.cmdGo.Size = New System.Drawing.Size(60, 30)
    Me.cmdGo.TabIndex = 523
    Me.cmdGo.Text = "&Go"
    Me.cmdGo.UseVisualStyleBackColor = True
    '
    'Label1
    '
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.Maroon
    Me.Label1.Location = New System.Drawing.Point(183, 26)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(154, 25)
    Me.Label1.TabIndex = 526
    Me.Label1.Text = "Cash In Hand"
    '
    'cmdExit
    '
    Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
    Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdExit.Location = New System.Drawing.Point(737, 113)
    Me.cmdExit.Name = "cmdExit"
    Me.cmdExit.Size = New System.Drawing.Size(60, 30)
    Me.cmdExit.TabIndex = 529
    Me.cmdExit.Text = "E&xit"
    Me.cmdExit.UseVisualStyleBackColor = True
    '
    'cmdPrint
    '
    Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.cmdPrint.Location = New System.Drawing.Point(802, 45)
    Me.cmdPrint.Name = "cmdPrint"
    Me.cmdPrint.Size = New System.Drawing.Size(61, 23)
    Me.cmdPrint.TabIndex = 532
    Me.cmdPrint.Text = "&Print"
    Me.cmdPrint.UseVisualStyleBackColor = True
    Me.cmdPrint.Visible = False
    '
    'lblDr
    '
    Me.lblDr.AutoSize = True
    Me.lblDr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblDr.ForeColor = System.Drawing.Color.Red
    Me.lblDr.Location = New System.Drawing.Point(211, 30)
    Me.lblDr.Name = "lblDr"
    Me.lblDr.Size = New System.Drawing.Size(62, 17)
    Me.lblDr.TabIndex = 639
    Me.lblDr.Text = "0.00 Dr"
    '
    'Label5
    '
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
    Me.Label5.Location = New System.Drawing.Point(19, 30)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(115, 17)
    Me.Label5.TabIndex = 640
    Me.Label5.Text = "Cash In Hand :"
    '
    'Panel2
    '
    Me.Panel2.Controls.Add(Me.Label5)
    Me.Panel2.Controls.Add(Me.lblDr)
    Me.Panel2.Location = New System.Drawing.Point(360, 185)
    Me.Panel2.Name = "Panel2"
    Me.Panel2.Size = New System.Drawing.Size(448, 315)
    Me.Panel2.TabIndex = 641
    Me.Panel2.Visible = False
    '
    'chkUpdate
    '
    Me.chkUpdate.AutoSize = True
    Me.chkUpdate.Checked = True
    Me.chkUpdate.CheckState = System.Windows.Forms.CheckState.Checked
    Me.chkUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.chkUpdate.ForeColor = System.Drawing.Color.Red
    Me.chkUpdate.Location = New System.Drawing.Point(496, 120)
    Me.chkUpdate.Name = "chkUpdate"
    Me.chkUpdate.Size = New System.Drawing.Size(162, 17)
    Me.chkUpdate.TabIndex = 1090
    Me.chkUpdate.Text = "Update Stock | Account"
    Me.chkUpdate.UseVisualStyleBackColor = True
    '
    'frmCashInHand
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.CancelButton = Me.cmdExit
    Me.ClientSize = New System.Drawing.Size(1367, 742)
    Me.Controls.Add(Me.chkUpdate)
    Me.Controls.Add(Me.Panel2)
    Me.Controls.Add(Me.cmdExit)
    Me.Controls.Add(Me.cmdPrint)
    Me.Controls.Add(Me.Label1)
    Me.Controls.Add(Me.cmdGo)
    Me.Name = "frmCashInHand"
    Me.Text = "Cash In Hand"
    Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
    Me.Panel2.ResumeLayout(False)
    Me.Panel2.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents cmdGo As System.Windows.Forms.Button
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents cmdExit As System.Windows.Forms.Button
  Friend WithEvents cmdPrint As System.Windows.Forms.Button
  Friend WithEvents lblDr As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Panel2 As System.Windows.Forms.Panel
  Friend WithEvents chkUpdate As System.Windows.Forms.CheckBox
End Class
