' Reads one row of field settings through the conSoft1 connection and applies it to the sales form
' in three ways: LoadShow converts each column to Boolean visibility for labels and entry
' controls, LoadStop copies the column text into the SalesStop fields, and LoadText puts it into
' label captions. All three take a caller-built SQL string, fill a table named tblSalesControl,
' use only its first row, and do nothing when no row comes back. VaccantInvNo works on
' tblSalesMaster3 through conSoft instead, looking for the lowest unused invoice number below the
' current maximum. Errors in any of them go to a message box rather than to the caller.
Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

#Region " i function api"

#Region " Load Show"

    ''' <summary>
    ''' Each assignment relies on Visual Basic's implicit String-to-Boolean conversion, so a column
    ''' must hold text such as "True", "False" or a number (nonzero gives True). A value that cannot
    ''' be converted throws, which skips every later assignment and lands in the Catch below.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim adp As OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim dr As DataRow

            ' The DataSet is newly created, so this Clear has nothing to remove. Fill then creates
            ' the tblSalesControl table that the following lines index by name.
            ds.Clear()
            adp = New OleDb.OleDbDataAdapter(strsql, conSoft1)
            adp.Fill(ds, "tblSalesControl")
            ' An empty result leaves every control's visibility as it was, and no message is
            ' shown.
            If ds.Tables("tblSalesControl").Rows.Count > 0 Then
                dr = ds.Tables("tblSalesControl").Rows(0)
                ' Label visibility comes first. One column can drive several labels, e.g. Bonus
                ' controls lblBonus, lblBonusPlus, lblLSBonus and lblLSBonusPlus together.
                lblAcName.Visible = dr("AccountName").ToString
                lblMode.Visible = dr("Mode").ToString
                lblSalesMan.Visible = dr("SalesMan").ToString
                lblCurrentBalance.Visible = dr("CurrentBalance").ToString
                lblTransport.Visible = dr("Transport").ToString
                ' The A1 to A5 text is also kept in the SalesStop fields here, the same values
                ' LoadStop stores, so these five fields are refreshed by either method.
                SalesStopA1 = dr("A1").ToString
                SalesStopA2 = dr("A2").ToString
                SalesStopA3 = dr("A3").ToString
                SalesStopA4 = dr("A4").ToString
                SalesStopA5 = dr("A5").ToString
                lblA1.Visible = dr("A1").ToString
                lblA2.Visible = dr("A2").ToString
                lblA3.Visible = dr("A3").ToString
                lblA4.Visible = dr("A4").ToString
                lblA5.Visible = dr("A5").ToString
                lblCompany2.Visible = dr("Company").ToString
                lblComposition.Visible = dr("Composition").ToString
                lblCode.Visible = dr("Code").ToString
                lblProductName.Visible = dr("ProductName").ToString
                lblMRP.Visible = dr("Mrp").ToString
                lblRate.Visible = dr("Rate").ToString
                lblQty.Visible = dr("Qty").ToString
                lblFree.Visible = dr("Free").ToString
                lblLSFree.Visible = dr("Free").ToString
                lblDisc.Visible = dr("Disc").ToString
                lblSchemeDisc.Visible = dr("SchemeDisc").ToString
                lblSize.Visible = dr("Size1").ToString
                lblSizePlus.Visible = dr("Size1").ToString
                lblCB.Visible = dr("CB").ToString
                lblBonus.Visible = dr("Bonus").ToString
                lblBonusPlus.Visible = dr("Bonus").ToString
                lblLSBonus.Visible = dr("Bonus").ToString
                lblLSBonusPlus.Visible = dr("Bonus").ToString
                lblCurrentQty.Visible = dr("CurrentQty").ToString
                lblC1.Visible = dr("C1").ToString
                lblC2.Visible = dr("C2").ToString
                lblC3.Visible = dr("C3").ToString
                lblC4.Visible = dr("C4").ToString
                lblC5.Visible = dr("C5").ToString
                lblBatchNo.Visible = dr("BatchNo1").ToString
                lblExpiry.Visible = dr("Expiry").ToString
                lblVAT.Visible = dr("VAT").ToString
                lblVATOn.Visible = dr("VAT").ToString
                lblGodown.Visible = dr("Godown").ToString
                lblCST.Visible = dr("CST").ToString
                lblCSTOn.Visible = dr("CST").ToString
                lblExice.Visible = dr("Exice").ToString
                lblExiceOn.Visible = dr("Exice").ToString
                lblSurcharge.Visible = dr("Surcharge").ToString
                lblSurchargeOn.Visible = dr("Surcharge").ToString
                lblCess.Visible = dr("Cess").ToString
                lblRemarks.Visible = dr("Remarks").ToString
                lblStepDisc.Visible = dr("StepDisc").ToString

                ' The entry controls follow with the same columns. VAT, CST, Exice and Surcharge
                ' each switch a rate box plus its "On" and "Amount" boxes as a group, and StepDisc
                ' switches all three step discount boxes.
                cboAccountName.Visible = dr("AccountName").ToString
                cboMode.Visible = dr("Mode").ToString
                cboSalesMan.Visible = dr("SalesMan").ToString
                txtCurrentBalance.Visible = dr("CurrentBalance").ToString
                txtTransport.Visible = dr("Transport").ToString
                txtA1.Visible = dr("A1").ToString
                txtA2.Visible = dr("A2").ToString
                txtA3.Visible = dr("A3").ToString
                txtA4.Visible = dr("A4").ToString
                txtA5.Visible = dr("A5").ToString
                cboCompany.Visible = dr("Company").ToString
                cboComposition.Visible = dr("Composition").ToString
                txtCode.Visible = dr("Code").ToString
                cboProductName.Visible = dr("ProductName").ToString
                txtMrp.Visible = dr("MRP").ToString
                txtRate.Visible = dr("Rate").ToString
                txtQty.Visible = dr("Qty").ToString
                txtFree.Visible = dr("Free").ToString
                txtLSFree.Visible = dr("Free").ToString
                txtDisc.Visible = dr("Disc").ToString
                txtSchemeDisc.Visible = dr("SchemeDisc").ToString
                txtSize1.Visible = dr("Size1").ToString
                txtSize2.Visible = dr("Size1").ToString
                txtCB.Visible = dr("CB").ToString
                txtBonus1.Visible = dr("Bonus").ToString
                txtBonus2.Visible = dr("Bonus").ToString
                txtLSBonus1.Visible = dr("Bonus").ToString
                txtLSBonus2.Visible = dr("Bonus").ToString
                txtCurrentQty.Visible = dr("CurrentQty").ToString
                txtC1.Visible = dr("C1").ToString
                txtC2.Visible = dr("C2").ToString
                txtC3.Visible = dr("C3").ToString
                txtC4.Visible = dr("C4").ToString
                txtC5.Visible = dr("C5").ToString
                ' Unlike the labels, the two batch controls read different columns: BatchNo1 for
                ' the first and BatchNo2 for the second.
                cboBatchNo1.Visible = dr("BatchNo1").ToString
                cboBatchNo2.Visible = dr("BatchNo2").ToString
                dtpEXP.Visible = dr("Expiry").ToString
                cboVat.Visible = dr("VAT").ToString
                txtVatOn.Visible = dr("VAT").ToString
                txtVatAmount.Visible = dr("VAT").ToString
                cboGodown.Visible = dr("Godown").ToString
                txtCst.Visible = dr("CST").ToString
                txtCstOn.Visible = dr("CST").ToString
                txtCstAmount.Visible = dr("CST").ToString
                txtExice.Visible = dr("Exice").ToString
                txtExiceOn.Visible = dr("Exice").ToString
                txtExiceAmount.Visible = dr("Exice").ToString
                txtSurcharge.Visible = dr("Surcharge").ToString
                txtSurOn.Visible = dr("Surcharge").ToString
                txtSurAmount.Visible = dr("Surcharge").ToString
                txtCessAmt.Visible = dr("Cess").ToString
                txtRemarks.Visible = dr("Remarks").ToString
                txtDisc1.Visible = dr("StepDisc").ToString
                txtDisc2.Visible = dr("StepDisc").ToString
                txtDisc3.Visible = dr("StepDisc").ToString
                ' Disposal sits inside the row check, so it runs only when at least one row was
                ' returned.
                adp.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            ' Err.Description carries the message of the exception just caught, so a bad
            ' conversion or query error is reported and the method returns normally.
            MsgBox(Err.Description)
        End Try
    End Sub

