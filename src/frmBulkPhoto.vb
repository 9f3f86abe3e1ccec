' Stores each student's photo file from the Student Photo folder under AppPath into
' tblAdmission.Photo1 for every admission in the chosen class. cmdGo_Click checks both combo
' boxes, chooses the extension, makes sure the folder exists, then loops over the class's AdmNo
' values. For each one it sets the shared Var1 and Var2 before calling InsertPhoto, which reads
' them. bPhotoFailed is cleared before the loop and set only by InsertPhoto's error handler, so
' the final message reflects every failed update in that run.
Imports System.IO
Imports System.Text

Public Class frmBulkPhoto

    Private bPhotoFailed As Boolean


    Private Sub frmBulkPhoto_Load(sender As Object, e As EventArgs) Handles Me.Load
        lblMsg.Text = ""
        FillCombo(cboClass, conSoft, "select Class from tblClass  order by Id", "Class", "")
        cboClass.Focus()
    End Sub
    Private Sub cboFileType_GotFocus(sender As Object, e As EventArgs) Handles cboFileType.GotFocus
        cboFileType.DroppedDown = True
        lblMsg.Text = ""
    End Sub

    Private Sub cmdGo_Click(sender As Object, e As EventArgs) Handles cmdGo.Click
        If cboClass.Text = "" Then
            MsgBox("Please select Class.")
            cboClass.Focus()
            Exit Sub
        End If
        If cboFileType.Text = "" Then
            MsgBox("Please select FileType.")
            cboFileType.Focus()
            Exit Sub
        End If

        If cboFileType.Text = "JPG" Then
            Var3 = ".jpg"
        Else
            Var3 = ".png"
        End If

        Dim directoryPath As String = AppPath & "\Student Photo"

        If Directory.Exists(directoryPath) Then


        Else

            MkDir(directoryPath)

        End If
        lblMsg.Text = "Please wait..."
        ' Clearing the flag first keeps an earlier run's failure from changing this run's final
        ' message.
        bPhotoFailed = False
        ' Doubling any quote keeps a class name with an apostrophe valid inside the SQL literal.
        mytable = getSQLResult("Select AdmNo from tblAdmission where Class='" & Replace(cboClass.Text, "'", "''") & "'", False)
        For i = 0 To mytable.Rows.Count - 1
            Var1 = mytable.Rows(i).Item(0).ToString
            ' The photo file is named by the admission number without its first character, read as
            ' a number: "A0123" gives "0123", so Val gives 123 and the file looked for is 123.jpg.
            Var2 = Val(Mid(Var1, 2, Var1.Length))
            Call InsertPhoto()
        Next
        lblMsg.Text = ""
        If bPhotoFailed Then
            MsgBox("Completed, but some photos were not stored.")
        Else
            MsgBox("Success")
        End If

    End Sub

    Private Sub InsertPhoto()


        ' An error in one student's photo doesn't stop the batch; that student is
        ' reported and skipped.
        On Error GoTo PhotoErr

        If Var2 = "5806" Then
            Var2 = Var2
        End If

        Var4 = AppPath & "\Student Photo\" & Var2 & Var3

        If File.Exists(Var4) Then

            Dim oFile As New System.IO.FileInfo(Var4)
            Dim bImgData() As Byte
            ' CInt rounds, so a 25.4 KB file counts as 25 and is stored, while 25.6 KB counts as
            ' 26 and is rejected.
            Dim Size As String = Format(CInt(oFile.Length / 1024), "0")
            If Val(Size) > 25 Then
                ' An oversized file is reported and skipped here without setting bPhotoFailed.
                MsgBox("Admission No. " & Var1 & " File Size is more than 25 KB")
                Var1 = ""
                Exit Sub
            End If

            strQuery = "Update tblAdmission  set Photo1= @Logo  where AdmNo=@AdmNo"

            dbSqlCommand = New OleDb.OleDbCommand()

            dbSqlCommand.CommandText = strQuery
            dbSqlCommand.Connection = conSoft

            ' OleDb binds parameters by position, so they are added in the same order as they
            ' appear in the query.
            dbSqlCommand.Parameters.Add(New OleDb.OleDbParameter("@Logo", OleDb.OleDbType.VarBinary, Integer.MaxValue, "Logo"))
            dbSqlCommand.Parameters.AddWithValue("@AdmNo", Var1)

            Dim oFileinfo As FileInfo
            Dim oFileStrm As FileStream

            Dim oEncoding As System.Text.ASCIIEncoding

            Dim str As String

            oFileinfo = New System.IO.FileInfo(Var4)


            oFileStrm = New System.IO.FileStream(Var4, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)

            ' The upper bound is Length - 1, so the array holds exactly Length bytes.
            bImgData = New Byte(oFileinfo.Length - 1) {}

            oFileStrm.Read(bImgData, 0, oFileinfo.Length)

            oFileStrm.Close()
            oEncoding = New System.Text.ASCIIEncoding()
            str = oEncoding.GetString(bImgData)

            dbSqlCommand.Parameters("@Logo").Value = bImgData


            dbSqlCommand.ExecuteNonQuery()

            lblMsg.Text = "Photo update successfully."

        End If

        Exit Sub
PhotoErr:
        ' Any runtime error in this student's update lands here.
        bPhotoFailed = True
        MsgBox("Admission No. " & Var1 & " photo not stored: " & Err.Description)

    End Sub

    Private Sub cmdExit_Click(sender As Object, e As EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    Private Sub cboClass_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboClass.GotFocus
        cboClass.DroppedDown = True
        lblMsg.Text = ""
    End Sub
End Class
