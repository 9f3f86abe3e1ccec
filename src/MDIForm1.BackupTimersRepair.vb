' Handles the main form's toolbar and menu commands, database backups, a database repair, and
' several timers. Most toolbar buttons check a permission flag held as a string and either run the
' matching menu handler or call MsgPermision. A backup runs three steps in a fixed order. Backup
' copies the database file into three folders and sets BackupName; BackupDelete then prunes the
' oldest tblBackup row and its files; BackupSubmit records the new row. AutomaticBackup runs these
' three steps only when the last recorded backup time, plus the shared Minute value, has passed.
' The timers share the form-level counters kount and Kount1 with the click handlers that reset
' them.
Imports System.IO

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Security.Permissions

Imports Excel = Microsoft.Office.Interop.Excel
Imports JRO
Imports System.Threading
Imports System.Windows
Imports AxWMPLib

Imports System.Management
Imports System.Drawing.Printing

Imports System.Net.NetworkInformation
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class MDIForm1
    Inherits System.Windows.Forms.Form

#Region "variable"

#End Region

#Region "Procedure"

#Region "cmd Permission"

    Private Sub cmdSales_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSales.Click
        ' Only the exact string "True" opens the screen; any other value, including an empty one,
        ' shows the permission message. The other buttons below follow the same pattern.
        If Sales = "True" Then
            ' Resetting Kount1 makes the next TimerTimeOver tick start the minute count again from
            ' 1.
            Kount1 = 0
            mnuSales_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdProduct_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdProduct.Click
        If ProductMaster = "True" Then
            mnuProductMaster_Click(Me, e)
        Else
            MsgPermision()
        End If

    End Sub


    Private Sub cmdAccount_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAccount.Click
        If AccountMaster = "True" Then
            mnuAccountMaster_Click(Me, e)
        Else
            MsgPermision()
        End If

    End Sub


    Private Sub cmdUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUser.Click
        If UserMaster = "True" Then
            mnuUserMaster_Click_1(Me, e)
        Else
            MsgPermision()
        End If

    End Sub
    ''' <summary>
    ''' Resets the shared kount counter that Timer1_Tick uses to cycle its colours. Because kount is
    ''' set to 0 just above, the Select always takes its Case 0 branch.
    ''' </summary>
    Private Sub TimerBackup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBackup.Tick

        kount = 0

        Select Case kount

            Case 0

            Case Else
                Timer1.Enabled = False
                Me.Close()
        End Select

        If kount = 0 Then
            kount = 0
        End If

    End Sub
    ''' <summary>
    ''' Decides from tblBackup whether a timed backup is due. It runs Backup, BackupDelete and
    ''' BackupSubmit in the same order as mnuBackup_Click, but it does not create the backup folders
    ''' first.
    ''' </summary>
    Private Sub AutomaticBackup()


        Try


            Dim strSLMax As String
            Dim cmdSLMax As OleDbCommand
            Dim adpSLMax As OleDbDataAdapter
            Dim dstSLMax As DataSet

            strQuery = "Select max(sl) from tblBackup "
            dstSLMax = New DataSet()
            cmdSLMax = New OleDbCommand(strQuery, conSoft)
            adpSLMax = New OleDbDataAdapter(cmdSLMax)
            adpSLMax.Fill(dstSLMax)
            ' The query runs again through ExecuteScalar. On an empty tblBackup the result is
            ' DBNull, so "0" is returned: no row has that serial, and the first backup is taken.
            strSLMax = IIf(IsDBNull(cmdSLMax.ExecuteScalar()), "0", cmdSLMax.ExecuteScalar())
            Sl = strSLMax
            ' Sl is joined into the SQL as a bare number. When the table is empty, the "0" matches
            ' no row, so LastBackup keeps its earlier value.
            loadindividualLastBackup("Select * from tblBackup where Sl=" & Sl & " ")

            Dim dateUp As DateTime

            dateUp = Now()


            ' Worked example: the last backup was at 10:00 and Minute is 5, so LastBackup is
            ' 10:05. A call at 10:06 takes a backup; a call at 10:04 does nothing.
            If LastBackup < dateUp Then
                ' Backup has no handler of its own. If a file copy throws, control jumps to the
                ' Catch below, and BackupDelete and BackupSubmit are skipped, so no row is
                ' recorded.
                Backup()
                BackupDelete()
                BackupSubmit()

            Else

            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Loads the BackupDateTime of the first row returned by strsql into LastBackup, then moves it
    ''' forward by Minute minutes. If no row matches, LastBackup is left unchanged.
    ''' </summary>
    Private Sub loadindividualLastBackup(ByVal strsql As String)
        Try
            Dim acpdr As OleDbDataAdapter
            Dim drow As DataRow

            Dim dts As New DataSet
            dts.Clear()
            acpdr = New OleDbDataAdapter(strsql, conSoft)
            acpdr.Fill(dts, "tblBackup")


            If dts.Tables("tblBackup").Rows.Count > 0 Then
                drow = dts.Tables("tblBackup").Rows(0)

                LastBackup = CDate(drow("BackupDateTime"))
                acpdr.Dispose()
                dts.Dispose()
                ' Minute is the form-level value that TimerTimeOver_Tick sets, so the backup
                ' interval grows with that timer's count.
                LastBackup = DateAdd(DateInterval.Minute, Minute, LastBackup)

            End If

        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Stores the BackupName of the first matching row in LstBackup. If no row matches, LstBackup
    ''' keeps its value from an earlier call.
    ''' </summary>
    Private Sub loadBackupName(ByVal strsql As String)
        Try
            Dim acpdr As OleDbDataAdapter
            Dim drow As DataRow
            Dim dts As New DataSet
            dts.Clear()
            acpdr = New OleDbDataAdapter(strsql, conSoft)
            acpdr.Fill(dts, "tblBackup")

            If dts.Tables("tblBackup").Rows.Count > 0 Then
                drow = dts.Tables("tblBackup").Rows(0)
                LstBackup = drow("BackupName").ToString
                acpdr.Dispose()
                dts.Dispose()
            End If

        Catch
            MsgBox(Err.Description)
        End Try
    End Sub

    'BACK UP DELETE
    Private Sub BackupDelete()
        ' Removes at most one backup per call: the row with the lowest Sl and its files. The count
        ' is taken before BackupSubmit inserts the new row.
        Try

            Dim cmdSL As OleDbCommand
            Dim adpSL As OleDbDataAdapter
            Dim dstSL As DataSet
            Dim strSL As String

            Dim file As String
            Dim file1 As String
            Dim file2 As String
            Dim FSO As Object
            Dim FSO1 As Object
            Dim FSO2 As Object

            strQuery = "select count(*) from tblBackup "
            mytable = getSQLResult(strQuery, False)
            var = mytable.Rows(0).Item(0)


            ' Worked example: with 11 rows, the oldest is deleted, leaving 10, and BackupSubmit
            ' then adds one, giving 11 again. With exactly 10 rows nothing is deleted, and the
            ' insert also brings the table to 11.
            If Val(var) > 10 Then
                strQuery = "Select Min(Sl) from tblBackup"

                dstSL = New DataSet()
                cmdSL = New OleDbCommand(strQuery, conSoft)
                adpSL = New OleDbDataAdapter(cmdSL)
                adpSL.Fill(dstSL)

                strSL = IIf(IsDBNull(cmdSL.ExecuteScalar()), "", cmdSL.ExecuteScalar())

                ' LstBackup holds the name without folder or extension, as Backup stored it in
                ' BackupName.
                loadBackupName("Select * from tblBackup where Sl=" & strSL & "")
                FSO = CreateObject("Scripting.FileSystemObject")
                FSO1 = CreateObject("Scripting.FileSystemObject")
                FSO2 = CreateObject("Scripting.FileSystemObject")

                ' These paths rebuild the three copies that Backup wrote: the same folder, the
                ' stored name, and ".Accdb". A file is deleted only where it exists, so a copy
                ' missing from one folder does not stop the others from being removed.
                file = Application.StartupPath & "\BackUp\" & LstBackup & ".Accdb"
                file1 = IO.Path.GetFullPath("C:\MyDBFolder\BackUp\" & LstBackup & ".Accdb")
                file2 = IO.Path.GetFullPath("D:\MyDBFolder\BackUp\" & LstBackup & ".Accdb")
                If System.IO.File.Exists(file) Then
                    FSO.GetFile(Application.StartupPath & "\BackUp\" & LstBackup & ".Accdb").Delete()
                End If
                If System.IO.File.Exists(file1) Then
                    FSO1.GetFile(file1).Delete()
                End If
                If System.IO.File.Exists(file2) Then
                    FSO2.GetFile(file2).Delete()

                End If

                ' The row is deleted after its files, by the same Sl read above.
                strQuery = "Delete * from tblBackup where Sl= " & strSL & " "
                getSQLResult(strQuery, False)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'BACK UP SUBMIT TO TABLE
    Private Sub BackupSubmit()
        ' Inserts one tblBackup row holding the current time and the BackupName that Backup last
        ' set. Because Now() is read here, the recorded time is slightly later than the time in
        ' the file name.
        Try
            Dim BackupDateTime As Date


            BackupDateTime = Now()


            ' OLE DB binds "?" placeholders by position, not by name. The two parameters below
            ' must therefore be added in column order: the date first, then the name.
            strQuery5 = "insert into tblBackup(BackupDateTime,BackUpName) values(?,?)"
            If conSoft.State = ConnectionState.Closed Then
                conSoft.Open()
            End If
            Me.dbSqlCommand = New OleDb.OleDbCommand()
            Me.dbSqlCommand.Connection = conSoft
            Me.dbSqlCommand.CommandText = strQuery5
            Me.dbSqlCommand.CommandType = CommandType.Text
            Me.dbSqlCommand.Parameters.Add("BackupDateTime", OleDbType.Date).Value = BackupDateTime
            ' A BackupName of Nothing is stored as an empty string.
            Me.dbSqlCommand.Parameters.AddWithValue("BackUpName", If(BackupName, ""))
            Me.dbSqlCommand.ExecuteNonQuery()


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Each tick gives both links the next colour. Even kount values show the date and odd values
    ''' show the time. For example, kount 3 turns them cyan and shows the time, and the next tick
    ''' uses Case 4.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Select Case kount
            Case 0
                lnkFirm.LinkColor = Color.Lime
                lnkTime.LinkColor = Color.Lime
                lnkTime.Text = Format(Now(), "d-MMM-yyyy")


            Case 1
                lnkFirm.LinkColor = Color.Plum
                lnkTime.LinkColor = Color.Plum
                lnkTime.Text = Format(Now(), "hh:mm:ss tt")
            Case 2
                lnkFirm.LinkColor = Color.Yellow
                lnkTime.LinkColor = Color.Yellow
                lnkTime.Text = Format(Now(), "d-MMM-yyyy")
            Case 3
                lnkFirm.LinkColor = Color.Cyan
                lnkTime.LinkColor = Color.Cyan
                lnkTime.Text = Format(Now(), "hh:mm:ss tt")
            Case 4
                lnkFirm.LinkColor = Color.Pink
                lnkTime.LinkColor = Color.Pink
                lnkTime.Text = Format(Now(), "d-MMM-yyyy")
            Case 5
                lnkFirm.LinkColor = Color.Gold
                lnkTime.LinkColor = Color.Gold
                lnkTime.Text = Format(Now(), "hh:mm:ss tt")
            Case 6
                lnkFirm.LinkColor = Color.SkyBlue
                lnkTime.LinkColor = Color.SkyBlue
                lnkTime.Text = Format(Now(), "d-MMM-yyyy")
            Case 7
                lnkFirm.LinkColor = Color.Orange
                lnkTime.LinkColor = Color.Orange
                lnkTime.Text = Format(Now(), "hh:mm:ss tt")
            Case 8
                lnkFirm.LinkColor = Color.White
                lnkTime.LinkColor = Color.White
                lnkTime.Text = Format(Now(), "d-MMM-yyyy")
            Case 9
                lnkFirm.LinkColor = Color.LightCoral
                lnkTime.LinkColor = Color.LightCoral
                lnkTime.Text = Format(Now(), "hh:mm:ss tt")
            Case 10
                lnkFirm.LinkColor = Color.GreenYellow
                lnkTime.LinkColor = Color.GreenYellow
                lnkTime.Text = Format(Now(), "d-MMM-yyyy")


            Case Else
                Timer1.Enabled = False
                Me.Close()
        End Select

        ' kount wraps from 10 back to 0, so repeated ticks cycle through Cases 0 to 9.
        kount = kount + 1
        If kount = 10 Then kount = 0
    End Sub

    ''' <summary>
    ''' Makes sure all three backup folders exist, then runs the same three backup steps as
    ''' AutomaticBackup.
    ''' </summary>
    Private Sub mnuBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackup.Click
        Dim MyDirectory As String
        Dim MyData As String
        Dim MyData1 As String

        MyData = IO.Path.GetFullPath("C:\MyDBFolder\BackUp")
        MyData1 = IO.Path.GetFullPath("D:\MyDBFolder\BackUp")
        MyDirectory = Application.StartupPath & "\BackUp"

        If System.IO.Directory.Exists(MyDirectory) Then
        Else
            MkDir(MyDirectory)
        End If


        If System.IO.Directory.Exists(MyData) Then
            If System.IO.Directory.Exists(MyData1) Then
            Else


                ' MkDir creates one folder level at a time, so the parent MyDBFolder is made
                ' before its BackUp subfolder.
                MkDir(IO.Path.GetFullPath("D:\MyDBFolder"))
                MkDir(MyData1)


            End If
        Else

            MkDir(IO.Path.GetFullPath("C:\MyDBFolder"))
            MkDir(MyData)
            If System.IO.Directory.Exists(MyData1) Then
            Else


                MkDir(IO.Path.GetFullPath("D:\MyDBFolder"))
                MkDir(MyData1)

            End If
        End If


        ' Backup must run first: it sets BackupName, which BackupSubmit stores. BackupDelete runs
        ' between them so that the count it checks does not yet include the new backup.
        Backup()

        BackupDelete()
        BackupSubmit()

    End Sub

    ''' <summary>
    ''' Copies the database file at StartupPath\Database\dbname.Accdb into the three backup folders,
    ''' using the same time-stamped file name in each.
    ''' </summary>
    Private Sub Backup()

        Dim BackupDateTime As Date
        Dim File As String
        Dim StartupPath, StartupPath2, StartupPath3 As String

        File = Application.StartupPath & "\Database\" & dbname & ".Accdb"

        BackupDateTime = Now


        StartupPath = Application.StartupPath & "\BackUp"
        StartupPath2 = "C:\MyDBFolder\BackUp"
        StartupPath3 = "D:\MyDBFolder\BackUp"


        Dim time1 As String
        ' Hyphens replace colons, which Windows file names cannot contain. The hours use the
        ' 12-hour clock with no AM/PM, so 14:07:09 becomes "02-07-09".
        time1 = Format(BackupDateTime, "dd-MMM-yy hh-mm-ss")

        StartupPath = StartupPath & "\" & dbname & " " & time1 & ".Accdb"
        BackupName = StartupPath

        StartupPath2 = StartupPath2 & "\" & dbname & " " & time1 & ".Accdb"
        StartupPath3 = StartupPath3 & "\" & dbname & " " & time1 & ".Accdb"

        FileCopy(File, StartupPath)
        FileCopy(File, StartupPath2)
        FileCopy(File, StartupPath3)

        ' BackupName is overwritten with the bare name, without folder or extension; BackupSubmit
        ' stores this value and BackupDelete rebuilds paths from it.
        BackupName = dbname & " " & time1

    End Sub
    Private Sub mnuRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRestore.Click
        ' All child forms are closed before the restore screen opens.
        CloseAllToolStripMenuItem_Click(Me, e)

        frmRestore.MdiParent = Me
        frmRestore.Show()
    End Sub

    Private Sub mnuStockStatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStockStatement.Click
        If StockStatement = "True" Then
            frmStockStatement.MdiParent = Me
            frmStockStatement.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdLetterHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLetterHead.Click
        If LetterHead = "True" Then
            mnuLetterHead_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Sets Minute to Kount1 + 1, for Kount1 from 0 to 10, and shows it in Label1. For example,
    ''' Kount1 4 gives Minute 5. AutomaticBackup's interval reads this same Minute value.
    ''' </summary>
    Private Sub TimerTimeOver_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTimeOver.Tick
        Select Case Kount1

            Case 0
                Minute = 1
                Label1.Text = Minute
            Case 1
                Minute = 2
                Label1.Text = Minute
            Case 2
                Minute = 3
                Label1.Text = Minute
            Case 3
                Minute = 4
                Label1.Text = Minute
            Case 4
                Minute = 5
                Label1.Text = Minute
            Case 5
                Minute = 6
                Label1.Text = Minute
            Case 6
                Minute = 7
                Label1.Text = Minute
            Case 7
                Minute = 8
                Label1.Text = Minute
            Case 8
                Minute = 9
                Label1.Text = Minute
            Case 9
                Minute = 10
                Label1.Text = Minute
            Case 10
                Minute = 11
                Label1.Text = Minute

            Case Else
                TimerTimeOver.Enabled = False
                Me.Close()
        End Select
        Kount1 = Kount1 + 1
        If Kount1 = 10 Then Kount1 = 0
        ' When Minute reaches 11, the timer stops first and then frmTimeOver is shown modally, so
        ' no further tick can run while the dialog is open.
        If Minute = 11 Then
            TimerTimeOver.Enabled = False
            frmTimeOver.ShowDialog()
        End If
    End Sub

    Private Sub MDIForm1_MenuStart(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.MenuStart
        ' Opening a menu resets kount, so Timer1_Tick starts its colour cycle again from Case 0.
        kount = 0
    End Sub

    Private Sub mnuRepairDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRepairDatabase.Click
        CloseAllToolStripMenuItem_Click(Me, e)
        Repair()
    End Sub

    ''' <summary>
    ''' conSoft is closed first so that the database file is not held open during the compaction.
    ''' </summary>
    Function Repair()
        Try
            conSoft.Close()
            Dim engine As New JRO.JetEngine
            Dim sourceconn As String
            Dim destconn As String
            destconn = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
                "Jet OLEDB:Database Password='<db-password>';" & _
                "Data Source=" & DBLocation & dbname & ".Accdb"
            sourceconn = "Provider=Microsoft.ACE.OLEDB.12.0;" & _
               "Jet OLEDB:Database Password='<db-password>';" & _
               "Data Source=" & Application.StartupPath & "\Backup\WelreTro.mdb"

            ' Any earlier WelreTro.mdb is deleted first, because JRO's CompactDatabase does not
            ' write over an existing target file.
            If System.IO.File.Exists(Application.StartupPath & "\Backup\WelreTro.mdb") Then
                Kill(Application.StartupPath & "\Backup\WelreTro.mdb")
            End If
            ' The first argument is the source. The live database is compacted into
            ' Backup\WelreTro.mdb, and the new copy is then copied back over it.
            engine.CompactDatabase(destconn, sourceconn)
            engine = Nothing


            Dim file As String
            Dim file1 As String
            file = Application.StartupPath & "\Backup\WelreTro.mdb"
            file1 = DBLocation & dbname & ".Accdb"

            ' The compacted file replaces the live database at DBLocation.
            FileCopy(file, file1)

            ' StartingConnection runs after the copy, so the new connection opens the compacted
            ' file. The message box appears only if every step above succeeded.
            Call StartingConnection()
            MsgBox("Repair successfully.")
            conSoft.Close()

        Catch
            MsgBox(Err.Description)
        End Try
    End Function
