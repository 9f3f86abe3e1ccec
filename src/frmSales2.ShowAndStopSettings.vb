' Reads a settings row for the second sales form and applies it three ways: as the visibility of
' each label and entry control, as SalesStop* values kept on the form, and as label captions; it
' also finds the lowest unused invoice number. LoadShow, LoadStop and LoadText each run a query
' built by the caller on conSoft1, fill a DataSet table named tblSales2Control and read only its
' first row, so the caller's query picks the row and every result must carry the same column
' names. VaccantInvNo instead reads tblSalesMaster2 on conSoft for the cboDetailsFrom selection
' and writes txtInvNo and FlagVaccantInvNo. Every routine catches its own errors and reports them
' in a message box without rethrowing.
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

#Region "frmSalesControls2"

#Region "LoadControl"

    ''' <summary>
    ''' Each column's text is turned into the Boolean Visible value by late-bound conversion, so
    ''' "True"/"False" or numeric text work ("0" hides, any other number shows). A DBNull column
    ''' gives "" and a word like "Yes" gives text that cannot convert, so it throws, and every
    ''' control set before that line keeps its new state.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim da As New OleDb.OleDbDataAdapter(strsql, conSoft1)
            Dim ds As New DataSet
            ds.Clear()
            da.Fill(ds, "tblSales2Control")
            ' With no matching row nothing is changed and the controls keep their current
            ' visibility.
            If ds.Tables("tblSales2Control").Rows.Count > 0 Then
                With ds.Tables("tblSales2Control").Rows(0)
                    lblAcName.Visible = .Item("AccountName").ToString
                    lblMode.Visible = .Item("Mode").ToString
                    lblSalesMan.Visible = .Item("SalesMan").ToString
                    lblCurrentBalance.Visible = .Item("CurrentBalance").ToString
                    lblTransport.Visible = .Item("Transport").ToString
                    lblA1.Visible = .Item("A1").ToString
                    lblA2.Visible = .Item("A2").ToString
                    lblA3.Visible = .Item("A3").ToString
                    lblA4.Visible = .Item("A4").ToString
                    lblA5.Visible = .Item("A5").ToString
                    lblCompany2.Visible = .Item("Company").ToString
                    lblComposition.Visible = .Item("Composition").ToString
                    lblCode.Visible = .Item("Code").ToString
                    lblProductName.Visible = .Item("ProductName").ToString
                    lblMRP.Visible = .Item("Mrp").ToString
                    lblRate.Visible = .Item("Rate").ToString
                    lblQty.Visible = .Item("Qty").ToString
                    lblFree.Visible = .Item("Free").ToString
                    ' One column can drive several controls: Free shows or hides both the normal
                    ' and the LS free label, and the matching text boxes follow the same column
                    ' further down.
                    lblLSFree.Visible = .Item("Free").ToString
                    lblDisc.Visible = .Item("Disc").ToString
                    lblSchemeDisc.Visible = .Item("SchemeDisc").ToString
                    lblSize.Visible = .Item("Size1").ToString
                    ' Size1 governs both size labels here and both size text boxes below; the size
                    ' setting has no separate second column.
                    lblSizePlus.Visible = .Item("Size1").ToString
                    lblCB.Visible = .Item("CB").ToString
                    lblBonus.Visible = .Item("Bonus").ToString
                    lblBonusPlus.Visible = .Item("Bonus").ToString

                    ' Bonus is reused for four labels and four text boxes, the normal and LS
                    ' pairs, so they all appear or disappear together.
                    lblLSBonus.Visible = .Item("Bonus").ToString
                    lblLSBonusPlus.Visible = .Item("Bonus").ToString
                    lblCurrentQty.Visible = .Item("CurrentQty").ToString
                    lblC1.Visible = .Item("C1").ToString
                    lblC2.Visible = .Item("C2").ToString
                    lblC3.Visible = .Item("C3").ToString
                    lblC4.Visible = .Item("C4").ToString
                    lblC5.Visible = .Item("C5").ToString
                    ' The batch label follows BatchNo1 only; BatchNo2 affects just cboBatchNo2
                    ' further down.
                    lblBatchNo.Visible = .Item("BatchNo1").ToString
                    lblExpiry.Visible = .Item("Expiry").ToString
                    lblVAT.Visible = .Item("VAT").ToString
                    lblVATOn.Visible = .Item("VAT").ToString
                    lblGodown.Visible = .Item("Godown").ToString

                    lblCST.Visible = .Item("CST").ToString
                    lblCSTOn.Visible = .Item("CST").ToString
                    lblExice.Visible = .Item("Exice").ToString
                    lblExiceOn.Visible = .Item("Exice").ToString
                    lblSurcharge.Visible = .Item("Surcharge").ToString
                    lblSurchargeOn.Visible = .Item("Surcharge").ToString
                    lblRemarks.Visible = .Item("Remarks").ToString
                    lblStepDisc.Visible = .Item("StepDisc").ToString

                    ' From here the entry controls get the same columns as their labels, so a
                    ' hidden caption never leaves its input showing unless the two columns differ,
                    ' as with BatchNo1 and BatchNo2.
                    cboAccountName.Visible = .Item("AccountName").ToString
                    cboMode.Visible = .Item("Mode").ToString
                    cboSalesMan.Visible = .Item("SalesMan").ToString
                    txtCurrentBalance.Visible = .Item("CurrentBalance").ToString
                    txtTransport.Visible = .Item("Transport").ToString
                    txtA1.Visible = .Item("A1").ToString
                    txtA2.Visible = .Item("A2").ToString
                    txtA3.Visible = .Item("A3").ToString
                    txtA4.Visible = .Item("A4").ToString
                    txtA5.Visible = .Item("A5").ToString
                    cboCompany.Visible = .Item("Company").ToString
                    cboComposition.Visible = .Item("Composition").ToString
                    txtCode.Visible = .Item("Code").ToString
                    cboProductName.Visible = .Item("ProductName").ToString
                    txtMrp.Visible = .Item("MRP").ToString
                    txtRate.Visible = .Item("Rate").ToString
                    txtQty.Visible = .Item("Qty").ToString
                    txtFree.Visible = .Item("Free").ToString
                    txtLSFree.Visible = .Item("Free").ToString
                    txtDisc.Visible = .Item("Disc").ToString
                    txtSchemeDisc.Visible = .Item("SchemeDisc").ToString
                    txtSize1.Visible = .Item("Size1").ToString
                    txtSize2.Visible = .Item("Size1").ToString
                    txtCB.Visible = .Item("CB").ToString
                    txtBonus1.Visible = .Item("Bonus").ToString
                    txtBonus2.Visible = .Item("Bonus").ToString
                    txtLSBonus1.Visible = .Item("Bonus").ToString
                    txtLSBonus2.Visible = .Item("Bonus").ToString
                    txtCurrentQty.Visible = .Item("CurrentQty").ToString
                    txtC1.Visible = .Item("C1").ToString
                    txtC2.Visible = .Item("C2").ToString
                    txtC3.Visible = .Item("C3").ToString
                    txtC4.Visible = .Item("C4").ToString
                    txtC5.Visible = .Item("C5").ToString
                    cboBatchNo1.Visible = .Item("BatchNo1").ToString
                    cboBatchNo2.Visible = .Item("BatchNo2").ToString
                    dtpEXP.Visible = .Item("Expiry").ToString
                    cboVat.Visible = .Item("VAT").ToString
                    ' VAT, CST, Exice and Surcharge each drive a rate box, an "on" box and an
                    ' amount box together, while only the rate and "on" labels exist above.
                    txtVatOn.Visible = .Item("VAT").ToString
                    txtVatAmount.Visible = .Item("VAT").ToString
                    cboGodown.Visible = .Item("Godown").ToString
                    txtCst.Visible = .Item("CST").ToString
                    txtCstOn.Visible = .Item("CST").ToString
                    txtCstAmount.Visible = .Item("CST").ToString
                    txtExice.Visible = .Item("Exice").ToString
                    txtExiceOn.Visible = .Item("Exice").ToString
                    txtExiceAmount.Visible = .Item("Exice").ToString
                    txtSurcharge.Visible = .Item("Surcharge").ToString
                    txtSurOn.Visible = .Item("Surcharge").ToString
                    txtSurAmount.Visible = .Item("Surcharge").ToString
                    txtRemarks.Visible = .Item("Remarks").ToString
                    ' StepDisc drives all three step-discount boxes.
                    txtDisc1.Visible = .Item("StepDisc").ToString
                    txtDisc2.Visible = .Item("StepDisc").ToString
                    txtDisc3.Visible = .Item("StepDisc").ToString
                End With
                ' The adapter and DataSet are disposed only when a row was found; an empty result
                ' or an exception skips these calls.
                da.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            ' Err.Description carries the message of the caught exception, so the user sees the
            ' conversion or database error text.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the text of each column of the first row into the SalesStop* members, one per
    ''' setting; the Free, Size1, Bonus, VAT and the other shared columns each fill a single member
    ''' here instead of several controls. With no row these members keep their previous values.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim da As New OleDb.OleDbDataAdapter(strsql, conSoft1)
            Dim ds As New DataSet
            ds.Clear()
            da.Fill(ds, "tblSales2Control")
            If ds.Tables("tblSales2Control").Rows.Count > 0 Then
                With ds.Tables("tblSales2Control").Rows(0)
                    SalesStopAccountName = .Item("AccountName").ToString
                    SalesStopMode = .Item("Mode").ToString
                    SalesStopSalesMan = .Item("SalesMan").ToString
                    SalesStopA1 = .Item("A1").ToString
                    SalesStopA2 = .Item("A2").ToString
                    SalesStopA3 = .Item("A3").ToString
                    SalesStopA4 = .Item("A4").ToString
                    SalesStopA5 = .Item("A5").ToString
                    SalesStopCompany = .Item("Company").ToString
                    SalesStopComposition = .Item("Composition").ToString
                    SalesStopCurrentBalance = .Item("CurrentBalance").ToString
                    SalesStopTransport = .Item("Transport").ToString
                    SalesStopCode = .Item("Code").ToString
                    SalesStopProductName = .Item("ProductName").ToString
                    SalesStopMRP = .Item("MRP").ToString
                    SalesStopRate = .Item("Rate").ToString
                    SalesStopQty = .Item("Qty").ToString
                    SalesStopFree = .Item("Free").ToString
                    SalesStopDisc = .Item("Disc").ToString
                    SalesStopSchemeDisc = .Item("SchemeDisc").ToString
                    SalesStopSize = .Item("Size1").ToString
                    SalesStopCB = .Item("CB").ToString
                    SalesStopBonus = .Item("Bonus").ToString
                    SalesStopCurrentQty = .Item("CurrentQty").ToString
                    SalesStopC1 = .Item("C1").ToString
                    SalesStopC2 = .Item("C2").ToString
                    SalesStopC3 = .Item("C3").ToString
                    SalesStopC4 = .Item("C4").ToString
                    SalesStopC5 = .Item("C5").ToString
                    SalesStopBatchNo1 = .Item("BatchNo1").ToString
                    ' BatchNo2 has its own member, unlike LoadShow's labels, where only BatchNo1
                    ' is read.
                    SalesStopBatchNo2 = .Item("BatchNo2").ToString
                    SalesStopExpiry = .Item("Expiry").ToString
                    SalesStopVAT = .Item("VAT").ToString
                    SalesStopGodown = .Item("Godown").ToString
                    SalesStopCST = .Item("CST").ToString
                    SalesStopExice = .Item("Exice").ToString
                    SalesStopSurcharge = .Item("Surcharge").ToString
                    SalesStopRemarks = .Item("Remarks").ToString
                    SalesStopStepDisc = .Item("StepDisc").ToString
                End With
                da.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Sets label captions from the first row's text, so the query is expected to return display
    ''' names in the same columns that LoadShow reads as flags.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim da As New OleDb.OleDbDataAdapter(strsql, conSoft1)
            Dim ds As New DataSet
            ds.Clear()
            da.Fill(ds, "tblSales2Control")
            If ds.Tables("tblSales2Control").Rows.Count > 0 Then
                With ds.Tables("tblSales2Control").Rows(0)
                    ' Only the primary label of each setting gets a caption; the paired labels
                    ' such as lblLSFree, lblSizePlus, lblBonusPlus, lblVATOn and the CST, Exice
                    ' and Surcharge labels are not touched here.
                    lblAcName.Text = .Item("AccountName").ToString
                    lblMode.Text = .Item("Mode").ToString
                    lblSalesMan.Text = .Item("SalesMan").ToString
                    lblA1.Text = .Item("A1").ToString
                    lblA2.Text = .Item("A2").ToString
                    lblA3.Text = .Item("A3").ToString
                    lblA4.Text = .Item("A4").ToString
                    lblA5.Text = .Item("A5").ToString
                    lblCompany2.Text = .Item("Company").ToString
                    lblComposition.Text = .Item("Composition").ToString
                    lblCurrentBalance.Text = .Item("CurrentBalance").ToString
                    lblTransport.Text = .Item("Transport").ToString
                    lblCode.Text = .Item("Code").ToString
                    lblProductName.Text = .Item("ProductName").ToString
                    lblMRP.Text = .Item("MRP").ToString
                    lblRate.Text = .Item("Rate").ToString
                    lblQty.Text = .Item("Qty").ToString
                    lblFree.Text = .Item("Free").ToString
                    lblDisc.Text = .Item("Disc").ToString
                    lblSchemeDisc.Text = .Item("SchemeDisc").ToString
                    lblSize.Text = .Item("Size1").ToString
                    lblCB.Text = .Item("CB").ToString
                    lblBonus.Text = .Item("Bonus").ToString
                    lblCurrentQty.Text = .Item("CurrentQty").ToString
                    lblC1.Text = .Item("C1").ToString
                    lblC2.Text = .Item("C2").ToString
                    lblC3.Text = .Item("C3").ToString
                    lblC4.Text = .Item("C4").ToString
                    lblC5.Text = .Item("C5").ToString
                    lblBatchNo.Text = .Item("BatchNo1").ToString
                    lblExpiry.Text = .Item("Expiry").ToString
                    lblVAT.Text = .Item("VAT").ToString
                    lblGodown.Text = .Item("Godown").ToString
                    lblRemarks.Text = .Item("Remarks").ToString
                    lblStepDisc.Text = .Item("StepDisc").ToString
                End With
                da.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Looks for the lowest invoice number not yet in tblSalesMaster2, from serial 1 up to one past
    ''' the highest InvNo for the current DetailsFrom, and puts the first free one in txtInvNo.
    ''' </summary>
    Private Sub VaccantInvNo()
        Try
            ' The placeholder is positional under OleDb, so the parameter name added below does
            ' not matter, only its order.
            strQuery = "Select max(InvNo) from tblSalesMaster2 where DetailsFrom=?"

            Dim ds As New DataSet
            Dim Command As New OleDb.OleDbCommand(strQuery, conSoft)
            Command.Parameters.AddWithValue("@DetailsFrom", Me.cboDetailsFrom.Text)
            Dim Adapter As New OleDb.OleDbDataAdapter(Command)
            Adapter.Fill(ds)
            ' ExecuteScalar returns DBNull when no invoice exists for this DetailsFrom; that case
            ' becomes "" and the routine does nothing further, leaving txtInvNo and
            ' FlagVaccantInvNo as they were.
            var = IIf(IsDBNull(Command.ExecuteScalar), "", Command.ExecuteScalar)
            If var <> "" Then
                ' The prefix is taken as SalesPrefix plus one more character, and the serial
                ' starts right after it. Example: with a 2-character SalesPrefix and a maximum of
                ' "SI-00012", the prefix is "SI-" and the serial is "00012", which becomes 12.
                Var3 = SalesPrefix.Length + 1
                Var4 = SalesPrefix.Length + 2
                ' Mid tolerates a length past the end of the string; a serial part that is not
                ' numeric throws here and is reported by the Catch block.
                Dim invSerial As Integer = Mid(var, Var4, var.Length)
                Dim invPrefix As String = Mid(var, 1, Var3)

                ' The formatted text "00013" is assigned back to an Integer, so invSerial ends up
                ' as 13, the upper bound of the search.
                invSerial = Format(CInt(Val(invSerial) + 1), "00000")
                ' Each candidate is the prefix plus the number padded to five digits, for example
                ' "SI-00001" to "SI-00013" in the example above.
                For i As Integer = 1 To invSerial
                    C = i
                    C = Format(CInt(C), "00000")
                    B = invPrefix & C
                    ' The existence check counts InvNo across the whole table without a
                    ' DetailsFrom filter, so a number used under any DetailsFrom counts as taken.
                    ' Single quotes are doubled because B goes into the SQL text.
                    If isidexist("select count(InvNo) from tblSalesMaster2 where InvNo = '" & B.Replace("'", "''") & "' ") = False Then
                        ' Only the first gap is taken; if every candidate up to max+1 already
                        ' exists, the loop ends without changing txtInvNo or setting the flag.
                        txtInvNo.Text = B
                        FlagVaccantInvNo = True
                        Exit For
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try

    End Sub

#End Region

#End Region

End Class
