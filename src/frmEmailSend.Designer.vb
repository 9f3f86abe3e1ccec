<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmailSend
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
        Me.txtTeam = New System.Windows.Forms.TextBox()
        Me.txtHost = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.cmdAttach = New System.Windows.Forms.Button()
        Me.txtSubject = New System.Windows.Forms.TextBox()
        Me.txtPassword = New System.Windows.Forms.TextBox()
        Me.txtBody = New System.Windows.Forms.TextBox()
        Me.txtTo = New System.Windows.Forms.TextBox()
        Me.txtURL = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cmdSend = New System.Windows.Forms.Button()
        Me.lblHeader = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'txtTeam
        '
        Me.txtTeam.Location = New System.Drawing.Point(979, 291)
        Me.txtTeam.Name = "txtTeam"
        Me.txtTeam.Size = New System.Drawing.Size(142, 20)
        Me.txtTeam.TabIndex = 639
        Me.txtTeam.Text = "Sales Team"
        Me.txtTeam.Visible = False
        '
        'txtHost
        '
        Me.txtHost.Location = New System.Drawing.Point(807, 291)
        Me.txtHost.Name = "txtHost"
        Me.txtHost.Size = New System.Drawing.Size(166, 20)
        Me.txtHost.TabIndex = 638
        Me.txtHost.Text = "webmail.mailhost.example"
        Me.txtHost.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(324, 265)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(60, 16)
        Me.Label3.TabIndex = 637
        Me.Label3.Text = "Subject"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(404, 466)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(393, 43)
        Me.ListBox1.TabIndex = 636
        '
        'cmdAttach
        '
        Me.cmdAttach.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdAttach.Location = New System.Drawing.Point(722, 265)
        Me.cmdAttach.Name = "cmdAttach"
        Me.cmdAttach.Size = New System.Drawing.Size(75, 23)
        Me.cmdAttach.TabIndex = 635
        Me.cmdAttach.Text = "Attach files"
        Me.cmdAttach.UseVisualStyleBackColor = True
        Me.cmdAttach.Visible = False
        '
        'txtSubject
        '
        Me.txtSubject.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSubject.Location = New System.Drawing.Point(404, 263)
        Me.txtSubject.Name = "txtSubject"
        Me.txtSubject.Size = New System.Drawing.Size(314, 23)
        Me.txtSubject.TabIndex = 634
        Me.txtSubject.Text = "Daily Report"
        '
        'txtPassword
        '
        Me.txtPassword.Location = New System.Drawing.Point(979, 317)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(142, 20)
        Me.txtPassword.TabIndex = 633
        Me.txtPassword.Text = "YOUR_SMTP_PASSWORD"
        Me.txtPassword.Visible = False
        '
        'txtBody
        '
        Me.txtBody.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtBody.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBody.ForeColor = System.Drawing.Color.Black
        Me.txtBody.Location = New System.Drawing.Point(404, 289)
        Me.txtBody.Multiline = True
        Me.txtBody.Name = "txtBody"
        Me.txtBody.Size = New System.Drawing.Size(393, 171)
        Me.txtBody.TabIndex = 632
        Me.txtBody.Text = vbCrLf & vbCrLf & "This email can used only for demo purpose ."
        '
        'txtTo
        '
        Me.txtTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTo.ForeColor = System.Drawing.Color.Red
        Me.txtTo.Location = New System.Drawing.Point(404, 236)
        Me.txtTo.Name = "txtTo"
        Me.txtTo.Size = New System.Drawing.Size(314, 23)
        Me.txtTo.TabIndex = 631
        Me.txtTo.Text = "reports@mailhost.example"
        '
        'txtURL
        '
        Me.txtURL.Location = New System.Drawing.Point(807, 317)
        Me.txtURL.Name = "txtURL"
        Me.txtURL.Size = New System.Drawing.Size(166, 20)
        Me.txtURL.TabIndex = 630
        Me.txtURL.Text = "demo@mailhost.example"
        Me.txtURL.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(324, 237)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(70, 16)
        Me.Label7.TabIndex = 629
        Me.Label7.Text = "Email To"
        '
        'cmdSend
        '
        Me.cmdSend.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdSend.Location = New System.Drawing.Point(404, 132)
        Me.cmdSend.Name = "cmdSend"
        Me.cmdSend.Size = New System.Drawing.Size(180, 85)
        Me.cmdSend.TabIndex = 628
        Me.cmdSend.Text = "Send Email"
        Me.cmdSend.UseVisualStyleBackColor = True
        '
        'lblHeader
        '
        Me.lblHeader.AutoSize = True
        Me.lblHeader.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHeader.ForeColor = System.Drawing.Color.Maroon
        Me.lblHeader.Location = New System.Drawing.Point(180, 34)
        Me.lblHeader.Name = "lblHeader"
        Me.lblHeader.Size = New System.Drawing.Size(278, 26)
        Me.lblHeader.TabIndex = 640
        Me.lblHeader.Text = "Email Send Confirmation"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(617, 132)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(180, 85)
        Me.cmdExit.TabIndex = 641
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'frmEmailSend
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.lblHeader)
        Me.Controls.Add(Me.txtTeam)
        Me.Controls.Add(Me.txtHost)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.cmdAttach)
        Me.Controls.Add(Me.txtSubject)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.txtBody)
        Me.Controls.Add(Me.txtTo)
        Me.Controls.Add(Me.txtURL)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmdSend)
        Me.Name = "frmEmailSend"
        Me.Text = "Email Send Confirmation"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtTeam As System.Windows.Forms.TextBox
    Friend WithEvents txtHost As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents cmdAttach As System.Windows.Forms.Button
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtBody As System.Windows.Forms.TextBox
    Friend WithEvents txtTo As System.Windows.Forms.TextBox
    Friend WithEvents txtURL As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cmdSend As System.Windows.Forms.Button
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
End Class
