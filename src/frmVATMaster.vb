''' <summary>
''' Maintains the tblVatMaster table of VAT plans through a single-record form. On load it shows the
''' highest Id, and records can be browsed through a grid or a name search; New or Update unlocks
''' the fields for editing. The mode buttons set flagInsert or flagUpdate, CmdSave_Click validates
''' the fields, and Submit builds the insert or update from them, then clears both flags and relocks
''' the fields. loadindividual copies a row into the controls and records its name in PlanName,
''' which Submit uses to carry a rename into product and transaction tables. Queries go through the
''' shared strQuery, mytable and getSQLResult rather than local variables.
''' </summary>
Public Class frmVATMaster
#Region "Variable Declaration"
    ''' <summary>
    ''' flagInsert and flagUpdate are set by CmdNew_Click and CmdUpdate_Click respectively. Submit
    ''' reads them to choose between insert and update, and clears both after a successful save.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim flagUpdate As Boolean = False
    Dim Name1 As String
    ''' <summary>
    ''' Name of the plan as last loaded or saved. It is cleared when a lookup finds no row.
    ''' </summary>
    Dim PlanName As String
    ''' <summary>
    ''' Set by txtPer_KeyDown for each key and read by the KeyPress that follows it, to reject
    ''' characters that are not part of a number.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False
