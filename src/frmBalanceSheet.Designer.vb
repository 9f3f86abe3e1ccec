<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBalanceSheet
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
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblLoanAccount = New System.Windows.Forms.Label
        Me.lblSundryCreditors = New System.Windows.Forms.Label
        Me.lblCapitalAccount = New System.Windows.Forms.Label
        Me.lblSundryDebtors = New System.Windows.Forms.Label
        Me.lblBankAccount = New System.Windows.Forms.Label
        Me.lblFixedAssest = New System.Windows.Forms.Label
        Me.lblSundryCreditorLablitiesAmount = New System.Windows.Forms.TextBox
        Me.lblBankAccountAmount = New System.Windows.Forms.TextBox
        Me.lblFixedAssestAmount = New System.Windows.Forms.TextBox
        Me.lblCashInHandAmount = New System.Windows.Forms.TextBox
        Me.lblSundryDebtorsAmount = New System.Windows.Forms.TextBox
        Me.lblSundryDebtorsAssestAmount = New System.Windows.Forms.TextBox
        Me.lblSundryCreditorsAmount = New System.Windows.Forms.TextBox
        Me.lblLoanAccountAmount = New System.Windows.Forms.TextBox
        Me.lblCapitalAccountAmount = New System.Windows.Forms.TextBox
        Me.lblSundryCreditorsLablities = New System.Windows.Forms.Label
        Me.lblSundryDebtorsAssest = New System.Windows.Forms.Label
        Me.lblCashInHand = New System.Windows.Forms.Label
        Me.lblIndirectIncomeAmount = New System.Windows.Forms.TextBox
        Me.lblIndirectExapnseAmount = New System.Windows.Forms.TextBox
        Me.cmdGo = New System.Windows.Forms.Button
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblIndirectExapnse = New System.Windows.Forms.Label
        Me.lblNetLossAmount = New System.Windows.Forms.TextBox
        Me.lblNetProfitAmount = New System.Windows.Forms.TextBox
        Me.lblNetProfit = New System.Windows.Forms.Label
        Me.lblNetLoss = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblGrossProfit = New System.Windows.Forms.Label
        Me.lblGrossLoss = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.chkUpdate = New System.Windows.Forms.CheckBox
        Me.PanelShow = New System.Windows.Forms.Panel
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.Label5 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.lblDutiesAndTaxes = New System.Windows.Forms.Label
        Me.lblDutiesAndTaxesAmount = New System.Windows.Forms.TextBox
        Me.lblDutiesAndTaxesAssest = New System.Windows.Forms.Label
        Me.lblDutiesAndTaxesAssestAmount = New System.Windows.Forms.TextBox
        Me.lblCapitalAccountLiabilities = New System.Windows.Forms.Label
        Me.lblCapitalAccountLiabilitiesAmount = New System.Windows.Forms.TextBox
        Me.lblFixedAssestAssest = New System.Windows.Forms.Label
        Me.lblFixedAssestAssestAmount = New System.Windows.Forms.TextBox
        Me.lblBankAccountAssestAmount = New System.Windows.Forms.TextBox
        Me.lblBankAccountAssest = New System.Windows.Forms.Label
        Me.lblClosingStockAssest = New System.Windows.Forms.Label
        Me.lblClosingStockAssestAmount = New System.Windows.Forms.TextBox
        Me.lblCashInHandAssest = New System.Windows.Forms.Label
        Me.lblCashInHandAssestAmount = New System.Windows.Forms.TextBox
        Me.lblLoanAccountLiabilities = New System.Windows.Forms.Label
        Me.lblLoanAccountLiabilitiesAmount = New System.Windows.Forms.TextBox
        Me.lblTotal2 = New System.Windows.Forms.TextBox
        Me.lblTotal1 = New System.Windows.Forms.TextBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.lblClosingStock = New System.Windows.Forms.Label
        Me.lblClosingStockAmount = New System.Windows.Forms.TextBox
        Me.lblIndirectIncome = New System.Windows.Forms.Label
        Me.lblGrossLossAmount = New System.Windows.Forms.TextBox
        Me.lblGrossProfitAmount = New System.Windows.Forms.TextBox
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.lblSalesAccount = New System.Windows.Forms.Label
        Me.lblPurchaseAccount = New System.Windows.Forms.Label
        Me.lblOpeningStock = New System.Windows.Forms.Label
        Me.lblOpeningStockAmount = New System.Windows.Forms.TextBox
        Me.lblSalesAccountAmount = New System.Windows.Forms.TextBox
        Me.lblPurchaseAccountAmount = New System.Windows.Forms.TextBox
        Me.txtDirectExpenseAmount = New System.Windows.Forms.TextBox
        Me.lblDirectExpense = New System.Windows.Forms.Label
        Me.Panel1.SuspendLayout()
        Me.PanelShow.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(187, 21)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(167, 26)
        Me.Label1.TabIndex = 599
        Me.Label1.Text = "Balance Sheet"
        '
        'lblLoanAccount
        '
        Me.lblLoanAccount.AutoSize = True
        Me.lblLoanAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanAccount.Location = New System.Drawing.Point(20, 80)
        Me.lblLoanAccount.Name = "lblLoanAccount"
        Me.lblLoanAccount.Size = New System.Drawing.Size(102, 17)
        Me.lblLoanAccount.TabIndex = 1025
        Me.lblLoanAccount.Text = "Loan Accounts"
        Me.lblLoanAccount.Visible = False
        '
        'lblSundryCreditors
        '
        Me.lblSundryCreditors.AutoSize = True
        Me.lblSundryCreditors.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSundryCreditors.Location = New System.Drawing.Point(20, 110)
        Me.lblSundryCreditors.Name = "lblSundryCreditors"
        Me.lblSundryCreditors.Size = New System.Drawing.Size(114, 17)
        Me.lblSundryCreditors.TabIndex = 1026
        Me.lblSundryCreditors.Text = "Sundry Creditors"
        Me.lblSundryCreditors.Visible = False
        '
        'lblCapitalAccount
        '
        Me.lblCapitalAccount.AutoSize = True
        Me.lblCapitalAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapitalAccount.Location = New System.Drawing.Point(20, 50)
        Me.lblCapitalAccount.Name = "lblCapitalAccount"
        Me.lblCapitalAccount.Size = New System.Drawing.Size(113, 17)
        Me.lblCapitalAccount.TabIndex = 1033
        Me.lblCapitalAccount.Text = "Capital Accounts"
        Me.lblCapitalAccount.Visible = False
        '
        'lblSundryDebtors
        '
        Me.lblSundryDebtors.AutoSize = True
        Me.lblSundryDebtors.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSundryDebtors.Location = New System.Drawing.Point(370, 80)
        Me.lblSundryDebtors.Name = "lblSundryDebtors"
        Me.lblSundryDebtors.Size = New System.Drawing.Size(107, 17)
        Me.lblSundryDebtors.TabIndex = 1047
        Me.lblSundryDebtors.Text = "Sundry Debtors"
        Me.lblSundryDebtors.Visible = False
        '
        'lblBankAccount
        '
        Me.lblBankAccount.AutoSize = True
        Me.lblBankAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBankAccount.Location = New System.Drawing.Point(370, 170)
        Me.lblBankAccount.Name = "lblBankAccount"
        Me.lblBankAccount.Size = New System.Drawing.Size(102, 17)
        Me.lblBankAccount.TabIndex = 1050
        Me.lblBankAccount.Text = "Bank Accounts"
        Me.lblBankAccount.Visible = False
        '
        'lblFixedAssest
        '
        Me.lblFixedAssest.AutoSize = True
        Me.lblFixedAssest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFixedAssest.Location = New System.Drawing.Point(370, 140)
        Me.lblFixedAssest.Name = "lblFixedAssest"
        Me.lblFixedAssest.Size = New System.Drawing.Size(87, 17)
        Me.lblFixedAssest.TabIndex = 1051
        Me.lblFixedAssest.Text = "Fixed Assets"
        Me.lblFixedAssest.Visible = False
        '
        'lblSundryCreditorLablitiesAmount
        '
        Me.lblSundryCreditorLablitiesAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSundryCreditorLablitiesAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSundryCreditorLablitiesAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSundryCreditorLablitiesAmount.ForeColor = System.Drawing.Color.Red
        Me.lblSundryCreditorLablitiesAmount.Location = New System.Drawing.Point(620, 232)
        Me.lblSundryCreditorLablitiesAmount.Name = "lblSundryCreditorLablitiesAmount"
        Me.lblSundryCreditorLablitiesAmount.ReadOnly = True
        Me.lblSundryCreditorLablitiesAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblSundryCreditorLablitiesAmount.TabIndex = 1078
        Me.lblSundryCreditorLablitiesAmount.Text = "0.00"
        Me.lblSundryCreditorLablitiesAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblSundryCreditorLablitiesAmount.Visible = False
        '
        'lblBankAccountAmount
        '
        Me.lblBankAccountAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBankAccountAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblBankAccountAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBankAccountAmount.ForeColor = System.Drawing.Color.Black
        Me.lblBankAccountAmount.Location = New System.Drawing.Point(620, 172)
        Me.lblBankAccountAmount.Name = "lblBankAccountAmount"
        Me.lblBankAccountAmount.ReadOnly = True
        Me.lblBankAccountAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblBankAccountAmount.TabIndex = 1076
        Me.lblBankAccountAmount.Text = "0.00"
        Me.lblBankAccountAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblBankAccountAmount.Visible = False
        '
        'lblFixedAssestAmount
        '
        Me.lblFixedAssestAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFixedAssestAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblFixedAssestAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFixedAssestAmount.ForeColor = System.Drawing.Color.Black
        Me.lblFixedAssestAmount.Location = New System.Drawing.Point(620, 142)
        Me.lblFixedAssestAmount.Name = "lblFixedAssestAmount"
        Me.lblFixedAssestAmount.ReadOnly = True
        Me.lblFixedAssestAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblFixedAssestAmount.TabIndex = 1075
        Me.lblFixedAssestAmount.Text = "0.00"
        Me.lblFixedAssestAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblFixedAssestAmount.Visible = False
        '
        'lblCashInHandAmount
        '
        Me.lblCashInHandAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCashInHandAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCashInHandAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCashInHandAmount.ForeColor = System.Drawing.Color.Black
        Me.lblCashInHandAmount.Location = New System.Drawing.Point(620, 112)
        Me.lblCashInHandAmount.Name = "lblCashInHandAmount"
        Me.lblCashInHandAmount.ReadOnly = True
        Me.lblCashInHandAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblCashInHandAmount.TabIndex = 1074
        Me.lblCashInHandAmount.Text = "0.00"
        Me.lblCashInHandAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblCashInHandAmount.Visible = False
        '
        'lblSundryDebtorsAmount
        '
        Me.lblSundryDebtorsAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSundryDebtorsAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSundryDebtorsAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSundryDebtorsAmount.ForeColor = System.Drawing.Color.Black
        Me.lblSundryDebtorsAmount.Location = New System.Drawing.Point(620, 82)
        Me.lblSundryDebtorsAmount.Name = "lblSundryDebtorsAmount"
        Me.lblSundryDebtorsAmount.ReadOnly = True
        Me.lblSundryDebtorsAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblSundryDebtorsAmount.TabIndex = 1073
        Me.lblSundryDebtorsAmount.Text = "0.00"
        Me.lblSundryDebtorsAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblSundryDebtorsAmount.Visible = False
        '
        'lblSundryDebtorsAssestAmount
        '
        Me.lblSundryDebtorsAssestAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSundryDebtorsAssestAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSundryDebtorsAssestAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSundryDebtorsAssestAmount.ForeColor = System.Drawing.Color.Red
        Me.lblSundryDebtorsAssestAmount.Location = New System.Drawing.Point(242, 142)
        Me.lblSundryDebtorsAssestAmount.Name = "lblSundryDebtorsAssestAmount"
        Me.lblSundryDebtorsAssestAmount.ReadOnly = True
        Me.lblSundryDebtorsAssestAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblSundryDebtorsAssestAmount.TabIndex = 1069
        Me.lblSundryDebtorsAssestAmount.Text = "0.00"
        Me.lblSundryDebtorsAssestAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblSundryDebtorsAssestAmount.Visible = False
        '
        'lblSundryCreditorsAmount
        '
        Me.lblSundryCreditorsAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSundryCreditorsAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSundryCreditorsAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSundryCreditorsAmount.ForeColor = System.Drawing.Color.Black
        Me.lblSundryCreditorsAmount.Location = New System.Drawing.Point(242, 112)
        Me.lblSundryCreditorsAmount.Name = "lblSundryCreditorsAmount"
        Me.lblSundryCreditorsAmount.ReadOnly = True
        Me.lblSundryCreditorsAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblSundryCreditorsAmount.TabIndex = 1068
        Me.lblSundryCreditorsAmount.Text = "0.00"
        Me.lblSundryCreditorsAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblSundryCreditorsAmount.Visible = False
        '
        'lblLoanAccountAmount
        '
        Me.lblLoanAccountAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLoanAccountAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLoanAccountAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanAccountAmount.ForeColor = System.Drawing.Color.Black
        Me.lblLoanAccountAmount.Location = New System.Drawing.Point(242, 82)
        Me.lblLoanAccountAmount.Name = "lblLoanAccountAmount"
        Me.lblLoanAccountAmount.ReadOnly = True
        Me.lblLoanAccountAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblLoanAccountAmount.TabIndex = 1067
        Me.lblLoanAccountAmount.Text = "0.00"
        Me.lblLoanAccountAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblLoanAccountAmount.Visible = False
        '
        'lblCapitalAccountAmount
        '
        Me.lblCapitalAccountAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCapitalAccountAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCapitalAccountAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapitalAccountAmount.ForeColor = System.Drawing.Color.Black
        Me.lblCapitalAccountAmount.Location = New System.Drawing.Point(242, 52)
        Me.lblCapitalAccountAmount.Name = "lblCapitalAccountAmount"
        Me.lblCapitalAccountAmount.ReadOnly = True
        Me.lblCapitalAccountAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblCapitalAccountAmount.TabIndex = 1066
        Me.lblCapitalAccountAmount.Text = "0.00"
        Me.lblCapitalAccountAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblCapitalAccountAmount.Visible = False
        '
        'lblSundryCreditorsLablities
        '
        Me.lblSundryCreditorsLablities.AutoSize = True
        Me.lblSundryCreditorsLablities.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSundryCreditorsLablities.ForeColor = System.Drawing.Color.Black
        Me.lblSundryCreditorsLablities.Location = New System.Drawing.Point(370, 230)
        Me.lblSundryCreditorsLablities.Name = "lblSundryCreditorsLablities"
        Me.lblSundryCreditorsLablities.Size = New System.Drawing.Size(186, 17)
        Me.lblSundryCreditorsLablities.TabIndex = 1064
        Me.lblSundryCreditorsLablities.Text = "Sundry Creditors (Liabilities)"
        Me.lblSundryCreditorsLablities.Visible = False
        '
        'lblSundryDebtorsAssest
        '
        Me.lblSundryDebtorsAssest.AutoSize = True
        Me.lblSundryDebtorsAssest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSundryDebtorsAssest.ForeColor = System.Drawing.Color.Black
        Me.lblSundryDebtorsAssest.Location = New System.Drawing.Point(20, 140)
        Me.lblSundryDebtorsAssest.Name = "lblSundryDebtorsAssest"
        Me.lblSundryDebtorsAssest.Size = New System.Drawing.Size(163, 17)
        Me.lblSundryDebtorsAssest.TabIndex = 1062
        Me.lblSundryDebtorsAssest.Text = "Sundry Debtors (Assets)"
        Me.lblSundryDebtorsAssest.Visible = False
        '
        'lblCashInHand
        '
        Me.lblCashInHand.AutoSize = True
        Me.lblCashInHand.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCashInHand.Location = New System.Drawing.Point(370, 110)
        Me.lblCashInHand.Name = "lblCashInHand"
        Me.lblCashInHand.Size = New System.Drawing.Size(93, 17)
        Me.lblCashInHand.TabIndex = 1060
        Me.lblCashInHand.Text = "Cash In Hand"
        Me.lblCashInHand.Visible = False
        '
        'lblIndirectIncomeAmount
        '
        Me.lblIndirectIncomeAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblIndirectIncomeAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblIndirectIncomeAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndirectIncomeAmount.ForeColor = System.Drawing.Color.Black
        Me.lblIndirectIncomeAmount.Location = New System.Drawing.Point(806, 547)
        Me.lblIndirectIncomeAmount.Name = "lblIndirectIncomeAmount"
        Me.lblIndirectIncomeAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblIndirectIncomeAmount.TabIndex = 1096
        Me.lblIndirectIncomeAmount.Text = "0.00"
        Me.lblIndirectIncomeAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblIndirectIncomeAmount.Visible = False
        '
        'lblIndirectExapnseAmount
        '
        Me.lblIndirectExapnseAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblIndirectExapnseAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblIndirectExapnseAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndirectExapnseAmount.ForeColor = System.Drawing.Color.Black
        Me.lblIndirectExapnseAmount.Location = New System.Drawing.Point(464, 563)
        Me.lblIndirectExapnseAmount.Name = "lblIndirectExapnseAmount"
        Me.lblIndirectExapnseAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblIndirectExapnseAmount.TabIndex = 1095
        Me.lblIndirectExapnseAmount.Text = "0.00"
        Me.lblIndirectExapnseAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblIndirectExapnseAmount.Visible = False
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(729, 21)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(65, 30)
        Me.cmdGo.TabIndex = 1091
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(-285, 39)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(606, 10)
        Me.Panel5.TabIndex = 1042
        '
        'lblIndirectExapnse
        '
        Me.lblIndirectExapnse.AutoSize = True
        Me.lblIndirectExapnse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndirectExapnse.Location = New System.Drawing.Point(286, 561)
        Me.lblIndirectExapnse.Name = "lblIndirectExapnse"
        Me.lblIndirectExapnse.Size = New System.Drawing.Size(112, 17)
        Me.lblIndirectExapnse.TabIndex = 1093
        Me.lblIndirectExapnse.Text = "Indirect Expanse"
        Me.lblIndirectExapnse.Visible = False
        '
        'lblNetLossAmount
        '
        Me.lblNetLossAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNetLossAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblNetLossAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetLossAmount.ForeColor = System.Drawing.Color.Red
        Me.lblNetLossAmount.Location = New System.Drawing.Point(620, 327)
        Me.lblNetLossAmount.Name = "lblNetLossAmount"
        Me.lblNetLossAmount.ReadOnly = True
        Me.lblNetLossAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblNetLossAmount.TabIndex = 1091
        Me.lblNetLossAmount.Text = "0.00"
        Me.lblNetLossAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblNetLossAmount.Visible = False
        '
        'lblNetProfitAmount
        '
        Me.lblNetProfitAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNetProfitAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblNetProfitAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetProfitAmount.ForeColor = System.Drawing.Color.Black
        Me.lblNetProfitAmount.Location = New System.Drawing.Point(242, 327)
        Me.lblNetProfitAmount.Name = "lblNetProfitAmount"
        Me.lblNetProfitAmount.ReadOnly = True
        Me.lblNetProfitAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblNetProfitAmount.TabIndex = 1090
        Me.lblNetProfitAmount.Text = "0.00"
        Me.lblNetProfitAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblNetProfitAmount.Visible = False
        '
        'lblNetProfit
        '
        Me.lblNetProfit.AutoSize = True
        Me.lblNetProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetProfit.Location = New System.Drawing.Point(20, 325)
        Me.lblNetProfit.Name = "lblNetProfit"
        Me.lblNetProfit.Size = New System.Drawing.Size(67, 17)
        Me.lblNetProfit.TabIndex = 1088
        Me.lblNetProfit.Text = "Net Profit"
        Me.lblNetProfit.Visible = False
        '
        'lblNetLoss
        '
        Me.lblNetLoss.AutoSize = True
        Me.lblNetLoss.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetLoss.Location = New System.Drawing.Point(370, 325)
        Me.lblNetLoss.Name = "lblNetLoss"
        Me.lblNetLoss.Size = New System.Drawing.Size(64, 17)
        Me.lblNetLoss.TabIndex = 1089
        Me.lblNetLoss.Text = "Net Loss"
        Me.lblNetLoss.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Location = New System.Drawing.Point(355, -1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1, 385)
        Me.Panel1.TabIndex = 1041
        '
        'lblGrossProfit
        '
        Me.lblGrossProfit.AutoSize = True
        Me.lblGrossProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrossProfit.Location = New System.Drawing.Point(606, 527)
        Me.lblGrossProfit.Name = "lblGrossProfit"
        Me.lblGrossProfit.Size = New System.Drawing.Size(83, 17)
        Me.lblGrossProfit.TabIndex = 1027
        Me.lblGrossProfit.Text = "Gross Profit"
        Me.lblGrossProfit.Visible = False
        '
        'lblGrossLoss
        '
        Me.lblGrossLoss.AutoSize = True
        Me.lblGrossLoss.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrossLoss.Location = New System.Drawing.Point(287, 545)
        Me.lblGrossLoss.Name = "lblGrossLoss"
        Me.lblGrossLoss.Size = New System.Drawing.Size(80, 17)
        Me.lblGrossLoss.TabIndex = 1060
        Me.lblGrossLoss.Text = "Gross Loss"
        Me.lblGrossLoss.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(20, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(77, 17)
        Me.Label2.TabIndex = 1062
        Me.Label2.Text = "Liabilities"
        '
        'chkUpdate
        '
        Me.chkUpdate.AutoSize = True
        Me.chkUpdate.Checked = True
        Me.chkUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpdate.ForeColor = System.Drawing.Color.Red
        Me.chkUpdate.Location = New System.Drawing.Point(561, 29)
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.Size = New System.Drawing.Size(162, 17)
        Me.chkUpdate.TabIndex = 1095
        Me.chkUpdate.Text = "Update Stock | Account"
        Me.chkUpdate.UseVisualStyleBackColor = True
        '
        'PanelShow
        '
        Me.PanelShow.Controls.Add(Me.Panel6)
        Me.PanelShow.Controls.Add(Me.Panel2)
        Me.PanelShow.Location = New System.Drawing.Point(249, 70)
        Me.PanelShow.Name = "PanelShow"
        Me.PanelShow.Size = New System.Drawing.Size(741, 408)
        Me.PanelShow.TabIndex = 1093
        Me.PanelShow.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(3, 40)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(735, 1)
        Me.Panel6.TabIndex = 1065
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.lblDutiesAndTaxes)
        Me.Panel2.Controls.Add(Me.lblDutiesAndTaxesAmount)
        Me.Panel2.Controls.Add(Me.lblDutiesAndTaxesAssest)
        Me.Panel2.Controls.Add(Me.lblDutiesAndTaxesAssestAmount)
        Me.Panel2.Controls.Add(Me.lblCapitalAccountLiabilities)
        Me.Panel2.Controls.Add(Me.lblCapitalAccountLiabilitiesAmount)
        Me.Panel2.Controls.Add(Me.lblFixedAssestAssest)
        Me.Panel2.Controls.Add(Me.lblFixedAssestAssestAmount)
        Me.Panel2.Controls.Add(Me.lblBankAccountAssestAmount)
        Me.Panel2.Controls.Add(Me.lblBankAccountAssest)
        Me.Panel2.Controls.Add(Me.lblClosingStockAssest)
        Me.Panel2.Controls.Add(Me.lblClosingStockAssestAmount)
        Me.Panel2.Controls.Add(Me.lblCashInHandAssest)
        Me.Panel2.Controls.Add(Me.lblCashInHandAssestAmount)
        Me.Panel2.Controls.Add(Me.lblLoanAccountLiabilities)
        Me.Panel2.Controls.Add(Me.lblLoanAccountLiabilitiesAmount)
        Me.Panel2.Controls.Add(Me.lblNetLossAmount)
        Me.Panel2.Controls.Add(Me.lblNetProfitAmount)
        Me.Panel2.Controls.Add(Me.lblNetProfit)
        Me.Panel2.Controls.Add(Me.lblNetLoss)
        Me.Panel2.Controls.Add(Me.lblTotal2)
        Me.Panel2.Controls.Add(Me.lblTotal1)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.lblClosingStock)
        Me.Panel2.Controls.Add(Me.lblCapitalAccount)
        Me.Panel2.Controls.Add(Me.lblSundryDebtorsAssest)
        Me.Panel2.Controls.Add(Me.lblLoanAccount)
        Me.Panel2.Controls.Add(Me.lblLoanAccountAmount)
        Me.Panel2.Controls.Add(Me.lblSundryCreditors)
        Me.Panel2.Controls.Add(Me.lblClosingStockAmount)
        Me.Panel2.Controls.Add(Me.lblSundryCreditorsAmount)
        Me.Panel2.Controls.Add(Me.lblSundryDebtorsAssestAmount)
        Me.Panel2.Controls.Add(Me.lblCapitalAccountAmount)
        Me.Panel2.Controls.Add(Me.lblSundryDebtors)
        Me.Panel2.Controls.Add(Me.lblCashInHand)
        Me.Panel2.Controls.Add(Me.lblSundryCreditorLablitiesAmount)
        Me.Panel2.Controls.Add(Me.lblSundryCreditorsLablities)
        Me.Panel2.Controls.Add(Me.lblBankAccountAmount)
        Me.Panel2.Controls.Add(Me.lblBankAccount)
        Me.Panel2.Controls.Add(Me.lblFixedAssest)
        Me.Panel2.Controls.Add(Me.lblSundryDebtorsAmount)
        Me.Panel2.Controls.Add(Me.lblFixedAssestAmount)
        Me.Panel2.Controls.Add(Me.lblCashInHandAmount)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(735, 385)
        Me.Panel2.TabIndex = 1042
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label5.Location = New System.Drawing.Point(658, 8)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(62, 17)
        Me.Label5.TabIndex = 1117
        Me.Label5.Text = "Amount"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(280, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 17)
        Me.Label3.TabIndex = 1116
        Me.Label3.Text = "Amount"
        '
        'lblDutiesAndTaxes
        '
        Me.lblDutiesAndTaxes.AutoSize = True
        Me.lblDutiesAndTaxes.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDutiesAndTaxes.ForeColor = System.Drawing.Color.Black
        Me.lblDutiesAndTaxes.Location = New System.Drawing.Point(370, 200)
        Me.lblDutiesAndTaxes.Name = "lblDutiesAndTaxes"
        Me.lblDutiesAndTaxes.Size = New System.Drawing.Size(103, 17)
        Me.lblDutiesAndTaxes.TabIndex = 1114
        Me.lblDutiesAndTaxes.Text = "Duties && Taxes"
        Me.lblDutiesAndTaxes.Visible = False
        '
        'lblDutiesAndTaxesAmount
        '
        Me.lblDutiesAndTaxesAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDutiesAndTaxesAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDutiesAndTaxesAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDutiesAndTaxesAmount.ForeColor = System.Drawing.Color.Black
        Me.lblDutiesAndTaxesAmount.Location = New System.Drawing.Point(620, 202)
        Me.lblDutiesAndTaxesAmount.Name = "lblDutiesAndTaxesAmount"
        Me.lblDutiesAndTaxesAmount.ReadOnly = True
        Me.lblDutiesAndTaxesAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblDutiesAndTaxesAmount.TabIndex = 1115
        Me.lblDutiesAndTaxesAmount.Text = "0.00"
        Me.lblDutiesAndTaxesAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblDutiesAndTaxesAmount.Visible = False
        '
        'lblDutiesAndTaxesAssest
        '
        Me.lblDutiesAndTaxesAssest.AutoSize = True
        Me.lblDutiesAndTaxesAssest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDutiesAndTaxesAssest.ForeColor = System.Drawing.Color.Black
        Me.lblDutiesAndTaxesAssest.Location = New System.Drawing.Point(20, 290)
        Me.lblDutiesAndTaxesAssest.Name = "lblDutiesAndTaxesAssest"
        Me.lblDutiesAndTaxesAssest.Size = New System.Drawing.Size(159, 17)
        Me.lblDutiesAndTaxesAssest.TabIndex = 1112
        Me.lblDutiesAndTaxesAssest.Text = "Duties && Taxes (Assets)"
        Me.lblDutiesAndTaxesAssest.Visible = False
        '
        'lblDutiesAndTaxesAssestAmount
        '
        Me.lblDutiesAndTaxesAssestAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblDutiesAndTaxesAssestAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblDutiesAndTaxesAssestAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDutiesAndTaxesAssestAmount.ForeColor = System.Drawing.Color.Red
        Me.lblDutiesAndTaxesAssestAmount.Location = New System.Drawing.Point(242, 292)
        Me.lblDutiesAndTaxesAssestAmount.Name = "lblDutiesAndTaxesAssestAmount"
        Me.lblDutiesAndTaxesAssestAmount.ReadOnly = True
        Me.lblDutiesAndTaxesAssestAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblDutiesAndTaxesAssestAmount.TabIndex = 1113
        Me.lblDutiesAndTaxesAssestAmount.Text = "0.00"
        Me.lblDutiesAndTaxesAssestAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblDutiesAndTaxesAssestAmount.Visible = False
        '
        'lblCapitalAccountLiabilities
        '
        Me.lblCapitalAccountLiabilities.AutoSize = True
        Me.lblCapitalAccountLiabilities.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapitalAccountLiabilities.ForeColor = System.Drawing.Color.Black
        Me.lblCapitalAccountLiabilities.Location = New System.Drawing.Point(370, 290)
        Me.lblCapitalAccountLiabilities.Name = "lblCapitalAccountLiabilities"
        Me.lblCapitalAccountLiabilities.Size = New System.Drawing.Size(178, 17)
        Me.lblCapitalAccountLiabilities.TabIndex = 1110
        Me.lblCapitalAccountLiabilities.Text = "Capital Account (Liabilities)"
        Me.lblCapitalAccountLiabilities.Visible = False
        '
        'lblCapitalAccountLiabilitiesAmount
        '
        Me.lblCapitalAccountLiabilitiesAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCapitalAccountLiabilitiesAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCapitalAccountLiabilitiesAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCapitalAccountLiabilitiesAmount.ForeColor = System.Drawing.Color.Red
        Me.lblCapitalAccountLiabilitiesAmount.Location = New System.Drawing.Point(620, 292)
        Me.lblCapitalAccountLiabilitiesAmount.Name = "lblCapitalAccountLiabilitiesAmount"
        Me.lblCapitalAccountLiabilitiesAmount.ReadOnly = True
        Me.lblCapitalAccountLiabilitiesAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblCapitalAccountLiabilitiesAmount.TabIndex = 1111
        Me.lblCapitalAccountLiabilitiesAmount.Text = "0.00"
        Me.lblCapitalAccountLiabilitiesAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblCapitalAccountLiabilitiesAmount.Visible = False
        '
        'lblFixedAssestAssest
        '
        Me.lblFixedAssestAssest.AutoSize = True
        Me.lblFixedAssestAssest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFixedAssestAssest.ForeColor = System.Drawing.Color.Black
        Me.lblFixedAssestAssest.Location = New System.Drawing.Point(20, 260)
        Me.lblFixedAssestAssest.Name = "lblFixedAssestAssest"
        Me.lblFixedAssestAssest.Size = New System.Drawing.Size(143, 17)
        Me.lblFixedAssestAssest.TabIndex = 1108
        Me.lblFixedAssestAssest.Text = "Fixed Assest (Assets)"
        Me.lblFixedAssestAssest.Visible = False
        '
        'lblFixedAssestAssestAmount
        '
        Me.lblFixedAssestAssestAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblFixedAssestAssestAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblFixedAssestAssestAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFixedAssestAssestAmount.ForeColor = System.Drawing.Color.Red
        Me.lblFixedAssestAssestAmount.Location = New System.Drawing.Point(242, 262)
        Me.lblFixedAssestAssestAmount.Name = "lblFixedAssestAssestAmount"
        Me.lblFixedAssestAssestAmount.ReadOnly = True
        Me.lblFixedAssestAssestAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblFixedAssestAssestAmount.TabIndex = 1109
        Me.lblFixedAssestAssestAmount.Text = "0.00"
        Me.lblFixedAssestAssestAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblFixedAssestAssestAmount.Visible = False
        '
        'lblBankAccountAssestAmount
        '
        Me.lblBankAccountAssestAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblBankAccountAssestAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblBankAccountAssestAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBankAccountAssestAmount.ForeColor = System.Drawing.Color.Red
        Me.lblBankAccountAssestAmount.Location = New System.Drawing.Point(242, 232)
        Me.lblBankAccountAssestAmount.Name = "lblBankAccountAssestAmount"
        Me.lblBankAccountAssestAmount.ReadOnly = True
        Me.lblBankAccountAssestAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblBankAccountAssestAmount.TabIndex = 1107
        Me.lblBankAccountAssestAmount.Text = "0.00"
        Me.lblBankAccountAssestAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblBankAccountAssestAmount.Visible = False
        '
        'lblBankAccountAssest
        '
        Me.lblBankAccountAssest.AutoSize = True
        Me.lblBankAccountAssest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblBankAccountAssest.ForeColor = System.Drawing.Color.Black
        Me.lblBankAccountAssest.Location = New System.Drawing.Point(20, 230)
        Me.lblBankAccountAssest.Name = "lblBankAccountAssest"
        Me.lblBankAccountAssest.Size = New System.Drawing.Size(151, 17)
        Me.lblBankAccountAssest.TabIndex = 1106
        Me.lblBankAccountAssest.Text = "Bank Account (Assets)"
        Me.lblBankAccountAssest.Visible = False
        '
        'lblClosingStockAssest
        '
        Me.lblClosingStockAssest.AutoSize = True
        Me.lblClosingStockAssest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosingStockAssest.ForeColor = System.Drawing.Color.Black
        Me.lblClosingStockAssest.Location = New System.Drawing.Point(20, 200)
        Me.lblClosingStockAssest.Name = "lblClosingStockAssest"
        Me.lblClosingStockAssest.Size = New System.Drawing.Size(149, 17)
        Me.lblClosingStockAssest.TabIndex = 1104
        Me.lblClosingStockAssest.Text = "Closing Stock (Assets)"
        Me.lblClosingStockAssest.Visible = False
        '
        'lblClosingStockAssestAmount
        '
        Me.lblClosingStockAssestAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblClosingStockAssestAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblClosingStockAssestAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosingStockAssestAmount.ForeColor = System.Drawing.Color.Red
        Me.lblClosingStockAssestAmount.Location = New System.Drawing.Point(242, 202)
        Me.lblClosingStockAssestAmount.Name = "lblClosingStockAssestAmount"
        Me.lblClosingStockAssestAmount.ReadOnly = True
        Me.lblClosingStockAssestAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblClosingStockAssestAmount.TabIndex = 1105
        Me.lblClosingStockAssestAmount.Text = "0.00"
        Me.lblClosingStockAssestAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblClosingStockAssestAmount.Visible = False
        '
        'lblCashInHandAssest
        '
        Me.lblCashInHandAssest.AutoSize = True
        Me.lblCashInHandAssest.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCashInHandAssest.ForeColor = System.Drawing.Color.Black
        Me.lblCashInHandAssest.Location = New System.Drawing.Point(20, 170)
        Me.lblCashInHandAssest.Name = "lblCashInHandAssest"
        Me.lblCashInHandAssest.Size = New System.Drawing.Size(149, 17)
        Me.lblCashInHandAssest.TabIndex = 1102
        Me.lblCashInHandAssest.Text = "Cash In Hand (Assets)"
        Me.lblCashInHandAssest.Visible = False
        '
        'lblCashInHandAssestAmount
        '
        Me.lblCashInHandAssestAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblCashInHandAssestAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblCashInHandAssestAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCashInHandAssestAmount.ForeColor = System.Drawing.Color.Red
        Me.lblCashInHandAssestAmount.Location = New System.Drawing.Point(242, 172)
        Me.lblCashInHandAssestAmount.Name = "lblCashInHandAssestAmount"
        Me.lblCashInHandAssestAmount.ReadOnly = True
        Me.lblCashInHandAssestAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblCashInHandAssestAmount.TabIndex = 1103
        Me.lblCashInHandAssestAmount.Text = "0.00"
        Me.lblCashInHandAssestAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblCashInHandAssestAmount.Visible = False
        '
        'lblLoanAccountLiabilities
        '
        Me.lblLoanAccountLiabilities.AutoSize = True
        Me.lblLoanAccountLiabilities.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanAccountLiabilities.ForeColor = System.Drawing.Color.Black
        Me.lblLoanAccountLiabilities.Location = New System.Drawing.Point(370, 260)
        Me.lblLoanAccountLiabilities.Name = "lblLoanAccountLiabilities"
        Me.lblLoanAccountLiabilities.Size = New System.Drawing.Size(136, 17)
        Me.lblLoanAccountLiabilities.TabIndex = 1100
        Me.lblLoanAccountLiabilities.Text = "Loan A/c (Liabilities)"
        Me.lblLoanAccountLiabilities.Visible = False
        '
        'lblLoanAccountLiabilitiesAmount
        '
        Me.lblLoanAccountLiabilitiesAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblLoanAccountLiabilitiesAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblLoanAccountLiabilitiesAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoanAccountLiabilitiesAmount.ForeColor = System.Drawing.Color.Red
        Me.lblLoanAccountLiabilitiesAmount.Location = New System.Drawing.Point(620, 262)
        Me.lblLoanAccountLiabilitiesAmount.Name = "lblLoanAccountLiabilitiesAmount"
        Me.lblLoanAccountLiabilitiesAmount.ReadOnly = True
        Me.lblLoanAccountLiabilitiesAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblLoanAccountLiabilitiesAmount.TabIndex = 1101
        Me.lblLoanAccountLiabilitiesAmount.Text = "0.00"
        Me.lblLoanAccountLiabilitiesAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblLoanAccountLiabilitiesAmount.Visible = False
        '
        'lblTotal2
        '
        Me.lblTotal2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotal2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal2.ForeColor = System.Drawing.Color.Red
        Me.lblTotal2.Location = New System.Drawing.Point(620, 352)
        Me.lblTotal2.Name = "lblTotal2"
        Me.lblTotal2.ReadOnly = True
        Me.lblTotal2.Size = New System.Drawing.Size(100, 16)
        Me.lblTotal2.TabIndex = 1079
        Me.lblTotal2.Text = "0.00"
        Me.lblTotal2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'lblTotal1
        '
        Me.lblTotal1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotal1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotal1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal1.ForeColor = System.Drawing.Color.Red
        Me.lblTotal1.Location = New System.Drawing.Point(242, 352)
        Me.lblTotal1.Name = "lblTotal1"
        Me.lblTotal1.ReadOnly = True
        Me.lblTotal1.Size = New System.Drawing.Size(100, 16)
        Me.lblTotal1.TabIndex = 1078
        Me.lblTotal1.Text = "0.00"
        Me.lblTotal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(374, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(56, 17)
        Me.Label9.TabIndex = 1063
        Me.Label9.Text = "Assest"
        '
        'lblClosingStock
        '
        Me.lblClosingStock.AutoSize = True
        Me.lblClosingStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosingStock.Location = New System.Drawing.Point(370, 50)
        Me.lblClosingStock.Name = "lblClosingStock"
        Me.lblClosingStock.Size = New System.Drawing.Size(93, 17)
        Me.lblClosingStock.TabIndex = 1089
        Me.lblClosingStock.Text = "Closing Stock"
        Me.lblClosingStock.Visible = False
        '
        'lblClosingStockAmount
        '
        Me.lblClosingStockAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblClosingStockAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblClosingStockAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosingStockAmount.ForeColor = System.Drawing.Color.Black
        Me.lblClosingStockAmount.Location = New System.Drawing.Point(620, 52)
        Me.lblClosingStockAmount.Name = "lblClosingStockAmount"
        Me.lblClosingStockAmount.ReadOnly = True
        Me.lblClosingStockAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblClosingStockAmount.TabIndex = 1099
        Me.lblClosingStockAmount.Text = "0.00"
        Me.lblClosingStockAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblClosingStockAmount.Visible = False
        '
        'lblIndirectIncome
        '
        Me.lblIndirectIncome.AutoSize = True
        Me.lblIndirectIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndirectIncome.Location = New System.Drawing.Point(606, 545)
        Me.lblIndirectIncome.Name = "lblIndirectIncome"
        Me.lblIndirectIncome.Size = New System.Drawing.Size(103, 17)
        Me.lblIndirectIncome.TabIndex = 1094
        Me.lblIndirectIncome.Text = "Indirect Income"
        Me.lblIndirectIncome.Visible = False
        '
        'lblGrossLossAmount
        '
        Me.lblGrossLossAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGrossLossAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblGrossLossAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrossLossAmount.ForeColor = System.Drawing.Color.Black
        Me.lblGrossLossAmount.Location = New System.Drawing.Point(464, 547)
        Me.lblGrossLossAmount.Name = "lblGrossLossAmount"
        Me.lblGrossLossAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblGrossLossAmount.TabIndex = 1087
        Me.lblGrossLossAmount.Text = "0.00"
        Me.lblGrossLossAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblGrossLossAmount.Visible = False
        '
        'lblGrossProfitAmount
        '
        Me.lblGrossProfitAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGrossProfitAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblGrossProfitAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrossProfitAmount.ForeColor = System.Drawing.Color.Black
        Me.lblGrossProfitAmount.Location = New System.Drawing.Point(806, 529)
        Me.lblGrossProfitAmount.Name = "lblGrossProfitAmount"
        Me.lblGrossProfitAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblGrossProfitAmount.TabIndex = 1083
        Me.lblGrossProfitAmount.Text = "0.00"
        Me.lblGrossProfitAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblGrossProfitAmount.Visible = False
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(871, 21)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(65, 30)
        Me.cmdExit.TabIndex = 1092
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(801, 21)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(65, 30)
        Me.cmdPrint.TabIndex = 1097
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'lblSalesAccount
        '
        Me.lblSalesAccount.AutoSize = True
        Me.lblSalesAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalesAccount.Location = New System.Drawing.Point(606, 494)
        Me.lblSalesAccount.Name = "lblSalesAccount"
        Me.lblSalesAccount.Size = New System.Drawing.Size(67, 17)
        Me.lblSalesAccount.TabIndex = 1088
        Me.lblSalesAccount.Text = "Sales A/c"
        Me.lblSalesAccount.Visible = False
        '
        'lblPurchaseAccount
        '
        Me.lblPurchaseAccount.AutoSize = True
        Me.lblPurchaseAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseAccount.Location = New System.Drawing.Point(286, 511)
        Me.lblPurchaseAccount.Name = "lblPurchaseAccount"
        Me.lblPurchaseAccount.Size = New System.Drawing.Size(92, 17)
        Me.lblPurchaseAccount.TabIndex = 1087
        Me.lblPurchaseAccount.Text = "Purchase A/c"
        Me.lblPurchaseAccount.Visible = False
        '
        'lblOpeningStock
        '
        Me.lblOpeningStock.AutoSize = True
        Me.lblOpeningStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpeningStock.Location = New System.Drawing.Point(286, 494)
        Me.lblOpeningStock.Name = "lblOpeningStock"
        Me.lblOpeningStock.Size = New System.Drawing.Size(101, 17)
        Me.lblOpeningStock.TabIndex = 1086
        Me.lblOpeningStock.Text = "Opening Stock"
        Me.lblOpeningStock.Visible = False
        '
        'lblOpeningStockAmount
        '
        Me.lblOpeningStockAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblOpeningStockAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblOpeningStockAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpeningStockAmount.ForeColor = System.Drawing.Color.Black
        Me.lblOpeningStockAmount.Location = New System.Drawing.Point(464, 496)
        Me.lblOpeningStockAmount.Name = "lblOpeningStockAmount"
        Me.lblOpeningStockAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblOpeningStockAmount.TabIndex = 1094
        Me.lblOpeningStockAmount.Text = "0.00"
        Me.lblOpeningStockAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblOpeningStockAmount.Visible = False
        '
        'lblSalesAccountAmount
        '
        Me.lblSalesAccountAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSalesAccountAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSalesAccountAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalesAccountAmount.ForeColor = System.Drawing.Color.Black
        Me.lblSalesAccountAmount.Location = New System.Drawing.Point(806, 496)
        Me.lblSalesAccountAmount.Name = "lblSalesAccountAmount"
        Me.lblSalesAccountAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblSalesAccountAmount.TabIndex = 1098
        Me.lblSalesAccountAmount.Text = "0.00"
        Me.lblSalesAccountAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblSalesAccountAmount.Visible = False
        '
        'lblPurchaseAccountAmount
        '
        Me.lblPurchaseAccountAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPurchaseAccountAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblPurchaseAccountAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseAccountAmount.ForeColor = System.Drawing.Color.Black
        Me.lblPurchaseAccountAmount.Location = New System.Drawing.Point(464, 513)
        Me.lblPurchaseAccountAmount.Name = "lblPurchaseAccountAmount"
        Me.lblPurchaseAccountAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblPurchaseAccountAmount.TabIndex = 1096
        Me.lblPurchaseAccountAmount.Text = "0.00"
        Me.lblPurchaseAccountAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblPurchaseAccountAmount.Visible = False
        '
        'txtDirectExpenseAmount
        '
        Me.txtDirectExpenseAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDirectExpenseAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDirectExpenseAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDirectExpenseAmount.ForeColor = System.Drawing.Color.Black
        Me.txtDirectExpenseAmount.Location = New System.Drawing.Point(464, 530)
        Me.txtDirectExpenseAmount.Name = "txtDirectExpenseAmount"
        Me.txtDirectExpenseAmount.ReadOnly = True
        Me.txtDirectExpenseAmount.Size = New System.Drawing.Size(100, 15)
        Me.txtDirectExpenseAmount.TabIndex = 1100
        Me.txtDirectExpenseAmount.Text = "0.00"
        Me.txtDirectExpenseAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDirectExpenseAmount.Visible = False
        '
        'lblDirectExpense
        '
        Me.lblDirectExpense.AutoSize = True
        Me.lblDirectExpense.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirectExpense.Location = New System.Drawing.Point(286, 529)
        Me.lblDirectExpense.Name = "lblDirectExpense"
        Me.lblDirectExpense.Size = New System.Drawing.Size(103, 17)
        Me.lblDirectExpense.TabIndex = 1099
        Me.lblDirectExpense.Text = "Direct Expense"
        Me.lblDirectExpense.Visible = False
        '
        'frmBalanceSheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.txtDirectExpenseAmount)
        Me.Controls.Add(Me.lblDirectExpense)
        Me.Controls.Add(Me.lblIndirectIncomeAmount)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.lblIndirectExapnseAmount)
        Me.Controls.Add(Me.chkUpdate)
        Me.Controls.Add(Me.lblIndirectExapnse)
        Me.Controls.Add(Me.PanelShow)
        Me.Controls.Add(Me.lblIndirectIncome)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Controls.Add(Me.lblSalesAccount)
        Me.Controls.Add(Me.lblPurchaseAccount)
        Me.Controls.Add(Me.lblGrossLossAmount)
        Me.Controls.Add(Me.lblOpeningStock)
        Me.Controls.Add(Me.lblGrossProfitAmount)
        Me.Controls.Add(Me.lblOpeningStockAmount)
        Me.Controls.Add(Me.lblSalesAccountAmount)
        Me.Controls.Add(Me.lblPurchaseAccountAmount)
        Me.Controls.Add(Me.lblGrossProfit)
        Me.Controls.Add(Me.lblGrossLoss)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frmBalanceSheet"
        Me.Text = "Balance Sheet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.PanelShow.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblLoanAccount As System.Windows.Forms.Label
    Friend WithEvents lblSundryCreditors As System.Windows.Forms.Label
    Friend WithEvents lblCapitalAccount As System.Windows.Forms.Label
    Friend WithEvents lblSundryDebtors As System.Windows.Forms.Label
    Friend WithEvents lblBankAccount As System.Windows.Forms.Label
    Friend WithEvents lblFixedAssest As System.Windows.Forms.Label
    Friend WithEvents lblCashInHand As System.Windows.Forms.Label
    Friend WithEvents lblSundryCreditorsLablities As System.Windows.Forms.Label
    Friend WithEvents lblSundryDebtorsAssest As System.Windows.Forms.Label
    Friend WithEvents lblSundryDebtorsAssestAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblSundryCreditorsAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblLoanAccountAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblCapitalAccountAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblSundryCreditorLablitiesAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblBankAccountAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblFixedAssestAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblCashInHandAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblSundryDebtorsAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblIndirectIncomeAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblIndirectExapnseAmount As System.Windows.Forms.TextBox
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblIndirectExapnse As System.Windows.Forms.Label
    Friend WithEvents lblNetLossAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblNetProfitAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblNetProfit As System.Windows.Forms.Label
    Friend WithEvents lblNetLoss As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents lblGrossProfit As System.Windows.Forms.Label
    Friend WithEvents lblGrossLoss As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents chkUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents PanelShow As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblTotal2 As System.Windows.Forms.TextBox
    Friend WithEvents lblTotal1 As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents lblIndirectIncome As System.Windows.Forms.Label
    Friend WithEvents lblGrossLossAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblGrossProfitAmount As System.Windows.Forms.TextBox
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents lblClosingStock As System.Windows.Forms.Label
    Friend WithEvents lblSalesAccount As System.Windows.Forms.Label
    Friend WithEvents lblPurchaseAccount As System.Windows.Forms.Label
    Friend WithEvents lblOpeningStock As System.Windows.Forms.Label
    Friend WithEvents lblClosingStockAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblOpeningStockAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblSalesAccountAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblPurchaseAccountAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblCashInHandAssest As System.Windows.Forms.Label
    Friend WithEvents lblCashInHandAssestAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblLoanAccountLiabilities As System.Windows.Forms.Label
    Friend WithEvents lblLoanAccountLiabilitiesAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblClosingStockAssest As System.Windows.Forms.Label
    Friend WithEvents lblClosingStockAssestAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblBankAccountAssestAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblBankAccountAssest As System.Windows.Forms.Label
    Friend WithEvents lblFixedAssestAssest As System.Windows.Forms.Label
    Friend WithEvents lblFixedAssestAssestAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblCapitalAccountLiabilities As System.Windows.Forms.Label
    Friend WithEvents lblCapitalAccountLiabilitiesAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblDutiesAndTaxes As System.Windows.Forms.Label
    Friend WithEvents lblDutiesAndTaxesAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblDutiesAndTaxesAssest As System.Windows.Forms.Label
    Friend WithEvents lblDutiesAndTaxesAssestAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtDirectExpenseAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblDirectExpense As System.Windows.Forms.Label
End Class
