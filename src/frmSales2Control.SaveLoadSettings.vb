' Stores this form's per-field settings in three rows of tblSales2Control, told apart by the Desc
' values 'Show', 'Stop' and 'Text', and reads them back into matching controls. The rows share one
' column layout. The chk* boxes feed the Show row, the chkStop* boxes feed the Stop row, and the
' txt* boxes feed the Text row. Each Save routine builds an UPDATE in the form-level strQuery and
' passes it to getSQLResult1. Each Load routine runs a query supplied by its caller over conSoft1
' and copies the first returned row into the same controls. Two small handlers close the form and
' switch between two pages of controls.
Partial Public Class frmSales2Control
    Inherits System.Windows.Forms.Form

#Region "Local Function Save"
    ''' <summary>
    ''' Joining a Boolean to a string with &amp; gives "True" or "False", so the Show row holds text
    ''' that LoadShow turns back into Booleans with CBool. The UPDATE only touches rows where
    ''' Desc='Show'. If no such row exists, zero rows change and nothing is added.
    ''' </summary>
    Private Sub SaveShow()
        ' Columns Size1 and Expiry are fed by chkSize and chkExp. Each column-to-control pair here
        ' must match the one in LoadShow, or a setting comes back in a different box after reload.
        strQuery = "Update tblSales2Control set AccountName='" & chkAccountName.Checked & "',Mode='" & chkMode.Checked & "',SalesMan='" & chkSalesMan.Checked & "',CurrentBalance='" & chkCurrentBalance.Checked & "',Transport='" & chkTransport.Checked & "',A1='" & chkA1.Checked & "',A2='" & chkA2.Checked & "',A3='" & chkA3.Checked & "',A4='" & chkA4.Checked & "',A5='" & chkA5.Checked & "',Company='" & chkCompany.Checked & "',Composition='" & chkComposition.Checked & "',Code='" & chkCode.Checked & "',ProductName='" & chkProductName.Checked & "',MRP='" & chkMRP.Checked & "',Rate='" & chkRate.Checked & "',Qty='" & chkQty.Checked & "',Free='" & chkFree.Checked & "',Disc='" & chkDisc.Checked & "',SchemeDisc='" & chkSchemeDisc.Checked & "',Size1='" & chkSize.Checked & "',CB='" & chkCB.Checked & "',Bonus='" & chkBonus.Checked & "',CurrentQty='" & chkCurrentQty.Checked & "',C1='" & chkC1.Checked & "',C2='" & chkC2.Checked & "',C3='" & chkC3.Checked & "',C4='" & chkC4.Checked & "',C5='" & chkC5.Checked & "',BatchNo1='" & chkBatchNo1.Checked & "',BatchNo2='" & chkBatchNo2.Checked & "',Expiry='" & chkExp.Checked & "',VAT='" & chkVAT.Checked & "',Godown='" & chkGodown.Checked & "',CST='" & chkCST.Checked & "',Exice='" & chkExice.Checked & "',Surcharge='" & chkSurcharge.Checked & "',Remarks='" & chkRemarks.Checked & "',StepDisc='" & chkStepDisc.Checked & "' where Desc='Show' "
        getSQLResult1(strQuery, False)
    End Sub
    ''' <summary>
    ''' Writes the same column list as SaveShow, but takes the values from the chkStop* boxes and
    ''' targets only the row where Desc='Stop'.
    ''' </summary>
    Private Sub SaveStop()
        ' Keep this pairing in step with LoadStop, including Size1 to chkStopSize and Expiry to
        ' chkStopExp.
        strQuery = "Update tblSales2Control set AccountName='" & chkStopAccountName.Checked & "',Mode='" & chkStopMode.Checked & "',SalesMan='" & chkStopSalesMan.Checked & "',CurrentBalance='" & chkStopCurrentBalance.Checked & "',Transport='" & chkStopTransport.Checked & "',A1='" & chkStopA1.Checked & "',A2='" & chkStopA2.Checked & "',A3='" & chkStopA3.Checked & "',A4='" & chkStopA4.Checked & "',A5='" & chkStopA5.Checked & "',Company='" & chkStopCompany.Checked & "',Composition='" & chkStopComposition.Checked & "',Code='" & chkStopCode.Checked & "',ProductName='" & chkStopProductName.Checked & "',MRP='" & chkStopMRP.Checked & "',Rate='" & chkStopRate.Checked & "',Qty='" & chkStopQty.Checked & "',Free='" & chkStopFree.Checked & "',Disc='" & chkStopDisc.Checked & "',SchemeDisc='" & chkStopSchemeDisc.Checked & "',Size1='" & chkStopSize.Checked & "',CB='" & chkStopCB.Checked & "',Bonus='" & chkStopBonus.Checked & "',CurrentQty='" & chkStopCurrentQty.Checked & "',C1='" & chkStopC1.Checked & "',C2='" & chkStopC2.Checked & "',C3='" & chkStopC3.Checked & "',C4='" & chkStopC4.Checked & "',C5='" & chkStopC5.Checked & "',BatchNo1='" & chkStopBatchNo1.Checked & "',BatchNo2='" & chkStopBatchNo2.Checked & "',Expiry='" & chkStopExp.Checked & "',VAT='" & chkStopVAT.Checked & "',Godown='" & chkStopGodown.Checked & "',CST='" & chkStopCST.Checked & "',Exice='" & chkStopExice.Checked & "',Surcharge='" & chkStopSurcharge.Checked & "',Remarks='" & chkStopRemarks.Checked & "',StepDisc='" & chkStopStepDisc.Checked & "' where Desc='Stop' "
        getSQLResult1(strQuery, False)
    End Sub
    ''' <summary>
    ''' Writes free text from the txt* boxes into the row where Desc='Text'. Each value passes
    ''' through SqlText, so an apostrophe typed by the user does not end the SQL literal early.
    ''' </summary>
    Private Sub SaveText()
        ' Column order here need not match the table, but every column named must exist, and each
        ' pairing must match LoadText.
        strQuery = "Update tblSales2Control set AccountName='" & SqlText(txtAccountName.Text) & "',Mode='" & SqlText(txtMode.Text) & "',SalesMan='" & SqlText(txtSalesMan.Text) & "',CurrentBalance='" & SqlText(txtCurrentBalance.Text) & "',Transport='" & SqlText(txtTransport.Text) & "',A1='" & SqlText(txtA1.Text) & "',A2='" & SqlText(txtA2.Text) & "',A3='" & SqlText(txtA3.Text) & "',A4='" & SqlText(txtA4.Text) & "',A5='" & SqlText(txtA5.Text) & "',Company='" & SqlText(txtCompany.Text) & "',Composition='" & SqlText(txtComposition.Text) & "',Code='" & SqlText(txtCode.Text) & "',ProductName='" & SqlText(txtProductName.Text) & "',MRP='" & SqlText(txtMRP.Text) & "',Rate='" & SqlText(txtRate.Text) & "',Qty='" & SqlText(txtQty.Text) & "',Free='" & SqlText(txtFree.Text) & "',Disc='" & SqlText(txtDisc.Text) & "',SchemeDisc='" & SqlText(txtSchemeDisc.Text) & "',Size1='" & SqlText(txtSize.Text) & "',CB='" & SqlText(txtCB.Text) & "',Bonus='" & SqlText(txtBonus.Text) & "',CurrentQty='" & SqlText(txtCurrentQty.Text) & "',C1='" & SqlText(txtC1.Text) & "',C2='" & SqlText(txtC2.Text) & "',C3='" & SqlText(txtC3.Text) & "',C4='" & SqlText(txtC4.Text) & "'   ,C5='" & SqlText(txtC5.Text) & "',BatchNo1='" & SqlText(txtBatchNo1.Text) & "',BatchNo2='" & SqlText(txtBatchNo2.Text) & "',Expiry='" & SqlText(txtExp.Text) & "',VAT='" & SqlText(txtVAT.Text) & "',Godown='" & SqlText(txtGodown.Text) & "',CST='" & SqlText(txtCST.Text) & "',Exice='" & SqlText(txtExice.Text) & "',Surcharge='" & SqlText(txtSurcharge.Text) & "',Remarks='" & SqlText(txtRemarks.Text) & "',StepDisc='" & SqlText(txtStepDisc.Text) & "' where Desc='Text' "
        getSQLResult1(strQuery, False)
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the value fits inside a quoted SQL literal. For example, it's
    ''' becomes it''s, which the database stores as it's. Other characters pass through unchanged.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
