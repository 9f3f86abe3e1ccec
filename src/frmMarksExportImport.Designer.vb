<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMarksExportImport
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.cboClass = New System.Windows.Forms.ComboBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.cboSection = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.txtExcelSheetName = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.txtAdmNo = New System.Windows.Forms.TextBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.txtName = New System.Windows.Forms.TextBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.txtRollNo = New System.Windows.Forms.TextBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.cboSubject = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.cboExamType = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.txtMarks = New System.Windows.Forms.TextBox
        Me.cmdExportExcel = New System.Windows.Forms.Button
        Me.cmdImportExcel = New System.Windows.Forms.Button
        Me.DataGridView1 = New System.Windows.Forms.DataGridView
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(15, 18)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(90, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Class"
        '
        'cboClass
        '
        Me.cboClass.Location = New System.Drawing.Point(110, 15)
        Me.cboClass.Name = "cboClass"
        Me.cboClass.Size = New System.Drawing.Size(200, 21)
        Me.cboClass.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(15, 46)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(90, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Section"
        '
        'cboSection
        '
        Me.cboSection.Location = New System.Drawing.Point(110, 43)
        Me.cboSection.Name = "cboSection"
        Me.cboSection.Size = New System.Drawing.Size(200, 21)
        Me.cboSection.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Location = New System.Drawing.Point(15, 74)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(90, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Sheet Name"
        '
        'txtExcelSheetName
        '
        Me.txtExcelSheetName.Location = New System.Drawing.Point(110, 71)
        Me.txtExcelSheetName.Name = "txtExcelSheetName"
        Me.txtExcelSheetName.Size = New System.Drawing.Size(200, 20)
        Me.txtExcelSheetName.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.Location = New System.Drawing.Point(15, 102)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(90, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Adm No"
        '
        'txtAdmNo
        '
        Me.txtAdmNo.Location = New System.Drawing.Point(110, 99)
        Me.txtAdmNo.Name = "txtAdmNo"
        Me.txtAdmNo.Size = New System.Drawing.Size(200, 20)
        Me.txtAdmNo.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.Location = New System.Drawing.Point(15, 130)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(90, 18)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Name"
        '
        'txtName
        '
        Me.txtName.Location = New System.Drawing.Point(110, 127)
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(200, 20)
        Me.txtName.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.Location = New System.Drawing.Point(15, 158)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(90, 18)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Roll No"
        '
        'txtRollNo
        '
        Me.txtRollNo.Location = New System.Drawing.Point(110, 155)
        Me.txtRollNo.Name = "txtRollNo"
        Me.txtRollNo.Size = New System.Drawing.Size(200, 20)
        Me.txtRollNo.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.Location = New System.Drawing.Point(15, 186)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(90, 18)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Subject"
        '
        'cboSubject
        '
        Me.cboSubject.Location = New System.Drawing.Point(110, 183)
        Me.cboSubject.Name = "cboSubject"
        Me.cboSubject.Size = New System.Drawing.Size(200, 21)
        Me.cboSubject.TabIndex = 13
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(15, 214)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(90, 18)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Exam Type"
        '
        'cboExamType
        '
        Me.cboExamType.Location = New System.Drawing.Point(110, 211)
        Me.cboExamType.Name = "cboExamType"
        Me.cboExamType.Size = New System.Drawing.Size(200, 21)
        Me.cboExamType.TabIndex = 15
        '
        'Label9
        '
        Me.Label9.Location = New System.Drawing.Point(15, 242)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(90, 18)
        Me.Label9.TabIndex = 16
        Me.Label9.Text = "Marks"
        '
        'txtMarks
        '
        Me.txtMarks.Location = New System.Drawing.Point(110, 239)
        Me.txtMarks.Name = "txtMarks"
        Me.txtMarks.Size = New System.Drawing.Size(200, 20)
        Me.txtMarks.TabIndex = 17
        '
        'cmdExportExcel
        '
        Me.cmdExportExcel.Location = New System.Drawing.Point(110, 272)
        Me.cmdExportExcel.Name = "cmdExportExcel"
        Me.cmdExportExcel.Size = New System.Drawing.Size(120, 30)
        Me.cmdExportExcel.TabIndex = 18
        Me.cmdExportExcel.Text = "&Export to Excel"
        '
        'cmdImportExcel
        '
        Me.cmdImportExcel.Location = New System.Drawing.Point(236, 272)
        Me.cmdImportExcel.Name = "cmdImportExcel"
        Me.cmdImportExcel.Size = New System.Drawing.Size(74, 30)
        Me.cmdImportExcel.TabIndex = 20
        Me.cmdImportExcel.Text = "&Import"
        '
        'DataGridView1
        '
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Location = New System.Drawing.Point(330, 15)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.Size = New System.Drawing.Size(440, 287)
        Me.DataGridView1.TabIndex = 19
        '
        'frmMarksExportImport
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(785, 322)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cboClass)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.cboSection)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtExcelSheetName)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.txtAdmNo)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.txtRollNo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cboSubject)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.cboExamType)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.txtMarks)
        Me.Controls.Add(Me.cmdExportExcel)
        Me.Controls.Add(Me.cmdImportExcel)
        Me.Controls.Add(Me.DataGridView1)
        Me.Name = "frmMarksExportImport"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Marks Export / Import"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cmdExportExcel As System.Windows.Forms.Button
    Friend WithEvents cmdImportExcel As System.Windows.Forms.Button
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
End Class
