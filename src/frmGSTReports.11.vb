Imports System.Data.OleDb
Imports Microsoft.Office.Interop

Partial Public Class frmGSTReports
    Inherits System.Windows.Forms.Form

#Region "Sections filled by the GST screens that hold them"
    ''' <summary>
    ''' frmGSTReconciliation fills these sections of tblReports for the same tables, from its own
    ''' period and sales book: it gets this form's.
    ''' </summary>
    Private Function Reconciliation() As frmGSTReconciliation
        Dim Form As New frmGSTReconciliation
        Form.DtpDate1.Value = dtpDate1.Value
        Form.dtpDate2.Value = dtpDate2.Value
        Form.cboDetailsFrom.Text = cboDetailsFrom.Text
        Return Form
    End Function

    ''' <summary>frmGSTR1_2022 fills the credit/debit-note and unit-wise HSN sections, for this period.</summary>
    Private Function GSTR1Sections() As frmGSTR1_2022
        Dim Form As New frmGSTR1_2022
        Form.DtpDate1.Value = dtpDate1.Value
        Form.dtpDate2.Value = dtpDate2.Value
        Return Form
    End Function

    Private Sub FillPurchase_b2b()
        Using Form As frmGSTReconciliation = Reconciliation()
            Form.FillPurchase_b2b()
        End Using
    End Sub

    Private Sub FillPurchase_b2bRiceMeal()
        Using Form As frmGSTReconciliation = Reconciliation()
            Form.FillPurchase_b2bRiceMeal()
        End Using
    End Sub

    Private Sub FillGSTR3B_3_1()
        Using Form As frmGSTReconciliation = Reconciliation()
            Form.FillGSTR3B_3_1()
        End Using
    End Sub

    Private Sub FillGSTR3B_3_2()
        Using Form As frmGSTReconciliation = Reconciliation()
            Form.FillGSTR3B_3_2()
        End Using
    End Sub

    Private Sub FillSales_docs()
        Using Form As frmGSTReconciliation = Reconciliation()
            Form.FillSales_docs()
        End Using
    End Sub

    Private Sub FillSales_b2cs()
        Using Form As frmGSTReconciliation = Reconciliation()
            Form.FillSales_b2cs()
        End Using
    End Sub

    Private Sub FillSales_b2cl()
        Using Form As frmGSTReconciliation = Reconciliation()
            Form.FillSales_b2cl()
        End Using
    End Sub

    Private Sub FillSales_cdnur()
        Using Form As frmGSTR1_2022 = GSTR1Sections()
            Form.FillSales_cdnur()
        End Using
    End Sub

    Private Sub FillSales_HsnUnitWiseNew()
        Using Form As frmGSTR1_2022 = GSTR1Sections()
            Form.FillSales_HsnUnitWiseNew()
        End Using
    End Sub

    ''' <summary>Party GSTINs, states and return types of the period, from the account master (once per window).</summary>
    Private Sub UpdateGSTIN()
        Using Form As frmGSTReconciliation = Reconciliation()
            Form.UpdateGSTIN()
        End Using
        FlagGSTIN = True
    End Sub