#End Region

#Region " Load Stop"

    ''' <summary>
    ''' The raw column text is stored without conversion, so these fields hold whatever the row
    ''' holds; a DBNull column becomes an empty string through ToString.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim adp As OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim dr As DataRow

            ds.Clear()
            adp = New OleDb.OleDbDataAdapter(strsql, conSoft1)
            adp.Fill(ds, "tblSalesControl")
            If ds.Tables("tblSalesControl").Rows.Count > 0 Then
                dr = ds.Tables("tblSalesControl").Rows(0)
                ' Size1 and Bonus each feed one field here, although LoadShow fans them out to
                ' several controls.
                SalesStopAccountName = dr("AccountName").ToString
                SalesStopMode = dr("Mode").ToString
                SalesStopSalesMan = dr("SalesMan").ToString
                SalesStopA1 = dr("A1").ToString
                SalesStopA2 = dr("A2").ToString
                SalesStopA3 = dr("A3").ToString
                SalesStopA4 = dr("A4").ToString
                SalesStopA5 = dr("A5").ToString
                SalesStopCompany = dr("Company").ToString
                SalesStopComposition = dr("Composition").ToString
                SalesStopCurrentBalance = dr("CurrentBalance").ToString
                SalesStopTransport = dr("Transport").ToString
                SalesStopCode = dr("Code").ToString
                SalesStopProductName = dr("ProductName").ToString
                SalesStopMRP = dr("MRP").ToString
                SalesStopRate = dr("Rate").ToString
                SalesStopQty = dr("Qty").ToString
                SalesStopFree = dr("Free").ToString
                SalesStopDisc = dr("Disc").ToString
                SalesStopSchemeDisc = dr("SchemeDisc").ToString
                SalesStopSize = dr("Size1").ToString
                SalesStopCB = dr("CB").ToString
                SalesStopBonus = dr("Bonus").ToString
                SalesStopCurrentQty = dr("CurrentQty").ToString
                SalesStopC1 = dr("C1").ToString
                SalesStopC2 = dr("C2").ToString
                SalesStopC3 = dr("C3").ToString
                SalesStopC4 = dr("C4").ToString
                SalesStopC5 = dr("C5").ToString
                SalesStopBatchNo1 = dr("BatchNo1").ToString
                SalesStopBatchNo2 = dr("BatchNo2").ToString
                SalesStopExpiry = dr("Expiry").ToString
                SalesStopVAT = dr("VAT").ToString
                SalesStopGodown = dr("Godown").ToString
                SalesStopCST = dr("CST").ToString
                SalesStopExice = dr("Exice").ToString
                SalesStopSurcharge = dr("Surcharge").ToString
                SalesStopRemarks = dr("Remarks").ToString
                SalesStopStepDisc = dr("StepDisc").ToString

                adp.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

#End Region

#Region " Load Text"

    ''' <summary>
    ''' Only label captions change. Each label shows the text of its matching column, and the entry
    ''' controls are left alone.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim adp As OleDb.OleDbDataAdapter
            Dim ds As New DataSet
            Dim dr As DataRow

            ds.Clear()
            adp = New OleDb.OleDbDataAdapter(strsql, conSoft1)
            adp.Fill(ds, "tblSalesControl")
            If ds.Tables("tblSalesControl").Rows.Count > 0 Then
                dr = ds.Tables("tblSalesControl").Rows(0)
                lblAcName.Text = dr("AccountName").ToString
                lblMode.Text = dr("Mode").ToString
                lblSalesMan.Text = dr("SalesMan").ToString
                lblA1.Text = dr("A1").ToString
                lblA2.Text = dr("A2").ToString
                lblA3.Text = dr("A3").ToString
                lblA4.Text = dr("A4").ToString
                lblA5.Text = dr("A5").ToString
                lblCompany2.Text = dr("Company").ToString
                lblComposition.Text = dr("Composition").ToString
                lblCurrentBalance.Text = dr("CurrentBalance").ToString
                lblTransport.Text = dr("Transport").ToString
                lblCode.Text = dr("Code").ToString
                lblProductName.Text = dr("ProductName").ToString
                lblMRP.Text = dr("MRP").ToString
                lblRate.Text = dr("Rate").ToString
                lblQty.Text = dr("Qty").ToString
                lblFree.Text = dr("Free").ToString
                lblDisc.Text = dr("Disc").ToString
                lblSchemeDisc.Text = dr("SchemeDisc").ToString
                lblSize.Text = dr("Size1").ToString
                lblCB.Text = dr("CB").ToString
                lblBonus.Text = dr("Bonus").ToString
                lblCurrentQty.Text = dr("CurrentQty").ToString
                lblC1.Text = dr("C1").ToString
                lblC2.Text = dr("C2").ToString
                lblC3.Text = dr("C3").ToString
                lblC4.Text = dr("C4").ToString
                lblC5.Text = dr("C5").ToString
                lblBatchNo.Text = dr("BatchNo1").ToString
                lblExpiry.Text = dr("Expiry").ToString
                lblVAT.Text = dr("VAT").ToString
                lblGodown.Text = dr("Godown").ToString
                lblRemarks.Text = dr("Remarks").ToString
                lblStepDisc.Text = dr("StepDisc").ToString

                adp.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

