' Option Strict Off lets the many String fields below take part in arithmetic and assignments
' through implicit narrowing and late-bound conversion, so text that is not numeric fails only at
' run time, with an InvalidCastException.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSales2
	Inherits System.Windows.Forms.Form
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Each control field is declared WithEvents so that handler methods can attach to its events
    ''' with Handles clauses, and assigning a new control to one of these fields moves those
    ''' handlers onto the new control.
    ''' </summary>
    Friend WithEvents lblSize As System.Windows.Forms.Label
    Friend WithEvents lblComposition As System.Windows.Forms.Label
    Friend WithEvents cboComposition As System.Windows.Forms.ComboBox
    Friend WithEvents lblCompany2 As System.Windows.Forms.Label
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents txtInvNo2 As System.Windows.Forms.TextBox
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
    Friend WithEvents gridLastPurDetails As System.Windows.Forms.DataGrid
    Friend WithEvents txtDisc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisc1 As System.Windows.Forms.TextBox
    Friend WithEvents lblStepDisc As System.Windows.Forms.Label
    Friend WithEvents cmdExitPrint As System.Windows.Forms.Button
    Friend WithEvents txtFlatRate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboLess As System.Windows.Forms.ComboBox
    Friend WithEvents cboAdd As System.Windows.Forms.ComboBox
	''' <summary>
	''' The adapter and the command are form-level fields, so each instance outlives any single
	''' handler call and keeps whatever it last held until it is reassigned.
	''' </summary>
	Dim reportdaStudent As OleDbDataAdapter
	Dim dbSqlCommand As OleDbCommand
	''' <summary>
	''' The payment totals are Decimal, which keeps base-ten amounts exact: 0.1 plus 0.2 gives
	''' exactly 0.3, unlike the Double used by UpdateQty.
	''' </summary>
	Dim PaidAmount As Decimal
	Dim TotalPaid As Decimal
	Dim DuesDate As Date
	Dim PurQty As Integer
	''' <summary>
	''' These counters are Integer. Under Option Strict Off, a fractional value assigned to one
	''' rounds half to even, so 2.5 becomes 2 and 3.5 becomes 4, and a value past 2,147,483,647
	''' raises an OverflowException.
	''' </summary>
	Dim CreditLimit As Integer
	Dim LockingDays As Integer
	Dim BillsForLocking As Integer
	Dim CurrBalance As Integer
	Dim DuplicateQty As Integer
	Dim Sl As Integer
	Dim rowcounter As Integer
	Dim UpdateQty As Double
	''' <summary>
	''' From here on, every field is a String, even where the name suggests a rate, amount or count.
	''' Each starts as Nothing, and any arithmetic on one goes through implicit conversion from its
	''' text.
	''' </summary>
	Dim AccountName As String
	Dim InvNo As String
	Dim Dated As String
	Dim NetPaybleAmount As String
	Dim GodownId As String
	Dim NetPurRate As String
	Dim BillingOn As String
	Dim CreditAllow As String
	Dim CashDisc As String
	Dim CreditDisc As String
	Dim Plus As String
	''' <summary>
	''' Type is a reserved word in Visual Basic, so the brackets are what let it serve as a field
	''' name.
	''' </summary>
	Dim [Type] As String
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
	Dim RackNo As String
	Dim Cases As String
	Dim Highlight As String
	Dim DuesId As String
	Dim NetRate As String
	Dim CreditDays As String
	Dim B As String
	Dim C As String
	Dim VatMark As String
	Dim DiscMark As String
	Dim SizeMark As String
	Dim MinMarzine As String
	Dim CreditBillQty As String
	Dim DuesInvNo As String
	Dim BatchMark As String
	Dim TinNo As String
	Dim [var] As String
	Dim var2 As String
	Dim PackMark As String
	Dim City As String
	Dim Unit As String
	Dim Station As String
	Dim CbPack As String
	Dim SaveQty As String
	Dim PrintRPT As String
	Dim LastInvNo As String
    ''' <summary>
    ''' These form five numbered VAT slots. Each slot has an On/Value pair and an OnAmt/Amt pair,
    ''' and the shared digit ties a slot's four fields together.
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
    ''' Cess and Cess2 each repeat the same five-field pattern: the bare name, then On, Value, OnAmt
    ''' and Amt.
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
    ''' GST, IGST, CGST and SGST each come in six numbered slots, and IGST, CGST and SGST also carry
    ''' a Total. GSTTotal1 to GSTTotal6 plus GSTTotal complete the set, so matching digits line the
    ''' families up slot by slot.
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
    ''' <summary>
    ''' Packing ends the field list. Like every Dim field here, it is private to the form, because
    ''' Dim at class level gives private access.
    ''' </summary>
    Dim Packing As String

End Class
