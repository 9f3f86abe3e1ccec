''' <summary>
''' Records paddy purchases: bag counts per category, weights and a rate become an amount,
''' deductions and a net payable, which are saved to tblPurchasePaddy. For CREDIT purchases a
''' matching dues row is kept in tblDuesMaster. Load fills the lookup combos and opens on the
''' highest invoice number of the series chosen in cboDF. New or Update unlocks the fields and sets
''' flagInsert or flagUpdate, Enter-key handlers walk focus from box to box and trigger the totals,
''' and Save validates, resolves the account and then calls Submit before SaveDues, because an
''' insert only gets its final invoice number inside Submit. Navigation, search and the grid all
''' show a record through loadindividual, and most methods share and overwrite the same working
''' variables mytable, Var1–Var4, strQuery and AccountNo.
''' </summary>
Public Class frmPurchasePaddy
    ''' <summary>
    ''' Set by New and cleared by Submit. While it is true, Submit generates a fresh number and
    ''' inserts instead of updating.
    ''' </summary>
    Dim flagInsert As Boolean = False
    ''' <summary>
    ''' Set by Update. Submit updates only when flagInsert is false and this is true; with neither
    ''' flag set, Submit writes nothing but still relocks the form.
    ''' </summary>
    Dim flagUpdate As Boolean = False
    Dim Name1 As String
    ''' <summary>
    ''' Set in txtLamba's KeyDown and read in its KeyPress, which fires afterwards. Only KeyDown can
    ''' see the key code, and only KeyPress can swallow the typed character.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False
    ''' <summary>
    ''' Total fills these per-category deduction amounts as strings, and they are summed back
    ''' through Val into txtDeduction.
    ''' </summary>
    Dim DagiLumbaDeduction, MotaDeduction, DagiMotaDeduction, MansuriDeduction, DagiMansuriDeduction, MoistureDeduction, DustDeduction, KhakriDeduction As String
    Private Sub frmPurchasePaddy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Only non-deleted accounts of the Sundry Creditors group are listed; when SecurityAlert
        ' is "True", accounts with Status 'Hide' are left out as well.
        If SecurityAlert = "True" Then
            FillCombo(cboAccountName, conSoft, "select AccountName from tblAccountMaster where Groupp='Sundry Creditors' and DeleteMode='N' and Status<>'Hide'  order by  AccountName ", "AccountName", "")
        Else
            FillCombo(cboAccountName, conSoft, "select AccountName from tblAccountMaster where Groupp='Sundry Creditors' and  DeleteMode='N' order by  AccountName ", "AccountName", "")
        End If
        ' Purchase series with Status 'Close' or 'No' are always excluded, and 'Hide' is also
        ' excluded when SecurityAlert is "Yes".
        If SecurityAlert = "Yes" Then
            FillCombo(cboDF, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' and Status<>'Hide' and Status<>'No' order by Name ", "Name", "")
        Else
            FillCombo(cboDF, conSoft, "Select Name from tblGroupMaster where Groupp='Purchase' and Status<>'Close' and  Status<>'No' order by Name ", "Name", "")
        End If
        FillCombo(cboGroup, conSoft, "select Name from tblGeneralMaster where Groupp='Group' and DeleteMode='N'  order by  Name ", "Name", "")

        ' MaxCode puts the highest InvNo of the selected series into txtInvNo, or "" for an empty
        ' series, which skips the load below.
        MaxCode()
        If txtInvNo.Text <> "" Then
            ' Opens the form on the most recent record of the series.
            loadindividual("select * from tblPurchasePaddy where InvNo='" & txtInvNo.Text & "' and DF='" & cboDF.Text & "'")
        End If
        lblMsg.Text = ""
        lblCQty.Text = ""
        cboDF.Focus()
    End Sub
    ''' <summary>
    ''' True locks the entry boxes after a save or cancel; false unlocks them for New or Update.
    ''' txtAmount, txtTotalBag, txtNetPayable and txtInvNo are not in this list and keep their
    ''' state.
    ''' </summary>
    Private Sub OnlyRead(ByVal status As Boolean)
        txtLamba.ReadOnly = status
        txtDagiLamba.ReadOnly = status
        txtMota.ReadOnly = status
        txtDagiMota.ReadOnly = status
        txtMansuri.ReadOnly = status
        txtDagiMansuri.ReadOnly = status
        txtKatarni.ReadOnly = status
        txtMoisture.ReadOnly = status
        txtKhakhari.ReadOnly = status
        txtDust.ReadOnly = status
        txtOthers.ReadOnly = status
        txtRemarks.ReadOnly = status
        txtVehicleNo.ReadOnly = status
        txtGrossWeight.ReadOnly = status
        txtTyreWeight.ReadOnly = status
        txtNetWeight.ReadOnly = status
        txtRate.ReadOnly = status
        txtDeduction.ReadOnly = status

    End Sub
    ''' <summary>
    ''' The account, mode and group combos are enabled or disabled together, alongside OnlyRead.
    ''' </summary>
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        cboAccountName.Enabled = status
        cboMode.Enabled = status
        cboGroup.Enabled = status

    End Sub
    ''' <summary>
    ''' Keeps one dues row per purchase, keyed by InvNo, FYear and DF 'Purchase'. In CREDIT mode the
    ''' row is inserted or updated; in any other mode it is deleted, so changing a saved invoice
    ''' away from CREDIT removes its dues.
    ''' </summary>
    Private Sub SaveDues()
        Dim i As Integer
        Dim CrProduct As String
        Try
            If cboMode.Text = "CREDIT" Then
                ' Credit days run from the bill date to dtpFYear2 on the main form. For example, 1
                ' Jan to 31 Mar in a non-leap year gives 89; a bill dated after that end date
                ' gives a negative count.
                i = DateDiff(DateInterval.Day, DtpDate.Value, MDIForm2.dtpFYear2.Value)
                ' Net payable times credit days, stored as text: for example, 5000.00 × 89 =
                ' 445000.
                CrProduct = Val(txtNetPayable.Text) * Val(i)
                ' The remarks text for the update path; the insert below builds the same string
                ' inline.
                Var1 = "Inv No." & txtInvNo.Text & " " & txtRemarks.Text
                ' The count decides between updating the existing dues row and inserting a new
                ' one.
                If isidexist("select count(InvNo) from tblDuesMaster where InvNo = '" & txtInvNo.Text & "'  and FYear='" & FYear & "' and DF='Purchase' ") = True Then
                    strQuery = "update tblDuesMaster set UIdUpdate='" & UserId & "',Dated='" & DtpDate.Text & "',DueDate='" & DtpDate.Text & "',AccountNo='" & AccountNo & "',AccountName='" & cboAccountName.Text & "',A1='',A2='',A3='',Credit='" & txtNetPayable.Text & "',Remarks='" & Var1 & "',CrDays='" & i & "',CrProduct='" & CrProduct & "' where InvNo='" & txtInvNo.Text & "'  and FYear='" & FYear & "' and DF='Purchase' "
                    getSQLResult(strQuery, False)
                Else
                    ' A new DuesId is the highest DuesId across the whole table plus one, not
                    ' limited to the current year.
                    mytable = getSQLResult("Select max(DuesId) from tblDuesMaster ", False)
                    Var1 = mytable.Rows(0).Item(0).ToString
                    If Var1 = "" Then
                        Var1 = "D0000001"
                    Else
                        ' Mid from position 2 drops the leading letter. For example, "D0000041"
                        ' gives "0000041", adding 1 gives 42, and formatting yields "D0000042".
                        Var2 = Mid(Var1, 2, Var1.Length)
                        Var2 = Var2 + 1
                        Var1 = Format(CInt(Var2), "0000000")
                        Var1 = "D" & Var1
                    End If
                    strQuery = "insert into tblDuesMaster(UIdNew,FYear,DF,DuesId,InvNo, Dated,DueDate,AccountNo,AccountName,A1,A2,A3,Credit,OpDate,Remarks,CrDays,CrProduct) values('" & UserId & "','" & FYear & "','Purchase','" & Var1 & "','" & txtInvNo.Text & "', '" & DtpDate.Text & "','" & DtpDate.Text & "','" & AccountNo & "','" & cboAccountName.Text & "','','','','" & txtNetPayable.Text & "','" & DtpDate.Text & "','" & "Inv No." & txtInvNo.Text & " " & txtRemarks.Text & "','" & i & "','" & CrProduct & "')"
                    getSQLResult(strQuery, False)
                End If
            Else
                ' Not a credit purchase, so any dues row for this invoice and year is removed.
                getSQLResult("delete from tblDuesMaster where DF='Purchase'  and InvNo='" & txtInvNo.Text & "'  and FYear='" & FYear & "'", False)
            End If

        Catch ex As Exception
            ' Submit has already run, so an error here leaves the purchase row written without its
            ' dues change.
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' The next number in the series is the series' highest InvNo plus one, keeping its first
    ''' letter and five zero-padded digits.
    ''' </summary>
    Private Sub AutoCode()
        mytable = getSQLResult("Select max(InvNo) from tblPurchasePaddy where DF='" & cboDF.Text & "'", False)
        Var1 = mytable.Rows(0).Item(0).ToString
        If Var1 = "" Then
            ' An empty series starts from a fixed first number chosen by the exact cboDF text:
            ' "Challan." gives H00001, "Invoice" gives I00001 and "Challan" gives C00001. Any
            ' other text leaves txtInvNo as it was.
            If cboDF.Text = "Challan." Then txtInvNo.Text = "H00001" Else If cboDF.Text = "Invoice" Then txtInvNo.Text = "I00001" Else If cboDF.Text = "Challan" Then txtInvNo.Text = "C00001"
        Else
            ' For example, "I00041" splits into "I" and "00041" and becomes "I00042". The string
            ' MAX finds the last number because numbers in one series share a prefix and are
            ' zero-padded to the same width.
            Var2 = Mid(Var1, 2, Var1.Length)
            Var3 = Mid(Var1, 1, 1)
            txtInvNo.Text = Var3 & Format(CInt(Val(Var2) + 1), "00000")
        End If
    End Sub
    ''' <summary>
    ''' Only shows the current highest number of the series, or "" when there is none; it never
    ''' creates a new number, unlike AutoCode.
    ''' </summary>
    Private Function MaxCode() As String
        mytable = getSQLResult("Select max(InvNo) from tblPurchasePaddy where DF='" & cboDF.Text & "'", False)
        txtInvNo.Text = mytable.Rows(0).Item(0).ToString
    End Function
    ''' <summary>
    ''' Recomputes the bag total, net weight, amount, per-category deductions and net payable from
    ''' the boxes and the shared per-bag rate variables. The moisture deduction added by txtRate's
    ''' KeyDown is not part of this.
    ''' </summary>
    Private Sub Total()
        ' Sums the Lamba, DagiLamba, Mota, DagiMota, Mansuri, Khakhari and Dust counts, for
        ' example 10+5+0+0+20+0+0 = 35. DagiMansuri and Katarni are not counted here.
        txtTotalBag.Text = Val(txtLamba.Text) + Val(txtDagiLamba.Text) + Val(txtMota.Text) + Val(txtDagiMota.Text) + Val(txtMansuri.Text) + Val(txtKhakhari.Text) + Val(txtDust.Text)
        ' Net weight is gross minus tare: 12500 − 4200 = 8300.
        txtNetWeight.Text = Val(txtGrossWeight.Text) - Val(txtTyreWeight.Text)
        ' Each deduction is the bag count times that category's rate: for example, 5 DagiLamba
        ' bags at a rate of 2 gives 10.
        DagiLumbaDeduction = Val(txtDagiLamba.Text) * Val(DagiLambaRate)
        MotaDeduction = Val(txtMota.Text) * Val(MotaRate)
        DagiMotaDeduction = Val(txtDagiMota.Text) * Val(DagiMotaRate)
        MansuriDeduction = Val(txtMansuri.Text) * Val(MansuriRate)
        DagiMansuriDeduction = Val(txtDagiMansuri.Text) * Val(DagiMansuriRate)
        ' Both branches set the amount to rate × net weight, for example 21.5 × 8300 = 178450.00,
        ' so moisture does not change the amount here.
        If Val(txtMoisture.Text) > Val(MoisturePercent) Then
            Var1 = Val(txtMoisture.Text) - Val(MoisturePercent)
            Var1 = Val(txtNetWeight.Text) * Val(Var1) / 100
            Var2 = Val(txtNetWeight.Text) - Val(Var1)
            txtAmount.Text = Format(CDec(Val(txtRate.Text) * Val(txtNetWeight.Text)), "0.00")
        Else
            txtAmount.Text = Format(CDec(Val(txtRate.Text) * Val(txtNetWeight.Text)), "0.00")
        End If
        DustDeduction = Val(txtDust.Text) * Val(DustRate)
        KhakriDeduction = Val(txtKhakhari.Text) * Val(KhakriRate)
        ' Total rebuilds the deduction from scratch each time rather than adding to the previous
        ' value.
        txtDeduction.Text = Val(DagiLumbaDeduction) + Val(MotaDeduction) + Val(DagiMotaDeduction) + Val(MansuriDeduction) + Val(DagiMansuriDeduction) + Val(MoistureDeduction) + Val(DustDeduction) + Val(KhakriDeduction)
        ' Net payable is amount minus deduction, to two decimals.
        txtNetPayable.Text = Format(CDec(Val(txtAmount.Text) - Val(txtDeduction.Text)), "0.00")
    End Sub
    ''' <summary>
    ''' Writes the form to tblPurchasePaddy according to the flags, then returns the form to its
    ''' locked browsing state. An insert gets Status 'Unpaid'; an update leaves Status alone.
    ''' </summary>
    Private Sub Submit()

        Try
            If flagInsert = True Then
                ' The number is taken again at save time from the current maximum, so it follows
                ' the latest saved record even if the one previewed at New has since been used.
                AutoCode()

                ' Numeric values are stored exactly as the box text holds them.
                strQuery = "insert into tblPurchasePaddy(DF,InvNo,Dated,AccountNo,AccountName,Address,Groupp,Mode,VehicleNo,GrossWeight,TyreWeight,PaddyWeight,TotalBag,Lamba,DagiLamba,Mota,DagiMota,Mansuri,DagiMansuri,Katarni,Moisture,Khakhari,Dust,Others,Remarks,Rate,Amount,Deduction,NetPayable,Status) values('" & cboDF.Text & "','" & txtInvNo.Text & "','" & DtpDate.Text & "','" & AccountNo & "','" & cboAccountName.Text & "','" & txtAddress.Text & "','" & cboGroup.Text & "','" & cboMode.Text & "','" & txtVehicleNo.Text & "','" & txtGrossWeight.Text & "','" & txtTyreWeight.Text & "','" & txtNetWeight.Text & "','" & txtTotalBag.Text & "','" & txtLamba.Text & "','" & txtDagiLamba.Text & "','" & txtMota.Text & "','" & txtDagiMota.Text & "','" & txtMansuri.Text & "','" & txtDagiMansuri.Text & "','" & txtKatarni.Text & "','" & txtMoisture.Text & "','" & txtKhakhari.Text & "','" & txtDust.Text & "','" & txtOthers.Text & "','" & txtRemarks.Text & "','" & txtRate.Text & "','" & txtAmount.Text & "' ,'" & txtDeduction.Text & "' ,'" & txtNetPayable.Text & "','Unpaid')"
                getSQLResult(strQuery, False)
            Else
                If flagUpdate Then

                    ' The row is matched on InvNo alone; the series letter at the front of each
                    ' number is what separates the series.
                    strQuery = "update tblPurchasePaddy set DF='" & cboDF.Text & "',Dated='" & DtpDate.Text & "',AccountNo='" & AccountNo & "',AccountName='" & cboAccountName.Text & "',Address='" & txtAddress.Text & "',Groupp='" & cboGroup.Text & "',Mode='" & cboMode.Text & "',VehicleNo='" & txtVehicleNo.Text & "',GrossWeight='" & txtGrossWeight.Text & "',TyreWeight='" & txtTyreWeight.Text & "',PaddyWeight='" & txtNetWeight.Text & "',TotalBag='" & txtTotalBag.Text & "',Lamba='" & txtLamba.Text & "',DagiLamba='" & txtDagiLamba.Text & "',Mota='" & txtMota.Text & "',DagiMota='" & txtDagiMota.Text & "',Mansuri='" & txtMansuri.Text & "',DagiMansuri='" & txtDagiMansuri.Text & "',Katarni='" & txtKatarni.Text & "',Moisture='" & txtMoisture.Text & "',Khakhari='" & txtKhakhari.Text & "',Dust='" & txtDust.Text & "',Others='" & txtOthers.Text & "',Remarks='" & txtRemarks.Text & "',Rate='" & txtRate.Text & "',Amount='" & txtAmount.Text & "',Deduction='" & txtDeduction.Text & "',NetPayable='" & txtNetPayable.Text & "'  where InvNo='" & txtInvNo.Text & "' "
                    getSQLResult(strQuery, False)
                End If
            End If

            ' After either branch the buttons return to browsing. cmdGrid, which New disabled, is
            ' re-enabled only through cmdOut_Click.
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdExit.Enabled = True
            cmdSave.Enabled = False
            cmdClose.Visible = False

            If flagInsert Then
                lblMsg.Text = "Save Successfully."
                cmdNew.Focus()
            ElseIf flagUpdate Then
                lblMsg.Text = "Update Successfully."
                cmdUpdate.Focus()
            End If
            ' Clearing both flags means a later Save without New or Update writes no purchase row.
            ' SaveDues runs after this point and does not read the flags.
            flagInsert = False
            flagUpdate = False
            OnlyRead(True)
            EnabledTruePanel1(False)
        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Loads the record for the grid's current row. Column 0 is InvNo because of the column order
    ''' in fillgrid's query.
    ''' </summary>
    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            i = gridView.CurrentRowIndex
            strQuery = "select * from tblPurchasePaddy where InvNo ='" & gridView.Item(i, 0) & "'"
            loadindividual(strQuery)
            ' Only flagInsert is cleared here; flagUpdate keeps its value.
            flagInsert = False
        End If
    End Sub
    ''' <summary>
    ''' Lists every purchase of every series, ordered by InvNo descending as text.
    ''' </summary>
    Private Sub fillgrid()
        Try
            strQuery = "select InvNo,Dated,AccountName,TotalBag,PaddyWeight as [Weight],NetPayable from tblPurchasePaddy  order by  InvNo desc"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            ' Column widths in pixels, in column order.
            Dim w() As Integer = {100, 100, 150, 100, 100, 100, 100}
            SetGridColWidth(mytable, gridView, w, "Ravi")
            gridView.ReadOnly = True
            gridView.Visible = True

        Catch ex As Exception
            MsgBox(ex.Message())
        End Try
    End Sub
    ''' <summary>
    ''' Asks for confirmation only when DeleteAlert is "True". It then removes the purchase row and
    ''' its dues row for the current FYear, and moves to the series' highest remaining number.
    ''' </summary>
    Private Sub Delete()
        Try

            If DeleteAlert = "True" Then
                Dim d As DialogResult = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If d = DialogResult.No Then
                    Exit Sub
                End If
            End If

            getSQLResult("Delete * from tblPurchasePaddy where InvNo='" & txtInvNo.Text & "' ", False)
            getSQLResult("Delete * from tblDuesMaster where  InvNo='" & txtInvNo.Text & "'  and FYear='" & FYear & "' and DF='Purchase' ", False)

            ' If the series is now empty, txtInvNo goes blank and no record is loaded, so the
            ' boxes keep their previous values.
            MaxCode()
            If txtInvNo.Text <> "" Then
                loadindividual("select * from tblPurchasePaddy where InvNo='" & txtInvNo.Text & "'")
            End If

            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()

        Catch ex As Exception
            MsgBox(ex.Message())
        End Try

    End Sub
    ''' <summary>
    ''' Runs the given SELECT and copies the first row into the controls, with money fields shown to
    ''' two decimals. When no row matches, every field except cboDF and txtInvNo is cleared and the
    ''' money fields become "0.00".
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        Try
            Dim myConcern As DataSet = New DataSet
            Dim myDataAdapter As OleDb.OleDbDataAdapter
            myConcern.Clear()
            myDataAdapter = New OleDb.OleDbDataAdapter(strsql, conSoft)
            Dim myData As DataRow

            myDataAdapter.Fill(myConcern, "tblPurchasePaddy")

            If myConcern.Tables("tblPurchasePaddy").Rows.Count > 0 Then
                ' Only the first row is used if several match, such as the same InvNo in more than
                ' one series.
                myData = myConcern.Tables("tblPurchasePaddy").Rows(0)

                cboDF.Text = myData.Item("DF").ToString
                txtInvNo.Text = myData.Item("InvNo").ToString
                DtpDate.Text = myData.Item("Dated").ToString
                cboAccountName.Text = myData.Item("AccountName").ToString
                txtAddress.Text = myData.Item("Address").ToString
                cboGroup.Text = myData.Item("Groupp").ToString
                cboMode.Text = myData.Item("Mode").ToString
                txtVehicleNo.Text = myData.Item("VehicleNo").ToString
                txtGrossWeight.Text = myData.Item("GrossWeight").ToString
                txtTyreWeight.Text = myData.Item("TyreWeight").ToString
                txtNetWeight.Text = myData.Item("PaddyWeight").ToString
                txtTotalBag.Text = myData.Item("TotalBag").ToString
                txtLamba.Text = myData.Item("Lamba").ToString
                txtDagiLamba.Text = myData.Item("DagiLamba").ToString
                txtMota.Text = myData.Item("Mota").ToString
                txtDagiMota.Text = myData.Item("DagiMota").ToString
                txtMansuri.Text = myData.Item("Mansuri").ToString
                txtDagiMansuri.Text = myData.Item("DagiMansuri").ToString
                txtKatarni.Text = myData.Item("Katarni").ToString
                txtMoisture.Text = myData.Item("Moisture").ToString
                txtKhakhari.Text = myData.Item("Khakhari").ToString
                txtDust.Text = myData.Item("Dust").ToString
                txtOthers.Text = myData.Item("Others").ToString
                txtRemarks.Text = myData.Item("Remarks").ToString
                ' Val, then CDec, then Format: "" becomes 0 and shows as "0.00", and "178450"
                ' shows as "178450.00".
                txtRate.Text = Format(CDec(Val(myData.Item("Rate").ToString)), "0.00")
                txtAmount.Text = Format(CDec(Val(myData.Item("Amount").ToString)), "0.00")
                txtDeduction.Text = Format(CDec(Val(myData.Item("Deduction").ToString)), "0.00")
                txtNetPayable.Text = Format(CDec(Val(myData.Item("NetPayable").ToString)), "0.00")

                myDataAdapter.Dispose()
                myConcern.Dispose()
            Else
                ' txtInvNo and cboDF are left alone, so the user still sees the number that had no
                ' record.
                cboAccountName.Text = ""
                txtAddress.Text = ""
                cboGroup.Text = ""
                cboMode.Text = ""
                txtVehicleNo.Text = ""
                txtGrossWeight.Text = ""
                txtTyreWeight.Text = ""
                txtNetWeight.Text = ""
                txtTotalBag.Text = ""
                txtLamba.Text = ""
                txtDagiLamba.Text = ""
                txtMota.Text = ""
                txtDagiMota.Text = ""
                txtMansuri.Text = ""
                txtDagiMansuri.Text = ""
                txtKatarni.Text = ""
                txtMoisture.Text = ""
                txtKhakhari.Text = ""
                txtDust.Text = ""
                txtOthers.Text = ""

                txtRate.Text = "0.00"
                txtAmount.Text = "0.00"
                txtDeduction.Text = "0.00"
                txtNetPayable.Text = "0.00"
                txtRemarks.Text = ""
            End If
        Catch
            ' The unstructured Catch reports the error through Err.Description.
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Needs AdjustmentNew = "True". It unlocks the form, previews the next number via AutoCode and
    ''' sets flagInsert, then blanks every entry field.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        If AdjustmentNew = "True" Then
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdSave.Enabled = True
            OnlyRead(False)
            EnabledTruePanel1(True)
            AutoCode()
            flagInsert = True
            ' The date defaults to the main form's today value.
            DtpDate.Value = MDIForm2.dtpToday.Text
            cboAccountName.Text = ""
            txtAddress.Text = ""
            cboGroup.Text = ""
            cboMode.Text = ""
            txtVehicleNo.Text = ""
            txtGrossWeight.Text = ""
            txtTyreWeight.Text = ""
            txtNetWeight.Text = ""
            txtTotalBag.Text = ""
            txtLamba.Text = ""
            txtDagiLamba.Text = ""
            txtMota.Text = ""
            txtDagiMota.Text = ""
            txtMansuri.Text = ""
            txtDagiMansuri.Text = ""
            txtKatarni.Text = ""
            txtMoisture.Text = ""
            txtKhakhari.Text = ""
            txtDust.Text = ""
            txtOthers.Text = ""
            txtRate.Text = "0.00"
            txtAmount.Text = "0.00"
            txtDeduction.Text = "0.00"
            txtNetPayable.Text = "0.00"
            ' Keyboard entry then runs group → mode → account → Lamba and on through the bag
            ' boxes.
            cboGroup.Focus()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Checks run in order, and the first failure shows its message and stops before anything is
    ''' written.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Enter in txtRemarks calls this handler directly, so this guard stops a save while the
        ' Save button is disabled.
        If cmdSave.Enabled = False Then
            MsgBox("Invalid Update")
            Exit Sub
        ElseIf cboAccountName.Text = "" Then
            MsgBox("Please select Account Name")
            cboAccountName.Focus()
            Exit Sub
        ElseIf cboMode.Text = "" Then
            MsgBox("Please select Mode")
            cboMode.Focus()
            Exit Sub
        ElseIf cboAccountName.Text = "" Then
            MsgBox("Please select Account Name")
            cboAccountName.Focus()
            Exit Sub
        ElseIf Val(txtRate.Text) = "0" Then
            MsgBox("Please enter Rate.")
            txtRate.Focus()
            Exit Sub
        ElseIf Val(txtTotalBag.Text) = "0" Then
            MsgBox("Please enter Bag.")
            txtLamba.Focus()
            Exit Sub
        ElseIf Val(txtNetPayable.Text) = "0" Then
            MsgBox("Please Calculate")
            Exit Sub
        Else
            ' AccountNo and the address are looked up again from the combo text just before
            ' saving, because typed text may not match a selection; a name with no match stops the
            ' save.
            mytable = getSQLResult("Select AccountNo,Address1 from tblAccountMaster where AccountName='" & cboAccountName.Text & "'", False)
            If mytable.Rows.Count > 0 Then
                AccountNo = mytable.Rows(0).Item(0).ToString
                txtAddress.Text = mytable.Rows(0).Item(1).ToString
            Else
                MsgBox("Please select Account Name")
                cboAccountName.Focus()
                Exit Sub
            End If

            ' Recomputed here so a deduction edited by hand is reflected even without pressing
            ' Enter in that box.
            txtNetPayable.Text = Format(CDec(Val(txtAmount.Text) - Val(txtDeduction.Text)), "0.00")
            ' Submit must come first: on insert it assigns the final txtInvNo, which SaveDues uses
            ' as its key.
            Submit()
            SaveDues()

        End If
    End Sub
    ''' <summary>
    ''' When ExitAlert is "True", MsgExitWindow asks first and its reply is read from Answer.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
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
    ''' <summary>
    ''' Deleting requires AdjustmentDelete = "True".
    ''' </summary>
    Private Sub CmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        If AdjustmentDelete = "True" Then
            Delete()
        Else
            MsgPermision()
        End If

    End Sub
    ''' <summary>
    ''' Unlocks the shown record for editing. AutoCode is not called, so the displayed InvNo stays
    ''' the key that Submit's update uses.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        If AdjustmentUpdate = "True" Then
            flagUpdate = True
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdSave.Enabled = True
            OnlyRead(False)
            EnabledTruePanel1(True)
            lblMsg.Text = ""
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Shows the grid and hides the search controls; while the grid is open, Escape goes to
    ''' cmdClose through CancelButton.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        gridView.Visible = True
        cmdClose.Visible = True
        lblSearch.Visible = False
        cboSearch.Visible = False
        Me.CancelButton = cmdClose
        lblMsg.Text = ""
        fillgrid()
        gridView.Focus()
    End Sub
    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub
    ''' <summary>
    ''' This also fires when the keyboard moves the current cell, so arrow keys in the grid load
    ''' records too.
    ''' </summary>
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub
    Private Sub cboAccountName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAccountName.GotFocus
        cboAccountName.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Leaves edit mode: restores the browsing buttons and relocks the fields without saving.
    ''' </summary>
    Private Sub cmdOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut.Click
        cmdNew.Enabled = True
        cmdUpdate.Enabled = True
        cmdDelete.Enabled = True
        cmdGrid.Enabled = True
        cmdSave.Enabled = False
        OnlyRead(True)
        EnabledTruePanel1(False)
    End Sub
    ''' <summary>
    ''' Hides the grid, restores search, and makes Escape go to Exit again.
    ''' </summary>
    Private Sub cmdClose_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False
        cmdClose.Visible = False
        lblSearch.Visible = True
        cboSearch.Visible = True
        Me.CancelButton = cmdExit
    End Sub
    ''' <summary>
    ''' Lets through top-row digits without Shift, numpad digits, Backspace, the numpad decimal and
    ''' a period without Shift. Every other key is flagged, and KeyPress then drops its character;
    ''' Enter and Up still move focus.
    ''' </summary>
    Private Sub txtLamba_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLamba.KeyDown
        nonNumberEntered = False
        ' For example, Shift+5 is in the D0–D9 range but has Shift set, so the '%' it would type
        ' is flagged.
        If Not (e.KeyCode >= Keys.D0 AndAlso e.KeyCode <= Keys.D9) OrElse e.Shift Then
            If Not (e.KeyCode >= Keys.NumPad0 AndAlso e.KeyCode <= Keys.NumPad9) Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod OrElse e.Shift Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtDagiLamba.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtTotalBag.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Setting Handled stops the flagged character from reaching the box.
    ''' </summary>
    Private Sub txtLabma_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtLamba.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
    Private Sub cboAccountName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAccountName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLamba.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboMode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Fills AccountNo and the address from the chosen name; a name with no match clears both.
    ''' </summary>
    Private Sub cboAccountName_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAccountName.SelectedIndexChanged
        mytable = getSQLResult("Select AccountNo,Address1 from tblAccountMaster where AccountName='" & cboAccountName.Text & "'", False)
        If mytable.Rows.Count > 0 Then
            AccountNo = mytable.Rows(0).Item(0).ToString
            txtAddress.Text = mytable.Rows(0).Item(1).ToString
        Else
            AccountNo = ""
            txtAddress.Text = ""
        End If
    End Sub
    Private Sub txtInvNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboGroup.Focus()
        End If
    End Sub
    Private Sub cboMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboMode.GotFocus
        cboMode.DroppedDown = True
    End Sub
    Private Sub cboMode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboMode.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboAccountName.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboGroup.Focus()
        End If
    End Sub
    Private Sub txtVehicleNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVehicleNo.KeyDown
        If e.KeyCode = Keys.Enter Then

            ' The vehicle number is upper-cased when leaving with Enter.
            txtVehicleNo.Text = UCase(txtVehicleNo.Text)
            txtGrossWeight.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtKatarni.Focus()
        End If
    End Sub
    Private Sub txtGrossWeight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGrossWeight.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTyreWeight.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtVehicleNo.Focus()
        End If
    End Sub
    Private Sub txtTyreWeight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTyreWeight.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Computes the net weight, then goes straight to the rate, skipping the net weight
            ' box.
            txtNetWeight.Text = Val(txtGrossWeight.Text) - Val(txtTyreWeight.Text)
            txtRate.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtGrossWeight.Focus()
        End If
    End Sub
    Private Sub txtPaddyWeight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNetWeight.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtRate.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtTyreWeight.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter runs Total and then adds a moisture deduction on top. It does not recompute net
    ''' payable, which catches up on Enter in txtDeduction or at Save.
    ''' </summary>
    Private Sub txtRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRate.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' A blank or zero rate stops here, before any totals are computed.
            If Val(txtRate.Text) = "0" Then
                MsgBox("Please enter Rate.")
                Exit Sub
            End If
            Total()

            ' Moisture above the MoisturePercent threshold is charged as that share of net weight
            ' at the rate. For example, 17 − 14 = 3, 8300 × 3 / 100 = 249, and 249 × 21.5 =
            ' 5353.50 is added.
            Var1 = Val(txtMoisture.Text) - Val(MoisturePercent)
            If Val(Var1) > 0 Then
                Var1 = Val(txtNetWeight.Text) * Val(Var1) / 100
                Var1 = Val(Var1) * Val(txtRate.Text)
                ' Total has just rebuilt txtDeduction, so pressing Enter again does not count the
                ' moisture part twice.
                txtDeduction.Text = Format(CDec(Val(txtDeduction.Text) + Val(Var1)), "0.00")
            End If
            txtDeduction.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            txtNetWeight.Focus()
        End If
    End Sub
    Private Sub cboGroup_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGroup.GotFocus
        cboGroup.DroppedDown = True
    End Sub
    Private Sub cboGroup_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGroup.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboMode.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            DtpDate.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Runs only Total, so the moisture deduction from txtRate's Enter is not included.
    ''' </summary>
    Private Sub cmdCaculate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCaculate.Click
        Total()
    End Sub
    ''' <summary>
    ''' Shows the stock in hand for the selected group in lblCQty from four all-time sums, with an
    ''' empty sum read as 0 through Val. For "Paddy", labor weight is subtracted: 1000 + 8300 −
    ''' (2000 + 500) = 6800. For other groups it is added: 1000 + 8300 + 2000 − 500 = 10800.
    ''' </summary>
    Private Sub ClosingStock()

        mytable = getSQLResult(" Select Sum(OpeningQty) from tblStockMaster where Company='" & cboGroup.Text & "'", False)
        Var1 = Val(mytable.Rows(0).Item(0).ToString)
        mytable = getSQLResult(" Select Sum(PaddyWeight) from tblPurchasePaddy where Groupp='" & cboGroup.Text & "'", False)
        Var2 = Val(mytable.Rows(0).Item(0).ToString)
        mytable = getSQLResult(" Select Sum(Weight) from tblLabor where Groupp='" & cboGroup.Text & "'", False)
        Var3 = Val(mytable.Rows(0).Item(0).ToString)
        mytable = getSQLResult(" Select Sum(Qty) from tblSalesDetails where Groupp='" & cboGroup.Text & "'", False)
        Var4 = Val(mytable.Rows(0).Item(0).ToString)


        If cboGroup.Text = "Paddy" Then
            lblCQty.Text = Val(Val(Var1) + Val(Var2)) - Val(Val(Var3) + Val(Var4))

        Else
            lblCQty.Text = Val(Val(Var1) + Val(Var2) + Val(Var3) - Val(Var4))
        End If
    End Sub
    Private Sub cboGroup_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboGroup.SelectedIndexChanged
        ' The stock figure is refreshed whenever the group changes.
        ClosingStock()
    End Sub
    Private Sub txtTotalBag_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotalBag.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLamba.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            cboAccountName.Focus()
        End If
    End Sub
    Private Sub txtDagiLamba_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDagiLamba.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMota.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtLamba.Focus()
        End If
    End Sub
    Private Sub txtMota_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMota.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDagiMota.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtDagiLamba.Focus()
        End If
    End Sub
    Private Sub txtDagiMota_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDagiMota.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMansuri.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtMota.Focus()
        End If
    End Sub
    Private Sub txtMansuri_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMansuri.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDagiMansuri.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtDagiMota.Focus()
        End If
    End Sub
    Private Sub txtDagiMansuri_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDagiMansuri.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtKhakhari.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtMansuri.Focus()
        End If
    End Sub
    Private Sub txtKhakhari_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKhakhari.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtDust.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtDagiMansuri.Focus()
        End If
    End Sub
    Private Sub txtDust_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDust.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtMoisture.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtKhakhari.Focus()
        End If
    End Sub
    Private Sub txtMoisture_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtMoisture.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtKatarni.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtDust.Focus()
        End If
    End Sub
    Private Sub txtKatarni_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKatarni.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Recalculates totals after the last bag-detail box, before moving on to the vehicle.
            Total()
            txtVehicleNo.Focus()

        ElseIf e.KeyCode = Keys.Up Then
            txtMoisture.Focus()
        End If
    End Sub
    Private Sub txtDeduction_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDeduction.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Net payable follows the deduction as it now stands, including any hand edit or
            ' moisture addition.
            txtNetPayable.Text = Format(CDec(Val(txtAmount.Text) - Val(txtDeduction.Text)), "0.00")
            txtRemarks.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtRate.Focus()
        End If
    End Sub
    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in remarks saves, passing the key arguments as plain EventArgs.
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtDeduction.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Prints two copies. tblCompany's FH1 heading is set before each, and Print reads tblCompany
    ''' again each time, so each copy carries its own heading; FH1 stays at 'Duplicate Copy'
    ''' afterwards.
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        getSQLResult("Update tblCompany set FH1='Original Copy'", False)
        Print()
        getSQLResult("Update tblCompany set FH1='Duplicate Copy'", False)
        Print()
    End Sub
    ''' <summary>
    ''' Fills QryPurchasePaddy with tblCompany joined to the current invoice row, and QryCompany
    ''' with tblCompany alone. It binds the dataset to the report's first table, optionally shows a
    ''' preview, and prints.
    ''' </summary>
    Private Sub Print()
        Try
            Dim Rpt As New CryPaddyReceipt                                 'Created an instance of Crystal Report
            Dim myReportForm As New frmReport                              'Created an instance of Report form
            strQuery1 = "SELECT * FROM tblCompany, tblPurchasePaddy where InvNo='" & txtInvNo.Text & "'"
            strQuery2 = "SELECT * FROM tblCompany"
            Dim myDS As New DataSet
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(myDS, "QryPurchasePaddy")                         ' fill the dataset with the contents of the adapter
            report1.Dispose()                                              ' destroy the adapter
            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(myDS, "QryCompany")                               ' fill the dataset with the contents of the adapter
            report2.Dispose()                                              ' destroy the adapter
            myDS.Dispose()                                                 'destroy the dataset

            Rpt.Database.Tables.Item(0).SetDataSource(myDS)                'Set datasource for the report
            myReportForm.CRV1.ReportSource = Rpt                           'Set source for the Report Form
            myReportForm.CRV1.RefreshReport()                              'Refresh the form
            ' The preview is shown only when chkPreview is ticked; the print below runs either
            ' way.
            If chkPreview.Checked = True Then
                myReportForm.Show()
            End If
            myReportForm.CRV1.PrintReport()                                'Print the crystal report
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Opens the list and calls cmdOut_Click, so focusing the series combo also leaves any New or
    ''' Update in progress.
    ''' </summary>
    Private Sub cboDF_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDF.GotFocus
        cboDF.DroppedDown = True
        cmdOut_Click(Me, e)
    End Sub
    ''' <summary>
    ''' Accepts either a full number or bare digits. Digits are padded and given the prefix of the
    ''' current series: "42" under "Invoice" becomes "I00042", and lowercase input is upper-cased
    ''' first.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If txtSearch.Text <> "" Then
            txtSearch.Text = UCase(txtSearch.Text)
            Var1 = Mid(txtSearch.Text, 1, 1)
            If cboDF.Text = "Invoice" Then
                ' Only all-digit text is prefixed; text such as "X12" is searched exactly as
                ' typed.
                If Var1 <> "I" AndAlso IsNumeric(txtSearch.Text) Then
                    txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                    txtSearch.Text = "I" & txtSearch.Text
                End If
            ElseIf cboDF.Text = "Challan." Then
                If Var1 <> "H" AndAlso IsNumeric(txtSearch.Text) Then
                    txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                    txtSearch.Text = "H" & txtSearch.Text
                End If
            ElseIf cboDF.Text = "Challan" Then
                If Var1 <> "C" AndAlso IsNumeric(txtSearch.Text) Then
                    txtSearch.Text = Format(CInt(txtSearch.Text), "00000")
                    txtSearch.Text = "C" & txtSearch.Text
                End If
            End If
            ' The search looks up InvNo across all series, not only the one in cboDF.
            loadindividual("select * from tblPurchasePaddy where InvNo='" & txtSearch.Text & "' ")
        Else
            MsgBox("Please enter Inv. No ")
            txtSearch.Focus()
        End If
    End Sub
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        ' Jumps to the highest number in the current series.
        mytable = getSQLResult("Select max(InvNo) from tblPurchasePaddy where DF='" & cboDF.Text & "' ", False)
        loadindividual("Select * from tblPurchasePaddy where InvNo='" & mytable.Rows(0).Item(0).ToString & "'")
    End Sub
    Private Sub cmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        ' Jumps to the lowest number in the current series.
        mytable = getSQLResult("Select min(InvNo) from tblPurchasePaddy where DF='" & cboDF.Text & "' ", False)
        loadindividual("Select * from tblPurchasePaddy where InvNo='" & mytable.Rows(0).Item(0).ToString & "'")
    End Sub
    ''' <summary>
    ''' Steps forward by one from the shown number, for example "C00007" to "C00008", unless it is
    ''' already the series maximum. A number removed by Delete loads as blank fields.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click

        mytable = getSQLResult("Select max(InvNo) from tblPurchasePaddy where DF= '" & cboDF.Text & "'  ", False)
        Var1 = mytable.Rows(0).Item(0).ToString
        If Var1 <> txtInvNo.Text Then
            ' An empty series sets its first number instead.
            If Var1 = "" Then
                If cboDF.Text = "Challan." Then
                    txtInvNo.Text = "H00001"
                ElseIf cboDF.Text = "Invoice" Then
                    txtInvNo.Text = "I00001"
                ElseIf cboDF.Text = "Challan" Then
                    txtInvNo.Text = "C00001"
                End If
            Else
                Var1 = txtInvNo.Text
                Var2 = Mid(Var1, 1, 1)
                Var3 = Mid(Var1, 2, Var1.Length)
                txtInvNo.Text = Var2 & Format(CInt(Val(Var3) + 1), "00000")
            End If
            loadindividual("Select * from tblPurchasePaddy  where InvNo='" & txtInvNo.Text & "' ")
        End If
    End Sub
    ''' <summary>
    ''' Steps back by one, for example "C00008" to "C00007", unless the shown number is already the
    ''' series minimum.
    ''' </summary>
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        mytable = getSQLResult("Select min(InvNo) from tblPurchasePaddy where DF= '" & cboDF.Text & "'  ", False)
        Var1 = mytable.Rows(0).Item(0).ToString
        If Var1 <> txtInvNo.Text Then
            ' For an empty series, only the "Challan." and "Invoice" cases set a first number.
            If Var1 = "" Then
                If cboDF.Text = "Challan." Then
                    txtInvNo.Text = "H00001"
                ElseIf cboDF.Text = "Invoice" Then
                    txtInvNo.Text = "I00001"
                End If
            Else
                Var1 = txtInvNo.Text
                Var2 = Mid(Var1, 1, 1)
                Var3 = Mid(Var1, 2, Var1.Length)
                txtInvNo.Text = Var2 & Format(CInt(Val(Var3) - 1), "00000")
            End If
            loadindividual("Select * from tblPurchasePaddy  where InvNo='" & txtInvNo.Text & "' ")
        End If
    End Sub
    Private Sub cboDF_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboDF.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter on the series combo moves to the New button.
            cmdNew.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Changing the series shows that series' latest record.
    ''' </summary>
    Private Sub cboDF_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDF.SelectedIndexChanged
        MaxCode()
        loadindividual("Select * from tblPurchasePaddy where InvNo='" & txtInvNo.Text & "'")
    End Sub
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the search box runs the search.
            cmdSearch_Click(Me, e)
        End If
    End Sub
End Class
