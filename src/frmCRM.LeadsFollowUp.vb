Imports System.Data.OleDb

''' <summary>
''' The leads of this CRM are the rows of tblCall, as frmCall keeps them, and their follow-ups
''' the rows of tblCallFollowUp; the lead's Id is frmCall's: ValradorId, the date (ddMMyy) and
''' the day's serial.
''' </summary>
Partial Class frmCRM

    ''' <summary>
    ''' Opens the shared connection conSoft only when it is closed, and leaves it open afterwards.
    ''' The "?" markers are positional, so each value must be in the same position as its marker in
    ''' sql. A Nothing value is sent as an empty string.
    ''' </summary>
    Private Sub ExecuteWithParameters(ByVal sql As String, ByVal ParamArray values() As Object)
        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Dim cmd As New OleDbCommand(sql, conSoft)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
        Next
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Binds its values the same positional way as ExecuteWithParameters, but runs a query. Fill
    ''' opens conSoft for the call if it is closed, and each call returns a new DataTable.
    ''' </summary>
    Private Function GetTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using da As New OleDbDataAdapter(sql, conSoft)
            For Each value As Object In values
                da.SelectCommand.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
            Next
            da.Fill(table)
        End Using
        Return table
    End Function

    ''' <summary>The next Id of the date in dtpDated, for tblCall or tblCallFollowUp; IdSL keeps its serial.</summary>
    Private Function NextId(ByVal Table As String) As String
        mytable3 = GetTable("Select max(No1) from " & Table & " where Dated=?", dtpDated.Value.Date)
        ' With no row for the date, max is null, and ToString gives an empty string, so the serial
        ' starts again at 001 for each date.
        IdSL = mytable3.Rows(0).Item(0).ToString
        If IdSL = "" Then
            IdSL = "001"
        Else
            ' For example, a max of "007" gives Val 7, plus 1 is 8, formatted as "008". Above 999
            ' the format gives four digits.
            IdSL = Format(CInt(Val(IdSL) + 1), "000")
        End If
        ' The Id is ValradorId, then six digits of day, month and year, then the serial. IdSL is
        ' kept as shared state, and cmdSubmit_Click reads it as No1 after each call.
        Return ValradorId & Format(dtpDated.Value, "ddMMyy") & IdSL
    End Function

    ''' <summary>
    ''' Blanks the fields, but keeps the defaults a save depends on: "Follow Up" for both stages,
    ''' "Show" for status, and "0" for Total, which cmdSubmit_Click increments. It also sets all
    ''' dates to today and the time to 12-hour form.
    ''' </summary>
    Private Sub ClearText()
        txtId.Text = ""
        txtName.Text = ""
        txtPost.Text = ""
        txtOrganization.Text = ""
        txtNature.Text = ""
        txtAddress.Text = ""
        txtCity.Text = ""
        cboState.Text = ""
        txtPhone1.Text = ""
        txtPhone2.Text = ""
        txtWhatsAppNo.Text = ""
        txtEmailId.Text = ""
        txtSource.Text = ""
        cboCategory.Text = ""
        cboProduct.Text = ""
        cboSoftwareUsing.Text = ""
        txtCompanyName.Text = ""
        cboDemo.Text = ""
        cboProspect.Text = ""
        cboReVisit.Text = ""
        txtRemarks.Text = ""
        txtLastConversation.Text = ""
        cboStage.Text = "Follow Up"
        cboStatus.Text = "Show"
        txtTotal.Text = "0"
        txtMobileNo.Text = ""
        txtConversation.Text = ""
        cboStageFollowUp.Text = "Follow Up"
        ' NextId reads dtpDated, so resetting it here makes the next new Id carry today's date.
        dtpDated.Value = Today
        dtpNextDate.Value = Today
        dtpNextDateFollowUp.Value = Today
        txtTime1.Text = Format(Now, "hh:mm tt")
    End Sub

    ''' <summary>
    ''' Copies one tblCall row into the form by column name, then reloads the grid for that Id.
    ''' dtpDated and txtTime1 are not loaded.
    ''' </summary>
    Private Sub loadindividual(ByVal Row As DataRow)
        txtId.Text = Row.Item("Id").ToString
        txtName.Text = Row.Item("Name").ToString
        txtPost.Text = Row.Item("Post").ToString
        txtOrganization.Text = Row.Item("Organization").ToString
        txtNature.Text = Row.Item("Nature").ToString
        txtAddress.Text = Row.Item("Address").ToString
        txtCity.Text = Row.Item("City").ToString
        cboState.Text = Row.Item("State").ToString
        txtPhone1.Text = Row.Item("MobileNo1").ToString
        txtPhone2.Text = Row.Item("MobileNo2").ToString
        txtWhatsAppNo.Text = Row.Item("WhatsAppNo").ToString
        txtEmailId.Text = Row.Item("EmailId").ToString
        txtSource.Text = Row.Item("Source").ToString
        cboCategory.Text = Row.Item("Category").ToString
        cboProduct.Text = Row.Item("Product").ToString
        cboSoftwareUsing.Text = Row.Item("SoftwareUsing").ToString
        txtCompanyName.Text = Row.Item("CompanyName").ToString
        cboDemo.Text = Row.Item("Demo").ToString
        cboProspect.Text = Row.Item("Prospect").ToString
        cboReVisit.Text = Row.Item("ReVisit").ToString
        txtRemarks.Text = Row.Item("Remarks").ToString
        ' The stored Conversation holds the last follow-up's text and goes into the
        ' last-conversation box, so txtConversation stays free for a new follow-up.
        txtLastConversation.Text = Row.Item("Conversation").ToString
        cboStage.Text = Row.Item("Stage").ToString
        cboStatus.Text = Row.Item("Status").ToString
        txtTotal.Text = Row.Item("Total").ToString
        ' A null NextDate leaves the picker at its previous value.
        If Row.Item("NextDate").ToString <> "" Then dtpNextDate.Value = CDate(Row.Item("NextDate"))
        ' The follow-up mobile box copies the lead's first mobile number.
        txtMobileNo.Text = txtPhone1.Text
        fillgrid()
    End Sub

    ''' <summary>The follow-ups of the lead shown, newest first.</summary>
    Private Sub fillgrid()
        Try
            ' Matches on txtId, so an Id that has not been saved yet gives an empty grid. Within
            ' one date, rows are sorted by the Id string in descending order.
            mytable3 = GetTable("Select Dated,Time1,Stage,Conversation,NextDate,UserName from tblCallFollowUp where RefId=? order by Dated Desc,Id Desc", txtId.Text)
            GridView1.DataSource = mytable3
            ' There is one width per column, in the order of the Select list.
            Dim colWidth() As Integer = {90, 70, 90, 400, 90, 120}
            SetGridColWidth(mytable3, GridView1, colWidth, "tblCallFollowUp")
            GridView1.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' ClearText must run first, because it resets dtpDated to today, and NextId reads that
        ' date below. The grid is cleared here because ClearText does not touch it.
        ClearText()
        GridView1.DataSource = Nothing
        ' This Id is only displayed. Nothing is written to tblCall until Save.
        txtId.Text = NextId("tblCall")
        lblMsg.Text = ""
        rdoBasic.Checked = True
        txtName.Focus()
    End Sub

    ''' <summary>
    ''' Save &amp; Next: the lead is added or updated; a conversation typed in Follow Up becomes
    ''' a follow-up row and the lead's stage, next date and last conversation; then a new lead starts.
    ''' </summary>
    Private Sub cmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        If txtName.Text = "" Then
            MsgBox("Please enter Name.")
            rdoBasic.Checked = True
            txtName.Focus()
            Exit Sub
        End If
        ' Only the length is checked: exactly 10 characters.
        If txtPhone1.TextLength <> 10 Then
            MsgBox("Please enter 10 digit Mobile No.")
            rdoBasic.Checked = True
            txtPhone1.Focus()
            Exit Sub
        End If
        Try
            ' An empty Id gets a new one for the date in dtpDated.
            If txtId.Text = "" Then txtId.Text = NextId("tblCall")
            ' A typed conversation counts as a follow-up. Total goes up by one, for example from
            ' "3" to 4. The lead also takes the follow-up's stage, next date and text, so the
            ' tblCall write below stores them.
            If txtConversation.Text <> "" Then
                txtTotal.Text = Val(txtTotal.Text) + 1
                cboStage.Text = cboStageFollowUp.Text
                dtpNextDate.Value = dtpNextDateFollowUp.Value
                txtLastConversation.Text = txtConversation.Text
            End If
            ' The lead is inserted if its Id is not yet in tblCall; otherwise it is updated.
            mytable3 = GetTable("Select count(Id) from tblCall where Id=?", txtId.Text)
            If Val(mytable3.Rows(0).Item(0).ToString) = 0 Then
                ' Var2 holds the Id while NextId runs again. That call only refreshes IdSL so that
                ' No1 gets the date's next serial. Its return value is discarded, and the Id on
                ' the form is kept.
                Var2 = txtId.Text
                NextId("tblCall")
                ExecuteWithParameters("insert into tblCall(Id,Dated,Time1,ValradorId,UserName,No1,Category,Name,Post,Organization,Nature,Address,City,State,MobileNo1,MobileNo2,WhatsAppNo,EmailId,Product,SoftwareUsing,CompanyName,Demo,Prospect,ReVisit,NextDate,Conversation,Remarks,Source,Stage,Total,Status) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", _
                    Var2, dtpDated.Value.Date, txtTime1.Text, ValradorId, ValradorUserName, IdSL, cboCategory.Text, txtName.Text, txtPost.Text, txtOrganization.Text, txtNature.Text, txtAddress.Text, txtCity.Text, cboState.Text, _
                    txtPhone1.Text, txtPhone2.Text, txtWhatsAppNo.Text, txtEmailId.Text, cboProduct.Text, cboSoftwareUsing.Text, txtCompanyName.Text, cboDemo.Text, cboProspect.Text, cboReVisit.Text, dtpNextDate.Value.Date, _
                    txtLastConversation.Text, txtRemarks.Text, txtSource.Text, cboStage.Text, txtTotal.Text, cboStatus.Text)
            Else
                ' The update does not change Id, Dated, Time1, ValradorId, UserName or No1. The Id
                ' is the last value, for the where clause.
                ExecuteWithParameters("update tblCall set Category=?,Name=?,Post=?,Organization=?,Nature=?,Address=?,City=?,State=?,MobileNo1=?,MobileNo2=?,WhatsAppNo=?,EmailId=?,Product=?,SoftwareUsing=?,CompanyName=?,Demo=?,Prospect=?,ReVisit=?,NextDate=?,Conversation=?,Remarks=?,Source=?,Stage=?,Total=?,Status=? where Id=?", _
                    cboCategory.Text, txtName.Text, txtPost.Text, txtOrganization.Text, txtNature.Text, txtAddress.Text, txtCity.Text, cboState.Text, _
                    txtPhone1.Text, txtPhone2.Text, txtWhatsAppNo.Text, txtEmailId.Text, cboProduct.Text, cboSoftwareUsing.Text, txtCompanyName.Text, cboDemo.Text, cboProspect.Text, cboReVisit.Text, dtpNextDate.Value.Date, _
                    txtLastConversation.Text, txtRemarks.Text, txtSource.Text, cboStage.Text, txtTotal.Text, cboStatus.Text, txtId.Text)
            End If
            If txtConversation.Text <> "" Then
                ' This call overwrites IdSL with the follow-up table's serial for its No1. The
                ' lead's serial has already been used above, so this order matters.
                Var1 = NextId("tblCallFollowUp")
                ' FollowUpBy is written as empty and Status as 'Show' directly in the SQL text.
                ' That is why 12 values fill 14 columns.
                ExecuteWithParameters("insert into tblCallFollowUp(Id,RefId,Category,Product,Dated,Time1,No1,ValradorId,UserName,FollowUpBy,Conversation,NextDate,Stage,Status) values(?,?,?,?,?,?,?,?,?,'',?,?,?,'Show')", _
                    Var1, txtId.Text, cboCategory.Text, cboProduct.Text, dtpDated.Value.Date, txtTime1.Text, IdSL, ValradorId, ValradorUserName, txtConversation.Text, dtpNextDateFollowUp.Value.Date, cboStageFollowUp.Text)
            End If
            ' cmdNew_Click clears the form and blanks lblMsg, so the success message is set
            ' afterwards. An error at any earlier step skips both lines, and the entries stay on
            ' the form.
            cmdNew_Click(Me, e)
            lblMsg.Text = "Save Successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>Finds the newest lead whose mobile, WhatsApp number or name holds the text searched.</summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If txtSearch.Text = "" Then Exit Sub
        Try
            ' The % on both sides makes a "contains" match. The same pattern is bound to all four
            ' markers.
            Var1 = "%" & txtSearch.Text & "%"
            mytable3 = GetTable("Select * from tblCall where MobileNo1 like ? or MobileNo2 like ? or WhatsAppNo like ? or Name like ? order by Id Desc", Var1, Var1, Var1, Var1)
            If mytable3.Rows.Count > 0 Then
                ' Only the first row is loaded, which is the one with the highest Id in string
                ' order.
                loadindividual(mytable3.Rows(0))
                lblMsg.Text = ""
            Else
                lblMsg.Text = "No records found"
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared with the text "True". Answer is read right after MsgExitWindow
        ' returns.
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

End Class
