Imports System.Data.OleDb
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed components are released only on an explicit dispose, when disposing is True; a
        ' finalizer call skips them and runs only the base class cleanup.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Private Sub PicHelpline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicHelpline.Click
        ' The shared FAQPage value is assigned before the FAQ form is attached to MDIForm2 and
        ' shown.
        FAQPage = "Product Master"
        frmFAQ.MdiParent = MDIForm2
        frmFAQ.Show()
    End Sub

    Private Sub PicVideoHelpline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicVideoHelpline.Click
        ' The video path is built from the application's startup folder, and a missing file gives
        ' a message instead of an empty player; Var1 is shared state that the sound steps below
        ' also overwrite.
        Var1 = Application.StartupPath + "\Files\Video\Product001.wmv"
        If System.IO.File.Exists(Var1) Then
            frmVideo.VideoPlayer.URL = Var1
            frmVideo.ShowDialog()
        Else
            MsgBox("Video not available.")
        End If
    End Sub

    ''' <summary>
    ''' The mode comes from flagInsert and flagUpdate, and insert wins if both are set. If neither
    ''' is set, no SQL runs, but the buttons, panel and flags are still reset below.
    ''' </summary>
    Private Sub Submit()
        Try
            If flagInsert Then
                ' AutoCode runs before any field is read, so txtId.Text is taken after it has run.
                AutoCode()
                ' UNameUpdate and UNameDelete are written as empty literals and DeleteMode as 'N',
                ' so the new row appears in fillgrid, which shows only DeleteMode='N'. The OleDb
                ' placeholders bind by position, so the argument list below must follow the column
                ' list exactly.
                strQuery = "insert into tblProductMaster(UIdNew,UNameNew,UNameUpdate,UNameDelete,Groupp,ProductId,ProductCode,ProductName,Company,Composition,Unit,Packing,DiscAllow,Status,SalesVAT,PurchaseVat,RackNo,CBPack,Highlight,MinQty,MaxQty,AllowInInv,MinMarzine,OpeningDate,Category,GST,Cess,Cess2,HSNCode,Commodity,C1,C2,C3,C4,C5,C6,C7,C8,C9,C10,DeleteMode) values(?,?,'','',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'N')"
                ExecuteWithParameters(strQuery, UserId, UserName, cboGroup.Text, txtId.Text, txtCode.Text, txtName.Text, cboCompany.Text, cboComposition.Text, cboUnit.Text, txtPacking.Text, _
                                      cboDiscAllow.Text, cboStatus.Text, cboSalesVAT.Text, cboPurchaseVAT.Text, cboRackNo.Text, txtCBPack.Text, cboHighlight.Text, txtMinimumQty.Text, txtMaximumQty.Text, _
                                      cboAllowInInv.Text, txtMinimumMarzine.Text, dtpOpDate.Text, cboCategory.Text, txtGST.Text, txtCess.Text, txtCess2.Text, cboHSNCode.Text, txtCommodity.Text, _
                                      txtC1.Text, txtC2.Text, txtC3.Text, txtC4.Text, txtC5.Text, txtC6.Text, txtC7.Text, txtC8.Text, txtC9.Text, txtC10.Text)
            ElseIf flagUpdate Then
                ' ProductId, UIdNew and UNameNew are not changed by the update. txtId.Text is
                ' passed last because it binds to the final placeholder in the where clause.
                strQuery = "update tblProductMaster set UIdUpdate=?,UNameUpdate=?,Groupp=?,ProductCode=?,ProductName=?,Company=?,Composition=?,Unit=?,Packing=?,DiscAllow=?,Status=?,SalesVAT=?,PurchaseVat=?,RackNo=?,CBPack=?,Highlight=?,MinQty=?,MaxQty=?,AllowInInv=?,MinMarzine=?,OpeningDate=?,Category=?,GST=?,Cess=?,Cess2=?,HSNCode=?,Commodity=?,C1=?,C2=?,C3=?,C4=?,C5=?,C6=?,C7=?,C8=?,C9=?,C10=? where ProductId=?"
                ExecuteWithParameters(strQuery, UserId, UserName, cboGroup.Text, txtCode.Text, txtName.Text, cboCompany.Text, cboComposition.Text, cboUnit.Text, txtPacking.Text, _
                                      cboDiscAllow.Text, cboStatus.Text, cboSalesVAT.Text, cboPurchaseVAT.Text, cboRackNo.Text, txtCBPack.Text, cboHighlight.Text, txtMinimumQty.Text, txtMaximumQty.Text, _
                                      cboAllowInInv.Text, txtMinimumMarzine.Text, dtpOpDate.Text, cboCategory.Text, txtGST.Text, txtCess.Text, txtCess2.Text, cboHSNCode.Text, txtCommodity.Text, _
                                      txtC1.Text, txtC2.Text, txtC3.Text, txtC4.Text, txtC5.Text, txtC6.Text, txtC7.Text, txtC8.Text, txtC9.Text, txtC10.Text, txtId.Text)
                ' The product name, company and group are also held on the product's stock rows,
                ' so they are rewritten here after the master row. If either statement throws, the
                ' Catch shows the message and skips everything below, so the form stays in edit
                ' mode with its flags still set.
                ExecuteWithParameters("update tblStockMaster set ProductName=?,Company=?,Groupp=? where ProductId=?", txtName.Text, cboCompany.Text, cboGroup.Text, txtId.Text)
            End If
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
            ' After a successful save, panel 1 goes back to read-only and disabled until the next
            ' edit starts.
            ReadOnlyPanel1(True)
            EnabledTruePanel1(False)
            ' The flags still hold the chosen mode at this point and are cleared only at the end,
            ' so this branch matches the statement that ran.
            If flagInsert Then
                If BackgroundMusic = "True" Then
                    Var1 = Application.StartupPath + "\Files\Audio\DataSave.mp3"
                    ' The sound plays by pointing frmVideo's player at the audio file. A missing
                    ' file plays nothing and raises no error.
                    If System.IO.File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
                End If
                lblMsg.Text = "Save Successfully."
                cmdAdd.Focus()
            ElseIf flagUpdate Then
                If BackgroundMusic = "True" Then
                    Var1 = Application.StartupPath + "\Files\Audio\DataUpdate.mp3"
                    If System.IO.File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
                End If
                lblMsg.Text = "Update Successfully."
                cmdNew.Focus()
            End If
            ' The flags are cleared only on success, so a retry after an exception follows the
            ' same insert or update branch.
            flagSubmit = False
            flagInsert = False
            flagUpdate = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' A confirmation is asked only when DeleteAlert is exactly "True"; with any other value the
    ''' product is deleted at once.
    ''' </summary>
    Private Sub Delete()
        Try
            If DeleteAlert = "True" Then
                Dim msgrb As DialogResult
                msgrb = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If msgrb = DialogResult.No Then Exit Sub
            End If
            ' The product's stock rows are removed before the master row. This is a physical
            ' delete, unlike the DeleteMode='N' flag that fillgrid filters on.
            ExecuteWithParameters("Delete * from tblStockMaster where ProductId = ?", txtId.Text)
            ExecuteWithParameters("Delete * from tblProductMaster where ProductId = ?", txtId.Text)
            ClearText()
            ClearTextBatch()
            ' ClearText runs before this reload, so the batch grid is filled using whatever txtId
            ' holds after clearing.
            fillgridbatch()
            lblMsg.Text = "Delete successfully."
            If BackgroundMusic = "True" Then
                Var1 = Application.StartupPath + "\Files\Audio\DataDelete.mp3"
                If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
            End If
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    Private Sub fillgrid()
        Try
            ' Only rows with DeleteMode='N' are listed, ordered by name. Groupp is aliased to
            ' [Group] for the grid header.
            strQuery = "select ProductId,ProductName,Company,Groupp as [Group],Unit,Packing,GST,HSNCode,Status from tblProductMaster where DeleteMode='N' order by ProductName"
            mytable = getSQLResult(strQuery, False)
            Me.gridView.DataSource = mytable
            ' There is one width per selected column, in select order, so ProductId gets 80 and
            ' ProductName 220. A change to the select list needs a matching change here.
            Dim expr() As Integer = {80, 220, 150, 120, 70, 70, 50, 90, 60}
            SetGridColWidth(mytable, Me.gridView, expr, "Arjun")
            Me.gridView.ReadOnly = True
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    Private Sub fillgridBatch()
        Try
            ' Only the batches of the product in txtId are listed, ordered by BatchNo1. The 13
            ' widths follow the 13 selected columns in order.
            Dim table As DataTable = ParamTable("select BatchId,BatchNo1,BatchNo2,Exp,MRP,SRateA,SRateB,SRateC,PurchaseRate,OpeningQty,CQty,Godown,FullSale from tblStockMaster where ProductId = ? order by BatchNo1", txtId.Text)
            Me.gridBatch.DataSource = table
            Dim expr() As Integer = {70, 70, 70, 70, 60, 60, 60, 60, 70, 60, 60, 80, 50}
            SetGridColWidth(table, Me.gridBatch, expr, "Arjun")
            Me.gridBatch.ReadOnly = True
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    Private Sub GridClick()
        ' The row count check stops an empty grid from being read. Column 0 holds ProductId
        ' because it is the first selected column, and it is used as the key for loading the full
        ' record.
        If Me.gridView.VisibleRowCount > 0 Then
            Dim rw As Integer = Me.gridView.CurrentRowIndex
            load("select * from tblProductMaster where ProductId = ?", Me.gridView.Item(rw, 0))
            ' Clearing flagInsert means a later Submit will not insert the loaded product as a new
            ' row.
            Me.flagInsert = False
        End If
    End Sub

    Private Sub GridClickBatch()
        If Me.gridBatch.VisibleRowCount > 0 Then
            Dim rw As Integer = Me.gridBatch.CurrentRowIndex
            ' Column 0 of the batch grid is BatchId, the first column that fillgridBatch selects.
            loadBatch("select * from tblStockMaster where BatchId = ?", Me.gridBatch.Item(rw, 0))
            Me.flagInsertBatch = False
        End If
    End Sub

    ''' <summary>
    ''' The highest BatchId of the product shown in txtId; empty when it has no batch.
    ''' </summary>
    Private Function MaxBatchCode() As String
        ' An aggregate max over no matching rows still returns one row, holding DBNull. DBNull's
        ' ToString gives an empty string, which is how a product without batches ends up as "".
        Dim table As DataTable = ParamTable("Select max(BatchId) from tblStockMaster where ProductId = ?", txtId.Text)
        If table.Rows.Count > 0 Then Return table.Rows(0).Item(0).ToString
        Return ""
    End Function

    Private Sub SubmitBatch()
        Try
            If flagInsertBatch Then
                ' AutoCodeBatch runs before the insert, and the shared BatchId value is read
                ' afterwards as the new key.
                AutoCodeBatch()
                ' DetailsFrom, FullSale, DeleteMode and Status are fixed literals. NetRate2 is not
                ' taken from its own field; it receives the purchase rate passed a second time in
                ' the argument list.
                strQuery = "insert into tblStockMaster(UserIdNew,DetailsFrom,BatchId,ProductId,ProductName,Company,Groupp,BatchNo1,BatchNo2,Exp,OpeningQty,OpeningValue,Mrp,SRateA,SRateB,SRateC,PurchaseRate,Marzine,Scheme1,Scheme2,SalesDisc,SalesScheme1,SalesScheme2,Disc,Cst,Exice,Surcharge,NetRate,NetRate2,Godown,BatchInInv,OpeningDate,C1,C2,C3,C4,C5,FullSale,DeleteMode,Status) values(?,'Product Master',?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,'N','N','Show')"
                ' OpeningValue is the quantity times the purchase rate, formatted to two places.
                ' For example, 12 and 7.5 give "90.00". Val reads only a leading number, so
                ' non-numeric text counts as 0.
                ExecuteWithParameters(strQuery, UserId, BatchId, txtId.Text, txtName.Text, cboCompany.Text, cboGroup.Text, txtBatchNo1.Text, txtBatchNo2.Text, dtpEXP.Text, txtOpeningQty.Text, _
                                      Format(Val(txtOpeningQty.Text) * Val(txtPurchaseRate.Text), "0.00"), txtMRP.Text, txtSalesRateA.Text, txtSalesRateB.Text, txtSalesRateC.Text, txtPurchaseRate.Text, _
                                      txtMarzine.Text, txtScheme1.Text, txtScheme2.Text, txtSalesDisc.Text, txtSalesScheme1.Text, txtSalesScheme2.Text, txtDisc.Text, txtCst.Text, txtExice.Text, txtSurcharge.Text, _
                                      txtNetRate.Text, txtPurchaseRate.Text, cboGodown.Text, txtBatchInInv.Text, dtpOpDate2.Text, txtSC1.Text, txtSC2.Text, txtSC3.Text, txtSC4.Text, dtpSC5.Text)
            ElseIf flagUpdateBatch Then
                ' The update is keyed on both BatchId and ProductId, so a batch is changed only
                ' under its own product. Company, Groupp, NetRate2 and DetailsFrom keep their
                ' inserted values.
                strQuery = "update tblStockMaster set UserIdUpdate=?,ProductName=?,BatchNo1=?,BatchNo2=?,Exp=?,OpeningQty=?,OpeningValue=?,Mrp=?,SRateA=?,SRateB=?,SRateC=?,PurchaseRate=?,Marzine=?,Scheme1=?,Scheme2=?,SalesDisc=?,SalesScheme1=?,SalesScheme2=?,Disc=?,Cst=?,Exice=?,Surcharge=?,NetRate=?,Godown=?,BatchInInv=?,OpeningDate=?,C1=?,C2=?,C3=?,C4=?,C5=? where BatchId=? and ProductId=?"
                ExecuteWithParameters(strQuery, UserId, txtName.Text, txtBatchNo1.Text, txtBatchNo2.Text, dtpEXP.Text, txtOpeningQty.Text, _
                                      Format(Val(txtOpeningQty.Text) * Val(txtPurchaseRate.Text), "0.00"), txtMRP.Text, txtSalesRateA.Text, txtSalesRateB.Text, txtSalesRateC.Text, txtPurchaseRate.Text, _
                                      txtMarzine.Text, txtScheme1.Text, txtScheme2.Text, txtSalesDisc.Text, txtSalesScheme1.Text, txtSalesScheme2.Text, txtDisc.Text, txtCst.Text, txtExice.Text, txtSurcharge.Text, _
                                      txtNetRate.Text, cboGodown.Text, txtBatchInInv.Text, dtpOpDate2.Text, txtSC1.Text, txtSC2.Text, txtSC3.Text, txtSC4.Text, dtpSC5.Text, BatchId, txtId.Text)
            End If
            cmdAdd.Enabled = True
            cmdModify.Enabled = True
            cmdCancel.Enabled = True
            cmdOk.Enabled = False
            ' Tab stops on the search box come back once the batch panel leaves edit mode.
            cboSearch.TabStop = True
            ReadOnlyPanel2(True)
            EnabledTruePanel2(False)
            If flagInsertBatch Then
                If BackgroundMusic = "True" Then
                    Var1 = Application.StartupPath + "\Files\Audio\DataSave.mp3"
                    If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
                End If
                lblMsg.Text = "Save Successfully."
            ElseIf flagUpdateBatch Then
                If BackgroundMusic = "True" Then
                    Var1 = Application.StartupPath + "\Files\Audio\DataUpdate.mp3"
                    If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
                End If
                lblMsg.Text = "Update Successfully."
            End If
            ' As in Submit, the batch flags are cleared only after the statement succeeded.
            flagInsertBatch = False
            flagUpdateBatch = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub DeleteBatch()
        Try
            If DeleteAlert = "True" Then
                Dim msgrb As DialogResult
                msgrb = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If msgrb = DialogResult.No Then Exit Sub
            End If
            ' Only the single batch matching the shared BatchId and the current product is
            ' physically removed.
            ExecuteWithParameters("Delete * from tblStockMaster where BatchId = ? and ProductId = ?", BatchId, txtId.Text)
            ClearTextBatch()
            fillgridbatch()
            lblMsg.Text = "Delete successfully."
            If BackgroundMusic = "True" Then
                Var1 = Application.StartupPath + "\Files\Audio\DataDelete.mp3"
                If System.IO.File.Exists(Var1) Then frmVideo.VideoPlayer.URL = Var1
            End If
        Catch exp As Exception
            MsgBox(exp.Message)
        End Try
    End Sub

    ''' <summary>
    ''' OleDb ignores parameter names and binds by position, so every value is added as "?" in
    ''' argument order. A Nothing value is sent as an empty string; DBNull is not Nothing and passes
    ''' through unchanged.
    ''' </summary>
    Private Sub AddParameters(ByVal cmd As OleDbCommand, ByVal values() As Object)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", If(value, CObj(String.Empty)))
        Next
    End Sub

    ''' <summary>
    ''' Fill opens a closed connection and restores its earlier state afterwards. The Using block
    ''' disposes only the adapter, not conSoft.
    ''' </summary>
    Private Function ParamTable(ByVal sql As String, ByVal ParamArray values() As Object) As DataTable
        Dim table As New DataTable
        Using dd As New OleDbDataAdapter(sql, conSoft)
            AddParameters(dd.SelectCommand, values)
            dd.Fill(table)
        End Using
        Return table
    End Function

    Private Sub ExecuteWithParameters(ByVal sql As String, ByVal ParamArray values() As Object)
        ' The connection is opened only when it is Closed, and it is left open after the command
        ' runs.
        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Dim cmd As New OleDbCommand(sql, conSoft)
        AddParameters(cmd, values)
        ' Errors are not caught here; they reach the caller's Try block, which shows the message.
        cmd.ExecuteNonQuery()
    End Sub

End Class
