''' <summary>
''' Shows a list of up to eighteen help questions, each paired with a short code label, for one
''' category at a time, and opens a detail form for whichever question is clicked. Load and the
''' category combo both follow the same steps: Clear blanks every row, then GeneralMaster or
''' ProductMaster writes its questions into the first rows. Each question label's click handler
''' copies its row's code and text into the shared FAQCode and FAQQuestion values before showing
''' frmFAQDescription inside MDIForm2. FAQPage is declared outside this form; callers set it before
''' opening the form to pick the starting category.
''' </summary>
Public Class frmFAQ

    ''' <summary>
    ''' The form starts from the category in FAQPage rather than from cboCategory, so the combo's
    ''' text is not changed by this step.
    ''' </summary>
    Private Sub frmFAQ_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        ' Clear runs before any category fills rows, so every row the chosen category does not use
        ' stays blank.
        Clear()

        ' Only "General Master" fills any rows here. The other listed names, and any unlisted
        ' value, leave all eighteen rows empty after Clear.
        If FAQPage = "General Master" Then
            GeneralMaster()
        ElseIf FAQPage = "Account Master" Then
        ElseIf FAQPage = "Product Master" Then
        ElseIf FAQPage = "Sales" Then
        ElseIf FAQPage = "Purchase" Then
        ElseIf FAQPage = "Cash Book" Then

        End If

        ' FAQPage is reset once it has been read. A later opening that does not set it again
        ' therefore starts with empty rows rather than repeating the previous category.
        FAQPage = ""
    End Sub

    ''' <summary>
    ''' Blanks both label sets for all eighteen rows, so each category only needs to fill the rows
    ''' it uses.
    ''' </summary>
    Private Sub Clear()
        CodeLabel1.Text = ""
        CodeLabel2.Text = ""
        CodeLabel3.Text = ""
        CodeLabel4.Text = ""
        CodeLabel5.Text = ""
        CodeLabel6.Text = ""
        CodeLabel7.Text = ""
        CodeLabel8.Text = ""
        CodeLabel9.Text = ""
        CodeLabel10.Text = ""
        CodeLabel11.Text = ""
        CodeLabel12.Text = ""
        CodeLabel13.Text = ""
        CodeLabel14.Text = ""
        CodeLabel15.Text = ""
        CodeLabel16.Text = ""
        CodeLabel17.Text = ""
        CodeLabel18.Text = ""

        ' The question labels are blanked along with the code labels. Clicking a blank row still
        ' runs its handler and passes empty strings on.
        FAQLabel1.Text = ""
        FAQLabel2.Text = ""
        FAQLabel3.Text = ""
        FAQLabel4.Text = ""
        FAQLabel5.Text = ""
        FAQLabel6.Text = ""
        FAQLabel7.Text = ""
        FAQLabel8.Text = ""
        FAQLabel9.Text = ""
        FAQLabel10.Text = ""
        FAQLabel11.Text = ""
        FAQLabel12.Text = ""
        FAQLabel13.Text = ""
        FAQLabel14.Text = ""
        FAQLabel15.Text = ""
        FAQLabel16.Text = ""
        FAQLabel17.Text = ""
        FAQLabel18.Text = ""
    End Sub

    ''' <summary>
    ''' Closes this FAQ form and releases it.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cboCategory_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboCategory.SelectedIndexChanged
        ' Clearing first keeps rows from a larger category from lingering. For example, after
        ' General Master has filled rows 1–9, choosing Product Master clears all rows and then
        ' refills only rows 1–3, so rows 4–9 show nothing.
        Clear()
        ' Entries in the list other than "General Master" and "Product Master", including the two
        ' blank items, leave every row empty after Clear.
        If cboCategory.Text = "General Master" Then
            GeneralMaster()
        ElseIf cboCategory.Text = "Product Master" Then
            ProductMaster()
        End If

    End Sub

    'Function for questions and answers for General Master
    Private Sub GeneralMaster()
        ' Codes follow the pattern GM plus a two-digit number and match the row position, so row 9
        ' holds GM09. Rows 10–18 stay blank from Clear.
        CodeLabel1.Text = "GM01"
        FAQLabel1.Text = "How to Create Company Name, HSN Code, State Code etc.?"
        CodeLabel2.Text = "GM02"
        FAQLabel2.Text = "How to Update Company Name, HSN Code, State Code etc.?"
        CodeLabel3.Text = "GM03"
        FAQLabel3.Text = "How to Delete Company Name, HSN Code, State Code etc.?"
        CodeLabel4.Text = "GM04"
        FAQLabel4.Text = "How to Search Company Name, HSN Code, State Code etc.?"
        CodeLabel5.Text = "GM05"
        FAQLabel5.Text = "How to Export data from General Master page in Excel?"
        CodeLabel6.Text = "GM06"
        FAQLabel6.Text = "What is Company Name?"
        CodeLabel7.Text = "GM07"
        FAQLabel7.Text = "What is Grid button.?"
        CodeLabel8.Text = "GM08"
        FAQLabel8.Text = "What is Out button.?"
        CodeLabel9.Text = "GM09"
        FAQLabel9.Text = "How to Close the page?"

    End Sub

    'Function for Product Master
    Private Sub ProductMaster()
        ' Fills only rows 1–3 with codes PM01–PM03. Any rows General Master filled earlier have
        ' already been emptied by Clear.
        CodeLabel1.Text = "PM01"
        FAQLabel1.Text = "How to create Product Name?"
        CodeLabel2.Text = "PM02"
        FAQLabel2.Text = "How to enter Opening Stock / Opening Quantity?"
        CodeLabel3.Text = "PM03"
        FAQLabel3.Text = "What is CB Pack?"

    End Sub

    ''' <summary>
    ''' Each question label has its own handler that reads the code label on the same row. Adding a
    ''' row means adding a matching pair of labels, entries in Clear, and a handler like this one.
    ''' </summary>
    Private Sub FAQLabel1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel1.Click
        ' FAQCode and FAQQuestion are set first, so the shared values already hold this row when
        ' the description form is shown.
        FAQCode = CodeLabel1.Text
        FAQQuestion = FAQLabel1.Text
        ' This uses the project's default instance of frmFAQDescription. MDIForm2 must be an MDI
        ' container, or setting MdiParent raises an exception.
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    ''' <summary>
    ''' Same as row 1, using the code label and question label from row 2.
    ''' </summary>
    Private Sub FAQLabel2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel2.Click
        FAQCode = CodeLabel2.Text
        FAQQuestion = FAQLabel2.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    ''' <summary>
    ''' Same steps for row 3, the last row that Product Master fills.
    ''' </summary>
    Private Sub FAQLabel3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel3.Click
        FAQCode = CodeLabel3.Text
        FAQQuestion = FAQLabel3.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    Private Sub FAQLabel4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel4.Click
        FAQCode = CodeLabel4.Text
        FAQQuestion = FAQLabel4.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    Private Sub FAQLabel5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel5.Click
        FAQCode = CodeLabel5.Text
        FAQQuestion = FAQLabel5.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    Private Sub FAQLabel6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel6.Click
        FAQCode = CodeLabel6.Text
        FAQQuestion = FAQLabel6.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    Private Sub FAQLabel7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel7.Click
        FAQCode = CodeLabel7.Text
        FAQQuestion = FAQLabel7.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    Private Sub FAQLabel8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel8.Click
        FAQCode = CodeLabel8.Text
        FAQQuestion = FAQLabel8.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    ''' <summary>
    ''' Same steps for row 9, the last row that General Master fills.
    ''' </summary>
    Private Sub FAQLabel9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel9.Click
        FAQCode = CodeLabel9.Text
        FAQQuestion = FAQLabel9.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    ''' <summary>
    ''' Rows 10 through 18 are blank under both categories, so clicking them passes empty strings.
    ''' </summary>
    Private Sub FAQLabel10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel10.Click
        FAQCode = CodeLabel10.Text
        FAQQuestion = FAQLabel10.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    Private Sub FAQLabel11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel11.Click
        FAQCode = CodeLabel11.Text
        FAQQuestion = FAQLabel11.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    Private Sub FAQLabel12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel12.Click
        FAQCode = CodeLabel12.Text
        FAQQuestion = FAQLabel12.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    Private Sub FAQLabel13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel13.Click
        FAQCode = CodeLabel13.Text
        FAQQuestion = FAQLabel13.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    Private Sub FAQLabel14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel14.Click
        FAQCode = CodeLabel14.Text
        FAQQuestion = FAQLabel14.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    Private Sub FAQLabel15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel15.Click
        FAQCode = CodeLabel15.Text
        FAQQuestion = FAQLabel15.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    Private Sub FAQLabel16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel16.Click
        FAQCode = CodeLabel16.Text
        FAQQuestion = FAQLabel16.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    Private Sub FAQLabel17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel17.Click
        FAQCode = CodeLabel17.Text
        FAQQuestion = FAQLabel17.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

    ''' <summary>
    ''' Same steps for row 18, the last row that Clear empties.
    ''' </summary>
    Private Sub FAQLabel18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FAQLabel18.Click
        FAQCode = CodeLabel18.Text
        FAQQuestion = FAQLabel18.Text
        frmFAQDescription.MdiParent = MDIForm2
        frmFAQDescription.Show()
    End Sub

End Class
