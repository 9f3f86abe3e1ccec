' Configures the jewelry sales form from settings rows and looks for an unused invoice number. The
' three loaders each take a SQL query, fill a DataSet through conSoft1 and read only the first
' returned row, looking up columns by name. LoadShow turns column values into control visibility,
' LoadStop keeps them as text in form-level SalesStop variables, and LoadText writes them into
' label captions. VaccantInvNo uses conSoft instead and scans for the lowest free invoice number
' below the current maximum. In every routine an exception ends the routine, keeps any assignments
' already made and shows the error text in a message box.
Imports System.Data.OleDb


Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Each column's text goes into a Boolean Visible property through implicit conversion. "True"
    ''' or "False" convert, and so do numbers: "0" hides and any other number shows. Other text
    ''' raises an exception, and so does a null column, whose ToString gives empty text. The
    ''' exception skips the remaining assignments and ends at the message box.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try

            Dim adp As OleDbDataAdapter
            Dim DT As DataTable
            Dim ds As New DataSet
            Dim dr As DataRow

            ds.Clear()
            adp = New OleDbDataAdapter(strsql, conSoft1)
            adp.Fill(ds, "tblSales2Control")

            ' Only the first row counts, and an empty result leaves every control's visibility as
            ' it was.
            If ds.Tables("tblSales2Control").Rows.Count > 0 Then
                dr = ds.Tables("tblSales2Control").Rows(0)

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
                lblMRP.Visible = dr.Item("Mrp").ToString
                lblRate.Visible = dr.Item("Rate").ToString
                lblQty.Visible = dr.Item("Qty").ToString
                lblFree.Visible = dr.Item("Free").ToString

                ' One column can drive several controls. Free also governs lblLSFree, Size1
                ' governs lblSize and lblSizePlus, and Bonus governs four labels.
                lblLSFree.Visible = dr.Item("Free").ToString
                lblDisc.Visible = dr.Item("Disc").ToString
                lblSchemeDisc.Visible = dr.Item("SchemeDisc").ToString
                lblSize.Visible = dr.Item("Size1").ToString
                lblSizePlus.Visible = dr.Item("Size1").ToString
                lblCB.Visible = dr.Item("CB").ToString
                lblBonus.Visible = dr.Item("Bonus").ToString
                lblBonusPlus.Visible = dr.Item("Bonus").ToString
                lblLSBonus.Visible = dr.Item("Bonus").ToString
                lblLSBonusPlus.Visible = dr.Item("Bonus").ToString


                lblCurrentQty.Visible = dr.Item("CurrentQty").ToString

                lblC1.Visible = dr.Item("C1").ToString
                lblC2.Visible = dr.Item("C2").ToString
                lblC3.Visible = dr.Item("C3").ToString
                lblC4.Visible = dr.Item("C4").ToString
                lblC5.Visible = dr.Item("C5").ToString

                lblBatchNo.Visible = dr.Item("BatchNo1").ToString
                lblExpiry.Visible = dr.Item("Expiry").ToString
                lblVAT.Visible = dr.Item("VAT").ToString
                ' VAT, CST, Exice and Surcharge each also govern their paired "On" label, so the
                ' pair appears or disappears together.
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

                ' Input controls read the same columns as their labels, so a label and its input
                ' share one setting. The exception is cboBatchNo2, which reads BatchNo2, a column
                ' that has no label.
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
                ' This reads "MRP" while lblMRP reads "Mrp". DataRow lookup falls back to a
                ' case-insensitive match, so both find the same unique column.
                txtMrp.Visible = dr.Item("MRP").ToString
                txtRate.Visible = dr.Item("Rate").ToString
                txtQty.Visible = dr.Item("Qty").ToString
                txtFree.Visible = dr.Item("Free").ToString
                txtLSFree.Visible = dr.Item("Free").ToString
                txtDisc.Visible = dr.Item("Disc").ToString
                txtSchemeDisc.Visible = dr.Item("SchemeDisc").ToString
                txtSize1.Visible = dr.Item("Size1").ToString
                txtSize2.Visible = dr.Item("Size1").ToString
                txtCB.Visible = dr.Item("CB").ToString
                txtBonus1.Visible = dr.Item("Bonus").ToString
                txtBonus2.Visible = dr.Item("Bonus").ToString
                txtLSBonus1.Visible = dr.Item("Bonus").ToString
                txtLSBonus2.Visible = dr.Item("Bonus").ToString

                txtCurrentQty.Visible = dr.Item("CurrentQty").ToString

                txtC1.Visible = dr.Item("C1").ToString
                txtC2.Visible = dr.Item("C2").ToString
                txtC3.Visible = dr.Item("C3").ToString
                txtC4.Visible = dr.Item("C4").ToString
                txtC5.Visible = dr.Item("C5").ToString

                cboBatchNo1.Visible = dr.Item("BatchNo1").ToString
                cboBatchNo2.Visible = dr.Item("BatchNo2").ToString
                dtpEXP.Visible = dr.Item("Expiry").ToString
                ' The VAT column alone controls the rate combo, the base box and the amount box.
                ' CST, Exice and Surcharge below work the same way for their three boxes each.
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
                ' StepDisc shows or hides all three step discount boxes at once.
                txtDisc1.Visible = dr.Item("StepDisc").ToString
                txtDisc2.Visible = dr.Item("StepDisc").ToString
                txtDisc3.Visible = dr.Item("StepDisc").ToString
                adp.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            ' Err.Description carries the message of the exception just caught, such as a failed
            ' conversion or a missing column.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Runs the same query pattern as LoadShow, but stores each column as plain text in form-level
    ''' variables with no conversion. A null column therefore becomes empty text instead of an
    ''' error. The values stay until the next successful call overwrites them.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try

            Dim adp As OleDbDataAdapter
            Dim DT As DataTable
            Dim ds As New DataSet
            Dim dr As DataRow

            ds.Clear()
            adp = New OleDbDataAdapter(strsql, conSoft1)
            adp.Fill(ds, "tblSales2Control")

            ' With no row, the SalesStop values from any earlier call stay in place.
            If ds.Tables("tblSales2Control").Rows.Count > 0 Then
                dr = ds.Tables("tblSales2Control").Rows(0)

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
                ' A single value is kept for Size1 and for Bonus, unlike the paired controls in
                ' LoadShow. Both batch number columns are stored separately.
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

                adp.Dispose()
                ds.Dispose()

            End If

        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Sets caption text only, for labels and not for inputs. Labels such as lblLSFree,
    ''' lblSizePlus, lblBonusPlus, lblVATOn, lblCST, lblCSTOn, lblExice, lblSurcharge and their "On"
    ''' partners receive no caption here.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try

            Dim adp As OleDbDataAdapter
            Dim DT As DataTable
            Dim ds As New DataSet
            Dim dr As DataRow

            ds.Clear()
            adp = New OleDbDataAdapter(strsql, conSoft1)
            adp.Fill(ds, "tblSales2Control")

            ' An empty result leaves every caption unchanged. Null columns give empty captions
            ' rather than errors, because Text takes the string directly.
            If ds.Tables("tblSales2Control").Rows.Count > 0 Then
                dr = ds.Tables("tblSales2Control").Rows(0)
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

                adp.Dispose()
                ds.Dispose()

            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub VaccantInvNo()
        Try
            Dim com As OleDbCommand
            Dim da As OleDbDataAdapter
            Dim ds As New DataSet
            Dim strId As String
            Dim strField1, strfield2 As String
            Dim intField As Integer

            ' The maximum is taken only among invoices whose DetailsFrom matches the combo's
            ' current text. That text is bound to the single positional "?" parameter.
            strQuery = "Select max(InvNo) from tblSalesMaster2 where DetailsFrom=?"
            com = New OleDbCommand(strQuery, conSoft)
            com.Parameters.AddWithValue("?", cboDetailsFrom.Text)
            da = New OleDbDataAdapter(com)
            da.Fill(ds)
            ' IIf evaluates both of its arguments, so the scalar query runs again even when the
            ' first result is null. A null maximum, meaning no invoices for this DetailsFrom,
            ' gives "" and skips the search.
            strId = IIf(IsDBNull(com.ExecuteScalar()), "", com.ExecuteScalar())

            If strId <> "" Then
                var = strId
                ' The invoice number is treated as one prefix character followed by digits. For
                ' example, "S00012" splits into the prefix "S" and the number 12.
                strField1 = Microsoft.VisualBasic.Left(var, 1)
                ' Mid returns the digits after the prefix, and assigning them to an Integer
                ' converts them. A non-numeric remainder raises an exception that ends in the
                ' message box.
                intField = Mid(var, 2, var.Length)
                ' Formatting with "0" and converting back to Integer leaves the value unchanged,
                ' for example 12 stays 12.
                intField = Format(intField, "0")

                ' Candidates run from 1 up to the current maximum, so the lowest gap is found
                ' first. With a maximum of S00012, the candidates are S00001 through S00012.
                For Counter As Integer = 1 To intField

                    C = Counter
                    ' The counter is padded to five digits, for example 1 becomes "00001". The
                    ' candidate then matches the stored format, such as "S00001".
                    C = Format(CInt(C), "00000")
                    B = strField1 & C

                    ' The existence check compares the exact candidate string and is not limited
                    ' to the selected DetailsFrom. A number used under any DetailsFrom therefore
                    ' counts as taken.
                    If (isidexist("select count(InvNo) from tblSalesMaster2 where InvNo = '" & B & "' ") = False) Then
                        ' The first free candidate is written to the invoice box and the flag is
                        ' set. If every number up to the maximum exists, the loop ends without
                        ' changing txtInvNo or the flag.
                        txtInvNo.Text = B
                        FlagVaccantInvNo = True
                        Exit Sub
                    End If
                Next
            End If

        Catch ex As Exception
            ' Failures from the queries or from the number conversion all end here, and the
            ' invoice box keeps its previous value.
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
