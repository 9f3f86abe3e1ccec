' Builds barcode label rows for the current purchase and prints them. It also handles keyboard
' movement through the entry fields, moves a purchase to another invoice type, and saves remarks.
' GenerateBarCode appends one tblReports row per label, joining purchase details with stock and
' product data and a PNG read from BarCodePath. PrintBarCode then reads tblReports and tblCompany
' and shows them in one of eight report layouts. Both share form-level working variables
' (strQuery, mytable, mytable1, Var1 to Var6, BatchId), so each value is used right after it is
' set and before the next query overwrites it.
Imports System.Data.OleDb
Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

    Private Sub GenerateBarCode()
        ' "All" takes every detail row of the purchase. Any other mode takes only the row whose SL
        ' equals the form-level Sl.
        If cboBarCode.Text = "All" Then
            strQuery = "Select BatchId,ProductName,Qty from tblPurchaseDetails where PurNo='" & Replace(txtPurNo.Text, "'", "''") & "' order by SL"
        Else
            strQuery = "Select BatchId,ProductName,Qty from tblPurchaseDetails where PurNo='" & Replace(txtPurNo.Text, "'", "''") & "' and SL=" & Sl & " order by SL"
        End If
        mytable = getSQLResult(strQuery, False)
        ' Each detail row yields Var2 (product name), Var3 (quantity), Var4 (sale rate), Var5
        ' (product code) and Var6 (batch number). Together these make the text of its labels.
        For k = 0 To mytable.Rows.Count - 1
            BatchId = mytable.Rows(k)(0).ToString
            Var2 = mytable.Rows(k)(1).ToString
            Var3 = Val(mytable.Rows(k)(2).ToString)
            mytable1 = getSQLResult("Select SRateA,BatchNo1  from tblStockMaster where BatchId='" & Replace(BatchId, "'", "''") & "'", False)
            ' With no stock row for the batch, the label still prints, with rate "0.00" and an
            ' empty batch number.
            If mytable1.Rows.Count > 0 Then
                ' The rate is fixed to two decimals, so a stored 12.5 prints as "12.50".
                Var4 = Format(CDec(mytable1.Rows(0)(0).ToString), "0.00")
                Var6 = mytable1.Rows(0)(1).ToString
            Else
                Var4 = "0.00"
                Var6 = ""
            End If
            ' The product code is found by product name, not by BatchId, and is left empty when no
            ' product matches.
            mytable1 = getSQLResult("Select ProductCode  from tblProductMaster where ProductName='" & Replace(Var2, "'", "''") & "'", False)
            If mytable1.Rows.Count > 0 Then
                Var5 = mytable1.Rows(0)(0).ToString
            Else
                Var5 = ""
            End If


            ' In "Single" mode the user types the label count for each row, replacing the stored
            ' quantity. Otherwise one label is made per purchased unit.
            If cboBarCode.Text = "Single" Then
                Var3 = InputBox("Please enter qty.")
            End If
            If Val(Var3) > "0" Then
                j = Val(Var3)
                ' The image file name is BatchId without its first three characters. For BatchId
                ' "ABC123" this gives Var1 "123" and the file BarCodePath & "123.png".
                Var1 = Mid(BatchId, 4, BatchId.Length)
                FinalInsert = BarCodePath & Var1 & ".png"
                ' When the image is missing, the message appears once for that row and the loop
                ' goes on to the next row.
                If System.IO.File.Exists(FinalInsert) = True Then
                    ' One insert per label: a quantity of 3 writes three identical tblReports
                    ' rows. Earlier rows are not removed here, so they stay in the table with the
                    ' new ones.
                    For i = 0 To j - 1
                        ' Only the image goes through a parameter (@Logo into P1). Every text
                        ' value is spliced into the SQL with single quotes doubled so that names
                        ' containing apostrophes still parse.
                        strQuery = "Insert into tblReports (P1,T1,C1,T3,T4,T5,T6,T7) Values(@Logo,'" & Replace(CompanyPrefix, "'", "''") & "','" & Replace(Var4, "'", "''") & "','" & Replace(Var2, "'", "''") & "','" & Replace(BatchId, "'", "''") & "','" & Replace(CompanyAddress, "'", "''") & "','" & Replace(Var5, "'", "''") & "','" & Replace(Var6, "'", "''") & "')"
                        dbSqlCommand = New OleDbCommand
                        dbSqlCommand.CommandText = strQuery
                        dbSqlCommand.Connection = conSoftReports
                        dbSqlCommand.Parameters.Add(New OleDb.OleDbParameter("@Logo", OleDbType.VarBinary, Integer.MaxValue, "Logo"))
                        Dim fi As New System.IO.FileInfo(FinalInsert)
                        Dim fs As New System.IO.FileStream(FinalInsert, IO.FileMode.Open)
                        ' The buffer is sized from the file length, so the whole PNG is read and
                        ' stored as binary in P1.
                        Dim data(fi.Length - 1) As Byte
                        fs.Read(data, 0, fi.Length)
                        fs.Close()
                        Dim ascii As System.Text.ASCIIEncoding = New System.Text.ASCIIEncoding()
                        Dim str As String = ascii.GetString(data)
                        dbSqlCommand.Parameters("@Logo").Value = data
                        dbSqlCommand.ExecuteNonQuery()
                    Next
                Else
                    MsgBox("BarCode files not available.")
                End If
            End If
        Next

    End Sub

    Private Sub PrintBarCode()
        Try
            ' All eight layouts are created up front, and PrintNo1 then picks one of them to
            ' display.
            Dim cry1 As New CryBarCode001
            Dim cry2 As New CryBarCode002
            Dim cry3 As New CryBarCode003
            Dim cry4 As New CryBarCode004
            Dim cry5 As New CryBarCode005
            Dim cry6 As New CryBarCode006
            Dim cry7 As New CryBarCode007
            Dim cry8 As New CryBarCode008

            Dim frm As New frmReport
            ' Report fields come from tblReports, filled by GenerateBarCode, plus company details
            ' from tblCompany. Both go into one DataSet as QryReports and QryCompany.
            strQuery1 = "select T1,T2,T3,T4,T5,T6,T7,P1,C1 from tblReports"
            strQuery2 = "select * from tblCompany"
            Dim obj As New DataSet
            Dim da1 As New OleDbDataAdapter(strQuery1, conSoftReports)
            da1.Fill(obj, "QryReports")
            da1.Dispose()
            Dim da2 As New OleDbDataAdapter(strQuery2, conSoftReports)
            da2.Fill(obj, "QryCompany")
            da2.Dispose()
            obj.Dispose()

            ' Pages and DF are set before LoadPrintingSetting, and PrintNo1 is read right after it
            ' returns.
            Pages = "Bar Code"
            DF = ""
            LoadPrintingSetting()
            ' Any PrintNo1 other than "2" to "8", including an empty one, falls back to layout 1.
            ' For example, "5" selects CryBarCode005.
            If PrintNo1 = "8" Then
                cry8.Database.Tables(0).SetDataSource(obj)
                frm.CRV1.ReportSource = cry8
            ElseIf PrintNo1 = "7" Then
                cry7.Database.Tables(0).SetDataSource(obj)
                frm.CRV1.ReportSource = cry7
            ElseIf PrintNo1 = "6" Then
                cry6.Database.Tables(0).SetDataSource(obj)
                frm.CRV1.ReportSource = cry6
            ElseIf PrintNo1 = "5" Then
                cry5.Database.Tables(0).SetDataSource(obj)
                frm.CRV1.ReportSource = cry5
            ElseIf PrintNo1 = "4" Then
                cry4.Database.Tables(0).SetDataSource(obj)
                frm.CRV1.ReportSource = cry4
            ElseIf PrintNo1 = "3" Then
                cry3.Database.Tables(0).SetDataSource(obj)
                frm.CRV1.ReportSource = cry3
            ElseIf PrintNo1 = "2" Then
                cry2.Database.Tables(0).SetDataSource(obj)
                frm.CRV1.ReportSource = cry2
            Else
                cry1.Database.Tables(0).SetDataSource(obj)
                frm.CRV1.ReportSource = cry1
            End If
            ' The report is refreshed and shown, then sent straight to the printer.
            frm.CRV1.RefreshReport()
            frm.Show()
            frm.CRV1.PrintReport()
        Catch ex As Exception
            ' Any failure while loading or printing is shown as a message box instead of ending
            ' the form.
            MsgBox(ex.Message)
        End Try


    End Sub

    Private Sub txtAdd_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAdd.KeyDown
        If e.KeyCode = Keys.Enter Then txtAddAmount.Focus()
    End Sub

    Private Sub txtLess_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLess.KeyDown
        If e.KeyCode = Keys.Enter Then txtLessAmount.Focus()
    End Sub

    Private Sub txtSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        ' Enter in the search box runs the same search as the Search button.
        If e.KeyCode = Keys.Enter Then CmdSearch_Click(Me, e)
    End Sub


    'when ever enter any product then search from Product Master and if matched 
    'then assign the values to this 
    Private Sub txtCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCode.TextChanged
        ' This runs on every keystroke, so the product loads as soon as the typed text exactly
        ' matches an existing ProductCode, without Enter. This happens only when the barcode
        ' option is on.
        If BarCodeFacility = "True" Then
            If txtCode.Text <> "" Then
                If isidexist("select count(ProductCode) from tblProductMaster where ProductCode = '" & Replace(txtCode.Text, "'", "''") & "'  ") = True Then
                    loadindividualProductId("select * from tblProductMaster where ProductCode='" & Replace(txtCode.Text, "'", "''") & "' ")
                    cboBatchNo1.Focus()
                End If
            End If

        End If
    End Sub

    'go to loadindividualproductid 

    Private Sub txtCode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCode.KeyDown
        ' Enter does the same lookup as TextChanged but does not depend on BarCodeFacility. An
        ' empty code moves to product-name entry instead.
        If e.KeyCode = Keys.Enter Then
            If txtCode.Text <> "" Then

                If isidexist("select count(ProductCode) from tblProductMaster where ProductCode = '" & Replace(txtCode.Text, "'", "''") & "'  ") = True Then

                    loadindividualProductId("select * from tblProductMaster where ProductCode='" & Replace(txtCode.Text, "'", "''") & "' ")
                    cboBatchNo1.Focus()
                End If
            Else
                cboProductName.Focus()
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            ' F11 prints the current purchase, then starts a new one, in that order.
            cmdPrint_Click(Me, e)
            cmdNew_Click(Me, e)
        End If

    End Sub

    Private Sub txtBatchNo1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBatchNo1.KeyDown
        ' The batch and SC fields form a chain: Enter moves forward (BatchNo1, BatchNo2, SC1 to
        ' SC4, dtpSC5, then OK), and Up moves back. Each text box is upper-cased as focus leaves
        ' it.
        If e.KeyCode = Keys.Enter Then
            txtBatchNo1.Text = UCase(txtBatchNo1.Text)
            txtBatchNo2.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtBatchNo1.Text = UCase(txtBatchNo1.Text)
            ' Up from the first field hides the GroupSale panel and returns to quantity entry.
            GroupSale.Visible = False
            txtQty.Focus()
        End If
    End Sub

    Private Sub txtBatchNo2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBatchNo2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBatchNo2.Text = UCase(txtBatchNo2.Text)
            txtSC1.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtBatchNo2.Text = UCase(txtBatchNo2.Text)
            txtBatchNo1.Focus()
        End If
    End Sub

    Private Sub txtSC1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSC1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSC1.Text = UCase(txtSC1.Text)
            txtSC2.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtSC1.Text = UCase(txtSC1.Text)
            txtBatchNo2.Focus()
        End If
    End Sub

    Private Sub txtSC2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSC2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSC2.Text = UCase(txtSC2.Text)
            txtSC3.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtSC2.Text = UCase(txtSC2.Text)
            txtSC1.Focus()
        End If
    End Sub

    Private Sub txtSC3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSC3.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSC3.Text = UCase(txtSC3.Text)
            txtSC4.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtSC3.Text = UCase(txtSC3.Text)
            txtSC2.Focus()
        End If
    End Sub

    Private Sub txtSC4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSC4.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSC4.Text = UCase(txtSC4.Text)
            dtpSC5.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtSC4.Text = UCase(txtSC4.Text)
            txtSC3.Focus()
        End If
    End Sub

    Private Sub dtpSC5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpSC5.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the date confirms the whole entry through the OK button.
            cmdOk_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtSC4.Focus()
        End If
    End Sub

    Private Sub cboDetailsFrom2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom2.GotFocus
        ' The invoice-type list opens as soon as it gets focus, so a choice can be made with the
        ' keyboard.
        cboDetailsFrom2.DroppedDown = True
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdTransfer.Click
        ' The transfer takes two clicks. The first checks that a purchase is loaded, relabels the
        ' button "Sure" and shows the invoice-type list. The second click carries out the move.
        If cmdTransfer.Text = "Transfer" Then
            If txtPurNo.Text = "" Then
                MsgBox("Please search Purchase No.")
            Else
                cmdTransfer.Text = "Sure"
                cboDetailsFrom2.Visible = True
                cboDetailsFrom2.Focus()
            End If
        Else
            If cboDetailsFrom2.Text <> "" Then
                ' The new purchase number is read from var after AutoCodePurNo2, then written to
                ' the details and master rows together with the chosen DF.
                AutoCodePurNo2()
                getSQLResult("update tblPurchaseDetails set DF='" & Replace(cboDetailsFrom2.Text, "'", "''") & "',PurNo='" & Replace(var, "'", "''") & "' where PurNo='" & Replace(txtPurNo.Text, "'", "''") & "'  ", False)
                getSQLResult("update tblPurchaseMaster set DF='" & Replace(cboDetailsFrom2.Text, "'", "''") & "',PurNo='" & Replace(var, "'", "''") & "' where PurNo='" & Replace(txtPurNo.Text, "'", "''") & "'  ", False)
                ' Only the dues row for this purchase is renumbered. It is matched by old number,
                ' DF 'Purchase', FYear and bill date, with the date written as a #date# literal.
                getSQLResult("update tblDuesMaster set InvNo='" & Replace(var, "'", "''") & "' where InvNo='" & Replace(txtPurNo.Text, "'", "''") & "' and  DF='Purchase' and FYear='" & Replace(FYear, "'", "''") & "' and Dated=#" & dtpBDate.Text & "# ", False)
                cboDetailsFrom2.Visible = False
                cmdTransfer.Text = "Transfer"
                MsgBox("Transfer successfully.")
                ' The form is reloaded so that it reflects the renumbered purchase.
                frmPurchase_Load(Me, e)
            Else
                ' With no invoice type chosen, the button stays at "Sure" so that the user can
                ' choose and click again.
                MsgBox("Please select Invoice Type")
                cboDetailsFrom2.Focus()
            End If

        End If
    End Sub

    Private Sub cboSalesMan_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSalesMan.GotFocus
        ' If background audio is on and the prompt file exists, the player is pointed at it.
        ' Otherwise nothing plays.
        If BackgroundMusic = "True" Then
            Var1 = AppStartupPath & "\Files\Audio\SalesManS.mp3"
            If (System.IO.File.Exists(Var1) = True) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        ' The list is refilled each time the combo gets focus, with both 'Sales Man' and 'Doctor'
        ' entries sorted by name.
        FillCombo(cboSalesMan, conSoft, "select Name from tblGeneralMaster where Groupp='Sales Man' or Groupp='Doctor' order by Name", "Name", "")
        cboSalesMan.DroppedDown = True
    End Sub

    Private Sub cboSalesMan_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSalesMan.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter goes to txtA1 when it is shown. Otherwise it hides Panel1 and moves on to
            ' product entry.
            If txtA1.Visible = True Then
                txtA1.Focus()
            Else
                Panel1.Visible = False
                cboProductName.Focus()
            End If
        ElseIf e.KeyCode = Keys.Left Then
            txtCases.Focus()
        End If
    End Sub

    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter saves the remarks at once to the purchase master row of the current purchase
            ' number, apart from the main save.
            getSQLResult("Update tblPurchaseMaster set Remarks='" & Replace(txtRemarks.Text, "'", "''") & "' where PurNo='" & Replace(txtPurNo.Text, "'", "''") & "'", False)
        End If
    End Sub

End Class
