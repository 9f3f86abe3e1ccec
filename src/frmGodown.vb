''' <summary>
''' Records transfers of a product batch quantity from one godown to another in tblGodown. On load
''' the product and godown lists are filled and the record with the highest Id is shown. New and
''' Update set flagInsert or flagUpdate and unlock the inputs. Save checks the entries, looks up
''' ProductId and BatchId from the master tables, and calls Submit, which runs an insert or an
''' update depending on the flag. Grid clicks, the search list and Delete all display a record
''' through loadindividual, and the shared variables mytable, strQuery, ProductId and BatchId carry
''' results between these steps.
''' </summary>
Public Class frmGodown

    ''' <summary>
    ''' Submit tests flagInsert before flagUpdate, so insert wins if both are set; both flags are
    ''' cleared only after a Submit that does not throw.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim flagUpdate As Boolean = False
    Dim Name1 As String

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a '...' literal in the concatenated
    ''' SQL, e.g. a'b becomes a''b.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' When SecurityAlert is "True", products whose Status is 'Hide' are left out of the list.
    ''' MaxCode puts the highest Id into txtId and that record is displayed; on an empty table txtId
    ''' stays empty and nothing is loaded.
    ''' </summary>
    Private Sub frmGodown_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If SecurityAlert = "True" Then
            FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where DeleteMode='N' and Status<>'Hide'  order by  ProductName ", "ProductName", "")
        Else
            FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where DeleteMode='N' order by  ProductName ", "ProductName", "")
        End If
        FillCombo(cboGodownFrom, conSoft, "Select Name from tblGeneralMaster where Groupp='Godown' order by  Name ", "Name", "")
        FillCombo(cboGodownTo, conSoft, "Select Name from tblGeneralMaster where Groupp='Godown' order by  Name ", "Name", "")
        MaxCode()
        If txtId.Text <> "" Then loadindividual("select * from tblGodown where Id=" & txtId.Text & "")
        lblMsg.Text = ""
        fillgrid()
    End Sub


    ''' <summary>
    ''' Only the quantity box is toggled here; the combo boxes are locked and unlocked through
    ''' EnabledTruePanel1.
    ''' </summary>
    Private Sub OnlyRead(ByVal status As Boolean)
        txtQty.ReadOnly = status
    End Sub

    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboGodownFrom.Enabled = status
        cboProductName.Enabled = status
        cboBatchNo.Enabled = status
        cboGodownTo.Enabled = status
    End Sub
    ''' <summary>
    ''' Computes the next Id as max(Id)+1 and writes it into txtId as a side effect, e.g. max 41
    ''' gives 42. On an empty table max is null, ToString gives "", and the Id starts at 1. New
    ''' calls it to show the Id, and Submit calls it again just before the insert, so the stored Id
    ''' is taken at save time.
    ''' </summary>
    Private Function AutoCode() As String
        mytable = getSQLResult("Select max(Id) from tblGodown ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString
        If txtId.Text = "" Then
            txtId.Text = "1"
        Else
            txtId.Text = Val(txtId.Text) + 1
        End If
        Return txtId.Text
    End Function

    ''' <summary>
    ''' Leaves txtId holding the current highest Id, or "" when the table has no rows; callers test
    ''' for "" before loading.
    ''' </summary>
    Private Function MaxCode() As String
        mytable = getSQLResult("Select max(Id) from tblGodown ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString
        Return txtId.Text
    End Function


    ''' <summary>
    ''' Depends on CmdSave_Click having just set ProductId and BatchId. An insert uses the Id from
    ''' AutoCode, and an update is keyed on the Id in txtId. If the statement throws, only the
    ''' message is shown: the flags stay set and Save stays enabled, so the user can retry.
    ''' </summary>
    Private Sub Submit()
        Try
            If flagInsert = True Then
                AutoCode()
                ' Dated receives the picker's display text and Qty is sent as a quoted string, so
                ' their stored form follows how the database converts text.
                strQuery = "insert into tblGodown(GodownFrom,Id,Dated,ProductId,ProductName,BatchId,BatchNo,GodownTo,Qty) values( '" & SqlText(cboGodownFrom.Text) & "'," & txtId.Text & ",'" & SqlText(DtpDate.Text) & "','" & SqlText(ProductId) & "','" & SqlText(cboProductName.Text) & "','" & SqlText(BatchId) & "','" & SqlText(cboBatchNo.Text) & "','" & SqlText(cboGodownTo.Text) & "','" & SqlText(txtQty.Text) & "')"
                getSQLResult(strQuery, False)
            ElseIf flagUpdate = True Then
                strQuery = "update tblGodown set GodownFrom='" & SqlText(cboGodownFrom.Text) & "',Dated='" & SqlText(DtpDate.Text) & "',ProductId='" & SqlText(ProductId) & "',ProductName='" & SqlText(cboProductName.Text) & "',BatchId='" & SqlText(BatchId) & "',BatchNo='" & SqlText(cboBatchNo.Text) & "',GodownTo='" & SqlText(cboGodownTo.Text) & "',Qty='" & SqlText(txtQty.Text) & "' where Id=" & txtId.Text & " "
                getSQLResult(strQuery, False)
            End If
            fillgrid()
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdSave.Enabled = False
            cmdClose.Visible = False
            ' The message is chosen from the flags before they are reset below, so this block must
            ' stay ahead of the flag reset.
            If flagInsert = True Then
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            ElseIf flagUpdate = True Then
                lblMsg.Text = "Update Successfully."
                cmdUpdate.Focus()
            End If
            flagInsert = False
            flagUpdate = False
            OnlyRead(True)
            EnabledTruePanel1(False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Takes column 0 of the current row as the Id, which is correct because fillgrid selects Id
    ''' first. The method runs on both click and CurrentCellChanged, so keyboard moves also load the
    ''' record. It clears flagInsert so a later Save will not insert; flagUpdate is left as it was.
    ''' </summary>
    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            i = gridView.CurrentRowIndex
            strQuery = "select * from tblGodown where Id =" & gridView(i, 0) & ""
            loadindividual(strQuery)
            flagInsert = False
        End If
    End Sub

    ''' <summary>
    ''' Lists the newest record first. The seven widths line up in order with the seven selected
    ''' columns, so the array must change whenever the column list does.
    ''' </summary>
    Private Sub fillgrid()
        Try
            strQuery = "select Id,Dated,GodownFrom,GodownTo,ProductName,BatchNo,Qty from tblGodown  order by  Id desc"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            SetGridColWidth(mytable, gridView, New Integer() {50, 80, 100, 100, 150, 100, 50}, "Ralridex")
            gridView.ReadOnly = True
            gridView.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when DeleteAlert is "True". After deleting by the Id in txtId, it
    ''' shows the record that now has the highest Id. If the table became empty, MaxCode leaves
    ''' txtId "" and the other fields keep the deleted record's values.
    ''' </summary>
    Private Sub Delete()
        Try
            Dim result As DialogResult
            If DeleteAlert = "True" Then
                result = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, Windows.Forms.MessageBoxIcon.Question)
                If result = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            getSQLResult("Delete * from tblGodown where Id=" & txtId.Text & "  ", False)
            MaxCode()
            If txtId.Text <> "" Then loadindividual("select * from tblGodown where Id=" & txtId.Text & "")
            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the first returned row into the controls. When no row matches, most fields are
    ''' cleared, but cboGodownFrom and the date keep their old values. ProductId and BatchId are not
    ''' set here; Save looks them up again.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        Try
            Dim ds As New DataSet
            ds.Clear()
            Dim da As New OleDb.OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblGodown")
            If ds.Tables("tblGodown").Rows.Count > 0 Then
                Dim dr As DataRow
                dr = ds.Tables("tblGodown").Rows(0)
                cboGodownFrom.Text = dr("GodownFrom").ToString
                txtId.Text = dr("Id").ToString
                DtpDate.Text = dr("Dated").ToString
                cboProductName.Text = dr("ProductName").ToString
                cboBatchNo.Text = dr("BatchNo").ToString
                cboGodownTo.Text = dr("GodownTo").ToString
                txtQty.Text = dr("Qty").ToString
                da.Dispose()
                ds.Dispose()
            Else
                txtId.Text = ""
                cboProductName.Text = ""
                cboBatchNo.Text = ""
                cboGodownTo.Text = ""
                txtQty.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

#Region "Command1-Click"
#Region "New"
    ''' <summary>
    ''' Gated by the GodownNew permission string. The date comes from the main MDI form's today
    ''' picker through CDate of its text. AutoCode shows a provisional Id that Submit recomputes.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click

        If GodownNew = "True" Then
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdSave.Enabled = True

            OnlyRead(False)
            EnabledTruePanel1(True)

            AutoCode()
            flagInsert = True

            DtpDate.Value = CDate(My.Forms.MDIForm2.dtpToday.Text)
            cboGodownFrom.Text = ""
            cboProductName.Text = ""
            cboBatchNo.Text = ""
            cboGodownTo.Text = ""
            txtQty.Text = ""
            cboGodownFrom.Focus()
        Else
            MsgPermision()
        End If
    End Sub
#End Region
#Region "Save"
    ''' <summary>
    ''' Checks run in order and stop at the first failure: required fields, then a product lookup, a
    ''' batch lookup, and the existence of both godown names. Submit runs only when every check
    ''' passes.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' txtQty's Enter key calls this handler directly, so this guard stops a save when neither
        ' New nor Update has enabled the Save button.
        If cmdSave.Enabled = False Then
            MsgBox("Invalid Update")
            Exit Sub
        End If

        If cboGodownFrom.Text = "" Then
            MsgBox("Please select Category")
            cboGodownFrom.Focus()
            Exit Sub
        End If
        If cboProductName.Text = "" Then
            MsgBox("Please select Product Name")
            cboProductName.Focus()
            Exit Sub
        End If
        If cboBatchNo.Text = "" Then
            MsgBox("Please select Batch")
            cboBatchNo.Focus()
            Exit Sub
        End If
        If cboGodownTo.Text = "" Then
            MsgBox("Please select Godown")
            cboGodownTo.Focus()
            Exit Sub
        End If
        If cboGodownFrom.Text = "" Then
            MsgBox("Please select Godown")
            cboGodownFrom.Focus()
            Exit Sub
        End If

        If txtQty.Text = "" Then
            MsgBox("Please enter Qty.")
            txtQty.Focus()
            Exit Sub
        End If

        ' If several products share the name, the first returned row gives the ProductId.
        mytable = getSQLResult("Select ProductId from tblProductMaster where ProductName='" & SqlText(cboProductName.Text) & "'", False)
        If mytable.Rows.Count > 0 Then
            ProductId = mytable.Rows(0).Item(0).ToString
        Else
            MsgBox("Please select Product Name")
            cboProductName.Focus()
            Exit Sub
        End If

        ' The batch must belong to the resolved ProductId; a batch number typed for another
        ' product fails here.
        mytable = getSQLResult("Select BatchId from tblStockMaster where ProductId='" & SqlText(ProductId) & "' and BatchNo1='" & SqlText(cboBatchNo.Text) & "' ", False)
        If mytable.Rows.Count > 0 Then
            BatchId = mytable.Rows(0).Item(0).ToString
        Else
            MsgBox("Please select Batch")
            cboBatchNo.Focus()
            Exit Sub
        End If

        ' Matches Name in any Groupp, while the drop-down list was filled only with
        ' Groupp='Godown'.
        mytable = getSQLResult("Select Name from tblGeneralMaster where Name='" & SqlText(cboGodownFrom.Text) & "' ", False)
        If mytable.Rows.Count > 0 Then
        Else
            MsgBox("Invalid Godown")
            cboGodownFrom.Focus()
            Exit Sub
        End If

        mytable = getSQLResult("Select Name from tblGeneralMaster where Name='" & SqlText(cboGodownTo.Text) & "' ", False)
        If mytable.Rows.Count > 0 Then
        Else
            MsgBox("Invalid Godown")
            cboGodownTo.Focus()
            Exit Sub
        End If


        Submit()
    End Sub
#End Region
#Region "Exit"
    ''' <summary>
    ''' Answer is read after MsgExitWindow returns and decides whether the form closes.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub
#End Region
#Region "Delete"
    ''' <summary>
    ''' The grid is refreshed even when Delete returns early because the user answered No.
    ''' </summary>
    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If GodownDelete = "True" Then
            Delete()
            fillgrid()
        Else
            MsgPermision()
        End If
    End Sub
#End Region
#Region "Command8-Update"
    ''' <summary>
    ''' Works on the record currently shown in txtId. Unlike New, it leaves cmdGrid enabled and does
    ''' not touch flagInsert.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If GodownUpdate = "True" Then
            flagUpdate = True
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False

            cmdSave.Enabled = True
            OnlyRead(False)
            EnabledTruePanel1(True)
            lblMsg.Text = ""
            cboGodownFrom.Focus()
        Else
            MsgPermision()
        End If
    End Sub
#End Region
#Region "Grid"
    ''' <summary>
    ''' Swapping CancelButton to cmdClose makes Esc hide the grid; cmdClose_Click puts cmdExit back.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        gridView.Visible = True
        cmdClose.Visible = True
        lblSearch.Visible = False
        cboSearch.Visible = False
        Me.CancelButton = cmdClose
        lblMsg.Text = ""
        fillgrid()
        gridView.Focus()
    End Sub

#End Region
#End Region
    ''' <summary>
    ''' Clicking a row loads that record into the form through GridClick.
    ''' </summary>
    Private Sub gridView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub
    ''' <summary>
    ''' Moving the current cell with the keyboard also loads the record, the same way a click does.
    ''' </summary>
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub
    ''' <summary>
    ''' Opens the list as soon as the box gets focus, so a choice can be made with the keyboard
    ''' alone.
    ''' </summary>
    Private Sub cboGodownFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGodownFrom.GotFocus
        cboGodownFrom.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter moves through the fields in the order GodownFrom, GodownTo, ProductName, BatchNo, Qty
    ''' and then Save; the Up key in the later fields steps back one field.
    ''' </summary>
    Private Sub cboGodownFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGodownFrom.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboGodownTo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Cancels an edit in progress by restoring the button states and relocking the inputs. Only
    ''' flagInsert is cleared here.
    ''' </summary>
    Private Sub cmdOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut.Click
        flagInsert = False
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdGrid.Enabled = True
        cmdSave.Enabled = False
        OnlyRead(True)
        EnabledTruePanel1(False)
    End Sub
    ''' <summary>
    ''' Cancels any edit first, then reloads the Id list newest first every time the box gets focus.
    ''' </summary>
    Private Sub cboSearch_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearch.GotFocus
        cmdOut_Click(Me, e)
        FillCombo(cboSearch, conSoft, "select Id from tblGodown   order by Id Desc ", "Id", "")
        cboSearch.DroppedDown = True
    End Sub

    ''' <summary>
    ''' TryParse keeps non-numeric text out of the query, e.g. " 17 " loads Id 17 and "abc" loads
    ''' nothing.
    ''' </summary>
    Private Sub cboSearch_SelectedIndexChanged1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearch.SelectedIndexChanged
        Dim searchId As Long
        If Long.TryParse(cboSearch.Text.Trim(), searchId) Then
            loadindividual("Select * from tblGodown where Id=" & searchId.ToString() & " ")
        End If
    End Sub

    ''' <summary>
    ''' Hides the grid and brings back the search controls, undoing cmdGrid_Click.
    ''' </summary>
    Private Sub cmdClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False
        cmdClose.Visible = False
        lblSearch.Visible = True
        cboSearch.Visible = True
        Me.CancelButton = cmdExit
    End Sub
    ''' <summary>
    ''' Opens the product list on focus, matching the other combo boxes.
    ''' </summary>
    Private Sub cboProductName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProductName.GotFocus
        cboProductName.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves on to the product and Up goes back to the source godown.
    ''' </summary>
    Private Sub cboGodownTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGodownTo.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboGodownFrom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves on to the batch, whose list is rebuilt when it gets focus; Up goes back to the
    ''' target godown.
    ''' </summary>
    Private Sub cboProductName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProductName.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboBatchNo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboGodownTo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The batch list is rebuilt on each focus from the product name currently chosen, so changing
    ''' the product changes the batches offered. Newest BatchId comes first.
    ''' </summary>
    Private Sub cboBatchNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBatchNo.GotFocus
        FillCombo(cboBatchNo, conSoft, "Select BatchNo1 from tblStockMaster where ProductName='" & SqlText(cboProductName.Text) & "' order by BatchId desc ", "BatchNo1", "")
        cboBatchNo.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves on to the quantity and Up goes back to the product.
    ''' </summary>
    Private Sub cboBatchNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboProductName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Opens the target godown list on focus.
    ''' </summary>
    Private Sub cboGodownTo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGodownTo.GotFocus
        cboGodownTo.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Set in KeyDown and read in KeyPress, which follows KeyDown for the same key.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False

    ''' <summary>
    ''' Flags every key except top-row digits, keypad digits, Backspace and the two period keys. For
    ''' example, A or Shift+5 is flagged, while NumPad7 is allowed. Enter saves and Up moves back to
    ''' the batch.
    ''' </summary>
    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        nonNumberEntered = False
        ' With Shift held, a top-row digit key counts as a non-number because it types a symbol.
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back AndAlso e.KeyCode <> Keys.Decimal AndAlso e.KeyCode <> Keys.OemPeriod Then
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            cboBatchNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Setting Handled drops the character, so flagged keys never reach the quantity box.
    ''' </summary>
    Private Sub txtQty_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQty.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
End Class
