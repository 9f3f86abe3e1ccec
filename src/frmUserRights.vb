' Declares part of a Windows Forms form class. It holds menu items for general actions and for
' per-module actions, plus private working fields for the class's other code. Each menu item is
' declared Friend WithEvents, so other code in the same assembly can reach it, and any method in
' the class can attach to its events through a Handles clause. The items stay Nothing until they
' are assigned. The fields keep their values across calls for as long as the form instance lives.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmUserRights
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These items have no module prefix, unlike the blocks that follow. Because they are
    ''' WithEvents, assigning a new item to one of them detaches any Handles-bound handler from the
    ''' old item and attaches it to the new one.
    ''' </summary>
    Friend WithEvents mnuGeneralUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGeneralDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGeneralGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGeneralControlRoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuUserControlRoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGeneralSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBatchClosing As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCNSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCNAdjust As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuDNAdjust As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuLetterHeadGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuPrintingMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuVATMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuInterest As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAccountOpeningHolds As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSummary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSMSMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmailMaster As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSMSPanel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuImportData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuCashBookRegister As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBackupOnline As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuBackupEmail As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Each module block from here on follows one naming pattern: an item named after the module
    ''' alone, then items that add an action suffix. The action sets differ. This block has New,
    ''' Update, Delete, Print, Reports, Transfer, Search and ControlRoom. Keep a new block to the
    ''' same pattern so its names line up with its siblings.
    ''' </summary>
    Friend WithEvents mnuSales3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSales3New As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSales3Update As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSales3Delete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSales3Print As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSales3Reports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSales3Transfer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSales3Search As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuSales3ControlRoom As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' This block has the same actions as the one above except Transfer.
    ''' </summary>
    Friend WithEvents mnuQuotation As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuotationNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuotationUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuotationDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuotationPrint As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuotationReports As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuotationSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuQuotationControlRoom As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These two blocks carry only New, Update and Delete.
    ''' </summary>
    Friend WithEvents mnuAdjustment As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdjustmentNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdjustmentUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuAdjustmentDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGodown As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGodownNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGodownUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuGodownDelete As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Each employee block carries New, Update, Delete, Grid and Search. Insentive is spelled this
    ''' way in all six of its names, so any code that refers to these items must use the same
    ''' spelling.
    ''' </summary>
    Friend WithEvents mnuEmployeeAttendance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeAttendanceNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeAttendanceUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeAttendanceDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeAttendanceGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeAttendanceSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeLeave As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeLeaveNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeLeaveUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeLeaveDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeLeaveGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeLeaveSearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeSalary As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeSalaryNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeSalaryUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeSalaryDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeSalaryGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeSalarySearch As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeInsentive As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeInsentiveNew As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeInsentiveUpdate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeInsentiveDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeInsentiveGrid As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuEmployeeInsentiveSearch As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These two items have no action suffixes.
    ''' </summary>
    Friend WithEvents mnuTrailBalance As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents mnuTradingAc As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Dim at class level makes these fields Private to frmUserRights. Each one starts at its
    ''' type's default, so rowcounter is 0 and flagInsert is False until code sets them.
    ''' </summary>
    Dim rowcounter As Integer
    Dim var As String
    ''' <summary>
    ''' This field is Nothing until a command is assigned to it, so reading its members before then
    ''' raises a NullReferenceException.
    ''' </summary>
    Dim dbSqlCommand As OleDb.OleDbCommand
    Dim flagInsert As Boolean
    Dim FullPaid As String
    ''' <summary>
    ''' Decimal starts at 0D and keeps exact decimal digits, unlike Single or Double.
    ''' </summary>
    Dim DuplicateValue As Decimal
    ''' <summary>
    ''' Id and GroupId, like var and FullPaid, are Strings that start as Nothing.
    ''' </summary>
    Dim Id As String
    Dim GroupId As String
    ''' <summary>
    ''' One Dim declares three fields here. The single As String applies to all three names, so each
    ''' is a String that starts as Nothing.
    ''' </summary>
    Dim FeeBook, MarksEntry, MarksReady As String
End Class
