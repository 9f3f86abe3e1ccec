' Windows Forms screen that keeps call records in tblCall through OleDb and shows one record at a
' time, with its fields locked until New or Update unlocks them. New builds a provisional Id; Save
' runs the checks in CmdSubmit_Click and then Submit. Submit either inserts the call plus a first
' row in tblCallFollowUp or updates the current row, and flagInsert chooses which. Records reach
' the controls only through loadindividual, which Load, delete, the grid and the search box feed
' with a SELECT whose first row fills every field. The form shares strQuery, IdSL, Var1,
' ValradorId and other globals with the rest of the program, so call order matters:
' AutoCodeFollowUp overwrites IdSL and Var1 right before the follow-up insert reads them.
Imports System.Data.OleDb

Public Class frmCall

    Private rowcounter As Integer
    Private var As String
    Dim ContactNo As String
    Dim dbSqlCommand As OleDbCommand
    ''' <summary>
    ''' True from New until Save. Submit uses it to choose INSERT over UPDATE. flagUpdate is set by
    ''' Update and cleared after every successful Save.
    ''' </summary>
    Dim flagInsert As Boolean = False
    Dim flagUpdate As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim Id As String
    Dim GroupId As String
    Private mytable3 As DataTable

    ''' <summary>
    ''' Doubles each single quote so a value can sit inside a '...' literal in the concatenated SQL,
    ''' e.g. O'Neil becomes O''Neil.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Load ensures tblControl holds an ValradorId and a user name, asking once and storing them. It
    ''' then shows the row with the highest Id, with all fields locked.
    ''' </summary>
    Private Sub frmCall_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Locks the text boxes and disables the pickers and combo boxes. The two helpers are
        ' always called as a pair with opposite arguments, which keeps the browse and edit states
        ' consistent.
        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)

        'Saving Valrador Id

        '--- Validating the user and Storing some global vars in the program
        mytable = getSQLResult("Select ValradorId,ValradorUserName from tblControl", False)
        ' When tblControl has no rows, the checks below work on whatever ValradorId and
        ' ValradorUserName already hold.
        If mytable.Rows.Count > 0 Then
            ValradorId = mytable.Rows(0).Item(0).ToString
            ValradorUserName = mytable.Rows(0).Item(1).ToString
        End If
        ' The Id must be exactly 6 characters. A cancelled or empty prompt, or any other length
        ' such as 5 characters, ends the whole application through End, so the form never opens
        ' without an Id.
        If ValradorId = "" Then
            '---- Get the ValradorId
            Var1 = InputBox("Please enter Valrador Id")
            If Var1 = "" Then End
            If Var1.Length <> "6" Then
                MsgBox("Invalid Valrador Id")
                End
            End If
            ValradorId = Var1

            ' The UPDATE has no WHERE clause, so it writes the value into every tblControl row.
            ' With no rows it writes nothing, and the prompt comes back on the next start.
            getSQLResult("Update tblControl set ValradorId='" & SqlText(ValradorId) & "'", False)
        End If
        If ValradorUserName = "" Then
            '---- Get the UserName
            Var2 = InputBox("Please enter Your Full Name")
            If Var2 = "" Then End
            ' Proper case turns "north zone" into "North Zone" before the name is stored.
            ValradorUserName = StrConv(Var2, vbProperCase)
            getSQLResult("Update tblControl set ValradorUserName='" & SqlText(ValradorUserName) & "'", False)
        End If

        ' MaxCode puts the greatest Id into txtId, or an empty string when tblCall has no rows.
        ' loadindividual then shows that row, or clears the fields through ClearText when nothing
        ' matches.
        MaxCode()
        loadindividual("select * from tblCall where Id='" & SqlText(txtId.Text) & "'")
        cmdSubmit.Enabled = False
        flagInsert = False
        ' The grid stays hidden until cmdGrid_Click shows it.
        gridView.Visible = False
        cmdClose.Visible = False
        lblMsg.Text = ""

    End Sub

    ''' <summary>
    ''' status True makes the free-text boxes read-only. txtId and txtTotal are not in the list, so
    ''' these calls never change their state.
    ''' </summary>
    Private Sub ReadOnlyPanel1(ByVal status As Boolean)
        txtTime1.ReadOnly = status
        txtName.ReadOnly = status
        txtPost.ReadOnly = status
        txtOrganization.ReadOnly = status
        txtNature.ReadOnly = status
        txtAddress.ReadOnly = status
        txtCity.ReadOnly = status
        txtMobileNo1.ReadOnly = status
        txtMobileNo2.ReadOnly = status
        txtWhatsAppNo.ReadOnly = status
        txtEmailId.ReadOnly = status
        txtSource.ReadOnly = status
        txtCompanyName.ReadOnly = status
        txtConversation.ReadOnly = status
        txtRemarks.ReadOnly = status

    End Sub


    ''' <summary>
    ''' Companion to ReadOnlyPanel1. ComboBox and DateTimePicker have no ReadOnly property, so these
    ''' controls are disabled instead, and status False greys them out.
    ''' </summary>
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        dtpDated.Enabled = status
        dtpNextDate.Enabled = status
        cboCategory.Enabled = status
        cboState.Enabled = status
        cboProduct.Enabled = status
        cboSoftwareUsing.Enabled = status
        cboDemo.Enabled = status
        cboProspect.Enabled = status
        cboReVisit.Enabled = status
        cboStage.Enabled = status
        cboStatus.Enabled = status
    End Sub


    ''' <summary>
    ''' Builds a lead Id as ValradorId &amp; ddMMyy of dtpDated &amp; a 3-digit serial per day, e.g.
    ''' the eighth lead of a day ends in "008". With a 6-character ValradorId the Id is 15
    ''' characters.
    ''' </summary>
    Private Function AutoCode() As String
        Dim DA As OleDbDataAdapter
        Dim DS As DataSet
        Dim Com As OleDbCommand

        ' The # delimiters form a Jet date literal from the picker's displayed text, and the
        ' serial counts separately for each date.
        strQuery = "Select max(No1) from tblCall where Dated=#" & dtpDated.Text & "#"
        DS = New DataSet()
        Com = New OleDbCommand(strQuery, conSoft)
        DA = New OleDbDataAdapter(Com)
        DA.Fill(DS)

        ' IdSL is a shared global. A date with no rows gives DBNull and starts at 001; otherwise
        ' the highest No1 is parsed with Val and incremented, so "007" becomes 8 and is written as
        ' "008".
        IdSL = IIf(IsDBNull(Com.ExecuteScalar()), "", Com.ExecuteScalar())
        If IdSL = "" Then
            IdSL = "001"
        Else
            ' Format with "000" only pads and never truncates, so after "999" the serial becomes
            ' "1000" and the Id grows by one character.
            IdSL = Format(CInt(Val(IdSL) + 1), "000")
        End If
        ' Writing the Id into txtId matters because the INSERT in Submit reads it from there. IdSL
        ' also stays set for the No1 column.
        txtId.Text = ValradorId & Format(CDate(dtpDated.Text), "ddMMyy") & IdSL

        DA.Dispose()
        DS.Dispose()
        Com.Dispose()
        Return txtId.Text
    End Function


    ''' <summary>
    ''' Displays and returns the greatest Id in tblCall, or an empty string for an empty table. Load
    ''' and delete use it to choose which row to show next.
    ''' </summary>
    Private Function MaxCode() As String
        Dim DA As OleDbDataAdapter
        Dim DS As DataSet
        Dim Com As OleDbCommand

        strQuery = "Select max(Id) from tblCall "
        DS = New DataSet()
        Com = New OleDbCommand(strQuery, conSoft)
        DA = New OleDbDataAdapter(Com)
        DA.Fill(DS)

        txtId.Text = IIf(IsDBNull(Com.ExecuteScalar()), "", Com.ExecuteScalar())
        DA.Dispose()
        DS.Dispose()
        Com.Dispose()
        Return txtId.Text
    End Function


    ''' <summary>
    ''' Uses the same numbering as AutoCode but counts rows of tblCallFollowUp. The new follow-up Id
    ''' is left in Var1 and its serial in IdSL, and the follow-up INSERT in Submit reads both; the
    ''' value it returns is the call's txtId, not the new Id.
    ''' </summary>
    Private Function AutoCodeFollowUp() As String
        'Function is used. for reading the New Auto code
        Dim DA As OleDbDataAdapter
        Dim DS As DataSet
        Dim Com As OleDbCommand

        strQuery = "Select max(No1) from tblCallFollowUp where Dated=#" & dtpDated.Text & "#"
        DS = New DataSet()
        Com = New OleDbCommand(strQuery, conSoft)
        DA = New OleDbDataAdapter(Com)
        DA.Fill(DS)

        IdSL = IIf(IsDBNull(Com.ExecuteScalar()), "", Com.ExecuteScalar())
        If IdSL = "" Then
            IdSL = "001"
        Else
            IdSL = Format(CInt(Val(IdSL) + 1), "000")
        End If
        ' Built from dtpDated, so a call and its first follow-up share the ValradorId and date
        ' prefix. They differ only in the serial, which each table counts on its own.
        Var1 = ValradorId & Format(CDate(dtpDated.Text), "ddMMyy") & IdSL

        DA.Dispose()
        DS.Dispose()
        Com.Dispose()
        Return txtId.Text
    End Function

    ''' <summary>
    ''' Runs only from CmdSubmit_Click, after validation. An exception thrown by the SQL skips the
    ''' button and flag reset below, so the form stays in edit mode for another try.
    ''' </summary>
    Private Sub Submit()
        Try
            If flagInsert = True Then
                ' AutoCode runs again here, so the saved Id and IdSL reflect dtpDated and the rows
                ' present at save time, not the provisional Id shown when New was pressed.
                AutoCode()
                ' Both dates go in as quoted text exactly as the pickers display them. Total comes
                ' from txtTotal, which ClearText seeds with 1 for a new call.
                strQuery = "insert into tblCall(Id,Dated,Time1,ValradorId,UserName,No1,Category,Name,Post,Organization,Nature,Address,City,State,MobileNo1,MobileNo2,WhatsAppNo,EmailId,Product,SoftwareUsing,CompanyName,Demo,Prospect,ReVisit,NextDate,Conversation,Remarks,Source,Stage,Total,Status) values( '" _
                    & SqlText(txtId.Text) & "','" _
                    & dtpDated.Text & "','" _
                    & SqlText(txtTime1.Text) & "','" _
                    & SqlText(ValradorId) & "','" _
                    & SqlText(ValradorUserName) & "','" _
                    & IdSL & "','" _
                    & SqlText(cboCategory.Text) & "','" _
                    & SqlText(txtName.Text) & "','" _
                    & SqlText(txtPost.Text) & "','" _
                    & SqlText(txtOrganization.Text) & "','" _
                    & SqlText(txtNature.Text) & "','" _
                    & SqlText(txtAddress.Text) & "','" _
                    & SqlText(txtCity.Text) & "','" _
                    & SqlText(cboState.Text) & "','" _
                    & SqlText(txtMobileNo1.Text) & "','" _
                    & SqlText(txtMobileNo2.Text) & "','" _
                    & SqlText(txtWhatsAppNo.Text) & "','" _
                    & SqlText(txtEmailId.Text) & "','" _
                    & SqlText(cboProduct.Text) & "','" _
                    & SqlText(cboSoftwareUsing.Text) & "','" _
                    & SqlText(txtCompanyName.Text) & "','" _
                    & SqlText(cboDemo.Text) & "','" _
                    & SqlText(cboProspect.Text) & "','" _
                    & SqlText(cboReVisit.Text) & "','" _
                    & dtpNextDate.Text & "','" _
                    & SqlText(txtConversation.Text) & "','" _
                    & SqlText(txtRemarks.Text) & "','" _
                    & SqlText(txtSource.Text) & "','" _
                    & SqlText(cboStage.Text) & "','" _
                    & SqlText(txtTotal.Text) & "','" _
                    & SqlText(cboStatus.Text) & "')"
                getSQLResult(strQuery, False)

                'Saving in Call Follow Up
                AutoCodeFollowUp()
                ' Each new call also starts its follow-up history. RefId links the row to the
                ' call's Id, FollowUpBy is left empty, Status is fixed to Show, and the
                ' conversation and next date are copied from the call. No1 takes the follow-up
                ' serial, because AutoCodeFollowUp just replaced the call's serial in IdSL.
                strQuery = "insert into tblCallFollowUp(Id,RefId,Category,Product,Dated,Time1,No1,ValradorId,UserName,FollowUpBy,Conversation,NextDate,Stage,Status) values( '" _
                    & SqlText(Var1) & "','" _
                    & SqlText(txtId.Text) & "','" _
                    & SqlText(cboCategory.Text) & "','" _
                    & SqlText(cboProduct.Text) & "','" _
                    & dtpDated.Text & "','" _
                    & SqlText(txtTime1.Text) & "','" _
                    & IdSL & "','" _
                    & SqlText(ValradorId) & "','" _
                    & SqlText(ValradorUserName) & "','','" _
                    & SqlText(txtConversation.Text) & "','" _
                    & dtpNextDate.Text & "','" _
                    & SqlText(cboStage.Text) & "','" _
                    & "Show" & "')"
                getSQLResult(strQuery, False)
            ElseIf flagInsert <> True Then
                ' The update never changes Id, No1, ValradorId or UserName, so a record keeps its
                ' number and owner.
                strQuery = "update tblCall set Dated='" _
                    & dtpDated.Text & "',Time1='" _
                    & SqlText(txtTime1.Text) & "',Category='" _
                    & SqlText(cboCategory.Text) & "',Name='" _
                    & SqlText(txtName.Text) & "',Post='" _
                    & SqlText(txtPost.Text) & "',Organization='" _
                    & SqlText(txtOrganization.Text) & "',Nature='" _
                    & SqlText(txtNature.Text) & "',Address='" _
                    & SqlText(txtAddress.Text) & "',City='" _
                    & SqlText(txtCity.Text) & "',State='" _
                    & SqlText(cboState.Text) & "',MobileNo1='" _
                    & SqlText(txtMobileNo1.Text) & "',MobileNo2='" _
                    & SqlText(txtMobileNo2.Text) & "',WhatsAppNo='" _
                    & SqlText(txtWhatsAppNo.Text) & "',EmailId='" _
                    & SqlText(txtEmailId.Text) & "',Product='" _
                    & SqlText(cboProduct.Text) & "',SoftwareUsing='" _
                    & SqlText(cboSoftwareUsing.Text) & "',CompanyName='" _
                    & SqlText(txtCompanyName.Text) & "',Demo='" _
                    & SqlText(cboDemo.Text) & "',Prospect='" _
                    & SqlText(cboProspect.Text) & "',ReVisit='" _
                    & SqlText(cboReVisit.Text) & "',NextDate='" _
                    & dtpNextDate.Text & "',Conversation='" _
                    & SqlText(txtConversation.Text) & "',Remarks='" _
                    & SqlText(txtRemarks.Text) & "',Source='" _
                    & SqlText(txtSource.Text) & "',Stage='" _
                    & SqlText(cboStage.Text) & "',Total='" _
                    & SqlText(txtTotal.Text) & "',Status='" _
                    & SqlText(cboStatus.Text) & "' where Id='" _
                    & SqlText(txtId.Text) & "'  "
                ' Only the tblCall row changes here. The tblCallFollowUp row written at insert
                ' keeps its original conversation and next date.
                getSQLResult(strQuery, False)
            End If


            ' Returns to browse mode: the other actions are re-enabled, Save is disabled and the
            ' fields are locked.
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdGrid.Enabled = True
            cmdSubmit.Enabled = False
            gridView.Visible = False
            cmdClose.Visible = False
            ReadOnlyPanel1(True)
            EnabledTruePanel1(False)
            ' The message is chosen before the flags are cleared below. Reversing that order would
            ' always report an update.
            If flagInsert = True Then
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()

            Else
                lblMsg.Text = "Update Successfully."
                cmdUpdate.Focus()
            End If
            flagInsert = False
            flagUpdate = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub


    ''' <summary>
    ''' Loads the record under the grid's current row. It runs on both Click and CurrentCellChanged,
    ''' so moving through the grid with the keyboard loads records too. Clearing flagInsert makes a
    ''' later Save on the loaded record run an UPDATE.
    ''' </summary>
    Private Sub GridClick()
        ' Guards against an empty grid, where CurrentRowIndex has no row to read.
        If gridView.VisibleRowCount > 0 Then

            Dim i As Integer
            i = gridView.CurrentRowIndex
            rowcounter = i
            strQuery = "select * from tblCall where Id ='" & gridView.Item(i, 8) & "'"
            loadindividual(strQuery)
            flagInsert = False
        End If
    End Sub

    ''' <summary>
    ''' Lists only rows whose Status is Show, earliest NextDate first with Id breaking ties, so any
    ''' other Status removes a call from the grid. Total appears under the alias NoF.
    ''' </summary>
    Private Sub fillgrid()

        Try
            strQuery = "select Organization,City,MobileNo1,Product,Stage,NextDate,Conversation,Total as [NoF],Id from tblCall where Status='Show' order by NextDate,ID"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            ' The nine widths follow the nine selected columns in order. Column index 8 is Id,
            ' which GridClick reads, so changing the column list means changing both this array
            ' and that index.
            Dim colWidth() As Integer = {200, 100, 100, 230, 80, 80, 200, 50, 120}
            SetGridColWidth(mytable, gridView, colWidth, "Arjun")
            gridView.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' After confirmation, deletes the row with the current Id, then moves to the row with the
    ''' greatest remaining Id, or clears the form if no rows remain. tblCallFollowUp rows that point
    ''' to it through RefId are left as they are.
    ''' </summary>
    Private Sub delete()
        Try

            Dim result As DialogResult = MessageBox.Show("Do you want to delete the record ?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.No Then Exit Sub


            ' Delete * is the Jet/Access form of DELETE.
            strQuery = "Delete * from tblCall where Id='" & SqlText(txtId.Text) & "'"
            getSQLResult(strQuery, False)
            MaxCode()
            loadindividual("select * from tblCall where Id='" & SqlText(txtId.Text) & "'")


            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills every control from the first row the given SELECT returns. Callers that may match
    ''' several rows add order by Id Desc, so the greatest Id is shown. No row leads to ClearText.
    ''' An error shows Err.Description and leaves the controls assigned before the failure as they
    ''' are.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        Try


            Dim DA As OleDbDataAdapter
            Dim DS As DataSet
            Dim DR As DataRow


            DS = New DataSet()
            DS.Clear()
            DA = New OleDbDataAdapter(strsql, conSoft)
            DA.Fill(DS, "tblCall")

            If DS.Tables("tblCall").Rows.Count > 0 Then
                DR = DS.Tables("tblCall").Rows(0)

                txtId.Text = DR.Item("Id").ToString
                dtpDated.Text = DR.Item("Dated").ToString
                txtTime1.Text = DR.Item("Time1").ToString
                cboCategory.Text = DR.Item("Category").ToString
                txtName.Text = DR.Item("Name").ToString
                txtPost.Text = DR.Item("Post").ToString
                txtOrganization.Text = DR.Item("Organization").ToString
                txtNature.Text = DR.Item("Nature").ToString
                txtAddress.Text = DR.Item("Address").ToString
                txtCity.Text = DR.Item("City").ToString
                cboState.Text = DR.Item("State").ToString
                txtMobileNo1.Text = DR.Item("MobileNo1").ToString
                txtMobileNo2.Text = DR.Item("MobileNo2").ToString
                txtWhatsAppNo.Text = DR.Item("WhatsAppNo").ToString
                txtEmailId.Text = DR.Item("EmailId").ToString
                cboProduct.Text = DR.Item("Product").ToString
                cboSoftwareUsing.Text = DR.Item("SoftwareUsing").ToString
                txtCompanyName.Text = DR.Item("CompanyName").ToString
                cboDemo.Text = DR.Item("Demo").ToString
                cboProspect.Text = DR.Item("Prospect").ToString
                cboReVisit.Text = DR.Item("ReVisit").ToString
                txtConversation.Text = DR.Item("Conversation").ToString
                txtRemarks.Text = DR.Item("Remarks").ToString
                txtSource.Text = DR.Item("Source").ToString
                cboStage.Text = DR.Item("Stage").ToString
                dtpNextDate.Text = DR.Item("NextDate").ToString
                txtTotal.Text = DR.Item("Total").ToString
                cboStatus.Text = DR.Item("Status").ToString
                DA.Dispose()
                DS.Dispose()
            Else
                ClearText()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Blanks the text fields and combo boxes and seeds the values a new call starts with: Stage
    ''' Follow Up, Total 1 and Status Show, which keeps a fresh call visible in the grid. The date
    ''' pickers are untouched; CmdNew_Click sets them.
    ''' </summary>
    Private Sub ClearText()

        txtId.Text = ""
        txtTime1.Text = ""
        cboCategory.Text = ""
        txtName.Text = ""
        txtPost.Text = ""
        txtOrganization.Text = ""
        txtNature.Text = ""
        txtAddress.Text = ""
        txtCity.Text = ""
        cboState.Text = ""
        txtMobileNo1.Text = ""
        txtMobileNo2.Text = ""
        txtWhatsAppNo.Text = ""
        txtEmailId.Text = ""
        cboProduct.Text = ""
        cboSoftwareUsing.Text = ""
        txtCompanyName.Text = ""
        cboDemo.Text = ""
        cboProspect.Text = ""
        cboReVisit.Text = ""
        txtConversation.Text = ""
        txtRemarks.Text = ""
        txtSource.Text = ""
        cboStage.Text = "Follow Up"
        txtTotal.Text = "1"
        cboStatus.Text = "Show"
        lblMsg.Text = ""

    End Sub

    ''' <summary>
    ''' Starts a new record. It clears the form, disables the other actions until Save or cancel,
    ''' and stamps today's date and the current time.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ClearText()
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSubmit.Enabled = True
        ' AutoCode runs before dtpDated is reset to Today, so the Id shown here uses whatever date
        ' the picker held. Submit calls AutoCode again, and that later Id is the one saved.
        AutoCode()

        dtpDated.Value = Today
        dtpNextDate.Value = Today
        flagInsert = True
        ' hh:mm tt gives a 12-hour time with AM/PM, e.g. 03:07 PM.
        txtTime1.Text = Format(Now, "hh:mm tt")

        ReadOnlyPanel1(False)
        EnabledTruePanel1(True)
        cboCategory.Focus()
    End Sub

    ''' <summary>
    ''' Validates before any SQL runs. Each check shows a message, focuses its control and exits, so
    ''' only the first problem is reported. Phone numbers are length-checked only when filled in:
    ''' any length other than 10 or 21, such as a 9-digit number, is refused.
    ''' </summary>
    Private Sub CmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        If txtMobileNo1.Text <> "" Then
            If txtMobileNo1.TextLength <> "10" And txtMobileNo1.TextLength <> "21" Then
                MsgBox("Invalid Mobile No.")
                txtMobileNo1.Focus()
                Exit Sub
            End If
        End If
        If txtMobileNo2.Text <> "" Then
            If txtMobileNo2.TextLength <> "10" And txtMobileNo2.TextLength <> "21" Then
                MsgBox("Invalid Mobile No.")
                txtMobileNo2.Focus()
                Exit Sub
            End If
        End If
        If txtWhatsAppNo.Text <> "" Then
            If txtWhatsAppNo.TextLength <> "10" And txtWhatsAppNo.TextLength <> "21" Then
                MsgBox("Invalid WhatsApp No.")
                txtWhatsAppNo.Focus()
                Exit Sub
            End If
        End If

        If cboCategory.Text = "" Then
            MsgBox("Please Select Category")
            cboCategory.Focus()
            Exit Sub
        End If
        If txtName.Text = "" Then
            MsgBox("Please enter Name")
            txtName.Focus()
            Exit Sub
        End If

        If txtOrganization.Text = "" Then
            MsgBox("Please enter Organization Name")
            txtOrganization.Focus()
            Exit Sub
        End If
        If txtCity.Text = "" Then
            MsgBox("Please enter City")
            txtCity.Focus()
            Exit Sub
        End If
        If cboState.Text = "" Then
            MsgBox("Please select State")
            cboState.Focus()
            Exit Sub
        End If
        ' An empty MobileNo1 skips the length check above and is caught here as a required field.
        If txtMobileNo1.Text = "" Then
            MsgBox("Please enter MobileNo")
            txtMobileNo1.Focus()
            Exit Sub
        End If
        If cboProduct.Text = "" Then
            MsgBox("Please select Product/ Services")
            cboProduct.Focus()
            Exit Sub
        End If
        If cboSoftwareUsing.Text = "" Then
            MsgBox("Please select Software Using")
            cboSoftwareUsing.Focus()
            Exit Sub
        End If
        If cboDemo.Text = "" Then
            MsgBox("Please select Interested for Demo")
            cboDemo.Focus()
            Exit Sub
        End If
        If cboProspect.Text = "" Then
            MsgBox("Please select Prospect")
            cboProspect.Focus()
            Exit Sub
        End If
        If cboReVisit.Text = "" Then
            MsgBox("Please select Re-Visit")
            cboReVisit.Focus()
            Exit Sub
        End If
        If txtConversation.Text = "" Then
            MsgBox("Please enter Conversation")
            txtConversation.Focus()
            Exit Sub
        End If
        If txtRemarks.Text = "" Then
            MsgBox("Please enter Remarks")
            txtRemarks.Focus()
            Exit Sub
        End If

        ' The F11 and Enter shortcuts call this handler directly whatever cmdSubmit.Enabled says,
        ' so this flag check is what blocks a save when neither New nor Update is active. Email is
        ' lower-cased and Name proper-cased just before saving.
        If flagUpdate = True Or flagInsert = True Then
            txtEmailId.Text = LCase(txtEmailId.Text)
            txtName.Text = StrConv(txtName.Text, vbProperCase)
            Submit()
        Else
            MsgBox("Invalid Update")
        End If
    End Sub


    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Close()
        Dispose()
    End Sub


    Private Sub CmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        delete()
    End Sub

    ''' <summary>
    ''' Unlocks the current record for editing. flagUpdate True with flagInsert False makes Submit
    ''' run the UPDATE against the Id in txtId.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        flagUpdate = True
        flagInsert = False
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSubmit.Enabled = True
        lblMsg.Text = ""
        ReadOnlyPanel1(False)
        EnabledTruePanel1(True)
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Makes Esc close the grid while it is shown; cmdClose_Click gives Esc back to cmdExit.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        gridView.Visible = True
        cmdClose.Visible = True
        lblMsg.Text = ""
        Me.CancelButton = cmdClose
        fillgrid()
        gridView.Focus()
    End Sub

    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub

    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False
        cmdClose.Visible = False
        Me.CancelButton = cmdExit
    End Sub
    ''' <summary>
    ''' Cancels editing by restoring the browse-mode buttons and locking the fields, without
    ''' reloading the record, so typed changes stay on screen until another record is loaded.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        'This is used in cancel button

        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdGrid.Enabled = True
        cmdSubmit.Enabled = False
        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)
    End Sub

    ''' <summary>
    ''' Opening the list on focus lets a keyboard user pick a value as soon as Enter lands here. The
    ''' other combo boxes do the same in their GotFocus handlers.
    ''' </summary>
    Private Sub cboProduct_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProduct.GotFocus
        cboProduct.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Combo boxes and pickers move forward on Enter and back on Left, while the text boxes use Up
    ''' to go back.
    ''' </summary>
    Private Sub cboProduct_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProduct.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboSoftwareUsing.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtEmailId.Focus()
        End If
    End Sub
    ''' <summary>
    ''' F11 in Remarks saves the record, while F11 in txtConversation only moves focus here.
    ''' </summary>
    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.F11 Then
            CmdSubmit_Click(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Name is proper-cased whenever focus leaves by Enter or Up, and again in CmdSubmit_Click.
    ''' </summary>
    Private Sub txtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtName.Text = StrConv(txtName.Text, vbProperCase)
            txtPost.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtName.Text = StrConv(txtName.Text, vbProperCase)
            cboCategory.Focus()
        End If
    End Sub


    Private Sub dtpDated_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpDated.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboCategory.Focus()
        End If
    End Sub

    Private Sub txtAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCity.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtNature.Focus()
        End If
    End Sub

    Private Sub txtMobileNo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMobileNo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMobileNo2.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboState.Focus()
        End If
    End Sub

    Private Sub txtEmailId_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtEmailId.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEmailId.Text = LCase(txtEmailId.Text)
            txtSource.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtWhatsAppNo.Focus()
        End If
    End Sub

    Private Sub txtSource_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSource.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSource.Text = StrConv(txtSource.Text, vbProperCase)
            cboProduct.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtSource.Text = StrConv(txtSource.Text, vbProperCase)
            txtEmailId.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Passes the current Id, category and product through the globals RefId, Category and Product,
    ''' then opens frmCallFollowUp modally. An empty Id, as after ClearText, stops it.
    ''' </summary>
    Private Sub cmdFollowUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFollowUp.Click
        RefId = txtId.Text
        Category = cboCategory.Text
        Product = cboProduct.Text
        If RefId = "" Then
            MsgBox("Id is blank")
        Else
            My.Forms.frmCallFollowUp.ShowDialog()
        End If
    End Sub

    Private Sub cboStatus_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.GotFocus
        cboStatus.DroppedDown = True
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        cboCategory.DroppedDown = True
    End Sub

    Private Sub cboDemo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDemo.GotFocus
        cboDemo.DroppedDown = True
    End Sub

    Private Sub cboProspect_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboProspect.GotFocus
        cboProspect.DroppedDown = True
    End Sub

    Private Sub cboReVisit_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboReVisit.GotFocus
        cboReVisit.DroppedDown = True
    End Sub

    Private Sub cboSoftwareUsing_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSoftwareUsing.GotFocus
        cboSoftwareUsing.DroppedDown = True
    End Sub
    Private Sub cboStage_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStage.GotFocus
        cboStage.DroppedDown = True
    End Sub
    Private Sub cboState_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboState.GotFocus
        cboState.DroppedDown = True
    End Sub

    ''' <summary>
    ''' No Enter handler leads to cboStage or cboStatus. Both Enter here and Enter on cboStage go to
    ''' Conversation, so Stage and Status are reached going forward only without these key handlers.
    ''' </summary>
    Private Sub dtpNextDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpNextDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtConversation.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboReVisit.Focus()
        End If
    End Sub

    Private Sub txtCity_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCity.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCity.Text = StrConv(txtCity.Text, vbProperCase)
            cboState.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtCity.Text = StrConv(txtCity.Text, vbProperCase)
            txtAddress.Focus()
        End If
    End Sub

    Private Sub txtCompanyName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCompanyName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtCompanyName.Text = StrConv(txtCompanyName.Text, vbProperCase)
            cboDemo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtCompanyName.Text = StrConv(txtCompanyName.Text, vbProperCase)
            cboSoftwareUsing.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Conversation is left with F11 rather than Enter.
    ''' </summary>
    Private Sub txtConversation_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConversation.KeyDown
        If e.KeyCode = Keys.F11 Then
            txtRemarks.Focus()
        End If
    End Sub

    Private Sub txtMobileNo2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMobileNo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtWhatsAppNo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtMobileNo1.Focus()
        End If
    End Sub

    Private Sub txtNature_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNature.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtNature.Text = StrConv(txtNature.Text, vbProperCase)
            txtAddress.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtNature.Text = StrConv(txtNature.Text, vbProperCase)
            txtOrganization.Focus()
        End If
    End Sub


    Private Sub txtOrganization_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtOrganization.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtOrganization.Text = StrConv(txtOrganization.Text, vbProperCase)
            txtNature.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtOrganization.Text = StrConv(txtOrganization.Text, vbProperCase)
            txtPost.Focus()
        End If
    End Sub
    Private Sub txtPost_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPost.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtPost.Text = StrConv(txtPost.Text, vbProperCase)
            txtOrganization.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPost.Text = StrConv(txtPost.Text, vbProperCase)
            txtName.Focus()
        End If
    End Sub
    Private Sub txtWhatsAppNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtWhatsAppNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtEmailId.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtMobileNo2.Focus()
        End If
    End Sub

    Private Sub cboCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCategory.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtName.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            dtpDated.Focus()
        End If
    End Sub
    Private Sub cboDemo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDemo.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboProspect.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtCompanyName.Focus()
        End If
    End Sub

    Private Sub cboProspect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProspect.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboReVisit.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboDemo.Focus()
        End If
    End Sub

    Private Sub cboReVisit_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboReVisit.KeyDown
        If e.KeyCode = Keys.Enter Then
            dtpNextDate.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboProspect.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter goes to Company Name only when Software Using is exactly Yes; any other value skips it
    ''' and goes to Demo.
    ''' </summary>
    Private Sub cboSoftwareUsing_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSoftwareUsing.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboSoftwareUsing.Text = "Yes" Then
                txtCompanyName.Focus()
            Else
                cboDemo.Focus()
            End If
        ElseIf e.KeyCode = Keys.Left Then
            cboProduct.Focus()
        End If
    End Sub
    Private Sub cboStage_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStage.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtConversation.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            dtpNextDate.Focus()
        End If
    End Sub

    Private Sub cboState_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboState.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMobileNo1.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtCity.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter on Status saves the record through the same checks as the Save button.
    ''' </summary>
    Private Sub cboStatus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboStatus.KeyDown
        If e.KeyCode = Keys.Enter Then
            CmdSubmit_Click(Me, e)
        ElseIf e.KeyCode = Keys.Left Then
            cboStage.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Searches for an exact match, field by field: Id, MobileNo1, MobileNo2, Name, then
    ''' Organization. The first test isidexist accepts decides the field, and within it the greatest
    ''' Id is shown. For example, a number stored as MobileNo1 on one call and MobileNo2 on another
    ''' loads the MobileNo1 call.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If isidexist("select count(Id) from tblCall where  Id = '" & SqlText(txtSearch.Text) & "' ") = True Then
            loadindividual("select * from tblCall where Id='" & SqlText(txtSearch.Text) & "' order by Id Desc")

        ElseIf isidexist("select count(MobileNo1) from tblCall where  MobileNo1 = '" & SqlText(txtSearch.Text) & "' ") = True Then
            loadindividual("select * from tblCall where MobileNo1='" & SqlText(txtSearch.Text) & "' order by Id Desc")

        ElseIf isidexist("select count(MobileNo1) from tblCall where  MobileNo2 = '" & SqlText(txtSearch.Text) & "' ") = True Then
            loadindividual("select * from tblCall where MobileNo2='" & SqlText(txtSearch.Text) & "' order by Id Desc")

        ElseIf isidexist("select count(MobileNo1) from tblCall where  Name = '" & SqlText(txtSearch.Text) & "' ") = True Then
            loadindividual("select * from tblCall where Name='" & SqlText(txtSearch.Text) & "' order by Id Desc")

        ElseIf isidexist("select count(MobileNo1) from tblCall where  Organization = '" & SqlText(txtSearch.Text) & "' ") = True Then
            loadindividual("select * from tblCall where Organization='" & SqlText(txtSearch.Text) & "' order by Id Desc")

        Else
            MsgBox("Not found.")
        End If

    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same search as the button.
    ''' </summary>
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdSearch_Click(Me, e)
        End If
    End Sub


End Class
