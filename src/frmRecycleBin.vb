' Shows soft-deleted records from several business tables in one grid and lets the user restore
' them or remove them for good. On load, tblRecycleBin is emptied and rebuilt: each source table
' is scanned for rows with DeleteMode='Y', and Submit inserts one bin row per record. Selecting a
' grid row runs Load, which copies that bin row's Id and TableName into form fields. The Restore
' and Delete buttons choose a handler by TableName and act on that Id. Each handler then removes
' the bin row by the RNo in the grid's first column and rebinds the grid, so the fields describe
' whatever row was last selected.
Imports System.Data.OleDb

Public Class frmRecycleBin
    Dim strQuery As String
    Dim strQuery1 As String
    Dim strQuery2 As String
    Dim AcGroupId As String
    Dim rowcounter As Integer
    ''' <summary>
    ''' mytable holds the grid's data source, and mytable2 holds each Recycle scan's result. Both
    ''' are reused across calls, so each call overwrites what the previous one left.
    ''' </summary>
    Dim mytable, mytable1, mytable2, mytable3 As DataTable
    Dim var As String
    Dim dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' This state is shared by two paths. The Recycle methods set all five fields before each
    ''' Submit call. Load later sets only ID and TableName, which the Restore and Delete handlers
    ''' read. Name, DateTime1 and DeleteFrom matter only while the bin is being built.
    ''' </summary>
    Dim DeleteFrom, ID, Name, DateTime1, TableName As String

    Dim CurrBalance As Int32

    ''' <summary>
    ''' Close is called before Dispose, so the form's closing events run before its resources are
    ''' released.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles CmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub
    ''' <summary>
    ''' Chooses the restore routine by the TableName that Load took from the selected bin row. If
    ''' nothing is selected or the bin row was not found, TableName is empty, no branch matches, and
    ''' the message box is shown.
    ''' </summary>
    Private Sub cmdRestore_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRestore.Click
        If TableName = "tblAccountMaster" Then
            RestoreAccount()
        ElseIf TableName = "tblCashBook" Then
            RestoreCashBook()
        ElseIf TableName = "tblCreditNoteMaster" Then
            RestoreCreditNote()
        ElseIf TableName = "tblDebitNoteMaster" Then
            RestoreDebitNote()
        ElseIf TableName = "tblGeneralMaster" Then
            RestoreGeneral()
        ElseIf TableName = "tblLetter" Then
            RestoreLetter()
        ElseIf TableName = "tblProductMaster" Then
            RestoreProduct()
        ElseIf TableName = "tblPurchaseMaster" Then
            RestorePurchase()
        ElseIf TableName = "tblSalesMaster" Then
            RestoreSales()
        ElseIf TableName = "tblUserMaster" Then
            RestoreUser()

        Else
            MsgBox("Some misteques in Restoring.")
        End If

        ' The status label is set after the If block whichever branch ran, including the unmatched
        ' one.
        lblMsg.Text = "Restore Complete"

    End Sub

    ''' <summary>
    ''' Rebinds the grid to the current contents of tblRecycleBin. Rows are sorted by source label
    ''' and then by Id, so records from one table stay together. Every Restore and Delete handler
    ''' calls this after removing its bin row, so the grid never shows a row that is already gone.
    ''' </summary>
    Private Sub Fillgrid()
        Dim width() As Integer
        Try
            ' RNo is aliased as [No] and selected first. GridClick and the handlers read column 0
            ' of the grid as the bin row key, so this must stay the first column.
            strQuery = "Select RNo as [No],DeleteFrom,DateTime1,Id,Name from tblRecycleBin order by Deletefrom,Id"
            mytable = getSQLResultReports(strQuery, False)
            gridView.DataSource = mytable
            ' ReDim width(4) gives five slots, indexes 0 to 4, one for each selected column in
            ' order: No, DeleteFrom, DateTime1, Id, Name. Adding a column to the query needs
            ' another slot here.
            ReDim width(4)
            width(0) = 100
            width(1) = 150
            width(2) = 150

            width(3) = 130
            width(4) = 250

            SetGridColWidth(mytable, gridView, width, "Alex")
            gridView.ReadOnly = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "Recycle"
    ''' <summary>
    ''' Copies each soft-deleted account into the bin. The three selected columns are read by
    ''' position as key, display name and timestamp, so the column order in the Select matters.
    ''' Every other Recycle method follows the same pattern, with its own key column and its own
    ''' DeleteFrom label.
    ''' </summary>
    Private Sub RecycleAccount()
        Try
            mytable2 = getSQLResult("Select AccountNo,AccountName,DateTime1 from tblAccountMaster where DeleteMode='Y' ", False)
            For i = 0 To mytable2.Rows.Count - 1

                ID = mytable2.Rows(i).Item(0).ToString
                Name = mytable2.Rows(i).Item(1).ToString
                DateTime1 = mytable2.Rows(i).Item(2).ToString
                DeleteFrom = "ACCOUNT"
                ' TableName is stored with each bin row. It is the exact string the Restore and
                ' Delete dispatchers compare against, so it must match their branches character
                ' for character.
                TableName = "tblAccountMaster"
                Submit()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub RecycleCashBook()
        Try
            mytable2 = getSQLResult("Select EntryNo,AcName,DateTime1 from tblCashBook where DeleteMode='Y' ", False)
            For i = 0 To mytable2.Rows.Count - 1

                ID = mytable2.Rows(i).Item(0).ToString
                Name = mytable2.Rows(i).Item(1).ToString
                DateTime1 = mytable2.Rows(i).Item(2).ToString
                DeleteFrom = "CASHBOOK"
                TableName = "tblCashBook"
                Submit()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub RecycleCreditNote()
        Try
            mytable2 = getSQLResult("Select InvNo,AccountName,DateTime1 from tblCreditNoteMaster where DeleteMode='Y' ", False)
            For i = 0 To mytable2.Rows.Count - 1
                ID = mytable2.Rows(i).Item(0).ToString
                Name = mytable2.Rows(i).Item(1).ToString
                DateTime1 = mytable2.Rows(i).Item(2).ToString
                DeleteFrom = "CREDIT NOTE"
                TableName = "tblCreditNoteMaster"
                Submit()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub RecycleDebitNote()
        Try
            mytable2 = getSQLResult("Select InvNo,AccountName,DateTime1 from tblDebitNoteMaster where DeleteMode='Y' ", False)
            For i = 0 To mytable2.Rows.Count - 1
                ID = mytable2.Rows(i).Item(0).ToString
                Name = mytable2.Rows(i).Item(1).ToString
                DateTime1 = mytable2.Rows(i).Item(2).ToString
                DeleteFrom = "DEBIT NOTE"
                TableName = "tblDebitNoteMaster"
                Submit()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub RecycleGeneral()
        Try
            mytable2 = getSQLResult("Select Id,Name,DateTime1 from tblGeneralMaster where DeleteMode='Y' ", False)
            For i = 0 To mytable2.Rows.Count - 1
                ID = mytable2.Rows(i).Item(0).ToString
                Name = mytable2.Rows(i).Item(1).ToString
                DateTime1 = mytable2.Rows(i).Item(2).ToString
                DeleteFrom = "GENERAL"
                TableName = "tblGeneralMaster"
                Submit()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub RecycleLetter()
        Try
            ' For letters, the To1 column fills the Name slot, so the bin's Name column shows the
            ' recipient here.
            mytable2 = getSQLResult("Select RefNo,To1,DateTime1 from tblLetter where DeleteMode='Y' ", False)
            For i = 0 To mytable2.Rows.Count - 1
                ID = mytable2.Rows(i).Item(0).ToString
                Name = mytable2.Rows(i).Item(1).ToString
                DateTime1 = mytable2.Rows(i).Item(2).ToString
                DeleteFrom = "LETTER"
                TableName = "tblLetter"
                Submit()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub RecycleSales()
        Try
            mytable2 = getSQLResult("Select InvNo,AccountName,DateTime1 from tblSalesMaster where DeleteMode='Y' ", False)
            For i = 0 To mytable2.Rows.Count - 1

                ID = mytable2.Rows(i).Item(0).ToString
                Name = mytable2.Rows(i).Item(1).ToString
                DateTime1 = mytable2.Rows(i).Item(2).ToString
                DeleteFrom = "SALES"
                TableName = "tblSalesMaster"
                Submit()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub RecyclePurchase()
        Try
            mytable2 = getSQLResult("Select PurNo,AccountName,DateTime1 from tblPurchaseMaster where DeleteMode='Y' ", False)
            For i = 0 To mytable2.Rows.Count - 1

                ID = mytable2.Rows(i).Item(0).ToString
                Name = mytable2.Rows(i).Item(1).ToString
                DateTime1 = mytable2.Rows(i).Item(2).ToString
                DeleteFrom = "PURCHASE"
                TableName = "tblPurchaseMaster"
                Submit()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub RecycleProduct()
        Try
            mytable2 = getSQLResult("Select ProductId,ProductName,DateTime1 from tblProductMaster where DeleteMode='Y' ", False)
            For i = 0 To mytable2.Rows.Count - 1
                ID = mytable2.Rows(i).Item(0).ToString
                Name = mytable2.Rows(i).Item(1).ToString
                DateTime1 = mytable2.Rows(i).Item(2).ToString
                DeleteFrom = "PRODUCT"
                TableName = "tblProductMaster"
                Submit()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' User rows are read through getSQLResultStart rather than getSQLResult. RestoreUser and
    ''' DeleteUser use the same helper, so all three user operations go through one route.
    ''' </summary>
    Private Sub RecycleUser()
        Try
            mytable2 = getSQLResultStart("Select UserId,UserName,dateTime1 from tblUserMaster where DeleteMode ='Y' ", False)
            For i = 0 To mytable2.Rows.Count - 1
                ID = mytable2.Rows(i).Item(0).ToString
                Name = mytable2.Rows(i).Item(1).ToString
                DateTime1 = mytable2.Rows(i).Item(2).ToString
                DeleteFrom = "USER"
                TableName = "tblUserMaster"
                Submit()
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Builds the insert by string concatenation. Single quotes in ID, Name and DateTime1 are
    ''' doubled so they stay inside their SQL literals; for example, the value A'B is written as
    ''' 'A''B'. DeleteFrom and TableName are not escaped because only the fixed literals in the
    ''' Recycle methods are assigned to them.
    ''' </summary>
    Private Sub Submit()
        strQuery = "Insert into tblRecycleBin(DeleteFrom,Id, Name, DateTime1,TableName) values('" & DeleteFrom & "','" & Replace(ID, "'", "''") & "','" & Replace(Name, "'", "''") & "','" & Replace(DateTime1, "'", "''") & "','" & TableName & "')"
        getSQLResultReports(strQuery, False)

    End Sub
