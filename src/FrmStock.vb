''' <summary>
''' Lets the user view and print stock reports from the product and stock tables, filtered by
''' company, group, godown, short list or expiry date. The Go button and the print button both build
''' a SQL filter in the shared Where variable and then call the grid or report routines, which read
''' that filter, so Where must be set before those calls. Printing first picks a format number,
''' which selects one report layout in the matching Print routine. Header text for the report is
''' written into tblCompany, and that table is read into the same data set that the report receives.
''' The category combo's selection decides which filter controls are shown and which print branch
''' runs.
''' </summary>
Public Class FrmStock
    Dim strQuery As String
    Dim strQuery1 As String
    Dim strQuery2 As String
    Dim rowcounter As Integer
    ''' <summary>
    ''' Shared working table. fillGrid binds it to the grid, and Total and PrintProductWise then
    ''' assign other tables to it. The grid keeps the table object it was given, so these later
    ''' assignments do not change what it shows.
    ''' </summary>
    Dim mytable As DataTable
    Dim mytable1 As DataTable
    Dim mytable2 As DataTable
    Dim mytable3 As DataTable
    Dim mytable4 As DataTable
    Dim mytable5 As DataTable
    Dim var As String
    Dim dbSqlCommand As System.Data.OleDb.OleDbCommand
    Dim CurrentQty As Decimal
    Dim X As Integer
    Dim B, C, BatchId, OpQty As String
    Dim NoOfItems As Integer
    Dim ProdId, Id As String
    Dim ProductName, BatchNo As String
    Dim Exp, MinQty, CurrQty As String
    Dim NetRate, NetValue As String
    Dim PTD, SalesDisc, SalesScheme1, SalesScheme2 As String
    Dim Mrp, PRate As String
    Dim ProductId As String
    Dim PVat, SVat, AllProduct As String
    Private Sub FrmStock_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblItems.Text = ""
        lblValue.Text = ""
        ' The expiry cut-off defaults to three months ahead. For example, on 10 Jan it is 10 Apr,
        ' so Near Expiry lists batches expiring within that window.
        dtpExpiry.Text = DateAdd(DateInterval.Month, 3, Today)
        dtpStockOn.Value = Today
    End Sub
    Private Sub fillGrid()
        Try
            ' Where is either empty or starts with " where", so it fits between the table name and
            ' ORDER BY. The three selected columns line up with the three widths below, in order.
            strQuery = "Select ProductName,CQty,CValue  from tblProductMaster " & Where & " order by ProductName"
            mytable = getSQLResult(strQuery)
            gridView.DataSource = mytable
            ' Each width applies to the column at the same position: 500 for ProductName, 100 for
            ' CQty and 120 for CValue.
            Dim ColWidth As Integer() = New Integer() {500, 100, 120}
            SetGridColWidth(mytable, gridView, ColWidth, "Kiran")
            gridView.Visible = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub Total()
        Try
            ' Count(*) always returns exactly one row, so Rows(0) is present even when the filter
            ' matches no products.
            mytable = getSQLResult("select Count(*) from tblProductMaster  " & Where)
            lblItems.Text = mytable.Rows(0).Item(0).ToString
            ' Sum over zero rows gives a null, and its ToString is empty. The check below skips
            ' formatting in that case. Otherwise CDec would fail on the empty text.
            mytable = getSQLResult("select Sum(CValue) from tblProductMaster  " & Where)
            lblValue.Text = mytable.Rows(0).Item(0).ToString
            If lblValue.Text <> "" Then
                ' Formats the total to two decimals. For example, a sum of 1234.5 shows as
                ' "1234.50".
                lblValue.Text = Format(CDec(mytable.Rows(0).Item(0).ToString), "0.00")
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as the text "True", not as a Boolean. Answer is read right after
        ' MsgExitWindow, so that call has to set it.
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

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        ' Pages, DF and CalculationOn are set before LoadPrintingSetting, so that call sees the
        ' current report kind and category when it loads the format numbers.
        Pages = "Stock"
        If cboCategory.Text = "Product Wise" Then
            DF = "Product Wise"
        ElseIf cboCategory.Text = "Batch Wise" Then
            DF = "Batch Wise"
        ElseIf cboCategory.Text = "Short List" Then
            DF = "Short List"
        Else
            DF = ""
        End If

        CalculationOn = cboCalculationOn.Text
        LoadPrintingSetting()



        ' With one format configured it is used directly. With more, the user is prompted. For
        ' example, PrintNo1="1", PrintNo2="3" and PrintNo3="" give the prompt "Please enter Print
        ' Format No 1, 3". A blank answer falls back to PrintNo1.
        If PrintNo2 = "" Then
            PrintNo = PrintNo1
        Else
            Var1 = PrintNo1 & ", " & PrintNo2
            If PrintNo3 <> "" Then Var1 = Var1 & ", " & PrintNo3
            Var2 = InputBox("Please enter Print Format No " & Var1)
            If Var2 = "" Then
                PrintNo = PrintNo1
            Else
                PrintNo = Var2
            End If
        End If
        ' Upper-casing makes typed letter codes match the way they are compared later. Digits are
        ' not changed.
        PrintNo = UCase(PrintNo)
        ' Godown Wise requires a godown. Without one the routine stops here, before any stock
        ' update or printing. The godown filter starts with " and", so it is appended to a
        ' condition that already has a WHERE.
        If cboCategory.Text = "Godown Wise" Then
            If cboGodownName.Text <> "" Then
                ' Doubling single quotes keeps a name such as Baker's from ending the SQL string
                ' literal early: it becomes Baker''s.
                Where = " and Godown='" & Replace(cboGodownName.Text, "'", "''") & "'"
            Else
                MsgBox("Please select Godown")
                cboGodownName.Focus()
                Where = ""
                Exit Sub
            End If
        Else
            Where = ""
        End If
        ' StockOnDate and StockOnDateOp hold date limits only for the duration of this UpdateStock
        ' call and are cleared right after. For Godown Wise, the godown filter in Where is also in
        ' place during this call.
        If chkUpdate.Checked = True Then
            ' The picker's display text is put between # marks as a date literal, so movements
            ' (Dated) and openings (OpeningDate) up to that day are included.
            StockOnDate = " and Dated<=#" & dtpStockOn.Text & "#"
            StockOnDateOp = " and OpeningDate<=#" & dtpStockOn.Text & "#"
            UpdateStock()
            StockOnDate = ""
            StockOnDateOp = ""
        End If
        ' Resetting Where here means each category branch starts with no filter. It also discards
        ' the godown filter used by UpdateStock, and Short List without a company ends up
        ' unfiltered.
        Where = ""
        ' FH5 is cleared before the branches so a label from an earlier print cannot carry over.
        ' Branches that narrow the report write their own label into it. tblCompany is read into
        ' the report's data set as QryCompany.
        getSQLResult("Update tblCompany set FH5='',FH4='" & FYear & "'")
        If cboCategory.Text = "Product Wise" Then
            If cboCompany.Text <> "" Then
                ' "All products" keeps rows whose current quantity is zero. Otherwise CQty<>0
                ' drops them.
                If chkAllProduct.Checked = True Then
                    Where = " where Company='" & Replace(cboCompany.Text, "'", "''") & "'"
                Else
                    Where = " where CQty<>0 and Company='" & Replace(cboCompany.Text, "'", "''") & "'"
                End If
                getSQLResult("Update tblCompany set FH5='Company of " & Replace(cboCompany.Text, "'", "''") & "'")
            Else
                If chkAllProduct.Checked = True Then
                    Where = ""
                Else
                    Where = " where CQty<>0 "
                End If
                getSQLResult("Update tblCompany set FH5=''")
            End If
            PrintProductWise()
        ElseIf cboCategory.Text = "Group Wise" Then
            If cboCompany.Text <> "" Then
                If chkAllProduct.Checked = True Then
                    Where = " where Groupp='" & Replace(cboCompany.Text, "'", "''") & "'"
                Else
                    Where = " where CQty<>0 and Groupp='" & Replace(cboCompany.Text, "'", "''") & "'"
                End If
                getSQLResult("Update tblCompany set FH5='Group of " & Replace(cboCompany.Text, "'", "''") & "'")
            Else
                If chkAllProduct.Checked = True Then
                    Where = ""
                Else
                    Where = " where CQty<>0 "
                End If
                getSQLResult("Update tblCompany set FH5=''")
            End If
            PrintProductWise()
        ElseIf cboCategory.Text = "Godown Wise" Then
            If cboCompany.Text <> "" Then
                If chkAllProduct.Checked = True Then
                    Where = " where Company='" & Replace(cboCompany.Text, "'", "''") & "'"
                Else
                    Where = " where CQty<>0 and Company='" & Replace(cboCompany.Text, "'", "''") & "'"
                End If
                getSQLResult("Update tblCompany set FH5='Godown of " & Replace(cboGodownName.Text, "'", "''") & " and Company of " & Replace(cboCompany.Text, "'", "''") & "'")
            Else
                If chkAllProduct.Checked = True Then
                    Where = ""
                Else
                    Where = " where CQty<>0 "
                End If
                getSQLResult("Update tblCompany set FH5='Godown of " & Replace(cboGodownName.Text, "'", "''") & "'")
            End If
            PrintProductWise()
        ElseIf cboCategory.Text = "Batch Wise" Then
            ' When both combos are filled, the group filter wins and the company text is ignored.
            If cboCompany.Text <> "" Or cboGroup.Text <> "" Then
                If cboGroup.Text = "" Then
                    If chkAllProduct.Checked = True Then
                        Where = " where Company='" & Replace(cboCompany.Text, "'", "''") & "'"
                    Else
                        Where = " where CQty<>0 and Company='" & Replace(cboCompany.Text, "'", "''") & "'"
                    End If
                    getSQLResult("Update tblCompany set FH5='Company of " & Replace(cboCompany.Text, "'", "''") & "'")
                Else
                    If chkAllProduct.Checked = True Then
                        Where = " where Groupp='" & Replace(cboGroup.Text, "'", "''") & "'"
                    Else
                        Where = " where CQty<>0 and Groupp='" & Replace(cboGroup.Text, "'", "''") & "'"
                    End If
                    getSQLResult("Update tblCompany set FH5='Group of " & Replace(cboGroup.Text, "'", "''") & "'")
                End If
            Else
                If chkAllProduct.Checked = True Then
                    Where = ""
                Else
                    Where = " where CQty<>0 "
                End If
                getSQLResult("Update tblCompany set FH5=''")
            End If
            PrintBatchWise()
        ElseIf cboCategory.Text = "Near Expiry" Then
            getSQLResult("Update tblCompany set FH5='Expiry on " & dtpExpiry.Text & "'")
            Where = ""
            PrintNearExp()
        ElseIf cboCategory.Text = "Short List" Then
            If cboCompany.Text <> "" Then
                Where = " and Company='" & Replace(cboCompany.Text, "'", "''") & "' "
                getSQLResult("Update tblCompany set FH5='Company of " & Replace(cboCompany.Text, "'", "''") & "'")
            End If
            PrintShoriList()
        End If

    End Sub
    Private Sub PrintProductWise()
        Try
            Dim rptDoc As CryStockProductWise001
            Dim rptDoc1 As CryStockProductWise002
            Dim rptDoc2 As CryStockProductWise003
            Dim rptDoc3 As CryStockProductWise004
            Dim rptDoc4 As CryStockProductWise005
            Dim rptDoc5 As CryStockProductWise006
            rptDoc = New CryStockProductWise001
            rptDoc1 = New CryStockProductWise002
            rptDoc2 = New CryStockProductWise003
            rptDoc3 = New CryStockProductWise004
            rptDoc4 = New CryStockProductWise005
            rptDoc5 = New CryStockProductWise006

            Dim frmRpt As New frmReport
            ' Totals RackNo over the same filtered products. Val turns an empty (null) sum into 0,
            ' so FF1 receives "0" instead of empty text. The total is stored in tblCompany before
            ' that table is read into the report's data set below.
            mytable = getSQLResult("SELECT Sum(RackNo) from tblProductMaster  " & Where & " ")
            getSQLResult("Update tblCompany set FF1='" & CStr(Val(mytable.Rows(0).Item(0).ToString)) & "'")

            strQuery = "SELECT * from tblProductMaster  " & Where & "  order by ProductName"
            strQuery1 = "SELECT * FROM tblCompany"
            Dim myDataSet As New DataSet
            Dim myDataSet1 As New DataSet

            Dim objDataAdp1 As System.Data.OleDb.OleDbDataAdapter
            objDataAdp1 = New OleDb.OleDbDataAdapter(strQuery, conSoft)
            ' Both queries fill one data set as two named tables. The whole set is then passed to
            ' the report, which can draw on product rows and company header fields together.
            objDataAdp1.Fill(myDataSet, "QryProductMaster")
            objDataAdp1.Dispose()
            Dim objDataAdp2 As System.Data.OleDb.OleDbDataAdapter
            objDataAdp2 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            objDataAdp2.Fill(myDataSet, "QryCompany")
            objDataAdp2.Dispose()
            myDataSet.Dispose()

            ' Format numbers 2 to 6 pick the matching layout. Any other value, including "1" or
            ' unrecognised text from the prompt, falls through to the first layout.
            If PrintNo = "6" Then
                rptDoc5.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc5
            ElseIf PrintNo = "5" Then
                rptDoc4.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc4
            ElseIf PrintNo = "4" Then
                rptDoc3.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc3
            ElseIf PrintNo = "3" Then
                rptDoc2.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc2
            ElseIf PrintNo = "2" Then
                rptDoc1.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc1
            Else
                rptDoc.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc
            End If
            ' The report is refreshed with its new data source, the viewer window is shown, and
            ' then printing is started from that viewer.
            frmRpt.CRV1.RefreshReport()
            frmRpt.Show()
            frmRpt.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub PrintShoriList()
        Try
            Dim rptDoc As CryStockShortList001
            Dim rptDoc1 As CryStockShortList002

            rptDoc = New CryStockShortList001
            rptDoc1 = New CryStockShortList002


            Dim frmRpt As New frmReport

            ' Only products flagged ShortList='Y' are included. Where is either empty or an " and
            ' Company=…" clause added after that condition.
            strQuery = "SELECT * from tblProductMaster where ShortList='Y'  " & Where & "  order by ProductName"
            strQuery1 = "SELECT * FROM tblCompany"
            Dim myDataSet As New DataSet
            Dim myDataSet1 As New DataSet

            Dim objDataAdp1 As System.Data.OleDb.OleDbDataAdapter
            objDataAdp1 = New OleDb.OleDbDataAdapter(strQuery, conSoft)
            objDataAdp1.Fill(myDataSet, "QryProductMaster")
            objDataAdp1.Dispose()
            Dim objDataAdp2 As System.Data.OleDb.OleDbDataAdapter
            objDataAdp2 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            objDataAdp2.Fill(myDataSet, "QryCompany")
            objDataAdp2.Dispose()
            myDataSet.Dispose()
            ' Only format "2" selects the second layout. Every other format number prints the
            ' first.
            If PrintNo = "2" Then
                rptDoc1.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc1
            Else
                rptDoc.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc
            End If

            frmRpt.CRV1.RefreshReport()
            frmRpt.Show()
            frmRpt.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub PrintBatchWise()
        Try
            Dim rptDoc As CryStockBatchWise001
            Dim rptDoc1 As CryStockBatchWise002
            Dim rptDoc2 As CryStockBatchWise003
            Dim rptDoc3 As CryStockBatchWise004
            Dim rptDoc4 As CryStockBatchWise005
            Dim rptDoc5 As CryStockBatchWise006
            Dim rptDoc6 As CryStockBatchWise007
            Dim rptDoc7 As CryStockBatchWise008
            Dim rptDoc8 As CryStockBatchWise009
            rptDoc = New CryStockBatchWise001
            rptDoc1 = New CryStockBatchWise002
            rptDoc2 = New CryStockBatchWise003
            rptDoc3 = New CryStockBatchWise004
            rptDoc4 = New CryStockBatchWise005
            rptDoc5 = New CryStockBatchWise006
            rptDoc6 = New CryStockBatchWise007
            rptDoc7 = New CryStockBatchWise008
            rptDoc8 = New CryStockBatchWise009
            Dim frmRpt As New frmReport
            ' Medicine company types sort batches by BatchId, and all other types sort by
            ' BatchNo1. Where has the same form as for product-wise printing: empty or starting
            ' with " where".
            If CompanyNature = "Medicine Retail" Or CompanyNature = "Medicine Wholesale / Distributor" Then
                strQuery = "SELECT * from tblStockMaster  " & Where & " order by ProductName,BatchId"
            Else
                strQuery = "SELECT * from tblStockMaster  " & Where & " order by ProductName,BatchNo1"
            End If
            strQuery1 = "SELECT * FROM tblCompany"
            Dim myDataSet As New DataSet
            Dim myDataSet1 As New DataSet

            Dim objDataAdp1 As System.Data.OleDb.OleDbDataAdapter
            objDataAdp1 = New OleDb.OleDbDataAdapter(strQuery, conSoft)
            objDataAdp1.Fill(myDataSet, "QryStockMaster")
            objDataAdp1.Dispose()
            Dim objDataAdp2 As System.Data.OleDb.OleDbDataAdapter
            objDataAdp2 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            objDataAdp2.Fill(myDataSet, "QryCompany")
            objDataAdp2.Dispose()
            myDataSet.Dispose()
            ' A Net Rate calculation forces format 9 and replaces the format chosen in
            ' cmdPrint_Click. PrintNo is shared, so it keeps this value until the next print sets
            ' it again.
            If cboCalculationOn.Text = "Net Rate" Then
                PrintNo = "9"
            End If
            ' Format numbers 2 to 9 pick the matching layout. Anything else falls back to the
            ' first batch layout.
            If PrintNo = "9" Then
                rptDoc8.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc8
            ElseIf PrintNo = "8" Then
                rptDoc7.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc7
            ElseIf PrintNo = "7" Then
                rptDoc6.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc6
            ElseIf PrintNo = "6" Then
                rptDoc5.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc5
            ElseIf PrintNo = "5" Then
                rptDoc4.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc4
            ElseIf PrintNo = "4" Then
                rptDoc3.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc3
            ElseIf PrintNo = "3" Then
                rptDoc2.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc2
            ElseIf PrintNo = "2" Then
                rptDoc1.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc1
            Else
                rptDoc.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = rptDoc
            End If

            frmRpt.CRV1.RefreshReport()
            frmRpt.Show()
            frmRpt.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub PrintNearExp()
        Try
            Dim rptDoc As CryStockNearExp001

            rptDoc = New CryStockNearExp001

            Dim frmRpt As New frmReport
            ' Includes batches whose expiry is on or before the chosen date and that still have a
            ' non-zero quantity. Results are sorted by expiry first, so the earliest-expiring
            ' batches come first.
            strQuery = "SELECT * from tblStockMaster where Exp<=#" & dtpExpiry.Text & "# and CQty<>0  " & Where & " order by Exp,ProductName,BatchId"
            strQuery1 = "SELECT * FROM tblCompany"
            Dim myDataSet As New DataSet
            Dim myDataSet1 As New DataSet

            Dim objDataAdp1 As System.Data.OleDb.OleDbDataAdapter
            objDataAdp1 = New OleDb.OleDbDataAdapter(strQuery, conSoft)
            objDataAdp1.Fill(myDataSet, "QryStockMaster")
            objDataAdp1.Dispose()
            Dim objDataAdp2 As System.Data.OleDb.OleDbDataAdapter
            objDataAdp2 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            objDataAdp2.Fill(myDataSet, "QryCompany")
            objDataAdp2.Dispose()
            myDataSet.Dispose()

            rptDoc.Database.Tables(0).SetDataSource(myDataSet)
            frmRpt.CRV1.ReportSource = rptDoc

            frmRpt.CRV1.RefreshReport()
            frmRpt.Show()
            frmRpt.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' This path builds a " where" filter, so it suits fillGrid and Total.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' UpdateStock runs while Where still holds whatever value it had before this click,
        ' because the company filter is built only afterwards.
        UpdateStock()
        If cboCompany.Text = "" Then
            Where = ""
        ElseIf cboCompany.Text <> "" Then
            Where = " where Company='" & Replace(cboCompany.Text, "'", "''") & "' "
        End If
        ' fillGrid and Total use the same Where value, so the grid rows, the item count and the
        ' value total always cover the same products.
        fillGrid()
        Total()
    End Sub
    Private Sub cboCompany_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCompany.GotFocus
        ' lblCompany's text is switched by VisibleTrueFalse, so the same combo lists companies for
        ' most categories and groups for Group Wise. The list is reloaded on every focus, so it
        ' reflects the current master table.
        If lblCompany.Text = "Company" Then
            FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp='Company' order by Name ", "Name", "")

        Else
            FillCombo(cboCompany, conSoft, "select Name from tblGeneralMaster where Groupp='Group' order by Name ", "Name", "")
        End If
        cboCompany.DroppedDown = True
    End Sub

    Private Sub cmdUpdateStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        UpdateStock()
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        ' Category names come from tblGroupMaster, ordered by SL, leaving out closed entries.
        ' cmdPrint_Click and VisibleTrueFalse compare them to fixed texts such as "Product Wise".
        ' A name that matches none of those prints nothing.
        FillCombo(cboCategory, conSoft, "Select Name from tblGroupMaster where Groupp='Stock' and Status<>'Close'  order by SL ", "Name", "")
        cboCategory.DroppedDown = True
    End Sub

    Private Sub cboCategory_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.LostFocus
        ' Runs on both focus loss and selection change, so the shown filters also follow text that
        ' was typed rather than picked.
        VisibleTrueFalse()
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        VisibleTrueFalse()
    End Sub

    Private Sub cboGodownName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGodownName.GotFocus
        FillCombo(cboGodownName, conSoft, "select Name from tblGeneralMaster where Groupp='Godown' order by Name ", "Name", "")

        cboGodownName.DroppedDown = True
    End Sub
    Private Sub VisibleTrueFalse()
        ' Only the Group Wise and final branches set lblCompany's text. The first two leave the
        ' label as it was, while hiding it along with the combo.
        If cboCategory.Text = "Near Expiry" Then
            lblCompany.Visible = False
            cboCompany.Visible = False
            lblExpiry.Visible = True
            dtpExpiry.Visible = True
            lblGodownName.Visible = False
            cboGodownName.Visible = False
        ElseIf cboCategory.Text = "Godown Wise" Then
            lblCompany.Visible = False
            cboCompany.Visible = False
            lblExpiry.Visible = False
            dtpExpiry.Visible = False
            lblGodownName.Visible = True
            cboGodownName.Visible = True
        ElseIf cboCategory.Text = "Group Wise" Then
            lblCompany.Text = "Group"
            lblCompany.Visible = True
            cboCompany.Visible = True
            lblExpiry.Visible = False
            dtpExpiry.Visible = False
            lblGodownName.Visible = False
            cboGodownName.Visible = False
        Else
            ' Any category without its own branch, including an empty one, shows the company
            ' filter labelled "Company". This also switches cboCompany's list back to companies on
            ' its next focus.
            lblCompany.Text = "Company"
            lblCompany.Visible = True
            cboCompany.Visible = True
            lblExpiry.Visible = False
            dtpExpiry.Visible = False
            lblGodownName.Visible = False
            cboGodownName.Visible = False
        End If
    End Sub

    Private Sub cboCalculationOn_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCalculationOn.GotFocus
        ' Only opens the list. Its items are not loaded here, so whatever the combo already holds
        ' is shown.
        cboCalculationOn.DroppedDown = True
    End Sub

    Private Sub cboGroup_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.GotFocus
        ' Loads group names only. In the Batch Wise print branch, this combo's text takes
        ' precedence over cboCompany.
        FillCombo(cboGroup, conSoft, "select Name from tblGeneralMaster where Groupp='Group' order by Name ", "Name", "")

        cboGroup.DroppedDown = True
    End Sub
End Class
