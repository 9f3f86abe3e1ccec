' Configures the product form from a settings row and generates sequential identifiers. Three
' loaders each run a query supplied by the caller and read only its first row. They apply its
' columns to control visibility, to form-level ProdStop fields, or to label captions. Paired
' helpers lock or unlock the product and batch input groups. DeleteMode flags a product and its
' stock rows as deleted, and the AutoCode functions derive the next id from the current maximum
' and also write it into form state (txtId or BatchId) as well as returning it.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data.OleDb
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Runs the given query and uses its first row to decide which labels and their matching inputs
    ''' are shown. Each column holds text that is turned into a Boolean by late conversion, which
    ''' works because Option Strict is off. "True" and "False" convert, but any other text throws.
    ''' Controls set before the failing column keep their new state, and the rest keep their old
    ''' one.
    ''' </summary>
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim DataAdapter1 As OleDbDataAdapter
            Dim objRow As DataRow
            Dim objReadDataSet As DataSet = New DataSet
            objReadDataSet.Clear()
            DataAdapter1 = New OleDbDataAdapter(strsql, conSoft1)
            DataAdapter1.Fill(objReadDataSet, "tblProductControl")
            ' With no rows nothing is changed, and only row 0 is read even if the query returns
            ' more.
            If objReadDataSet.Tables("tblProductControl").Rows.Count > 0 Then
                objRow = objReadDataSet.Tables("tblProductControl").Rows(0)
                lblCompany.Visible = objRow("Company").ToString
                lblSalesVAT.Visible = objRow("SalesVAT").ToString
                lblPurchaseVAT.Visible = objRow("PurchaseVAT").ToString
                lblCBPack.Visible = objRow("CBPack").ToString
                lblMinQty.Visible = objRow("MinQty").ToString
                lblCode.Visible = objRow("Code").ToString
                lblGroup.Visible = objRow("Groupp").ToString
                lblComposition.Visible = objRow("Composition").ToString
                lblUnit.Visible = objRow("Unit").ToString
                lblPacking.Visible = objRow("Packing").ToString
                lblRackNo.Visible = objRow("RackNo").ToString
                lblHighlight.Visible = objRow("Highlight").ToString
                lblAllowInInv.Visible = objRow("AllowInInv").ToString
                lblDiscountAllow.Visible = objRow("DiscAllow").ToString
                lblMaxQty.Visible = objRow("MaxQty").ToString
                lblMinMarzine.Visible = objRow("MinMarzine").ToString
                ' PanelBatch governs the whole batch panel at once, so hiding it hides every batch
                ' input inside regardless of the individual columns below.
                Panel2.Visible = objRow("PanelBatch").ToString
                lblExp.Visible = objRow("Exp").ToString
                lblMRP.Visible = objRow("MRP").ToString
                lblSRateA.Visible = objRow("SRateA").ToString
                lblSRateB.Visible = objRow("SRateB").ToString
                lblSRateC.Visible = objRow("SRateC").ToString
                lblPurchaseRate.Visible = objRow("PurchaseRate").ToString
                lblOpeningQty.Visible = objRow("OpQty").ToString
                lblCST.Visible = objRow("CST").ToString
                lblExice.Visible = objRow("Exice").ToString
                lblSurcharge.Visible = objRow("Surcharge").ToString
                lblGodown.Visible = objRow("Godown").ToString
                lblProductId.Visible = objRow("ProductId").ToString
                lblCategory.Visible = objRow("Category").ToString
                lblHSNCode.Visible = objRow("HSNCode").ToString
                lblCommodity.Visible = objRow("Commodity").ToString
                lblGST.Visible = objRow("GST").ToString
                lblCess.Visible = objRow("Cess").ToString
                lblCess2.Visible = objRow("Cess2").ToString
                lblOpeningDate.Visible = objRow("OpeningDate").ToString
                lblStatus.Visible = objRow("Status").ToString
                lblOpeningDate2.Visible = objRow("OpeningDate2").ToString
                ' The same column that shows or hides a label also shows or hides its input, so a
                ' field and its caption always appear together.
                cboCompany.Visible = objRow("Company").ToString
                cboSalesVAT.Visible = objRow("SalesVAT").ToString
                cboPurchaseVAT.Visible = objRow("PurchaseVAT").ToString
                txtCBPack.Visible = objRow("CBPack").ToString
                txtMinimumQty.Visible = objRow("MinQty").ToString
                txtCode.Visible = objRow("Code").ToString
                cboGroup.Visible = objRow("Groupp").ToString
                cboComposition.Visible = objRow("Composition").ToString
                cboUnit.Visible = objRow("Unit").ToString
                txtPacking.Visible = objRow("Packing").ToString
                cboRackNo.Visible = objRow("RackNo").ToString
                cboHighlight.Visible = objRow("Highlight").ToString
                cboAllowInInv.Visible = objRow("AllowInInv").ToString
                cboDiscAllow.Visible = objRow("DiscAllow").ToString
                txtMaximumQty.Visible = objRow("MaxQty").ToString
                txtMinimumMarzine.Visible = objRow("MinMarzine").ToString
                Panel2.Visible = objRow("PanelBatch").ToString
                ' The single BatchNo2 column governs the second batch box and both full-sale
                ' buttons together.
                txtBatchNo2.Visible = objRow("BatchNo2").ToString
                cmdFullSaleY2.Visible = objRow("BatchNo2").ToString
                cmdFullSaleN2.Visible = objRow("BatchNo2").ToString
                dtpEXP.Visible = objRow("Exp").ToString
                txtMRP.Visible = objRow("MRP").ToString
                txtSalesRateA.Visible = objRow("SRateA").ToString
                txtSalesRateB.Visible = objRow("SRateB").ToString
                txtSalesRateC.Visible = objRow("SRateC").ToString
                txtPurchaseRate.Visible = objRow("PurchaseRate").ToString
                txtOpeningQty.Visible = objRow("OpQty").ToString
                txtCst.Visible = objRow("CST").ToString
                txtExice.Visible = objRow("Exice").ToString
                txtSurcharge.Visible = objRow("Surcharge").ToString
                cboGodown.Visible = objRow("Godown").ToString
                txtId.Visible = objRow("ProductId").ToString
                cboCategory.Visible = objRow("Category").ToString
                cboHSNCode.Visible = objRow("HSNCode").ToString
                txtCommodity.Visible = objRow("Commodity").ToString
                txtGST.Visible = objRow("GST").ToString
                txtCess.Visible = objRow("Cess").ToString
                txtCess2.Visible = objRow("Cess2").ToString
                cboStatus.Visible = objRow("Status").ToString
                DataAdapter1.Dispose()
                objReadDataSet.Dispose()
            End If
        Catch ex As Exception
            ' Inside a Catch block Err.Description carries the caught exception's message, so a
            ' failed query or a non-Boolean value shows a message box instead of propagating to
            ' the caller.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Copies the first row of the settings query into form-level ProdStop fields as plain strings,
    ''' with no conversion, so they can be consulted later without another query. With no rows, the
    ''' fields keep whatever values they held before, and a missing column throws and stops the
    ''' copying at that field.
    ''' </summary>
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim DataAdapter1 As OleDbDataAdapter
            Dim objRow As DataRow
            Dim objReadDataSet As DataSet = New DataSet
            objReadDataSet.Clear()
            DataAdapter1 = New OleDbDataAdapter(strsql, conSoft1)
            DataAdapter1.Fill(objReadDataSet, "tblProductControl")
            If objReadDataSet.Tables("tblProductControl").Rows.Count > 0 Then
                objRow = objReadDataSet.Tables("tblProductControl").Rows(0)
                ProdStopId = objRow("ProductId").ToString
                ProdStopGroup = objRow("Groupp").ToString
                ProdStopCompany = objRow("Company").ToString
                ProdStopSalesVAT = objRow("SalesVAT").ToString
                ProdStopPurchaseVAT = objRow("PurchaseVAT").ToString
                ProdStopCBPack = objRow("CBPack").ToString
                ProdStopMinQty = objRow("MinQty").ToString
                ProdStopCode = objRow("Code").ToString
                ProdStopComposition = objRow("Composition").ToString
                ProdStopUnit = objRow("Unit").ToString
                ProdStopPacking = objRow("Packing").ToString
                ProdStopRackNo = objRow("RackNo").ToString
                ProdStopHighlight = objRow("Highlight").ToString
                ProdStopAllowInInv = objRow("AllowInInv").ToString
                ProdStopDiscountAllow = objRow("DiscAllow").ToString
                ProdStopMaxQty = objRow("MaxQty").ToString
                ProdStopMaxQty = objRow("MaxQty").ToString
                ProdStopMaxQty = objRow("MaxQty").ToString
                ProdStopMaxQty = objRow("MaxQty").ToString
                ProdStopMinMarzine = objRow("MinMarzine").ToString
                ' ProdStopBatch takes the BatchNo2 column, the same one LoadShow uses for the
                ' second batch box and the full-sale buttons.
                ProdStopBatch = objRow("BatchNo2").ToString
                ProdStopEXP = objRow("Exp").ToString
                ProdStopMRP = objRow("MRP").ToString
                ProdStopSRateA = objRow("SRateA").ToString
                ProdStopSRateB = objRow("SRateB").ToString
                ProdStopSRateC = objRow("SRateC").ToString
                ProdStopPurchaseRate = objRow("PurchaseRate").ToString
                ProdStopOpQty = objRow("OpQty").ToString
                ProdStopCST = objRow("CST").ToString
                ProdStopExice = objRow("Exice").ToString
                ProdStopSurcharge = objRow("Surcharge").ToString
                ProdStopGodown = objRow("Godown").ToString
                ProdStopCategory = objRow("Category").ToString
                ProdStopGST = objRow("GST").ToString
                ProdStopCess = objRow("Cess").ToString
                ProdStopHSNCode = objRow("HSNCode").ToString
                ProdStopCommodity = objRow("Commodity").ToString
                ProdStopOpeningDate = objRow("OpeningDate").ToString
                ProdStopStatus = objRow("Status").ToString
                ProdStopOpeningDate2 = objRow("OpeningDate2").ToString
                DataAdapter1.Dispose()
                objReadDataSet.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Fills label captions from the first row, so the settings row also supplies the display text
    ''' for each field. Unlike LoadShow this assigns Text, which needs no Boolean conversion. It
    ''' also reads ProductName and BatchNo1, columns LoadShow does not touch.
    ''' </summary>
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim DataAdapter1 As OleDbDataAdapter
            Dim objRow As DataRow
            Dim objReadDataSet As DataSet = New DataSet
            objReadDataSet.Clear()
            DataAdapter1 = New OleDbDataAdapter(strsql, conSoft1)
            DataAdapter1.Fill(objReadDataSet, "tblProductControl")
            If objReadDataSet.Tables("tblProductControl").Rows.Count > 0 Then
                objRow = objReadDataSet.Tables("tblProductControl").Rows(0)
                lblProductId.Text = objRow("ProductId").ToString
                lblCompany.Text = objRow("Company").ToString
                lblProductName.Text = objRow("ProductName").ToString
                lblSalesVAT.Text = objRow("SalesVAT").ToString
                lblPurchaseVAT.Text = objRow("PurchaseVAT").ToString
                lblCBPack.Text = objRow("CBPack").ToString
                lblMinQty.Text = objRow("MinQty").ToString
                lblCode.Text = objRow("Code").ToString
                lblGroup.Text = objRow("Groupp").ToString
                lblComposition.Text = objRow("Composition").ToString
                lblUnit.Text = objRow("Unit").ToString
                lblPacking.Text = objRow("Packing").ToString
                lblRackNo.Text = objRow("RackNo").ToString
                lblHighlight.Text = objRow("Highlight").ToString
                lblAllowInInv.Text = objRow("AllowInInv").ToString
                lblDiscountAllow.Text = objRow("DiscAllow").ToString
                lblMaxQty.Text = objRow("MaxQty").ToString
                lblMinMarzine.Text = objRow("MinMarzine").ToString
                ' Panel2 receives the PanelBatch text as its caption, while LoadShow uses the same
                ' column for its visibility.
                Panel2.Text = objRow("PanelBatch").ToString
                lblBatchNo.Text = objRow("BatchNo1").ToString
                lblExp.Text = objRow("Exp").ToString
                lblMRP.Text = objRow("MRP").ToString
                lblSRateA.Text = objRow("SRateA").ToString
                lblSRateB.Text = objRow("SRateB").ToString
                lblSRateC.Text = objRow("SRateC").ToString
                lblPurchaseRate.Text = objRow("PurchaseRate").ToString
                lblCST.Text = objRow("CST").ToString
                lblExice.Text = objRow("Exice").ToString
                lblSurcharge.Text = objRow("Surcharge").ToString
                lblCategory.Text = objRow("Category").ToString
                lblHSNCode.Text = objRow("HSNCode").ToString
                lblCommodity.Text = objRow("Commodity").ToString
                lblGST.Text = objRow("GST").ToString
                lblCess.Text = objRow("Cess").ToString
                lblCess2.Text = objRow("Cess2").ToString
                lblOpeningDate.Text = objRow("OpeningDate").ToString
                lblStatus.Text = objRow("Status").ToString
                lblOpeningDate2.Text = objRow("OpeningDate2").ToString

                DataAdapter1.Dispose()
                objReadDataSet.Dispose()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Locks or unlocks the product text boxes, where True makes them read-only. The sense is
    ''' opposite to EnabledTruePanel1, where True makes controls usable, so locking the whole
    ''' product panel takes True here and False there.
    ''' </summary>
    Private Sub ReadOnlyPanel1(ByVal status As Boolean)
        txtName.ReadOnly = status
        txtCBPack.ReadOnly = status
        txtMinimumQty.ReadOnly = status
        txtCode.ReadOnly = status
        txtPacking.ReadOnly = status
        txtMaximumQty.ReadOnly = status
        txtMinimumMarzine.ReadOnly = status
        txtGST.ReadOnly = status
        txtCess.ReadOnly = status
        txtCess2.ReadOnly = status
        txtCommodity.ReadOnly = status
        txtC1.ReadOnly = status
        txtC2.ReadOnly = status
        txtC3.ReadOnly = status
        txtC4.ReadOnly = status
        txtC5.ReadOnly = status
        txtC6.ReadOnly = status
        txtC7.ReadOnly = status
        txtC8.ReadOnly = status
        txtC9.ReadOnly = status
        txtC10.ReadOnly = status
    End Sub
    ''' <summary>
    ''' Enables or disables the product combo boxes and the opening-date picker, controls that are
    ''' frozen through Enabled rather than ReadOnly.
    ''' </summary>
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboCompany.Enabled = status
        cboSalesVAT.Enabled = status
        cboPurchaseVAT.Enabled = status
        cboStatus.Enabled = status
        dtpOpDate.Enabled = status
        cboGroup.Enabled = status
        cboComposition.Enabled = status
        cboUnit.Enabled = status
        cboRackNo.Enabled = status
        cboAllowInInv.Enabled = status
        cboHighlight.Enabled = status
        cboDiscAllow.Enabled = status
        cboCategory.Enabled = status
        cboHSNCode.Enabled = status
    End Sub
    ''' <summary>
    ''' Same locking for the batch text boxes, with True meaning read-only and the opposite sense to
    ''' EnabledTruePanel2.
    ''' </summary>
    Private Sub ReadOnlyPanel2(ByVal status As Boolean)
        ' AutoBatch is a string flag, and only when it is exactly "False" is the first batch box
        ' toggled. Otherwise its state is left untouched by this method, so an automatically
        ' filled batch number cannot be unlocked here.
        If AutoBatch = "False" Then
            txtBatchNo1.ReadOnly = status
        End If

        ' The second batch box is toggled unconditionally, independent of AutoBatch.
        txtBatchNo2.ReadOnly = status
        txtMRP.ReadOnly = status
        txtSalesRateA.ReadOnly = status
        txtSalesRateB.ReadOnly = status
        txtSalesRateC.ReadOnly = status
        txtPurchaseRate.ReadOnly = status
        txtOpeningQty.ReadOnly = status
        txtCst.ReadOnly = status
        txtExice.ReadOnly = status
        txtSurcharge.ReadOnly = status
        txtSC1.ReadOnly = status
        txtSC2.ReadOnly = status
        txtSC3.ReadOnly = status
        txtSC4.ReadOnly = status
    End Sub
    ''' <summary>
    ''' Counterpart of ReadOnlyPanel2 for the expiry and opening-date pickers and the godown list,
    ''' where True enables them.
    ''' </summary>
    Private Sub EnabledTruePanel2(ByVal status As Boolean)
        dtpEXP.Enabled = status
        dtpOpDate2.Enabled = status
        cboGodown.Enabled = status
    End Sub
    ''' <summary>
    ''' Soft-deletes the product whose id is in txtId. Rows are flagged with DeleteMode 'Y' rather
    ''' than removed, first in tblProductMaster and then in tblStockMaster.
    ''' </summary>
    Private Sub DeleteMode()
        Dim DeleteDateTime As String
        Dim ans As DialogResult
        Try
            ' Confirmation is asked only when the DeleteAlert setting is the string "True".
            ' Answering No returns before either update, leaving both tables untouched.
            If DeleteAlert = "True" Then
                ans = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If ans = DialogResult.No Then
                    Exit Sub
                End If
            End If
            ' Assigning Now to a String converts it with the current culture's date and time
            ' format, and that text is stored in DateTime1.
            DeleteDateTime = Now

            ' Single quotes in the id are doubled so that the value stays inside the SQL string
            ' literal.
            strQuery = "update tblProductMaster set DeleteMode='Y',DateTime1='" & DeleteDateTime & "' where ProductId='" & txtId.Text.Replace("'", "''") & "'  "
            getSQLResult(strQuery, False)

            ' Every stock row of the product is flagged as well. If this second update throws, the
            ' product stays flagged while its stock does not, and the message box shows the error.
            strQuery = "update tblStockMaster set DeleteMode='Y' where ProductId='" & txtId.Text.Replace("'", "''") & "'  "
            getSQLResult(strQuery, False)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Derives the next product id from the current maximum and writes it into txtId as well as
    ''' returning it. Ids are a one-letter prefix plus seven zero-padded digits. That fixed width is
    ''' what lets SQL's string max return the numerically largest id.
    ''' </summary>
    Private Function AutoCode() As String
        'create unique autoincrement code
        mytable = getSQLResult("Select max(ProductId) from tblProductMaster ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString
        ' An empty table gives a null max whose ToString is empty, so numbering starts at
        ' P0000001.
        If txtId.Text = "" Then
            txtId.Text = "P" + "0000001"
        Else
            ' Example: a max of P0000041 splits into prefix P and digits 0000041. Val gives 41,
            ' plus one is 42, which is formatted back to 0000042, giving P0000042. Mid with a
            ' length past the end simply returns the rest of the string, and the prefix is reused
            ' from the existing maximum.
            Var1 = txtId.Text
            Var2 = Mid(Var1, 2, Var1.Length)
            Var3 = Mid(Var1, 1, 1)
            txtId.Text = Var3 + Format(CInt(Val(Var2) + 1), "0000000")
        End If
        Return txtId.Text
    End Function
    ''' <summary>
    ''' Loads the current highest product id into txtId without incrementing it, leaving an empty
    ''' box when the table has no products.
    ''' </summary>
    Private Function MaxCode() As String
        mytable = getSQLResult("Select max(ProductId) from tblProductMaster ", False)
        txtId.Text = mytable.Rows(0).Item(0).ToString


    End Function
    ''' <summary>
    ''' Same scheme for batch ids in tblStockMaster with prefix B. The result is stored in the
    ''' form-level BatchId as well as returned, so for example B0000009 becomes B0000010.
    ''' </summary>
    Private Function AutoCodeBatch() As String
        'create unique autoincrement code
        mytable = getSQLResult("Select max(BatchId) from tblStockMaster ", False)
        BatchId = mytable.Rows(0).Item(0).ToString
        ' No stock rows yet gives an empty max, so batch numbering starts at B0000001.
        If BatchId = "" Then
            BatchId = "B" + "0000001"
        Else
            Var2 = Mid(BatchId, 2, BatchId.Length)
            Var3 = Mid(BatchId, 1, 1)
            BatchId = Var3 + Format(CInt(Val(Var2) + 1), "0000000")
        End If
        Return BatchId
    End Function
    ''' <summary>
    ''' Reads the current highest batch id as is, stores it in BatchId and returns it, with an empty
    ''' string when tblStockMaster has no rows.
    ''' </summary>
    Private Function MaxBatchId() As String
        mytable = getSQLResult("Select max(BatchId) from tblStockMaster ", False)
        BatchId = mytable.Rows(0).Item(0).ToString

        Return BatchId
    End Function
    Private Sub DbNull()
        IIf(IsDBNull(txtCode.Text), "", txtCode.Text)
        IIf(IsDBNull(cboGroup.Text), "", cboGroup.Text)
        IIf(IsDBNull(cboCompany.Text), "", cboCompany.Text)
        IIf(IsDBNull(cboComposition.Text), "", cboComposition.Text)
        IIf(IsDBNull(cboUnit.Text), "", cboUnit.Text)
        IIf(IsDBNull(txtPacking.Text), "", txtPacking.Text)
        IIf(IsDBNull(cboDiscAllow.Text), "", cboDiscAllow.Text)
        IIf(IsDBNull(cboStatus.Text), "", cboStatus.Text)
        IIf(IsDBNull(cboSalesVAT.Text), "", cboSalesVAT.Text)
        IIf(IsDBNull(cboPurchaseVAT.Text), "", cboPurchaseVAT.Text)
        IIf(IsDBNull(cboAllowInInv.Text), "", cboAllowInInv.Text)


    End Sub
    Private Sub DbNullBatch()
        IIf(IsDBNull(dtpEXP.Text), "", dtpEXP.Text)
        IIf(IsDBNull(txtMRP.Text), "$0.00", txtMRP.Text)
        IIf(IsDBNull(txtSalesRateA.Text), "$0.00", txtSalesRateA.Text)
        IIf(IsDBNull(txtSalesRateB.Text), "$0.00", txtSalesRateB.Text)
        IIf(IsDBNull(txtSalesRateC.Text), "$0.00", txtSalesRateC.Text)
        IIf(IsDBNull(txtPurchaseRate.Text), "$0.00", txtPurchaseRate.Text)
        IIf(IsDBNull(txtScheme1.Text), "", txtScheme1.Text)
        IIf(IsDBNull(txtScheme2.Text), "", txtScheme2.Text)
        IIf(IsDBNull(txtSalesDisc.Text), "", txtSalesDisc.Text)
        IIf(IsDBNull(txtSalesScheme1.Text), "", txtSalesScheme1.Text)
        IIf(IsDBNull(txtSalesScheme2.Text), "", txtSalesScheme2.Text)
        IIf(IsDBNull(txtCst.Text), "$0.00", txtCst.Text)
        IIf(IsDBNull(txtExice.Text), "$0.00", txtExice.Text)
        IIf(IsDBNull(txtSurcharge.Text), "$0.00", txtSurcharge.Text)
        IIf(IsDBNull(txtNetRate.Text), "$0.00", txtNetRate.Text)
        IIf(IsDBNull(cboGodown.Text), "", cboGodown.Text)
        IIf(IsDBNull(txtMarzine.Text), "$0.00", txtMarzine.Text)
        IIf(IsDBNull(txtOpeningQty.Text), "", txtOpeningQty.Text)
        IIf(IsDBNull(txtBatchInInv.Text), "", txtBatchInInv.Text)

    End Sub
End Class
