<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmControlRoom
    Inherits System.Windows.Forms.Form

#Region "Windows Form Designer generated code "
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.chkFillHSNCode = New System.Windows.Forms.CheckBox
        Me.chkAutoUpdate = New System.Windows.Forms.CheckBox
        Me.chkGSTReverseCharge = New System.Windows.Forms.CheckBox
        Me.cboMode = New System.Windows.Forms.ComboBox
        Me.cboLanguage = New System.Windows.Forms.ComboBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.Label21 = New System.Windows.Forms.Label
        Me.txtDownloadFile = New System.Windows.Forms.TextBox
        Me.chkPurchaseRateDisplay = New System.Windows.Forms.CheckBox
        Me.chkNearExpiryAlert = New System.Windows.Forms.CheckBox
        Me.cboPenDriveBackup = New System.Windows.Forms.ComboBox
        Me.Label20 = New System.Windows.Forms.Label
        Me.Label18 = New System.Windows.Forms.Label
        Me.txtPurchaseRateDecimal = New System.Windows.Forms.TextBox
        Me.Label19 = New System.Windows.Forms.Label
        Me.txtSalesRateDecimal = New System.Windows.Forms.TextBox
        Me.chkSalesGridBatch = New System.Windows.Forms.CheckBox
        Me.chkGSTAuto125 = New System.Windows.Forms.CheckBox
        Me.chkPurchaseChallanGSTZero = New System.Windows.Forms.CheckBox
        Me.chkSalesChallanGSTZero = New System.Windows.Forms.CheckBox
        Me.ChkCompositionScheme = New System.Windows.Forms.CheckBox
        Me.ChkAutoDuesInvNo = New System.Windows.Forms.CheckBox
        Me.ChkGSTInclusive = New System.Windows.Forms.CheckBox
        Me.Label17 = New System.Windows.Forms.Label
        Me.txtSalesPrefix = New System.Windows.Forms.TextBox
        Me.chkTouckPad = New System.Windows.Forms.CheckBox
        Me.chkStockMaintenance = New System.Windows.Forms.CheckBox
        Me.cboOpenDefaultPage = New System.Windows.Forms.ComboBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.cboScrolling = New System.Windows.Forms.ComboBox
        Me.Label15 = New System.Windows.Forms.Label
        Me.chkAutoBatch = New System.Windows.Forms.CheckBox
        Me.chkFastTrack = New System.Windows.Forms.CheckBox
        Me.Label14 = New System.Windows.Forms.Label
        Me.txtBackupOnline = New System.Windows.Forms.TextBox
        Me.Label13 = New System.Windows.Forms.Label
        Me.txtLetterHeadPrefix = New System.Windows.Forms.TextBox
        Me.chkGST = New System.Windows.Forms.CheckBox
        Me.chkCalculateSales3Stock = New System.Windows.Forms.CheckBox
        Me.chkCalculateSales2Stock = New System.Windows.Forms.CheckBox
        Me.Label12 = New System.Windows.Forms.Label
        Me.txtVersion = New System.Windows.Forms.TextBox
        Me.cboBackup2 = New System.Windows.Forms.ComboBox
        Me.Label11 = New System.Windows.Forms.Label
        Me.cboBackup1 = New System.Windows.Forms.ComboBox
        Me.Label10 = New System.Windows.Forms.Label
        Me.cboCDF = New System.Windows.Forms.ComboBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.cboScreenResolution = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.chkBarCodeFacility = New System.Windows.Forms.CheckBox
        Me.chkDisplayLastEntry = New System.Windows.Forms.CheckBox
        Me.chkSalesBatchAscending = New System.Windows.Forms.CheckBox
        Me.chkLastPurDetailsDisplay = New System.Windows.Forms.CheckBox
        Me.chkLastSalesDetailsDisplay = New System.Windows.Forms.CheckBox
        Me.cboSchemeDisc = New System.Windows.Forms.ComboBox
        Me.Label7 = New System.Windows.Forms.Label
        Me.chkImageStyleButton = New System.Windows.Forms.CheckBox
        Me.chkMRPDisc = New System.Windows.Forms.CheckBox
        Me.chkBatchNoDropDown = New System.Windows.Forms.CheckBox
        Me.cboPDF = New System.Windows.Forms.ComboBox
        Me.Label6 = New System.Windows.Forms.Label
        Me.cboSDF = New System.Windows.Forms.ComboBox
        Me.Label5 = New System.Windows.Forms.Label
        Me.cboPInvMode = New System.Windows.Forms.ComboBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.cboSInvMode = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboTextCase = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkEmailFacility = New System.Windows.Forms.CheckBox
        Me.chkSMSFacility = New System.Windows.Forms.CheckBox
        Me.chkNegativeSales = New System.Windows.Forms.CheckBox
        Me.chkGoInLoss = New System.Windows.Forms.CheckBox
        Me.chkUseRecycleBin = New System.Windows.Forms.CheckBox
        Me.txtBackupMinute = New System.Windows.Forms.TextBox
        Me.chkFillVacantInv = New System.Windows.Forms.CheckBox
        Me.chkNegativeSalesAlert = New System.Windows.Forms.CheckBox
        Me.chkVATAfterDisc = New System.Windows.Forms.CheckBox
        Me.chkBGMusic = New System.Windows.Forms.CheckBox
        Me.chkExitAlert = New System.Windows.Forms.CheckBox
        Me.chkGoInLossAlert = New System.Windows.Forms.CheckBox
        Me.chkDeleteAlert = New System.Windows.Forms.CheckBox
        Me.CmdSave = New System.Windows.Forms.Button
        Me.CmdExit = New System.Windows.Forms.Button
        Me.txt = New System.Windows.Forms.Label
        Me.lblMsg = New System.Windows.Forms.TextBox
        Me.cboSoftCode = New System.Windows.Forms.ComboBox
        Me.cboYearCode = New System.Windows.Forms.ComboBox
        Me.Panel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Panel4.Controls.Add(Me.cboYearCode)
        Me.Panel4.Controls.Add(Me.cboSoftCode)
        Me.Panel4.Controls.Add(Me.chkFillHSNCode)
        Me.Panel4.Controls.Add(Me.chkAutoUpdate)
        Me.Panel4.Controls.Add(Me.chkGSTReverseCharge)
        Me.Panel4.Controls.Add(Me.cboMode)
        Me.Panel4.Controls.Add(Me.cboLanguage)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.txtDownloadFile)
        Me.Panel4.Controls.Add(Me.chkPurchaseRateDisplay)
        Me.Panel4.Controls.Add(Me.chkNearExpiryAlert)
        Me.Panel4.Controls.Add(Me.cboPenDriveBackup)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.txtPurchaseRateDecimal)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.txtSalesRateDecimal)
        Me.Panel4.Controls.Add(Me.chkSalesGridBatch)
        Me.Panel4.Controls.Add(Me.chkGSTAuto125)
        Me.Panel4.Controls.Add(Me.chkPurchaseChallanGSTZero)
        Me.Panel4.Controls.Add(Me.chkSalesChallanGSTZero)
        Me.Panel4.Controls.Add(Me.ChkCompositionScheme)
        Me.Panel4.Controls.Add(Me.ChkAutoDuesInvNo)
        Me.Panel4.Controls.Add(Me.ChkGSTInclusive)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.txtSalesPrefix)
        Me.Panel4.Controls.Add(Me.chkTouckPad)
        Me.Panel4.Controls.Add(Me.chkStockMaintenance)
        Me.Panel4.Controls.Add(Me.cboOpenDefaultPage)
        Me.Panel4.Controls.Add(Me.Label16)
        Me.Panel4.Controls.Add(Me.cboScrolling)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.chkAutoBatch)
        Me.Panel4.Controls.Add(Me.chkFastTrack)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.txtBackupOnline)
        Me.Panel4.Controls.Add(Me.Label13)
        Me.Panel4.Controls.Add(Me.txtLetterHeadPrefix)
        Me.Panel4.Controls.Add(Me.chkGST)
        Me.Panel4.Controls.Add(Me.chkCalculateSales3Stock)
        Me.Panel4.Controls.Add(Me.chkCalculateSales2Stock)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.txtVersion)
        Me.Panel4.Controls.Add(Me.cboBackup2)
        Me.Panel4.Controls.Add(Me.Label11)
        Me.Panel4.Controls.Add(Me.cboBackup1)
        Me.Panel4.Controls.Add(Me.Label10)
        Me.Panel4.Controls.Add(Me.cboCDF)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.cboScreenResolution)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.chkBarCodeFacility)
        Me.Panel4.Controls.Add(Me.chkDisplayLastEntry)
        Me.Panel4.Controls.Add(Me.chkSalesBatchAscending)
        Me.Panel4.Controls.Add(Me.chkLastPurDetailsDisplay)
        Me.Panel4.Controls.Add(Me.chkLastSalesDetailsDisplay)
        Me.Panel4.Controls.Add(Me.cboSchemeDisc)
        Me.Panel4.Controls.Add(Me.Label7)
        Me.Panel4.Controls.Add(Me.chkImageStyleButton)
        Me.Panel4.Controls.Add(Me.chkMRPDisc)
        Me.Panel4.Controls.Add(Me.chkBatchNoDropDown)
        Me.Panel4.Controls.Add(Me.cboPDF)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.cboSDF)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.cboPInvMode)
        Me.Panel4.Controls.Add(Me.Label4)
        Me.Panel4.Controls.Add(Me.cboSInvMode)
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.cboTextCase)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Controls.Add(Me.Label2)
        Me.Panel4.Controls.Add(Me.chkEmailFacility)
        Me.Panel4.Controls.Add(Me.chkSMSFacility)
        Me.Panel4.Controls.Add(Me.chkNegativeSales)
        Me.Panel4.Controls.Add(Me.chkGoInLoss)
        Me.Panel4.Controls.Add(Me.chkUseRecycleBin)
        Me.Panel4.Controls.Add(Me.txtBackupMinute)
        Me.Panel4.Controls.Add(Me.chkFillVacantInv)
        Me.Panel4.Controls.Add(Me.chkNegativeSalesAlert)
        Me.Panel4.Controls.Add(Me.chkVATAfterDisc)
        Me.Panel4.Controls.Add(Me.chkBGMusic)
        Me.Panel4.Controls.Add(Me.chkExitAlert)
        Me.Panel4.Controls.Add(Me.chkGoInLossAlert)
        Me.Panel4.Controls.Add(Me.chkDeleteAlert)
        Me.Panel4.Location = New System.Drawing.Point(205, 22)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(837, 590)
        Me.Panel4.TabIndex = 412
        '
        'chkFillHSNCode
        '
        Me.chkFillHSNCode.AutoSize = True
        Me.chkFillHSNCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFillHSNCode.ForeColor = System.Drawing.Color.Fuchsia
        Me.chkFillHSNCode.Location = New System.Drawing.Point(247, 480)
        Me.chkFillHSNCode.Name = "chkFillHSNCode"
        Me.chkFillHSNCode.Size = New System.Drawing.Size(112, 20)
        Me.chkFillHSNCode.TabIndex = 1282
        Me.chkFillHSNCode.Text = "Fill HSN Code"
        Me.chkFillHSNCode.UseVisualStyleBackColor = True
        '
        'chkAutoUpdate
        '
        Me.chkAutoUpdate.AutoSize = True
        Me.chkAutoUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoUpdate.ForeColor = System.Drawing.Color.Red
        Me.chkAutoUpdate.Location = New System.Drawing.Point(9, 505)
        Me.chkAutoUpdate.Name = "chkAutoUpdate"
        Me.chkAutoUpdate.Size = New System.Drawing.Size(102, 20)
        Me.chkAutoUpdate.TabIndex = 1281
        Me.chkAutoUpdate.Text = "Auto Update"
        Me.chkAutoUpdate.UseVisualStyleBackColor = True
        '
        'chkGSTReverseCharge
        '
        Me.chkGSTReverseCharge.AutoSize = True
        Me.chkGSTReverseCharge.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGSTReverseCharge.ForeColor = System.Drawing.Color.Fuchsia
        Me.chkGSTReverseCharge.Location = New System.Drawing.Point(247, 455)
        Me.chkGSTReverseCharge.Name = "chkGSTReverseCharge"
        Me.chkGSTReverseCharge.Size = New System.Drawing.Size(157, 20)
        Me.chkGSTReverseCharge.TabIndex = 1280
        Me.chkGSTReverseCharge.Text = "GST Reverse Charge"
        Me.chkGSTReverseCharge.UseVisualStyleBackColor = True
        '
        'cboMode
        '
        Me.cboMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboMode.FormattingEnabled = True
        Me.cboMode.Items.AddRange(New Object() {"Professional", "Educational"})
        Me.cboMode.Location = New System.Drawing.Point(694, 53)
        Me.cboMode.Name = "cboMode"
        Me.cboMode.Size = New System.Drawing.Size(125, 23)
        Me.cboMode.TabIndex = 1279
        '
        'cboLanguage
        '
        Me.cboLanguage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboLanguage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLanguage.FormattingEnabled = True
        Me.cboLanguage.Items.AddRange(New Object() {"English", "Hindi", "Canada", "Tamil", "Telgu"})
        Me.cboLanguage.Location = New System.Drawing.Point(627, 378)
        Me.cboLanguage.Name = "cboLanguage"
        Me.cboLanguage.Size = New System.Drawing.Size(192, 23)
        Me.cboLanguage.TabIndex = 1278
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label22.Location = New System.Drawing.Point(446, 379)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(69, 16)
        Me.Label22.TabIndex = 1277
        Me.Label22.Text = "Language"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label21.Location = New System.Drawing.Point(244, 505)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(94, 16)
        Me.Label21.TabIndex = 1276
        Me.Label21.Text = "Download File"
        '
        'txtDownloadFile
        '
        Me.txtDownloadFile.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDownloadFile.Location = New System.Drawing.Point(351, 504)
        Me.txtDownloadFile.MaxLength = 50
        Me.txtDownloadFile.Name = "txtDownloadFile"
        Me.txtDownloadFile.Size = New System.Drawing.Size(94, 23)
        Me.txtDownloadFile.TabIndex = 1275
        '
        'chkPurchaseRateDisplay
        '
        Me.chkPurchaseRateDisplay.AutoSize = True
        Me.chkPurchaseRateDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPurchaseRateDisplay.ForeColor = System.Drawing.Color.Red
        Me.chkPurchaseRateDisplay.Location = New System.Drawing.Point(9, 480)
        Me.chkPurchaseRateDisplay.Name = "chkPurchaseRateDisplay"
        Me.chkPurchaseRateDisplay.Size = New System.Drawing.Size(165, 20)
        Me.chkPurchaseRateDisplay.TabIndex = 1274
        Me.chkPurchaseRateDisplay.Text = "Purchase Rate Display"
        Me.chkPurchaseRateDisplay.UseVisualStyleBackColor = True
        '
        'chkNearExpiryAlert
        '
        Me.chkNearExpiryAlert.AutoSize = True
        Me.chkNearExpiryAlert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNearExpiryAlert.ForeColor = System.Drawing.Color.Red
        Me.chkNearExpiryAlert.Location = New System.Drawing.Point(9, 130)
        Me.chkNearExpiryAlert.Name = "chkNearExpiryAlert"
        Me.chkNearExpiryAlert.Size = New System.Drawing.Size(127, 20)
        Me.chkNearExpiryAlert.TabIndex = 1273
        Me.chkNearExpiryAlert.Text = "Near Expiry Alert"
        Me.chkNearExpiryAlert.UseVisualStyleBackColor = True
        '
        'cboPenDriveBackup
        '
        Me.cboPenDriveBackup.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPenDriveBackup.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPenDriveBackup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPenDriveBackup.FormattingEnabled = True
        Me.cboPenDriveBackup.Items.AddRange(New Object() {"C", "D", "E", "F", "G", "H", "I", "J", "K"})
        Me.cboPenDriveBackup.Location = New System.Drawing.Point(627, 103)
        Me.cboPenDriveBackup.Name = "cboPenDriveBackup"
        Me.cboPenDriveBackup.Size = New System.Drawing.Size(61, 23)
        Me.cboPenDriveBackup.TabIndex = 1272
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label20.Location = New System.Drawing.Point(446, 105)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(116, 16)
        Me.Label20.TabIndex = 1271
        Me.Label20.Text = "Pen Drive Backup"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label18.Location = New System.Drawing.Point(446, 455)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(150, 16)
        Me.Label18.TabIndex = 1270
        Me.Label18.Text = "Purchase Rate Decimal"
        '
        'txtPurchaseRateDecimal
        '
        Me.txtPurchaseRateDecimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPurchaseRateDecimal.Location = New System.Drawing.Point(627, 454)
        Me.txtPurchaseRateDecimal.MaxLength = 50
        Me.txtPurchaseRateDecimal.Name = "txtPurchaseRateDecimal"
        Me.txtPurchaseRateDecimal.Size = New System.Drawing.Size(192, 21)
        Me.txtPurchaseRateDecimal.TabIndex = 1269
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label19.Location = New System.Drawing.Point(446, 480)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(128, 16)
        Me.Label19.TabIndex = 1268
        Me.Label19.Text = "Sales Rate Decimal"
        '
        'txtSalesRateDecimal
        '
        Me.txtSalesRateDecimal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesRateDecimal.Location = New System.Drawing.Point(627, 479)
        Me.txtSalesRateDecimal.MaxLength = 50
        Me.txtSalesRateDecimal.Name = "txtSalesRateDecimal"
        Me.txtSalesRateDecimal.Size = New System.Drawing.Size(192, 21)
        Me.txtSalesRateDecimal.TabIndex = 1267
        '
        'chkSalesGridBatch
        '
        Me.chkSalesGridBatch.AutoSize = True
        Me.chkSalesGridBatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSalesGridBatch.ForeColor = System.Drawing.Color.Red
        Me.chkSalesGridBatch.Location = New System.Drawing.Point(9, 455)
        Me.chkSalesGridBatch.Name = "chkSalesGridBatch"
        Me.chkSalesGridBatch.Size = New System.Drawing.Size(127, 20)
        Me.chkSalesGridBatch.TabIndex = 1266
        Me.chkSalesGridBatch.Text = "Sales Grid Batch"
        Me.chkSalesGridBatch.UseVisualStyleBackColor = True
        '
        'chkGSTAuto125
        '
        Me.chkGSTAuto125.AutoSize = True
        Me.chkGSTAuto125.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGSTAuto125.ForeColor = System.Drawing.Color.Fuchsia
        Me.chkGSTAuto125.Location = New System.Drawing.Point(247, 430)
        Me.chkGSTAuto125.Name = "chkGSTAuto125"
        Me.chkGSTAuto125.Size = New System.Drawing.Size(176, 20)
        Me.chkGSTAuto125.TabIndex = 1265
        Me.chkGSTAuto125.Text = "GST Auto ( 5%,12%,18%)"
        Me.chkGSTAuto125.UseVisualStyleBackColor = True
        '
        'chkPurchaseChallanGSTZero
        '
        Me.chkPurchaseChallanGSTZero.AutoSize = True
        Me.chkPurchaseChallanGSTZero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkPurchaseChallanGSTZero.ForeColor = System.Drawing.Color.Fuchsia
        Me.chkPurchaseChallanGSTZero.Location = New System.Drawing.Point(247, 405)
        Me.chkPurchaseChallanGSTZero.Name = "chkPurchaseChallanGSTZero"
        Me.chkPurchaseChallanGSTZero.Size = New System.Drawing.Size(151, 20)
        Me.chkPurchaseChallanGSTZero.TabIndex = 1264
        Me.chkPurchaseChallanGSTZero.Text = "Pur. Challan GST 0%"
        Me.chkPurchaseChallanGSTZero.UseVisualStyleBackColor = True
        '
        'chkSalesChallanGSTZero
        '
        Me.chkSalesChallanGSTZero.AutoSize = True
        Me.chkSalesChallanGSTZero.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSalesChallanGSTZero.ForeColor = System.Drawing.Color.Fuchsia
        Me.chkSalesChallanGSTZero.Location = New System.Drawing.Point(247, 380)
        Me.chkSalesChallanGSTZero.Name = "chkSalesChallanGSTZero"
        Me.chkSalesChallanGSTZero.Size = New System.Drawing.Size(163, 20)
        Me.chkSalesChallanGSTZero.TabIndex = 1263
        Me.chkSalesChallanGSTZero.Text = "Sales Challan GST 0%"
        Me.chkSalesChallanGSTZero.UseVisualStyleBackColor = True
        '
        'ChkCompositionScheme
        '
        Me.ChkCompositionScheme.AutoSize = True
        Me.ChkCompositionScheme.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkCompositionScheme.ForeColor = System.Drawing.Color.Fuchsia
        Me.ChkCompositionScheme.Location = New System.Drawing.Point(247, 355)
        Me.ChkCompositionScheme.Name = "ChkCompositionScheme"
        Me.ChkCompositionScheme.Size = New System.Drawing.Size(155, 20)
        Me.ChkCompositionScheme.TabIndex = 1262
        Me.ChkCompositionScheme.Text = "Composition Scheme"
        Me.ChkCompositionScheme.UseVisualStyleBackColor = True
        '
        'ChkAutoDuesInvNo
        '
        Me.ChkAutoDuesInvNo.AutoSize = True
        Me.ChkAutoDuesInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkAutoDuesInvNo.ForeColor = System.Drawing.Color.Red
        Me.ChkAutoDuesInvNo.Location = New System.Drawing.Point(247, 180)
        Me.ChkAutoDuesInvNo.Name = "ChkAutoDuesInvNo"
        Me.ChkAutoDuesInvNo.Size = New System.Drawing.Size(133, 20)
        Me.ChkAutoDuesInvNo.TabIndex = 1261
        Me.ChkAutoDuesInvNo.Text = "Auto Dues Inv No."
        Me.ChkAutoDuesInvNo.UseVisualStyleBackColor = True
        '
        'ChkGSTInclusive
        '
        Me.ChkGSTInclusive.AutoSize = True
        Me.ChkGSTInclusive.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChkGSTInclusive.ForeColor = System.Drawing.Color.Fuchsia
        Me.ChkGSTInclusive.Location = New System.Drawing.Point(247, 330)
        Me.ChkGSTInclusive.Name = "ChkGSTInclusive"
        Me.ChkGSTInclusive.Size = New System.Drawing.Size(110, 20)
        Me.ChkGSTInclusive.TabIndex = 1260
        Me.ChkGSTInclusive.Text = "GST Inclusive"
        Me.ChkGSTInclusive.UseVisualStyleBackColor = True
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label17.Location = New System.Drawing.Point(446, 430)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(79, 16)
        Me.Label17.TabIndex = 1259
        Me.Label17.Text = "Sales Prefix"
        '
        'txtSalesPrefix
        '
        Me.txtSalesPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSalesPrefix.Location = New System.Drawing.Point(627, 429)
        Me.txtSalesPrefix.MaxLength = 50
        Me.txtSalesPrefix.Name = "txtSalesPrefix"
        Me.txtSalesPrefix.Size = New System.Drawing.Size(192, 21)
        Me.txtSalesPrefix.TabIndex = 1258
        '
        'chkTouckPad
        '
        Me.chkTouckPad.AutoSize = True
        Me.chkTouckPad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTouckPad.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkTouckPad.Location = New System.Drawing.Point(247, 280)
        Me.chkTouckPad.Name = "chkTouckPad"
        Me.chkTouckPad.Size = New System.Drawing.Size(93, 20)
        Me.chkTouckPad.TabIndex = 1257
        Me.chkTouckPad.Text = "Touch Pad"
        Me.chkTouckPad.UseVisualStyleBackColor = True
        '
        'chkStockMaintenance
        '
        Me.chkStockMaintenance.AutoSize = True
        Me.chkStockMaintenance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkStockMaintenance.ForeColor = System.Drawing.Color.Red
        Me.chkStockMaintenance.Location = New System.Drawing.Point(9, 380)
        Me.chkStockMaintenance.Name = "chkStockMaintenance"
        Me.chkStockMaintenance.Size = New System.Drawing.Size(141, 20)
        Me.chkStockMaintenance.TabIndex = 1256
        Me.chkStockMaintenance.Text = "Stock Maintenance"
        Me.chkStockMaintenance.UseVisualStyleBackColor = True
        '
        'cboOpenDefaultPage
        '
        Me.cboOpenDefaultPage.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboOpenDefaultPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOpenDefaultPage.FormattingEnabled = True
        Me.cboOpenDefaultPage.Items.AddRange(New Object() {"(None)", "Sales-1", "Sales-2", "Sales-3", "Product Master"})
        Me.cboOpenDefaultPage.Location = New System.Drawing.Point(627, 354)
        Me.cboOpenDefaultPage.Name = "cboOpenDefaultPage"
        Me.cboOpenDefaultPage.Size = New System.Drawing.Size(192, 23)
        Me.cboOpenDefaultPage.TabIndex = 1255
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label16.Location = New System.Drawing.Point(446, 355)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(86, 16)
        Me.Label16.TabIndex = 1254
        Me.Label16.Text = "Default Page"
        '
        'cboScrolling
        '
        Me.cboScrolling.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboScrolling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboScrolling.FormattingEnabled = True
        Me.cboScrolling.Items.AddRange(New Object() {"Company Information", "Short List", "Near Expity"})
        Me.cboScrolling.Location = New System.Drawing.Point(627, 329)
        Me.cboScrolling.Name = "cboScrolling"
        Me.cboScrolling.Size = New System.Drawing.Size(192, 23)
        Me.cboScrolling.TabIndex = 1253
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label15.Location = New System.Drawing.Point(446, 330)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(60, 16)
        Me.Label15.TabIndex = 1252
        Me.Label15.Text = "Scrolling"
        '
        'chkAutoBatch
        '
        Me.chkAutoBatch.AutoSize = True
        Me.chkAutoBatch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAutoBatch.ForeColor = System.Drawing.Color.Red
        Me.chkAutoBatch.Location = New System.Drawing.Point(247, 155)
        Me.chkAutoBatch.Name = "chkAutoBatch"
        Me.chkAutoBatch.Size = New System.Drawing.Size(91, 20)
        Me.chkAutoBatch.TabIndex = 1251
        Me.chkAutoBatch.Text = "Auto Batch"
        Me.chkAutoBatch.UseVisualStyleBackColor = True
        '
        'chkFastTrack
        '
        Me.chkFastTrack.AutoSize = True
        Me.chkFastTrack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFastTrack.ForeColor = System.Drawing.Color.Red
        Me.chkFastTrack.Location = New System.Drawing.Point(9, 430)
        Me.chkFastTrack.Name = "chkFastTrack"
        Me.chkFastTrack.Size = New System.Drawing.Size(91, 20)
        Me.chkFastTrack.TabIndex = 1250
        Me.chkFastTrack.Text = "Fast Track"
        Me.chkFastTrack.UseVisualStyleBackColor = True
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label14.Location = New System.Drawing.Point(446, 505)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(95, 16)
        Me.Label14.TabIndex = 1249
        Me.Label14.Text = "Backup Online"
        '
        'txtBackupOnline
        '
        Me.txtBackupOnline.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackupOnline.Location = New System.Drawing.Point(627, 504)
        Me.txtBackupOnline.MaxLength = 50
        Me.txtBackupOnline.Name = "txtBackupOnline"
        Me.txtBackupOnline.Size = New System.Drawing.Size(94, 23)
        Me.txtBackupOnline.TabIndex = 1248
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label13.Location = New System.Drawing.Point(446, 405)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(114, 16)
        Me.Label13.TabIndex = 1247
        Me.Label13.Text = "Letter Head Prefix"
        '
        'txtLetterHeadPrefix
        '
        Me.txtLetterHeadPrefix.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLetterHeadPrefix.Location = New System.Drawing.Point(627, 404)
        Me.txtLetterHeadPrefix.MaxLength = 50
        Me.txtLetterHeadPrefix.Name = "txtLetterHeadPrefix"
        Me.txtLetterHeadPrefix.Size = New System.Drawing.Size(192, 21)
        Me.txtLetterHeadPrefix.TabIndex = 1246
        '
        'chkGST
        '
        Me.chkGST.AutoSize = True
        Me.chkGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGST.ForeColor = System.Drawing.Color.Fuchsia
        Me.chkGST.Location = New System.Drawing.Point(247, 305)
        Me.chkGST.Name = "chkGST"
        Me.chkGST.Size = New System.Drawing.Size(55, 20)
        Me.chkGST.TabIndex = 1245
        Me.chkGST.Text = "GST"
        Me.chkGST.UseVisualStyleBackColor = True
        '
        'chkCalculateSales3Stock
        '
        Me.chkCalculateSales3Stock.AutoSize = True
        Me.chkCalculateSales3Stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalculateSales3Stock.ForeColor = System.Drawing.Color.Red
        Me.chkCalculateSales3Stock.Location = New System.Drawing.Point(9, 355)
        Me.chkCalculateSales3Stock.Name = "chkCalculateSales3Stock"
        Me.chkCalculateSales3Stock.Size = New System.Drawing.Size(169, 20)
        Me.chkCalculateSales3Stock.TabIndex = 1244
        Me.chkCalculateSales3Stock.Text = "Calculate Sales-3 Stock"
        Me.chkCalculateSales3Stock.UseVisualStyleBackColor = True
        '
        'chkCalculateSales2Stock
        '
        Me.chkCalculateSales2Stock.AutoSize = True
        Me.chkCalculateSales2Stock.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkCalculateSales2Stock.ForeColor = System.Drawing.Color.Red
        Me.chkCalculateSales2Stock.Location = New System.Drawing.Point(9, 330)
        Me.chkCalculateSales2Stock.Name = "chkCalculateSales2Stock"
        Me.chkCalculateSales2Stock.Size = New System.Drawing.Size(169, 20)
        Me.chkCalculateSales2Stock.TabIndex = 1243
        Me.chkCalculateSales2Stock.Text = "Calculate Sales-2 Stock"
        Me.chkCalculateSales2Stock.UseVisualStyleBackColor = True
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.Location = New System.Drawing.Point(446, 0)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(54, 16)
        Me.Label12.TabIndex = 1242
        Me.Label12.Text = "Version"
        '
        'txtVersion
        '
        Me.txtVersion.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtVersion.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtVersion.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtVersion.ForeColor = System.Drawing.Color.Red
        Me.txtVersion.Location = New System.Drawing.Point(627, -2)
        Me.txtVersion.MaxLength = 3
        Me.txtVersion.Name = "txtVersion"
        Me.txtVersion.ReadOnly = True
        Me.txtVersion.Size = New System.Drawing.Size(171, 16)
        Me.txtVersion.TabIndex = 1241
        '
        'cboBackup2
        '
        Me.cboBackup2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBackup2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboBackup2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBackup2.FormattingEnabled = True
        Me.cboBackup2.Items.AddRange(New Object() {"C", "D", "E", "F", "G", "H", "I"})
        Me.cboBackup2.Location = New System.Drawing.Point(627, 78)
        Me.cboBackup2.Name = "cboBackup2"
        Me.cboBackup2.Size = New System.Drawing.Size(61, 23)
        Me.cboBackup2.TabIndex = 1240
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(446, 80)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(158, 16)
        Me.Label11.TabIndex = 1239
        Me.Label11.Text = "Secondary Backup Drive"
        '
        'cboBackup1
        '
        Me.cboBackup1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboBackup1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboBackup1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBackup1.FormattingEnabled = True
        Me.cboBackup1.Items.AddRange(New Object() {"C", "D", "E", "F", "G", "H", "I"})
        Me.cboBackup1.Location = New System.Drawing.Point(627, 53)
        Me.cboBackup1.Name = "cboBackup1"
        Me.cboBackup1.Size = New System.Drawing.Size(61, 23)
        Me.cboBackup1.TabIndex = 1238
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label10.Location = New System.Drawing.Point(446, 55)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(138, 16)
        Me.Label10.TabIndex = 1237
        Me.Label10.Text = "Primary Backup Drive"
        '
        'cboCDF
        '
        Me.cboCDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCDF.FormattingEnabled = True
        Me.cboCDF.Location = New System.Drawing.Point(627, 254)
        Me.cboCDF.Name = "cboCDF"
        Me.cboCDF.Size = New System.Drawing.Size(192, 23)
        Me.cboCDF.TabIndex = 1236
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(446, 255)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 16)
        Me.Label9.TabIndex = 1235
        Me.Label9.Text = "Cash Book"
        '
        'cboScreenResolution
        '
        Me.cboScreenResolution.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboScreenResolution.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboScreenResolution.FormattingEnabled = True
        Me.cboScreenResolution.Items.AddRange(New Object() {"1024 x 768", "1366 x 768"})
        Me.cboScreenResolution.Location = New System.Drawing.Point(627, 303)
        Me.cboScreenResolution.Name = "cboScreenResolution"
        Me.cboScreenResolution.Size = New System.Drawing.Size(192, 23)
        Me.cboScreenResolution.TabIndex = 1234
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(446, 305)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(118, 16)
        Me.Label8.TabIndex = 1233
        Me.Label8.Text = "Screen Resolution"
        '
        'chkBarCodeFacility
        '
        Me.chkBarCodeFacility.AutoSize = True
        Me.chkBarCodeFacility.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBarCodeFacility.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkBarCodeFacility.Location = New System.Drawing.Point(247, 255)
        Me.chkBarCodeFacility.Name = "chkBarCodeFacility"
        Me.chkBarCodeFacility.Size = New System.Drawing.Size(129, 20)
        Me.chkBarCodeFacility.TabIndex = 1232
        Me.chkBarCodeFacility.Text = "Bar Code Facility"
        Me.chkBarCodeFacility.UseVisualStyleBackColor = True
        '
        'chkDisplayLastEntry
        '
        Me.chkDisplayLastEntry.AutoSize = True
        Me.chkDisplayLastEntry.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDisplayLastEntry.ForeColor = System.Drawing.Color.Red
        Me.chkDisplayLastEntry.Location = New System.Drawing.Point(9, 305)
        Me.chkDisplayLastEntry.Name = "chkDisplayLastEntry"
        Me.chkDisplayLastEntry.Size = New System.Drawing.Size(134, 20)
        Me.chkDisplayLastEntry.TabIndex = 1231
        Me.chkDisplayLastEntry.Text = "Display Last Entry"
        Me.chkDisplayLastEntry.UseVisualStyleBackColor = True
        '
        'chkSalesBatchAscending
        '
        Me.chkSalesBatchAscending.AutoSize = True
        Me.chkSalesBatchAscending.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSalesBatchAscending.ForeColor = System.Drawing.Color.Red
        Me.chkSalesBatchAscending.Location = New System.Drawing.Point(9, 280)
        Me.chkSalesBatchAscending.Name = "chkSalesBatchAscending"
        Me.chkSalesBatchAscending.Size = New System.Drawing.Size(166, 20)
        Me.chkSalesBatchAscending.TabIndex = 1230
        Me.chkSalesBatchAscending.Text = "Sales Batch Ascending"
        Me.chkSalesBatchAscending.UseVisualStyleBackColor = True
        '
        'chkLastPurDetailsDisplay
        '
        Me.chkLastPurDetailsDisplay.AutoSize = True
        Me.chkLastPurDetailsDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLastPurDetailsDisplay.ForeColor = System.Drawing.Color.Red
        Me.chkLastPurDetailsDisplay.Location = New System.Drawing.Point(9, 255)
        Me.chkLastPurDetailsDisplay.Name = "chkLastPurDetailsDisplay"
        Me.chkLastPurDetailsDisplay.Size = New System.Drawing.Size(206, 20)
        Me.chkLastPurDetailsDisplay.TabIndex = 1229
        Me.chkLastPurDetailsDisplay.Text = "Last Purchase Details Display"
        Me.chkLastPurDetailsDisplay.UseVisualStyleBackColor = True
        '
        'chkLastSalesDetailsDisplay
        '
        Me.chkLastSalesDetailsDisplay.AutoSize = True
        Me.chkLastSalesDetailsDisplay.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkLastSalesDetailsDisplay.ForeColor = System.Drawing.Color.Red
        Me.chkLastSalesDetailsDisplay.Location = New System.Drawing.Point(9, 230)
        Me.chkLastSalesDetailsDisplay.Name = "chkLastSalesDetailsDisplay"
        Me.chkLastSalesDetailsDisplay.Size = New System.Drawing.Size(184, 20)
        Me.chkLastSalesDetailsDisplay.TabIndex = 1228
        Me.chkLastSalesDetailsDisplay.Text = "Last Sales Details Display"
        Me.chkLastSalesDetailsDisplay.UseVisualStyleBackColor = True
        '
        'cboSchemeDisc
        '
        Me.cboSchemeDisc.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSchemeDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSchemeDisc.FormattingEnabled = True
        Me.cboSchemeDisc.Items.AddRange(New Object() {"Rupees on Qty", "Rupees on CB", "Rupees on Amount", "Percentage on Qty", "Percentage on Qty Flat", "Add Rupees on Qty", "Add Rupees on Amount", "Add Percentage on Qty"})
        Me.cboSchemeDisc.Location = New System.Drawing.Point(627, 278)
        Me.cboSchemeDisc.Name = "cboSchemeDisc"
        Me.cboSchemeDisc.Size = New System.Drawing.Size(192, 23)
        Me.cboSchemeDisc.TabIndex = 1227
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label7.Location = New System.Drawing.Point(446, 280)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(88, 16)
        Me.Label7.TabIndex = 1226
        Me.Label7.Text = "Scheme Disc"
        '
        'chkImageStyleButton
        '
        Me.chkImageStyleButton.AutoSize = True
        Me.chkImageStyleButton.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkImageStyleButton.ForeColor = System.Drawing.Color.Red
        Me.chkImageStyleButton.Location = New System.Drawing.Point(9, 205)
        Me.chkImageStyleButton.Name = "chkImageStyleButton"
        Me.chkImageStyleButton.Size = New System.Drawing.Size(138, 20)
        Me.chkImageStyleButton.TabIndex = 1224
        Me.chkImageStyleButton.Text = "Image Style Button"
        Me.chkImageStyleButton.UseVisualStyleBackColor = True
        '
        'chkMRPDisc
        '
        Me.chkMRPDisc.AutoSize = True
        Me.chkMRPDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMRPDisc.ForeColor = System.Drawing.Color.Red
        Me.chkMRPDisc.Location = New System.Drawing.Point(9, 155)
        Me.chkMRPDisc.Name = "chkMRPDisc"
        Me.chkMRPDisc.Size = New System.Drawing.Size(87, 20)
        Me.chkMRPDisc.TabIndex = 1222
        Me.chkMRPDisc.Text = "MRP Disc"
        Me.chkMRPDisc.UseVisualStyleBackColor = True
        '
        'chkBatchNoDropDown
        '
        Me.chkBatchNoDropDown.AutoSize = True
        Me.chkBatchNoDropDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBatchNoDropDown.ForeColor = System.Drawing.Color.Red
        Me.chkBatchNoDropDown.Location = New System.Drawing.Point(9, 180)
        Me.chkBatchNoDropDown.Name = "chkBatchNoDropDown"
        Me.chkBatchNoDropDown.Size = New System.Drawing.Size(147, 20)
        Me.chkBatchNoDropDown.TabIndex = 1223
        Me.chkBatchNoDropDown.Text = "Batch No Dropdown"
        Me.chkBatchNoDropDown.UseVisualStyleBackColor = True
        '
        'cboPDF
        '
        Me.cboPDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPDF.FormattingEnabled = True
        Me.cboPDF.Location = New System.Drawing.Point(627, 229)
        Me.cboPDF.Name = "cboPDF"
        Me.cboPDF.Size = New System.Drawing.Size(192, 23)
        Me.cboPDF.TabIndex = 1221
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(446, 230)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(111, 16)
        Me.Label6.TabIndex = 1220
        Me.Label6.Text = "Purchase Invoice"
        '
        'cboSDF
        '
        Me.cboSDF.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSDF.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSDF.FormattingEnabled = True
        Me.cboSDF.Location = New System.Drawing.Point(627, 205)
        Me.cboSDF.Name = "cboSDF"
        Me.cboSDF.Size = New System.Drawing.Size(192, 23)
        Me.cboSDF.TabIndex = 1219
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(446, 205)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(89, 16)
        Me.Label5.TabIndex = 1218
        Me.Label5.Text = "Sales Invoice"
        '
        'cboPInvMode
        '
        Me.cboPInvMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPInvMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboPInvMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboPInvMode.FormattingEnabled = True
        Me.cboPInvMode.Items.AddRange(New Object() {"CASH", "CREDIT"})
        Me.cboPInvMode.Location = New System.Drawing.Point(627, 180)
        Me.cboPInvMode.Name = "cboPInvMode"
        Me.cboPInvMode.Size = New System.Drawing.Size(192, 23)
        Me.cboPInvMode.TabIndex = 1217
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(446, 180)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(123, 16)
        Me.Label4.TabIndex = 1216
        Me.Label4.Text = "Purchase Inv Mode"
        '
        'cboSInvMode
        '
        Me.cboSInvMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSInvMode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSInvMode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSInvMode.FormattingEnabled = True
        Me.cboSInvMode.Items.AddRange(New Object() {"CASH", "CREDIT", "CARD"})
        Me.cboSInvMode.Location = New System.Drawing.Point(627, 153)
        Me.cboSInvMode.Name = "cboSInvMode"
        Me.cboSInvMode.Size = New System.Drawing.Size(192, 23)
        Me.cboSInvMode.TabIndex = 1215
        Me.cboSInvMode.TabStop = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(446, 155)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 16)
        Me.Label3.TabIndex = 1214
        Me.Label3.Text = "Sales Inv Mode"
        '
        'cboTextCase
        '
        Me.cboTextCase.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTextCase.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboTextCase.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTextCase.FormattingEnabled = True
        Me.cboTextCase.Items.AddRange(New Object() {"Upper Case", "Lower Case", "Proper Case"})
        Me.cboTextCase.Location = New System.Drawing.Point(627, 128)
        Me.cboTextCase.Name = "cboTextCase"
        Me.cboTextCase.Size = New System.Drawing.Size(192, 23)
        Me.cboTextCase.TabIndex = 1213
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label1.Location = New System.Drawing.Point(446, 130)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 16)
        Me.Label1.TabIndex = 1212
        Me.Label1.Text = "Text Case"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(446, 30)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(126, 16)
        Me.Label2.TabIndex = 1211
        Me.Label2.Text = "Auto Backup Minute"
        '
        'chkEmailFacility
        '
        Me.chkEmailFacility.AutoSize = True
        Me.chkEmailFacility.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkEmailFacility.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkEmailFacility.Location = New System.Drawing.Point(247, 230)
        Me.chkEmailFacility.Name = "chkEmailFacility"
        Me.chkEmailFacility.Size = New System.Drawing.Size(106, 20)
        Me.chkEmailFacility.TabIndex = 1044
        Me.chkEmailFacility.Text = "Email Facility"
        Me.chkEmailFacility.UseVisualStyleBackColor = True
        '
        'chkSMSFacility
        '
        Me.chkSMSFacility.AutoSize = True
        Me.chkSMSFacility.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSMSFacility.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.chkSMSFacility.Location = New System.Drawing.Point(247, 205)
        Me.chkSMSFacility.Name = "chkSMSFacility"
        Me.chkSMSFacility.Size = New System.Drawing.Size(101, 20)
        Me.chkSMSFacility.TabIndex = 1043
        Me.chkSMSFacility.Text = "SMS Facility"
        Me.chkSMSFacility.UseVisualStyleBackColor = True
        '
        'chkNegativeSales
        '
        Me.chkNegativeSales.AutoSize = True
        Me.chkNegativeSales.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNegativeSales.ForeColor = System.Drawing.Color.Red
        Me.chkNegativeSales.Location = New System.Drawing.Point(247, 30)
        Me.chkNegativeSales.Name = "chkNegativeSales"
        Me.chkNegativeSales.Size = New System.Drawing.Size(120, 20)
        Me.chkNegativeSales.TabIndex = 1041
        Me.chkNegativeSales.Text = "Negative Sales"
        Me.chkNegativeSales.UseVisualStyleBackColor = True
        '
        'chkGoInLoss
        '
        Me.chkGoInLoss.AutoSize = True
        Me.chkGoInLoss.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGoInLoss.ForeColor = System.Drawing.Color.Red
        Me.chkGoInLoss.Location = New System.Drawing.Point(247, 55)
        Me.chkGoInLoss.Name = "chkGoInLoss"
        Me.chkGoInLoss.Size = New System.Drawing.Size(90, 20)
        Me.chkGoInLoss.TabIndex = 1042
        Me.chkGoInLoss.Text = "Go In Loss"
        Me.chkGoInLoss.UseVisualStyleBackColor = True
        '
        'chkUseRecycleBin
        '
        Me.chkUseRecycleBin.AutoSize = True
        Me.chkUseRecycleBin.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUseRecycleBin.ForeColor = System.Drawing.Color.Red
        Me.chkUseRecycleBin.Location = New System.Drawing.Point(247, 78)
        Me.chkUseRecycleBin.Name = "chkUseRecycleBin"
        Me.chkUseRecycleBin.Size = New System.Drawing.Size(127, 20)
        Me.chkUseRecycleBin.TabIndex = 1040
        Me.chkUseRecycleBin.Text = "Use Recycle Bin"
        Me.chkUseRecycleBin.UseVisualStyleBackColor = True
        '
        'txtBackupMinute
        '
        Me.txtBackupMinute.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBackupMinute.Location = New System.Drawing.Point(627, 28)
        Me.txtBackupMinute.MaxLength = 3
        Me.txtBackupMinute.Name = "txtBackupMinute"
        Me.txtBackupMinute.Size = New System.Drawing.Size(61, 21)
        Me.txtBackupMinute.TabIndex = 6
        '
        'chkFillVacantInv
        '
        Me.chkFillVacantInv.AutoSize = True
        Me.chkFillVacantInv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFillVacantInv.ForeColor = System.Drawing.Color.Red
        Me.chkFillVacantInv.Location = New System.Drawing.Point(9, 405)
        Me.chkFillVacantInv.Name = "chkFillVacantInv"
        Me.chkFillVacantInv.Size = New System.Drawing.Size(109, 20)
        Me.chkFillVacantInv.TabIndex = 1037
        Me.chkFillVacantInv.Text = "Fill Vacant Inv"
        Me.chkFillVacantInv.UseVisualStyleBackColor = True
        '
        'chkNegativeSalesAlert
        '
        Me.chkNegativeSalesAlert.AutoSize = True
        Me.chkNegativeSalesAlert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNegativeSalesAlert.ForeColor = System.Drawing.Color.Red
        Me.chkNegativeSalesAlert.Location = New System.Drawing.Point(9, 30)
        Me.chkNegativeSalesAlert.Name = "chkNegativeSalesAlert"
        Me.chkNegativeSalesAlert.Size = New System.Drawing.Size(150, 20)
        Me.chkNegativeSalesAlert.TabIndex = 1029
        Me.chkNegativeSalesAlert.Text = "Negative Sales Alert"
        Me.chkNegativeSalesAlert.UseVisualStyleBackColor = True
        '
        'chkVATAfterDisc
        '
        Me.chkVATAfterDisc.AutoSize = True
        Me.chkVATAfterDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkVATAfterDisc.ForeColor = System.Drawing.Color.Red
        Me.chkVATAfterDisc.Location = New System.Drawing.Point(247, 130)
        Me.chkVATAfterDisc.Name = "chkVATAfterDisc"
        Me.chkVATAfterDisc.Size = New System.Drawing.Size(114, 20)
        Me.chkVATAfterDisc.TabIndex = 1030
        Me.chkVATAfterDisc.Text = "VAT After Disc"
        Me.chkVATAfterDisc.UseVisualStyleBackColor = True
        '
        'chkBGMusic
        '
        Me.chkBGMusic.AutoSize = True
        Me.chkBGMusic.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkBGMusic.ForeColor = System.Drawing.Color.Red
        Me.chkBGMusic.Location = New System.Drawing.Point(247, 105)
        Me.chkBGMusic.Name = "chkBGMusic"
        Me.chkBGMusic.Size = New System.Drawing.Size(115, 20)
        Me.chkBGMusic.TabIndex = 1035
        Me.chkBGMusic.Text = "Audio Helpline"
        Me.chkBGMusic.UseVisualStyleBackColor = True
        '
        'chkExitAlert
        '
        Me.chkExitAlert.AutoSize = True
        Me.chkExitAlert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkExitAlert.ForeColor = System.Drawing.Color.Red
        Me.chkExitAlert.Location = New System.Drawing.Point(9, 105)
        Me.chkExitAlert.Name = "chkExitAlert"
        Me.chkExitAlert.Size = New System.Drawing.Size(78, 20)
        Me.chkExitAlert.TabIndex = 1034
        Me.chkExitAlert.Text = "Exit Alert"
        Me.chkExitAlert.UseVisualStyleBackColor = True
        '
        'chkGoInLossAlert
        '
        Me.chkGoInLossAlert.AutoSize = True
        Me.chkGoInLossAlert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkGoInLossAlert.ForeColor = System.Drawing.Color.Red
        Me.chkGoInLossAlert.Location = New System.Drawing.Point(9, 55)
        Me.chkGoInLossAlert.Name = "chkGoInLossAlert"
        Me.chkGoInLossAlert.Size = New System.Drawing.Size(120, 20)
        Me.chkGoInLossAlert.TabIndex = 1032
        Me.chkGoInLossAlert.Text = "Go In Loss Alert"
        Me.chkGoInLossAlert.UseVisualStyleBackColor = True
        '
        'chkDeleteAlert
        '
        Me.chkDeleteAlert.AutoSize = True
        Me.chkDeleteAlert.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkDeleteAlert.ForeColor = System.Drawing.Color.Red
        Me.chkDeleteAlert.Location = New System.Drawing.Point(9, 80)
        Me.chkDeleteAlert.Name = "chkDeleteAlert"
        Me.chkDeleteAlert.Size = New System.Drawing.Size(97, 20)
        Me.chkDeleteAlert.TabIndex = 1033
        Me.chkDeleteAlert.Text = "Delete Alert"
        Me.chkDeleteAlert.UseVisualStyleBackColor = True
        '
        'CmdSave
        '
        Me.CmdSave.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdSave.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdSave.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdSave.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdSave.Location = New System.Drawing.Point(519, 620)
        Me.CmdSave.Name = "CmdSave"
        Me.CmdSave.Size = New System.Drawing.Size(120, 27)
        Me.CmdSave.TabIndex = 21
        Me.CmdSave.Text = "&Save && Exit"
        Me.CmdSave.UseVisualStyleBackColor = False
        '
        'CmdExit
        '
        Me.CmdExit.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.CmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CmdExit.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.CmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CmdExit.ForeColor = System.Drawing.Color.Black
        Me.CmdExit.Location = New System.Drawing.Point(606, 620)
        Me.CmdExit.Name = "CmdExit"
        Me.CmdExit.Size = New System.Drawing.Size(80, 27)
        Me.CmdExit.TabIndex = 528
        Me.CmdExit.Text = "&Exit"
        Me.CmdExit.UseVisualStyleBackColor = False
        Me.CmdExit.Visible = False
        '
        'txt
        '
        Me.txt.AutoSize = True
        Me.txt.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txt.ForeColor = System.Drawing.Color.Maroon
        Me.txt.Location = New System.Drawing.Point(180, 9)
        Me.txt.Name = "txt"
        Me.txt.Size = New System.Drawing.Size(174, 29)
        Me.txt.TabIndex = 413
        Me.txt.Text = "Control Room"
        '
        'lblMsg
        '
        Me.lblMsg.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblMsg.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMsg.ForeColor = System.Drawing.Color.Red
        Me.lblMsg.Location = New System.Drawing.Point(692, 625)
        Me.lblMsg.Name = "lblMsg"
        Me.lblMsg.ReadOnly = True
        Me.lblMsg.Size = New System.Drawing.Size(331, 16)
        Me.lblMsg.TabIndex = 1206
        Me.lblMsg.Text = "lblMsg"
        '
        'cboSoftCode
        '
        Me.cboSoftCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSoftCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboSoftCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSoftCode.FormattingEnabled = True
        Me.cboSoftCode.Items.AddRange(New Object() {"Soft1", "Soft2", "Soft3", "Soft4", "Soft5"})
        Me.cboSoftCode.Location = New System.Drawing.Point(694, 78)
        Me.cboSoftCode.Name = "cboSoftCode"
        Me.cboSoftCode.Size = New System.Drawing.Size(125, 23)
        Me.cboSoftCode.TabIndex = 1283
        '
        'cboYearCode
        '
        Me.cboYearCode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboYearCode.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboYearCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboYearCode.FormattingEnabled = True
        Me.cboYearCode.Items.AddRange(New Object() {"2526", "2425", "2324", "2223", "2122", "2021", "1920", "1819", "1718"})
        Me.cboYearCode.Location = New System.Drawing.Point(694, 103)
        Me.cboYearCode.Name = "cboYearCode"
        Me.cboYearCode.Size = New System.Drawing.Size(125, 23)
        Me.cboYearCode.TabIndex = 1284
        '
        'frmControlRoom
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.CmdSave
        Me.ClientSize = New System.Drawing.Size(1362, 742)
        Me.Controls.Add(Me.lblMsg)
        Me.Controls.Add(Me.CmdSave)
        Me.Controls.Add(Me.txt)
        Me.Controls.Add(Me.CmdExit)
        Me.Controls.Add(Me.Panel4)
        Me.Name = "frmControlRoom"
        Me.Text = "Control Room"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
