<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Form3OnlineClassesForSchool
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form3OnlineClassesForSchool))
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.VideoPlayer = New AxWMPLib.AxWindowsMediaPlayer()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.cmdGo = New System.Windows.Forms.Button()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cmdYoutube = New System.Windows.Forms.Button()
        Me.cmdWeb = New System.Windows.Forms.Button()
        Me.AxAcroPDF1 = New AxAcroPDFLib.AxAcroPDF()
        Me.cmdPDF = New System.Windows.Forms.Button()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.TextboxPath = New System.Windows.Forms.TextBox()
        Me.cmdYoutubeDownload = New System.Windows.Forms.Button()
        CType(Me.VideoPlayer, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxAcroPDF1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.Red
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdExit.Location = New System.Drawing.Point(450, -259)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(10, 10)
        Me.cmdExit.TabIndex = 1252
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'VideoPlayer
        '
        Me.VideoPlayer.Enabled = True
        Me.VideoPlayer.Location = New System.Drawing.Point(790, 114)
        Me.VideoPlayer.Name = "VideoPlayer"
        Me.VideoPlayer.OcxState = CType(resources.GetObject("VideoPlayer.OcxState"), System.Windows.Forms.AxHost.State)
        Me.VideoPlayer.Size = New System.Drawing.Size(189, 178)
        Me.VideoPlayer.TabIndex = 1253
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Red
        Me.Button1.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button1.Location = New System.Drawing.Point(650, 59)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(54, 30)
        Me.Button1.TabIndex = 1254
        Me.Button1.Text = "Exit"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.Color.Red
        Me.cmdGo.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdGo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdGo.Location = New System.Drawing.Point(302, 59)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(62, 30)
        Me.cmdGo.TabIndex = 1255
        Me.cmdGo.Text = "Video"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(177, 12)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(515, 20)
        Me.TextBox1.TabIndex = 1256
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(790, 298)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(189, 173)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 1257
        Me.PictureBox1.TabStop = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Red
        Me.Button2.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.Button2.Location = New System.Drawing.Point(382, 59)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(64, 30)
        Me.Button2.TabIndex = 1258
        Me.Button2.Text = "Picture"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'cmdYoutube
        '
        Me.cmdYoutube.BackColor = System.Drawing.Color.Red
        Me.cmdYoutube.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdYoutube.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdYoutube.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYoutube.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdYoutube.Location = New System.Drawing.Point(461, 59)
        Me.cmdYoutube.Name = "cmdYoutube"
        Me.cmdYoutube.Size = New System.Drawing.Size(76, 30)
        Me.cmdYoutube.TabIndex = 1260
        Me.cmdYoutube.Text = "You Tube"
        Me.cmdYoutube.UseVisualStyleBackColor = False
        '
        'cmdWeb
        '
        Me.cmdWeb.BackColor = System.Drawing.Color.Red
        Me.cmdWeb.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdWeb.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdWeb.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdWeb.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdWeb.Location = New System.Drawing.Point(554, 59)
        Me.cmdWeb.Name = "cmdWeb"
        Me.cmdWeb.Size = New System.Drawing.Size(76, 30)
        Me.cmdWeb.TabIndex = 1261
        Me.cmdWeb.Text = "Web"
        Me.cmdWeb.UseVisualStyleBackColor = False
        '
        'AxAcroPDF1
        '
        Me.AxAcroPDF1.Enabled = True
        Me.AxAcroPDF1.Location = New System.Drawing.Point(94, 114)
        Me.AxAcroPDF1.Name = "AxAcroPDF1"
        Me.AxAcroPDF1.OcxState = CType(resources.GetObject("AxAcroPDF1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxAcroPDF1.Size = New System.Drawing.Size(690, 262)
        Me.AxAcroPDF1.TabIndex = 1262
        '
        'cmdPDF
        '
        Me.cmdPDF.BackColor = System.Drawing.Color.Red
        Me.cmdPDF.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdPDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdPDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPDF.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdPDF.Location = New System.Drawing.Point(209, 59)
        Me.cmdPDF.Name = "cmdPDF"
        Me.cmdPDF.Size = New System.Drawing.Size(62, 30)
        Me.cmdPDF.TabIndex = 1263
        Me.cmdPDF.Text = "PDF"
        Me.cmdPDF.UseVisualStyleBackColor = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'TextboxPath
        '
        Me.TextboxPath.Location = New System.Drawing.Point(115, 382)
        Me.TextboxPath.Name = "TextboxPath"
        Me.TextboxPath.Size = New System.Drawing.Size(515, 20)
        Me.TextboxPath.TabIndex = 1264
        '
        'cmdYoutubeDownload
        '
        Me.cmdYoutubeDownload.BackColor = System.Drawing.Color.Red
        Me.cmdYoutubeDownload.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdYoutubeDownload.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cmdYoutubeDownload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdYoutubeDownload.ForeColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cmdYoutubeDownload.Location = New System.Drawing.Point(725, 12)
        Me.cmdYoutubeDownload.Name = "cmdYoutubeDownload"
        Me.cmdYoutubeDownload.Size = New System.Drawing.Size(150, 30)
        Me.cmdYoutubeDownload.TabIndex = 1265
        Me.cmdYoutubeDownload.Text = "You Tube Download"
        Me.cmdYoutubeDownload.UseVisualStyleBackColor = False
        '
        'Form3OnlineClassesForSchool
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1181, 560)
        Me.Controls.Add(Me.cmdYoutubeDownload)
        Me.Controls.Add(Me.TextboxPath)
        Me.Controls.Add(Me.cmdPDF)
        Me.Controls.Add(Me.AxAcroPDF1)
        Me.Controls.Add(Me.cmdWeb)
        Me.Controls.Add(Me.cmdYoutube)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.VideoPlayer)
        Me.Name = "Form3OnlineClassesForSchool"
        Me.Text = "Form3"
        CType(Me.VideoPlayer, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxAcroPDF1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents VideoPlayer As AxWMPLib.AxWindowsMediaPlayer
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cmdYoutube As System.Windows.Forms.Button
    Friend WithEvents cmdWeb As System.Windows.Forms.Button
    Friend WithEvents AxAcroPDF1 As AxAcroPDFLib.AxAcroPDF
    Friend WithEvents cmdPDF As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents TextboxPath As System.Windows.Forms.TextBox
    Friend WithEvents cmdYoutubeDownload As System.Windows.Forms.Button
End Class
