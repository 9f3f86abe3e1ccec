' Prints bar code labels by filling tblReports with one row per label and printing those rows
' through one of ten report layouts. Load fills the product list and empties tblReports. Add and
' Generate All call GenerateBarCodeAll, which builds a filter from the product and batch boxes,
' reads matching stock rows and inserts one row per label, each carrying its PNG image from the
' bar code folder. Print loads the company and report rows into one DataSet and binds it to the
' layout picked by PrintNo. Labels pile up over several Add clicks until Delete All, Exit, Load or
' Generate All empties the table.
Imports System.Data.OleDb
Imports System.IO
Imports System.Text
Public Class frmPrintBarCode

    Private Sub frmBarCode_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        
    End Sub

    Private Sub PrintBarCode_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' When SecurityAlert is the text "True", products with Status Hide are also left out of
        ' the list; products whose DeleteMode is not N are left out either way.
        If SecurityAlert = "True" Then
            FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where DeleteMode='" & "N" & "' and Status<>'" & "Hide" & "' " & " order by  ProductName ", "ProductName", "")
        Else
            FillCombo(cboProductName, conSoft, "select ProductName from tblProductMaster where DeleteMode='" & "N" & "'" & " order by  ProductName ", "ProductName", "")
        End If
        Where = ""
        ' GenerateBarCodeAll looks for each label image in this folder as the batch id, minus its
        ' first three characters, plus ".png".
        BarCodePath = Application.StartupPath & "\Files\BarCode\"
        ' Emptying tblReports here stops rows left from an earlier session from being printed with
        ' this one.
        getSQLResultReports("Delete from tblReports", False)
    End Sub
    Private Sub Print()
        Try
            Dim Myreport1 As New CryBarCode001
            Dim Myreport2 As New CryBarCode002
            Dim Myreport3 As New CryBarCode003
            Dim Myreport4 As New CryBarCode004
            Dim Myreport5 As New CryBarCode005
            Dim Myreport6 As New CryBarCode006
            Dim Myreport7 As New CryBarCode007
            Dim Myreport8 As New CryBarCode008
            Dim Myreport9 As New CryBarCode009
            Dim Myreport10 As New CryBarCode010
            Dim Obj As New frmReport
            ' The comma join pairs every report row with every company row, so with one company
            ' row each label carries the company fields, while two company rows would print each
            ' label twice.
            strQuery1 = "select * from tblCompany,tblReports"
            strQuery2 = "select * from tblCompany"
            Dim COM As New DataSet
            Dim DACom As New OleDbDataAdapter(strQuery1, conSoftReports)
            DACom.Fill(COM, "QryReports")
            DACom.Dispose()
            Dim DACom2 As New OleDbDataAdapter(strQuery2, conSoftReports)
            DACom2.Fill(COM, "QryCompany")
            DACom2.Dispose()
            COM.Dispose()
            ' PrintNo is matched as exact text, so "3" picks layout 3 but "03", "1", an empty
            ' string or any unknown number all fall through to layout 1.
            If PrintNo = "10" Then
                Myreport10.Database.Tables(0).SetDataSource(COM)
                Obj.CRV1.ReportSource = Myreport10
            ElseIf PrintNo = "9" Then
                Myreport9.Database.Tables(0).SetDataSource(COM)
                Obj.CRV1.ReportSource = Myreport9
            ElseIf PrintNo = "8" Then
                Myreport8.Database.Tables(0).SetDataSource(COM)
                Obj.CRV1.ReportSource = Myreport8
            ElseIf PrintNo = "7" Then
                Myreport7.Database.Tables(0).SetDataSource(COM)
                Obj.CRV1.ReportSource = Myreport7
            ElseIf PrintNo = "6" Then
                Myreport6.Database.Tables(0).SetDataSource(COM)
                Obj.CRV1.ReportSource = Myreport6
            ElseIf PrintNo = "5" Then
                Myreport5.Database.Tables(0).SetDataSource(COM)
                Obj.CRV1.ReportSource = Myreport5
            ElseIf PrintNo = "4" Then
                Myreport4.Database.Tables(0).SetDataSource(COM)
                Obj.CRV1.ReportSource = Myreport4
            ElseIf PrintNo = "3" Then
                Myreport3.Database.Tables(0).SetDataSource(COM)
                Obj.CRV1.ReportSource = Myreport3
            ElseIf PrintNo = "2" Then
                Myreport2.Database.Tables(0).SetDataSource(COM)
                Obj.CRV1.ReportSource = Myreport2
            Else
                Myreport1.Database.Tables(0).SetDataSource(COM)
                Obj.CRV1.ReportSource = Myreport1
            End If
          
            ' The viewer is refreshed and shown, then the report goes straight to the printer; any
            ' failure on the way is shown as a message box.
            Obj.CRV1.RefreshReport()
            Obj.Show()
            Obj.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Pages = "Bar Code"
        DF = ""
        LoadPrintingSetting()
        ' With only one format set up it is used without asking; with two or three the user picks
        ' one.
        If PrintNo2 = "" Then
            PrintNo = PrintNo1
        Else
            Var1 = PrintNo1 & ", " & PrintNo2
            If PrintNo3 <> "" Then
                Var1 = Var1 & ", " & PrintNo3
            End If
            ' The prompt lists the choices, e.g. "2, 5, 7"; an empty answer, which Cancel also
            ' gives, falls back to PrintNo1.
            Var2 = InputBox("Please enter Print Format No " & Var1, "", "")
            If Var2 = "" Then
                PrintNo = PrintNo1
            Else
                PrintNo = Var2
            End If
        End If
        PrintNo = UCase(PrintNo)
        ' Print only prints rows already in tblReports; no labels are generated on this path.
        Print()
    End Sub

    Private Sub cmdDeleteAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDeleteAll.Click
        getSQLResultReports("Delete from tblReports", False)
        MsgBox("Delete successfully.")
    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' The table is emptied before the exit prompt, so queued labels are gone even if the user
        ' chooses to stay.
        getSQLResultReports("Delete from tblReports", False)
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Close()
                Dispose()
            End If
        Else
            Close()
            Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Inserts label rows into tblReports for every stock row matching the product and batch boxes,
    ''' repeating each row by the label quantity.
    ''' </summary>
    Private Sub GenerateBarCodeAll()
        Dim Data() As Byte
        Dim Data1 As ASCIIEncoding
        Dim FInfo As FileInfo
        Dim FStream As FileStream
        Dim str As String
        ' With no product chosen the filter is the batch alone, or nothing, in which case every
        ' stock row is used; Var5 is cleared so no mark is left over from an earlier product.
        If cboProductName.Text = "" Then
            Where = ""
            Var5 = ""
            If cboBatchNo1.Text <> "" Then
                Where = " where BatchNo1='" & Replace(cboBatchNo1.Text, "'", "''") & "'"
            End If
        
        Else

            ' The product code becomes the default mark unless txtMark is filled; a name with no
            ' match stops before any insert.
            mytable = getSQLResult("Select ProductId,ProductCode from tblProductMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "'", False)
            If mytable.Rows.Count > 0 Then
                Where = " where ProductId='" & mytable.Rows(0).Item(0).ToString & "'"
                Var5 = mytable.Rows(0).Item(1).ToString
            Else
                MsgBox("Invalid Product")
                Exit Sub
            End If
            If cboBatchNo1.Text <> "" Then
                Where = Where & " and BatchNo1='" & Replace(cboBatchNo1.Text, "'", "''") & "'"
            End If
        End If

        ' Ordering by product name and then rate keeps labels for the same product and price
        ' together.
        strQuery = "Select BatchId,ProductName,SRateA,CQty,BatchNo1,MRP,BatchNo2 from tblStockMaster " & Where & " order by ProductName,SRateA"
        mytable = getSQLResult(strQuery, False)
        For k = 0 To mytable.Rows.Count - 1
            BatchId = mytable.Rows(k).Item(0).ToString
            Var2 = mytable.Rows(k).Item(1).ToString
            ' The rate box belongs to one product and item number; rows of any other choice carry
            ' their own Sales Rate A, formatted as the item number's lookup formats it.
            If cboProductName.Text = "" Or cboBatchNo1.Text = "" Then
                Var3 = Format(CDec(Val(mytable.Rows(k).Item(2).ToString)), "0.00")
            Else
                Var3 = txtRate.Text
            End If
            Var6 = mytable.Rows(k).Item(4).ToString
            ' An empty or non-numeric MRP is printed as 0.00.
            Var7 = Format(CDec(Val(mytable.Rows(k).Item(5).ToString)), "0.00")
            Var8 = mytable.Rows(k).Item(6).ToString
            ' An empty quantity box means one label per unit in CQty: a row with CQty 3 gives 3
            ' labels, while typing 2 gives 2 labels for each matching row.
            If txtQty.Text = "" Then
                Var4 = Val(mytable.Rows(k).Item(3).ToString)
            Else
                Var4 = txtQty.Text
            End If
            If txtMark.Text <> "" Then
                Var5 = txtMark.Text
            End If
            ' Rows whose quantity is zero, negative or non-numeric produce no labels.
            If Val(Var4) > "0" Then
                j = Val(Var4)
                ' Mid drops the first three characters of BatchId, so "ABC0042" looks for
                ' "0042.png".
                Var1 = Mid(BatchId, 4, BatchId.Length)
                FinalInsert = BarCodePath & Var1 & ".png"
                ' A missing image file shows one message for that stock row and gives it no
                ' labels; the loop then goes on to the next row.
                If System.IO.File.Exists(FinalInsert) = True Then
                    For i = 0 To j - 1
                        ' Text values have their apostrophes doubled to fit the quoted SQL, while
                        ' the image goes in through the @Logo parameter as raw bytes.
                        strQuery = "Insert into tblReports (P1,T1,C1,T3,T4,T5,T6,T7,C2,T8) " & _
         "Values(@Logo," & _
         "'" & Replace(CompanyPrefix, "'", "''") & "','" & Replace(Var3, "'", "''") & "','" & Replace(Var2, "'", "''") & "','" & Replace(BatchId, "'", "''") & "','" & _
         Replace(CompanyAddress, "'", "''") & "','" & Replace(Var5, "'", "''") & "','" & Replace(Var6, "'", "''") & "','" & Var7 & "','" & Replace(Var8, "'", "''") & "')"

                        dbSqlCommand = New OleDbCommand
                        dbSqlCommand.CommandText = strQuery
                        ' conSoftReports is not opened here, so it must already be open or
                        ' ExecuteNonQuery throws.
                        dbSqlCommand.Connection = conSoftReports
                        dbSqlCommand.Parameters.Add(New OleDbParameter("@Logo", OleDbType.VarBinary, Integer.MaxValue, "Logo"))
                        FInfo = New FileInfo(FinalInsert)
                        ' The image is read again for every label, so a quantity of 5 reads the
                        ' file 5 times.
                        FStream = New FileStream(FinalInsert, FileMode.Open)
                        ReDim Data(CInt(FInfo.Length - 1))
                        FStream.Read(Data, 0, CInt(FInfo.Length))
                        FStream.Close()
                        Data1 = New ASCIIEncoding
                        str = Data1.GetString(Data)
                        dbSqlCommand.Parameters("@Logo").Value = Data
                        dbSqlCommand.ExecuteNonQuery()
                    Next
                Else
                    MsgBox("BarCode file not available")
                End If
            End If
        Next
    End Sub

    ''' <summary>
    ''' Generate All empties the table first, so labels queued by Add are replaced, not added to;
    ''' stock is updated before the rows are read.
    ''' </summary>
    Private Sub cmdGenerateAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGenerateAll.Click
        getSQLResultReports("Delete from tblReports", False)
        UpdateStock()
        GenerateBarCodeAll()
        Print()
    End Sub

    Private Sub cboProductName_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboProductName.GotFocus
        cboProductName.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Unlike Generate All, Add keeps earlier rows, so several Adds build one batch that cmdPrint
    ''' sends out together.
    ''' </summary>
    Private Sub cmdAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdd.Click
        Dim Result As DialogResult
        txtMark.Text = UCase(txtMark.Text)
        If txtQty.Text = "" Then
            MsgBox("Please enter qty")
            txtQty.Focus()
            Exit Sub
        Else
            If cboProductName.Text = "" Then
                MsgBox("Please Select Product Name.")
                cboProductName.Focus()
                Exit Sub
            Else
                If cboBatchNo1.Text = "" Then
                    ' Yes returns to the batch box; No goes on with no batch, so each matching row
                    ' prints its own Sales Rate A.
                    Result = MessageBox.Show("Please enter Rate", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                    If Result = DialogResult.Yes Then
                        cboBatchNo1.Focus()
                        Exit Sub
                    End If
                End If
                GenerateBarCodeAll()

                ' The product stays selected so more batches of the same product can be added
                ' straight away.
                txtQty.Text = ""
                txtMark.Text = ""
                cboBatchNo1.Text = ""
                cboProductName.Focus()
            End If
        End If
    End Sub
    Dim nonNumberEntered As Boolean = False
    Private Sub txtQty_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtQty.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        ' Enter with a quantity runs Add directly; with none it only moves focus to the Add
        ' button.
        If e.KeyCode = Keys.Enter Then
            If txtQty.Text <> "" Then
                cmdAdd_Click(Me, e)
            Else
                cmdAdd.Focus()
            End If
        ElseIf e.KeyCode = Keys.Up Then
            txtMark.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter moves forward through product, batch, rate, mark and quantity, and Left or Up moves
    ''' back one box.
    ''' </summary>
    Private Sub cboProductName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboProductName.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboBatchNo1.Focus()
        End If
    End Sub

    Private Sub cboRate_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBatchNo1.GotFocus
        ' The batch list is rebuilt on every focus so it always follows the product chosen at that
        ' moment.
        FillCombo(cboBatchNo1, conSoft, "select BatchNo1 from tblStockMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' " & " order by  BatchNo1 ", "BatchNo1", "")
        cboBatchNo1.DroppedDown = True
    End Sub

    Private Sub cboRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboBatchNo1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRate.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboProductName.Focus()
        End If
    End Sub

    Private Sub cboBatchNo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboBatchNo1.SelectedIndexChanged
        ' When several stock rows share the product and batch, the first row's rate is shown; with
        ' none it shows 0.00.
        mytable = getSQLResult("Select SRateA from tblStockMaster where ProductName='" & Replace(cboProductName.Text, "'", "''") & "' and BatchNo1='" & Replace(cboBatchNo1.Text, "'", "''") & "' " & " ", False)
        If mytable.Rows.Count > 0 Then
            txtRate.Text = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
        Else
            txtRate.Text = "0.00"
        End If
    End Sub

    Private Sub txtMark_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMark.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtQty.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtRate.Focus()
        End If
    End Sub

    Private Sub txtRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMark.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboBatchNo1.Focus()
        End If
    End Sub

    Private Sub txtMark_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtMark.LostFocus
        ' Upper-casing on leaving the box means Generate All, which does not upper-case the mark
        ' itself, stores the same text as Add.
        txtMark.Text = UCase(txtMark.Text)
    End Sub
End Class
