''' <summary>
''' Searches tblBookMaster by one chosen field and shows matching books that are marked available
''' with status Continue in a read-only grid. The user picks a category in cboCategory, which also
''' sets the caption in lblSearch. When cboSearch gets focus, it is filled with candidate values for
''' that category and dropped open. Clicking Go, or pressing Enter in cboSearch, runs fillgrid,
''' which builds the query from the category and the search text. The radio button handlers only set
''' the shared Where text.
''' </summary>
Public Class frmBookSearch1

    Dim rowcounter As Integer
    Dim var As String
    Dim dbSqlCommand As OleDb.OleDbCommand
    Dim flagInsert As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim Id As String
    Dim GroupId As String

    Private nonNumberEntered As Boolean = False


    Private Sub frmBookSearch1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        MsgBox("Ok")
        Items.Text = ""
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub


    Private Sub fillgrid()
        Try
            ' Doubling each single quote keeps it inside the SQL string literal, so a value like
            ' a'b becomes a''b instead of ending the literal early.
            Dim searchText As String = Replace(cboSearch.Text, "'", "''")

            ' The category text must exactly match one of the four spellings, including "Tittle".
            ' Any other text, even an empty one, shows a prompt and leaves the grid unchanged,
            ' with no query run.
            If cboCategory.Text = "Tittle" Then
                strQuery = "Select AccessionNo,Tittle,Author1,Author2,Author3,Society,Editor,Translator,Publisher,Class,Subject from tblBookMaster where Tittle='" & searchText & "' and Available='Y' and Status ='Continue' "
            ElseIf cboCategory.Text = "Accession No" Then
                strQuery = "Select AccessionNo,Tittle,Author1,Author2,Author3,Society,Editor,Translator,Publisher,Class,Subject from tblBookMaster where AccessionNo='" & searchText & "' and Available='Y' and Status ='Continue' "
            ElseIf cboCategory.Text = "Author" Then
                ' An author search matches a row when any one of the three author columns equals
                ' the text exactly.
                strQuery = "Select AccessionNo,Tittle,Author1,Author2,Author3,Society,Editor,Translator,Publisher,Class,Subject from tblBookMaster where (Author1='" & searchText & "' or Author2='" & searchText & "' or Author3='" & searchText & "') and Available='Y' and Status ='Continue' "
            ElseIf cboCategory.Text = "Publisher" Then
                strQuery = "Select AccessionNo,Tittle,Author1,Author2,Author3,Society,Editor,Translator,Publisher,Class,Subject from tblBookMaster where Publisher='" & searchText & "' and Available='Y' and Status ='Continue' "
            Else
                MsgBox("Please select search by")
                cboCategory.Focus()
                Exit Sub
            End If
            mytable = getSQLResult(strQuery, False)
            gridRegister.DataSource = mytable
            ' There are eleven widths, one for each selected column in order, so Tittle gets 200
            ' and every other column gets 100.
            Dim arrColWidth() As Integer = {100, 200, 100, 100, 100, 100, 100, 100, 100, 100, 100}
            SetGridColWidth(mytable, gridRegister, arrColWidth, "Rohan")
            gridRegister.ReadOnly = True
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        fillgrid()
    End Sub

    Private Sub rdoIssue_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTittle.CheckedChanged
        ' The three radio handlers set Where to empty, to a Received='Y' filter, or to a
        ' Received='N' filter.
        Where = ""
    End Sub

    Private Sub rdoReceived_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAccessionNo.CheckedChanged
        Where = " and Received = 'Y'"
    End Sub

    Private Sub rdoPending_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAuthor.CheckedChanged
        Where = " and Received = 'N'"
    End Sub

    Private Sub cboSelect_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearch.GotFocus
        If cboCategory.Text = "Tittle" Then
            ' Title, author and publisher suggestions come from tblGeneralMaster, filtered by
            ' Groupp. Accession numbers come straight from tblBookMaster with no availability or
            ' status filter, so they can list books the search itself would not return.
            FillCombo(cboSearch, conSoft, "select Name from tblGeneralMaster Where  Groupp='Book Tittle'  order by Name ", "Name", "")
        ElseIf cboCategory.Text = "Accession No" Then
            FillCombo(cboSearch, conSoft, "select AccessionNo from tblBookMaster  order by AccessionNo ", "AccessionNo", "")
        ElseIf cboCategory.Text = "Author" Then
            FillCombo(cboSearch, conSoft, "select Name from tblGeneralMaster Where  Groupp='Author'  order by Name ", "Name", "")
        ElseIf cboCategory.Text = "Publisher" Then
            FillCombo(cboSearch, conSoft, "select Name from tblGeneralMaster Where  Groupp='Publisher'  order by Name ", "Name", "")
        Else
            cboCategory.Focus()
            MsgBox("Please select search by")
            Exit Sub
        End If
        ' The list opens only after a category matched, because the Else branch exits first.
        cboSearch.DroppedDown = True
    End Sub

    Private Sub cboSelect_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboSearch.KeyDown
        If e.KeyCode = Keys.Enter Then
            ' Enter reuses the Go handler, so both routes run the same fillgrid search.
            cmdGo_Click(Me, e)
        End If
    End Sub

    Private Sub cboCategory_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCategory.GotFocus
        cboCategory.DroppedDown = True
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        lblSearch.Text = cboCategory.Text
    End Sub
End Class
