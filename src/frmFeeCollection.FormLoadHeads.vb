' Sets up the fee collection form when it opens. It reads the first fee-head configuration row
' into thirty head-name labels and thirty pay-mode labels, then shows the amount box for each
' named head and the checkbox for each head whose pay mode reads "Optional". The load handler
' calls LoadHead before Visible because Visible decides only from the label text that LoadHead has
' just written. It then runs WriteAllow, MaxCode and loadindividual, fills both month pickers for
' the session layout, and leaves the form with Save disabled and flagInsert False. The queries use
' the connection held in conSoft.
Imports System.Data.OleDb

Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles Me.Click, which fires only for clicks on the form's own surface and not on its child
    ''' controls, so clicking empty space on the form makes txtServiceCharge visible.
    ''' </summary>
    Private Sub frmFeeCollection_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        Me.txtServiceCharge.Visible = True
    End Sub

    ''' <summary>
    ''' The order here matters. Head labels must be filled before Visible reads them, and the month
    ''' lists and date limits are set only after the record lookup has run.
    ''' </summary>
    Private Sub frmFeeCollection_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Reads all rows of tblFeeHead, but LoadHead uses only the first row. If the table is
        ' empty, every head stays hidden after Visible runs.
        LoadHead("SELECT * FROM tblFeeHead")
        Visible()
        WriteAllow()
        MaxCode()
        ' Single quotes in the entry number and in AdmissionStatus are doubled so each value stays
        ' inside its SQL string literal. For example, A'1 becomes A''1. The lookup uses whatever
        ' txtEntryNo holds once MaxCode has returned.
        loadindividual("SELECT * FROM tblFeeCollection  where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "' and AdmissionStatus='" & Replace(AdmissionStatus, "'", "''") & "'")
        ' Starts with Save disabled and flagInsert False, so nothing can be saved as a new entry
        ' until other code turns these back on.
        cmdSave.Enabled = False
        flagInsert = False
        gridView.Visible = False
        cmdClose.Visible = False
        cboUpdate.TabStop = False
        dtpToday.Value = Today
        ' Dates before the value in MDIForm's dtpFYear1 cannot be picked. If dtpDated's current
        ' Value is earlier than the new MinDate, the DateTimePicker raises Value to MinDate.
        dtpDated.MinDate = MDIForm.dtpFYear1.Value

        ' SessionJulApr is compared as text, so only the exact string "True" selects the
        ' July–April list. Any other value, including an empty one, falls through to April–March.
        If SessionJulApr = "True" Then
            ' Both lists are cleared before they are filled so a second load does not append the
            ' months twice. Index 0 is always "No", and index n is the nth month of the session.
            cboM1.Items.Clear()
            cboM1.Items.Add("No")
            ' Ten months follow "No", giving 11 items. Index 7 here is Jan, while in the
            ' April–March list index 7 is Oct, so the same index means a different month in each
            ' layout.
            cboM1.Items.Add("Jul")
            cboM1.Items.Add("Aug")
            cboM1.Items.Add("Sep")
            cboM1.Items.Add("Oct")
            cboM1.Items.Add("Nov")
            cboM1.Items.Add("Dec")
            cboM1.Items.Add("Jan")
            cboM1.Items.Add("Feb")
            cboM1.Items.Add("Mar")
            cboM1.Items.Add("Apr")
            ' cboM2 gets the same items in the same order as cboM1, so a given index means the
            ' same month in both boxes.
            cboM2.Items.Clear()
            cboM2.Items.Add("No")
            cboM2.Items.Add("Jul")
            cboM2.Items.Add("Aug")
            cboM2.Items.Add("Sep")
            cboM2.Items.Add("Oct")
            cboM2.Items.Add("Nov")
            cboM2.Items.Add("Dec")
            cboM2.Items.Add("Jan")
            cboM2.Items.Add("Feb")
            cboM2.Items.Add("Mar")
            cboM2.Items.Add("Apr")
        Else
            ' The April–March layout has twelve months after "No", giving 13 items, so indexes 11
            ' and 12 (Feb, Mar) exist only in this layout.
            cboM1.Items.Clear()
            cboM1.Items.Add("No")
            cboM1.Items.Add("Apr")
            cboM1.Items.Add("May")
            cboM1.Items.Add("Jun")
            cboM1.Items.Add("Jul")
            cboM1.Items.Add("Aug")
            cboM1.Items.Add("Sep")
            cboM1.Items.Add("Oct")
            cboM1.Items.Add("Nov")
            cboM1.Items.Add("Dec")
            cboM1.Items.Add("Jan")
            cboM1.Items.Add("Feb")
            cboM1.Items.Add("Mar")
            cboM2.Items.Clear()
            cboM2.Items.Add("No")
            cboM2.Items.Add("Apr")
            cboM2.Items.Add("May")
            cboM2.Items.Add("Jun")
            cboM2.Items.Add("Jul")
            cboM2.Items.Add("Aug")
            cboM2.Items.Add("Sep")
            cboM2.Items.Add("Oct")
            cboM2.Items.Add("Nov")
            cboM2.Items.Add("Dec")
            cboM2.Items.Add("Jan")
            cboM2.Items.Add("Feb")
            cboM2.Items.Add("Mar")
        End If
        ' Clears any message text left from the designer or an earlier run.
        lblMsg.Text = ""
    End Sub

    ''' <summary>
    ''' Fills the label pairs numbered 01 to 30 from the columns Head01–Head30 and
    ''' PayMode01–PayMode30 of the first returned row. A column that is missing raises an error,
    ''' which the Catch block reports. Any extra rows are ignored.
    ''' </summary>
    Private Sub LoadHead(ByVal strsql As String)
        Try
            Dim daHead As OleDbDataAdapter
            Dim drHead As DataRow
            Dim dsHead As New DataSet
            dsHead.Clear()
            ' The adapter runs strsql against conSoft. Fill opens the connection if it is closed
            ' and closes it again afterwards, so no explicit Open is needed here.
            daHead = New OleDbDataAdapter(strsql, conSoft)
            daHead.Fill(dsHead, "tblFeeHead")
            ' With no rows, the Else branch blanks all sixty labels so Visible finds no head names
            ' and no "Optional" pay modes.
            If dsHead.Tables("tblFeeHead").Rows.Count > 0 Then

                ' Only row 0 is read. The configuration is treated as a single row holding every
                ' head side by side.
                drHead = dsHead.Tables("tblFeeHead").Rows(0)
                ' ToString on a DBNull column gives an empty string, so a null head name counts as
                ' an unused head when Visible tests for "".
                Me.lblHead01.Text = drHead("Head01").ToString
                Me.lblHead02.Text = drHead("Head02").ToString
                Me.lblHead03.Text = drHead("Head03").ToString
                Me.lblHead04.Text = drHead("Head04").ToString
                Me.lblHead05.Text = drHead("Head05").ToString
                Me.lblHead06.Text = drHead("Head06").ToString
                Me.lblHead07.Text = drHead("Head07").ToString
                Me.lblHead08.Text = drHead("Head08").ToString
                Me.lblHead09.Text = drHead("Head09").ToString
                Me.lblHead10.Text = drHead("Head10").ToString
                Me.lblHead11.Text = drHead("Head11").ToString
                Me.lblHead12.Text = drHead("Head12").ToString
                Me.lblHead13.Text = drHead("Head13").ToString
                Me.lblHead14.Text = drHead("Head14").ToString
                Me.lblHead15.Text = drHead("Head15").ToString
                Me.lblHead16.Text = drHead("Head16").ToString
                Me.lblHead17.Text = drHead("Head17").ToString
                Me.lblHead18.Text = drHead("Head18").ToString
                Me.lblHead19.Text = drHead("Head19").ToString
                Me.lblHead20.Text = drHead("Head20").ToString
                Me.lblHead21.Text = drHead("Head21").ToString
                Me.lblHead22.Text = drHead("Head22").ToString
                Me.lblHead23.Text = drHead("Head23").ToString
                Me.lblHead24.Text = drHead("Head24").ToString
                Me.lblHead25.Text = drHead("Head25").ToString
                Me.lblHead26.Text = drHead("Head26").ToString
                Me.lblHead27.Text = drHead("Head27").ToString
                Me.lblHead28.Text = drHead("Head28").ToString
                Me.lblHead29.Text = drHead("Head29").ToString
                Me.lblHead30.Text = drHead("Head30").ToString

                ' The pay-mode text is kept in lblPM labels so Visible can compare it with
                ' "Optional" to decide whether the matching checkbox appears.
                Me.lblPM01.Text = drHead("PayMode01").ToString
                Me.lblPM02.Text = drHead("PayMode02").ToString
                Me.lblPM03.Text = drHead("PayMode03").ToString
                Me.lblPM04.Text = drHead("PayMode04").ToString
                Me.lblPM05.Text = drHead("PayMode05").ToString
                Me.lblPM06.Text = drHead("PayMode06").ToString
                Me.lblPM07.Text = drHead("PayMode07").ToString
                Me.lblPM08.Text = drHead("PayMode08").ToString
                Me.lblPM09.Text = drHead("PayMode09").ToString
                Me.lblPM10.Text = drHead("PayMode10").ToString
                Me.lblPM11.Text = drHead("PayMode11").ToString
                Me.lblPM12.Text = drHead("PayMode12").ToString
                Me.lblPM13.Text = drHead("PayMode13").ToString
                Me.lblPM14.Text = drHead("PayMode14").ToString
                Me.lblPM15.Text = drHead("PayMode15").ToString
                Me.lblPM16.Text = drHead("PayMode16").ToString
                Me.lblPM17.Text = drHead("PayMode17").ToString
                Me.lblPM18.Text = drHead("PayMode18").ToString
                Me.lblPM19.Text = drHead("PayMode19").ToString
                Me.lblPM20.Text = drHead("PayMode20").ToString
                Me.lblPM21.Text = drHead("PayMode21").ToString
                Me.lblPM22.Text = drHead("PayMode22").ToString
                Me.lblPM23.Text = drHead("PayMode23").ToString
                Me.lblPM24.Text = drHead("PayMode24").ToString
                Me.lblPM25.Text = drHead("PayMode25").ToString
                Me.lblPM26.Text = drHead("PayMode26").ToString
                Me.lblPM27.Text = drHead("PayMode27").ToString
                Me.lblPM28.Text = drHead("PayMode28").ToString
                Me.lblPM29.Text = drHead("PayMode29").ToString
                Me.lblPM30.Text = drHead("PayMode30").ToString

                daHead.Dispose()
                dsHead.Dispose()
            Else
                ' Blank labels keep their heads hidden, because Visible only shows a pair when the
                ' label text is non-empty.
                Me.lblHead01.Text = ""
                Me.lblHead02.Text = ""
                Me.lblHead03.Text = ""
                Me.lblHead04.Text = ""
                Me.lblHead05.Text = ""
                Me.lblHead06.Text = ""
                Me.lblHead07.Text = ""
                Me.lblHead08.Text = ""
                Me.lblHead09.Text = ""
                Me.lblHead10.Text = ""
                Me.lblHead11.Text = ""
                Me.lblHead12.Text = ""
                Me.lblHead13.Text = ""
                Me.lblHead14.Text = ""
                Me.lblHead15.Text = ""
                Me.lblHead16.Text = ""
                Me.lblHead17.Text = ""
                Me.lblHead18.Text = ""
                Me.lblHead19.Text = ""
                Me.lblHead20.Text = ""
                Me.lblHead21.Text = ""
                Me.lblHead22.Text = ""
                Me.lblHead23.Text = ""
                Me.lblHead24.Text = ""
                Me.lblHead25.Text = ""
                Me.lblHead26.Text = ""
                Me.lblHead27.Text = ""
                Me.lblHead28.Text = ""
                Me.lblHead29.Text = ""
                Me.lblHead30.Text = ""

                ' Blank pay modes never equal "Optional", so no checkbox is shown when the table
                ' has no rows.
                Me.lblPM01.Text = ""
                Me.lblPM02.Text = ""
                Me.lblPM03.Text = ""
                Me.lblPM04.Text = ""
                Me.lblPM05.Text = ""
                Me.lblPM06.Text = ""
                Me.lblPM07.Text = ""
                Me.lblPM08.Text = ""
                Me.lblPM09.Text = ""
                Me.lblPM10.Text = ""
                Me.lblPM11.Text = ""
                Me.lblPM12.Text = ""
                Me.lblPM13.Text = ""
                Me.lblPM14.Text = ""
                Me.lblPM15.Text = ""
                Me.lblPM16.Text = ""
                Me.lblPM17.Text = ""
                Me.lblPM18.Text = ""
                Me.lblPM19.Text = ""
                Me.lblPM20.Text = ""
                Me.lblPM21.Text = ""
                Me.lblPM22.Text = ""
                Me.lblPM23.Text = ""
                Me.lblPM24.Text = ""
                Me.lblPM25.Text = ""
                Me.lblPM26.Text = ""
                Me.lblPM27.Text = ""
                Me.lblPM28.Text = ""
                Me.lblPM29.Text = ""
                Me.lblPM30.Text = ""
            End If
        Catch
            ' Any failure, such as a bad query, a missing column or a closed connection, ends here
            ' with only a message box. Labels set before the failing line keep their new text, and
            ' the rest keep whatever they held before.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Uses the number in each control name to tie together lblHeadNN, txtHeadNN, lblPMNN and
    ''' chkHeadNN. This method only switches controls on and never hides one, so a head with a blank
    ''' name keeps whatever visibility it already had.
    ''' </summary>
    Private Sub Visible()
        ' A non-empty name shows both the label and its amount box. For example, if Head05 holds a
        ' name, lblHead05 and txtHead05 appear, while an empty Head06 leaves lblHead06 and
        ' txtHead06 as they were.
        If lblHead01.Text <> "" Then
            lblHead01.Visible = True
            txtHead01.Visible = True
        End If
        If lblHead02.Text <> "" Then
            lblHead02.Visible = True
            txtHead02.Visible = True
        End If
        If lblHead03.Text <> "" Then
            lblHead03.Visible = True
            txtHead03.Visible = True
        End If
        If lblHead04.Text <> "" Then
            lblHead04.Visible = True
            txtHead04.Visible = True
        End If
        If lblHead05.Text <> "" Then
            lblHead05.Visible = True
            txtHead05.Visible = True
        End If
        If lblHead06.Text <> "" Then
            lblHead06.Visible = True
            txtHead06.Visible = True
        End If
        If lblHead07.Text <> "" Then
            lblHead07.Visible = True
            txtHead07.Visible = True
        End If
        If lblHead08.Text <> "" Then
            lblHead08.Visible = True
            txtHead08.Visible = True
        End If
        If lblHead09.Text <> "" Then
            lblHead09.Visible = True
            txtHead09.Visible = True
        End If
        If lblHead10.Text <> "" Then
            lblHead10.Visible = True
            txtHead10.Visible = True
        End If
        If lblHead11.Text <> "" Then
            lblHead11.Visible = True
            txtHead11.Visible = True
        End If
        If lblHead12.Text <> "" Then
            lblHead12.Visible = True
            txtHead12.Visible = True
        End If
        If lblHead13.Text <> "" Then
            lblHead13.Visible = True
            txtHead13.Visible = True
        End If
        If lblHead14.Text <> "" Then
            lblHead14.Visible = True
            txtHead14.Visible = True
        End If
        If lblHead15.Text <> "" Then
            lblHead15.Visible = True
            txtHead15.Visible = True
        End If
        If lblHead16.Text <> "" Then
            lblHead16.Visible = True
            txtHead16.Visible = True
        End If
        If lblHead17.Text <> "" Then
            lblHead17.Visible = True
            txtHead17.Visible = True
        End If
        If lblHead18.Text <> "" Then
            lblHead18.Visible = True
            txtHead18.Visible = True
        End If
        If lblHead19.Text <> "" Then
            lblHead19.Visible = True
            txtHead19.Visible = True
        End If
        If lblHead20.Text <> "" Then
            lblHead20.Visible = True
            txtHead20.Visible = True
        End If
        If lblHead21.Text <> "" Then
            lblHead21.Visible = True
            txtHead21.Visible = True
        End If
        If lblHead22.Text <> "" Then
            lblHead22.Visible = True
            txtHead22.Visible = True
        End If
        If lblHead23.Text <> "" Then
            lblHead23.Visible = True
            txtHead23.Visible = True
        End If
        If lblHead24.Text <> "" Then
            lblHead24.Visible = True
            txtHead24.Visible = True
        End If
        If lblHead25.Text <> "" Then
            lblHead25.Visible = True
            txtHead25.Visible = True
        End If
        If lblHead26.Text <> "" Then
            lblHead26.Visible = True
            txtHead26.Visible = True
        End If
        If lblHead27.Text <> "" Then
            lblHead27.Visible = True
            txtHead27.Visible = True
        End If
        If lblHead28.Text <> "" Then
            lblHead28.Visible = True
            txtHead28.Visible = True
        End If
        If lblHead29.Text <> "" Then
            lblHead29.Visible = True
            txtHead29.Visible = True
        End If
        ' The thirtieth pair ends the name checks. Heads beyond 30 have no columns or controls in
        ' this code.
        If lblHead30.Text <> "" Then
            lblHead30.Visible = True
            txtHead30.Visible = True
        End If

        ' The checkbox depends only on the pay-mode text, not on the head name. A head with a
        ' blank name but an "Optional" pay mode still gets a visible checkbox without its label or
        ' amount box.
        If Me.lblPM01.Text = "Optional" Then
            chkHead01.Visible = True
        End If
        If Me.lblPM02.Text = "Optional" Then
            chkHead02.Visible = True
        End If
        If Me.lblPM03.Text = "Optional" Then
            chkHead03.Visible = True
        End If
        If Me.lblPM04.Text = "Optional" Then
            chkHead04.Visible = True
        End If
        If Me.lblPM05.Text = "Optional" Then
            chkHead05.Visible = True
        End If
        If Me.lblPM06.Text = "Optional" Then
            chkHead06.Visible = True
        End If
        If Me.lblPM07.Text = "Optional" Then
            chkHead07.Visible = True
        End If
        If Me.lblPM08.Text = "Optional" Then
            chkHead08.Visible = True
        End If
        If Me.lblPM09.Text = "Optional" Then
            chkHead09.Visible = True
        End If
        If Me.lblPM10.Text = "Optional" Then
            chkHead10.Visible = True
        End If
        If Me.lblPM11.Text = "Optional" Then
            chkHead11.Visible = True
        End If
        If Me.lblPM12.Text = "Optional" Then
            chkHead12.Visible = True
        End If
        If Me.lblPM13.Text = "Optional" Then
            chkHead13.Visible = True
        End If
        If Me.lblPM14.Text = "Optional" Then
            chkHead14.Visible = True
        End If
        If Me.lblPM15.Text = "Optional" Then
            chkHead15.Visible = True
        End If
        If Me.lblPM16.Text = "Optional" Then
            chkHead16.Visible = True
        End If
        If Me.lblPM17.Text = "Optional" Then
            chkHead17.Visible = True
        End If
        If Me.lblPM18.Text = "Optional" Then
            chkHead18.Visible = True
        End If
        If Me.lblPM19.Text = "Optional" Then
            chkHead19.Visible = True
        End If
        If Me.lblPM20.Text = "Optional" Then
            chkHead20.Visible = True
        End If
        If Me.lblPM21.Text = "Optional" Then
            chkHead21.Visible = True
        End If
        If Me.lblPM22.Text = "Optional" Then
            chkHead22.Visible = True
        End If
        If Me.lblPM23.Text = "Optional" Then
            chkHead23.Visible = True
        End If
        If Me.lblPM24.Text = "Optional" Then
            chkHead24.Visible = True
        End If
        If Me.lblPM25.Text = "Optional" Then
            chkHead25.Visible = True
        End If
        If Me.lblPM26.Text = "Optional" Then
            chkHead26.Visible = True
        End If
        If Me.lblPM27.Text = "Optional" Then
            chkHead27.Visible = True
        End If
        If Me.lblPM28.Text = "Optional" Then
            chkHead28.Visible = True
        End If
        If Me.lblPM29.Text = "Optional" Then
            chkHead29.Visible = True
        End If
        ' Any pay-mode text other than "Optional", blank included, leaves the matching checkbox as
        ' it was.
        If Me.lblPM30.Text = "Optional" Then
            chkHead30.Visible = True
        End If
    End Sub
End Class
