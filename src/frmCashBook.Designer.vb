Partial Public Class frmCashBook
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents gridView As System.Windows.Forms.DataGrid
    Friend WithEvents CmdExit As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents CmdNew As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents txtEntryNo As System.Windows.Forms.TextBox
    Friend WithEvents dtpDated As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDebit As System.Windows.Forms.TextBox
    Friend WithEvents cboAccountName As System.Windows.Forms.ComboBox
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents cmdGrid As System.Windows.Forms.Button
    Friend WithEvents CmdDelete As System.Windows.Forms.Button
    Friend WithEvents CmdUpdate As System.Windows.Forms.Button
    Friend WithEvents cmdPrint As System.Windows.Forms.Button
    Friend WithEvents cmdOut As System.Windows.Forms.Button
    Friend WithEvents txtCredit As System.Windows.Forms.TextBox
    Friend WithEvents cboMode As System.Windows.Forms.ComboBox
    Friend WithEvents txtChqNo As System.Windows.Forms.TextBox
    Friend WithEvents txtBank As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrBalance As System.Windows.Forms.TextBox
    Friend WithEvents txtDisc As System.Windows.Forms.TextBox
    Friend WithEvents cmdLast As System.Windows.Forms.Button
    Friend WithEvents cmdNext As System.Windows.Forms.Button
    Friend WithEvents cmdPrev As System.Windows.Forms.Button
    Friend WithEvents cmdFirst As System.Windows.Forms.Button
    Friend WithEvents cmdSearch As System.Windows.Forms.Button
    Friend WithEvents txtChqDate As System.Windows.Forms.TextBox
    Friend WithEvents lblHeader As System.Windows.Forms.Label
    Friend WithEvents lblEntryNo As System.Windows.Forms.Label
    Friend WithEvents lblDiscount As System.Windows.Forms.Label
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents lblCredit As System.Windows.Forms.Label
    Friend WithEvents lblDebit As System.Windows.Forms.Label
    Friend WithEvents lblMode As System.Windows.Forms.Label
    Friend WithEvents lblAccountName As System.Windows.Forms.Label
    Friend WithEvents txtBankCharges As System.Windows.Forms.TextBox
    Friend WithEvents lblBankCharges As System.Windows.Forms.Label
    Friend WithEvents lblChqDate As System.Windows.Forms.Label
    Friend WithEvents lblChqNo As System.Windows.Forms.Label
    Friend WithEvents lblBankName As System.Windows.Forms.Label
    Friend WithEvents lblAdjustInBank As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents txtMsg As System.Windows.Forms.TextBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents lblInWords As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents cboCategory As System.Windows.Forms.ComboBox
    Friend WithEvents lblSearch As System.Windows.Forms.Label
    Friend WithEvents chkChequeReturn As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents PicVideoHelpline As System.Windows.Forms.PictureBox
    Friend WithEvents PicHelpline As System.Windows.Forms.PictureBox
    Friend WithEvents PicRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents PicControlRoom As System.Windows.Forms.PictureBox
    Friend WithEvents lblAdjustInvNo As System.Windows.Forms.Label
    Friend WithEvents cboAdjustInvNo As System.Windows.Forms.ComboBox
    Friend WithEvents lblAmount As System.Windows.Forms.Label
    Friend WithEvents lblDated As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtGST As System.Windows.Forms.TextBox
    Friend WithEvents lblInterest As System.Windows.Forms.Label
    Friend WithEvents txtInterest As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtGSTOn As System.Windows.Forms.TextBox
    Friend WithEvents cboAdjustInBank As System.Windows.Forms.ComboBox
    Friend WithEvents cmdAdjust As System.Windows.Forms.Button
    Friend WithEvents PanelAdjustment As System.Windows.Forms.Panel
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents txtBalance As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents txtPaidAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtBillAmount As System.Windows.Forms.TextBox
    Friend WithEvents txtBillDate As System.Windows.Forms.TextBox
    Friend WithEvents cboInvNo As System.Windows.Forms.ComboBox
    Friend WithEvents cboCompany As System.Windows.Forms.ComboBox
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents cmdAdd As System.Windows.Forms.Button
    Friend WithEvents gridAdjustment As System.Windows.Forms.DataGrid
    Friend WithEvents cmdCloseAdjust As System.Windows.Forms.Button
    Friend WithEvents cmdDeleteAdjust As System.Windows.Forms.Button
    Friend WithEvents cmdEdit As System.Windows.Forms.Button
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents cmdExcel As System.Windows.Forms.Button
    Friend WithEvents txtSearch As System.Windows.Forms.TextBox

    Dim flagInsert As Boolean = False
    Dim flagUpdate As Boolean = False
    Dim nonNumberEntered As Boolean = False
    Dim DuplicateValue As String
    Dim AcGroup As String
    Dim BankGroup As String
    Dim AcNo As String
    Dim AdjBankNo As String
    Dim Remarks2, CrDays, CrProduct, DrDays, DrProduct As String
    Dim BankName, ChqNo, ChqDate, BankCharges, Disc, DuesAdjust As String
    Dim GSTIN, State, StateCode, DealerType As String
    Dim IGST, IGSTAmt, CGST, CGSTAmt, SGST, SGSTAmt, Total As String
End Class
