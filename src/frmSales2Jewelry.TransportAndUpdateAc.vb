' Handles keyboard navigation, bill recalculation and account updates for the jewelry sales form.
' Enter and Up keys move focus along the entry fields, skipping any field that is hidden or whose
' global SalesStop flag is not the string "True". Edits to the discount, less and add amounts, and
' the Update A/c button, all run the same chain: TaxCalculation, txtFormat, NumToWord, Submit,
' then SaveDues for CREDIT bills or DeleteDues otherwise. flagSubmit is set False while that chain
' runs and set back to True afterwards. cmdUpdateAc first rewrites each invoice line's CST, Exice
' and Surcharge columns from its VAT figures before running the chain.
Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form
#Region "Global Variables"
#End Region
    ''' <summary>
    ''' Switching the series stores it in DetailsFromSales, moves to the last record, refills the
    ''' grid, then reloads the master row matching both the series and whatever txtInvNo holds at
    ''' that point. Single quotes are doubled so the text can sit inside the SQL string literals.
    ''' The combo and grid-click flags are reset afterwards so later events start from a clean
    ''' state.
    ''' </summary>
    Private Sub cboDetailsFrom_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.SelectedIndexChanged
        DetailsFromSales = cboDetailsFrom.Text
        Call MoveLast()
        fillgrid()
        loadindividualSubmit("select * from tblSalesMaster2  where DetailsFrom= '" + cboDetailsFrom.Text.Replace("'", "''") + "'and InvNo = '" + txtInvNo.Text.Replace("'", "''") + "'  ")
        Call ClearControlsSave()
        FlagcomboAccount = False
        FlagcomboProduct = False
        flagGridClick = False
        txtFormat()
        LoadPrintingSetting()
    End Sub
    ''' <summary>
    ''' Enter gives focus to the first entry field, in bill order, that is visible and has its
    ''' SalesStop flag set to "True". A1 is checked first and needs Panel1 shown. If no field
    ''' qualifies, the line is committed directly through cmdOk_Click.
    ''' </summary>
    Private Sub txtTransport_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTransport.KeyDown
        If e.KeyCode = Keys.Enter Then
            If SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtCode.Visible = True And SalesStopCode = "True" Then
                txtCode.Focus()
            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                txtMrp.Focus()
            ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtCB.Visible = True And SalesStopCB = "True" Then
                txtCB.Focus()
            ElseIf txtQty.Visible = True And SalesStopQty = "True" Then
                txtQty.Focus()
            ElseIf txtFree.Visible = True And SalesStopFree = "True" Then
                txtFree.Focus()
            ElseIf txtBonus1.Visible = True And SalesStopBonus = "True" Then
                txtBonus1.Focus()
            ElseIf txtBonus2.Visible = True And SalesStopBonus = "True" Then
                txtBonus2.Focus()
            ElseIf txtSchemeDisc.Visible = True And SalesStopSchemeDisc = "True" Then
                txtSchemeDisc.Focus()
            ElseIf txtDisc.Visible = True And SalesStopDisc = "True" Then
                txtDisc.Focus()
            ElseIf cboBatchNo1.Visible = True And SalesStopBatchNo1 = "True" Then
                cboBatchNo1.Focus()
            ElseIf cboBatchNo2.Visible = True And SalesStopBatchNo2 = "True" Then
                cboBatchNo2.Focus()
            ElseIf dtpEXP.Visible = True And SalesStopExpiry = "True" Then
                dtpEXP.Focus()
            ElseIf cboVat.Visible = True And SalesStopVAT = "True" Then
                cboVat.Focus()
            ElseIf cboGodown.Visible = True And SalesStopGodown = "True" Then
                cboGodown.Focus()
            ElseIf txtCst.Visible = True And SalesStopCST = "True" Then
                txtCst.Focus()
            ElseIf txtExice.Visible = True And SalesStopExice = "True" Then
                txtExice.Focus()
            ElseIf txtSurcharge.Visible = True And SalesStopSurcharge = "True" Then
                txtSurcharge.Focus()
            Else
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up goes back to the header fields and hides Panel1 on every branch. cboAccountName is
        ' the fallback when salesman and mode are skipped.
        If e.KeyCode = Keys.Up Then
            If cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If

        End If
    End Sub

    ''' <summary>
    ''' Enter jumps from the LR date straight to product selection, and Up returns to the cases
    ''' field.
    ''' </summary>
    Private Sub txtLrDate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLrDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboProductName.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            txtCases.Focus()
        End If
    End Sub

    Private Sub txtPermitNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPermitNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtLrNo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' F11 on the New button, the Print button or the invoice number returns focus to the series
    ''' selector.
    ''' </summary>
    Private Sub cmdNew_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmdNew.KeyDown
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    Private Sub CmdPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles CmdPrint.KeyDown
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The invoice number cannot keep focus: any focus is sent on to cboDetailsFrom, so the number
    ''' is never typed into directly.
    ''' </summary>
    Private Sub txtInvNo_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtInvNo.GotFocus
        cboDetailsFrom.Focus()
    End Sub

    Private Sub txtInvNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtInvNo.KeyDown
        If e.KeyCode = Keys.F11 Then
            cboDetailsFrom.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Hides the last purchase and last sale popup grids and gives Escape back to cmdExit. Focus
    ''' returns to the quantity field.
    ''' </summary>
    Private Sub cmdExitPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExitPrint.Click
        gridLastPurDetails.Visible = False
        gridLastSaleDetails.Visible = False
        cmdExitPrint.Visible = False
        Me.CancelButton = cmdExit
        txtQty.Focus()
    End Sub

    ''' <summary>
    ''' Enter here commits the item line through cmdOk_Click, and Up goes back to the VAT combo.
    ''' </summary>
    Private Sub txtBatchToPrint_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBatchToPrint.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdOk_Click(Me, e)
        End If
        If e.KeyCode = Keys.Up Then
            cboVat.Focus()
        End If
    End Sub
    ''' <summary>
    ''' The godown list opens as soon as the combo gets focus, so the user can pick from it with the
    ''' arrow keys.
    ''' </summary>
    Private Sub cboGodown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGodown.GotFocus
        cboGodown.DroppedDown = True
    End Sub
    Private Sub cboGodown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGodown.KeyDown
        If e.KeyCode = Keys.Enter Then
            cboProductName.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboGroupp.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Enter recalculates only when the percent text is not exactly "0.00". Empty text takes the
    ''' inner else branch, which sets both the percent and the amount to "0".
    ''' </summary>
    Private Sub txtDiscPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiscPercent.KeyDown
        If e.KeyCode = Keys.Enter Then
            If (txtDiscPercent.Text <> "0.00") Then
                If txtDiscPercent.Text <> "" Then
                    ' The discount amount is txtDiscOn times the percent over 100. For example,
                    ' 2500 at 4 gives 100, shown as "100.00", and the percent is shown as "4.00".
                    ' Val reads non-numeric text as 0.
                    txtDiscAmount.Text = (Val(txtDiscOn.Text) * Val(txtDiscPercent.Text)) / 100
                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                ' flagSubmit stays False through the whole recalculate-and-save chain and becomes
                ' True only once dues are handled.
                flagSubmit = False
                TaxCalculation()
                txtFormat()
                NumToWord()
                Submit()
                ' Any mode other than CREDIT deletes dues here, whereas the other handlers act
                ' only on CREDIT or CASH.
                If cboMode.Text = "CREDIT" Then
                    Call SaveDues()
                Else
                    DeleteDues()
                End If
                ' After Submit, the payable amount is reformatted to two decimals for display.
                txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00")
                flagSubmit = True
            End If
        End If
    End Sub

    Private Sub cmdUpdateAc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUpdateAc.Click
        Dim FirstUpdate As String, SecondUpdate As String, ThirdUpdate As String, FourthUpdate As String, FifthUpdate As String
        Dim SixthUpdate As String, SeventhUpdate As String, EigthUpdate As String, NinthUpdate As String
        ' The dealer type on the invoice's master row decides the tax split. With no matching row,
        ' BillingType becomes "", so no detail rows are rewritten, but the totals are still
        ' recalculated below.
        mytable = getSQLResult("Select DealerType from tblSalesMaster2 where InvNo='" + txtInvNo.Text.Replace("'", "''") + "'", False)
        If mytable.Rows.Count > 0 Then
            BillingType = mytable.Rows(0)(0).ToString
        Else
            BillingType = ""
        End If
        If BillingType = "Interstate" Or BillingType = "Intrastate" Then
            mytable = getSQLResult("Select VAT,VATOn,VatValue,SL from tblSalesDetails2 where  InvNo='" + txtInvNo.Text.Replace("'", "''") + "' ", False)
            For i = 0 To mytable.Rows.Count - 1
                Var1 = Val(mytable.Rows(i)(0).ToString)
                var2 = Val(mytable.Rows(i)(1).ToString)
                Var3 = Val(mytable.Rows(i)(2).ToString)
                Var4 = Val(mytable.Rows(i)(3).ToString)
                ' Interstate puts the whole VAT rate, base and value into the CST columns.
                ' Intrastate halves each figure into the Exice and Surcharge columns. For example,
                ' VAT 18 on 1000 with a value of 180 gives CST 18.00/1000.00/180.00 for
                ' Interstate, or Exice and Surcharge each 9.00/500.00/90.00 for Intrastate.
                If BillingType = "Interstate" Then
                    FirstUpdate = Format(CDec(Val(Var1)), "0.00")
                    SecondUpdate = "0"
                    FifthUpdate = "0"
                    FourthUpdate = Format(CDec(Val(var2)), "0.00")
                    ThirdUpdate = "0"
                    SixthUpdate = "0"
                    SeventhUpdate = Format(CDec(Val(Var3)), "0.00")
                    EigthUpdate = "0"
                    NinthUpdate = "0"
                Else
                    FirstUpdate = "0"
                    SecondUpdate = Format(CDec(Val(Val(Var1) / 2)), "0.00")
                    FifthUpdate = Format(CDec(Val(Val(Var1) / 2)), "0.00")
                    FourthUpdate = "0"
                    ThirdUpdate = Format(CDec(Val(Val(var2) / 2)), "0.00")
                    SixthUpdate = Format(CDec(Val(Val(var2) / 2)), "0.00")
                    SeventhUpdate = "0"
                    EigthUpdate = Format(CDec(Val(Val(Var3) / 2)), "0.00")
                    NinthUpdate = Format(CDec(Val(Val(Var3) / 2)), "0.00")
                End If

                ' When GST is "False", all nine figures are zeroed, so every line's CST, Exice and
                ' Surcharge columns are cleared.
                If GST = "False" Then
                    FirstUpdate = "0"
                    SecondUpdate = "0"
                    FifthUpdate = "0"
                    FourthUpdate = "0"
                    ThirdUpdate = "0"
                    SixthUpdate = "0"
                    SeventhUpdate = "0"
                    EigthUpdate = "0"
                    NinthUpdate = "0"
                End If
                ' Each update targets a single detail row by invoice number and its SL serial,
                ' read from the same result row as the VAT figures.
                getSQLResult("Update tblSalesDetails2 set CST='" + FirstUpdate + "' ,CSTOn='" + FourthUpdate + "',CSTValue='" + SeventhUpdate + "',Exice='" + SecondUpdate + "' ,ExiceOn='" + ThirdUpdate + "',ExiceValue='" + EigthUpdate + "',Surcharge='" + FifthUpdate + "' ,SurchargeOn='" + SixthUpdate + "',SurchargeValue='" + NinthUpdate + "' where  InvNo='" + txtInvNo.Text.Replace("'", "''") + "' and SL=" + Var4 + "  ", False)
            Next
        End If
        TaxCalculation()
        txtFormat()
        flagSubmit = False
        ' PayAmount takes the payable text as it stands after TaxCalculation and txtFormat, before
        ' NumToWord and Submit run.
        PayAmount = txtPayableAmount.Text
        NumToWord()
        Submit()
        ' After Submit, the bill date and account are copied onto every detail row of the invoice,
        ' so those rows match the header.
        strQuery = "update tblSalesDetails2 set Dated='" + DtpDate.Text.Replace("'", "''") + "', AccountNo='" + txtAccountNo.Text.Replace("'", "''") + "',AccountName='" + cboAccountName.Text.Replace("'", "''") + "' where InvNo='" + txtInvNo.Text.Replace("'", "''") + "'  "
        getSQLResult(strQuery, False)
        ' CREDIT bills save dues and CASH bills delete them. Any other mode leaves dues untouched.
        If cboMode.Text = "CREDIT" Then
            Call SaveDues()
        ElseIf cboMode.Text = "CASH" Then
            Call DeleteDues()
        End If
        MsgBox("Update successfully.")
    End Sub

    ''' <summary>
    ''' Enter reruns the discount and total chain only when the less amount is not exactly "0.00".
    ''' Focus moves on to cboAdd either way.
    ''' </summary>
    Private Sub txtLessAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLessAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtLessAmount.Text <> "0.00" Then
                flagSubmit = False
                If txtDiscPercent.Text <> "" Then
                    txtDiscAmount.Text = (Val(txtDiscOn.Text) * Val(txtDiscPercent.Text)) / 100
                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                TaxCalculation()
                txtFormat()
                PayAmount = txtPayableAmount.Text
                NumToWord()
                Submit()
                If cboMode.Text = "CREDIT" Then
                    Call SaveDues()
                ElseIf cboMode.Text = "CASH" Then
                    Call DeleteDues()
                End If
                ' txtFormat runs again after dues are saved or deleted, so the totals are shown
                ' formatted once the chain ends.
                txtFormat()
                flagSubmit = True
            End If
            cboAdd.Focus()
        End If
        If e.KeyCode = Keys.Up Then
            cboLess.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Unlike the less amount, Enter here always recalculates, and it prompts for a rate each time.
    ''' </summary>
    Private Sub txtAddAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            flagSubmit = False
            If txtDiscPercent.Text <> "" Then
                txtDiscAmount.Text = (Val(txtDiscOn.Text) * Val(txtDiscPercent.Text)) / 100
                txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
            Else
                txtDiscPercent.Text = "0"
                txtDiscAmount.Text = "0"
            End If
            ' The typed rate is kept as text in Var1 and read through Val, so non-numeric input
            ' counts as 0 in the amount.
            Var1 = InputBox("Please enter Rate", "")
            ' Gold divides the product of txtSurOn and the rate by 10, and other groups
            ' divide that product by 1000. With 25 in txtSurOn and a rate of 60, gold gives
            ' 150.000 and any other group gives 1.500.
            If Groupp = "Gold" Then
                var2 = txtSurOn.Text
                txtAddAmount.Text = Format(CDec(Val(Val(txtSurOn.Text) * Val(Var1)) / 10), "0.000")
                ' The txtSurOn figure is also copied into txtCstAmount, and the rate with the
                ' current 12-hour time is written into cboAdd as the bill's add-line label.
                txtCstAmount.Text = txtSurOn.Text
                cboAdd.Text = "Bhaw  " + Var1 + " Rs. Per 10GM " + Format(Now, "hh:mm tt")
            Else
                txtAddAmount.Text = Format(CDec(Val(Val(txtSurOn.Text) * Val(Var1)) / 1000), "0.000")
                txtCstAmount.Text = txtSurOn.Text
                cboAdd.Text = "Bhaw  " + Var1 + " " + Format(Now, "hh:mm tt")
            End If
            ' From here the add handler follows the same recalculation, Submit and dues sequence
            ' as the less-amount handler.
            TaxCalculation()
            txtFormat()
            PayAmount = txtPayableAmount.Text
            NumToWord()
            Submit()
            If cboMode.Text = "CREDIT" Then
                Call SaveDues()
            ElseIf cboMode.Text = "CASH" Then
                Call DeleteDues()
            End If
            txtFormat()
            flagSubmit = True
        End If
        If e.KeyCode = Keys.Up Then
            cboAdd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' This handler and the KeyPress handlers below only read nonNumberEntered, which is set
    ''' outside them. Each one depends on the flag's value when the key arrives and rejects the
    ''' character only when the flag is True.
    ''' </summary>
    Private Sub txtRate_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRate.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control since it is non-numerical.
            e.Handled = True
        End If
    End Sub

    Private Sub txtFree_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFree.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control since it is non-numerical.
            e.Handled = True
        End If
    End Sub

    Private Sub txtRpl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRpl.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control since it is non-numerical.
            e.Handled = True
        End If
    End Sub

    Private Sub txtScheme1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonus1.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control since it is non-numerical.
            e.Handled = True
        End If
    End Sub

    Private Sub txtScheme2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtBonus2.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control since it is non-numerical.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' PrintPrev is True only for the duration of the cmdPrint_Click call, which lets the same
    ''' print routine serve both preview and print.
    ''' </summary>
    Private Sub cmdPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPreview.Click
        PrintPrev = True
        cmdPrint_Click(Me, e)
        PrintPrev = False
    End Sub

    Private Sub txtDisc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDisc.KeyPress
        If nonNumberEntered = True Then
            ' Stop the character from being entered into the control since it is non-numerical.
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter always goes to txtSize1, whatever its stop flag. Up walks backwards through the line
    ''' fields, then the A5 to A1 extra fields, which need Panel1 shown, then transport, salesman
    ''' and mode with Panel1 hidden. The account name is the final fallback.
    ''' </summary>
    Private Sub txtCB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCB.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSize1.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            If txtSize2.Visible = True And SalesStopSize = "True" Then
                txtSize2.Focus()
            ElseIf txtSize1.Visible = True And SalesStopSize = "True" Then
                txtSize1.Focus()
            ElseIf txtRate.Visible = True And SalesStopRate = "True" Then
                txtRate.Focus()
            ElseIf txtMrp.Visible = True And SalesStopMRP = "True" Then
                txtMrp.Focus()
            ElseIf cboProductName.Visible = True And SalesStopProductName = "True" Then
                cboProductName.Focus()
            ElseIf SalesStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            ElseIf SalesStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf SalesStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf SalesStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf SalesStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtTransport.Visible = True And SalesStopTransport = "True" Then
                Panel1.Visible = False
                txtTransport.Focus()
            ElseIf cboSalesMan.Visible = True And SalesStopSalesMan = "True" Then
                Panel1.Visible = False
                cboSalesMan.Focus()
            ElseIf cboMode.Visible = True And SalesStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub
End Class
