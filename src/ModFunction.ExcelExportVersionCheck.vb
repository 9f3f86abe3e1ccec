Imports System.IO

Partial Module ModFunction

    ''' <summary>
    ''' Exports a DataTable through late-bound COM Excel. Row 1 holds the column names in bold, and
    ''' the data fills column by column from row 2, so 3 columns and 2 rows fill A1:C1 and A2:C3.
    ''' The sheet is saved to the module field ExcelFileName. Afterwards any Excel process that was
    ''' not running before is killed.
    ''' </summary>
    Public Sub ExportToExcelNew(ByRef objDT As DataTable)


        Dim R As Integer
        Dim c As Integer
        Dim fin As String = ""
        Dim objExcel As Object
        ' This snapshot is taken before CreateObject so that the cleanup below can tell Excel
        ' instances the user already had open from the one this export started.
        Dim existingExcel As Process() = Process.GetProcessesByName("EXCEL")
        Try
            objExcel = CreateObject("Excel.Application")
        Catch
            objExcel = Nothing
        End Try

        If objExcel Is Nothing Then

            MsgBox("It appears that Excel is not installed on this machine. This operation requires MS Excel to be installed on this machine.", MsgBoxStyle.Critical)

        Else

            Try

                With objExcel

                    .SheetsInNewWorkbook = 1

                    .Workbooks.Add()
                    .Worksheets(1).select

                    Dim RCount As Integer = 1

                    For k As Integer = 0 To objDT.Columns.Count - 1
                        .cells(1, RCount).value = objDT.Columns(k).ColumnName
                        .cells(1, RCount).EntireRow.Font.Bold = True
                        RCount = RCount + 1
                    Next

                    RCount = 2
                    Dim Ccount As Integer = 1

                    For i As Integer = 0 To objDT.Columns.Count - 1
                        RCount = 2
                        For j As Integer = 0 To objDT.Rows.Count - 1
                            .Cells(RCount, Ccount).Value = objDT.Rows(j).ItemArray(i)
                            RCount = RCount + 1
                        Next
                        Ccount = Ccount + 1
                    Next

                    ' The sheet is saved through the active cell's worksheet, so ExcelFileName
                    ' must be set by the caller first.
                    .ActiveCell.Worksheet.SaveAs(ExcelFileName)

                End With

                System.Runtime.InteropServices.Marshal.ReleaseComObject(objExcel)
                objExcel = Nothing

            Catch ex As Exception

                MsgBox(ex.Message)

            End Try

            Dim oProcess As Process() = Process.GetProcessesByName("EXCEL")

            For Each p As Process In oProcess

                ' Only processes missing from the earlier snapshot are killed, which leaves the
                ' user's own Excel windows running.
                If Array.FindIndex(existingExcel, Function(x) x.Id = p.Id) < 0 Then p.Kill()

            Next

        End If

    End Sub
    ''' <summary>
    ''' After an export fails: closes the workbook unsaved, quits Excel and releases them, so no hidden
    ''' Excel process stays behind holding the file. Each step goes on if the one before it failed.
    ''' </summary>
    Public Sub CloseExcelAfterError(ByRef excel As Microsoft.Office.Interop.Excel.Application, ByRef workbook As Microsoft.Office.Interop.Excel.Workbook, ByRef sheet As Microsoft.Office.Interop.Excel.Worksheet)
        Try
            If workbook IsNot Nothing Then workbook.Close(False)
        Catch
        End Try
        Try
            If excel IsNot Nothing Then excel.Quit()
        Catch
        End Try
        ' The objects are released child first: sheet, then workbook, then application.
        Try
            If sheet IsNot Nothing Then System.Runtime.InteropServices.Marshal.ReleaseComObject(sheet)
            If workbook IsNot Nothing Then System.Runtime.InteropServices.Marshal.ReleaseComObject(workbook)
            If excel IsNot Nothing Then System.Runtime.InteropServices.Marshal.ReleaseComObject(excel)
        Catch
        End Try
        ' The parameters are ByRef, so the caller's own variables end up as Nothing.
        sheet = Nothing
        workbook = Nothing
        excel = Nothing
    End Sub
    ''' <summary>
    ''' Handles a report window's FormClosed: lets go of the report it showed.
    ''' </summary>
    Public Sub ReportForm_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs)
        ' The sender must be a frmReport or the cast throws. TryCast gives Nothing when the
        ' viewer's source is not a ReportDocument.
        Dim rpt As CrystalDecisions.CrystalReports.Engine.ReportDocument = TryCast(CType(sender, frmReport).CRV1.ReportSource, CrystalDecisions.CrystalReports.Engine.ReportDocument)
        ' In a single-line If, every statement after Then is conditional, so Close and Dispose
        ' both run only for a real report.
        If rpt IsNot Nothing Then rpt.Close() : rpt.Dispose()
    End Sub
    ''' <summary>
    ''' Writes the running Version to tblAccountOpening on the SQL server, for the account
    ''' registered under RNo. It returns early for two fixed MBId values, without a network
    ''' connection, or when RNo is empty. Var1 is overwritten with the account number.
    ''' </summary>
    Public Sub UpdateVersionOnServer()
        If MBId = ".8QSH6Q1.CN7016611JG1TB." Or MBId = "BSN12345678901234567" Then Exit Sub
        If My.Computer.Network.IsAvailable = False Then Exit Sub

        If RNo <> "" Then
            StartingConnectionSQL()
            mytable = getSQLResultWithSQL("select AccountNo from tblRegistration where RNo='" & Replace(RNo, "'", "''") & "'", False)
            If mytable.Rows.Count > 0 Then
                Var1 = mytable.Rows(0)(0).ToString
                getSQLResultWithSQL("Update tblAccountOpening set Version='" & Replace(Version, "'", "''") & "' where AccountNo='" & Replace(Var1, "'", "''") & "'", False)

            End If

        End If
    End Sub
    ''' <summary>
    ''' Uses the credentials in the first tblSMSMaster row, whatever its Pages, and leaves the
    ''' gateway's raw balance reply in Var1. Network errors reach the caller.
    ''' </summary>
    Public Sub BalanceCheck()

        mytable = getSQLResult("Select * from tblSMSMaster", False)
        If mytable.Rows.Count > 0 Then
            SMSUserName = mytable.Rows(0)("UName").ToString
            SMSPassword = mytable.Rows(0)("Pass").ToString
        End If

        URL = My.Settings.SMSGateway & "/sms/user/balance_check.php?username=" & Uri.EscapeDataString(SMSUserName & "") & "&pass=" & Uri.EscapeDataString(SMSPassword & "")
        Using webclient As New System.Net.WebClient
            Using reader As System.IO.Stream = webclient.OpenRead(URL)
                Dim streamreader As System.IO.StreamReader
                streamreader = New System.IO.StreamReader(reader)

                Dim a As String
                a = streamreader.ReadToEnd()
                reader.Close()
                streamreader.Close()
                Var1 = a
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Downloads the update archive into StartupPath\Download, showing the download UI with a 5000
    ''' ms connection timeout and overwrite enabled. It then extracts the archive and copies the
    ''' updater into place, in that order.
    ''' </summary>
    Private Sub Downloader()
        RemoteFile = "https://erp-updates.example/Update/Update.zip"
        Dim str As String = Application.StartupPath() & "\Download"
        If str.EndsWith("\") = False Then
            str = str + "\"
        End If
        LocalFile = str & "Update.zip"
        LocalVerson = Application.StartupPath() & "\Download\" & "Version.txt"
        Input = Application.StartupPath() & "\Download"
        If (Directory.Exists(Input)) Then
        Else
            MkDir(Input)
        End If
        My.Computer.Network.DownloadFile(RemoteFile, LocalFile, Nothing, Nothing, True, 5000, True)
        inputZip = Input & "\Update.zip"
        outputFolder = Input
        UnZip()
        PasteFiles()
    End Sub
    ''' <summary>
    ''' Opens the zip as a Shell namespace through shObj and copies its items into outputFolder.
    ''' frmDownload.WaitExtracted is then given the item list and the folder.
    ''' </summary>
    Public Sub UnZip()
        Dim destinationFolder As Object
        Dim sourceFile As Object
        System.IO.Directory.CreateDirectory(outputFolder)
        destinationFolder = shObj.NameSpace(outputFolder)
        sourceFile = shObj.NameSpace(inputZip)
        destinationFolder.CopyHere(sourceFile.Items, 4)
        frmDownload.WaitExtracted(sourceFile.Items, outputFolder)

    End Sub
    ''' <summary>
    ''' FileCopy(ToFile, FromFile) copies Download\Update.exe over StartupPath\Update.exe. If the
    ''' copy fails, the message is shown and the downloaded files are kept; otherwise the downloaded
    ''' exe and zip are deleted. Under On Error Resume Next, a failure to delete is ignored.
    ''' </summary>
    Private Sub PasteFiles()
        On Error Resume Next
        Dim Updaterfrom As String = Application.StartupPath() & "\Download\Update.exe"
        Dim Updaterto As String = Application.StartupPath() & "\Update.exe"
        Dim d As New IO.DirectoryInfo(Application.StartupPath() & "\Download\")
        Dim Filess As IO.FileInfo() = d.GetFiles

        Dim FromFile As String
        Dim ToFile As String
        FromFile = Updaterto
        ToFile = Updaterfrom
        Err.Clear()
        FileCopy(ToFile, FromFile)
        If Err.Number <> 0 Then
            MsgBox(Err.Description, MsgBoxStyle.Critical)
            Exit Sub
        End If
        Kill(ToFile)
        Kill(Application.StartupPath() & "\Download\Update.zip")
    End Sub
    ''' <summary>
    ''' If the running Version is not listed in tblVersion for this product, Update.exe is started
    ''' and End stops the application at once. With AutoUpdate "True" this happens without asking.
    ''' Nothing happens offline.
    ''' </summary>
    Public Sub VersionCheck()
        If My.Computer.Network.IsAvailable = False Then Exit Sub
        StartingConnectionSQL()
        If isidexistSQL("select count(Version) from tblVersion where Version = '" & Replace(Version, "'", "''") & "' and Product='BusinessNetERP' ") = False Then
            If AutoUpdate = "True" Then
                Dim MyProcess = New Process()
                MyProcess.StartInfo.FileName = Application.StartupPath() & "\Update.exe"
                MyProcess.Start()
                End
            Else
                Dim response As DialogResult
                response = MessageBox.Show("New Version Update Available! Update Now?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
                If response = DialogResult.Yes Then
                    Dim MyProcess = New Process()
                    MyProcess.StartInfo.FileName = Application.StartupPath() & "\Update.exe"
                    MyProcess.Start()
                    End
                End If

            End If


        End If
    End Sub
End Module