#End Region

#Region "Local Function Load"
    ''' <summary>
    ''' Runs strsql exactly as given and fills the Show check boxes from the first row only. Any
    ''' further rows are ignored. An empty result leaves every box as it was.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim cmdSQL As OleDb.OleDbDataAdapter
            Dim dataSet As New DataSet
            Dim drowItem As DataRow
            dataSet.Clear()
            ' The adapter opens and closes conSoft1 itself during Fill when the connection is
            ' closed, and leaves it open if it already was.
            cmdSQL = New OleDb.OleDbDataAdapter(strsql, conSoft1)
            ' Fill creates a DataTable named tblSales2Control inside the DataSet. The Tables
            ' lookups below rely on that same name.
            cmdSQL.Fill(dataSet, "tblSales2Control")
            If dataSet.Tables("tblSales2Control").Rows.Count > 0 Then
                drowItem = dataSet.Tables("tblSales2Control").Rows(0)
                ' CBool reads the "True"/"False" text written by SaveShow. A null column turns
                ' into an empty string through ToString, and CBool then throws. Control jumps to
                ' the Catch, so the boxes above the failing column keep their new values and the
                ' boxes below keep their old ones.
                chkAccountName.Checked = CBool(drowItem("AccountName").ToString)
                chkMode.Checked = CBool(drowItem("Mode").ToString)
                chkSalesMan.Checked = CBool(drowItem("SalesMan").ToString)
                chkCurrentBalance.Checked = CBool(drowItem("CurrentBalance").ToString)
                chkTransport.Checked = CBool(drowItem("Transport").ToString)
                chkA1.Checked = CBool(drowItem("A1").ToString)
                chkA2.Checked = CBool(drowItem("A2").ToString)
                chkA3.Checked = CBool(drowItem("A3").ToString)
                chkA4.Checked = CBool(drowItem("A4").ToString)
                chkA5.Checked = CBool(drowItem("A5").ToString)
                chkCompany.Checked = CBool(drowItem("Company").ToString)
                chkComposition.Checked = CBool(drowItem("Composition").ToString)
                chkCode.Checked = CBool(drowItem("Code").ToString)
                chkProductName.Checked = CBool(drowItem("ProductName").ToString)
                chkMRP.Checked = CBool(drowItem("MRP").ToString)
                chkRate.Checked = CBool(drowItem("Rate").ToString)
                chkQty.Checked = CBool(drowItem("Qty").ToString)
                chkFree.Checked = CBool(drowItem("Free").ToString)
                chkDisc.Checked = CBool(drowItem("Disc").ToString)
                chkSchemeDisc.Checked = CBool(drowItem("SchemeDisc").ToString)
                ' The table column is Size1 while the control is chkSize; the names differ, but
                ' this is the same pair SaveShow writes.
                chkSize.Checked = CBool(drowItem("Size1").ToString)
                chkCB.Checked = CBool(drowItem("CB").ToString)
                chkBonus.Checked = CBool(drowItem("Bonus").ToString)
                chkCurrentQty.Checked = CBool(drowItem("CurrentQty").ToString)
                chkC1.Checked = CBool(drowItem("C1").ToString)
                chkC2.Checked = CBool(drowItem("C2").ToString)
                chkC3.Checked = CBool(drowItem("C3").ToString)
                chkC4.Checked = CBool(drowItem("C4").ToString)
                chkC5.Checked = CBool(drowItem("C5").ToString)
                chkBatchNo1.Checked = CBool(drowItem("BatchNo1").ToString)
                chkBatchNo2.Checked = CBool(drowItem("BatchNo2").ToString)
                chkExp.Checked = CBool(drowItem("Expiry").ToString)
                chkVAT.Checked = CBool(drowItem("VAT").ToString)
                chkGodown.Checked = CBool(drowItem("Godown").ToString)
                chkCST.Checked = CBool(drowItem("CST").ToString)
                chkExice.Checked = CBool(drowItem("Exice").ToString)
                chkSurcharge.Checked = CBool(drowItem("Surcharge").ToString)
                chkRemarks.Checked = CBool(drowItem("Remarks").ToString)
                chkStepDisc.Checked = CBool(drowItem("StepDisc").ToString)
                cmdSQL.Dispose()
                dataSet.Dispose()
            End If
        Catch ex As Exception
            ' Err.Description carries the same message as ex. After the message box, the method
            ' returns normally, so the caller goes on with partly loaded controls.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors LoadShow, but fills the chkStop* boxes from the first returned row. It has the same
    ''' rule for empty results and the same behaviour when a null or non-Boolean value throws
    ''' partway through.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim cmdSQL As OleDb.OleDbDataAdapter
            Dim dataSet As New DataSet
            Dim drowItem As DataRow
            dataSet.Clear()
            cmdSQL = New OleDb.OleDbDataAdapter(strsql, conSoft1)
            cmdSQL.Fill(dataSet, "tblSales2Control")
            ' With no rows, no box changes and no exception is raised.
            If dataSet.Tables("tblSales2Control").Rows.Count > 0 Then
                drowItem = dataSet.Tables("tblSales2Control").Rows(0)
                ' Each value must be text CBool accepts, such as "True" or "False" as SaveStop
                ' writes. Otherwise the rest of the assignments are skipped.
                chkStopAccountName.Checked = CBool(drowItem("AccountName").ToString)
                chkStopMode.Checked = CBool(drowItem("Mode").ToString)
                chkStopSalesMan.Checked = CBool(drowItem("SalesMan").ToString)
                chkStopCurrentBalance.Checked = CBool(drowItem("CurrentBalance").ToString)
                chkStopTransport.Checked = CBool(drowItem("Transport").ToString)
                chkStopA1.Checked = CBool(drowItem("A1").ToString)
                chkStopA2.Checked = CBool(drowItem("A2").ToString)
                chkStopA3.Checked = CBool(drowItem("A3").ToString)
                chkStopA4.Checked = CBool(drowItem("A4").ToString)
                chkStopA5.Checked = CBool(drowItem("A5").ToString)
                chkStopCompany.Checked = CBool(drowItem("Company").ToString)
                chkStopComposition.Checked = CBool(drowItem("Composition").ToString)
                chkStopCode.Checked = CBool(drowItem("Code").ToString)
                chkStopProductName.Checked = CBool(drowItem("ProductName").ToString)
                chkStopMRP.Checked = CBool(drowItem("MRP").ToString)
                chkStopRate.Checked = CBool(drowItem("Rate").ToString)
                chkStopQty.Checked = CBool(drowItem("Qty").ToString)
                chkStopFree.Checked = CBool(drowItem("Free").ToString)
                chkStopDisc.Checked = CBool(drowItem("Disc").ToString)
                chkStopSchemeDisc.Checked = CBool(drowItem("SchemeDisc").ToString)
                chkStopSize.Checked = CBool(drowItem("Size1").ToString)
                chkStopCB.Checked = CBool(drowItem("CB").ToString)
                chkStopBonus.Checked = CBool(drowItem("Bonus").ToString)
                chkStopCurrentQty.Checked = CBool(drowItem("CurrentQty").ToString)
                chkStopC1.Checked = CBool(drowItem("C1").ToString)
                chkStopC2.Checked = CBool(drowItem("C2").ToString)
                chkStopC3.Checked = CBool(drowItem("C3").ToString)
                chkStopC4.Checked = CBool(drowItem("C4").ToString)
                chkStopC5.Checked = CBool(drowItem("C5").ToString)
                chkStopBatchNo1.Checked = CBool(drowItem("BatchNo1").ToString)
                chkStopBatchNo2.Checked = CBool(drowItem("BatchNo2").ToString)
                chkStopExp.Checked = CBool(drowItem("Expiry").ToString)
                chkStopVAT.Checked = CBool(drowItem("VAT").ToString)
                chkStopGodown.Checked = CBool(drowItem("Godown").ToString)
                chkStopCST.Checked = CBool(drowItem("CST").ToString)
                chkStopExice.Checked = CBool(drowItem("Exice").ToString)
                chkStopSurcharge.Checked = CBool(drowItem("Surcharge").ToString)
                chkStopRemarks.Checked = CBool(drowItem("Remarks").ToString)
                chkStopStepDisc.Checked = CBool(drowItem("StepDisc").ToString)
                cmdSQL.Dispose()
                dataSet.Dispose()
            End If
        Catch ex As Exception
            ' Errors are shown, not rethrown, so the caller cannot tell a failed load from a
            ' successful one.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first returned row into the txt* boxes with no conversion. A null column becomes
    ''' an empty string through ToString, so a missing value does not throw here the way it does in
    ''' the two check-box loaders.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim cmdSQL As OleDb.OleDbDataAdapter
            Dim dataSet As New DataSet
            Dim drowItem As DataRow
            dataSet.Clear()
            cmdSQL = New OleDb.OleDbDataAdapter(strsql, conSoft1)
            ' As in the other loaders, the table name given to Fill must match the name used in
            ' the Tables lookups below.
            cmdSQL.Fill(dataSet, "tblSales2Control")
            If dataSet.Tables("tblSales2Control").Rows.Count > 0 Then
                drowItem = dataSet.Tables("tblSales2Control").Rows(0)
                txtAccountName.Text = drowItem("AccountName").ToString
                txtMode.Text = drowItem("Mode").ToString
                txtSalesMan.Text = drowItem("SalesMan").ToString
                txtCurrentBalance.Text = drowItem("CurrentBalance").ToString
                txtTransport.Text = drowItem("Transport").ToString
                txtA1.Text = drowItem("A1").ToString
                txtA2.Text = drowItem("A2").ToString
                txtA3.Text = drowItem("A3").ToString
                txtA4.Text = drowItem("A4").ToString
                txtA5.Text = drowItem("A5").ToString
                txtCompany.Text = drowItem("Company").ToString
                txtComposition.Text = drowItem("Composition").ToString
                txtCode.Text = drowItem("Code").ToString
                txtProductName.Text = drowItem("ProductName").ToString
                txtMRP.Text = drowItem("MRP").ToString
                txtRate.Text = drowItem("Rate").ToString
                txtQty.Text = drowItem("Qty").ToString
                txtFree.Text = drowItem("Free").ToString
                txtDisc.Text = drowItem("Disc").ToString
                txtSchemeDisc.Text = drowItem("SchemeDisc").ToString
                txtSize.Text = drowItem("Size1").ToString
                txtCB.Text = drowItem("CB").ToString
                txtBonus.Text = drowItem("Bonus").ToString
                txtCurrentQty.Text = drowItem("CurrentQty").ToString
                txtC1.Text = drowItem("C1").ToString
                txtC2.Text = drowItem("C2").ToString
                txtC3.Text = drowItem("C3").ToString
                txtC4.Text = drowItem("C4").ToString
                txtC5.Text = drowItem("C5").ToString
                txtBatchNo1.Text = drowItem("BatchNo1").ToString
                txtBatchNo2.Text = drowItem("BatchNo2").ToString
                ' The Expiry column fills txtExp, the same pairing SaveText writes back.
                txtExp.Text = drowItem("Expiry").ToString
                txtVAT.Text = drowItem("VAT").ToString
                txtGodown.Text = drowItem("Godown").ToString
                txtCST.Text = drowItem("CST").ToString
                txtExice.Text = drowItem("Exice").ToString
                txtSurcharge.Text = drowItem("Surcharge").ToString
                txtRemarks.Text = drowItem("Remarks").ToString
                txtStepDisc.Text = drowItem("StepDisc").ToString
                cmdSQL.Dispose()
                dataSet.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' ExitAlert is compared as text, so only the exact string "True" turns on the confirmation.
    ''' Any other value closes the form at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            ' The Answer test that follows reads a value that MsgExitWindow has to set first. If
            ' the reply is anything other than Yes, the form stays open.
            MsgExitWindow()
            If Answer = DialogResult.Yes Then
                ' Close runs the form's closing events. The Dispose that follows then releases the
                ' form's controls, so the same instance cannot be shown again.
                Me.Close()
                Me.Dispose()
            End If

        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Switches between two pages by toggling Panel2's visibility. When Panel2 is shown, the label
    ''' reads "Page No.1". When it is hidden, the label reads "Page No.2".
    ''' </summary>
    Private Sub lblPage_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPage.Click
        If Panel2.Visible = False Then
            Panel2.Visible = True
            lblPage.Text = "Page No.1"
        Else
            Panel2.Visible = False
            lblPage.Text = "Page No.2"
        End If
    End Sub

End Class
