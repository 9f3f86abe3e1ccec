Partial Class frmSales1
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSales1))
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 252)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(48, 15)
        Me.Label19.TabIndex = 822
        Me.Label19.Text = "Shield"
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(13, 236)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(850, 1)
        Me.Panel5.TabIndex = 821
        '
        'dtpValidOn
        '
        Me.dtpValidOn.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.dtpValidOn.CalendarTitleForeColor = System.Drawing.SystemColors.ButtonFace
        Me.dtpValidOn.CustomFormat = "dd-MMM-yy"
        Me.dtpValidOn.Enabled = False
        Me.dtpValidOn.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpValidOn.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpValidOn.Location = New System.Drawing.Point(683, 130)
        Me.dtpValidOn.MaxDate = New Date(2029, 4, 1, 0, 0, 0, 0)
        Me.dtpValidOn.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpValidOn.Name = "dtpValidOn"
        Me.dtpValidOn.Size = New System.Drawing.Size(180, 22)
        Me.dtpValidOn.TabIndex = 820
        Me.dtpValidOn.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'txtInsuranceCommission
        '
        Me.txtInsuranceCommission.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtInsuranceCommission.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInsuranceCommission.Location = New System.Drawing.Point(683, 200)
        Me.txtInsuranceCommission.Name = "txtInsuranceCommission"
        Me.txtInsuranceCommission.ReadOnly = True
        Me.txtInsuranceCommission.Size = New System.Drawing.Size(180, 22)
        Me.txtInsuranceCommission.TabIndex = 819
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(586, 200)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 15)
        Me.Label9.TabIndex = 818
        Me.Label9.Text = "Commission"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label12.Location = New System.Drawing.Point(302, 130)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(88, 16)
        Me.Label12.TabIndex = 816
        Me.Label12.Text = "Policy Date"
        '
        'dtpPolicyDate
        '
        Me.dtpPolicyDate.CustomFormat = "dd-MMM-yy"
        Me.dtpPolicyDate.Enabled = False
        Me.dtpPolicyDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpPolicyDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpPolicyDate.Location = New System.Drawing.Point(395, 130)
        Me.dtpPolicyDate.MaxDate = New Date(2029, 4, 1, 0, 0, 0, 0)
        Me.dtpPolicyDate.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpPolicyDate.Name = "dtpPolicyDate"
        Me.dtpPolicyDate.Size = New System.Drawing.Size(151, 22)
        Me.dtpPolicyDate.TabIndex = 817
        Me.dtpPolicyDate.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label15.Location = New System.Drawing.Point(586, 165)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(37, 15)
        Me.Label15.TabIndex = 814
        Me.Label15.Text = "Type"
        '
        'txtOD
        '
        Me.txtOD.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtOD.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOD.Location = New System.Drawing.Point(395, 200)
        Me.txtOD.Name = "txtOD"
        Me.txtOD.ReadOnly = True
        Me.txtOD.Size = New System.Drawing.Size(151, 22)
        Me.txtOD.TabIndex = 813
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label17.Location = New System.Drawing.Point(302, 200)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(35, 15)
        Me.Label17.TabIndex = 812
        Me.Label17.Text = "O.D."
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label18.Location = New System.Drawing.Point(586, 130)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(59, 15)
        Me.Label18.TabIndex = 810
        Me.Label18.Text = "Valid on"
        '
        'txtPremium
        '
        Me.txtPremium.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPremium.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPremium.Location = New System.Drawing.Point(136, 200)
        Me.txtPremium.Name = "txtPremium"
        Me.txtPremium.ReadOnly = True
        Me.txtPremium.Size = New System.Drawing.Size(143, 22)
        Me.txtPremium.TabIndex = 809
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label20.Location = New System.Drawing.Point(10, 200)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(65, 15)
        Me.Label20.TabIndex = 808
        Me.Label20.Text = "Premium"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label23.Location = New System.Drawing.Point(10, 165)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(70, 15)
        Me.Label23.TabIndex = 807
        Me.Label23.Text = "Insurance"
        '
        'cboInsurance
        '
        Me.cboInsurance.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboInsurance.DropDownHeight = 200
        Me.cboInsurance.DropDownWidth = 210
        Me.cboInsurance.Enabled = False
        Me.cboInsurance.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboInsurance.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboInsurance.FormattingEnabled = True
        Me.cboInsurance.IntegralHeight = False
        Me.cboInsurance.Location = New System.Drawing.Point(136, 165)
        Me.cboInsurance.Name = "cboInsurance"
        Me.cboInsurance.Size = New System.Drawing.Size(410, 24)
        Me.cboInsurance.TabIndex = 806
        '
        'txtPolicyNo
        '
        Me.txtPolicyNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPolicyNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPolicyNo.Location = New System.Drawing.Point(136, 130)
        Me.txtPolicyNo.Name = "txtPolicyNo"
        Me.txtPolicyNo.ReadOnly = True
        Me.txtPolicyNo.Size = New System.Drawing.Size(143, 22)
        Me.txtPolicyNo.TabIndex = 805
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label24.Location = New System.Drawing.Point(10, 130)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(71, 15)
        Me.Label24.TabIndex = 804
        Me.Label24.Text = "Policy No."
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(13, 118)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(850, 1)
        Me.Panel6.TabIndex = 803
        '
        'txtDOPayoutValue
        '
        Me.txtDOPayoutValue.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDOPayoutValue.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOPayoutValue.Location = New System.Drawing.Point(683, 85)
        Me.txtDOPayoutValue.Name = "txtDOPayoutValue"
        Me.txtDOPayoutValue.ReadOnly = True
        Me.txtDOPayoutValue.Size = New System.Drawing.Size(180, 22)
        Me.txtDOPayoutValue.TabIndex = 802
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label25.Location = New System.Drawing.Point(586, 85)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(90, 15)
        Me.Label25.TabIndex = 801
        Me.Label25.Text = "Payout Value"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label26.Location = New System.Drawing.Point(302, 15)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(67, 16)
        Me.Label26.TabIndex = 799
        Me.Label26.Text = "DO Date"
        '
        'dtpDODate
        '
        Me.dtpDODate.CustomFormat = "dd-MMM-yy"
        Me.dtpDODate.Enabled = False
        Me.dtpDODate.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDODate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDODate.Location = New System.Drawing.Point(395, 15)
        Me.dtpDODate.MaxDate = New Date(2029, 4, 1, 0, 0, 0, 0)
        Me.dtpDODate.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpDODate.Name = "dtpDODate"
        Me.dtpDODate.Size = New System.Drawing.Size(151, 22)
        Me.dtpDODate.TabIndex = 800
        Me.dtpDODate.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'txtDOCommission
        '
        Me.txtDOCommission.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDOCommission.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOCommission.Location = New System.Drawing.Point(683, 50)
        Me.txtDOCommission.Name = "txtDOCommission"
        Me.txtDOCommission.ReadOnly = True
        Me.txtDOCommission.Size = New System.Drawing.Size(180, 22)
        Me.txtDOCommission.TabIndex = 798
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label27.Location = New System.Drawing.Point(586, 50)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(86, 15)
        Me.Label27.TabIndex = 797
        Me.Label27.Text = "Commission"
        '
        'txtDOAmount
        '
        Me.txtDOAmount.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDOAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOAmount.Location = New System.Drawing.Point(395, 85)
        Me.txtDOAmount.Name = "txtDOAmount"
        Me.txtDOAmount.ReadOnly = True
        Me.txtDOAmount.Size = New System.Drawing.Size(151, 22)
        Me.txtDOAmount.TabIndex = 796
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label28.Location = New System.Drawing.Point(302, 85)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(79, 15)
        Me.Label28.TabIndex = 795
        Me.Label28.Text = "DO Amount"
        '
        'txtDOPercentage
        '
        Me.txtDOPercentage.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDOPercentage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDOPercentage.Location = New System.Drawing.Point(683, 15)
        Me.txtDOPercentage.Name = "txtDOPercentage"
        Me.txtDOPercentage.ReadOnly = True
        Me.txtDOPercentage.Size = New System.Drawing.Size(180, 22)
        Me.txtDOPercentage.TabIndex = 794
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label29.Location = New System.Drawing.Point(586, 15)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(80, 15)
        Me.Label29.TabIndex = 793
        Me.Label29.Text = "Percentage"
        '
        'txtFinanceAmount
        '
        Me.txtFinanceAmount.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtFinanceAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFinanceAmount.Location = New System.Drawing.Point(136, 85)
        Me.txtFinanceAmount.Name = "txtFinanceAmount"
        Me.txtFinanceAmount.ReadOnly = True
        Me.txtFinanceAmount.Size = New System.Drawing.Size(143, 22)
        Me.txtFinanceAmount.TabIndex = 792
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label30.Location = New System.Drawing.Point(10, 85)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(110, 15)
        Me.Label30.TabIndex = 791
        Me.Label30.Text = "Finance Amount"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label32.Location = New System.Drawing.Point(10, 50)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(98, 15)
        Me.Label32.TabIndex = 788
        Me.Label32.Text = "Hypothecation"
        '
        'cboHypothecation
        '
        Me.cboHypothecation.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboHypothecation.DropDownHeight = 200
        Me.cboHypothecation.DropDownWidth = 210
        Me.cboHypothecation.Enabled = False
        Me.cboHypothecation.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboHypothecation.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboHypothecation.FormattingEnabled = True
        Me.cboHypothecation.IntegralHeight = False
        Me.cboHypothecation.Location = New System.Drawing.Point(136, 50)
        Me.cboHypothecation.Name = "cboHypothecation"
        Me.cboHypothecation.Size = New System.Drawing.Size(410, 24)
        Me.cboHypothecation.TabIndex = 787
        '
        'txtDONo
        '
        Me.txtDONo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDONo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDONo.Location = New System.Drawing.Point(136, 15)
        Me.txtDONo.Name = "txtDONo"
        Me.txtDONo.ReadOnly = True
        Me.txtDONo.Size = New System.Drawing.Size(143, 22)
        Me.txtDONo.TabIndex = 139
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label33.Location = New System.Drawing.Point(10, 15)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(53, 15)
        Me.Label33.TabIndex = 97
        Me.Label33.Text = "DO No."
        '
        'PanelProduct
        '
        Me.PanelProduct.Controls.Add(Me.txtCQty)
        Me.PanelProduct.Controls.Add(Me.Label40)
        Me.PanelProduct.Controls.Add(Me.txtHSNCode)
        Me.PanelProduct.Controls.Add(Me.Label11)
        Me.PanelProduct.Controls.Add(Me.txtGST)
        Me.PanelProduct.Controls.Add(Me.Label39)
        Me.PanelProduct.Controls.Add(Me.txtCBPack)
        Me.PanelProduct.Controls.Add(Me.Label10)
        Me.PanelProduct.Controls.Add(Me.txtPacking)
        Me.PanelProduct.Controls.Add(Me.txtRackNo)
        Me.PanelProduct.Controls.Add(Me.Label61)
        Me.PanelProduct.Controls.Add(Me.txtUnit)
        Me.PanelProduct.Controls.Add(Me.Label62)
        Me.PanelProduct.Controls.Add(Me.Label63)
        Me.PanelProduct.Controls.Add(Me.txtCompany)
        Me.PanelProduct.Controls.Add(Me.Label64)
        Me.PanelProduct.Location = New System.Drawing.Point(133, 465)
        Me.PanelProduct.Name = "PanelProduct"
        Me.PanelProduct.Size = New System.Drawing.Size(603, 168)
        Me.PanelProduct.TabIndex = 1248
        Me.PanelProduct.Visible = False
        '
        'txtCQty
        '
        Me.txtCQty.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCQty.ForeColor = System.Drawing.Color.Red
        Me.txtCQty.Location = New System.Drawing.Point(409, 15)
        Me.txtCQty.Name = "txtCQty"
        Me.txtCQty.ReadOnly = True
        Me.txtCQty.Size = New System.Drawing.Size(97, 22)
        Me.txtCQty.TabIndex = 806
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Red
        Me.Label40.Location = New System.Drawing.Point(296, 15)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(78, 15)
        Me.Label40.TabIndex = 805
        Me.Label40.Text = "Current Qty"
        '
        'txtHSNCode
        '
        Me.txtHSNCode.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtHSNCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHSNCode.Location = New System.Drawing.Point(408, 50)
        Me.txtHSNCode.Name = "txtHSNCode"
        Me.txtHSNCode.ReadOnly = True
        Me.txtHSNCode.Size = New System.Drawing.Size(97, 22)
        Me.txtHSNCode.TabIndex = 804
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label11.Location = New System.Drawing.Point(295, 50)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(103, 15)
        Me.Label11.TabIndex = 803
        Me.Label11.Text = "HSN Code/SAC"
        '
        'txtGST
        '
        Me.txtGST.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtGST.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtGST.Location = New System.Drawing.Point(136, 50)
        Me.txtGST.Name = "txtGST"
        Me.txtGST.ReadOnly = True
        Me.txtGST.Size = New System.Drawing.Size(143, 22)
        Me.txtGST.TabIndex = 802
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label39.Location = New System.Drawing.Point(10, 50)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(50, 15)
        Me.Label39.TabIndex = 801
        Me.Label39.Text = "GST %"
        '
        'txtCBPack
        '
        Me.txtCBPack.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCBPack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCBPack.Location = New System.Drawing.Point(408, 85)
        Me.txtCBPack.Name = "txtCBPack"
        Me.txtCBPack.ReadOnly = True
        Me.txtCBPack.Size = New System.Drawing.Size(97, 22)
        Me.txtCBPack.TabIndex = 800
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label10.Location = New System.Drawing.Point(295, 85)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(64, 15)
        Me.Label10.TabIndex = 799
        Me.Label10.Text = "C/B Pack"
        '
        'txtPacking
        '
        Me.txtPacking.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPacking.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPacking.Location = New System.Drawing.Point(135, 120)
        Me.txtPacking.Name = "txtPacking"
        Me.txtPacking.ReadOnly = True
        Me.txtPacking.Size = New System.Drawing.Size(144, 22)
        Me.txtPacking.TabIndex = 798
        '
        'txtRackNo
        '
        Me.txtRackNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRackNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRackNo.Location = New System.Drawing.Point(408, 120)
        Me.txtRackNo.Name = "txtRackNo"
        Me.txtRackNo.ReadOnly = True
        Me.txtRackNo.Size = New System.Drawing.Size(97, 22)
        Me.txtRackNo.TabIndex = 794
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label61.Location = New System.Drawing.Point(295, 120)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(61, 15)
        Me.Label61.TabIndex = 793
        Me.Label61.Text = "Rack No"
        '
        'txtUnit
        '
        Me.txtUnit.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtUnit.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtUnit.Location = New System.Drawing.Point(136, 85)
        Me.txtUnit.Name = "txtUnit"
        Me.txtUnit.ReadOnly = True
        Me.txtUnit.Size = New System.Drawing.Size(143, 22)
        Me.txtUnit.TabIndex = 792
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label62.Location = New System.Drawing.Point(10, 85)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(33, 15)
        Me.Label62.TabIndex = 791
        Me.Label62.Text = "Unit"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label63.Location = New System.Drawing.Point(9, 120)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(58, 15)
        Me.Label63.TabIndex = 788
        Me.Label63.Text = "Packing"
        '
        'txtCompany
        '
        Me.txtCompany.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCompany.Location = New System.Drawing.Point(136, 15)
        Me.txtCompany.Name = "txtCompany"
        Me.txtCompany.ReadOnly = True
        Me.txtCompany.Size = New System.Drawing.Size(143, 22)
        Me.txtCompany.TabIndex = 139
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label64.Location = New System.Drawing.Point(10, 15)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(66, 15)
        Me.Label64.TabIndex = 97
        Me.Label64.Text = "Company"
        '
        'dtpDate1
        '
        Me.dtpDate1.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.dtpDate1.CalendarTitleForeColor = System.Drawing.SystemColors.ButtonFace
        Me.dtpDate1.CustomFormat = "dd-MMM-yy"
        Me.dtpDate1.Enabled = False
        Me.dtpDate1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate1.Location = New System.Drawing.Point(836, 205)
        Me.dtpDate1.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpDate1.Name = "dtpDate1"
        Me.dtpDate1.Size = New System.Drawing.Size(180, 22)
        Me.dtpDate1.TabIndex = 1249
        Me.dtpDate1.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'dtpDate2
        '
        Me.dtpDate2.CalendarTitleBackColor = System.Drawing.SystemColors.ControlText
        Me.dtpDate2.CalendarTitleForeColor = System.Drawing.SystemColors.ButtonFace
        Me.dtpDate2.CustomFormat = "dd-MMM-yy"
        Me.dtpDate2.Enabled = False
        Me.dtpDate2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpDate2.Location = New System.Drawing.Point(836, 237)
        Me.dtpDate2.MinDate = New Date(2010, 1, 1, 0, 0, 0, 0)
        Me.dtpDate2.Name = "dtpDate2"
        Me.dtpDate2.Size = New System.Drawing.Size(180, 22)
        Me.dtpDate2.TabIndex = 1250
        Me.dtpDate2.Value = New Date(2010, 4, 1, 0, 0, 0, 0)
        '
        'frmSales1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1369, 742)
        Me.Controls.Add(Me.PanelProduct)
        Me.Controls.Add(Me.Panel4)
        Me.Controls.Add(Me.cboDetailsFrom2)
        Me.Controls.Add(Me.cmdTransfer)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.gridLastSaleDetails)
        Me.Controls.Add(Me.gridLastPurDetails)
        Me.Controls.Add(Me.PicRefresh)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.txtInvNo2)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.PicControlRoom)
        Me.Controls.Add(Me.txtSchemeDisc)
        Me.Controls.Add(Me.lblSchemeDisc)
        Me.Controls.Add(Me.txtCB)
        Me.Controls.Add(Me.cboBatchNo1)
        Me.Controls.Add(Me.lblCB)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.txtBonus2)
        Me.Controls.Add(Me.txtFlatRate)
        Me.Controls.Add(Me.txtSearch)
        Me.Controls.Add(Me.CmdPrint)
        Me.Controls.Add(Me.cmdOut)
        Me.Controls.Add(Me.txtDiscPercent)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.dtpDueDate)
        Me.Controls.Add(Me.cmdSearch)
        Me.Controls.Add(Me.txtDiscAmount)
        Me.Controls.Add(Me.txtDiscOn)
        Me.Controls.Add(Me.lblDiscPer)
        Me.Controls.Add(Me.cmdLast)
        Me.Controls.Add(Me.cmdNext)
        Me.Controls.Add(Me.cmdPrev)
        Me.Controls.Add(Me.cmdFirst)
        Me.Controls.Add(Me.txtCases)
        Me.Controls.Add(Me.lblGroup)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cmdPreview)
        Me.Controls.Add(Me.lblCompany)
        Me.Controls.Add(Me.cmdUpdateAc)
        Me.Controls.Add(Me.txtBatchToPrint)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.cmdDelete)
        Me.Controls.Add(Me.GroupLastSale)
        Me.Controls.Add(Me.cmdExitPrint)
        Me.Controls.Add(Me.cmdUpdate)
        Me.Controls.Add(Me.cboDetailsFrom)
        Me.Controls.Add(Me.cmdNew)
        Me.Controls.Add(Me.lblBonusPlus)
        Me.Controls.Add(Me.cmdVisible)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.txtRpl)
        Me.Controls.Add(Me.cmdLastInv)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtBonus1)
        Me.Controls.Add(Me.lblBonus)
        Me.Controls.Add(Me.txtAccountNo)
        Me.Controls.Add(Me.cboSeries)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.dtpDated)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtSize2)
        Me.Controls.Add(Me.lblSizePlus)
        Me.Controls.Add(Me.txtSize1)
        Me.Controls.Add(Me.lblSize)
        Me.Controls.Add(Me.lblCode)
        Me.Controls.Add(Me.txtCode)
        Me.Controls.Add(Me.txtDisc3)
        Me.Controls.Add(Me.txtDisc2)
        Me.Controls.Add(Me.txtDisc1)
        Me.Controls.Add(Me.lblStepDisc)
        Me.Controls.Add(Me.lblBatchNo)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.dtpDate2)
        Me.Controls.Add(Me.dtpDate1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSales1"
        Me.Text = "Sales"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.dtpDated.ResumeLayout(False)
        Me.dtpDated.PerformLayout()
        CType(Me.gridDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.gridBatch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupLastSale.ResumeLayout(False)
        Me.GroupLastSale.PerformLayout()
        CType(Me.gridLastSaleDetails, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PicControlRoom, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PicRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gridLastPurDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.PanelProduct.ResumeLayout(False)
        Me.PanelProduct.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
