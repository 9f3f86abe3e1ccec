' Records labor entries in tblLabor through a Windows Forms screen. It fills the contractor,
' category and group lists, shows the record with the highest Id, and lists every record in a
' grid, newest first. New or Update sets flagInsert or flagUpdate, unlocks the inputs and enables
' Save. CmdSave_Click validates the inputs and looks up the contractor's AccountNo. Submit then
' runs the insert or update that the flags select, refreshes the grid and locks the form again.
' Grid clicks and the search box call loadindividual, which fills the inputs from the first row of
' a query.
Imports System.Data.OleDb
Public Class frmLaborEntry
    ''' <summary>
    ''' These two flags choose the statement Submit runs. Insert is tested first, so it wins if both
    ''' are set. Submit clears both only after the statement succeeds.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim flagUpdate As Boolean = False
    Private Name1 As String
    ''' <summary>
    ''' Shared by the KeyDown and KeyPress handlers of txtNoofBag, txtWeight and txtRate. KeyDown
    ''' sets it for the current key, and the KeyPress raised by the same keystroke reads it to
    ''' decide whether to drop the character.
    ''' </summary>
    Private nonNumberEntered As Boolean = False

    ''' <summary>
    ''' The two branches differ only in the contractor query: when SecurityAlert is "True",
    ''' contractors whose Status is 'Hide' are left out of the list.
    ''' </summary>
    Private Sub frmLaborEntry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If SecurityAlert = "True" Then
            FillCombo(cboContractor, conSoft, "select AccountName from tblAccountMaster where Groupp='Contractor' and DeleteMode='N' and Status<>'Hide'  order by  AccountName ", "AccountName", "")
            FillCombo(cboCategory, conSoft, "select Name from tblGeneralMaster where Groupp='Category' and DeleteMode='N'  order by  Name ", "Name", "")
            FillCombo(cboGroup, conSoft, "select Name from tblGeneralMaster where Groupp='Group' and DeleteMode='N'  order by  Name ", "Name", "")
        Else
            FillCombo(cboContractor, conSoft, "select AccountName from tblAccountMaster where Groupp='Contractor' and DeleteMode='N' order by  AccountName ", "AccountName", "")
            FillCombo(cboCategory, conSoft, "select Name from tblGeneralMaster where Groupp='Category' and DeleteMode='N'  order by  Name ", "Name", "")
            FillCombo(cboGroup, conSoft, "select Name from tblGeneralMaster where Groupp='Group' and DeleteMode='N'  order by  Name ", "Name", "")
        End If

        ' MaxCode puts the highest Id into txtId. On an empty table it leaves txtId blank, and the
        ' If below then skips loading a record.
        MaxCode()
        If txtId.Text <> "" Then
            loadindividual("select * from tblLabor where Id=" & txtId.Text & "")
        End If

        lblMsg.Text = ""
        lblCQty.Text = ""
        fillgrid()

    End Sub

    ''' <summary>
    ''' Doubles every single quote so that a value stays inside its quoted SQL literal. For example,
    ''' 2'6 becomes 2''6.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Locks or unlocks only the four free-text boxes. txtRate and txtAmount are not touched here.
    ''' </summary>
    Private Sub OnlyRead(ByVal status As Boolean)
        txtNoofBag.ReadOnly = status
        txtTruckNo.ReadOnly = status
        txtWeight.ReadOnly = status
        txtRemarks.ReadOnly = status
    End Sub

    ''' <summary>
    ''' Toggles the four selection lists together. DtpDate is not part of this set.
    ''' </summary>
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboGroup.Enabled = status
        cboCategory.Enabled = status
        cboContractor.Enabled = status
        cboBagSize.Enabled = status
    End Sub

    ''' <summary>
    ''' Proposes the next Id as the current maximum plus one, written straight into txtId. If the
    ''' maximum is 41, txtId becomes 42. On an empty table MAX returns NULL, ToString gives "", and
    ''' the Id starts at "1".
    ''' </summary>
    Private Function AutoCode() As String
        mytable = getSQLResult("Select max(Id) from tblLabor ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString
        If txtId.Text = "" Then
            txtId.Text = "1"
        Else
            txtId.Text = Val(txtId.Text) + 1
        End If
        Return txtId.Text
    End Function

    ''' <summary>
    ''' Runs the same query as AutoCode without adding one. On an empty table txtId is left blank,
    ''' and callers test for that.
    ''' </summary>
    Private Function MaxCode() As String
        mytable = getSQLResult("Select max(Id) from tblLabor ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString
        Return txtId.Text
    End Function

    ''' <summary>
    ''' Submit relies on CmdSave_Click having validated the inputs and set AccountNo first. On
    ''' failure the Catch shows the message and leaves both flags and the buttons as they were, so
    ''' the form stays in edit mode.
    ''' </summary>
    Private Sub Submit()
        Try
            If flagInsert = True Then
                ' The Id is recomputed here at save time, so the inserted Id is the maximum at
                ' that moment plus one. It can differ from the value shown when New was pressed.
                AutoCode()
                ' Every value, numeric ones included, is written as a quoted string. Dated takes
                ' the date picker's display text.
                strQuery = "insert into tblLabor(Groupp,Category,Id,Dated,AccountNo,Contractor,BagSize,NoofBag,Weight,Rate,Amount,TruckNo,Remarks) values( '" & SqlText(cboGroup.Text) & "','" & SqlText(cboCategory.Text) & "'," & txtId.Text & ",'" & DtpDate.Text & "','" & AccountNo & "','" & SqlText(cboContractor.Text) & "','" & SqlText(cboBagSize.Text) & "','" & SqlText(txtNoofBag.Text) & "','" & SqlText(txtWeight.Text) & "','" & SqlText(txtRate.Text) & "','" & SqlText(txtAmount.Text) & "','" & SqlText(txtTruckNo.Text) & "','" & SqlText(txtRemarks.Text) & "')"
                getSQLResult(strQuery, False)
            ElseIf flagUpdate = True Then
                strQuery = "update tblLabor set Groupp='" & SqlText(cboGroup.Text) & "',Category='" & SqlText(cboCategory.Text) & "',Dated='" & DtpDate.Text & "',AccountNo='" & AccountNo & "',Contractor='" & SqlText(cboContractor.Text) & "',BagSize='" & SqlText(cboBagSize.Text) & "',NoofBag='" & SqlText(txtNoofBag.Text) & "',Weight='" & SqlText(txtWeight.Text) & "',Rate='" & SqlText(txtRate.Text) & "',Amount='" & SqlText(txtAmount.Text) & "',TruckNo='" & SqlText(txtTruckNo.Text) & "',Remarks='" & SqlText(txtRemarks.Text) & "' where Id=" & txtId.Text & " "
                getSQLResult(strQuery, False)
            End If
            fillgrid()
            cmdNew.Enabled = True
            cmdGrid.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdSave.Enabled = False
            cmdClose.Visible = False
            ' The flags are read here, before they are cleared below, to choose the message and
            ' where focus goes.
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

    'loads the record of the selected grid row
    Private Sub GridClick()

        ' The guard prevents reading a row from an empty grid. Column 0 holds Id because fillgrid
        ' selects Id as its first column.
        If gridView.VisibleRowCount > 0 Then
            i = gridView.CurrentRowIndex
            strQuery = "select * from tblLabor where Id =" & gridView.Item(i, 0) & ""
            loadindividual(strQuery)
            flagInsert = False
        End If
    End Sub

    'fills the labor grid
    Private Sub fillgrid()
        Try
            ' The column order is relied on elsewhere: GridClick reads column 0 as the Id, and the
            ' six widths below follow these six columns in order.
            strQuery = "select Id,Dated,Category,Contractor,NoofBag,Amount from tblLabor  order by  Id desc"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            Dim arrColWidth() As Integer = New Integer() {50, 80, 100, 150, 60, 80}
            SetGridColWidth(mytable, gridView, arrColWidth, "Jordan")
            gridView.ReadOnly = True
            gridView.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Deletes the record whose Id is in txtId. A Yes/No confirmation appears only when DeleteAlert
    ''' is "True"; otherwise the delete runs at once.
    ''' </summary>
    Private Sub Delete()
        Try
            If DeleteAlert = "True" Then
                Dim result As DialogResult = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = Windows.Forms.DialogResult.No Then
                    Exit Sub
                End If
            End If

            getSQLResult("Delete * from tblLabor where Id=" & txtId.Text & "  ", False)
            ' After the delete, the form moves to the record that now has the highest Id.
            MaxCode()
            If txtId.Text <> "" Then
                loadindividual("select * from tblLabor where Id=" & txtId.Text & "")
            End If

            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    'description of function (the Method) load individual - now a generic function to be used to populate the text boxes
    Private Sub loadindividual(ByVal strsql As String)
        Try

            Dim dsload As New DataSet
            Dim dadpt As OleDbDataAdapter
            Dim dtrow As DataRow

            dsload.Clear()
            dadpt = New OleDbDataAdapter(strsql, conSoft)
            dadpt.Fill(dsload, "tblLabor")
            If dsload.Tables("tblLabor").Rows.Count > 0 Then
                dtrow = dsload.Tables("tblLabor").Rows(0)

                cboGroup.Text = dtrow("Groupp").ToString
                cboCategory.Text = dtrow("Category").ToString
                txtId.Text = dtrow("Id").ToString
                DtpDate.Text = dtrow("Dated").ToString

                cboContractor.Text = dtrow("Contractor").ToString
                cboBagSize.Text = dtrow("BagSize").ToString
                txtNoofBag.Text = dtrow("NoofBag").ToString
                txtWeight.Text = dtrow("Weight").ToString
                ' Val reads the leading number, so a stored "12.5" shows as "12.50" and text that
                ' is not a number shows as "0.00".
                txtRate.Text = Format(CDec(Val(dtrow("Rate").ToString)), "0.00")
                txtAmount.Text = Format(CDec(Val(dtrow("Amount").ToString)), "0.00")
                txtTruckNo.Text = dtrow("TruckNo").ToString
                txtRemarks.Text = dtrow("Remarks").ToString

                ' Disposal happens only on the branch where a row was found.
                dadpt.Dispose()
                dsload.Dispose()
            Else
                txtId.Text = ""
                cboGroup.Text = ""
                cboContractor.Text = ""
                cboBagSize.Text = ""
                txtNoofBag.Text = ""
                txtWeight.Text = ""
                txtRate.Text = "0.00"
                txtAmount.Text = "0.00"

                txtTruckNo.Text = ""
                txtRemarks.Text = ""
            End If

        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Only runs when AdjustmentNew is "True". Group, category and contractor are not cleared, so
    ''' the previous record's choices carry over into the new entry. The date defaults to the value
    ''' of MDIForm2.dtpToday.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If AdjustmentNew = "True" Then

            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdSave.Enabled = True
            OnlyRead(False)
            EnabledTruePanel1(True)

            AutoCode()
            flagInsert = True

            DtpDate.Value = MDIForm2.dtpToday.Text
            cboBagSize.Text = ""
            txtNoofBag.Text = ""
            txtWeight.Text = ""

            txtRate.Text = "0.00"
            txtAmount.Text = "0.00"

            txtTruckNo.Text = ""
            txtRemarks.Text = ""

            ' Focusing cboGroup also opens its list through cboGroup_GotFocus.
            cboGroup.Focus()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click

        ' txtRemarks_KeyDown calls this handler directly when Enter is pressed, so the handler
        ' checks the button's enabled state itself. Without this check, Enter could save outside
        ' New or Update mode.
        If cmdSave.Enabled = False Then
            MsgBox("Invalid Update")
            Exit Sub
        End If

        If cboCategory.Text = "" Then
            MsgBox("Please select Category")
            cboCategory.Focus()
            Exit Sub
        End If

        If cboContractor.Text = "" Then
            MsgBox("Please select Contractor Name")
            cboContractor.Focus()
            Exit Sub
        End If

        If cboBagSize.Text = "" Then
            MsgBox("Please select Bag Size")
            cboBagSize.Focus()
            Exit Sub
        End If

        If txtNoofBag.Text = "" Then
            MsgBox("Please enter No of Bag.")
            txtNoofBag.Focus()
            Exit Sub
        End If

        ' An empty weight is stored as "0" instead of stopping the save.
        If txtWeight.Text = "" Then
            txtWeight.Text = "0"
        End If

        If txtRate.Text = "" Then
            MsgBox("Please enter Rate.")
            txtRate.Focus()
            Exit Sub
        End If

        ' Amount is always recomputed from rate times number of bags, overriding any loaded value.
        ' For example, rate 12.50 and 40 bags give 500.00. Val takes only the leading number, so
        ' "1.2.3" counts as 1.2.
        txtAmount.Text = Format(CDec((Val(txtRate.Text) * Val(txtNoofBag.Text))), "0.00")


        ' The contractor text must exactly match an AccountName in tblAccountMaster. A typed name
        ' with no match stops the save.
        mytable = getSQLResult("Select AccountNo from tblAccountMaster where AccountName='" & SqlText(cboContractor.Text) & "'", False)
        If mytable.Rows.Count > 0 Then
        Else
            MsgBox("Please select Contractor Name")
            cboContractor.Focus()
            Exit Sub
        End If

        ' AccountNo is set here, just before Submit, which writes it into both the insert and the
        ' update.
        mytable = getSQLResult("Select AccountNo from tblAccountMaster where AccountName='" & SqlText(cboContractor.Text) & "'", False)
        If mytable.Rows.Count > 0 Then
            AccountNo = mytable.Rows(0).Item(0).ToString
        Else
            MsgBox("Please select Contractor Name")
            cboContractor.Focus()
            Exit Sub
        End If
        Submit()
    End Sub

    ''' <summary>
    ''' Asks for confirmation only when ExitAlert is "True", and closes only if the shared Answer is
    ''' Yes after MsgExitWindow.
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

    'description of function (the Sub) delete record, the click event
    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' Only runs when AdjustmentDelete is "True". fillgrid runs after Delete returns, whether
        ' or not the user confirmed.
        If AdjustmentDelete = "True" Then
            Delete()
            fillgrid()
        Else
            MsgPermision()
        End If
    End Sub
    'description of function (the Sub) update record, the click event
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' Only runs when AdjustmentUpdate is "True". The update applies to the record whose Id is
        ' currently in txtId, and Submit's where clause uses that Id. Unlike New, this leaves
        ' cmdGrid enabled.
        If AdjustmentUpdate = "True" Then

            flagUpdate = True
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdSave.Enabled = True
            OnlyRead(False)
            EnabledTruePanel1(True)
            lblMsg.Text = ""
            cboCategory.Focus()

        Else
            MsgPermision()
        End If
    End Sub


    'description of function (the Sub) grid show, the click event
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click

        ' The grid takes the place of the search box. cmdClose becomes the form's Escape button
        ' until cmdClose_Click restores cmdExit.
        gridView.Visible = True
        cmdClose.Visible = True
        lblSearch.Visible = False
        cboSearch.Visible = False
        Me.CancelButton = cmdClose
        lblMsg.Text = ""
        fillgrid()
        gridView.Focus()
    End Sub
    'description of function grid click, the click event
    Private Sub gridView_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub
    'grid current cell changed event
    Private Sub gridView_CurrentCellChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        ' Because this event also loads a record, moving through the grid with the arrow keys
        ' loads each row in turn.
        GridClick()
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        ' Opens the list whenever the box gains focus, including focus moved by the Enter and Left
        ' key handlers.
        cboCategory.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves forward and Left moves back through the chain Date, Group, Category, Contractor,
    ''' Bag Size.
    ''' </summary>
    Private Sub cboCategory_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCategory.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboContractor.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboGroup.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Leaves entry mode by restoring the buttons and locking the inputs. The values on screen are
    ''' kept.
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
    ''' Entering the search box first leaves entry mode. It then refills the Id list, newest first,
    ''' every time it gains focus.
    ''' </summary>
    Private Sub cboSearch_GotFocus1(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSearch.GotFocus
        cmdOut_Click(Me, e)
        FillCombo(cboSearch, conSoft, "select Id from tblLabor   order by Id Desc ", "Id", "")
        cboSearch.DroppedDown = True
    End Sub
    Private Sub cboSearch_SelectedIndexChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearch.SelectedIndexChanged
        Dim searchId As Long
        ' While the list is being bound, Text can hold the DataRowView type name. TryParse also
        ' rejects any non-numeric text, so only a whole-number Id reaches the query.
        If cboSearch.Text <> "System.Data.DataRowView" AndAlso Long.TryParse(cboSearch.Text.Trim(), searchId) Then
            loadindividual("Select * from tblLabor where Id=" & searchId & " ")
        End If
    End Sub

    ''' <summary>
    ''' Reverses cmdGrid_Click: hides the grid, shows the search box again and makes cmdExit the
    ''' Escape button.
    ''' </summary>
    Private Sub cmdClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False
        cmdClose.Visible = False
        lblSearch.Visible = True
        cboSearch.Visible = True
        Me.CancelButton = cmdExit
    End Sub


    Private Sub cboContractor_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboContractor.GotFocus
        cboContractor.DroppedDown = True
    End Sub

    Private Sub cboContractor_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboContractor.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboBagSize.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboCategory.Focus()
        End If
    End Sub

    Private Sub cboBagSize_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboBagSize.GotFocus
        cboBagSize.DroppedDown = True
    End Sub

    Private Sub cboBagSize_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBagSize.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNoofBag.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboContractor.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Marks every key as non-numeric except unshifted top-row digits, keypad digits, Backspace,
    ''' keypad decimal and period. Shift with a digit, such as Shift+8, is marked as non-numeric.
    ''' Keys that raise no KeyPress, such as arrows and Delete, still work.
    ''' </summary>
    Private Sub txtNoofBag_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNoofBag.KeyDown
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0) AndAlso (e.KeyCode <= Keys.D9)) OrElse e.Shift Then
            If Not ((e.KeyCode >= Keys.NumPad0) AndAlso (e.KeyCode <= Keys.NumPad9)) Then
                If Not (e.KeyCode = Keys.Back) Then
                    If Not (e.KeyCode = Keys.Decimal) Then
                        If Not (e.KeyCode = Keys.OemPeriod) Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        ' Enter moves to weight and Up moves back to bag size.
        If e.KeyCode = Keys.Enter Then
            txtWeight.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboBagSize.Focus()
        End If


    End Sub

    Private Sub txtNoofBag_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtNoofBag.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Uses the same key filter as txtNoofBag, so several periods can still be typed.
    ''' </summary>
    Private Sub txtRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRate.KeyDown
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0) AndAlso (e.KeyCode <= Keys.D9)) OrElse e.Shift Then
            If Not ((e.KeyCode >= Keys.NumPad0) AndAlso (e.KeyCode <= Keys.NumPad9)) Then
                If Not (e.KeyCode = Keys.Back) Then
                    If Not (e.KeyCode = Keys.Decimal) Then
                        If Not (e.KeyCode = Keys.OemPeriod) Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        ' Enter moves on to truck number and Up moves back to weight.
        If e.KeyCode = Keys.Enter Then
            txtTruckNo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtWeight.Focus()
        End If
    End Sub

    Private Sub txtRate_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRate.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' Enter moves to remarks and Up moves back to rate.
    ''' </summary>
    Private Sub txtTruckNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTruckNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRemarks.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtRate.Focus()
        End If
    End Sub

    Private Sub cboGroup_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.GotFocus
        cboGroup.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Left from the group list goes back to the date picker, which is the start of the entry
    ''' chain.
    ''' </summary>
    Private Sub cboGroup_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboCategory.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            DtpDate.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same key filter as txtNoofBag. Enter moves to rate and Up moves back to number of
    ''' bags.
    ''' </summary>
    Private Sub txtWeight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWeight.KeyDown
        nonNumberEntered = False
        If Not ((e.KeyCode >= Keys.D0) AndAlso (e.KeyCode <= Keys.D9)) OrElse e.Shift Then
            If Not ((e.KeyCode >= Keys.NumPad0) AndAlso (e.KeyCode <= Keys.NumPad9)) Then
                If Not (e.KeyCode = Keys.Back) Then
                    If Not (e.KeyCode = Keys.Decimal) Then
                        If Not (e.KeyCode = Keys.OemPeriod) Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If

        If e.KeyCode = Keys.Enter Then
            txtRate.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtNoofBag.Focus()
        End If

    End Sub

    Private Sub txtWeight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtWeight.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter in the last field saves the form by calling CmdSave_Click directly.
    ''' </summary>
    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtTruckNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Adds up four totals for the selected group and shows the balance in lblCQty. The opening
    ''' quantity is matched on Company; the other three totals are matched on Groupp. A SUM over no
    ''' rows gives NULL, which Val turns into 0.
    ''' </summary>
    Private Sub ClosingStock()
        mytable = getSQLResult(" Select Sum(OpeningQty) from tblStockMaster where Company='" & SqlText(cboGroup.Text) & "'", False)
        Var1 = Val(mytable.Rows(0).Item(0).ToString)

        mytable = getSQLResult(" Select Sum(PaddyWeight) from tblPurchasePaddy where Groupp='" & SqlText(cboGroup.Text) & "'", False)
        Var2 = Val(mytable.Rows(0).Item(0).ToString)

        mytable = getSQLResult(" Select Sum(Weight) from tblLabor where Groupp='" & SqlText(cboGroup.Text) & "'", False)
        Var3 = Val(mytable.Rows(0).Item(0).ToString)

        mytable = getSQLResult(" Select Sum(Qty) from tblSalesDetails where Groupp='" & SqlText(cboGroup.Text) & "'", False)
        Var4 = Val(mytable.Rows(0).Item(0).ToString)

        ' For "Paddy", labor weight counts as outgoing; for any other group it counts as incoming.
        ' With opening 100, purchases 50, labor 30 and sales 20, Paddy gives 150 - 50 = 100, and
        ' any other group gives 100 + 50 + 30 - 20 = 160.
        If cboGroup.Text = "Paddy" Then
            lblCQty.Text = Val(Val(Var1) + Val(Var2)) - Val(Val(Var3) + Val(Var4))
        Else
            lblCQty.Text = Val(Val(Var1) + Val(Var2) + Val(Var3) - Val(Var4))
        End If
    End Sub

    ''' <summary>
    ''' Recomputes the balance each time the selected group changes.
    ''' </summary>
    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        ClosingStock()
    End Sub

    ''' <summary>
    ''' The rate comes from the tblGeneralMaster row whose Name matches the category, in any group.
    ''' "25 Kg" uses C1 and any other size uses C2. For example, a C1 of "12.5" shows as "12.50".
    ''' With no matching row the rate is "0.00". Amount is not updated here; it is recomputed on
    ''' save.
    ''' </summary>
    Private Sub cboBagSize_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBagSize.SelectedIndexChanged
        mytable = getSQLResult("Select * from tblGeneralMaster where Name='" & SqlText(cboCategory.Text) & "'", False)
        If mytable.Rows.Count > 0 Then
            If cboBagSize.Text = "25 Kg" Then
                txtRate.Text = Format(CDec(Val(mytable.Rows(0).Item("C1").ToString)), "0.00")
            Else
                txtRate.Text = Format(CDec(Val(mytable.Rows(0).Item("C2").ToString)), "0.00")
            End If

        Else
            txtRate.Text = "0.00"
        End If
    End Sub

    Private Sub DtpDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles DtpDate.KeyDown
        ' Enter on the date picker moves to the group list, the first step of the keyboard entry
        ' chain.
        If e.KeyCode = Keys.Enter Then
            cboGroup.Focus()
        End If
    End Sub

End Class 'end of class
