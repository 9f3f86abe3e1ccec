<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTrailBalance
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblDr = New System.Windows.Forms.TextBox
        Me.lblCr = New System.Windows.Forms.TextBox
        Me.gridLedger = New System.Windows.Forms.DataGrid
        Me.chkUpdate = New System.Windows.Forms.CheckBox
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdGo = New System.Windows.Forms.Button
        CType(Me.gridLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(179, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(151, 25)
        Me.Label1.TabIndex = 615
        Me.Label1.Text = "Trail Balance"
        '
        'lblDr
        '
        Me.lblDr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDr.ForeColor = System.Drawing.Color.Red
        Me.lblDr.Location = New System.Drawing.Point(639, 489)
        Me.lblDr.Name = "lblDr"
        Me.lblDr.Size = New System.Drawing.Size(119, 16)
        Me.lblDr.TabIndex = 1081
        Me.lblDr.Text = "0.00"
        Me.lblDr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblDr.Visible = False
        '
        'lblCr
        '
        Me.lblCr.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCr.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCr.ForeColor = System.Drawing.Color.Red
        Me.lblCr.Location = New System.Drawing.Point(791, 489)
        Me.lblCr.Name = "lblCr"
        Me.lblCr.Size = New System.Drawing.Size(122, 16)
        Me.lblCr.TabIndex = 1083
        Me.lblCr.Text = "0.00"
        Me.lblCr.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblCr.Visible = False
        '
        'gridLedger
        '
        Me.gridLedger.BackColor = System.Drawing.Color.WhiteSmoke
        Me.gridLedger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridLedger.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLedger.CaptionVisible = False
        Me.gridLedger.DataMember = ""
        Me.gridLedger.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLedger.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridLedger.Location = New System.Drawing.Point(229, 106)
        Me.gridLedger.Name = "gridLedger"
        Me.gridLedger.PreferredRowHeight = 30
        Me.gridLedger.ReadOnly = True
        Me.gridLedger.RowHeadersVisible = False
        Me.gridLedger.RowHeaderWidth = 15
        Me.gridLedger.Size = New System.Drawing.Size(704, 377)
        Me.gridLedger.TabIndex = 1085
        Me.gridLedger.Visible = False
        '
        'chkUpdate
        '
        Me.chkUpdate.AutoSize = True
        Me.chkUpdate.Checked = True
        Me.chkUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpdate.ForeColor = System.Drawing.Color.Red
        Me.chkUpdate.Location = New System.Drawing.Point(558, 69)
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.Size = New System.Drawing.Size(162, 17)
        Me.chkUpdate.TabIndex = 1089
        Me.chkUpdate.Text = "Update Stock | Account"
        Me.chkUpdate.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(797, 61)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(65, 30)
        Me.cmdPrint.TabIndex = 1088
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(868, 61)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(65, 30)
        Me.cmdExit.TabIndex = 1087
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(726, 61)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(65, 30)
        Me.cmdGo.TabIndex = 1086
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'frmTrailBalance
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.chkUpdate)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.gridLedger)
        Me.Controls.Add(Me.lblDr)
        Me.Controls.Add(Me.lblCr)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmTrailBalance"
        Me.Text = "Trail Balance"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridLedger, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDr As System.Windows.Forms.TextBox
    Friend WithEvents lblCr As System.Windows.Forms.TextBox
    Friend WithEvents gridLedger As System.Windows.Forms.DataGrid
    Friend WithEvents chkUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdGo As System.Windows.Forms.Button
End Class
