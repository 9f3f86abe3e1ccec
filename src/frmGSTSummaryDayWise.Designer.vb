<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmGSTSummaryDayWise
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
        Me.gridRegister = New System.Windows.Forms.DataGrid
        Me.cmdGo = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.lblProfit = New System.Windows.Forms.Label
        Me.lblPayble = New System.Windows.Forms.Label
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.dtp1 = New System.Windows.Forms.DateTimePicker
        Me.cboDetailsFrom = New System.Windows.Forms.ComboBox
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker
        Me.DtpDate1 = New System.Windows.Forms.DateTimePicker
        Me.dtp1New = New System.Windows.Forms.DateTimePicker
        CType(Me.gridRegister, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridRegister
        '
        Me.gridRegister.BackColor = System.Drawing.SystemColors.Control
        Me.gridRegister.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridRegister.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridRegister.CaptionVisible = False
        Me.gridRegister.DataMember = ""
        Me.gridRegister.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridRegister.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridRegister.Location = New System.Drawing.Point(190, 155)
        Me.gridRegister.Name = "gridRegister"
        Me.gridRegister.PreferredRowHeight = 30
        Me.gridRegister.ReadOnly = True
        Me.gridRegister.RowHeadersVisible = False
        Me.gridRegister.RowHeaderWidth = 15
        Me.gridRegister.Size = New System.Drawing.Size(644, 296)
        Me.gridRegister.TabIndex = 524
        Me.gridRegister.Visible = False
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(621, 92)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(113, 57)
        Me.cmdGo.TabIndex = 523
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(185, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(269, 25)
        Me.Label1.TabIndex = 526
        Me.Label1.Text = "GST Summary Day Wise"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(258, 128)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 17)
        Me.Label2.TabIndex = 528
        Me.Label2.Text = "Period"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(740, 92)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(94, 57)
        Me.cmdExit.TabIndex = 529
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'lblProfit
        '
        Me.lblProfit.AutoSize = True
        Me.lblProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfit.ForeColor = System.Drawing.Color.Red
        Me.lblProfit.Location = New System.Drawing.Point(449, 454)
        Me.lblProfit.Name = "lblProfit"
        Me.lblProfit.Size = New System.Drawing.Size(50, 13)
        Me.lblProfit.TabIndex = 530
        Me.lblProfit.Text = "lblProfit"
        Me.lblProfit.Visible = False
        '
        'lblPayble
        '
        Me.lblPayble.AutoSize = True
        Me.lblPayble.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPayble.ForeColor = System.Drawing.Color.Red
        Me.lblPayble.Location = New System.Drawing.Point(676, 454)
        Me.lblPayble.Name = "lblPayble"
        Me.lblPayble.Size = New System.Drawing.Size(58, 13)
        Me.lblPayble.TabIndex = 531
        Me.lblPayble.Text = "lblPayble"
        Me.lblPayble.Visible = False
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(854, 195)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(67, 57)
        Me.cmdPrint.TabIndex = 532
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        Me.cmdPrint.Visible = False
        '
        'dtp1
        '
        Me.dtp1.CustomFormat = "dd-MMM-yy"
        Me.dtp1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp1.Location = New System.Drawing.Point(1383, 162)
        Me.dtp1.MaxDate = New Date(2021, 3, 31, 0, 0, 0, 0)
        Me.dtp1.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtp1.Name = "dtp1"
        Me.dtp1.Size = New System.Drawing.Size(100, 20)
        Me.dtp1.TabIndex = 534
        Me.dtp1.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'cboDetailsFrom
        '
        Me.cboDetailsFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDetailsFrom.FormattingEnabled = True
        Me.cboDetailsFrom.Location = New System.Drawing.Point(478, 92)
        Me.cboDetailsFrom.Name = "cboDetailsFrom"
        Me.cboDetailsFrom.Size = New System.Drawing.Size(131, 24)
        Me.cboDetailsFrom.TabIndex = 1053
        '
        'dtpDate2
        '
        Me.dtpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate2.Location = New System.Drawing.Point(478, 126)
        Me.dtpDate2.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.dtpDate2.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtpDate2.Name = "dtpDate2"
        Me.dtpDate2.Size = New System.Drawing.Size(131, 23)
        Me.dtpDate2.TabIndex = 1055
        Me.dtpDate2.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'DtpDate1
        '
        Me.DtpDate1.CustomFormat = "dd-MMM-yy"
        Me.DtpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDate1.Location = New System.Drawing.Point(353, 126)
        Me.DtpDate1.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.DtpDate1.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.DtpDate1.Name = "DtpDate1"
        Me.DtpDate1.Size = New System.Drawing.Size(119, 23)
        Me.DtpDate1.TabIndex = 1054
        Me.DtpDate1.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'dtp1New
        '
        Me.dtp1New.CustomFormat = "dd-MMM-yy"
        Me.dtp1New.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtp1New.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtp1New.Location = New System.Drawing.Point(478, 126)
        Me.dtp1New.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.dtp1New.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtp1New.Name = "dtp1New"
        Me.dtp1New.Size = New System.Drawing.Size(119, 23)
        Me.dtp1New.TabIndex = 1056
        Me.dtp1New.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'frmGSTSummaryDayWise
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.DtpDate1)
        Me.Controls.Add(Me.cboDetailsFrom)
        Me.Controls.Add(Me.dtp1)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.lblPayble)
        Me.Controls.Add(Me.lblProfit)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.gridRegister)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.dtp1New)
        Me.Name = "frmGSTSummaryDayWise"
        Me.Text = "GST Summary Day Wise"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridRegister, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gridRegister As System.Windows.Forms.DataGrid
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblProfit As System.Windows.Forms.Label
    Friend WithEvents lblPayble As System.Windows.Forms.Label
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents dtp1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboDetailsFrom As System.Windows.Forms.ComboBox
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtp1New As System.Windows.Forms.DateTimePicker
End Class
