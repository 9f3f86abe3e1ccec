' Settings form that controls which fields the purchase entry screen shows, stops on and
' pre-fills, kept as three rows of tblPurchaseControl told apart by their Desc value ('Show',
' 'Stop' and 'Text'). On load, each row is read through its own loader, which receives a query
' that selects that row. On save, the rows are written back in the order Show, Stop, Text, and the
' form is then closed and disposed. SaveShow builds one UPDATE statement from the checkbox states
' and runs it through getSQLResult1. The chkS*, chkStopS* and txtS* controls come in parallel
' groups of the same suffix for rate, discount, tax, bonus and batch settings.
Partial Public Class frmPurchaseControl
    Inherits System.Windows.Forms.Form

    Friend WithEvents chkLRNo As System.Windows.Forms.CheckBox
    Friend WithEvents txtCases As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents txtLRNo As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents txtLRDate As System.Windows.Forms.TextBox
    Friend WithEvents chkStopSBonus As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Read by SaveShow into the SBonus column of the Show row, so its state persists only when
    ''' Save is clicked.
    ''' </summary>
    Friend WithEvents chkSBonus As System.Windows.Forms.CheckBox
    Friend WithEvents txtSBonus As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents chkSBatchInInv As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopSBatchInInv As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopSSurcharge As System.Windows.Forms.CheckBox
    Friend WithEvents chkSSurcharge As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopSExice As System.Windows.Forms.CheckBox
    Friend WithEvents chkSExice As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopSCST As System.Windows.Forms.CheckBox
    Friend WithEvents chkSCST As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopSDisc As System.Windows.Forms.CheckBox
    Friend WithEvents chkSDisc As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopSRateC As System.Windows.Forms.CheckBox
    Friend WithEvents chkSRateC As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopSRateB As System.Windows.Forms.CheckBox
    Friend WithEvents chkSRateB As System.Windows.Forms.CheckBox
    Friend WithEvents chkStopSRateA As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Written to the SSRateA column rather than SRateA, so the column name and the control suffix
    ''' differ; chkSRateB and chkSRateC follow the same SSRate pattern.
    ''' </summary>
    Friend WithEvents chkSRateA As System.Windows.Forms.CheckBox
    Friend WithEvents txtSSurcharge As System.Windows.Forms.TextBox
    Friend WithEvents txtSCST As System.Windows.Forms.TextBox
    Friend WithEvents txtSRateC As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents txtSExice As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents txtSBatchInInv As System.Windows.Forms.TextBox
    Friend WithEvents txtSRateA As System.Windows.Forms.TextBox
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtSRateB As System.Windows.Forms.TextBox
    Friend WithEvents txtSDisc As System.Windows.Forms.TextBox
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents chkStopCess As System.Windows.Forms.CheckBox
    ''' <summary>
    ''' Saved into the plain Cess column of the Show row, while chkStopCess and txtCess belong to
    ''' the Stop and Text groups.
    ''' </summary>
    Friend WithEvents chkShowCess As System.Windows.Forms.CheckBox
    Friend WithEvents txtCess As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label

    Private Sub frmPurchaseControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each loader gets a query limited to one Desc value, so each fills only its own group of
        ' controls. If a row is missing, nothing is selected for that group.
        LoadShow("Select * from tblPurchaseControl where Desc='Show'")
        LoadStop("Select * from tblPurchaseControl where Desc='Stop'")
        LoadText("Select * from tblPurchaseControl where Desc='Text'")
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Saving happens in three separate statements, one per Desc row. Close and Dispose are
        ' reached only after all three calls return.
        SaveShow()
        SaveStop()
        SaveText()
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub SaveShow()
        ' Each Boolean Checked value is concatenated as the text True or False. For example, a
        ' ticked chkLRNo becomes LRNo='True', and an unticked chkCB becomes CB='False'. Some
        ' columns differ from their control names: chkSize maps to Size1, chkExp to Expiry, and
        ' chkShowCess to Cess. The WHERE clause limits the update to the Show row.
        strQuery = "Update tblPurchaseControl set AccountName='" & chkAccountName.Checked & "',Mode='" & chkMode.Checked & "',SalesMan='" & chkSalesMan.Checked & "',CurrentBalance='" & chkCurrentBalance.Checked & "',Transport='" & chkTransport.Checked & "',LRNo='" & chkLRNo.Checked & "',LRDate='" & chkLRDate.Checked & "',Cases='" & chkCases.Checked & "',A1='" & chkA1.Checked & "',A2='" & chkA2.Checked & "',A3='" & chkA3.Checked & "',A4='" & chkA4.Checked & "',A5='" & chkA5.Checked & "',Company='" & chkCompany.Checked & "',Code='" & chkCode.Checked & "',ProductName='" & chkProductName.Checked & "',MRP='" & chkMRP.Checked & "',Rate='" & chkRate.Checked & "',Qty='" & chkQty.Checked & "',Free='" & chkFree.Checked & "',Disc='" & chkDisc.Checked & "',SchemeDisc='" & chkSchemeDisc.Checked & "',Size1='" & chkSize.Checked & "',CB='" & chkCB.Checked & "',Bonus='" & chkBonus.Checked & "',CurrentQty='" & chkCurrentQty.Checked & "',C1='" & chkC1.Checked & "',C2='" & chkC2.Checked & "',C3='" & chkC3.Checked & "',C4='" & chkC4.Checked & "',C5='" & chkC5.Checked & "',BatchNo1='" & chkBatchNo1.Checked & "',BatchNo2='" & chkBatchNo2.Checked & "',Expiry='" & chkExp.Checked & "',VAT='" & chkVAT.Checked & "',Godown='" & chkGodown.Checked & "',CST='" & chkCST.Checked & "',Exice='" & chkExice.Checked & "',Surcharge='" & chkSurcharge.Checked & "',Cess='" & chkShowCess.Checked & "',Remarks='" & chkRemarks.Checked & "',StepDisc='" & chkStepDisc.Checked & "',SSRateA='" & chkSRateA.Checked & "',SSRateB='" & chkSRateB.Checked & "',SSRateC='" & chkSRateC.Checked & "',SDisc='" & chkSDisc.Checked & "',SCST='" & chkSCST.Checked & "',SExice='" & chkSExice.Checked & "',SSurcharge='" & chkSSurcharge.Checked & "',SBonus='" & chkSBonus.Checked & "',SBatchInInv='" & chkSBatchInInv.Checked & "' where Desc='Show' "
        ' The statement is handed to the shared query helper in the strQuery field, with False as
        ' the helper's second argument.
        getSQLResult1(strQuery, False)
    End Sub

End Class