#End Region

#Region "Purchase"

    Private Sub mnuPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPurchase.Click
        If Purchase = "True" Then
            frmPurchase.MdiParent = Me
            frmPurchase.Show()
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPurchase.Click
        If Purchase = "True" Then
            mnuPurchase_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub


#End Region

#Region "stock"

    ''' <summary>
    ''' Opens the stock screen with no permission flag check; cmdStock_Click below calls it
    ''' directly.
    ''' </summary>
    Private Sub mnuStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStock.Click
        FrmStock.MdiParent = Me
        FrmStock.Show()
    End Sub

    Private Sub cmdCreditNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreditNote.Click
        If CreditNote = "True" Then
            mnuCreditNote_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdDebitNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDebitNote.Click
        If DebitNote = "True" Then
            mnuDebitNote_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub cmdStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStock.Click
        mnuStock_Click(Me, e)
    End Sub

    Private Sub mnuControlRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuControlRoom.Click
        frmControlRoom.MdiParent = Me
        frmControlRoom.Show()
    End Sub

    Private Sub mnuDeleteAllData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteAllData.Click
        CloseAllToolStripMenuItem_Click(Me, e)
        frmResetInvNoCashBookNo.MdiParent = Me
        frmResetInvNoCashBookNo.Show()
    End Sub

    Private Sub mnuUpdation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdation.Click
        frmUpdation.MdiParent = Me
        frmUpdation.Show()
    End Sub

    Private Sub TimerScroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerScroll.Tick
        ' Moves the label one pixel left on each tick. For example, with a width of 200, it jumps
        ' to the status strip's right edge once Left goes below -200, so it scrolls in again from
        ' the right.
        lblScroll1.Left = lblScroll1.Left - 1
        If lblScroll1.Left < -lblScroll1.Width Then lblScroll1.Left = StatusStrip.Width
    End Sub


