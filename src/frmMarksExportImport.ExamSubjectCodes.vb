Partial Public Class frmMarksExportImport
    Inherits System.Windows.Forms.Form

    ''' <summary>The column slots of the export (one per subject or remark) and the remarks select list.</summary>
    Dim T5, T6, T7, T8, T9, T10, T11, T12, T13, T14, T15, T16, T17, T18, T19, T20, T21, T22, T23, T24, T25 As String
    Dim var As String
    ''' <summary>The session the workbook's name carries: the year code of the open company year.</summary>
    Dim Session1 As String = YearCode

    ''' <summary>Reads the examination's Id (ExamCode) from the first row strsql returns; none leaves it empty.</summary>
    Private Sub loadExamCode(ByVal strsql As String)
        ExamCode = ""
        mytable = getSQLResult(strsql, False)
        If mytable.Rows.Count > 0 Then
            ExamCode = mytable.Rows(0).Item("Id").ToString
        End If
    End Sub

    ''' <summary>
    ''' Reads the class subject's slot (SL, as SubCode), its prefix and its maximum marks for each
    ''' kind of examination from the first row strsql returns; none leaves them empty.
    ''' </summary>
    Private Sub LoadSubCode(ByVal strsql As String)
        SubCode = ""
        SubPrefix = ""
        PTW = ""
        NBW = ""
        SEAW = ""
        TermW = ""
        mytable = getSQLResult(strsql, False)
        If mytable.Rows.Count > 0 Then
            SubCode = mytable.Rows(0).Item("SL").ToString
            SubPrefix = mytable.Rows(0).Item("Prefix").ToString
            PTW = mytable.Rows(0).Item("PTW").ToString
            NBW = mytable.Rows(0).Item("NBW").ToString
            SEAW = mytable.Rows(0).Item("SEAW").ToString
            TermW = mytable.Rows(0).Item("TermW").ToString
        End If
    End Sub

    Private Sub releaseObject(ByVal obj As Object)
        Try
            System.Runtime.InteropServices.Marshal.ReleaseComObject(obj)
            obj = Nothing
        Catch ex As Exception
            obj = Nothing
        Finally
            GC.Collect()
        End Try
    End Sub

End Class
