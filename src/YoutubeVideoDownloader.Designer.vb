<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class YoutubeVideoDownloader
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
        Me.cmdYoutubeDownload = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.SuspendLayout()
        '
        'cmdYoutubeDownload
        '
        Me.cmdYoutubeDownload.BackColor = System.Drawing.Color.Red
        Me.cmdYoutubeDownload.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdYoutubeDownload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdYoutubeDownload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYoutubeDownload.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdYoutubeDownload.Location = New System.Drawing.Point(267, 182)
        Me.cmdYoutubeDownload.Name = "cmdYoutubeDownload"
        Me.cmdYoutubeDownload.Size = New System.Drawing.Size(150, 30)
        Me.cmdYoutubeDownload.TabIndex = 1267
        Me.cmdYoutubeDownload.Text = "You Tube Download"
        Me.cmdYoutubeDownload.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(89, 128)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(515, 20)
        Me.TextBox1.TabIndex = 1266
        '
        'YoutubeVideoDownloader
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(667, 521)
        Me.Controls.Add(Me.cmdYoutubeDownload)
        Me.Controls.Add(Me.TextBox1)
        Me.Name = "YoutubeVideoDownloader"
        Me.Text = "YoutubeVideoDownloader"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdYoutubeDownload As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
End Class
