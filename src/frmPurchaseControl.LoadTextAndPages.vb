' Shows one purchase-control record from the database in the form's text boxes, closes the form
' with an optional confirmation, and switches between two pages of fields. LoadText runs the SQL
' it is given against the shared connection conSoft1 and copies one column into each text box.
' cmdExit_Click reads the shared ExitAlert setting and the Answer result. lblPage_Click switches
' Panel2 on and off and changes the label to match.
Imports System.Data.OleDb
Partial Public Class frmPurchaseControl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the first row the query returns is used. If the query returns no rows, no text box is
    ''' changed, so the form keeps whatever it showed before.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim tdsa As OleDbDataAdapter
            Dim tdsr As DataRow
            Dim tds As DataSet = New DataSet()
            tds.Clear()
            tdsa = New OleDbDataAdapter(strsql, conSoft1)
            tdsa.Fill(tds, "tblPurchaseControl")
            ' The table name passed to Fill must match the one read here, or the lookup returns
            ' Nothing and the error falls to the Catch.
            If tds.Tables("tblPurchaseControl").Rows.Count > 0 Then
                tdsr = tds.Tables("tblPurchaseControl").Rows(0)
                txtAccountName.Text = tdsr("AccountName").ToString
                txtMode.Text = tdsr("Mode").ToString
                txtSalesMan.Text = tdsr("SalesMan").ToString
                txtCurrentBalance.Text = tdsr("CurrentBalance").ToString
                txtTransport.Text = tdsr("Transport").ToString
                txtLRNo.Text = tdsr("LRNo").ToString
                txtLRDate.Text = tdsr("LRDate").ToString
                txtCases.Text = tdsr("Cases").ToString
                txtA1.Text = tdsr("A1").ToString
                txtA2.Text = tdsr("A2").ToString
                txtA3.Text = tdsr("A3").ToString
                txtA4.Text = tdsr("A4").ToString
                txtA5.Text = tdsr("A5").ToString
                txtCompany.Text = tdsr("Company").ToString
                txtCode.Text = tdsr("Code").ToString
                txtProductName.Text = tdsr("ProductName").ToString
                txtMRP.Text = tdsr("MRP").ToString
                txtRate.Text = tdsr("Rate").ToString
                txtQty.Text = tdsr("Qty").ToString
                txtFree.Text = tdsr("Free").ToString
                txtDisc.Text = tdsr("Disc").ToString
                txtSchemeDisc.Text = tdsr("SchemeDisc").ToString
                ' Some box and column names differ: column Size1 fills txtSize and Expiry fills
                ' txtExp. The SSRate columns at the end fill the txtSRate boxes.
                txtSize.Text = tdsr("Size1").ToString
                txtCB.Text = tdsr("CB").ToString
                txtBonus.Text = tdsr("Bonus").ToString
                txtCurrentQty.Text = tdsr("CurrentQty").ToString
                txtC1.Text = tdsr("C1").ToString
                txtC2.Text = tdsr("C2").ToString
                txtC3.Text = tdsr("C3").ToString
                txtC4.Text = tdsr("C4").ToString
                txtC5.Text = tdsr("C5").ToString
                txtBatchNo1.Text = tdsr("BatchNo1").ToString
                txtBatchNo2.Text = tdsr("BatchNo2").ToString
                txtExp.Text = tdsr("Expiry").ToString
                txtVAT.Text = tdsr("VAT").ToString
                txtGodown.Text = tdsr("Godown").ToString
                txtCST.Text = tdsr("CST").ToString
                txtExice.Text = tdsr("Exice").ToString
                txtSurcharge.Text = tdsr("Surcharge").ToString
                txtCess.Text = tdsr("Cess").ToString
                txtRemarks.Text = tdsr("Remarks").ToString
                txtStepDisc.Text = tdsr("StepDisc").ToString
                txtSRateA.Text = tdsr("SSRateA").ToString
                txtSRateB.Text = tdsr("SSRateB").ToString
                txtSRateC.Text = tdsr("SSRateC").ToString
                txtSDisc.Text = tdsr("SDisc").ToString
                txtSCST.Text = tdsr("SCST").ToString
                txtSExice.Text = tdsr("SExice").ToString
                txtSSurcharge.Text = tdsr("SSurcharge").ToString
                txtSBonus.Text = tdsr("SBonus").ToString
                txtSBatchInInv.Text = tdsr("SBatchInInv").ToString
                tdsa.Dispose()
                tds.Dispose()
            End If
        Catch
            ' A failed query or a missing column name lands here. Boxes filled before the failing
            ' line keep their new values.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared with the text "True", not with a Boolean.
        If ExitAlert = "True" Then
            MsgExitWindow()
            ' The form closes only if Answer equals Yes after MsgExitWindow returns; any other
            ' value leaves the form open.
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub lblPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPage.Click
        ' When Panel2 is shown the label reads "Page No.1", and when it is hidden the label reads
        ' "Page No.2".
        If Panel2.Visible = False Then
            Panel2.Visible = True
            lblPage.Text = "Page No.1"
        Else
            Panel2.Visible = False
            lblPage.Text = "Page No.2"
        End If
    End Sub

    ''' <summary>
    ''' InitializeComponent creates the controls and wires the Handles events, so it must run before
    ''' any of the methods above can be used.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
