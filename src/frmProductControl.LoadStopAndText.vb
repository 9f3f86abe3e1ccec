' Fills the product-control form from the tblProductControl query results: LoadStop sets the
' "Stop" checkboxes and LoadText sets the matching text boxes, each from the first row that the
' caller's SQL returns over the conSoft1 connection. Both methods read the same forty columns in
' the same order, so a column added to one usually needs adding to the other. The label click
' handler switches between two pages of the form by showing or hiding Panel2.
Imports VB = Microsoft.VisualBasic
Imports System.Data.OleDb
Imports System.Management
Imports System.String
Imports System.IO
Partial Public Class frmProductControl
    Inherits System.Windows.Forms.Form

#Region "Load value from file to List on form"

    ''' <summary>
    ''' Runs the caller's query and converts each column of the first row into a checkbox state;
    ''' with no rows the checkboxes keep their current values.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter

            Dim drr As DataRow
            Dim ds As New DataSet
            ds.Clear()

            ' The adapter opens and closes conSoft1 itself during Fill if the connection is not
            ' already open.
            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblProductControl")
            ' Only the first row is used, so a query matching several rows silently ignores the
            ' rest.
            If ds.Tables("tblProductControl").Rows.Count > 0 Then
                drr = ds.Tables("tblProductControl").Rows(0)
                ' Checked is a Boolean, so each ToString result is converted implicitly: text such
                ' as "True" or "False" maps directly, and numeric text maps to False for "0" and
                ' True for any other number, for example "-1".
                chkStopCompany.Checked = drr("Company").ToString
                chkStopProductName.Checked = drr("ProductName").ToString
                chkStopSalesVAT.Checked = drr("SalesVAT").ToString
                chkStopPurchaseVAT.Checked = drr("PurchaseVAT").ToString
                chkStopCBPack.Checked = drr("CBPack").ToString
                chkStopMinQty.Checked = drr("MinQty").ToString
                chkStopStatus.Checked = drr("Status").ToString
                chkStopCode.Checked = drr("Code").ToString
                ' The column is spelled "Groupp" in the table, unlike the control name, and must
                ' stay so to match the query.
                chkStopGroup.Checked = drr("Groupp").ToString
                chkStopUnit.Checked = drr("Unit").ToString
                chkStopComposition.Checked = drr("Composition").ToString
                chkStopPacking.Checked = drr("Packing").ToString
                chkStopRackNo.Checked = drr("RackNo").ToString
                chkStopHighlight.Checked = drr("Highlight").ToString
                chkStopAllowInInv.Checked = drr("AllowInInv").ToString
                chkStopDiscAllow.Checked = drr("DiscAllow").ToString
                chkStopMaxQty.Checked = drr("MaxQty").ToString
                chkStopMinMarzine.Checked = drr("MinMarzine").ToString
                chkStopBatchNo1.Checked = drr("BatchNo1").ToString
                chkStopBatchNo2.Checked = drr("BatchNo2").ToString
                chkStopEXP.Checked = drr("EXP").ToString
                chkStopSalesRateA.Checked = drr("SRateA").ToString
                chkStopSalesRateB.Checked = drr("SRateB").ToString
                chkStopSalesRateC.Checked = drr("SRateC").ToString
                chkStopCST.Checked = drr("CST").ToString
                chkStopExice.Checked = drr("Exice").ToString
                chkStopSurcharge.Checked = drr("Surcharge").ToString
                chkStopGodown.Checked = drr("Godown").ToString
                chkStopProductId.Checked = drr("ProductId").ToString
                ' Column lookup falls back to a case-insensitive match, so "GSt" finds a column
                ' named GST.
                chkStopGST.Checked = drr("GSt").ToString
                chkStopCess.Checked = drr("Cess").ToString
                chkStopCess2.Checked = drr("Cess2").ToString
                chkStopHSNCode.Checked = drr("HSNCode").ToString
                chkStopCommodity.Checked = drr("Commodity").ToString
                chkStopCategory.Checked = drr("Category").ToString
                chkStopMRP.Checked = drr("MRP").ToString
                chkStopPurchaseRate.Checked = drr("PurchaseRate").ToString
                chkStopOpeningQty.Checked = drr("OpQty").ToString
                chkStopOpeningDate.Checked = drr("OpeningDate").ToString
                chkStopOpeningDate2.Checked = drr("OpeningDate2").ToString
                ' Disposal sits inside the row check, so it runs only after every checkbox above
                ' has been assigned.
                da.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            ' In a Visual Basic Catch block Err is set from the caught exception, so this shows
            ' the same message as ex; checkboxes assigned before the failing column keep their new
            ' values.
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Same query pattern as LoadStop, but each column is copied as plain text, so a null column
    ''' becomes an empty text box rather than a conversion error.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim da As OleDbDataAdapter
            Dim drr As DataRow
            Dim ds As New DataSet
            ds.Clear()

            da = New OleDbDataAdapter(strsql, conSoft1)
            da.Fill(ds, "tblProductControl")
            If ds.Tables("tblProductControl").Rows.Count > 0 Then
                drr = ds.Tables("tblProductControl").Rows(0)
                txtCompany.Text = drr("Company").ToString
                txtProductName.Text = drr("ProductName").ToString
                txtSalesVAT.Text = drr("SalesVAT").ToString
                txtPurchaseVAT.Text = drr("PurchaseVAT").ToString
                txtCBPack.Text = drr("CBPack").ToString
                txtMinQty.Text = drr("MinQty").ToString
                txtStatus.Text = drr("Status").ToString
                txtCode.Text = drr("Code").ToString
                ' Uses the table's "Groupp" spelling, the same as in LoadStop.
                txtGroup.Text = drr("Groupp").ToString
                txtUnit.Text = drr("Unit").ToString
                txtComposition.Text = drr("Composition").ToString
                txtPacking.Text = drr("Packing").ToString
                txtRackNo.Text = drr("RackNo").ToString
                txtHighlight.Text = drr("Highlight").ToString
                txtAllowInInv.Text = drr("AllowInInv").ToString
                txtDiscAllow.Text = drr("DiscAllow").ToString
                txtMaxQty.Text = drr("MaxQty").ToString
                txtMinMarzine.Text = drr("MinMarzine").ToString
                txtBatchNo1.Text = drr("BatchNo1").ToString
                txtBatchNo2.Text = drr("BatchNo2").ToString
                txtEXP.Text = drr("EXP").ToString
                txtSalesRateA.Text = drr("SRateA").ToString
                txtSalesRateB.Text = drr("SRateB").ToString
                txtSalesRateC.Text = drr("SRateC").ToString
                txtCST.Text = drr("CST").ToString
                txtExice.Text = drr("Exice").ToString
                txtSurcharge.Text = drr("Surcharge").ToString
                txtGodown.Text = drr("Godown").ToString
                txtProductId.Text = drr("ProductId").ToString
                ' The same case-insensitive match on "GSt" applies here as in LoadStop.
                txtGST.Text = drr("GSt").ToString
                txtCess.Text = drr("Cess").ToString
                txtCess2.Text = drr("Cess2").ToString
                txtHSNCode.Text = drr("HSNCode").ToString
                txtCommodity.Text = drr("Commodity").ToString
                txtCategory.Text = drr("Category").ToString
                txtMRP.Text = drr("MRP").ToString
                txtPurchaseRate.Text = drr("PurchaseRate").ToString
                txtOpeningQty.Text = drr("OpQty").ToString
                txtOpeningDate.Text = drr("OpeningDate").ToString
                txtOpeningDate2.Text = drr("OpeningDate2").ToString
                da.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            ' Reports the failure without rethrowing, so the caller cannot tell whether the text
            ' boxes were filled.
            MsgBox(Err.Description)
        End Try
    End Sub


#End Region

    ''' <summary>
    ''' Each click flips Panel2's visibility, and the label names the page that a further click will
    ''' show rather than the one on screen.
    ''' </summary>
    Private Sub lblPage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPage.Click
        If Panel2.Visible = False Then
            Panel2.Visible = True
            ' Panel2 has just become visible, so the label now offers page 1 as the next click's
            ' target.
            lblPage.Text = "Page No.1"
        Else
            Panel2.Visible = False
            lblPage.Text = "Page No.2"
        End If
    End Sub
End Class
