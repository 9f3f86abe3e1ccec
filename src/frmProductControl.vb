' Edits the per-field product settings kept in tblProductControl, where each of three rows is
' picked out by its Desc value: 'Show', 'Stop' and 'Text'. On load, three queries read those rows
' into the form's checkboxes and textboxes. On save, three UPDATE statements write the controls
' back, and then the form closes. Checkbox states are stored as the text "True" or "False" and
' turned back into Booleans with CBool when read. The query text passes through the shared
' strQuery variable, and each UPDATE is sent through getSQLResult1.
Imports System.Data.OleDb

Partial Public Class frmProductControl
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    ''' <summary>
    ''' chkStopCess2, chkShowCess2 and txtCess2 map to the Cess2 column of the Stop, Show and Text
    ''' rows, and they are saved in that order.
    ''' </summary>
    Friend WithEvents chkStopCess2 As System.Windows.Forms.CheckBox
    Friend WithEvents chkShowCess2 As System.Windows.Forms.CheckBox
    Friend WithEvents txtCess2 As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label

    ''' <summary>
    ''' ExitAlert is compared as text with "True", so any other value closes the form without
    ''' asking.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            ' Answer is read only after MsgExitWindow returns, so this check depends on that call
            ' having set it first.
            If Answer = DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If

    End Sub

    Private Sub frmProductControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each Desc value selects one settings row, and the three loads fill separate groups of
        ' controls, so their order does not matter.
        LoadShow("Select * from tblProductControl where Desc='Show'")
        LoadStop("Select * from tblProductControl where Desc='Stop'")
        LoadText("Select * from tblProductControl where Desc='Text'")
    End Sub

    ''' <summary>
    ''' The three rows are updated one after another as separate statements, and the form closes
    ''' afterwards without reading the values back.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        SaveShow()
        SaveStop()
        SaveText()

        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub SaveShow()
        ' Concatenating a Boolean into the string gives "True" or "False", and LoadShow converts
        ' that back with CBool. Of the three rows, only the Show row sets PanelBatch here.
        strQuery = "Update tblProductControl set Company='" & chkCompany.Checked & "',ProductName='" & chkProductName.Checked & "',SalesVAT='" & chkSalesVAT.Checked & "',PurchaseVAT='" & chkPurchaseVAT.Checked & "',CBPack='" & chkCBPack.Checked & "',MinQty='" & chkMinQty.Checked & "',Status='" & chkStatus.Checked & "',Code='" & chkCode.Checked & "',Groupp='" & chkGroup.Checked & "',Composition='" & chkComposition.Checked & "',Unit='" & chkUnit.Checked & "',Packing='" & chkPacking.Checked & "',RackNo='" & chkRackNo.Checked & "',Highlight='" & chkHighlight.Checked & "',AllowInInv='" & chkAllowInInv.Checked & "',DiscAllow='" & chkDiscountAllow.Checked & "',MaxQty='" & chkMaxQty.Checked & "',MinMarzine='" & chkMinMarzine.Checked & "',BatchNo1='" & chkBatchNo1.Checked & "',BatchNo2='" & chkBatchNo2.Checked & "',EXP='" & chkEXP.Checked & "',SRateA='" & chkSalesRateA.Checked & "',SRateB='" & chkSalesRateB.Checked & "',SRateC='" & chkSalesRateC.Checked & "',CST='" & chkCST.Checked & "',Exice='" & chkExice.Checked & "',Surcharge='" & chkSurcharge.Checked & "',Godown='" & chkGodown.Checked & "',PanelBatch='" & chkPanelBatch.Checked & "',ProductId='" & chkShowProductId.Checked & "',GST='" & chkShowGST.Checked & "',Cess='" & chkShowCess.Checked & "',Cess2='" & chkShowCess2.Checked & "',HSNCode='" & chkShowHSNCode.Checked & "',Commodity='" & chkShowCommodity.Checked & "',Category='" & chkShowCategory.Checked & "',MRP='" & chkShowMRP.Checked & "',PurchaseRate='" & chkShowPurchaseRate.Checked & "',OpQty='" & chkShowOpeningQty.Checked & "',OpeningDate='" & chkShowOpeningDate.Checked & "',OpeningDate2='" & chkShowOpeningDate2.Checked & "'   where Desc='Show' "
        getSQLResult1(strQuery, False)
    End Sub

    Private Sub SaveStop()
        ' No PanelBatch assignment appears in this statement, so that column of the Stop row keeps
        ' whatever value it already holds.
        strQuery = "Update tblProductControl set Company='" & chkStopCompany.Checked & "',ProductName='" & chkStopProductName.Checked & "',SalesVAT='" & chkStopSalesVAT.Checked & "',PurchaseVAT='" & chkStopPurchaseVAT.Checked & "',CBPack='" & chkStopCBPack.Checked & "',MinQty='" & chkStopMinQty.Checked & "',Status='" & chkStopStatus.Checked & "',Code='" & chkStopCode.Checked & "',Groupp='" & chkStopGroup.Checked & "',Unit='" & chkStopUnit.Checked & "',Composition='" & chkStopComposition.Checked & "',Packing='" & chkStopPacking.Checked & "',RackNo='" & chkStopRackNo.Checked & "',Highlight='" & chkStopHighlight.Checked & "',AllowInInv='" & chkStopAllowInInv.Checked & "',DiscAllow='" & chkStopDiscAllow.Checked & "',MaxQty='" & chkStopMaxQty.Checked & "',MinMarzine='" & chkStopMinMarzine.Checked & "',BatchNo1='" & chkStopBatchNo1.Checked & "',BatchNo2='" & chkStopBatchNo2.Checked & "',EXP='" & chkStopEXP.Checked & "',SRateA='" & chkStopSalesRateA.Checked & "',SRateB='" & chkStopSalesRateB.Checked & "',SRateC='" & chkStopSalesRateC.Checked & "',CST='" & chkStopCST.Checked & "',Exice='" & chkStopExice.Checked & "',Surcharge='" & chkStopSurcharge.Checked & "',Godown='" & chkStopGodown.Checked & "',ProductId='" & chkStopProductId.Checked & "',GST='" & chkStopGST.Checked & "',Cess='" & chkStopCess.Checked & "',Cess2='" & chkStopCess2.Checked & "',HSNCode='" & chkStopHSNCode.Checked & "',Commodity='" & chkStopCommodity.Checked & "',Category='" & chkStopCategory.Checked & "',MRP='" & chkStopMRP.Checked & "',PurchaseRate='" & chkStopPurchaseRate.Checked & "',OpQty='" & chkStopOpeningQty.Checked & "',OpeningDate='" & chkStopOpeningDate.Checked & "',OpeningDate2='" & chkStopOpeningDate2.Checked & "' where Desc='Stop' "
        getSQLResult1(strQuery, False)
    End Sub

    Private Sub SaveText()
        ' Every text value passes through SqlText, so an apostrophe typed into a box does not end
        ' the quoted literal early.
        strQuery = "Update tblProductControl set Company='" & SqlText(txtCompany.Text) & "',ProductName='" & SqlText(txtProductName.Text) & "',SalesVAT='" & SqlText(txtSalesVAT.Text) & "',PurchaseVAT='" & SqlText(txtPurchaseVAT.Text) & "',CBPack='" & SqlText(txtCBPack.Text) & "',MinQty='" & SqlText(txtMinQty.Text) & "',Status='" & SqlText(txtStatus.Text) & "',Code='" & SqlText(txtCode.Text) & "',Groupp='" & SqlText(txtGroup.Text) & "',Unit='" & SqlText(txtUnit.Text) & "',Composition='" & SqlText(txtComposition.Text) & "',Packing='" & SqlText(txtPacking.Text) & "',RackNo='" & SqlText(txtRackNo.Text) & "',Highlight='" & SqlText(txtHighlight.Text) & "',AllowInInv='" & SqlText(txtAllowInInv.Text) & "',DiscAllow='" & SqlText(txtDiscAllow.Text) & "',MaxQty='" & SqlText(txtMaxQty.Text) & "',MinMarzine='" & SqlText(txtMinMarzine.Text) & "',BatchNo1='" & SqlText(txtBatchNo1.Text) & "',BatchNo2='" & SqlText(txtBatchNo2.Text) & "',EXP='" & SqlText(txtEXP.Text) & "',SRateA='" & SqlText(txtSalesRateA.Text) & "',SRateB='" & SqlText(txtSalesRateB.Text) & "',SRateC='" & SqlText(txtSalesRateC.Text) & "',CST='" & SqlText(txtCST.Text) & "',Exice='" & SqlText(txtExice.Text) & "',Surcharge='" & SqlText(txtSurcharge.Text) & "',Godown='" & SqlText(txtGodown.Text) & "',ProductId='" & SqlText(txtProductId.Text) & "',GST='" & SqlText(txtGST.Text) & "',Cess='" & SqlText(txtCess.Text) & "',Cess2='" & SqlText(txtCess2.Text) & "',HSNCode='" & SqlText(txtHSNCode.Text) & "',Commodity='" & SqlText(txtCommodity.Text) & "',Category='" & SqlText(txtCategory.Text) & "',MRP='" & SqlText(txtMRP.Text) & "',PurchaseRate='" & SqlText(txtPurchaseRate.Text) & "',OpQty='" & SqlText(txtOpeningQty.Text) & "',OpeningDate='" & SqlText(txtOpeningDate.Text) & "',OpeningDate2='" & SqlText(txtOpeningDate2.Text) & "'  where Desc='Text' "
        getSQLResult1(strQuery, False)
    End Sub

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, for example
    ''' Men's becomes Men''s. Text without quotes is returned unchanged.
    ''' </summary>
    Private Shared Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' Fills a DataSet from the query through an OleDbDataAdapter on conSoft1 and copies the first
    ''' returned row into the Show checkboxes. When the query returns no rows, every checkbox keeps
    ''' the state it already had.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim daryCusName As OleDbDataAdapter
            Dim dstCusName As DataSet
            Dim dtrow As DataRow
            dstCusName = New DataSet
            dstCusName.Clear()
            daryCusName = New OleDbDataAdapter(strsql, conSoft1)
            daryCusName.Fill(dstCusName, "tblProductControl")
            ' If several rows match, only Rows(0) is used and the rest are ignored.
            If dstCusName.Tables("tblProductControl").Rows.Count > 0 Then
                dtrow = dstCusName.Tables("tblProductControl").Rows(0)
                ' CBool accepts "True" and "False" as well as numeric text such as "0" or "-1". A
                ' DBNull column gives an empty string, which CBool cannot convert, so the
                ' exception jumps to the Catch. Checkboxes set before the failing column stay set,
                ' and the ones after it stay unchanged.
                chkCompany.Checked = CBool(dtrow("Company").ToString)
                chkProductName.Checked = CBool(dtrow("ProductName").ToString)
                chkSalesVAT.Checked = CBool(dtrow("SalesVAT").ToString)
                chkPurchaseVAT.Checked = CBool(dtrow("PurchaseVAT").ToString)
                chkCBPack.Checked = CBool(dtrow("CBPack").ToString)
                chkMinQty.Checked = CBool(dtrow("MinQty").ToString)
                chkStatus.Checked = CBool(dtrow("Status").ToString)
                chkCode.Checked = CBool(dtrow("Code").ToString)
                chkGroup.Checked = CBool(dtrow("Groupp").ToString)
                chkComposition.Checked = CBool(dtrow("Composition").ToString)
                chkUnit.Checked = CBool(dtrow("Unit").ToString)
                chkPacking.Checked = CBool(dtrow("Packing").ToString)
                chkRackNo.Checked = CBool(dtrow("RackNo").ToString)
                chkHighlight.Checked = CBool(dtrow("Highlight").ToString)
                chkAllowInInv.Checked = CBool(dtrow("AllowInInv").ToString)
                chkDiscountAllow.Checked = CBool(dtrow("DiscAllow").ToString)
                chkMaxQty.Checked = CBool(dtrow("MaxQty").ToString)
                chkMinMarzine.Checked = CBool(dtrow("MinMarzine").ToString)
                chkBatchNo1.Checked = CBool(dtrow("BatchNo1").ToString)
                chkBatchNo2.Checked = CBool(dtrow("BatchNo2").ToString)
                chkEXP.Checked = CBool(dtrow("EXP").ToString)
                chkSalesRateA.Checked = CBool(dtrow("SRateA").ToString)
                chkSalesRateB.Checked = CBool(dtrow("SRateB").ToString)
                chkSalesRateC.Checked = CBool(dtrow("SRateC").ToString)
                chkCST.Checked = CBool(dtrow("CST").ToString)
                chkExice.Checked = CBool(dtrow("Exice").ToString)
                chkSurcharge.Checked = CBool(dtrow("Surcharge").ToString)
                chkGodown.Checked = CBool(dtrow("Godown").ToString)
                chkPanelBatch.Checked = CBool(dtrow("PanelBatch").ToString)
                chkShowProductId.Checked = CBool(dtrow("ProductId").ToString)
                ' The column is written "GSt" here but "GST" in the UPDATE. The DataTable lookup
                ' still finds it because it falls back to a case-insensitive match when no exact
                ' match exists.
                chkShowGST.Checked = CBool(dtrow("GSt").ToString)
                chkShowCess.Checked = CBool(dtrow("Cess").ToString)
                chkShowCess2.Checked = CBool(dtrow("Cess2").ToString)
                chkShowHSNCode.Checked = CBool(dtrow("HSNCode").ToString)
                chkShowCommodity.Checked = CBool(dtrow("Commodity").ToString)
                chkShowCategory.Checked = CBool(dtrow("Category").ToString)
                chkShowMRP.Checked = CBool(dtrow("MRP").ToString)
                chkShowPurchaseRate.Checked = CBool(dtrow("PurchaseRate").ToString)
                chkShowOpeningQty.Checked = CBool(dtrow("OpQty").ToString)
                chkShowOpeningDate.Checked = CBool(dtrow("OpeningDate").ToString)
                chkShowOpeningDate2.Checked = CBool(dtrow("OpeningDate2").ToString)


                ' By this point every value has been copied into the controls, so disposing the
                ' adapter and dataset loses nothing the form needs.
                daryCusName.Dispose()
                dstCusName.Dispose()
            End If
        Catch ex As Exception
            ' Err.Description holds the caught exception's message. After the box is shown,
            ' LoadShow returns normally, so the Load handler goes on to the Stop and Text loads.
            MsgBox(Err.Description)
        End Try
    End Sub


End Class
