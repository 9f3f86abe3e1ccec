' Implements a retail sales entry form that shows each account's outstanding quantities and money,
' and handles keyboard movement and record navigation. Choosing an account calls PendingJar to
' list sold, received and pending quantities with a balance. Choosing a product on one of the five
' entry lines calls Total, which reads the product name from the form-level Var1. Many methods
' reuse the same form-level fields (mytable, Var1, Var2, Qty, ReturnQty, CashDisc, ProductId1 to
' ProductId5), so each caller has to set Var1 right before it calls Total.
Option Strict Off
Option Explicit On
Imports CrystalDecisions.Shared
Partial Public Class frmRetailSale
    Inherits System.Windows.Forms.Form
#Region "User Code Starts here  ...."
    'User Code Starts here  ....
    Private Sub Total()
        ' The combo text can read as a DataRowView's type name while its list is being bound. In
        ' that case Var1 holds no product name, so the method stops here.
        If Var1 = "System.Data.DataRowView" Then Exit Sub
        Dim SP1 As String
        ' The rate is read from the first matching stock row. Any other rows for the same product
        ' are ignored.
        mytable = getSQLResult("select SRateA from tblStockMaster  where  ProductName='" & SqlQuote(Var1) & "'  ", False)
        If mytable.Rows.Count > 0 Then
            SP1 = mytable.Rows(0).Item(0).ToString
            mytable = getSQLResult("select CashDisc from tblAccountMaster  where  AccountName='" & SqlQuote(cboAccountName.Text) & "'  ", False)

            If mytable.Rows.Count > 0 Then
                ' Under Option Strict Off, the numeric difference is stored back into the string
                ' SP1. If the account has no CashDisc row, the price stays at the full SRateA.
                SP1 = Val(SP1) - Val(mytable.Rows(0).Item(0).ToString)
            End If

        Else
            ' A product with no stock row is priced at zero, so its pending amount is just the
            ' negative of the payments.
            SP1 = "0.00"
        End If
        ' Each tblRetailSale row has five product slots (ProductName1 to ProductName5). The
        ' product can be in any of them, so there are five queries, one per slot, and their sums
        ' are added. Only rows with Transfer='N' count. If no row matches, the SUM is DBNull,
        ' ToString gives an empty string, and Val turns that into 0.
        mytable = getSQLResult("select Sum(Qty1),Sum(ReturnQty1) from tblRetailSale  where  AccountName='" & SqlQuote(cboAccountName.Text) & "' and ProductName1='" & SqlQuote(Var1) & "' and Transfer='N' ", False)
        Qty = mytable.Rows(0).Item(0).ToString
        ReturnQty = mytable.Rows(0).Item(1).ToString

        mytable = getSQLResult("select Sum(Qty2),Sum(ReturnQty2) from tblRetailSale  where  AccountName='" & SqlQuote(cboAccountName.Text) & "' and ProductName2='" & SqlQuote(Var1) & "' and Transfer='N'", False)
        ' From here on Qty and ReturnQty hold numbers, because Val converts whatever the previous
        ' query left, including an empty string.
        Qty = Val(Qty) + Val(mytable.Rows(0).Item(0).ToString)
        ReturnQty = Val(ReturnQty) + Val(mytable.Rows(0).Item(1).ToString)

        mytable = getSQLResult("select Sum(Qty3),Sum(ReturnQty3) from tblRetailSale  where  AccountName='" & SqlQuote(cboAccountName.Text) & "' and ProductName3='" & SqlQuote(Var1) & "' and Transfer='N' ", False)
        Qty = Val(Qty) + Val(mytable.Rows(0).Item(0).ToString)
        ReturnQty = Val(ReturnQty) + Val(mytable.Rows(0).Item(1).ToString)


        mytable = getSQLResult("select Sum(Qty4),Sum(ReturnQty4) from tblRetailSale  where  AccountName='" & SqlQuote(cboAccountName.Text) & "' and ProductName4='" & SqlQuote(Var1) & "' and Transfer='N' ", False)
        Qty = Val(Qty) + Val(mytable.Rows(0).Item(0).ToString)
        ReturnQty = Val(ReturnQty) + Val(mytable.Rows(0).Item(1).ToString)


        mytable = getSQLResult("select Sum(Qty5),Sum(ReturnQty5) from tblRetailSale  where  AccountName='" & SqlQuote(cboAccountName.Text) & "' and ProductName5='" & SqlQuote(Var1) & "'  and Transfer='N' ", False)
        Qty = Val(Qty) + Val(mytable.Rows(0).Item(0).ToString)
        ReturnQty = Val(ReturnQty) + Val(mytable.Rows(0).Item(1).ToString)

        ' The payment total covers all of the account's untransferred rows, whatever product is on
        ' them. The product filter is not used here.
        mytable = getSQLResult("select Sum(Payment) from tblRetailSale  where  AccountName='" & SqlQuote(cboAccountName.Text) & "' and Transfer='N' ", False)
        Var2 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")

        lblTotal.Text = "Total Sold : " & Qty & "   Received : " & ReturnQty & "   Payment : " & Var2

        ' Var2 is reused. It held the formatted payment for the label above and now holds the
        ' money still owed: total sold quantity times the net price, minus payments.
        Var2 = Format(CDec(Val(Val(Qty) * Val(SP1)) - Val(Var2)), "0.00")

        ' The pending quantity is sold minus received. It is not used in the amount on the next
        ' line.
        lblPending.Text = "Pending : " & Val(Qty) - Val(ReturnQty)
        lblPending.Text = lblPending.Text & "  Amount : " & Var2

    End Sub

    ''' <summary>
    ''' Fills the pending panel for the account in cboAccountName. It goes through every product in
    ''' name order and totals sold and received quantities across all five slots. Unlike Total,
    ''' these queries have no Transfer filter. The first product fills row 1 and the second fills
    ''' row 2. The amount owed is the sum of the two row amounts minus cash book credits and sale
    ''' payments.
    ''' </summary>
    Private Sub PendingJar()
        lblProduct1.Text = ""
        lblProduct2.Text = ""
        lblQty1.Text = ""
        lblQty2.Text = ""
        lblQtyR1.Text = ""
        lblQtyR2.Text = ""
        lblQtyP1.Text = ""
        lblQtyP2.Text = ""
        lblAmount.Text = ""
        lblPaid.Text = ""
        lblBalance.Text = ""
        ' The two amount labels start at "0.00" rather than empty. That way the sum below still
        ' works if fewer than two products exist.
        lblAmount1.Text = "0.00"
        lblAmount2.Text = "0.00"
        Dim lblQtyPending As String = "0"
        ' The account's CashDisc is read once and taken off every product's rate inside the loop.
        mytable = getSQLResult("select CashDisc from tblAccountMaster  where  AccountName='" & SqlQuote(cboAccountName.Text) & "'  ", False)
        If mytable.Rows.Count > 0 Then
            CashDisc = mytable.Rows(0).Item(0).ToString
        Else
            ' An account with no master row gets no discount.
            CashDisc = "0.00"
        End If
        Dim lblID2, lblSP2 As String
        Dim lblQtyS1, QtyR1 As String
        ' mytable1 holds the product list while mytable is overwritten by each query inside the
        ' loop. Using one table for both would lose the list partway through.
        mytable1 = getSQLResult("select ProductName from tblProductMaster order by ProductName ", False)

        For i = 0 To mytable1.Rows.Count - 1
            lblID2 = mytable1.Rows(i).Item(0).ToString
            ' Same five-slot summing as in Total, but with no Transfer condition.
            mytable = getSQLResult("select Sum(Qty1),Sum(ReturnQty1) from tblRetailSale  where  AccountName='" & SqlQuote(cboAccountName.Text) & "' and ProductName1='" & SqlQuote(lblID2) & "' ", False)
            lblQtyS1 = mytable.Rows(0).Item(0).ToString
            QtyR1 = mytable.Rows(0).Item(1).ToString
            mytable = getSQLResult("select Sum(Qty2),Sum(ReturnQty2) from tblRetailSale  where  AccountName='" & SqlQuote(cboAccountName.Text) & "' and ProductName2='" & SqlQuote(lblID2) & "' ", False)
            lblQtyS1 = Val(lblQtyS1) + Val(mytable.Rows(0).Item(0).ToString)
            QtyR1 = Val(QtyR1) + Val(mytable.Rows(0).Item(1).ToString)

            mytable = getSQLResult("select Sum(Qty3),Sum(ReturnQty3) from tblRetailSale  where  AccountName='" & SqlQuote(cboAccountName.Text) & "' and ProductName3='" & SqlQuote(lblID2) & "' ", False)
            lblQtyS1 = Val(lblQtyS1) + Val(mytable.Rows(0).Item(0).ToString)
            QtyR1 = Val(QtyR1) + Val(mytable.Rows(0).Item(1).ToString)


            mytable = getSQLResult("select Sum(Qty4),Sum(ReturnQty4) from tblRetailSale  where  AccountName='" & SqlQuote(cboAccountName.Text) & "' and ProductName4='" & SqlQuote(lblID2) & "' ", False)
            lblQtyS1 = Val(lblQtyS1) + Val(mytable.Rows(0).Item(0).ToString)
            QtyR1 = Val(QtyR1) + Val(mytable.Rows(0).Item(1).ToString)


            mytable = getSQLResult("select Sum(Qty5),Sum(ReturnQty5) from tblRetailSale  where  AccountName='" & SqlQuote(cboAccountName.Text) & "' and ProductName5='" & SqlQuote(lblID2) & "'  ", False)
            lblQtyS1 = Val(lblQtyS1) + Val(mytable.Rows(0).Item(0).ToString)
            QtyR1 = Val(QtyR1) + Val(mytable.Rows(0).Item(1).ToString)

            ' The net price is SRateA minus CashDisc. If no stock row exists, the price is zero.
            mytable = getSQLResult("select SRateA from tblStockMaster  where  ProductName='" & SqlQuote(lblID2) & "'  ", False)
            If mytable.Rows.Count > 0 Then
                lblSP2 = Val(mytable.Rows(0).Item(0).ToString) - Val(CashDisc)
            Else
                lblSP2 = "0.00"
            End If
            ' Var1 is overwritten with the row amount, so the product name Total relies on is gone
            ' after this call. The cboProductN handlers set Var1 again before they call Total.
            Var1 = Val(lblSP2) * Val(lblQtyS1)
            ' Which row gets the product is decided by which label is still empty. The labels were
            ' cleared above, so the first two products in name order take rows 1 and 2. Later
            ' products match neither branch and change nothing on screen.
            If lblProduct1.Text = "" Then
                lblProduct1.Text = lblID2
                lblQty1.Text = lblQtyS1
                lblQtyR1.Text = QtyR1
                lblQtyP1.Text = Val(lblQtyS1) - Val(QtyR1)
                lblAmount1.Text = Format(CDec(Var1), "0.00")
            ElseIf lblProduct2.Text = "" Then
                lblProduct2.Text = lblID2
                lblQty2.Text = lblQtyS1
                lblQtyR2.Text = QtyR1
                lblQtyP2.Text = Val(lblQtyS1) - Val(QtyR1)
                lblAmount2.Text = Format(CDec(Var1), "0.00")

            End If
        Next

        ' For example, if row amounts of 300.00 and 150.00 are shown, the amount is 450.00.
        lblAmount.Text = Format(CDec(Val(lblAmount1.Text) + Val(lblAmount2.Text)), "0.00")

        ' Paid is the account's cash book credits plus the payments recorded on its sale rows. For
        ' example, 100 + 200 gives "Paid : 300.00", and with the amount above the balance is
        ' 150.00.
        mytable = getSQLResult("select Sum(Credit) from tblCashBook  where  AcName='" & SqlQuote(cboAccountName.Text) & "' ", False)
        lblPaid.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")

        mytable = getSQLResult("select Sum(Payment) from tblRetailSale  where  AccountName='" & SqlQuote(cboAccountName.Text) & "' ", False)
        lblPaid.Text = Format(CDec(Val(lblPaid.Text) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")

        ' The balance has to be worked out before the next two lines add text prefixes. After
        ' that, Val of "Paid : ..." or "Amount : ..." would return 0.
        lblBalance.Text = "Balance : " & Format(CDec(Val(lblAmount.Text) - Val(lblPaid.Text)), "0.00")
        lblPaid.Text = "Paid : " & lblPaid.Text
        lblAmount.Text = "Amount : " & lblAmount.Text
    End Sub

    ''' <summary>
    ''' Opens the report form as a child of MDIForm2. MdiParent is assigned before Show, so the form
    ''' opens inside the parent window.
    ''' </summary>
    Private Sub cmdReports_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReports.Click
        frmRetailSaleReport.MdiParent = MDIForm2
        frmRetailSaleReport.Show()
    End Sub

    ''' <summary>
    ''' Leaving the account box always refreshes and shows the pending panel, whatever
    ''' chkDisplayHistory is set to.
    ''' </summary>
    Private Sub cboAccountName_LostFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboAccountName.LostFocus
        loadAc("Select * from tblAccountMaster where AccountName='" & SqlQuote(cboAccountName.Text) & "'")
        PendingJar()
        PanelPending.Visible = True
    End Sub

    ''' <summary>
    ''' Selecting an account loads its details. The pending panel is rebuilt and shown only when
    ''' history display is checked; otherwise it is hidden.
    ''' </summary>
    Private Sub cboAccountName_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboAccountName.SelectedIndexChanged
        loadAc("Select * from tblAccountMaster where AccountName='" & SqlQuote(cboAccountName.Text) & "'")
        If chkDisplayHistory.Checked Then
            PendingJar()
            PanelPending.Visible = True
        Else
            PanelPending.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Opening the list on focus lets the user pick a product with the keyboard straight away.
    ''' </summary>
    Private Sub cboProduct1_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProduct1.GotFocus
        cboProduct1.DroppedDown = True
    End Sub

    Private Sub cboProduct2_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProduct2.GotFocus
        cboProduct2.DroppedDown = True
    End Sub

    Private Sub cboProduct3_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProduct3.GotFocus
        cboProduct3.DroppedDown = True
    End Sub

    Private Sub cboProduct4_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProduct4.GotFocus
        cboProduct4.DroppedDown = True
    End Sub

    Private Sub cboProduct5_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProduct5.GotFocus
        cboProduct5.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves along the entry chain to the batch box. Left goes back to the previous field.
    ''' </summary>
    Private Sub cboProduct1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboProduct1.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            cboBatch1.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
            cboAccountName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Var1 must hold the product text before Total runs, because Total reads nothing else for the
    ''' product name.
    ''' </summary>
    Private Sub cboProduct1_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProduct1.SelectedIndexChanged
        Var1 = cboProduct1.Text
        Total()
        loadProduct("Select * from tblProductMaster where ProductName='" & SqlQuote(cboProduct1.Text) & "'")
        ' ProductId1 is taken from Var1 after loadProduct returns. cboBatch1_GotFocus uses it to
        ' filter batches by tblStockMaster.ProductId.
        ProductId1 = Var1
    End Sub

    Private Sub cboProduct2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboProduct2.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            If cboProduct2.Text = "" Then
                txtPayment.Focus()
            Else
                cboBatch2.Focus()
            End If
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
            txtQty1.Focus()
        End If
    End Sub

    Private Sub cboProduct2_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProduct2.SelectedIndexChanged
        Var1 = cboProduct2.Text
        Total()
        loadProduct("Select * from tblProductMaster where ProductName='" & SqlQuote(cboProduct2.Text) & "'")
        ProductId2 = Var1
    End Sub

    Private Sub cboProduct3_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboProduct3.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            If cboProduct3.Text = "" Then
                txtPayment.Focus()
            Else
                cboBatch3.Focus()
            End If
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
            txtQty2.Focus()
        End If
    End Sub

    Private Sub cboProduct3_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProduct3.SelectedIndexChanged
        Var1 = cboProduct3.Text
        Total()
        loadProduct("Select * from tblProductMaster where ProductName='" & SqlQuote(cboProduct3.Text) & "'")
        ProductId3 = Var1
    End Sub

    Private Sub cboProduct4_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboProduct4.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            If cboProduct4.Text = "" Then
                txtPayment.Focus()
            Else
                cboBatch4.Focus()
            End If
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
            txtQty3.Focus()
        End If
    End Sub

    Private Sub cboProduct4_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProduct4.SelectedIndexChanged
        Var1 = cboProduct4.Text
        Total()
        loadProduct("Select * from tblProductMaster where ProductName='" & SqlQuote(cboProduct4.Text) & "'")
        ProductId4 = Var1
    End Sub

    Private Sub cboProduct5_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboProduct5.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            If cboProduct5.Text = "" Then
                txtPayment.Focus()
            Else
                cboBatch5.Focus()
            End If
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
            txtQty4.Focus()
        End If
    End Sub

    Private Sub cboProduct5_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboProduct5.SelectedIndexChanged
        Var1 = cboProduct5.Text
        Total()
        loadProduct("Select * from tblProductMaster where ProductName='" & SqlQuote(cboProduct5.Text) & "'")
        ProductId5 = Var1
    End Sub

    ''' <summary>
    ''' The batch list is refilled every time the box gets focus, so it follows the product chosen
    ''' most recently. Batches are listed with the highest BatchId first.
    ''' </summary>
    Private Sub cboBatch1_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBatch1.GotFocus
        FillCombo(cboBatch1, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & SqlQuote(ProductId1) & "' order by BatchId desc ", "BatchNo1", "")
        cboBatch1.DroppedDown = True
    End Sub

    Private Sub cboBatch2_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBatch2.GotFocus
        FillCombo(cboBatch2, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & SqlQuote(ProductId2) & "' order by BatchId desc ", "BatchNo1", "")
        cboBatch2.DroppedDown = True
    End Sub

    Private Sub cboBatch3_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBatch3.GotFocus
        FillCombo(cboBatch3, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & SqlQuote(ProductId3) & "' order by BatchId desc ", "BatchNo1", "")
        cboBatch3.DroppedDown = True
    End Sub

    Private Sub cboBatch4_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBatch4.GotFocus
        FillCombo(cboBatch4, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & SqlQuote(ProductId4) & "' order by BatchId desc ", "BatchNo1", "")
        cboBatch4.DroppedDown = True

    End Sub

    Private Sub cboBatch5_GotFocus(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cboBatch5.GotFocus
        FillCombo(cboBatch5, conSoft, "Select BatchNo1 from tblStockMaster where ProductId='" & SqlQuote(ProductId5) & "' order by BatchId desc ", "BatchNo1", "")
        cboBatch5.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter goes on to the quantity box. Left goes back to the product box on the same line.
    ''' </summary>
    Private Sub cboBatch1_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboBatch1.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtQty1.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
            cboProduct1.Focus()
        End If
    End Sub

    Private Sub cboBatch2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboBatch2.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtQty2.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
            cboProduct2.Focus()
        End If
    End Sub
    Private Sub cboBatch3_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboBatch3.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtQty3.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
            cboProduct3.Focus()
        End If
    End Sub


    Private Sub cboBatch4_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboBatch4.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtQty4.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
            cboProduct4.Focus()
        End If
    End Sub


    Private Sub cboBatch5_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles cboBatch5.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtQty5.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Left Then
            cboProduct5.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Enter moves from sold quantity to returned quantity. Up returns to the batch box.
    ''' </summary>
    Private Sub txtQty2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtQty2.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtReturnQty2.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Up Then
            cboBatch2.Focus()
        End If
    End Sub

    ''' <summary>
    ''' After the returned quantity, Enter starts the next line's product box.
    ''' </summary>
    Private Sub txtReturnQty2_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtReturnQty2.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            cboProduct3.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Up Then
            txtQty2.Focus()
        End If
    End Sub

    Private Sub txtQty3_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtQty3.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtReturnQty3.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Up Then
            cboBatch3.Focus()
        End If
    End Sub

    Private Sub txtReturnQty3_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtReturnQty3.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            cboProduct4.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Up Then
            txtQty3.Focus()
        End If
    End Sub

    Private Sub txtQty4_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtQty4.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtReturnQty4.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Up Then
            cboBatch4.Focus()
        End If
    End Sub

    Private Sub txtReturnQty4_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtReturnQty4.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            cboProduct5.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Up Then
            txtQty4.Focus()
        End If
    End Sub

    Private Sub txtQty5_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtQty5.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtReturnQty5.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Up Then
            cboBatch5.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The fifth line is the last one, so Enter moves on to the payment field.
    ''' </summary>
    Private Sub txtReturnQty5_KeyDown(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyEventArgs) Handles txtReturnQty5.KeyDown
        If eventArgs.KeyCode = System.Windows.Forms.Keys.Enter Then
            txtPayment.Focus()
        ElseIf eventArgs.KeyCode = System.Windows.Forms.Keys.Up Then
            txtQty5.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Loads the highest EntryNo. The number is compared as text, which matches numeric order as
    ''' long as every entry uses the padded "R" plus seven digits form built by cmdNext.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLast.Click
        mytable = getSQLResult("Select max(EntryNo) from tblRetailSale ", False)
        loadindividual("Select * from tblRetailSale where EntryNo='" & SqlQuote(mytable.Rows(0).Item(0).ToString) & "'")
    End Sub
    Private Sub cmdFirst_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdFirst.Click
        mytable = getSQLResult("Select min(EntryNo) from tblRetailSale ", False)
        loadindividual("Select * from tblRetailSale where EntryNo='" & SqlQuote(mytable.Rows(0).Item(0).ToString) & "'")
    End Sub

    ''' <summary>
    ''' Moves to the next entry number, going no further than the highest one. For example, R0000041
    ''' becomes 41 once its first character is dropped, and is rebuilt as R0000042. At the maximum
    ''' the number stays the same and the current entry is simply reloaded.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdNext.Click
        mytable = getSQLResult("Select max(EntryNo) from tblRetailSale ", False)
        Dim j As String
        j = mytable.Rows(0).Item(0).ToString
        ' Mid from position 2 drops the leading character so that Val gets only the digits.
        j = Mid(j, 2, j.Length)
        Var1 = txtEntryNo.Text
        Var1 = Mid(Var1, 2, Var1.Length)
        If Val(Var1) < Val(j) Then
            Var1 = txtEntryNo.Text
            txtEntryNo.Text = Mid(Var1, 2, Var1.Length)
            txtEntryNo.Text = "R" & Format(CDec(Val(txtEntryNo.Text) + 1), "0000000")
        End If
        loadindividual("Select * from tblRetailSale where EntryNo='" & SqlQuote(txtEntryNo.Text) & "'")
    End Sub
    ''' <summary>
    ''' Mirrors cmdNext. The number goes down by one but not below the lowest stored entry, then
    ''' that entry is loaded.
    ''' </summary>
    Private Sub cmdPrev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdPrev.Click
        mytable = getSQLResult("Select min(EntryNo) from tblRetailSale ", False)
        Dim j As String
        j = mytable.Rows(0).Item(0).ToString
        j = Mid(j, 2, j.Length)
        Var1 = txtEntryNo.Text
        Var1 = Mid(Var1, 2, Var1.Length)
        If Val(Var1) > Val(j) Then
            Var1 = txtEntryNo.Text
            txtEntryNo.Text = Mid(Var1, 2, Var1.Length)
            txtEntryNo.Text = "R" & Format(CDec(Val(txtEntryNo.Text) - 1), "0000000")
        End If
        loadindividual("Select * from tblRetailSale where EntryNo='" & SqlQuote(txtEntryNo.Text) & "'")
    End Sub

    ''' <summary>
    ''' Doubles each single quote, so that A'B becomes A''B and stays inside the quoted SQL literal
    ''' it is placed in.
    ''' </summary>
    Private Function SqlQuote(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

#End Region
End Class
