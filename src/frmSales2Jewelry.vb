' Declares the controls and form-level state for a Windows Forms sales entry form. The controls
' are labels, combo boxes, text boxes, a button, a picture box, a tooltip and a data grid. The
' rest of the partial class reads and writes these fields. With Option Strict Off, the many String
' fields that hold amounts, rates and quantities convert implicitly to and from numbers. A text
' that is not numeric then fails at run time, not at compile time. Option Explicit On still
' requires every variable to be declared.
Option Strict Off
Option Explicit On
Imports System
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Drawing.Printing
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets any method of the partial class handle these controls' events through a
    ''' Handles clause. Friend exposes each control to other code in the same assembly, not only to
    ''' this form.
    ''' </summary>
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblComposition As System.Windows.Forms.Label
    Friend WithEvents cboComposition As System.Windows.Forms.ComboBox
    Friend WithEvents lblCompany2 As System.Windows.Forms.Label
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtInvNo2 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The numbered text boxes txtA2 to txtA5 each sit beside a label with the matching number.
    ''' Keep each pair together when renaming or adding a slot.
    ''' </summary>
    Friend WithEvents txtA5 As System.Windows.Forms.TextBox
    Friend WithEvents lblA5 As System.Windows.Forms.Label
    Friend WithEvents txtA4 As System.Windows.Forms.TextBox
    Friend WithEvents lblA4 As System.Windows.Forms.Label
    Friend WithEvents txtA3 As System.Windows.Forms.TextBox
    Friend WithEvents lblA3 As System.Windows.Forms.Label
    Friend WithEvents txtA2 As System.Windows.Forms.TextBox
    Friend WithEvents lblA2 As System.Windows.Forms.Label
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents PicRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' This is the older DataGrid control, not DataGridView. Code that binds or formats it must use
    ''' the DataGrid API, such as DataSource and table styles.
    ''' </summary>
    Friend WithEvents gridLastPurDetails As System.Windows.Forms.DataGrid
    ''' <summary>
    ''' The three discount text boxes share the single lblStepDisc label, so they form one group on
    ''' screen.
    ''' </summary>
    Friend WithEvents txtDisc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisc1 As System.Windows.Forms.TextBox
    Friend WithEvents lblStepDisc As System.Windows.Forms.Label
    Friend WithEvents cmdExitPrint As System.Windows.Forms.Button
    Friend WithEvents txtFlatRate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboLess As System.Windows.Forms.ComboBox
    Friend WithEvents cboAdd As System.Windows.Forms.ComboBox
    Friend WithEvents lblFine As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cboGroupp As System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Dim at class level makes these Private fields. They keep their values across event handlers
    ''' for the life of one form instance, so one method's value stays visible to later calls.
    ''' </summary>
    Dim reportdaStudent As OleDbDataAdapter
    Dim dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' Only these two amounts and UpdateQty are typed Decimal. Most other monetary values below are
    ''' Strings, so arithmetic on them relies on Option Strict Off conversion.
    ''' </summary>
    Dim PaidAmount, TotalPaid As Decimal
    Dim DuesDate As DateTime
    Dim PurQty As Integer
    ''' <summary>
    ''' These Integer fields start at 0 until assigned, so code that reads them first sees zero, not
    ''' an empty value.
    ''' </summary>
    Dim CreditLimit, LockingDays As Integer
    Dim BillsForLocking As Integer
    Dim CurrBalance As Integer
    Dim DuplicateQty As Integer
    Dim Sl As Integer
    Dim AccountName As String
    Dim InvNo As String
    Dim Dated As String
    ''' <summary>
    ''' String fields start as Nothing. Under Option Strict Off, converting Nothing to a number
    ''' yields 0, while converting a non-numeric text throws InvalidCastException.
    ''' </summary>
    Dim NetPaybleAmount As String
    Dim GodownId As String
    Dim NetPurRate As String
    Dim BillingOn As String
    Dim CreditAllow As String
    Dim CashDisc As String
    Dim CreditDisc As String
    Dim Plus As String
    Dim Type As String
    Dim DL As String
    Dim GenricMarzine As String
    Dim LastRate As String
    Dim Profit As String
    Dim ProfitAmount As String
    Dim PurRate As String
    Dim CstOn As String
    Dim CstValue As String
    Dim SurchargeOn As String
    Dim SurchargeValue As String
    Dim ExiceOn As String
    Dim ExiceValue As String
    Dim VatOn As String
    Dim VatValue As String
    Dim SplDiscOn As String
    Dim SplDiscValue As String
    Dim FlatRate As String
    Dim NetAmount As String
    Dim DiscValue As String
    Dim Disc As String
    Dim Marzine As String
    Dim RoundOff As String
    Dim BatchInInv As String
    Dim GroupId As String
    Dim CompanyId As String
    Dim RackNo, Cases As String
    Dim Highlight As String
    Dim DuesId As String
    Dim NetRate As String
    Dim CreditDays As String
    Dim rowcounter As Integer
    Dim B, C As String
    Dim VatMark, DiscMark, SizeMark As String
    Dim MinMarzine As String
    Dim CreditBillQty As String
    Dim UpdateQty As Decimal
    Dim DuesInvNo As String
    Dim BatchMark As String
    Dim TinNo, var, var2 As String
    Dim PackMark As String
    Dim City As String
    Dim Unit As String
    Dim Station As String
    Dim CbPack As String
    Dim SaveQty As String
    Dim PrintRPT As String
    Dim LastInvNo As String


    ''' <summary>
    ''' Five numbered slots follow, each with a basis field, a value field and matching amount
    ''' fields. Code that loops or indexes by slot must keep all five suffixes in step.
    ''' </summary>
    Dim VatOn1 As String
    Dim VatValue1 As String
    Dim VatOn2 As String
    Dim VatValue2 As String
    Dim VatOn3 As String
    Dim VatValue3 As String
    Dim VatOn4 As String
    Dim VatValue4 As String
    Dim VatOn5 As String
    Dim VatValue5 As String
    Dim VatOnAmt1 As String
    Dim VatAmt1 As String
    Dim VatOnAmt2 As String
    Dim VatAmt2 As String
    Dim VatOnAmt3 As String
    Dim VatAmt3 As String
    Dim VatOnAmt4 As String
    Dim VatAmt4 As String
    Dim VatOnAmt5 As String
    Dim VatAmt5 As String
    Dim Company As String
    Dim Composition As String
    Dim TotalCases As String
    Dim State As String
    Dim StateCode As String
    Dim BillingType As String

    ''' <summary>
    ''' Two parallel cess families share the same five-part layout: a flag, a basis, a value, a
    ''' basis amount and a tax amount.
    ''' </summary>
    Dim Cess As String
    Dim CessOn As String
    Dim CessValue As String
    Dim CessOnAmt As String
    Dim CessAmt As String
    Dim Cess2 As String
    Dim Cess2On As String
    Dim Cess2Value As String
    Dim Cess2OnAmt As String
    Dim Cess2Amt As String

    Dim Category As String
    Dim HSNCode As String
    Dim Commodity As String
    Dim InvCategory As String
    Dim InvType As String
    Dim InvStatus As String
    Dim DealerType As String
    Dim SchemeValue As String
    Dim SchemeAmt As String
    Dim TotalCB As String
    Dim TotalQty As String


    ''' <summary>
    ''' Six numbered slots exist for each of the GST, IGST, CGST and SGST families. IGST, CGST and
    ''' SGST also have a Total field, and the GSTTotal1 to GSTTotal6 fields hold one total per slot.
    ''' A new slot must be added to every family to keep the columns aligned.
    ''' </summary>
    Dim GST1 As String
    Dim GST2 As String
    Dim GST3 As String
    Dim GST4 As String
    Dim GST5 As String
    Dim GST6 As String
    Dim IGST1 As String
    Dim IGST2 As String
    Dim IGST3 As String
    Dim IGST4 As String
    Dim IGST5 As String
    Dim IGST6 As String
    Dim IGSTTotal As String
    Dim CGST1 As String
    Dim CGST2 As String
    Dim CGST3 As String
    Dim CGST4 As String
    Dim CGST5 As String
    Dim CGST6 As String
    Dim CGSTTotal As String
    Dim SGST1 As String
    Dim SGST2 As String
    Dim SGST3 As String
    Dim SGST4 As String
    Dim SGST5 As String
    Dim SGST6 As String
    Dim SGSTTotal As String
    Dim GSTTotal1 As String
    Dim GSTTotal2 As String
    Dim GSTTotal3 As String
    Dim GSTTotal4 As String
    Dim GSTTotal5 As String
    Dim GSTTotal6 As String
    Dim GSTTotal As String
    Dim Packing As String

End Class
