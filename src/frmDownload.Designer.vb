<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDownload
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
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.cmdDownload = New System.Windows.Forms.Button
        Me.cmdExit = New System.Windows.Forms.Button
        Me.PanelSoftware = New System.Windows.Forms.Panel
        Me.chkGodown = New System.Windows.Forms.CheckBox
        Me.chkMobile = New System.Windows.Forms.CheckBox
        Me.chkEmployee = New System.Windows.Forms.CheckBox
        Me.chkSales3 = New System.Windows.Forms.CheckBox
        Me.chkSales2 = New System.Windows.Forms.CheckBox
        Me.chkQuotation = New System.Windows.Forms.CheckBox
        Me.chkOrderBook = New System.Windows.Forms.CheckBox
        Me.chkStockStatement = New System.Windows.Forms.CheckBox
        Me.chkAdjustment = New System.Windows.Forms.CheckBox
        Me.chkGeneral = New System.Windows.Forms.CheckBox
        Me.chkDues = New System.Windows.Forms.CheckBox
        Me.chkStock = New System.Windows.Forms.CheckBox
        Me.chkCashBok = New System.Windows.Forms.CheckBox
        Me.ChkSales = New System.Windows.Forms.CheckBox
        Me.ChkAccount = New System.Windows.Forms.CheckBox
        Me.ChkProduct = New System.Windows.Forms.CheckBox
        Me.ChkLetter = New System.Windows.Forms.CheckBox
        Me.ChkUser = New System.Windows.Forms.CheckBox
        Me.ChkDebitNote = New System.Windows.Forms.CheckBox
        Me.ChkPurchase = New System.Windows.Forms.CheckBox
        Me.ChkCreditNote = New System.Windows.Forms.CheckBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblSearch = New System.Windows.Forms.Label
        Me.cboCategory = New System.Windows.Forms.ComboBox
        Me.ListBox1 = New System.Windows.Forms.ListBox
        Me.PanelSoftware.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(454, 169)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(331, 16)
        Me.lblMsg.TabIndex = 1210
        Me.lblMsg.Text = "lblMsg"
        Me.lblMsg.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'cmdDownload
        '
        Me.cmdDownload.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdDownload.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdDownload.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdDownload.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdDownload.Location = New System.Drawing.Point(574, 118)
        Me.cmdDownload.Name = "cmdDownload"
        Me.cmdDownload.Size = New System.Drawing.Size(100, 50)
        Me.cmdDownload.TabIndex = 1207
        Me.cmdDownload.Text = "&Download"
        Me.cmdDownload.UseVisualStyleBackColor = False
        '
        'cmdExit
        '
        Me.cmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(698, 118)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(100, 50)
        Me.cmdExit.TabIndex = 1208
        Me.cmdExit.Text = "E&xit"
        Me.cmdExit.UseVisualStyleBackColor = False
        '
        'PanelSoftware
        '
        Me.PanelSoftware.Controls.Add(Me.chkGodown)
        Me.PanelSoftware.Controls.Add(Me.chkMobile)
        Me.PanelSoftware.Controls.Add(Me.chkEmployee)
        Me.PanelSoftware.Controls.Add(Me.chkSales3)
        Me.PanelSoftware.Controls.Add(Me.chkSales2)
        Me.PanelSoftware.Controls.Add(Me.chkQuotation)
        Me.PanelSoftware.Controls.Add(Me.chkOrderBook)
        Me.PanelSoftware.Controls.Add(Me.chkStockStatement)
        Me.PanelSoftware.Controls.Add(Me.chkAdjustment)
        Me.PanelSoftware.Controls.Add(Me.chkGeneral)
        Me.PanelSoftware.Controls.Add(Me.chkDues)
        Me.PanelSoftware.Controls.Add(Me.chkStock)
        Me.PanelSoftware.Controls.Add(Me.chkCashBok)
        Me.PanelSoftware.Controls.Add(Me.ChkSales)
        Me.PanelSoftware.Controls.Add(Me.ChkAccount)
        Me.PanelSoftware.Controls.Add(Me.ChkProduct)
        Me.PanelSoftware.Controls.Add(Me.ChkLetter)
        Me.PanelSoftware.Controls.Add(Me.ChkUser)
        Me.PanelSoftware.Controls.Add(Me.ChkDebitNote)
        Me.PanelSoftware.Controls.Add(Me.ChkPurchase)
        Me.PanelSoftware.Controls.Add(Me.ChkCreditNote)
        Me.PanelSoftware.Location = New System.Drawing.Point(275, 191)
        Me.PanelSoftware.Name = "PanelSoftware"
        Me.PanelSoftware.Size = New System.Drawing.Size(729, 466)
        Me.PanelSoftware.TabIndex = 1209
        Me.PanelSoftware.Visible = False
        '
        'chkGodown
        '
        Me.chkGodown.AutoSize = True
        Me.chkGodown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGodown.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkGodown.Location = New System.Drawing.Point(20, 320)
        Me.chkGodown.Name = "chkGodown"
        Me.chkGodown.Size = New System.Drawing.Size(83, 20)
        Me.chkGodown.TabIndex = 1043
        Me.chkGodown.Text = "Godown"
        Me.chkGodown.UseVisualStyleBackColor = True
        '
        'chkMobile
        '
        Me.chkMobile.AutoSize = True
        Me.chkMobile.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMobile.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkMobile.Location = New System.Drawing.Point(20, 350)
        Me.chkMobile.Name = "chkMobile"
        Me.chkMobile.Size = New System.Drawing.Size(146, 20)
        Me.chkMobile.TabIndex = 1040
        Me.chkMobile.Text = "Mobile Database"
        Me.chkMobile.UseVisualStyleBackColor = True
        '
        'chkEmployee
        '
        Me.chkEmployee.AutoSize = True
        Me.chkEmployee.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmployee.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkEmployee.Location = New System.Drawing.Point(20, 290)
        Me.chkEmployee.Name = "chkEmployee"
        Me.chkEmployee.Size = New System.Drawing.Size(240, 20)
        Me.chkEmployee.TabIndex = 1039
        Me.chkEmployee.Text = "Employee Attendance  | Salary"
        Me.chkEmployee.UseVisualStyleBackColor = True
        '
        'chkSales3
        '
        Me.chkSales3.AutoSize = True
        Me.chkSales3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSales3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkSales3.Location = New System.Drawing.Point(20, 80)
        Me.chkSales3.Name = "chkSales3"
        Me.chkSales3.Size = New System.Drawing.Size(114, 20)
        Me.chkSales3.TabIndex = 1037
        Me.chkSales3.Text = "Any Desk - 1"
        Me.chkSales3.UseVisualStyleBackColor = True
        '
        'chkSales2
        '
        Me.chkSales2.AutoSize = True
        Me.chkSales2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSales2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkSales2.Location = New System.Drawing.Point(20, 50)
        Me.chkSales2.Name = "chkSales2"
        Me.chkSales2.Size = New System.Drawing.Size(65, 20)
        Me.chkSales2.TabIndex = 1036
        Me.chkSales2.Text = "Ammi"
        Me.chkSales2.UseVisualStyleBackColor = True
        '
        'chkQuotation
        '
        Me.chkQuotation.AutoSize = True
        Me.chkQuotation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkQuotation.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkQuotation.Location = New System.Drawing.Point(255, 140)
        Me.chkQuotation.Name = "chkQuotation"
        Me.chkQuotation.Size = New System.Drawing.Size(93, 20)
        Me.chkQuotation.TabIndex = 1035
        Me.chkQuotation.Text = "Quotation"
        Me.chkQuotation.UseVisualStyleBackColor = True
        '
        'chkOrderBook
        '
        Me.chkOrderBook.AutoSize = True
        Me.chkOrderBook.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkOrderBook.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkOrderBook.Location = New System.Drawing.Point(255, 80)
        Me.chkOrderBook.Name = "chkOrderBook"
        Me.chkOrderBook.Size = New System.Drawing.Size(106, 20)
        Me.chkOrderBook.TabIndex = 1032
        Me.chkOrderBook.Text = "Order Book"
        Me.chkOrderBook.UseVisualStyleBackColor = True
        '
        'chkStockStatement
        '
        Me.chkStockStatement.AutoSize = True
        Me.chkStockStatement.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStockStatement.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkStockStatement.Location = New System.Drawing.Point(255, 110)
        Me.chkStockStatement.Name = "chkStockStatement"
        Me.chkStockStatement.Size = New System.Drawing.Size(139, 20)
        Me.chkStockStatement.TabIndex = 1033
        Me.chkStockStatement.Text = "Stock Statement"
        Me.chkStockStatement.UseVisualStyleBackColor = True
        '
        'chkAdjustment
        '
        Me.chkAdjustment.AutoSize = True
        Me.chkAdjustment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAdjustment.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkAdjustment.Location = New System.Drawing.Point(255, 170)
        Me.chkAdjustment.Name = "chkAdjustment"
        Me.chkAdjustment.Size = New System.Drawing.Size(103, 20)
        Me.chkAdjustment.TabIndex = 1031
        Me.chkAdjustment.Text = "Adjustment"
        Me.chkAdjustment.UseVisualStyleBackColor = True
        '
        'chkGeneral
        '
        Me.chkGeneral.AutoSize = True
        Me.chkGeneral.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGeneral.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkGeneral.Location = New System.Drawing.Point(20, 230)
        Me.chkGeneral.Name = "chkGeneral"
        Me.chkGeneral.Size = New System.Drawing.Size(214, 20)
        Me.chkGeneral.TabIndex = 1028
        Me.chkGeneral.Text = "Crystal Report 2005 (32-bit)"
        Me.chkGeneral.UseVisualStyleBackColor = True
        '
        'chkDues
        '
        Me.chkDues.AutoSize = True
        Me.chkDues.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDues.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkDues.Location = New System.Drawing.Point(255, 230)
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
        Me.chkStock.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkStock.Location = New System.Drawing.Point(255, 50)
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
        Me.chkCashBok.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkCashBok.Location = New System.Drawing.Point(20, 140)
        Me.chkCashBok.Name = "chkCashBok"
        Me.chkCashBok.Size = New System.Drawing.Size(202, 20)
        Me.chkCashBok.TabIndex = 1025
        Me.chkCashBok.Text = "Access Database Engine"
        Me.chkCashBok.UseVisualStyleBackColor = True
        '
        'ChkSales
        '
        Me.ChkSales.AutoSize = True
        Me.ChkSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkSales.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ChkSales.Location = New System.Drawing.Point(20, 20)
        Me.ChkSales.Name = "ChkSales"
        Me.ChkSales.Size = New System.Drawing.Size(159, 20)
        Me.ChkSales.TabIndex = 0
        Me.ChkSales.Text = ".Net Framework 2.0"
        Me.ChkSales.UseVisualStyleBackColor = True
        '
        'ChkAccount
        '
        Me.ChkAccount.AutoSize = True
        Me.ChkAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAccount.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ChkAccount.Location = New System.Drawing.Point(255, 200)
        Me.ChkAccount.Name = "ChkAccount"
        Me.ChkAccount.Size = New System.Drawing.Size(133, 20)
        Me.ChkAccount.TabIndex = 1024
        Me.ChkAccount.Text = "&Account Master"
        Me.ChkAccount.UseVisualStyleBackColor = True
        '
        'ChkProduct
        '
        Me.ChkProduct.AutoSize = True
        Me.ChkProduct.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkProduct.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ChkProduct.Location = New System.Drawing.Point(255, 20)
        Me.ChkProduct.Name = "ChkProduct"
        Me.ChkProduct.Size = New System.Drawing.Size(131, 20)
        Me.ChkProduct.TabIndex = 1013
        Me.ChkProduct.Text = "P&roduct Master"
        Me.ChkProduct.UseVisualStyleBackColor = True
        '
        'ChkLetter
        '
        Me.ChkLetter.AutoSize = True
        Me.ChkLetter.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkLetter.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ChkLetter.Location = New System.Drawing.Point(20, 260)
        Me.ChkLetter.Name = "ChkLetter"
        Me.ChkLetter.Size = New System.Drawing.Size(70, 20)
        Me.ChkLetter.TabIndex = 1021
        Me.ChkLetter.Text = "&Letter "
        Me.ChkLetter.UseVisualStyleBackColor = True
        '
        'ChkUser
        '
        Me.ChkUser.AutoSize = True
        Me.ChkUser.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkUser.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ChkUser.Location = New System.Drawing.Point(255, 260)
        Me.ChkUser.Name = "ChkUser"
        Me.ChkUser.Size = New System.Drawing.Size(60, 20)
        Me.ChkUser.TabIndex = 1014
        Me.ChkUser.Text = "&User"
        Me.ChkUser.UseVisualStyleBackColor = True
        '
        'ChkDebitNote
        '
        Me.ChkDebitNote.AutoSize = True
        Me.ChkDebitNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkDebitNote.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ChkDebitNote.Location = New System.Drawing.Point(20, 200)
        Me.ChkDebitNote.Name = "ChkDebitNote"
        Me.ChkDebitNote.Size = New System.Drawing.Size(92, 20)
        Me.ChkDebitNote.TabIndex = 1019
        Me.ChkDebitNote.Text = "Bar Code"
        Me.ChkDebitNote.UseVisualStyleBackColor = True
        '
        'ChkPurchase
        '
        Me.ChkPurchase.AutoSize = True
        Me.ChkPurchase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkPurchase.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ChkPurchase.Location = New System.Drawing.Point(20, 110)
        Me.ChkPurchase.Name = "ChkPurchase"
        Me.ChkPurchase.Size = New System.Drawing.Size(114, 20)
        Me.ChkPurchase.TabIndex = 1017
        Me.ChkPurchase.Text = "Any Desk - 2"
        Me.ChkPurchase.UseVisualStyleBackColor = True
        '
        'ChkCreditNote
        '
        Me.ChkCreditNote.AutoSize = True
        Me.ChkCreditNote.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCreditNote.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.ChkCreditNote.Location = New System.Drawing.Point(20, 170)
        Me.ChkCreditNote.Name = "ChkCreditNote"
        Me.ChkCreditNote.Size = New System.Drawing.Size(129, 20)
        Me.ChkCreditNote.TabIndex = 1018
        Me.ChkCreditNote.Text = "Adobe Reader"
        Me.ChkCreditNote.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(212, 32)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(130, 29)
        Me.Label1.TabIndex = 1206
        Me.Label1.Text = "Download"
        '
        'lblSearch
        '
        Me.lblSearch.AutoSize = True
        Me.lblSearch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearch.ForeColor = System.Drawing.Color.Red
        Me.lblSearch.Location = New System.Drawing.Point(312, 126)
        Me.lblSearch.Name = "lblSearch"
        Me.lblSearch.Size = New System.Drawing.Size(71, 16)
        Me.lblSearch.TabIndex = 1212
        Me.lblSearch.Text = "Category"
        '
        'cboCategory
        '
        Me.cboCategory.DropDownHeight = 220
        Me.cboCategory.DropDownWidth = 165
        Me.cboCategory.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCategory.FormattingEnabled = True
        Me.cboCategory.IntegralHeight = False
        Me.cboCategory.Items.AddRange(New Object() {"Downloader", "GSTR1 2022", "GSTR1 2025", "Software", "Video Files", "Audio Files"})
        Me.cboCategory.Location = New System.Drawing.Point(396, 121)
        Me.cboCategory.Name = "cboCategory"
        Me.cboCategory.Size = New System.Drawing.Size(161, 26)
        Me.cboCategory.TabIndex = 1211
        Me.cboCategory.TabStop = False
        Me.cboCategory.Text = "Downloader"
        '
        'ListBox1
        '
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.Location = New System.Drawing.Point(0, 0)
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(120, 95)
        Me.ListBox1.TabIndex = 1213
        Me.ListBox1.Visible = False
        '
        'frmDownload
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1370, 749)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.lblSearch)
        Me.Controls.Add(Me.cboCategory)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.cmdDownload)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.PanelSoftware)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmDownload"
        Me.Text = "Download"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.PanelSoftware.ResumeLayout(False)
        Me.PanelSoftware.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
    Friend WithEvents cmdDownload As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents PanelSoftware As System.Windows.Forms.Panel
    Friend WithEvents chkGodown As System.Windows.Forms.CheckBox
    Friend WithEvents chkMobile As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmployee As System.Windows.Forms.CheckBox
    Friend WithEvents chkSales3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSales2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkQuotation As System.Windows.Forms.CheckBox
    Friend WithEvents chkOrderBook As System.Windows.Forms.CheckBox
    Friend WithEvents chkStockStatement As System.Windows.Forms.CheckBox
    Friend WithEvents chkAdjustment As System.Windows.Forms.CheckBox
    Friend WithEvents chkGeneral As System.Windows.Forms.CheckBox
    Friend WithEvents chkDues As System.Windows.Forms.CheckBox
    Friend WithEvents chkStock As System.Windows.Forms.CheckBox
    Friend WithEvents chkCashBok As System.Windows.Forms.CheckBox
    Friend WithEvents ChkSales As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAccount As System.Windows.Forms.CheckBox
    Friend WithEvents ChkProduct As System.Windows.Forms.CheckBox
    Friend WithEvents ChkLetter As System.Windows.Forms.CheckBox
    Friend WithEvents ChkUser As System.Windows.Forms.CheckBox
    Friend WithEvents ChkDebitNote As System.Windows.Forms.CheckBox
    Friend WithEvents ChkPurchase As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCreditNote As System.Windows.Forms.CheckBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
End Class
