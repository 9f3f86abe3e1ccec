' Declares part of a Windows Forms form class: designer-style construction and disposal, its
' WithEvents control fields, and private form-level fields. The designer region creates controls
' through InitializeComponent, and Dispose releases the components container. The fields below the
' region hold values shared by every member of the form instance for as long as it exists.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmRetailSale
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Runs the base Form constructor first and then InitializeComponent; the WithEvents control
    ''' fields stay Nothing until that call creates them.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Releases the designer's components container only when disposing is True, i.e. on an
    ''' explicit Dispose rather than finalization; the base call runs in both cases.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then components.Dispose()
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event handlers to these fields; assigning a different
    ''' control moves the handlers to it.
    ''' </summary>
    Friend WithEvents txtReturnQty3 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty3 As System.Windows.Forms.TextBox
    Friend WithEvents cboBatch2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboProduct2 As System.Windows.Forms.ComboBox
    Friend WithEvents txtReturnQty2 As System.Windows.Forms.TextBox
    Friend WithEvents txtQty2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Declared as a TextBox, not a Label, despite its prefix.
    ''' </summary>
    Friend WithEvents lblMsg As System.Windows.Forms.TextBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents cmdLast As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdPrev As System.Windows.Forms.Button
    Friend WithEvents cmdFirst As System.Windows.Forms.Button
    Friend WithEvents PanelPending As System.Windows.Forms.Panel
    Friend WithEvents lblQtyP2 As System.Windows.Forms.Label
    Friend WithEvents lblQtyP1 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblQtyR2 As System.Windows.Forms.Label
    Friend WithEvents lblQtyR1 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents lblQty2 As System.Windows.Forms.Label
    Friend WithEvents lblQty1 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents lblProduct2 As System.Windows.Forms.Label
    Friend WithEvents lblProduct1 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblBalance As System.Windows.Forms.Label
    Friend WithEvents lblPaid As System.Windows.Forms.Label
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblAmount2 As System.Windows.Forms.Label
    Friend WithEvents lblAmount1 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents chkDisplayHistory As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Can be Nothing when no non-visual components exist, which is why Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

#End Region

    Private rowcounter As Integer
    Private var As String
    Private dbSqlCommand As OleDb.OleDbCommand
    ''' <summary>
    ''' Class-level Dim is Private in Visual Basic; both flags begin False for each new form
    ''' instance.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim FullPaid As String
    ''' <summary>
    ''' The only Decimal among these values; the ids, quantities and balances are kept as String.
    ''' </summary>
    Dim DuplicateValue As Decimal
    Dim Id As String
    Dim GroupId As String
    Dim nonNumberEntered As Boolean = False
    Dim flagPayment As Boolean = False
    Dim ProductId1 As String
    Dim ProductId2 As String
    Dim ProductId3 As String
    Dim ProductId4 As String
    Dim ProductId5 As String
    Dim BatchId1 As String
    Dim BatchId2 As String
    Dim BatchId3 As String
    Dim BatchId4 As String
    Dim BatchId5 As String
    Dim Qty As String
    Dim ReturnQty As String
    Dim SalesMan As String
    Dim BalanceJar As String
    Dim BalanceAmt As String
    Dim CashDisc As String
End Class
