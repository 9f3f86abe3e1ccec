Imports System.Data.OleDb
Imports Microsoft.Office.Interop
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmGSTReconciliation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' InitializeComponent must run before anything touches the control fields, because the Load
    ''' handler and ExportToExcel's caller rely on the controls it creates.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component list is disposed only when disposing is True, meaning an explicit Dispose
        ' call rather than finalization, since other managed objects must not be touched from a
        ' finalizer.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base Form releases the window handle and the child controls, so it must still run
        ' when there are no components.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.DtpDate1 = New System.Windows.Forms.DateTimePicker
        Me.dtpDate2 = New System.Windows.Forms.DateTimePicker
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cboDetailsFrom = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog
        Me.cmdGo = New System.Windows.Forms.Button
        Me.cboType = New System.Windows.Forms.ComboBox
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        Me.gridLedger = New System.Windows.Forms.DataGrid
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.gridLedger, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DtpDate1
        '
        Me.DtpDate1.CustomFormat = "dd-MMM-yy"
        Me.DtpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpDate1.Location = New System.Drawing.Point(391, 53)
        Me.DtpDate1.MaxDate = New Date(2040, 3, 31, 0, 0, 0, 0)
        Me.DtpDate1.MinDate = New Date(2009, 4, 1, 0, 0, 0, 0)
        Me.DtpDate1.Name = "DtpDate1"
        Me.DtpDate1.Size = New System.Drawing.Size(192, 23)
        Me.DtpDate1.TabIndex = 525
        Me.DtpDate1.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'dtpDate2
        '
        Me.dtpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate2.Location = New System.Drawing.Point(605, 53)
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
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(605, 111)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(131, 55)
        Me.cmdExit.TabIndex = 529
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cboDetailsFrom
        '
        Me.cboDetailsFrom.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDetailsFrom.FormattingEnabled = True
        Me.cboDetailsFrom.Location = New System.Drawing.Point(605, 23)
        Me.cboDetailsFrom.Name = "cboDetailsFrom"
        Me.cboDetailsFrom.Size = New System.Drawing.Size(131, 24)
        Me.cboDetailsFrom.TabIndex = 533
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(290, 56)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(54, 16)
        Me.Label3.TabIndex = 589
        Me.Label3.Text = "Period"
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(391, 111)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(192, 55)
        Me.cmdGo.TabIndex = 1052
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'cboType
        '
        Me.cboType.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.FormattingEnabled = True
        Me.cboType.Items.AddRange(New Object() {"HSN Code", "GST Percentage"})
        Me.cboType.Location = New System.Drawing.Point(391, 23)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(192, 24)
        Me.cboType.TabIndex = 1056
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(768, 38)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(357, 150)
        Me.DataGridView1.TabIndex = 1050
        Me.DataGridView1.Visible = False
        '
        'gridLedger
        '
        Me.gridLedger.BackColor = System.Drawing.SystemColors.Control
        Me.gridLedger.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridLedger.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLedger.CaptionVisible = False
        Me.gridLedger.DataMember = ""
        Me.gridLedger.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLedger.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridLedger.Location = New System.Drawing.Point(309, 194)
        Me.gridLedger.Name = "gridLedger"
        Me.gridLedger.PreferredRowHeight = 30
        Me.gridLedger.ReadOnly = True
        Me.gridLedger.RowHeadersVisible = False
        Me.gridLedger.RowHeaderWidth = 15
        Me.gridLedger.Size = New System.Drawing.Size(591, 354)
        Me.gridLedger.TabIndex = 1057
        Me.gridLedger.Visible = False
        '
        'frmGSTReconciliation
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.gridLedger)
        Me.Controls.Add(Me.cboType)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.cboDetailsFrom)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.DtpDate1)
        Me.Name = "frmGSTReconciliation"
        Me.Text = "GST Reconciliation"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridLedger, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DtpDate1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpDate2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cboDetailsFrom As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Both grids start hidden in the designer, and nothing in this class shows them.
    ''' </summary>
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents gridLedger As System.Windows.Forms.DataGrid

    Dim reportdaStudent As OleDbDataAdapter
    Dim AccountNo, AccountName, Address, TIN, Vaton14, Vaton5, VATAmt5, VATAmt14, Payable, TaxFree, GSTIN, InvNo, Dated, StateCode, StateAndStateCode As String
    Dim Value, HSNCode, TaxableValue, IGSTRate, IGSTOn, IGSTAmt, CGSTRate, CGSTOn, CGSTAmt, SGSTRate, SGSTOn, SGSTAmt, CessOn, CessAmt As String
    Dim VATValue, Category, GST, PurNo, VatOn As String
    Dim FlagGSTIN As Boolean = False

    Private Sub frmGSTReconciliation_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When SecurityAlert is "Yes", books whose status is Hide or No are also left out of the
        ' list.
        If SecurityAlert = "Yes" Then
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
        Else
            FillCombo(cboDetailsFrom, conSoft, "Select Name from tblGroupMaster where Groupp='Sales' and Status<>'Close' order by Name ", "Name", "")
        End If

        ' Invoice is the default sales book.
        cboDetailsFrom.Text = "Invoice"
        ' Each date is assigned before its bound is narrowed. The financial-year dates must still
        ' fall within the designer range of 1-Apr-2009 to 31-Mar-2040, or setting Value throws.
        DtpDate1.Value = MDIForm2.dtpFYear1.Value
        ' The Text of the today picker is turned into a Date by implicit conversion, so it must
        ' parse as a date under the current culture or this line throws.
        dtpDate2.Value = MDIForm2.dtpToday.Text
        DtpDate1.MinDate = MDIForm2.dtpFYear1.Value
        dtpDate2.MaxDate = MDIForm2.dtpFYear2.Value
        Dim t As New ToolTip()
        ' The ToolTip stays visible for 5 seconds
        t.AutoPopDelay = 5000
        ' Setting the initial display delay to 1 second
        t.InitialDelay = 1000

        ' Setting the ReShow delay to half a second.
        t.ReshowDelay = 500

        ' Enable the ToolTip to be shown when the form is not active.
        t.ShowAlways = True
        DtpDate1.Focus()

        ' The reports folder is created at load so that later saves have a folder to write to.
        Dim str1 = AppPath & "\GST Reports"
        ' VB's MkDir raises an error when the folder already exists, which is why it is guarded by
        ' this check.
        If Not System.IO.Directory.Exists(str1) Then
            MkDir(str1)
        End If

    End Sub

    ''' <summary>
    ''' The table is written to a new late-bound Excel workbook with column names in row 1 and
    ''' values below, then saved to ExcelFileName. For example, a table with 3 columns and 2 rows
    ''' fills A1:C1 with headers and A2:C3 with values.
    ''' </summary>
    Public Sub ExportToExcel(ByRef objDT As DataTable)

        Dim objExcel As Object
        Dim objWorksheet As Object, nr As Integer, nc As Integer
        Dim pro As System.Diagnostics.Process()
        Dim proo As System.Diagnostics.Process
        Dim headername As String = ""

        ' The Excel processes already running are recorded before the new instance starts, so that
        ' cleanup can tell them apart from the one this export creates.
        Dim existingExcel As Process() = Process.GetProcessesByName("EXCEL")
        Try
            ' CreateObject throws when no Excel COM server is registered, and that failure is
            ' turned into Nothing so the message below can be shown.
            objExcel = CreateObject("Excel.Application")
        Catch
            objExcel = Nothing
        End Try
        If objExcel Is Nothing Then
            MsgBox("It appears that Excel is not installed on this machine. This operation requires MS Excel to be installed on this machine.", MsgBoxStyle.Critical)
        Else
            Try
                ' With one sheet per new workbook, Worksheets(1) is the only sheet, and every
                ' later write goes to it.
                objExcel.SheetsInNewWorkbook = 1
                objExcel.Workbooks.Add()
                objExcel.Worksheets(1).Select()

                nr = 1
                For nc = 0 To objDT.Columns.Count - 1
                    ' nr serves as the column index here. The header for DataTable column 0 goes
                    ' to sheet column 1.
                    objExcel.cells(1, nr).value = objDT.Columns(nc).ColumnName
                    objExcel.cells(1, nr).EntireRow.Font.Bold() = True
                    nr = nr + 1
                Next

                nr = 2
                nc = 1
                ' The sheet is filled column by column. Row r of the table lands on sheet row r +
                ' 2, below the header, so 3 data rows fill rows 2 to 4.
                For c = 0 To objDT.Columns.Count - 1
                    ' The row counter resets to 2 for each column so that every column starts just
                    ' below its header.
                    nr = 2

                    For r = 0 To objDT.Rows.Count - 1

                        ' Cell indexes are 1-based, while the DataTable indexes c and r are
                        ' 0-based.
                        objExcel.Cells(nr, nc).Value = objDT.Rows(r).ItemArray(c)
                        nr = nr + 1

                    Next
                    nc = nc + 1
                Next
                ' ExcelFileName must already hold the target path, since nothing in this method
                ' sets it.
                objExcel.ActiveCell.Worksheet.SaveAs(ExcelFileName)
                ' The workbook is neither closed nor is Quit called, so releasing the COM
                ' reference leaves the Excel process running until the kill loop below ends it.
                objWorksheet = Nothing
                Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
                objExcel = Nothing
            Catch ex As Exception
                ' After an error, execution still continues to the process cleanup.
                MsgBox(ex.Message)
            End Try

            ' This runs after both success and failure, and ends the processes named EXCEL that were
            ' not running before the export.
            pro = Process.GetProcessesByName("EXCEL")
            For Each proo In pro
                ' FindIndex returns -1 when no recorded process has the same Id. If 1200 was
                ' running before the export and 1200 and 3400 are running now, only 3400 is
                ' killed.
                If Array.FindIndex(existingExcel, Function(x) x.Id = proo.Id) < 0 Then proo.Kill()
            Next
        End If
    End Sub

End Class