#End Region

    Private Sub frmVATMaster_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' MaxCode puts the highest Id into txtId, so the form opens on the newest plan.
        MaxCode()
        loadindividual("select * from tblVatMaster where Id=" + txtId.Text + "")
        lblMsg.Text = ""
        ' The shared GeneralSearch setting is held as text, and the name search is disabled when
        ' it is "False".
        If GeneralSearch = "False" Then cboSearch.Enabled = False
        fillgrid()
    End Sub

    ''' <summary>
    ''' Marks the current record as deleted instead of removing it. It stamps the deleting user's id
    ''' and name and the current time, and sets DeleteMode to 'Y', which the search list filters
    ''' out. The prompt appears only when the shared DeleteAlert setting is "True".
    ''' </summary>
    Private Sub DeleteMode()
        Dim Answer As DialogResult
        Try
            If DeleteAlert = "True" Then
                Answer = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Answer = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            Datetime1 = Now
            strQuery = "Update tblVatMaster set " & _
                   "UIdDelete='" & UserId & "' ," & _
                   "UNameDelete='" & SqlText(UserName) & "' ," & _
                   "DeleteMode='Y',DateTime1='" & Datetime1 & "' where Id=" & txtId.Text & "  "

            getSQLResult(strQuery, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "Procedure & Function Declaration"

    ''' <summary>
    ''' Doubles each single quote so text can sit inside a quoted SQL literal; for example A'B
    ''' becomes A''B.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Locks or unlocks the four text fields together; passing true locks them.
    ''' </summary>
    Private Sub OnlyRead(ByVal status As Boolean)
        txtPlanName.ReadOnly = status
        txtPer.ReadOnly = status
        txtPrintMark.ReadOnly = status
        txtDescription.ReadOnly = status
    End Sub

    ''' <summary>
    ''' Enables or disables the three choice boxes together, and is paired with OnlyRead when
    ''' switching between browsing and editing.
    ''' </summary>
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboFor.Enabled = status
        cboVATOn.Enabled = status
        cboCol.Enabled = status
    End Sub

    ''' <summary>
    ''' Computes the next Id as the current maximum plus one, writes it into txtId and returns it.
    ''' When the table has no rows, MAX gives NULL and the cell's text is empty, so numbering starts
    ''' at 1; with a maximum of 7 the result is 8.
    ''' </summary>
    Private Function AutoCode() As String
        mytable = getSQLResult("Select max(Id) from tblVatMaster ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString
        If txtId.Text = "" Then
            txtId.Text = "1"
        Else
            txtId.Text = Val(txtId.Text) + 1
        End If
        Return txtId.Text
    End Function

    ''' <summary>
    ''' Works like AutoCode but without the increment. It shows the highest existing Id and is used
    ''' to land on the newest record after loading or deleting.
    ''' </summary>
    Private Function MaxCode() As String
        mytable = getSQLResult("Select max(Id) from tblVatMaster ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString
        Return txtId.Text
    End Function

    ''' <summary>
    ''' Writes the form to tblVatMaster. It is reached only through CmdSave_Click, after the field
    ''' checks, and relies on one of the two mode flags being set.
    ''' </summary>
    Private Sub Submit()
        Dim tempString As String
        Try
            ' Var1 is shared and takes the Show checkbox. It is concatenated into the SQL as the
            ' text True or False inside quotes, while FreeQty's True or False goes in unquoted.
            Var1 = chkShow.Checked
            If flagInsert = True Then
                ' The Id is recomputed here rather than reusing the one shown when New was
                ' pressed, so it reflects rows added since then.
                AutoCode()
                strQuery = "insert into tblVatMaster(Id,For1,VATPlan,FreeQty,VATOn,Per,PrintMark,Description,Col,Show) values( " & txtId.Text & ",'" & cboFor.Text & "','" & SqlText(txtPlanName.Text) & "'," & chkFreeQty.Checked & ",'" & cboVATOn.Text & "','" & txtPer.Text & "','" & SqlText(txtPrintMark.Text) & "','" & SqlText(txtDescription.Text) & "','" & cboCol.Text & "','" & Var1 & "')"
            ElseIf flagUpdate = True Then
                ' Only the plan fields change; the Id in txtId selects the row and is not itself
                ' updated.
                strQuery = "update tblVatMaster set For1='" & cboFor.Text & "',VATPlan='" & SqlText(txtPlanName.Text) & "',FreeQty=" & chkFreeQty.Checked & ",VATOn='" & cboVATOn.Text & "',Per='" & txtPer.Text & "',PrintMark='" & SqlText(txtPrintMark.Text) & "',Description='" & SqlText(txtDescription.Text) & "',Col='" & cboCol.Text & "',Show='" & Var1 & "' where Id=" & txtId.Text & "  "
                ' PlanName holds the name as last loaded or saved, not as typed, so these
                ' statements find rows by the old name and rewrite them to the new one. When the
                ' name is unchanged they write the same value back.
                tempString = "Update tblSalesDetails set VAT='" & SqlText(txtPlanName.Text) & "' where VAT='" & SqlText(PlanName) & "'"
                getSQLResult(tempString, False)
                tempString = "Update tblSalesDetails2 set VAT='" & SqlText(txtPlanName.Text) & "' where VAT='" & SqlText(PlanName) & "'"
                getSQLResult(tempString, False)
                tempString = "Update tblPurchaseDetails set VAT='" & SqlText(txtPlanName.Text) & "' where VAT='" & SqlText(PlanName) & "'"
                getSQLResult(tempString, False)
                tempString = "Update tblCreditNoteDetails set VAT='" & SqlText(txtPlanName.Text) & "' where VAT='" & SqlText(PlanName) & "'"
                getSQLResult(tempString, False)
                tempString = "Update tblDebitNoteDetails set VAT='" & SqlText(txtPlanName.Text) & "' where VAT='" & SqlText(PlanName) & "'"
                getSQLResult(tempString, False)
                tempString = "Update tblProductMaster set SalesVAT='" & SqlText(txtPlanName.Text) & "' where SalesVAT='" & SqlText(PlanName) & "'"
                getSQLResult(tempString, False)
                tempString = "Update tblProductMaster set PurchaseVAT='" & SqlText(txtPlanName.Text) & "' where PurchaseVAT='" & SqlText(PlanName) & "'"
                getSQLResult(tempString, False)
            End If
            ' The master insert or update runs after the rename statements, so in update mode the
            ' dependent tables are already rewritten by the time the plan row itself changes.
            getSQLResult(strQuery, False)
            ' Records the saved name as the new baseline, so a later rename is matched against it.
            PlanName = txtPlanName.Text
            fillgrid()
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdSave.Enabled = False
            cmdClose.Visible = False
            If flagInsert = True Then
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            ElseIf flagUpdate = True Then
                lblMsg.Text = "Update Successfully."
                cmdUpdate.Focus()
            End If
            ' Clearing both flags, together with disabling Save above, returns the form to browse
            ' mode; a new edit needs New or Update again.
            flagInsert = False
            flagUpdate = False
            OnlyRead(True)
            EnabledTruePanel1(False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Loads the record for the grid's current row by taking column 0, which fillgrid's query makes
    ''' the Id. It runs on both Click and CurrentCellChanged, so moving through the grid with the
    ''' keyboard also changes the displayed record.
    ''' </summary>
    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            i = gridView.CurrentRowIndex
            strQuery = "select * from tblVatMaster where Id =" & gridView.Item(i, 0) & ""
            loadindividual(strQuery)
            flagInsert = False
        End If
    End Sub

    Private Sub fillgrid()
        Try
            ' Rows are listed newest first. The column order matters because GridClick reads the
            ' Id from column 0, and the width array below is matched to these ten columns in
            ' order.
            strQuery = "select Id,For1,VATPlan,FreeQty,VATOn,Per,PrintMark,Col,Show,Description from tblVatMaster  order by Id Desc"

            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            Dim a() As Integer = {50, 60, 70, 50, 100, 70, 70, 50, 50, 200}
            SetGridColWidth(mytable, gridView, a, "Ralridex")
            gridView.ReadOnly = True
            gridView.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Removes the current row permanently, unlike DeleteMode, after the optional confirmation. It
    ''' then moves the form to the highest remaining Id.
    ''' </summary>
    Private Sub Delete()
        Dim Answer As DialogResult
        Try
            If DeleteAlert = "True" Then
                Answer = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If Answer = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If
            getSQLResult("Delete * from tblVatMaster where " & _
                                "Id=" & txtId.Text & "  ", False)
            MaxCode()
            loadindividual("SELECT * FROM tblVatMaster where Id=" & txtId.Text & "")
            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Runs the given SELECT on its own adapter over conSoft and copies the first row into the
    ''' controls. Extra rows are ignored, so a name search matching several plans shows only the
    ''' first one returned. When nothing matches, the text fields and PlanName are cleared but the
    ''' two checkboxes keep their previous state. Any error is reported through a message box
    ''' instead of being raised.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        Try
            Dim da As OleDb.OleDbDataAdapter
            Dim dr As DataRow
            Dim ds As New DataSet
            ds.Clear()
            da = New OleDb.OleDbDataAdapter(strsql, conSoft)
            da.Fill(ds, "tblVatMaster")
            If ds.Tables("tblVatMaster").Rows.Count > 0 Then
                dr = ds.Tables("tblVatMaster").Rows(0)
                txtId.Text = dr("Id").ToString()
                cboFor.Text = dr("For1").ToString()
                txtPlanName.Text = dr("VATPlan").ToString()
                PlanName = dr("VATPlan").ToString()
                ' The stored value is read as text and converted implicitly to Boolean, so it
                ' needs to hold text such as True or False for the assignment to succeed.
                chkFreeQty.Checked = dr("FreeQty").ToString()
                cboVATOn.Text = dr("VATOn").ToString()
                ' The percentage is shown with two decimals; for example 5 becomes 5.00 and 12.5
                ' becomes 12.50.
                txtPer.Text = Format(CDec(dr("Per").ToString()), "0.00")
                txtPrintMark.Text = dr("PrintMark").ToString()
                txtDescription.Text = dr("Description").ToString()
                cboCol.Text = dr("Col").ToString()
                chkShow.Checked = dr("Show").ToString()
                da.Dispose()
                ds.Dispose()
            Else
                txtId.Text = ""
                cboFor.Text = ""
                txtPlanName.Text = ""
                PlanName = ""
                cboVATOn.Text = ""
                txtPer.Text = ""
                txtPrintMark.Text = ""
                txtDescription.Text = ""
                cboCol.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

#End Region

#Region "Button Code"

    ''' <summary>
    ''' Enters insert mode. It disables the other actions, unlocks the fields, places a provisional
    ''' Id in txtId via AutoCode and blanks the fields, with Show ticked by default; FreeQty keeps
    ''' its last value.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSave.Enabled = True
        OnlyRead(False)
        EnabledTruePanel1(True)
        AutoCode()
        flagInsert = True
        cboFor.Text = ""
        txtPlanName.Text = ""
        cboVATOn.Text = ""
        txtPer.Text = ""
        txtPrintMark.Text = ""
        txtDescription.Text = ""
        cboCol.Text = ""
        chkShow.Checked = True
        lblMsg.Text = ""
        cboFor.Focus()
    End Sub

    ''' <summary>
    ''' Normalises and validates the fields in order and stops at the first failure, showing its
    ''' message and focusing that field. If every check passes, it calls Submit.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' This handler is reached from the button and also from Enter in cboCol, where the
        ' button's enabled state still applies.
        If cmdSave.Enabled = False Then
            MsgBox("Invalid Update")
        Else
            ' Plan names are stored in upper case.
            txtPlanName.Text = UCase(txtPlanName.Text)
            ' An empty percentage becomes 0.00, which the zero check further down then rejects, so
            ' a percentage is effectively required.
            If txtPer.Text = "" Then
                txtPer.Text = "0.00"
            Else
                txtPer.Text = Format(CDec(txtPer.Text), "0.00")
            End If

            If cboFor.Text <> "Sales" And cboFor.Text <> "Purchase" Then
                MsgBox("Please select")
                cboFor.Focus()
                Exit Sub
            End If

            If txtPlanName.Text = "" Then
                MsgBox("Please enter Plan Name.")
                txtPlanName.Focus()
                Exit Sub
            End If

            If cboVATOn.Text <> "Rate" And cboVATOn.Text <> "MRP" And cboVATOn.Text <> "MRP Inclusive" Then
                MsgBox("Please select Calculation On")
                cboVATOn.Focus()
                Exit Sub
            End If

            ' Any value that evaluates to zero, including the 0.00 filled in above, stops the
            ' save.
            If Val(txtPer.Text) = "0" Then
                MsgBox("Please enter Percentage")
                txtPer.Focus()
                Exit Sub
            End If
            ' Only column numbers 1 to 5 are accepted, matched as text.
            If cboCol.Text <> "1" And cboCol.Text <> "2" And cboCol.Text <> "3" And cboCol.Text <> "4" And cboCol.Text <> "5" Then
                MsgBox("Please select Column No")
                cboCol.Focus()
                Exit Sub
            End If

            Submit()
        End If
    End Sub

    ''' <summary>
    ''' With the shared ExitAlert setting on, the form closes only if the shared Answer holds Yes
    ''' after MsgExitWindow.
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

    ''' <summary>
    ''' The grid is refreshed whether or not the delete went ahead.
    ''' </summary>
    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        Delete()
        fillgrid()
    End Sub

    ''' <summary>
    ''' Enters update mode on the record currently shown. The Id and PlanName from the last load
    ''' stay as the row key and as the old name for Submit.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        flagUpdate = True
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdSave.Enabled = True
        OnlyRead(False)
        EnabledTruePanel1(True)
        lblMsg.Text = ""
        txtPlanName.Focus()
    End Sub

    ''' <summary>
    ''' Switches to grid browsing. The search controls are hidden and Escape is routed to cmdClose
    ''' through CancelButton, which cmdClose_Click_1 undoes.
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

#Region "Control Code"

#Region "GridView"

    Private Sub gridView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub

#End Region

#Region "For"
    ''' <summary>
    ''' Opening the drop-down on focus lets keyboard users pick a value at once; cboVATOn and cboCol
    ''' do the same.
    ''' </summary>
    Private Sub cboFor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFor.GotFocus
        cboFor.DroppedDown = True
    End Sub

    Private Sub cboFor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboFor.KeyDown
        ' 13 is the Enter key code. Across these handlers, Enter moves forward through the fields
        ' and Up (38) or Left moves back.
        If e.KeyCode = 13 Then
            txtPlanName.Focus()
        End If
    End Sub

    Private Sub txtPlanName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPlanName.GotFocus
    End Sub

    Private Sub txtPlanName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPlanName.KeyDown
        If e.KeyCode = 13 Then
            txtPlanName.Text = UCase(txtPlanName.Text)
            cboVATOn.Focus()
        ElseIf e.KeyCode = 38 Then
            cboFor.Focus()
        End If
    End Sub

#End Region

#Region "Cancel"

    ''' <summary>
    ''' Cancels editing by restoring the browse-mode buttons and relocking the fields; the field
    ''' contents are left as they were.
    ''' </summary>
    Private Sub cmdOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut.Click
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdGrid.Enabled = True
        cmdSave.Enabled = False
        OnlyRead(True)
        EnabledTruePanel1(False)
    End Sub

#End Region

#Region "SEARCH"

    ''' <summary>
    ''' Focusing the search box first cancels any edit. It then refills the list with the names of
    ''' plans not marked deleted, sorted by name.
    ''' </summary>
    Private Sub cboSearch_GotFocus1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearch.GotFocus
        cmdOut_Click(Me, e)
        FillCombo(cboSearch, conSoft, "select VATPlan from tblVatMaster  where DeleteMode='N' order by VATPlan ", "VATPlan", "")
        cboSearch.DroppedDown = True
    End Sub

    Private Sub cboSearch_SelectedIndexChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearch.SelectedIndexChanged
        ' Looks the plan up by its name, quoted through SqlText.
        loadindividual("Select * from tblVatMaster where VATPlan='" & SqlText(cboSearch.Text) & "' ")
    End Sub
    Private Sub txtName_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPlanName.LostFocus
    End Sub
    Private Sub cmdClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False
        cmdClose.Visible = False
        lblSearch.Visible = True
        cboSearch.Visible = True
        Me.CancelButton = cmdExit
    End Sub

#End Region

#Region "Combobox"


    Private Sub cboGroup_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFor.LostFocus

    End Sub
#End Region

#End Region

    ''' <summary>
    ''' Classifies each key before its KeyPress. Top-row digits without Shift, keypad digits,
    ''' Backspace and both period keys are allowed; any other key sets nonNumberEntered so
    ''' txtPer_KeyPress discards its character. For example, Shift+5 is blocked even though 5 is a
    ''' digit key.
    ''' </summary>
    Private Sub txtPer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPer.KeyDown
        nonNumberEntered = False

        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            If e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If

                    End If

                End If
            End If

        End If
        ' Enter reformats the value to two decimals before moving on, so 7 becomes 7.00.
        If e.KeyCode = Keys.Enter Then
            If txtPer.Text <> "" Then
                txtPer.Text = Format(CDec(txtPer.Text), "0.00")
            End If

            txtPrintMark.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboVATOn.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Suppressing the character here, not in KeyDown, is what keeps it out of the text box.
    ''' </summary>
    Private Sub txtPer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtPer.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub cboVATOn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboVATOn.GotFocus
        cboVATOn.DroppedDown = True
    End Sub

#Region "Key Press Event"

    Private Sub cboVATOn_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboVATOn.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPer.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtPlanName.Focus()
        End If
    End Sub

    Private Sub txtPrintMark_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPrintMark.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDescription.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPer.Focus()
        End If
    End Sub

    Private Sub txtDescription_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescription.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboCol.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPrintMark.Focus()
        End If
    End Sub

    Private Sub cboCol_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCol.GotFocus
        cboCol.DroppedDown = True
    End Sub

    Private Sub cboCol_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCol.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the last field submits the form through the same checks as the Save button.
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Left Then
            txtDescription.Focus()
        End If
    End Sub
#End Region

End Class
