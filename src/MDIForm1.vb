' Declares the controls of a Windows Forms MDI parent window (a date picker, a picture box, and
' tool-strip menu items and separators), along with module-level working fields, a constructor and
' a Dispose override. The controls are declared WithEvents, so any Handles-clause handlers in the
' class attach whenever a control is assigned to its field. Construction runs InitializeComponent,
' and disposal releases the components container before the base form cleans up.
Imports System.Management
Imports System.Data.OleDb
Imports Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Net.NetworkInformation

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDIForm1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Reassigning any WithEvents field detaches its Handles-clause handlers from the old control
    ''' and attaches them to the new one, so swapping a control at run time keeps its event wiring.
    ''' </summary>
    Friend WithEvents dtpFYear1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents mnuSales2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDaySheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAccounts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDataTransfer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUpdateNow As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCashBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCreditNote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDebitNote As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLetterHead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCashInHand As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradingAc As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProfitLoss As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBalanceSheet As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSalesPurchase As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDetails As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOutstanding As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLedger As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVatReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAnalysisReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuProfitReport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuOrderBook As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator9 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuInterest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTrailBalance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintingMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVATMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBatchClosing As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUserMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents mnuSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSMSMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmailMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSMSPanel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintBarCode As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCashBookRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBackupOnline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBackupEmailToCompany As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuotation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PicExit As System.Windows.Forms.PictureBox
    Friend WithEvents mnuAcSummary As System.Windows.Forms.ToolStripMenuItem

    ''Variables
    Dim rowcounter As Integer
    ''' <summary>
    ''' Both tables start as Nothing, so any code that reads their rows must first assign a
    ''' DataTable.
    ''' </summary>
    Dim mytable As DataTable
    Dim mytable1 As DataTable

    Dim var As String
    'Authentication
    Dim FirmId As String
    'Others
    Dim BackupName As String

    'OPENING STOCK

    Dim BatchId, OpQty, CurrentQty As String
    Dim DuesId As String

    'Dues Variable
    Dim DrAmount, CrAmount, PaidAmount, CurrBalance, InvNo As String
    Dim InWords As String


    ''' <summary>
    ''' The command starts as Nothing and must be created before it is executed.
    ''' </summary>
    Dim dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim Sl As Integer

    ''' <summary>
    ''' These String fields start as Nothing, not an empty string; Visual Basic's = operator treats
    ''' the two alike, but member calls such as Length throw on Nothing.
    ''' </summary>
    Dim MSales, MSales2, MPurchase, MProduct, MAccount, MCashBook As String
    Dim MCN, MDN, MGeneral, MUser, MStock, MSalesRegister As String



#Region "Keep track of ChildForms"
    'Track how many child forms we have made so far.
    Private m_ChildFormNumber As Integer = 0
#End Region

    ''' <summary>
    ''' Runs InitializeComponent, which in the designer pattern creates the controls and assigns
    ''' them to their WithEvents fields.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The debugger attribute makes the debugger step over this method.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only when disposing is True, which means an explicit
        ' Dispose call; on the finalizer path they may already be finalized. The Nothing check
        ' covers a form that has no components container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the Form still releases its window handle and child
        ' controls even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

End Class
