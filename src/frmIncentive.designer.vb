<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmIncentive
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
        Me.gridLedger = New System.Windows.Forms.DataGrid
        Me.cmdGo = New System.Windows.Forms.Button
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.LnkPaybleAmount = New System.Windows.Forms.LinkLabel
        Me.LnkPaidAmount = New System.Windows.Forms.LinkLabel
        Me.LnkBalance = New System.Windows.Forms.LinkLabel
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker
        Me.Label11 = New System.Windows.Forms.Label
        Me.dtpDate1 = New System.Windows.Forms.DateTimePicker
        CType(Me.gridLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'gridLedger
        '
        Me.gridLedger.BackColor = System.Drawing.SystemColors.Control
        Me.gridLedger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridLedger.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLedger.CaptionVisible = False
        Me.gridLedger.DataMember = ""
        Me.gridLedger.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gridLedger.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridLedger.Location = New System.Drawing.Point(204, 98)
        Me.gridLedger.Name = "gridLedger"
        Me.gridLedger.PreferredRowHeight = 30
        Me.gridLedger.ReadOnly = True
        Me.gridLedger.RowHeadersVisible = False
        Me.gridLedger.RowHeaderWidth = 15
        Me.gridLedger.Size = New System.Drawing.Size(696, 335)
        Me.gridLedger.TabIndex = 601
        Me.gridLedger.Visible = False
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(675, 62)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(64, 30)
        Me.cmdGo.TabIndex = 600
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(157, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(184, 25)
        Me.Label1.TabIndex = 599
        Me.Label1.Text = "Incentive Report"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(827, 62)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(68, 30)
        Me.cmdExit.TabIndex = 606
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'LnkPaybleAmount
        '
        Me.LnkPaybleAmount.AutoSize = True
        Me.LnkPaybleAmount.BackColor = System.Drawing.SystemColors.Control
        Me.LnkPaybleAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkPaybleAmount.LinkColor = System.Drawing.Color.Red
        Me.LnkPaybleAmount.Location = New System.Drawing.Point(599, 454)
        Me.LnkPaybleAmount.Name = "LnkPaybleAmount"
        Me.LnkPaybleAmount.Size = New System.Drawing.Size(25, 17)
        Me.LnkPaybleAmount.TabIndex = 609
        Me.LnkPaybleAmount.TabStop = True
        Me.LnkPaybleAmount.Text = "Dr"
        Me.LnkPaybleAmount.Visible = False
        '
        'LnkPaidAmount
        '
        Me.LnkPaidAmount.AutoSize = True
        Me.LnkPaidAmount.BackColor = System.Drawing.SystemColors.Control
        Me.LnkPaidAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkPaidAmount.LinkColor = System.Drawing.Color.Red
        Me.LnkPaidAmount.Location = New System.Drawing.Point(706, 454)
        Me.LnkPaidAmount.Name = "LnkPaidAmount"
        Me.LnkPaidAmount.Size = New System.Drawing.Size(24, 17)
        Me.LnkPaidAmount.TabIndex = 608
        Me.LnkPaidAmount.TabStop = True
        Me.LnkPaidAmount.Text = "Cr"
        Me.LnkPaidAmount.Visible = False
        '
        'LnkBalance
        '
        Me.LnkBalance.AutoSize = True
        Me.LnkBalance.BackColor = System.Drawing.SystemColors.Control
        Me.LnkBalance.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LnkBalance.LinkColor = System.Drawing.Color.Green
        Me.LnkBalance.Location = New System.Drawing.Point(795, 454)
        Me.LnkBalance.Name = "LnkBalance"
        Me.LnkBalance.Size = New System.Drawing.Size(66, 17)
        Me.LnkBalance.TabIndex = 607
        Me.LnkBalance.TabStop = True
        Me.LnkBalance.Text = "Balance"
        Me.LnkBalance.Visible = False
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(745, 62)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(76, 30)
        Me.cmdPrint.TabIndex = 610
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'dtpDate2
        '
        Me.dtpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate2.Location = New System.Drawing.Point(561, 66)
        Me.dtpDate2.Name = "dtpDate2"
        Me.dtpDate2.Size = New System.Drawing.Size(102, 22)
        Me.dtpDate2.TabIndex = 1038
        Me.dtpDate2.Value = New Date(2013, 4, 1, 5, 0, 0, 0)
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(381, 71)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(54, 16)
        Me.Label11.TabIndex = 1036
        Me.Label11.Text = "Period"
        '
        'dtpDate1
        '
        Me.dtpDate1.CustomFormat = "dd-MMM-yy"
        Me.dtpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate1.Location = New System.Drawing.Point(453, 66)
        Me.dtpDate1.Name = "dtpDate1"
        Me.dtpDate1.Size = New System.Drawing.Size(102, 22)
        Me.dtpDate1.TabIndex = 1037
        Me.dtpDate1.Value = New Date(2013, 4, 1, 5, 0, 0, 0)
        '
        'frmIncentive
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1350, 742)
        Me.Controls.Add(Me.gridLedger)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.dtpDate1)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.LnkPaybleAmount)
        Me.Controls.Add(Me.LnkPaidAmount)
        Me.Controls.Add(Me.LnkBalance)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmIncentive"
        Me.Text = "Incentive Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.gridLedger, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents gridLedger As System.Windows.Forms.DataGrid
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents LnkPaybleAmount As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkPaidAmount As System.Windows.Forms.LinkLabel
    Friend WithEvents LnkBalance As System.Windows.Forms.LinkLabel
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Public WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Public WithEvents dtpDate1 As System.Windows.Forms.DateTimePicker
End Class
