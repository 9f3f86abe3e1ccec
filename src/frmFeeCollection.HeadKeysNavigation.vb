' Drives the fee-collection form's keyboard flow, its fee-head amounts, the father lookup, receipt
' search, first/previous/next/last stepping through receipts and the student photo. Every edit or
' toggle of an amount box ends in a call to Total, whether focus leaves by Enter, Tab or mouse, or
' a head is switched on or off. The search and stepping handlers first copy the admission-type
' radio choice into the shared AdmissionStatus field, then build a query from it. NextCode and
' PrevCode read and overwrite txtEntryNo, and the click handlers then load the receipt whose
' number is in that box. Text typed by the user has its single quotes doubled before it goes into
' a query string.
Imports System.Data.OleDb

Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' On entering the father box, its list is refilled with the fathers recorded for the name now
    ''' in cboName, so the choices always follow the chosen name.
    ''' </summary>
    Private Sub cboFather_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFather.GotFocus
        ' Doubling each single quote keeps a typed name inside the SQL string literal. Example:
        ' O'Neil is sent as O''Neil, which the database reads back as O'Neil.
        FillCombo(cboFather, conSoft, "select Father from tblAdmission where Name='" & Replace(cboName.Text, "'", "''") & "' order by Father", "Father", "")
        ' Opening the list on focus shows the matching fathers at once, without a click on the
        ' arrow.
        cboFather.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter moves forward to the admission number and Left moves back to the name, so the student
    ''' lookup can be done from the keyboard alone.
    ''' </summary>
    Private Sub cboFather_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboFather.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAdmNo.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            cboName.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Leaving the box passes loadName a query for admission rows that match both the name and the
    ''' father, so a typed father that was never picked from the list still loads the student.
    ''' </summary>
    Private Sub cboFather_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFather.LostFocus
        loadName("Select * from tblAdmission  where Name='" & Replace(cboName.Text, "'", "''") & "' and Father='" & Replace(cboFather.Text, "'", "''") & "' ")
    End Sub

    ''' <summary>
    ''' A pick from the list loads at once. A single pick followed by leaving the box can run
    ''' loadName twice with the same query.
    ''' </summary>
    Private Sub cboFather_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboFather.SelectedIndexChanged
        loadName("Select * from tblAdmission  where Name='" & Replace(cboName.Text, "'", "''") & "' and Father='" & Replace(cboFather.Text, "'", "''") & "' ")
    End Sub

    ''' <summary>
    ''' Each head box recalculates on LostFocus, so the total is right even when the user leaves by
    ''' Tab or mouse instead of Enter.
    ''' </summary>
    Private Sub txtHead01_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead01.LostFocus
        Total()
    End Sub

    Private Sub txtHead02_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead02.LostFocus
        Total()
    End Sub

    Private Sub txtHead03_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead03.LostFocus
        Total()
    End Sub

    Private Sub txtHead04_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead04.LostFocus
        Total()
    End Sub

    Private Sub txtHead05_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead05.LostFocus
        Total()
    End Sub

    Private Sub txtHead06_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead06.LostFocus
        Total()
    End Sub

    Private Sub txtHead07_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead07.LostFocus
        Total()
    End Sub

    Private Sub txtHead08_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead08.LostFocus
        Total()
    End Sub

    Private Sub txtHead09_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead09.LostFocus
        Total()
    End Sub

    Private Sub txtHead10_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead10.LostFocus
        Total()
    End Sub

    Private Sub txtHead11_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead11.LostFocus
        Total()
    End Sub

    Private Sub txtHead12_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead12.LostFocus
        Total()
    End Sub

    Private Sub txtHead13_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead13.LostFocus
        Total()
    End Sub

    Private Sub txtHead14_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead14.LostFocus
        Total()
    End Sub

    Private Sub txtHead15_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead15.LostFocus
        Total()
    End Sub

    Private Sub txtHead16_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead16.LostFocus
        Total()
    End Sub

    Private Sub txtHead17_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead17.LostFocus
        Total()
    End Sub

    Private Sub txtHead18_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead18.LostFocus
        Total()
    End Sub

    Private Sub txtHead19_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead19.LostFocus
        Total()
    End Sub

    Private Sub txtHead20_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead20.LostFocus
        Total()
    End Sub

    Private Sub txtHead21_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead21.LostFocus
        Total()
    End Sub

    Private Sub txtHead22_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead22.LostFocus
        Total()
    End Sub

    Private Sub txtHead23_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead23.LostFocus
        Total()
    End Sub

    Private Sub txtHead24_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead24.LostFocus
        Total()
    End Sub

    Private Sub txtHead25_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead25.LostFocus
        Total()
    End Sub

    Private Sub txtHead26_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead26.LostFocus
        Total()
    End Sub

    Private Sub txtHead27_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead27.LostFocus
        Total()
    End Sub

    Private Sub txtHead28_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead28.LostFocus
        Total()
    End Sub

    Private Sub txtHead29_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead29.LostFocus
        Total()
    End Sub

    Private Sub txtHead30_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtHead30.LostFocus
        Total()
    End Sub

    ''' <summary>
    ''' Enter recalculates before moving on to the remarks, so the total already includes the
    ''' back-pay figure when remarks are typed.
    ''' </summary>
    Private Sub txtBackPay_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtBackPay.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtRemarks.Focus()
        End If
    End Sub

    Private Sub txtBackPay_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBackPay.LostFocus
        Total()
    End Sub

    ''' <summary>
    ''' The paid amount is part of the recalculation too, so leaving this box by any means refreshes
    ''' the figures.
    ''' </summary>
    Private Sub txtPaidAmount_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPaidAmount.LostFocus
        Total()
    End Sub

    ''' <summary>
    ''' Enter calls Total before moving to the next head and Up goes to the previous one. Total runs
    ''' again through LostFocus when focus moves, and the result is the same.
    ''' </summary>
    Private Sub txtHead01_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead01.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead02.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            ' The first head has no box above it in this chain, so Up leaves the heads and returns
            ' to cboM2.
            cboM2.Focus()
        End If
    End Sub

    Private Sub txtHead02_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead02.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead03.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead01.Focus()
        End If
    End Sub

    Private Sub txtHead03_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead03.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead04.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead02.Focus()
        End If
    End Sub

    Private Sub txtHead04_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead04.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead05.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead03.Focus()
        End If
    End Sub

    Private Sub txtHead05_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead05.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead06.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead04.Focus()
        End If
    End Sub

    Private Sub txtHead06_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead06.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead07.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead05.Focus()
        End If
    End Sub

    Private Sub txtHead07_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead07.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead08.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead06.Focus()
        End If
    End Sub

    Private Sub txtHead08_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead08.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead09.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead07.Focus()
        End If
    End Sub

    Private Sub txtHead09_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead09.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead10.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead08.Focus()
        End If
    End Sub

    Private Sub txtHead10_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead10.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead11.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead09.Focus()
        End If
    End Sub

    Private Sub txtHead11_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead11.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead12.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead10.Focus()
        End If
    End Sub

    Private Sub txtHead12_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead12.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead13.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead11.Focus()
        End If
    End Sub

    Private Sub txtHead13_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead13.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead14.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead12.Focus()
        End If
    End Sub

    Private Sub txtHead14_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead14.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead15.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead13.Focus()
        End If
    End Sub

    Private Sub txtHead15_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead15.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead16.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead14.Focus()
        End If
    End Sub

    Private Sub txtHead16_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead16.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead17.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead15.Focus()
        End If
    End Sub

    Private Sub txtHead17_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead17.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead18.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead16.Focus()
        End If
    End Sub

    Private Sub txtHead18_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead18.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead19.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead17.Focus()
        End If
    End Sub

    Private Sub txtHead19_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead19.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead20.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead18.Focus()
        End If
    End Sub

    Private Sub txtHead20_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead20.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead21.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead19.Focus()
        End If
    End Sub

    Private Sub txtHead21_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtHead21.KeyDown
        If e.KeyCode = Keys.Enter Then
            Total()
            txtHead22.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtHead20.Focus()
        End If
    End Sub

    ''' <summary>
    ''' cmdOut_Click runs first, then the status message is cleared, and only after that is the
    ''' receipt number checked and looked up.
    ''' </summary>
    Private Sub cmdSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSearch.Click
        cmdOut_Click(Me, e)
        lblMsg.Text = ""
        ' An empty box is stopped here with a prompt and no query is run.
        If txtSearch.Text = "" Then
            MsgBox("Please enter Receipt No.")
        Else
            ' Upper-casing is done first, so a lowercase prefix such as e0000045 is seen as E by
            ' the check below.
            txtSearch.Text = UCase(txtSearch.Text)
            Dim code As String
            code = Mid(txtSearch.Text, 1, 1)
            ' The radio choice is copied into AdmissionStatus on every search, so both query
            ' branches filter by the admission type shown on screen.
            If rdoNewAdmission.Checked Then
                AdmissionStatus = "New Admission"
            Else
                AdmissionStatus = "Old Admission"
            End If

            ' An entry typed with the prefix is searched exactly as typed, after upper-casing, and
            ' so is text that is not a number. No padding is applied on this branch, so a prefixed
            ' entry must already carry all seven digits.
            If code = "E" OrElse Not IsNumeric(txtSearch.Text) Then
                loadindividual("Select * from tblFeeCollection where EntryNo='" & Replace(txtSearch.Text, "'", "''") & "' and AdmissionStatus='" & AdmissionStatus & "'")
            Else
                ' A number that does not start with "E" is padded. Example: "45" becomes "0000045"
                ' and then "E0000045".
                txtSearch.Text = Format(CInt(txtSearch.Text), "0000000")
                txtSearch.Text = "E" & txtSearch.Text
                ' Only the prefix and digits reach this query, so no quote doubling is needed.
                loadindividual("Select * from tblFeeCollection where EntryNo='" & txtSearch.Text & "' and AdmissionStatus='" & AdmissionStatus & "' ")
            End If

        End If
    End Sub

    ''' <summary>
    ''' Puts the lowest receipt number of the current admission type into txtEntryNo and refreshes
    ''' AdmissionStatus from the radio. cmdFirst_Click then loads that receipt with the same
    ''' AdmissionStatus.
    ''' </summary>
    Private Sub MinCode()
        If rdoNewAdmission.Checked Then
            AdmissionStatus = "New Admission"
        Else
            AdmissionStatus = "Old Admission"
        End If

        ' min is taken on text. Because numbers are stored as E plus seven digits, text order
        ' matches number order: E0000009 sorts before E0000010.
        mytable = getSQLResult("Select min(EntryNo) from tblFeeCollection where AdmissionStatus='" & AdmissionStatus & "'", False)

        txtEntryNo.Text = (mytable.Rows(0).Item(0).ToString)

    End Sub

    ''' <summary>
    ''' Steps txtEntryNo up by one, unless it already holds the highest receipt number of the
    ''' current admission type. The step is a plain +1 on the number and does not look up which
    ''' numbers exist. The caller then loads whatever row carries the new number.
    ''' </summary>
    Private Function NextCode() As String
        Dim StrTemp As String
        Dim oDS As DataSet
        Dim lastCode As String
        Dim adpCode As OleDbDataAdapter
        Dim oCmd As OleDbCommand

        If rdoNewAdmission.Checked Then
            AdmissionStatus = "New Admission"
        Else
            AdmissionStatus = "Old Admission"
        End If

        ' With On Error Resume Next, a failing statement below does not end the method. Execution
        ' goes on at the next statement.
        On Error Resume Next
        strQuery = "Select max(EntryNo) from tblFeeCollection where AdmissionStatus='" & AdmissionStatus & "'"

        oDS = New DataSet()
        oCmd = New OleDbCommand(strQuery, conSoft)
        adpCode = New OleDbDataAdapter(oCmd)
        adpCode.Fill(oDS)
        ' An empty result for this admission type gives NULL, which is turned into an empty string
        ' before the comparison.
        lastCode = IIf(IsDBNull(oCmd.ExecuteScalar()), "", oCmd.ExecuteScalar())
        ' When the box already holds the highest number, nothing changes and Next reloads the same
        ' receipt.
        If lastCode <> txtEntryNo.Text Then
            ' The first character, the prefix, is dropped and the digits are kept. Example:
            ' E0000045 gives 0000045, which becomes 46, then 0000046, then E0000046.
            StrTemp = Mid(txtEntryNo.Text, 2, txtEntryNo.TextLength)
            StrTemp = StrTemp + 1
            StrTemp = Format(CInt(StrTemp), "0000000")
            txtEntryNo.Text = "E" & StrTemp
        End If
        adpCode.Dispose()
        oDS.Dispose()
        oCmd.Dispose()
        ' The return value is the padded digits without the prefix, or nothing when no step was
        ' taken. The callers here ignore it and read txtEntryNo instead.
        Return StrTemp
    End Function

    ''' <summary>
    ''' Mirror of NextCode. It steps the number down by one unless txtEntryNo already holds the
    ''' lowest number for the current admission type.
    ''' </summary>
    Private Function PrevCode() As String
        Dim StrTemp As String
        Dim oDS As DataSet
        Dim lastCode As String
        Dim adpCode As OleDbDataAdapter
        Dim oCmd As OleDbCommand

        If rdoNewAdmission.Checked Then
            AdmissionStatus = "New Admission"
        Else
            AdmissionStatus = "Old Admission"
        End If

        On Error Resume Next
        strQuery = "Select min(EntryNo) from tblFeeCollection where AdmissionStatus='" & AdmissionStatus & "'"

        oDS = New DataSet()
        oCmd = New OleDbCommand(strQuery, conSoft)
        adpCode = New OleDbDataAdapter(oCmd)
        adpCode.Fill(oDS)
        lastCode = IIf(IsDBNull(oCmd.ExecuteScalar()), "", oCmd.ExecuteScalar())
        ' Example: at E0000010 with a lower minimum, 0000010 becomes 9, then 0000009, then
        ' E0000009. At the minimum itself the box is left as it is.
        If lastCode <> txtEntryNo.Text Then
            StrTemp = Mid(txtEntryNo.Text, 2, txtEntryNo.TextLength)
            StrTemp = StrTemp - 1
            StrTemp = Format(CInt(StrTemp), "0000000")
            txtEntryNo.Text = "E" & StrTemp
        End If
        adpCode.Dispose()
        oDS.Dispose()
        oCmd.Dispose()
        Return StrTemp
    End Function

    ''' <summary>
    ''' MinCode must run before the query is built, because it both fills txtEntryNo and sets the
    ''' AdmissionStatus that the query uses.
    ''' </summary>
    Private Sub cmdFirst_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFirst.Click
        cmdOut_Click(Me, e)
        lblMsg.Text = ""
        MinCode()
        strQuery = "select * from tblFeeCollection where EntryNo='" & txtEntryNo.Text & "' and AdmissionStatus='" & AdmissionStatus & "'"
        loadindividual(strQuery)
    End Sub

    ''' <summary>
    ''' PrevCode updates txtEntryNo and AdmissionStatus before this handler builds its query, so the
    ''' order of these two calls matters.
    ''' </summary>
    Private Sub cmdPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrev.Click
        cmdOut_Click(Me, e)
        lblMsg.Text = ""
        PrevCode()
        loadindividual("select * from tblFeeCollection where EntryNo='" & txtEntryNo.Text & "' and AdmissionStatus='" & AdmissionStatus & "'")
    End Sub

    ''' <summary>
    ''' Same pattern as Prev, with NextCode moving the number up by one.
    ''' </summary>
    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        cmdOut_Click(Me, e)
        lblMsg.Text = ""
        NextCode()
        loadindividual("select * from tblFeeCollection where EntryNo='" & txtEntryNo.Text & "' and AdmissionStatus='" & AdmissionStatus & "'")
    End Sub

    ''' <summary>
    ''' Loads whatever receipt number MaxCode leaves in txtEntryNo, filtered by the current
    ''' AdmissionStatus.
    ''' </summary>
    Private Sub cmdLast_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLast.Click
        cmdOut_Click(Me, e)
        lblMsg.Text = ""
        MaxCode()
        loadindividual("select * from tblFeeCollection where EntryNo='" & txtEntryNo.Text & "' and AdmissionStatus='" & AdmissionStatus & "'")
    End Sub

    ''' <summary>
    ''' Enter in the search box runs the same search as the button, passing the key event through as
    ''' its EventArgs.
    ''' </summary>
    Private Sub txtSearch_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdSearch_Click(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' Photo1 is read through a positional "?" placeholder. OLE DB ignores the parameter name and
    ''' binds by order. An AdmNo with no admission row, or a NULL photo, hides the picture and reads
    ''' nothing more. GetBytes with a Nothing buffer returns the stored length. ReDim takes an upper
    ''' bound, so the array is one byte longer than the data, and that last byte stays zero after
    ''' the image bytes.
    ''' </summary>
    Private Sub cmdPhoto_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPhoto.Click
        ' A fresh command is built on each click, so a parameter added on an earlier click is
        ' never carried over.
        dbSqlCommand = New OleDbCommand
        dbSqlCommand.CommandText = "SELECT Photo1 FROM tblAdmission WHERE AdmNo = ?"
        dbSqlCommand.Parameters.AddWithValue("@AdmNo", txtAdmNo.Text)
        ' The reader is opened on conSoft as it stands, so that connection must already be open
        ' when the button is clicked.
        dbSqlCommand.Connection = conSoft

        ' Open DataReader.
        Dim dbDataReader As OleDbDataReader = dbSqlCommand.ExecuteReader()
        ' Read first row.
        If Not dbDataReader.Read() OrElse dbDataReader.IsDBNull(0) Then PictureBox11.Visible = False : dbDataReader.Close() : Exit Sub

        ' Create buffer.
        Dim bytArray() As Byte
        ' Get number of bytes in photo.
        Dim lngNumBytes As Long = dbDataReader.GetBytes(0, 0, Nothing, 0, 0)
        ' Resize byte array.
        ReDim bytArray(CInt(lngNumBytes))
        ' Fill byte array.
        dbDataReader.GetBytes(0, 0, bytArray, 0, CInt(lngNumBytes))
        ' The image bytes are already copied into bytArray, so the reader can be closed before the
        ' picture is decoded.
        dbDataReader.Close()

        ' Create memory stream.
        Dim dbMemoryStream As IO.MemoryStream = New IO.MemoryStream(bytArray)
        ' Create bitmap.
        Dim dbBitmapPhoto As Bitmap = New Bitmap(dbMemoryStream)
        ' Define background image layout.
        PictureBox11.BackgroundImageLayout = ImageLayout.Stretch
        ' Assign image to PictureBox.
        PictureBox11.Image = dbBitmapPhoto
        ' The box is shown again here, because an earlier click on a student with no photo may
        ' have hidden it.
        PictureBox11.Visible = True
    End Sub

    ''' <summary>
    ''' Checking a head puts the amount held in Head01 into its box, and unchecking sets it to zero.
    ''' Setting Text from code does not move focus, so Total is called here directly instead of
    ''' waiting for LostFocus.
    ''' </summary>
    Private Sub chkHead01_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead01.CheckedChanged
        If chkHead01.Checked Then
            txtHead01.Text = Head01
        Else
            txtHead01.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead02_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead02.CheckedChanged
        If chkHead02.Checked Then
            txtHead02.Text = Head02
        Else
            txtHead02.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead03_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead03.CheckedChanged
        If chkHead03.Checked Then
            txtHead03.Text = Head03
        Else
            txtHead03.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead04_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead04.CheckedChanged
        If chkHead04.Checked Then
            txtHead04.Text = Head04
        Else
            txtHead04.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead05_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead05.CheckedChanged
        If chkHead05.Checked Then
            txtHead05.Text = Head05
        Else
            txtHead05.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead06_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead06.CheckedChanged
        If chkHead06.Checked Then
            txtHead06.Text = Head06
        Else
            txtHead06.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead07_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead07.CheckedChanged
        If chkHead07.Checked Then
            txtHead07.Text = Head07
        Else
            txtHead07.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead08_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead08.CheckedChanged
        If chkHead08.Checked Then
            txtHead08.Text = Head08
        Else
            txtHead08.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead09_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead09.CheckedChanged
        If chkHead09.Checked Then
            txtHead09.Text = Head09
        Else
            txtHead09.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead10.CheckedChanged
        If chkHead10.Checked Then
            txtHead10.Text = Head10
        Else
            txtHead10.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead11.CheckedChanged
        If chkHead11.Checked Then
            txtHead11.Text = Head11
        Else
            txtHead11.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead12.CheckedChanged
        If chkHead12.Checked Then
            txtHead12.Text = Head12
        Else
            txtHead12.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead13.CheckedChanged
        If chkHead13.Checked Then
            txtHead13.Text = Head13
        Else
            txtHead13.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead14.CheckedChanged
        If chkHead14.Checked Then
            txtHead14.Text = Head14
        Else
            txtHead14.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead15.CheckedChanged
        If chkHead15.Checked Then
            txtHead15.Text = Head15
        Else
            txtHead15.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead16.CheckedChanged
        If chkHead16.Checked Then
            txtHead16.Text = Head16
        Else
            txtHead16.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead17.CheckedChanged
        If chkHead17.Checked Then
            txtHead17.Text = Head17
        Else
            txtHead17.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead18.CheckedChanged
        If chkHead18.Checked Then
            txtHead18.Text = Head18
        Else
            txtHead18.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead19.CheckedChanged
        If chkHead19.Checked Then
            txtHead19.Text = Head19
        Else
            txtHead19.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead20.CheckedChanged
        If chkHead20.Checked Then
            txtHead20.Text = Head20
        Else
            txtHead20.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead21.CheckedChanged
        If chkHead21.Checked Then
            txtHead21.Text = Head21
        Else
            txtHead21.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead22.CheckedChanged
        If chkHead22.Checked Then
            txtHead22.Text = Head22
        Else
            txtHead22.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead23_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead23.CheckedChanged
        If chkHead23.Checked Then
            txtHead23.Text = Head23
        Else
            txtHead23.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead24_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead24.CheckedChanged
        If chkHead24.Checked Then
            txtHead24.Text = Head24
        Else
            txtHead24.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead25_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead25.CheckedChanged
        If chkHead25.Checked Then
            txtHead25.Text = Head25
        Else
            txtHead25.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead26_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead26.CheckedChanged
        If chkHead26.Checked Then
            txtHead26.Text = Head26
        Else
            txtHead26.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead27_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead27.CheckedChanged
        If chkHead27.Checked Then
            txtHead27.Text = Head27
        Else
            txtHead27.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead28_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead28.CheckedChanged
        If chkHead28.Checked Then
            txtHead28.Text = Head28
        Else
            txtHead28.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead29_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead29.CheckedChanged
        If chkHead29.Checked Then
            txtHead29.Text = Head29
        Else
            txtHead29.Text = "0.00"
        End If
        Total()
    End Sub

    Private Sub chkHead30_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHead30.CheckedChanged
        If chkHead30.Checked Then
            txtHead30.Text = Head30
        Else
            txtHead30.Text = "0.00"
        End If
        Total()
    End Sub

    ''' <summary>
    ''' Enter saves the service charge for the receipt on screen, then steps to the next one and
    ''' returns focus here. A run of receipts can be charged by typing an amount and pressing Enter
    ''' each time.
    ''' </summary>
    Private Sub txtServiceCharge_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtServiceCharge.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' New and old admissions number their receipts apart, so the receipt is matched on its
            ' EntryNo and its admission type.
            getSQLResult("Update tblFeeCollection set ServiceCharge=? where EntryNo=? and AdmissionStatus=?", False, txtServiceCharge.Text, txtEntryNo.Text, AdmissionStatus)
            cmdNext_Click(Me, e)
            txtServiceCharge.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Switching the admission type calls cmdOut_Click. The next search or navigation reads the
    ''' radio again into AdmissionStatus.
    ''' </summary>
    Private Sub rdoNewAdmission_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoNewAdmission.Click
        cmdOut_Click(Me, e)
    End Sub

    Private Sub rdoOldStudent_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoOldStudent.Click
        cmdOut_Click(Me, e)
    End Sub

End Class
