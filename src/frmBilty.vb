' Edits tblBilty rows one at a time. It loads a row into the form's boxes, lets the user create or
' change one, recomputes the tax amounts, total and balance, and writes the row back with an SQL
' insert or update built as text. flagInsert and flagUpdate choose which statement Submit runs:
' the New and Update buttons set them, and a finished Submit or cmdOut clears them. EntryNo keys
' are one prefix letter followed by seven digits, so AutoCode, Next/Prev and search all derive
' keys by incrementing or padding that number. A shared nonNumberEntered flag lets each numeric
' box's KeyDown cancel the KeyPress that follows it.
Imports System.Data.OleDb
Public Class frmBilty
    ''' <summary>
    ''' True from CmdNew until Submit finishes or cmdOut cancels. Submit then assigns a fresh
    ''' EntryNo and inserts. Submit tests this flag before flagUpdate, and every handler that sets
    ''' one flag clears the other.
    ''' </summary>
    Dim flagInsert As Boolean = False
    ''' <summary>
    ''' True from CmdUpdate until Submit finishes or cmdOut cancels. Submit then rewrites the row
    ''' whose EntryNo is in txtEntryNo.
    ''' </summary>
    Dim flagUpdate As Boolean = False
    ''' <summary>
    ''' One flag serves every numeric box. Only the focused box gets a keystroke, and its KeyPress
    ''' fires right after its KeyDown for the same key, so the value can't leak between boxes.
    ''' </summary>
    Dim nonNumberEntered As Boolean = False
    Dim DuplicateValue, AcGroup, BankGroup, AcNo, AdjBankNo, Remarks2, CrDays, CrProduct, DrDays, DrProduct, BankName, ChqNo, ChqDate, BankCharges, Disc, DuesAdjust As String
    Dim GSTIN, State, StateCode, DealerType, IGST, IGSTAmt, CGST, CGSTAmt, SGST, SGSTAmt, Total As String

    ''' <summary>
    ''' Opens on the newest row. MaxCode must run first because loadindividual's query is built from
    ''' txtEntryNo. On an empty table the key is blank, no row matches, and the fields are cleared
    ''' instead.
    ''' </summary>
    Private Sub frmBilty_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        flagInsert = False
        txtMsg.Text = ""
        MaxCode()
        loadindividual("select * from tblBilty where EntryNo='" & txtEntryNo.Text & "' ")
        txtformat()
        CmdNew.Focus()
    End Sub
    ''' <summary>
    ''' Doubles each single quote so the text stays inside the quoted SQL literal, e.g. it's becomes
    ''' it''s. Every free-text box goes through this before it is put into a statement.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    ''' <summary>
    ''' Works out the next EntryNo and writes it into txtEntryNo, which Submit then reads. It keeps
    ''' the first character of the current max key and adds one to the rest, padded to seven digits:
    ''' B0000041 becomes B0000042. With no rows the max is blank, and the result starts at B0000001.
    ''' Taking max of a text key gives the highest number only because every key has the same width.
    ''' </summary>
    Private Function AutoCode() As String
        mytable = getSQLResult("Select max(EntryNo) from tblBilty ", False)
        txtEntryNo.Text = mytable.Rows(0).Item(0).ToString
        If txtEntryNo.Text = "" Then
            txtEntryNo.Text = "B0000001"
        Else
            Var1 = txtEntryNo.Text
            ' Mid starting at position 2 takes everything after the prefix letter. A length past
            ' the end is allowed and just stops at the end.
            Var2 = Mid(Var1, 2, Var1.Length)
            Var3 = Mid(Var1, 1, 1)
            txtEntryNo.Text = Var3 & Format(CInt(Val(Var2) + 1), "0000000")
        End If
        Return txtEntryNo.Text
    End Function
    ''' <summary>
    ''' Same lookup as AutoCode but with no increment. It leaves the highest existing key in
    ''' txtEntryNo so the caller can load that row.
    ''' </summary>
    Private Function MaxCode() As String
        mytable = getSQLResult("Select max(EntryNo) from tblBilty ", False)
        txtEntryNo.Text = mytable.Rows(0).Item(0).ToString
        Return txtEntryNo.Text
    End Function
    ''' <summary>
    ''' Turns each numeric box into a two-decimal string and a blank one into 0.00, then derives the
    ''' tax amounts, Total and Balance. CDec raises an exception on text it cannot convert. The
    ''' KeyDown/KeyPress pairs below hold back most non-numeric keys in these boxes. Callers run
    ''' this before saving and after loading, so the stored and shown derived values always follow
    ''' this formula.
    ''' </summary>
    Private Sub txtformat()
        If Not txtValueOfGoods.Text = "" Then
            txtValueOfGoods.Text = Format(CDec(txtValueOfGoods.Text), "0.00")
        Else
            txtValueOfGoods.Text = "0.00"
        End If

        If Not txtFreight.Text = "" Then
            txtFreight.Text = Format(CDec(txtFreight.Text), "0.00")
        Else
            txtFreight.Text = "0.00"
        End If
        If Not txtKanta.Text = "" Then
            txtKanta.Text = Format(CDec(txtKanta.Text), "0.00")
        Else
            txtKanta.Text = "0.00"
        End If
        If Not txtGR.Text = "" Then
            txtGR.Text = Format(CDec(txtGR.Text), "0.00")
        Else
            txtGR.Text = "0.00"
        End If
        ' Taxable base is Freight + Kanta + GR; ValueOfGoods is only formatted and never enters
        ' the sums. Example: 1000 + 50 + 20 gives 1070.
        Var1 = CStr(Val(txtFreight.Text) + Val(txtKanta.Text) + Val(txtGR.Text))

        If Not txtCGSTPer.Text = "" Then
            txtCGSTPer.Text = Format(CDec(txtCGSTPer.Text), "0.00")
        Else
            txtCGSTPer.Text = "0.00"
        End If
        ' The amount is recomputed for a non-zero percent. With a zero percent the amount
        ' becomes 0.00.
        If Not Val(txtCGSTPer.Text) = CDbl("0") Then
            txtCGSTAmount.Text = CStr(Val(Var1) * Val(txtCGSTPer.Text) / 100)
        Else
            txtCGSTAmount.Text = "0.00"
        End If
        If Not txtCGSTAmount.Text = "" Then
            txtCGSTAmount.Text = Format(CDec(txtCGSTAmount.Text), "0.00")
        Else
            txtCGSTAmount.Text = "0.00"
        End If
        ' SGST always mirrors CGST, both percent and amount. ReadOnlyPanel1 never unlocks the SGST
        ' boxes, so only this line fills them.
        txtSGSTPer.Text = txtCGSTPer.Text
        txtSGSTAmount.Text = txtCGSTAmount.Text

        If Not txtIGSTPer.Text = "" Then
            txtIGSTPer.Text = Format(CDec(txtIGSTPer.Text), "0.00")
        Else
            txtIGSTPer.Text = "0.00"
        End If
        ' IGST uses the same base as CGST but is worked out on its own. All three taxes are added
        ' to Total, whichever of them are non-zero.
        If Not Val(txtIGSTPer.Text) = CDbl("0") Then
            txtIGSTAmount.Text = CStr(Val(Var1) * Val(txtIGSTPer.Text) / 100)
        Else
            txtIGSTAmount.Text = "0.00"
        End If
        If Not txtIGSTAmount.Text = "" Then
            txtIGSTAmount.Text = Format(CDec(txtIGSTAmount.Text), "0.00")
        Else
            txtIGSTAmount.Text = "0.00"
        End If
        ' Example: base 1070 with CGST 2.5% gives 26.75 each for CGST and SGST. With IGST 0 the
        ' total is 1070 + 26.75 + 26.75 = 1123.50.
        txtTotal.Text = CStr(Val(txtFreight.Text) + Val(txtKanta.Text) + Val(txtGR.Text) + Val(txtCGSTAmount.Text) + Val(txtSGSTAmount.Text) + Val(txtIGSTAmount.Text))
        If Not txtTotal.Text = "" Then
            txtTotal.Text = Format(CDec(txtTotal.Text), "0.00")
        Else
            txtTotal.Text = "0.00"
        End If
        If Not txtAdvance.Text = "" Then
            txtAdvance.Text = Format(CDec(txtAdvance.Text), "0.00")
        Else
            txtAdvance.Text = "0.00"
        End If
        ' Balance = Total - Advance, e.g. 1123.50 - 500 = 623.50. It goes negative if the advance
        ' is larger than the total.
        txtBalance.Text = CStr(Val(txtTotal.Text) - Val(txtAdvance.Text))
        If Not txtBalance.Text = "" Then
            txtBalance.Text = Format(CDec(txtBalance.Text), "0.00")
        Else
            txtBalance.Text = "0.00"
        End If
    End Sub
    ''' <summary>
    ''' Saves the form according to the flags, then returns the form to browse mode. Fields are
    ''' locked, the buttons come back, a sound may play and both flags are cleared. A database error
    ''' jumps to the Catch before any of that, so the form stays in edit mode with its flags set and
    ''' the user can fix the data and save again. If neither flag is set, no statement runs but the
    ''' form is still reset.
    ''' </summary>
    Private Sub Submit()
        Try
            If flagInsert = True Then
                ' The key is worked out again just before inserting. The number shown when New was
                ' pressed is replaced by one that counts rows saved since then.
                AutoCode()
                ' txtInvDate is stored in C3, cboGSTINPaidBy in C1 and txtSealNo in C2.
                ' loadindividual and fillgrid read these columns back under the same mapping.
                ' Amounts are written as the quoted two-decimal strings txtformat produced.
                strQuery = "insert into tblBilty(EntryNo,BiltyDate,BiltyNo,InvNo,C3,From1,To1,DeliveryAddress,VehicleNo,Consignor,ConsignorGSTIN,Consignee,ConsigneeGSTIN,DescriptionOfGoods,ValueOfGoods,Freight,Kanta,GR,CGSTPer,CGSTAmount,SGSTPer,SGSTAmount,IGSTPer,IGSTAmount,Total,Advance,Balance,PayMode,C1,C2) values( '" & txtEntryNo.Text & "','" & dtpBiltyDate.Text & "','" & SqlText(txtBiltyNo.Text) & "','" & SqlText(txtInvNo.Text) & "','" & SqlText(txtInvDate.Text) & "','" & SqlText(txtFrom.Text) & "','" & SqlText(txtTo.Text) & "','" & SqlText(txtDeliveryAddress.Text) & "','" & SqlText(txtVehicleNo.Text) & "','" & SqlText(txtConsignor.Text) & "','" & SqlText(txtConsignorGSTIN.Text) & "','" & SqlText(txtConsignee.Text) & "','" & SqlText(txtConsigneeGSTIN.Text) & "','" & SqlText(txtDescriptionOfGoods.Text) & "','" & SqlText(txtValueOfGoods.Text) & "','" & SqlText(txtFreight.Text) & "','" & SqlText(txtKanta.Text) & "','" & SqlText(txtGR.Text) & "','" & SqlText(txtCGSTPer.Text) & "','" & SqlText(txtCGSTAmount.Text) & "','" & SqlText(txtSGSTPer.Text) & "','" & SqlText(txtSGSTAmount.Text) & "','" & SqlText(txtIGSTPer.Text) & "','" & SqlText(txtIGSTAmount.Text) & "','" & SqlText(txtTotal.Text) & "','" & SqlText(txtAdvance.Text) & "','" & SqlText(txtBalance.Text) & "','" & SqlText(cboPayMode.Text) & "','" & SqlText(cboGSTINPaidBy.Text) & "','" & SqlText(txtSealNo.Text) & "')"
                getSQLResult(strQuery, False)
            ElseIf flagUpdate = True Then
                ' EntryNo is not in the SET list, so an update never changes the key. The WHERE
                ' clause picks the row from whatever txtEntryNo holds.
                strQuery = "update tblBilty set BiltyDate='" & dtpBiltyDate.Text & "',BiltyNo='" & SqlText(txtBiltyNo.Text) & "',InvNo='" & SqlText(txtInvNo.Text) & "',C3='" & SqlText(txtInvDate.Text) & "',From1='" & SqlText(txtFrom.Text) & "',To1='" & SqlText(txtTo.Text) & "',DeliveryAddress='" & SqlText(txtDeliveryAddress.Text) & "',VehicleNo='" & SqlText(txtVehicleNo.Text) & "',Consignor='" & SqlText(txtConsignor.Text) & "',ConsignorGSTIN='" & SqlText(txtConsignorGSTIN.Text) & "',Consignee='" & SqlText(txtConsignee.Text) & "',ConsigneeGSTIN='" & SqlText(txtConsigneeGSTIN.Text) & "',DescriptionOfGoods='" & SqlText(txtDescriptionOfGoods.Text) & "',ValueofGoods='" & SqlText(txtValueOfGoods.Text) & "',Freight='" & SqlText(txtFreight.Text) & "',Kanta='" & SqlText(txtKanta.Text) & "',GR='" & SqlText(txtGR.Text) & "',CGSTPer='" & SqlText(txtCGSTPer.Text) & "',CGSTAmount='" & SqlText(txtCGSTAmount.Text) & "',SGSTPer='" & SqlText(txtSGSTPer.Text) & "',SGSTAmount='" & SqlText(txtSGSTAmount.Text) & "',IGSTPer='" & SqlText(txtIGSTPer.Text) & "',IGSTAmount='" & SqlText(txtIGSTAmount.Text) & "',Total='" & SqlText(txtTotal.Text) & "',Advance='" & SqlText(txtAdvance.Text) & "',Balance='" & SqlText(txtBalance.Text) & "',PayMode='" & SqlText(cboPayMode.Text) & "',C1='" & SqlText(cboGSTINPaidBy.Text) & "',C2='" & SqlText(txtSealNo.Text) & "'" & _
                          "  where EntryNo  = '" & txtEntryNo.Text & "'  "
                getSQLResult(strQuery, False)
            End If

            ' Locks the inputs and brings back every command except Save. This runs after an
            ' insert or update has gone through.
            ReadOnlyPanel1(True)
            EnabledTruePanel1(False)
            CmdNew.Enabled = True
            CmdUpdate.Enabled = True
            CmdDelete.Enabled = True
            CmdExit.Enabled = True
            cmdGrid.Enabled = True
            cmdPrint.Enabled = True
            cmdSave.Enabled = False

            ' The flags are still set here so the right message, sound and focus can be chosen.
            ' They are cleared only after this block.
            If flagInsert = True Then
                ' The sound plays only when the BackgroundMusic setting is the string True and the
                ' file exists. The path is handed to frmVideo's player.
                If BackgroundMusic = "True" Then
                    Var1 = AppStartupPath & "\Files\Audio\DataSave.mp3"
                    If System.IO.File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
                End If
                txtMsg.Text = "Save Successfully."
                CmdNew.Focus()
            ElseIf flagUpdate = True Then
                If BackgroundMusic = "True" Then
                    Var1 = AppStartupPath & "\Files\Audio\DataUpdate.mp3"
                    If System.IO.File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
                End If
                txtMsg.Text = "Update Successfully."
                CmdUpdate.Focus()
            End If
            flagInsert = False
            flagUpdate = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Loads the row whose first grid column holds the key. fillgrid puts EntryNo first. Both Click
    ''' and CurrentCellChanged call this, so moving through the grid with the arrow keys also
    ''' reloads the form.
    ''' </summary>
    Private Sub GridClick()
        If gridView.VisibleRowCount > 0 Then
            Dim f As Integer
            f = gridView.CurrentRowIndex
            strQuery = "select * from tblBilty where EntryNo ='" & gridView.Item(f, 0) & "' "
            loadindividual(strQuery)
            flagInsert = False
        End If
    End Sub
    ''' <summary>
    ''' Lists the rows newest first. Sorting the text key in descending order matches numeric order
    ''' because all keys have the same width. C1 and C2 are renamed for display, and the width array
    ''' has one entry for each of the 13 selected columns.
    ''' </summary>
    Private Sub fillgrid()
        Try
            strQuery = "select EntryNo,BiltyNo,BiltyDate,From1,Consignee,Consignor,To1,Total,Advance,Balance,PayMode,C1 as [GSTINPaidBy],C2 as [SealNo] from tblBilty  order by EntryNo desc"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable
            Dim WidthArray() As Integer = {100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100}
            SetGridColWidth(mytable, gridView, WidthArray, "Ravi")
            gridView.ReadOnly = True

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub
    ''' <summary>
    ''' Asks for confirmation only when the DeleteAlert setting is True; otherwise it deletes at
    ''' once. Afterwards the form shows the highest remaining row, or cleared fields if none remain.
    ''' </summary>
    Private Sub delete()
        Try
            If DeleteAlert = "True" Then
                Dim result As DialogResult
                result = MessageBox.Show("Do you want to delete ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If result = DialogResult.No Then Exit Sub
            End If

            getSQLResult("Delete from tblBilty where EntryNo='" & txtEntryNo.Text & "' ", False)
            ' MaxCode must run before loadindividual, because the next query reads the key it puts
            ' in txtEntryNo.
            MaxCode()
            loadindividual("SELECT * FROM tblBilty Where EntryNo='" & txtEntryNo.Text & "'")
            flagInsert = False
            txtMsg.Text = "Delete successfully."
            If BackgroundMusic = "True" Then
                Var1 = AppStartupPath & "\Files\Audio\DataDelete.mp3"
                If System.IO.File.Exists(Var1) = True Then frmVideo.VideoPlayer.URL = Var1
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Toggles only the boxes the user types into. txtEntryNo and the derived boxes (tax amounts,
    ''' SGST, Total, Balance) are left alone, so txtformat alone fills them.
    ''' </summary>
    Private Sub ReadOnlyPanel1(ByVal status As Boolean)
        txtBiltyNo.ReadOnly = status
        txtInvNo.ReadOnly = status
        txtInvDate.ReadOnly = status
        txtFrom.ReadOnly = status
        txtTo.ReadOnly = status
        txtDeliveryAddress.ReadOnly = status
        txtVehicleNo.ReadOnly = status
        txtConsignor.ReadOnly = status
        txtConsignorGSTIN.ReadOnly = status
        txtConsignee.ReadOnly = status
        txtConsigneeGSTIN.ReadOnly = status
        txtDescriptionOfGoods.ReadOnly = status
        txtValueOfGoods.ReadOnly = status
        txtFreight.ReadOnly = status
        txtKanta.ReadOnly = status
        txtGR.ReadOnly = status
        txtCGSTPer.ReadOnly = status
        txtIGSTPer.ReadOnly = status
        txtAdvance.ReadOnly = status
        txtSealNo.ReadOnly = status
    End Sub
    ''' <summary>
    ''' The date picker and the combo boxes have no ReadOnly property, so Enabled is used to lock
    ''' them instead.
    ''' </summary>
    Private Sub EnabledTruePanel1(ByVal status As Boolean)
        dtpBiltyDate.Enabled = status
        cboPayMode.Enabled = status
        cboGSTINPaidBy.Enabled = status
    End Sub
    ''' <summary>
    ''' Fills its own adapter from conSoft and copies only the first returned row into the controls.
    ''' When nothing matches it clears the fields but leaves txtEntryNo as it was, so the searched
    ''' number stays in view. Any error is shown from Err.Description, not raised to the caller.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String)
        Try
            Dim cmd As OleDbDataAdapter
            Dim dtrow As DataRow
            Dim ds As New DataSet()
            ds.Clear()
            cmd = New OleDbDataAdapter(strsql, conSoft)

            cmd.Fill(ds, "tblBilty")
            If ds.Tables("tblBilty").Rows.Count > 0 Then 'we have rows
                dtrow = ds.Tables("tblBilty").Rows(0) ' this statement reads the first row
                txtEntryNo.Text = dtrow.Item("EntryNo").ToString
                txtBiltyNo.Text = dtrow.Item("BiltyNo").ToString
                ' The date picker parses the stored value through its Text property.
                dtpBiltyDate.Text = dtrow.Item("BiltyDate").ToString
                txtInvNo.Text = dtrow.Item("InvNo").ToString
                txtInvDate.Text = dtrow.Item("C3").ToString
                txtFrom.Text = dtrow.Item("From1").ToString
                txtTo.Text = dtrow.Item("To1").ToString
                txtDeliveryAddress.Text = dtrow.Item("DeliveryAddress").ToString
                txtVehicleNo.Text = dtrow.Item("VehicleNo").ToString
                txtConsignor.Text = dtrow.Item("Consignor").ToString
                txtConsignorGSTIN.Text = dtrow.Item("ConsignorGSTIN").ToString
                txtConsignee.Text = dtrow.Item("Consignee").ToString
                txtConsigneeGSTIN.Text = dtrow.Item("ConsigneeGSTIN").ToString
                txtDescriptionOfGoods.Text = dtrow.Item("DescriptionOfGoods").ToString
                txtValueOfGoods.Text = dtrow.Item("ValueOfGoods").ToString
                txtFreight.Text = dtrow.Item("Freight").ToString
                txtKanta.Text = dtrow.Item("Kanta").ToString
                txtGR.Text = dtrow.Item("GR").ToString
                txtCGSTPer.Text = dtrow.Item("CGSTPer").ToString
                txtCGSTAmount.Text = dtrow.Item("CGSTAmount").ToString
                txtSGSTPer.Text = dtrow.Item("SGSTPer").ToString
                txtSGSTAmount.Text = dtrow.Item("SGSTAmount").ToString
                txtIGSTPer.Text = dtrow.Item("IGSTPer").ToString
                txtIGSTAmount.Text = dtrow.Item("IGSTAmount").ToString
                txtTotal.Text = dtrow.Item("Total").ToString
                txtAdvance.Text = dtrow.Item("Advance").ToString
                txtBalance.Text = dtrow.Item("Balance").ToString
                cboPayMode.Text = dtrow.Item("PayMode").ToString
                cboGSTINPaidBy.Text = dtrow.Item("C1").ToString
                txtSealNo.Text = dtrow.Item("C2").ToString
                cmd.Dispose()
                ds.Dispose()
                ' Recomputes derived amounts from the loaded percents and bases. What the form
                ' shows comes from the current formula, not from the stored tax and total columns.
                txtformat()
            Else
                ClearText()
            End If
            ' Runs on both paths. After ClearText it turns every blank numeric box into 0.00.
            txtformat()
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Blanks every field except txtEntryNo. Callers set the key themselves through AutoCode,
    ''' MaxCode or navigation.
    ''' </summary>
    Private Sub ClearText()
        txtBiltyNo.Text = ""
        txtInvNo.Text = ""
        txtInvDate.Text = ""
        txtFrom.Text = ""
        txtTo.Text = ""
        txtDeliveryAddress.Text = ""
        txtVehicleNo.Text = ""
        txtConsignor.Text = ""
        txtConsignorGSTIN.Text = ""
        txtConsignee.Text = ""
        txtConsigneeGSTIN.Text = ""
        txtDescriptionOfGoods.Text = ""
        txtValueOfGoods.Text = ""
        txtFreight.Text = ""
        txtKanta.Text = ""
        txtGR.Text = ""
        txtCGSTPer.Text = ""
        txtCGSTAmount.Text = ""
        txtSGSTPer.Text = ""
        txtSGSTAmount.Text = ""
        txtIGSTPer.Text = ""
        txtIGSTAmount.Text = ""
        txtTotal.Text = ""
        txtAdvance.Text = ""
        txtBalance.Text = ""
        cboPayMode.Text = ""
        cboGSTINPaidBy.Text = ""
        txtSealNo.Text = ""
    End Sub
    ''' <summary>
    ''' Needs the CashBookNew setting to be True. Unlocks the fields and disables every command but
    ''' Save, so the user must save or cancel with cmdOut. It then clears the form, shows a
    ''' provisional key and sets insert mode.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdNew.Click
        If CashBookNew = "True" Then
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)
            CmdNew.Enabled = False
            CmdUpdate.Enabled = False
            CmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdPrint.Enabled = False
            cmdSave.Enabled = True
            ClearText()
            AutoCode()
            flagInsert = True
            flagUpdate = False
            ' The default date is taken from the main form's today field. CDate parses that
            ' field's text.
            dtpBiltyDate.Value = CDate(MDIForm2.dtpToday.Text)
            txtMsg.Text = ""
            txtGR.Text = ""
            dtpBiltyDate.Focus()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' txtformat runs first so the derived amounts Submit stores match the inputs at the moment of
    ''' saving. Enter in txtSealNo also comes here.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        txtformat()
        Submit()
    End Sub

    ''' <summary>
    ''' With the ExitAlert setting True, the form closes only if the answer after MsgExitWindow is
    ''' Yes. Otherwise it closes at once.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdExit.Click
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
    ''' Hides the grid and hands the Escape key back to CmdExit.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        gridView.Visible = False
        cmdClose.Visible = False
        Me.CancelButton = CmdExit
    End Sub

    ''' <summary>
    ''' Needs the CashBookGrid setting to be True. While the grid is open, Escape goes to cmdClose,
    ''' so it hides the grid instead of leaving the form.
    ''' </summary>
    Private Sub cmdGrid_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        If CashBookGrid = "True" Then
            gridView.Visible = True
            cmdClose.Visible = True

            txtMsg.Text = ""
            fillgrid()
            Me.CancelButton = cmdClose
            gridView.Focus()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Needs the CashBookUpdate setting to be True. Works like New but keeps the loaded values and
    ''' key, so Submit rewrites the row for the current txtEntryNo.
    ''' </summary>
    Private Sub CmdUpdate_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdUpdate.Click
        If CashBookUpdate = "True" Then
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)
            flagUpdate = True
            flagInsert = False
            CmdNew.Enabled = False
            CmdUpdate.Enabled = False
            CmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdPrint.Enabled = False
            cmdSave.Enabled = True
            txtMsg.Text = ""

        Else
            MsgPermision()
        End If
    End Sub

    Private Sub CmdDelete_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CmdDelete.Click
        delete()
    End Sub

    ''' <summary>
    ''' Cancels editing: locks the fields and clears both flags without reloading. Whatever was
    ''' typed stays on screen until the next load.
    ''' </summary>
    Private Sub cmdOut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOut.Click
        CmdNew.Enabled = True
        CmdUpdate.Enabled = True
        CmdDelete.Enabled = True
        cmdGrid.Enabled = True
        CmdExit.Enabled = True
        cmdPrint.Enabled = True
        cmdSave.Enabled = False
        ReadOnlyPanel1(True)
        EnabledTruePanel1(False)
        flagInsert = False
        flagUpdate = False
    End Sub

    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub

    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub

    ''' <summary>
    ''' Jumps to the row with the highest key.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        mytable = getSQLResult("Select max(EntryNo) from tblBilty ", False)
        loadindividual("Select * from tblBilty where EntryNo='" & mytable.Rows(0).Item(0).ToString & "'")
    End Sub

    ''' <summary>
    ''' Jumps to the row with the lowest key.
    ''' </summary>
    Private Sub cmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        mytable = getSQLResult("Select min(EntryNo) from tblBilty ", False)
        loadindividual("Select * from tblBilty where EntryNo='" & mytable.Rows(0).Item(0).ToString & "'")
    End Sub

    ''' <summary>
    ''' Steps one number up from the current key unless it is already at the max, then loads that
    ''' key. Example: at B0000005 with max B0000009 it loads B0000006. If that number was deleted,
    ''' the fields clear but the number stays, so the next press carries on from it. The key is
    ''' rebuilt with a literal B.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        mytable = getSQLResult("Select max(EntryNo) from tblBilty ", False)
        Dim Var As String = mytable.Rows(0).Item(0).ToString
        Var = Mid(Var, 2, Var.Length)
        Var1 = txtEntryNo.Text
        Var1 = Mid(Var1, 2, Var1.Length)
        ' Compares the digit parts as numbers, not as text.
        If Val(Var1) < Val(Var) Then
            Var1 = txtEntryNo.Text
            txtEntryNo.Text = Mid(Var1, 2, Var1.Length)
            txtEntryNo.Text = "B" & Format(CDec(Val(txtEntryNo.Text) + 1), "0000000")
        End If
        loadindividual("Select * from tblBilty where EntryNo='" & txtEntryNo.Text & "'")
    End Sub

    ''' <summary>
    ''' Mirror of cmdNext. It steps one number down unless the key is already at the min, e.g.
    ''' B0000006 to B0000005.
    ''' </summary>
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        mytable = getSQLResult("Select min(EntryNo) from tblBilty ", False)
        Dim Var As String = mytable.Rows(0).Item(0).ToString
        Var = Mid(Var, 2, Var.Length)
        Var1 = txtEntryNo.Text
        Var1 = Mid(Var1, 2, Var1.Length)
        If Val(Var1) > Val(Var) Then
            Var1 = txtEntryNo.Text
            txtEntryNo.Text = Mid(Var1, 2, Var1.Length)
            txtEntryNo.Text = "B" & Format(CDec(Val(txtEntryNo.Text) - 1), "0000000")
        End If
        loadindividual("Select * from tblBilty where EntryNo='" & txtEntryNo.Text & "'")
    End Sub

    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        If Not txtSearch.Text = "" Then
            ' Uppercased first so that a typed lowercase b is taken as the prefix.
            txtSearch.Text = UCase(txtSearch.Text)
            Var1 = Mid(txtSearch.Text, 1, 1)
            ' A value starting with B is used as a full EntryNo. Anything else is read as the bare
            ' number and padded, e.g. 42 becomes B0000042. Text that is not numeric is read
            ' as 0.
            If Var1 = "B" Then
                loadindividual("Select * from tblBilty where EntryNo='" & SqlText(txtSearch.Text) & "'")
            Else
                txtSearch.Text = "B" & Format(Val(txtSearch.Text), "0000000")
                loadindividual("Select * from tblBilty where EntryNo='" & txtSearch.Text & "'")
            End If
        Else
            MsgBox("Please enter Entry No ")
            txtSearch.Focus()
        End If
    End Sub

    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Print()
    End Sub
    ''' <summary>
    ''' Builds a DataSet with two tables and prints it through one of two report classes. QryBilty
    ''' pairs every tblCompany row with the current tblBilty row, since the query has no join
    ''' condition. QryCompany holds all company rows. The viewer form is shown, and then the report
    ''' is sent to the printer.
    ''' </summary>
    Private Sub Print()
        Try
            Dim Report As New CryBilty01
            Dim AltReport As New CryBilty02
            Dim ds As DataSet
            Dim RptCash As New frmReport

            strQuery1 = "SELECT * FROM tblCompany, tblBilty where EntryNo='" & txtEntryNo.Text & "'"
            strQuery2 = "SELECT * FROM tblCompany"

            ds = New DataSet()
            report1 = New OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(ds, "QryBilty")
            report1.Dispose()
            report2 = New OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(ds, "QryCompany")
            report2.Dispose()
            ds.Dispose()
            ' CryBilty02 is used for one particular FirmName value and CryBilty01 for all others.
            ' Either way the whole DataSet is bound through the report's first table.
            If FirmName = "NORTHLINE CARRIERS" Then
                AltReport.Database.Tables(0).SetDataSource(ds)
                RptCash.CRV1.ReportSource = AltReport
            Else
                Report.Database.Tables(0).SetDataSource(ds)
                RptCash.CRV1.ReportSource = Report
            End If
            RptCash.CRV1.RefreshReport()

            RptCash.Show()
            RptCash.CRV1.PrintReport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try


    End Sub
    ''' <summary>
    ''' Enter runs the search. An empty box is ignored here, so the search's warning message is not
    ''' shown.
    ''' </summary>
    Private Sub txtSearch_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Not txtSearch.Text = "" Then
                cmdSearch_Click(Me, e)
            End If
        End If
    End Sub
    ''' <summary>
    ''' Opens the list as soon as focus arrives, so a value can be picked without the mouse.
    ''' </summary>
    Private Sub cboPayMode_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPayMode.GotFocus
        cboPayMode.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Enter copies the bilty date into txtInvDate as a default before moving to the bilty number.
    ''' </summary>
    Private Sub dtpBiltyDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles dtpBiltyDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtInvDate.Text = dtpBiltyDate.Text
            txtBiltyNo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Enter moves forward and Up moves back along the entry order. Most text fields uppercase
    ''' their value on leaving, as here.
    ''' </summary>
    Private Sub txtInvNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtInvNo.Text = UCase(txtInvNo.Text)
            txtInvDate.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtInvNo.Text = UCase(txtInvNo.Text)
            txtBiltyNo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Entry order runs date, bilty no, invoice no, invoice date, from, to, delivery address,
    ''' vehicle, consignor, GSTINs, description, amounts, pay mode, GSTIN-paid-by and seal no.
    ''' </summary>
    Private Sub txtFrom_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFrom.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFrom.Text = UCase(txtFrom.Text)
            txtTo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtFrom.Text = UCase(txtFrom.Text)
            txtInvDate.Focus()
        End If
    End Sub
    Private Sub txtTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTo.Text = UCase(txtTo.Text)
            txtDeliveryAddress.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtTo.Text = UCase(txtTo.Text)
            txtFrom.Focus()
        End If
    End Sub
    Private Sub txtDeliveryAddress_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDeliveryAddress.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtVehicleNo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtTo.Focus()
        End If
    End Sub
    Private Sub txtVehicleNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtVehicleNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtVehicleNo.Text = UCase(txtVehicleNo.Text)
            txtConsignor.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtVehicleNo.Text = UCase(txtVehicleNo.Text)
            txtDeliveryAddress.Focus()
        End If
    End Sub
    Private Sub txtConsignor_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsignor.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtConsignorGSTIN.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtVehicleNo.Focus()
        End If
    End Sub
    Private Sub txtConsignorGSTIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsignorGSTIN.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtConsignorGSTIN.Text = UCase(txtConsignorGSTIN.Text)
            txtConsignee.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtConsignorGSTIN.Text = UCase(txtConsignorGSTIN.Text)
            txtConsignor.Focus()
        End If
    End Sub
    Private Sub txtConsignee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsignee.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtConsigneeGSTIN.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtConsignorGSTIN.Focus()
        End If
    End Sub
    Private Sub txtConsigneeGSTIN_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtConsigneeGSTIN.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtConsigneeGSTIN.Text = UCase(txtConsigneeGSTIN.Text)
            txtDescriptionOfGoods.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtConsigneeGSTIN.Text = UCase(txtConsigneeGSTIN.Text)
            txtConsignee.Focus()
        End If
    End Sub
    Private Sub txtDescriptionOfGoods_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDescriptionOfGoods.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtValueOfGoods.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtConsigneeGSTIN.Focus()
        End If
    End Sub
    ''' <summary>
    ''' A key counts as non-numeric unless it is an unshifted top-row digit, a numpad digit,
    ''' Backspace, numpad Decimal or the period key. Example: Shift+5 is flagged, plain 5 is not.
    ''' Enter and Up are flagged too, which only cancels their KeyPress character, while the focus
    ''' move below still happens.
    ''' </summary>
    Private Sub txtValueOfGoods_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtValueOfGoods.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            If e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        ' Unlike Freight, leaving this box does not run txtformat. It is formatted later, when
        ' another amount box is left or the form is saved.
        If e.KeyCode = Keys.Enter Then
            txtFreight.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtDescriptionOfGoods.Focus()
        End If
    End Sub
    Private Sub txtFreight_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFreight.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            If e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        ' Recomputes taxes, total and balance on leaving, so the derived boxes update while the
        ' user types.
        If e.KeyCode = Keys.Enter Then
            txtformat()
            txtKanta.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtformat()
            txtValueOfGoods.Focus()
        End If
    End Sub
    Private Sub txtKanta_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtKanta.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            If e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtformat()
            txtGR.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtformat()
            txtFreight.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Leaving GR does not recompute. The new base shows up once CGSTPer or a later box is left, or
    ''' on save.
    ''' </summary>
    Private Sub txtGR_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtGR.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            If e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtCGSTPer.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtKanta.Focus()
        End If
    End Sub
    Private Sub txtCGSTPer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCGSTPer.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            If e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtformat()
            txtIGSTPer.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtformat()
            txtGR.Focus()
        End If
    End Sub
    Private Sub txtIGSTPer_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtIGSTPer.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            If e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtformat()
            txtAdvance.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtformat()
            txtCGSTPer.Focus()
        End If
    End Sub
    Private Sub txtAdvance_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAdvance.KeyDown
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            If e.KeyCode < Keys.NumPad0 Or e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        If e.KeyCode <> Keys.OemPeriod Then
                            nonNumberEntered = True
                        End If
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            txtformat()
            cboPayMode.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtformat()
            txtIGSTPer.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Left, not Up, goes back from the combo boxes.
    ''' </summary>
    Private Sub cboPayMode_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPayMode.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboGSTINPaidBy.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            txtAdvance.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Cancels the character whose KeyDown was flagged, so it never reaches the box. Each numeric
    ''' box has its own pair of handlers.
    ''' </summary>
    Private Sub txtValueOfGoods_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtValueOfGoods.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub txtKanta_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtKanta.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub txtCGSTPer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtCGSTPer.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub txtIGSTPer_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtIGSTPer.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub txtAdvance_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtAdvance.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    Private Sub txtBiltyNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBiltyNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtBiltyNo.Text = UCase(txtBiltyNo.Text)
            txtInvNo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtBiltyNo.Text = UCase(txtBiltyNo.Text)
            dtpBiltyDate.Focus()
        End If
    End Sub
    Private Sub cboGSTINPaidBy_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGSTINPaidBy.GotFocus
        cboGSTINPaidBy.DroppedDown = True
    End Sub
    Private Sub cboGSTINPaidBy_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGSTINPaidBy.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSealNo.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboPayMode.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Seal no is the last field, and Enter here saves the record straight away.
    ''' </summary>
    Private Sub txtSealNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSealNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSealNo.Text = UCase(txtSealNo.Text)
            CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtSealNo.Text = UCase(txtSealNo.Text)
            cboGSTINPaidBy.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Cancels characters flagged by txtGR's KeyDown.
    ''' </summary>
    Private Sub txtGR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtGR.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
    ''' <summary>
    ''' The invoice date is not uppercased, unlike its neighbours.
    ''' </summary>
    Private Sub txtInvDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFrom.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtInvNo.Focus()
        End If
    End Sub
    ''' <summary>
    ''' Cancels characters flagged by txtFreight's KeyDown.
    ''' </summary>
    Private Sub txtFreight_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFreight.KeyPress
        If nonNumberEntered = True Then e.Handled = True
    End Sub
End Class
