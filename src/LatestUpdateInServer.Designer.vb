<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LatestUpdateInServer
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.lblTitle = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.txtProduct = New System.Windows.Forms.TextBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.txtVersion = New System.Windows.Forms.TextBox
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.lblMsg = New System.Windows.Forms.Label
        Me.gridView = New System.Windows.Forms.DataGrid
        Me.cmdExit = New System.Windows.Forms.Button
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'lblTitle
        '
        Me.lblTitle.AutoSize = True
        Me.lblTitle.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitle.ForeColor = System.Drawing.Color.Maroon
        Me.lblTitle.Location = New System.Drawing.Point(20, 15)
        Me.lblTitle.Text = "Latest Update In Server"
        Me.lblTitle.Name = "lblTitle"
        Me.lblTitle.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(20, 60)
        Me.Label1.Text = "Product"
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 1
        '
        'txtProduct
        '
        Me.txtProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProduct.Location = New System.Drawing.Point(120, 57)
        Me.txtProduct.Size = New System.Drawing.Size(250, 22)
        Me.txtProduct.Name = "txtProduct"
        Me.txtProduct.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(20, 95)
        Me.Label2.Text = "Version"
        Me.Label2.Name = "Label2"
        Me.Label2.TabIndex = 3
        '
        'txtVersion
        '
        Me.txtVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersion.Location = New System.Drawing.Point(120, 92)
        Me.txtVersion.Size = New System.Drawing.Size(150, 22)
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.TabIndex = 4
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.UseVisualStyleBackColor = True
        Me.cmdUpdate.Location = New System.Drawing.Point(120, 125)
        Me.cmdUpdate.Size = New System.Drawing.Size(90, 35)
        Me.cmdUpdate.Text = "&Update"
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.TabIndex = 5
        '
        'lblMsg
        '
        Me.lblMsg.AutoSize = True
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(220, 135)
        Me.lblMsg.Text = ""
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.TabIndex = 6
        '
        'gridView
        '
        Me.gridView.DataMember = ""
        Me.gridView.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridView.Location = New System.Drawing.Point(20, 170)
        Me.gridView.Size = New System.Drawing.Size(480, 170)
        Me.gridView.CaptionVisible = False
        Me.gridView.Name = "gridView"
        Me.gridView.TabIndex = 7
        '
        'cmdExit
        '
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.UseVisualStyleBackColor = True
        Me.cmdExit.Location = New System.Drawing.Point(410, 350)
        Me.cmdExit.Size = New System.Drawing.Size(90, 35)
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.TabIndex = 8
        '
        'LatestUpdateInServer
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(520, 400)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.gridView)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.txtVersion)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtProduct)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblTitle)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "LatestUpdateInServer"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Latest Update In Server"
        CType(Me.gridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtProduct As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtVersion As System.Windows.Forms.TextBox
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.Label
    Friend WithEvents gridView As System.Windows.Forms.DataGrid
    Friend WithEvents cmdExit As System.Windows.Forms.Button
End Class
