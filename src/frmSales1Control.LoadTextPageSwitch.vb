' Shows one sales-control record on a two-page form and handles closing and page switching.
' LoadText runs the caller's query, takes the first returned row and copies each named column into
' its text box as a string. The exit button asks for confirmation only when the shared ExitAlert
' setting is the string "True". Clicking lblPage switches between pages by showing or hiding
' Panel2 and relabelling itself.
Imports System.Data.OleDb
Imports Microsoft.Office.Interop
Imports System
Imports System.Net.Mail
Imports System.IO.StringWriter
Imports System.Security.Permissions
Partial Public Class frmSales1Control
    Inherits System.Windows.Forms.Form

    Friend WithEvents txtA5 As System.Windows.Forms.TextBox
    Friend WithEvents txtC3 As System.Windows.Forms.TextBox
    Friend WithEvents txtCurrentQty As System.Windows.Forms.TextBox
    Friend WithEvents txtBonus As System.Windows.Forms.TextBox
    Friend WithEvents txtCB As System.Windows.Forms.TextBox
    Friend WithEvents txtC4 As System.Windows.Forms.TextBox
    Friend WithEvents txtC2 As System.Windows.Forms.TextBox
    Friend WithEvents txtC1 As System.Windows.Forms.TextBox
    ''' <summary>
    ''' WithEvents is what lets the Handles clauses below attach to lblPage.Click; Panel2 and
    ''' lblPage are always changed together in lblPage_Click.
    ''' </summary>
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents txtSurcharge As System.Windows.Forms.TextBox
    Friend WithEvents txtCST As System.Windows.Forms.TextBox
    Friend WithEvents txtVAT As System.Windows.Forms.TextBox
    Friend WithEvents txtExice As System.Windows.Forms.TextBox
    Friend WithEvents txtStepDisc As System.Windows.Forms.TextBox
    Friend WithEvents txtBatchNo2 As System.Windows.Forms.TextBox
    Friend WithEvents txtExp As System.Windows.Forms.TextBox
    Friend WithEvents txtGodown As System.Windows.Forms.TextBox
    Friend WithEvents txtC5 As System.Windows.Forms.TextBox
    Friend WithEvents txtBatchNo1 As System.Windows.Forms.TextBox
    Friend WithEvents lblPage As System.Windows.Forms.Label
    Friend WithEvents txtComposition As System.Windows.Forms.TextBox

    ''' <summary>
    ''' The caller passes the complete query text. OleDbDataAdapter.Fill opens conSoft1 for the fill
    ''' and closes it again if it was closed beforehand.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim Ds As New DataSet
            Dim dr As DataRow
            Ds.Clear()
            Dim da1 As OleDbDataAdapter = New OleDbDataAdapter(strsql, conSoft1)
            da1.Fill(Ds, "tblSalesControl")
            ' Only the first row is read. An empty result leaves every text box with its previous
            ' contents.
            If Ds.Tables("tblSalesControl").Rows.Count > 0 Then
                dr = Ds.Tables("tblSalesControl").Rows(0)

                ' Every listed column must be in the result. If one is missing, the exception
                ' jumps to the Catch, and boxes already assigned keep their new values. A DBNull
                ' column becomes an empty string through ToString.
                Me.txtAccountName.Text = dr("AccountName").ToString
                Me.txtMode.Text = dr("Mode").ToString
                Me.txtSalesMan.Text = dr("SalesMan").ToString
                Me.txtCurrentBalance.Text = dr("CurrentBalance").ToString
                Me.txtTransport.Text = dr("Transport").ToString
                Me.txtA1.Text = dr("A1").ToString
                Me.txtA2.Text = dr("A2").ToString
                Me.txtA3.Text = dr("A3").ToString
                Me.txtA4.Text = dr("A4").ToString
                Me.txtA5.Text = dr("A5").ToString
                Me.txtCompany.Text = dr("Company").ToString
                Me.txtComposition.Text = dr("Composition").ToString
                Me.txtCode.Text = dr("Code").ToString()
                Me.txtProductName.Text = dr("ProductName").ToString
                Me.txtMRP.Text = dr("MRP").ToString
                Me.txtRate.Text = dr("Rate").ToString
                Me.txtQty.Text = dr("Qty").ToString
                Me.txtFree.Text = dr("Free").ToString
                Me.txtDisc.Text = dr("Disc").ToString
                Me.txtSchemeDisc.Text = dr("SchemeDisc").ToString
                ' Some column names differ from their boxes: Size1 goes to txtSize and Expiry goes
                ' to txtExp.
                Me.txtSize.Text = dr("Size1").ToString
                Me.txtCB.Text = dr("CB").ToString
                Me.txtBonus.Text = dr("Bonus").ToString
                Me.txtCurrentQty.Text = dr("CurrentQty").ToString
                Me.txtC1.Text = dr("C1").ToString
                Me.txtC2.Text = dr("C2").ToString
                Me.txtC3.Text = dr("C3").ToString
                Me.txtC4.Text = dr("C4").ToString
                Me.txtC5.Text = dr("C5").ToString
                Me.txtBatchNo1.Text = dr("BatchNo1").ToString
                Me.txtBatchNo2.Text = dr("BatchNo2").ToString
                Me.txtExp.Text = dr("Expiry").ToString
                Me.txtVAT.Text = dr("VAT").ToString
                Me.txtGodown.Text = dr("Godown").ToString
                Me.txtCST.Text = dr("CST").ToString
                Me.txtExice.Text = dr("Exice").ToString
                Me.txtSurcharge.Text = dr("Surcharge").ToString
                Me.txtCess.Text = dr("Cess").ToString
                Me.txtRemarks.Text = dr("Remarks").ToString
                Me.txtStepDisc.Text = dr("StepDisc").ToString

                da1.Dispose()
                Ds.Dispose()
            End If
        Catch ex As Exception
            ' The error is only shown to the user and the method then returns normally, so the
            ' caller cannot tell that the load failed.
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click

        ' This is a string comparison, so only the exact text "True" brings up the confirmation.
        ' Any other value closes the form immediately.
        If ExitAlert = "True" Then
            MsgExitWindow()
            ' Answer is read after MsgExitWindow returns, so that call has to come first. Any
            ' reply other than Yes leaves the form open.
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub


    Private Sub lblPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPage.Click
        ' Each click flips the state. The label reads "Page No.1" while Panel2 is visible and
        ' "Page No.2" while it is hidden.
        If Panel2.Visible = False Then
            Panel2.Visible = True
            lblPage.Text = "Page No.1"
        Else

            Panel2.Visible = False
            lblPage.Text = "Page No.2"
        End If
    End Sub
End Class
