' Declares the controls and form-level state of a Windows Forms window with insurance and policy
' inputs, a group of DO boxes (number, date, amount, percentage, commission, payout value), a
' finance amount, a hypothecation choice and charge boxes such as RSA, TCS, exchange, loyalty and
' registration. No methods appear here, so each field starts at its type's default value until
' assigned. Most numeric values, including the many tax slots, are held as String, and Option
' Strict Off lets them take part in arithmetic through runtime conversion.
Option Strict Off
Option Explicit On
Imports System.Drawing.Printing.PrintDocument
Imports System.Data.OleDb
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Container for non-visual components; it is Nothing until created, so code that disposes it
    ''' must check for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Friend lets any code in the same assembly reach these controls, and WithEvents makes
    ''' Handles-bound handlers follow the field: assigning a new control detaches them from the old
    ''' one and attaches them to the new one.
    ''' </summary>
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cboInsurance As System.Windows.Forms.ComboBox
    Friend WithEvents txtPolicyNo As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    ''' <summary>
    ''' The DO values arrive as text, so they must be converted before any calculation; under Option
    ''' Strict Off a non-numeric entry makes the implicit conversion throw InvalidCastException.
    ''' </summary>
    Friend WithEvents txtDOPayoutValue As System.Windows.Forms.TextBox
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DateTimePicker's Value is always a valid Date, so unlike the text boxes this input needs
    ''' no parsing.
    ''' </summary>
    Friend WithEvents dtpDODate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDOCommission As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents txtDOAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents txtDOPercentage As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtFinanceAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cboHypothecation As System.Windows.Forms.ComboBox
    Friend WithEvents txtDONo As System.Windows.Forms.TextBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents txtRSA As System.Windows.Forms.TextBox
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents txtTCS As System.Windows.Forms.TextBox
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtExchange As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents txtLoyalti As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents txtRegistration As System.Windows.Forms.TextBox
    Friend WithEvents Label38 As System.Windows.Forms.Label
#Region " Variable Declaration "

    ''' <summary>
    ''' A class-level Dim is Private; the adapter and command stay Nothing until created, so using
    ''' either first raises NullReferenceException.
    ''' </summary>
    Dim reportdaStudent As OleDb.OleDbDataAdapter
    Dim dbSqlCommand As OleDb.OleDbCommand
    Dim AccountName As String
    Dim InvNo As String
    Dim Dated As String
    Dim BillingOn As String
    Dim CreditAllow As String
    Dim CreditDisc As String
    Dim CashDisc As String
    Dim Plus As String
    Dim Type As String
    ''' <summary>
    ''' Decimal keeps money sums exact in base ten: adding 0.1 ten times gives exactly 1.0, which
    ''' Double does not guarantee.
    ''' </summary>
    Dim PaidAmount As Decimal
    Dim TotalPaid As Decimal
    Dim VatMark As String
    Dim DiscMark As String
    Dim SizeMark As String
    Dim CreditBillQty As String
    Dim DuesInvNo As String
    Dim BatchMark As String
    Dim TinNo As String
    Dim var As String
    Dim var2 As String
    ''' <summary>
    ''' When never assigned this holds Date.MinValue, which compares as earlier than any real date.
    ''' </summary>
    Dim DuesDate As Date
    Dim PrintRPT As String
    ''' <summary>
    ''' These counters are Integer, so under Option Strict Off a fractional value assigned to them
    ''' is rounded, with ties going to the even number: 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Dim PurQty As Integer
    Dim CreditLimit As Integer
    Dim LockingDays As Integer
    Dim CurrBalance As Integer
    Dim BillsForLocking As Integer
    Dim DL As String
    Dim rowcounter As Integer
    Dim PackMark As String
    Dim City As String
    Dim Unit As String
    Dim Station As String
    Dim DuplicateQty As Integer
    Dim SalesMan As String
    Dim CbPack As String
    Dim SaveQty As String
    Dim LastInvNo As String
    Dim NetPaybleAmount As String
#End Region

