<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCashInHandSummary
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
        Me.GridLegder = New System.Windows.Forms.DataGrid
        Me.lblDr = New System.Windows.Forms.LinkLabel
        Me.lblCr = New System.Windows.Forms.LinkLabel
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.cmdGo = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.dtpTo = New System.Windows.Forms.DateTimePicker
        Me.Label11 = New System.Windows.Forms.Label
        Me.dtpFrom = New System.Windows.Forms.DateTimePicker
        Me.dtpOpDate2 = New System.Windows.Forms.DateTimePicker
        Me.dtpOpDate1 = New System.Windows.Forms.DateTimePicker
        CType(Me.GridLegder, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GridLegder
        '
        Me.GridLegder.AlternatingBackColor = System.Drawing.SystemColors.AppWorkspace
        Me.GridLegder.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.GridLegder.BackgroundColor = System.Drawing.SystemColors.ControlDarkDark
        Me.GridLegder.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.GridLegder.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.GridLegder.CaptionForeColor = System.Drawing.SystemColors.ActiveCaption
        Me.GridLegder.CaptionVisible = False
        Me.GridLegder.DataMember = ""
        Me.GridLegder.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridLegder.ForeColor = System.Drawing.SystemColors.Info
        Me.GridLegder.GridLineColor = System.Drawing.Color.White
        Me.GridLegder.HeaderBackColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.GridLegder.HeaderFont = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GridLegder.HeaderForeColor = System.Drawing.Color.LightGray
        Me.GridLegder.LinkColor = System.Drawing.SystemColors.GrayText
        Me.GridLegder.Location = New System.Drawing.Point(181, 132)
        Me.GridLegder.Name = "GridLegder"
        Me.GridLegder.ParentRowsBackColor = System.Drawing.SystemColors.AppWorkspace
        Me.GridLegder.ParentRowsForeColor = System.Drawing.SystemColors.Info
        Me.GridLegder.PreferredRowHeight = 30
        Me.GridLegder.RowHeaderWidth = 15
        Me.GridLegder.SelectionBackColor = System.Drawing.SystemColors.GrayText
        Me.GridLegder.Size = New System.Drawing.Size(735, 329)
        Me.GridLegder.TabIndex = 1035
        '
        'lblDr
        '
        Me.lblDr.AutoSize = True
        Me.lblDr.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblDr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDr.LinkColor = System.Drawing.Color.Red
        Me.lblDr.Location = New System.Drawing.Point(620, 464)
        Me.lblDr.Name = "lblDr"
        Me.lblDr.Size = New System.Drawing.Size(20, 13)
        Me.lblDr.TabIndex = 1042
        Me.lblDr.TabStop = True
        Me.lblDr.Text = "Dr"
        Me.lblDr.Visible = False
        '
        'lblCr
        '
        Me.lblCr.AutoSize = True
        Me.lblCr.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.lblCr.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCr.LinkColor = System.Drawing.Color.Red
        Me.lblCr.Location = New System.Drawing.Point(764, 465)
        Me.lblCr.Name = "lblCr"
        Me.lblCr.Size = New System.Drawing.Size(19, 13)
        Me.lblCr.TabIndex = 1041
        Me.lblCr.TabStop = True
        Me.lblCr.Text = "Cr"
        Me.lblCr.Visible = False
        '
        'cmdPrint
        '
        Me.cmdPrint.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdPrint.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(796, 75)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(50, 50)
        Me.cmdPrint.TabIndex = 1034
        Me.cmdPrint.Text = "&Print"
        Me.cmdPrint.UseVisualStyleBackColor = False
        '
        'cmdGo
        '
        Me.cmdGo.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdGo.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(722, 75)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(50, 50)
        Me.cmdGo.TabIndex = 1036
        Me.cmdGo.Text = "&Go"
        Me.cmdGo.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(869, 75)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(50, 50)
        Me.cmdExit.TabIndex = 1037
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(192, 44)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(258, 25)
        Me.Label1.TabIndex = 1038
        Me.Label1.Text = "Cash In Hand Summary"
        '
        'dtpTo
        '
        Me.dtpTo.CustomFormat = "dd-MMM-yy"
        Me.dtpTo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpTo.Location = New System.Drawing.Point(486, 87)
        Me.dtpTo.Name = "dtpTo"
        Me.dtpTo.Size = New System.Drawing.Size(128, 22)
        Me.dtpTo.TabIndex = 1045
        Me.dtpTo.Value = New Date(2013, 4, 1, 5, 0, 0, 0)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(210, 90)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 16)
        Me.Label11.TabIndex = 1043
        Me.Label11.Text = "Period"
        '
        'dtpFrom
        '
        Me.dtpFrom.CustomFormat = "dd-MMM-yy"
        Me.dtpFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFrom.Location = New System.Drawing.Point(327, 87)
        Me.dtpFrom.Name = "dtpFrom"
        Me.dtpFrom.Size = New System.Drawing.Size(125, 22)
        Me.dtpFrom.TabIndex = 1044
        Me.dtpFrom.Value = New Date(2013, 4, 1, 5, 0, 0, 0)
        '
        'dtpOpDate2
        '
        Me.dtpOpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpOpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOpDate2.Location = New System.Drawing.Point(527, 708)
        Me.dtpOpDate2.Name = "dtpOpDate2"
        Me.dtpOpDate2.Size = New System.Drawing.Size(128, 22)
        Me.dtpOpDate2.TabIndex = 1047
        Me.dtpOpDate2.Value = New Date(2013, 4, 1, 5, 0, 0, 0)
        '
        'dtpOpDate1
        '
        Me.dtpOpDate1.CustomFormat = "dd-MMM-yy"
        Me.dtpOpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpOpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpOpDate1.Location = New System.Drawing.Point(368, 708)
        Me.dtpOpDate1.Name = "dtpOpDate1"
        Me.dtpOpDate1.Size = New System.Drawing.Size(125, 22)
        Me.dtpOpDate1.TabIndex = 1046
        Me.dtpOpDate1.Value = New Date(2013, 4, 1, 5, 0, 0, 0)
        '
        'frmCashInHandSummary
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.dtpOpDate2)
        Me.Controls.Add(Me.dtpOpDate1)
        Me.Controls.Add(Me.dtpTo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.dtpFrom)
        Me.Controls.Add(Me.GridLegder)
        Me.Controls.Add(Me.lblDr)
        Me.Controls.Add(Me.lblCr)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmCashInHandSummary"
        Me.Text = "Cash In Hand Summary"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.GridLegder, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GridLegder As System.Windows.Forms.DataGrid
    Friend WithEvents lblDr As System.Windows.Forms.LinkLabel
    Friend WithEvents lblCr As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents dtpTo As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents dtpFrom As System.Windows.Forms.DateTimePicker
    Public WithEvents dtpOpDate2 As System.Windows.Forms.DateTimePicker
    Public WithEvents dtpOpDate1 As System.Windows.Forms.DateTimePicker
End Class
