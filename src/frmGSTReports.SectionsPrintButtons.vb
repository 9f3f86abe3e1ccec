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
        PickersReady(Form.DtpDate1, Form.dtpDate2)
        Return Form
    End Function

    ''' <summary>frmGSTR1_2022 fills the credit/debit-note and unit-wise HSN sections, for this period.</summary>
    Private Function GSTR1Sections() As frmGSTR1_2022
        Dim Form As New frmGSTR1_2022
        Form.DtpDate1.Value = dtpDate1.Value
        Form.dtpDate2.Value = dtpDate2.Value
        PickersReady(Form.DtpDate1, Form.dtpDate2)
        Return Form
    End Function

    ''' <summary>
    ''' The sections read the period from the pickers' Text, which a picker gives only once it has
    ''' its window: the pickers of the form that is never shown get theirs here.
    ''' </summary>
    Private Sub PickersReady(ByVal ParamArray Pickers() As DateTimePicker)
        For Each Picker As DateTimePicker In Pickers
            If Picker.Handle = IntPtr.Zero Then Exit Sub
        Next
    End Sub

    ''' <summary>
    ''' The GSTR-2 b2b rows in the columns GSTR2 reads: one row per purchase from a registered
    ''' supplier (a TIN, as GSTR2_Type2 tells B2B) and rate, T1 GSTIN, T2 supplier, T3 invoice no,
    ''' T4 invoice type, T5 date, T6 place of supply, T7 reverse charge, C1 invoice value, C2 rate,
    ''' C3 taxable value, C4 IGST (CST columns), C5 CGST (Exice), C6 SGST (Surcharge), C7 cess, D1
    ''' date. Zero-rated lines count Amount less special discount, as the sales sections do.
    ''' </summary>
    Private Sub FillPurchase_b2b()
        Try
            getSQLResultReports("Delete from tblReports", False)
            Dim Sql As String = "select TIN,AccountName,InvNo,Dated,StateCode,State,VatOnAmt,VatAmt,PurNo from tblPurchaseMaster where Dated>=? and Dated<=? and TIN<>''"
            Dim Values As New List(Of Object) From {dtpDate1.Value.Date, dtpDate2.Value.Date}
            If cboDetailsFrom.Text <> "All" Then
                Sql = Sql & " and DF=?"
                Values.Add(cboDetailsFrom.Text)
            End If
            For Each Bill As DataRow In TableWithValues(conSoft, Sql & " order by Dated", Values.ToArray).Rows
                Dated = Format(CDate(Bill.Item(3).ToString), "dd-MMM-yy")
                InvValue = Format(CDec(Val(Bill.Item(6).ToString) + Val(Bill.Item(7).ToString)), "0.00")
                For Each GST In New String() {"0.00", "3.00", "5.00", "12.00", "18.00", "28.00"}
                    Dim Sum As DataRow = TableWithValues(conSoft, "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value),Sum(Amount),Sum(SplDiscValue) from tblPurchaseDetails where PurNo=? and VAT=?", Bill.Item(8).ToString, GST).Rows(0)
                    TaxableValue = Format(CDec(Val(Sum.Item(0).ToString)), "0.00")
                    If GST = "0.00" Then TaxableValue = Format(CDec(Val(Sum.Item(6).ToString) - Val(Sum.Item(7).ToString)), "0.00")
                    IGSTAmt = Format(CDec(Val(Sum.Item(1).ToString)), "0.00")
                    CGSTAmt = Format(CDec(Val(Sum.Item(2).ToString)), "0.00")
                    SGSTAmt = Format(CDec(Val(Sum.Item(3).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(Sum.Item(4).ToString) + Val(Sum.Item(5).ToString)), "0.00")
                    If Val(TaxableValue) <> 0 Or Val(IGSTAmt) <> 0 Or Val(CGSTAmt) <> 0 Or Val(SGSTAmt) <> 0 Or Val(CessAmt) <> 0 Then
                        Using Cmd As New OleDbCommand("Insert into tblReports(T1,T2,T3,T4,T5,T6,T7,C1,C2,C3,C4,C5,C6,C7,D1) values(?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)", conSoftReports)
                            For Each Value As Object In New Object() {Bill.Item(0).ToString, Bill.Item(1).ToString, Bill.Item(2).ToString, "Regular", Dated, Bill.Item(4).ToString & "-" & Bill.Item(5).ToString, "N", InvValue, GST, TaxableValue, IGSTAmt, CGSTAmt, SGSTAmt, CessAmt, CDate(Dated)}
                                Cmd.Parameters.AddWithValue("?", Value)
                            Next
                            Cmd.ExecuteNonQuery()
                        End Using
                    End If
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Function TableWithValues(ByVal Connection As OleDbConnection, ByVal Sql As String, ByVal ParamArray Values() As Object) As DataTable
        Dim Table As New DataTable
        Using Adapter As New OleDbDataAdapter(Sql, Connection)
            For Each Value As Object In Values
                Adapter.SelectCommand.Parameters.AddWithValue("?", Value)
            Next
            Adapter.Fill(Table)
        End Using
        Return Table
    End Function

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
