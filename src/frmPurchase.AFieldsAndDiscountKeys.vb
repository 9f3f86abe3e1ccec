' Drives keyboard navigation and total recalculation on the purchase form. In the header fields,
' Enter moves forward and Up moves back along a fixed field order. Each handler checks candidate
' fields in order and picks the first one that is visible and whose PurchaseStop setting equals
' the string "True". Panel1 is shown while focus lands in the optional group (cases, LR details,
' salesman, A1–A5) and hidden when focus goes to core header fields or the product row. Enter in
' the discount, less and add boxes recomputes the discount and then runs tax, formatting, word
' conversion, save and dues in sequence, with flagSubmit cleared while that runs. Smaller handlers
' validate a Y/N flag, open the control form behind a permission check, reload the form and print
' barcodes.
Imports System.Data.OleDb
Imports System.Data.SqlClient

Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enter walks forward through cases, salesman and A1–A5, then the product name; Up walks back
    ''' through the LR and transport fields to the bill header. For example, if txtCases is hidden,
    ''' PurchaseStopSalesMan is "False", and txtA1 is visible with PurchaseStopA1 "True", Enter
    ''' lands on txtA1 with Panel1 shown.
    ''' </summary>
    Private Sub txtLrDate_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLrDate.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' The first branch that matches wins, so field order here is the navigation order.
            ' "And" evaluates both sides, but both are plain property reads.
            If txtCases.Visible = True And PurchaseStopCases = "True" Then
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf cboSalesMan.Visible = True And PurchaseStopSalesMan = "True" Then
                Panel1.Visible = True
                cboSalesMan.Focus()
            ElseIf txtA1.Visible = True And PurchaseStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtA2.Visible = True And PurchaseStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA3.Visible = True And PurchaseStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA4.Visible = True And PurchaseStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA5.Visible = True And PurchaseStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            Else
                ' Reached when no optional field is both shown and enabled as a stop. Item entry
                ' then starts at the product name, and the optional panel is hidden.
                Panel1.Visible = False
                cboProductName.Focus()
            End If
        End If
        ' The backward chain skips cboSalesMan, so Up from here never lands on the salesman box,
        ' even when it is a forward stop.
        If e.KeyCode = Keys.Up Then
            If txtLRNo.Visible = True And PurchaseStopLRNo = "True" Then
                Panel1.Visible = True
                txtLRNo.Focus()
            ElseIf txtTransport.Visible = True And PurchaseStopTransport = "True" Then
                Panel1.Visible = True
                txtTransport.Focus()
            ElseIf dtpRDate.Visible = True Then
                Panel1.Visible = False
                dtpRDate.Focus()
            ElseIf dtpBDate.Visible = True Then
                Panel1.Visible = False
                dtpBDate.Focus()
            ElseIf txtInvNo.Visible = True Then
                Panel1.Visible = False
                txtInvNo.Focus()
            ElseIf cboMode.Visible = True And PurchaseStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the LR date handler, shifted by one field. Enter only considers A2–A5 before
    ''' the product name. Up first tries cases and LR date, then continues down the shared header
    ''' chain.
    ''' </summary>
    Private Sub txtA1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtA2.Visible = True And PurchaseStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA3.Visible = True And PurchaseStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA4.Visible = True And PurchaseStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA5.Visible = True And PurchaseStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            Else
                Panel1.Visible = False
                cboProductName.Focus()
            End If
        End If

        If e.KeyCode = Keys.Up Then
            If txtCases.Visible = True And PurchaseStopCases = "True" Then
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf txtLrDate.Visible = True And PurchaseStopLRDate = "True" Then
                Panel1.Visible = True
                txtLrDate.Focus()
            ElseIf txtLRNo.Visible = True And PurchaseStopLRNo = "True" Then
                Panel1.Visible = True
                txtLRNo.Focus()
            ElseIf txtTransport.Visible = True And PurchaseStopTransport = "True" Then
                Panel1.Visible = True
                txtTransport.Focus()
            ElseIf dtpRDate.Visible = True Then
                Panel1.Visible = False
                dtpRDate.Focus()
            ElseIf dtpBDate.Visible = True Then
                Panel1.Visible = False
                dtpBDate.Focus()
            ElseIf txtInvNo.Visible = True Then
                Panel1.Visible = False
                txtInvNo.Focus()
            ElseIf cboMode.Visible = True And PurchaseStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter considers only A3–A5. Up tries A1 first and then follows the same backward chain as
    ''' A1.
    ''' </summary>
    Private Sub txtA2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtA3.Visible = True And PurchaseStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA4.Visible = True And PurchaseStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA5.Visible = True And PurchaseStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            Else
                Panel1.Visible = False
                cboProductName.Focus()
            End If
        End If

        If e.KeyCode = Keys.Up Then
            If txtA1.Visible = True And PurchaseStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtCases.Visible = True And PurchaseStopCases = "True" Then
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf txtLrDate.Visible = True And PurchaseStopLRDate = "True" Then
                Panel1.Visible = True
                txtLrDate.Focus()
            ElseIf txtLRNo.Visible = True And PurchaseStopLRNo = "True" Then
                Panel1.Visible = True
                txtLRNo.Focus()
            ElseIf txtTransport.Visible = True And PurchaseStopTransport = "True" Then
                Panel1.Visible = True
                txtTransport.Focus()
            ElseIf dtpRDate.Visible = True Then
                Panel1.Visible = False
                dtpRDate.Focus()
            ElseIf dtpBDate.Visible = True Then
                Panel1.Visible = False
                dtpBDate.Focus()
            ElseIf txtInvNo.Visible = True Then
                Panel1.Visible = False
                txtInvNo.Focus()
            ElseIf cboMode.Visible = True And PurchaseStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Enter considers A4 and A5. Up checks A2 before A1, so the extra fields are revisited in
    ''' reverse order.
    ''' </summary>
    Private Sub txtA3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtA4.Visible = True And PurchaseStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA5.Visible = True And PurchaseStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            Else
                Panel1.Visible = False
                cboProductName.Focus()
            End If
        End If

        If e.KeyCode = Keys.Up Then
            If txtA2.Visible = True And PurchaseStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA1.Visible = True And PurchaseStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtCases.Visible = True And PurchaseStopCases = "True" Then
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf txtLrDate.Visible = True And PurchaseStopLRDate = "True" Then
                Panel1.Visible = True
                txtLrDate.Focus()
            ElseIf txtLRNo.Visible = True And PurchaseStopLRNo = "True" Then
                Panel1.Visible = True
                txtLRNo.Focus()
            ElseIf txtTransport.Visible = True And PurchaseStopTransport = "True" Then
                Panel1.Visible = True
                txtTransport.Focus()
            ElseIf dtpRDate.Visible = True Then
                Panel1.Visible = False
                dtpRDate.Focus()
            ElseIf dtpBDate.Visible = True Then
                Panel1.Visible = False
                dtpBDate.Focus()
            ElseIf txtInvNo.Visible = True Then
                Panel1.Visible = False
                txtInvNo.Focus()
            ElseIf cboMode.Visible = True And PurchaseStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Enter can only go to A5 or the product name. Up walks A3, A2, A1 before the shared backward
    ''' chain.
    ''' </summary>
    Private Sub txtA4_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA4.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtA5.Visible = True And PurchaseStopA5 = "True" Then
                Panel1.Visible = True
                txtA5.Focus()
            Else
                Panel1.Visible = False
                cboProductName.Focus()
            End If
        End If

        If e.KeyCode = Keys.Up Then
            If txtA3.Visible = True And PurchaseStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA2.Visible = True And PurchaseStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA1.Visible = True And PurchaseStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtCases.Visible = True And PurchaseStopCases = "True" Then
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf txtLrDate.Visible = True And PurchaseStopLRDate = "True" Then
                Panel1.Visible = True
                txtLrDate.Focus()
            ElseIf txtLRNo.Visible = True And PurchaseStopLRNo = "True" Then
                Panel1.Visible = True
                txtLRNo.Focus()
            ElseIf txtTransport.Visible = True And PurchaseStopTransport = "True" Then
                Panel1.Visible = True
                txtTransport.Focus()
            ElseIf dtpRDate.Visible = True Then
                Panel1.Visible = False
                dtpRDate.Focus()
            ElseIf dtpBDate.Visible = True Then
                Panel1.Visible = False
                dtpBDate.Focus()
            ElseIf txtInvNo.Visible = True Then
                Panel1.Visible = False
                txtInvNo.Focus()
            ElseIf cboMode.Visible = True And PurchaseStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A5 is the last optional field, so Enter goes straight to the product name with no checks.
    ''' </summary>
    Private Sub txtA5_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtA5.KeyDown
        If e.KeyCode = Keys.Enter Then
            Panel1.Visible = False
            cboProductName.Focus()
        End If

        If e.KeyCode = Keys.Up Then

            ' Reverse order A4 to A1, then the same header chain used by the other extra-field
            ' handlers.
            If txtA4.Visible = True And PurchaseStopA4 = "True" Then
                Panel1.Visible = True
                txtA4.Focus()
            ElseIf txtA3.Visible = True And PurchaseStopA3 = "True" Then
                Panel1.Visible = True
                txtA3.Focus()
            ElseIf txtA2.Visible = True And PurchaseStopA2 = "True" Then
                Panel1.Visible = True
                txtA2.Focus()
            ElseIf txtA1.Visible = True And PurchaseStopA1 = "True" Then
                Panel1.Visible = True
                txtA1.Focus()
            ElseIf txtCases.Visible = True And PurchaseStopCases = "True" Then
                Panel1.Visible = True
                txtCases.Focus()
            ElseIf txtLrDate.Visible = True And PurchaseStopLRDate = "True" Then
                Panel1.Visible = True
                txtLrDate.Focus()
            ElseIf txtLRNo.Visible = True And PurchaseStopLRNo = "True" Then
                Panel1.Visible = True
                txtLRNo.Focus()
            ElseIf txtTransport.Visible = True And PurchaseStopTransport = "True" Then
                Panel1.Visible = True
                txtTransport.Focus()
            ElseIf dtpRDate.Visible = True Then
                Panel1.Visible = False
                dtpRDate.Focus()
            ElseIf dtpBDate.Visible = True Then
                Panel1.Visible = False
                dtpBDate.Focus()
            ElseIf txtInvNo.Visible = True Then
                Panel1.Visible = False
                txtInvNo.Focus()
            ElseIf cboMode.Visible = True And PurchaseStopMode = "True" Then
                Panel1.Visible = False
                cboMode.Focus()
            Else
                Panel1.Visible = False
                cboAccountName.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' A one-shot redirect. If flagFocus is set when the New button receives focus, focus is pushed
    ''' on to cboDF.
    ''' </summary>
    Private Sub cmdNew_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNew.GotFocus
        If flagFocus = True Then
            cboDF.Focus()
        End If
        ' Cleared whether or not the redirect happened, so only the first focus arrival after
        ' flagFocus is set is redirected. Later visits stay on the button.
        flagFocus = False
    End Sub


    ''' <summary>
    ''' Input is uppercased first, so "y" is kept as "Y". Anything else, including empty text, pulls
    ''' focus back, and the user cannot leave the box until it holds Y or N.
    ''' </summary>
    Private Sub txtSBatchInInv_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtSBatchInInv.LostFocus
        txtSBatchInInv.Text = UCase(txtSBatchInInv.Text)
        If txtSBatchInInv.Text <> "Y" And txtSBatchInInv.Text <> "N" Then
            txtSBatchInInv.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Leaving the rate box always hides the last-purchase group, whatever was entered.
    ''' </summary>
    Private Sub txtRate_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRate.LostFocus
        GroupLastPurchase.Visible = False
    End Sub

    ''' <summary>
    ''' The control form opens as an MDI child of MDIForm2 only when the permission setting is
    ''' exactly the string "True". Any other value shows the permission message instead.
    ''' </summary>
    Private Sub PicControlRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicControlRoom.Click
        If PurchaseControlRoom = "True" Then
            frmPurchaseControl.MdiParent = MDIForm2
            frmPurchaseControl.Show()
        Else
            MsgPermision()
        End If
    End Sub

    ''' <summary>
    ''' Refresh calls the Load handler directly with the click's event arguments, so everything Load
    ''' sets up runs again on the open form.
    ''' </summary>
    Private Sub PicRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PicRefresh.Click
        frmPurchase_Load(Me, e)
    End Sub

    ''' <summary>
    ''' On Enter, discount amount = txtDiscOn × percent / 100. For example, DiscOn 2500 and percent
    ''' "4" give 100, displayed as "100.00", with the percent reformatted to "4.00". Nothing at all
    ''' happens when the text is exactly "0.00". A typed "0" still goes through the full
    ''' recalculation.
    ''' </summary>
    Private Sub txtDiscPercent_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtDiscPercent.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtDiscPercent.Text <> "0.00" Then
                If txtDiscPercent.Text <> "" Then
                    ' Val reads the leading numeric part of the text and yields 0 for non-numeric
                    ' input, so bad text produces a zero discount rather than an error.
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
                    ' CDec(Val(...)) normalises whatever was typed, for example "4.5x" becomes
                    ' "4.50". The amount line then converts the value it just wrote back to
                    ' Decimal to format it.
                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    ' An emptied percent box resets both fields to the unformatted "0". Later
                    ' recalculation still runs in this case.
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                ' flagSubmit stays False for the whole recalculation-and-save sequence and is set
                ' True only at the end. The less and add handlers bracket the same calls the same
                ' way.
                flagSubmit = False
                TaxCalculation()
                txtFormat()
                NumToWord()
                Submit()
                ' Here any mode other than "CREDIT" deletes dues. The less and add handlers delete
                ' only for "CASH" and leave dues alone for other modes.
                If cboMode.Text = "CREDIT" Then
                    SaveDues()
                Else
                    DeleteDues()
                End If
                ' CDec raises an exception if txtPayableAmount does not hold numeric text at this
                ' point. Because flagSubmit is set after this line, such an exception would leave
                ' it False.
                txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00")

                flagSubmit = True
            End If

        End If
    End Sub

    ''' <summary>
    ''' Runs the same discount recomputation and save sequence as the discount box, gated on the
    ''' text differing from "0.00". Enter always moves on to txtAdd, whether or not recalculation
    ''' ran. Up returns to txtLess.
    ''' </summary>
    Private Sub txtLessAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLessAmount.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtLessAmount.Text <> "0.00" Then
                flagSubmit = False
                If txtDiscPercent.Text <> "" Then
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
                    txtDiscPercent.Text = Format(CDec(Val(txtDiscPercent.Text)), "0.00")
                    txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
                Else
                    txtDiscPercent.Text = "0"
                    txtDiscAmount.Text = "0"
                End If
                TaxCalculation()
                txtFormat()
                ' PayAmount is captured after TaxCalculation and the first txtFormat, so it holds
                ' the formatted payable text. Word conversion and Submit run after the capture.
                PayAmount = txtPayableAmount.Text
                NumToWord()
                Submit()
                ' Only "CREDIT" saves dues and only "CASH" deletes them. Any other mode text
                ' leaves the dues records as they were.
                If cboMode.Text = "CREDIT" Then
                    SaveDues()
                ElseIf cboMode.Text = "CASH" Then
                    DeleteDues()
                End If
                ' Formatting runs a second time after the dues step, so the fields end up
                ' formatted after save.
                txtFormat()
                flagSubmit = True
            End If

            txtAdd.Focus()

        End If

        If e.KeyCode = Keys.Up Then
            txtLess.Focus()
        End If
    End Sub


    ''' <summary>
    ''' Identical recalculation to the less-amount handler. Enter leaves focus where it is here, and
    ''' Up goes to txtAdd.
    ''' </summary>
    Private Sub txtAddAmount_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAddAmount.KeyDown
        If e.KeyCode = Keys.Enter Then

            If txtAddAmount.Text <> "0.00" Then
                flagSubmit = False
                If txtDiscPercent.Text <> "" Then
                    txtDiscAmount.Text = Val(txtDiscOn.Text) * Val(txtDiscPercent.Text) / 100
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
                    SaveDues()
                ElseIf cboMode.Text = "CASH" Then
                    DeleteDues()
                End If
                txtFormat()
                flagSubmit = True
            End If
        End If

        If e.KeyCode = Keys.Up Then
            txtAdd.Focus()
        End If
    End Sub

    ''' <summary>
    ''' tblReports is emptied before GenerateBarCode and PrintBarCode run, so each print starts from
    ''' an empty report table. The three calls run in sequence on every click.
    ''' </summary>
    Private Sub cmdBarCode_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBarCode.Click
        getSQLResultReports("Delete from tblReports", False)
        GenerateBarCode()
        PrintBarCode()
    End Sub
End Class
