' Keyboard handling for the rate, scheme, tax and godown fields of the product form. Each KeyDown
' handler first resets the shared nonNumberEntered flag and sets it again when the key is not a
' digit, a keypad digit, Backspace or, for fields that take decimals, a decimal point, so the flag
' always reflects only the latest key. Enter moves forward to the first later field that is
' visible and whose ProdStop setting is the string "True"; if none qualifies, it calls
' cmdOk_Click. Up, or Left on the godown list, walks backward the same way and ends at
' txtBatchNo1. On the rate fields, F8 replaces a tax-inclusive rate with the exclusive one.
Partial Public Class frmProduct
   Inherits System.Windows.Forms.Form


#Region "Numeric Text Boxes"

   ''' <summary>
   ''' Handles rate B. Shifted top-row digits are blocked because they type symbols, while keypad
   ''' digits pass whatever the Shift state. Enter, Up and F8 are not in the allowed list, so they
   ''' also leave nonNumberEntered set to True.
   ''' </summary>
   Private Sub txtSalesRateB_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSalesRateB.KeyDown

      ' Cleared on every key so a blocked key does not carry over to the next keystroke.
      nonNumberEntered = False
      If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then
         'Numbers
      Else
         If e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
            'Allow
         Else
            Select Case e.KeyCode
               Case Keys.Back
               Case Keys.Decimal
               Case Keys.OemPeriod
               Case Else
                  'Block 
                  nonNumberEntered = True
            End Select
         End If
      End If

      ' Forward order from rate B is rate C, purchase rate, opening quantity, second opening date,
      ' then godown. A field counts only when it is visible and its ProdStop flag holds the exact
      ' text "True"; any other text, including "true", skips it.
      If e.KeyCode = Keys.Enter Then
         If txtSalesRateC.Visible = True And ProdStopSRateC = "True" Then
            txtSalesRateC.Focus()
         ElseIf txtPurchaseRate.Visible = True And ProdStopPurchaseRate = "True" Then
            txtPurchaseRate.Focus()
         ElseIf txtOpeningQty.Visible = True And ProdStopOpQty = "True" Then
            txtOpeningQty.Focus()
         ElseIf dtpOpDate2.Visible = True And ProdStopOpeningDate2 = "True" Then
            dtpOpDate2.Focus()
         ElseIf cboGodown.Visible = True And ProdStopGodown = "True" Then
            cboGodown.Focus()
         Else
            ' With no later stop, Enter submits the form, passing the key event through as the
            ' click's EventArgs.
            cmdOk_Click(Me, e)
         End If
      End If

      ' Backward order is rate A, MRP, expiry date, second batch number, and finally txtBatchNo1,
      ' which gets focus with no visibility or ProdStop check.
      If e.KeyCode = Keys.Up Then
         If txtSalesRateA.Visible = True And ProdStopSRateA = "True" Then
            txtSalesRateA.Focus()
         ElseIf txtMRP.Visible = True And ProdStopMRP = "True" Then
            txtMRP.Focus()
         ElseIf dtpEXP.Visible = True And ProdStopEXP = "True" Then
            dtpEXP.Focus()
         ElseIf txtBatchNo2.Visible = True And ProdStopBatch = "True" Then
            txtBatchNo2.Focus()
         Else
            txtBatchNo1.Focus()
         End If
      End If

      ' F8 strips tax from the rate typed in this box and rewrites the box in place, so pressing
      ' it twice strips the tax twice.
      If e.KeyCode = Keys.F8 Then

         If GST = "True" Then
            ' Under GST the inclusive rate is divided by (100 + GST + Cess) / 100. For example,
            ' 118 with GST 18 and Cess 0 gives 118 * 100 / 118 = 100.00. Val turns blank or
            ' non-numeric boxes into 0, so with no GST or Cess the rate comes back unchanged apart
            ' from rounding to two places.
            txtSalesRateB.Text = Format(CDec(Val(txtSalesRateB.Text) * 100 / (Val(100) + Val(txtGST.Text) + Val(txtCess.Text))), "0.00")
         Else
            ' The non-GST path passes its input through shared fields. VatPlan and InclusiveRate
            ' must be set before RateInclusive is called, and the result is read back from
            ' InclusiveRate afterwards.
            VatPlan = cboSalesVAT.Text
            InclusiveRate = Val(txtSalesRateB.Text)
            RateInclusive()
            ' The box is overwritten only when InclusiveRate holds a value after the call. If
            ' InclusiveRate came back empty, CDec would fail on it.
            If Not InclusiveRate = "" Then
               txtSalesRateB.Text = Format(CDec(InclusiveRate), "0.00")
            End If
         End If

      End If

   End Sub

   ''' <summary>
   ''' Handles rate C. It uses the same key filter and F8 conversion as rate B. Its Enter chain
   ''' starts at the purchase rate, and its Up chain tries rate B before rate A.
   ''' </summary>
   Private Sub txtSalesRateC_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSalesRateC.KeyDown

      nonNumberEntered = False
      If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then
         'Numbers
      Else
         If e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
            'Allow
         Else
            Select Case e.KeyCode
               Case Keys.Back
               Case Keys.Decimal
               Case Keys.OemPeriod
               Case Else
                  'Block 
                  nonNumberEntered = True
            End Select
         End If
      End If


      If e.KeyCode = Keys.Enter Then

         If txtPurchaseRate.Visible = True And ProdStopPurchaseRate = "True" Then
            txtPurchaseRate.Focus()
         ElseIf txtOpeningQty.Visible = True And ProdStopOpQty = "True" Then
            txtOpeningQty.Focus()
         ElseIf dtpOpDate2.Visible = True And ProdStopOpeningDate2 = "True" Then
            dtpOpDate2.Focus()
         ElseIf cboGodown.Visible = True And ProdStopGodown = "True" Then
            cboGodown.Focus()
         Else
            cmdOk_Click(Me, e)
         End If
      End If

      If e.KeyCode = Keys.Up Then
         If txtSalesRateB.Visible = True And ProdStopSRateB = "True" Then
            txtSalesRateB.Focus()
         ElseIf txtSalesRateA.Visible = True And ProdStopSRateA = "True" Then
            txtSalesRateA.Focus()
         ElseIf txtMRP.Visible = True And ProdStopMRP = "True" Then
            txtMRP.Focus()
         ElseIf dtpEXP.Visible = True And ProdStopEXP = "True" Then
            dtpEXP.Focus()
         ElseIf txtBatchNo2.Visible = True And ProdStopBatch = "True" Then
            txtBatchNo2.Focus()
         Else
            txtBatchNo1.Focus()
         End If
      End If

      If e.KeyCode = Keys.F8 Then

         If GST = "True" Then
            ' Same GST formula as rate B, including Cess. For example, 112 with GST 12 and Cess 0
            ' gives 100.00.
            txtSalesRateC.Text = Format(CDec(Val(txtSalesRateC.Text) * 100 / (Val(100) + Val(txtGST.Text) + Val(txtCess.Text))), "0.00")
         Else
            VatPlan = cboSalesVAT.Text
            InclusiveRate = Val(txtSalesRateC.Text)
            RateInclusive()
            If Not InclusiveRate = "" Then
               txtSalesRateC.Text = Format(CDec(InclusiveRate), "0.00")
            End If
         End If

      End If


   End Sub

   ''' <summary>
   ''' When BackgroundMusic is "True", focusing the purchase rate plays an audio clip from the
   ''' Files\Audio folder under the startup path by assigning its path to frmVideo.VideoPlayer.URL.
   ''' A missing file is skipped silently.
   ''' </summary>
   Private Sub txtPurchaseRate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPurchaseRate.GotFocus
      If BackgroundMusic = "True" Then
         Var1 = Application.StartupPath & "\Files\Audio\PurchaseRateT.mp3"
         If System.IO.File.Exists(Var1) = True Then
            frmVideo.VideoPlayer.URL = Var1
         End If
      End If
   End Sub

   ''' <summary>
   ''' Handles the purchase rate. Its Enter chain starts at opening quantity, and its Up chain
   ''' starts at rate C.
   ''' </summary>
   Private Sub txtPurchaseRate_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPurchaseRate.KeyDown

      nonNumberEntered = False
      If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then
         'Numbers
      Else
         If e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
            'Allow
         Else
            Select Case e.KeyCode
               Case Keys.Back
               Case Keys.Decimal
               Case Keys.OemPeriod
               Case Else
                  'Block 
                  nonNumberEntered = True
            End Select
         End If
      End If

      If e.KeyCode = Keys.Enter Then
         If txtOpeningQty.Visible = True And ProdStopOpQty = "True" Then
            txtOpeningQty.Focus()
         ElseIf dtpOpDate2.Visible = True And ProdStopOpeningDate2 = "True" Then
            dtpOpDate2.Focus()
         ElseIf cboGodown.Visible = True And ProdStopGodown = "True" Then
            cboGodown.Focus()
         Else
            cmdOk_Click(Me, e)
         End If
      End If

      If e.KeyCode = Keys.Up Then
         If txtSalesRateC.Visible = True And ProdStopSRateC = "True" Then
            txtSalesRateC.Focus()
         ElseIf txtSalesRateB.Visible = True And ProdStopSRateB = "True" Then
            txtSalesRateB.Focus()
         ElseIf txtSalesRateA.Visible = True And ProdStopSRateA = "True" Then
            txtSalesRateA.Focus()
         ElseIf txtMRP.Visible = True And ProdStopMRP = "True" Then
            txtMRP.Focus()
         ElseIf dtpEXP.Visible = True And ProdStopEXP = "True" Then
            dtpEXP.Focus()
         ElseIf txtBatchNo2.Visible = True And ProdStopBatch = "True" Then
            txtBatchNo2.Focus()
         Else
            txtBatchNo1.Focus()
         End If
      End If

      If e.KeyCode = Keys.F8 Then

         If GST = "True" Then
            ' Unlike the sales rates, the purchase rate divides by 100 + GST only, leaving Cess
            ' out, and keeps three decimals. For example, 112 with GST 12 gives 112 * 100 / 112 =
            ' 100.000.
            txtPurchaseRate.Text = Format(CDec(Val(txtPurchaseRate.Text) * 100 / (Val(100) + Val(txtGST.Text))), "0.000")
         Else
            ' The plan comes from cboSalesVAT even though this is the purchase rate, so the
            ' conversion follows whatever sales VAT plan is selected.
            VatPlan = cboSalesVAT.Text
            InclusiveRate = Val(txtPurchaseRate.Text)
            RateInclusive()
            If Not InclusiveRate = "" Then
               txtPurchaseRate.Text = Format(CDec(InclusiveRate), "0.000")
            End If
         End If

      End If


   End Sub

   ''' <summary>
   ''' Scheme fields take whole numbers only, because Decimal and OemPeriod are not in the allowed
   ''' list. Navigation here is fixed and ignores visibility and ProdStop: Enter goes to txtScheme2
   ''' and Up goes to txtPurchaseRate.
   ''' </summary>
   Private Sub txtScheme1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtScheme1.KeyDown

      nonNumberEntered = False
      If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then
         'Numbers
      Else
         If e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
            'Allow
         Else
            Select Case e.KeyCode
               Case Keys.Back
               Case Else
                  'Block 
                  nonNumberEntered = True
            End Select
         End If
      End If

      If e.KeyCode = Keys.Enter Then
         txtScheme2.Focus()
      End If

      If e.KeyCode = Keys.Up Then
         txtPurchaseRate.Focus()
      End If

   End Sub

   ''' <summary>
   ''' Second scheme box, whole numbers only. Enter moves to the sales discount, and Up returns to
   ''' txtScheme1.
   ''' </summary>
   Private Sub txtScheme2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtScheme2.KeyDown

      nonNumberEntered = False
      If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then
         'Numbers
      Else
         If e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
            'Allow
         Else
            Select Case e.KeyCode
               Case Keys.Back
               Case Else
                  'Block 
                  nonNumberEntered = True
            End Select
         End If
      End If

      If e.KeyCode = Keys.Enter Then
         txtSalesDisc.Focus()
      End If

      If e.KeyCode = Keys.Up Then
         txtScheme1.Focus()
      End If

   End Sub

   ''' <summary>
   ''' The sales discount allows a decimal point, unlike the scheme boxes on either side. Enter goes
   ''' to txtSalesScheme1, and Up goes to txtScheme2.
   ''' </summary>
   Private Sub txtSalesDisc_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSalesDisc.KeyDown

      nonNumberEntered = False
      If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then
         'Numbers
      Else
         If e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
            'Allow
         Else
            Select Case e.KeyCode

               Case Keys.Back
               Case Keys.Decimal
               Case Keys.OemPeriod
               Case Else
                  'Block 
                  nonNumberEntered = True
            End Select
         End If
      End If

      If e.KeyCode = Keys.Enter Then
         txtSalesScheme1.Focus()
      End If

      If e.KeyCode = Keys.Up Then
         txtScheme2.Focus()
      End If

   End Sub

   ''' <summary>
   ''' First sales scheme box, whole numbers only. It sits between the sales discount and
   ''' txtSalesScheme2 in a fixed chain.
   ''' </summary>
   Private Sub txtSalesScheme1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSalesScheme1.KeyDown

      nonNumberEntered = False
      If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then
         'Numbers
      Else
         If e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
            'Allow
         Else
            Select Case e.KeyCode
               Case Keys.Back
               Case Else
                  'Block 
                  nonNumberEntered = True
            End Select
         End If
      End If

      If e.KeyCode = Keys.Enter Then
         txtSalesScheme2.Focus()
      End If

      If e.KeyCode = Keys.Up Then
         txtSalesDisc.Focus()
      End If

   End Sub

   ''' <summary>
   ''' Second sales scheme box, whole numbers only. Enter leaves the scheme group for txtDisc, and
   ''' Up returns to txtSalesScheme1.
   ''' </summary>
   Private Sub txtSalesScheme2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSalesScheme2.KeyDown

      nonNumberEntered = False
      If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then
         'Numbers
      Else
         If e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
            'Allow
         Else
            Select Case e.KeyCode
               Case Keys.Back
               Case Else
                  'Block 
                  nonNumberEntered = True
            End Select
         End If
      End If

      If e.KeyCode = Keys.Enter Then
         txtDisc.Focus()
      End If

      If e.KeyCode = Keys.Up Then
         txtSalesScheme1.Focus()
      End If

   End Sub

   ''' <summary>
   ''' Handles the CST field, which accepts decimals. From here Enter moves through the tax fields,
   ''' excise then surcharge, before the godown list or saving.
   ''' </summary>
   Private Sub txtCst_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCst.KeyDown

      nonNumberEntered = False
      If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then
         'Numbers
      Else
         If e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
            'Allow
         Else
            Select Case e.KeyCode
               Case Keys.Back
               Case Keys.Decimal
               Case Keys.OemPeriod
               Case Else
                  'Block 
                  nonNumberEntered = True
            End Select
         End If
      End If

      If e.KeyCode = Keys.Enter Then

         ' Going forward, txtExice is gated by ProdStopExice, txtSurcharge by ProdStopSurcharge
         ' and the godown list by ProdStopGodown.
         If txtExice.Visible = True And ProdStopExice = "True" Then
            txtExice.Focus()
         ElseIf txtSurcharge.Visible = True And ProdStopSurcharge = "True" Then
            txtSurcharge.Focus()
         ElseIf cboGodown.Visible = True And ProdStopGodown = "True" Then
            cboGodown.Focus()
         Else
            cmdOk_Click(Me, e)
         End If

      End If

      ' Going back from CST starts at opening quantity and then tries the rate fields. This chain
      ' does not consider dtpOpDate2 or txtBatchNo2, so it can fall through to txtBatchNo1 even
      ' when those fields are showing.
      If e.KeyCode = Keys.Up Then

         If txtOpeningQty.Visible = True And ProdStopOpQty = "True" Then
            txtOpeningQty.Focus()
         ElseIf txtPurchaseRate.Visible = True And ProdStopPurchaseRate = "True" Then
            txtPurchaseRate.Focus()
         ElseIf txtSalesRateC.Visible = True And ProdStopSRateC = "True" Then
            txtSalesRateC.Focus()
         ElseIf txtSalesRateB.Visible = True And ProdStopSRateB = "True" Then
            txtSalesRateB.Focus()
         ElseIf txtSalesRateA.Visible = True And ProdStopSRateA = "True" Then
            txtSalesRateA.Focus()
         ElseIf txtMRP.Visible = True And ProdStopMRP = "True" Then
            txtMRP.Focus()
         ElseIf dtpEXP.Visible = True And ProdStopEXP = "True" Then
            dtpEXP.Focus()
         Else
            txtBatchNo1.Focus()
         End If

      End If

   End Sub

   ''' <summary>
   ''' Handles the excise field. Enter tries surcharge, then godown, and otherwise saves.
   ''' </summary>
   Private Sub txtExice_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtExice.KeyDown

      nonNumberEntered = False
      If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then
         'Numbers
      Else
         If e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
            'Allow
         Else
            Select Case e.KeyCode
               Case Keys.Back
               ' Both the keypad decimal key and the main-keyboard period pass here.
               Case Keys.Decimal
               Case Keys.OemPeriod
               Case Else
                  'Block 
                  nonNumberEntered = True
            End Select
         End If
      End If

      If e.KeyCode = Keys.Enter Then


         ' Excise's forward chain has only surcharge and godown left before cmdOk_Click is called.
         If txtSurcharge.Visible = True And ProdStopSurcharge = "True" Then
            txtSurcharge.Focus()
         ElseIf cboGodown.Visible = True And ProdStopGodown = "True" Then
            cboGodown.Focus()
         Else
            cmdOk_Click(Me, e)
         End If
      End If

      If e.KeyCode = Keys.Up Then

         ' Going back, txtCst is gated by ProdStopCST.
         If txtCst.Visible = True And ProdStopCST = "True" Then
            txtCst.Focus()
         ElseIf txtOpeningQty.Visible = True And ProdStopOpQty = "True" Then
            txtOpeningQty.Focus()
         ElseIf txtPurchaseRate.Visible = True And ProdStopPurchaseRate = "True" Then
            txtPurchaseRate.Focus()
         ElseIf txtSalesRateC.Visible = True And ProdStopSRateC = "True" Then
            txtSalesRateC.Focus()
         ElseIf txtSalesRateB.Visible = True And ProdStopSRateB = "True" Then
            txtSalesRateB.Focus()
         ElseIf txtSalesRateA.Visible = True And ProdStopSRateA = "True" Then
            txtSalesRateA.Focus()
         ElseIf txtMRP.Visible = True And ProdStopMRP = "True" Then
            txtMRP.Focus()
         ElseIf dtpEXP.Visible = True And ProdStopEXP = "True" Then
            dtpEXP.Focus()
         Else
            txtBatchNo1.Focus()
         End If

      End If

   End Sub


   ''' <summary>
   ''' Handles the surcharge field, the last tax field. Enter goes to the godown list if it is an
   ''' active stop, and otherwise saves.
   ''' </summary>
   Private Sub txtSurcharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSurcharge.KeyDown

      nonNumberEntered = False
      If e.KeyCode >= Keys.D0 And e.KeyCode <= Keys.D9 And Not e.Shift Then
         'Numbers
      Else
         If e.KeyCode >= Keys.NumPad0 And e.KeyCode <= Keys.NumPad9 Then
            'Allow
         Else
            Select Case e.KeyCode
               Case Keys.Back
               Case Keys.Decimal
               Case Keys.OemPeriod
               Case Else
                  'Block 
                  nonNumberEntered = True
            End Select
         End If
      End If

      If e.KeyCode = Keys.Enter Then
         If cboGodown.Visible = True And ProdStopGodown = "True" Then
            cboGodown.Focus()
         Else
            cmdOk_Click(Me, e)
         End If
      End If

      ' Going back from surcharge tries excise, then CST, then the same opening-quantity-to-expiry
      ' chain as CST and excise. It falls back to txtBatchNo1.
      If e.KeyCode = Keys.Up Then

         If txtExice.Visible = True And ProdStopExice = "True" Then
            txtExice.Focus()
         ElseIf txtCst.Visible = True And ProdStopCST = "True" Then
            txtCst.Focus()
         ElseIf txtOpeningQty.Visible = True And ProdStopOpQty = "True" Then
            txtOpeningQty.Focus()
         ElseIf txtPurchaseRate.Visible = True And ProdStopPurchaseRate = "True" Then
            txtPurchaseRate.Focus()
         ElseIf txtSalesRateC.Visible = True And ProdStopSRateC = "True" Then
            txtSalesRateC.Focus()
         ElseIf txtSalesRateB.Visible = True And ProdStopSRateB = "True" Then
            txtSalesRateB.Focus()
         ElseIf txtSalesRateA.Visible = True And ProdStopSRateA = "True" Then
            txtSalesRateA.Focus()
         ElseIf txtMRP.Visible = True And ProdStopMRP = "True" Then
            txtMRP.Focus()
         ElseIf dtpEXP.Visible = True And ProdStopEXP = "True" Then
            dtpEXP.Focus()
         Else
            txtBatchNo1.Focus()
         End If

      End If

   End Sub

