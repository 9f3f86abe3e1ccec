' Declares the fields and lifecycle code for a Windows Forms window whose controls are menu items,
' a date picker, a panel with a day-count label, close and activation buttons, a list box and
' three command buttons. The WithEvents control fields and the class-level state fields are shared
' by every method of this partial class. Construction runs the field initializers first and then
' InitializeComponent. Dispose releases the component container before handing off to the base
' form.
Imports VB = Microsoft.VisualBasic
Imports System.Security.Cryptography
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports CrystalDecisions.ReportSource
Imports Microsoft.Office.Interop
Imports ProtectiaCommon.ProtectiaCommon
Imports System.Deployment.Application
Imports Microsoft.Win32
Imports System.IO

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class MDIForm2
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Both checks are needed: disposing is False when the call comes from finalization, where
        ' other managed objects must not be touched, and components stays Nothing when nothing was
        ' ever added to the container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' This runs on every path, including finalization, so the base form always gets to release
        ' its window handle and child controls.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with Handles clauses attach to these controls automatically
    ''' whenever a new control object is assigned to the field.
    ''' </summary>
    Friend WithEvents dtpToday As System.Windows.Forms.DateTimePicker
    Friend WithEvents mnuDateChange As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPasswordReset As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeInsentive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradingAccount As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PanelExpire As System.Windows.Forms.Panel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdActivationNow As System.Windows.Forms.Button
    Friend WithEvents mnuAudit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAuditCashInHand As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGST As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGSTReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGSTSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuControlRoomRateSetting As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLaborEntry As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents mnuAcSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuStockUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGSTReconciliation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmdLedger As System.Windows.Forms.Button
    Friend WithEvents cmdOutstanding As System.Windows.Forms.Button
    Friend WithEvents cmdRegister As System.Windows.Forms.Button
    Friend WithEvents mnuPriceUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGoToWebsite As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuRetailSale As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBackupPenDrive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdmin As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGSTFilling As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVersion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuResetInvNoCashBookNo As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGSTSummaryDayWise As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTicketCreate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuReward As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBilty As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuViewers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLogout As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Class-level Dim is Private, so these fields are visible to every method of MDIForm2 in all
    ''' its partial declarations, and they keep their values between calls.
    ''' </summary>
    Private rowcounter As Integer
    Dim mytable As DataTable, mytable1 As DataTable
    Dim var As String, FirmId As String, BackupName As String, BatchId As String, OpQty As String, CurrentQty As String, DuesId As String, DrAmount As String, CrAmount As String, PaidAmount As String, CurrBalance As String, InvNo As String, InWords As String
    Dim dbSqlCommand As OleDbCommand
    Private flagInsert As Boolean = False
    Private Sl As Integer
    ''' <summary>
    ''' In Visual Basic the single As clause applies to the whole comma list, so all twelve names
    ''' here are String.
    ''' </summary>
    Dim MSales, MSales2, MPurchase, MProduct, MAccount, MCashBook, MCN, MDN, MGeneral, MUser, MStock, MSalesRegister As String
    Dim objDT As DataTable
    Dim Prefix As String
    Dim RemoteVerson As String, LocalVerson As String, Input As String, RemoteFile As String, LocalFile As String
    ''' <summary>
    ''' Field initializers run when the object is constructed, before the body of New, so these two
    ''' fields start with this fixed text.
    ''' </summary>
    Dim inputZip As String = "input zip file path"
    Dim outputFolder As String = "output folder path"
    ''' <summary>
    ''' Starts at zero on each new instance of the form.
    ''' </summary>
    Private m_ChildFormNumber As Integer = 0

    ''' <summary>
    ''' The control fields above hold Nothing until they are assigned, so InitializeComponent must
    ''' run before any code reads them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
