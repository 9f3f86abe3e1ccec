' Loads and saves the settings held in tblCreditNoteControl through a form made of check boxes,
' text boxes and labels. On load, three helper calls each receive a query selecting the table's
' rows for one Desc value: Show, Stop or Text. On save, three matching save calls run in that same
' order and the form then closes and disposes itself. The form keeps no fields beyond its
' controls, so any data passed between loading and saving lives in those controls.
Partial Public Class frmCreditNoteControl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The controls are declared WithEvents so that handler methods can attach to their events
    ''' through Handles clauses, and Friend so that other code in the same assembly can reach them.
    ''' </summary>
    Friend WithEvents txtA5 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkMRP As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Many settings come as a trio sharing one suffix: a chkX box, a chkStopX box and a txtX text
    ''' box. Examples are C1 through C5, Bonus, CB, VAT and Godown. chkMRP has no Stop box or text
    ''' box, so code that loops over the trios cannot assume every suffix has all three.
    ''' </summary>
    Friend WithEvents chkC1 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopC4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkC4 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopC3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkC3 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopC2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkC2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopC1 As System.Windows.Forms.CheckBox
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
    Friend WithEvents chkStopRemarks As System.Windows.Forms.CheckBox
    Friend WithEvents chkRemarks As System.Windows.Forms.CheckBox
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents chkStepDisc As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopStepDisc As System.Windows.Forms.CheckBox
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
    Friend WithEvents chkComposition As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopComposition As System.Windows.Forms.CheckBox
    Friend WithEvents txtComposition As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label

    ''' <summary>
    ''' All three queries are identical except for the Desc literal. Each one therefore reads a
    ''' separate group of rows, and the three groups are loaded one after another in the order Show,
    ''' Stop, Text. The SQL is a fixed literal with nothing concatenated into it, so no user input
    ''' reaches the query text.
    ''' </summary>
    Private Sub frmCreditNoteControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadShow("Select * from tblCreditNoteControl where Desc='Show'")
        LoadStop("Select * from tblCreditNoteControl where Desc='Stop'")
        LoadText("Select * from tblCreditNoteControl where Desc='Text'")
    End Sub

    ''' <summary>
    ''' The save steps run in the same Show, Stop, Text order as loading. If any save call throws,
    ''' the calls after it and the close are skipped, leaving the form open with its edits intact.
    ''' Dispose follows Close because a form shown with ShowDialog is only hidden by Close, so the
    ''' explicit Dispose releases its controls in that case as well.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        SaveShow()
        SaveStop()
        SaveText()
        Me.Close()
        Me.Dispose()
    End Sub

End Class