#End Region

   ''' <summary>
   ''' The godown list is loaded from the database only while FlagProductGodown is True. The flag is
   ''' then cleared, so later focus events reuse the loaded names until something sets the flag
   ''' again. The list is dropped open on every focus.
   ''' </summary>
   Private Sub cboGodown_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboGodown.GotFocus
      If FlagProductGodown = True Then
         ' Fills the combo with the Name column of every tblGeneralMaster row in the Godown group,
         ' sorted by name, using the conSoft connection.
         FillCombo(cboGodown, conSoft, "select Name from tblGeneralMaster where Groupp = 'Godown' order by Name ", "Name", "")
         FlagProductGodown = False
      End If
      cboGodown.DroppedDown = True
   End Sub

   ''' <summary>
   ''' The godown list is the last stop, so Enter always saves. Left is used to go back instead of
   ''' Up, because in a combo box the Up and Down keys move through the list items.
   ''' </summary>
   Private Sub cboGodown_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboGodown.KeyDown

      If e.KeyCode = Keys.Enter Then
         cmdOk_Click(Me, e)
      End If

      If e.KeyCode = Keys.Left Then

         ' Backward order from the godown starts at the second opening date and runs through
         ' opening quantity, the rates, MRP, expiry and the second batch number. It ends at
         ' txtBatchNo1 without any checks.
         If dtpOpDate2.Visible = True And ProdStopOpeningDate2 = "True" Then
            dtpOpDate2.Focus()
         ElseIf txtOpeningQty.Visible = True And ProdStopOpQty = "True" Then
            txtOpeningQty.Focus()
         ElseIf txtPurchaseRate.Visible = True And ProdStopPurchaseRate = "True" Then
            txtPurchaseRate.Focus()
         ElseIf txtSalesRateC.Visible = True And ProdStopSRateC = "True" Then
            txtSalesRateC.Focus()
         ElseIf txtSalesRateB.Visible = True And ProdStopSRateB = "True" Then
            txtSalesRateB.Focus()
         ElseIf txtSalesRateA.Visible = True And ProdStopSRateA = "True" Then
            txtSalesRateA.Focus()
         ElseIf txtMRP.Visible = True And ProdStopMRP = "True" Then
            txtMRP.Focus()
         ElseIf dtpEXP.Visible = True And ProdStopEXP = "True" Then
            dtpEXP.Focus()
         ElseIf txtBatchNo2.Visible = True And ProdStopBatch = "True" Then
            txtBatchNo2.Focus()
         Else
            txtBatchNo1.Focus()
         End If

      End If

   End Sub

End Class
