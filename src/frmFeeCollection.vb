' A partial Windows Forms window whose designer half declares the input controls and the grid,
' builds the controls in the constructor, and releases components in Dispose. Below the designer
' region, form-level fields hold flags, counters and values for the month and head columns. Every
' event handler on this form reads and writes these fields, so their values carry over between
' handler calls for the form's whole lifetime.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' MyBase.New runs first so the Form base exists before the controls are created. Until
    ''' InitializeComponent returns, every WithEvents control field below is still Nothing.
    ''' </summary>
    Public Sub New()
        MyBase.New()

        InitializeComponent()

    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only on an explicit Dispose call, not on the finalizer path, so the
        ' container is released only then. The IsNot Nothing test covers a form whose designer
        ' created no container.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in both paths, so the form's own window and child controls are
        ' released even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub

    ''' <summary>
    ''' Holds the designer-created components that are not controls. It can be Nothing, which is why
    ''' Dispose checks it first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind event procedures to these controls. Assigning a new
    ''' instance to one of these fields moves its handlers to that instance.
    ''' </summary>
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtAdmNo As System.Windows.Forms.TextBox
    Friend WithEvents cmdGrid As System.Windows.Forms.Button
    Friend WithEvents cmdDelete As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents cmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdNew As System.Windows.Forms.Button
    Friend WithEvents cmdExit As System.Windows.Forms.Button
    ''' <summary>
    ''' This is the older System.Windows.Forms.DataGrid rather than DataGridView, so its binding and
    ''' styling use that control's API.
    ''' </summary>
    Friend WithEvents gridView As System.Windows.Forms.DataGrid
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdOut As System.Windows.Forms.Button
    Friend WithEvents cboUpdate As System.Windows.Forms.ComboBox
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents txtTotal As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents dtpDated As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtEntryNo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents txtSection As System.Windows.Forms.TextBox
    Friend WithEvents txtRoll As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents txtClass As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents txtDuesAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents txtPaidAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cboM2 As System.Windows.Forms.ComboBox
    Friend WithEvents cboM1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents txtPaidStatus As System.Windows.Forms.TextBox
    Friend WithEvents txtSl2 As System.Windows.Forms.TextBox
    Friend WithEvents txtSl1 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents cboEx2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents cboEx1 As System.Windows.Forms.ComboBox
    Friend WithEvents cboAnnual As System.Windows.Forms.ComboBox
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents cboEx3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents cboPrev As System.Windows.Forms.ComboBox
    Friend WithEvents dtpToday As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtPrevDues As System.Windows.Forms.TextBox
    ''' <summary>
    ''' The check boxes run from chkHead02 to chkHead30, with no chkHead01, 04, 07 or 10. The
    ''' positions Head01, Head04, Head07 and Head10 in the Head fields therefore have no matching
    ''' check box here.
    ''' </summary>
    Friend WithEvents chkHead19 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead16 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead13 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead29 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead26 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead23 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead20 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead17 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead14 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead11 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead08 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead05 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead02 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead28 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead25 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead22 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead30 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead27 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead24 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead21 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead18 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead15 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead12 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead09 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead06 As System.Windows.Forms.CheckBox
    Friend WithEvents chkHead03 As System.Windows.Forms.CheckBox
    Friend WithEvents lblFeeMiscDues As System.Windows.Forms.Label
    Friend WithEvents txtFeeMiscDues As System.Windows.Forms.TextBox
    Friend WithEvents rdoNewAdmission As System.Windows.Forms.RadioButton
    Friend WithEvents rdoOldStudent As System.Windows.Forms.RadioButton
    Friend WithEvents txtServiceCharge As System.Windows.Forms.TextBox
#End Region
    ''' <summary>
    ''' These counters are fields rather than locals, so a loop in one handler leaves its last value
    ''' for the next handler that uses them.
    ''' </summary>
    Dim rowcounter, i, j As Integer
    Dim var, FeeMonth As String
    Dim dbSqlCommand As OleDb.OleDbCommand
    ''' <summary>
    ''' Both flags start False only once, at construction. Any code that sets one must clear it
    ''' again or the value stays set for later actions.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim flagMonthValidation As Boolean = False
    Dim FullPaid As String
    ''' <summary>
    ''' Decimal keeps exact money-style arithmetic with no binary rounding, unlike Double.
    ''' </summary>
    Dim DuplicateValue As Decimal
    Dim Id As String
    ''' <summary>
    ''' DataTable field is Nothing until assigned, so it must be filled before it is read.
    ''' </summary>
    Dim mytable1 As DataTable
    Dim Tut1, Tut2, Tut3, Tut4, Ex1, Ex2, Ex3 As String
    Dim FeeStatus As String
    Dim M1, M2, M3, M4, Ann, Exa1, Exa2, Exa3 As String
    Dim PrevBal, Prev, PreviousDues, HostelFee As String
    Dim GroupId As String
    Dim AdmissionStatus, StudentStatus As String
    Dim nonNumberEntered As Boolean = False
    Dim flagExit As Boolean = False
    ''' <summary>
    ''' This adapter field is Nothing until a handler creates it. It persists across calls, so it
    ''' can be reused after it is created.
    ''' </summary>
    Dim reportdaStudent As OleDb.OleDbDataAdapter
    Dim Conti, Mon1, CodeTo1, Code1 As String
    Dim TutionFee, ComputerFee, Electric, Medical, Sports, Library As String
    Dim varMonth, TransportAllow, HostelFacility, Against As String
    ''' <summary>
    ''' Twelve month flags are declared in April-to-March order, and each defaults to False.
    ''' </summary>
    Dim Apr, May, Jun, Jul, Aug, Sep, Oct, Nov, Dec, Jan, Feb, Mar As Boolean
    ''' <summary>
    ''' String fields default to Nothing rather than an empty string. In VB, the comparison Nothing
    ''' = "" evaluates True, but calling a method such as .Trim on Nothing throws.
    ''' </summary>
    Dim Head01, Head02, Head03, Head04, Head05, Head06, Head07, Head08, Head09, Head10, Head11 As String
    Dim Head12, Head13, Head14, Head15, Head16, Head17, Head18, Head19, Head20, Head21, Head22 As String
    Dim Head23, Head24, Head25, Head26, Head27, Head28, Head29, Head30 As String
    Dim ServiceCharge As String
    Dim RebateHostel As String
    Dim RebateTransport As String
    Dim TransportFacilty As String
End Class
