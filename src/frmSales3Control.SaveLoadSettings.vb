' Saves and restores the settings stored in tblSales3Control, whose rows are keyed by a Desc value
' ('Show', 'Stop' or 'Text') and share the same 39 columns. Each Save method builds one UPDATE
' from a group of form controls and passes it to getSQLResult1 through the form-level strQuery
' field. Each Load method runs a query supplied by its caller and copies the first returned row
' back onto the matching controls. The Show and Stop rows hold checkbox states as the words True
' and False, and the Text row holds free text. Adding a column means editing the same list in one
' Save and one Load for each group, with column and control pairs kept aligned.
Imports System.Data.OleDb

Partial Public Class frmSales3Control
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Doubles each single quote so that an apostrophe inside user text stays part of the quoted
    ''' literal and does not close it. For example, O'Neil becomes O''Neil, which the database reads
    ''' back as O'Neil. Only the text row goes through this, because Boolean values contain no
    ''' quotes.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub SaveShow()
        ' Concatenating a Boolean with a string yields "True" or "False", so each column receives
        ' one of those two words as a quoted literal, and LoadShow depends on that spelling when
        ' it converts them back. Column Size1 pairs with chkSize and Expiry with chkExp, so names
        ' do not line up one to one. Only the row whose Desc is 'Show' changes, and if no such row
        ' exists the update affects nothing.
        strQuery = "Update tblSales3Control set AccountName='" & (chkAccountName.Checked) & "',Mode='" & (chkMode.Checked) & "',SalesMan='" & (chkSalesMan.Checked) & "',CurrentBalance='" & (chkCurrentBalance.Checked) & "',Transport='" & (chkTransport.Checked) & "',A1='" & (chkA1.Checked) & "',A2='" & (chkA2.Checked) & "',A3='" & (chkA3.Checked) & "',A4='" & (chkA4.Checked) & "',A5='" & (chkA5.Checked) & "',Company='" & (chkCompany.Checked) & "',Composition='" & (chkComposition.Checked) & "',Code='" & (chkCode.Checked) & "',ProductName='" & (chkProductName.Checked) & "',MRP='" & (chkMRP.Checked) & "',Rate='" & (chkRate.Checked) & "',Qty='" & (chkQty.Checked) & "',Free='" & (chkFree.Checked) & "',Disc='" & (chkDisc.Checked) & "',SchemeDisc='" & (chkSchemeDisc.Checked) & "',Size1='" & (chkSize.Checked) & "',CB='" & (chkCB.Checked) & "',Bonus='" & (chkBonus.Checked) & "',CurrentQty='" & (chkCurrentQty.Checked) & "',C1='" & (chkC1.Checked) & "',C2='" & (chkC2.Checked) & "',C3='" & (chkC3.Checked) & "',C4='" & (chkC4.Checked) & "',C5='" & (chkC5.Checked) & "',BatchNo1='" & (chkBatchNo1.Checked) & "',BatchNo2='" & (chkBatchNo2.Checked) & "',Expiry='" & (chkExp.Checked) & "',VAT='" & (chkVAT.Checked) & "',Godown='" & (chkGodown.Checked) & "',CST='" & (chkCST.Checked) & "',Exice='" & (chkExice.Checked) & "',Surcharge='" & (chkSurcharge.Checked) & "',Remarks='" & (chkRemarks.Checked) & "',StepDisc='" & (chkStepDisc.Checked) & "' where Desc='Show' "
        ' strQuery is shared form state, and each Save method overwrites it just before this call.
        getSQLResult1(strQuery, False)
    End Sub

    Private Sub SaveStop()
        ' Uses the same column order and True/False encoding as SaveShow, but reads the chkStop
        ' checkboxes and targets the 'Stop' row. LoadStop reads these columns into the same boxes,
        ' so a change here needs the matching change there.
        strQuery = "Update tblSales3Control set AccountName='" & (chkStopAccountName.Checked) & "',Mode='" & (chkStopMode.Checked) & "',SalesMan='" & (chkStopSalesMan.Checked) & "',CurrentBalance='" & (chkStopCurrentBalance.Checked) & "',Transport='" & (chkStopTransport.Checked) & "',A1='" & (chkStopA1.Checked) & "',A2='" & (chkStopA2.Checked) & "',A3='" & (chkStopA3.Checked) & "',A4='" & (chkStopA4.Checked) & "',A5='" & (chkStopA5.Checked) & "',Company='" & (chkStopCompany.Checked) & "',Composition='" & (chkStopComposition.Checked) & "',Code='" & (chkStopCode.Checked) & "',ProductName='" & (chkStopProductName.Checked) & "',MRP='" & (chkStopMRP.Checked) & "',Rate='" & (chkStopRate.Checked) & "',Qty='" & (chkStopQty.Checked) & "',Free='" & (chkStopFree.Checked) & "',Disc='" & (chkStopDisc.Checked) & "',SchemeDisc='" & (chkStopSchemeDisc.Checked) & "',Size1='" & (chkStopSize.Checked) & "',CB='" & (chkStopCB.Checked) & "',Bonus='" & (chkStopBonus.Checked) & "',CurrentQty='" & (chkStopCurrentQty.Checked) & "',C1='" & (chkStopC1.Checked) & "',C2='" & (chkStopC2.Checked) & "',C3='" & (chkStopC3.Checked) & "',C4='" & (chkStopC4.Checked) & "',C5='" & (chkStopC5.Checked) & "',BatchNo1='" & (chkStopBatchNo1.Checked) & "',BatchNo2='" & (chkStopBatchNo2.Checked) & "',Expiry='" & (chkStopExp.Checked) & "',VAT='" & (chkStopVAT.Checked) & "',Godown='" & (chkStopGodown.Checked) & "',CST='" & (chkStopCST.Checked) & "',Exice='" & (chkStopExice.Checked) & "',Surcharge='" & (chkStopSurcharge.Checked) & "',Remarks='" & (chkStopRemarks.Checked) & "',StepDisc='" & (chkStopStepDisc.Checked) & "' where Desc='Stop' "
        getSQLResult1(strQuery, False)
    End Sub

    Private Sub SaveText()
        ' Every value passes through SqlText first, because these boxes hold typed text that may
        ' contain apostrophes. Empty boxes are stored as empty strings rather than NULL, and
        ' LoadText reads them back as empty. The extra spaces before C5 fall between list items in
        ' the SQL text and do not change the statement.
        strQuery = "Update tblSales3Control set AccountName='" & SqlText(txtAccountName.Text) & "',Mode='" & SqlText(txtMode.Text) & "',SalesMan='" & SqlText(txtSalesMan.Text) & "',CurrentBalance='" & SqlText(txtCurrentBalance.Text) & "',Transport='" & SqlText(txtTransport.Text) & "',A1='" & SqlText(txtA1.Text) & "',A2='" & SqlText(txtA2.Text) & "',A3='" & SqlText(txtA3.Text) & "',A4='" & SqlText(txtA4.Text) & "',A5='" & SqlText(txtA5.Text) & "',Company='" & SqlText(txtCompany.Text) & "',Composition='" & SqlText(txtComposition.Text) & "',Code='" & SqlText(txtCode.Text) & "',ProductName='" & SqlText(txtProductName.Text) & "',MRP='" & SqlText(txtMRP.Text) & "',Rate='" & SqlText(txtRate.Text) & "',Qty='" & SqlText(txtQty.Text) & "',Free='" & SqlText(txtFree.Text) & "',Disc='" & SqlText(txtDisc.Text) & "',SchemeDisc='" & SqlText(txtSchemeDisc.Text) & "',Size1='" & SqlText(txtSize.Text) & "',CB='" & SqlText(txtCB.Text) & "',Bonus='" & SqlText(txtBonus.Text) & "',CurrentQty='" & SqlText(txtCurrentQty.Text) & "',C1='" & SqlText(txtC1.Text) & "',C2='" & SqlText(txtC2.Text) & "',C3='" & SqlText(txtC3.Text) & "',C4='" & SqlText(txtC4.Text) & "'   ,C5='" & SqlText(txtC5.Text) & "',BatchNo1='" & SqlText(txtBatchNo1.Text) & "',BatchNo2='" & SqlText(txtBatchNo2.Text) & "',Expiry='" & SqlText(txtExp.Text) & "',VAT='" & SqlText(txtVAT.Text) & "',Godown='" & SqlText(txtGodown.Text) & "',CST='" & SqlText(txtCST.Text) & "',Exice='" & SqlText(txtExice.Text) & "',Surcharge='" & SqlText(txtSurcharge.Text) & "',Remarks='" & SqlText(txtRemarks.Text) & "',StepDisc='" & SqlText(txtStepDisc.Text) & "' where Desc='Text' "
        getSQLResult1(strQuery, False)
    End Sub

    ''' <summary>
    ''' Fills the 'Show' checkboxes. Which row is read depends entirely on strsql, and only the
    ''' first row returned is applied, so a query matching several rows uses whichever one comes
    ''' first.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim DT As New DataSet
            Dim DA As OleDbDataAdapter
            DT.Clear()
            DA = New OleDbDataAdapter(strsql, conSoft1)
            DA.Fill(DT, "tblSales3Control")
            Dim DR As DataRow
            ' With zero rows nothing is assigned, and the checkboxes keep their current states.
            If DT.Tables("tblSales3Control").Rows.Count > 0 Then
                DR = DT.Tables("tblSales3Control").Rows(0)
                ' Assigning a string to Checked relies on implicit String-to-Boolean conversion.
                ' "True" and "False" convert, but a NULL column gives "" from ToString, which
                ' cannot convert and throws. The exception jumps to the Catch, so boxes assigned
                ' before the failing column keep their new values and the rest stay as they were.
                ' For example, if Rate is NULL, AccountName through MRP are updated and Rate
                ' onward are not.
                chkAccountName.Checked = DR("AccountName").ToString
                chkMode.Checked = DR("Mode").ToString
                chkSalesMan.Checked = DR("SalesMan").ToString
                chkCurrentBalance.Checked = DR("CurrentBalance").ToString
                chkTransport.Checked = DR("Transport").ToString
                chkA1.Checked = DR("A1").ToString
                chkA2.Checked = DR("A2").ToString
                chkA3.Checked = DR("A3").ToString
                chkA4.Checked = DR("A4").ToString
                chkA5.Checked = DR("A5").ToString
                chkCompany.Checked = DR("Company").ToString
                chkComposition.Checked = DR("Composition").ToString
                chkCode.Checked = DR("Code").ToString
                chkProductName.Checked = DR("ProductName").ToString
                chkMRP.Checked = DR("MRP").ToString
                chkRate.Checked = DR("Rate").ToString
                chkQty.Checked = DR("Qty").ToString
                chkFree.Checked = DR("Free").ToString
                chkDisc.Checked = DR("Disc").ToString
                chkSchemeDisc.Checked = DR("SchemeDisc").ToString
                chkSize.Checked = DR("Size1").ToString
                chkCB.Checked = DR("CB").ToString
                chkBonus.Checked = DR("Bonus").ToString
                chkCurrentQty.Checked = DR("CurrentQty").ToString
                chkC1.Checked = DR("C1").ToString
                chkC2.Checked = DR("C2").ToString
                chkC3.Checked = DR("C3").ToString
                chkC4.Checked = DR("C4").ToString
                chkC5.Checked = DR("C5").ToString
                chkBatchNo1.Checked = DR("BatchNo1").ToString
                chkBatchNo2.Checked = DR("BatchNo2").ToString
                chkExp.Checked = DR("Expiry").ToString
                chkVAT.Checked = DR("VAT").ToString
                chkGodown.Checked = DR("Godown").ToString
                chkCST.Checked = DR("CST").ToString
                chkExice.Checked = DR("Exice").ToString
                chkSurcharge.Checked = DR("Surcharge").ToString
                chkRemarks.Checked = DR("Remarks").ToString
                chkStepDisc.Checked = DR("StepDisc").ToString
                DA.Dispose()
                DT.Dispose()
            End If
        Catch ex As Exception
            ' Err.Description holds the message of the exception caught above, so the user sees
            ' the conversion or database error and the form stays open.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors LoadShow for the chkStop boxes, with the same first-row, empty-result and conversion
    ''' rules. The column-to-control pairs must match SaveStop, including Size1 to chkStopSize and
    ''' Expiry to chkStopExp.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim DT As New DataSet
            Dim DA As OleDbDataAdapter
            DT.Clear()
            DA = New OleDbDataAdapter(strsql, conSoft1)
            DA.Fill(DT, "tblSales3Control")
            Dim DR As DataRow
            If DT.Tables("tblSales3Control").Rows.Count > 0 Then
                DR = DT.Tables("tblSales3Control").Rows(0)
                chkStopAccountName.Checked = DR("AccountName").ToString
                chkStopMode.Checked = DR("Mode").ToString
                chkStopSalesMan.Checked = DR("SalesMan").ToString
                chkStopCurrentBalance.Checked = DR("CurrentBalance").ToString
                chkStopTransport.Checked = DR("Transport").ToString
                chkStopA1.Checked = DR("A1").ToString
                chkStopA2.Checked = DR("A2").ToString
                chkStopA3.Checked = DR("A3").ToString
                chkStopA4.Checked = DR("A4").ToString
                chkStopA5.Checked = DR("A5").ToString
                chkStopCompany.Checked = DR("Company").ToString
                chkStopComposition.Checked = DR("Composition").ToString
                chkStopCode.Checked = DR("Code").ToString
                chkStopProductName.Checked = DR("ProductName").ToString
                chkStopMRP.Checked = DR("MRP").ToString
                chkStopRate.Checked = DR("Rate").ToString
                chkStopQty.Checked = DR("Qty").ToString
                chkStopFree.Checked = DR("Free").ToString
                chkStopDisc.Checked = DR("Disc").ToString
                chkStopSchemeDisc.Checked = DR("SchemeDisc").ToString
                chkStopSize.Checked = DR("Size1").ToString
                chkStopCB.Checked = DR("CB").ToString
                chkStopBonus.Checked = DR("Bonus").ToString
                chkStopCurrentQty.Checked = DR("CurrentQty").ToString
                chkStopC1.Checked = DR("C1").ToString
                chkStopC2.Checked = DR("C2").ToString
                chkStopC3.Checked = DR("C3").ToString
                chkStopC4.Checked = DR("C4").ToString
                chkStopC5.Checked = DR("C5").ToString
                chkStopBatchNo1.Checked = DR("BatchNo1").ToString
                chkStopBatchNo2.Checked = DR("BatchNo2").ToString
                chkStopExp.Checked = DR("Expiry").ToString
                chkStopVAT.Checked = DR("VAT").ToString
                chkStopGodown.Checked = DR("Godown").ToString
                chkStopCST.Checked = DR("CST").ToString
                chkStopExice.Checked = DR("Exice").ToString
                chkStopSurcharge.Checked = DR("Surcharge").ToString
                chkStopRemarks.Checked = DR("Remarks").ToString
                chkStopStepDisc.Checked = DR("StepDisc").ToString
                DA.Dispose()
                DT.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Restores the text boxes from the first row of the query. Unlike the checkbox loaders,
    ''' assigning ToString output to Text needs no conversion, so a NULL column clears its box
    ''' instead of raising an error.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim DT As New DataSet
            Dim DA As OleDbDataAdapter
            DT.Clear()
            DA = New OleDbDataAdapter(strsql, conSoft1)
            DA.Fill(DT, "tblSales3Control")
            Dim DR As DataRow
            If DT.Tables("tblSales3Control").Rows.Count > 0 Then
                DR = DT.Tables("tblSales3Control").Rows(0)
                txtAccountName.Text = DR("AccountName").ToString
                txtMode.Text = DR("Mode").ToString
                txtSalesMan.Text = DR("SalesMan").ToString
                txtCurrentBalance.Text = DR("CurrentBalance").ToString
                txtTransport.Text = DR("Transport").ToString
                txtA1.Text = DR("A1").ToString
                txtA2.Text = DR("A2").ToString
                txtA3.Text = DR("A3").ToString
                txtA4.Text = DR("A4").ToString
                txtA5.Text = DR("A5").ToString
                txtCompany.Text = DR("Company").ToString
                txtComposition.Text = DR("Composition").ToString
                txtCode.Text = DR("Code").ToString
                txtProductName.Text = DR("ProductName").ToString
                txtMRP.Text = DR("MRP").ToString
                txtRate.Text = DR("Rate").ToString
                txtQty.Text = DR("Qty").ToString
                txtFree.Text = DR("Free").ToString
                txtDisc.Text = DR("Disc").ToString
                txtSchemeDisc.Text = DR("SchemeDisc").ToString
                txtSize.Text = DR("Size1").ToString
                txtCB.Text = DR("CB").ToString
                txtBonus.Text = DR("Bonus").ToString
                txtCurrentQty.Text = DR("CurrentQty").ToString
                txtC1.Text = DR("C1").ToString
                txtC2.Text = DR("C2").ToString
                txtC3.Text = DR("C3").ToString
                txtC4.Text = DR("C4").ToString
                txtC5.Text = DR("C5").ToString
                txtBatchNo1.Text = DR("BatchNo1").ToString
                txtBatchNo2.Text = DR("BatchNo2").ToString
                txtExp.Text = DR("Expiry").ToString
                txtVAT.Text = DR("VAT").ToString
                txtGodown.Text = DR("Godown").ToString
                txtCST.Text = DR("CST").ToString
                txtExice.Text = DR("Exice").ToString
                txtSurcharge.Text = DR("Surcharge").ToString
                txtRemarks.Text = DR("Remarks").ToString
                txtStepDisc.Text = DR("StepDisc").ToString
                DA.Dispose()
                DT.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' ExitAlert is compared with the string "True", so any other value, including an empty one,
    ''' closes the form without asking.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            ' Answer is read right after MsgExitWindow returns. Only Yes closes and disposes the
            ' form, and any other answer leaves it open.
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            Else
                Exit Sub
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Panel2's visibility is the only state here. Showing it sets the label to "Page No.1" and
    ''' hiding it sets "Page No.2", so the label always matches the state the panel was just
    ''' switched to.
    ''' </summary>
    Private Sub lblPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPage.Click
        If Not Panel2.Visible Then
            Panel2.Visible = True
            lblPage.Text = "Page No.1"
        Else
            Panel2.Visible = False
            lblPage.Text = "Page No.2"
        End If
    End Sub

End Class
