' Declares the controls of a product form as Friend WithEvents fields of a partial Form class, so
' event handlers elsewhere in the class can bind to them with Handles clauses. The controls are
' text boxes for rates, schemes, discounts and charges, combo boxes for godown, group, rack and
' search, a set of command buttons, and two batch and view grids.
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form
#Region "WindowsDesigner"
    ''' <summary>
    ''' Each TextBox exposes its value only as a String in Text, so any arithmetic on these rate and
    ''' scheme fields must parse that text first.
    ''' </summary>
    Friend WithEvents txtSalesRateC As System.Windows.Forms.TextBox
    Friend WithEvents txtPurchaseRate As System.Windows.Forms.TextBox
    Friend WithEvents txtScheme1 As System.Windows.Forms.TextBox
    Friend WithEvents txtScheme2 As System.Windows.Forms.TextBox
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtSalesDisc As System.Windows.Forms.TextBox
    Friend WithEvents txtSalesScheme2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSalesScheme1 As System.Windows.Forms.TextBox
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtCst As System.Windows.Forms.TextBox
    Friend WithEvents txtExice As System.Windows.Forms.TextBox
    Friend WithEvents txtSurcharge As System.Windows.Forms.TextBox
    Friend WithEvents txtNetRate As System.Windows.Forms.TextBox
    ''' <summary>
    ''' These ComboBox fields hold the godown choice; cboSearch, cboGroup and cboRackNo follow
    ''' further down.
    ''' </summary>
    Friend WithEvents cboGodown As System.Windows.Forms.ComboBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Because every button is declared WithEvents, a Click handler takes effect only through a
    ''' Handles clause naming the field.
    ''' </summary>
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdGrid As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cboSearch As System.Windows.Forms.ComboBox
    Friend WithEvents cmdOk As System.Windows.Forms.Button
    Friend WithEvents cboGroup As System.Windows.Forms.ComboBox
    Friend WithEvents lblGroup As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents txtBatchInInv As System.Windows.Forms.TextBox
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents txtOpeningQty As System.Windows.Forms.TextBox
    Friend WithEvents txtMarzine As System.Windows.Forms.TextBox
    Friend WithEvents Label44 As System.Windows.Forms.Label
    ''' <summary>
    ''' Both grids use the older DataGrid control rather than DataGridView, so they are filled
    ''' through DataSource or SetDataBinding.
    ''' </summary>
    Friend WithEvents gridBatch As System.Windows.Forms.DataGrid
    Friend WithEvents gridView As System.Windows.Forms.DataGrid
    Friend WithEvents cmdOut2 As System.Windows.Forms.Button
    Friend WithEvents cboRackNo As System.Windows.Forms.ComboBox
    Friend WithEvents lblRackNo As System.Windows.Forms.Label
    Friend WithEvents lblCBPack As System.Windows.Forms.Label
#End Region
End Class
