' Saves and reloads per-field purchase settings that live in tblPurchaseControl, where each row is
' picked by its Desc value and holds one column per purchase field. SaveStop writes the checked
' state of the chkStop checkboxes to the 'Stop' row, and LoadStop reads a row back into those same
' checkboxes. SaveText writes the textbox contents to the 'Text' row, passing each through SqlText
' first. LoadShow fills the plain chk checkboxes from whatever row its query selects. Both save
' routines build their UPDATE in the shared strQuery field and run it through getSQLResult1, while
' both loaders read through conSoft1.
Imports System.Data.OleDb

Partial Public Class frmPurchaseControl
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores the chkStop checkbox states in the 'Stop' row, one column per checkbox. The text each
    ''' column gets is what LoadStop later turns back into a Boolean, so the two lists of column
    ''' names must stay in step.
    ''' </summary>
    Private Sub SaveStop()
        ' Concatenating a Boolean gives VB's "True" or "False", so every column gets one of those
        ' two words in quotes. If no row has Desc='Stop', the UPDATE matches nothing and the
        ' settings are not saved, with no error raised here.
        strQuery = "Update tblPurchaseControl set AccountName='" & chkStopAccountName.Checked & "',Mode='" & chkStopMode.Checked & "',SalesMan='" & chkStopSalesMan.Checked & "',CurrentBalance='" & chkStopCurrentBalance.Checked & "',Transport='" & chkStopTransport.Checked & "',LRNo='" & chkStopLRNo.Checked & "',LRDate='" & chkStopLRDate.Checked & "',Cases='" & chkStopCases.Checked & "',A1='" & chkStopA1.Checked & "',A2='" & chkStopA2.Checked & "',A3='" & chkStopA3.Checked & "',A4='" & chkStopA4.Checked & "',A5='" & chkStopA5.Checked & "',Company='" & chkStopCompany.Checked & "',Code='" & chkStopCode.Checked & "',ProductName='" & chkStopProductName.Checked & "',MRP='" & chkStopMRP.Checked & "',Rate='" & chkStopRate.Checked & "',Qty='" & chkStopQty.Checked & "',Free='" & chkStopFree.Checked & "',Disc='" & chkStopDisc.Checked & "',SchemeDisc='" & chkStopSchemeDisc.Checked & "',Size1='" & chkStopSize.Checked & "',CB='" & chkStopCB.Checked & "',Bonus='" & chkStopBonus.Checked & "',CurrentQty='" & chkStopCurrentQty.Checked & "',C1='" & chkStopC1.Checked & "',C2='" & chkStopC2.Checked & "',C3='" & chkStopC3.Checked & "',C4='" & chkStopC4.Checked & "',C5='" & chkStopC5.Checked & "',BatchNo1='" & chkStopBatchNo1.Checked & "',BatchNo2='" & chkStopBatchNo2.Checked & "',Expiry='" & chkStopExp.Checked & "',VAT='" & chkStopVAT.Checked & "',Godown='" & chkStopGodown.Checked & "',CST='" & chkStopCST.Checked & "',Exice='" & chkStopExice.Checked & "',Surcharge='" & chkStopSurcharge.Checked & "',Cess='" & chkStopCess.Checked & "',Remarks='" & chkStopRemarks.Checked & "',StepDisc='" & chkStopStepDisc.Checked & "',SSRateA='" & chkStopSRateA.Checked & "',SSRateB='" & chkStopSRateB.Checked & "',SSRateC='" & chkStopSRateC.Checked & "',SDisc='" & chkStopSDisc.Checked & "',SCST='" & chkStopSCST.Checked & "',SExice='" & chkStopSExice.Checked & "',SSurcharge='" & chkStopSSurcharge.Checked & "',SBonus='" & chkStopSBonus.Checked & "',SBatchInInv='" & chkStopSBatchInInv.Checked & "' where Desc='Stop' "
        ' The statement goes through the shared strQuery field, so anything that reads strQuery
        ' later sees this UPDATE.
        getSQLResult1(strQuery, False)
    End Sub
    ''' <summary>
    ''' Makes a value usable inside a single-quoted SQL literal by doubling each apostrophe. For
    ''' example, 5'pipe becomes 5''pipe, which the database reads back as 5'pipe.
    ''' </summary>
    Private Function SqlText(ByVal strValue As String) As String
        ' Only the apostrophe is changed; the rest of the string passes through as it is.
        Return Replace(strValue, "'", "''")
    End Function
    ''' <summary>
    ''' Stores the textbox contents in the 'Text' row, using the same column names as SaveStop so
    ''' that each column in the two rows refers to the same purchase field.
    ''' </summary>
    Private Sub SaveText()
        ' Each value goes through SqlText so that an apostrophe typed into a box does not end the
        ' quoted literal early. Size1, Expiry and SSRateA to SSRateC take their values from
        ' txtSize, txtExp and txtSRateA to txtSRateC, so a rename has to follow these pairings.
        strQuery = "Update tblPurchaseControl set AccountName='" & SqlText(txtAccountName.Text) & "',Mode='" & SqlText(txtMode.Text) & "',SalesMan='" & SqlText(txtSalesMan.Text) & "',CurrentBalance='" & SqlText(txtCurrentBalance.Text) & "',Transport='" & SqlText(txtTransport.Text) & "',LRNo='" & SqlText(txtLRNo.Text) & "',LRDate='" & SqlText(txtLRDate.Text) & "',Cases='" & SqlText(txtCases.Text) & "',A1='" & SqlText(txtA1.Text) & "',A2='" & SqlText(txtA2.Text) & "',A3='" & SqlText(txtA3.Text) & "',A4='" & SqlText(txtA4.Text) & "',A5='" & SqlText(txtA5.Text) & "',Company='" & SqlText(txtCompany.Text) & "',Code='" & SqlText(txtCode.Text) & "',ProductName='" & SqlText(txtProductName.Text) & "',MRP='" & SqlText(txtMRP.Text) & "',Rate='" & SqlText(txtRate.Text) & "',Qty='" & SqlText(txtQty.Text) & "',Free='" & SqlText(txtFree.Text) & "',Disc='" & SqlText(txtDisc.Text) & "',SchemeDisc='" & SqlText(txtSchemeDisc.Text) & "',Size1='" & SqlText(txtSize.Text) & "',CB='" & SqlText(txtCB.Text) & "',Bonus='" & SqlText(txtBonus.Text) & "',CurrentQty='" & SqlText(txtCurrentQty.Text) & "',C1='" & SqlText(txtC1.Text) & "',C2='" & SqlText(txtC2.Text) & "',C3='" & SqlText(txtC3.Text) & "',C4='" & SqlText(txtC4.Text) & "',C5='" & SqlText(txtC5.Text) & "',BatchNo1='" & SqlText(txtBatchNo1.Text) & "',BatchNo2='" & SqlText(txtBatchNo2.Text) & "',Expiry='" & SqlText(txtExp.Text) & "',VAT='" & SqlText(txtVAT.Text) & "',Godown='" & SqlText(txtGodown.Text) & "',CST='" & SqlText(txtCST.Text) & "',Exice='" & SqlText(txtExice.Text) & "',Surcharge='" & SqlText(txtSurcharge.Text) & "',Cess='" & SqlText(txtCess.Text) & "',Remarks='" & SqlText(txtRemarks.Text) & "',StepDisc='" & SqlText(txtStepDisc.Text) & "',SSRateA='" & SqlText(txtSRateA.Text) & "',SSRateB='" & SqlText(txtSRateB.Text) & "',SSRateC='" & SqlText(txtSRateC.Text) & "',SDisc='" & SqlText(txtSDisc.Text) & "',SCST='" & SqlText(txtSCST.Text) & "',SExice='" & SqlText(txtSExice.Text) & "',SSurcharge='" & SqlText(txtSSurcharge.Text) & "',SBonus='" & SqlText(txtSBonus.Text) & "',SBatchInInv='" & SqlText(txtSBatchInInv.Text) & "'  where Desc='Text' "
        ' As in SaveStop, a missing 'Text' row means zero rows are updated and nothing is stored.
        getSQLResult1(strQuery, False)
    End Sub
    ''' <summary>
    ''' Sets the plain chk checkboxes from the first row returned by strsql, so the caller decides
    ''' through the query which Desc row is shown. It expects every column that SaveStop writes to
    ''' be present in the result.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim sdaPurchaseControl As OleDbDataAdapter
            Dim sdsPurchaseControl As New DataSet
            Dim drwPurchaseControl As DataRow
            ' The DataSet is new, so this Clear has nothing to remove; the table is still empty
            ' before Fill.
            sdsPurchaseControl.Clear()
            ' The adapter uses conSoft1. During Fill it opens that connection if it is closed and
            ' returns it to the state it was in before.
            sdaPurchaseControl = New OleDbDataAdapter(strsql, conSoft1)
            ' The rows land in a DataTable named tblPurchaseControl, which is the name the lines
            ' below look up.
            sdaPurchaseControl.Fill(sdsPurchaseControl, "tblPurchaseControl")
            ' If the query returns no rows, the block is skipped and every checkbox keeps its
            ' current state, with no message shown.
            If sdsPurchaseControl.Tables("tblPurchaseControl").Rows.Count > 0 Then
                ' Only the first row is read, so a query matching several rows shows just the
                ' first one the database returns.
                drwPurchaseControl = sdsPurchaseControl.Tables("tblPurchaseControl").Rows(0)
                ' CBool converts the column text. "True" and "False", as written by SaveStop,
                ' convert directly, and a numeric string converts as zero or non-zero. An empty
                ' value, for example from a null column, throws and jumps to the Catch block.
                chkAccountName.Checked = CBool(drwPurchaseControl("AccountName").ToString)
                chkMode.Checked = CBool(drwPurchaseControl("Mode").ToString)
                chkSalesMan.Checked = CBool(drwPurchaseControl("SalesMan").ToString)
                chkCurrentBalance.Checked = CBool(drwPurchaseControl("CurrentBalance").ToString)
                chkTransport.Checked = CBool(drwPurchaseControl("Transport").ToString)
                chkLRNo.Checked = CBool(drwPurchaseControl("LRNo").ToString)
                chkLRDate.Checked = CBool(drwPurchaseControl("LRDate").ToString)
                chkCases.Checked = CBool(drwPurchaseControl("Cases").ToString)
                chkA1.Checked = CBool(drwPurchaseControl("A1").ToString)
                chkA2.Checked = CBool(drwPurchaseControl("A2").ToString)
                chkA3.Checked = CBool(drwPurchaseControl("A3").ToString)
                chkA4.Checked = CBool(drwPurchaseControl("A4").ToString)
                chkA5.Checked = CBool(drwPurchaseControl("A5").ToString)
                chkCompany.Checked = CBool(drwPurchaseControl("Company").ToString)
                chkCode.Checked = CBool(drwPurchaseControl("Code").ToString)
                chkProductName.Checked = CBool(drwPurchaseControl("ProductName").ToString)
                chkMRP.Checked = CBool(drwPurchaseControl("MRP").ToString)
                chkRate.Checked = CBool(drwPurchaseControl("Rate").ToString)
                chkQty.Checked = CBool(drwPurchaseControl("Qty").ToString)
                chkFree.Checked = CBool(drwPurchaseControl("Free").ToString)
                chkDisc.Checked = CBool(drwPurchaseControl("Disc").ToString)
                chkSchemeDisc.Checked = CBool(drwPurchaseControl("SchemeDisc").ToString)
                ' The column is named Size1 while the control is chkSize; the same mapping appears
                ' in both save routines and in LoadStop.
                chkSize.Checked = CBool(drwPurchaseControl("Size1").ToString)
                chkCB.Checked = CBool(drwPurchaseControl("CB").ToString)
                chkBonus.Checked = CBool(drwPurchaseControl("Bonus").ToString)
                chkCurrentQty.Checked = CBool(drwPurchaseControl("CurrentQty").ToString)
                chkC1.Checked = CBool(drwPurchaseControl("C1").ToString)
                chkC2.Checked = CBool(drwPurchaseControl("C2").ToString)
                chkC3.Checked = CBool(drwPurchaseControl("C3").ToString)
                chkC4.Checked = CBool(drwPurchaseControl("C4").ToString)
                chkC5.Checked = CBool(drwPurchaseControl("C5").ToString)
                chkBatchNo1.Checked = CBool(drwPurchaseControl("BatchNo1").ToString)
                chkBatchNo2.Checked = CBool(drwPurchaseControl("BatchNo2").ToString)
                chkExp.Checked = CBool(drwPurchaseControl("Expiry").ToString)
                chkVAT.Checked = CBool(drwPurchaseControl("VAT").ToString)
                chkGodown.Checked = CBool(drwPurchaseControl("Godown").ToString)
                chkCST.Checked = CBool(drwPurchaseControl("CST").ToString)
                chkExice.Checked = CBool(drwPurchaseControl("Exice").ToString)
                chkSurcharge.Checked = CBool(drwPurchaseControl("Surcharge").ToString)
                ' The Cess column feeds chkShowCess rather than a control named chkCess, so
                ' renaming either one has to keep this pairing.
                chkShowCess.Checked = CBool(drwPurchaseControl("Cess").ToString)
                chkRemarks.Checked = CBool(drwPurchaseControl("Remarks").ToString)
                chkStepDisc.Checked = CBool(drwPurchaseControl("StepDisc").ToString)
                chkSRateA.Checked = CBool(drwPurchaseControl("SSRateA").ToString)
                chkSRateB.Checked = CBool(drwPurchaseControl("SSRateB").ToString)
                chkSRateC.Checked = CBool(drwPurchaseControl("SSRateC").ToString)
                chkSDisc.Checked = CBool(drwPurchaseControl("SDisc").ToString)
                chkSCST.Checked = CBool(drwPurchaseControl("SCST").ToString)
                chkSExice.Checked = CBool(drwPurchaseControl("SExice").ToString)
                chkSSurcharge.Checked = CBool(drwPurchaseControl("SSurcharge").ToString)
                chkSBonus.Checked = CBool(drwPurchaseControl("SBonus").ToString)
                chkSBatchInInv.Checked = CBool(drwPurchaseControl("SBatchInInv").ToString)

                ' The adapter and DataSet are disposed only on this path, after every checkbox has
                ' been assigned.
                sdaPurchaseControl.Dispose()
                sdsPurchaseControl.Dispose()
            End If
        Catch objException As Exception
            ' Assignments are not rolled back, so checkboxes set before the failing column keep
            ' their new values and the rest keep their old ones. Err.Description holds the message
            ' of the exception that was caught.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Mirrors LoadShow but fills the chkStop checkboxes, which makes it the reader for the row
    ''' SaveStop writes when strsql selects Desc='Stop'. Each column name here has to match the one
    ''' SaveStop uses for the same checkbox.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim sdaPurchaseControl As OleDbDataAdapter
            Dim sdsPurchaseControl As New DataSet
            Dim drwPurchaseControl As DataRow
            sdsPurchaseControl.Clear()
            sdaPurchaseControl = New OleDbDataAdapter(strsql, conSoft1)
            ' The result is stored under the same DataTable name as in LoadShow; the two methods
            ' share no data because each uses its own DataSet.
            sdaPurchaseControl.Fill(sdsPurchaseControl, "tblPurchaseControl")
            ' An empty result leaves every chkStop checkbox as it was.
            If sdsPurchaseControl.Tables("tblPurchaseControl").Rows.Count > 0 Then
                drwPurchaseControl = sdsPurchaseControl.Tables("tblPurchaseControl").Rows(0)
                ' This round-trips with SaveStop: the "True" or "False" text stored there converts
                ' back to the same Boolean here.
                chkStopAccountName.Checked = CBool(drwPurchaseControl("AccountName").ToString)
                chkStopMode.Checked = CBool(drwPurchaseControl("Mode").ToString)
                chkStopSalesMan.Checked = CBool(drwPurchaseControl("SalesMan").ToString)
                chkStopCurrentBalance.Checked = CBool(drwPurchaseControl("CurrentBalance").ToString)
                chkStopTransport.Checked = CBool(drwPurchaseControl("Transport").ToString)
                chkStopLRNo.Checked = CBool(drwPurchaseControl("LRNo").ToString)
                chkStopLRDate.Checked = CBool(drwPurchaseControl("LRDate").ToString)
                chkStopCases.Checked = CBool(drwPurchaseControl("Cases").ToString)
                chkStopA1.Checked = CBool(drwPurchaseControl("A1").ToString)
                chkStopA2.Checked = CBool(drwPurchaseControl("A2").ToString)
                chkStopA3.Checked = CBool(drwPurchaseControl("A3").ToString)
                chkStopA4.Checked = CBool(drwPurchaseControl("A4").ToString)
                chkStopA5.Checked = CBool(drwPurchaseControl("A5").ToString)
                chkStopCompany.Checked = CBool(drwPurchaseControl("Company").ToString)
                chkStopCode.Checked = CBool(drwPurchaseControl("Code").ToString)
                chkStopProductName.Checked = CBool(drwPurchaseControl("ProductName").ToString)
                chkStopMRP.Checked = CBool(drwPurchaseControl("MRP").ToString)
                chkStopRate.Checked = CBool(drwPurchaseControl("Rate").ToString)
                chkStopQty.Checked = CBool(drwPurchaseControl("Qty").ToString)
                chkStopFree.Checked = CBool(drwPurchaseControl("Free").ToString)
                chkStopDisc.Checked = CBool(drwPurchaseControl("Disc").ToString)
                chkStopSchemeDisc.Checked = CBool(drwPurchaseControl("SchemeDisc").ToString)
                chkStopSize.Checked = CBool(drwPurchaseControl("Size1").ToString)
                chkStopCB.Checked = CBool(drwPurchaseControl("CB").ToString)
                chkStopBonus.Checked = CBool(drwPurchaseControl("Bonus").ToString)
                chkStopCurrentQty.Checked = CBool(drwPurchaseControl("CurrentQty").ToString)
                chkStopC1.Checked = CBool(drwPurchaseControl("C1").ToString)
                chkStopC2.Checked = CBool(drwPurchaseControl("C2").ToString)
                chkStopC3.Checked = CBool(drwPurchaseControl("C3").ToString)
                chkStopC4.Checked = CBool(drwPurchaseControl("C4").ToString)
                chkStopC5.Checked = CBool(drwPurchaseControl("C5").ToString)
                chkStopBatchNo1.Checked = CBool(drwPurchaseControl("BatchNo1").ToString)
                chkStopBatchNo2.Checked = CBool(drwPurchaseControl("BatchNo2").ToString)
                chkStopExp.Checked = CBool(drwPurchaseControl("Expiry").ToString)
                chkStopVAT.Checked = CBool(drwPurchaseControl("VAT").ToString)
                chkStopGodown.Checked = CBool(drwPurchaseControl("Godown").ToString)
                chkStopCST.Checked = CBool(drwPurchaseControl("CST").ToString)
                chkStopExice.Checked = CBool(drwPurchaseControl("Exice").ToString)
                chkStopSurcharge.Checked = CBool(drwPurchaseControl("Surcharge").ToString)
                chkStopCess.Checked = CBool(drwPurchaseControl("Cess").ToString)
                chkStopRemarks.Checked = CBool(drwPurchaseControl("Remarks").ToString)
                chkStopStepDisc.Checked = CBool(drwPurchaseControl("StepDisc").ToString)
                chkStopSRateA.Checked = CBool(drwPurchaseControl("SSRateA").ToString)
                chkStopSRateB.Checked = CBool(drwPurchaseControl("SSRateB").ToString)
                chkStopSRateC.Checked = CBool(drwPurchaseControl("SSRateC").ToString)
                chkStopSDisc.Checked = CBool(drwPurchaseControl("SDisc").ToString)
                chkStopSCST.Checked = CBool(drwPurchaseControl("SCST").ToString)
                chkStopSExice.Checked = CBool(drwPurchaseControl("SExice").ToString)
                chkStopSSurcharge.Checked = CBool(drwPurchaseControl("SSurcharge").ToString)
                chkStopSBonus.Checked = CBool(drwPurchaseControl("SBonus").ToString)
                ' SBatchInInv is the last column in the lists of both save routines and both
                ' loaders, so a new setting needs adding in all four places.
                chkStopSBatchInInv.Checked = CBool(drwPurchaseControl("SBatchInInv").ToString)

                ' As in LoadShow, the objects are released only when a row was found and every
                ' conversion succeeded.
                sdaPurchaseControl.Dispose()
                sdsPurchaseControl.Dispose()
            End If
        Catch objException As Exception
            ' A conversion failure stops the loop at that column, so the chkStop checkboxes after
            ' it keep their earlier states.
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
