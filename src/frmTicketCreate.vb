Imports System.Data.SqlClient

''' <summary>
''' Ticket Create: the firm sends a support ticket to the vendor's server (tblTicketCreate), where
''' frmReward lists it as Pending; the firm's own tickets are listed with their status and solution.
''' </summary>
Public Class frmTicketCreate
    ''' <summary>
    ''' Shared by fillgrid and cmdSubmit; each call replaces it with a new result table.
    ''' </summary>
    Dim mytable As DataTable
    ''' <summary>
    ''' Holds the number of the last ticket sent from this form, built in cmdSubmit and shown in
    ''' lblMsg.
    ''' </summary>
    Dim TicketNo As String

    Private Sub frmTicketCreate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        ' The organization is filled in before fillgrid, which lists only tickets whose
        ' Organization equals this text.
        txtOrganization.Text = FirmName
        StartingConnectionSQL()
        fillgrid()
    End Sub

    Private Sub fillgrid()
        Try
            ' Newest tickets come first because rows are ordered by SL descending; the four widths
            ' below follow the four selected columns in order.
            Dim cmd As New SqlCommand("Select TicketNo,Dated,Status,Solution from tblTicketCreate where Organization=@Organization order by SL desc", conSoftSQL)
            cmd.Parameters.AddWithValue("@Organization", txtOrganization.Text)
            mytable = New DataTable
            Dim dba As New SqlDataAdapter(cmd)
            dba.Fill(mytable)
            ' The connection is closed after the fill and again in the catch, so fillgrid leaves
            ' conSoftSQL closed either way.
            conSoftSQL.Close()
            gridView.DataSource = mytable
            Dim colw() As Integer = {120, 100, 100, 300}
            SetGridColWidth(mytable, gridView, colw, "tblTicketCreate")
            gridView.ReadOnly = True
        Catch ex As Exception
            conSoftSQL.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdSubmit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSubmit.Click
        Try
            mytable = getSQLResultWithSQL("Select Max(SL) from tblTicketCreate", False)
            ' The next number is the highest SL plus one; an empty table gives an empty max, which
            ' Val reads as 0. For example, a max of 41 gives T0000042.
            kount = Val(mytable.Rows(0)(0).ToString()) + 1
            TicketNo = "T" & Format(kount, "0000000")

            Dim cmd As New SqlCommand("Insert into tblTicketCreate (TicketNo,Dated,Organization,MobileNo,Description,FileName,Solution,SupportId,Status) values(@TicketNo,@Dated,@Organization,@MobileNo,@Description,'','','','Pending')", conSoftSQL)
            cmd.Parameters.AddWithValue("@TicketNo", TicketNo)
            ' The date is stored as text in day, short month name and year form; FileName,
            ' Solution and SupportId start empty and Status starts as Pending.
            cmd.Parameters.AddWithValue("@Dated", Format(Now, "dd-MMM-yyyy"))
            cmd.Parameters.AddWithValue("@Organization", txtOrganization.Text)
            cmd.Parameters.AddWithValue("@MobileNo", txtMobileNo.Text)
            cmd.Parameters.AddWithValue("@Description", txtMessage.Text)
            If conSoftSQL.State = ConnectionState.Closed Then conSoftSQL.Open()
            cmd.ExecuteNonQuery()
            conSoftSQL.Close()
            lblMsg.Text = "Ticket No. " & TicketNo & " sent."
            txtMessage.Text = ""
            fillgrid()
        Catch ex As Exception
            conSoftSQL.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
