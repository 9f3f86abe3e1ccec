' Loads one fee record into the form's thirty head text boxes and thirty pay-mode combo boxes, and
' wires the Save, Exit and combo focus events. LoadHead runs whatever SQL its caller passes
' through an OleDb adapter over conSoft. It copies column HeadNN into txtHeadNN and PayModeNN into
' cboPayModeNN for NN from 01 to 30, or blanks every one of those controls when the query returns
' no rows. A Save click calls ClearText and then Save, and each pay-mode combo opens its list as
' soon as it takes focus.
Imports System.Data.OleDb
Partial Public Class frmFeeHead
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The caller's query must return columns named Head01 to Head30 and PayMode01 to PayMode30. A
    ''' missing column makes the row indexer throw part way through, so the controls before it keep
    ''' their new values and the rest keep their old ones.
    ''' </summary>
    Private Sub LoadHead(ByVal strsql As String)
        Try
            Dim Dst As DataSet
            Dim Dapt As OleDbDataAdapter
            Dim dRow As DataRow

            Dst = New DataSet
            Dst.Clear()
            ' The adapter is built from the caller's SQL and conSoft. Fill opens a closed
            ' connection itself and closes it again afterwards, so this method does not manage the
            ' connection state.
            Dapt = New OleDbDataAdapter(strsql, conSoft)
            ' The name tblFeeHead is only the key of the table inside this DataSet, and the
            ' lookups below depend on it. It does not have to match the table named in the query.
            Dapt.Fill(Dst, "tblFeeHead")

            ' Only the first row is shown. For example, a query that returns three rows fills the
            ' form from row 0, and the other two are ignored without any message.
            If Dst.Tables("tblFeeHead").Rows.Count > 0 Then
                dRow = Dst.Tables("tblFeeHead").Rows.Item(0)
                ' ToString on a DBNull value gives an empty string, so a null column shows a blank
                ' box instead of throwing. Each text box takes the column with the same two-digit
                ' number.
                txtHead01.Text = dRow("Head01").ToString
                txtHead02.Text = dRow("Head02").ToString
                txtHead03.Text = dRow("Head03").ToString
                txtHead04.Text = dRow("Head04").ToString
                txtHead05.Text = dRow("Head05").ToString
                txtHead06.Text = dRow("Head06").ToString
                txtHead07.Text = dRow("Head07").ToString
                txtHead08.Text = dRow("Head08").ToString
                txtHead09.Text = dRow("Head09").ToString
                txtHead10.Text = dRow("Head10").ToString
                txtHead11.Text = dRow("Head11").ToString
                txtHead12.Text = dRow("Head12").ToString
                txtHead13.Text = dRow("Head13").ToString
                txtHead14.Text = dRow("Head14").ToString
                txtHead15.Text = dRow("Head15").ToString
                txtHead16.Text = dRow("Head16").ToString
                txtHead17.Text = dRow("Head17").ToString
                txtHead18.Text = dRow("Head18").ToString
                txtHead19.Text = dRow("Head19").ToString
                txtHead20.Text = dRow("Head20").ToString
                txtHead21.Text = dRow("Head21").ToString
                txtHead22.Text = dRow("Head22").ToString
                txtHead23.Text = dRow("Head23").ToString
                txtHead24.Text = dRow("Head24").ToString
                txtHead25.Text = dRow("Head25").ToString
                txtHead26.Text = dRow("Head26").ToString
                txtHead27.Text = dRow("Head27").ToString
                txtHead28.Text = dRow("Head28").ToString
                txtHead29.Text = dRow("Head29").ToString
                txtHead30.Text = dRow("Head30").ToString

                ' The combos use the same numbering as the heads, so row column PayMode07 goes to
                ' cboPayMode07 just as Head07 goes to txtHead07.
                cboPayMode01.Text = dRow("PayMode01").ToString
                cboPayMode02.Text = dRow("PayMode02").ToString
                cboPayMode03.Text = dRow("PayMode03").ToString
                cboPayMode04.Text = dRow("PayMode04").ToString
                cboPayMode05.Text = dRow("PayMode05").ToString
                cboPayMode06.Text = dRow("PayMode06").ToString
                cboPayMode07.Text = dRow("PayMode07").ToString
                cboPayMode08.Text = dRow("PayMode08").ToString
                cboPayMode09.Text = dRow("PayMode09").ToString
                cboPayMode10.Text = dRow("PayMode10").ToString
                cboPayMode11.Text = dRow("PayMode11").ToString
                cboPayMode12.Text = dRow("PayMode12").ToString
                cboPayMode13.Text = dRow("PayMode13").ToString
                cboPayMode14.Text = dRow("PayMode14").ToString
                cboPayMode15.Text = dRow("PayMode15").ToString
                cboPayMode16.Text = dRow("PayMode16").ToString
                cboPayMode17.Text = dRow("PayMode17").ToString
                cboPayMode18.Text = dRow("PayMode18").ToString
                cboPayMode19.Text = dRow("PayMode19").ToString
                cboPayMode20.Text = dRow("PayMode20").ToString
                cboPayMode21.Text = dRow("PayMode21").ToString
                cboPayMode22.Text = dRow("PayMode22").ToString
                cboPayMode23.Text = dRow("PayMode23").ToString
                cboPayMode24.Text = dRow("PayMode24").ToString
                cboPayMode25.Text = dRow("PayMode25").ToString
                cboPayMode26.Text = dRow("PayMode26").ToString
                cboPayMode27.Text = dRow("PayMode27").ToString
                cboPayMode28.Text = dRow("PayMode28").ToString
                cboPayMode29.Text = dRow("PayMode29").ToString
                cboPayMode30.Text = dRow("PayMode30").ToString

                ' The text is copied into the controls as strings, so the adapter and DataSet are
                ' no longer needed once both blocks above have run.
                Dapt.Dispose()
                Dst.Dispose()
            Else
                ' With no matching row, every head and pay-mode control is blanked. Without this,
                ' a record shown earlier would stay on screen and look as if it belonged to the
                ' new query.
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

                ' The pay-mode combos are cleared in the same order as the text boxes, so all
                ' sixty controls end up empty together.
                cboPayMode01.Text = ""
                cboPayMode02.Text = ""
                cboPayMode03.Text = ""
                cboPayMode04.Text = ""
                cboPayMode05.Text = ""
                cboPayMode06.Text = ""
                cboPayMode07.Text = ""
                cboPayMode08.Text = ""
                cboPayMode09.Text = ""
                cboPayMode10.Text = ""
                cboPayMode11.Text = ""
                cboPayMode12.Text = ""
                cboPayMode13.Text = ""
                cboPayMode14.Text = ""
                cboPayMode15.Text = ""
                cboPayMode16.Text = ""
                cboPayMode17.Text = ""
                cboPayMode18.Text = ""
                cboPayMode19.Text = ""
                cboPayMode20.Text = ""
                cboPayMode21.Text = ""
                cboPayMode22.Text = ""
                cboPayMode23.Text = ""
                cboPayMode24.Text = ""
                cboPayMode25.Text = ""
                cboPayMode26.Text = ""
                cboPayMode27.Text = ""
                cboPayMode28.Text = ""
                cboPayMode29.Text = ""
                cboPayMode30.Text = ""

            End If

        Catch
            ' This Catch has no exception variable, but Visual Basic still fills Err, so
            ' Err.Description holds the message. Bad SQL, a connection failure or a missing column
            ' all end here. The user sees the message and the method returns without rethrowing.
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Every click runs ClearText first and Save second, one after the other. Neither call returns
    ''' a value, so nothing here stops Save from running after ClearText.
    ''' </summary>
    Private Sub CmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ClearText()
        Save()
    End Sub

    ''' <summary>
    ''' Close raises the form's closing events, and a closing handler could cancel the close.
    ''' Dispose is still called on the next line either way.
    ''' </summary>
    Private Sub CmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Close()
        Dispose()
    End Sub
    ''' <summary>
    ''' Dropping the list as soon as the combo gains focus, whether by Tab or by mouse, shows the
    ''' pay-mode choices without a click on the arrow. Each of the thirty combos has its own copy of
    ''' this handler, so a new combo needs its own handler or must be added to a Handles clause.
    ''' </summary>
    Private Sub cboPayMode01_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode01.GotFocus
        cboPayMode01.DroppedDown = True
    End Sub
    Private Sub cboPayMode02_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode02.GotFocus
        cboPayMode02.DroppedDown = True
    End Sub
    Private Sub cboPayMode03_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode03.GotFocus
        cboPayMode03.DroppedDown = True
    End Sub
    Private Sub cboPayMode04_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode04.GotFocus
        cboPayMode04.DroppedDown = True
    End Sub
    Private Sub cboPayMode05_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode05.GotFocus
        cboPayMode05.DroppedDown = True
    End Sub
    Private Sub cboPayMode06_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode06.GotFocus
        cboPayMode06.DroppedDown = True
    End Sub
    Private Sub cboPayMode07_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode07.GotFocus
        cboPayMode07.DroppedDown = True
    End Sub
    Private Sub cboPayMode08_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode08.GotFocus
        cboPayMode08.DroppedDown = True
    End Sub
    Private Sub cboPayMode09_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode09.GotFocus
        cboPayMode09.DroppedDown = True
    End Sub
    Private Sub cboPayMode10_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode10.GotFocus
        cboPayMode10.DroppedDown = True
    End Sub
    Private Sub cboPayMode11_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode11.GotFocus
        cboPayMode11.DroppedDown = True
    End Sub
    Private Sub cboPayMode12_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode12.GotFocus
        cboPayMode12.DroppedDown = True
    End Sub
    Private Sub cboPayMode13_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode13.GotFocus
        cboPayMode13.DroppedDown = True
    End Sub
    Private Sub cboPayMode14_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode14.GotFocus
        cboPayMode14.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Like every handler in this run, it differs from the others only in the combo it names in its
    ''' Handles clause and opens.
    ''' </summary>
    Private Sub cboPayMode15_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode15.GotFocus
        cboPayMode15.DroppedDown = True
    End Sub
    Private Sub cboPayMode16_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode16.GotFocus
        cboPayMode16.DroppedDown = True
    End Sub
    Private Sub cboPayMode17_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode17.GotFocus
        cboPayMode17.DroppedDown = True
    End Sub
    Private Sub cboPayMode18_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode18.GotFocus
        cboPayMode18.DroppedDown = True
    End Sub
    Private Sub cboPayMode19_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode19.GotFocus
        cboPayMode19.DroppedDown = True
    End Sub
    Private Sub cboPayMode20_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode20.GotFocus
        cboPayMode20.DroppedDown = True
    End Sub
    Private Sub cboPayMode21_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode21.GotFocus
        cboPayMode21.DroppedDown = True
    End Sub
    Private Sub cboPayMode22_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode22.GotFocus
        cboPayMode22.DroppedDown = True
    End Sub
    Private Sub cboPayMode23_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode23.GotFocus
        cboPayMode23.DroppedDown = True
    End Sub
    Private Sub cboPayMode24_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode24.GotFocus
        cboPayMode24.DroppedDown = True
    End Sub
    Private Sub cboPayMode25_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode25.GotFocus
        cboPayMode25.DroppedDown = True
    End Sub
    Private Sub cboPayMode26_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode26.GotFocus
        cboPayMode26.DroppedDown = True
    End Sub
    Private Sub cboPayMode27_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode27.GotFocus
        cboPayMode27.DroppedDown = True
    End Sub
    Private Sub cboPayMode28_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode28.GotFocus
        cboPayMode28.DroppedDown = True
    End Sub
    Private Sub cboPayMode29_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode29.GotFocus
        cboPayMode29.DroppedDown = True
    End Sub
    ''' <summary>
    ''' This is the last of the thirty focus handlers, which cover cboPayMode01 through
    ''' cboPayMode30. A combo with a number past 30 would get no drop-down on focus unless a
    ''' matching handler is added.
    ''' </summary>
    Private Sub cboPayMode30_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboPayMode30.GotFocus
        cboPayMode30.DroppedDown = True
    End Sub
End Class
