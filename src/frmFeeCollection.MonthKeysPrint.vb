' Handles keyboard navigation and selection for the fee entry combo boxes, looks up whether a
' chosen fee is already paid, normalizes the admission number, and prints the collection receipt.
' Each fee selection writes "Paid" plus the selected text into the shared FeeStatus. loadDues then
' reads the column with that name from the student's tblFeeStatus row into txtPaidStatus. The
' Enter handlers test txtPaidStatus before moving on, so a selection must raise
' SelectedIndexChanged before Enter is pressed. Printing fills one DataSet from three queries,
' binds it to the report that PrintNo selects, and marks the collection row as printed.
Imports System.Data
Imports System.Data.OleDb

Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Enter moves to cboM2 when a month is chosen and txtPaidStatus is not "Paid". "No" or an
    ''' empty choice goes to cboPrev. Left returns to the admission number.
    ''' </summary>
    Private Sub cboM1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboM1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If cboM1.Text <> "No" And cboM1.Text <> "" Then
                ' A "Paid" status blocks moving on until another month is chosen.
                If Me.txtPaidStatus.Text <> "Paid" Then
                    If cboM1.Text <> "No" And cboM1.Text <> "" Then
                        cboM2.Focus()
                    Else
                        cboPrev.Focus()
                    End If
                Else
                    MsgBox("No Dues of This Month.")
                End If
            Else
                cboPrev.Focus()
            End If
        ElseIf e.KeyCode = Keys.Left Then
            txtAdmNo.Focus()
        End If

    End Sub

    ''' <summary>
    ''' Opening the list on focus lets the user pick with the arrow keys straight away. The other
    ''' GotFocus handlers below do the same for their combos.
    ''' </summary>
    Private Sub cboM2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboM2.GotFocus
        cboM2.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Enter with a real month calls MonthlyFee. "No" or an empty choice clears both month combos
    ''' and the dependent fields through ClearText2. Focus then moves to cboPrev unless flagExit is
    ''' True.
    ''' </summary>
    Private Sub cboM2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboM2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.txtPaidStatus.Text <> "Paid" Then
                If cboM2.Text <> "No" And cboM2.Text <> "" Then
                    MonthlyFee()
                Else
                    If cboM1.Text = "" Then
                        cboM2.Text = ""
                        ClearText2()
                    Else
                        cboM1.Text = ""
                        cboM2.Text = ""
                        ClearText2()
                    End If
                End If
                If flagExit = False Then
                    cboPrev.Focus()
                End If
            Else
                MsgBox("No Dues of this month.")
            End If
        ElseIf e.KeyCode = Keys.Left Then
            txtAdmNo.Focus()
        ElseIf e.KeyCode = Keys.F11 Then
            ' The order matters: saving creates the tblFeeCollection row that Print queries by
            ' EntryNo, and CmdNew_Click resets the form only after printing has read it.
            CmdSave_Click(Me, e)
            ' With preview off, Print skips showing the viewer and disposes it right after
            ' PrintReport, so the F11 path needs no user interaction.
            Me.chkPreview.Checked = False
            cmdPrint_Click(Me, e)
            CmdNew_Click(Me, e)
        End If
    End Sub

    ''' <summary>
    ''' A selection with text "Mar" makes FeeStatus "PaidMar", so loadDues reads that column. Unlike
    ''' cboM1, this handler recalculates MonthlyFee immediately. Choosing "No" also clears both
    ''' month combos.
    ''' </summary>
    Private Sub cboM2_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboM2.SelectedIndexChanged
        If cboM2.Text <> "No" Then
            FeeStatus = "Paid" & cboM2.Text
            loadDues("Select * from tblFeestatus where AdmNo=?", txtAdmNo.Text)
        Else
            Me.txtPaidStatus.Text = "N"
        End If
        If cboM2.Text <> "No" And cboM2.Text <> "" Then
            MonthlyFee()
        Else
            cboM1.Text = ""
            cboM2.Text = ""
            ClearText2()
        End If

    End Sub
    ''' <summary>
    ''' Reads one column from the first tblFeeStatus row for the admission number into
    ''' txtPaidStatus, and leaves it empty when no row exists. FeeStatus must already name an
    ''' existing column. Otherwise dRow.Item throws, and the Catch shows the error text while
    ''' txtPaidStatus keeps its previous value.
    ''' </summary>
    Private Sub loadDues(ByVal strsql As String, ByVal admNo As String)
        Try
            Dim adoDues As OleDbDataAdapter
            Dim dsDues As DataSet
            Dim dRow As DataRow
            dsDues = New DataSet
            dsDues.Clear()
            adoDues = New OleDbDataAdapter(strsql, conSoft)
            ' OleDb binds parameters by position, so this value fills the single ? in strsql; the
            ' name "AdmNo" is only a label.
            adoDues.SelectCommand.Parameters.AddWithValue("AdmNo", admNo)
            adoDues.Fill(dsDues, "tblFeeStatus")
            If dsDues.Tables("tblFeeStatus").Rows.Count > 0 Then
                dRow = dsDues.Tables("tblFeeStatus").Rows(0)
                ' A DBNull column value becomes an empty string here, which the "Paid" and "Y"
                ' checks treat as unpaid.
                txtPaidStatus.Text = dRow.Item(FeeStatus).ToString
                adoDues.Dispose()
                dsDues.Dispose()
            Else
                txtPaidStatus.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try

    End Sub

    ''' <summary>
    ''' Only a real month triggers a lookup. Choosing "No" or clearing cboM1 leaves txtPaidStatus as
    ''' the last lookup set it.
    ''' </summary>
    Private Sub cboM1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboM1.SelectedIndexChanged
        If cboM1.Text <> "No" And cboM1.Text <> "" Then
            FeeStatus = "Paid" & cboM1.Text
            Me.loadDues("Select * from tblFeestatus where AdmNo=?", txtAdmNo.Text)
        End If

    End Sub
    Private Sub TotalMonthlyFee()
    End Sub

    ''' <summary>
    ''' Enter chains txtSl1 to txtSl2 to txtAdmNo; Up in txtSl2 steps back.
    ''' </summary>
    Private Sub txtSl1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSl1.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtSl2.Focus()
        End If

    End Sub

    Private Sub txtSl2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtSl2.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtAdmNo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtSl1.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Builds the receipt data and prints it. QryCompany holds the company rows. QryFeeCollection
    ''' joins the company with the collection row matching this EntryNo and AdmissionStatus.
    ''' QryFeeHead pairs every company row with every fee head. All report objects are created up
    ''' front, and every one not bound to the viewer is closed after printing.
    ''' </summary>
    Private Sub Print()
        Try


            Dim crpFeeCollection1 As CryFeeCollection001
            Dim crpFeeCollection2 As CryFeeCollection002
            Dim crpFeeCollection3 As CryFeeCollection003
            Dim crpFeeCollection4 As CryFeeCollection004
            Dim crpFeeCollection5 As CryFeeCollection005
            Dim FeeCollection06 As CryFeeCollection006

            Dim crpFeeCollectionNewS1 As CryFeeNewS1
            Dim crpFeeCollectionNewO1 As CryFeeNewO1

            Dim ds As DataSet
            Dim frm As frmReport
            Dim da1 As OleDbDataAdapter

            crpFeeCollection1 = New CryFeeCollection001
            crpFeeCollection2 = New CryFeeCollection002
            crpFeeCollection3 = New CryFeeCollection003
            crpFeeCollection4 = New CryFeeCollection004
            crpFeeCollection5 = New CryFeeCollection005
            FeeCollection06 = New CryFeeCollection006
            crpFeeCollectionNewS1 = New CryFeeNewS1
            crpFeeCollectionNewO1 = New CryFeeNewO1
            frm = New frmReport


            strQuery = "SELECT * FROM tblCompany"
            strQuery1 = "SELECT * fROM tblCompany, tblFeeCollection  where  EntryNo=? and AdmissionStatus=?"
            strQuery2 = "SELECT * fROM tblCompany, tblFeeHead "

            ds = New DataSet
            reportdaStudent = New OleDbDataAdapter(strQuery, conSoft)
            reportdaStudent.Fill(ds, "QryCompany")
            reportdaStudent.Dispose()

            da1 = New OleDbDataAdapter(strQuery1, conSoft)
            da1.SelectCommand.Parameters.AddWithValue("EntryNo", txtEntryNo.Text)
            ' A Nothing AdmissionStatus is sent as an empty string so that the second positional
            ' parameter always has a value.
            da1.SelectCommand.Parameters.AddWithValue("AdmissionStatus", If(AdmissionStatus, ""))
            da1.Fill(ds, "QryFeeCollection")
            da1.Dispose()

            da1 = New OleDbDataAdapter(strQuery2, conSoft)
            da1.Fill(ds, "QryFeeHead")
            da1.Dispose()

            ds.Dispose()

            ' The row is flagged Print='Y' before the report is bound and printed. SqlLiteralText
            ' keeps quotes in the entry number or status from ending the SQL literal.
            getSQLResult("Update tblFeeCollection set Print='Y' where EntryNo='" & SqlLiteralText(txtEntryNo.Text) & "' and AdmissionStatus='" & SqlLiteralText(AdmissionStatus) & "'", False)

            ' "6" down to "2" select formats 006 to 002. Any other value, including "1", a blank
            ' or an unknown code, falls back to format 001.
            If PrintNo = "6" Then
                FeeCollection06.Database.Tables(0).SetDataSource(ds)
                frm.CRV1.ReportSource = FeeCollection06
            ElseIf PrintNo = "5" Then
                crpFeeCollection5.Database.Tables(0).SetDataSource(ds)
                frm.CRV1.ReportSource = crpFeeCollection5
            ElseIf PrintNo = "4" Then
                crpFeeCollection4.Database.Tables(0).SetDataSource(ds)
                frm.CRV1.ReportSource = crpFeeCollection4
            ElseIf PrintNo = "3" Then
                crpFeeCollection3.Database.Tables(0).SetDataSource(ds)
                frm.CRV1.ReportSource = crpFeeCollection3
            ElseIf PrintNo = "2" Then
                crpFeeCollection2.Database.Tables(0).SetDataSource(ds)
                frm.CRV1.ReportSource = crpFeeCollection2
            Else
                crpFeeCollection1.Database.Tables(0).SetDataSource(ds)
                frm.CRV1.ReportSource = crpFeeCollection1
            End If

            frm.CRV1.RefreshReport()
            ' With preview on, the viewer form is shown modelessly. PrintReport then sends the
            ' report to the printer in both cases.
            If Me.chkPreview.Checked = True Then frm.Show()
            frm.CRV1.PrintReport()
            ' The bound report is kept open because the viewer may still be displaying it; all the
            ' others are released now.
            For Each rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument In New CrystalDecisions.CrystalReports.Engine.ReportDocument() {crpFeeCollection1, crpFeeCollection2, crpFeeCollection3, crpFeeCollection4, crpFeeCollection5, FeeCollection06, crpFeeCollectionNewS1, crpFeeCollectionNewO1}
                If rpt IsNot frm.CRV1.ReportSource Then rpt.Close() : rpt.Dispose()
            Next
            ' With preview on, cleanup waits until the user closes the viewer. Without it,
            ' ReportForm_FormClosed runs at once with no event args, and the form is disposed.
            If Me.chkPreview.Checked = True Then
                AddHandler frm.FormClosed, AddressOf ReportForm_FormClosed
            Else
                ReportForm_FormClosed(frm, Nothing)
                frm.Dispose()
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' LoadPrintingSetting for the "Fee Collection" page supplies PrintNo1 to PrintNo3. With only
    ''' one format set, that format is used silently. For example, PrintNo1 "1" and PrintNo2 "4"
    ''' prompt "Please enter Print Format No 1, 4". A blank answer, which is also what Cancel
    ''' returns, falls back to "1".
    ''' </summary>
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

        Pages = "Fee Collection"
        DF = ""
        LoadPrintingSetting()
        If PrintNo2 = "" Then
            PrintNo = PrintNo1
        Else
            Var1 = PrintNo1 & ", " & PrintNo2 : If PrintNo3 <> "" Then Var1 = Var1 & ", " & PrintNo3

            Var2 = InputBox("Please enter Print Format No " & Var1)
            If Var2 = "" Then
                PrintNo = PrintNo1
            Else
                PrintNo = Var2
            End If
        End If
        ' Upper-casing lets letter codes typed in either case compare equal in Print.
        PrintNo = UCase(PrintNo)
        Print()
    End Sub

    Private Sub cboAnnual_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboAnnual.GotFocus
        cboAnnual.DroppedDown = True
    End Sub

    Private Sub cboEx1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEx1.GotFocus
        cboEx1.DroppedDown = True
    End Sub

    Private Sub cboEx2_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEx2.GotFocus
        cboEx2.DroppedDown = True
    End Sub

    Private Sub cboEx3_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboEx3.GotFocus
        cboEx3.DroppedDown = True
    End Sub

    ''' <summary>
    ''' The annual and exam handlers treat "Y" in txtPaidStatus as paid, whereas the month handlers
    ''' test for "Paid". Enter recomputes the total and moves to the first exam combo.
    ''' </summary>
    Private Sub cboAnnual_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboAnnual.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.txtPaidStatus.Text <> "Y" Then
                TotalMonthlyFee()
                Total()
                cboEx1.Focus()
            Else
                MsgBox("No Dues of Annual Development of this Candidate.")
            End If
        ElseIf e.KeyCode = Keys.Left Then
            cboPrev.Focus()
        End If
    End Sub

    ''' <summary>
    ''' Choosing "No" for the first exam skips the later exam combos and jumps to txtHead01. Left
    ''' walks back to the nearest earlier combo holding a real choice, in the order cboAnnual,
    ''' cboPrev, cboM2, and finally cboM1.
    ''' </summary>
    Private Sub cboEx1_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEx1.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.txtPaidStatus.Text <> "Y" Then
                If cboEx1.Text = "No" Then
                    TotalMonthlyFee()
                    Total()
                    txtHead01.Focus()
                Else
                    TotalMonthlyFee()
                    Total()
                    cboEx2.Focus()
                End If
            Else
                MsgBox("No Dues 1st Terminal Examination Fee.")
            End If
        ElseIf e.KeyCode = Keys.Left Then
            If cboAnnual.Text <> "No" And cboAnnual.Text <> "" Then
                cboAnnual.Focus()
            ElseIf cboPrev.Text <> "No" And cboPrev.Text <> "" Then
                cboPrev.Focus()
            ElseIf cboM2.Text <> "No" And cboM2.Text <> "" Then
                cboM2.Focus()
            Else
                cboM1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The Enter handling mirrors cboEx1. Left checks cboEx1, cboAnnual and cboM2 before falling
    ''' back to cboM1; cboPrev is not in this chain.
    ''' </summary>
    Private Sub cboEx2_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEx2.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.txtPaidStatus.Text <> "Y" Then
                If cboEx2.Text = "No" Then
                    TotalMonthlyFee()
                    Total()
                    txtHead01.Focus()
                Else
                    TotalMonthlyFee()
                    Total()
                    cboEx3.Focus()
                End If
            Else
                MsgBox("No Dues 2nd Terminal Examination Fee.")
            End If
        ElseIf e.KeyCode = Keys.Left Then
            If cboEx1.Text <> "No" And cboEx1.Text <> "" Then
                cboEx1.Focus()
            ElseIf cboAnnual.Text <> "No" And cboAnnual.Text <> "" Then
                cboAnnual.Focus()
            ElseIf cboM2.Text <> "No" And cboM2.Text <> "" Then
                cboM2.Focus()
            Else
                cboM1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' As the last exam combo, Enter always continues to txtHead01. Left searches back through the
    ''' other exam combos, annual and month.
    ''' </summary>
    Private Sub cboEx3_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboEx3.KeyDown
        If e.KeyCode = Keys.Enter Then
            If Me.txtPaidStatus.Text <> "Y" Then
                TotalMonthlyFee()
                Total()
                txtHead01.Focus()
            Else
                MsgBox("No Dues Annual Examination Fee.")
            End If
        ElseIf e.KeyCode = Keys.Left Then
            If cboEx2.Text <> "No" And cboEx2.Text <> "" Then
                cboEx2.Focus()
            ElseIf cboEx1.Text <> "No" And cboEx1.Text <> "" Then
                cboEx1.Focus()
            ElseIf cboAnnual.Text <> "No" And cboAnnual.Text <> "" Then
                cboAnnual.Focus()
            ElseIf cboM2.Text <> "No" And cboM2.Text <> "" Then
                cboM2.Focus()
            Else
                cboM1.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Choosing "No" sets txtPaidStatus to "N" so that Enter passes the "Y" check. Any other text
    ''' looks up the matching "Paid" column. cboEx1, cboEx2 and cboEx3 below follow the same
    ''' pattern.
    ''' </summary>
    Private Sub cboAnnual_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboAnnual.SelectedIndexChanged
        If cboAnnual.Text <> "No" Then
            FeeStatus = "Paid" & cboAnnual.Text
            Me.loadDues("Select * from tblFeestatus where AdmNo=?", txtAdmNo.Text)
        Else
            Me.txtPaidStatus.Text = "N"
        End If

    End Sub

    Private Sub cboEx1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEx1.SelectedIndexChanged
        If cboEx1.Text <> "No" Then
            FeeStatus = "Paid" & cboEx1.Text
            Me.loadDues("Select * from tblFeestatus where AdmNo=?", txtAdmNo.Text)
        Else
            Me.txtPaidStatus.Text = "N"
        End If

    End Sub

    Private Sub cboEx2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEx2.SelectedIndexChanged
        If cboEx2.Text <> "No" Then
            FeeStatus = "Paid" & cboEx2.Text
            Me.loadDues("Select * from tblFeestatus where AdmNo=?", txtAdmNo.Text)
        Else
            Me.txtPaidStatus.Text = "N"
        End If

    End Sub

    Private Sub cboEx3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboEx3.SelectedIndexChanged
        If cboEx3.Text <> "No" Then
            FeeStatus = "Paid" & cboEx3.Text
            Me.loadDues("Select * from tblFeestatus where AdmNo=?", txtAdmNo.Text)
        Else
            Me.txtPaidStatus.Text = "N"
        End If

    End Sub

    Private Sub cboPrev_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrev.GotFocus
        cboPrev.DroppedDown = True
    End Sub

    ''' <summary>
    ''' Left goes back to the admission number for a "Free Candidate" because that path skips the
    ''' month combos. F11 runs the same save, print and new sequence as cboM2.
    ''' </summary>
    Private Sub cboPrev_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboPrev.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.txtRemarks.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            If Conti = "Free Candidate" Then
                Me.txtAdmNo.Focus()
            Else
                cboM2.Focus()
            End If
        ElseIf e.KeyCode = Keys.F11 Then
            CmdSave_Click(Me, e)
            Me.chkPreview.Checked = False
            cmdPrint_Click(Me, e)
            CmdNew_Click(Me, e)
        End If

    End Sub

    ''' <summary>
    ''' An empty or "No" choice zeroes txtPrevious. "Prev" is switched to "No" when txtPrevDues is
    ''' exactly "0.00"; the comparison is textual, so "0" would not match.
    ''' </summary>
    Private Sub cboPrev_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboPrev.LostFocus
        If cboPrev.Text = "" Or cboPrev.Text = "No" Then
            txtPrevious.Text = "0.00"
        End If

        If cboPrev.Text = "Prev" And txtPrevDues.Text = "0.00" Then
            cboPrev.Text = "No"
        End If

    End Sub

    ''' <summary>
    ''' Any choice other than "No" copies the outstanding previous dues into txtBackPay. Total then
    ''' reflects the change immediately.
    ''' </summary>
    Private Sub cboPrev_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPrev.SelectedIndexChanged
        If Me.cboPrev.Text <> "No" Then
            txtBackPay.Text = txtPrevDues.Text
        Else
            txtBackPay.Text = "0.00"
        End If
        Call Total()
    End Sub

    ''' <summary>
    ''' Normalizes and loads the student when focus leaves the field, then routes focus according to
    ''' the Conti status. An empty field does nothing.
    ''' </summary>
    Private Sub txtAdmNo_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtAdmNo.LostFocus
        If txtAdmNo.Text <> "" Then
            ' The prefix test ignores case, so "a12" is treated as prefixed.
            var = UCase(Mid(txtAdmNo.Text, 1, 1))
            If var = "A" Then
                Call Me.loadName("Select * from tblAdmission where AdmNo='" & SqlLiteralText(txtAdmNo.Text) & "'")
            Else
                ' A bare number is padded to seven digits and prefixed: "42" becomes "A0000042".
                ' Text that is neither prefixed nor numeric is reported and not looked up.
                Dim admNum As Integer
                If Not Integer.TryParse(txtAdmNo.Text, admNum) Then
                    MsgBox("Invalid Admission No.")
                    Exit Sub
                End If
                ' A negative entry such as "-5" passes TryParse and is formatted as "A-0000005".
                txtAdmNo.Text = "A" & Format(admNum, "0000000")

                Call Me.loadName("Select * from tblAdmission where AdmNo='" & SqlLiteralText(txtAdmNo.Text) & "'")
            End If
            ' A non-empty cboName is taken as the sign that a student was loaded. "Left School"
            ' stops here without moving focus. A free candidate goes to previous dues. Everyone
            ' else first has month status computed for the session type, where SessionJulApr is
            ' compared as the text "True".
            If cboName.Text <> "" Then
                If Conti = "Left School" Then
                    Exit Sub

                End If
                If Conti = "Free Candidate" Then
                    cboPrev.Focus()
                Else
                    If SessionJulApr = "True" Then
                        MonthStatusJulApr()
                    Else
                        MonthStatus()
                    End If
                    cboM2.Focus()
                End If

            Else
                Exit Sub


            End If

        End If

    End Sub

    ''' <summary>
    ''' Doubles single quotes so the value can sit inside a '...' SQL literal, so "a'b" becomes
    ''' "a''b". Nothing is treated as an empty string.
    ''' </summary>
    Private Shared Function SqlLiteralText(ByVal value As String) As String
        Return If(value, "").Replace("'", "''")
    End Function

    ''' <summary>
    ''' Ticking the box unlocks txtPaidAmount for manual entry; unticking locks it again.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            txtPaidAmount.ReadOnly = False
        Else
            txtPaidAmount.ReadOnly = True
        End If
    End Sub

    ''' <summary>
    ''' The name list is reloaded from tblAdmission, sorted by name, on every focus, so recent
    ''' admissions appear without reopening the form.
    ''' </summary>
    Private Sub cboName_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboName.GotFocus
        FillCombo(cboName, conSoft, "select Name from tblAdmission  order by Name", "Name", "")
        cboName.DroppedDown = True
    End Sub

    Private Sub cboName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.cboFather.Focus()
        ElseIf e.KeyCode = Keys.Left Then
            Me.txtAdmNo.Focus()
        End If
    End Sub

End Class