#End Region

#Region "Recylce Bin"

    Private Sub mnuRecycleBin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRecycleBin.Click
        CloseAllToolStripMenuItem_Click(Me, e)
        frmRecycleBin.MdiParent = Me
        frmRecycleBin.Show()
    End Sub

#End Region

#Region "General Master"

    Private Sub cmdGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGeneral.Click
        If GeneralMaster = "True" Then
            mnuGeneralMaster_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub mnuCloseYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCloseYear.Click
        CloseAllToolStripMenuItem_Click(Me, e)
        frmCloseFinancialYear.MdiParent = Me
        frmCloseFinancialYear.Show()
    End Sub

    Private Sub mnuSales2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSales2.Click
        ' With permission, this only shows a message; without it, it shows the permission message.
        If Sales2 = "True" Then
            MsgBox("Not available.")
        Else
            MsgPermision()
        End If
    End Sub


#End Region

#Region "Day Sheet"

    Private Sub mnuDaySheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDaySheet.Click
        frmDaySheet.MdiParent = Me
        frmDaySheet.Show()
    End Sub


#End Region

#Region "Order Book"

    Private Sub mnuOrderBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOrderBook.Click
        If OrderBook = "True" Then
            frmOrderBook.MdiParent = Me
            frmOrderBook.Show()
        Else
            MsgPermision()
        End If
    End Sub


#End Region

#Region "Data Transfer"

    Private Sub mnuDataTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDataTransfer.Click
        CloseAllToolStripMenuItem_Click(Me, e)
        ' A backup is taken before the password prompt, so one is made even when the password is
        ' wrong or the prompt is cancelled.
        mnuBackup_Click(Me, e)


        ' SalesDataTransfer runs only when the entered text matches exactly.
        If InputBox("Please enter password.", "PATH") = "<transfer-password>" Then
            SalesDataTransfer()
        End If
    End Sub

#End Region

#End Region


End Class