#End Region

#Region "Restore"

    ''' <summary>
    ''' Restoring sets DeleteMode back to 'N' on the master row and on the tblDuesMaster rows with
    ''' the same AccountNo. Both share the key, so they come back together. The next scan then skips
    ''' them because it only picks up 'Y'.
    ''' </summary>
    Private Sub RestoreAccount()
        getSQLResult("Update tblAccountMaster set DeleteMode='N' where AccountNo = '" & Replace(ID, "'", "''") & "'", False)
        getSQLResult("Update tblDuesMaster set DeleteMode='N' where AccountNo = '" & Replace(ID, "'", "''") & "'", False)
        ' The bin row to remove is found by the grid's current row, while the source row was found
        ' by the ID that Load stored. These refer to the same record because selecting a row is
        ' what runs Load.
        i = gridView.CurrentRowIndex
        rowcounter = i
        ' gridView.Item(i, 0) is the RNo of the current row. It is put into the SQL unquoted, as a
        ' number.
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub RestoreCashBook()
        getSQLResult("Update tblCashBook set DeleteMode='N' where EntryNo = '" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    ''' <summary>
    ''' Credit notes are restored as a header plus details pair keyed by InvNo. Debit notes,
    ''' purchases and sales follow the same two-table pattern with their own keys.
    ''' </summary>
    Private Sub RestoreCreditNote()
        getSQLResult("Update tblCreditNoteMaster set DeleteMode='N' where InvNo = '" & Replace(ID, "'", "''") & "'", False)
        getSQLResult("Update tblCreditNoteDetails set DeleteMode='N' where InvNo = '" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub RestoreDebitNote()
        getSQLResult("Update tblDebitNoteMaster set DeleteMode='N' where InvNo = '" & Replace(ID, "'", "''") & "'", False)
        getSQLResult("Update tblDebitNoteDetails set DeleteMode='N' where InvNo = '" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub RestoreGeneral()
        getSQLResult("Update tblGeneralMaster set DeleteMode='N' where Id = '" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub RestoreLetter()
        getSQLResult("Update tblLetter set DeleteMode='N' where RefNo = '" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    ''' <summary>
    ''' Restoring a product also sets DeleteMode to 'N' on its tblStockMaster rows, keyed by
    ''' ProductId.
    ''' </summary>
    Private Sub RestoreProduct()
        getSQLResult("Update tblProductMaster set DeleteMode='N' where ProductId = '" & Replace(ID, "'", "''") & "'", False)
        getSQLResult("Update tblStockMaster set DeleteMode='N' where ProductId = '" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub RestorePurchase()
        getSQLResult("Update tblPurchaseMaster set DeleteMode='N' where PurNo = '" & Replace(ID, "'", "''") & "'", False)
        getSQLResult("Update tblPurchaseDetails set DeleteMode='N' where PurNo = '" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub RestoreSales()
        getSQLResult("Update tblSalesMaster set DeleteMode='N' where InvNo = '" & Replace(ID, "'", "''") & "'", False)
        getSQLResult("Update tblSalesDetails set DeleteMode='N' where InvNo = '" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub RestoreUser()
        getSQLResultStart("Update tblUserMaster set DeleteMode='N' where UserId = '" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub


#End Region

#Region "Delete"
    ''' <summary>
    ''' Permanent removal. It deletes the account and its dues rows by AccountNo, removes the bin
    ''' row, and refreshes the grid. Nothing here can be undone, unlike RestoreAccount, which only
    ''' changes a flag.
    ''' </summary>
    Private Sub DeleteAccount()
        getSQLResult("Delete from tblAccountMaster where AccountNo ='" & Replace(ID, "'", "''") & "'", False)
        getSQLResult("Delete from tblDuesMaster where AccountNo ='" & Replace(ID, "'", "''") & "'", False)
        Dim i As Integer
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub DeleteCashBook()
        getSQLResult("Delete from tblCashBook where EntryNo ='" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub DeleteCreditNote()
        getSQLResult("Delete from tblCreditNoteMaster where InvNo ='" & Replace(ID, "'", "''") & "'", False)
        getSQLResult("Delete from tblCreditNoteDetails where InvNo ='" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub DeleteDebitNote()
        getSQLResult("Delete from tblDebitNoteMaster where InvNo ='" & Replace(ID, "'", "''") & "'", False)
        getSQLResult("Delete from tblDebitNoteDetails where InvNo ='" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub DeleteGeneral()
        getSQLResult("Delete from tblGeneralMaster where Id ='" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub DeleteLetter()
        getSQLResult("Delete from tblLetter where RefNo ='" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    ''' <summary>
    ''' Deleting a product also removes its tblStockMaster rows, keyed by ProductId, so no stock
    ''' rows are left pointing to the removed product.
    ''' </summary>
    Private Sub DeleteProduct()
        getSQLResult("Delete from tblProductMaster where ProductId ='" & Replace(ID, "'", "''") & "'", False)
        getSQLResult("Delete from tblStockMaster where ProductId ='" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub DeletePurchase()

        getSQLResult("Delete from tblPurchaseMaster where PurNo ='" & Replace(ID, "'", "''") & "'", False)
        getSQLResult("Delete from tblPurchaseDetails where PurNo ='" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub
    Private Sub DeleteSales()
        getSQLResult("Delete from tblSalesMaster where InvNo ='" & Replace(ID, "'", "''") & "'", False)
        getSQLResult("Delete from tblSalesDetails where InvNo ='" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub

    ''' <summary>
    ''' User rows are removed through the same getSQLResultStart route that RecycleUser used to read
    ''' them.
    ''' </summary>
    Private Sub DeleteUser()
        getSQLResultStart("Delete from tblUserMaster where UserId ='" & Replace(ID, "'", "''") & "'", False)
        i = gridView.CurrentRowIndex
        rowcounter = i
        getSQLResultReports("Delete from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ", False)
        Fillgrid()
    End Sub


#End Region
    ''' <summary>
    ''' Runs on both click and cell change, so keyboard moves also update the selection. The
    ''' VisibleRowCount check skips the lookup when the grid is empty, because then there is no
    ''' current row to read.
    ''' </summary>
    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            Dim i As Integer
            i = gridView.CurrentRowIndex
            rowcounter = i
            ' Looks up the bin row by its RNo and fills ID and TableName, which the Restore and
            ' Delete buttons then depend on.
            Load("select * from tblRecycleBin where RNo =" & gridView.Item(i, 0) & " ")
            flagInsert = False
        End If

    End Sub
    ''' <summary>
    ''' Marks stock batches as no longer fully sold for each line of the sales invoice in ID. For
    ''' each detail row, Fullsale is set to 'N' on the batch with the same BatchId. If BatchNo2 is
    ''' not blank, Fullsale2 is also set to 'N' on the stock row that matches both BatchNo2 and
    ''' ProductId. It reads tblSalesDetails, so it must run before DeleteSales removes those rows.
    ''' </summary>
    Private Sub UpdateDeletedBatchFullSaleofSale()

        Try
            mytable = getSQLResult("Select BatchId,BatchNo2,ProductId from tblSalesDetails where InvNo='" & Replace(ID, "'", "''") & "' ", False)

            For i = 0 To mytable.Rows.Count - 1
                BatchId = mytable.Rows(i).Item(0).ToString
                var = mytable.Rows(i).Item(1).ToString
                ProductId = mytable.Rows(i).Item(2).ToString
                getSQLResult("update tblStockMaster set Fullsale='N' where BatchId= '" & Replace(BatchId, "'", "''") & "' ", False)
                ' An empty BatchNo2 skips the second update. If it ran, it would match on a blank
                ' batch number.
                If var <> "" Then
                    getSQLResult("update tblStockMaster set Fullsale2='N' where BatchNo2= '" & Replace(var, "'", "''") & "' and ProductId='" & Replace(ProductId, "'", "''") & "' ", False)
                End If


            Next

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Fills ID and TableName from the first row returned by strsql. When no row comes back, both
    ''' are set to empty strings, so the Restore and Delete dispatchers fall through to their
    ''' message branch instead of acting on a stale ID.
    ''' </summary>
    Private Sub Load(ByVal strsql As String)

        Try

            Dim ds As New DataSet
            ds.Clear()

            Dim da As OleDbDataAdapter
            ' The query goes through conSoftReports, the reports connection. The bin table is read
            ' there, while most source tables are changed through getSQLResult.
            da = New OleDbDataAdapter(strsql, conSoftReports)
            da.Fill(ds, "tblRecycleBin")
            Dim dr As DataRow
            If (ds.Tables("tblRecycleBin").Rows.Count > 0) Then
                dr = ds.Tables("tblRecycleBin").Rows(0)
                ID = dr("Id").ToString
                TableName = dr("TableName").ToString
                da.Dispose()
                ds.Dispose()
            Else
                ID = ""
                TableName = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Clears the status label and rebuilds the bin each time the form loads, so the grid reflects
    ''' the source tables as they are at that moment.
    ''' </summary>
    Private Sub frmRecycleBin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        RecycleBin()

    End Sub

    ''' <summary>
    ''' The delete must run first. Each Recycle call only inserts, so without clearing the table
    ''' first, reloading the form would add a second bin row for every record already listed.
    ''' Fillgrid runs last so the grid binds after all ten scans have finished.
    ''' </summary>
    Private Sub RecycleBin()
        getSQLResultReports("Delete from tblRecycleBin", False)

        RecycleAccount()
        RecycleCashBook()
        RecycleCreditNote()
        RecycleDebitNote()
        RecycleGeneral()
        RecycleLetter()
        RecycleProduct()
        RecyclePurchase()
        RecycleSales()
        RecycleUser()
        Fillgrid()
    End Sub

    Private Sub gridView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()

    End Sub

    ''' <summary>
    ''' Both this handler and the Click handler call GridClick, so moving the current cell with the
    ''' keyboard reloads ID and TableName just as a mouse click does.
    ''' </summary>
    Private Sub gridView_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub

    ''' <summary>
    ''' Removes tblDuesMaster rows tagged DF='Sales' for the invoice number in ID. CmdDelete_Click
    ''' calls this only in the sales branch, after the invoice itself has been deleted.
    ''' </summary>
    Private Sub DeleteSalesDues()
        Try

            'delete dues of deleted invno
            getSQLResult("delete from tblDuesMaster where DF='Sales' and  InvNo='" & Replace(ID, "'", "''") & "' ", False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' This is the purchase version of DeleteSalesDues. It keys on DF='Purchase' and the same InvNo
    ''' column, using the purchase number held in ID.
    ''' </summary>
    Private Sub DeletePurchaseDues()
        Try
            strQuery = "delete from tblDuesMaster where DF='Purchase' and  InvNo='" & Replace(ID, "'", "''") & "' "
            getSQLResult(strQuery, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Chooses the permanent-delete routine by TableName. Purchases also remove their dues rows.
    ''' Sales first reset the stock batches listed on the invoice, then delete the invoice, then
    ''' remove its dues.
    ''' </summary>
    Private Sub CmdDelete_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdDelete.Click
        If TableName = "tblAccountMaster" Then
            DeleteAccount()
        ElseIf TableName = "tblCashBook" Then
            DeleteCashBook()
        ElseIf TableName = "tblCreditNoteMaster" Then
            DeleteCreditNote()
        ElseIf TableName = "tblDebitNoteMaster" Then
            DeleteDebitNote()
        ElseIf TableName = "tblGeneralMaster" Then
            DeleteGeneral()
        ElseIf TableName = "tblLetter" Then
            DeleteLetter()
        ElseIf TableName = "tblProductMaster" Then
            DeleteProduct()
        ElseIf TableName = "tblPurchaseMaster" Then
            DeletePurchase()
            DeletePurchaseDues()
        ElseIf TableName = "tblSalesMaster" Then
            UpdateDeletedBatchFullSaleofSale()
            DeleteSales()
            DeleteSalesDues()
        ElseIf TableName = "tblUserMaster" Then
            DeleteUser()

        Else
            MsgBox("Some misteques in Deleting.")
        End If

        lblMsg.Text = "Delete successfully."

        gridView.Focus()
        ' After Fillgrid has rebound the grid, calling the click handler reloads ID and TableName
        ' from whichever row is now current. Without this, a second Delete press would reuse the
        ' values of the row just removed.
        gridView_Click(Me, eventArgs)
    End Sub

End Class
