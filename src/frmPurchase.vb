' Declares the form class frmPurchase as a Windows Forms Form, along with its controls and the
' working fields its methods share. The controls include text boxes, labels, combo boxes, date
' pickers, buttons, radio buttons, group boxes, a panel and DataGrid controls, each a Friend
' WithEvents field that any code in the same assembly can reach. The private fields hold state
' that lasts from one call to the next: most are String, a few are Integer or Decimal, and there
' are two DataTable fields and one OleDbCommand for data and database work. No field has an
' initializer, so each starts at its type default: Nothing for String, DataTable and OleDbCommand,
' and zero for Integer and Decimal.
Imports System.Data.OleDb

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets a method whose Handles clause names this field receive the control's events.
    ''' Assigning a different control to the field moves those handlers to it, and setting the field
    ''' to Nothing detaches them.
    ''' </summary>
    Friend WithEvents cmdOut As System.Windows.Forms.Button
    Friend WithEvents txtFlatRate As System.Windows.Forms.TextBox
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    ''' <summary>
    ''' System.Windows.Forms.DataGrid is the older grid control, bound through DataSource and
    ''' DataMember or SetDataBinding, not a DataGridView. The form declares four of them:
    ''' gridRegister, gridDetails, gridLastRate and gridLastRateAll.
    ''' </summary>
    Friend WithEvents gridRegister As System.Windows.Forms.DataGrid
    Friend WithEvents dtpRDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblBDate As System.Windows.Forms.Label
    Friend WithEvents cmdVisible As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    Friend WithEvents txtDisc As System.Windows.Forms.TextBox
    Friend WithEvents lblDisc As System.Windows.Forms.Label
    Friend WithEvents gridDetails As System.Windows.Forms.DataGrid
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox
    Friend WithEvents cmdLastInv As System.Windows.Forms.Button
    Friend WithEvents lblQty As System.Windows.Forms.Label
    Friend WithEvents lblRate As System.Windows.Forms.Label
    Friend WithEvents lblMRP As System.Windows.Forms.Label
    Friend WithEvents txtMrp As System.Windows.Forms.TextBox
    Friend WithEvents txtAccountNo As System.Windows.Forms.TextBox
    Friend WithEvents lblProductName As System.Windows.Forms.Label
    Friend WithEvents cboSeries As System.Windows.Forms.ComboBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents lblFree As System.Windows.Forms.Label
    Friend WithEvents lblLRDate As System.Windows.Forms.Label
    Friend WithEvents txtRpl As System.Windows.Forms.TextBox
    Friend WithEvents txtFree As System.Windows.Forms.TextBox
    Friend WithEvents txtLrDate As System.Windows.Forms.TextBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents lblCases As System.Windows.Forms.Label
    Friend WithEvents txtTransport As System.Windows.Forms.TextBox
    Friend WithEvents lblTransport As System.Windows.Forms.Label
    Friend WithEvents lblAcName As System.Windows.Forms.Label
    Friend WithEvents lblInvNo As System.Windows.Forms.Label
    Friend WithEvents dtpBDate As System.Windows.Forms.DateTimePicker
    ''' <summary>
    ''' dtpDated is declared as a Panel, not a DateTimePicker, so it has no Value property and works
    ''' only as a container for other controls.
    ''' </summary>
    Friend WithEvents dtpDated As System.Windows.Forms.Panel
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblCompany As System.Windows.Forms.Label
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents lblRDate As System.Windows.Forms.Label
    Friend WithEvents lblAccountNo As System.Windows.Forms.Label
    Friend WithEvents lblPurNo As System.Windows.Forms.Label
    Friend WithEvents txtMarzine As System.Windows.Forms.TextBox
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents cboDF As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' A GroupBox is a container, so hiding or disabling it also hides or disables every control
    ''' placed inside it.
    ''' </summary>
    Friend WithEvents GroupTransfer As System.Windows.Forms.GroupBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents dtpTransferDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboAccountName2 As System.Windows.Forms.ComboBox
    Friend WithEvents cmdExitTransfer As System.Windows.Forms.Button
    Friend WithEvents cmdSure As System.Windows.Forms.Button
    ''' <summary>
    ''' RadioButtons that share one parent container are mutually exclusive, so checking one of
    ''' these clears any other checked button in that same container.
    ''' </summary>
    Friend WithEvents rdoNetSales As System.Windows.Forms.RadioButton
    Friend WithEvents rdoChallan As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSales As System.Windows.Forms.RadioButton
    Friend WithEvents rdoInvoice As System.Windows.Forms.RadioButton
    Friend WithEvents GroupLastPurchase As System.Windows.Forms.GroupBox
    Friend WithEvents txtLSbonus2 As System.Windows.Forms.TextBox
    Friend WithEvents txtLSScheme As System.Windows.Forms.TextBox
    Friend WithEvents txtLSFree As System.Windows.Forms.TextBox
    Friend WithEvents txtLSQty As System.Windows.Forms.TextBox
    Friend WithEvents txtLSBonus1 As System.Windows.Forms.TextBox
    Friend WithEvents txtLSMrp As System.Windows.Forms.TextBox
    Friend WithEvents txtLSRate As System.Windows.Forms.TextBox
    Friend WithEvents txtLSInvNo As System.Windows.Forms.TextBox
    Friend WithEvents DtpLSDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblLSBonusPlus As System.Windows.Forms.Label
    Friend WithEvents cmdExitPrint As System.Windows.Forms.Button
    Friend WithEvents gridLastRate As System.Windows.Forms.DataGrid
    ''' <summary>
    ''' When no item is chosen, SelectedIndex is -1 and SelectedItem is Nothing, so code that reads
    ''' the chosen mode has to handle that case.
    ''' </summary>
    Friend WithEvents cboTransferMode As System.Windows.Forms.ComboBox
    Friend WithEvents Label61 As System.Windows.Forms.Label
    Friend WithEvents lblTransferMsg As System.Windows.Forms.Label
    Friend WithEvents Label62 As System.Windows.Forms.Label
    Friend WithEvents txtTransferInvNo As System.Windows.Forms.TextBox
    Friend WithEvents lblSDisc As System.Windows.Forms.Label
    Friend WithEvents txtSDisc As System.Windows.Forms.TextBox
    Friend WithEvents txtSBonus2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSSurcharge As System.Windows.Forms.TextBox
    Friend WithEvents txtSExice As System.Windows.Forms.TextBox
    Friend WithEvents lblSSurcharge As System.Windows.Forms.Label
    Friend WithEvents lblSExice As System.Windows.Forms.Label
    Friend WithEvents lblSCST As System.Windows.Forms.Label
    Friend WithEvents txtSCst As System.Windows.Forms.TextBox
    Friend WithEvents lblSBonus As System.Windows.Forms.Label
    Friend WithEvents lblSRateC As System.Windows.Forms.Label
    Friend WithEvents lblSRateB As System.Windows.Forms.Label
    Friend WithEvents txtSBonus1 As System.Windows.Forms.TextBox
    Friend WithEvents lblSRateA As System.Windows.Forms.Label
    Friend WithEvents txtSRateB As System.Windows.Forms.TextBox
    Friend WithEvents txtSRateC As System.Windows.Forms.TextBox
    Friend WithEvents Label71 As System.Windows.Forms.Label
    Friend WithEvents txtSBatchInInv As System.Windows.Forms.TextBox
    Friend WithEvents txtAllSalesInInv As System.Windows.Forms.TextBox
    Friend WithEvents Label73 As System.Windows.Forms.Label
    Friend WithEvents gridLastRateAll As System.Windows.Forms.DataGrid
    Friend WithEvents cmdUpdateAc As System.Windows.Forms.Button
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents txtC5 As System.Windows.Forms.TextBox
    Friend WithEvents lblC5 As System.Windows.Forms.Label
    Friend WithEvents txtC4 As System.Windows.Forms.TextBox
    Friend WithEvents lblC4 As System.Windows.Forms.Label
    Friend WithEvents txtC3 As System.Windows.Forms.TextBox
    Friend WithEvents lblC3 As System.Windows.Forms.Label
    Friend WithEvents txtC2 As System.Windows.Forms.TextBox
    Friend WithEvents lblC2 As System.Windows.Forms.Label
    Friend WithEvents txtC1 As System.Windows.Forms.TextBox
    Friend WithEvents lblC1 As System.Windows.Forms.Label
    Friend WithEvents txtLess As System.Windows.Forms.TextBox
    Friend WithEvents txtAddAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtAdd As System.Windows.Forms.TextBox
    Friend WithEvents lblAdd As System.Windows.Forms.Label
    Friend WithEvents txtLessAmount As System.Windows.Forms.TextBox
    Friend WithEvents lblLess As System.Windows.Forms.Label
    Friend WithEvents lblPayableAmount As System.Windows.Forms.Label
    Friend WithEvents lblDiscPer As System.Windows.Forms.Label
    Friend WithEvents txtSplDiscAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtSplDiscOn As System.Windows.Forms.TextBox
    Friend WithEvents lblSplDiscOn As System.Windows.Forms.Label
    Friend WithEvents txtVatAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtVatOn As System.Windows.Forms.TextBox
    Friend WithEvents lblVATOn As System.Windows.Forms.Label

    ''' <summary>
    ''' rowcounter is Integer and starts at 0 for each new instance of the form.
    ''' </summary>
    Private rowcounter As Integer
    ''' <summary>
    ''' CurrBalance is an Integer, so it holds only whole numbers, unlike PaidAmount and TotalPaid,
    ''' which are Decimal.
    ''' </summary>
    Private CurrBalance As Integer
    Private DuplicateQty As Integer
    Private PurQty As Integer
    Private Expiry As String
    Private var As String
    Private PackMark As String
    Private BatchInInv As String
    Private DiscMark As String
    Private SizeMark As String
    Private SchemePlus As String

    Private LastPurNo As String

    ''' <summary>
    ''' Decimal keeps base-10 fractions exact, so a sum such as 0.10 + 0.20 is exactly 0.30, with
    ''' none of the drift a Double shows. Both fields start at 0.
    ''' </summary>
    Private PaidAmount As Decimal
    Private TotalPaid As Decimal
    Private VatMark As String

    ''' <summary>
    ''' As instance fields, these values persist across event handlers until they are reassigned or
    ''' the form instance is discarded.
    ''' </summary>
    Private AccountName As String
    Private PurNo As String
    Private InvNo As String
    Private Prefix As String
    Private Dated As String

    ''' <summary>
    ''' NetPaybleAmount is a String, so any arithmetic on it needs an explicit numeric conversion
    ''' first.
    ''' </summary>
    Private NetPaybleAmount As String

    Private ProdId As String

    Private GodownId As String
    Private AreaId As String
    Private SalesManId As String

    ''' <summary>
    ''' These values are stored as text. A numeric comparison or calculation needs a conversion such
    ''' as Decimal.Parse, which throws FormatException on text that is not a number.
    ''' </summary>
    Private BillingOn As String
    Private CreditAllow As String
    Private CashDisc As String
    Private CreditDisc As String
    Private CreditLimit As String

    Private LockingDays As String
    Private BillsForLocking As String

    Private Plus As String
    Private OldBatchQty As String

    Private Company As String
    Private CBPack As String
    Private Profit As String
    Private ProfitAmount As String
    Private PurRate As String
    Private CstOn As String
    Private CstValue As String
    Private SurchargeOn As String
    Private SurchargeValue As String
    Private ExiceOn As String
    Private ExiceValue As String
    Private VatOn As String
    Private VatValue As String
    Private SplDiscOn As String
    Private SplDiscValue As String
    Private FlatRate As String
    Private DiscValue As String
    Private Marzine As String
    Private RoundOff As String
    Private GroupId As String
    Private CompanyId As String
    Private DuesId As String
    Private NetRate As String
    Private CreditDays As String
    Private C As String
    Private B As String
    Private TinNo As String
    Private City As String
    Private DL As String
    Private TIN As String
    ''' <summary>
    ''' Each of the five numbered VatOnAmt/VatAmt pairs is a separate field, not an array element,
    ''' so code that works across the slots must name every field. A sixth slot would need a new
    ''' pair of fields.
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
    ''' <summary>
    ''' VatOn1 to VatOn5 and VatValue1 to VatValue5 are another set of five numbered String pairs,
    ''' independent of the VatOnAmt/VatAmt set above.
    ''' </summary>
    Private VatOn1 As String
    Private VatValue1 As String
    Private VatOn2 As String
    Private VatValue2 As String
    Private VatOn3 As String
    Private VatValue3 As String
    Private VatOn4 As String
    Private VatValue4 As String
    Private VatOn5 As String
    Private VatValue5 As String
    Private NetAmount As String
    Private State As String
    Private StateCode As String
    Private BillingType As String
    ''' <summary>
    ''' Cess and Cess2 have the same four companions (On, Value, OnAmt, Amt) and match each other
    ''' field for field.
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
    Private InvCategory As String
    Private InvType As String
    Private InvStatus As String
    Private DealerType As String
    Private SchemeValue As String
    Private SchemeAmt As String
    Private TotalCB As String
    Private TotalQty As String
    'GST-Purchase.......
    Private GST1 As String
    ''' <summary>
    ''' GST1 through GST6 form six numbered slots. IGST, CGST and SGST each repeat the same six
    ''' slots plus their own Total field, and GSTTotal1 to GSTTotal6 sit beside a separate GSTTotal.
    ''' </summary>
    Private GST2 As String
    Private GST3 As String
    Private GST4 As String
    Private GST5 As String
    Private GST6 As String
    ''' <summary>
    ''' The numbered slots line up only by name. Nothing in the declarations ties IGSTn, CGSTn,
    ''' SGSTn or GSTTotaln to GSTn.
    ''' </summary>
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
    ''' <summary>
    ''' GSTTotal is its own field, separate from GSTTotal1 to GSTTotal6. It holds no sum of them
    ''' unless code assigns one.
    ''' </summary>
    Private GSTTotal As String
    'GST-End
    Private Packing As String
    ''' <summary>
    ''' NetRateWithoutGST is text like the other rate fields, so it needs converting before any
    ''' calculation.
    ''' </summary>
    Private NetRateWithoutGST As String
    Private V1 As String
    ''' <summary>
    ''' Both DataTable fields are Nothing until assigned, so reading Rows or Columns before then
    ''' throws NullReferenceException. Every method shares them, so when one method refills a table
    ''' it replaces the rows another method may still expect.
    ''' </summary>
    Private mytable As DataTable
    Private mytable1 As DataTable
    ''' <summary>
    ''' An OleDbCommand needs its Connection set and open before ExecuteReader, ExecuteNonQuery or
    ''' ExecuteScalar. OleDb matches parameters to ? markers by position, not by name, so Parameters
    ''' must be added in marker order. Because this one field is reused, its Parameters collection
    ''' needs clearing between commands so earlier values are not sent again.
    ''' </summary>
    Private dbSqlCommand As OleDbCommand

    Private Sl As Integer
End Class
