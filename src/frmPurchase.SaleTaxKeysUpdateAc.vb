Imports System.IO
Imports VeldeTra.ModConnectivity
Imports VeldeTra.ModFunction

Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form


#Region "Other Functions"

    ''' <summary>
    ''' KeyDown runs before KeyPress for the same keystroke, so the nonNumberEntered flag set here
    ''' is what txtSScheme1_KeyPress reads to decide whether to drop the character. Only top-row
    ''' digits without Shift, numpad digits and Backspace leave the flag False. Enter and Up also
    ''' set it True, but they are handled below as navigation.
    ''' </summary>
    Private Sub txtSBonus1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSBonus1.KeyDown
        ' The flag is shared by every KeyPress handler in the form, so it is cleared on every
        ' keystroke and a block from an earlier key cannot carry over.
        nonNumberEntered = False
        ' Determine whether keystroke is a number from the top of the keyboard.
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            ' Determine whether keystroke is a number from the keypad.
            If e.KeyCode < System.Windows.Forms.Keys.NumPad0 Or e.KeyCode > System.Windows.Forms.Keys.NumPad9 Then
                ' Determine whether keystroke is a backspace.
                If e.KeyCode <> Keys.Back Then
                    'Not a backspace.
                    nonNumberEntered = True
                End If
            End If
        End If
        ' Enter moves forward to the next sale field that is both visible and has its PurchaseStop
        ' setting equal to the string "True". txtSBonus2 uses the same PurchaseStopSBonus setting
        ' as txtSBonus1.
        If e.KeyCode = Keys.Enter Then
            If txtSBonus2.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus2.Focus()
            ElseIf txtSBatchInInv.Visible = True And PurchaseStopSBatchInInv = "True" Then
                txtSBatchInInv.Focus()
            Else
                ' When no later field qualifies, the sale group is hidden and cmdOk_Click is
                ' called directly, with this KeyEventArgs passed as its e.
                GroupSale.Visible = False
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up walks backward through Surcharge, Exice, Cst, Disc, RateC and RateB, taking the first
        ' one that is visible and has its stop set. If none match, focus goes to txtSRateA without
        ' any check. For example, if Surcharge is hidden and Exice is visible with its stop set to
        ' "True", focus lands on txtSExice.
        If e.KeyCode = Keys.Up Then
            If txtSSurcharge.Visible = True And PurchaseStopSSurcharge = "True" Then
                txtSSurcharge.Focus()
            ElseIf txtSExice.Visible = True And PurchaseStopSExice = "True" Then
                txtSExice.Focus()
            ElseIf txtSCst.Visible = True And PurchaseStopSCst = "True" Then
                txtSCst.Focus()
            ElseIf txtSDisc.Visible = True And PurchaseStopSDisc = "True" Then
                txtSDisc.Focus()
            ElseIf txtSRateC.Visible = True And PurchaseStopSRateC = "True" Then
                txtSRateC.Focus()
            ElseIf txtSRateB.Visible = True And PurchaseStopSRateB = "True" Then
                txtSRateB.Focus()
            Else
                txtSRateA.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Uses the same digit-only filter as txtSBonus1. Because txtSBonus2 is later in the chain,
    ''' Enter can only go on to txtSBatchInInv or finish the entry.
    ''' </summary>
    Private Sub txtSBonus2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSBonus2.KeyDown
        nonNumberEntered = False
        ' Determine whether keystroke is a number from the top of the keyboard.
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            ' Determine whether keystroke is a number from the keypad.
            If e.KeyCode < System.Windows.Forms.Keys.NumPad0 Or e.KeyCode > System.Windows.Forms.Keys.NumPad9 Then
                ' Determine whether keystroke is a backspace.
                If e.KeyCode <> Keys.Back Then
                    'Not a backspace.
                    nonNumberEntered = True
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If txtSBatchInInv.Visible = True And PurchaseStopSBatchInInv = "True" Then
                txtSBatchInInv.Focus()
            Else
                GroupSale.Visible = False
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up tries txtSBonus1 first and then follows the same backward order as the other sale
        ' fields, ending on txtSRateA.
        If e.KeyCode = Keys.Up Then
            If txtSBonus1.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus1.Focus()
            ElseIf txtSSurcharge.Visible = True And PurchaseStopSSurcharge = "True" Then
                txtSSurcharge.Focus()
            ElseIf txtSExice.Visible = True And PurchaseStopSExice = "True" Then
                txtSExice.Focus()
            ElseIf txtSCst.Visible = True And PurchaseStopSCst = "True" Then
                txtSCst.Focus()
            ElseIf txtSDisc.Visible = True And PurchaseStopSDisc = "True" Then
                txtSDisc.Focus()
            ElseIf txtSRateC.Visible = True And PurchaseStopSRateC = "True" Then
                txtSRateC.Focus()
            ElseIf txtSRateB.Visible = True And PurchaseStopSRateB = "True" Then
                txtSRateB.Focus()
            Else
                txtSRateA.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Same digit filter as the bonus fields, except that the keypad Decimal key and the
    ''' main-keyboard period also pass, so fractional values can be typed.
    ''' </summary>
    Private Sub txtSCst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSCst.KeyDown
        nonNumberEntered = False
        ' Determine whether keystroke is a number from the top of the keyboard.
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            ' Determine whether keystroke is a number from the keypad.
            If e.KeyCode < System.Windows.Forms.Keys.NumPad0 Or e.KeyCode > System.Windows.Forms.Keys.NumPad9 Then
                ' Determine whether keystroke is a backspace.
                If e.KeyCode <> Keys.Back Then
                    'Not a backspace.
                    If e.KeyCode <> System.Windows.Forms.Keys.Decimal Then
                        If e.KeyCode <> System.Windows.Forms.Keys.OemPeriod Then nonNumberEntered = True
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' On Enter, non-empty text is rewritten to two decimals, so "5" becomes "5.00" and
            ' "7.5" becomes "7.50". CDec throws on text it cannot parse, for example "1.2.3".
            ' Empty text is left as it is.
            If txtSCst.Text <> "" Then txtSCst.Text = Format(CDec(txtSCst.Text), "0.00")
            ' Enter moves forward in the order Exice, Surcharge, Bonus1, Bonus2, BatchInInv,
            ' skipping any field that is hidden or whose stop setting is not "True".
            If txtSExice.Visible = True And PurchaseStopSExice = "True" Then
                txtSExice.Focus()
            ElseIf txtSSurcharge.Visible = True And PurchaseStopSSurcharge = "True" Then
                txtSSurcharge.Focus()
            ElseIf txtSBonus1.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus1.Focus()
            ElseIf txtSBonus2.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus2.Focus()
            ElseIf txtSBatchInInv.Visible = True And PurchaseStopSBatchInInv = "True" Then
                txtSBatchInInv.Focus()
            Else
                GroupSale.Visible = False
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up from Cst only reaches the fields before it (Disc, RateC, RateB), with txtSRateA as
        ' the unconditional fallback.
        If e.KeyCode = Keys.Up Then
            If txtSDisc.Visible = True And PurchaseStopSDisc = "True" Then
                txtSDisc.Focus()
            ElseIf txtSRateC.Visible = True And PurchaseStopSRateC = "True" Then
                txtSRateC.Focus()
            ElseIf txtSRateB.Visible = True And PurchaseStopSRateB = "True" Then
                txtSRateB.Focus()
            Else
                txtSRateA.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Works like txtSCst: decimal-capable key filter, two-decimal reformat on Enter, then forward
    ''' or backward navigation starting from this field's position in the chain.
    ''' </summary>
    Private Sub txtSExice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSExice.KeyDown
        nonNumberEntered = False
        ' Determine whether keystroke is a number from the top of the keyboard.
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            ' Determine whether keystroke is a number from the keypad.
            If e.KeyCode < System.Windows.Forms.Keys.NumPad0 Or e.KeyCode > System.Windows.Forms.Keys.NumPad9 Then
                ' Determine whether keystroke is a backspace.
                If e.KeyCode <> Keys.Back Then
                    'Not a backspace.
                    If e.KeyCode <> System.Windows.Forms.Keys.Decimal Then
                        If e.KeyCode <> System.Windows.Forms.Keys.OemPeriod Then nonNumberEntered = True
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' Same two-decimal normalisation as txtSCst, done before focus leaves the field.
            If txtSExice.Text <> "" Then txtSExice.Text = Format(CDec(txtSExice.Text), "0.00")
            If txtSSurcharge.Visible = True And PurchaseStopSSurcharge = "True" Then
                txtSSurcharge.Focus()
            ElseIf txtSBonus1.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus1.Focus()
            ElseIf txtSBonus2.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus2.Focus()
            ElseIf txtSBatchInInv.Visible = True And PurchaseStopSBatchInInv = "True" Then
                txtSBatchInInv.Focus()

            Else
                GroupSale.Visible = False
                cmdOk_Click(Me, e)
            End If
        End If
        ' Up tries Cst first and then the earlier rate and discount fields.
        If e.KeyCode = Keys.Up Then
            If txtSCst.Visible = True And PurchaseStopSCst = "True" Then
                txtSCst.Focus()
            ElseIf txtSDisc.Visible = True And PurchaseStopSDisc = "True" Then
                txtSDisc.Focus()
            ElseIf txtSRateC.Visible = True And PurchaseStopSRateC = "True" Then
                txtSRateC.Focus()
            ElseIf txtSRateB.Visible = True And PurchaseStopSRateB = "True" Then
                txtSRateB.Focus()
            Else
                txtSRateA.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Third of the decimal tax fields. Enter continues to the bonus fields and BatchInInv; Up
    ''' returns through Exice and Cst.
    ''' </summary>
    Private Sub txtSSurcharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSSurcharge.KeyDown
        nonNumberEntered = False
        ' Determine whether keystroke is a number from the top of the keyboard.
        If e.KeyCode < Keys.D0 Or e.KeyCode > Keys.D9 Or e.Shift Then
            ' Determine whether keystroke is a number from the keypad.
            If e.KeyCode < System.Windows.Forms.Keys.NumPad0 Or e.KeyCode > System.Windows.Forms.Keys.NumPad9 Then
                ' Determine whether keystroke is a backspace.
                If e.KeyCode <> Keys.Back Then
                    'Not a backspace.
                    If e.KeyCode <> System.Windows.Forms.Keys.Decimal Then
                        If e.KeyCode <> System.Windows.Forms.Keys.OemPeriod Then nonNumberEntered = True
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            ' Reformats to two decimals before moving on, for example "12" becomes "12.00".
            If txtSSurcharge.Text <> "" Then txtSSurcharge.Text = Format(CDec(txtSSurcharge.Text), "0.00")
            If txtSBonus1.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus1.Focus()
            ElseIf txtSBonus2.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus2.Focus()
            ElseIf txtSBatchInInv.Visible = True And PurchaseStopSBatchInInv = "True" Then
                txtSBatchInInv.Focus()
            Else
                GroupSale.Visible = False
                cmdOk_Click(Me, e)
            End If
        End If
        If e.KeyCode = Keys.Up Then
            If txtSExice.Visible = True And PurchaseStopSExice = "True" Then
                txtSExice.Focus()
            ElseIf txtSCst.Visible = True And PurchaseStopSCst = "True" Then
                txtSCst.Focus()
            ElseIf txtSDisc.Visible = True And PurchaseStopSDisc = "True" Then
                txtSDisc.Focus()
            ElseIf txtSRateC.Visible = True And PurchaseStopSRateC = "True" Then
                txtSRateC.Focus()
            ElseIf txtSRateB.Visible = True And PurchaseStopSRateB = "True" Then
                txtSRateB.Focus()
            Else
                txtSRateA.Focus()
            End If
        End If

    End Sub


