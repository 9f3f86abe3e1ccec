<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmActivation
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
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.lblSerialKey = New System.Windows.Forms.Label()
        Me.txtProductKey = New System.Windows.Forms.TextBox()
        Me.lblPartnerCode = New System.Windows.Forms.Label()
        Me.txtPartnerCode = New System.Windows.Forms.TextBox()
        Me.lblMode = New System.Windows.Forms.Label()
        Me.cboMode = New System.Windows.Forms.ComboBox()
        Me.cmdRegisteredNow = New System.Windows.Forms.Button()
        Me.cmdRegisteredLater = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Maroon
        Me.lblHeader.Location = New System.Drawing.Point(100, 20)
        Me.lblHeader.Size = New System.Drawing.Size(220, 26)
        Me.lblHeader.TabIndex = 0
        Me.lblHeader.Text = "Software Activation"
        Me.lblHeader.Name = "lblHeader"
        '
        'lblSerialKey
        '
        Me.lblSerialKey.AutoSize = True
        Me.lblSerialKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSerialKey.Location = New System.Drawing.Point(30, 80)
        Me.lblSerialKey.Size = New System.Drawing.Size(90, 17)
        Me.lblSerialKey.TabIndex = 1
        Me.lblSerialKey.Text = "Product Key"
        Me.lblSerialKey.Name = "lblSerialKey"
        '
        'txtProductKey
        '
        Me.txtProductKey.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtProductKey.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProductKey.Location = New System.Drawing.Point(150, 77)
        Me.txtProductKey.MaxLength = 19
        Me.txtProductKey.Size = New System.Drawing.Size(230, 24)
        Me.txtProductKey.TabIndex = 2
        Me.txtProductKey.Name = "txtProductKey"
        '
        'lblPartnerCode
        '
        Me.lblPartnerCode.AutoSize = True
        Me.lblPartnerCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPartnerCode.Location = New System.Drawing.Point(30, 115)
        Me.lblPartnerCode.Size = New System.Drawing.Size(96, 17)
        Me.lblPartnerCode.TabIndex = 3
        Me.lblPartnerCode.Text = "Partner Code"
        Me.lblPartnerCode.Name = "lblPartnerCode"
        '
        'txtPartnerCode
        '
        Me.txtPartnerCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPartnerCode.Location = New System.Drawing.Point(150, 112)
        Me.txtPartnerCode.Size = New System.Drawing.Size(230, 24)
        Me.txtPartnerCode.TabIndex = 4
        Me.txtPartnerCode.Name = "txtPartnerCode"
        '
        'lblMode
        '
        Me.lblMode.AutoSize = True
        Me.lblMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMode.Location = New System.Drawing.Point(30, 150)
        Me.lblMode.Size = New System.Drawing.Size(44, 17)
        Me.lblMode.TabIndex = 5
        Me.lblMode.Text = "Mode"
        Me.lblMode.Name = "lblMode"
        '
        'cboMode
        '
        Me.cboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMode.FormattingEnabled = True
        Me.cboMode.Items.AddRange(New Object() {"Professional", "Educational"})
        Me.cboMode.Location = New System.Drawing.Point(150, 147)
        Me.cboMode.Size = New System.Drawing.Size(230, 26)
        Me.cboMode.TabIndex = 6
        Me.cboMode.Name = "cboMode"
        '
        'cmdRegisteredNow
        '
        Me.cmdRegisteredNow.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegisteredNow.Location = New System.Drawing.Point(150, 195)
        Me.cmdRegisteredNow.Size = New System.Drawing.Size(110, 32)
        Me.cmdRegisteredNow.TabIndex = 7
        Me.cmdRegisteredNow.Text = "Register Now"
        Me.cmdRegisteredNow.UseVisualStyleBackColor = True
        Me.cmdRegisteredNow.Name = "cmdRegisteredNow"
        '
        'cmdRegisteredLater
        '
        Me.cmdRegisteredLater.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdRegisteredLater.Location = New System.Drawing.Point(270, 195)
        Me.cmdRegisteredLater.Size = New System.Drawing.Size(110, 32)
        Me.cmdRegisteredLater.TabIndex = 8
        Me.cmdRegisteredLater.Text = "Register Later"
        Me.cmdRegisteredLater.UseVisualStyleBackColor = True
        Me.cmdRegisteredLater.Name = "cmdRegisteredLater"
        '
        'frmActivation
        '
        Me.AcceptButton = Me.cmdRegisteredNow
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.CancelButton = Me.cmdRegisteredLater
        Me.ClientSize = New System.Drawing.Size(420, 250)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.lblSerialKey)
        Me.Controls.Add(Me.txtProductKey)
        Me.Controls.Add(Me.lblPartnerCode)
        Me.Controls.Add(Me.txtPartnerCode)
        Me.Controls.Add(Me.lblMode)
        Me.Controls.Add(Me.cboMode)
        Me.Controls.Add(Me.cmdRegisteredNow)
        Me.Controls.Add(Me.cmdRegisteredLater)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmActivation"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Activation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents lblSerialKey As System.Windows.Forms.Label
    Friend WithEvents txtProductKey As System.Windows.Forms.TextBox
    Friend WithEvents lblPartnerCode As System.Windows.Forms.Label
    Friend WithEvents txtPartnerCode As System.Windows.Forms.TextBox
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents cboMode As System.Windows.Forms.ComboBox
    Friend WithEvents cmdRegisteredNow As System.Windows.Forms.Button
    Friend WithEvents cmdRegisteredLater As System.Windows.Forms.Button
End Class
