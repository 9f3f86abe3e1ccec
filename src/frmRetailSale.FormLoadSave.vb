Imports System.Data.OleDb


Partial Public Class frmRetailSale
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Every product list gets the same query, so only products that are not deleted and not closed
    ''' can be picked in any of the five lines.
    ''' </summary>
    Private Sub frmRetailSale_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FillCombo(cboProduct1, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'  " & _
                  "  and Status<>'Close' order by ProductName ", "ProductName", "")
        FillCombo(cboProduct2, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'  " & _
                  "  and Status<>'Close' order by ProductName ", "ProductName", "")
        FillCombo(cboProduct3, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'  " & _
                  "  and Status<>'Close' order by ProductName ", "ProductName", "")
        FillCombo(cboProduct4, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'  " & _
                  "  and Status<>'Close' order by ProductName ", "ProductName", "")
        FillCombo(cboProduct5, conSoft, "select ProductName from tblProductMaster where  DeleteMode='N'  " & _
                  "  and Status<>'Close' order by ProductName ", "ProductName", "")

        ' Cleared so no product shows until one is picked or an entry is loaded.
        cboProduct1.Text = ""
        cboProduct2.Text = ""
        cboProduct3.Text = ""
        cboProduct4.Text = ""
        cboProduct5.Text = ""


        lblTotal.Text = ""
        lblPending.Text = ""


        ' MaxCode puts the highest EntryNo into txtEntryNo and loadindividual then shows that
        ' entry. On an empty table the max is null, ToString gives "", nothing is found and the
        ' form is cleared.
        MaxCode()
        loadindividual("select * from tblRetailSale where EntryNo='" + txtEntryNo.Text + "'")
        ' The form opens in view mode: Save off, flagInsert False, grid hidden.
        cmdSave.Enabled = False
        flagInsert = False
        gridView.Visible = False
        cmdClose.Visible = False
        lblMsg.Text = ""

    End Sub
    ''' <summary>
    ''' Builds the next entry number as R plus seven digits and writes it to txtEntryNo. Example:
    ''' max "R0000041" gives "0000041" after the first character, plus 1 is 42, formatted "0000042",
    ''' so "R0000042". With no rows it gives "R0000001". The zero padding keeps the text maximum
    ''' equal to the numeric one.
    ''' </summary>
    Private Function AutoCode() As String
        Dim curID As String

        Dim Tname As String
        strQuery = "Select max(EntryNo) from tblRetailSale "
        Dim dsTemp As New DataSet
        Dim cmdTemp As New OleDbCommand(strQuery, conSoft)
        Dim daTemp As New OleDbDataAdapter(cmdTemp)

        daTemp.Fill(dsTemp)
        ' ExecuteScalar, unlike Fill, does not open the connection itself, so conSoft must already
        ' be open here.
        curID = IIf(IsDBNull(cmdTemp.ExecuteScalar()), "", cmdTemp.ExecuteScalar())
        If curID = "" Then
            txtEntryNo.Text = "R0000001"
        Else
            Tname = curID
            Dim Tvar As String
            Tvar = Mid(Tname, 2, Tname.Length)
            Tvar = Tvar + 1
            Tname = Format(CInt(Tvar), "0000000")
            txtEntryNo.Text = "R" & Tname
        End If
        daTemp.Dispose()
        dsTemp.Dispose()
        cmdTemp.Dispose()
        ' Save ignores this return value and reads the number from txtEntryNo.
        Return txtEntryNo.Text
    End Function
    Private Sub MaxCode()
        ' The max is compared as text, which gives the latest entry only because numbers are
        ' zero-padded to the same width.
        mytable = getSQLResult("Select max(EntryNo) from tblRetailSale ", False)
        txtEntryNo.Text = mytable.Rows(0)(0).ToString
    End Sub
    Private Sub MinCode()
        mytable = getSQLResult("Select max(EntryNo) from tblRetailSale ", False)
        txtEntryNo.Text = mytable.Rows(0)(0).ToString
    End Sub
    ''' <summary>
    ''' True locks the quantity, return, payment and remarks boxes. View mode pairs OnlyRead(True)
    ''' with EnabledTruePanel1(False), and edit mode pairs the opposites.
    ''' </summary>
    Private Sub OnlyRead(ByVal status As Boolean)
        txtQty1.ReadOnly = status
        txtQty2.ReadOnly = status
        txtQty3.ReadOnly = status
        txtQty4.ReadOnly = status
        txtQty5.ReadOnly = status

        txtReturnQty1.ReadOnly = status
        txtReturnQty2.ReadOnly = status
        txtReturnQty3.ReadOnly = status
        txtReturnQty4.ReadOnly = status
        txtReturnQty5.ReadOnly = status

        txtPayment.ReadOnly = status
        txtRemarks.ReadOnly = status
    End Sub
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        dtpDated.Enabled = status
        cboSalesMan.Enabled = status
        cboAccountName.Enabled = status

        cboProduct1.Enabled = status
        cboProduct2.Enabled = status
        cboProduct3.Enabled = status
        cboProduct4.Enabled = status
        cboProduct5.Enabled = status

        cboBatch1.Enabled = status
        cboBatch2.Enabled = status
        cboBatch3.Enabled = status
        cboBatch4.Enabled = status
        cboBatch5.Enabled = status

    End Sub
    Private Sub Save()
        Try
            ' An empty payment is saved as "0.00" rather than as empty text.
            If txtPayment.Text = "" Then
                txtPayment.Text = "0.00"
            End If
            If flagInsert = True Then
                ' The number is recomputed at save time from the table's current maximum,
                ' replacing the one shown since New was clicked.
                AutoCode()
                ' Transfer and SMS are fixed at 'N'. The values passed below must match the column
                ' list one to one and in order, since the ? marks are bound by position.
                strQuery = "insert into tblRetailSale(EntryNo,Dated,AccountNo,AccountName,Address,SalesMan,ProductId1,ProductName1,BatchId1,BatchNo1,Qty1,ReturnQty1," & _
                            "ProductId2, ProductName2, BatchId2, BatchNo2, Qty2, ReturnQty2," & _
                            "ProductId3, ProductName3, BatchId3, BatchNo3, Qty3, ReturnQty3, " & _
                            "ProductId4, ProductName4, BatchId4, BatchNo4, Qty4, ReturnQty4, " & _
                            "ProductId5, ProductName5, BatchId5, BatchNo5, Qty5, ReturnQty5,Payment,Remarks,Transfer,SMS) " & _
                            "values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'N','N')"

                ' AccountNo and each ProductId and BatchId come from fields rather than boxes, so
                ' they must already match the current selections when Save runs.
                getSQLResult(strQuery, False, txtEntryNo.Text, dtpDated.Text, AccountNo, cboAccountName.Text, lblAddress.Text, cboSalesMan.Text, ProductId1, cboProduct1.Text, BatchId1, cboBatch1.Text, txtQty1.Text, txtReturnQty1.Text, ProductId2, cboProduct2.Text, BatchId2, cboBatch2.Text, txtQty2.Text, txtReturnQty2.Text, ProductId3, cboProduct3.Text, BatchId3, cboBatch3.Text, txtQty3.Text, txtReturnQty3.Text, ProductId4, cboProduct4.Text, BatchId4, cboBatch4.Text, txtQty4.Text, txtReturnQty4.Text, ProductId5, cboProduct5.Text, BatchId5, cboBatch5.Text, txtQty5.Text, txtReturnQty5.Text, txtPayment.Text, txtRemarks.Text)

                ' A message is sent only for new entries, and only when SMSFacility holds the text
                ' "True".
                If SMSFacility = "True" Then
                    SMS()
                End If
            ElseIf flagInsert = False Then
                ' EntryNo is the last placeholder because the where clause follows the set list,
                ' so txtEntryNo.Text goes last in the values below.
                strQuery = "update tblRetailSale set Dated=?" & _
                            ",AccountNo=?" & _
                            ",AccountName=?" & _
                             ",Address=?" & _
                            ",SalesMan=?" & _
                            ",ProductId1=?" & _
                            ",ProductName1=?" & _
                            ",BatchId1=?" & _
                            ",BatchNo1=?" & _
                            ",Qty1=?" & _
                            ",ReturnQty1=?" & _
                            ",ProductId2=?" & _
                            ",ProductName2=?" & _
                            ",BatchId2=?" & _
                            ",BatchNo2=?" & _
                            ",Qty2=?" & _
                            ",ReturnQty2=?" & _
                            ",ProductId3=?" & _
                            ",ProductName3=?" & _
                            ",BatchId3=?" & _
                            ",BatchNo3=?" & _
                            ",Qty3=?" & _
                            ",ReturnQty3=?" & _
                            ",ProductId4=?" & _
                            ",ProductName4=?" & _
                            ",BatchId4=?" & _
                            ",BatchNo4=?" & _
                            ",Qty4=?" & _
                            ",ReturnQty4=?" & _
                            ",ProductId5=?" & _
                            ",ProductName5=?" & _
                            ",BatchId5=?" & _
                            ",BatchNo5=?" & _
                            ",Qty5=?" & _
                            ",ReturnQty5=?" & _
                            ",Payment=?" & _
                            ",Remarks=?" & _
                            " where EntryNo=?" & _
                            "  "

                getSQLResult(strQuery, False, dtpDated.Text, AccountNo, cboAccountName.Text, lblAddress.Text, cboSalesMan.Text, ProductId1, cboProduct1.Text, BatchId1, cboBatch1.Text, txtQty1.Text, txtReturnQty1.Text, ProductId2, cboProduct2.Text, BatchId2, cboBatch2.Text, txtQty2.Text, txtReturnQty2.Text, ProductId3, cboProduct3.Text, BatchId3, cboBatch3.Text, txtQty3.Text, txtReturnQty3.Text, ProductId4, cboProduct4.Text, BatchId4, cboBatch4.Text, txtQty4.Text, txtReturnQty4.Text, ProductId5, cboProduct5.Text, BatchId5, cboBatch5.Text, txtQty5.Text, txtReturnQty5.Text, txtPayment.Text, txtRemarks.Text, txtEntryNo.Text)
            End If


            ' After a successful save the form returns to view mode.
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
            gridView.Visible = False
            cmdClose.Visible = False
            OnlyRead(True)
            EnabledTruePanel1(False)
            PanelPending.Visible = False
            ' flagInsert still holds the mode chosen by New or Update, and it picks the message
            ' and focus.
            If flagInsert = True Then
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            Else
                lblMsg.Text = "Update Successfully."
                cmdUpdate.Focus()
            End If

        Catch ex As Exception
            ' On a failure the buttons are not reset, so the form stays in edit mode and the save
            ' can be retried.
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the entry in the grid's current row. Column 0 is EntryNo because fillgrid selects it
    ''' first, and rowcounter keeps the row index.
    ''' </summary>
    Private Sub GridClick()
        ' Skips an empty grid, where there is no current row to read.
        If gridView.VisibleRowCount > 0 Then
            Dim i As Integer = gridView.CurrentRowIndex
            rowcounter = i
            strQuery = "select * from tblRetailSale where EntryNo ='" & gridView.Item(i, 0) & "'"
            loadindividual(strQuery)
            ' A loaded entry is then edited through Update, not inserted.
            flagInsert = False
        End If
    End Sub
End Class
