' Configures the debit-note form from control settings and suggests an unused invoice number.
' LoadShow, LoadStop and LoadText each run caller-supplied SQL on conSoft1 and read only the first
' row. LoadShow uses that row to switch labels and entry controls on or off, LoadStop copies it
' into the form's SalesStop fields, and LoadText writes it into label captions. VaccantInvNo
' queries tblDebitNoteMaster on conSoft and fills txtInvNo with the lowest free number below the
' current maximum. All four show any exception's message in a message box and do not rethrow it.
Imports System.Data
Imports System.Data.OleDb
Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shows or hides each label and its matching entry control using a column of the first row
    ''' that strsql returns. The row is expected to hold the columns named below, and each one
    ''' should convert to Boolean. Several controls read the same column, so one setting can switch
    ''' a whole group, such as a value box and its "On" and "Amount" boxes.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try

            Dim ds As New DataSet
            Dim dr As DataRow
            Dim dadapter As OleDbDataAdapter
            ds.Clear()

            dadapter = New OleDbDataAdapter(strsql, conSoft1)
            ' The DataTable is named tblDebitNoteControl whatever strsql actually selects, and the
            ' lookup on the next line uses that name.
            dadapter.Fill(ds, "tblDebitNoteControl")
            ' If the query returns no rows, no control changes and the previous visibility stays
            ' in place.
            If ds.Tables("tblDebitNoteControl").Rows.Count > 0 Then
                dr = ds.Tables("tblDebitNoteControl").Rows(0)

                ' Visible is Boolean, so each column's text is converted implicitly. "True",
                ' "False" and numeric text such as "0" or "-1" convert. Empty text, which is what
                ' a DBNull gives, throws InvalidCastException. Controls set before the failing
                ' line keep their new state, and the ones after it are left as they were.
                lblAcName.Visible = dr.Item("AccountName").ToString
                lblMode.Visible = dr.Item("Mode").ToString
                lblSalesMan.Visible = dr.Item("SalesMan").ToString
                lblCurrentBalance.Visible = dr.Item("CurrentBalance").ToString
                lblTransport.Visible = dr.Item("Transport").ToString
                lblA1.Visible = dr.Item("A1").ToString
                lblA2.Visible = dr.Item("A2").ToString
                lblA3.Visible = dr.Item("A3").ToString
                lblA4.Visible = dr.Item("A4").ToString
                lblA5.Visible = dr.Item("A5").ToString

                lblCompany2.Visible = dr.Item("Company").ToString
                lblComposition.Visible = dr.Item("Composition").ToString
                lblCode.Visible = dr.Item("Code").ToString
                lblProductName.Visible = dr.Item("ProductName").ToString
                ' This reads "Mrp" while txtMrp reads "MRP". DataRow column lookup ignores case
                ' when there is no exact match, so both resolve to the same column.
                lblMRP.Visible = dr.Item("Mrp").ToString
                lblRate.Visible = dr.Item("Rate").ToString
                lblQty.Visible = dr.Item("Qty").ToString
                lblFree.Visible = dr.Item("Free").ToString
                lblDisc.Visible = dr.Item("Disc").ToString
                lblSchemeDisc.Visible = dr.Item("SchemeDisc").ToString
                ' Size1 controls both size labels here and both size text boxes below, so they
                ' always show or hide together.
                lblSize.Visible = dr.Item("Size1").ToString
                lblSizePlus.Visible = dr.Item("Size1").ToString
                lblCB.Visible = dr.Item("CB").ToString
                lblBonus.Visible = dr.Item("Bonus").ToString
                lblBonusPlus.Visible = dr.Item("Bonus").ToString
                lblCurrentQty.Visible = dr.Item("CurrentQty").ToString
                lblC1.Visible = dr.Item("C1").ToString
                lblC2.Visible = dr.Item("C2").ToString
                lblC3.Visible = dr.Item("C3").ToString
                lblC4.Visible = dr.Item("C4").ToString
                lblC5.Visible = dr.Item("C5").ToString
                lblBatchNo.Visible = dr.Item("BatchNo1").ToString
                lblExpiry.Visible = dr.Item("Expiry").ToString
                lblVAT.Visible = dr.Item("VAT").ToString
                lblVATOn.Visible = dr.Item("VAT").ToString
                lblGodown.Visible = dr.Item("Godown").ToString
                lblCST.Visible = dr.Item("CST").ToString
                lblCSTOn.Visible = dr.Item("CST").ToString
                lblExice.Visible = dr.Item("Exice").ToString
                lblExiceOn.Visible = dr.Item("Exice").ToString
                lblSurcharge.Visible = dr.Item("Surcharge").ToString
                lblSurchargeOn.Visible = dr.Item("Surcharge").ToString
                lblRemarks.Visible = dr.Item("Remarks").ToString
                lblStepDisc.Visible = dr.Item("StepDisc").ToString

                cboAccountName.Visible = dr.Item("AccountName").ToString
                cboMode.Visible = dr.Item("Mode").ToString
                cboSalesMan.Visible = dr.Item("SalesMan").ToString
                txtCurrentBalance.Visible = dr.Item("CurrentBalance").ToString
                txtTransport.Visible = dr.Item("Transport").ToString
                txtA1.Visible = dr.Item("A1").ToString
                txtA2.Visible = dr.Item("A2").ToString
                txtA3.Visible = dr.Item("A3").ToString
                txtA4.Visible = dr.Item("A4").ToString
                txtA5.Visible = dr.Item("A5").ToString
                cboCompany.Visible = dr.Item("Company").ToString
                cboComposition.Visible = dr.Item("Composition").ToString
                txtCode.Visible = dr.Item("Code").ToString
                cboProductName.Visible = dr.Item("ProductName").ToString
                txtMrp.Visible = dr.Item("MRP").ToString
                txtRate.Visible = dr.Item("Rate").ToString
                txtQty.Visible = dr.Item("Qty").ToString
                txtFree.Visible = dr.Item("Free").ToString
                txtDisc.Visible = dr.Item("Disc").ToString
                txtSchemeDisc.Visible = dr.Item("SchemeDisc").ToString
                txtSize1.Visible = dr.Item("Size1").ToString
                txtSize2.Visible = dr.Item("Size1").ToString
                txtCB.Visible = dr.Item("CB").ToString
                txtBonus1.Visible = dr.Item("Bonus").ToString
                txtBonus2.Visible = dr.Item("Bonus").ToString
                txtCurrentQty.Visible = dr.Item("CurrentQty").ToString
                cboC1.Visible = dr.Item("C1").ToString
                txtC2.Visible = dr.Item("C2").ToString
                txtC3.Visible = dr.Item("C3").ToString
                txtC4.Visible = dr.Item("C4").ToString
                txtC5.Visible = dr.Item("C5").ToString
                ' cboBatchNo2 is the only control driven by BatchNo2. The batch label follows
                ' BatchNo1.
                cboBatchNo1.Visible = dr.Item("BatchNo1").ToString
                cboBatchNo2.Visible = dr.Item("BatchNo2").ToString
                dtpEXP.Visible = dr.Item("Expiry").ToString
                ' The VAT column drives five controls in total: the two VAT labels and the rate,
                ' base and amount boxes. CST, Exice and Surcharge follow the same three-box
                ' pattern.
                cboVat.Visible = dr.Item("VAT").ToString
                txtVatOn.Visible = dr.Item("VAT").ToString
                txtVatAmount.Visible = dr.Item("VAT").ToString
                cboGodown.Visible = dr.Item("Godown").ToString
                txtCst.Visible = dr.Item("CST").ToString
                txtCstOn.Visible = dr.Item("CST").ToString
                txtCstAmount.Visible = dr.Item("CST").ToString
                txtExice.Visible = dr.Item("Exice").ToString
                txtExiceOn.Visible = dr.Item("Exice").ToString
                txtExiceAmount.Visible = dr.Item("Exice").ToString
                txtSurcharge.Visible = dr.Item("Surcharge").ToString
                txtSurOn.Visible = dr.Item("Surcharge").ToString
                txtSurAmount.Visible = dr.Item("Surcharge").ToString
                txtRemarks.Visible = dr.Item("Remarks").ToString
                ' One StepDisc flag switches all three step-discount boxes and lblStepDisc
                ' together.
                txtDisc1.Visible = dr.Item("StepDisc").ToString
                txtDisc2.Visible = dr.Item("StepDisc").ToString
                txtDisc3.Visible = dr.Item("StepDisc").ToString


                dadapter.Dispose()
            ds.Dispose()
            End If
        Catch ex As Exception
            ' Inside a Catch block Err reflects the caught exception, so this shows ex's message.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first row of strsql into the form-level SalesStop fields, one field per column.
    ''' BatchNo1 and BatchNo2 each get their own field, and Size1 is stored as SalesStopSize. If
    ''' there are no rows, every field keeps its earlier value.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            Dim dr As DataRow
            Dim dadapter As OleDbDataAdapter
            ds.Clear()

            dadapter = New OleDbDataAdapter(strsql, conSoft1)
            dadapter.Fill(ds, "tblDebitNoteControl")
            If ds.Tables("tblDebitNoteControl").Rows.Count > 0 Then
                dr = ds.Tables("tblDebitNoteControl").Rows(0)

                ' Values are stored as raw text with no Boolean conversion, so DBNull becomes an
                ' empty string instead of raising an error. A missing column still throws, and the
                ' fields assigned before it keep their new values.
                SalesStopAccountName = dr.Item("AccountName").ToString
                SalesStopMode = dr.Item("Mode").ToString
                SalesStopSalesMan = dr.Item("SalesMan").ToString

                SalesStopA1 = dr.Item("A1").ToString
                SalesStopA2 = dr.Item("A2").ToString
                SalesStopA3 = dr.Item("A3").ToString
                SalesStopA4 = dr.Item("A4").ToString
                SalesStopA5 = dr.Item("A5").ToString

                SalesStopCompany = dr.Item("Company").ToString
                SalesStopComposition = dr.Item("Composition").ToString
                SalesStopCurrentBalance = dr.Item("CurrentBalance").ToString
                SalesStopTransport = dr.Item("Transport").ToString
                SalesStopCode = dr.Item("Code").ToString
                SalesStopProductName = dr.Item("ProductName").ToString
                SalesStopMRP = dr.Item("MRP").ToString
                SalesStopRate = dr.Item("Rate").ToString
                SalesStopQty = dr.Item("Qty").ToString
                SalesStopFree = dr.Item("Free").ToString
                SalesStopDisc = dr.Item("Disc").ToString
                SalesStopSchemeDisc = dr.Item("SchemeDisc").ToString
                SalesStopSize = dr.Item("Size1").ToString
                SalesStopCB = dr.Item("CB").ToString
                SalesStopBonus = dr.Item("Bonus").ToString
                SalesStopCurrentQty = dr.Item("CurrentQty").ToString
                SalesStopC1 = dr.Item("C1").ToString
                SalesStopC2 = dr.Item("C2").ToString
                SalesStopC3 = dr.Item("C3").ToString
                SalesStopC4 = dr.Item("C4").ToString
                SalesStopC5 = dr.Item("C5").ToString
                SalesStopBatchNo1 = dr.Item("BatchNo1").ToString
                SalesStopBatchNo2 = dr.Item("BatchNo2").ToString
                SalesStopExpiry = dr.Item("Expiry").ToString
                SalesStopVAT = dr.Item("VAT").ToString
                SalesStopGodown = dr.Item("Godown").ToString
                SalesStopCST = dr.Item("CST").ToString
                SalesStopExice = dr.Item("Exice").ToString
                SalesStopSurcharge = dr.Item("Surcharge").ToString
                SalesStopRemarks = dr.Item("Remarks").ToString
                SalesStopStepDisc = dr.Item("StepDisc").ToString


                dadapter.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Sets label captions from the first row of strsql. It sets only the main label for each
    ''' column. The Plus and On labels and the CST, Exice and Surcharge labels are not touched and
    ''' keep their current text.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try

            Dim ds As New DataSet
            Dim dr As DataRow
            Dim dadapter As OleDbDataAdapter
            ds.Clear()

            dadapter = New OleDbDataAdapter(strsql, conSoft1)
            dadapter.Fill(ds, "tblDebitNoteControl")
            If ds.Tables("tblDebitNoteControl").Rows.Count > 0 Then
                dr = ds.Tables("tblDebitNoteControl").Rows(0)

                lblAcName.Text = dr.Item("AccountName").ToString
                lblMode.Text = dr.Item("Mode").ToString
                lblSalesMan.Text = dr.Item("SalesMan").ToString

                lblA1.Text = dr.Item("A1").ToString
                lblA2.Text = dr.Item("A2").ToString
                lblA3.Text = dr.Item("A3").ToString
                lblA4.Text = dr.Item("A4").ToString
                lblA5.Text = dr.Item("A5").ToString

                lblCompany2.Text = dr.Item("Company").ToString
                lblComposition.Text = dr.Item("Composition").ToString
                lblCurrentBalance.Text = dr.Item("CurrentBalance").ToString
                lblTransport.Text = dr.Item("Transport").ToString
                lblCode.Text = dr.Item("Code").ToString
                lblProductName.Text = dr.Item("ProductName").ToString
                lblMRP.Text = dr.Item("MRP").ToString
                lblRate.Text = dr.Item("Rate").ToString
                lblQty.Text = dr.Item("Qty").ToString
                lblFree.Text = dr.Item("Free").ToString
                lblDisc.Text = dr.Item("Disc").ToString
                lblSchemeDisc.Text = dr.Item("SchemeDisc").ToString
                lblSize.Text = dr.Item("Size1").ToString
                lblCB.Text = dr.Item("CB").ToString
                lblBonus.Text = dr.Item("Bonus").ToString
                lblCurrentQty.Text = dr.Item("CurrentQty").ToString
                lblC1.Text = dr.Item("C1").ToString
                lblC2.Text = dr.Item("C2").ToString
                lblC3.Text = dr.Item("C3").ToString
                lblC4.Text = dr.Item("C4").ToString
                lblC5.Text = dr.Item("C5").ToString
                lblBatchNo.Text = dr.Item("BatchNo1").ToString
                lblExpiry.Text = dr.Item("Expiry").ToString
                lblVAT.Text = dr.Item("VAT").ToString
                lblGodown.Text = dr.Item("Godown").ToString
                lblRemarks.Text = dr.Item("Remarks").ToString
                lblStepDisc.Text = dr.Item("StepDisc").ToString

                dadapter.Dispose()
            ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Finds the lowest gap in the invoice sequence. It splits the highest InvNo into a
    ''' one-character prefix and a number, then tries prefix plus the five-digit padded numbers 1,
    ''' 2, 3 and so on, stopping at the first candidate that isidexist reports as not present.
    ''' </summary>
    Private Sub VaccantInvNo()
        Try
            strQuery = "Select max(InvNo) from tblDebitNoteMaster "
            Dim dscount As String
            Dim ds As New DataSet
            Dim dcom As OleDbCommand
            Dim dadapter As OleDbDataAdapter

            dcom = New OleDbCommand(strQuery, conSoft)
            dadapter = New OleDbDataAdapter(dcom)
            dadapter.Fill(ds)
            ' IIf evaluates all of its arguments, so ExecuteScalar runs twice. MAX over an empty
            ' table returns DBNull, which becomes "", and the If below then skips the search,
            ' leaving txtInvNo and FlagVaccantInvNo unchanged.
            dscount = IIf(IsDBNull(dcom.ExecuteScalar), "", dcom.ExecuteScalar)

            If dscount <> "" Then
                var = dscount
                Dim S As String
                ' For example, a maximum of "D00007" gives the prefix "D" and i = 7. A tail that
                ' is not numeric fails the Integer conversion and ends in the Catch block.
                S = Mid(var, 1, 1)
                Dim i As Integer
                i = Mid(var, 2, var.Length)
                i = Format(i, "0")
                ' Candidates run from 1 up to and including i, so the maximum itself is checked
                ' last. For example, a = 3 becomes "00003" and the candidate is "D00003". If every
                ' number is taken, nothing is written and the flag is not set.
                For a As Integer = 1 To i
                    C = a
                    C = Format(CInt(C), "00000")
                    B = S + C
                    ' Single quotes in the candidate are doubled so the value stays a valid SQL
                    ' string literal.
                    If isidexist("select count(InvNo) from tblDebitNoteMaster where InvNo = '" & Replace(B, "'", "''") & "' ") = False Then
                        txtInvNo.Text = B
                        FlagVaccantInvNo = True
                        Exit For
                    Else
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub


End Class
