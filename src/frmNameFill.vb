' Creates or refreshes each student's marks rows for a chosen class and an optional section. The
' Go handler reads the class's subjects into fifteen slot pairs, S1–S15 for the subject and
' SP1–SP15 for the prefix, placed by their SL number. It then calls fill, which walks the class's
' students who are not marked 'Left School'. For each one, fill inserts or updates a tblMarks1 row
' that carries those slots, and inserts a tblMarks2 row if none exists. The slots are form fields
' that both methods share, so they must be set before fill runs. Delete removes both tables' rows
' for one class and section.
Imports System.Data.OleDb

Public Class frmNameFill

    Dim rowcounter, i, x, NoofSubject, SSL As Integer
    Dim J As Decimal
    Dim var As String
    Dim TotalFullMarks, TotalGradePoint As String
    Dim mytable5, mytable4, mytable6 As DataTable
    Dim dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim flagFastTrack As Boolean = True
    ''' <summary>
    ''' Set to True only by fill's Catch block and reset at the start of fill. The Go handler reads
    ''' it to decide whether to show "Success".
    ''' </summary>
    Private fillFailed As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim AdmNo, GroupId, Result, PromotedTo As String
    Dim Var1 As String
    Private nonNumberEntered As Boolean = False
    Dim EntrySubject, Terminal, Class1, Total, Per, Working, Present, TotDivFA, TotDivSA, GradePer As String
    Dim TotFA1, TotFA2, TotFA3, TotFA4, TotSA1, TotSA2, TotFA, TotSA, TotT1, TotT2, TotOvarAll, MF, MS, MO, GP, GFA, GSA, GT, GO, GGP, GP1, GP2, TotalMarksWeightage As String
    Dim PerFA1, PerFA2, PerFA3, PerFA4, PerSA1, PerSA2, PerFA, PerSA, PerT1, PerT2, PerOvarAll As String
    Dim PosFA1, PosFA2, PosFA3, PosFA4, PosSA1, PosSA2, PosFA, PosSA, PosT1, PosT2, PosOvarAll As String
    Dim PRFA1, PRFA2, PRFA3, PRFA4, PRSA1, PRSA2, PRFA, PRSA, PRT1, PRT2, PROvarAll As String
    Dim ER, EW, ED, ER1, EC, HR, HW, HD, HR1, HC, MW, SCO, SCW, DRW, MUS, Grade, GradePoint As String
    Dim AER, AEW, AED, AER1, AEC, AHR, AHW, AHD, AHR1, AHC, AMO, AMW, ASCO, ASCW, ADRW, AMUS As String
    Dim E1, E2, H1, H2, M, SC, SSC, MSC, GK, SAN, COMP, MP, SCP, SSCP As String
    Dim AE1, AE2, AH1, AH2, AM, ASC, ASSC, AMSC, AGK, ASAN, ACOMP, AMP, ASCP, ASSCP As String
    Dim Pos, yy As Integer
    Dim A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11, A12, A13, A14, A15, A16, A17, A18, A19, A20, A21, A22, A23, A24, A25, A26, A27, A28, A29, A30, A31, A32, Average, xxxx, classs, PRemarks1, PRemarks2, PRemarks3, PR As String
    Dim Sec, Cls, Sl As String
    Dim M1, M2, M3, M4, M5, M6, M7, M8, M9, M10, M11, M12, M13, M14, M15, M16, M17, M18, M19, M20, M21, M22, M23, M24, M25, M26, M27, M28, M29, M30, M31, M32 As String
    Dim S1, S2, S3, S4, S5, S6, S7, S8, S9, S10, S11, S12, S13, S14, S15 As String
    Dim SP1, SP2, SP3, SP4, SP5, SP6, SP7, SP8, SP9, SP10, SP11, SP12, SP13, SP14, SP15 As String
    ''' <summary>
    ''' Doubles every single quote so a value can sit inside a '...' SQL literal, for example
    ''' O'Brien becomes O''Brien. It does nothing for values placed in SQL without quotes.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function
    Private Sub frmNameFill_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        ' The class list comes from tblClass in Id order, not alphabetically.
        FillCombo(cboClass, conSoft, "select Class from tblClass " & " order by Id", "Class", "")
        cboClass.Focus()
    End Sub
    Private Sub cboSection_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSection.GotFocus
        ' The section list is rebuilt each time the box gets focus, so it always follows the class
        ' currently selected.
        FillCombo(cboSection, conSoft, "select Section1 from tblSection where Class='" & SqlText(cboClass.Text) & "' " & " order by Section1", "Section1", "")
        cboSection.DroppedDown = True
    End Sub
    ''' <summary>
    ''' Needs the S/SP slots to be filled first. It reports errors itself through fillFailed and a
    ''' message box and never throws to the caller.
    ''' </summary>
    Private Sub fill()
        Dim Roll As String
        fillFailed = False
        Try
            mytable5 = Nothing
            ' An empty section adds no section filter, so every section of the class is processed.
            If cboSection.Text = "" Then
                Where = ""
            Else
                Where = " and Section1='" & SqlText(cboSection.Text) & "' "
            End If
            strQuery = "Select AdmNo,Name,Class,Section1,RollNo from tblAdmission where Class='" & SqlText(cboClass.Text) & "' " & Where & " and Status<>'Left School' order by Class,Section1,RollNo "
            mytable5 = getSQLResult(strQuery, False)
            For x = 0 To mytable5.Rows.Count - 1
                ' Each text value is escaped once here and then used as-is in every statement
                ' below. Escaping again would double the quotes twice.
                AdmNo = SqlText(mytable5.Rows(x).Item(0).ToString)
                Name = SqlText(mytable5.Rows(x).Item(1).ToString)
                Class1 = SqlText(mytable5.Rows(x).Item(2).ToString)
                Sec = SqlText(mytable5.Rows(x).Item(3).ToString)
                Roll = mytable5.Rows(x).Item(4).ToString
                ' Roll goes into the SQL without quotes, so a blank roll number becomes 0 to keep
                ' the statement valid, for example Roll1=0.
                If Roll.Trim = "" Then Roll = "0"
                '--------------------------------------
                '------------------Marks1
                '-------------------------------------------
                If isidexist("select count(AdmNo) from tblMarks1 where " & _
                    " AdmNo = '" & AdmNo & "' ") = False Then
                    ' No tblMarks1 row exists yet for this AdmNo, so one is created with the
                    ' student details and all thirty subject and prefix slots.
                    strQuery = "insert into tblMarks1(AdmNo,Name1,Class1,Sec1,Roll1,S1,S2,S3,S4,S5,S6,S7,S8,S9,S10,S11,S12,S13,S14,S15,SP1,SP2,SP3,SP4,SP5,SP6,SP7,SP8,SP9,SP10,SP11,SP12,SP13,SP14,SP15) values('" & _
                    AdmNo & "','" & Name & "','" & Class1 & "','" & _
                    Sec & "'," & Roll & ",'" & S1 & "','" & S2 & "','" & S3 & "','" & S4 & "','" & S5 & "','" & S6 & "','" & S7 & "','" & S8 & "','" & S9 & "','" & S10 & "','" & S11 & "','" & S12 & "','" & S13 & "','" & S14 & "','" & S15 & "','" & SP1 & "','" & SP2 & "','" & SP3 & "','" & SP4 & "','" & SP5 & "','" & SP6 & "','" & SP7 & "','" & SP8 & "','" & SP9 & "','" & SP10 & "','" & SP11 & "','" & SP12 & "','" & SP13 & "','" & SP14 & "','" & SP15 & "')"
                    getSQLResult(strQuery, False)
                Else
                    ' An existing row has all thirty slots overwritten. Running Go again after the
                    ' class's subjects change refreshes them, and a slot with no subject is
                    ' written as an empty string.
                    strQuery = "Update tblMarks1 set Name1='" & Name & "',Class1='" & Class1 & _
                    "',Sec1='" & Sec & "',Roll1=" & Roll & _
                    ",S1='" & S1 & "',S2='" & S2 & "',S3='" & S3 & "',S4='" & S4 & "',S5='" & S5 & "',S6='" & S6 & "',S7='" & S7 & "',S8='" & S8 & "',S9='" & S9 & "',S10='" & S10 & "',S11='" & S11 & "',S12='" & S12 & "',S13='" & S13 & "',S14='" & S14 & "',S15='" & S15 & "',SP1='" & SP1 & "',SP2='" & SP2 & "',SP3='" & SP3 & "',SP4='" & SP4 & "',SP5='" & SP5 & "',SP6='" & SP6 & "',SP7='" & SP7 & "',SP8='" & SP8 & "',SP9='" & SP9 & "',SP10='" & SP10 & "',SP11='" & SP11 & "',SP12='" & SP12 & "',SP13='" & SP13 & "',SP14='" & SP14 & "',SP15='" & SP15 & "' " & _
                                            "WHERE AdmNo='" & AdmNo & "'"
                    getSQLResult(strQuery, False)

                End If
                '--------------------------------------
                '------------------Marks2
                '-------------------------------------------
                If isidexist("select count(AdmNo) from tblMarks2 where " & _
                    " AdmNo = '" & AdmNo & "' ") = False Then
                    ' tblMarks2 is only ever inserted into. An existing row keeps its old name,
                    ' class, section and roll.
                    strQuery = "insert into tblMarks2(AdmNo,Name2,Class2,Sec2,Roll2) values('" & AdmNo & "','" & Name & "','" & Class1 & "','" & _
                        Sec & "'," & Roll & ")"
                    getSQLResult(strQuery, False)
                End If
            Next
        Catch ex As Exception
            ' The loop stops at the failing student. Rows already written for earlier students
            ' stay in place.
            fillFailed = True
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub cmdSure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        lblMsg.Text = "Please wait..."
        If cboClass.Text = "" Then
            MsgBox("Please select Class.")
            cboClass.Focus()
        Else
            ' Every slot is cleared first so that subjects from a class handled earlier do not
            ' carry over into this class's rows.
            S1 = ""
            S2 = ""
            S3 = ""
            S4 = ""
            S5 = ""
            S6 = ""
            S7 = ""
            S8 = ""
            S9 = ""
            S10 = ""
            S11 = ""
            S12 = ""
            S13 = ""
            S14 = ""
            S15 = ""
            SP1 = ""
            SP2 = ""
            SP3 = ""
            SP4 = ""
            SP5 = ""
            SP6 = ""
            SP7 = ""
            SP8 = ""
            SP9 = ""
            SP10 = ""
            SP11 = ""
            SP12 = ""
            SP13 = ""
            SP14 = ""
            SP15 = ""
            ' Subjects are read in SL order. SL decides which numbered slot each subject fills.
            mytable = getSQLResult("select Subject,Prefix,SL from tblClassSubject " & _
                                       " where Class='" & SqlText(cboClass.Text) & "' order By SL", False)
            For i = 0 To mytable.Rows.Count - 1
                Var1 = SqlText(mytable.Rows(i).Item(0).ToString)
                Var2 = SqlText(mytable.Rows(i).Item(1).ToString)
                Var3 = mytable.Rows(i).Item(2).ToString
                ' Only the exact texts "1" to "15" pick a slot. For example, SL 3 fills S3 and
                ' SP3, while values such as "03" or "16" are ignored. If two subjects share an SL,
                ' the later row overwrites the earlier one.
                If Var3 = "1" Then
                    S1 = Var1
                    SP1 = Var2
                ElseIf Var3 = "2" Then

                    S2 = Var1
                    SP2 = Var2
                ElseIf Var3 = "3" Then
                    S3 = Var1
                    SP3 = Var2
                ElseIf Var3 = "4" Then
                    S4 = Var1
                    SP4 = Var2
                ElseIf Var3 = "5" Then
                    S5 = Var1
                    SP5 = Var2
                ElseIf Var3 = "6" Then
                    S6 = Var1
                    SP6 = Var2
                ElseIf Var3 = "7" Then
                    S7 = Var1
                    SP7 = Var2
                ElseIf Var3 = "8" Then
                    S8 = Var1
                    SP8 = Var2
                ElseIf Var3 = "9" Then
                    S9 = Var1
                    SP9 = Var2
                ElseIf Var3 = "10" Then
                    S10 = Var1
                    SP10 = Var2
                ElseIf Var3 = "11" Then
                    S11 = Var1
                    SP11 = Var2
                ElseIf Var3 = "12" Then
                    S12 = Var1
                    SP12 = Var2
                ElseIf Var3 = "13" Then
                    S13 = Var1
                    SP13 = Var2
                ElseIf Var3 = "14" Then
                    S14 = Var1
                    SP14 = Var2
                ElseIf Var3 = "15" Then
                    S15 = Var1
                    SP15 = Var2
                End If
            Next
            ' Must come after the slot loop, because fill reads the S/SP fields that the loop has
            ' just set.
            fill()
            lblMsg.Text = ""
            ' fill() handles its own errors, so this message appears only when fill() did not
            ' stop early with an error box.
            If Not fillFailed Then MsgBox("Success")
        End If
    End Sub


    Private Sub cmdExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cboClass_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClass.GotFocus
        cboClass.DroppedDown = True
    End Sub
    Private Sub cmdDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDelete.Click
        ' The confirmation appears only when DeleteAlert is the text "True". In any other case the
        ' delete goes ahead without asking.
        If DeleteAlert = "True" Then
            Dim result As DialogResult = MessageBox.Show("Do you want to delete ?", "PATH", _
                          MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            If result = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If
        ' Unlike Go, Delete needs both a class and a section and focuses whichever one is missing.
        If cboClass.Text = "" Then
            cboClass.Focus()
        ElseIf cboSection.Text = "" Then
            cboSection.Focus()
        Else
            ' Matches on the class and section values copied into each row by fill, not on the
            ' current tblAdmission data.
            getSQLResult("Delete from tblMarks1 where Class1='" + SqlText(cboClass.Text) + "' and Sec1='" + SqlText(cboSection.Text) + "'", False)
            getSQLResult("Delete from tblMarks2 where Class2='" + SqlText(cboClass.Text) + "' and Sec2='" + SqlText(cboSection.Text) + "'", False)

            ' The message is shown without checking how many rows were deleted.
            MsgBox("Success")
        End If
    End Sub
End Class
