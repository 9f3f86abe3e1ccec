' Edits the sales-screen settings kept in tblSalesControl, which holds one row for each Desc
' value: 'Show', 'Stop' and 'Text'. On load, each row is read into its own group of controls:
' check boxes for Show and Stop, and text boxes for Text. Every group uses the same
' column-to-control mapping. Saving walks the same three groups in the same order, writes each
' control back into the column it was read from with an UPDATE filtered on Desc, and then closes
' the form. A column added to a load routine needs a matching change in its save counterpart so
' the round trip stays symmetric.
Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class frmSales1Control
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These are declared here rather than with the other controls. chkShowCess belongs to the Show
    ''' group and maps to the Cess column, while txtCess feeds the Cess column of the Text row.
    ''' </summary>
    Friend WithEvents chkShowCess As System.Windows.Forms.CheckBox
    Friend WithEvents txtCess As System.Windows.Forms.TextBox
    Friend WithEvents Label52 As System.Windows.Forms.Label

    ''' <summary>
    ''' Loads the three settings rows in turn. Each loader catches its own exceptions, so a failure
    ''' while filling one group does not stop the later loaders from running.
    ''' </summary>
    Private Sub frmSales1Control_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Call LoadShow("Select * from tblSalesControl where Desc='Show'")
        Call LoadStop("Select * from tblSalesControl where Desc='Stop'")
        Call LoadText("Select * from tblSalesControl where Desc='Text'")
    End Sub

    ''' <summary>
    ''' The three saves run one after another with no shared transaction, so each row is updated on
    ''' its own before the form closes and is disposed.
    ''' </summary>
    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Call SaveShow()
        Call SaveStop()
        Call SaveText()
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Concatenating a Boolean into the string yields its text. For example, a ticked chkMode gives
    ''' Mode='True' and an unticked one gives Mode='False', which is the text LoadShow converts
    ''' back. Several column names differ from their box names: Size1 comes from chkSize, Expiry
    ''' from chkExp and Cess from chkShowCess. The WHERE clause limits the update to rows whose Desc
    ''' is 'Show'.
    ''' </summary>
    Private Sub SaveShow()
        strQuery = "Update tblSalesControl set AccountName='" & chkAccountName.Checked & "',Mode='" & chkMode.Checked & "',SalesMan='" & chkSalesMan.Checked & "',CurrentBalance='" & chkCurrentBalance.Checked & "',Transport='" & chkTransport.Checked & "',A1='" & chkA1.Checked & "',A2='" & chkA2.Checked & "',A3='" & chkA3.Checked & "',A4='" & chkA4.Checked & "',A5='" & chkA5.Checked & "',Company='" & chkCompany.Checked & "',Composition='" & chkComposition.Checked & "',Code='" & chkCode.Checked & "',ProductName='" & chkProductName.Checked & "',MRP='" & chkMRP.Checked & "',Rate='" & chkRate.Checked & "',Qty='" & chkQty.Checked & "',Free='" & chkFree.Checked & "',Disc='" & chkDisc.Checked & "',SchemeDisc='" & chkSchemeDisc.Checked & "',Size1='" & chkSize.Checked & "',CB='" & chkCB.Checked & "',Bonus='" & chkBonus.Checked & "',CurrentQty='" & chkCurrentQty.Checked & "',C1='" & chkC1.Checked & "',C2='" & chkC2.Checked & "',C3='" & chkC3.Checked & "',C4='" & chkC4.Checked & "',C5='" & chkC5.Checked & "',BatchNo1='" & chkBatchNo1.Checked & "',BatchNo2='" & chkBatchNo2.Checked & "',Expiry='" & chkExp.Checked & "',VAT='" & chkVAT.Checked & "',Godown='" & chkGodown.Checked & "',CST='" & chkCST.Checked & "',Exice='" & chkExice.Checked & "',Surcharge='" & chkSurcharge.Checked & "',Cess='" & chkShowCess.Checked & "',Remarks='" & chkRemarks.Checked & "',StepDisc='" & chkStepDisc.Checked & "' where Desc='Show' "
        getSQLResult1(strQuery, False)
    End Sub
    ''' <summary>
    ''' Mirrors SaveShow for the Stop-group boxes and the Desc='Stop' row. The column list must stay
    ''' aligned with LoadStop; for example, Cess comes from chkStopCess and Expiry from chkStopExp.
    ''' </summary>
    Private Sub SaveStop()
        strQuery = "Update tblSalesControl set AccountName='" & chkStopAccountName.Checked & "',Mode='" & chkStopMode.Checked & "',SalesMan='" & chkStopSalesMan.Checked & "',CurrentBalance='" & chkStopCurrentBalance.Checked & "',Transport='" & chkStopTransport.Checked & "',A1='" & chkStopA1.Checked & "',A2='" & chkStopA2.Checked & "',A3='" & chkStopA3.Checked & "',A4='" & chkStopA4.Checked & "',A5='" & chkStopA5.Checked & "',Company='" & chkStopCompany.Checked & "',Composition='" & chkStopComposition.Checked & "',Code='" & chkStopCode.Checked & "',ProductName='" & chkStopProductName.Checked & "',MRP='" & chkStopMRP.Checked & "',Rate='" & chkStopRate.Checked & "',Qty='" & chkStopQty.Checked & "',Free='" & chkStopFree.Checked & "',Disc='" & chkStopDisc.Checked & "',SchemeDisc='" & chkStopSchemeDisc.Checked & "',Size1='" & chkStopSize.Checked & "',CB='" & chkStopCB.Checked & "',Bonus='" & chkStopBonus.Checked & "',CurrentQty='" & chkStopCurrentQty.Checked & "',C1='" & chkStopC1.Checked & "',C2='" & chkStopC2.Checked & "',C3='" & chkStopC3.Checked & "',C4='" & chkStopC4.Checked & "',C5='" & chkStopC5.Checked & "',BatchNo1='" & chkStopBatchNo1.Checked & "',BatchNo2='" & chkStopBatchNo2.Checked & "',Expiry='" & chkStopExp.Checked & "',VAT='" & chkStopVAT.Checked & "',Godown='" & chkStopGodown.Checked & "',CST='" & chkStopCST.Checked & "',Exice='" & chkStopExice.Checked & "',Surcharge='" & chkStopSurcharge.Checked & "',Cess='" & chkStopCess.Checked & "',Remarks='" & chkStopRemarks.Checked & "',StepDisc='" & chkStopStepDisc.Checked & "' where Desc='Stop' "
        getSQLResult1(strQuery, False)
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the text can sit inside a quoted SQL literal. For example,
    ''' O'Brien becomes O''Brien, which the database stores as O'Brien. Text without a quote is
    ''' returned unchanged.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return value.Replace("'", "''")
    End Function
    ''' <summary>
    ''' Each text value passes through SqlText before concatenation, so an apostrophe typed into a
    ''' box does not end the literal early. The spaces after the C4 value fall outside the quotes
    ''' and do not change the stored text.
    ''' </summary>
    Private Sub SaveText()
        strQuery = "Update tblSalesControl set AccountName='" & SqlText(txtAccountName.Text) & "',Mode='" & SqlText(txtMode.Text) & "',SalesMan='" & SqlText(txtSalesMan.Text) & "',CurrentBalance='" & SqlText(txtCurrentBalance.Text) & "',Transport='" & SqlText(txtTransport.Text) & "',A1='" & SqlText(txtA1.Text) & "',A2='" & SqlText(txtA2.Text) & "',A3='" & SqlText(txtA3.Text) & "',A4='" & SqlText(txtA4.Text) & "',A5='" & SqlText(txtA5.Text) & "',Company='" & SqlText(txtCompany.Text) & "',Composition='" & SqlText(txtComposition.Text) & "',Code='" & SqlText(txtCode.Text) & "',ProductName='" & SqlText(txtProductName.Text) & "',MRP='" & SqlText(txtMRP.Text) & "',Rate='" & SqlText(txtRate.Text) & "',Qty='" & SqlText(txtQty.Text) & "',Free='" & SqlText(txtFree.Text) & "',Disc='" & SqlText(txtDisc.Text) & "',SchemeDisc='" & SqlText(txtSchemeDisc.Text) & "',Size1='" & SqlText(txtSize.Text) & "',CB='" & SqlText(txtCB.Text) & "',Bonus='" & SqlText(txtBonus.Text) & "',CurrentQty='" & SqlText(txtCurrentQty.Text) & "',C1='" & SqlText(txtC1.Text) & "',C2='" & SqlText(txtC2.Text) & "',C3='" & SqlText(txtC3.Text) & "',C4='" & SqlText(txtC4.Text) & "'   ,C5='" & SqlText(txtC5.Text) & "',BatchNo1='" & SqlText(txtBatchNo1.Text) & "',BatchNo2='" & SqlText(txtBatchNo2.Text) & "',Expiry='" & SqlText(txtExp.Text) & "',VAT='" & SqlText(txtVAT.Text) & "',Godown='" & SqlText(txtGodown.Text) & "',CST='" & SqlText(txtCST.Text) & "',Exice='" & SqlText(txtExice.Text) & "',Surcharge='" & SqlText(txtSurcharge.Text) & "',Cess='" & SqlText(txtCess.Text) & "',Remarks='" & SqlText(txtRemarks.Text) & "',StepDisc='" & SqlText(txtStepDisc.Text) & "' where Desc='Text' "
        getSQLResult1(strQuery, False)
    End Sub
    ''' <summary>
    ''' Fills a new DataSet from the given query and copies row 0 into the Show check boxes. When
    ''' the query returns no rows, nothing is assigned and the boxes keep whatever state they
    ''' already had.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Dim cmd As OleDbDataAdapter
        Dim ds As DataSet
        Dim dr As DataRow
        Try
            ds = New DataSet
            ds.Clear()
            cmd = New OleDbDataAdapter(strsql, conSoft1)
            ' The table name given to Fill is only the key used to look the result up in the
            ' DataSet on the next lines.
            cmd.Fill(ds, "tblSalesControl")
            ' Rows(0) is read only when at least one row came back. Any further rows with the same
            ' Desc are ignored on load.
            If ds.Tables("tblSalesControl").Rows.Count > 0 Then
                dr = ds.Tables("tblSalesControl").Rows(0)

                ' With Option Strict Off, the string from ToString is converted to Boolean at
                ' assignment, so 'True' and 'False' convert directly. A null column becomes an
                ' empty string, the conversion throws, and control jumps to the Catch, leaving
                ' this box and all later boxes as they were.
                chkAccountName.Checked = dr("AccountName").ToString
                chkMode.Checked = dr("Mode").ToString
                chkSalesMan.Checked = dr("SalesMan").ToString
                chkCurrentBalance.Checked = dr("CurrentBalance").ToString
                chkTransport.Checked = dr("Transport").ToString
                chkA1.Checked = dr("A1").ToString
                chkA2.Checked = dr("A2").ToString
                chkA3.Checked = dr("A3").ToString
                chkA4.Checked = dr("A4").ToString
                chkA5.Checked = dr("A5").ToString
                chkCompany.Checked = dr("Company").ToString
                chkComposition.Checked = dr("Composition").ToString
                chkCode.Checked = dr("Code").ToString
                chkProductName.Checked = dr("ProductName").ToString
                chkMRP.Checked = dr("MRP").ToString
                chkRate.Checked = dr("Rate").ToString
                chkQty.Checked = dr("Qty").ToString
                chkFree.Checked = dr("Free").ToString
                chkDisc.Checked = dr("Disc").ToString
                chkSchemeDisc.Checked = dr("SchemeDisc").ToString
                chkSize.Checked = dr("Size1").ToString
                chkCB.Checked = dr("CB").ToString
                chkBonus.Checked = dr("Bonus").ToString
                chkCurrentQty.Checked = dr("CurrentQty").ToString
                chkC1.Checked = dr("C1").ToString
                chkC2.Checked = dr("C2").ToString
                chkC3.Checked = dr("C3").ToString
                chkC4.Checked = dr("C4").ToString
                chkC5.Checked = dr("C5").ToString
                chkBatchNo1.Checked = dr("BatchNo1").ToString
                chkBatchNo2.Checked = dr("BatchNo2").ToString
                chkExp.Checked = dr("Expiry").ToString
                chkVAT.Checked = dr("VAT").ToString
                chkGodown.Checked = dr("Godown").ToString
                chkCST.Checked = dr("CST").ToString
                chkExice.Checked = dr("Exice").ToString
                chkSurcharge.Checked = dr("Surcharge").ToString
                ' The Cess column feeds chkShowCess, keeping the load mapping identical to the one
                ' SaveShow writes.
                chkShowCess.Checked = dr("Cess").ToString
                chkRemarks.Checked = dr("Remarks").ToString
                chkStepDisc.Checked = dr("StepDisc").ToString

                cmd.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            ' Err.Description carries the message of the exception just caught. After the box
            ' closes, the Load handler goes on to the next loader.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same steps as LoadShow but fills the chkStop boxes from the Desc='Stop' row.
    ''' Each box-to-column pair matches SaveStop one for one.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Dim cmd As OleDbDataAdapter
        Dim ds As DataSet
        Dim dr As DataRow
        Try
            ds = New DataSet
            ds.Clear()
            cmd = New OleDbDataAdapter(strsql, conSoft1)
            ' The same DataSet key as in LoadShow is used; each loader has its own DataSet, so the
            ' two results never mix.
            cmd.Fill(ds, "tblSalesControl")
            If ds.Tables("tblSalesControl").Rows.Count > 0 Then
                dr = ds.Tables("tblSalesControl").Rows(0)

                chkStopAccountName.Checked = dr("AccountName").ToString
                chkStopMode.Checked = dr("Mode").ToString
                chkStopSalesMan.Checked = dr("SalesMan").ToString
                chkStopCurrentBalance.Checked = dr("CurrentBalance").ToString
                chkStopTransport.Checked = dr("Transport").ToString
                chkStopA1.Checked = dr("A1").ToString
                chkStopA2.Checked = dr("A2").ToString
                chkStopA3.Checked = dr("A3").ToString
                chkStopA4.Checked = dr("A4").ToString
                chkStopA5.Checked = dr("A5").ToString
                chkStopCompany.Checked = dr("Company").ToString
                chkStopComposition.Checked = dr("Composition").ToString
                chkStopCode.Checked = dr("Code").ToString
                chkStopProductName.Checked = dr("ProductName").ToString
                chkStopMRP.Checked = dr("MRP").ToString
                chkStopRate.Checked = dr("Rate").ToString
                chkStopQty.Checked = dr("Qty").ToString
                chkStopFree.Checked = dr("Free").ToString
                chkStopDisc.Checked = dr("Disc").ToString
                chkStopSchemeDisc.Checked = dr("SchemeDisc").ToString
                chkStopSize.Checked = dr("Size1").ToString
                chkStopCB.Checked = dr("CB").ToString
                chkStopBonus.Checked = dr("Bonus").ToString
                chkStopCurrentQty.Checked = dr("CurrentQty").ToString
                chkStopC1.Checked = dr("C1").ToString
                chkStopC2.Checked = dr("C2").ToString
                chkStopC3.Checked = dr("C3").ToString
                chkStopC4.Checked = dr("C4").ToString
                chkStopC5.Checked = dr("C5").ToString
                chkStopBatchNo1.Checked = dr("BatchNo1").ToString
                chkStopBatchNo2.Checked = dr("BatchNo2").ToString
                chkStopExp.Checked = dr("Expiry").ToString
                chkStopVAT.Checked = dr("VAT").ToString
                chkStopGodown.Checked = dr("Godown").ToString
                chkStopCST.Checked = dr("CST").ToString
                chkStopExice.Checked = dr("Exice").ToString
                chkStopSurcharge.Checked = dr("Surcharge").ToString
                ' chkStopCess pairs with the Cess column here and in SaveStop, just as chkShowCess
                ' does for the Show row.
                chkStopCess.Checked = dr("Cess").ToString
                chkStopRemarks.Checked = dr("Remarks").ToString
                chkStopStepDisc.Checked = dr("StepDisc").ToString
                cmd.Dispose()
                ds.Dispose()
            End If
        Catch ex As Exception
            ' Shows the caught exception's message. Boxes assigned before the failing column keep
            ' their new values, and the rest stay unchanged.
            MsgBox(Err.Description)
        End Try
    End Sub

End Class
