' Applies a one-off GST slab change to the product catalogue. On load it shows how many products
' sit at each of the 0, 5, 12, 18 and 28 percent GST values, and after a password check the Go
' button runs the conversions chosen by checkboxes. Each conversion either rewrites the GST text
' on tblProductMaster in one statement or, when its revision box is ticked, walks each affected
' product's batches in tblStockMaster. That walk scales SRateA/B/C (and for some slabs MRP) by a
' fixed percentage, then moves the product to the new GST. All working methods share the
' form-level query strings and tables, and UpdateGST12Per22Sep2025 fixes the order they run in.
Imports System.Data.OleDb
Public Class frmGST12Per22Sep2025
    Dim strQuery As String
    Dim strQuery1 As String
    Dim strQuery2 As String
    Dim AcGroupId As String
    Dim DueDate As String
    Dim DuesId As String
    Dim rowcounter As Integer
    ''' <summary>
    ''' mytable holds the count results on load, while mytable1 and mytable2 are reused by every
    ''' conversion as the outer product list and the inner batch list; sharing works because the
    ''' conversions run one after another, never nested.
    ''' </summary>
    Dim mytable As DataTable
    Dim mytable1 As DataTable
    Dim mytable2 As DataTable
    Dim mytable3 As DataTable
    Dim var As String
    Dim PaidAmount As Decimal
    Dim TotalPaid As Decimal
    Dim dbSqlCommand As OleDbCommand
    Dim AccountNo As String
    Dim AccountName As String
    Dim InvNo As String
    Dim Dated As String
    Dim PaybleAmount As String
    Dim CurrBalance As Integer

    Private Sub frmGST12Per22Sep2025_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' GST is matched as text, so only rows stored exactly as '0.00', '5.00' and so on are
        ' counted, and a value such as '5' falls under no label. Val turns the single count cell
        ' into a number, e.g. 37 gives "5% (37) items.".
        mytable = getSQLResult("Select Count(*) from tblProductMaster where GST='0.00'", False)
        lbl0.Text = Val(mytable.Rows(0).Item(0).ToString)
        lbl0.Text = "0% (" + lbl0.Text + ") items."
        mytable = getSQLResult("Select Count(*) from tblProductMaster where GST='5.00'", False)
        lbl5.Text = Val(mytable.Rows(0).Item(0).ToString)
        lbl5.Text = "5% (" + lbl5.Text + ") items."
        mytable = getSQLResult("Select Count(*) from tblProductMaster where GST='12.00'", False)
        lbl12.Text = Val(mytable.Rows(0).Item(0).ToString)
        lbl12.Text = "12% (" + lbl12.Text + ") items."
        mytable = getSQLResult("Select Count(*) from tblProductMaster where GST='18.00'", False)
        lbl18.Text = Val(mytable.Rows(0).Item(0).ToString)
        lbl18.Text = "18% (" + lbl18.Text + ") items."
        mytable = getSQLResult("Select Count(*) from tblProductMaster where GST='28.00'", False)
        lbl28.Text = Val(mytable.Rows(0).Item(0).ToString)
        lbl28.Text = "28% (" + lbl28.Text + ") items."
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        ' The password is compared against a fixed literal; on a mismatch no update runs and the
        ' form stays open with focus back on the box.
        If txtPassword.Text = "111222" Then
            UpdateGST12Per22Sep2025()
        Else
            MsgBox("Invalid Password")
            txtPassword.Focus()
            Exit Sub
        End If
        ' Reached only after all selected conversions have returned; the form then closes and is
        ' disposed.
        MsgBox("Success")
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared with the string "True"; when it matches, the form closes only if
        ' Answer is Yes after MsgExitWindow returns, otherwise it stays open.
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
            Exit Sub
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    ''' <summary>
    ''' Order matters. The 5 percent repricing runs first, so it touches only products already at 5
    ''' percent, not ones moved there later in this run. 12-to-0 runs before 12-to-5, so with both
    ''' ticked every 12 percent product ends at 0 and 12-to-5 finds none; likewise 28-to-5 empties
    ''' the 28 percent set before 28-to-18 runs. 18-to-5 runs before 28-to-18, so products moved to
    ''' 18 stay there.
    ''' </summary>
    Private Sub UpdateGST12Per22Sep2025()
        If chk5PerRateRevised.Checked = True Then
            GST5PerRateRevised()
        End If
        If chkStockUpdate.Checked = True Then
            ' FullSale is reset to 'N' on every stock row before UpdateStock runs. Ticking this
            ' box also limits the rate revisions below to batches whose CQty is above zero.
            getSQLResult("Update tblStockMaster set FullSale='N'", False)
            UpdateStock()
        End If
        If chkGST12to0.Checked = True Then
            GST12To0()
        End If
        If chkGST12to5.Checked = True Then
            GST12To5()
        End If
        If chkGST18to5.Checked = True Then
            GST18To5()
        End If
        If chkGST28to5.Checked = True Then
            GST28To5()
        End If
        If chkGST28to18.Checked = True Then
            GST28To18()
        End If
    End Sub
    Private Sub GST28To18()
        If chkGST28to18RateRevised.Checked = True Then
            GST28to18RateRevised()
        Else
            ' Bulk path: only the GST text changes and stock prices are left as they are.
            getSQLResult("Update tblProductMaster set GST='18.00' where GST='28.00'", False)
        End If
    End Sub
    ''' <summary>
    ''' Each 28 percent product has its batch rates raised, then is set to 18 percent. A product
    ''' with no matching batches still changes GST, and with chkStockUpdate ticked, batches with
    ''' CQty of zero or less keep their old rates.
    ''' </summary>
    Private Sub GST28to18RateRevised()
        strQuery1 = "Select ProductId from tblProductMaster where GST='28.00'"
        mytable1 = getSQLResult(strQuery1, False)
        For i = 0 To mytable1.Rows.Count - 1
            Var1 = mytable1.Rows(i).Item(0).ToString
            If chkStockUpdate.Checked = True Then
                ' The CQty filter is the only difference between these two queries.
                strQuery2 = "Select BatchId,SRateA,SRateB,SRateC from tblStockMaster where ProductId='" + Var1 + "' and CQty>0"
            Else
                strQuery2 = "Select BatchId,SRateA,SRateB,SRateC from tblStockMaster where ProductId='" + Var1 + "'"
            End If
            mytable2 = getSQLResult(strQuery2, False)
            For j = 0 To mytable2.Rows.Count - 1
                Var2 = mytable2.Rows(j).Item(0).ToString
                Var3 = mytable2.Rows(j).Item(1).ToString
                Var4 = mytable2.Rows(j).Item(2).ToString
                Var5 = mytable2.Rows(j).Item(3).ToString
                ' Val reads the stored text as a number, with empty text giving 0, and the result
                ' is formatted to two places, e.g. 100 becomes 100 + 8.48 = "108.48", and 0 stays
                ' "0.00".
                Var3 = Format(CDec(Val(Var3) + Val(Val(Var3) * 8.48 / 100)), "0.00")
                Var4 = Format(CDec(Val(Var4) + Val(Val(Var4) * 8.48 / 100)), "0.00")
                Var5 = Format(CDec(Val(Var5) + Val(Val(Var5) * 8.48 / 100)), "0.00")
                getSQLResult("Update tblStockMaster set SRateA='" + Var3 + "',SRateB='" + Var4 + "',SRateC='" + Var5 + "' where BatchId='" + Var2 + "'", False)
            Next
            ' GST is written per product after its batches rather than in one statement, so only
            ' products listed at the start of this method are moved.
            getSQLResult("Update tblProductMaster set GST='18.00' where ProductId='" + Var1 + "'", False)
        Next
    End Sub
    Private Sub GST28To5()
        If chkGST28to5RateRevised.Checked = True Then
            GST28to5RateRevised()
        Else
            getSQLResult("Update tblProductMaster set GST='5.00' where GST='28.00'", False)
        End If
    End Sub
    ''' <summary>
    ''' Same walk as the 28-to-18 revision, but rates rise by 21.91 percent, e.g. 100 becomes
    ''' "121.91", before the product moves to 5 percent.
    ''' </summary>
    Private Sub GST28to5RateRevised()
        strQuery1 = "Select ProductId from tblProductMaster where GST='28.00'"
        mytable1 = getSQLResult(strQuery1, False)
        For i = 0 To mytable1.Rows.Count - 1
            Var1 = mytable1.Rows(i).Item(0).ToString
            If chkStockUpdate.Checked = True Then
                strQuery2 = "Select BatchId,SRateA,SRateB,SRateC from tblStockMaster where ProductId='" + Var1 + "' and CQty>0"
            Else
                strQuery2 = "Select BatchId,SRateA,SRateB,SRateC from tblStockMaster where ProductId='" + Var1 + "'"
            End If
            mytable2 = getSQLResult(strQuery2, False)
            For j = 0 To mytable2.Rows.Count - 1
                Var2 = mytable2.Rows(j).Item(0).ToString
                Var3 = mytable2.Rows(j).Item(1).ToString
                Var4 = mytable2.Rows(j).Item(2).ToString
                Var5 = mytable2.Rows(j).Item(3).ToString
                Var3 = Format(CDec(Val(Var3) + Val(Val(Var3) * 21.91 / 100)), "0.00")
                Var4 = Format(CDec(Val(Var4) + Val(Val(Var4) * 21.91 / 100)), "0.00")
                Var5 = Format(CDec(Val(Var5) + Val(Val(Var5) * 21.91 / 100)), "0.00")
                getSQLResult("Update tblStockMaster set SRateA='" + Var3 + "',SRateB='" + Var4 + "',SRateC='" + Var5 + "' where BatchId='" + Var2 + "'", False)
            Next
            getSQLResult("Update tblProductMaster set GST='5.00' where ProductId='" + Var1 + "'", False)
        Next
    End Sub
    Private Sub GST18To5()
        ' Either box sends the work through the batch walk; only when neither is ticked is the GST
        ' changed in bulk without touching prices.
        If chkGST18to5RateRevised.Checked = True Or chkGST18to5MRPRevised.Checked = True Then
            GST18to5RateRevised()
        Else
            getSQLResult("Update tblProductMaster set GST='5.00' where GST='18.00'", False)
        End If
    End Sub
    Private Sub GST18to5RateRevised()
        strQuery1 = "Select ProductId from tblProductMaster where GST='18.00'"
        mytable1 = getSQLResult(strQuery1, False)
        For i = 0 To mytable1.Rows.Count - 1
            Var1 = mytable1.Rows(i).Item(0).ToString
            If chkStockUpdate.Checked = True Then
                strQuery2 = "Select BatchId,SRateA,SRateB,SRateC,MRP from tblStockMaster where ProductId='" + Var1 + "' and CQty>0"
            Else
                strQuery2 = "Select BatchId,SRateA,SRateB,SRateC,MRP from tblStockMaster where ProductId='" + Var1 + "'"
            End If
            mytable2 = getSQLResult(strQuery2, False)
            For j = 0 To mytable2.Rows.Count - 1
                Var2 = mytable2.Rows(j).Item(0).ToString
                Var3 = mytable2.Rows(j).Item(1).ToString
                Var4 = mytable2.Rows(j).Item(2).ToString
                Var5 = mytable2.Rows(j).Item(3).ToString
                Var6 = mytable2.Rows(j).Item(4).ToString
                ' Selling rates rise 12.39 percent and MRP falls 11.02 percent, e.g. a rate of 100
                ' becomes "112.39" and an MRP of 100 becomes "88.98". Both are computed for every
                ' batch, but the branch below writes only what the ticked boxes ask for.
                Var3 = Format(CDec(Val(Var3) + Val(Val(Var3) * 12.39 / 100)), "0.00")
                Var4 = Format(CDec(Val(Var4) + Val(Val(Var4) * 12.39 / 100)), "0.00")
                Var5 = Format(CDec(Val(Var5) + Val(Val(Var5) * 12.39 / 100)), "0.00")
                Var6 = Format(CDec(Val(Var6) - Val(Val(Var6) * 11.02 / 100)), "0.00")
                ' Both boxes ticked writes rates and MRP together, otherwise only the ticked one
                ' is written. GST18To5 enters here only with at least one box ticked, and the
                ' product's GST changes after its batches in every case.
                If chkGST18to5RateRevised.Checked = True And chkGST18to5MRPRevised.Checked = True Then
                    getSQLResult("Update tblStockMaster set SRateA='" + Var3 + "',SRateB='" + Var4 + "',SRateC='" + Var5 + "',MRP='" + Var6 + "' where BatchId='" + Var2 + "'", False)
                ElseIf chkGST18to5RateRevised.Checked = True Then
                    getSQLResult("Update tblStockMaster set SRateA='" + Var3 + "',SRateB='" + Var4 + "',SRateC='" + Var5 + "' where BatchId='" + Var2 + "'", False)
                ElseIf chkGST18to5MRPRevised.Checked = True Then
                    getSQLResult("Update tblStockMaster set MRP='" + Var6 + "' where BatchId='" + Var2 + "'", False)
                End If
            Next
            getSQLResult("Update tblProductMaster set GST='5.00' where ProductId='" + Var1 + "'", False)
        Next
    End Sub
    Private Sub GST12To5()
        If chkGST12to5RateRevised.Checked = True Or chkGST12to5MRPRevised.Checked = True Then
            GST12to5RateRevised()
        Else
            getSQLResult("Update tblProductMaster set GST='5.00' where GST='12.00'", False)
        End If
    End Sub
    Private Sub GST12to5RateRevised()
        strQuery1 = "Select ProductId from tblProductMaster where GST='12.00'"
        mytable1 = getSQLResult(strQuery1, False)
        For i = 0 To mytable1.Rows.Count - 1
            Var1 = mytable1.Rows(i).Item(0).ToString
            If chkStockUpdate.Checked = True Then
                strQuery2 = "Select BatchId,SRateA,SRateB,SRateC,MRP from tblStockMaster where ProductId='" + Var1 + "' and CQty>0"
            Else
                strQuery2 = "Select BatchId,SRateA,SRateB,SRateC,MRP from tblStockMaster where ProductId='" + Var1 + "'"
            End If
            mytable2 = getSQLResult(strQuery2, False)
            For j = 0 To mytable2.Rows.Count - 1
                Var2 = mytable2.Rows(j).Item(0).ToString
                Var3 = mytable2.Rows(j).Item(1).ToString
                Var4 = mytable2.Rows(j).Item(2).ToString
                Var5 = mytable2.Rows(j).Item(3).ToString
                Var6 = mytable2.Rows(j).Item(4).ToString
                ' Rates rise 6.67 percent and MRP falls 6.25 percent: a rate of 100 gives "106.67"
                ' and an MRP of 100 gives "93.75".
                Var3 = Format(CDec(Val(Var3) + Val(Val(Var3) * 6.67 / 100)), "0.00")
                Var4 = Format(CDec(Val(Var4) + Val(Val(Var4) * 6.67 / 100)), "0.00")
                Var5 = Format(CDec(Val(Var5) + Val(Val(Var5) * 6.67 / 100)), "0.00")
                Var6 = Format(CDec(Val(Var6) - Val(Val(Var6) * 6.25 / 100)), "0.00")
                ' Same three-way choice as the 18-to-5 path, driven by the 12-to-5 rate and MRP
                ' boxes.
                If chkGST12to5RateRevised.Checked = True And chkGST12to5MRPRevised.Checked = True Then
                    getSQLResult("Update tblStockMaster set SRateA='" + Var3 + "',SRateB='" + Var4 + "',SRateC='" + Var5 + "',MRP='" + Var6 + "' where BatchId='" + Var2 + "'", False)
                ElseIf chkGST12to5RateRevised.Checked = True Then
                    getSQLResult("Update tblStockMaster set SRateA='" + Var3 + "',SRateB='" + Var4 + "',SRateC='" + Var5 + "' where BatchId='" + Var2 + "'", False)
                ElseIf chkGST12to5MRPRevised.Checked = True Then
                    getSQLResult("Update tblStockMaster set MRP='" + Var6 + "' where BatchId='" + Var2 + "'", False)
                End If
            Next
            getSQLResult("Update tblProductMaster set GST='5.00' where ProductId='" + Var1 + "'", False)
        Next
    End Sub
    Private Sub GST12To0()
        If chkGST12to0RateRevised.Checked = True Then
            GST12to0RateRevised()
        Else
            getSQLResult("Update tblProductMaster set GST='0.00' where GST='12.00'", False)
        End If
    End Sub
    ''' <summary>
    ''' Each 12 percent product has its batch selling rates raised, then moves to 0 percent; MRP is
    ''' neither read nor changed here.
    ''' </summary>
    Private Sub GST12to0RateRevised()
        strQuery1 = "Select ProductId from tblProductMaster where GST='12.00'"
        mytable1 = getSQLResult(strQuery1, False)
        For i = 0 To mytable1.Rows.Count - 1
            Var1 = mytable1.Rows(i).Item(0).ToString
            If chkStockUpdate.Checked = True Then
                strQuery2 = "Select BatchId,SRateA,SRateB,SRateC from tblStockMaster where ProductId='" + Var1 + "' and CQty>0"
            Else
                strQuery2 = "Select BatchId,SRateA,SRateB,SRateC from tblStockMaster where ProductId='" + Var1 + "'"
            End If
            mytable2 = getSQLResult(strQuery2, False)
            For j = 0 To mytable2.Rows.Count - 1
                Var2 = mytable2.Rows(j).Item(0).ToString
                Var3 = mytable2.Rows(j).Item(1).ToString
                Var4 = mytable2.Rows(j).Item(2).ToString
                Var5 = mytable2.Rows(j).Item(3).ToString
                ' Rates rise by a full 12 percent, e.g. 250 becomes "280.00".
                Var3 = Format(CDec(Val(Var3) + Val(Val(Var3) * 12 / 100)), "0.00")
                Var4 = Format(CDec(Val(Var4) + Val(Val(Var4) * 12 / 100)), "0.00")
                Var5 = Format(CDec(Val(Var5) + Val(Val(Var5) * 12 / 100)), "0.00")
                getSQLResult("Update tblStockMaster set SRateA='" + Var3 + "',SRateB='" + Var4 + "',SRateC='" + Var5 + "' where BatchId='" + Var2 + "'", False)
            Next
            getSQLResult("Update tblProductMaster set GST='0.00' where ProductId='" + Var1 + "'", False)
        Next
    End Sub
    ''' <summary>
    ''' Unlike the conversions, this ignores chkStockUpdate, so every batch of each 5 percent
    ''' product is included whatever its quantity, and tblProductMaster is left unmodified.
    ''' </summary>
    Private Sub GST5PerRateRevised()
        strQuery1 = "Select ProductId from tblProductMaster where GST='5.00'"
        mytable1 = getSQLResult(strQuery1, False)
        For i = 0 To mytable1.Rows.Count - 1
            Var1 = mytable1.Rows(i).Item(0).ToString
            ' MRP is selected second here, so it lands in column 1 and is read into Var3, unlike
            ' the other methods where Var3 holds SRateA.
            strQuery2 = "Select BatchId,MRP,SRateA,SRateB,SRateC from tblStockMaster where ProductId='" + Var1 + "'"
            mytable2 = getSQLResult(strQuery2, False)
            For j = 0 To mytable2.Rows.Count - 1
                Var2 = mytable2.Rows(j).Item(0).ToString
                Var3 = mytable2.Rows(j).Item(1).ToString
                Var4 = mytable2.Rows(j).Item(2).ToString
                Var5 = mytable2.Rows(j).Item(3).ToString
                Var6 = mytable2.Rows(j).Item(4).ToString
                Var7 = Val(Var4) + Val(Val(Var4) * 5 / 100)
                ' SRateA, SRateB and SRateC are all overwritten with the batch's MRP formatted to
                ' two places, e.g. an MRP of 49.5 gives "49.50" for all three.
                Var4 = Format(CDec(Val(Var3)), "0.00")
                getSQLResult("Update tblStockMaster set SRateA='" + Var4 + "',SRateB='" + Var4 + "',SRateC='" + Var4 + "' where BatchId='" + Var2 + "'", False)
            Next
        Next
    End Sub

End Class
