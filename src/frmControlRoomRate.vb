' Shows and edits one row of control settings. On load, the first row of tblControl fills eight
' text boxes through a data adapter on the shared connection conSoft. Save writes all eight boxes
' back as one UPDATE to the row with Id '1' through getSQLResult, then calls
' loadindividualControl. Exit may ask for confirmation first, depending on the global ExitAlert.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb
Public Class frmControlRoomRate
    Inherits System.Windows.Forms.Form
    Dim strQuery As String
    Dim rowcounter As Integer
    Dim mytable As DataTable
    Dim var As String
    Private dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim nonNumberEntered As Boolean = False

    Private Sub frmControlRoomRate_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        loadControl("Select * from tblControl")
        lblMsg.Text = ""
        txtDagiLamba1.Focus()
    End Sub
    Private Sub loadControl(strsql As String)
        Try
            Dim odaMaker As OleDbDataAdapter
            Dim rowData As DataRow
            Dim dsPassw As New DataSet
            dsPassw.Clear()

            odaMaker = New OleDbDataAdapter(strsql, conSoft)
            odaMaker.Fill(dsPassw, "tblControl")
            ' If the query returns no rows, the text boxes keep whatever they held. Only Rows(0)
            ' is read, whatever its Id.
            If dsPassw.Tables("tblControl").Rows.Count > 0 Then
                rowData = dsPassw.Tables("tblControl").Rows(0)
                txtDagiLamba1.Text = rowData("DagiLamba").ToString
                txtMota1.Text = rowData("Mota").ToString
                txtDagiMota1.Text = rowData("DagiMota").ToString

                txtMansuri1.Text = rowData("Mansuri").ToString
                txtDagiMansuri1.Text = rowData("DagiMansuri").ToString
                txtMoisture1.Text = rowData("Moisture").ToString
                txtDust1.Text = rowData("Dust").ToString
                txtKhakhari1.Text = rowData("Khakhari").ToString
                odaMaker.Dispose()
                dsPassw.Dispose()
            End If
        Catch
            ' A bare Catch has no exception variable, so the message comes from the legacy Err
            ' object.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub CmdSave_Click(sender As System.Object, e As System.EventArgs) Handles CmdSave.Click
        Submit()
        loadindividualControl("Select * from tblControl")
    End Sub
    Private Sub Submit()
        Try
            ' Single quotes in each value are doubled, so an entry like 5'6 stays inside its SQL
            ' string literal. Every column, and Id, is written as a quoted string.
            strQuery = "update tblControl set DagiLamba='" & Replace(txtDagiLamba1.Text, "'", "''") & "',Mota='" & Replace(txtMota1.Text, "'", "''") & "',DagiMota='" & Replace(txtDagiMota1.Text, "'", "''") & "',Mansuri='" & Replace(txtMansuri1.Text, "'", "''") & "',DagiMansuri='" & Replace(txtDagiMansuri1.Text, "'", "''") & "',Moisture='" & Replace(txtMoisture1.Text, "'", "''") & "',Dust='" & Replace(txtDust1.Text, "'", "''") & "',Khakhari='" & Replace(txtKhakhari1.Text, "'", "''") & "'   where Id='1'  "

            getSQLResult(strQuery, False)
            ' This message is set only when getSQLResult returns without throwing.
            lblMsg.Text = "Update successfully."
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub CmdExit_Click(sender As Object, e As EventArgs) Handles CmdExit.Click
        ' ExitAlert is compared as the text "True". When it matches, the form closes only if
        ' MsgExitWindow leaves Answer set to Yes.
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
