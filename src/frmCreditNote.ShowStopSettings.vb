' Reads the credit-note control settings and applies them to the form. Three routines each take a
' SQL string, fill a DataSet table named tblCreditNoteControl over conSoft1 and read only its
' first row: one uses the columns to show or hide labels and entry controls, one copies them into
' SalesStop variables, and one sets label captions from them. A fourth routine searches the
' credit-note master's invoice series for the lowest unused number up to the current highest, puts
' it in txtInvNo and sets FlagVaccantInvNo. All four report errors in a message box instead of
' raising them to the caller.
Imports System.Data.OleDb

Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

    '***************************************************************
    Private Sub LoadShow(ByVal strsql As String)
        '  Procedure to show all fields on controlling table of Sale
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim dr As DataRow
            ds = New DataSet
            ds.Clear()
            ' The adapter opens and closes conSoft1 itself when it is closed; the query must
            ' return columns with the names read below, or the first missing name throws and the
            ' Catch reports it.
            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblCreditNoteControl")
            ' With no rows nothing is changed and every control keeps its current visibility; the
            ' adapter and DataSet are disposed only on this path, when a row was found.
            If ds.Tables("tblCreditNoteControl").Rows.Count > 0 Then
                dr = ds.Tables("tblCreditNoteControl").Rows(0)
                ' Each column's text is converted implicitly to Boolean, so True/False or numbers
                ' work (for example "0" hides and "1" shows); a DBNull column gives an empty
                ' string, which cannot convert, so the exception jumps to the Catch and the
                ' controls after that point keep their earlier state.
                lblAcName.Visible = dr("AccountName").ToString()
                lblMode.Visible = dr("Mode").ToString()
                lblSalesMan.Visible = dr("SalesMan").ToString()
                lblCurrentBalance.Visible = dr("CurrentBalance").ToString()
                lblTransport.Visible = dr("Transport").ToString()
                lblA1.Visible = dr("A1").ToString()
                lblA2.Visible = dr("A2").ToString()
                lblA3.Visible = dr("A3").ToString()
                lblA4.Visible = dr("A4").ToString()
                lblA5.Visible = dr("A5").ToString()
                lblCompany2.Visible = dr("Company").ToString()
                lblComposition.Visible = dr("Composition").ToString()
                lblCode.Visible = dr("Code").ToString()
                lblProductName.Visible = dr("ProductName").ToString()
                lblMRP.Visible = dr("Mrp").ToString()
                lblRate.Visible = dr("Rate").ToString()
                lblQty.Visible = dr("Qty").ToString()
                lblFree.Visible = dr("Free").ToString()
                lblDisc.Visible = dr("Disc").ToString()
                lblSchemeDisc.Visible = dr("SchemeDisc").ToString()
                lblSize.Visible = dr("Size1").ToString()
                ' One column can govern several controls: Size1 drives both lblSize and
                ' lblSizePlus, and Bonus, VAT, CST, Exice and Surcharge likewise drive their
                ' second labels.
                lblSizePlus.Visible = dr("Size1").ToString()
                lblCB.Visible = dr("CB").ToString()
                lblBonus.Visible = dr("Bonus").ToString()
                lblBonusPlus.Visible = dr("Bonus").ToString()
                lblCurrentQty.Visible = dr("CurrentQty").ToString()
                lblC1.Visible = dr("C1").ToString()
                lblC2.Visible = dr("C2").ToString()
                lblC3.Visible = dr("C3").ToString()
                lblC4.Visible = dr("C4").ToString()
                lblC5.Visible = dr("C5").ToString()
                lblBatchNo.Visible = dr("BatchNo1").ToString()
                lblExpiry.Visible = dr("Expiry").ToString()
                lblVAT.Visible = dr("VAT").ToString()
                lblVATOn.Visible = dr("VAT").ToString()
                lblGodown.Visible = dr("Godown").ToString()
                lblCST.Visible = dr("CST").ToString()
                lblCSTOn.Visible = dr("CST").ToString()
                lblExice.Visible = dr("Exice").ToString()
                lblExiceOn.Visible = dr("Exice").ToString()
                lblSurcharge.Visible = dr("Surcharge").ToString()
                lblSurchargeOn.Visible = dr("Surcharge").ToString()
                lblRemarks.Visible = dr("Remarks").ToString()
                lblStepDisc.Visible = dr("StepDisc").ToString()
                '
                cboAccountName.Visible = dr("AccountName").ToString()
                cboMode.Visible = dr("Mode").ToString()
                cboSalesMan.Visible = dr("SalesMan").ToString()
                txtCurrentBalance.Visible = dr("CurrentBalance").ToString()
                txtTransport.Visible = dr("Transport").ToString()
                txtA1.Visible = dr("A1").ToString()
                txtA2.Visible = dr("A2").ToString()
                txtA3.Visible = dr("A3").ToString()
                txtA4.Visible = dr("A4").ToString()
                txtA5.Visible = dr("A5").ToString()
                cboCompany.Visible = dr("Company").ToString()
                cboComposition.Visible = dr("Composition").ToString()
                txtCode.Visible = dr("Code").ToString()
                cboProductName.Visible = dr("ProductName").ToString()
                txtMrp.Visible = dr("MRP").ToString()
                txtRate.Visible = dr("Rate").ToString()
                txtQty.Visible = dr("Qty").ToString()
                txtFree.Visible = dr("Free").ToString()
                txtDisc.Visible = dr("Disc").ToString()
                txtSchemeDisc.Visible = dr("SchemeDisc").ToString()
                txtSize1.Visible = dr("Size1").ToString()
                txtSize2.Visible = dr("Size1").ToString()
                txtCB.Visible = dr("CB").ToString()
                txtBonus1.Visible = dr("Bonus").ToString()
                txtBonus2.Visible = dr("Bonus").ToString()
                txtCurrentQty.Visible = dr("CurrentQty").ToString()
                cboC1.Visible = dr("C1").ToString()
                txtC2.Visible = dr("C2").ToString()
                txtC3.Visible = dr("C3").ToString()
                txtC4.Visible = dr("C4").ToString()
                txtC5.Visible = dr("C5").ToString()
                cboBatchNo1.Visible = dr("BatchNo1").ToString()
                ' The second batch box has its own BatchNo2 column, while lblBatchNo and
                ' cboBatchNo1 follow BatchNo1.
                cboBatchNo2.Visible = dr("BatchNo2").ToString()
                dtpEXP.Visible = dr("Expiry").ToString()
                cboVat.Visible = dr("VAT").ToString()
                txtVatOn.Visible = dr("VAT").ToString()
                ' A tax column shows or hides the rate, the amount it applies on and the computed
                ' amount together; StepDisc does the same for the three step-discount boxes below.
                txtVatAmount.Visible = dr("VAT").ToString()
                cboGodown.Visible = dr("Godown").ToString()
                txtCst.Visible = dr("CST").ToString()
                txtCstOn.Visible = dr("CST").ToString()
                txtCstAmount.Visible = dr("CST").ToString()
                txtExice.Visible = dr("Exice").ToString()
                txtExiceOn.Visible = dr("Exice").ToString()
                txtExiceAmount.Visible = dr("Exice").ToString()
                txtSurcharge.Visible = dr("Surcharge").ToString()
                txtSurOn.Visible = dr("Surcharge").ToString()
                txtSurAmount.Visible = dr("Surcharge").ToString()
                txtRemarks.Visible = dr("Remarks").ToString()
                txtDisc1.Visible = dr("StepDisc").ToString()
                txtDisc2.Visible = dr("StepDisc").ToString()
                txtDisc3.Visible = dr("StepDisc").ToString()
                da.Dispose()
                ds.Dispose()
            End If

        Catch ex As Exception
            ' Err.Description holds the caught exception's message; the error is not rethrown, so
            ' the caller continues as if loading had finished.
            MsgBox(Err.Description)
        End Try
    End Sub
    '*****************************************
    Private Sub LoadStop(ByVal strsql As String)
        '  Procedure to stop call for edit field on controlling table of Sale
        Try

            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim dr As DataRow
            ds = New DataSet
            ds.Clear()
            ' Same query path as LoadShow, but the values are stored instead of applied to
            ' controls.
            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblCreditNoteControl")
            If ds.Tables("tblCreditNoteControl").Rows.Count > 0 Then
                dr = ds.Tables("tblCreditNoteControl").Rows(0)
                ' Each SalesStop variable receives the column's text unchanged, with DBNull
                ' becoming an empty string; when the query returns no row they keep the values
                ' they already held.
                SalesStopAccountName = dr("AccountName").ToString()
                SalesStopMode = dr("Mode").ToString()
                SalesStopSalesMan = dr("SalesMan").ToString()
                SalesStopA1 = dr("A1").ToString()
                SalesStopA2 = dr("A2").ToString()
                SalesStopA3 = dr("A3").ToString()
                SalesStopA4 = dr("A4").ToString()
                SalesStopA5 = dr("A5").ToString()
                SalesStopCompany = dr("Company").ToString()
                SalesStopComposition = dr("Composition").ToString()
                SalesStopCurrentBalance = dr("CurrentBalance").ToString()
                SalesStopTransport = dr("Transport").ToString()
                SalesStopCode = dr("Code").ToString()
                SalesStopProductName = dr("ProductName").ToString()
                SalesStopMRP = dr("MRP").ToString()
                SalesStopRate = dr("Rate").ToString()
                SalesStopQty = dr("Qty").ToString()
                SalesStopFree = dr("Free").ToString()
                SalesStopDisc = dr("Disc").ToString()
                SalesStopSchemeDisc = dr("SchemeDisc").ToString()
                ' Only one variable each is kept for Size1 and Bonus, although LoadShow uses those
                ' columns for two controls; BatchNo1 and BatchNo2 each get their own variable.
                SalesStopSize = dr("Size1").ToString()
                SalesStopCB = dr("CB").ToString()
                SalesStopBonus = dr("Bonus").ToString()
                SalesStopCurrentQty = dr("CurrentQty").ToString()
                SalesStopC1 = dr("C1").ToString()
                SalesStopC2 = dr("C2").ToString()
                SalesStopC3 = dr("C3").ToString()
                SalesStopC4 = dr("C4").ToString()
                SalesStopC5 = dr("C5").ToString()
                SalesStopBatchNo1 = dr("BatchNo1").ToString()
                SalesStopBatchNo2 = dr("BatchNo2").ToString()
                SalesStopExpiry = dr("Expiry").ToString()
                SalesStopVAT = dr("VAT").ToString()
                SalesStopGodown = dr("Godown").ToString()
                SalesStopCST = dr("CST").ToString()
                SalesStopExice = dr("Exice").ToString()
                SalesStopSurcharge = dr("Surcharge").ToString()
                SalesStopRemarks = dr("Remarks").ToString()
                SalesStopStepDisc = dr("StepDisc").ToString()
                da.Dispose()
                ds.Dispose()
            End If

        Catch ex As Exception
            ' The message box replaces any failure report, so the variables read before the
            ' failing column stay updated and the rest keep their old values.
            MsgBox(Err.Description)
        End Try
    End Sub
    '*****************************************
    Private Sub LoadText(ByVal strsql As String)
        ' Procedure to caputure fields name on controlling table of Sale to apply on form
        Try
            Dim da As OleDbDataAdapter
            Dim ds As DataSet
            Dim dr As DataRow
            ds = New DataSet
            ds.Clear()
            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblCreditNoteControl")
            ' Here the columns hold caption text rather than show/hide flags; with no row the
            ' labels keep their existing text.
            If ds.Tables("tblCreditNoteControl").Rows.Count > 0 Then
                dr = ds.Tables("tblCreditNoteControl").Rows(0)
                ' Only the main labels get captions; lblCST, lblExice, lblSurcharge and companion
                ' labels such as lblSizePlus and lblVATOn are not touched here.
                lblAcName.Text = dr("AccountName").ToString()
                lblMode.Text = dr("Mode").ToString()
                lblSalesMan.Text = dr("SalesMan").ToString()
                lblA1.Text = dr("A1").ToString()
                lblA2.Text = dr("A2").ToString()
                lblA3.Text = dr("A3").ToString()
                lblA4.Text = dr("A4").ToString()
                lblA5.Text = dr("A5").ToString()
                lblCompany2.Text = dr("Company").ToString()
                lblComposition.Text = dr("Composition").ToString()
                lblCurrentBalance.Text = dr("CurrentBalance").ToString()
                lblTransport.Text = dr("Transport").ToString()
                lblCode.Text = dr("Code").ToString()
                lblProductName.Text = dr("ProductName").ToString()
                lblMRP.Text = dr("MRP").ToString()
                lblRate.Text = dr("Rate").ToString()
                lblQty.Text = dr("Qty").ToString()
                lblFree.Text = dr("Free").ToString()
                lblDisc.Text = dr("Disc").ToString()
                lblSchemeDisc.Text = dr("SchemeDisc").ToString()
                lblSize.Text = dr("Size1").ToString()
                lblCB.Text = dr("CB").ToString()
                lblBonus.Text = dr("Bonus").ToString()
                lblCurrentQty.Text = dr("CurrentQty").ToString()
                lblC1.Text = dr("C1").ToString()
                lblC2.Text = dr("C2").ToString()
                lblC3.Text = dr("C3").ToString()
                lblC4.Text = dr("C4").ToString()
                lblC5.Text = dr("C5").ToString()
                lblBatchNo.Text = dr("BatchNo1").ToString()
                lblExpiry.Text = dr("Expiry").ToString()
                lblVAT.Text = dr("VAT").ToString()
                lblGodown.Text = dr("Godown").ToString()
                lblRemarks.Text = dr("Remarks").ToString()
                lblStepDisc.Text = dr("StepDisc").ToString()
                da.Dispose()
                ds.Dispose()
            End If

        Catch ex As Exception
            ' A missing column raises an error that is reported here, leaving later labels with
            ' their previous captions.
            MsgBox(Err.Description)
        End Try
    End Sub
    '************************************************
    Private Sub VaccantInvNo()
        '  Utilities to find next vacant bill no in series
        Try
            Dim RecCount As Integer
            Dim InvNumber As Int32
            Dim cmdInvNo As OleDbCommand
            Dim dtrInvNo As OleDbDataAdapter
            Dim dsinv As DataSet
            Dim strinv, stralph As String
            Dim strh, stl As Integer
            dsinv = New DataSet
            ' InvNo is compared with quoted text further down, so this maximum follows the text
            ' ordering of the stored invoice numbers.
            strQuery = "Select max(InvNo) from tblCreditNoteMaster "
            cmdInvNo = New OleDbCommand(strQuery, conSoft)
            dtrInvNo = New OleDbDataAdapter(cmdInvNo)
            dtrInvNo.Fill(dsinv)
            ' An empty master table returns DBNull, which becomes an empty string so the search is
            ' skipped and neither txtInvNo nor FlagVaccantInvNo changes; ExecuteScalar runs the
            ' query again to get the value.
            strinv = IIf(IsDBNull(cmdInvNo.ExecuteScalar), "", cmdInvNo.ExecuteScalar)
            If strinv <> "" Then
                var = strinv
                ' The first character is taken as the series letter and the rest as the number,
                ' e.g. A00012 gives A and 12; a non-numeric remainder makes CInt throw and the
                ' Catch reports it.
                stralph = Mid(var, 1, 1)
                InvNumber = CInt(Mid(var, 2, var.Length))
                InvNumber = Format(InvNumber, "0")
                strh = InvNumber
                ' Candidates run from 1 up to the highest number, each padded to five digits
                ' behind the same letter: for A00012 the loop tries A00001, A00002 and so on up to
                ' A00012.
                For RecCount = 1 To strh
                    C = CStr(RecCount)
                    C = Format(CInt(C), "00000")
                    B = stralph & C
                    ' A candidate counts as vacant when isidexist returns False for its count
                    ' query; the first one found is written to txtInvNo, the flag is set and the
                    ' routine exits, and if no number in the range is free, nothing is changed.
                    If Not isidexist("select count(InvNo) from tblCreditNoteMaster where InvNo = '" & B & "' ") Then
                        txtInvNo.Text = B
                        FlagVaccantInvNo = True
                        Exit Sub
                    End If
                Next
            End If

        Catch ex As Exception
            ' Errors from the query or the number conversion end the search without setting
            ' txtInvNo or the flag.
            MsgBox(Err.Description)
        End Try
    End Sub
    '*************************************************
End Class
