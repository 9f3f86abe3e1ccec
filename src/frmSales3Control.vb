' Edits settings kept in the table tblSales3Control through a grid of checkboxes and text boxes.
' On load, three helpers each get a query that selects the rows whose Desc column is 'Show',
' 'Stop' or 'Text'. On save, three matching helpers run in that same Show, Stop, Text order, and
' then the form closes. The controls are the only state the two paths share. Most settings appear
' as a chk box, a chkStop box and often a txt box with one common suffix, such as chkVAT,
' chkStopVAT and txtVAT.
Imports System.Data.OleDb

Partial Public Class frmSales3Control
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' WithEvents lets methods of this class handle these controls' events through Handles clauses.
    ''' txtA5 has no chk or chkStop field with a matching suffix.
    ''' </summary>
    Friend WithEvents txtA5 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    ''' <summary>
    ''' chkMRP has no chkStop partner or text box. By contrast, each of C1 through C5 has a chk box,
    ''' a chkStop box and a txt box.
    ''' </summary>
    Friend WithEvents chkMRP As System.Windows.Forms.CheckBox
    Friend WithEvents chkC1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopC4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkC4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopC3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkC3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopC2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkC2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopC1 As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' CurrentQty, Bonus and CB each follow the full three-control grouping of chk, chkStop and
    ''' txt.
    ''' </summary>
    Friend WithEvents chkCurrentQty As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopCurrentQty As System.Windows.Forms.CheckBox
    Friend WithEvents chkBonus As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopBonus As System.Windows.Forms.CheckBox
    Friend WithEvents chkCB As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopCB As System.Windows.Forms.CheckBox
    Friend WithEvents txtC3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrentQty As System.Windows.Forms.TextBox
    Friend WithEvents txtBonus As System.Windows.Forms.TextBox
    Friend WithEvents txtCB As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtC4 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents txtC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtC1 As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Remarks has a chk, a chkStop and a txt control, like the C1 to C5 groups.
    ''' </summary>
    Friend WithEvents chkStopRemarks As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemarks As System.Windows.Forms.CheckBox
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    ''' <summary>
    ''' StepDisc, Surcharge, Exice, CST, VAT, Godown, Exp, BatchNo1 and BatchNo2 each have a chk and
    ''' a chkStop box, and each has a txt box declared further down.
    ''' </summary>
    Friend WithEvents chkStepDisc As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopStepDisc As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' CheckBox39 keeps a designer default name and has no chkStop or txt partner. Any code that
    ''' walks the groups by suffix will not reach it.
    ''' </summary>
    Friend WithEvents CheckBox39 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopSurcharge As System.Windows.Forms.CheckBox
    Friend WithEvents chkSurcharge As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopExice As System.Windows.Forms.CheckBox
    Friend WithEvents chkExice As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopCST As System.Windows.Forms.CheckBox
    Friend WithEvents chkCST As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopGodown As System.Windows.Forms.CheckBox
    Friend WithEvents chkGodown As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopVAT As System.Windows.Forms.CheckBox
    Friend WithEvents chkVAT As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopExp As System.Windows.Forms.CheckBox
    Friend WithEvents chkExp As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopBatchNo2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBatchNo2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopBatchNo1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkBatchNo1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopC5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkC5 As System.Windows.Forms.CheckBox
    Friend WithEvents txtSurcharge As System.Windows.Forms.TextBox
    Friend WithEvents txtCST As System.Windows.Forms.TextBox
    Friend WithEvents txtVAT As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtExice As System.Windows.Forms.TextBox
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents txtStepDisc As System.Windows.Forms.TextBox
    Friend WithEvents txtBatchNo2 As System.Windows.Forms.TextBox
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents txtExp As System.Windows.Forms.TextBox
    Friend WithEvents txtGodown As System.Windows.Forms.TextBox
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents txtC5 As System.Windows.Forms.TextBox
    Friend WithEvents Label56 As System.Windows.Forms.Label
    Friend WithEvents txtBatchNo1 As System.Windows.Forms.TextBox
    Friend WithEvents lblPage As System.Windows.Forms.Label
    ''' <summary>
    ''' Composition is the last full group, with a chk box, a chkStop box and a txt box.
    ''' </summary>
    Friend WithEvents chkComposition As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopComposition As System.Windows.Forms.CheckBox
    Friend WithEvents txtComposition As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label

    ''' <summary>
    ''' The three queries differ only in the Desc literal, so each loader receives just one category
    ''' of rows. If the table has no row for a category, that loader gets an empty result set.
    ''' </summary>
    Private Sub frmSales3Control_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadShow("Select * from tblSales3Control where Desc='Show'")
        LoadStop("Select * from tblSales3Control where Desc='Stop'")
        LoadText("Select * from tblSales3Control where Desc='Text'")
    End Sub

    ''' <summary>
    ''' The three save calls run before Close and Dispose, while the form's controls still exist to
    ''' be read. Dispose also frees the form when it was shown modally, because Close alone does not
    ''' dispose a modal form.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        SaveShow()
        SaveStop()
        SaveText()
        Me.Close()
        Me.Dispose()
    End Sub

End Class
