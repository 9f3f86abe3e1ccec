Imports System.Data.SqlClient

''' <summary>
''' Latest Update In Server (Help → Admin, password "121"): the vendor puts the newest version of a
''' product into the server's tblVersion, which VersionCheck compares with each installed Version.
''' </summary>
Public Class LatestUpdateInServer
    ''' <summary>
    ''' Holds the rows of tblVersion that fillgrid last read from the server; the grid is bound to
    ''' this table, so it shows what the server held at that read.
    ''' </summary>
    Dim mytable As DataTable

    Private Sub LatestUpdateInServer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        ' The product name and the running build's Version are filled in so that one press of
        ' Update publishes this build. The server connection is started before fillgrid needs it.
        txtProduct.Text = "BusinessNetERP"
        txtVersion.Text = Version
        StartingConnectionSQL()
        fillgrid()
    End Sub

    Private Sub fillgrid()
        mytable = getSQLResultWithSQL("Select Product,Version from tblVersion order by Product", False)
        ' When the query gives Nothing, the grid keeps whatever it showed before. Widths 250 and
        ' 150 go to the Product and Version columns in the order they are selected.
        If mytable Is Nothing Then Exit Sub
        gridView.DataSource = mytable
        Dim colw() As Integer = {250, 150}
        SetGridColWidth(mytable, gridView, colw, "tblVersion")
        gridView.ReadOnly = True
    End Sub

    Private Sub cmdUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        Try
            If conSoftSQL.State = ConnectionState.Closed Then conSoftSQL.Open()
            Dim find As New SqlCommand("select count(Product) from tblVersion where Product=@Product", conSoftSQL)
            find.Parameters.AddWithValue("@Product", txtProduct.Text)
            ' The row count chooses the statement. For example, 1 existing row for the product
            ' gives the Update, and 0 gives the Insert, so each product keeps one row.
            If CInt(find.ExecuteScalar()) > 0 Then
                strQuery = "Update tblVersion set Version=@Version where Product=@Product"
            Else
                strQuery = "Insert into tblVersion (Version,Product) values(@Version,@Product)"
            End If
            Dim cmd As New SqlCommand(strQuery, conSoftSQL)
            cmd.Parameters.AddWithValue("@Version", txtVersion.Text)
            cmd.Parameters.AddWithValue("@Product", txtProduct.Text)
            cmd.ExecuteNonQuery()
            conSoftSQL.Close()
            lblMsg.Text = "Update Successfully."
            fillgrid()
        Catch ex As Exception
            ' The connection is closed on failure too, so the next press reopens it at the state
            ' check before counting.
            conSoftSQL.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub
End Class
