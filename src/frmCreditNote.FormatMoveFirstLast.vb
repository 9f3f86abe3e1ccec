' Normalises the form's numeric text boxes and cess string fields to two-decimal text, finds the
' lowest or highest credit note number for the selected source, and counts rows linked to the
' current account and credit note. Each method leaves its result in form controls or form-level
' fields such as txtInvNo, CreditBillQty, txtItems, strQuery and mytable. MoveFirst and MoveLast
' run a parameterised query on the OleDb connection conSoft. The two count methods build literal
' SQL with doubled quotes and pass it to getSQLResult.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports System.Math

Partial Public Class frmCreditNote
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region
    ''' <summary>
    ''' Each box that holds text is parsed with CDec and rewritten with the "0.00" format, so "12.5"
    ''' becomes "12.50" and "7" becomes "7.00". An empty box becomes "0.00". Text that CDec cannot
    ''' parse raises an exception, and nothing here catches it, so it reaches the caller.
    ''' </summary>
    Private Sub txtFormat()
        If Not txtMrp.Text = "" Then
            txtMrp.Text = Format(CDec(txtMrp.Text), "0.00")
        Else : txtMrp.Text = "0.00"
        End If
        If Not txtRate.Text = "" Then
            txtRate.Text = Format(CDec(txtRate.Text), "0.00")
        Else : txtRate.Text = "0.00"
        End If
        If Not txtCst.Text = "" Then
            txtCst.Text = Format(CDec(txtCst.Text), "0.00")
        Else : txtCst.Text = "0.00"
        End If
        If Not txtExice.Text = "" Then
            txtExice.Text = Format(CDec(txtExice.Text), "0.00")
        Else : txtExice.Text = "0.00"
        End If
        If Not txtSurcharge.Text = "" Then
            txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
        Else : txtSurcharge.Text = "0.00"
        End If
        If Not txtAmount.Text = "" Then
            txtAmount.Text = Format(CDec(txtAmount.Text), "0.00")
        Else : txtAmount.Text = "0.00"
        End If
        ' NetPurRate is only reformatted when it holds text; unlike the text boxes, an empty value
        ' is left empty rather than set to "0.00".
        If Not NetPurRate = "" Then
            NetPurRate = Format(CDec(NetPurRate), "0.00")
        End If
        If Not txtSchemeDisc.Text = "" Then
            txtSchemeDisc.Text = Format(CDec(txtSchemeDisc.Text), "0.00")
        Else : txtSchemeDisc.Text = "0.00"
        End If
        If Not txtDisc.Text = "" Then
            txtDisc.Text = Format(CDec(txtDisc.Text), "0.00")
        Else : txtDisc.Text = "0.00"
        End If
        If Not txtCst.Text = "" Then
            txtCst.Text = Format(CDec(txtCst.Text), "0.00")
        Else : txtCst.Text = "0.00"
        End If
        If Not txtSurcharge.Text = "" Then
            txtSurcharge.Text = Format(CDec(txtSurcharge.Text), "0.00")
        Else : txtSurcharge.Text = "0.00"
        End If

        If Not txtExice.Text = "" Then
            txtExice.Text = Format(CDec(txtExice.Text), "0.00")
        Else : txtExice.Text = "0.00"
        End If


        If Not txtTotal.Text = "" Then
            txtTotal.Text = Format(CDec(txtTotal.Text), "0.00")
        Else : txtTotal.Text = "0.00"
        End If
        If Not txtCstOn.Text = "" Then
            txtCstOn.Text = Format(CDec(txtCstOn.Text), "0.00")
        Else : txtCstOn.Text = "0.00"
        End If
        If Not txtCstAmount.Text = "" Then
            txtCstAmount.Text = Format(CDec(txtCstAmount.Text), "0.00")
        Else : txtCstAmount.Text = "0.00"
        End If
        If Not txtSurOn.Text = "" Then
            txtSurOn.Text = Format(CDec(txtSurOn.Text), "0.00")
        Else : txtSurOn.Text = "0.00"
        End If
        If Not txtSurAmount.Text = "" Then
            txtSurAmount.Text = Format(CDec(txtSurAmount.Text), "0.00")
        Else : txtSurAmount.Text = "0.00"
        End If
        If Not txtExiceOn.Text = "" Then
            txtExiceOn.Text = Format(CDec(txtExiceOn.Text), "0.00")
        Else : txtExiceOn.Text = "0.00"
        End If
        If Not txtExiceAmount.Text = "" Then
            txtExiceAmount.Text = Format(CDec(txtExiceAmount.Text), "0.00")
        Else : txtExiceAmount.Text = "0.00"
        End If
        If Not txtVatOn.Text = "" Then
            txtVatOn.Text = Format(CDec(txtVatOn.Text), "0.00")
        Else : txtVatOn.Text = "0.00"
        End If
        If Not txtVatAmount.Text = "" Then
            txtVatAmount.Text = Format(CDec(txtVatAmount.Text), "0.00")
        Else : txtVatAmount.Text = "0.00"
        End If
        If Not txtSplDiscOn.Text = "" Then
            txtSplDiscOn.Text = Format(CDec(txtSplDiscOn.Text), "0.00")
        Else : txtSplDiscOn.Text = "0.00"
        End If
        If Not txtSplDiscAmount.Text = "" Then
            txtSplDiscAmount.Text = Format(CDec(txtSplDiscAmount.Text), "0.00")
        Else : txtSplDiscAmount.Text = "0.00"
        End If
        If Not txtDiscPercent.Text = "" Then
            txtDiscPercent.Text = Format(CDec(txtDiscPercent.Text), "0.00")
        Else : txtDiscPercent.Text = "0.00"
        End If
        If Not txtDiscOn.Text = "" Then
            txtDiscOn.Text = Format(CDec(txtDiscOn.Text), "0.00")
        Else : txtDiscOn.Text = "0.00"
        End If
        If Not txtDiscAmount.Text = "" Then
            txtDiscAmount.Text = Format(CDec(txtDiscAmount.Text), "0.00")
        Else : txtDiscAmount.Text = "0.00"
        End If
        If Not txtLessAmount.Text = "" Then
            txtLessAmount.Text = Format(CDec(txtLessAmount.Text), "0.00")
        Else : txtLessAmount.Text = "0.00"
        End If
        If Not txtAddAmount.Text = "" Then
            txtAddAmount.Text = Format(CDec(txtAddAmount.Text), "0.00")
        Else : txtAddAmount.Text = "0.00"
        End If
        If Not txtPayableAmount.Text = "" Then
            txtPayableAmount.Text = Format(CDec(txtPayableAmount.Text), "0.00")
        Else : txtPayableAmount.Text = "0.00"
        End If
        ' Val reads the leading number, so "3" or "3 pcs" sets Plus to "+". Text that Val reads as
        ' 0, such as "0" or "abc", clears Plus. An empty box leaves Plus unchanged.
        If Not txtFree.Text = "" AndAlso Not Val(txtFree.Text) = 0 Then
            Plus = "+"
        ElseIf Not txtFree.Text = "" Then
            Plus = ""
        End If
        ' txtRpl, txtFree and txtCB default to "0" with no decimals, and any text they already
        ' hold is left exactly as typed, not reformatted.
        If txtRpl.Text = "" Then
            txtRpl.Text = "0"
        End If
        If txtFree.Text = "" Then
            txtFree.Text = "0"
        End If
        ' The cess values are plain strings rather than controls but follow the same rule: parsed
        ' and written back as "0.00" text, or set to "0.00" when empty.
        If Not Cess = "" Then
            Cess = Format(CDec(Cess), "0.00")
        Else : Cess = "0.00"
        End If
        If Not CessOn = "" Then
            CessOn = Format(CDec(CessOn), "0.00")
        Else : CessOn = "0.00"
        End If
        If Not CessValue = "" Then
            CessValue = Format(CDec(CessValue), "0.00")
        Else : CessValue = "0.00"
        End If
        If Not CessOnAmt = "" Then
            CessOnAmt = Format(CDec(CessOnAmt), "0.00")
        Else : CessOnAmt = "0.00"
        End If
        If Not CessAmt = "" Then
            CessAmt = Format(CDec(CessAmt), "0.00")
        Else : CessAmt = "0.00"
        End If

        ' The second cess set is handled identically to the first, so both sets leave this method
        ' either empty-free or with an exception from CDec.
        If Not Cess2 = "" Then
            Cess2 = Format(CDec(Cess2), "0.00")
        Else : Cess2 = "0.00"
        End If
        If Not Cess2On = "" Then
            Cess2On = Format(CDec(Cess2On), "0.00")
        Else : Cess2On = "0.00"
        End If
        If Not Cess2Value = "" Then
            Cess2Value = Format(CDec(Cess2Value), "0.00")
        Else : Cess2Value = "0.00"
        End If
        If Not Cess2OnAmt = "" Then
            Cess2OnAmt = Format(CDec(Cess2OnAmt), "0.00")
        Else : Cess2OnAmt = "0.00"
        End If
        If Not Cess2Amt = "" Then
            Cess2Amt = Format(CDec(Cess2Amt), "0.00")
        Else : Cess2Amt = "0.00"
        End If

        If txtCB.Text = "" Then
            txtCB.Text = "0"
        End If
    End Sub


    ''' <summary>
    ''' Returns the highest InvNo stored for the source named in cboDetailsFrom, and also writes it
    ''' into txtInvNo. ExecuteScalar needs an open connection, so conSoft must already be open when
    ''' this is called.
    ''' </summary>
    Private Function MoveLast() As String

        Dim mydataset As New DataSet
        Dim mydataadapter As OleDbDataAdapter
        Dim mycommand As OleDbCommand


        strQuery = "Select max(InvNo) from tblCreditNoteMaster where DetailsFrom=? "
        mycommand = New OleDbCommand(strQuery, conSoft)
        ' OleDb binds ? placeholders by position, not by name, so this single parameter fills the
        ' only ? and the "@DetailsFrom" name has no effect.
        mycommand.Parameters.AddWithValue("@DetailsFrom", cboDetailsFrom.Text)
        mydataadapter = New OleDbDataAdapter(mycommand)
        mydataadapter.Fill(mydataset)

        ' ExecuteScalar runs the query twice, once for the null test and once for the value. With
        ' no matching rows MAX returns NULL, which maps to an empty string, leaving txtInvNo
        ' blank.
        Dim lastAccountNo As String = IIf(IsDBNull(mycommand.ExecuteScalar), "", mycommand.ExecuteScalar)

        txtInvNo.Text = lastAccountNo
        Return Me.txtInvNo.Text
    End Function
    ''' <summary>
    ''' Same steps as MoveLast but with MIN, giving the lowest InvNo for the selected source, or an
    ''' empty string when that source has no credit notes.
    ''' </summary>
    Private Function MoveFirst() As String

        Dim mydataset As New DataSet
        Dim mydataadapter As OleDbDataAdapter
        Dim mycommand As OleDbCommand


        strQuery = "Select Min(InvNo) from tblCreditNoteMaster where DetailsFrom=? "
        mycommand = New OleDbCommand(strQuery, conSoft)
        mycommand.Parameters.AddWithValue("@DetailsFrom", cboDetailsFrom.Text)
        mydataadapter = New OleDbDataAdapter(mycommand)
        mydataadapter.Fill(mydataset)

        Dim lastAccountNo As String = IIf(IsDBNull(mycommand.ExecuteScalar), "", mycommand.ExecuteScalar)

        txtInvNo.Text = lastAccountNo
        Return Me.txtInvNo.Text
    End Function
    ''' <summary>
    ''' Counts rows in tblDuesMaster for the account in txtAccountNo whose FullPaid flag is 'N' and
    ''' stores the count in CreditBillQty. Single quotes are doubled so an account number like A'1
    ''' becomes A''1 inside the literal. On any error a message box shows the text and CreditBillQty
    ''' keeps its previous value.
    ''' </summary>
    Private Sub CountCreditBillQty()
        Try
            strQuery = "select count(*) from tblDuesMaster where AccountNo ='" & txtAccountNo.Text.Replace("'", "''") & "' and FullPaid  = 'N'  "
            mytable = getSQLResult(strQuery, False)
            CreditBillQty = mytable.Rows(0)(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Counts tblCreditNoteDetails rows whose InvNo matches txtInvNo and shows the count in
    ''' txtItems. A blank txtInvNo matches only rows with an empty InvNo. On error txtItems keeps
    ''' its old text after the message box.
    ''' </summary>
    Private Sub CountItem()
        Try
            strQuery = "select count(*) from tblCreditNoteDetails where InvNo ='" & txtInvNo.Text.Replace("'", "''") & "'  "
            mytable = getSQLResult(strQuery, False)
            txtItems.Text = mytable.Rows(0)(0)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