#End Region

    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents CmdSave As System.Windows.Forms.Button
    Friend WithEvents txtBackupMinute As System.Windows.Forms.TextBox
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents chkUseRecycleBin As System.Windows.Forms.CheckBox
    Friend WithEvents chkFillVacantInv As System.Windows.Forms.CheckBox
    Friend WithEvents chkNegativeSalesAlert As System.Windows.Forms.CheckBox
    Friend WithEvents chkVATAfterDisc As System.Windows.Forms.CheckBox
    Friend WithEvents chkBGMusic As System.Windows.Forms.CheckBox
    Friend WithEvents chkExitAlert As System.Windows.Forms.CheckBox
    Friend WithEvents chkGoInLossAlert As System.Windows.Forms.CheckBox
    Friend WithEvents chkDeleteAlert As System.Windows.Forms.CheckBox
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
    Friend WithEvents chkEmailFacility As System.Windows.Forms.CheckBox
    Friend WithEvents chkSMSFacility As System.Windows.Forms.CheckBox
    Friend WithEvents chkNegativeSales As System.Windows.Forms.CheckBox
    Friend WithEvents chkGoInLoss As System.Windows.Forms.CheckBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cboTextCase As System.Windows.Forms.ComboBox
    Friend WithEvents chkImageStyleButton As System.Windows.Forms.CheckBox
    Friend WithEvents chkMRPDisc As System.Windows.Forms.CheckBox
    Friend WithEvents chkBatchNoDropDown As System.Windows.Forms.CheckBox
    Friend WithEvents cboPDF As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents cboSDF As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cboPInvMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboSInvMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboSchemeDisc As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents chkLastPurDetailsDisplay As System.Windows.Forms.CheckBox
    Friend WithEvents chkLastSalesDetailsDisplay As System.Windows.Forms.CheckBox
    Friend WithEvents chkSalesBatchAscending As System.Windows.Forms.CheckBox
    Friend WithEvents chkDisplayLastEntry As System.Windows.Forms.CheckBox
    Friend WithEvents chkBarCodeFacility As System.Windows.Forms.CheckBox
    Friend WithEvents cboScreenResolution As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboCDF As System.Windows.Forms.ComboBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cboBackup2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cboBackup1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents txtVersion As System.Windows.Forms.TextBox
    Friend WithEvents chkGST As System.Windows.Forms.CheckBox
    Friend WithEvents chkCalculateSales3Stock As System.Windows.Forms.CheckBox
    Friend WithEvents chkCalculateSales2Stock As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtLetterHeadPrefix As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtBackupOnline As System.Windows.Forms.TextBox
    Friend WithEvents chkFastTrack As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoBatch As System.Windows.Forms.CheckBox
    Friend WithEvents cboScrolling As System.Windows.Forms.ComboBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents cboOpenDefaultPage As System.Windows.Forms.ComboBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents chkStockMaintenance As System.Windows.Forms.CheckBox
    Friend WithEvents chkTouckPad As System.Windows.Forms.CheckBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents txtSalesPrefix As System.Windows.Forms.TextBox
    Friend WithEvents ChkGSTInclusive As System.Windows.Forms.CheckBox
    Friend WithEvents ChkAutoDuesInvNo As System.Windows.Forms.CheckBox
    Friend WithEvents ChkCompositionScheme As System.Windows.Forms.CheckBox
    Friend WithEvents chkPurchaseChallanGSTZero As System.Windows.Forms.CheckBox
    Friend WithEvents chkSalesChallanGSTZero As System.Windows.Forms.CheckBox
    Friend WithEvents chkGSTAuto125 As System.Windows.Forms.CheckBox
    Friend WithEvents chkSalesGridBatch As System.Windows.Forms.CheckBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents txtPurchaseRateDecimal As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents txtSalesRateDecimal As System.Windows.Forms.TextBox
    Friend WithEvents cboPenDriveBackup As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents chkNearExpiryAlert As System.Windows.Forms.CheckBox
    Friend WithEvents chkPurchaseRateDisplay As System.Windows.Forms.CheckBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents txtDownloadFile As System.Windows.Forms.TextBox
    Friend WithEvents cboLanguage As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents cboMode As System.Windows.Forms.ComboBox
    Friend WithEvents chkGSTReverseCharge As System.Windows.Forms.CheckBox
    Friend WithEvents chkAutoUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents chkFillHSNCode As System.Windows.Forms.CheckBox
    Friend WithEvents cboYearCode As System.Windows.Forms.ComboBox
    Friend WithEvents cboSoftCode As System.Windows.Forms.ComboBox
    Friend WithEvents txt As System.Windows.Forms.Label
End Class
