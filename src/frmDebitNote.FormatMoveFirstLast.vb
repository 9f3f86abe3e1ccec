' Normalises the debit-note form's amount boxes and form-level cess and rate strings to
' two-decimal text, and runs lookups that fill the form. The move functions find the lowest or
' highest invoice number for the source chosen in cboDetailsFrom; they write it into txtInvNo and
' also return it. The count routines read a single COUNT(*) through getSQLResult into the shared
' mytable field. They show any error in a message box instead of throwing. Every query here
' overwrites the shared strQuery field.
Imports System.Data
Imports System.Data.OleDb

Partial Public Class frmDebitNote
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each listed box becomes two-decimal text, so "12.5" turns into "12.50" and "3.456" rounds to
    ''' "3.46". An empty box becomes "0.00". CDec throws on text such as "abc" and nothing here
    ''' catches it, so a bad entry stops the routine with the earlier boxes already rewritten.
    ''' </summary>
    Private Sub txtFormat()

        If txtMrp.Text <> "" Then
            txtMrp.Text = Format(CDec(txtMrp.Text), "0.00")
        Else : txtMrp.Text = "0.00"
        End If
        If txtRate.Text <> "" Then
            txtRate.Text = Format(CDec(txtRate.Text), "0.00")
        Else : txtRate.Text = "0.00"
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
        If txtAmount.Text <> "" Then
            txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")
        Else : txtAmount.Text = "0.00"
        End If
        ' Unlike the boxes, an empty NetPurRate is left empty rather than set to "0.00".
        If NetPurRate <> "" Then
            NetPurRate = Format(CDec(NetPurRate), "0.00")
        End If

        If txtSchemeDisc.Text <> "" Then
            txtSchemeDisc.Text = Format(CDec(txtSchemeDisc.Text), "0.00")
        Else : txtSchemeDisc.Text = "0.00"
        End If
        If txtDisc.Text <> "" Then
            txtDisc.Text = Format(CDec(txtDisc.Text), "0.00")
        Else : txtDisc.Text = "0.00"
        End If
        If txtCst.Text <> "" Then
            txtCst.Text = Format(CDec(txtCst.Text), "0.00")
        Else : txtCst.Text = "0.00"
        End If
        If txtSurcharge.Text <> "" Then
            txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
        Else : txtSurcharge.Text = "0.00"
        End If
        If txtExice.Text <> "" Then
            txtExice.Text = Format(CDec(txtExice.Text), "0.00")
        Else : txtExice.Text = "0.00"
        End If
        If txtTotal.Text <> "" Then
            txtTotal.Text = Format(CDec(txtTotal.Text), "0.00")
        Else : txtTotal.Text = "0.00"
        End If
        If txtCstOn.Text <> "" Then
            txtCstOn.Text = Format(CDec(txtCstOn.Text), "0.00")
        Else : txtCstOn.Text = "0.00"
        End If
        If txtCstAmount.Text <> "" Then
            txtCstAmount.Text = Format(CDec(txtCstAmount.Text), "0.00")
        Else : txtCstAmount.Text = "0.00"
        End If
        If txtSurOn.Text <> "" Then
            txtSurOn.Text = Format(CDec(txtSurOn.Text), "0.00")
        Else : txtSurOn.Text = "0.00"
        End If
        If txtSurAmount.Text <> "" Then
            txtSurAmount.Text = Format(CDec(txtSurAmount.Text), "0.00")
        Else : txtSurAmount.Text = "0.00"
        End If
        If txtExiceOn.Text <> "" Then
            txtExiceOn.Text = Format(CDec(txtExiceOn.Text), "0.00")
        Else : txtExiceOn.Text = "0.00"
        End If
        If txtExiceAmount.Text <> "" Then
            txtExiceAmount.Text = Format(CDec(txtExiceAmount.Text), "0.00")
        Else : txtExiceAmount.Text = "0.00"
        End If
        If txtVatOn.Text <> "" Then
            txtVatOn.Text = Format(CDec(txtVatOn.Text), "0.00")
        Else : txtVatOn.Text = "0.00"
        End If
        If txtVatAmount.Text <> "" Then
            txtVatAmount.Text = Format(CDec(txtVatAmount.Text), "0.00")
        Else : txtVatAmount.Text = "0.00"
        End If
        If txtSplDiscOn.Text <> "" Then
            txtSplDiscOn.Text = Format(CDec(txtSplDiscOn.Text), "0.00")
        Else : txtSplDiscOn.Text = "0.00"
        End If
        If txtSplDiscAmount.Text <> "" Then
            txtSplDiscAmount.Text = Format(CDec(txtSplDiscAmount.Text), "0.00")
        Else : txtSplDiscAmount.Text = "0.00"
        End If
        If txtDiscPercent.Text <> "" Then
            txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
        Else : txtDiscPercent.Text = "0.00"
        End If
        If txtDiscOn.Text <> "" Then
            txtDiscOn.Text = Format(CDec(txtDiscOn.Text), "0.00")
        Else : txtDiscOn.Text = "0.00"
        End If
        If txtDiscAmount.Text <> "" Then
            txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
        Else : txtDiscAmount.Text = "0.00"
        End If
        If txtLessAmount.Text <> "" Then
            txtLessAmount.Text = Format(CDec(txtLessAmount.Text), "0.00")
        Else : txtLessAmount.Text = "0.00"
        End If
        If txtAddAmount.Text <> "" Then
            txtAddAmount.Text = Format(CDec(txtAddAmount.Text), "0.00")
        Else : txtAddAmount.Text = "0.00"
        End If
        If txtPayableAmount.Text <> "" Then
            txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00")
        Else : txtPayableAmount.Text = "0.00"
        End If

        ' Plus is set before txtFree gets its default. A zero quantity clears it, other text gives
        ' "+", while an empty field leaves Plus as it was.
        If txtFree.Text <> "" AndAlso Val(txtFree.Text) = 0 Then
            ' A typed zero such as "0" or "0.0" clears Plus.
            Plus = ""
        ElseIf txtFree.Text <> "" Then
            Plus = "+"
        End If

        ' txtRpl and txtFree only get a default of "0" when empty. Any other text they hold is
        ' kept as typed, not reformatted to two decimals.
        If txtRpl.Text = "" Then
            txtRpl.Text = "0"
        End If
        If txtFree.Text = "" Then
            txtFree.Text = "0"
        End If

        '=============Direct Credit Variables
        If Cess <> "" Then
            ' The cess fields are held in form-level strings, not boxes. They get the same
            ' treatment: a number such as "5" becomes "5.00" and an empty value becomes "0.00".
            Cess = Format(CDec(Cess), "0.00")
        Else : Cess = "0.00"
        End If
        If CessOn <> "" Then
            CessOn = Format(CDec(CessOn), "0.00")
        Else : CessOn = "0.00"
        End If
        If CessValue <> "" Then
            CessValue = Format(CDec(CessValue), "0.00")
        Else : CessValue = "0.00"
        End If
        If CessOnAmt <> "" Then
            CessOnAmt = Format(CDec(CessOnAmt), "0.00")
        Else : CessOnAmt = "0.00"
        End If
        If CessAmt <> "" Then
            CessAmt = Format(CDec(CessAmt), "0.00")
        Else : CessAmt = "0.00"
        End If
        If Cess2 <> "" Then
            Cess2 = Format(CDec(Cess2), "0.00")
        Else : Cess2 = "0.00"
        End If
        If Cess2On <> "" Then
            Cess2On = Format(CDec(Cess2On), "0.00")
        Else : Cess2On = "0.00"
        End If
        If Cess2Value <> "" Then
            Cess2Value = Format(CDec(Cess2Value), "0.00")
        Else : Cess2Value = "0.00"
        End If
        If Cess2OnAmt <> "" Then
            Cess2OnAmt = Format(CDec(Cess2OnAmt), "0.00")
        Else : Cess2OnAmt = "0.00"
        End If
        If Cess2Amt <> "" Then
            Cess2Amt = Format(CDec(Cess2Amt), "0.00")
        Else : Cess2Amt = "0.00"
        End If
        ' txtCB, like txtRpl, defaults to "0" and is otherwise left as typed.
        If txtCB.Text = "" Then
            txtCB.Text = "0"
        End If

    End Sub
    ''' <summary>
    ''' Returns the highest InvNo among debit notes whose DetailsFrom matches the combo text, and
    ''' shows it in txtInvNo. When no row matches, MAX yields NULL, so the box is cleared and "" is
    ''' returned. If InvNo is stored as text, the maximum is by string order, so "9" ranks above
    ''' "10".
    ''' </summary>
    Private Function MoveLast() As String
        strQuery = "Select max(InvNo) from tblDebitNoteMaster where DetailsFrom=? "
        Dim MaxID As String
        Dim MyDataset As New DataSet
        Dim objCommand As New OleDbCommand(strQuery, conSoft)
        objCommand.Parameters.AddWithValue("?", cboDetailsFrom.Text)
        Dim myDataAdapter As New OleDbDataAdapter(objCommand)
        ' Fill opens and closes the connection itself. ExecuteScalar below does not, so conSoft
        ' must already be open when this runs.
        myDataAdapter.Fill(MyDataset)

        ' IIf evaluates both of its arguments, so ExecuteScalar runs twice here: once for the
        ' DBNull test and once for the value. Mapping DBNull to "" keeps a null out of the String
        ' variable.
        MaxID = IIf(IsDBNull(objCommand.ExecuteScalar()), "", objCommand.ExecuteScalar())
        txtInvNo.Text = MaxID
        Return txtInvNo.Text

    End Function
    ''' <summary>
    ''' Mirrors MoveLast with MIN, giving the lowest invoice number for the selected source, or ""
    ''' and a cleared txtInvNo when there is none.
    ''' </summary>
    Private Function MoveFirst() As String
        strQuery = "Select Min(InvNo) from tblDebitNoteMaster where DetailsFrom=? "
        Dim MaxID As String
        Dim MyDataset As New DataSet
        Dim objCommand As New OleDbCommand(strQuery, conSoft)
        objCommand.Parameters.AddWithValue("?", cboDetailsFrom.Text)
        Dim myDataAdapter As New OleDbDataAdapter(objCommand)
        myDataAdapter.Fill(MyDataset)

        ' As in MoveLast, both IIf arguments run, so the scalar query executes twice and DBNull
        ' becomes "".
        MaxID = IIf(IsDBNull(objCommand.ExecuteScalar()), "", objCommand.ExecuteScalar())
        txtInvNo.Text = MaxID
        Return txtInvNo.Text

    End Function
    '==================Count balance quantity against Bill No
    Private Sub CountCreditBillQty()
        Try
            ' Counts the account's dues rows still flagged FullPaid = 'N'. Quotes in the account
            ' number are doubled, so "A'1" is sent as 'A''1' and stays inside the literal.
            strQuery = "select count(*) from tblDuesMaster where AccountNo ='" & Replace(txtAccountNo.Text, "'", "''") & "' and FullPaid  = 'N'  "
            mytable = getSQLResult(strQuery, False)
            ' COUNT(*) always returns one row, so row 0, column 0 holds the number. On an error,
            ' the message is shown and CreditBillQty keeps its earlier value.
            CreditBillQty = mytable.Rows(0).Item(0)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub CountItem()
        Try
            ' Counts the detail lines stored under the current invoice number and shows the count
            ' in txtItems. An empty txtInvNo counts rows whose InvNo is the empty string. The same
            ' quote doubling applies.
            strQuery = "select count(*) from tblDebitNoteDetails where InvNo ='" & Replace(txtInvNo.Text, "'", "''") & "'  "
            mytable = getSQLResult(strQuery, False)
            txtItems.Text = mytable.Rows(0).Item(0)

        Catch ex As Exception
            ' A failed query leaves txtItems showing its previous count.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
