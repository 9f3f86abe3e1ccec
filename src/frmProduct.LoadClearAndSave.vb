' Loads a product master row and a stock batch row into the form's controls, normalizes numeric
' boxes to fixed-decimal text, and drives the New, Save and Exit buttons. load and loadBatch run a
' parameterized OleDb query, copy the first row into controls, then call txtFormat; with no row
' they fall back to ClearText or ClearTextBatch. The two halves share the form, so each loader's
' txtFormat call also reformats the other half's boxes. CmdNew_Click sets flagInsert, which
' CmdSave_Click reads to decide whether to check for a duplicate name. CmdSave_Click validates and
' defaults fields in order, checks names against tblGeneralMaster, and only then calls Submit.
Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic
Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Rewrites every numeric box as fixed-decimal text and turns an empty box into a zero string.
    ''' For example, "12.5" becomes "12.50" and an empty purchase rate becomes "0.000". CDec throws
    ''' on non-numeric text, so a bad value stops the remaining boxes from being formatted. Inside
    ''' load and loadBatch that exception is caught and shown as a message.
    ''' </summary>
    Private Sub txtFormat()
        If txtMinimumMarzine.Text <> "" Then
            txtMinimumMarzine.Text = Format(CDec(txtMinimumMarzine.Text), "0.00")

        Else : txtMinimumMarzine.Text = "0.00"
        End If
        If txtMarzine.Text <> "" Then
            txtMarzine.Text = Format(CDec(txtMarzine.Text), "0.00")
        Else : txtMarzine.Text = "0.00"
        End If
        If txtMRP.Text <> "" Then
            txtMRP.Text = Format(CDec(txtMRP.Text), "0.00")
        Else : txtMRP.Text = "0.00"
        End If
        If txtSalesRateA.Text <> "" Then
            ' The sales rate A box keeps four decimals only when CompanyName1 equals that one
            ' literal. An empty box still becomes "0.00".
            If CompanyName1 = "MIBEFEN ENTERPRISES" Then
                txtSalesRateA.Text = Format(CDec(txtSalesRateA.Text), "0.0000")
            Else
                txtSalesRateA.Text = Format(CDec(txtSalesRateA.Text), "0.00")
            End If
        Else : txtSalesRateA.Text = "0.00"
        End If
        

        If txtSalesRateB.Text <> "" Then
            txtSalesRateB.Text = Format(CDec(txtSalesRateB.Text), "0.00")
        Else
            txtSalesRateB.Text = "0.00"
        End If
        If txtSalesRateC.Text <> "" Then
            txtSalesRateC.Text = Format(CDec(txtSalesRateC.Text), "0.00")
        Else : txtSalesRateC.Text = "0.00"
        End If
        ' Purchase rate is the only box kept at three decimals, and that includes its empty
        ' default.
        If txtPurchaseRate.Text <> "" Then
            txtPurchaseRate.Text = Format(CDec(txtPurchaseRate.Text), "0.000")
        Else : txtPurchaseRate.Text = "0.000"
        End If
        If txtSalesDisc.Text <> "" Then
            txtSalesDisc.Text = Format(CDec(txtSalesDisc.Text), "0.00")
        Else : txtSalesDisc.Text = "0.00"
        End If
        If txtDisc.Text <> "" Then
            txtDisc.Text = Format(CDec(txtDisc.Text), "0.00")
        Else : txtDisc.Text = "0.00"
        End If
        If txtCst.Text <> "" Then
            txtCst.Text = Format(CDec(txtCst.Text), "0.00")
        Else : txtCst.Text = "0.00"
        End If
        If txtExice.Text <> "" Then
            txtExice.Text = Format(CDec(txtExice.Text), "0.00")
        Else : txtExice.Text = "0.00"
        End If
        If txtSurcharge.Text <> "" Then
            txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
        Else : txtSurcharge.Text = "0.00"
        End If
        If txtNetRate.Text <> "" Then
            txtNetRate.Text = Format(CDec(txtNetRate.Text), "0.00")
        Else : txtNetRate.Text = "0.00"
        End If
        If txtGST.Text <> "" Then
            txtGST.Text = Format(CDec(txtGST.Text), "0.00")
        Else : txtGST.Text = "0.00"
        End If

        If txtCess.Text <> "" Then
            txtCess.Text = Format(CDec(txtCess.Text), "0.00")
        Else : txtCess.Text = "0.00"
        End If
        If txtCess2.Text <> "" Then
            txtCess2.Text = Format(CDec(txtCess2.Text), "0.00")
        Else : txtCess2.Text = "0.00"
        End If
    End Sub
    ''' <summary>
    ''' Fills a fresh DataSet under the table name tblProductMaster, passing values to AddParameters
    ''' as the query's parameters. Only the first returned row is copied into the product controls.
    ''' Any exception, including one raised by txtFormat, is reported with Err.Description and
    ''' leaves the fields partly filled.
    ''' </summary>
    Private Sub load(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim adp As OleDbDataAdapter
            Dim ds1 As DataSet = New DataSet
            Dim dr As DataRow
            ds1.Clear()
            adp = New OleDbDataAdapter(strsql, conSoft)
            AddParameters(adp.SelectCommand, values)
            adp.Fill(ds1, "tblProductMaster")
            ' If several rows match, every row after the first is ignored.
            If ds1.Tables("tblProductMaster").Rows.Count > 0 Then
                dr = ds1.Tables("tblProductMaster").Rows(0)

                cboGroup.Text = dr.Item("Groupp").ToString()

                txtId.Text = dr.Item("ProductId").ToString()
                txtCode.Text = dr.Item("ProductCode").ToString()
                txtName.Text = dr.Item("ProductName").ToString()
                cboCompany.Text = dr.Item("Company").ToString()
                cboComposition.Text = dr.Item("Composition").ToString()
                cboUnit.Text = dr.Item("Unit").ToString()
                txtPacking.Text = dr.Item("Packing").ToString()
                cboDiscAllow.Text = dr.Item("DiscAllow").ToString()
                cboStatus.Text = dr.Item("Status").ToString()
                cboSalesVAT.Text = dr.Item("SalesVAT").ToString()
                cboPurchaseVAT.Text = dr.Item("PurchaseVat").ToString()
                cboRackNo.Text = dr.Item("RackNo").ToString()

                txtCBPack.Text = dr.Item("CBPack").ToString()
                cboHighlight.Text = dr.Item("HighLight").ToString()
                txtMinimumQty.Text = dr.Item("MinQty").ToString()
                txtMaximumQty.Text = dr.Item("MaxQty").ToString()
                cboAllowInInv.Text = dr.Item("AllowInInv").ToString()
                txtMinimumMarzine.Text = dr.Item("MinMarzine").ToString()
                dtpOpDate.Text = dr.Item("OpeningDate").ToString()

                cboCategory.Text = dr.Item("Category").ToString()
                txtGST.Text = dr.Item("GST").ToString()
                txtCess.Text = dr.Item("Cess").ToString()
                txtCess2.Text = dr.Item("Cess2").ToString()
                cboHSNCode.Text = dr.Item("HSNCode").ToString()
                txtCommodity.Text = dr.Item("Commodity").ToString()

                ' txtFormat also reformats the batch boxes that this method never sets. They keep
                ' their current text, and any that are empty become zeros, so an empty MRP box
                ' shows "0.00".
                txtFormat()
                ' The adapter and DataSet are disposed only on this branch, when a row was found.
                adp.Dispose()
                ds1.Dispose()
            Else
                ' Only product-level controls are cleared; batch boxes and both date pickers keep
                ' their current values.
                Call ClearText()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Blanks the product-level controls and the ten txtC boxes, but not the batch controls or the
    ''' date pickers. Both load, when no row is found, and CmdNew_Click rely on it.
    ''' </summary>
    Private Sub ClearText()
        cboGroup.Text = ""


        txtId.Text = ""
        txtCode.Text = ""
        txtName.Text = ""
        cboCompany.Text = ""
        cboComposition.Text = ""
        cboUnit.Text = ""
        txtPacking.Text = ""
        cboDiscAllow.Text = ""
        cboStatus.Text = ""
        cboSalesVAT.Text = ""
        cboPurchaseVAT.Text = ""
        cboRackNo.Text = ""
        txtCBPack.Text = ""
        cboHighlight.Text = ""
        txtMinimumQty.Text = ""
        txtMaximumQty.Text = ""
        cboAllowInInv.Text = ""
        txtMinimumMarzine.Text = ""
        cboCategory.Text = ""
        txtGST.Text = ""
        txtCess.Text = ""
        txtCess2.Text = ""
        cboHSNCode.Text = ""
        txtCommodity.Text = ""


        txtC1.Text = ""
        txtC2.Text = ""
        txtC3.Text = ""
        txtC4.Text = ""
        txtC5.Text = ""
        txtC6.Text = ""
        txtC7.Text = ""
        txtC8.Text = ""
        txtC9.Text = ""
        txtC10.Text = ""
    End Sub
    ''' <summary>
    ''' Works like load but for tblStockMaster, and copies its first row into the batch controls. It
    ''' also overwrites txtId with that batch's ProductId. It sets the form-level BatchId and
    ''' DetailsFromProduct, which ClearTextBatch resets.
    ''' </summary>
    Private Sub loadBatch(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim adp As OleDbDataAdapter
            Dim ds1 As DataSet = New DataSet
            Dim dr As DataRow
            ds1.Clear()

            adp = New OleDbDataAdapter(strsql, conSoft)
            AddParameters(adp.SelectCommand, values)
            adp.Fill(ds1, "tblStockMaster")
            If ds1.Tables("tblStockMaster").Rows.Count > 0 Then
                dr = ds1.Tables("tblStockMaster").Rows(0)
                BatchId = dr.Item("BatchId").ToString()
                DetailsFromProduct = dr.Item("DetailsFrom").ToString()
                txtId.Text = dr.Item("ProductId").ToString()
                txtBatchNo1.Text = dr.Item("BatchNo1").ToString()
                txtBatchNo2.Text = dr.Item("BatchNo2").ToString()
                dtpEXP.Text = dr.Item("Exp").ToString()
                txtMRP.Text = dr.Item("Mrp").ToString()
                txtSalesRateA.Text = dr.Item("SRateA").ToString()
                txtSalesRateB.Text = dr.Item("SRateB").ToString()
                txtSalesRateC.Text = dr.Item("SRateC").ToString()
                txtPurchaseRate.Text = dr.Item("PurchaseRate").ToString()
                txtScheme1.Text = dr.Item("Scheme1").ToString()
                txtScheme2.Text = dr.Item("Scheme2").ToString()
                txtSalesDisc.Text = dr.Item("SalesDisc").ToString()
                txtSalesScheme1.Text = dr.Item("SalesScheme1").ToString()
                txtSalesScheme2.Text = dr.Item("SalesScheme2").ToString()
                txtDisc.Text = dr.Item("Disc").ToString()
                txtCst.Text = dr.Item("Cst").ToString()
                txtExice.Text = dr.Item("Exice").ToString()
                txtSurcharge.Text = dr.Item("Surcharge").ToString()
                txtNetRate.Text = dr.Item("NetRate").ToString()
                cboGodown.Text = dr.Item("Godown").ToString()
                txtOpeningQty.Text = dr.Item("OpeningQty").ToString()
                txtBatchInInv.Text = dr.Item("BatchInInv").ToString()
                txtMarzine.Text = dr.Item("Marzine").ToString()
                dtpOpDate2.Text = dr.Item("OpeningDate").ToString()
                txtSC1.Text = dr.Item("C1").ToString()
                txtSC2.Text = dr.Item("C2").ToString()
                txtSC3.Text = dr.Item("C3").ToString()
                txtSC4.Text = dr.Item("C4").ToString()
                
                ' Every value has already been copied into a control, so disposing before
                ' formatting loses nothing.
                adp.Dispose()
                ds1.Dispose()
                ' This pass also formats the product boxes GST, Cess, Cess2 and minimum margin,
                ' along with the batch rates just loaded.
                Call txtFormat()
            Else
                Call ClearTextBatch()
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    ''' <summary>
    ''' Resets the batch controls and the shared BatchId and DetailsFromProduct, so later code sees
    ''' no batch selected. dtpOpDate2 is left as it was.
    ''' </summary>
    Private Sub ClearTextBatch()
        DetailsFromProduct = ""
        BatchId = ""

        txtBatchNo1.Text = ""
        txtBatchNo2.Text = ""
        dtpEXP.Text = ""
        txtMRP.Text = ""
        txtSalesRateA.Text = ""
        txtSalesRateB.Text = ""
        txtSalesRateC.Text = ""
        txtPurchaseRate.Text = ""
        txtScheme1.Text = ""
        txtScheme2.Text = ""
        txtSalesDisc.Text = ""
        txtSalesScheme1.Text = ""
        txtSalesScheme2.Text = ""
        txtDisc.Text = ""
        txtCst.Text = ""
        txtExice.Text = ""
        txtSurcharge.Text = ""
        txtNetRate.Text = ""
        cboGodown.Text = ""
        txtOpeningQty.Text = ""
        txtBatchInInv.Text = ""
        txtMarzine.Text = ""
        txtSC1.Text = ""
        txtSC2.Text = ""
        txtSC3.Text = ""
        txtSC4.Text = ""
    End Sub

    ''' <summary>
    ''' Runs only when the ProductNew setting is the string "True"; otherwise MsgPermision is shown.
    ''' It disables every action except Save, clears the product fields, then calls AutoCode and
    ''' fillgridbatch. It sets flagInsert so Save will check the name for duplicates.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        lblMsg.Text = ""
        If ProductNew = "True" Then
            cmdNew.Enabled = False
            cmdUpdate.Enabled = False
            cmdDelete.Enabled = False
            cmdGrid.Enabled = False
            cmdSave.Enabled = True
            ClearText()
            AutoCode()
            fillgridbatch()
            ReadOnlyPanel1(False)
            EnabledTruePanel1(True)
            flagInsert = True
            lblMsg.Text = ""
            ' The opening date is taken from the main form's date box text through CDate, so that
            ' text must parse as a date.
            dtpOpDate.Value = CDate(MDIForm2.dtpToday.Text)
            ' Focus goes to the first field the settings mark as a stop: group, then company,
            ' otherwise the name box.
            If cboGroup.Visible = True And ProdStopGroup = "True" Then
                cboGroup.Focus()
            ElseIf cboCompany.Visible = True And ProdStopCompany = "True" Then
                cboCompany.Focus()
            Else : txtName.Focus()
            End If
        Else : MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Each validation failure shows a message, focuses the box and exits before anything is saved.
    ''' Later steps also fill defaults, so a failed save can still leave some boxes changed.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' Guards calls made while Save is disabled, such as a direct call to this handler.
        If cmdSave.Enabled = False Then
            MsgBox("Invalid Update")
        Else
            Panel5.Visible = False
            txtC6.Text = UCase(txtC6.Text)
            ' Val reads only the leading number, so "18.00" and "18%" both pass this check as 18,
            ' while "15" fails it. An empty box gives 0 and passes. A trailing % is rejected later
            ' by the character scan below.
            If Val(txtGST.Text) <> "0" And Val(txtGST.Text) <> "3" And Val(txtGST.Text) <> "5" And Val(txtGST.Text) <> "12" And Val(txtGST.Text) <> "18" And Val(txtGST.Text) <> "28" And Val(txtGST.Text) <> "40" Then
                MsgBox("Invalid GST %")
                txtGST.Focus()
                Exit Sub
            End If
            ' A pack size of empty or "0" is stored as 1.
            If txtCBPack.Text = "" Or txtCBPack.Text = "0" Then
                txtCBPack.Text = "1"
            End If
            ' Only non-empty text is tested here, because empty text is defaulted on the next
            ' step.
            If txtMinimumMarzine.Text <> "" And Not IsNumeric(txtMinimumMarzine.Text) Then
                MsgBox("Invalid Minimum Margin")
                txtMinimumMarzine.Focus()
                Exit Sub
            End If
            If txtMinimumMarzine.Text = "" Then
                txtMinimumMarzine.Text = "0.00"
            Else : txtMinimumMarzine.Text = Format(CDec(txtMinimumMarzine.Text), "0.00")
            End If

            If txtName.Text = "" Then
                MsgBox("Please enter Product Name.")
                txtName.Focus()
                Exit Sub
            End If
            If cboSalesVAT.Visible = True And cboSalesVAT.Text = "" Then
                MsgBox("Please select VAT")
                cboSalesVAT.Focus()
                Exit Sub
            End If
            ' A hidden VAT combo cannot be filled by the user, so it gets a fixed code instead of
            ' failing validation.
            If cboSalesVAT.Visible = False Then
                cboSalesVAT.Text = "STF"
            End If
            If cboPurchaseVAT.Visible = True And cboPurchaseVAT.Text = "" Then
                MsgBox("Please select VAT")
                cboPurchaseVAT.Focus()
                Exit Sub
            End If
            If cboPurchaseVAT.Visible = False Then
                cboPurchaseVAT.Text = "PTF"
            End If
            If TextCase = "Upper Case" Then
                txtName.Text = StrConv(txtName.Text, VbStrConv.Uppercase, 3)
            ElseIf TextCase = "Proper Case" Then
                txtName.Text = StrConv(txtName.Text, VbStrConv.ProperCase, 3)
            End If
            ' Upper-casing happens before the defaults, so typed "yes" is saved as "YES" while an
            ' empty box gets "Yes".
            cboDiscAllow.Text = UCase(cboDiscAllow.Text)
            cboHighlight.Text = UCase(cboHighlight.Text)
            cboAllowInInv.Text = UCase(cboAllowInInv.Text)

            If cboDiscAllow.Text = "" Then
                cboDiscAllow.Text = "Yes"
            End If
            If cboStatus.Text = "" Then
                cboStatus.Text = "Show"
            End If
            If cboAllowInInv.Text = "" Then
                cboAllowInInv.Text = "Yes"
            End If
            If txtMinimumMarzine.Text <> "" Then
                txtMinimumMarzine.Text = Format(CDec(txtMinimumMarzine.Text), "0.00")

            Else : txtMinimumMarzine.Text = "0.00"
            End If

            ' Var1 is the 1-based position for Mid while i counts the loop from 0. For example,
            ' "Bob's" is rejected when Var1 reaches 4.
            Var1 = 1
            For i = 0 To txtName.TextLength - 1
                Var2 = Mid(txtName.Text, Var1, 1)
                Var1 = Val(Var1) + 1
                If Var2 = "'" Then
                    MsgBox("This symbol (" & Var2 & ")  not allowed.")
                    txtName.Focus()
                    Exit Sub
                End If
            Next i

            ' A % sign in GST or Cess is rejected here, before the IsNumeric checks, so the user
            ' gets a symbol-specific message.
            Var1 = 1
            For i = 0 To txtGST.TextLength - 1
                Var2 = Mid(txtGST.Text, Var1, 1)
                Var1 = Val(Var1) + 1
                If Var2 = "%" Then
                    MsgBox("This symbol (" & Var2 & ")  not allowed.")
                    txtGST.Focus()
                    Exit Sub
                End If
            Next i
            Var1 = 1
            For i = 0 To txtCess.TextLength - 1
                Var2 = Mid(txtCess.Text, Var1, 1)
                Var1 = Val(Var1) + 1
                If Var2 = "%" Then
                    MsgBox("This symbol (" & Var2 & ")  not allowed.")
                    txtCess.Focus()
                    Exit Sub
                End If
            Next i
            If txtGST.Text <> "" And Not IsNumeric(txtGST.Text) Then
                MsgBox("Invalid GST %")
                txtGST.Focus()
                Exit Sub
            End If
            If txtCess.Text <> "" And Not IsNumeric(txtCess.Text) Then
                MsgBox("Invalid Cess %")
                txtCess.Focus()
                Exit Sub
            End If
            ' Formatting happens only after IsNumeric passed, so the CDec calls here get numeric
            ' text.
            If txtGST.Text <> "" Then
                txtGST.Text = Format(CDec(txtGST.Text), "0.00")
            Else : txtGST.Text = "0.00"
            End If
            If txtCess.Text <> "" Then
                txtCess.Text = Format(CDec(txtCess.Text), "0.00")
            Else : txtCess.Text = "0.00"
            End If
            If txtMinimumQty.Text = "" Then
                txtMinimumQty.Text = "0"
            End If
            If cboCategory.Text = "" Then
                cboCategory.Text = "Goods"
            End If

            ' Only the first failing check is reported. The duplicate-name test runs only when
            ' adding a new product, and each combo is checked only when it is non-empty. A check
            ' counts as valid when the Name column of tblGeneralMaster has a match, with single
            ' quotes doubled inside the SQL literal.
            If flagInsert = True And isidexist("select count(ProductName) from tblProductMaster where  Productname = '" & Replace(txtName.Text, "'", "''") & "' ") Then
                MsgBox("Name is already exists.")
                txtName.Focus()
            ElseIf cboCompany.Text <> "" And isidexist("select count(Name) from tblGeneralMaster where  Name = '" & Replace(cboCompany.Text, "'", "''") & "' ") = False Then
                MsgBox("Invalid Company")
                cboCompany.Focus()
            ElseIf cboGroup.Text <> "" And isidexist("select count(Name) from tblGeneralMaster where  Name = '" & Replace(cboGroup.Text, "'", "''") & "' ") = False Then
                MsgBox("Invalid Group")
                cboGroup.Focus()
            ElseIf cboComposition.Text <> "" And isidexist("select count(Name) from tblGeneralMaster where  Name = '" & Replace(cboComposition.Text, "'", "''") & "' ") = False Then
                MsgBox("Invalid Composition")
                cboComposition.Focus()

            ElseIf cboUnit.Text <> "" And isidexist("select count(Name) from tblGeneralMaster where  Name = '" & Replace(cboUnit.Text, "'", "''") & "' ") = False Then
                MsgBox("Invalid Unit")
                cboUnit.Focus()
            ElseIf cboHSNCode.Text <> "" And isidexist("select count(Name) from tblGeneralMaster where  Name = '" & Replace(cboHSNCode.Text, "'", "''") & "' ") = False Then
                MsgBox("Invalid HSN Code")
                cboHSNCode.Focus()
            Else
                ' With fast track on, a successful save immediately starts another new entry,
                ' which clears the form again.
                Submit()
                If MDIForm2.chkFastTrack.Checked = True Then
                    CmdNew_Click(Me, e)
                End If
            End If
        End If
    End Sub
    ''' <summary>
    ''' When ExitAlert is "True", the form closes only if Answer is Yes after MsgExitWindow returns.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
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
End Class