#Region "Purchase Insert & Update Declaration"

    ''' <summary>
    ''' Explicit Private gives the same access as the Dim fields above. Though many of these fields
    ''' hold amounts or rates, they are String: with Option Strict Off, NetAmount * 2 converts the
    ''' text to Double at runtime, a field still Nothing converts to zero, and non-numeric text
    ''' throws InvalidCastException.
    ''' </summary>
    Private Company As String
    Private Composition As String
    Private TotalCases As String
    Private GenricMarzine As String
    Private LastRate As String
    Private NetPurRate As String
    Private Profit As String
    Private ProfitAmount As String
    ''' <summary>
    ''' Sl and UpdateQty are the only fields in this region that are not String.
    ''' </summary>
    Private Sl As Integer
    Private State As String
    Private StateCode As String
    ''' <summary>
    ''' The five VatOnAmt/VatAmt pairs are linked only by their shared suffix 1 to 5.
    ''' </summary>
    Private VatOnAmt1 As String
    Private VatAmt1 As String
    Private VatOnAmt2 As String
    Private VatAmt2 As String
    Private VatOnAmt3 As String
    Private VatAmt3 As String
    Private VatOnAmt4 As String
    Private VatAmt4 As String
    Private VatOnAmt5 As String
    Private VatAmt5 As String
    Private PurRate As String
    Private BillingType As String
    Private CstOn As String
    Private CstValue As String
    Private SurchargeOn As String
    Private SurchargeValue As String
    Private ExiceOn As String
    Private ExiceValue As String
    ''' <summary>
    ''' VatOn/VatValue without a suffix plus the suffixed 1 to 5 make six pairs.
    ''' </summary>
    Private VatOn As String
    Private VatOn1 As String
    Private VatValue As String
    Private VatValue1 As String
    Private VatOn2 As String
    Private VatValue2 As String
    Private VatOn3 As String
    Private VatValue3 As String
    Private VatOn4 As String
    Private VatValue4 As String
    Private VatOn5 As String
    Private VatValue5 As String
    Private SplDiscOn As String
    Private SplDiscValue As String
    Private FlatRate As String
    Private NetAmount As String
    ''' <summary>
    ''' The stock free for a modified line. It is a Double, so a fractional stock such as 0.5 is
    ''' not rounded.
    ''' </summary>
    Private UpdateQty As Double
    ''' <summary>
    ''' Ids such as GodownId, GroupId, CompanyId and DuesId are Strings, so they compare as text:
    ''' "10" and "010" are different values.
    ''' </summary>
    Private GodownId As String
    Private DiscValue As String
    Private Disc As String
    Private Marzine As String
    Private RoundOff As String
    Private BatchInInv As String
    Private GroupId As String
    Private CompanyId As String
    Private RackNo As String
    Private Cases As String
    Private Highlight As String
    Private DuesId As String
    ''' <summary>
    ''' Cess and Cess2 each have five fields (base, On, Value, OnAmt, Amt) laid out the same way.
    ''' </summary>
    Private Cess As String
    Private CessOn As String
    Private CessValue As String
    Private CessOnAmt As String
    Private CessAmt As String
    Private Cess2 As String
    Private Cess2On As String
    Private Cess2Value As String
    Private Cess2OnAmt As String
    Private Cess2Amt As String
    Private Category As String
    Private HSNCode As String
    Private Commodity As String
    Private NetRate As String
    Private InvCategory As String
    Private DealerType As String
    Private CreditDays As String
    Private SchemeValue As String
    Private SchemeAmt As String
    Private TotalCB As String
    Private InvType As String
    Private InvStatus As String
    Private B As String
    Private C As String
    Private TotalQty As String
    Private MinMarzine As String
    ''' <summary>
    ''' GST, IGST, CGST, SGST and GSTTotal each have six numbered slots, with one total per family.
    ''' All are String, so summing them needs explicit conversion, since + on two Strings
    ''' concatenates: "5" + "7" gives "57".
    ''' </summary>
    Private GST1 As String
    Private GST2 As String
    Private GST3 As String
    Private GST4 As String
    Private GST5 As String
    Private GST6 As String
    Private IGST1 As String
    Private IGST2 As String
    Private IGST3 As String
    Private IGST4 As String
    Private IGST5 As String
    Private IGST6 As String
    Private IGSTTotal As String
    Private CGST1 As String
    Private CGST2 As String
    Private CGST3 As String
    Private CGST4 As String
    Private CGST5 As String
    Private CGST6 As String
    Private CGSTTotal As String
    Private SGST1 As String
    Private SGST2 As String
    Private SGST3 As String
    Private SGST4 As String
    Private SGST5 As String
    Private SGST6 As String
    Private SGSTTotal As String
    Private GSTTotal1 As String
    Private GSTTotal2 As String
    Private GSTTotal3 As String
    Private GSTTotal4 As String
    Private GSTTotal5 As String
    Private GSTTotal6 As String
    Private GSTTotal As String
    Private Packing As String
    Private DOStatus As String
    Private V1 As String
    Private V2 As String
    Private V3 As String
    Private V4 As String
    Private V5 As String
    Private V6 As String
    Private V7 As String
    Private V8 As String
    Private V9 As String
    Private V10 As String

    Private WordFile As String

#End Region
End Class
