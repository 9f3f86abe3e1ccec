' Declares the shared form-level state for a sales form as a designer-generated partial class
' deriving from Windows Forms' Form. The state includes an OLE DB data adapter and command,
' running payment totals, stock and credit counters, and many text fields for invoice, rate,
' discount, tax and cess values. Fields declared with Dim inside a class are Private, so only code
' in this class can read or change them, across all its partial files. Each field starts at its
' type's default value until some code assigns it.
Imports System.Data.OleDb
Imports System.Math
Imports System.Object
Imports System.String
Imports System.Net.Mail
Imports Microsoft.Office.Interop
Imports System.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.VisualBasic.Compatibility.VB6
Imports System.ComponentModel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Both are declared without New, so they stay Nothing until an instance is assigned, and any
    ''' member access before that throws NullReferenceException.
    ''' </summary>
    Dim reportdaStudent As System.Data.OleDb.OleDbDataAdapter
    Dim dbSqlCommand As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' Decimal keeps money sums exact in base ten, and both totals start at 0 rather than Nothing.
    ''' </summary>
    Dim PaidAmount As Decimal
    Dim TotalPaid As Decimal
    ''' <summary>
    ''' Until assigned, this holds Date.MinValue, which is midnight on 1 January of year 1.
    ''' </summary>
    Dim DuesDate As Date
    Dim PurQty As Integer
    ''' <summary>
    ''' Integer holds whole numbers only, and VB rounds a fractional value assigned here half to
    ''' even, so 2.5 becomes 2 and 3.5 becomes 4. A value above 2,147,483,647 throws
    ''' OverflowException.
    ''' </summary>
    Dim CreditLimit As Integer
    Dim LockingDays As Integer
    Dim BillsForLocking As Integer
    Dim CurrBalance As Integer
    Dim DuplicateQty As Integer
    Dim Sl As Integer
    Dim rowcounter As Integer
    Dim UpdateQty As Decimal
    ''' <summary>
    ''' These text fields start as Nothing, and many hold amounts or rates as text. Any arithmetic
    ''' on them needs a conversion that follows the current culture, and text that is not numeric
    ''' throws InvalidCastException.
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
    ''' The brackets are needed because Type is a reserved word in Visual Basic, so code must write
    ''' it as [Type] when it names this field.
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
    Dim var As String
    Dim PackMark As String
    Dim City As String
    Dim Unit As String
    Dim Station As String
    Dim SalesMan As String
    Dim CbPack As String
    Dim SaveQty As String
    Dim PrintRPT As String
    Dim LastInvNo As String
    ''' <summary>
    ''' There are exactly five numbered VatOn/VatValue pairs and five VatOnAmt/VatAmt pairs, so a
    ''' sixth slot means adding new fields.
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
    ''' The GST, IGST, CGST, SGST and GSTTotal families each have six numbered fields. IGST, CGST
    ''' and SGST also each have a separate Total field.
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
    Dim DOStatus As String
    Dim V1 As String
    Dim V2 As String
    Dim V3 As String
    Dim V4 As String
    Dim V5 As String
    Dim V6 As String
    Dim V7 As String
    Dim V8 As String
    Dim V9 As String
    Dim V10 As String
    Dim WordFile As String

End Class
