' Shows the cash-in-hand balance from the group master table, optionally after refreshing account
' totals. The Go button drives the flow: if the update box is ticked, it resets the shared Where
' value and calls UpdateAccount; then CashInHand reads the balance and Panel2 is shown. Print
' builds a ledger report from company and ledger data, but the Print button only shows a notice.
Imports System.Data.OleDb
Public Class frmCashInHand

#Region " Variable Declaration "
  Private strQuery As String
  Private strQuery1 As String
  Private rowcounter As Int32
  Dim mytable, mytable2, mytable3, mytable4, mytable5, mytable6 As DataTable
  Dim var As String
  Dim dbSqlCommand As OleDbCommand
  Dim flagInsert As Boolean = False
  Dim nonNumberEntered As Boolean = False
  Dim flagCrAmount As Boolean = False
  Dim flagDrAmount As Boolean = False
    Dim FlagcomboInvNo As Boolean = False
  Dim reportdaStudent As OleDbDataAdapter
  Private FullPaid, DuplicateValue, AcGroup, DrAmt, CrAmt As String
  Private AccountNo, AccountName, InvNo, Dated, DrAmount, CrAmount, NetPaybleAmount As String

#End Region

#Region " Form-Close  CODE "
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' ExitAlert and Answer are shared values that MsgExitWindow works with. The form closes
        ' only on a Yes reply when alerts are on.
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
#Region "Cash In Hand"

    Private Sub CashInHand()
        Try
            mytable = getSQLResult("select CDr,CCr from tblGroupMaster where Name='Cash In Hand'", False)
            ' A debit above zero is shown; otherwise the credit column is shown. For example, CDr
            ' 1500 gives "1500.00 Dr" in green, and CDr 0 with CCr 200 gives "200.00 Cr" in red.
            ' With no 'Cash In Hand' row, Rows(0) throws and the message box reports it.
            lblDr.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            If Val(lblDr.Text) > 0 Then
                lblDr.Text = lblDr.Text + " Dr"
                lblDr.ForeColor = Color.Green
            Else
                lblDr.Text = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00") + " Cr"
                lblDr.ForeColor = Color.Red
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        MsgBox("Not available.")
    End Sub

    Private Sub Print()
        Try


            Dim objRpt As New CryLedger001
            Dim objfrm As New frmReport
            Dim ds As DataSet

            ' Ledger rows are cross-joined with company rows and sorted by station, area serial
            ' and invoice number to fill QryLedger.
            strQuery = "SELECT * FROM tblCompany, tblLedger order by Station,AreaSl,InvNo"
            strQuery1 = "SELECT * FROM tblCompany"
            ds = New DataSet()
            reportdaStudent = New OleDbDataAdapter(strQuery, conSoft)
            reportdaStudent.Fill(ds, "QryLedger")
            reportdaStudent.Dispose()

            Dim inMasterDBDataAdapter = New OleDbDataAdapter(strQuery1, conSoft)
            inMasterDBDataAdapter.Fill(ds, "QryCompany")
            inMasterDBDataAdapter.Dispose()

            ds.Dispose()
            objRpt.Database.Tables(0).SetDataSource(ds)
            objfrm.CRV1.ReportSource = objRpt
            objfrm.CRV1.RefreshReport()
            objfrm.Show()
            objfrm.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
  End Sub


    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click

        If chkUpdate.Checked = True Then
            ' Where is set to empty before UpdateAccount so no earlier value carries into that
            ' call.
            Where = ""
            UpdateAccount()
        End If
        CashInHand()
        Panel2.Visible = True
    End Sub
#End Region
End Class
