' Declares one part of a partial Windows Forms class: the form's controls and the state each form
' instance keeps for its other members. The controls are Friend WithEvents fields, so handlers can
' bind to them through Handles clauses, and other code in the same assembly can reach them. The
' other fields are private to each instance. They hold OLE DB access objects and many working
' values, mostly typed String, including numbered series such as the VAT and GST groups. No logic
' runs here; it only fixes the names and types that the rest of the class shares.
<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Assigning a new control to a WithEvents field detaches any Handles-bound handlers from the
    ''' old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents PicRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' This is the older DataGrid control, not DataGridView, so code filling it uses DataGrid's
    ''' DataSource and DataMember binding model.
    ''' </summary>
    Friend WithEvents gridLastPurDetails As System.Windows.Forms.DataGrid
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
    ''' Despite its name, this is a GroupBox, so hiding or disabling it also affects every control
    ''' placed inside it.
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

    ''' <summary>
    ''' A class-level Dim is Private in Visual Basic, so these fields are visible only within this
    ''' class and its partial parts, and each form instance gets its own copy, starting as Nothing.
    ''' </summary>
    Dim reportdaStudent As System.Data.OleDb.OleDbDataAdapter
    Dim dbSqlCommand As System.Data.OleDb.OleDbCommand
    ''' <summary>
    ''' One Dim gives both names the Decimal type, which keeps fractional values free of binary
    ''' floating-point rounding.
    ''' </summary>
    Dim PaidAmount, TotalPaid As Decimal
    Dim DuesDate As Date
    Dim PurQty As Integer
    Dim CreditLimit As Integer
    Dim LockingDays As Integer
    Dim BillsForLocking As Integer
    Dim CurrBalance As Integer
    Dim DuplicateQty As Integer
    Dim Company As String
    Dim InvNo As String
    Dim Sl As Integer
    Dim rowcounter As Integer
    ''' <summary>
    ''' From here on, most values are Strings even where the names suggest numbers. Arithmetic needs
    ''' a conversion first, and string comparison orders text rather than magnitude, so "9" sorts
    ''' after "10".
    ''' </summary>
    Dim Dated As String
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
    Dim UpdateQty As Integer
    Dim RackNo As String
    Dim Cases As String
    Dim Highlight As String
    Dim DuesId As String
    Dim NetRate As String
    Dim CreditDays As String
    Dim AccountName As String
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
    ''' These are five numbered VatOn/VatValue pairs, followed by five VatOnAmt/VatAmt pairs; they
    ''' are separate fields, not an array, so code must name each one.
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
    Dim TotalCases As String
    Dim State As String
    Dim StateCode As String
    Dim BillingType As String
    ''' <summary>
    ''' Cess and Cess2 are parallel sets with matching On, Value, OnAmt and Amt fields.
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
    ''' GST, IGST, CGST, SGST and GSTTotal each have six numbered slots, and IGST, CGST, SGST and
    ''' GSTTotal also have an unnumbered total field.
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
