' Shows a trial balance by listing tblGroupMaster rows in the 'Account' group, except 'Closing
' Stock', that have a nonzero debit or credit. These rows go into a read-only grid, and their
' summed debit and credit go into two labels. Go can run UpdateAccount and UpdateStock before the
' grid is filled, and Fillgrid then calls Total. The methods share the module-level strQuery,
' mytable, Where and Answer.
Imports System.Math
Imports System.Data.SqlClient

Public Class frmTrailBalance
    Dim i, j, x, y As Decimal

    Dim AccountNo As String
    Dim DrAmt As String
    Dim CrAmt As String
    Dim ProdId As String
    Dim NetRate As String
    Dim NetValue As String
    Dim CurrQty As String
    Dim Bal As String
    Dim reportdaStudent As System.Data.OleDb.OleDbDataAdapter
    Dim mytable3 As DataTable

#Region " Fill Grid "
    Private Sub Fillgrid()
        Try
            Dim Width() As Integer
            strQuery = "Select Name as [Particulars],CDr as [Debit],CCr as [Credit] from tblGroupMaster where Groupp='Account' And Name<>'Closing Stock' and (CDr<>0 or CCr<>0) order by Name"
            mytable = getSQLResult(strQuery, False)
            gridLedger.DataSource = mytable
            ' Widths match the three selected columns by position: Particulars is 400, Debit is
            ' 130 and Credit is 130.
            Width = New Integer() {400, 130, 130}
            SetGridColWidth(mytable, gridLedger, Width, "Jordan")
            gridLedger.ReadOnly = True
            gridLedger.Visible = True
            ' Total runs after binding and reuses the same filter, so the label sums cover exactly
            ' the rows shown in the grid.
            Total()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region " Calculate Total "
    Private Sub Total()
        Try
            ' The aggregate has no ORDER BY because it returns one row of sums, where column 0 is
            ' the debit sum and column 1 is the credit sum.
            mytable = getSQLResult("select Sum(CDr),Sum(CCr) from tblGroupMaster where Groupp='Account' And Name<>'Closing Stock' and (CDr<>0 or CCr<>0)  ", False)

            If mytable.Rows.Count > 0 Then
                ' Val, CDec and Format "0.00" turn a sum such as 1234.5 into the label text
                ' 1234.50.
                lblDr.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                lblCr.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            Else
                lblDr.Text = "0.00"
                lblCr.Text = "0.00"
            End If
            lblDr.Visible = True
            lblCr.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

    Private Sub cmdGo_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' The update routines run only when chkUpdate is ticked; otherwise the grid shows the CDr
        ' and CCr values already stored.
        If chkUpdate.Checked = True Then
            ' Where is cleared before the update routines run.
            Where = ""
            UpdateAccount()
            UpdateStock()
        End If
        Fillgrid()

    End Sub

    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as the text "True"; in that case the form closes only when
        ' MsgExitWindow leaves Answer equal to vbYes.
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = vbYes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' This repeats the Fillgrid query and layout but does not call Total, so the labels keep
        ' their previous values.
        strQuery = "Select Name as [Particulars],CDr as [Debit],CCr as [Credit] from tblGroupMaster where Groupp='Account' And Name<>'Closing Stock' and (CDr<>0 or CCr<>0) order by Name"
        mytable = getSQLResult(strQuery, False)
        gridLedger.DataSource = mytable
        Dim Width() As Integer
        Width = New Integer() {400, 130, 130}
        SetGridColWidth(mytable, gridLedger, Width, "Jordan")
        gridLedger.ReadOnly = True
        gridLedger.Visible = True

    End Sub

End Class
