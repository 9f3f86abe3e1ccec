' Drives the fee collection form: it resets the form's fields, loads a student's admission row
' into controls and form-level fields, loads the thirty fee-head amounts for the student's class,
' and handles the buttons and keys for new, save, delete, update and grid browsing. A new entry
' begins in CmdNew_Click, which clears the form, sets AdmissionStatus and flagInsert, and then the
' admission number is entered. Pressing Enter in txtAdmNo loads the student, month status,
' previous dues and fee heads. Saving checks flagInsert, validates the input and reloads the
' student before calling Save. UpdatePaidMonth sets the paid-status columns in tblFeeStatus back
' to 'Dues' for the months and items stored on one fee collection entry.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports System.Data
Imports System.Data.OleDb

Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

#Region "Function Part"
    ''' <summary>
    ''' Reads one tblFeeCollection row by EntryNo and AdmissionStatus, then uses the fields M1, M2,
    ''' Exa1, Exa2, Exa3, Ann and Prev to mark the matching tblFeeStatus columns 'Dues'. Single
    ''' quotes are doubled in every value placed inside a SQL literal, so an apostrophe in the text
    ''' cannot end the string early.
    ''' </summary>
    Private Sub UpdatePaidMonth() 'To UpdatePaidMonth
        loadPaidMonth("Select M1,m2,EXA1,EXA2,EXA3,Ann,Prev,AdmNo from tblFeeCollection Where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "' and AdmissionStatus='" & Replace(AdmissionStatus, "'", "''") & "' ")
        'Code For Monthely Dues Bal
        If M1 <> "No" And M1 <> "" Then
            Mon1 = M1
            ' Maps month abbreviations to positions in an April-to-March year, so "Apr" gives "1"
            ' and "Mar" gives "12". For example, "Jun" gives "3". A value that matches no branch
            ' leaves Code1 as it was.
            If Mon1 = "Apr" Then
                Code1 = "1"
            ElseIf Mon1 = "May" Then
                Code1 = "2"
            ElseIf Mon1 = "Jun" Then
                Code1 = "3"
            ElseIf Mon1 = "Jul" Then
                Code1 = "4"
            ElseIf Mon1 = "Aug" Then
                Code1 = "5"
            ElseIf Mon1 = "Sep" Then
                Code1 = "6"
            ElseIf Mon1 = "Oct" Then
                Code1 = "7"
            ElseIf Mon1 = "Nov" Then
                Code1 = "8"
            ElseIf Mon1 = "Dec" Then
                Code1 = "9"
            ElseIf Mon1 = "Jan" Then
                Code1 = "10"
            ElseIf Mon1 = "Feb" Then
                Code1 = "11"
            ElseIf Mon1 = "Mar" Then
                Code1 = "12"
            End If

            ' Mon1 is reused here to map M2 into CodeTo1 with the same April-based numbering.
            Mon1 = M2
            If Mon1 = "Apr" Then
                CodeTo1 = "1"
            ElseIf Mon1 = "May" Then
                CodeTo1 = "2"
            ElseIf Mon1 = "Jun" Then
                CodeTo1 = "3"
            ElseIf Mon1 = "Jul" Then
                CodeTo1 = "4"
            ElseIf Mon1 = "Aug" Then
                CodeTo1 = "5"
            ElseIf Mon1 = "Sep" Then
                CodeTo1 = "6"
            ElseIf Mon1 = "Oct" Then
                CodeTo1 = "7"
            ElseIf Mon1 = "Nov" Then
                CodeTo1 = "8"
            ElseIf Mon1 = "Dec" Then
                CodeTo1 = "9"
            ElseIf Mon1 = "Jan" Then
                CodeTo1 = "10"
            ElseIf Mon1 = "Feb" Then
                CodeTo1 = "11"
            ElseIf Mon1 = "Mar" Then
                CodeTo1 = "12"
            End If

            ' Counts the months in the range, inclusive of both ends. The subtraction converts the
            ' string CodeTo1 implicitly. For example, Jun to Aug gives 5 - 3 + 1 = 3. If M2 comes
            ' before M1 in this order, the count is zero or negative and the loop below does not
            ' run.
            varMonth = Val(CodeTo1 - Val(Code1)) + 1
            Dim TotalM As Integer
            TotalM = Val(varMonth)
            Dim Monthnow1 As String
            Monthnow1 = M1
            ' The first pass uses M1 unchanged, and each later pass advances one month. "Mar" has
            ' no successor branch because it is the last position (12), so no valid range goes
            ' past it.
            For Loopy5 As Integer = 0 To TotalM - 1
                If Loopy5 <> 0 Then
                    If Monthnow1 = "Apr" Then
                        Monthnow1 = "May"
                    ElseIf Monthnow1 = "May" Then
                        Monthnow1 = "Jun"
                    ElseIf Monthnow1 = "Jun" Then
                        Monthnow1 = "Jul"
                    ElseIf Monthnow1 = "Jul" Then
                        Monthnow1 = "Aug"
                    ElseIf Monthnow1 = "Aug" Then
                        Monthnow1 = "Sep"
                    ElseIf Monthnow1 = "Sep" Then
                        Monthnow1 = "Oct"
                    ElseIf Monthnow1 = "Oct" Then
                        Monthnow1 = "Nov"
                    ElseIf Monthnow1 = "Nov" Then
                        Monthnow1 = "Dec"
                    ElseIf Monthnow1 = "Dec" Then
                        Monthnow1 = "Jan"
                    ElseIf Monthnow1 = "Jan" Then
                        Monthnow1 = "Feb"
                    ElseIf Monthnow1 = "Feb" Then
                        Monthnow1 = "Mar"
                    End If
                End If

                ' The column name is "Paid" plus the month, for example PaidJun. The row is chosen
                ' by txtAdmNo.Text, so the form must already show the entry's student.
                getSQLResult("Update tblFeeStatus set Paid" & Monthnow1 & "='Dues' where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "' ", False)
            Next
        End If

        'Code For Exam1,2 and 3 and Annual
        If Exa1 <> "" And Exa1 <> "No" Then
            ' Each exam, annual and previous value is appended to "Paid" to form a column name, so
            ' it must match a tblFeeStatus column suffix. Blank and "No" values are skipped.
            getSQLResult("Update tblFeeStatus set Paid" & Exa1 & "='Dues' where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "' ", False)
        End If
        '------------
        If Exa2 <> "" And Exa2 <> "No" Then
            getSQLResult("Update tblFeeStatus set Paid" & Exa2 & "='Dues' where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "' ", False)
        End If
        '-------------
        If Exa3 <> "" And Exa3 <> "No" Then
            getSQLResult("Update tblFeeStatus set Paid" & Exa3 & "='Dues' where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "' ", False)

        End If
        If Ann <> "" And Ann <> "No" Then
            getSQLResult("Update tblFeeStatus set Paid" & Ann & "='Dues' where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "' ", False)

        End If

        If Prev <> "" And Prev <> "No" Then
            getSQLResult("Update tblFeeStatus set Paid" & Prev & "='Dues' where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "' ", False)
        End If


    End Sub
    ''' <summary>
    ''' Resets every student, month, amount, remark and fee-head control, unticks all thirty head
    ''' check boxes, and clears AdmissionStatus. Any error is shown in a message box instead of
    ''' being raised.
    ''' </summary>
    Private Sub ClearText() 'To Clear Text
        Try

            cboFather.Text = ""
            txtClass.Text = ""
            txtSection.Text = ""
            txtRoll.Text = ""
            cboM1.Text = ""
            cboM2.Text = ""
            cboPrev.Text = ""
            cboEx1.Text = ""
            cboEx2.Text = ""
            cboEx3.Text = ""
            cboAnnual.Text = ""
            txtSl1.Text = ""
            txtSl2.Text = ""
            txtAdmNo.Text = ""
            cboName.Text = ""
            cboCategory.Text = ""
            txtHead01.Text = ""
            txtHead02.Text = ""
            txtHead03.Text = ""
            txtHead04.Text = ""
            txtHead05.Text = ""
            txtHead06.Text = ""
            txtHead07.Text = ""
            txtHead08.Text = ""
            txtHead09.Text = ""
            txtHead10.Text = ""
            txtHead11.Text = ""
            txtHead12.Text = ""
            txtHead13.Text = ""
            txtHead14.Text = ""
            txtHead15.Text = ""
            txtHead16.Text = ""
            txtHead17.Text = ""
            txtHead18.Text = ""
            txtHead19.Text = ""
            txtHead20.Text = ""
            txtHead21.Text = ""
            txtHead22.Text = ""
            txtHead23.Text = ""
            txtHead24.Text = ""
            txtHead25.Text = ""
            txtHead26.Text = ""
            txtHead27.Text = ""
            txtHead28.Text = ""
            txtHead29.Text = ""
            txtHead30.Text = ""
            txtPrevious.Text = ""
            txtPrevDues.Text = ""
            txtFeeMiscDues.Text = ""
            txtBackPay.Text = ""
            txtPaidAmount.Text = ""
            txtDuesAmount.Text = ""
            txtTotal.Text = ""
            txtRemarks.Text = ""
            ' AdmissionStatus is a form field, not a control. CmdNew_Click sets it again right
            ' after this call.
            AdmissionStatus = ""
            txtServiceCharge.Text = ""
            chkHead01.Checked = False
            chkHead02.Checked = False
            chkHead03.Checked = False
            chkHead04.Checked = False
            chkHead05.Checked = False
            chkHead06.Checked = False
            chkHead07.Checked = False
            chkHead08.Checked = False
            chkHead09.Checked = False
            chkHead10.Checked = False
            chkHead11.Checked = False
            chkHead12.Checked = False
            chkHead13.Checked = False
            chkHead14.Checked = False
            chkHead15.Checked = False
            chkHead16.Checked = False
            chkHead17.Checked = False
            chkHead18.Checked = False
            chkHead19.Checked = False
            chkHead20.Checked = False
            chkHead21.Checked = False
            chkHead22.Checked = False
            chkHead23.Checked = False
            chkHead24.Checked = False
            chkHead25.Checked = False
            chkHead26.Checked = False
            chkHead27.Checked = False
            chkHead28.Checked = False
            chkHead29.Checked = False
            chkHead30.Checked = False
        Catch
            MsgBox(Err.Description)
        End Try


    End Sub
    ''' <summary>
    ''' Clears only the thirty fee-head text boxes. Student details, month choices, totals and check
    ''' boxes are left as they are.
    ''' </summary>
    Private Sub ClearText2() 'To Clear Text
        txtHead01.Text = ""
        txtHead02.Text = ""
        txtHead03.Text = ""
        txtHead04.Text = ""
        txtHead05.Text = ""
        txtHead06.Text = ""
        txtHead07.Text = ""
        txtHead08.Text = ""
        txtHead09.Text = ""
        txtHead10.Text = ""
        txtHead11.Text = ""
        txtHead12.Text = ""
        txtHead13.Text = ""
        txtHead14.Text = ""
        txtHead15.Text = ""
        txtHead16.Text = ""
        txtHead17.Text = ""
        txtHead18.Text = ""
        txtHead19.Text = ""
        txtHead20.Text = ""
        txtHead21.Text = ""
        txtHead22.Text = ""
        txtHead23.Text = ""
        txtHead24.Text = ""
        txtHead25.Text = ""
        txtHead26.Text = ""
        txtHead27.Text = ""
        txtHead28.Text = ""
        txtHead29.Text = ""
        txtHead30.Text = ""


    End Sub
    ''' <summary>
    ''' Runs the given query and copies its first row into the student controls and into fields used
    ''' elsewhere (Conti, AdmissionStatus, TransportAllow and others). When no row comes back, it
    ''' blanks the same set, so callers can test cboName.Text to tell whether a student was found.
    ''' </summary>
    Private Sub loadName(ByVal strsql As String)
        Try
            Dim adoCommand As OleDbDataAdapter
            Dim myRow As DataRow

            'initialise DataSet object
            Dim myData As DataSet = New DataSet()
            myData.Clear()

            'initialise DataAdpater Object
            adoCommand = New OleDbDataAdapter(strsql, conSoft)
            ' The result is stored under the name tblAdmission whatever the query text is, and the
            ' column reads below rely on that name.
            adoCommand.Fill(myData, "tblAdmission")
            If myData.Tables("tblAdmission").Rows.Count > 0 Then
                myRow = myData.Tables("tblAdmission").Rows(0)
                ' Conti and StudentStatus both come from the Status column. The Enter handler on
                ' txtAdmNo checks Conti for "Left School" and "Free Candidate".
                Conti = myRow.Item("Status").ToString
                txtAdmNo.Text = myRow.Item("AdmNo").ToString
                cboName.Text = myRow.Item("Name").ToString
                cboFather.Text = myRow.Item("Father").ToString
                txtClass.Text = myRow.Item("Class").ToString
                txtSection.Text = myRow.Item("Section1").ToString
                txtRoll.Text = myRow.Item("RollNo").ToString
                TransportAllow = myRow.Item("TransportFacility").ToString
                HostelFacility = myRow.Item("HostelFacility").ToString
                SMSMobileNo = myRow.Item("MobileNo").ToString
                AdmissionStatus = myRow.Item("AdmissionStatus").ToString
                StudentStatus = myRow.Item("Status").ToString
                txtSl2.Text = myRow.Item("Session1").ToString
                adoCommand.Dispose()
                myData.Dispose()
            Else
                Conti = ""
                txtAdmNo.Text = ""
                cboName.Text = ""
                cboFather.Text = ""
                txtClass.Text = ""
                txtSection.Text = ""
                txtRoll.Text = ""
                TransportAllow = ""
                HostelFacility = ""
                SMSMobileNo = ""
                AdmissionStatus = ""
                StudentStatus = ""
                txtSl2.Text = ""
            End If
        Catch
            ' A failed query or a missing column is reported in a message box, and the controls
            ' keep whatever values were already set.
            MsgBox(Err.Description)
        End Try

    End Sub
#End Region

#Region "Button Clik Part"
    '------------------------------ Button Code ---------------------------------

    'Code for new
    Private Sub CmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        ' Switches the form into entry mode: only Save stays usable. cmdOut_Click reverses these
        ' states.
        cmdNew.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSave.Enabled = True
        cmdPrint.Enabled = False
        CheckBox1.Checked = False
        Call ClearText()
        ' AdmissionStatus decides which fee structure session FeeHeadLoad reads. It also filters
        ' tblFeeCollection in UpdatePaidMonth and CmdUpdate_Click.
        If rdoOldStudent.Checked = True Then
            AdmissionStatus = "Old Admission"
        Else
            AdmissionStatus = "New Admission"
        End If

        Call AutoCode()
        Call AutoCodeSL1()

        ' CmdSave_Click refuses to save unless this flag is set.
        flagInsert = True
        Call WriteAllow()
        ' Sets the receipt date to today only when today lies between the two financial-year dates
        ' on MDIForm. Otherwise dtpDated keeps its current value.
        If Not (MDIForm.dtpFYear1.Value > dtpToday.Value Or MDIForm.dtpFYear2.Value < dtpToday.Value) Then
            dtpDated.Value = Today()
        End If
        txtRemarks.Text = FeeRemarks
        lblMsg.Text = ""
        ' Clears the previous balance and Against so values from an earlier student do not carry
        ' into the new entry.
        PrevBal = "0"
        Against = ""
        txtAdmNo.Focus()
    End Sub

    'Code for save.

    Private Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        If flagInsert = True Then
            ' Counts tblAdmission rows for this admission number that are marked inactive. When
            ' isidexist reports a match, the save stops.
            Dim seltable As String = "select count(AdmNo) from tblAdmission where  AdmNo = '" & Replace(txtAdmNo.Text, "'", "''") & "'  and Active='No' "
            Dim val As Boolean = isidexist(seltable)
            If val = True Then
                MsgBox("This student is deactivated")
                Exit Sub
            End If
            ' A previous-dues choice is required before saving.
            If cboPrev.Text = "" Then
                MsgBox("Please select")
                cboPrev.Focus()
                Exit Sub
            End If
            ' Choosing "No" as the end month clears both month boxes, so no monthly range is
            ' recorded.
            If cboM2.Text = "No" Then
                cboM1.Text = ""
                cboM2.Text = ""
            End If
            ' MonthValidation sets flagMonthValidation, which is read right after it.
            Call MonthValidation()
            If Not flagMonthValidation Then
                MsgBox("Invalid month")
                cboM2.Focus()
                Exit Sub
            End If
            ' Reloads the student just before Save, so fields such as AdmissionStatus and the
            ' student controls match the stored admission row.
            Call loadName("Select * from tblAdmission where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "'")
            Call Save()
            Call WriteStop()
        Else
            MsgBox("Invalid Submit")
        End If
    End Sub

    'Code for exit.

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Closes the form first and then releases its resources.
        Me.Close()
        Me.Dispose()
    End Sub

    'Deletion code here
    Private Sub CmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' The default button is No (Button2), so pressing Enter at the prompt cancels the delete.
        Answer = MessageBox.Show("Have you Password ?", "PATH", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

        If Answer = DialogResult.No Then
            Exit Sub
        Else
            ' The password dialog is modal, and delete runs only if FlagBatch is True once it
            ' closes. The flag is reset afterwards, so each delete needs the password again.
            frmPassword.ShowDialog()
            Against = ""
            If FlagBatch = True Then
                delete()
                FlagBatch = False
            End If
        End If
    End Sub
    Private Sub CmdUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' Changes only the date and remarks of the entry matching EntryNo and the current
        ' AdmissionStatus. Amounts and months are left untouched.
        getSQLResult("Update tblFeeCollection set Dated='" & dtpDated.Text & "',Remarks='" & Replace(txtRemarks.Text, "'", "''") & "' where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "' and AdmissionStatus='" & Replace(AdmissionStatus, "'", "''") & "'", False)
        lblMsg.Text = "Update successfully."
    End Sub


    'Displaying the result in a grid
    Private Sub cmdGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        ' Shows the grid and makes cmdClose the form's CancelButton, so Esc hides the grid.
        ' cmdClose_Click gives Esc back to cmdExit.
        gridView.Visible = True
        cmdClose.Visible = True
        Me.CancelButton = cmdClose
        lblMsg.Text = ""

        Call fillgrid()
        gridView.Focus()
    End Sub
    'code for clicking on grid

    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        ' Both a mouse click and a change of current cell call GridClick, so moving through the
        ' grid with the keyboard also loads the row.
        GridClick()
    End Sub
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub
    'closing a grid.

    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.CancelButton = cmdExit
        gridView.Visible = False
        cmdClose.Visible = False
    End Sub

#End Region

#Region "Text Changes "

    ''' <summary>
    ''' Pressing Enter looks up the typed admission number. An empty box moves focus to the name
    ''' combo so the student can be chosen by name instead.
    ''' </summary>
    Private Sub txtAdmNo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtAdmNo.KeyDown
        If e.KeyCode = Keys.Enter Then
            If txtAdmNo.Text = "" Then
                Me.cboName.Focus()
                Exit Sub
            End If
            ' A number starting with "A" is used as typed. Otherwise it must be numeric and is
            ' padded to seven digits after an "A", so "42" becomes "A0000042".
            var = UCase(Mid(txtAdmNo.Text, 1, 1))
            If var = "A" Then
                Call loadName("Select * from tblAdmission where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "'")
            Else
                If Not IsNumeric(txtAdmNo.Text) Then
                    MsgBox("This Admission No is not registered.")
                    Exit Sub
                End If
                txtAdmNo.Text = "A" & Format(CInt(txtAdmNo.Text), "0000000")
                ' No quote doubling is needed here because the text was rebuilt from "A" and
                ' digits only.
                Call loadName("Select * from tblAdmission where AdmNo='" & txtAdmNo.Text & "'")
            End If

            ' A non-blank name means loadName found a row. A closed account stops here, before any
            ' dues are loaded.
            If cboName.Text <> "" Then
                If Conti = "Left School" Then
                    MsgBox("A/c of This Candidate has been closed.")
                    Exit Sub
                End If
                If Conti = "Free Candidate" Then
                    MsgBox("This is Free Candidate.")
                End If
                ' Free candidates skip the month-status step and go straight to the previous-dues
                ' choice. Others load month status using the Jul-Apr or default calendar,
                ' depending on the string SessionJulApr.
                If Conti = "Free Candidate" Then
                    Me.cboPrev.Focus()
                Else
                    If SessionJulApr = "True" Then
                        MonthStatusJulApr()
                    Else
                        MonthStatus()
                    End If

                    Me.cboM2.Focus()
                End If
            Else
                MsgBox("This Admission No is not registered.")
                Exit Sub
            End If
            ' Runs for every found student except those who have left, including free candidates.
            ' The previous total, miscellaneous dues and fee heads load in this order, then the
            ' previous dues are shown.
            TotalPrevious()
            FeeDuesMisc()
            FeeHeadLoad()
            txtPrevDues.Text = PreviousDues
        End If
    End Sub
    ''' <summary>
    ''' Loads the thirty head amounts for the student's class. "Old Admission" reads the 'Current
    ''' Session' row of tblFeeStructure, and any other status reads the 'New Session' row.
    ''' </summary>
    Private Sub FeeHeadLoad() 'To Load Fee Head
        If AdmissionStatus = "Old Admission" Then
            mytable1 = getSQLResult("select Head01,Head02,Head03,Head04,Head05,Head06,Head07,Head08,Head09,Head10,Head11,Head12,Head13,Head14,Head15,Head16,Head17,Head18,Head19,Head20,Head21,Head22,Head23,Head24,Head25,Head26,Head27,Head28,Head29,Head30 from tblFeeStructure where Class='" & Replace(txtClass.Text, "'", "''") & "' and Session1='Current Session' ", False)
        Else
            mytable1 = getSQLResult("select Head01,Head02,Head03,Head04,Head05,Head06,Head07,Head08,Head09,Head10,Head11,Head12,Head13,Head14,Head15,Head16,Head17,Head18,Head19,Head20,Head21,Head22,Head23,Head24,Head25,Head26,Head27,Head28,Head29,Head30 from tblFeeStructure where Class='" & Replace(txtClass.Text, "'", "''") & "' and Session1='New Session' ", False)
        End If


        ' Values are read by position, so column 0 goes to Head01 and column 29 to Head30. The
        ' order of the select list must stay in step with these assignments.
        If mytable1.Rows.Count > 0 Then
            Head01 = mytable1.Rows(0).Item(0).ToString
            Head02 = mytable1.Rows(0).Item(1).ToString
            Head03 = mytable1.Rows(0).Item(2).ToString
            Head04 = mytable1.Rows(0).Item(3).ToString
            Head05 = mytable1.Rows(0).Item(4).ToString
            Head06 = mytable1.Rows(0).Item(5).ToString
            Head07 = mytable1.Rows(0).Item(6).ToString
            Head08 = mytable1.Rows(0).Item(7).ToString
            Head09 = mytable1.Rows(0).Item(8).ToString
            Head10 = mytable1.Rows(0).Item(9).ToString
            Head11 = mytable1.Rows(0).Item(10).ToString
            Head12 = mytable1.Rows(0).Item(11).ToString
            Head13 = mytable1.Rows(0).Item(12).ToString
            Head14 = mytable1.Rows(0).Item(13).ToString
            Head15 = mytable1.Rows(0).Item(14).ToString
            Head16 = mytable1.Rows(0).Item(15).ToString
            Head17 = mytable1.Rows(0).Item(16).ToString
            Head18 = mytable1.Rows(0).Item(17).ToString
            Head19 = mytable1.Rows(0).Item(18).ToString
            Head20 = mytable1.Rows(0).Item(19).ToString
            Head21 = mytable1.Rows(0).Item(20).ToString
            Head22 = mytable1.Rows(0).Item(21).ToString
            Head23 = mytable1.Rows(0).Item(22).ToString
            Head24 = mytable1.Rows(0).Item(23).ToString
            Head25 = mytable1.Rows(0).Item(24).ToString
            Head26 = mytable1.Rows(0).Item(25).ToString
            Head27 = mytable1.Rows(0).Item(26).ToString
            Head28 = mytable1.Rows(0).Item(27).ToString
            Head29 = mytable1.Rows(0).Item(28).ToString
            Head30 = mytable1.Rows(0).Item(29).ToString
        Else
            ' With no structure row for the class, every head falls back to the string "0.00".
            Head01 = "0.00"
            Head02 = "0.00"
            Head03 = "0.00"
            Head04 = "0.00"
            Head05 = "0.00"
            Head06 = "0.00"
            Head07 = "0.00"
            Head08 = "0.00"
            Head09 = "0.00"
            Head10 = "0.00"
            Head11 = "0.00"
            Head12 = "0.00"
            Head13 = "0.00"
            Head14 = "0.00"
            Head15 = "0.00"
            Head16 = "0.00"
            Head17 = "0.00"
            Head18 = "0.00"
            Head19 = "0.00"
            Head20 = "0.00"
            Head21 = "0.00"
            Head22 = "0.00"
            Head23 = "0.00"
            Head24 = "0.00"
            Head25 = "0.00"
            Head26 = "0.00"
            Head27 = "0.00"
            Head28 = "0.00"
            Head29 = "0.00"
            Head30 = "0.00"
        End If
    End Sub
    '---- Code when out from text 
    Private Sub cmdOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOut.Click 'To navigate
        ' Leaves entry mode only when Save is enabled, restoring the buttons that CmdNew_Click
        ' disabled. Outside entry mode it does nothing.
        If cmdSave.Enabled = True Then
            cmdNew.Enabled = True
            cmdDelete.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
            cmdPrint.Enabled = True
        End If
    End Sub

    Private Sub cboUpdate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.GotFocus
        ' Leaves entry mode before browsing. The list is then refilled with entry numbers, highest
        ' first in the column's sort order, and opened.
        Call cmdOut_Click(Me, e)

        FillCombo(cboUpdate, conSoft, "select EntryNo from tblFeeCollection  order by EntryNo desc ", "EntryNo", "")
        cboUpdate.DroppedDown = True
    End Sub

    Private Sub cboUpdate_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.SelectedIndexChanged
        ' Choosing an entry number loads that tblFeeCollection row through loadindividual.
        Call loadindividual("Select * from tblFeeCollection where EntryNo='" & Replace(cboUpdate.Text, "'", "''") & "' ")
    End Sub

    Private Sub txtTotal_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTotal.KeyDown
        ' Marks the keystroke as non-numeric unless it is an unshifted top-row digit, a keypad
        ' digit, Backspace or the keypad decimal key. The KeyPress handler then drops marked
        ' characters. The top-row period is marked as well, so only the keypad decimal key can
        ' type a point.
        nonNumberEntered = False
        If e.KeyCode < Keys.D0 OrElse e.KeyCode > Keys.D9 OrElse e.Shift Then
            If e.KeyCode < Keys.NumPad0 OrElse e.KeyCode > Keys.NumPad9 Then
                If e.KeyCode <> Keys.Back Then
                    If e.KeyCode <> Keys.Decimal Then
                        nonNumberEntered = True
                    End If
                End If
            End If
        End If
        If e.KeyCode = Keys.Enter Then
            If txtTotal.Text <> "" Then
                ' Enter reformats the amount to two decimals, so "12.5" becomes "12.50". An empty
                ' box becomes "0.00", and focus then moves to the remarks box.
                txtTotal.Text = Format(CDec(txtTotal.Text), "0.00")
            Else
                txtTotal.Text = "0.00"
            End If

            txtRemarks.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtAdmNo.Focus()
        End If
    End Sub
    Private Sub txtTotal_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtTotal.KeyPress
        ' KeyPress follows KeyDown for the same keystroke, so the flag set there decides whether
        ' the character is typed.
        If nonNumberEntered = True Then
            e.Handled = True
        End If
    End Sub
#End Region

    Private Sub txtRemarks_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtRemarks.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter in the remarks box runs the save handler, which still checks flagInsert and
            ' the other rules itself.
            Call CmdSave_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtTotal.Focus()
        End If
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        cboCategory.DroppedDown = True
    End Sub

    Private Sub cboCategory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboCategory.KeyDown
        ' Enter with "New Admission" calls LoadGeneralFee before moving on to the start-month box.
        ' Left arrow returns to the admission number.
        If e.KeyCode = Keys.Enter Then
            If cboCategory.Text = "New Admission" Then
                Call LoadGeneralFee()
            End If
            Me.cboM1.Focus()

        ElseIf e.KeyCode = Keys.Left Then
            Me.txtAdmNo.Focus()
        End If
    End Sub
    Private Sub LoadGeneralFee()
    End Sub

    Private Sub cboM1_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboM1.GotFocus
        ' Opens the start-month list as soon as the box gets focus, so a month can be picked with
        ' the keyboard.
        cboM1.DroppedDown = True
    End Sub
End Class
