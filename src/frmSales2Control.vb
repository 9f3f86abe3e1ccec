' Sets up a settings form whose controls mostly come in named groups: a check box, a matching
' chkStop check box and, for most items, a text box. On load it runs three fixed queries against
' tblSales2Control, picking rows whose Desc column is 'Show', 'Stop' or 'Text', and hands them to
' LoadShow, LoadStop and LoadText in that order. Saving calls SaveShow, SaveStop and SaveText in
' the same order, then closes and disposes the form. Option Strict Off lets code in this class use
' late binding and implicit narrowing conversions without explicit casts.
Option Strict Off
Option Explicit On
Partial Public Class frmSales2Control
	Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Friend WithEvents lets methods attach to these controls through Handles clauses. txtA5 and
    ''' CheckBox39 sit outside the check, stop and text naming pattern that most of the other
    ''' controls follow.
    ''' </summary>
    Friend WithEvents txtA5 As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents chkMRP As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' chkC1 to chkC5 each have a chkStop partner and a txt box of the same suffix. chkMRP, by
    ''' contrast, has neither a stop box nor a text box declared here.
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
	''' Runs once, when the form is first loaded and before it is shown, so every control has its
	''' stored state before the user can interact with it.
	''' </summary>
	Private Sub frmSales2Control_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
		' The Desc values are literals, so these queries never vary at run time. Rows carrying any
		' other Desc value are not read by this handler.
		Call LoadShow("Select * from tblSales2Control where Desc='Show'")
		Call LoadStop("Select * from tblSales2Control where Desc='Stop'")
        Call LoadText("Select * from tblSales2Control where Desc='Text'")
    End Sub
    ''' <summary>
    ''' Mirrors the load sequence, so the Show, Stop and Text groups are written back in the same
    ''' order they were read.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        ' Nothing here catches errors. If any save call throws, the remaining saves, Close and
        ' Dispose are all skipped, and the form stays open.
        Call SaveShow()
        Call SaveStop()
        Call SaveText()
        ' Close does not leave the method, so Dispose still runs afterwards. For a form opened
        ' with ShowDialog, Close only hides it, and the explicit Dispose is what releases its
        ' controls. For a modeless form, Close has already disposed it, and the second call has no
        ' further effect.
        Me.Close()
        Me.Dispose()
	End Sub
End Class
