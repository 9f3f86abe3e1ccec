Partial Public Class frmMarksExportImport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ExamCode and SubCode are joined into marks-table column names by MarksSave. An empty value
    ''' makes the save stop with a prompt. SubPrefix is stored in the subject's SP column.
    ''' </summary>
    Private Terminal, ExamCode, SubCode, SubPrefix As String
    ''' <summary>
    ''' PTW, NBW, SEAW and TermW are the maximum-mark caps that MarksSave compares entered marks
    ''' against. Which cap applies depends on the examination sheet name.
    ''' </summary>
    Private PTW, NBW, SEA, SEAW, TermW As String
    Private AdmNo, Subject, Exam, Marks As String

    Friend WithEvents txtAdmNo As System.Windows.Forms.TextBox
    Friend WithEvents txtMarks As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents cboSubject As System.Windows.Forms.ComboBox
    Friend WithEvents cboExamType As System.Windows.Forms.ComboBox
    Friend WithEvents cboClass As System.Windows.Forms.ComboBox
    Friend WithEvents txtRollNo As System.Windows.Forms.TextBox
    Friend WithEvents cboSection As System.Windows.Forms.ComboBox
    Friend WithEvents txtExcelSheetName As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Doubles each single quote so user text can sit inside a '...' literal in the SQL strings
    ''' built below. For example, O'Neil becomes O''Neil.
    ''' </summary>
    Private Shared Function SqlQuote(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    Private Sub MarksSave()

        ' The admission record fills name, class, section and roll number, overwriting whatever
        ' the user typed. An unknown admission number ends the save silently, with no message.
        myTable = getSQLResult("Select * from tblAdmission where AdmNo='" & SqlQuote(txtAdmNo.Text) & "'", False)
        If myTable.Rows.Count > 0 Then
            txtName.Text = myTable.Rows(0).Item("Name").ToString
            cboClass.Text = myTable.Rows(0).Item("Class").ToString
            cboSection.Text = myTable.Rows(0).Item("Section1").ToString
            txtRollNo.Text = myTable.Rows(0).Item("RollNo").ToString
        Else
            Exit Sub
        End If
        If txtRollNo.Text = "" Then
            MsgBox("Please enter Roll No.")
            txtRollNo.Focus()
            Exit Sub
        End If

        ' Upper-casing lets "ab" or "a" match the absent markers tested below.
        txtMarks.Text = UCase(txtMarks.Text)

        loadExamCode("Select * from tblExamination where Exam ='" & SqlQuote(txtExcelSheetName.Text) & "'")
        ' The message here does not stop the save. The empty-SubCode check further down ends it.
        LoadSubCode("Select * from tblClassSubject where Subject ='" & SqlQuote(cboSubject.Text) & "' and Class='" & SqlQuote(cboClass.Text) & "' ")
        If SubCode = "" Then MsgBox(cboSubject.Text & " is not available in the class " & cboClass.Text & ".")


        ' Absent marks ("AB" or "A") skip both the maximum-mark check and the examination-name
        ' check.
        If txtMarks.Text <> "AB" And txtMarks.Text <> "A" Then


            ' The sheet name picks the cap. For example, Periodic Test - 1 with PTW of 20 rejects
            ' 25, because Val("25") is greater than Val("20").
            If txtExcelSheetName.Text = "Periodic Test - 1" Or txtExcelSheetName.Text = "Periodic Test - 2" Then
                If Val(txtMarks.Text) > Val(PTW) Then
                    MsgBox("Max marks of this subject is " & PTW)
                    txtMarks.Focus()
                    Exit Sub
                End If
            ElseIf txtExcelSheetName.Text = "Note Book - 1" Or txtExcelSheetName.Text = "Note Book - 2" Then
                If Val(txtMarks.Text) > Val(NBW) Then
                    MsgBox("Max marks of this subject is " & NBW)
                    txtMarks.Focus()
                    Exit Sub
                End If
            ElseIf txtExcelSheetName.Text = "SEA - 1" Or txtExcelSheetName.Text = "SEA - 2" Then
                If Val(txtMarks.Text) > Val(SEAW) Then
                    MsgBox("Max marks of this subject is " & SEAW)
                    txtMarks.Focus()
                    Exit Sub
                End If
            ElseIf txtExcelSheetName.Text = "Half Yearly" Or txtExcelSheetName.Text = "Yearly" Then
                If Val(txtMarks.Text) > Val(TermW) Then
                    MsgBox("Max marks of this subject is " & TermW)
                    txtMarks.Focus()
                    Exit Sub
                End If
            ElseIf txtExcelSheetName.Text = "1st Terminal Examination" Or txtExcelSheetName.Text = "2nd Terminal Examination" Or txtExcelSheetName.Text = "Final Examination" Then
                If Val(txtMarks.Text) > Val(PTW) Then
                    MsgBox("Max marks of this subject is " & PTW)
                    txtMarks.Focus()
                    Exit Sub
                End If
            Else
                MsgBox("Invalid Examination")
                Exit Sub
            End If
        End If

        ' Only numeric marks longer than five characters are reformatted, rounded to two decimals.
        ' For example, "12.3456" becomes "12.35", while "12.5" is left unchanged.
        If txtMarks.TextLength > 5 AndAlso IsNumeric(txtMarks.Text) Then txtMarks.Text = Format(CDec(txtMarks.Text), "0.00")
        ' Where is cleared so the update statement below appends nothing between its SET list and
        ' its WHERE clause.
        Where = ""
        ' The checks run in order, and the first failure focuses its control and ends the save.
        If txtMarks.Text = "" Then
            MsgBox("Please enter Marks.")
            txtMarks.Focus()
            Exit Sub
        ElseIf ExamCode = "" Then
            MsgBox("Please select Examination Type.")
            cboExamType.Focus()
            Exit Sub
        ElseIf SubCode = "" Then
            MsgBox("Please Select Subject.")
            cboSubject.Focus()
            Exit Sub
        ElseIf txtAdmNo.Text = "" Then
            MsgBox("Please enter Admission No.")
            txtAdmNo.Focus()
            Exit Sub
        End If


        Dim ExamCode1, SubCode1, SubCode2 As String

        ' Column names are built from the codes. For example, ExamCode "1" and SubCode "3" give
        ' columns Ex13, S3 and SP3, so the codes must name existing columns.
        ExamCode1 = "Ex" & ExamCode & SubCode
        SubCode2 = "S" & SubCode
        SubCode1 = "SP" & SubCode

        ' tblMarks1 keeps one row per admission number. The first save inserts the identity fields
        ' with this mark, and later saves update only the three subject columns.
        If isidexist("select count(AdmNo) from tblMarks1 where  AdmNo = '" & SqlQuote(txtAdmNo.Text) & "' ") = False Then
            strQuery = "insert into tblMarks1(AdmNo,Name1,Class1,Sec1,Roll1," & ExamCode1 & "," & SubCode2 & "," & SubCode1 & ") " _
            & "values('" & SqlQuote(txtAdmNo.Text) & "','" & SqlQuote(txtName.Text) & "','" & SqlQuote(cboClass.Text) & "','" & SqlQuote(cboSection.Text) & "'," & Val(txtRollNo.Text) & ",'" & SqlQuote(txtMarks.Text) & "','" & SqlQuote(cboSubject.Text) & "','" & SqlQuote(SubPrefix) & "')"
            getSQLResult(strQuery, False)
        Else
            strQuery = "update tblMarks1 set " & ExamCode1 & "='" & SqlQuote(txtMarks.Text) & "'," & SubCode2 & "='" & SqlQuote(cboSubject.Text) & "'," & SubCode1 & "='" & SqlQuote(SubPrefix) & "'" & Where & "  where AdmNo='" & SqlQuote(txtAdmNo.Text) & "'  "
            getSQLResult(strQuery, False)
        End If

        ' tblMarks2 only gets a row with identity fields when none exists. Nothing here updates it
        ' afterwards, so name or class changes are not copied to it.
        If isidexist("select count(AdmNo) from tblMarks2 where  AdmNo = '" & SqlQuote(txtAdmNo.Text) & "' ") = False Then
            strQuery = "insert into tblMarks2(AdmNo,Name2,Class2,Sec2,Roll2) " _
            & "values('" & SqlQuote(txtAdmNo.Text) & "','" & SqlQuote(txtName.Text) & "','" & SqlQuote(cboClass.Text) & "','" & SqlQuote(cboSection.Text) & "'," & Val(txtRollNo.Text) & ")"
            getSQLResult(strQuery, False)
        End If

    End Sub

End Class
