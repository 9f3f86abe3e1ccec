Imports System.Data.OleDb
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGSTReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every control field is Nothing until InitializeComponent has run, so code that uses them
    ''' must come after this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False the call comes from the finalizer, so other managed objects must
        ' not be touched then.
        If disposing AndAlso components IsNot Nothing Then
            ' Controls added through Controls.Add are released by the base form's Dispose, so this
            ' container only covers components registered with it.
            components.Dispose()
        End If
        ' The base call runs last so the window handle is released after the child components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.dtpDate1 = New System.Windows.Forms.DateTimePicker
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cboDetailsFrom = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.cmdGSTR1 = New System.Windows.Forms.Button
        Me.cmdGSTR2 = New System.Windows.Forms.Button
        Me.cmdGSTR3B = New System.Windows.Forms.Button
        Me.cmdUpdate = New System.Windows.Forms.Button
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.chkCAEmail = New System.Windows.Forms.CheckBox
        Me.cmdGo = New System.Windows.Forms.Button
        Me.chkGSTR1 = New System.Windows.Forms.CheckBox
        Me.chkGSTR2 = New System.Windows.Forms.CheckBox
        Me.chkGSTR3B = New System.Windows.Forms.CheckBox
        Me.chkSendToCompany = New System.Windows.Forms.CheckBox
        Me.chkUpdateGSTIN = New System.Windows.Forms.CheckBox
        Me.chkOldHSN = New System.Windows.Forms.CheckBox
        Me.chkOldGSTR1_2017 = New System.Windows.Forms.CheckBox
        Me.cmdDownloadGSTR1_2022 = New System.Windows.Forms.Button
        Me.cmdHSNValidate = New System.Windows.Forms.Button
        Me.cmdDownloadGSTR1_2025 = New System.Windows.Forms.Button
        Me.chkOldGSTR1_2022 = New System.Windows.Forms.CheckBox
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dtpDate1
        '
        Me.dtpDate1.CustomFormat = "dd-MMM-yy"
        Me.dtpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate1.Location = New System.Drawing.Point(322, 192)
        Me.dtpDate1.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.dtpDate1.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtpDate1.Name = "dtpDate1"
        Me.dtpDate1.Size = New System.Drawing.Size(119, 23)
        Me.dtpDate1.TabIndex = 525
        Me.dtpDate1.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'dtpDate2
        '
        Me.dtpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate2.Location = New System.Drawing.Point(481, 192)
        Me.dtpDate2.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.dtpDate2.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.dtpDate2.Name = "dtpDate2"
        Me.dtpDate2.Size = New System.Drawing.Size(131, 23)
        Me.dtpDate2.TabIndex = 527
        Me.dtpDate2.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(481, 413)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(104, 55)
        Me.cmdExit.TabIndex = 529
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cboDetailsFrom
        '
        Me.cboDetailsFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDetailsFrom.FormattingEnabled = True
        Me.cboDetailsFrom.Location = New System.Drawing.Point(768, 130)
        Me.cboDetailsFrom.Name = "cboDetailsFrom"
        Me.cboDetailsFrom.Size = New System.Drawing.Size(131, 24)
        Me.cboDetailsFrom.TabIndex = 533
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(221, 195)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 16)
        Me.Label3.TabIndex = 589
        Me.Label3.Text = "Period"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(1011, 110)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(240, 150)
        Me.DataGridView1.TabIndex = 1050
        Me.DataGridView1.Visible = False
        '
        'cmdGSTR1
        '
        Me.cmdGSTR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGSTR1.Location = New System.Drawing.Point(322, 501)
        Me.cmdGSTR1.Name = "cmdGSTR1"
        Me.cmdGSTR1.Size = New System.Drawing.Size(106, 55)
        Me.cmdGSTR1.TabIndex = 1051
        Me.cmdGSTR1.Text = "GSTR - 1"
        Me.cmdGSTR1.UseVisualStyleBackColor = True
        Me.cmdGSTR1.Visible = False
        '
        'cmdGSTR2
        '
        Me.cmdGSTR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGSTR2.Location = New System.Drawing.Point(451, 501)
        Me.cmdGSTR2.Name = "cmdGSTR2"
        Me.cmdGSTR2.Size = New System.Drawing.Size(106, 55)
        Me.cmdGSTR2.TabIndex = 1053
        Me.cmdGSTR2.Text = "GSTR - 2"
        Me.cmdGSTR2.UseVisualStyleBackColor = True
        Me.cmdGSTR2.Visible = False
        '
        'cmdGSTR3B
        '
        Me.cmdGSTR3B.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGSTR3B.Location = New System.Drawing.Point(576, 501)
        Me.cmdGSTR3B.Name = "cmdGSTR3B"
        Me.cmdGSTR3B.Size = New System.Drawing.Size(106, 55)
        Me.cmdGSTR3B.TabIndex = 1054
        Me.cmdGSTR3B.Text = "GSTR - 3 B"
        Me.cmdGSTR3B.UseVisualStyleBackColor = True
        Me.cmdGSTR3B.Visible = False
        '
        'cmdUpdate
        '
        Me.cmdUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdate.Location = New System.Drawing.Point(768, 39)
        Me.cmdUpdate.Name = "cmdUpdate"
        Me.cmdUpdate.Size = New System.Drawing.Size(106, 55)
        Me.cmdUpdate.TabIndex = 1055
        Me.cmdUpdate.Text = "Update GSTIN"
        Me.cmdUpdate.UseVisualStyleBackColor = True
        '
        'cboType
        '
        Me.cboType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"Type - 1", "Type - 2"})
        Me.cboType.Location = New System.Drawing.Point(768, 100)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(131, 24)
        Me.cboType.TabIndex = 1056
        Me.cboType.Text = "Type - 1"
        Me.cboType.Visible = False
        '
        'chkCAEmail
        '
        Me.chkCAEmail.AutoSize = True
        Me.chkCAEmail.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCAEmail.ForeColor = System.Drawing.Color.Red
        Me.chkCAEmail.Location = New System.Drawing.Point(511, 280)
        Me.chkCAEmail.Name = "chkCAEmail"
        Me.chkCAEmail.Size = New System.Drawing.Size(101, 21)
        Me.chkCAEmail.TabIndex = 1059
        Me.chkCAEmail.Text = "C.A. Email"
        Me.chkCAEmail.UseVisualStyleBackColor = True
        Me.chkCAEmail.Visible = False
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(322, 413)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(106, 55)
        Me.cmdGo.TabIndex = 1060
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'chkGSTR1
        '
        Me.chkGSTR1.AutoSize = True
        Me.chkGSTR1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGSTR1.ForeColor = System.Drawing.Color.Red
        Me.chkGSTR1.Location = New System.Drawing.Point(322, 240)
        Me.chkGSTR1.Name = "chkGSTR1"
        Me.chkGSTR1.Size = New System.Drawing.Size(95, 21)
        Me.chkGSTR1.TabIndex = 1061
        Me.chkGSTR1.Text = "GSTR - 1"
        Me.chkGSTR1.UseVisualStyleBackColor = True
        '
        'chkGSTR2
        '
        Me.chkGSTR2.AutoSize = True
        Me.chkGSTR2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGSTR2.ForeColor = System.Drawing.Color.Red
        Me.chkGSTR2.Location = New System.Drawing.Point(322, 280)
        Me.chkGSTR2.Name = "chkGSTR2"
        Me.chkGSTR2.Size = New System.Drawing.Size(95, 21)
        Me.chkGSTR2.TabIndex = 1062
        Me.chkGSTR2.Text = "GSTR - 2"
        Me.chkGSTR2.UseVisualStyleBackColor = True
        '
        'chkGSTR3B
        '
        Me.chkGSTR3B.AutoSize = True
        Me.chkGSTR3B.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGSTR3B.ForeColor = System.Drawing.Color.Red
        Me.chkGSTR3B.Location = New System.Drawing.Point(322, 320)
        Me.chkGSTR3B.Name = "chkGSTR3B"
        Me.chkGSTR3B.Size = New System.Drawing.Size(110, 21)
        Me.chkGSTR3B.TabIndex = 1063
        Me.chkGSTR3B.Text = "GSTR - 3 B"
        Me.chkGSTR3B.UseVisualStyleBackColor = True
        '
        'chkSendToCompany
        '
        Me.chkSendToCompany.AutoSize = True
        Me.chkSendToCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSendToCompany.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkSendToCompany.Location = New System.Drawing.Point(322, 360)
        Me.chkSendToCompany.Name = "chkSendToCompany"
        Me.chkSendToCompany.Size = New System.Drawing.Size(154, 21)
        Me.chkSendToCompany.TabIndex = 1064
        Me.chkSendToCompany.Text = "Send to Company"
        Me.chkSendToCompany.UseVisualStyleBackColor = True
        '
        'chkUpdateGSTIN
        '
        Me.chkUpdateGSTIN.AutoSize = True
        Me.chkUpdateGSTIN.Checked = True
        Me.chkUpdateGSTIN.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdateGSTIN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpdateGSTIN.ForeColor = System.Drawing.Color.Red
        Me.chkUpdateGSTIN.Location = New System.Drawing.Point(768, 12)
        Me.chkUpdateGSTIN.Name = "chkUpdateGSTIN"
        Me.chkUpdateGSTIN.Size = New System.Drawing.Size(131, 21)
        Me.chkUpdateGSTIN.TabIndex = 1065
        Me.chkUpdateGSTIN.Text = "Update GSTIN"
        Me.chkUpdateGSTIN.UseVisualStyleBackColor = True
        '
        'chkOldHSN
        '
        Me.chkOldHSN.AutoSize = True
        Me.chkOldHSN.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOldHSN.ForeColor = System.Drawing.Color.Red
        Me.chkOldHSN.Location = New System.Drawing.Point(768, 230)
        Me.chkOldHSN.Name = "chkOldHSN"
        Me.chkOldHSN.Size = New System.Drawing.Size(89, 21)
        Me.chkOldHSN.TabIndex = 1067
        Me.chkOldHSN.Text = "Old HSN"
        Me.chkOldHSN.UseVisualStyleBackColor = True
        Me.chkOldHSN.Visible = False
        '
        'chkOldGSTR1_2017
        '
        Me.chkOldGSTR1_2017.AutoSize = True
        Me.chkOldGSTR1_2017.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOldGSTR1_2017.ForeColor = System.Drawing.Color.Red
        Me.chkOldGSTR1_2017.Location = New System.Drawing.Point(768, 190)
        Me.chkOldGSTR1_2017.Name = "chkOldGSTR1_2017"
        Me.chkOldGSTR1_2017.Size = New System.Drawing.Size(178, 21)
        Me.chkOldGSTR1_2017.TabIndex = 1066
        Me.chkOldGSTR1_2017.Text = "Old GSTR - 1 (2017)"
        Me.chkOldGSTR1_2017.UseVisualStyleBackColor = True
        Me.chkOldGSTR1_2017.Visible = False
        '
        'cmdDownloadGSTR1_2022
        '
        Me.cmdDownloadGSTR1_2022.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDownloadGSTR1_2022.Location = New System.Drawing.Point(768, 364)
        Me.cmdDownloadGSTR1_2022.Name = "cmdDownloadGSTR1_2022"
        Me.cmdDownloadGSTR1_2022.Size = New System.Drawing.Size(213, 78)
        Me.cmdDownloadGSTR1_2022.TabIndex = 1068
        Me.cmdDownloadGSTR1_2022.Text = "Download GSTR-1 2022"
        Me.cmdDownloadGSTR1_2022.UseVisualStyleBackColor = True
        '
        'cmdHSNValidate
        '
        Me.cmdHSNValidate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdHSNValidate.Location = New System.Drawing.Point(921, 39)
        Me.cmdHSNValidate.Name = "cmdHSNValidate"
        Me.cmdHSNValidate.Size = New System.Drawing.Size(92, 44)
        Me.cmdHSNValidate.TabIndex = 1217
        Me.cmdHSNValidate.Text = "HSN Validate"
        Me.cmdHSNValidate.UseVisualStyleBackColor = True
        '
        'cmdDownloadGSTR1_2025
        '
        Me.cmdDownloadGSTR1_2025.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDownloadGSTR1_2025.Location = New System.Drawing.Point(768, 280)
        Me.cmdDownloadGSTR1_2025.Name = "cmdDownloadGSTR1_2025"
        Me.cmdDownloadGSTR1_2025.Size = New System.Drawing.Size(213, 78)
        Me.cmdDownloadGSTR1_2025.TabIndex = 1218
        Me.cmdDownloadGSTR1_2025.Text = "Download GSTR-1 2025"
        Me.cmdDownloadGSTR1_2025.UseVisualStyleBackColor = True
        '
        'chkOldGSTR1_2022
        '
        Me.chkOldGSTR1_2022.AutoSize = True
        Me.chkOldGSTR1_2022.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOldGSTR1_2022.ForeColor = System.Drawing.Color.Red
        Me.chkOldGSTR1_2022.Location = New System.Drawing.Point(511, 240)
        Me.chkOldGSTR1_2022.Name = "chkOldGSTR1_2022"
        Me.chkOldGSTR1_2022.Size = New System.Drawing.Size(178, 21)
        Me.chkOldGSTR1_2022.TabIndex = 1219
        Me.chkOldGSTR1_2022.Text = "Old GSTR - 1 (2022)"
        Me.chkOldGSTR1_2022.UseVisualStyleBackColor = True
        '
        'frmGSTReports
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.chkOldGSTR1_2022)
        Me.Controls.Add(Me.cmdDownloadGSTR1_2025)
        Me.Controls.Add(Me.cmdHSNValidate)
        Me.Controls.Add(Me.cmdDownloadGSTR1_2022)
        Me.Controls.Add(Me.chkOldHSN)
        Me.Controls.Add(Me.chkOldGSTR1_2017)
        Me.Controls.Add(Me.chkUpdateGSTIN)
        Me.Controls.Add(Me.chkSendToCompany)
        Me.Controls.Add(Me.chkGSTR3B)
        Me.Controls.Add(Me.chkGSTR2)
        Me.Controls.Add(Me.chkGSTR1)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.chkCAEmail)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cmdGSTR3B)
        Me.Controls.Add(Me.cmdGSTR2)
        Me.Controls.Add(Me.cmdGSTR1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboDetailsFrom)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.dtpDate1)
        Me.Name = "frmGSTReports"
        Me.Text = "GST Reports"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    ''' <summary>
    ''' Both pickers only accept dates from 1-Apr-2009 to 31-Mar-2040. Setting Value outside that
    ''' range from code throws ArgumentOutOfRangeException.
    ''' </summary>
    Friend WithEvents dtpDate1 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' Both pickers start at 1-Apr-2010, so the period covers a single day until either one is
    ''' changed.
    ''' </summary>
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' cmdExit is the form's CancelButton, so pressing Esc clicks it too.
    ''' </summary>
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    ''' <summary>
    ''' InitializeComponent adds no items to this combo box, so its list starts empty.
    ''' </summary>
    Friend WithEvents cboDetailsFrom As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' The dialog is a component rather than a control, so it is never added to Controls and has no
    ''' place on the form.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    ''' <summary>
    ''' The grid is hidden, and its setup is wrapped in BeginInit and EndInit so its properties are
    ''' applied as one batch.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    ''' <summary>
    ''' The three GSTR buttons start hidden, while the matching check boxes below them start
    ''' visible.
    ''' </summary>
    Friend WithEvents cmdGSTR1 As System.Windows.Forms.Button
    Friend WithEvents cmdGSTR2 As System.Windows.Forms.Button
    Friend WithEvents cmdGSTR3B As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    ''' <summary>
    ''' The combo box starts hidden, showing "Type - 1", which is the first of its two preset items.
    ''' </summary>
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents chkCAEmail As System.Windows.Forms.CheckBox
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents chkGSTR1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGSTR2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkGSTR3B As System.Windows.Forms.CheckBox
    Friend WithEvents chkSendToCompany As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This is the only check box that starts checked.
    ''' </summary>
    Friend WithEvents chkUpdateGSTIN As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' This box and the 2017 box start hidden, but the 2022 box stays visible.
    ''' </summary>
    Friend WithEvents chkOldHSN As System.Windows.Forms.CheckBox
    Friend WithEvents chkOldGSTR1_2017 As System.Windows.Forms.CheckBox
    Friend WithEvents cmdDownloadGSTR1_2022 As System.Windows.Forms.Button
    Friend WithEvents cmdHSNValidate As System.Windows.Forms.Button
    Friend WithEvents cmdDownloadGSTR1_2025 As System.Windows.Forms.Button
    Friend WithEvents chkOldGSTR1_2022 As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' The adapter stays Nothing until it is assigned, so calling it before then raises
    ''' NullReferenceException.
    ''' </summary>
    Dim reportdaStudent As OleDbDataAdapter
    ''' <summary>
    ''' Amounts and rates are held as String, so they need converting before any arithmetic.
    ''' </summary>
    Dim AccountNo, AccountName, Address, TIN, Vaton14, Vaton5, VATAmt5, VATAmt14, Payable, TaxFree, GSTIN, InvNo, Dated, BillNo, BillDate, StateCode, StateAndStateCode, Value, HSNCode, InvValue, TaxableValue, ZeroTaxableValue As String
    ''' <summary>
    ''' These fields are also Strings, so tax rates and amounts must be converted before they are
    ''' summed or multiplied.
    ''' </summary>
    Dim IGSTRate, IGSTOn, IGSTAmt, CGSTRate, CGSTOn, CGSTAmt, SGSTRate, SGSTOn, SGSTAmt, CessOn, CessAmt, VATValue, Category, GST, PurNo, VatOn, PayableAmount As String
    ''' <summary>
    ''' File paths stay Nothing until they are assigned.
    ''' </summary>
    Dim FileNameGSTR1Sour, FileNameGSTR2Sour, FileNameGSTR3BSour As String
    Dim FileNameGSTR1, FileNameGSTR2, FileNameGSTR3B, FileName, GSTR1SheetName As String
    ''' <summary>
    ''' The flag starts False on each new form instance.
    ''' </summary>
    Dim FlagGSTIN As Boolean = False
End Class