#End Region

    ''' <summary>
    ''' Prints the rows GSTR1_Type2 / GSTR2_Type2 left in tblReports, under the heading they set in
    ''' tblComPany, through the GST report in the report window (as frmGSTSummary prints).
    ''' </summary>
    Private Sub Print()
        Try
            Dim RepDoc As New CryGST001
            Dim FrmReport As New frmReport
            Dim Ds As New DataSet
            report1 = New OleDbDataAdapter("SELECT * FROM tblCompany, tblReports order by SL", conSoftReports)
            report1.Fill(Ds, "QryReports")
            report1.Dispose()
            report2 = New OleDbDataAdapter("SELECT * FROM tblCompany", conSoftReports)
            report2.Fill(Ds, "QryCompany")
            report2.Dispose()
            RepDoc.Database.Tables(0).SetDataSource(Ds)
            With FrmReport
                .CRV1.ReportSource = RepDoc
                .CRV1.RefreshReport()
                .Show()
                .CRV1.PrintReport()
            End With
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdGSTR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGSTR1.Click
        If FlagGSTIN = False Then UpdateGSTIN()
        If cboType.Text = "Type - 2" Then
            GSTR1_Type2()
        ElseIf chkOldGSTR1_2017.Checked Then
            GSTR1_2017()
        ElseIf chkOldGSTR1_2022.Checked Then
            GSTR1_2022()
        Else
            GSTR1_2025()
        End If
    End Sub

    ''' <summary>
    ''' Makes each ticked return (GSTIN update first only when its box is ticked); with an e-mail box
    ''' ticked the workbooks wait in frmEmailSend, addressed to the C.A. and/or the company.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        If chkGSTR1.Checked = False And chkGSTR2.Checked = False And chkGSTR3B.Checked = False Then
            MsgBox("Please select")
            chkGSTR1.Focus()
            Exit Sub
        End If
        Dim Refreshed As Boolean = FlagGSTIN
        If chkUpdateGSTIN.Checked = False Then FlagGSTIN = True
        If chkGSTR1.Checked Then cmdGSTR1_Click(sender, e)
        If chkGSTR2.Checked Then cmdGSTR2_Click(sender, e)
        If chkGSTR3B.Checked Then cmdGSTR3B_Click(sender, e)
        If chkUpdateGSTIN.Checked = False Then FlagGSTIN = Refreshed
        If chkCAEmail.Checked Or chkSendToCompany.Checked Then
            mytable = getSQLResult("select CAEmail,FEmailId from tblCompany", False)
            Dim EmailTo As New List(Of String)
            If mytable.Rows.Count > 0 Then
                If chkCAEmail.Checked And mytable.Rows(0).Item(0).ToString <> "" Then EmailTo.Add(mytable.Rows(0).Item(0).ToString)
                If chkSendToCompany.Checked And mytable.Rows(0).Item(1).ToString <> "" Then EmailTo.Add(mytable.Rows(0).Item(1).ToString)
            End If
            If EmailTo.Count > 0 Then frmEmailSend.txtTo.Text = String.Join(",", EmailTo)
            frmEmailSend.txtSubject.Text = "GST Reports - " & FirmName
            frmEmailSend.MdiParent = Me.MdiParent
            frmEmailSend.Show()
        End If
    End Sub

    Private Sub cmdDownloadGSTR1_2022_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDownloadGSTR1_2022.Click
        If FlagGSTIN = False Then UpdateGSTIN()
        GSTR1_2022()
    End Sub

    Private Sub cmdDownloadGSTR1_2025_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDownloadGSTR1_2025.Click
        If FlagGSTIN = False Then UpdateGSTIN()
        GSTR1_2025()
    End Sub

    ''' <summary>
    ''' Lists the HSN codes sold in the period (sales book as chosen) that the HSN/SAC master lacks,
    ''' empty ones included: the HSN sections only report codes of the master.
    ''' </summary>
    Private Sub cmdHSNValidate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHSNValidate.Click
        Try
            Dim Invalid As New List(Of String)
            For Each Table As String In New String() {"tblSalesDetails", "tblSalesDetails3"}
                Dim Sql As String = "select distinct HSNCode,ProductName from " & Table & " where Dated>=? and Dated<=? and HSNCode not in (select Name from tblGeneralMaster where Groupp='HSN Code' or Groupp='SAC Code')"
                If cboDetailsFrom.Text <> "All" Then Sql = Sql & " and DetailsFrom=?"
                Using Adapter As New OleDbDataAdapter(Sql, conSoft)
                    Adapter.SelectCommand.Parameters.AddWithValue("?", dtpDate1.Value.Date)
                    Adapter.SelectCommand.Parameters.AddWithValue("?", dtpDate2.Value.Date)
                    If cboDetailsFrom.Text <> "All" Then Adapter.SelectCommand.Parameters.AddWithValue("?", cboDetailsFrom.Text)
                    Dim Table1 As New DataTable
                    Adapter.Fill(Table1)
                    For Each Row As DataRow In Table1.Rows
                        Var1 = Row.Item(1).ToString & " : " & IIf(Row.Item(0).ToString = "", "(no HSN Code)", Row.Item(0).ToString)
                        If Not Invalid.Contains(Var1) Then Invalid.Add(Var1)
                    Next
                End Using
            Next
            If Invalid.Count = 0 Then
                MsgBox("HSN Code validated.")
            Else
                MsgBox("HSN Code not in HSN master :" & vbCrLf & String.Join(vbCrLf, Invalid))
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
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

    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        cboDetailsFrom.DroppedDown = True
    End Sub

    Private Sub cboType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.GotFocus
        cboType.DroppedDown = True
    End Sub
End Class
