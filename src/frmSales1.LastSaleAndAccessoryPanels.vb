Imports System.Data.OleDb
Imports System.Text.RegularExpressions
Imports Microsoft.Office.Interop
Imports System.Management

Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart3()
        Me.txtLSFree.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSFree.Location = New System.Drawing.Point(482, 75)
        Me.txtLSFree.Name = "txtLSFree"
        Me.txtLSFree.ReadOnly = True
        Me.txtLSFree.Size = New System.Drawing.Size(56, 23)
        Me.txtLSFree.TabIndex = 168
        Me.txtLSFree.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLSRpl
        '
        Me.lblLSRpl.AutoSize = True
        Me.lblLSRpl.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSRpl.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSRpl.Location = New System.Drawing.Point(634, 48)
        Me.lblLSRpl.Name = "lblLSRpl"
        Me.lblLSRpl.Size = New System.Drawing.Size(32, 17)
        Me.lblLSRpl.TabIndex = 167
        Me.lblLSRpl.Text = "Rpl"
        Me.lblLSRpl.Visible = False
        '
        'lblLSFree
        '
        Me.lblLSFree.AutoSize = True
        Me.lblLSFree.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSFree.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSFree.Location = New System.Drawing.Point(489, 48)
        Me.lblLSFree.Name = "lblLSFree"
        Me.lblLSFree.Size = New System.Drawing.Size(41, 17)
        Me.lblLSFree.TabIndex = 166
        Me.lblLSFree.Text = "Free"
        '
        'lblLSQty
        '
        Me.lblLSQty.AutoSize = True
        Me.lblLSQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSQty.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSQty.Location = New System.Drawing.Point(425, 48)
        Me.lblLSQty.Name = "lblLSQty"
        Me.lblLSQty.Size = New System.Drawing.Size(33, 17)
        Me.lblLSQty.TabIndex = 165
        Me.lblLSQty.Text = "Qty"
        '
        'txtLSQty
        '
        Me.txtLSQty.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSQty.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSQty.Location = New System.Drawing.Point(409, 75)
        Me.txtLSQty.Name = "txtLSQty"
        Me.txtLSQty.ReadOnly = True
        Me.txtLSQty.Size = New System.Drawing.Size(65, 23)
        Me.txtLSQty.TabIndex = 170
        Me.txtLSQty.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLSBonus
        '
        Me.lblLSBonus.AutoSize = True
        Me.lblLSBonus.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSBonus.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSBonus.Location = New System.Drawing.Point(704, 48)
        Me.lblLSBonus.Name = "lblLSBonus"
        Me.lblLSBonus.Size = New System.Drawing.Size(53, 17)
        Me.lblLSBonus.TabIndex = 160
        Me.lblLSBonus.Text = "Bonus"
        '
        'lblLSDate
        '
        Me.lblLSDate.AutoSize = True
        Me.lblLSDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSDate.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSDate.Location = New System.Drawing.Point(136, 48)
        Me.lblLSDate.Name = "lblLSDate"
        Me.lblLSDate.Size = New System.Drawing.Size(42, 17)
        Me.lblLSDate.TabIndex = 156
        Me.lblLSDate.Text = "Date"
        '
        'lblLSRate
        '
        Me.lblLSRate.AutoSize = True
        Me.lblLSRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSRate.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSRate.Location = New System.Drawing.Point(334, 48)
        Me.lblLSRate.Name = "lblLSRate"
        Me.lblLSRate.Size = New System.Drawing.Size(42, 17)
        Me.lblLSRate.TabIndex = 159
        Me.lblLSRate.Text = "Rate"
        '
        'lblLSMRP
        '
        Me.lblLSMRP.AutoSize = True
        Me.lblLSMRP.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSMRP.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSMRP.Location = New System.Drawing.Point(233, 48)
        Me.lblLSMRP.Name = "lblLSMRP"
        Me.lblLSMRP.Size = New System.Drawing.Size(56, 17)
        Me.lblLSMRP.TabIndex = 158
        Me.lblLSMRP.Text = "M.R.P."
        '
        'txtLSBonus1
        '
        Me.txtLSBonus1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSBonus1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSBonus1.Location = New System.Drawing.Point(683, 75)
        Me.txtLSBonus1.Name = "txtLSBonus1"
        Me.txtLSBonus1.ReadOnly = True
        Me.txtLSBonus1.Size = New System.Drawing.Size(40, 23)
        Me.txtLSBonus1.TabIndex = 163
        Me.txtLSBonus1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblLSInvNo
        '
        Me.lblLSInvNo.AutoSize = True
        Me.lblLSInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSInvNo.ForeColor = System.Drawing.SystemColors.GrayText
        Me.lblLSInvNo.Location = New System.Drawing.Point(33, 48)
        Me.lblLSInvNo.Name = "lblLSInvNo"
        Me.lblLSInvNo.Size = New System.Drawing.Size(54, 17)
        Me.lblLSInvNo.TabIndex = 154
        Me.lblLSInvNo.Text = "Inv No"
        '
        'txtLSMrp
        '
        Me.txtLSMrp.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSMrp.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSMrp.Location = New System.Drawing.Point(221, 75)
        Me.txtLSMrp.Name = "txtLSMrp"
        Me.txtLSMrp.ReadOnly = True
        Me.txtLSMrp.Size = New System.Drawing.Size(76, 23)
        Me.txtLSMrp.TabIndex = 161
        Me.txtLSMrp.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLSRate
        '
        Me.txtLSRate.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSRate.Location = New System.Drawing.Point(304, 75)
        Me.txtLSRate.Name = "txtLSRate"
        Me.txtLSRate.ReadOnly = True
        Me.txtLSRate.Size = New System.Drawing.Size(97, 23)
        Me.txtLSRate.TabIndex = 162
        Me.txtLSRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'txtLSInvNo
        '
        Me.txtLSInvNo.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLSInvNo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLSInvNo.Location = New System.Drawing.Point(13, 75)
        Me.txtLSInvNo.Name = "txtLSInvNo"
        Me.txtLSInvNo.ReadOnly = True
        Me.txtLSInvNo.Size = New System.Drawing.Size(92, 23)
        Me.txtLSInvNo.TabIndex = 155
        Me.txtLSInvNo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'DtpLSDate
        '
        Me.DtpLSDate.CustomFormat = "dd-MMM-yy"
        Me.DtpLSDate.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DtpLSDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DtpLSDate.Location = New System.Drawing.Point(116, 75)
        Me.DtpLSDate.Name = "DtpLSDate"
        Me.DtpLSDate.Size = New System.Drawing.Size(93, 23)
        Me.DtpLSDate.TabIndex = 157
        Me.DtpLSDate.Value = New Date(2010, 1, 5, 0, 0, 0, 0)
        '
        'lblLSBonusPlus
        '
        Me.lblLSBonusPlus.AutoSize = True
        Me.lblLSBonusPlus.Font = New System.Drawing.Font("Comic Sans MS", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLSBonusPlus.ForeColor = System.Drawing.Color.Red
        Me.lblLSBonusPlus.Location = New System.Drawing.Point(722, 74)
        Me.lblLSBonusPlus.Name = "lblLSBonusPlus"
        Me.lblLSBonusPlus.Size = New System.Drawing.Size(19, 21)
        Me.lblLSBonusPlus.TabIndex = 164
        Me.lblLSBonusPlus.Text = "+"
        Me.lblLSBonusPlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'gridLastSaleDetails
        '
        Me.gridLastSaleDetails.BackColor = System.Drawing.SystemColors.Control
        Me.gridLastSaleDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridLastSaleDetails.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLastSaleDetails.CaptionVisible = False
        Me.gridLastSaleDetails.DataMember = ""
        Me.gridLastSaleDetails.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.gridLastSaleDetails.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridLastSaleDetails.Location = New System.Drawing.Point(133, 143)
        Me.gridLastSaleDetails.Name = "gridLastSaleDetails"
        Me.gridLastSaleDetails.PreferredRowHeight = 30
        Me.gridLastSaleDetails.ReadOnly = True
        Me.gridLastSaleDetails.RowHeadersVisible = False
        Me.gridLastSaleDetails.RowHeaderWidth = 15
        Me.gridLastSaleDetails.Size = New System.Drawing.Size(886, 489)
        Me.gridLastSaleDetails.TabIndex = 590
        Me.gridLastSaleDetails.Visible = False
        '
        'cmdUpdateAc
        '
        Me.cmdUpdateAc.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdUpdateAc.Location = New System.Drawing.Point(27, 559)
        Me.cmdUpdateAc.Name = "cmdUpdateAc"
        Me.cmdUpdateAc.Size = New System.Drawing.Size(83, 30)
        Me.cmdUpdateAc.TabIndex = 599
        Me.cmdUpdateAc.Text = "Update A/c"
        Me.cmdUpdateAc.UseVisualStyleBackColor = True
        '
        'lblCompany
        '
        Me.lblCompany.AutoSize = True
        Me.lblCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCompany.Location = New System.Drawing.Point(607, 660)
        Me.lblCompany.Name = "lblCompany"
        Me.lblCompany.Size = New System.Drawing.Size(73, 16)
        Me.lblCompany.TabIndex = 601
        Me.lblCompany.Text = "Company"
        Me.lblCompany.Visible = False
        '
        'cmdPreview
        '
        Me.cmdPreview.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPreview.Location = New System.Drawing.Point(411, 5)
        Me.cmdPreview.Name = "cmdPreview"
        Me.cmdPreview.Size = New System.Drawing.Size(60, 30)
        Me.cmdPreview.TabIndex = 602
        Me.cmdPreview.Text = "Preview"
        Me.cmdPreview.UseVisualStyleBackColor = True
        '
        'lblGroup
        '
        Me.lblGroup.AutoSize = True
        Me.lblGroup.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGroup.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblGroup.Location = New System.Drawing.Point(607, 640)
        Me.lblGroup.Name = "lblGroup"
        Me.lblGroup.Size = New System.Drawing.Size(50, 16)
        Me.lblGroup.TabIndex = 605
        Me.lblGroup.Text = "Group"
        Me.lblGroup.Visible = False
        '
        'txtCB
        '
        Me.txtCB.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCB.Location = New System.Drawing.Point(485, 108)
        Me.txtCB.Name = "txtCB"
        Me.txtCB.ReadOnly = True
        Me.txtCB.Size = New System.Drawing.Size(45, 24)
        Me.txtCB.TabIndex = 787
        Me.txtCB.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCB.Visible = False
        '
        'lblCB
        '
        Me.lblCB.AutoSize = True
        Me.lblCB.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCB.ForeColor = System.Drawing.Color.Green
        Me.lblCB.Location = New System.Drawing.Point(447, 112)
        Me.lblCB.Name = "lblCB"
        Me.lblCB.Size = New System.Drawing.Size(33, 16)
        Me.lblCB.TabIndex = 786
        Me.lblCB.Text = "C/B"
        Me.lblCB.Visible = False
        '
        'txtSchemeDisc
        '
        Me.txtSchemeDisc.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSchemeDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSchemeDisc.Location = New System.Drawing.Point(952, 107)
        Me.txtSchemeDisc.Name = "txtSchemeDisc"
        Me.txtSchemeDisc.ReadOnly = True
        Me.txtSchemeDisc.Size = New System.Drawing.Size(68, 24)
        Me.txtSchemeDisc.TabIndex = 789
        Me.txtSchemeDisc.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSchemeDisc.Visible = False
        '
        'lblSchemeDisc
        '
        Me.lblSchemeDisc.AutoSize = True
        Me.lblSchemeDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSchemeDisc.ForeColor = System.Drawing.Color.Green
        Me.lblSchemeDisc.Location = New System.Drawing.Point(847, 111)
        Me.lblSchemeDisc.Name = "lblSchemeDisc"
        Me.lblSchemeDisc.Size = New System.Drawing.Size(99, 16)
        Me.lblSchemeDisc.TabIndex = 788
        Me.lblSchemeDisc.Text = "Scheme Disc"
        Me.lblSchemeDisc.Visible = False
        '
        'PicControlRoom
        '
        Me.PicControlRoom.BackColor = System.Drawing.Color.Yellow
        Me.PicControlRoom.Location = New System.Drawing.Point(958, 9)
        Me.PicControlRoom.Name = "PicControlRoom"
        Me.PicControlRoom.Size = New System.Drawing.Size(25, 25)
        Me.PicControlRoom.TabIndex = 1207
        Me.PicControlRoom.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicControlRoom, "Control Room")
        '
        'txtCode
        '
        Me.txtCode.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCode.Location = New System.Drawing.Point(208, 108)
        Me.txtCode.Name = "txtCode"
        Me.txtCode.ReadOnly = True
        Me.txtCode.Size = New System.Drawing.Size(101, 24)
        Me.txtCode.TabIndex = 1209
        Me.txtCode.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtCode.Visible = False
        '
        'lblCode
        '
        Me.lblCode.AutoSize = True
        Me.lblCode.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCode.ForeColor = System.Drawing.Color.Green
        Me.lblCode.Location = New System.Drawing.Point(133, 112)
        Me.lblCode.Name = "lblCode"
        Me.lblCode.Size = New System.Drawing.Size(45, 16)
        Me.lblCode.TabIndex = 1208
        Me.lblCode.Text = "Code"
        Me.lblCode.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.txtA5)
        Me.Panel1.Controls.Add(Me.lblA5)
        Me.Panel1.Controls.Add(Me.txtA4)
        Me.Panel1.Controls.Add(Me.lblA4)
        Me.Panel1.Controls.Add(Me.txtA3)
        Me.Panel1.Controls.Add(Me.lblA3)
        Me.Panel1.Controls.Add(Me.txtA2)
        Me.Panel1.Controls.Add(Me.lblA2)
        Me.Panel1.Controls.Add(Me.lblComposition)
        Me.Panel1.Controls.Add(Me.cboComposition)
        Me.Panel1.Controls.Add(Me.lblCompany2)
        Me.Panel1.Controls.Add(Me.cboCompany)
        Me.Panel1.Controls.Add(Me.txtA1)
        Me.Panel1.Controls.Add(Me.lblA1)
        Me.Panel1.Controls.Add(Me.txtPermitNo)
        Me.Panel1.Controls.Add(Me.lblPermitNo)
        Me.Panel1.Controls.Add(Me.lblLRNo)
        Me.Panel1.Controls.Add(Me.txtLrNo)
        Me.Panel1.Controls.Add(Me.lblLRDate)
        Me.Panel1.Controls.Add(Me.txtLrDate)
        Me.Panel1.Location = New System.Drawing.Point(130, 38)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(890, 98)
        Me.Panel1.TabIndex = 1210
        Me.Panel1.Visible = False
        '
        'txtA5
        '
        Me.txtA5.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA5.Location = New System.Drawing.Point(406, 34)
        Me.txtA5.Name = "txtA5"
        Me.txtA5.Size = New System.Drawing.Size(156, 22)
        Me.txtA5.TabIndex = 798
        '
        'lblA5
        '
        Me.lblA5.AutoSize = True
        Me.lblA5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA5.Location = New System.Drawing.Point(288, 36)
        Me.lblA5.Name = "lblA5"
        Me.lblA5.Size = New System.Drawing.Size(23, 15)
        Me.lblA5.TabIndex = 797
        Me.lblA5.Text = "A5"
        '
        'txtA4
        '
        Me.txtA4.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA4.Location = New System.Drawing.Point(406, 7)
        Me.txtA4.Name = "txtA4"
        Me.txtA4.Size = New System.Drawing.Size(155, 22)
        Me.txtA4.TabIndex = 796
        '
        'lblA4
        '
        Me.lblA4.AutoSize = True
        Me.lblA4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA4.Location = New System.Drawing.Point(288, 9)
        Me.lblA4.Name = "lblA4"
        Me.lblA4.Size = New System.Drawing.Size(23, 15)
        Me.lblA4.TabIndex = 795
        Me.lblA4.Text = "A4"
        '
        'txtA3
        '
        Me.txtA3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA3.Location = New System.Drawing.Point(113, 62)
        Me.txtA3.Name = "txtA3"
        Me.txtA3.Size = New System.Drawing.Size(123, 22)
        Me.txtA3.TabIndex = 794
        '
        'lblA3
        '
        Me.lblA3.AutoSize = True
        Me.lblA3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA3.Location = New System.Drawing.Point(5, 64)
        Me.lblA3.Name = "lblA3"
        Me.lblA3.Size = New System.Drawing.Size(23, 15)
        Me.lblA3.TabIndex = 793
        Me.lblA3.Text = "A3"
        '
        'txtA2
        '
        Me.txtA2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA2.Location = New System.Drawing.Point(113, 34)
        Me.txtA2.Name = "txtA2"
        Me.txtA2.Size = New System.Drawing.Size(171, 22)
        Me.txtA2.TabIndex = 792
        '
        'lblA2
        '
        Me.lblA2.AutoSize = True
        Me.lblA2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA2.Location = New System.Drawing.Point(5, 36)
        Me.lblA2.Name = "lblA2"
        Me.lblA2.Size = New System.Drawing.Size(23, 15)
        Me.lblA2.TabIndex = 791
        Me.lblA2.Text = "A2"
        '
        'lblComposition
        '
        Me.lblComposition.AutoSize = True
        Me.lblComposition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComposition.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblComposition.Location = New System.Drawing.Point(566, 34)
        Me.lblComposition.Name = "lblComposition"
        Me.lblComposition.Size = New System.Drawing.Size(91, 15)
        Me.lblComposition.TabIndex = 790
        Me.lblComposition.Text = "Compostition"
        '
        'cboComposition
        '
        Me.cboComposition.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboComposition.DropDownHeight = 200
        Me.cboComposition.DropDownWidth = 300
        Me.cboComposition.Enabled = False
        Me.cboComposition.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboComposition.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboComposition.FormattingEnabled = True
        Me.cboComposition.IntegralHeight = False
        Me.cboComposition.Location = New System.Drawing.Point(701, 31)
        Me.cboComposition.Name = "cboComposition"
        Me.cboComposition.Size = New System.Drawing.Size(176, 24)
        Me.cboComposition.TabIndex = 789
        '
        'lblCompany2
        '
        Me.lblCompany2.AutoSize = True
        Me.lblCompany2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCompany2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblCompany2.Location = New System.Drawing.Point(566, 7)
        Me.lblCompany2.Name = "lblCompany2"
        Me.lblCompany2.Size = New System.Drawing.Size(66, 15)
        Me.lblCompany2.TabIndex = 788
        Me.lblCompany2.Text = "Company"
        '
        'cboCompany
        '
        Me.cboCompany.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboCompany.DropDownHeight = 200
        Me.cboCompany.DropDownWidth = 210
        Me.cboCompany.Enabled = False
        Me.cboCompany.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboCompany.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboCompany.FormattingEnabled = True
        Me.cboCompany.IntegralHeight = False
        Me.cboCompany.Location = New System.Drawing.Point(701, 4)
        Me.cboCompany.Name = "cboCompany"
        Me.cboCompany.Size = New System.Drawing.Size(176, 24)
        Me.cboCompany.TabIndex = 787
        '
        'txtA1
        '
        Me.txtA1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtA1.Location = New System.Drawing.Point(113, 7)
        Me.txtA1.Name = "txtA1"
        Me.txtA1.Size = New System.Drawing.Size(171, 22)
        Me.txtA1.TabIndex = 139
        '
        'lblA1
        '
        Me.lblA1.AutoSize = True
        Me.lblA1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblA1.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.lblA1.Location = New System.Drawing.Point(5, 9)
        Me.lblA1.Name = "lblA1"
        Me.lblA1.Size = New System.Drawing.Size(23, 15)
        Me.lblA1.TabIndex = 97
        Me.lblA1.Text = "A1"
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(130, 500)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(890, 1)
        Me.Panel3.TabIndex = 787
        '
        'txtSize2
        '
        Me.txtSize2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSize2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSize2.Location = New System.Drawing.Point(414, 108)
        Me.txtSize2.Name = "txtSize2"
        Me.txtSize2.ReadOnly = True
        Me.txtSize2.Size = New System.Drawing.Size(33, 24)
        Me.txtSize2.TabIndex = 1211
        Me.txtSize2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSize2.Visible = False
        '
        'lblSizePlus
        '
        Me.lblSizePlus.AutoSize = True
        Me.lblSizePlus.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSizePlus.ForeColor = System.Drawing.Color.Red
        Me.lblSizePlus.Location = New System.Drawing.Point(394, 112)
        Me.lblSizePlus.Name = "lblSizePlus"
        Me.lblSizePlus.Size = New System.Drawing.Size(15, 16)
        Me.lblSizePlus.TabIndex = 1214
        Me.lblSizePlus.Text = "x"
        Me.lblSizePlus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblSizePlus.Visible = False
        '
        'txtSize1
        '
        Me.txtSize1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtSize1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSize1.Location = New System.Drawing.Point(359, 108)
        Me.txtSize1.Name = "txtSize1"
        Me.txtSize1.ReadOnly = True
        Me.txtSize1.Size = New System.Drawing.Size(33, 24)
        Me.txtSize1.TabIndex = 1213
        Me.txtSize1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtSize1.Visible = False
        '
        'lblSize
        '
        Me.lblSize.AutoSize = True
        Me.lblSize.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSize.ForeColor = System.Drawing.Color.Green
        Me.lblSize.Location = New System.Drawing.Point(315, 112)
        Me.lblSize.Name = "lblSize"
        Me.lblSize.Size = New System.Drawing.Size(38, 16)
        Me.lblSize.TabIndex = 1212
        Me.lblSize.Text = "Size"
        Me.lblSize.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(607, 700)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(65, 16)
        Me.Label5.TabIndex = 1215
        Me.Label5.Text = "Inv No-2"
        Me.Label5.Visible = False
        '
        'txtInvNo2
        '
        Me.txtInvNo2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtInvNo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtInvNo2.Location = New System.Drawing.Point(685, 700)
        Me.txtInvNo2.Name = "txtInvNo2"
        Me.txtInvNo2.ReadOnly = True
        Me.txtInvNo2.Size = New System.Drawing.Size(61, 20)
        Me.txtInvNo2.TabIndex = 1216
        Me.txtInvNo2.Visible = False
        '
        'PicRefresh
        '
        Me.PicRefresh.BackColor = System.Drawing.Color.Green
        Me.PicRefresh.Location = New System.Drawing.Point(991, 9)
        Me.PicRefresh.Name = "PicRefresh"
        Me.PicRefresh.Size = New System.Drawing.Size(25, 25)
        Me.PicRefresh.TabIndex = 1217
        Me.PicRefresh.TabStop = False
        Me.ToolTip.SetToolTip(Me.PicRefresh, "Refresh")
        '
        'gridLastPurDetails
        '
        Me.gridLastPurDetails.BackColor = System.Drawing.SystemColors.Control
        Me.gridLastPurDetails.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.gridLastPurDetails.CaptionFont = New System.Drawing.Font("Arial", 9.75!)
        Me.gridLastPurDetails.CaptionVisible = False
        Me.gridLastPurDetails.DataMember = ""
        Me.gridLastPurDetails.Font = New System.Drawing.Font("Arial", 11.0!)
        Me.gridLastPurDetails.HeaderForeColor = System.Drawing.SystemColors.ControlText
        Me.gridLastPurDetails.Location = New System.Drawing.Point(133, 143)
        Me.gridLastPurDetails.Name = "gridLastPurDetails"
        Me.gridLastPurDetails.PreferredRowHeight = 30
        Me.gridLastPurDetails.ReadOnly = True
        Me.gridLastPurDetails.RowHeadersVisible = False
        Me.gridLastPurDetails.RowHeaderWidth = 15
        Me.gridLastPurDetails.Size = New System.Drawing.Size(885, 489)
        Me.gridLastPurDetails.TabIndex = 587
        Me.gridLastPurDetails.Visible = False
        '
        'txtDisc3
        '
        Me.txtDisc3.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDisc3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc3.Location = New System.Drawing.Point(816, 107)
        Me.txtDisc3.Name = "txtDisc3"
        Me.txtDisc3.ReadOnly = True
        Me.txtDisc3.Size = New System.Drawing.Size(33, 24)
        Me.txtDisc3.TabIndex = 1241
        Me.txtDisc3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDisc3.Visible = False
        '
        'txtDisc2
        '
        Me.txtDisc2.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDisc2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc2.Location = New System.Drawing.Point(778, 107)
        Me.txtDisc2.Name = "txtDisc2"
        Me.txtDisc2.ReadOnly = True
        Me.txtDisc2.Size = New System.Drawing.Size(33, 24)
        Me.txtDisc2.TabIndex = 1240
        Me.txtDisc2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDisc2.Visible = False
        '
        'txtDisc1
        '
        Me.txtDisc1.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtDisc1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDisc1.Location = New System.Drawing.Point(741, 107)
        Me.txtDisc1.Name = "txtDisc1"
        Me.txtDisc1.ReadOnly = True
        Me.txtDisc1.Size = New System.Drawing.Size(33, 24)
        Me.txtDisc1.TabIndex = 1239
        Me.txtDisc1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDisc1.Visible = False
        '
        'lblStepDisc
        '
        Me.lblStepDisc.AutoSize = True
        Me.lblStepDisc.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStepDisc.ForeColor = System.Drawing.Color.Green
        Me.lblStepDisc.Location = New System.Drawing.Point(691, 111)
        Me.lblStepDisc.Name = "lblStepDisc"
        Me.lblStepDisc.Size = New System.Drawing.Size(39, 16)
        Me.lblStepDisc.TabIndex = 1238
        Me.lblStepDisc.Text = "Disc"
        Me.lblStepDisc.Visible = False
        '
        'cmdExitPrint
        '
        Me.cmdExitPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExitPrint.Location = New System.Drawing.Point(1033, 723)
        Me.cmdExitPrint.Name = "cmdExitPrint"
        Me.cmdExitPrint.Size = New System.Drawing.Size(99, 25)
        Me.cmdExitPrint.TabIndex = 588
        Me.cmdExitPrint.Text = "E&xit"
        Me.cmdExitPrint.UseVisualStyleBackColor = True
        Me.cmdExitPrint.Visible = False
        '
        'txtFlatRate
        '
        Me.txtFlatRate.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtFlatRate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFlatRate.Location = New System.Drawing.Point(502, 700)
        Me.txtFlatRate.Name = "txtFlatRate"
        Me.txtFlatRate.Size = New System.Drawing.Size(88, 20)
        Me.txtFlatRate.TabIndex = 574
        Me.txtFlatRate.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtFlatRate.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(387, 700)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(71, 16)
        Me.Label3.TabIndex = 1242
        Me.Label3.Text = "Flat Rate"
        Me.Label3.Visible = False
        '
        'cmdTransfer
        '
        Me.cmdTransfer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdTransfer.Location = New System.Drawing.Point(27, 523)
        Me.cmdTransfer.Name = "cmdTransfer"
        Me.cmdTransfer.Size = New System.Drawing.Size(83, 30)
        Me.cmdTransfer.TabIndex = 1243
        Me.cmdTransfer.Text = "Transfer"
        Me.cmdTransfer.UseVisualStyleBackColor = True
        '
        'cboDetailsFrom2
        '
        Me.cboDetailsFrom2.BackColor = System.Drawing.SystemColors.ControlLightLight
        Me.cboDetailsFrom2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboDetailsFrom2.FormattingEnabled = True
        Me.cboDetailsFrom2.Location = New System.Drawing.Point(7, 494)
        Me.cboDetailsFrom2.Name = "cboDetailsFrom2"
        Me.cboDetailsFrom2.Size = New System.Drawing.Size(123, 24)
        Me.cboDetailsFrom2.TabIndex = 1244
        Me.cboDetailsFrom2.TabStop = False
        Me.cboDetailsFrom2.Visible = False
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.cboBranch)
        Me.Panel4.Controls.Add(Me.Label42)
        Me.Panel4.Controls.Add(Me.txtRSA)
        Me.Panel4.Controls.Add(Me.Label34)
        Me.Panel4.Controls.Add(Me.txtTCS)
        Me.Panel4.Controls.Add(Me.Label35)
        Me.Panel4.Controls.Add(Me.txtExchange)
        Me.Panel4.Controls.Add(Me.Label36)
        Me.Panel4.Controls.Add(Me.txtLoyalti)
        Me.Panel4.Controls.Add(Me.Label37)
        Me.Panel4.Controls.Add(Me.txtRegistration)
        Me.Panel4.Controls.Add(Me.Label38)
        Me.Panel4.Controls.Add(Me.cboType)
        Me.Panel4.Controls.Add(Me.txtFreeAccessories)
        Me.Panel4.Controls.Add(Me.Label21)
        Me.Panel4.Controls.Add(Me.txtPaidAccessories)
        Me.Panel4.Controls.Add(Me.Label6)
        Me.Panel4.Controls.Add(Me.txtRemodling)
        Me.Panel4.Controls.Add(Me.Label14)
        Me.Panel4.Controls.Add(Me.txtTaflon)
        Me.Panel4.Controls.Add(Me.Label8)
        Me.Panel4.Controls.Add(Me.txtShield)
        Me.Panel4.Controls.Add(Me.Label19)
        Me.Panel4.Controls.Add(Me.Panel5)
        Me.Panel4.Controls.Add(Me.dtpValidOn)
        Me.Panel4.Controls.Add(Me.txtInsuranceCommission)
        Me.Panel4.Controls.Add(Me.Label9)
        Me.Panel4.Controls.Add(Me.Label12)
        Me.Panel4.Controls.Add(Me.dtpPolicyDate)
        Me.Panel4.Controls.Add(Me.Label15)
        Me.Panel4.Controls.Add(Me.txtOD)
        Me.Panel4.Controls.Add(Me.Label17)
        Me.Panel4.Controls.Add(Me.Label18)
        Me.Panel4.Controls.Add(Me.txtPremium)
        Me.Panel4.Controls.Add(Me.Label20)
        Me.Panel4.Controls.Add(Me.Label23)
        Me.Panel4.Controls.Add(Me.cboInsurance)
        Me.Panel4.Controls.Add(Me.txtPolicyNo)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.Panel6)
        Me.Panel4.Controls.Add(Me.txtDOPayoutValue)
        Me.Panel4.Controls.Add(Me.Label25)
        Me.Panel4.Controls.Add(Me.Label26)
        Me.Panel4.Controls.Add(Me.dtpDODate)
        Me.Panel4.Controls.Add(Me.txtDOCommission)
        Me.Panel4.Controls.Add(Me.Label27)
        Me.Panel4.Controls.Add(Me.txtDOAmount)
        Me.Panel4.Controls.Add(Me.Label28)
        Me.Panel4.Controls.Add(Me.txtDOPercentage)
        Me.Panel4.Controls.Add(Me.Label29)
        Me.Panel4.Controls.Add(Me.txtFinanceAmount)
        Me.Panel4.Controls.Add(Me.Label30)
        Me.Panel4.Controls.Add(Me.Label32)
        Me.Panel4.Controls.Add(Me.cboHypothecation)
        Me.Panel4.Controls.Add(Me.txtDONo)
        Me.Panel4.Controls.Add(Me.Label33)
        Me.Panel4.Location = New System.Drawing.Point(133, 190)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(886, 443)
        Me.Panel4.TabIndex = 1247
        Me.Panel4.Visible = False
        '
        'cboBranch
        '
        Me.cboBranch.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboBranch.DropDownHeight = 200
        Me.cboBranch.DropDownWidth = 210
        Me.cboBranch.Enabled = False
        Me.cboBranch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboBranch.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboBranch.FormattingEnabled = True
        Me.cboBranch.IntegralHeight = False
        Me.cboBranch.Items.AddRange(New Object() {"Private", "Commercial"})
        Me.cboBranch.Location = New System.Drawing.Point(683, 284)
        Me.cboBranch.Name = "cboBranch"
        Me.cboBranch.Size = New System.Drawing.Size(180, 24)
        Me.cboBranch.TabIndex = 843
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label42.Location = New System.Drawing.Point(586, 285)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(52, 15)
        Me.Label42.TabIndex = 842
        Me.Label42.Text = "Branch"
        '
        'txtRSA
        '
        Me.txtRSA.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRSA.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRSA.Location = New System.Drawing.Point(395, 352)
        Me.txtRSA.Name = "txtRSA"
        Me.txtRSA.ReadOnly = True
        Me.txtRSA.Size = New System.Drawing.Size(151, 22)
        Me.txtRSA.TabIndex = 841
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label34.Location = New System.Drawing.Point(302, 352)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(34, 15)
        Me.Label34.TabIndex = 840
        Me.Label34.Text = "RSA"
        '
        'txtTCS
        '
        Me.txtTCS.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtTCS.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTCS.Location = New System.Drawing.Point(136, 352)
        Me.txtTCS.Name = "txtTCS"
        Me.txtTCS.ReadOnly = True
        Me.txtTCS.Size = New System.Drawing.Size(143, 22)
        Me.txtTCS.TabIndex = 839
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label35.Location = New System.Drawing.Point(10, 352)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(33, 15)
        Me.Label35.TabIndex = 838
        Me.Label35.Text = "TCS"
        '
        'txtExchange
        '
        Me.txtExchange.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtExchange.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExchange.Location = New System.Drawing.Point(683, 319)
        Me.txtExchange.Name = "txtExchange"
        Me.txtExchange.ReadOnly = True
        Me.txtExchange.Size = New System.Drawing.Size(180, 22)
        Me.txtExchange.TabIndex = 837
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label36.Location = New System.Drawing.Point(586, 319)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(70, 15)
        Me.Label36.TabIndex = 836
        Me.Label36.Text = "Exchange"
        '
        'txtLoyalti
        '
        Me.txtLoyalti.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtLoyalti.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoyalti.Location = New System.Drawing.Point(395, 319)
        Me.txtLoyalti.Name = "txtLoyalti"
        Me.txtLoyalti.ReadOnly = True
        Me.txtLoyalti.Size = New System.Drawing.Size(151, 22)
        Me.txtLoyalti.TabIndex = 835
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label37.Location = New System.Drawing.Point(302, 319)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(49, 15)
        Me.Label37.TabIndex = 834
        Me.Label37.Text = "Loyalti"
        '
        'txtRegistration
        '
        Me.txtRegistration.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRegistration.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRegistration.Location = New System.Drawing.Point(136, 319)
        Me.txtRegistration.Name = "txtRegistration"
        Me.txtRegistration.ReadOnly = True
        Me.txtRegistration.Size = New System.Drawing.Size(143, 22)
        Me.txtRegistration.TabIndex = 833
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label38.Location = New System.Drawing.Point(10, 319)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(85, 15)
        Me.Label38.TabIndex = 832
        Me.Label38.Text = "Registration"
        '
        'cboType
        '
        Me.cboType.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.cboType.DropDownHeight = 200
        Me.cboType.DropDownWidth = 210
        Me.cboType.Enabled = False
        Me.cboType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.cboType.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboType.FormattingEnabled = True
        Me.cboType.IntegralHeight = False
        Me.cboType.Items.AddRange(New Object() {"Private", "Commercial"})
        Me.cboType.Location = New System.Drawing.Point(683, 162)
        Me.cboType.Name = "cboType"
        Me.cboType.Size = New System.Drawing.Size(180, 24)
        Me.cboType.TabIndex = 821
        '
        'txtFreeAccessories
        '
        Me.txtFreeAccessories.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtFreeAccessories.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFreeAccessories.Location = New System.Drawing.Point(424, 285)
        Me.txtFreeAccessories.Name = "txtFreeAccessories"
        Me.txtFreeAccessories.ReadOnly = True
        Me.txtFreeAccessories.Size = New System.Drawing.Size(122, 22)
        Me.txtFreeAccessories.TabIndex = 831
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label21.Location = New System.Drawing.Point(302, 285)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(116, 15)
        Me.Label21.TabIndex = 830
        Me.Label21.Text = "Free Accessories"
        '
        'txtPaidAccessories
        '
        Me.txtPaidAccessories.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtPaidAccessories.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPaidAccessories.Location = New System.Drawing.Point(136, 285)
        Me.txtPaidAccessories.Name = "txtPaidAccessories"
        Me.txtPaidAccessories.ReadOnly = True
        Me.txtPaidAccessories.Size = New System.Drawing.Size(143, 22)
        Me.txtPaidAccessories.TabIndex = 829
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label6.Location = New System.Drawing.Point(10, 285)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(116, 15)
        Me.Label6.TabIndex = 828
        Me.Label6.Text = "Paid Accessories"
        '
        'txtRemodling
        '
        Me.txtRemodling.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtRemodling.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRemodling.Location = New System.Drawing.Point(683, 252)
        Me.txtRemodling.Name = "txtRemodling"
        Me.txtRemodling.ReadOnly = True
        Me.txtRemodling.Size = New System.Drawing.Size(180, 22)
        Me.txtRemodling.TabIndex = 827
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label14.Location = New System.Drawing.Point(586, 252)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(77, 15)
        Me.Label14.TabIndex = 826
        Me.Label14.Text = "Remodling"
        '
        'txtTaflon
        '
        Me.txtTaflon.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtTaflon.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTaflon.Location = New System.Drawing.Point(395, 252)
        Me.txtTaflon.Name = "txtTaflon"
        Me.txtTaflon.ReadOnly = True
        Me.txtTaflon.Size = New System.Drawing.Size(151, 22)
        Me.txtTaflon.TabIndex = 825
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label8.Location = New System.Drawing.Point(302, 252)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(47, 15)
        Me.Label8.TabIndex = 824
        Me.Label8.Text = "Taflon"
        '
        'txtShield
        '
        Me.txtShield.BackColor = System.Drawing.SystemColors.ButtonHighlight
        Me.txtShield.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtShield.Location = New System.Drawing.Point(136, 252)
        Me.txtShield.Name = "txtShield"
        Me.txtShield.ReadOnly = True
        Me.txtShield.Size = New System.Drawing.Size(143, 22)
        Me.txtShield.TabIndex = 823
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.SystemColors.HotTrack
    End Sub
#End Region

End Class
