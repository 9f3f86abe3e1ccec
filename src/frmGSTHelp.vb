''' <summary>
''' GST Help: the GST rate plans (tblVatMaster), the states with their GST state codes (StateCode)
''' and the HSN / SAC codes the company uses (tblGeneralMaster).
''' </summary>
Public Class frmGSTHelp
    ''' <summary>
    ''' Holds the result of the last category query. Each selection replaces it, and it is bound to
    ''' the grid.
    ''' </summary>
    Dim mytable As DataTable

    Private Sub frmGSTHelp_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblFirm.Text = FGSTIN
        ' Setting the index raises SelectedIndexChanged when it differs from the current one, so
        ' the grid is filled with the first category on load.
        cboCategory.SelectedIndex = 0
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        Try
            ' Column widths in query column order, passed to SetGridColWidth.
            Dim a() As Integer
            If cboCategory.Text = "GST Rates" Then
                mytable = getSQLResult("Select For1 as [For],VatPlan as [Plan],Per as [GST %],VATOn as [On],Description from tblVatMaster where Show='True' order by For1,VatPlan", False)
                a = New Integer() {80, 150, 60, 80, 260}
            ElseIf cboCategory.Text = "State Codes" Then
                mytable = getSQLResult("Select Name as [State],'' as [Code] from tblGeneralMaster where Groupp='State Code' order by Name", False)
                For Each row As DataRow In mytable.Rows
                    Var1 = row.Item(0).ToString
                    ' The state name goes in through Var1 and the code is read back from Var2
                    ' after StateCode runs. Var2 is cleared first so a previous row's code is not
                    ' carried over.
                    Var2 = ""
                    StateCode()
                    row.Item(1) = Var2
                Next
                a = New Integer() {300, 80}
            Else
                mytable = getSQLResult("Select Name as [HSN / SAC] from tblGeneralMaster where Groupp='HSN Code' order by Name", False)
                a = New Integer() {200}
            End If
            gridView.DataSource = mytable
            SetGridColWidth(mytable, gridView, a, cboCategory.Text)
            gridView.ReadOnly = True
        Catch ex As Exception
            ' On error the message is shown and the grid keeps whatever it last displayed.
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

End Class
