' Declares the controls and form-level working state of a Windows Forms form for entering a credit
' note. The form has an account header (name, mode, series, salesman, dates, balance, transport),
' a line-entry area (batch, expiry, MRP, rate, quantity, free and bonus quantities, step
' discounts, flat rate), and a group box for adjusting against another invoice number. The
' class-level fields let separate event handlers share values such as account terms, per-slot VAT
' and GST figures, and cess amounts. The OleDb types hold the database adapter and command these
' handlers use.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form
#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Holds non-visual components so they can be disposed together with the form when it closes.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents lets handler methods attach to these buttons with Handles clauses; reassigning a
    ''' field moves the handlers to the new control.
    ''' </summary>
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents cmdModify As System.Windows.Forms.Button
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
#End Region

    ''' <summary>
    ''' These buttons sit outside the designer region but are declared the same way, so Handles
    ''' clauses bind to them just as they do for the buttons above.
    ''' </summary>
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button


    ''' <summary>
    ''' Shared across the form's handlers, so one handler's query can replace the adapter or command
    ''' another handler set up.
    ''' </summary>
    Dim reportdaStudent As OleDbDataAdapter
    Dim dbSqlCommand As OleDbCommand

    ''' <summary>
    ''' Decimal keeps money amounts exact, so 0.1 + 0.2 totals 0.3 without binary rounding error.
    ''' </summary>
    Dim PaidAmount As Decimal
    Dim TotalPaid As Decimal
    Dim DuesDate As Date
    Dim PurQty As Integer
    ''' <summary>
    ''' These are Integer, so a fractional value assigned to them is rounded to a whole number, with
    ''' halves going to the even neighbour; for example, a balance of 2.5 is stored as 2 and 3.5 as
    ''' 4.
    ''' </summary>
    Dim CreditLimit As Integer
    Dim LockingDays As Integer
    Dim BillsForLocking As Integer
    Dim CurrBalance As Integer
    Dim DuplicateQty As Integer
    Dim Sl As Integer
    Dim rowcounter As Integer
    Dim UpdateQty As Integer

    ''' <summary>
    ''' Class-level Dim fields are Private and start as Nothing; VB's = operator treats Nothing as
    ''' equal to "", but calling a method such as Trim on an unassigned field throws
    ''' NullReferenceException.
    ''' </summary>
    Dim AccountName As String
    Dim Company As String
    Dim InvNo As String
    Dim Dated As String
    ''' <summary>
    ''' Amounts, rates and quantities here are kept as text, so arithmetic depends on conversion;
    ''' with loose typing, "10" + "5" gives "105" rather than 15, while "10" * "5" gives 50.
    ''' </summary>
    Dim NetPaybleAmount As String
    Dim GodownId As String
    Dim NetPurRate As String
    Dim BillingOn As String
    Dim CreditAllow As String
    Dim CashDisc As String
    Dim CreditDisc As String
    Dim Plus As String
    ''' <summary>
    ''' Type is a reserved word in Visual Basic, so the brackets are needed to use it as a field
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
    Dim var As String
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
    ''' Five parallel slots of base amount and tax value, matched by their numeric suffix, so VatOn3
    ''' pairs with VatValue3, VatOnAmt3 and VatAmt3.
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
    Dim State As String
    Dim StateCode As String
    Dim BillingType As String
    Dim Cess As String
    Dim CessOn As String
    Dim CessValue As String
    Dim TotalCases As String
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
    ''' Six GST slots, each with IGST, CGST, SGST and a combined total under the same suffix, plus
    ''' one overall total per kind across the slots.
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
    ''' <summary>
    ''' Bonus, replacement and free quantities are entered separately from txtQty, so the billed
    ''' quantity and the goods handed over can differ.
    ''' </summary>
    Friend WithEvents txtBonus1 As System.Windows.Forms.TextBox
    Friend WithEvents txtRpl As System.Windows.Forms.TextBox
    Friend WithEvents txtFree As System.Windows.Forms.TextBox
    Friend WithEvents lblBonus As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblFree As System.Windows.Forms.Label
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents lblMRP As System.Windows.Forms.Label
    Friend WithEvents lblExpiry As System.Windows.Forms.Label
    Friend WithEvents lblBatchNo As System.Windows.Forms.Label
    Friend WithEvents txtMrp As System.Windows.Forms.TextBox
    Friend WithEvents txtQty As System.Windows.Forms.TextBox
    Friend WithEvents txtRate As System.Windows.Forms.TextBox
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents lblInvNo As System.Windows.Forms.Label
    Friend WithEvents DtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboSalesMan As System.Windows.Forms.ComboBox
    Friend WithEvents cboSeries As System.Windows.Forms.ComboBox
    Friend WithEvents cboAccountName As System.Windows.Forms.ComboBox
    Friend WithEvents txtAddress1 As System.Windows.Forms.TextBox
    Friend WithEvents cboMode As System.Windows.Forms.ComboBox
    Friend WithEvents txtAccountNo As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblSalesMan As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents lblAcName As System.Windows.Forms.Label
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    ''' <summary>
    ''' Despite its name, this field is a Panel, not a date picker; the dates come from DtpDate and
    ''' dtpDueDate.
    ''' </summary>
    Friend WithEvents dtpDated As System.Windows.Forms.Panel
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtInvNo As System.Windows.Forms.TextBox
    Friend WithEvents lblBonusPlus As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dtpDueDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtCurrentBalance As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrentBalance As System.Windows.Forms.Label
    Friend WithEvents txtLrDate As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents txtTransport As System.Windows.Forms.TextBox
    Friend WithEvents lblTransport As System.Windows.Forms.Label
    Friend WithEvents txtCases As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtLrNo As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblGodown As System.Windows.Forms.Label
    Friend WithEvents lblExice As System.Windows.Forms.Label
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents PicRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' A DataGrid shows tabular details next to line entry, through the legacy grid control rather
    ''' than DataGridView.
    ''' </summary>
    Friend WithEvents gridLastPurDetails As System.Windows.Forms.DataGrid
    ''' <summary>
    ''' Three step-discount boxes that share the lblStepDisc caption.
    ''' </summary>
    Friend WithEvents txtDisc3 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisc2 As System.Windows.Forms.TextBox
    Friend WithEvents txtDisc1 As System.Windows.Forms.TextBox
    Friend WithEvents lblStepDisc As System.Windows.Forms.Label
    Friend WithEvents cmdExitPrint As System.Windows.Forms.Button
    Friend WithEvents txtFlatRate As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents cboC1 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdAdjust As System.Windows.Forms.Button
    ''' <summary>
    ''' The adjustment controls that follow (invoice number, adjust type, date, confirm and exit
    ''' buttons) are grouped here, so showing or hiding this box shows or hides them all at once.
    ''' </summary>
    Friend WithEvents PanelAdjust As System.Windows.Forms.GroupBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents txtAdjInvNo As System.Windows.Forms.TextBox
    Friend WithEvents cboAdjustType As System.Windows.Forms.ComboBox
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents dtpAdjDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cmdExitAdjust As System.Windows.Forms.Button
    Friend WithEvents cmdAdjustSure As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label


End Class
