' Saves and restores the credit note control settings in tblCreditNoteControl, where each Desc
' value ('Show', 'Stop', 'Text') has its own row with the same set of field columns. Each Save
' method builds one UPDATE from a matching group of form controls and passes it to getSQLResult1.
' Each Load method fills a DataSet from a query the caller supplies and copies the first row back
' into the same control group. Check boxes are stored as the text of their Boolean state and text
' boxes as their raw text, so what a Save method writes is what the matching Load method reads
' back. The exit handler closes the form, after a confirmation prompt when one is enabled.
Imports System.Data.OleDb

Partial Public Class frmCreditNoteControl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the Checked state of every chk control into the Desc='Show' row, one column per
    ''' control.
    ''' </summary>
    Private Sub SaveShow()
        ' Joining a Boolean with & gives the text "True" or "False", which LoadShow converts back.
        ' Two columns are named differently from their controls: Size1 takes chkSize and Expiry
        ' takes chkExp. strQuery is overwritten on each call, so it holds only the last statement
        ' built.
        strQuery = "Update tblCreditNoteControl set AccountName='" & chkAccountName.Checked & "',Mode='" & chkMode.Checked & "',SalesMan='" & chkSalesMan.Checked & "',CurrentBalance='" & chkCurrentBalance.Checked & "',Transport='" & chkTransport.Checked & "',A1='" & chkA1.Checked & "',A2='" & chkA2.Checked & "',A3='" & chkA3.Checked & "',A4='" & chkA4.Checked & "',A5='" & chkA5.Checked & "',Company='" & chkCompany.Checked & "',Composition='" & chkComposition.Checked & "',Code='" & chkCode.Checked & "',ProductName='" & chkProductName.Checked & "',MRP='" & chkMRP.Checked & "',Rate='" & chkRate.Checked & "',Qty='" & chkQty.Checked & "',Free='" & chkFree.Checked & "',Disc='" & chkDisc.Checked & "',SchemeDisc='" & chkSchemeDisc.Checked & "',Size1='" & chkSize.Checked & "',CB='" & chkCB.Checked & "',Bonus='" & chkBonus.Checked & "',CurrentQty='" & chkCurrentQty.Checked & "',C1='" & chkC1.Checked & "',C2='" & chkC2.Checked & "',C3='" & chkC3.Checked & "',C4='" & chkC4.Checked & "',C5='" & chkC5.Checked & "',BatchNo1='" & chkBatchNo1.Checked & "',BatchNo2='" & chkBatchNo2.Checked & "',Expiry='" & chkExp.Checked & "',VAT='" & chkVAT.Checked & "',Godown='" & chkGodown.Checked & "',CST='" & chkCST.Checked & "',Exice='" & chkExice.Checked & "',Surcharge='" & chkSurcharge.Checked & "',Remarks='" & chkRemarks.Checked & "',StepDisc='" & chkStepDisc.Checked & "' where Desc='Show' "
        getSQLResult1(strQuery, False)
    End Sub
    ''' <summary>
    ''' Uses the same column list as SaveShow but takes its values from the chkStop controls and
    ''' targets the Desc='Stop' row, so the two rows keep parallel flags for every field.
    ''' </summary>
    Private Sub SaveStop()
        strQuery = "Update tblCreditNoteControl set AccountName='" & chkStopAccountName.Checked & "',Mode='" & chkStopMode.Checked & "',SalesMan='" & chkStopSalesMan.Checked & "',CurrentBalance='" & chkStopCurrentBalance.Checked & "',Transport='" & chkStopTransport.Checked & "',A1='" & chkStopA1.Checked & "',A2='" & chkStopA2.Checked & "',A3='" & chkStopA3.Checked & "',A4='" & chkStopA4.Checked & "',A5='" & chkStopA5.Checked & "',Company='" & chkStopCompany.Checked & "',Composition='" & chkStopComposition.Checked & "',Code='" & chkStopCode.Checked & "',ProductName='" & chkStopProductName.Checked & "',MRP='" & chkStopMRP.Checked & "',Rate='" & chkStopRate.Checked & "',Qty='" & chkStopQty.Checked & "',Free='" & chkStopFree.Checked & "',Disc='" & chkStopDisc.Checked & "',SchemeDisc='" & chkStopSchemeDisc.Checked & "',Size1='" & chkStopSize.Checked & "',CB='" & chkStopCB.Checked & "',Bonus='" & chkStopBonus.Checked & "',CurrentQty='" & chkStopCurrentQty.Checked & "',C1='" & chkStopC1.Checked & "',C2='" & chkStopC2.Checked & "',C3='" & chkStopC3.Checked & "',C4='" & chkStopC4.Checked & "',C5='" & chkStopC5.Checked & "',BatchNo1='" & chkStopBatchNo1.Checked & "',BatchNo2='" & chkStopBatchNo2.Checked & "',Expiry='" & chkStopExp.Checked & "',VAT='" & chkStopVAT.Checked & "',Godown='" & chkStopGodown.Checked & "',CST='" & chkStopCST.Checked & "',Exice='" & chkStopExice.Checked & "',Surcharge='" & chkStopSurcharge.Checked & "',Remarks='" & chkStopRemarks.Checked & "',StepDisc='" & chkStopStepDisc.Checked & "' where Desc='Stop' "
        getSQLResult1(strQuery, False)
    End Sub
    ''' <summary>
    ''' Writes the contents of each text box into the Desc='Text' row. Each value has its single
    ''' quotes doubled so that a quote typed by the user stays inside the SQL string literal; for
    ''' example, Dr's becomes Dr''s.
    ''' </summary>
    Private Sub SaveText()
        ' The spaces before ,C5 are part of the SQL text between two assignments, and the
        ' statement parser ignores them.
        strQuery = "Update tblCreditNoteControl set AccountName='" & txtAccountName.Text.Replace("'", "''") & "',Mode='" & txtMode.Text.Replace("'", "''") & "',SalesMan='" & txtSalesMan.Text.Replace("'", "''") & "',CurrentBalance='" & txtCurrentBalance.Text.Replace("'", "''") & "',Transport='" & txtTransport.Text.Replace("'", "''") & "',A1='" & txtA1.Text.Replace("'", "''") & "',A2='" & txtA2.Text.Replace("'", "''") & "',A3='" & txtA3.Text.Replace("'", "''") & "',A4='" & txtA4.Text.Replace("'", "''") & "',A5='" & txtA5.Text.Replace("'", "''") & "',Company='" & txtCompany.Text.Replace("'", "''") & "',Composition='" & txtComposition.Text.Replace("'", "''") & "',Code='" & txtCode.Text.Replace("'", "''") & "',ProductName='" & txtProductName.Text.Replace("'", "''") & "',MRP='" & txtMRP.Text.Replace("'", "''") & "',Rate='" & txtRate.Text.Replace("'", "''") & "',Qty='" & txtQty.Text.Replace("'", "''") & "',Free='" & txtFree.Text.Replace("'", "''") & "',Disc='" & txtDisc.Text.Replace("'", "''") & "',SchemeDisc='" & txtSchemeDisc.Text.Replace("'", "''") & "',Size1='" & txtSize.Text.Replace("'", "''") & "',CB='" & txtCB.Text.Replace("'", "''") & "',Bonus='" & txtBonus.Text.Replace("'", "''") & "',CurrentQty='" & txtCurrentQty.Text.Replace("'", "''") & "',C1='" & txtC1.Text.Replace("'", "''") & "',C2='" & txtC2.Text.Replace("'", "''") & "',C3='" & txtC3.Text.Replace("'", "''") & "',C4='" & txtC4.Text.Replace("'", "''") & "'   ,C5='" & txtC5.Text.Replace("'", "''") & "',BatchNo1='" & txtBatchNo1.Text.Replace("'", "''") & "',BatchNo2='" & txtBatchNo2.Text.Replace("'", "''") & "',Expiry='" & txtExp.Text.Replace("'", "''") & "',VAT='" & txtVAT.Text.Replace("'", "''") & "',Godown='" & txtGodown.Text.Replace("'", "''") & "',CST='" & txtCST.Text.Replace("'", "''") & "',Exice='" & txtExice.Text.Replace("'", "''") & "',Surcharge='" & txtSurcharge.Text.Replace("'", "''") & "',Remarks='" & txtRemarks.Text.Replace("'", "''") & "',StepDisc='" & txtStepDisc.Text.Replace("'", "''") & "' where Desc='Text' "
        getSQLResult1(strQuery, False)
    End Sub
    ''' <summary>
    ''' Sets the chk controls from the first row that strsql returns, so the caller picks the row
    ''' through the query. If the query returns no rows, every box keeps its current state.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim adp As OleDbDataAdapter
            Dim drow As DataRow
            Dim ds As New DataSet
            ds.Clear()
            ' If conSoft1 is closed when Fill runs, Fill opens it and closes it again afterwards.
            ' If it is already open, Fill leaves it open.
            adp = New OleDbDataAdapter(strsql, conSoft1)
            ' The table name inside the DataSet comes from this Fill call, so the lookups below
            ' must use exactly this name, whatever the source table is called in the query.
            adp.Fill(ds, "tblCreditNoteControl")
            If ds.Tables("tblCreditNoteControl").Rows.Count > 0 Then
                ' Only the first row is used; any further rows from a broader query are ignored.
                drow = ds.Tables("tblCreditNoteControl").Rows(0)

                ' Assigning the field text to Checked relies on VB's implicit string-to-Boolean
                ' conversion. "True" and "False", as SaveShow writes them, convert cleanly. An
                ' empty value, which is also what a DBNull field gives through ToString, throws
                ' instead. Control then jumps to the Catch, and this box and every box after it
                ' keep their old state.
                chkAccountName.Checked = drow.Item("AccountName").ToString
                chkMode.Checked = drow.Item("Mode").ToString
                chkSalesMan.Checked = drow.Item("SalesMan").ToString
                chkCurrentBalance.Checked = drow.Item("CurrentBalance").ToString
                chkTransport.Checked = drow.Item("Transport").ToString

                chkA1.Checked = drow.Item("A1").ToString
                chkA2.Checked = drow.Item("A2").ToString
                chkA3.Checked = drow.Item("A3").ToString
                chkA4.Checked = drow.Item("A4").ToString
                chkA5.Checked = drow.Item("A5").ToString
                chkCompany.Checked = drow.Item("Company").ToString
                chkComposition.Checked = drow.Item("Composition").ToString
                chkCode.Checked = drow.Item("Code").ToString
                chkProductName.Checked = drow.Item("ProductName").ToString
                chkMRP.Checked = drow.Item("MRP").ToString
                chkRate.Checked = drow.Item("Rate").ToString
                chkQty.Checked = drow.Item("Qty").ToString
                chkFree.Checked = drow.Item("Free").ToString
                chkDisc.Checked = drow.Item("Disc").ToString
                chkSchemeDisc.Checked = drow.Item("SchemeDisc").ToString
                ' Column Size1 feeds chkSize, matching the mapping used in SaveShow.
                chkSize.Checked = drow.Item("Size1").ToString
                chkCB.Checked = drow.Item("CB").ToString
                chkBonus.Checked = drow.Item("Bonus").ToString
                chkCurrentQty.Checked = drow.Item("CurrentQty").ToString
                chkC1.Checked = drow.Item("C1").ToString
                chkC2.Checked = drow.Item("C2").ToString
                chkC3.Checked = drow.Item("C3").ToString
                chkC4.Checked = drow.Item("C4").ToString
                chkC5.Checked = drow.Item("C5").ToString
                chkBatchNo1.Checked = drow.Item("BatchNo1").ToString
                chkBatchNo2.Checked = drow.Item("BatchNo2").ToString
                ' Column Expiry feeds chkExp, matching the mapping used in SaveShow.
                chkExp.Checked = drow.Item("Expiry").ToString
                chkVAT.Checked = drow.Item("VAT").ToString
                chkGodown.Checked = drow.Item("Godown").ToString
                chkCST.Checked = drow.Item("CST").ToString
                chkExice.Checked = drow.Item("Exice").ToString
                chkSurcharge.Checked = drow.Item("Surcharge").ToString
                chkRemarks.Checked = drow.Item("Remarks").ToString
                ' If a column listed here is missing from the query result, the lookup throws and
                ' the copy stops at that point. strsql must therefore return every one of these
                ' columns, for example through SELECT *.
                chkStepDisc.Checked = drow.Item("StepDisc").ToString

                adp.Dispose()
                ds.Dispose()

            End If
        Catch ex As Exception
            ' Inside this handler, Err.Description carries the same message as ex. The error is
            ' shown and then swallowed, so the caller carries on with whatever boxes were set
            ' before the failure.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors LoadShow for the chkStop controls, with the same conversion rules and the same
    ''' renamed columns: Size1 feeds chkStopSize and Expiry feeds chkStopExp.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim adp As OleDbDataAdapter
            Dim drow As DataRow
            Dim ds As New DataSet
            ds.Clear()
            adp = New OleDbDataAdapter(strsql, conSoft1)
            adp.Fill(ds, "tblCreditNoteControl")
            If ds.Tables("tblCreditNoteControl").Rows.Count > 0 Then
                drow = ds.Tables("tblCreditNoteControl").Rows(0)

                ' A field that does not convert to Boolean throws here and leaves this box and all
                ' later Stop boxes unchanged, exactly as in LoadShow.
                chkStopAccountName.Checked = drow.Item("AccountName").ToString
                chkStopMode.Checked = drow.Item("Mode").ToString
                chkStopSalesMan.Checked = drow.Item("SalesMan").ToString
                chkStopCurrentBalance.Checked = drow.Item("CurrentBalance").ToString
                chkStopTransport.Checked = drow.Item("Transport").ToString

                chkStopA1.Checked = drow.Item("A1").ToString
                chkStopA2.Checked = drow.Item("A2").ToString
                chkStopA3.Checked = drow.Item("A3").ToString
                chkStopA4.Checked = drow.Item("A4").ToString
                chkStopA5.Checked = drow.Item("A5").ToString
                chkStopCompany.Checked = drow.Item("Company").ToString
                chkStopComposition.Checked = drow.Item("Composition").ToString
                chkStopCode.Checked = drow.Item("Code").ToString
                chkStopProductName.Checked = drow.Item("ProductName").ToString
                chkStopMRP.Checked = drow.Item("MRP").ToString
                chkStopRate.Checked = drow.Item("Rate").ToString
                chkStopQty.Checked = drow.Item("Qty").ToString
                chkStopFree.Checked = drow.Item("Free").ToString
                chkStopDisc.Checked = drow.Item("Disc").ToString
                chkStopSchemeDisc.Checked = drow.Item("SchemeDisc").ToString
                chkStopSize.Checked = drow.Item("Size1").ToString
                chkStopCB.Checked = drow.Item("CB").ToString
                chkStopBonus.Checked = drow.Item("Bonus").ToString
                chkStopCurrentQty.Checked = drow.Item("CurrentQty").ToString
                chkStopC1.Checked = drow.Item("C1").ToString
                chkStopC2.Checked = drow.Item("C2").ToString
                chkStopC3.Checked = drow.Item("C3").ToString
                chkStopC4.Checked = drow.Item("C4").ToString
                chkStopC5.Checked = drow.Item("C5").ToString
                chkStopBatchNo1.Checked = drow.Item("BatchNo1").ToString
                chkStopBatchNo2.Checked = drow.Item("BatchNo2").ToString
                chkStopExp.Checked = drow.Item("Expiry").ToString
                chkStopVAT.Checked = drow.Item("VAT").ToString
                chkStopGodown.Checked = drow.Item("Godown").ToString
                chkStopCST.Checked = drow.Item("CST").ToString
                chkStopExice.Checked = drow.Item("Exice").ToString
                chkStopSurcharge.Checked = drow.Item("Surcharge").ToString
                chkStopRemarks.Checked = drow.Item("Remarks").ToString
                ' StepDisc is the last column copied, so reaching this line means every Stop box
                ' was set from the row.
                chkStopStepDisc.Checked = drow.Item("StepDisc").ToString

                adp.Dispose()
                ds.Dispose()

            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first row's fields into the text boxes. No Boolean conversion happens here, so a
    ''' DBNull field just becomes an empty string. Only a failing query, or a column missing from
    ''' the result, reaches the Catch.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim adp As OleDbDataAdapter
            Dim drow As DataRow
            Dim ds As New DataSet
            ds.Clear()
            adp = New OleDbDataAdapter(strsql, conSoft1)
            adp.Fill(ds, "tblCreditNoteControl")
            If ds.Tables("tblCreditNoteControl").Rows.Count > 0 Then
                drow = ds.Tables("tblCreditNoteControl").Rows(0)

                txtAccountName.Text = drow.Item("AccountName").ToString
                txtMode.Text = drow.Item("Mode").ToString
                txtSalesMan.Text = drow.Item("SalesMan").ToString
                txtCurrentBalance.Text = drow.Item("CurrentBalance").ToString
                txtTransport.Text = drow.Item("Transport").ToString

                txtA1.Text = drow.Item("A1").ToString
                txtA2.Text = drow.Item("A2").ToString
                txtA3.Text = drow.Item("A3").ToString
                txtA4.Text = drow.Item("A4").ToString
                txtA5.Text = drow.Item("A5").ToString
                txtCompany.Text = drow.Item("Company").ToString
                txtComposition.Text = drow.Item("Composition").ToString
                txtCode.Text = drow.Item("Code").ToString
                txtProductName.Text = drow.Item("ProductName").ToString
                txtMRP.Text = drow.Item("MRP").ToString
                txtRate.Text = drow.Item("Rate").ToString
                txtQty.Text = drow.Item("Qty").ToString
                txtFree.Text = drow.Item("Free").ToString
                txtDisc.Text = drow.Item("Disc").ToString
                txtSchemeDisc.Text = drow.Item("SchemeDisc").ToString
                ' Column Size1 feeds txtSize and column Expiry feeds txtExp below, the same
                ' renaming SaveText applies in reverse.
                txtSize.Text = drow.Item("Size1").ToString
                txtCB.Text = drow.Item("CB").ToString
                txtBonus.Text = drow.Item("Bonus").ToString
                txtCurrentQty.Text = drow.Item("CurrentQty").ToString
                txtC1.Text = drow.Item("C1").ToString
                txtC2.Text = drow.Item("C2").ToString
                txtC3.Text = drow.Item("C3").ToString
                txtC4.Text = drow.Item("C4").ToString
                txtC5.Text = drow.Item("C5").ToString
                txtBatchNo1.Text = drow.Item("BatchNo1").ToString
                txtBatchNo2.Text = drow.Item("BatchNo2").ToString
                txtExp.Text = drow.Item("Expiry").ToString
                txtVAT.Text = drow.Item("VAT").ToString
                txtGodown.Text = drow.Item("Godown").ToString
                txtCST.Text = drow.Item("CST").ToString
                txtExice.Text = drow.Item("Exice").ToString
                txtSurcharge.Text = drow.Item("Surcharge").ToString
                txtRemarks.Text = drow.Item("Remarks").ToString
                txtStepDisc.Text = drow.Item("StepDisc").ToString


                adp.Dispose()
                ds.Dispose()

            End If
        Catch ex As Exception
            ' As in the other loaders, the message is shown and processing continues. Text boxes
            ' set before the failure keep their new values, and the rest keep their old ones.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form, asking the user first only when the exit alert setting is on.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as text, so only the exact string "True" enables the prompt. Any
        ' other value, including an empty one, closes the form straight away.
        If ExitAlert = "True" Then
            MsgExitWindow()
            ' Answer is read straight after MsgExitWindow returns, so that call must leave the
            ' user's choice in Answer. Any result other than Yes keeps the form open.
            If Answer = System.Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            ' With the alert off, the form closes in the same way as the confirmed path, with no
            ' prompt.
            Me.Close()
            Me.Dispose()
        End If
    End Sub


End Class