#End Region

    ''' <summary>
    ''' Only Y, N and Backspace pass the filter. Keys.Y and Keys.N match whether or not Shift is
    ''' held, so lowercase y and n get through as well.
    ''' </summary>
    Private Sub txtBatchInInv_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSBatchInInv.KeyDown
        nonNumberEntered = False
        If e.KeyCode <> Keys.N Then
            If e.KeyCode <> Keys.Y Then
                If e.KeyCode <> Keys.Back Then
                    nonNumberEntered = True
                    ' Enter is caught inside the "not Y/N/Backspace" branch. It uppercases the
                    ' text, so a typed "y" is stored as "Y", and then ends the sale entry the same
                    ' way the other fields do.
                    If e.KeyCode = Keys.Enter Then
                        txtSBatchInInv.Text = UCase(txtSBatchInInv.Text)
                        GroupSale.Visible = False
                        cmdOk_Click(Me, e)
                    End If
                End If
            End If
        End If

        ' This is the last field in the chain, so Up starts from txtSBonus2 and steps back through
        ' every earlier sale field, down to txtSRateA.
        If e.KeyCode = Keys.Up Then
            If txtSBonus2.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus2.Focus()
            ElseIf txtSBonus1.Visible = True And PurchaseStopSBonus = "True" Then
                txtSBonus1.Focus()
            ElseIf txtSSurcharge.Visible = True And PurchaseStopSSurcharge = "True" Then
                txtSSurcharge.Focus()
            ElseIf txtSExice.Visible = True And PurchaseStopSExice = "True" Then
                txtSExice.Focus()
            ElseIf txtSCst.Visible = True And PurchaseStopSCst = "True" Then
                txtSCst.Focus()
            ElseIf txtSDisc.Visible = True And PurchaseStopSDisc = "True" Then
                txtSDisc.Focus()
            ElseIf txtSRateC.Visible = True And PurchaseStopSRateC = "True" Then
                txtSRateC.Focus()
            ElseIf txtSRateB.Visible = True And PurchaseStopSRateB = "True" Then
                txtSRateB.Focus()
            Else
                txtSRateA.Focus()
            End If
        End If

    End Sub

    ''' <summary>
    ''' Setting Handled on KeyPress stops the character from reaching the text box. Each of these
    ''' KeyPress handlers relies on the nonNumberEntered value left by the most recent KeyDown.
    ''' </summary>
    Private Sub txtBatchInInv_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSBatchInInv.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If

    End Sub

    ''' <summary>
    ''' For txtSCst, a typed period gets through because its KeyDown whitelists Decimal and
    ''' OemPeriod.
    ''' </summary>
    Private Sub txtSCst_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSCst.KeyPress

        If nonNumberEntered = True Then
            e.Handled = True
        End If

    End Sub

    Private Sub txtSDisc_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSDisc.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtSExice_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSExice.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The handler named txtSPRD_KeyPress is wired to txtSRateA.
    ''' </summary>
    Private Sub txtSPRD_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSRateA.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The handler named txtSPTR_KeyPress is wired to txtSRateC.
    ''' </summary>
    Private Sub txtSPTR_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSRateC.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' The handler named txtSPTS_KeyPress is wired to txtSRateB.
    ''' </summary>
    Private Sub txtSPTS_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSRateB.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' The handler named txtSScheme1_KeyPress filters txtSBonus1, using the flag set by
    ''' txtSBonus1_KeyDown.
    ''' </summary>
    Private Sub txtSScheme1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSBonus1.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub


    ''' <summary>
    ''' The handler named txtSScheme2_KeyPress filters txtSBonus2, using the flag set by
    ''' txtSBonus2_KeyDown.
    ''' </summary>
    Private Sub txtSScheme2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSBonus2.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtSSurcharge_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtSSurcharge.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    Private Sub txtRate_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRate.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' On leaving the field, the text is uppercased first, so "n" is accepted as "N". Any other
    ''' value, including empty text, shows a message and is replaced with "Y".
    ''' </summary>
    Private Sub txtAllSalesInInv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAllSalesInInv.LostFocus
        txtAllSalesInInv.Text = UCase(txtAllSalesInInv.Text)
        If txtAllSalesInInv.Text = "N" Then Exit Sub
        If txtAllSalesInInv.Text = "Y" Then Exit Sub
        MsgBox("You can only enter Y/N")
        txtAllSalesInInv.Text = "Y"
    End Sub

    Private Sub txtFree_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtFree.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub


    Private Sub txtRpl_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtRpl.KeyPress
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' Yes re-runs UpdateAc for the purchase currently shown. No walks every purchase. Cancel does
    ''' nothing.
    ''' </summary>
    Private Sub cmdUpdateAc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdateAc.Click
        Dim Ans As DialogResult
        Ans = MessageBox.Show("Single Invoice? Press yes, All Invoice? Press No", "Valrador", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
        If Ans = Windows.Forms.DialogResult.Yes Then
            UpdateAc()
            MsgBox("Update successfully.")

        ElseIf Ans = Windows.Forms.DialogResult.No Then
            ' The walk starts by loading the first record through the navigation button handler,
            ' and that record is updated before the loop begins.
            CmdFirst_Click(Me, e)
            UpdateAc()
            ' The loop count comes from the highest PurNo for the selected DF, not from a row
            ' count.
            mytable = getSQLResult("Select Max (PurNo) from tblPurchaseMaster where DF='" & cboDF.Text & "'", False)
            Var1 = mytable.Rows(0).Item(0).ToString
            ' Mid from position 3 drops the first two characters and Val reads the number in the
            ' rest. For example, if the characters after the first two are "000125", the result is
            ' 125. An empty table gives "" and therefore 0, so the loop does not run.
            i = CInt(Val(Mid(Var1, 3, Var1.Length)))
            ' Each pass moves to the next record with cmdNext_Click and then updates it, so i
            ' passes plus the first record give i+1 calls to UpdateAc.
            For j = 0 To i - 1
                cmdNext_Click(Me, e)
                UpdateAc()
            Next
            MsgBox("Update successfully.")


        End If

    End Sub
    ''' <summary>
    ''' Splits each line's VAT figures into CST or Exice/Surcharge columns according to the master's
    ''' DealerType. It then recalculates the on-screen totals, submits the header, copies the header
    ''' date and account onto every detail row, and syncs dues with the payment mode.
    ''' </summary>
    Private Sub UpdateAc()
        Dim Cst As String
        Dim CST_On As String
        Dim CST_Val As String
        Dim EX As String
        Dim EX_On As String
        Dim EX_Val As String
        Dim Sur As String
        Dim Sur_On As String
        Dim Sur_Val As String


        ' Without an invoice number loaded there is nothing to update, and none of the later steps
        ' run.
        If txtInvNo.Text = "" Then Exit Sub
        mytable = getSQLResult("Select DealerType from tblPurchaseMaster where PurNo='" & txtPurNo.Text & "'", False)
        ' If there is no master row, BillingType becomes "". The split loop is skipped, but
        ' recalculation and submit below still run.
        If mytable.Rows.Count > 0 Then BillingType = mytable.Rows(0).Item(0).ToString Else BillingType = ""
        If BillingType = "Interstate" Or BillingType = "Intrastate" Then

            mytable = getSQLResult("Select VAT,VATOn,VatValue,SL from tblPurchaseDetails where PurNo='" & txtPurNo.Text & "' ", False)
            For i = 0 To mytable.Rows.Count - 1

                ' Val followed by CStr turns blank or non-numeric cells into "0", so the later
                ' CDec calls get a number.
                Var1 = CStr(Val(mytable.Rows(i).Item(0).ToString))
                Var2 = CStr(Val(mytable.Rows(i).Item(1).ToString))
                Var3 = CStr(Val(mytable.Rows(i).Item(2).ToString))
                Var4 = CStr(Val(mytable.Rows(i).Item(3).ToString))
                ' Interstate moves the whole VAT rate, base and value into the CST columns and
                ' zeros Exice and Surcharge.
                If BillingType = "Interstate" Then
                    Cst = Format(CDec(Val(Var1)), "0.00")
                    EX = "0"
                    Sur = "0"
                    CST_On = Format(CDec(Val(Var2)), "0.00")
                    EX_On = "0"
                    Sur_On = "0"
                    CST_Val = Format(CDec(Val(Var3)), "0.00")
                    EX_Val = "0"
                    Sur_Val = "0"
                Else
                    ' Intrastate halves the rate and value between Exice and Surcharge and gives
                    ' both the full base. For example, VAT 18 on 1000 with a value of 180 becomes
                    ' 9.00 on 1000.00 worth 90.00 in each of the two columns.
                    Cst = "0"
                    EX = Format(CDec(Val(Val(Var1) / 2)), "0.00")
                    Sur = Format(CDec(Val(Val(Var1) / 2)), "0.00")
                    CST_On = "0"
                    EX_On = Format(CDec(Val(Val(Var2))), "0.00")
                    Sur_On = Format(CDec(Val(Val(Var2))), "0.00")
                    CST_Val = "0"
                    EX_Val = Format(CDec(Val(Val(Var3) / 2)), "0.00")
                    Sur_Val = Format(CDec(Val(Val(Var3) / 2)), "0.00")
                End If

                ' When the GST setting is the string "False", every split column is written as
                ' zero, whatever the dealer type.
                If GST = "False" Then
                    Cst = "0"
                    EX = "0"
                    Sur = "0"
                    CST_On = "0"
                    EX_On = "0"
                    Sur_On = "0"
                    CST_Val = "0"
                    EX_Val = "0"
                    Sur_Val = "0"
                End If
                ' Each row is targeted by PurNo and its SL. SL is placed in the query unquoted, as
                ' a number.
                getSQLResult("Update tblPurchaseDetails set CST='" & Cst & "' ,CSTOn='" & CST_On & "',CSTValue='" & CST_Val & "',Exice='" & EX & "' ,ExiceOn='" & EX_On & "',ExiceValue='" & EX_Val & "',Surcharge='" & Sur & "' ,SurchargeOn='" & Sur_On & "',SurchargeValue='" & Sur_Val & "' where PurNo='" & txtPurNo.Text & "' and SL=" & Var4 & "  ", False)
            Next

        End If

        ' TaxCalculation and txtFormat run after the detail rows are rewritten, so the totals are
        ' rebuilt before Submit saves them.
        Call TaxCalculation()
        Call txtFormat()

        flagSubmit = False
        ' PayAmount is read from the recalculated payable amount before NumToWord and Submit run.
        PayAmount = txtPayableAmount.Text
        Call NumToWord()
        Call Submit()
        ' Stamps every detail row of this purchase with the header's date, account number and
        ' account name.
        Call getSQLResult("Update tblPurchaseDetails set Dated='" & dtpBDate.Text & "' ,AccountNo='" & txtAccountNo.Text & "',AccountName='" & cboAccountName.Text & "' where PurNo='" & txtPurNo.Text & "'  ", False)
        ' CREDIT saves dues and CASH deletes them. Any other mode leaves dues untouched.
        If cboMode.Text = "CREDIT" Then
            Call SaveDues()
        ElseIf cboMode.Text = "CASH" Then
            Call DeleteDues()
        End If

    End Sub
    ''' <summary>
    ''' If background audio is enabled, a spoken prompt is chosen to match the label, either the
    ''' batch prompt or the lot prompt. It is played only when the file exists.
    ''' </summary>
    Private Sub cboBatchNo1_GotFocus(ByVal sender As Object, ByVal e As EventArgs) Handles cboBatchNo1.GotFocus
        If BackgroundMusic = "True" Then
            If lblBatchNo.Text = "Batch No" Then
                Var1 = AppStartupPath & "\Files\Audio\BatchNoT.mp3"
            Else
                Var1 = AppStartupPath & "\Files\Audio\LotNoT.mp3"
            End If
            If File.Exists(Var1) Then
                frmVideo.VideoPlayer.URL = Var1
            End If
        End If
        ' The combo is refilled on every focus with the product's batch numbers, newest BatchId
        ' first. The text is then cleared so the user starts a fresh choice.
        strQuery = "Select BatchNo1 from tblStockMaster where ProductId='" & ProductId & "' order by BatchId desc "
        FillCombo(cboBatchNo1, conSoft, strQuery, "BatchNo1", "")
        cboBatchNo1.Text = ""
        If BatchNoDropDown = "True" Then
            cboBatchNo1.DroppedDown = True
        End If
    End Sub

End Class
