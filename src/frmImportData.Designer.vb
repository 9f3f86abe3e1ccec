<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmImportData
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
        Me.ChkSales = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cmdExit = New System.Windows.Forms.Button()
        Me.cmdImport = New System.Windows.Forms.Button()
        Me.ChkProduct = New System.Windows.Forms.CheckBox()
        Me.ChkOthers = New System.Windows.Forms.CheckBox()
        Me.ChkPurchase = New System.Windows.Forms.CheckBox()
        Me.ChkCreditNote = New System.Windows.Forms.CheckBox()
        Me.ChkDebitNote = New System.Windows.Forms.CheckBox()
        Me.ChkLetter = New System.Windows.Forms.CheckBox()
        Me.ChkAccount = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.chkGeneral = New System.Windows.Forms.CheckBox()
        Me.chkDues = New System.Windows.Forms.CheckBox()
        Me.chkStock = New System.Windows.Forms.CheckBox()
        Me.chkCashBok = New System.Windows.Forms.CheckBox()
        Me.lblMsg = New System.Windows.Forms.TextBox()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.chkExpiry = New System.Windows.Forms.CheckBox()
        Me.chkErrorMessage = New System.Windows.Forms.CheckBox()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'ChkSales
        '
        Me.ChkSales.AutoSize = True
        Me.ChkSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSales.ForeColor = System.Drawing.Color.Red
        Me.ChkSales.Location = New System.Drawing.Point(20, 15)
        Me.ChkSales.Name = "ChkSales"
        Me.ChkSales.Size = New System.Drawing.Size(67, 20)
        Me.ChkSales.TabIndex = 0
        Me.ChkSales.Text = "&Sales"
        Me.ChkSales.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(210, 19)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(147, 29)
        Me.Label1.TabIndex = 576
        Me.Label1.Text = "Import Data"
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(500, 204)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(73, 33)
        Me.cmdExit.TabIndex = 1008
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'cmdImport
        '
        Me.cmdImport.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdImport.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdImport.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdImport.Location = New System.Drawing.Point(403, 204)
        Me.cmdImport.Name = "cmdImport"
        Me.cmdImport.Size = New System.Drawing.Size(73, 33)
        Me.cmdImport.TabIndex = 1007
        Me.cmdImport.Text = "Import"
        Me.cmdImport.UseVisualStyleBackColor = False
        '
        'ChkProduct
        '
        Me.ChkProduct.AutoSize = True
        Me.ChkProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkProduct.ForeColor = System.Drawing.Color.Red
        Me.ChkProduct.Location = New System.Drawing.Point(20, 225)
        Me.ChkProduct.Name = "ChkProduct"
        Me.ChkProduct.Size = New System.Drawing.Size(131, 20)
        Me.ChkProduct.TabIndex = 1013
        Me.ChkProduct.Text = "P&roduct Master"
        Me.ChkProduct.UseVisualStyleBackColor = True
        '
        'ChkOthers
        '
        Me.ChkOthers.AutoSize = True
        Me.ChkOthers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOthers.ForeColor = System.Drawing.Color.Red
        Me.ChkOthers.Location = New System.Drawing.Point(20, 345)
        Me.ChkOthers.Name = "ChkOthers"
        Me.ChkOthers.Size = New System.Drawing.Size(72, 20)
        Me.ChkOthers.TabIndex = 1014
        Me.ChkOthers.Text = "Others"
        Me.ChkOthers.UseVisualStyleBackColor = True
        '
        'ChkPurchase
        '
        Me.ChkPurchase.AutoSize = True
        Me.ChkPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPurchase.ForeColor = System.Drawing.Color.Red
        Me.ChkPurchase.Location = New System.Drawing.Point(20, 45)
        Me.ChkPurchase.Name = "ChkPurchase"
        Me.ChkPurchase.Size = New System.Drawing.Size(92, 20)
        Me.ChkPurchase.TabIndex = 1017
        Me.ChkPurchase.Text = "&Purchase"
        Me.ChkPurchase.UseVisualStyleBackColor = True
        '
        'ChkCreditNote
        '
        Me.ChkCreditNote.AutoSize = True
        Me.ChkCreditNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCreditNote.ForeColor = System.Drawing.Color.Red
        Me.ChkCreditNote.Location = New System.Drawing.Point(20, 105)
        Me.ChkCreditNote.Name = "ChkCreditNote"
        Me.ChkCreditNote.Size = New System.Drawing.Size(105, 20)
        Me.ChkCreditNote.TabIndex = 1018
        Me.ChkCreditNote.Text = "&Credit Note"
        Me.ChkCreditNote.UseVisualStyleBackColor = True
        '
        'ChkDebitNote
        '
        Me.ChkDebitNote.AutoSize = True
        Me.ChkDebitNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDebitNote.ForeColor = System.Drawing.Color.Red
        Me.ChkDebitNote.Location = New System.Drawing.Point(20, 135)
        Me.ChkDebitNote.Name = "ChkDebitNote"
        Me.ChkDebitNote.Size = New System.Drawing.Size(101, 20)
        Me.ChkDebitNote.TabIndex = 1019
        Me.ChkDebitNote.Text = "&Debit Note"
        Me.ChkDebitNote.UseVisualStyleBackColor = True
        '
        'ChkLetter
        '
        Me.ChkLetter.AutoSize = True
        Me.ChkLetter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLetter.ForeColor = System.Drawing.Color.Red
        Me.ChkLetter.Location = New System.Drawing.Point(20, 195)
        Me.ChkLetter.Name = "ChkLetter"
        Me.ChkLetter.Size = New System.Drawing.Size(70, 20)
        Me.ChkLetter.TabIndex = 1021
        Me.ChkLetter.Text = "&Letter "
        Me.ChkLetter.UseVisualStyleBackColor = True
        '
        'ChkAccount
        '
        Me.ChkAccount.AutoSize = True
        Me.ChkAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAccount.ForeColor = System.Drawing.Color.Red
        Me.ChkAccount.Location = New System.Drawing.Point(20, 285)
        Me.ChkAccount.Name = "ChkAccount"
        Me.ChkAccount.Size = New System.Drawing.Size(133, 20)
        Me.ChkAccount.TabIndex = 1024
        Me.ChkAccount.Text = "&Account Master"
        Me.ChkAccount.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.chkGeneral)
        Me.Panel1.Controls.Add(Me.chkDues)
        Me.Panel1.Controls.Add(Me.chkStock)
        Me.Panel1.Controls.Add(Me.chkCashBok)
        Me.Panel1.Controls.Add(Me.ChkSales)
        Me.Panel1.Controls.Add(Me.ChkAccount)
        Me.Panel1.Controls.Add(Me.ChkProduct)
        Me.Panel1.Controls.Add(Me.ChkLetter)
        Me.Panel1.Controls.Add(Me.ChkOthers)
        Me.Panel1.Controls.Add(Me.ChkDebitNote)
        Me.Panel1.Controls.Add(Me.ChkPurchase)
        Me.Panel1.Controls.Add(Me.ChkCreditNote)
        Me.Panel1.Location = New System.Drawing.Point(636, 249)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(364, 123)
        Me.Panel1.TabIndex = 1025
        Me.Panel1.Visible = False
        '
        'chkGeneral
        '
        Me.chkGeneral.AutoSize = True
        Me.chkGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGeneral.ForeColor = System.Drawing.Color.Red
        Me.chkGeneral.Location = New System.Drawing.Point(20, 165)
        Me.chkGeneral.Name = "chkGeneral"
        Me.chkGeneral.Size = New System.Drawing.Size(133, 20)
        Me.chkGeneral.TabIndex = 1028
        Me.chkGeneral.Text = "General Master"
        Me.chkGeneral.UseVisualStyleBackColor = True
        '
        'chkDues
        '
        Me.chkDues.AutoSize = True
        Me.chkDues.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDues.ForeColor = System.Drawing.Color.Red
        Me.chkDues.Location = New System.Drawing.Point(20, 315)
        Me.chkDues.Name = "chkDues"
        Me.chkDues.Size = New System.Drawing.Size(63, 20)
        Me.chkDues.TabIndex = 1027
        Me.chkDues.Text = "Dues"
        Me.chkDues.UseVisualStyleBackColor = True
        '
        'chkStock
        '
        Me.chkStock.AutoSize = True
        Me.chkStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStock.ForeColor = System.Drawing.Color.Red
        Me.chkStock.Location = New System.Drawing.Point(20, 255)
        Me.chkStock.Name = "chkStock"
        Me.chkStock.Size = New System.Drawing.Size(66, 20)
        Me.chkStock.TabIndex = 1026
        Me.chkStock.Text = "Stock"
        Me.chkStock.UseVisualStyleBackColor = True
        '
        'chkCashBok
        '
        Me.chkCashBok.AutoSize = True
        Me.chkCashBok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCashBok.ForeColor = System.Drawing.Color.Red
        Me.chkCashBok.Location = New System.Drawing.Point(20, 75)
        Me.chkCashBok.Name = "chkCashBok"
        Me.chkCashBok.Size = New System.Drawing.Size(102, 20)
        Me.chkCashBok.TabIndex = 1025
        Me.chkCashBok.Text = "Cash &Book"
        Me.chkCashBok.UseVisualStyleBackColor = True
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(321, 257)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(331, 16)
        Me.lblMsg.TabIndex = 1205
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'chkExpiry
        '
        Me.chkExpiry.AutoSize = True
        Me.chkExpiry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExpiry.ForeColor = System.Drawing.Color.Red
        Me.chkExpiry.Location = New System.Drawing.Point(413, 128)
        Me.chkExpiry.Name = "chkExpiry"
        Me.chkExpiry.Size = New System.Drawing.Size(153, 20)
        Me.chkExpiry.TabIndex = 1206
        Me.chkExpiry.Text = "Insert Expiry (real)"
        Me.chkExpiry.UseVisualStyleBackColor = True
        '
        'chkErrorMessage
        '
        Me.chkErrorMessage.AutoSize = True
        Me.chkErrorMessage.Checked = True
        Me.chkErrorMessage.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkErrorMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkErrorMessage.ForeColor = System.Drawing.Color.Red
        Me.chkErrorMessage.Location = New System.Drawing.Point(413, 157)
        Me.chkErrorMessage.Name = "chkErrorMessage"
        Me.chkErrorMessage.Size = New System.Drawing.Size(157, 20)
        Me.chkErrorMessage.TabIndex = 1207
        Me.chkErrorMessage.Text = "Get Error Message"
        Me.chkErrorMessage.UseVisualStyleBackColor = True
        '
        'frmImportData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.chkErrorMessage)
        Me.Controls.Add(Me.chkExpiry)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.cmdImport)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmImportData"
        Me.Text = "Import Data"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ChkSales As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdImport As System.Windows.Forms.Button
    Friend WithEvents ChkProduct As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOthers As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPurchase As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCreditNote As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDebitNote As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLetter As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAccount As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents chkCashBok As System.Windows.Forms.CheckBox
    Friend WithEvents chkDues As System.Windows.Forms.CheckBox
    Friend WithEvents chkStock As System.Windows.Forms.CheckBox
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
    Friend WithEvents chkGeneral As System.Windows.Forms.CheckBox
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents chkExpiry As System.Windows.Forms.CheckBox
    Friend WithEvents chkErrorMessage As System.Windows.Forms.CheckBox
End Class
