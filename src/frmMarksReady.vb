' Recomputes exam results for one class: per-student totals and percentages, section-wise ranks
' with promotion text, signature images, pass/fail results and, for State Board schools, full and
' pass marks per subject. cmdGo_Click runs fillMarks, fillPosition, FullMarks and Demotion in that
' order, and each step reads what the previous one wrote to tblMarks1 or tblMarks2. The helpers
' share form-level fields instead of parameters, so fields such as AdmNo, Class1, Sec, Sl and
' PromotedTo must be set before a helper runs. Subjects are addressed by slot number SL, which
' picks numbered columns such as Ex1n or 1Tn; cmdRepair_Click closes gaps in those slots and then
' reruns the calculation.
Imports Microsoft.Office
Public Class frmMarksReady
    Dim rowcounter As Integer
    Dim i, x, k, NoofSubject, SSL As Integer
    Dim J As Decimal
    Dim var, TotalFullMarks, TotalGradePoint As String
    Dim mytable5, mytable4, mytable6 As DataTable
    Dim dbSqlCommand As OleDb.OleDbCommand
    Dim flagInsert As Boolean = False
    Dim flagFastTrack As Boolean = True
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim AdmNo, Name1, GroupId, Result, PromotedTo, Var1 As String
    Private nonNumberEntered As Boolean = False
    Dim EntrySubject, Terminal, Class1, Total, Per, Working, Present, TotDivFA, TotDivSA, GradePer As String
    Dim TotFA1, TotFA2, TotFA3, TotFA4, TotSA1, TotSA2, TotFA, TotSA, TotT1, TotT2, TotOvarAll, MF, MS, MO, GP, GFA, GSA, GT, GO, GGP, GP1, GP2, TotalMarksWeightage, TotalFailSubject As String
    Dim PerFA1, PerFA2, PerFA3, PerFA4, PerSA1, PerSA2, PerFA, PerSA, PerT1, PerT2, PerOvarAll As String
    Dim PosFA1, PosFA2, PosFA3, PosFA4, PosSA1, PosSA2, PosFA, PosSA, PosT1, PosT2, PosOvarAll As String
    Dim PRFA1, PRFA2, PRFA3, PRFA4, PRSA1, PRSA2, PRFA, PRSA, PRT1, PRT2, PROvarAll As String
    Dim ER, EW, ED, ER1, EC, HR, HW, HD, HR1, HC, MW, SCO, SCW, DRW, MUS, Grade, GradePoint As String
    Dim AER, AEW, AED, AER1, AEC, AHR, AHW, AHD, AHR1, AHC, AMO, AMW, ASCO, ASCW, ADRW, AMUS As String
    Dim E1, E2, H1, H2, M, SC, SSC, MSC, GK, SAN, COMP, MP, SCP, SSCP As String
    Dim AE1, AE2, AH1, AH2, AM, ASC, ASSC, AMSC, AGK, ASAN, ACOMP, AMP, ASCP, ASSCP As String
    ''' <summary>
    ''' Pos is the running rank inside one section; fillPosition resets it to 1 per section and
    ''' UpdatePosition advances it after each student.
    ''' </summary>
    Dim Pos, yy As Integer
    Dim A1, A2, A3, A4, A5, A6, A7, A8, A9, A10, A11, A12, A13, A14, A15, A16, A17, A18, A19, A20, A21 As String
    Dim A22, A23, A24, A25, A26, A27, A28, A29, A30, A31, A32, Average, xxxx, classs, PRemarks1, PRemarks2, PRemarks3 As String
    ''' <summary>
    ''' Sl first holds the highest subject slot, set in cmdGo_Click and read by the mark totals, and
    ''' is later overwritten by fillPosition with a section Id for the signature file name.
    ''' </summary>
    Dim PR, Sec, Cls, Sl As String
    Dim M1, M2, M3, M4, M5, M6, M7, M8, M9, M10, M11, M12, M13, M14, M15, M16, M17, M18, M19, M20, M21 As String
    Dim M22, M23, M24, M25, M26, M27, M28, M29, M30, M31, M32 As String

    ''' <summary>
    ''' Doubles each single quote so the value can sit inside a quoted SQL literal, e.g. O'Neil
    ''' becomes O''Neil; every user or table value built into a query here goes through it.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        Return Replace(value, "'", "''")
    End Function

    ''' <summary>
    ''' State Board schools list exams flagged Show='S', others those flagged 'Y'; the term and
    ''' class lists are filled once on load.
    ''' </summary>
    Private Sub frmMarksReady_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        If CompanyNature = "State Board" Then
            FillCombo(cboTerm, conSoft, "select Exam from tblExamination where Show='S' order by Id", "Exam", "")
        Else
            FillCombo(cboTerm, conSoft, "select Exam from tblExamination where Show='Y' order by Id", "Exam", "")
        End If
        FillCombo(cboClass, conSoft, "select Class from tblClass  order by Id", "Class", "")
        cboClass.Focus()
    End Sub

    ''' <summary>
    ''' Sections are reloaded on every focus so the list follows whatever class is currently
    ''' selected.
    ''' </summary>
    Private Sub cboSection_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboSection.GotFocus
        FillCombo(cboSection, conSoft, "select Section1 from tblSection where Class='" & SqlText(cboClass.Text) & "'  order by Section1", "Section1", "")
        cboSection.DroppedDown = True
        lblMsg.Text = ""
    End Sub

    ''' <summary>
    ''' Ranks every section of the chosen class separately and decides the promotion text for each
    ''' student. For each section it stamps the signature image, picks the percentage column that
    ''' matches the term, and walks students from highest percentage down. Ties fall back to Roll1
    ''' order, so equal scores still get distinct consecutive ranks.
    ''' </summary>
    Private Sub fillPosition()
        Try
            Dim var As String
            mytable4 = Nothing

            ' Sl is reused here for the section Id because InsertSign builds the image path from
            ' it; fillMarks has already consumed the subject-slot value by the time this runs.
            strQuery = "Select Id,Section1,Class from tblSection  where Class='" & SqlText(cboClass.Text) & "'  order by Id"
            mytable = getSQLResult(strQuery, False)
            For i As Integer = 0 To mytable.Rows.Count - 1           'Section Loop
                Sl = mytable.Rows(i).Item(0).ToString
                Sec = mytable.Rows(i).Item(1).ToString
                Class1 = mytable.Rows(i).Item(2).ToString
                InsertSign()


                ' The rank column depends on the term: e.g. State Board "2nd Terminal Examination"
                ' ranks by PerT2, and non-State-Board "Term - II" uses PerT2 only when
                ' ResultPromotion is "Term Wise", otherwise the combined Per.
                If CompanyNature = "State Board" Then
                    If cboTerm.Text = "1st Terminal Examination" Then
                        Where = "PerT1"
                    ElseIf cboTerm.Text = "2nd Terminal Examination" Then
                        Where = "PerT2"
                    Else
                        Where = "Per"
                    End If
                Else
                    If cboTerm.Text = "Term - I" Then
                        Where = "PerT1"
                    ElseIf cboTerm.Text = "Term - II" Then
                        If ResultPromotion = "Term Wise" Then
                            Where = "PerT2"
                        Else
                            Where = "Per"
                        End If
                    Else
                        Where = "Per"
                    End If
                End If
                strQuery = "Select AdmNo, Name1," & Where & " from tblMarks1 where Class1='" & SqlText(Class1) & "' and Sec1='" & SqlText(Sec) & "' order by " & Where & " desc,Roll1 "
                ' Rank restarts at 1 for each section.
                Pos = 1
                mytable4 = getSQLResult(strQuery, False)
                For x = 0 To mytable4.Rows.Count - 1
                    AdmNo = mytable4.Rows(x).Item(0).ToString
                    Name1 = mytable4.Rows(x).Item(1).ToString

                    ' Promotion is only decided on the last terms; a percentage of at least
                    ' PassingMarks gives the next-class text, otherwise the refusal text appears
                    ' only when DemotedStudent is "True" and is blank when it is not.
                    If cboTerm.Text = "Term - II" Or cboTerm.Text = "Final Examination" Then
                        var = Val(mytable4.Rows(x).Item(2).ToString)
                        If Val(var) >= Val(PassingMarks) Then
                            Promoted()
                        ElseIf DemotedStudent = "True" Then
                            PromotedTo = "This is to certify that Miss / Master " & Name1 & " has been refused to promotion and continue to class Std " & Class1
                        Else
                            PromotedTo = ""
                        End If
                    Else
                        If DemotedStudent = "True" Then
                            PromotedTo = "This is to certify that Miss / Master " & Name1 & " has been refused to promotion and continue to class Std " & Class1
                        Else
                            PromotedTo = ""
                        End If
                    End If


                    ' Writes Rank and PromotedTo for the current AdmNo, then advances Pos for the
                    ' next student.
                    UpdatePosition()
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Turns Pos into an ordinal rank and stores it with PromotedTo for the current AdmNo. Only
    ''' 1-3, 21-23, 31-33, 41-43, 51-53 and 61-63 get st/nd/rd; every other value gets "th", so 12
    ''' gives "12th" and 22 gives "22nd".
    ''' </summary>
    Private Sub UpdatePosition()
        ' An error in the update is skipped, so ranking carries on and Pos still increments.
        On Error Resume Next
        Dim var As String
        If Pos = 1 Then
            var = "st"
        ElseIf Pos = 2 Then
            var = "nd"
        ElseIf Pos = 3 Then
            var = "rd"

        ElseIf Pos = 21 Then
            var = "st"
        ElseIf Pos = 22 Then
            var = "nd"
        ElseIf Pos = 23 Then
            var = "rd"

        ElseIf Pos = 31 Then
            var = "st"
        ElseIf Pos = 32 Then
            var = "nd"
        ElseIf Pos = 33 Then
            var = "rd"

        ElseIf Pos = 41 Then
            var = "st"
        ElseIf Pos = 42 Then
            var = "nd"
        ElseIf Pos = 43 Then
            var = "rd"

        ElseIf Pos = 51 Then
            var = "st"
        ElseIf Pos = 52 Then
            var = "nd"
        ElseIf Pos = 53 Then
            var = "rd"

        ElseIf Pos = 61 Then
            var = "st"
        ElseIf Pos = 62 Then
            var = "nd"
        ElseIf Pos = 63 Then
            var = "rd"
        Else
            var = "th"
        End If
        xxxx = Pos & var
        strQuery = "Update tblMarks1 set Rank='" & xxxx & "',PromotedTo='" & SqlText(PromotedTo) & "' where AdmNo='" & SqlText(AdmNo) & "'"
        getSQLResult(strQuery, False)
        Pos = Val(Pos) + 1
    End Sub
    Private Sub ProgressRemarks()
        If Val(Per) >= 91 Then
            PR = "Outstanding"
        ElseIf Val(Per) >= 81 Then
            PR = "Excellent"
        ElseIf Val(Per) >= 71 Then
            PR = "Very Good"
        ElseIf Val(Per) >= 61 Then
            PR = "Good"
        ElseIf Val(Per) >= 51 Then
            PR = "Fair"
        ElseIf Val(Per) >= 41 Then
            PR = "Average"
        ElseIf Val(Per) >= 31 Then
            PR = "Unsatisfactory"
        End If
    End Sub
    ''' <summary>
    ''' Recomputes the stored totals for every student of the class, narrowed to one section if one
    ''' is chosen, skipping students whose status is 'Left School'. The class weightage total is the
    ''' denominator for the overall percentages; the State Board branch sums PT, the other branch
    ''' sums four weightage columns.
    ''' </summary>
    Private Sub fillMarks()
        Try
            mytable5 = Nothing
            If cboSection.Text = "" Then
                Where = ""
            Else
                Where = " and Section1='" & SqlText(cboSection.Text) & "' "
            End If
            strQuery = "Select AdmNo,Class from tblAdmission where Class='" & SqlText(cboClass.Text) & "' " & Where & " and Status<>'Left School' order by Class,Section1,RollNo "
            mytable5 = getSQLResult(strQuery, False)
            For x = 0 To mytable5.Rows.Count - 1
                AdmNo = mytable5.Rows(x).Item(0).ToString
                Class1 = mytable5.Rows(x).Item(1).ToString
                If CompanyNature = "State Board" Then
                    mytable = getSQLResult("select Sum(PT)from tblClassSubject  where Class='" & SqlText(Class1) & "' and Calculate='Y'", False)
                    ' TotalMarksWeightage counts only subjects flagged Calculate='Y', matching
                    ' which subjects MarksTotal adds into its totals.
                    TotalMarksWeightage = Val(mytable.Rows(0).Item(0).ToString)
                Else
                    mytable = getSQLResult("select Sum(PTW),Sum(NBW),Sum(SEAW),Sum(TermW) from tblClassSubject  where Class='" & SqlText(Class1) & "' and Calculate='Y'", False)
                    TotalMarksWeightage = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString) + Val(mytable.Rows(0).Item(3).ToString)
                End If
                ' Totals are computed only when isidexist confirms, through a count query, that
                ' tblMarks1 has a row for this admission number.
                If isidexist("select count(AdmNo) from tblMarks1 where  AdmNo = '" & SqlText(AdmNo) & "' ") Then
                    If CompanyNature = "State Board" Then
                        MarksTotalStateBoard()
                    Else
                        MarksTotal()
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Maps the current class to the next one, from NURSERY up to XI, and wraps it in the
    ''' certificate sentence with Name1. A class not in the list, including XII, gets the refusal
    ''' sentence instead, so the result is never blank.
    ''' </summary>
    Private Sub Promoted()
        If Class1 = "NURSERY" Then
            PromotedTo = "Promoted to Std LKG."
        ElseIf Class1 = "LKG" Then
            PromotedTo = "Promoted to Std UKG."
        ElseIf Class1 = "UKG" Then
            PromotedTo = "Promoted to Std I."
        ElseIf Class1 = "I" Then
            PromotedTo = "Promoted to Std II."
        ElseIf Class1 = "II" Then
            PromotedTo = "Promoted to Std III."
        ElseIf Class1 = "III" Then
            PromotedTo = "Promoted to Std IV."
        ElseIf Class1 = "IV" Then
            PromotedTo = "Promoted to Std V."
        ElseIf Class1 = "V" Then
            PromotedTo = "Promoted to Std VI."
        ElseIf Class1 = "VI" Then
            PromotedTo = "Promoted to Std VII."
        ElseIf Class1 = "VII" Then
            PromotedTo = "Promoted to Std VIII."
        ElseIf Class1 = "VIII" Then
            PromotedTo = "Promoted to Std IX."
        ElseIf Class1 = "IX" Then
            PromotedTo = "Promoted to Std X."
        ElseIf Class1 = "X" Then
            PromotedTo = "Promoted to Std XI."
        ElseIf Class1 = "XI" Then
            PromotedTo = "Promoted to Std XII."
        Else
            PromotedTo = ""
        End If
        If PromotedTo <> "" Then
            PromotedTo = "This is to certify that Miss / Master " & Name1 & " has been " & PromotedTo
        Else
            PromotedTo = "This is to certify that Miss / Master " & Name1 & " has been refused to promotion and continue to class Std " & Class1
        End If
    End Sub
    ''' <summary>
    ''' Maps GradePer to a grade and grade point; the string thresholds are compared as numbers
    ''' against Val(GradePer). E.g. 78.5 gives B1 and 8.0, 33 gives D and 4.0, 25 gives E1 with no
    ''' grade point, and zero or less gives both blank.
    ''' </summary>
    Private Sub FindGrade()
        If Val(GradePer) >= "91" Then
            Grade = "A1"
            GradePoint = "10.0"
        ElseIf Val(GradePer) >= "81" Then
            Grade = "A2"
            GradePoint = "9.0"
        ElseIf Val(GradePer) >= "71" Then
            Grade = "B1"
            GradePoint = "8.0"
        ElseIf Val(GradePer) >= "61" Then
            Grade = "B2"
            GradePoint = "7.0"
        ElseIf Val(GradePer) >= "51" Then
            Grade = "C1"
            GradePoint = "6.0"
        ElseIf Val(GradePer) >= "41" Then
            Grade = "C2"
            GradePoint = "5.0"
        ElseIf Val(GradePer) >= "33" Then
            Grade = "D"
            GradePoint = "4.0"
        ElseIf Val(GradePer) >= "21" Then
            Grade = "E1"
            GradePoint = ""
        ElseIf Val(GradePer) > "0" Then
            Grade = "E2"
            GradePoint = ""
        Else
            Grade = ""
            GradePoint = ""
        End If
    End Sub

    Private Sub MarksTotal()
        ' Any failing step, such as a missing subject row, is skipped and the loop continues with
        ' the next slot.
        On Error Resume Next
        Dim TotalGT, TotalT2, TotalT1 As String
        Dim MarksT1, MarksT2, MaxMarks As String
        Dim PerT1, PerT2, PerTG, GradeT1, GradeT2, GradeTG As String
        Dim Loop1 As String = "0"
        TotalT1 = "0" : TotalT2 = "0"
        For i As Integer = 0 To Sl - 1
            Loop1 = Val(Loop1) + 1
            strQuery = "select Ex1" & Loop1 & ",Ex2" & Loop1 & ",Ex3" & Loop1 & ",Ex4" & Loop1 & " from tblMarks1  where AdmNo='" & SqlText(AdmNo) & "'"
            mytable = getSQLResult(strQuery, False)
            MarksT1 = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString) + Val(mytable.Rows(0).Item(3).ToString)
            mytable = getSQLResult("select PTW,NBW,SEAW,TermW from tblClassSubject  where Class='" & SqlText(Class1) & "' and SL=" & Loop1 & " ", False)
            MaxMarks = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString) + Val(mytable.Rows(0).Item(3).ToString)
            GradePer = Val(Val(MarksT1) * 100) / Val(MaxMarks)
            FindGrade()
            GradeT1 = Grade
            getSQLResult("Update tblMarks1 set 1T" & Loop1 & "='" & MarksT1 & "'  where AdmNo='" & SqlText(AdmNo) & "'  ", False)
            getSQLResult("Update tblMarks2 set 1G" & Loop1 & "='" & GradeT1 & "'  where AdmNo='" & SqlText(AdmNo) & "'  ", False)

            ' Every slot gets its own mark and grade, but only subjects flagged Calculate='Y'
            ' count toward the overall total used for percentages.
            If isidexist("select count(Id) from tblClassSubject where  Class = '" & SqlText(Class1) & "' and SL=" & Loop1 & " and Calculate='Y' ") Then
                TotalT1 = Val(TotalT1) + Val(MarksT1)
            End If
            ' On Term - II, Ex5-Ex8 give the Term II mark, and the combined grade is taken over
            ' twice the maximum. E.g. 75 and 85 out of 100 each gives 160/200 = 80%, grade B1.
            If cboTerm.Text = "Term - II" Then
                mytable = getSQLResult("select Ex5" & Loop1 & ",Ex6" & Loop1 & ",Ex7" & Loop1 & ",Ex8" & Loop1 & " from tblMarks1  where AdmNo='" & SqlText(AdmNo) & "'", False)
                MarksT2 = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString) + Val(mytable.Rows(0).Item(3).ToString)
                GradePer = Val(Val(MarksT2) * 100) / Val(MaxMarks)
                FindGrade()
                GradeT2 = Grade
                GradePer = Val(Val(Val(MarksT1) + Val(MarksT2)) * 100) / Val(Val(MaxMarks) * 2)
                FindGrade()
                GradeTG = Grade
                GT = Val(MarksT1) + Val(MarksT2)
                getSQLResult("update tblMarks1 set 2T" & Loop1 & "='" & MarksT2 & "',GT" & Loop1 & "='" & GT & "'  where AdmNo='" & SqlText(AdmNo) & "'  ", False)
                getSQLResult("update tblMarks2 set 2G" & Loop1 & "='" & GradeT2 & "',G" & Loop1 & "='" & GradeTG & "'  where AdmNo='" & SqlText(AdmNo) & "'  ", False)

                If isidexist("select count(Id) from tblClassSubject where  Class = '" & SqlText(Class1) & "' and SL=" & Loop1 & " and Calculate='Y' ") Then
                    TotalT2 = Val(TotalT2) + Val(MarksT2)
                End If
            End If
        Next
        ' A zero total is stored as blank; Val("") is still 0, so the percentages below come out
        ' as 0.00.
        If TotalT1 = "0" Then TotalT1 = ""
        If TotalT2 = "0" Then TotalT2 = ""

        If cboTerm.Text = "Term - II" Then
            ' E.g. TotalT1 450 and TotalT2 470 with a weightage of 600 give PerT1 75.00, PerT2
            ' 78.33, and Per = 920*100/1200 = 76.67.
            PerT1 = Format(CDec((Val(TotalT1) * 100) / Val(TotalMarksWeightage)), "0.00")
            PerT2 = Format(CDec((Val(TotalT2) * 100) / Val(TotalMarksWeightage)), "0.00")
            TotalGT = Val(TotalT1) + Val(TotalT2)
            PerTG = Format(CDec(Val(Val(TotalGT) * 100) / Val(Val(TotalMarksWeightage) * 2)), "0.00")

            ''''' Final Result Total
            strQuery = "update tblMarks1 set TotalT1='" & TotalT1 & "',TotalT2='" & TotalT2 & "',TotalGT='" & TotalGT & "',PerT1='" & PerT1 & "',PerT2='" & PerT2 & "',Per='" & PerTG & "'  where AdmNo='" & SqlText(AdmNo) & "'  "
            getSQLResult(strQuery, False)
        Else
            ' Before Term II only the first-term total and percentage are written, so Per and the
            ' Term II fields keep their earlier values.
            PerT1 = Format(CDec((Val(TotalT1) * 100) / Val(TotalMarksWeightage)), "0.00")
            strQuery = "update tblMarks1 set TotalT1='" & TotalT1 & "',PerT1='" & PerT1 & "'  where AdmNo='" & SqlText(AdmNo) & "'  "
            getSQLResult(strQuery, False)
        End If
    End Sub
    ''' <summary>
    ''' State Board version: for every slot 1..Sl, Ex1n is summed into the first terminal, Ex2n into
    ''' the second, and Ex3n into the grand total. Unlike MarksTotal there is no Calculate check
    ''' here. All three are divided by the summed PT; e.g. an Ex3 total of 540 against PT 600 gives
    ''' Per 90.00.
    ''' </summary>
    Private Sub MarksTotalStateBoard()
        On Error Resume Next
        Dim TotalT1, TotalT2, MaxTotalMG As String
        Dim PerT1, PerT2, PerTG As String
        Dim Loop1 As String = "0"
        TotalT1 = "0" : TotalT2 = "0" : MaxTotalMG = "0"
        For i As Integer = 0 To Sl - 1
            Loop1 = Val(Loop1) + 1
            strQuery = "select Ex1" & Loop1 & ",Ex2" & Loop1 & ",Ex3" & Loop1 & " from tblMarks1  where AdmNo='" & SqlText(AdmNo) & "'"
            mytable = getSQLResult(strQuery, False)
            TotalT1 = Val(TotalT1) + Val(mytable.Rows(0).Item(0).ToString)
            TotalT2 = Val(TotalT2) + Val(mytable.Rows(0).Item(1).ToString)
            MaxTotalMG = Val(MaxTotalMG) + Val(mytable.Rows(0).Item(2).ToString)
        Next

        PerT1 = Format(CDec((Val(TotalT1) * 100) / Val(TotalMarksWeightage)), "0.00")
        PerT2 = Format(CDec((Val(TotalT2) * 100) / Val(TotalMarksWeightage)), "0.00")
        PerTG = Format((CDec(Val(MaxTotalMG) * 100) / Val(Val(TotalMarksWeightage))), "0.00")

        ''''' Final Result Total
        strQuery = "update tblMarks1 set TotalT1='" & TotalT1 & "',TotalT2='" & TotalT2 & "',TotalGT='" & MaxTotalMG & "',PerT1='" & PerT1 & "',PerT2='" & PerT2 & "',Per='" & PerTG & "'  where AdmNo='" & SqlText(AdmNo) & "'  "
        getSQLResult(strQuery, False)

    End Sub
    Private Sub HeighestMarks()
        On Error Resume Next
        Total = ""
        Dim var As String
        Dim Counter As String = "0"
        Dim Loop1 As Integer = 0
        Do
            Counter = Val(Counter) + 1
            Dim da As OleDb.OleDbDataAdapter
            Dim cmd As OleDb.OleDbCommand
            Dim ds As DataSet
            strQuery = "select max(M" & Counter & "M" & Terminal & ")  from tblMarks1  where Cls='" & SqlText(Cls) & "'and Sec='" & SqlText(Sec) & "' and M" & Counter & "M" & Terminal & "<>'AB' "
            ds = New DataSet
            cmd = New OleDb.OleDbCommand(strQuery, conSoft)
            da = New OleDb.OleDbDataAdapter(cmd)
            da.Fill(ds)
            var = IIf(IsDBNull(cmd.ExecuteScalar()), "", cmd.ExecuteScalar())
            da.Dispose()
            ds.Dispose()
            cmd.Dispose()
            If var <> "" Then
                strQuery = "Update tblMarks3 set " & Counter & "HM" & Terminal & "='" & SqlText(var) & "' where Clsss='" & SqlText(Cls) & "' and seccc='" & SqlText(Sec) & "' "
                getSQLResult(strQuery, False)
            End If
            Loop1 = Loop1 + 1
            If Loop1 > 31 Then Exit Do
        Loop
    End Sub

    ''' <summary>
    ''' Validates the selections, loads the class's highest subject slot and subject count, then
    ''' runs the steps in order. Totals come first because ranking reads the percentages they write.
    ''' Demotion runs last because it overwrites Result and PromotedTo set during ranking.
    ''' </summary>
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        If cboTerm.Text = "" Then
            MsgBox("Please select Terminal")
        ElseIf cboClass.Text = "" Then
            MsgBox("Please select Class.")
            cboClass.Focus()
        Else
            lblMsg.Text = "Please wait..."

            ' Terminal receives the Id of the selected exam row.
            mytable = getSQLResult("select Id  from tblExamination  where Exam='" & SqlText(cboTerm.Text) & "'", False)
            Terminal = mytable.Rows(0).Item("Id").ToString

            mytable = getSQLResult("select Max(SL) from tblClassSubject  where Class='" & SqlText(cboClass.Text) & "' ", False)
            Sl = mytable.Rows(0).Item(0).ToString

            mytable = getSQLResult("select NoofSubject from tblClass  where Class='" & SqlText(cboClass.Text) & "'", False)
            NoofSubject = mytable.Rows(0).Item(0).ToString


            fillMarks()
            fillPosition()
            ' Full and pass marks per subject are written only for State Board schools.
            If CompanyNature = "State Board" Then
                FullMarks()
            End If
            Demotion()
            lblMsg.Text = ""
            MsgBox("Success")
        End If
    End Sub
    ''' <summary>
    ''' Marks every student of the class as Pass, then fails some and writes the refusal text. When
    ''' PassingSubject is not "0", a student fails once the number of subjects below PassingMarks
    ''' reaches PassingSubject. Otherwise a student fails when the overall Per is below
    ''' PassingMarks.
    ''' </summary>
    Private Sub Demotion()
        mytable1 = getSQLResult("Select AdmNo,Name1,Per from tblMarks1 where Class1='" & SqlText(cboClass.Text) & "'", False)
        For i = 0 To mytable1.Rows.Count - 1
            AdmNo = mytable1.Rows(i).Item(0).ToString
            Name1 = mytable1.Rows(i).Item(1).ToString
            Var1 = mytable1.Rows(i).Item(2).ToString
            getSQLResult("Update tblMarks1 set Result='Pass' where AdmNo='" & SqlText(AdmNo) & "'", False)
            If PassingSubject <> "0" Then
                ' NoofSubject is reset to the count of subject rows so DemotionCheck loops over
                ' that many slots.
                mytable = getSQLResult("Select Count(*) from tblClassSubject where  Class='" & SqlText(cboClass.Text) & "'", False)
                NoofSubject = mytable.Rows(0).Item(0).ToString
                TotalFailSubject = "0"
                DemotionCheck()
                If Val(TotalFailSubject) >= Val(PassingSubject) Then
                    PromotedTo = "This is to certify that Miss / Master " & Name1 & " has been refused to promotion and continue to class Std " & cboClass.Text
                    getSQLResult("Update tblMarks1 set PromotedTo='" & SqlText(PromotedTo) & "',Result='Fail' where AdmNo='" & SqlText(AdmNo) & "'", False)
                End If
            ElseIf Val(PassingMarks) > Val(Var1) Then
                PromotedTo = "This is to certify that Miss / Master " & Name1 & " has been refused to promotion and continue to class Std " & cboClass.Text
                getSQLResult("Update tblMarks1 set PromotedTo='" & SqlText(PromotedTo) & "',Result='Fail' where AdmNo='" & SqlText(AdmNo) & "'", False)
            End If
        Next
    End Sub
    ''' <summary>
    ''' Counts the current student's subjects whose percentage is below PassingMarks, adding to
    ''' TotalFailSubject. The column position is built as "17" followed by the zero-based subject
    ''' index, so index 0 reads column 170 and index 9 column 179. Indexes 10-15 would give
    ''' four-digit numbers, so they are mapped to 180-185.
    ''' </summary>
    Private Sub DemotionCheck()
        Var5 = "0"
        For x = 0 To NoofSubject - 1
            strQuery = "Select * from tblMarks1 where AdmNo='" & SqlText(AdmNo) & "'"
            mytable = getSQLResult(strQuery, False)
            k = "17" & Var5
            If k = 1710 Then
                k = 180
            ElseIf k = 1711 Then
                k = 181
            ElseIf k = 1712 Then
                k = 182
            ElseIf k = 1713 Then
                k = 183
            ElseIf k = 1714 Then
                k = 184
            ElseIf k = 1715 Then
                k = 185
            End If
            Var1 = mytable.Rows(0).Item(k).ToString
            ' Var5 now equals the 1-based slot, so the weightages belong to the same subject as
            ' the mark just read; e.g. a mark of 30 against weights summing to 100 is 30%, and
            ' with PassingMarks 33 it counts as a fail.
            Var5 = Val(Var5) + 1
            mytable = getSQLResult("Select PTW,NBW,SEAW,TERMW from tblClassSubject where Class='" & SqlText(cboClass.Text) & "' and SL=" & Var5 & "", False)
            Var2 = Val(mytable.Rows(0).Item(0).ToString) + Val(mytable.Rows(0).Item(1).ToString) + Val(mytable.Rows(0).Item(2).ToString) + Val(mytable.Rows(0).Item(3).ToString)
            Var3 = (Val(Var1) * 100) / Val(Var2)
            If Val(PassingMarks) > Val(Var3) Then
                TotalFailSubject = Val(TotalFailSubject) + 1
            End If
        Next
    End Sub
    ''' <summary>
    ''' Clears the Ex7 and Ex8 columns for slots 1-15, then for each subject stores its PT as Ex8n
    ''' and 35% of PT as Ex7n. E.g. PT 80 stores 80 and 28. All subjects go into one UPDATE that
    ''' applies to the whole class.
    ''' </summary>
    Private Sub FullMarks()
        getSQLResult("Update tblMarks1 set Ex81='',Ex82='',Ex83='',Ex84='',Ex85='',Ex86='',Ex87='',Ex88='',Ex89='',Ex810='',Ex811='',Ex812='',Ex813='',Ex814='',Ex815='',Ex71='',Ex72='',Ex73='',Ex74='',Ex75='',Ex76='',Ex77='',Ex78='',Ex79='',Ex710='',Ex711='',Ex712='',Ex713='',Ex714='',Ex715='' where Class1='" & SqlText(cboClass.Text) & "'", False)
        Var3 = ""
        mytable = getSQLResult("Select  SL,PT from tblClassSubject where Class='" & SqlText(cboClass.Text) & "' order by SL", False)
        For i = 0 To mytable.Rows.Count - 1
            Var1 = mytable.Rows(i).Item(0).ToString
            Var2 = mytable.Rows(i).Item(1).ToString
            Var4 = Val(mytable.Rows(i).Item(1).ToString) * 35 / 100

            If Var3 = "" Then
                Var3 = "Update tblMarks1 set Ex8" & Var1 & "='" & SqlText(Var2) & "',Ex7" & Var1 & "='" & Var4 & "'"
            Else
                Var3 = Var3 & ",Ex8" & Var1 & "='" & SqlText(Var2) & "',Ex7" & Var1 & "='" & Var4 & "'"
            End If
        Next
        If Var3 <> "" Then
            Var3 = Var3 & " where Class1='" & SqlText(cboClass.Text) & "'"
        End If
        getSQLResult(Var3, False)
    End Sub
    ''' <summary>
    ''' Loads the image for the section whose Id is in Sl from the Signature folder under AppPath
    ''' and stores its bytes in TSignature for every student of Class1 and Sec. The byte array is
    ''' passed as a VarBinary parameter rather than as text in the SQL. On Error Resume Next keeps a
    ''' failure here, such as a missing image, from stopping the ranking loop.
    ''' </summary>
    Private Sub InsertSign()
        On Error Resume Next
        Dim Fname As String = AppPath & "\Signature\" & Sl & ".jpg"
        Dim destinationimage() As Byte
        Dim strImage As String

        strQuery = "Update tblMarks1 set TSignature= @Logo  where Class1='" & SqlText(Class1) & "' and Sec1='" & SqlText(Sec) & "'"
        dbSqlCommand = New OleDb.OleDbCommand
        dbSqlCommand.CommandText = strQuery
        dbSqlCommand.Connection = conSoft
        dbSqlCommand.Parameters.Add(New OleDb.OleDbParameter("@Logo", OleDb.OleDbType.VarBinary, Int32.MaxValue, "Logo"))

        Dim file As System.IO.FileInfo = New System.IO.FileInfo(Fname)
        Dim file_stream As System.IO.FileStream = _
            New System.IO.FileStream(Fname, IO.FileMode.Open)
        ' The array is sized to the file length so one Read fills it with the whole file.
        ReDim destinationimage(CInt(file.Length - 1))
        file_stream.Read(destinationimage, 0, CInt(file.Length))
        file_stream.Close()
        Dim myAscii As New System.Text.ASCIIEncoding()
        strImage = myAscii.GetString(destinationimage)
        dbSqlCommand.Parameters("@Logo").Value = destinationimage
        dbSqlCommand.ExecuteNonQuery()
    End Sub
    Private Sub cboType_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboTerm.GotFocus
        cboTerm.DroppedDown = True
        lblMsg.Text = ""
    End Sub
    ''' <summary>
    ''' Enter in the term list moves focus to the Go button.
    ''' </summary>
    Private Sub cboType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cboTerm.KeyDown
        If e.KeyCode = Keys.Enter Then
            cmdGo.Focus()
        End If
    End Sub
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub
    Private Sub cboClass_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClass.GotFocus
        cboClass.DroppedDown = True
        lblMsg.Text = ""
    End Sub
    ''' <summary>
    ''' Renumbers the class's subject slots so they run 1, 2, 3... without gaps, moving each
    ''' student's marks along with them. Subjects are walked in SL order with an expected slot Var1.
    ''' When a subject sits at a higher slot, its S, SP and Ex1-Ex8 columns are copied down and its
    ''' SL is updated. E.g. slots 1, 2, 4 copy slot 4 into slot 3.
    ''' </summary>
    Private Sub cmdRepair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdRepair.Click
        Try
            Dim AdmNo, S, SP, Ex1, Ex2, Ex3, Ex4, Ex5, Ex6, Ex7, Ex8 As String
            If cboTerm.Text = "" Then
                MsgBox("Please select Terminal")
                Exit Sub
            ElseIf cboClass.Text = "" Then
                MsgBox("Please select Class")
                cboClass.Focus()
                Exit Sub
            End If
            lblMsg.Text = "Please wait..."
            mytable = getSQLResult("Select Id,SL from tblClassSubject where Class='" & SqlText(cboClass.Text) & "' order by SL", False)
            Var1 = "1"
            For i = 0 To mytable.Rows.Count - 1
                Var2 = mytable.Rows(i).Item(0).ToString
                Var3 = mytable.Rows(i).Item(1).ToString
                If Var1 <> Var3 Then
                    strQuery = "Select AdmNo, S" & Var3 & ",SP" & Var3 & ",Ex1" & Var3 & ",Ex2" & Var3 & ",Ex3" & Var3 & ",Ex4" & Var3 & ",Ex5" & Var3 & ",Ex6" & Var3 & ",Ex7" & Var3 & ",Ex8" & Var3 & " from tblMarks1 where Class1='" & SqlText(cboClass.Text) & "' order by AdmNo "
                    mytable1 = getSQLResult(strQuery, False)
                    For J = 0 To mytable1.Rows.Count - 1
                        AdmNo = mytable1.Rows(J).Item(0).ToString
                        S = mytable1.Rows(J).Item(1).ToString
                        SP = mytable1.Rows(J).Item(2).ToString
                        Ex1 = mytable1.Rows(J).Item(3).ToString
                        Ex2 = mytable1.Rows(J).Item(4).ToString
                        Ex3 = mytable1.Rows(J).Item(5).ToString
                        Ex4 = mytable1.Rows(J).Item(6).ToString
                        Ex5 = mytable1.Rows(J).Item(7).ToString
                        Ex6 = mytable1.Rows(J).Item(8).ToString
                        Ex7 = mytable1.Rows(J).Item(9).ToString
                        Ex8 = mytable1.Rows(J).Item(10).ToString
                        getSQLResult("Update tblMarks1 set S" & Var1 & "='" & SqlText(S) & "',SP" & Var1 & "='" & SqlText(SP) & "',Ex1" & Var1 & "='" & SqlText(Ex1) & "',Ex2" & Var1 & "='" & SqlText(Ex2) & "',Ex3" & Var1 & "='" & SqlText(Ex3) & "',Ex4" & Var1 & "='" & SqlText(Ex4) & "',Ex5" & Var1 & "='" & SqlText(Ex5) & "',Ex6" & Var1 & "='" & SqlText(Ex6) & "',Ex7" & Var1 & "='" & SqlText(Ex7) & "',Ex8" & Var1 & "='" & SqlText(Ex8) & "' where AdmNo='" & SqlText(AdmNo) & "'", False)
                        getSQLResult(strQuery, False)
                    Next
                    getSQLResult("Update tblClassSubject set SL=" & Var1 & " where Id=" & Var2 & "", False)
                End If
                Var1 = Val(Var1) + 1
            Next
            ' Clears every slot above the subject count up to 15; e.g. with 3 subjects, slots 4-15
            ' are blanked, including the term totals 1T and 2T.
            mytable1 = getSQLResult("Select Count(Id) from tblClassSubject where Class='" & SqlText(cboClass.Text) & "' ", False)
            k = mytable1.Rows(0).Item(0).ToString
            L = Val(k) + 1
            For k = L To 15
                Var1 = k
                strQuery1 = "Update tblMarks1 set S" & Var1 & "='',SP" & Var1 & "='',Ex1" & Var1 & "='',Ex2" & Var1 & "='',Ex3" & Var1 & "='',Ex4" & Var1 & "='',Ex5" & Var1 & "='',Ex6" & Var1 & "='',Ex7" & Var1 & "='',Ex8" & Var1 & "='',1T" & Var1 & "='',2T" & Var1 & "='' where Class1='" & SqlText(cboClass.Text) & "'"
                getSQLResult(strQuery1, False)
            Next
        Catch
            MsgBox(Err.Description)
        End Try
        ' Runs after both the success path and the Catch, so the totals, ranks and results are
        ' recomputed from the renumbered slots; cmdGo_Click checks the selections again itself.
        cmdGo_Click(Me, e)
    End Sub
End Class
