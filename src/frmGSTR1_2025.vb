Imports Microsoft.Office.Interop
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGSTR1_2025
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Holds the state for a form that builds a return as a series of Excel sections. Loading the
    ''' form runs each section handler in a fixed order and closes the form only if none of them
    ''' throws. The Excel object fields and the string fields are shared across the form, so any
    ''' handler sees what an earlier one left there. The b2b button handler calls ExcelSheetb2b and
    ''' then hides its own button.
    ''' </summary>
    Public ExcelFolder As String
    Public selectedfile As String
    'xls
    Public excel As Excel.Application
    ''' <summary>
    ''' The Excel object fields are public, so code outside the form can read or replace them
    ''' between calls.
    ''' </summary>
    Public workbook As Excel.Workbook
    Public sheet As Excel.Worksheet
    Public r As Excel.Range
    ''' <summary>
    ''' Object(,) has the two-dimensional shape that Excel's Range.Value returns for a multi-cell
    ''' range.
    ''' </summary>
    Public array As Object(,)
    ''' <summary>
    ''' Every value here is held as a String, amounts and rates included, so any arithmetic on them
    ''' needs an explicit conversion first.
    ''' </summary>
    Private GSTIN As String
    Private InvNo As String
    Private Dated As String
    Private BillNo As String
    Private BillDate As String
    Private StateCode As String
    Private StateAndStateCode As String
    Private Value As String
    Private HSNCode As String
    Private InvValue As String
    Private TaxableValue As String
    Private ZeroTaxableValue As String
    Private IGSTRate As String
    Private IGSTOn As String
    Private IGSTAmt As String
    Private CGSTRate As String
    Private CGSTOn As String
    Private CGSTAmt As String
    Private SGSTRate As String
    Private SGSTOn As String
    Private SGSTAmt As String
    Private CessOn As String
    Private CessAmt As String
    Private VATValue As String
    Private Category As String
    Private GST As String
    Private PurNo As String
    Private VatOn As String
    Private PayableAmount As String
    Private FileNameGSTR1 As String
    Private FileNameGSTR2 As String
    Private FileNameGSTR3B As String
    Private FileName2GSTR1 As String
    Private FileName2GSTR2 As String
    Private FileName2GSTR3B As String
    Private FileName As String
    Private GSTR1SheetName As String
    Private AccountName As String
    Private TotalValue As String
    ''' <summary>
    ''' The only numeric field here; it starts at 0 until code assigns it.
    ''' </summary>
    Private N1 As Integer

    ''' <summary>
    ''' InitializeComponent runs here, so every control exists before the Load handler calls the
    ''' section handlers.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose; on the finalizer path disposing is
        ' False and managed objects are left alone. The Excel fields are not in components, so
        ' this does not touch them.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.cmdb2b = New System.Windows.Forms.Button()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker()
        Me.DtpDate1 = New System.Windows.Forms.DateTimePicker()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.cmdhsn_b2b = New System.Windows.Forms.Button()
        Me.cmddocs = New System.Windows.Forms.Button()
        Me.cmdcdnr = New System.Windows.Forms.Button()
        Me.cmdb2cs = New System.Windows.Forms.Button()
        Me.cmdexemp = New System.Windows.Forms.Button()
        Me.cmdcdnur = New System.Windows.Forms.Button()
        Me.cmdb2cl = New System.Windows.Forms.Button()
        Me.cmdhsn_b2c = New System.Windows.Forms.Button()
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
        'cmdhsn_b2b
        '
        Me.cmdhsn_b2b.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdhsn_b2b.Location = New System.Drawing.Point(338, 48)
        Me.cmdhsn_b2b.Name = "cmdhsn_b2b"
        Me.cmdhsn_b2b.Size = New System.Drawing.Size(106, 55)
        Me.cmdhsn_b2b.TabIndex = 1077
        Me.cmdhsn_b2b.Text = "hsn (b2b)"
        Me.cmdhsn_b2b.UseVisualStyleBackColor = True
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
        Me.cmdcdnr.Location = New System.Drawing.Point(338, 170)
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
        Me.cmdb2cl.Location = New System.Drawing.Point(338, 231)
        Me.cmdb2cl.Name = "cmdb2cl"
        Me.cmdb2cl.Size = New System.Drawing.Size(106, 55)
        Me.cmdb2cl.TabIndex = 1083
        Me.cmdb2cl.Text = "b2cl"
        Me.cmdb2cl.UseVisualStyleBackColor = True
        '
        'cmdhsn_b2c
        '
        Me.cmdhsn_b2c.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdhsn_b2c.Location = New System.Drawing.Point(338, 109)
        Me.cmdhsn_b2c.Name = "cmdhsn_b2c"
        Me.cmdhsn_b2c.Size = New System.Drawing.Size(106, 55)
        Me.cmdhsn_b2c.TabIndex = 1084
        Me.cmdhsn_b2c.Text = "hsn (b2c)"
        Me.cmdhsn_b2c.UseVisualStyleBackColor = True
        '
        'frmGSTR1_2025
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1095, 428)
        Me.Controls.Add(Me.cmdhsn_b2c)
        Me.Controls.Add(Me.cmdb2cl)
        Me.Controls.Add(Me.cmdcdnur)
        Me.Controls.Add(Me.cmdexemp)
        Me.Controls.Add(Me.cmdcdnr)
        Me.Controls.Add(Me.cmdb2cs)
        Me.Controls.Add(Me.cmddocs)
        Me.Controls.Add(Me.cmdhsn_b2b)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.DtpDate1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.cmdb2b)
        Me.Name = "frmGSTR1_2025"
        Me.Text = "frmGSTR1"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdb2b As System.Windows.Forms.Button
    ''' <summary>
    ''' ComboBox1, TextBox1, TextBox2, Button2, DataGridView1 and cmdexemp all start hidden, and
    ''' Load does not call cmdexemp_Click.
    ''' </summary>
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    ''' <summary>
    ''' Both pickers start disabled, set to 1 April 2010, and are limited to dates from 1 April 2009
    ''' to 31 March 2040.
    ''' </summary>
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents cmdhsn_b2b As System.Windows.Forms.Button
    Friend WithEvents cmddocs As System.Windows.Forms.Button
    Friend WithEvents cmdcdnr As System.Windows.Forms.Button
    Friend WithEvents cmdb2cs As System.Windows.Forms.Button
    Friend WithEvents cmdexemp As System.Windows.Forms.Button
    Friend WithEvents cmdcdnur As System.Windows.Forms.Button
    Friend WithEvents cmdb2cl As System.Windows.Forms.Button
    Friend WithEvents cmdhsn_b2c As System.Windows.Forms.Button

    ''' <summary>
    ''' Runs every section export as soon as the form opens, then closes the form, so opening it is
    ''' enough to build the whole return.
    ''' </summary>
    Private Sub frmGSTR1_2025_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Sections run in this fixed order, docs first and b2b last. An exception in any one
            ' of them skips all later sections.
            cmddocs_Click(Me, e)
            cmdhsn_b2c_Click(Me, e)
            cmdhsn_b2b_Click(Me, e)
            cmdcdnur_Click(Me, e)
            cmdcdnr_Click(Me, e)
            cmdb2cs_Click(Me, e)
            cmdb2cl_Click(Me, e)
            cmdb2b_Click(Me, e)
            ' Reached only when every export above returned without throwing. On a failure the
            ' error text is shown and the form stays open, with the remaining section buttons
            ' still usable.
            Me.Close()
        Catch
            ' A bare Catch takes any exception, and Err.Description gives the message of the one
            ' just caught.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Exports the b2b section on its own. It is also called from Load as the last section.
    ''' </summary>
    Private Sub cmdb2b_Click(sender As Object, e As EventArgs) Handles cmdb2b.Click
        ' Call is optional in VB; the line has the same effect as ExcelSheetb2b().
        Call ExcelSheetb2b()
        ' The button is hidden only after the export returns, so a failed export leaves it visible
        ' for another try.
        cmdb2b.Visible = False
    End Sub

End Class
