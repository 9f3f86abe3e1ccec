<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfitAndLoss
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
        Me.cmdGo = New System.Windows.Forms.Button
        Me.lblGrossLossAmount = New System.Windows.Forms.TextBox
        Me.lblClosingStockAmount = New System.Windows.Forms.TextBox
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.txtDirectExpenseAmount = New System.Windows.Forms.TextBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.lblDirectExpense = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label9 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.lblClosingStock = New System.Windows.Forms.Label
        Me.lblIndirectIncomeAmount = New System.Windows.Forms.TextBox
        Me.lblSalesAccount = New System.Windows.Forms.Label
        Me.lblIndirectExapnseAmount = New System.Windows.Forms.TextBox
        Me.lblIndirectExapnse = New System.Windows.Forms.Label
        Me.lblSalesAccountAmount = New System.Windows.Forms.TextBox
        Me.lblIndirectIncome = New System.Windows.Forms.Label
        Me.lblNetLossAmount = New System.Windows.Forms.TextBox
        Me.lblNetProfitAmount = New System.Windows.Forms.TextBox
        Me.lblPurchaseAccount = New System.Windows.Forms.Label
        Me.lblNetProfit = New System.Windows.Forms.Label
        Me.lblOpeningStock = New System.Windows.Forms.Label
        Me.lblNetLoss = New System.Windows.Forms.Label
        Me.lblOpeningStockAmount = New System.Windows.Forms.TextBox
        Me.lblGrossProfitAmount = New System.Windows.Forms.TextBox
        Me.lblPurchaseAccountAmount = New System.Windows.Forms.TextBox
        Me.lblTotal2 = New System.Windows.Forms.TextBox
        Me.lblTotal1 = New System.Windows.Forms.TextBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblGrossProfit = New System.Windows.Forms.Label
        Me.lblGrossLoss = New System.Windows.Forms.Label
        Me.chkUpdate = New System.Windows.Forms.CheckBox
        Me.PanelShow = New System.Windows.Forms.Panel
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdExit = New System.Windows.Forms.Button
        Me.cmdPrint = New System.Windows.Forms.Button
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.PanelShow.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmdGo
        '
        Me.cmdGo.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdGo.Location = New System.Drawing.Point(748, 30)
        Me.cmdGo.Name = "cmdGo"
        Me.cmdGo.Size = New System.Drawing.Size(65, 30)
        Me.cmdGo.TabIndex = 1077
        Me.cmdGo.Text = "Go"
        Me.cmdGo.UseVisualStyleBackColor = True
        '
        'lblGrossLossAmount
        '
        Me.lblGrossLossAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGrossLossAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblGrossLossAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrossLossAmount.ForeColor = System.Drawing.Color.Black
        Me.lblGrossLossAmount.Location = New System.Drawing.Point(198, 130)
        Me.lblGrossLossAmount.Name = "lblGrossLossAmount"
        Me.lblGrossLossAmount.ReadOnly = True
        Me.lblGrossLossAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblGrossLossAmount.TabIndex = 1087
        Me.lblGrossLossAmount.Text = "0.00"
        Me.lblGrossLossAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblGrossLossAmount.Visible = False
        '
        'lblClosingStockAmount
        '
        Me.lblClosingStockAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblClosingStockAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblClosingStockAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosingStockAmount.ForeColor = System.Drawing.Color.Black
        Me.lblClosingStockAmount.Location = New System.Drawing.Point(540, 75)
        Me.lblClosingStockAmount.Name = "lblClosingStockAmount"
        Me.lblClosingStockAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblClosingStockAmount.TabIndex = 1085
        Me.lblClosingStockAmount.Text = "0.00"
        Me.lblClosingStockAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblClosingStockAmount.Visible = False
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(3, 40)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(660, 1)
        Me.Panel6.TabIndex = 1065
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.txtDirectExpenseAmount)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.lblDirectExpense)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Label2)
        Me.Panel2.Controls.Add(Me.lblClosingStock)
        Me.Panel2.Controls.Add(Me.lblIndirectIncomeAmount)
        Me.Panel2.Controls.Add(Me.lblSalesAccount)
        Me.Panel2.Controls.Add(Me.lblIndirectExapnseAmount)
        Me.Panel2.Controls.Add(Me.lblClosingStockAmount)
        Me.Panel2.Controls.Add(Me.lblIndirectExapnse)
        Me.Panel2.Controls.Add(Me.lblSalesAccountAmount)
        Me.Panel2.Controls.Add(Me.lblIndirectIncome)
        Me.Panel2.Controls.Add(Me.lblNetLossAmount)
        Me.Panel2.Controls.Add(Me.lblNetProfitAmount)
        Me.Panel2.Controls.Add(Me.lblPurchaseAccount)
        Me.Panel2.Controls.Add(Me.lblNetProfit)
        Me.Panel2.Controls.Add(Me.lblOpeningStock)
        Me.Panel2.Controls.Add(Me.lblNetLoss)
        Me.Panel2.Controls.Add(Me.lblOpeningStockAmount)
        Me.Panel2.Controls.Add(Me.lblGrossLossAmount)
        Me.Panel2.Controls.Add(Me.lblGrossProfitAmount)
        Me.Panel2.Controls.Add(Me.lblPurchaseAccountAmount)
        Me.Panel2.Controls.Add(Me.lblTotal2)
        Me.Panel2.Controls.Add(Me.lblTotal1)
        Me.Panel2.Controls.Add(Me.Panel1)
        Me.Panel2.Controls.Add(Me.lblGrossProfit)
        Me.Panel2.Controls.Add(Me.lblGrossLoss)
        Me.Panel2.Location = New System.Drawing.Point(3, 3)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(660, 284)
        Me.Panel2.TabIndex = 1042
        '
        'txtDirectExpenseAmount
        '
        Me.txtDirectExpenseAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.txtDirectExpenseAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtDirectExpenseAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDirectExpenseAmount.ForeColor = System.Drawing.Color.Black
        Me.txtDirectExpenseAmount.Location = New System.Drawing.Point(198, 100)
        Me.txtDirectExpenseAmount.Name = "txtDirectExpenseAmount"
        Me.txtDirectExpenseAmount.ReadOnly = True
        Me.txtDirectExpenseAmount.Size = New System.Drawing.Size(100, 15)
        Me.txtDirectExpenseAmount.TabIndex = 1093
        Me.txtDirectExpenseAmount.Text = "0.00"
        Me.txtDirectExpenseAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.txtDirectExpenseAmount.Visible = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label4.Location = New System.Drawing.Point(578, 8)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(62, 17)
        Me.Label4.TabIndex = 1100
        Me.Label4.Text = "Amount"
        '
        'lblDirectExpense
        '
        Me.lblDirectExpense.AutoSize = True
        Me.lblDirectExpense.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDirectExpense.Location = New System.Drawing.Point(20, 100)
        Me.lblDirectExpense.Name = "lblDirectExpense"
        Me.lblDirectExpense.Size = New System.Drawing.Size(103, 17)
        Me.lblDirectExpense.TabIndex = 1092
        Me.lblDirectExpense.Text = "Direct Expense"
        Me.lblDirectExpense.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label3.Location = New System.Drawing.Point(236, 8)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 17)
        Me.Label3.TabIndex = 1099
        Me.Label3.Text = "Amount"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label9.Location = New System.Drawing.Point(340, 8)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(86, 17)
        Me.Label9.TabIndex = 1098
        Me.Label9.Text = "Particulars"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.HotTrack
        Me.Label2.Location = New System.Drawing.Point(20, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(86, 17)
        Me.Label2.TabIndex = 1097
        Me.Label2.Text = "Particulars"
        '
        'lblClosingStock
        '
        Me.lblClosingStock.AutoSize = True
        Me.lblClosingStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblClosingStock.Location = New System.Drawing.Point(340, 75)
        Me.lblClosingStock.Name = "lblClosingStock"
        Me.lblClosingStock.Size = New System.Drawing.Size(93, 17)
        Me.lblClosingStock.TabIndex = 1034
        Me.lblClosingStock.Text = "Closing Stock"
        Me.lblClosingStock.Visible = False
        '
        'lblIndirectIncomeAmount
        '
        Me.lblIndirectIncomeAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblIndirectIncomeAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblIndirectIncomeAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndirectIncomeAmount.ForeColor = System.Drawing.Color.Black
        Me.lblIndirectIncomeAmount.Location = New System.Drawing.Point(540, 175)
        Me.lblIndirectIncomeAmount.Name = "lblIndirectIncomeAmount"
        Me.lblIndirectIncomeAmount.ReadOnly = True
        Me.lblIndirectIncomeAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblIndirectIncomeAmount.TabIndex = 1096
        Me.lblIndirectIncomeAmount.Text = "0.00"
        Me.lblIndirectIncomeAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblIndirectIncomeAmount.Visible = False
        '
        'lblSalesAccount
        '
        Me.lblSalesAccount.AutoSize = True
        Me.lblSalesAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalesAccount.Location = New System.Drawing.Point(340, 50)
        Me.lblSalesAccount.Name = "lblSalesAccount"
        Me.lblSalesAccount.Size = New System.Drawing.Size(67, 17)
        Me.lblSalesAccount.TabIndex = 1033
        Me.lblSalesAccount.Text = "Sales A/c"
        Me.lblSalesAccount.Visible = False
        '
        'lblIndirectExapnseAmount
        '
        Me.lblIndirectExapnseAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblIndirectExapnseAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblIndirectExapnseAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndirectExapnseAmount.ForeColor = System.Drawing.Color.Black
        Me.lblIndirectExapnseAmount.Location = New System.Drawing.Point(198, 175)
        Me.lblIndirectExapnseAmount.Name = "lblIndirectExapnseAmount"
        Me.lblIndirectExapnseAmount.ReadOnly = True
        Me.lblIndirectExapnseAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblIndirectExapnseAmount.TabIndex = 1095
        Me.lblIndirectExapnseAmount.Text = "0.00"
        Me.lblIndirectExapnseAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblIndirectExapnseAmount.Visible = False
        '
        'lblIndirectExapnse
        '
        Me.lblIndirectExapnse.AutoSize = True
        Me.lblIndirectExapnse.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndirectExapnse.Location = New System.Drawing.Point(20, 175)
        Me.lblIndirectExapnse.Name = "lblIndirectExapnse"
        Me.lblIndirectExapnse.Size = New System.Drawing.Size(119, 17)
        Me.lblIndirectExapnse.TabIndex = 1093
        Me.lblIndirectExapnse.Text = "Indirect Expenses"
        Me.lblIndirectExapnse.Visible = False
        '
        'lblSalesAccountAmount
        '
        Me.lblSalesAccountAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblSalesAccountAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblSalesAccountAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSalesAccountAmount.ForeColor = System.Drawing.Color.Black
        Me.lblSalesAccountAmount.Location = New System.Drawing.Point(540, 50)
        Me.lblSalesAccountAmount.Name = "lblSalesAccountAmount"
        Me.lblSalesAccountAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblSalesAccountAmount.TabIndex = 1084
        Me.lblSalesAccountAmount.Text = "0.00"
        Me.lblSalesAccountAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblSalesAccountAmount.Visible = False
        '
        'lblIndirectIncome
        '
        Me.lblIndirectIncome.AutoSize = True
        Me.lblIndirectIncome.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIndirectIncome.Location = New System.Drawing.Point(340, 175)
        Me.lblIndirectIncome.Name = "lblIndirectIncome"
        Me.lblIndirectIncome.Size = New System.Drawing.Size(103, 17)
        Me.lblIndirectIncome.TabIndex = 1094
        Me.lblIndirectIncome.Text = "Indirect Income"
        Me.lblIndirectIncome.Visible = False
        '
        'lblNetLossAmount
        '
        Me.lblNetLossAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblNetLossAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblNetLossAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetLossAmount.ForeColor = System.Drawing.Color.Red
        Me.lblNetLossAmount.Location = New System.Drawing.Point(540, 210)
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
        Me.lblNetProfitAmount.Location = New System.Drawing.Point(198, 210)
        Me.lblNetProfitAmount.Name = "lblNetProfitAmount"
        Me.lblNetProfitAmount.ReadOnly = True
        Me.lblNetProfitAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblNetProfitAmount.TabIndex = 1090
        Me.lblNetProfitAmount.Text = "0.00"
        Me.lblNetProfitAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblNetProfitAmount.Visible = False
        '
        'lblPurchaseAccount
        '
        Me.lblPurchaseAccount.AutoSize = True
        Me.lblPurchaseAccount.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseAccount.Location = New System.Drawing.Point(20, 75)
        Me.lblPurchaseAccount.Name = "lblPurchaseAccount"
        Me.lblPurchaseAccount.Size = New System.Drawing.Size(92, 17)
        Me.lblPurchaseAccount.TabIndex = 1025
        Me.lblPurchaseAccount.Text = "Purchase A/c"
        Me.lblPurchaseAccount.Visible = False
        '
        'lblNetProfit
        '
        Me.lblNetProfit.AutoSize = True
        Me.lblNetProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetProfit.Location = New System.Drawing.Point(20, 210)
        Me.lblNetProfit.Name = "lblNetProfit"
        Me.lblNetProfit.Size = New System.Drawing.Size(67, 17)
        Me.lblNetProfit.TabIndex = 1088
        Me.lblNetProfit.Text = "Net Profit"
        Me.lblNetProfit.Visible = False
        '
        'lblOpeningStock
        '
        Me.lblOpeningStock.AutoSize = True
        Me.lblOpeningStock.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpeningStock.Location = New System.Drawing.Point(20, 50)
        Me.lblOpeningStock.Name = "lblOpeningStock"
        Me.lblOpeningStock.Size = New System.Drawing.Size(101, 17)
        Me.lblOpeningStock.TabIndex = 1024
        Me.lblOpeningStock.Text = "Opening Stock"
        Me.lblOpeningStock.Visible = False
        '
        'lblNetLoss
        '
        Me.lblNetLoss.AutoSize = True
        Me.lblNetLoss.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNetLoss.Location = New System.Drawing.Point(340, 210)
        Me.lblNetLoss.Name = "lblNetLoss"
        Me.lblNetLoss.Size = New System.Drawing.Size(64, 17)
        Me.lblNetLoss.TabIndex = 1089
        Me.lblNetLoss.Text = "Net Loss"
        Me.lblNetLoss.Visible = False
        '
        'lblOpeningStockAmount
        '
        Me.lblOpeningStockAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblOpeningStockAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblOpeningStockAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOpeningStockAmount.ForeColor = System.Drawing.Color.Black
        Me.lblOpeningStockAmount.Location = New System.Drawing.Point(198, 50)
        Me.lblOpeningStockAmount.Name = "lblOpeningStockAmount"
        Me.lblOpeningStockAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblOpeningStockAmount.TabIndex = 1080
        Me.lblOpeningStockAmount.Text = "0.00"
        Me.lblOpeningStockAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblOpeningStockAmount.Visible = False
        '
        'lblGrossProfitAmount
        '
        Me.lblGrossProfitAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblGrossProfitAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblGrossProfitAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrossProfitAmount.ForeColor = System.Drawing.Color.Black
        Me.lblGrossProfitAmount.Location = New System.Drawing.Point(540, 130)
        Me.lblGrossProfitAmount.Name = "lblGrossProfitAmount"
        Me.lblGrossProfitAmount.ReadOnly = True
        Me.lblGrossProfitAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblGrossProfitAmount.TabIndex = 1083
        Me.lblGrossProfitAmount.Text = "0.00"
        Me.lblGrossProfitAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblGrossProfitAmount.Visible = False
        '
        'lblPurchaseAccountAmount
        '
        Me.lblPurchaseAccountAmount.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblPurchaseAccountAmount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblPurchaseAccountAmount.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPurchaseAccountAmount.ForeColor = System.Drawing.Color.Black
        Me.lblPurchaseAccountAmount.Location = New System.Drawing.Point(198, 75)
        Me.lblPurchaseAccountAmount.Name = "lblPurchaseAccountAmount"
        Me.lblPurchaseAccountAmount.Size = New System.Drawing.Size(100, 15)
        Me.lblPurchaseAccountAmount.TabIndex = 1081
        Me.lblPurchaseAccountAmount.Text = "0.00"
        Me.lblPurchaseAccountAmount.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        Me.lblPurchaseAccountAmount.Visible = False
        '
        'lblTotal2
        '
        Me.lblTotal2.BackColor = System.Drawing.Color.WhiteSmoke
        Me.lblTotal2.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.lblTotal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal2.ForeColor = System.Drawing.Color.Red
        Me.lblTotal2.Location = New System.Drawing.Point(540, 252)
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
        Me.lblTotal1.Location = New System.Drawing.Point(198, 252)
        Me.lblTotal1.Name = "lblTotal1"
        Me.lblTotal1.ReadOnly = True
        Me.lblTotal1.Size = New System.Drawing.Size(100, 16)
        Me.lblTotal1.TabIndex = 1078
        Me.lblTotal1.Text = "0.00"
        Me.lblTotal1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Panel5)
        Me.Panel1.Location = New System.Drawing.Point(318, -1)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(1, 304)
        Me.Panel1.TabIndex = 1041
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Location = New System.Drawing.Point(-285, 39)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(606, 10)
        Me.Panel5.TabIndex = 1042
        '
        'lblGrossProfit
        '
        Me.lblGrossProfit.AutoSize = True
        Me.lblGrossProfit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrossProfit.Location = New System.Drawing.Point(340, 130)
        Me.lblGrossProfit.Name = "lblGrossProfit"
        Me.lblGrossProfit.Size = New System.Drawing.Size(83, 17)
        Me.lblGrossProfit.TabIndex = 1027
        Me.lblGrossProfit.Text = "Gross Profit"
        '
        'lblGrossLoss
        '
        Me.lblGrossLoss.AutoSize = True
        Me.lblGrossLoss.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGrossLoss.Location = New System.Drawing.Point(21, 130)
        Me.lblGrossLoss.Name = "lblGrossLoss"
        Me.lblGrossLoss.Size = New System.Drawing.Size(80, 17)
        Me.lblGrossLoss.TabIndex = 1060
        Me.lblGrossLoss.Text = "Gross Loss"
        Me.lblGrossLoss.Visible = False
        '
        'chkUpdate
        '
        Me.chkUpdate.AutoSize = True
        Me.chkUpdate.Checked = True
        Me.chkUpdate.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkUpdate.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkUpdate.ForeColor = System.Drawing.Color.Red
        Me.chkUpdate.Location = New System.Drawing.Point(580, 38)
        Me.chkUpdate.Name = "chkUpdate"
        Me.chkUpdate.Size = New System.Drawing.Size(162, 17)
        Me.chkUpdate.TabIndex = 1080
        Me.chkUpdate.Text = "Update Stock | Account"
        Me.chkUpdate.UseVisualStyleBackColor = True
        '
        'PanelShow
        '
        Me.PanelShow.Controls.Add(Me.Panel6)
        Me.PanelShow.Controls.Add(Me.Panel2)
        Me.PanelShow.Location = New System.Drawing.Point(304, 146)
        Me.PanelShow.Name = "PanelShow"
        Me.PanelShow.Size = New System.Drawing.Size(672, 296)
        Me.PanelShow.TabIndex = 1079
        Me.PanelShow.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Maroon
        Me.Label1.Location = New System.Drawing.Point(206, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(242, 26)
        Me.Label1.TabIndex = 1076
        Me.Label1.Text = "Profit && Loss Account"
        '
        'cmdExit
        '
        Me.cmdExit.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdExit.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdExit.Location = New System.Drawing.Point(890, 30)
        Me.cmdExit.Name = "cmdExit"
        Me.cmdExit.Size = New System.Drawing.Size(65, 30)
        Me.cmdExit.TabIndex = 1078
        Me.cmdExit.Text = "Exit"
        Me.cmdExit.UseVisualStyleBackColor = True
        '
        'cmdPrint
        '
        Me.cmdPrint.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmdPrint.Location = New System.Drawing.Point(820, 30)
        Me.cmdPrint.Name = "cmdPrint"
        Me.cmdPrint.Size = New System.Drawing.Size(65, 30)
        Me.cmdPrint.TabIndex = 1081
        Me.cmdPrint.Text = "Print"
        Me.cmdPrint.UseVisualStyleBackColor = True
        '
        'frmProfitAndLoss
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.CancelButton = Me.cmdExit
        Me.ClientSize = New System.Drawing.Size(1364, 742)
        Me.Controls.Add(Me.cmdGo)
        Me.Controls.Add(Me.chkUpdate)
        Me.Controls.Add(Me.PanelShow)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmdExit)
        Me.Controls.Add(Me.cmdPrint)
        Me.Name = "frmProfitAndLoss"
        Me.Text = "Profit & Loss Account"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.PanelShow.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmdGo As System.Windows.Forms.Button
    Friend WithEvents lblGrossLossAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblClosingStockAmount As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents lblSalesAccountAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblGrossProfitAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblPurchaseAccountAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblOpeningStockAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblTotal2 As System.Windows.Forms.TextBox
    Friend WithEvents lblTotal1 As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents lblOpeningStock As System.Windows.Forms.Label
    Friend WithEvents lblPurchaseAccount As System.Windows.Forms.Label
    Friend WithEvents lblGrossProfit As System.Windows.Forms.Label
    Friend WithEvents lblGrossLoss As System.Windows.Forms.Label
    Friend WithEvents lblSalesAccount As System.Windows.Forms.Label
    Friend WithEvents lblClosingStock As System.Windows.Forms.Label
    Friend WithEvents chkUpdate As System.Windows.Forms.CheckBox
    Friend WithEvents PanelShow As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents lblNetLossAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblNetProfitAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblNetProfit As System.Windows.Forms.Label
    Friend WithEvents lblNetLoss As System.Windows.Forms.Label
    Friend WithEvents lblIndirectIncomeAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblIndirectExapnseAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblIndirectExapnse As System.Windows.Forms.Label
    Friend WithEvents lblIndirectIncome As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtDirectExpenseAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblDirectExpense As System.Windows.Forms.Label
End Class
