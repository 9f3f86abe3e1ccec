' Shows and saves the company-detail settings kept in tblCompanyControl, which holds three rows
' told apart by the Desc column: 'Show', 'Stop' and 'Text'. Each row has the same fifteen columns.
' The Show and Stop rows store per-field checkbox states, and the Text row stores the field
' values. On load, each row fills its own group of controls. Saving writes each group back to its
' row with an UPDATE and then closes the form. The connection conSoft1, strQuery and getSQLResult1
' are shared with the rest of the program.
Imports System.Data.OleDb
Public Class frmCompanyControl
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' ExitAlert is compared as the text "True", not as a Boolean. When it matches, Answer is
        ' read after MsgExitWindow returns, and the form closes only on Yes. Otherwise it closes
        ' at once.
        If ExitAlert = "True" Then
            Call MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub

    Private Sub frmCompanyControl_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Each call reads one row by its Desc key and fills a separate set of controls, so their
        ' order does not matter. A failure in one does not stop the next, because each catches its
        ' own errors.
        Call LoadShow("Select * from tblCompanyControl where Desc='Show'")
        Call LoadStop("Select * from tblCompanyControl where Desc='Stop'")
        Call LoadText("Select * from tblCompanyControl where Desc='Text'")
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        ' The three updates are issued one after another with no error handling here. The form
        ' closes only after all three calls have returned.
        Call SaveShow()
        Call SaveStop()
        Call SaveText()
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub SaveShow()
        ' Concatenating a Boolean yields the text True or False, so a ticked Prefix box becomes
        ' Prefix='True'. The Load methods convert that text back to a Boolean. No quote escaping
        ' is applied because only those two words can appear.
        strQuery = "Update tblCompanyControl set Prefix='" & chkPrefix.Checked & "',Proprietor='" & chkProprietor.Checked & "',Address1='" & chkAddress1.Checked & "',Address2='" & chkAddress2.Checked & "',City='" & chkCity.Checked & "',MobileNo1='" & chkMobileNo1.Checked & "',MobileNo2='" & chkMobileNo2.Checked & "',DLNo='" & chkDLNo.Checked & "',TINNo='" & chkTINNo.Checked & "',CSTNo='" & chkCSTNo.Checked & "',Email='" & chkEmail.Checked & "',CAEmail='" & chkCAEmail.Checked & "',Website='" & chkWebsite.Checked & "',Nature='" & chkNature.Checked & "',Status='" & chkStatus.Checked & "' where Desc='Show' "
        Call getSQLResult1(strQuery, False)
    End Sub
    Private Sub SaveStop()
        ' This updates only the row whose Desc is 'Stop'. If that row is absent, the UPDATE
        ' matches nothing and nothing is stored.
        strQuery = "Update tblCompanyControl set Prefix='" & chkStopPrefix.Checked & "',Proprietor='" & chkStopProprietor.Checked & "',Address1='" & chkStopAddress1.Checked & "',Address2='" & chkStopAddress2.Checked & "',City='" & chkStopCity.Checked & "',MobileNo1='" & chkStopMobileNo1.Checked & "',MobileNo2='" & chkStopMobileNo2.Checked & "',DLNo='" & chkStopDLNo.Checked & "',TINNo='" & chkStopTINNo.Checked & "',CSTNo='" & chkStopCSTNo.Checked & "',Email='" & chkStopEmail.Checked & "',CAEmail='" & chkStopCAEmail.Checked & "',Website='" & chkStopWebsite.Checked & "',Nature='" & chkStopNature.Checked & "',Status='" & chkStopStatus.Checked & "'  where Desc='Stop' "
        Call getSQLResult1(strQuery, False)
    End Sub
    Private Sub SaveText()
        ' Every user-typed value goes through SqlText so that an embedded apostrophe cannot end
        ' the SQL literal early.
        strQuery = "Update tblCompanyControl set Prefix='" & SqlText(txtPrefix.Text) & "',Proprietor='" & SqlText(txtProprietor.Text) & "',Address1='" & SqlText(txtAddress1.Text) & "',Address2='" & SqlText(txtAddress2.Text) & "',City='" & SqlText(txtCity.Text) & "',MobileNo1='" & SqlText(txtMobileNo1.Text) & "',MobileNo2='" & SqlText(txtMobileNo2.Text) & "',DLNo='" & SqlText(txtDLNo.Text) & "',TINNo='" & SqlText(txtTINNo.Text) & "',CSTNo='" & SqlText(txtCSTNo.Text) & "',Email='" & SqlText(txtEmail.Text) & "',CAEmail='" & SqlText(txtCAEmail.Text) & "',Website='" & SqlText(txtWebsite.Text) & "',Nature='" & SqlText(txtNature.Text) & "',Status='" & SqlText(txtStatus.Text) & "' where Desc='Text' "
        Call getSQLResult1(strQuery, False)
    End Sub
    Private Function SqlText(ByVal value As String) As String
        ' Doubling each single quote makes the database store the original text. For example,
        ' Joe's Store is sent as 'Joe''s Store' and saved as Joe's Store.
        Return Replace(value, "'", "''")
    End Function
    Private Sub LoadShow(ByVal strsql As String)
        Try
            Dim sqltbl As New DataSet
            Dim ConAdp As OleDbDataAdapter
            sqltbl.Clear()
            ' Fill opens conSoft1 if it is closed and returns it to its prior state afterwards.
            ConAdp = New OleDbDataAdapter(strsql, conSoft1)
            ConAdp.Fill(sqltbl, "tblCompanyControl")
            ' Only the first matching row is used. When no row matches, the checkboxes keep their
            ' designer defaults.
            If sqltbl.Tables("tblCompanyControl").Rows.Count > 0 Then
                With sqltbl.Tables("tblCompanyControl").Rows(0)
                    ' Assigning text to Checked relies on Visual Basic's implicit
                    ' string-to-Boolean conversion, so stored True or False text round-trips with
                    ' SaveShow. An empty or unrecognised value throws, jumps to the Catch and
                    ' leaves this and every later checkbox unset.
                    chkPrefix.Checked = .Item("Prefix").ToString
                    chkProprietor.Checked = .Item("Proprietor").ToString
                    chkAddress1.Checked = .Item("Address1").ToString
                    chkAddress2.Checked = .Item("Address2").ToString
                    chkCity.Checked = .Item("City").ToString
                    chkMobileNo1.Checked = .Item("MobileNo1").ToString
                    chkMobileNo2.Checked = .Item("MobileNo2").ToString
                    chkDLNo.Checked = .Item("DLNo").ToString
                    chkTINNo.Checked = .Item("TINNo").ToString
                    chkCSTNo.Checked = .Item("CSTNo").ToString
                    chkEmail.Checked = .Item("Email").ToString
                    chkCAEmail.Checked = .Item("CAEmail").ToString
                    chkWebsite.Checked = .Item("Website").ToString
                    chkNature.Checked = .Item("Nature").ToString
                    chkStatus.Checked = .Item("Status").ToString
                End With
                ConAdp.Dispose()
                sqltbl.Dispose()
            End If
        Catch
            ' The error text is only shown and then swallowed, so the form still opens with
            ' whatever was filled before the failure.
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub LoadStop(ByVal strsql As String)
        Try
            Dim sqltbl As New DataSet
            Dim ConAdp As OleDbDataAdapter
            sqltbl.Clear()
            ConAdp = New OleDbDataAdapter(strsql, conSoft1)
            ConAdp.Fill(sqltbl, "tblCompanyControl")
            If sqltbl.Tables("tblCompanyControl").Rows.Count > 0 Then
                With sqltbl.Tables("tblCompanyControl").Rows(0)
                    ' The same text-to-Boolean conversion applies here. Columns are read by name,
                    ' so the different order from LoadShow has no effect.
                    chkStopPrefix.Checked = .Item("Prefix").ToString
                    chkStopProprietor.Checked = .Item("Proprietor").ToString
                    chkStopAddress1.Checked = .Item("Address1").ToString
                    chkStopAddress2.Checked = .Item("Address2").ToString
                    chkStopCity.Checked = .Item("City").ToString
                    chkStopMobileNo1.Checked = .Item("MobileNo1").ToString
                    chkStopMobileNo2.Checked = .Item("MobileNo2").ToString
                    chkStopDLNo.Checked = .Item("DLNo").ToString
                    chkStopTINNo.Checked = .Item("TINNo").ToString
                    chkStopEmail.Checked = .Item("Email").ToString
                    chkStopCAEmail.Checked = .Item("CAEmail").ToString
                    chkStopCSTNo.Checked = .Item("CSTNo").ToString
                    chkStopWebsite.Checked = .Item("Website").ToString
                    chkStopNature.Checked = .Item("Nature").ToString
                    chkStopStatus.Checked = .Item("Status").ToString
                End With
                ConAdp.Dispose()
                sqltbl.Dispose()
            End If
        Catch
            ' This works the same way as in LoadShow: a bad value stops filling the remaining Stop
            ' checkboxes, but the form keeps loading.
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub LoadText(ByVal strsql As String)
        Try
            Dim sqltbl As New DataSet
            Dim ConAdp As OleDbDataAdapter
            sqltbl.Clear()
            ConAdp = New OleDbDataAdapter(strsql, conSoft1)
            ConAdp.Fill(sqltbl, "tblCompanyControl")
            If sqltbl.Tables("tblCompanyControl").Rows.Count > 0 Then
                With sqltbl.Tables("tblCompanyControl").Rows(0)
                    ' Text fields take the stored values as-is. A null column becomes an empty
                    ' string through ToString, and SaveText then writes it back as ''.
                    txtPrefix.Text = .Item("Prefix").ToString
                    txtProprietor.Text = .Item("Proprietor").ToString
                    txtAddress1.Text = .Item("Address1").ToString
                    txtAddress2.Text = .Item("Address2").ToString
                    txtCity.Text = .Item("City").ToString
                    txtMobileNo1.Text = .Item("MobileNo1").ToString
                    txtMobileNo2.Text = .Item("MobileNo2").ToString
                    txtDLNo.Text = .Item("DLNo").ToString
                    txtTINNo.Text = .Item("TINNo").ToString
                    txtEmail.Text = .Item("Email").ToString
                    txtCAEmail.Text = .Item("CAEmail").ToString
                    txtCSTNo.Text = .Item("CSTNo").ToString
                    txtWebsite.Text = .Item("Website").ToString
                    txtNature.Text = .Item("Nature").ToString
                    txtStatus.Text = .Item("Status").ToString
                End With
                ConAdp.Dispose()
                sqltbl.Dispose()
            End If
        Catch
            ' A failure here leaves the remaining text boxes empty. Saving would then overwrite
            ' the stored values with those empty boxes.
            MsgBox(Err.Description)
        End Try
    End Sub
End Class
