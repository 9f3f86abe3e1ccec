' Edits the Status of rows in tblGroupMaster, one group at a time. On load it picks the lowest SL,
' fills the fields from that row and then lists that row's group in the grid. Choosing a grid row
' reloads the fields from it, and changing the group lists that group's rows again. An update
' writes the chosen status, refreshes the grid and reloads the same row. The methods share txtId,
' strQuery and mytable, so each reload overwrites the previous query and table.
Option Strict Off
Option Explicit On

Imports System.Data
Imports System.Data.OleDb
Public Class frmGeneralControl
    Dim flagInsert, flagUpdate As Boolean
    Dim Name1 As String
    Dim nonNumberEntered As Boolean = False

    Private Sub frmGeneralControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' MinCode must run first because it sets txtId; if the table is empty the minimum is null,
        ' txtId ends up empty and no row is loaded.
        MinCode()
        If txtId.Text <> "" Then loadindividual("select * from tblGroupMaster where SL=" & txtId.Text & "")
        ' This runs after the row load, so the grid lists the group of the row just shown.
        fillgrid()
        lblMsg.Text = ""
    End Sub

    Private Function MinCode() As String
        mytable = getSQLResult("Select min(SL) from tblGroupMaster ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString
        Return (txtId.Text)
    End Function


    Private Sub Submit()
        Try
            ' The id is copied before the grid refresh, so the edited row is still the one
            ' reloaded even if grid events change the fields.
            Dim keepId As String = txtId.Text
            strQuery = "update tblGroupMaster set Status='" & cboStatus.Text & "' where SL=" & txtId.Text & "  "
            getSQLResult(strQuery, False)
            fillgrid()
            loadindividual("select * from tblGroupMaster where SL=" & keepId & "")
            lblMsg.Text = "Update Successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub GridClick()
        ' An empty grid has no current row, so nothing is loaded.
        If gridView.VisibleRowCount > 0 Then
            i = gridView.CurrentRowIndex

            ' Column 0 holds SL because fillgrid selects SL first.
            strQuery = ("select * from tblGroupMaster where SL =" & gridView.Item(i, 0) & "")
            loadindividual(strQuery)
            flagInsert = False
            lblMsg.Text = ""
        End If
    End Sub

    Private Sub fillgrid()
        Try
            ' Quotes are doubled for the SQL literal, so a group named O'Neil is sent as
            ' 'O''Neil'.
            strQuery = "select SL,Name,Status from tblGroupMaster where Groupp='" & Replace(cboGroup.Text, "'", "''") & "'  order by SL"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable

            ' Widths apply in the selected column order: SL, Name, Status.
            Dim colWidth() As Integer = {250, 230, 140}
            SetGridColWidth(mytable, gridView, colWidth, "Robin")
            gridView.ReadOnly = True
            gridView.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub loadindividual(ByVal strsql As String)
        Try
            Dim dsthis As New DataSet
            dsthis.Clear()
            Dim odbadp As New OleDbDataAdapter(strsql, conSoft)
            odbadp.Fill(dsthis, "tblGroupMaster")
            ' When no row matches, all four fields are cleared instead of keeping the old values.
            If dsthis.Tables("tblGroupMaster").Rows.Count > 0 Then
                Dim drthis As DataRow
                drthis = dsthis.Tables("tblGroupMaster").Rows(0)
                txtId.Text = drthis.Item("SL").ToString
                cboGroup.Text = drthis.Item("Groupp").ToString
                txtName.Text = drthis.Item("Name").ToString
                cboStatus.Text = drthis.Item("Status").ToString
                odbadp.Dispose()
                dsthis.Dispose()
            Else
                txtId.Text = ""
                cboGroup.Text = ""
                txtName.Text = ""
                cboStatus.Text = ""
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

  
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            ' Answer is read after MsgExitWindow returns, and only Yes closes the form.
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub CmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' Only these three exact, case-sensitive statuses reach Submit.
        If cboStatus.Text <> "Show" And cboStatus.Text <> "Hide" And cboStatus.Text <> "Close" Then
            MsgBox("Please select valid status")

        Else
            Submit()

        End If
        
    End Sub

    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub

    ''' <summary>
    ''' Handling both events means a row chosen by the keyboard loads just as a clicked row does.
    ''' </summary>
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub

    Private Sub cboGroup_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.GotFocus
        cboGroup.DroppedDown = True
    End Sub

    Private Sub cboStatus_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboStatus.GotFocus
        cboStatus.DroppedDown = True
    End Sub

    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        fillgrid()
    End Sub
End Class
