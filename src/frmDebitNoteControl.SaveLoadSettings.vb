' Keeps the debit note screen's settings in three rows of tblDebitNoteControl, told apart by Desc
' values 'Show', 'Stop' and 'Text', which all share one set of columns. Each save method builds an
' UPDATE from one group of form controls into the shared strQuery field and hands it to
' getSQLResult1. Each load method fills a DataSet through conSoft1 with a query from its caller
' and copies the first row back onto the same control group. The Show and Stop rows hold checkbox
' states stored as text, and the Text row holds free text. Every save and load pair must map the
' same control to the same column, or values will land on the wrong control when read back.
Imports System.Data.OleDb
Partial Public Class frmDebitNoteControl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the state of the plain checkbox group into the row whose Desc is 'Show'.
    ''' </summary>
    Private Sub SaveShow()
        ' Each Boolean Checked value is joined into the string, and VB renders it as True or
        ' False, so a ticked chkMRP becomes MRP='True'. chkSize goes to column Size1 and chkExp to
        ' Expiry, matching what LoadShow reads back. If no row has Desc 'Show', the UPDATE changes
        ' nothing and no row is added.
        strQuery = "Update tblDebitNoteControl set AccountName='" & chkAccountName.Checked & "'" _
                 & ",Mode='" & chkMode.Checked & "',SalesMan='" & chkSalesMan.Checked & "'" _
                 & ",CurrentBalance='" & chkCurrentBalance.Checked & "'" _
                 & ",Transport='" & chkTransport.Checked & "',A1='" & chkA1.Checked & "'" _
                 & ",A2='" & chkA2.Checked & "',A3='" & chkA3.Checked & "',A4='" & chkA4.Checked & "',A5='" & chkA5.Checked & "'" _
                 & ",Company='" & chkCompany.Checked & "',Composition='" & chkComposition.Checked & "',Code='" & chkCode.Checked & "'" _
                 & ",ProductName='" & chkProductName.Checked & "',MRP='" & chkMRP.Checked & "',Rate='" & chkRate.Checked & "',Qty='" & chkQty.Checked & "',Free='" & chkFree.Checked & "',Disc='" & chkDisc.Checked & "'" _
                 & ",SchemeDisc='" & chkSchemeDisc.Checked & "',Size1='" & chkSize.Checked & "'" _
                 & ",CB='" & chkCB.Checked & "',Bonus='" & chkBonus.Checked & "',CurrentQty='" & chkCurrentQty.Checked & "'" _
                 & ",C1='" & chkC1.Checked & "',C2='" & chkC2.Checked & "',C3='" & chkC3.Checked & "',C4='" & chkC4.Checked & "',C5='" & chkC5.Checked & "'" _
                 & ",BatchNo1='" & chkBatchNo1.Checked & "',BatchNo2='" & chkBatchNo2.Checked & "',Expiry='" & chkExp.Checked & "'" _
                 & ",VAT='" & chkVAT.Checked & "',Godown='" & chkGodown.Checked & "',CST='" & chkCST.Checked & "'" _
                 & ",Exice='" & chkExice.Checked & "',Surcharge='" & chkSurcharge.Checked & "',Remarks='" & chkRemarks.Checked & "'" _
                 & ",StepDisc='" & chkStepDisc.Checked & "' where Desc='Show' "
        ' The statement travels through the form-level strQuery field, so it has to be assembled
        ' just before this call.
        getSQLResult1(strQuery, False)

    End Sub

    ''' <summary>
    ''' Writes the chkStop checkbox group into the row whose Desc is 'Stop', using the same column
    ''' list and the same True/False text as SaveShow.
    ''' </summary>
    Private Sub SaveStop()
        ' Columns follow SaveShow exactly, including chkStopSize to Size1 and chkStopExp to
        ' Expiry, so that LoadStop can read them back one for one.
        strQuery = "Update tblDebitNoteControl set AccountName='" & chkStopAccountName.Checked & "'" _
                 & ",Mode='" & chkStopMode.Checked & "',SalesMan='" & chkStopSalesMan.Checked & "'" _
                 & ",CurrentBalance='" & chkStopCurrentBalance.Checked & "'" _
                 & ",Transport='" & chkStopTransport.Checked & "',A1='" & chkStopA1.Checked & "'" _
                 & ",A2='" & chkStopA2.Checked & "',A3='" & chkStopA3.Checked & "',A4='" & chkStopA4.Checked & "',A5='" & chkStopA5.Checked & "'" _
                 & ",Company='" & chkStopCompany.Checked & "',Composition='" & chkStopComposition.Checked & "',Code='" & chkStopCode.Checked & "'" _
                 & ",ProductName='" & chkStopProductName.Checked & "',MRP='" & chkStopMRP.Checked & "',Rate='" & chkStopRate.Checked & "',Qty='" & chkStopQty.Checked & "',Free='" & chkStopFree.Checked & "',Disc='" & chkStopDisc.Checked & "'" _
                 & ",SchemeDisc='" & chkStopSchemeDisc.Checked & "',Size1='" & chkStopSize.Checked & "'" _
                 & ",CB='" & chkStopCB.Checked & "',Bonus='" & chkStopBonus.Checked & "',CurrentQty='" & chkStopCurrentQty.Checked & "'" _
                 & ",C1='" & chkStopC1.Checked & "',C2='" & chkStopC2.Checked & "',C3='" & chkStopC3.Checked & "',C4='" & chkStopC4.Checked & "',C5='" & chkStopC5.Checked & "'" _
                 & ",BatchNo1='" & chkStopBatchNo1.Checked & "',BatchNo2='" & chkStopBatchNo2.Checked & "',Expiry='" & chkStopExp.Checked & "'" _
                 & ",VAT='" & chkStopVAT.Checked & "',Godown='" & chkStopGodown.Checked & "',CST='" & chkStopCST.Checked & "'" _
                 & ",Exice='" & chkStopExice.Checked & "',Surcharge='" & chkStopSurcharge.Checked & "',Remarks='" & chkStopRemarks.Checked & "'" _
                 & ",StepDisc='" & chkStopStepDisc.Checked & "' where Desc='Stop' "
        getSQLResult1(strQuery, False)
    End Sub

    ''' <summary>
    ''' Writes the text box group into the row whose Desc is 'Text', with the same column names the
    ''' checkbox rows use.
    ''' </summary>
    Private Sub SaveText()
        ' Every value has each single quote doubled before it goes between quotes, so the literal
        ' does not end early. For example, ab'c is sent as 'ab''c' and stored as ab'c. txtSize
        ' maps to Size1 and txtExp to Expiry.
        strQuery = "Update tblDebitNoteControl set AccountName='" & Replace(txtAccountName.Text, "'", "''") & "'" _
                 & ",Mode='" & Replace(txtMode.Text, "'", "''") & "',SalesMan='" & Replace(txtSalesMan.Text, "'", "''") & "'" _
                 & ",CurrentBalance='" & Replace(txtCurrentBalance.Text, "'", "''") & "'" _
                 & ",Transport='" & Replace(txtTransport.Text, "'", "''") & "',A1='" & Replace(txtA1.Text, "'", "''") & "'" _
                 & ",A2='" & Replace(txtA2.Text, "'", "''") & "',A3='" & Replace(txtA3.Text, "'", "''") & "',A4='" & Replace(txtA4.Text, "'", "''") & "',A5='" & Replace(txtA5.Text, "'", "''") & "'" _
                 & ",Company='" & Replace(txtCompany.Text, "'", "''") & "',Composition='" & Replace(txtComposition.Text, "'", "''") & "',Code='" & Replace(txtCode.Text, "'", "''") & "'" _
                 & ",ProductName='" & Replace(txtProductName.Text, "'", "''") & "',MRP='" & Replace(txtMRP.Text, "'", "''") & "',Rate='" & Replace(txtRate.Text, "'", "''") & "',Qty='" & Replace(txtQty.Text, "'", "''") & "',Free='" & Replace(txtFree.Text, "'", "''") & "',Disc='" & Replace(txtDisc.Text, "'", "''") & "'" _
                 & ",SchemeDisc='" & Replace(txtSchemeDisc.Text, "'", "''") & "',Size1='" & Replace(txtSize.Text, "'", "''") & "'" _
                 & ",CB='" & Replace(txtCB.Text, "'", "''") & "',Bonus='" & Replace(txtBonus.Text, "'", "''") & "',CurrentQty='" & Replace(txtCurrentQty.Text, "'", "''") & "'" _
                 & ",C1='" & Replace(txtC1.Text, "'", "''") & "',C2='" & Replace(txtC2.Text, "'", "''") & "',C3='" & Replace(txtC3.Text, "'", "''") & "',C4='" & Replace(txtC4.Text, "'", "''") & "'" _
                 & "   ,C5='" & Replace(txtC5.Text, "'", "''") & "'" _
                 & ",BatchNo1='" & Replace(txtBatchNo1.Text, "'", "''") & "',BatchNo2='" & Replace(txtBatchNo2.Text, "'", "''") & "',Expiry='" & Replace(txtExp.Text, "'", "''") & "'" _
                 & ",VAT='" & Replace(txtVAT.Text, "'", "''") & "',Godown='" & Replace(txtGodown.Text, "'", "''") & "',CST='" & Replace(txtCST.Text, "'", "''") & "'" _
                 & ",Exice='" & Replace(txtExice.Text, "'", "''") & "',Surcharge='" & Replace(txtSurcharge.Text, "'", "''") & "',Remarks='" & Replace(txtRemarks.Text, "'", "''") & "'" _
                 & ",StepDisc='" & Replace(txtStepDisc.Text, "'", "''") & "' where Desc='Text' "
        ' The text is stored exactly as typed, with no trimming or check that it is numeric.
        getSQLResult1(strQuery, False)

    End Sub

    ''' <summary>
    ''' Runs the query the caller passes in, keeps only the first row it returns, and sets the plain
    ''' checkbox group from the matching columns.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter
            Dim ds As New DataSet
            Dim dr As DataRow

            ds.Clear()
            ' The adapter opens and uses conSoft1 for the fill, so that connection must already be
            ' set up when this runs.
            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblDebitNoteControl")

            ' When the query returns no rows, no checkbox changes and the states already on the
            ' form remain.
            If ds.Tables("tblDebitNoteControl").Rows.Count > 0 Then
                dr = ds.Tables("tblDebitNoteControl").Rows(0)

                ' Each column's text is converted implicitly to Boolean, so 'True' or 'False' from
                ' SaveShow round-trips. A null column gives an empty string, which cannot convert,
                ' so the Catch is reached and the checkboxes after it are left as they were.
                chkAccountName.Checked = dr("AccountName").ToString
                chkMode.Checked = dr("Mode").ToString
                chkSalesMan.Checked = dr("SalesMan").ToString
                chkCurrentBalance.Checked = dr("CurrentBalance").ToString
                chkTransport.Checked = dr("Transport").ToString
                chkA1.Checked = dr("A1").ToString
                chkA2.Checked = dr("A2").ToString
                chkA3.Checked = dr("A3").ToString
                chkA4.Checked = dr("A4").ToString
                chkA5.Checked = dr("A5").ToString
                chkCompany.Checked = dr("Company").ToString
                chkComposition.Checked = dr("Composition").ToString
                chkCode.Checked = dr("Code").ToString
                chkProductName.Checked = dr("ProductName").ToString
                chkMRP.Checked = dr("MRP").ToString
                chkRate.Checked = dr("Rate").ToString
                chkQty.Checked = dr("Qty").ToString
                chkFree.Checked = dr("Free").ToString
                chkDisc.Checked = dr("Disc").ToString
                chkSchemeDisc.Checked = dr("SchemeDisc").ToString
                ' Column names here must match SaveShow, for example Size1 for chkSize and Expiry
                ' for chkExp below.
                chkSize.Checked = dr("Size1").ToString
                chkCB.Checked = dr("CB").ToString
                chkBonus.Checked = dr("Bonus").ToString
                chkCurrentQty.Checked = dr("CurrentQty").ToString
                chkC1.Checked = dr("C1").ToString
                chkC2.Checked = dr("C2").ToString
                chkC3.Checked = dr("C3").ToString
                chkC4.Checked = dr("C4").ToString
                chkC5.Checked = dr("C5").ToString
                chkBatchNo1.Checked = dr("BatchNo1").ToString
                chkBatchNo2.Checked = dr("BatchNo2").ToString
                chkExp.Checked = dr("Expiry").ToString
                chkVAT.Checked = dr("VAT").ToString
                chkGodown.Checked = dr("Godown").ToString
                chkCST.Checked = dr("CST").ToString
                chkExice.Checked = dr("Exice").ToString
                chkSurcharge.Checked = dr("Surcharge").ToString
                chkRemarks.Checked = dr("Remarks").ToString
                chkStepDisc.Checked = dr("StepDisc").ToString

                ' The adapter and data set are released only on this branch, after every column
                ' has been copied.
                da.Dispose()
                ds.Dispose()

            End If
        Catch
            ' A bad query, a missing column or an unconvertible value all end here. The user sees
            ' the message and the method returns normally, so the caller carries on.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Works like LoadShow but fills the chkStop checkbox group, with the same column mapping and
    ''' the same behaviour on an empty result or an unconvertible value.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter
            Dim ds As New DataSet
            Dim dr As DataRow

            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblDebitNoteControl")

            If ds.Tables("tblDebitNoteControl").Rows.Count > 0 Then
                dr = ds.Tables("tblDebitNoteControl").Rows(0)

                ' Each value is converted implicitly from the stored text to Boolean, as in
                ' LoadShow.
                chkStopAccountName.Checked = dr("AccountName").ToString
                chkStopMode.Checked = dr("Mode").ToString
                chkStopSalesMan.Checked = dr("SalesMan").ToString
                chkStopCurrentBalance.Checked = dr("CurrentBalance").ToString
                chkStopTransport.Checked = dr("Transport").ToString
                chkStopA1.Checked = dr("A1").ToString
                chkStopA2.Checked = dr("A2").ToString
                chkStopA3.Checked = dr("A3").ToString
                chkStopA4.Checked = dr("A4").ToString
                chkStopA5.Checked = dr("A5").ToString
                chkStopCompany.Checked = dr("Company").ToString
                chkStopComposition.Checked = dr("Composition").ToString
                chkStopCode.Checked = dr("Code").ToString
                chkStopProductName.Checked = dr("ProductName").ToString
                chkStopMRP.Checked = dr("MRP").ToString
                chkStopRate.Checked = dr("Rate").ToString
                chkStopQty.Checked = dr("Qty").ToString
                chkStopFree.Checked = dr("Free").ToString
                chkStopDisc.Checked = dr("Disc").ToString
                chkStopSchemeDisc.Checked = dr("SchemeDisc").ToString
                chkStopSize.Checked = dr("Size1").ToString
                chkStopCB.Checked = dr("CB").ToString
                chkStopBonus.Checked = dr("Bonus").ToString
                chkStopCurrentQty.Checked = dr("CurrentQty").ToString
                chkStopC1.Checked = dr("C1").ToString
                chkStopC2.Checked = dr("C2").ToString
                chkStopC3.Checked = dr("C3").ToString
                chkStopC4.Checked = dr("C4").ToString
                chkStopC5.Checked = dr("C5").ToString
                chkStopBatchNo1.Checked = dr("BatchNo1").ToString
                chkStopBatchNo2.Checked = dr("BatchNo2").ToString
                chkStopExp.Checked = dr("Expiry").ToString
                chkStopVAT.Checked = dr("VAT").ToString
                chkStopGodown.Checked = dr("Godown").ToString
                chkStopCST.Checked = dr("CST").ToString
                chkStopExice.Checked = dr("Exice").ToString
                chkStopSurcharge.Checked = dr("Surcharge").ToString
                chkStopRemarks.Checked = dr("Remarks").ToString
                chkStopStepDisc.Checked = dr("StepDisc").ToString

                ' Released only when a row was found, after all chkStop boxes are set.
                da.Dispose()
                ds.Dispose()
            End If
        Catch
            ' Any failure while filling or converting is shown to the user and the remaining boxes
            ' stay unchanged.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the text box group from the first row of the caller's query. Values are assigned as
    ''' strings, so a null column gives an empty box instead of an error.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter
            Dim ds As New DataSet
            Dim dr As DataRow

            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblDebitNoteControl")

            If ds.Tables("tblDebitNoteControl").Rows.Count > 0 Then
                dr = ds.Tables("tblDebitNoteControl").Rows(0)

                ' Each column goes straight into the matching text box, undoing the quote doubling
                ' that SaveText applied for SQL.
                txtAccountName.Text = dr("AccountName").ToString
                txtMode.Text = dr("Mode").ToString
                txtSalesMan.Text = dr("SalesMan").ToString
                txtCurrentBalance.Text = dr("CurrentBalance").ToString
                txtTransport.Text = dr("Transport").ToString
                txtA1.Text = dr("A1").ToString
                txtA2.Text = dr("A2").ToString
                txtA3.Text = dr("A3").ToString
                txtA4.Text = dr("A4").ToString
                txtA5.Text = dr("A5").ToString
                txtCompany.Text = dr("Company").ToString
                txtComposition.Text = dr("Composition").ToString
                txtCode.Text = dr("Code").ToString
                txtProductName.Text = dr("ProductName").ToString
                txtMRP.Text = dr("MRP").ToString
                txtRate.Text = dr("Rate").ToString
                txtQty.Text = dr("Qty").ToString
                txtFree.Text = dr("Free").ToString
                txtDisc.Text = dr("Disc").ToString
                txtSchemeDisc.Text = dr("SchemeDisc").ToString
                txtSize.Text = dr("Size1").ToString
                txtCB.Text = dr("CB").ToString
                txtBonus.Text = dr("Bonus").ToString
                txtCurrentQty.Text = dr("CurrentQty").ToString
                txtC1.Text = dr("C1").ToString
                txtC2.Text = dr("C2").ToString
                txtC3.Text = dr("C3").ToString
                txtC4.Text = dr("C4").ToString
                txtC5.Text = dr("C5").ToString
                txtBatchNo1.Text = dr("BatchNo1").ToString
                txtBatchNo2.Text = dr("BatchNo2").ToString
                txtExp.Text = dr("Expiry").ToString
                txtVAT.Text = dr("VAT").ToString
                txtGodown.Text = dr("Godown").ToString
                txtCST.Text = dr("CST").ToString
                txtExice.Text = dr("Exice").ToString
                txtSurcharge.Text = dr("Surcharge").ToString
                txtRemarks.Text = dr("Remarks").ToString
                txtStepDisc.Text = dr("StepDisc").ToString

                ' Released only on the branch where a row was read.
                da.Dispose()
                ds.Dispose()
            End If
        Catch
            ' Failures such as a missing column are reported here, and the text boxes already
            ' filled keep their new values.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form, asking first when the ExitAlert setting asks for it.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal s As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as text, so only the exact string "True" brings up the prompt. Any
        ' other value closes the form at once.
        If ExitAlert = "True" Then
            Call MsgExitWindow()
            ' Answer is read right after MsgExitWindow returns, and only a Yes closes the form.
            ' Any other answer leaves it open.
            If Answer = Windows.Forms.DialogResult.Yes Then
                ' Close runs the form's closing events first, and Dispose then releases the form
                ' itself.
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

End Class