#End Region

#Region " New Module"

    ''' <summary>
    ''' Scans for a gap in the invoice sequence. For example, a maximum of "S00012" gives prefix "S"
    ''' and number 12, so S00001 through S00012 are tried in order. If S00004 is the first one
    ''' isidexist does not report, it goes into txtInvNo and the flag is set.
    ''' </summary>
    Private Sub VaccantInvNo()
        Dim i As Integer
        Try
            ' The maximum is taken per DetailsFrom value, but the existence check in the loop
            ' looks at InvNo across the whole table.
            strQuery = "Select max(InvNo) from tblSalesMaster3 where DetailsFrom=?"
            Dim ds As New DataSet
            Dim cmd As New OleDb.OleDbCommand(strQuery, conSoft)
            cmd.Parameters.AddWithValue("@DetailsFrom", cboDetailsFrom.Text)
            Dim da As New OleDb.OleDbDataAdapter(cmd)
            da.Fill(ds)
            Dim InvOk As String
            ' IIf evaluates both of its arguments, so ExecuteScalar runs twice here. A NULL
            ' maximum, as with no matching rows, becomes an empty string and skips the scan.
            InvOk = IIf(IsDBNull(cmd.ExecuteScalar), "", cmd.ExecuteScalar)
            If Not InvOk = "" Then
                Dim ActuallPrefix As String
                Dim ActualNo1 As Integer

                ' var, C and B are not declared in this method, so their last values remain after
                ' it returns.
                var = InvOk
                ActuallPrefix = Mid(var, 1, 1)
                ' Everything after the first character must read as an integer. Text such as
                ' "S12A" fails the conversion and goes to the Catch.
                ActualNo1 = Mid(var, 2, var.Length)
                ' Formatting with "0" and assigning back to an Integer leaves the number
                ' unchanged. For 12 it stays 12.
                ActualNo1 = Format(ActualNo1, "0")

                ' When the maximum number is 0 or less, the loop body never runs.
                For i = 1 To ActualNo1
                    C = CStr(i)
                    ' "00000" sets a minimum width of five digits: 7 becomes "00007", while 123456
                    ' stays "123456".
                    C = Format(CInt(C), "00000")

                    B = ActuallPrefix & C
                    ' Doubling any single quote keeps the built number inside the SQL string
                    ' literal.
                    If Not (isidexist("select count(InvNo) from tblSalesMaster3 where InvNo = '" & Replace(B, "'", "''") & "' ")) Then
                        txtInvNo.Text = B
                        ' The method returns at the first free number, so later gaps are not
                        ' examined. If every number up to the maximum exists, txtInvNo and the
                        ' flag are left unchanged.
                        Me.FlagVaccantInvNo = True
                        Return
                    End If

                Next
            End If
        Catch Ex As Exception
            ' Any failure in the query, conversion or lookup is shown in a message box, and
            ' txtInvNo keeps its previous value.
            MsgBox(Err.Description)

        End Try

    End Sub

#End Region

#End Region

#Region " Variable "

#End Region

End Class
