' Pulls sales-screen settings and finds a free invoice number for this form. LoadStop and LoadText
' each run a caller-supplied query and read only its first row: LoadStop copies the columns into
' the SalesStop values, while LoadText shows them in the form's labels. VaccantInvNo looks at the
' highest InvNo for the selected DetailsFrom in tblSalesMaster and tblSalesMaster3. It then scans
' upward from 1 for the lowest number that neither table holds. Every method reports errors with a
' message box and does not rethrow them.
Imports System.Data.OleDb
Imports System.Data
Imports System.Drawing.Printing
Imports System.Math
Imports System.Data.ConnectionState
Imports Microsoft.Office.Interop


Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only the first row of strsql's result is used. When the query returns no rows, the SalesStop
    ''' values keep their earlier contents. Columns are read by name, so a query missing any listed
    ''' column throws, and the message box then shows the error.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim Da As OleDbDataAdapter
            Dim Ds As New DataSet
            Dim Dr As DataRow
            Ds.Clear()
            Da = New OleDbDataAdapter(strsql, conSoft1)
            Da.Fill(Ds, "tblSalesControl")
            If Ds.Tables("tblSalesControl").Rows.Count > 0 Then
                Dr = Ds.Tables("tblSalesControl").Rows(0)
                SalesStopAccountName = Dr("AccountName").ToString
                SalesStopMode = Dr("Mode").ToString
                SalesStopSalesMan = Dr("SalesMan").ToString
                SalesStopA1 = Dr("A1").ToString
                SalesStopA2 = Dr("A2").ToString
                SalesStopA3 = Dr("A3").ToString
                SalesStopA4 = Dr("A4").ToString
                SalesStopA5 = Dr("A5").ToString
                SalesStopCompany = Dr("Company").ToString
                SalesStopComposition = Dr("Composition").ToString
                SalesStopCurrentBalance = Dr("CurrentBalance").ToString
                SalesStopTransport = Dr("Transport").ToString
                SalesStopCode = Dr("Code").ToString

                SalesStopProductName = Dr("ProductName").ToString
                SalesStopMRP = Dr("MRP").ToString
                SalesStopRate = Dr("Rate").ToString
                SalesStopQty = Dr("Qty").ToString
                SalesStopFree = Dr("Free").ToString
                SalesStopDisc = Dr("Disc").ToString
                SalesStopSchemeDisc = Dr("SchemeDisc").ToString
                SalesStopSize = Dr("Size1").ToString
                SalesStopCB = Dr("CB").ToString
                SalesStopBonus = Dr("Bonus").ToString
                SalesStopCurrentQty = Dr("CurrentQty").ToString
                SalesStopC1 = Dr("C1").ToString
                SalesStopC2 = Dr("C2").ToString
                SalesStopC3 = Dr("C3").ToString
                SalesStopC4 = Dr("C4").ToString
                SalesStopC5 = Dr("C5").ToString
                SalesStopBatchNo1 = Dr("BatchNo1").ToString
                SalesStopBatchNo2 = Dr("BatchNo2").ToString
                SalesStopExpiry = Dr("Expiry").ToString
                SalesStopVAT = Dr("VAT").ToString
                SalesStopGodown = Dr("Godown").ToString
                SalesStopCST = Dr("CST").ToString
                SalesStopExice = Dr("Exice").ToString
                SalesStopSurcharge = Dr("Surcharge").ToString
                SalesStopRemarks = Dr("Remarks").ToString
                SalesStopStepDisc = Dr("StepDisc").ToString

                Da.Dispose()
                Ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Reads the same columns as LoadStop but writes them to labels. BatchNo2, CST, Exice and
    ''' Surcharge are not displayed. If there are no rows, the labels stay as they are.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim Da As OleDbDataAdapter
            Dim Ds As New DataSet
            Dim Dr As DataRow
            Ds.Clear()
            Da = New OleDbDataAdapter(strsql, conSoft1)
            Da.Fill(Ds, "tblSalesControl")
            If Ds.Tables("tblSalesControl").Rows.Count > 0 Then
                Dr = Ds.Tables("tblSalesControl").Rows(0)
                lblAcName.Text = Dr("AccountName").ToString
                lblMode.Text = Dr("Mode").ToString
                lblSalesMan.Text = Dr("SalesMan").ToString
                lblA1.Text = Dr("A1").ToString
                lblA2.Text = Dr("A2").ToString
                lblA3.Text = Dr("A3").ToString
                lblA4.Text = Dr("A4").ToString
                lblA5.Text = Dr("A5").ToString
                lblCompany2.Text = Dr("Company").ToString
                lblComposition.Text = Dr("Composition").ToString
                lblCurrentBalance.Text = Dr("CurrentBalance").ToString
                lblTransport.Text = Dr("Transport").ToString
                lblCode.Text = Dr("Code").ToString

                lblProductName.Text = Dr("ProductName").ToString
                lblMRP.Text = Dr("MRP").ToString
                lblRate.Text = Dr("Rate").ToString
                lblQty.Text = Dr("Qty").ToString
                lblFree.Text = Dr("Free").ToString
                lblDisc.Text = Dr("Disc").ToString
                lblSchemeDisc.Text = Dr("SchemeDisc").ToString
                lblSize.Text = Dr("Size1").ToString
                lblCB.Text = Dr("CB").ToString
                lblBonus.Text = Dr("Bonus").ToString
                lblCurrentQty.Text = Dr("CurrentQty").ToString
                lblC1.Text = Dr("C1").ToString
                lblC2.Text = Dr("C2").ToString
                lblC3.Text = Dr("C3").ToString
                lblC4.Text = Dr("C4").ToString
                lblC5.Text = Dr("C5").ToString
                lblBatchNo.Text = Dr("BatchNo1").ToString
                lblExpiry.Text = Dr("Expiry").ToString
                lblVAT.Text = Dr("VAT").ToString
                lblGodown.Text = Dr("Godown").ToString
                lblRemarks.Text = Dr("Remarks").ToString
                lblStepDisc.Text = Dr("StepDisc").ToString

                Da.Dispose()
                Ds.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Fills txtInvNo with the lowest free number and sets FlagVaccantInvNo to True. If neither
    ''' table has an invoice for this DetailsFrom, the max is empty and nothing changes.
    ''' </summary>
    Private Sub VaccantInvNo()
        Try
            mytable = getSQLResult("Select max(InvNo) from tblSalesMaster where DetailsFrom= '" & Replace(Me.cboDetailsFrom.Text, "'", "''") & "'  ", False)
            var = mytable.Rows(0).Item(0).ToString()
            mytable = getSQLResult("Select max(InvNo) from tblSalesMaster3 where DetailsFrom= '" & Replace(Me.cboDetailsFrom.Text, "'", "''") & "'  ", False)
            Var2 = mytable.Rows(0).Item(0).ToString()
            ' Picks the larger of the two maximums so that numbers used in either table are
            ' counted.
            If Var2 > var Then var = Var2
            If var <> "" Then
                ' Splits var into a head of SalesPrefix.Length + 1 characters (the prefix plus one
                ' separator character) and a numeric tail. For example, with a two-character
                ' prefix and var "AB-00042", Var3 is 3 and Var4 is 4. Var2 becomes "AB-" and Var1
                ' becomes "00042".
                Var3 = SalesPrefix.Length + 1
                Var4 = SalesPrefix.Length + 2
                Var1 = Mid(var, Var4, (var.Length))
                Var2 = Mid(var, 1, Var3)
                ' Sets the upper bound to the current maximum plus one, padded to five digits. In
                ' the example, "00042" becomes "00043", so the loop runs from 1 to 43.
                Var1 = Strings.Format(CInt(Val(Var1) + 1), "00000")
                ' Tries numbers from the lowest upward, so a gap left by a deleted invoice is
                ' reused before a new number is issued. The last value tried, max + 1, is higher
                ' than any number either maximum returned.
                For i As Integer = 1 To Var1
                    C = Convert.ToString(i)
                    C = Strings.Format(CInt(C), "00000")
                    B = Var2 & C
                    ' A number counts as free only if it is missing from both tables. Single
                    ' quotes in B are doubled before B goes into the SQL text.
                    If Not (isidexist("select count(InvNo) from tblSalesMaster where InvNo = '" & Replace(B, "'", "''") & "' ")) Then
                        If Not (isidexist("select count(InvNo) from tblSalesMaster3 where InvNo = '" & Replace(B, "'", "''") & "' ")) Then
                            txtInvNo.Text = B
                            FlagVaccantInvNo = True
                            ' Stops at the first free number, so FlagVaccantInvNo is set only when
                            ' a number is actually placed in txtInvNo.
                            Exit Sub
                        End If
                    End If
                Next
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
