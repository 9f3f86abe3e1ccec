<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGSTR1_2022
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
        Me.cmdb2b = New System.Windows.Forms.Button
        Me.ComboBox1 = New System.Windows.Forms.ComboBox
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Button2 = New System.Windows.Forms.Button
        Me.Label3 = New System.Windows.Forms.Label
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker
        Me.DtpDate1 = New System.Windows.Forms.DateTimePicker
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.cmdhsn = New System.Windows.Forms.Button
        Me.cmddocs = New System.Windows.Forms.Button
        Me.cmdcdnr = New System.Windows.Forms.Button
        Me.cmdb2cs = New System.Windows.Forms.Button
        Me.cmdexemp = New System.Windows.Forms.Button
        Me.cmdcdnur = New System.Windows.Forms.Button
        Me.cmdb2cl = New System.Windows.Forms.Button
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'cmdb2b
        '
        Me.cmdb2b.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdb2b.Location = New System.Drawing.Point(226, 231)
        Me.cmdb2b.Name = "cmdb2b"
        Me.cmdb2b.Size = New System.Drawing.Size(106, 55)
        Me.cmdb2b.TabIndex = 1067
        Me.cmdb2b.Text = "b2b"
        Me.cmdb2b.UseVisualStyleBackColor = True
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(703, 266)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 21)
        Me.ComboBox1.TabIndex = 1068
        Me.ComboBox1.Visible = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(703, 315)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 1069
        Me.TextBox1.Visible = False
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(703, 350)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 1070
        Me.TextBox2.Visible = False
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(703, 376)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(106, 55)
        Me.Button2.TabIndex = 1071
        Me.Button2.Text = "Get Sheet Name"
        Me.Button2.UseVisualStyleBackColor = True
        Me.Button2.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(479, 67)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 16)
        Me.Label3.TabIndex = 1074
        Me.Label3.Text = "Period"
        '
        'dtpDate2
        '
        Me.dtpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpDate2.Enabled = False
        Me.dtpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate2.Location = New System.Drawing.Point(739, 64)
        Me.dtpDate2.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.dtpDate2.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtpDate2.Name = "dtpDate2"
        Me.dtpDate2.Size = New System.Drawing.Size(131, 23)
        Me.dtpDate2.TabIndex = 1073
        Me.dtpDate2.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'DtpDate1
        '
        Me.DtpDate1.CustomFormat = "dd-MMM-yy"
        Me.DtpDate1.Enabled = False
        Me.DtpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDate1.Location = New System.Drawing.Point(580, 64)
        Me.DtpDate1.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.DtpDate1.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.DtpDate1.Name = "DtpDate1"
        Me.DtpDate1.Size = New System.Drawing.Size(119, 23)
        Me.DtpDate1.TabIndex = 1072
        Me.DtpDate1.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(830, 116)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(240, 150)
        Me.DataGridView1.TabIndex = 1075
        Me.DataGridView1.Visible = False
        '
        'cmdhsn
        '
        Me.cmdhsn.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdhsn.Location = New System.Drawing.Point(338, 48)
        Me.cmdhsn.Name = "cmdhsn"
        Me.cmdhsn.Size = New System.Drawing.Size(106, 55)
        Me.cmdhsn.TabIndex = 1077
        Me.cmdhsn.Text = "hsn"
        Me.cmdhsn.UseVisualStyleBackColor = True
        '
        'cmddocs
        '
        Me.cmddocs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmddocs.Location = New System.Drawing.Point(226, 48)
        Me.cmddocs.Name = "cmddocs"
        Me.cmddocs.Size = New System.Drawing.Size(106, 55)
        Me.cmddocs.TabIndex = 1078
        Me.cmddocs.Text = "docs"
        Me.cmddocs.UseVisualStyleBackColor = True
        '
        'cmdcdnr
        '
        Me.cmdcdnr.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcdnr.Location = New System.Drawing.Point(338, 109)
        Me.cmdcdnr.Name = "cmdcdnr"
        Me.cmdcdnr.Size = New System.Drawing.Size(106, 55)
        Me.cmdcdnr.TabIndex = 1080
        Me.cmdcdnr.Text = "cdnr"
        Me.cmdcdnr.UseVisualStyleBackColor = True
        '
        'cmdb2cs
        '
        Me.cmdb2cs.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdb2cs.Location = New System.Drawing.Point(226, 170)
        Me.cmdb2cs.Name = "cmdb2cs"
        Me.cmdb2cs.Size = New System.Drawing.Size(106, 55)
        Me.cmdb2cs.TabIndex = 1079
        Me.cmdb2cs.Text = "b2cs"
        Me.cmdb2cs.UseVisualStyleBackColor = True
        '
        'cmdexemp
        '
        Me.cmdexemp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdexemp.Location = New System.Drawing.Point(507, 248)
        Me.cmdexemp.Name = "cmdexemp"
        Me.cmdexemp.Size = New System.Drawing.Size(106, 55)
        Me.cmdexemp.TabIndex = 1081
        Me.cmdexemp.Text = "exemp"
        Me.cmdexemp.UseVisualStyleBackColor = True
        Me.cmdexemp.Visible = False
        '
        'cmdcdnur
        '
        Me.cmdcdnur.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdcdnur.Location = New System.Drawing.Point(226, 109)
        Me.cmdcdnur.Name = "cmdcdnur"
        Me.cmdcdnur.Size = New System.Drawing.Size(106, 55)
        Me.cmdcdnur.TabIndex = 1082
        Me.cmdcdnur.Text = "cdnur"
        Me.cmdcdnur.UseVisualStyleBackColor = True
        '
        'cmdb2cl
        '
        Me.cmdb2cl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdb2cl.Location = New System.Drawing.Point(338, 170)
        Me.cmdb2cl.Name = "cmdb2cl"
        Me.cmdb2cl.Size = New System.Drawing.Size(106, 55)
        Me.cmdb2cl.TabIndex = 1083
        Me.cmdb2cl.Text = "b2cl"
        Me.cmdb2cl.UseVisualStyleBackColor = True
        '
        'frmGSTR1_2022
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1095, 428)
        Me.Controls.Add(Me.cmdb2cl)
        Me.Controls.Add(Me.cmdcdnur)
        Me.Controls.Add(Me.cmdexemp)
        Me.Controls.Add(Me.cmdcdnr)
        Me.Controls.Add(Me.cmdb2cs)
        Me.Controls.Add(Me.cmddocs)
        Me.Controls.Add(Me.cmdhsn)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.DtpDate1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.cmdb2b)
        Me.Name = "frmGSTR1b2b"
        Me.Text = "frmGSTR1"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdb2b As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdhsn As System.Windows.Forms.Button
    Friend WithEvents cmddocs As System.Windows.Forms.Button
    Friend WithEvents cmdcdnr As System.Windows.Forms.Button
    Friend WithEvents cmdb2cs As System.Windows.Forms.Button
    Friend WithEvents cmdexemp As System.Windows.Forms.Button
    Friend WithEvents cmdcdnur As System.Windows.Forms.Button
    Friend WithEvents cmdb2cl As System.Windows.Forms.Button
End Class
