<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDeleteAllData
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Label1 = New System.Windows.Forms.Label
        Me.ChkSales = New System.Windows.Forms.CheckBox
        Me.ChkPurchase = New System.Windows.Forms.CheckBox
        Me.chkCashBok = New System.Windows.Forms.CheckBox
        Me.ChkCreditNote = New System.Windows.Forms.CheckBox
        Me.ChkDebitNote = New System.Windows.Forms.CheckBox
        Me.ChkLetter = New System.Windows.Forms.CheckBox
        Me.chkGeneral = New System.Windows.Forms.CheckBox
        Me.ChkProduct = New System.Windows.Forms.CheckBox
        Me.chkStock = New System.Windows.Forms.CheckBox
        Me.ChkAccount = New System.Windows.Forms.CheckBox
        Me.chkDues = New System.Windows.Forms.CheckBox
        Me.ChkOthers = New System.Windows.Forms.CheckBox
        Me.cmdDelete = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(20, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Delete All Data"
        '
        'ChkSales
        '
        Me.ChkSales.AutoSize = True
        Me.ChkSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSales.Location = New System.Drawing.Point(40, 60)
        Me.ChkSales.Name = "ChkSales"
        Me.ChkSales.TabIndex = 1
        Me.ChkSales.Text = "&Sales"
        '
        'ChkPurchase
        '
        Me.ChkPurchase.AutoSize = True
        Me.ChkPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPurchase.Location = New System.Drawing.Point(40, 90)
        Me.ChkPurchase.Name = "ChkPurchase"
        Me.ChkPurchase.TabIndex = 2
        Me.ChkPurchase.Text = "&Purchase"
        '
        'chkCashBok
        '
        Me.chkCashBok.AutoSize = True
        Me.chkCashBok.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCashBok.Location = New System.Drawing.Point(40, 120)
        Me.chkCashBok.Name = "chkCashBok"
        Me.chkCashBok.TabIndex = 3
        Me.chkCashBok.Text = "Cash &Book"
        '
        'ChkCreditNote
        '
        Me.ChkCreditNote.AutoSize = True
        Me.ChkCreditNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCreditNote.Location = New System.Drawing.Point(40, 150)
        Me.ChkCreditNote.Name = "ChkCreditNote"
        Me.ChkCreditNote.TabIndex = 4
        Me.ChkCreditNote.Text = "&Credit Note"
        '
        'ChkDebitNote
        '
        Me.ChkDebitNote.AutoSize = True
        Me.ChkDebitNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDebitNote.Location = New System.Drawing.Point(40, 180)
        Me.ChkDebitNote.Name = "ChkDebitNote"
        Me.ChkDebitNote.TabIndex = 5
        Me.ChkDebitNote.Text = "&Debit Note"
        '
        'ChkLetter
        '
        Me.ChkLetter.AutoSize = True
        Me.ChkLetter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLetter.Location = New System.Drawing.Point(40, 210)
        Me.ChkLetter.Name = "ChkLetter"
        Me.ChkLetter.TabIndex = 6
        Me.ChkLetter.Text = "&Letter "
        '
        'chkGeneral
        '
        Me.chkGeneral.AutoSize = True
        Me.chkGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGeneral.Location = New System.Drawing.Point(260, 60)
        Me.chkGeneral.Name = "chkGeneral"
        Me.chkGeneral.TabIndex = 7
        Me.chkGeneral.Text = "General Master"
        '
        'ChkProduct
        '
        Me.ChkProduct.AutoSize = True
        Me.ChkProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkProduct.Location = New System.Drawing.Point(260, 90)
        Me.ChkProduct.Name = "ChkProduct"
        Me.ChkProduct.TabIndex = 8
        Me.ChkProduct.Text = "P&roduct Master"
        '
        'chkStock
        '
        Me.chkStock.AutoSize = True
        Me.chkStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStock.Location = New System.Drawing.Point(260, 120)
        Me.chkStock.Name = "chkStock"
        Me.chkStock.TabIndex = 9
        Me.chkStock.Text = "Stock"
        '
        'ChkAccount
        '
        Me.ChkAccount.AutoSize = True
        Me.ChkAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAccount.Location = New System.Drawing.Point(260, 150)
        Me.ChkAccount.Name = "ChkAccount"
        Me.ChkAccount.TabIndex = 10
        Me.ChkAccount.Text = "&Account Master"
        '
        'chkDues
        '
        Me.chkDues.AutoSize = True
        Me.chkDues.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDues.Location = New System.Drawing.Point(260, 180)
        Me.chkDues.Name = "chkDues"
        Me.chkDues.TabIndex = 11
        Me.chkDues.Text = "Dues"
        '
        'ChkOthers
        '
        Me.ChkOthers.AutoSize = True
        Me.ChkOthers.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkOthers.Location = New System.Drawing.Point(260, 210)
        Me.ChkOthers.Name = "ChkOthers"
        Me.ChkOthers.TabIndex = 12
        Me.ChkOthers.Text = "Others"
        '
        'cmdDelete
        '
        Me.cmdDelete.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDelete.UseVisualStyleBackColor = True
        Me.cmdDelete.Location = New System.Drawing.Point(140, 255)
        Me.cmdDelete.Name = "cmdDelete"
        Me.cmdDelete.Size = New System.Drawing.Size(110, 40)
        Me.cmdDelete.TabIndex = 13
        Me.cmdDelete.Text = "Delete"
        '
        'cmdExit
        '
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.UseVisualStyleBackColor = True
        Me.cmdExit.Location = New System.Drawing.Point(260, 255)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(110, 40)
        Me.cmdExit.TabIndex = 14
        Me.cmdExit.Text = "E&xit"
        '
        'lblMsg
        '
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.Location = New System.Drawing.Point(20, 315)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.Size = New System.Drawing.Size(480, 16)
        Me.lblMsg.TabIndex = 15
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'frmDeleteAllData
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(520, 400)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.ChkOthers)
        Me.Controls.Add(Me.chkDues)
        Me.Controls.Add(Me.ChkAccount)
        Me.Controls.Add(Me.chkStock)
        Me.Controls.Add(Me.ChkProduct)
        Me.Controls.Add(Me.chkGeneral)
        Me.Controls.Add(Me.ChkLetter)
        Me.Controls.Add(Me.ChkDebitNote)
        Me.Controls.Add(Me.ChkCreditNote)
        Me.Controls.Add(Me.chkCashBok)
        Me.Controls.Add(Me.ChkPurchase)
        Me.Controls.Add(Me.ChkSales)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "frmDeleteAllData"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Delete All Data"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ChkSales As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPurchase As System.Windows.Forms.CheckBox
    Friend WithEvents chkCashBok As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCreditNote As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDebitNote As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLetter As System.Windows.Forms.CheckBox
    Friend WithEvents chkGeneral As System.Windows.Forms.CheckBox
    Friend WithEvents ChkProduct As System.Windows.Forms.CheckBox
    Friend WithEvents chkStock As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAccount As System.Windows.Forms.CheckBox
    Friend WithEvents chkDues As System.Windows.Forms.CheckBox
    Friend WithEvents ChkOthers As System.Windows.Forms.CheckBox
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
End Class
