' Edits a fee structure record for one class and session: a numbered entry with up to thirty fee
' amounts, read from and written to the OLE DB connection conSoft. LoadHead fills thirty head-name
' labels and thirty pay-mode labels from one row, and Visible then shows each amount box whose
' head label is non-blank, so LoadHead must run before Visible. loadindividual copies one fee
' structure row into the text boxes and hands off to NotNull, which rewrites every amount as a
' two-decimal string. The New, Update, Save and cancel buttons switch the form between a browse
' state and an edit state, and flagInsert records which kind of edit is pending.
Imports System.Data.OleDb
Partial Public Class frmFeeStructure
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Normalises all thirty amount boxes in place, so each one holds a numeric string with exactly
    ''' two decimals before anything reads it. For example, "" becomes "0.00", "1500" becomes
    ''' "1500.00" and "12.5" becomes "12.50".
    ''' </summary>
    Private Sub NotNull()
        ' Only the exact empty string counts as blank; a box holding spaces goes to the CDec
        ' branch instead.
        If txtHead01.Text = "" Then
            txtHead01.Text = "0.00"
        Else
            ' CDec throws on text that is not a number, and this method has no handler of its own,
            ' so the exception goes to the caller. Boxes later in the sequence are then left
            ' unformatted.
            txtHead01.Text = Format(CDec(txtHead01.Text), "0.00")
        End If
        If txtHead02.Text = "" Then
            txtHead02.Text = "0.00"
        Else
            txtHead02.Text = Format(CDec(txtHead02.Text), "0.00")
        End If
        If txtHead03.Text = "" Then
            txtHead03.Text = "0.00"
        Else
            txtHead03.Text = Format(CDec(txtHead03.Text), "0.00")
        End If
        If txtHead04.Text = "" Then
            txtHead04.Text = "0.00"
        Else
            txtHead04.Text = Format(CDec(txtHead04.Text), "0.00")
        End If
        If txtHead05.Text = "" Then
            txtHead05.Text = "0.00"
        Else
            txtHead05.Text = Format(CDec(txtHead05.Text), "0.00")
        End If
        If txtHead06.Text = "" Then
            txtHead06.Text = "0.00"
        Else
            txtHead06.Text = Format(CDec(txtHead06.Text), "0.00")
        End If
        If txtHead07.Text = "" Then
            txtHead07.Text = "0.00"
        Else
            txtHead07.Text = Format(CDec(txtHead07.Text), "0.00")
        End If
        If txtHead08.Text = "" Then
            txtHead08.Text = "0.00"
        Else
            txtHead08.Text = Format(CDec(txtHead08.Text), "0.00")
        End If
        If txtHead09.Text = "" Then
            txtHead09.Text = "0.00"
        Else
            txtHead09.Text = Format(CDec(txtHead09.Text), "0.00")
        End If
        If txtHead10.Text = "" Then
            txtHead10.Text = "0.00"
        Else
            txtHead10.Text = Format(CDec(txtHead10.Text), "0.00")
        End If
        If txtHead11.Text = "" Then
            txtHead11.Text = "0.00"
        Else
            txtHead11.Text = Format(CDec(txtHead11.Text), "0.00")
        End If
        If txtHead12.Text = "" Then
            txtHead12.Text = "0.00"
        Else
            txtHead12.Text = Format(CDec(txtHead12.Text), "0.00")
        End If
        If txtHead13.Text = "" Then
            txtHead13.Text = "0.00"
        Else
            txtHead13.Text = Format(CDec(txtHead13.Text), "0.00")
        End If
        If txtHead14.Text = "" Then
            txtHead14.Text = "0.00"
        Else
            txtHead14.Text = Format(CDec(txtHead14.Text), "0.00")
        End If
        If txtHead15.Text = "" Then
            txtHead15.Text = "0.00"
        Else
            txtHead15.Text = Format(CDec(txtHead15.Text), "0.00")
        End If
        If txtHead16.Text = "" Then
            txtHead16.Text = "0.00"
        Else
            txtHead16.Text = Format(CDec(txtHead16.Text), "0.00")
        End If
        If txtHead17.Text = "" Then
            txtHead17.Text = "0.00"
        Else
            txtHead17.Text = Format(CDec(txtHead17.Text), "0.00")
        End If
        If txtHead18.Text = "" Then
            txtHead18.Text = "0.00"
        Else
            txtHead18.Text = Format(CDec(txtHead18.Text), "0.00")
        End If
        If txtHead19.Text = "" Then
            txtHead19.Text = "0.00"
        Else
            txtHead19.Text = Format(CDec(txtHead19.Text), "0.00")
        End If
        If txtHead20.Text = "" Then
            txtHead20.Text = "0.00"
        Else
            txtHead20.Text = Format(CDec(txtHead20.Text), "0.00")
        End If
        If txtHead21.Text = "" Then
            txtHead21.Text = "0.00"
        Else
            txtHead21.Text = Format(CDec(txtHead21.Text), "0.00")
        End If
        If txtHead22.Text = "" Then
            txtHead22.Text = "0.00"
        Else
            txtHead22.Text = Format(CDec(txtHead22.Text), "0.00")
        End If
        If txtHead23.Text = "" Then
            txtHead23.Text = "0.00"
        Else
            txtHead23.Text = Format(CDec(txtHead23.Text), "0.00")
        End If
        If txtHead24.Text = "" Then
            txtHead24.Text = "0.00"
        Else
            txtHead24.Text = Format(CDec(txtHead24.Text), "0.00")
        End If
        If txtHead25.Text = "" Then
            txtHead25.Text = "0.00"
        Else
            txtHead25.Text = Format(CDec(txtHead25.Text), "0.00")
        End If
        If txtHead26.Text = "" Then
            txtHead26.Text = "0.00"
        Else
            txtHead26.Text = Format(CDec(txtHead26.Text), "0.00")
        End If
        If txtHead27.Text = "" Then
            txtHead27.Text = "0.00"
        Else
            txtHead27.Text = Format(CDec(txtHead27.Text), "0.00")
        End If
        If txtHead28.Text = "" Then
            txtHead28.Text = "0.00"
        Else
            txtHead28.Text = Format(CDec(txtHead28.Text), "0.00")
        End If
        If txtHead29.Text = "" Then
            txtHead29.Text = "0.00"
        Else
            txtHead29.Text = Format(CDec(txtHead29.Text), "0.00")
        End If
        If txtHead30.Text = "" Then
            txtHead30.Text = "0.00"
        Else
            ' The thirtieth box is the last slot; the same thirty-slot count appears in
            ' loadindividual, LoadHead, Visible and ClearText, so adding a slot means changing all
            ' five.
            txtHead30.Text = Format(CDec(txtHead30.Text), "0.00")
        End If
    End Sub

    ''' <summary>
    ''' Loads one fee structure row and displays it. The caller passes SQL with "?" placeholders and
    ''' the values to bind, and only the first row returned is used. When no row matches, the amount
    ''' boxes are cleared instead.
    ''' </summary>
    Private Sub loadindividual(ByVal strsql As String, ByVal ParamArray values() As Object)
        Try
            Dim tblfeestructure As DataSet
            tblfeestructure = New DataSet()
            tblfeestructure.Clear()
            ' The adapter opens and closes conSoft itself during Fill if the connection is closed.
            Dim feestructureadapter As New OleDbDataAdapter(strsql, conSoft)
            ' OLE DB binds "?" parameters by position, not by name, so values must be passed in
            ' the same order as the placeholders appear in strsql.
            For Each value As Object In values
                feestructureadapter.SelectCommand.Parameters.AddWithValue("?", value)
            Next
            ' Fill creates the table named "tblFeeStructure" inside the DataSet, and the rest of
            ' the method looks the table up by that name.
            feestructureadapter.Fill(tblfeestructure, "tblFeeStructure")
            ' Matching zero rows counts as "no record" and not as an error; it falls through to
            ' ClearText below.
            If tblfeestructure.Tables("tblFeeStructure").Rows.Count > 0 Then
                Dim rsfeestructure As DataRow
                ' With several matching rows, the rest are ignored, so the order in strsql decides
                ' which record is shown.
                rsfeestructure = tblfeestructure.Tables("tblFeeStructure").Rows(0)
                ' ToString on a database NULL gives "", so a NULL EntryNo shows as an empty box.
                txtEntryNo.Text = rsfeestructure("EntryNo").ToString
                ' The class and session are set through the combo Text, so a stored value that is
                ' not in the combo's list still appears as typed text.
                cboClass.Text = rsfeestructure("Class").ToString
                cboSession1.Text = rsfeestructure("Session1").ToString
                ' The raw amounts land here unformatted and may be NULL-derived empty strings;
                ' NotNull below turns those into "0.00".
                txtHead01.Text = rsfeestructure("Head01").ToString
                txtHead02.Text = rsfeestructure("Head02").ToString
                txtHead03.Text = rsfeestructure("Head03").ToString
                txtHead04.Text = rsfeestructure("Head04").ToString
                txtHead05.Text = rsfeestructure("Head05").ToString
                txtHead06.Text = rsfeestructure("Head06").ToString
                txtHead07.Text = rsfeestructure("Head07").ToString
                txtHead08.Text = rsfeestructure("Head08").ToString
                txtHead09.Text = rsfeestructure("Head09").ToString
                txtHead10.Text = rsfeestructure("Head10").ToString
                txtHead11.Text = rsfeestructure("Head11").ToString
                txtHead12.Text = rsfeestructure("Head12").ToString
                txtHead13.Text = rsfeestructure("Head13").ToString
                txtHead14.Text = rsfeestructure("Head14").ToString
                txtHead15.Text = rsfeestructure("Head15").ToString
                txtHead16.Text = rsfeestructure("Head16").ToString
                txtHead17.Text = rsfeestructure("Head17").ToString
                txtHead18.Text = rsfeestructure("Head18").ToString
                txtHead19.Text = rsfeestructure("Head19").ToString
                txtHead20.Text = rsfeestructure("Head20").ToString
                txtHead21.Text = rsfeestructure("Head21").ToString
                txtHead22.Text = rsfeestructure("Head22").ToString
                txtHead23.Text = rsfeestructure("Head23").ToString
                txtHead24.Text = rsfeestructure("Head24").ToString
                txtHead25.Text = rsfeestructure("Head25").ToString
                txtHead26.Text = rsfeestructure("Head26").ToString
                txtHead27.Text = rsfeestructure("Head27").ToString
                txtHead28.Text = rsfeestructure("Head28").ToString
                txtHead29.Text = rsfeestructure("Head29").ToString
                txtHead30.Text = rsfeestructure("Head30").ToString
                ' Formatting runs after all thirty boxes are filled. A non-numeric stored amount
                ' makes CDec throw here, and the Catch below reports it.
                NotNull()
                ' These Dispose calls run only on the found-row path; on the empty path and the
                ' error path the adapter and DataSet are not disposed here.
                feestructureadapter.Dispose()
                tblfeestructure.Dispose()
            Else
                ' ClearText blanks the entry number and amounts but not cboClass or cboSession1,
                ' so those keep whatever the user had selected.
                ClearText()
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the caption labels from the first row of strsql: thirty head names and thirty pay
    ''' modes. When there is no row it blanks all sixty, which leaves every slot hidden when Visible
    ''' runs.
    ''' </summary>
    Private Sub LoadHead(ByVal strsql As String)
        Try
            Dim tblFeeHead As DataSet
            tblFeeHead = New DataSet()
            tblFeeHead.Clear()
            ' strsql runs as given with no parameters, so any values must already be part of the
            ' text.
            Dim feeHeadAdapter As New OleDbDataAdapter(strsql, conSoft)
            feeHeadAdapter.Fill(tblFeeHead, "tblFeeHead")
            ' A blank head name here is what later keeps that slot's controls hidden, because
            ' Visible tests only lblHeadNN.Text.
            If tblFeeHead.Tables("tblFeeHead").Rows.Count > 0 Then
                Dim rsFeeHead As DataRow
                rsFeeHead = tblFeeHead.Tables("tblFeeHead").Rows(0)
                ' The NN suffix pairs each label with txtHeadNN and lblPMNN, and with the HeadNN
                ' column of the fee structure row, so slot NN means the same fee on every control.
                lblHead01.Text = rsFeeHead("Head01").ToString
                lblHead02.Text = rsFeeHead("Head02").ToString
                lblHead03.Text = rsFeeHead("Head03").ToString
                lblHead04.Text = rsFeeHead("Head04").ToString
                lblHead05.Text = rsFeeHead("Head05").ToString
                lblHead06.Text = rsFeeHead("Head06").ToString
                lblHead07.Text = rsFeeHead("Head07").ToString
                lblHead08.Text = rsFeeHead("Head08").ToString
                lblHead09.Text = rsFeeHead("Head09").ToString
                lblHead10.Text = rsFeeHead("Head10").ToString
                lblHead11.Text = rsFeeHead("Head11").ToString
                lblHead12.Text = rsFeeHead("Head12").ToString
                lblHead13.Text = rsFeeHead("Head13").ToString
                lblHead14.Text = rsFeeHead("Head14").ToString
                lblHead15.Text = rsFeeHead("Head15").ToString
                lblHead16.Text = rsFeeHead("Head16").ToString
                lblHead17.Text = rsFeeHead("Head17").ToString
                lblHead18.Text = rsFeeHead("Head18").ToString
                lblHead19.Text = rsFeeHead("Head19").ToString
                lblHead20.Text = rsFeeHead("Head20").ToString
                lblHead21.Text = rsFeeHead("Head21").ToString
                lblHead22.Text = rsFeeHead("Head22").ToString
                lblHead23.Text = rsFeeHead("Head23").ToString
                lblHead24.Text = rsFeeHead("Head24").ToString
                lblHead25.Text = rsFeeHead("Head25").ToString
                lblHead26.Text = rsFeeHead("Head26").ToString
                lblHead27.Text = rsFeeHead("Head27").ToString
                lblHead28.Text = rsFeeHead("Head28").ToString
                lblHead29.Text = rsFeeHead("Head29").ToString
                lblHead30.Text = rsFeeHead("Head30").ToString

                ' Pay-mode captions are only displayed; nothing in this form reads them back.
                lblPM01.Text = rsFeeHead("PayMode01").ToString
                lblPM02.Text = rsFeeHead("PayMode02").ToString
                lblPM03.Text = rsFeeHead("PayMode03").ToString
                lblPM04.Text = rsFeeHead("PayMode04").ToString
                lblPM05.Text = rsFeeHead("PayMode05").ToString
                lblPM06.Text = rsFeeHead("PayMode06").ToString
                lblPM07.Text = rsFeeHead("PayMode07").ToString
                lblPM08.Text = rsFeeHead("PayMode08").ToString
                lblPM09.Text = rsFeeHead("PayMode09").ToString
                lblPM10.Text = rsFeeHead("PayMode10").ToString
                lblPM11.Text = rsFeeHead("PayMode11").ToString
                lblPM12.Text = rsFeeHead("PayMode12").ToString
                lblPM13.Text = rsFeeHead("PayMode13").ToString
                lblPM14.Text = rsFeeHead("PayMode14").ToString
                lblPM15.Text = rsFeeHead("PayMode15").ToString
                lblPM16.Text = rsFeeHead("PayMode16").ToString
                lblPM17.Text = rsFeeHead("PayMode17").ToString
                lblPM18.Text = rsFeeHead("PayMode18").ToString
                lblPM19.Text = rsFeeHead("PayMode19").ToString
                lblPM20.Text = rsFeeHead("PayMode20").ToString
                lblPM21.Text = rsFeeHead("PayMode21").ToString
                lblPM22.Text = rsFeeHead("PayMode22").ToString
                lblPM23.Text = rsFeeHead("PayMode23").ToString
                lblPM24.Text = rsFeeHead("PayMode24").ToString
                lblPM25.Text = rsFeeHead("PayMode25").ToString
                lblPM26.Text = rsFeeHead("PayMode26").ToString
                lblPM27.Text = rsFeeHead("PayMode27").ToString
                lblPM28.Text = rsFeeHead("PayMode28").ToString
                lblPM29.Text = rsFeeHead("PayMode29").ToString
                lblPM30.Text = rsFeeHead("PayMode30").ToString

                ' As in loadindividual, cleanup happens only when a row was found.
                feeHeadAdapter.Dispose()
                tblFeeHead.Dispose()
            Else
                ' Emptying every caption is what lets Visible treat this case as "no fee heads
                ' defined".
                lblHead01.Text = ""
                lblHead02.Text = ""
                lblHead03.Text = ""
                lblHead04.Text = ""
                lblHead05.Text = ""
                lblHead06.Text = ""
                lblHead07.Text = ""
                lblHead08.Text = ""
                lblHead09.Text = ""
                lblHead10.Text = ""
                lblHead11.Text = ""
                lblHead12.Text = ""
                lblHead13.Text = ""
                lblHead14.Text = ""
                lblHead15.Text = ""
                lblHead16.Text = ""
                lblHead17.Text = ""
                lblHead18.Text = ""
                lblHead19.Text = ""
                lblHead20.Text = ""
                lblHead21.Text = ""
                lblHead22.Text = ""
                lblHead23.Text = ""
                lblHead24.Text = ""
                lblHead25.Text = ""
                lblHead26.Text = ""
                lblHead27.Text = ""
                lblHead28.Text = ""
                lblHead29.Text = ""
                lblHead30.Text = ""

                lblPM01.Text = ""
                lblPM02.Text = ""
                lblPM03.Text = ""
                lblPM04.Text = ""
                lblPM05.Text = ""
                lblPM06.Text = ""
                lblPM07.Text = ""
                lblPM08.Text = ""
                lblPM09.Text = ""
                lblPM10.Text = ""
                lblPM11.Text = ""
                lblPM12.Text = ""
                lblPM13.Text = ""
                lblPM14.Text = ""
                lblPM15.Text = ""
                lblPM16.Text = ""
                lblPM17.Text = ""
                lblPM18.Text = ""
                lblPM19.Text = ""
                lblPM20.Text = ""
                lblPM21.Text = ""
                lblPM22.Text = ""
                lblPM23.Text = ""
                lblPM24.Text = ""
                lblPM25.Text = ""
                lblPM26.Text = ""
                lblPM27.Text = ""
                lblPM28.Text = ""
                lblPM29.Text = ""
                lblPM30.Text = ""
            End If
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the head label, pay-mode label and amount box of each slot whose head name is
    ''' non-blank. It only ever sets Visible to True, so a slot shown earlier stays visible even
    ''' after its head label is blanked; hiding must be done elsewhere.
    ''' </summary>
    Private Sub Visible()
        ' Only the label text is tested, not the amount, so a slot with a defined head is shown
        ' even when its amount is "0.00".
        If lblHead01.Text <> "" Then
            ' All three controls of a slot are switched together so that the label, pay mode and
            ' amount stay aligned on screen.
            lblHead01.Visible = True
            lblPM01.Visible = True
            txtHead01.Visible = True
        End If
        If lblHead02.Text <> "" Then
            lblHead02.Visible = True
            lblPM02.Visible = True
            txtHead02.Visible = True
        End If
        If lblHead03.Text <> "" Then
            lblHead03.Visible = True
            lblPM03.Visible = True
            txtHead03.Visible = True
        End If
        If lblHead04.Text <> "" Then
            lblHead04.Visible = True
            lblPM04.Visible = True
            txtHead04.Visible = True
        End If
        If lblHead05.Text <> "" Then
            lblHead05.Visible = True
            lblPM05.Visible = True
            txtHead05.Visible = True
        End If
        If lblHead06.Text <> "" Then
            lblHead06.Visible = True
            lblPM06.Visible = True
            txtHead06.Visible = True
        End If
        If lblHead07.Text <> "" Then
            lblHead07.Visible = True
            lblPM07.Visible = True
            txtHead07.Visible = True
        End If
        If lblHead08.Text <> "" Then
            lblHead08.Visible = True
            lblPM08.Visible = True
            txtHead08.Visible = True
        End If
        If lblHead09.Text <> "" Then
            lblHead09.Visible = True
            lblPM09.Visible = True
            txtHead09.Visible = True
        End If
        If lblHead10.Text <> "" Then
            lblHead10.Visible = True
            lblPM10.Visible = True
            txtHead10.Visible = True
        End If
        If lblHead11.Text <> "" Then
            lblHead11.Visible = True
            lblPM11.Visible = True
            txtHead11.Visible = True
        End If
        If lblHead12.Text <> "" Then
            lblHead12.Visible = True
            lblPM12.Visible = True
            txtHead12.Visible = True
        End If
        If lblHead13.Text <> "" Then
            lblHead13.Visible = True
            lblPM13.Visible = True
            txtHead13.Visible = True
        End If
        If lblHead14.Text <> "" Then
            lblHead14.Visible = True
            lblPM14.Visible = True
            txtHead14.Visible = True
        End If
        If lblHead15.Text <> "" Then
            lblHead15.Visible = True
            lblPM15.Visible = True
            txtHead15.Visible = True
        End If
        If lblHead16.Text <> "" Then
            lblHead16.Visible = True
            lblPM16.Visible = True
            txtHead16.Visible = True
        End If
        If lblHead17.Text <> "" Then
            lblHead17.Visible = True
            lblPM17.Visible = True
            txtHead17.Visible = True
        End If
        If lblHead18.Text <> "" Then
            lblHead18.Visible = True
            lblPM18.Visible = True
            txtHead18.Visible = True
        End If
        If lblHead19.Text <> "" Then
            lblHead19.Visible = True
            lblPM19.Visible = True
            txtHead19.Visible = True
        End If
        If lblHead20.Text <> "" Then
            lblHead20.Visible = True
            lblPM20.Visible = True
            txtHead20.Visible = True
        End If
        If lblHead21.Text <> "" Then
            lblHead21.Visible = True
            lblPM21.Visible = True
            txtHead21.Visible = True
        End If
        If lblHead22.Text <> "" Then
            lblHead22.Visible = True
            lblPM22.Visible = True
            txtHead22.Visible = True
        End If
        If lblHead23.Text <> "" Then
            lblHead23.Visible = True
            lblPM23.Visible = True
            txtHead23.Visible = True
        End If
        If lblHead24.Text <> "" Then
            lblHead24.Visible = True
            lblPM24.Visible = True
            txtHead24.Visible = True
        End If
        If lblHead25.Text <> "" Then
            lblHead25.Visible = True
            lblPM25.Visible = True
            txtHead25.Visible = True
        End If
        If lblHead26.Text <> "" Then
            lblHead26.Visible = True
            lblPM26.Visible = True
            txtHead26.Visible = True
        End If
        If lblHead27.Text <> "" Then
            lblHead27.Visible = True
            lblPM27.Visible = True
            txtHead27.Visible = True
        End If
        If lblHead28.Text <> "" Then
            lblHead28.Visible = True
            lblPM28.Visible = True
            txtHead28.Visible = True
        End If
        If lblHead29.Text <> "" Then
            lblHead29.Visible = True
            lblPM29.Visible = True
            txtHead29.Visible = True
        End If
        ' The slots are checked independently, so a blank head in the middle of the list hides
        ' just that slot and does not affect later ones.
        If lblHead30.Text <> "" Then
            lblHead30.Visible = True
            lblPM30.Visible = True
            txtHead30.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' Resets the entry number and all thirty amount boxes to empty strings. It leaves the class
    ''' and session combos, the head and pay-mode labels, and visibility untouched.
    ''' </summary>
    Private Sub ClearText()
        Try
            ' After this, amounts are "" rather than "0.00"; NotNull is not called here, so they
            ' stay blank until something formats them.
            txtEntryNo.Text = ""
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
        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Enters edit state for a new record: every action except Save is disabled until Save or
    ''' cmdOut2 restores the browse state.
    ''' </summary>
    Private Sub CmdNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdNew.Click
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        cmdSave.Enabled = True
        ' Clearing comes before AutoCode, so anything AutoCode puts on the form is not wiped by
        ' the clear.
        ClearText()
        AutoCode()
        ' The session defaults to "Old Session" for each new entry; the class combo keeps its
        ' previous value because ClearText does not touch it.
        cboSession1.Text = "Old Session"
        ' flagInsert is the state shared with the save path. It is True after New and False after
        ' Update, and that is the only flag that tells the two edits apart.
        flagInsert = True
        lblMsg.Text = ""
        ' Focus moves to the session combo so the user can start entering the new record there.
        cboSession1.Focus()
    End Sub

    ''' <summary>
    ''' The click only forwards to Save; the insert or update choice depends on flagInsert, set by
    ''' New or Update.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        Save()
    End Sub

    Private Sub CmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' Close runs first so the form's closing events happen before its resources are released
        ' by Dispose.
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Deletion is delegated to delete(); this handler does no confirmation or button toggling
    ''' itself.
    ''' </summary>
    Private Sub CmdDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        delete()
    End Sub

    ''' <summary>
    ''' Enters edit state for the record already on screen. Unlike New, it does not clear the fields
    ''' or assign a new code, so the displayed values are the ones that get edited.
    ''' </summary>
    Private Sub CmdUpdate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdUpdate.Click
        ' False marks the pending save as an update of the loaded entry rather than an insert.
        flagInsert = False
        cmdNew.Enabled = False
        cmdUpdate.Enabled = False
        cmdDelete.Enabled = False
        cmdGrid.Enabled = False
        ' The button states match CmdNew_Click, so cmdOut2 can restore either edit state the same
        ' way.
        cmdSave.Enabled = True
        lblMsg.Text = ""
    End Sub

    ''' <summary>
    ''' Opens the grid over the form for browsing records; while the grid is open, Esc closes the
    ''' grid and not the form.
    ''' </summary>
    Private Sub cmdGrid_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGrid.Click
        gridView.Visible = True
        cmdClose.Visible = True
        ' CancelButton makes Esc trigger cmdClose; cmdClose_Click sets it back to cmdExit.
        Me.CancelButton = cmdClose
        lblMsg.Text = ""
        ' The grid is refilled on every open, so records saved since the last open appear.
        fillgrid()
        gridView.Focus()
    End Sub

    ''' <summary>
    ''' Both mouse clicks and cell changes made with the keyboard go through GridClick, so moving
    ''' the selection with arrow keys acts like clicking a row.
    ''' </summary>
    Private Sub gridView_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.Click
        GridClick()
    End Sub
    ''' <summary>
    ''' CurrentCellChanged also fires when the current cell is changed in code, so GridClick can run
    ''' without any user click.
    ''' </summary>
    Private Sub gridView_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles gridView.CurrentCellChanged
        GridClick()
    End Sub
    ''' <summary>
    ''' Hides the grid and its close button and hands Esc back to the exit button.
    ''' </summary>
    Private Sub cmdClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        ' Without this, Esc would keep pointing at the now-hidden cmdClose after the grid is gone.
        Me.CancelButton = cmdExit
        gridView.Visible = False
        cmdClose.Visible = False
    End Sub

    ''' <summary>
    ''' Cancels a pending New or Update by restoring the browse-state buttons. It does not reload or
    ''' clear the fields, so edited values stay on screen unsaved.
    ''' </summary>
    Private Sub cmdOut2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdOut2.Click
        ' The check on cmdSave.Enabled means this runs only while an edit is pending; in browse
        ' state the click does nothing.
        If cmdSave.Enabled = True Then
            cmdNew.Enabled = True
            cmdUpdate.Enabled = True
            cmdDelete.Enabled = True
            cmdGrid.Enabled = True
            cmdSave.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Reloads the list of entry numbers each time the combo gets focus, so entries added since the
    ''' form opened are included.
    ''' </summary>
    Private Sub cboUpdate_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboUpdate.GotFocus
        ' Descending order puts the highest EntryNo first in the list.
        FillCombo(cboUpdate, conSoft, "select EntryNo from tblFeeStructure  order by EntryNo desc ", "EntryNo", "")
        ' The list is opened straight away so the user can pick an entry without a second click;
        ' this happens on every focus, including focus reached with Tab.
        cboUpdate.DroppedDown = True
    End Sub

End Class
