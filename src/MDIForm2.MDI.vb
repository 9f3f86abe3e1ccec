' Runs the main MDI window's database backup cycle and its menu and toolbar commands.
' AutomaticBackup reads the newest tblBackup row, adds the Minute count kept by TimerTimeOver to
' its time and, once that moment has passed, copies the Access database; mnuBackup_Click does the
' same on demand after making sure the backup folders exist. Backup, BackupDelete and BackupSubmit
' run in that order: copy the file, prune old copies and rows once ten are recorded, then record
' the name Backup left in the shared BackupName field. Menu handlers open child forms with this
' form as MdiParent, most only when a permission string is not "False", and toolbar buttons
' forward to those menu handlers. Three timers cycle the status colours and date or time, count
' minutes, and scroll a status label.
Imports System.Management
Imports System.Data.OleDb
Imports System.Drawing.Drawing2D
Partial Public Class MDIForm2
    Inherits System.Windows.Forms.Form
#Region " Declaration "
#End Region


    ''''''''''''''''''''''''''''''''''Form Event Start Here From Here''''''''''''''''''''''''''''

#Region " MDIFOrm_Load"

#End Region

#Region " Genaral Use"
   
#End Region
#Region "Backup and Its Related Fuction"
    ''' <summary>
    ''' Backs up only when the newest recorded backup, shifted by Minute minutes, lies in the past;
    ''' otherwise it returns without touching files or tables.
    ''' </summary>
    Private Sub AutomaticBackup()
        Try
            ' max(sl) is the serial of the newest backup; on an empty table it is DBNull, which
            ' maps to "0", so Sl becomes 0.
            strQuery = "Select max(sl) from tblBackup "
            Dim dt As New DataSet
            Dim adp As OleDbDataAdapter
            Dim cmd As New OleDbCommand(strQuery, conSoft)
            adp = New OleDbDataAdapter(cmd)
            adp.Fill(dt)
            Dim strBackupSl As String = IIf(IsDBNull(cmd.ExecuteScalar()), "0", cmd.ExecuteScalar())
            Sl = CInt(strBackupSl)

            ' When no row matches Sl, LastBackup keeps whatever value it held before, and the
            ' comparison below uses that value.
            loadindividualLastBackup("Select * from tblBackup where Sl=" & Sl & " ")
            Dim cTime As DateTime
            cTime = Now
            ' LastBackup already includes the Minute offset: a stored time of 10:00 with Minute 3
            ' gives 10:03, so a call at 10:02 exits and one at 10:04 backs up.
            If LastBackup < cTime Then
                ' Pruning and recording run only when Backup reports that the local copy was made.
                If Backup() Then
                    BackupDelete()
                    BackupSubmit()
                End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Reads the first row of strsql into LastBackup and moves it forward by the current Minute
    ''' value; with no rows LastBackup is left untouched, and any error only shows a message.
    ''' </summary>
    Private Sub loadindividualLastBackup(ByVal strsql As String)
        Try
            Dim iDs As New DataSet
            Dim oDa As OleDbDataAdapter
            Dim oDr As DataRow
            iDs.Clear()
            oDa = New OleDbDataAdapter(strsql, conSoft)
            oDa.Fill(iDs, "tblBackup")
            If iDs.Tables("tblBackup").Rows.Count > 0 Then
                oDr = iDs.Tables("tblBackup").Rows(0)
                LastBackup = CDate(oDr("BackupDateTime"))
                oDa.Dispose()
                iDs.Dispose()

                LastBackup = DateAdd(DateInterval.Minute, Minute, LastBackup)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub
    Private Sub BackupDelete()
        Try
            ' mytable is a form-level field, replaced on each call; ordering by SL puts the oldest
            ' backups first.
            mytable = getSQLResult("select SL,BackupName from tblBackup order by SL", False)

            If mytable.Rows.Count >= 10 Then
                ' For i runs 0 To n inclusive, so Count - 9 rows go: with 12 rows n is 2, rows 0
                ' to 2 are removed and 9 remain, which makes 10 after BackupSubmit adds the new
                ' one; with exactly 10 rows, one goes.
                Dim n As Integer = mytable.Rows.Count - 10
                For i = 0 To n
                    Var1 = mytable.Rows(i).Item(0).ToString 'Sl no of tblBackup
                    LstBackup = mytable.Rows(i).Item(1).ToString 'BackupName with path
                    Dim FileSystemObject1 As Object
                    Dim FileSystemObject2 As Object
                    Dim FileSystemObject3 As Object
                    Dim File As Object
                    Dim File2 As Object
                    Dim File3 As Object
                    ' These paths must match what Backup writes: the same three folders, the
                    ' stored name and the .Accdb extension; the drive paths pass through
                    ' GetFullPath just as in mnuBackup_Click.
                    Dim Drive1 As String = DBLocation & "\BackUp\" & LstBackup & ".Accdb"
                    Dim Drive2 As String = IO.Path.GetFullPath(Backup1 & ":\MyDBFolder\BackUp\" & LstBackup & ".Accdb")
                    Dim Drive3 As String = IO.Path.GetFullPath(Backup2 & ":\MyDBFolder\BackUp\" & LstBackup & ".Accdb")
                    FileSystemObject1 = CreateObject("Scripting.FileSystemObject")
                    FileSystemObject2 = CreateObject("Scripting.FileSystemObject")
                    FileSystemObject3 = CreateObject("Scripting.FileSystemObject")
                    ' Each copy is checked on its own, so a drive that is absent or never received
                    ' the copy is skipped without stopping the loop.
                    If IO.File.Exists(Drive1) = True Then
                        File = FileSystemObject1.GetFile(Drive1)
                        File.Delete()
                    End If
                    If IO.File.Exists(Drive2) = True Then
                        File2 = FileSystemObject2.GetFile(Drive2)
                        File2.Delete()
                    End If
                    If IO.File.Exists(Drive3) = True Then
                        File3 = FileSystemObject3.GetFile(Drive3)
                        File3.Delete()
                    End If
                    ' The table row is removed after its files, using the SL read above, so the
                    ' next pass no longer counts it.
                    strQuery = "Delete * from tblBackup where Sl= " & Var1 & " "
                    getSQLResult(strQuery, False)
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Records the backup just made, stamped with the current time; AutomaticBackup later reads
    ''' this row as the latest backup through max(sl).
    ''' </summary>
    Private Sub BackupSubmit()
        Try
            Dim StrDateTime As DateTime = Now

            ' OleDb binds ? placeholders by position, so the Parameters.Add calls below must
            ' follow the column order; the parameter names play no part in matching.
            strQuery5 = "insert into tblBackup(BackupDateTime,BackUpName) values(?,?)"

            ' The shared connection is opened if needed and left open afterwards.
            If conSoft.State = ConnectionState.Closed Then
                conSoft.Open()
            End If

            dbSqlCommand = New OleDbCommand
            dbSqlCommand.Connection = conSoft
            dbSqlCommand.CommandText = strQuery5
            dbSqlCommand.CommandType = CommandType.Text
            dbSqlCommand.Parameters.Add("@BackupDateTime", OleDbType.Date).Value = StrDateTime
            ' A Nothing BackupName is stored as an empty string instead of failing the insert.
            dbSqlCommand.Parameters.Add("@BackupName", OleDbType.VarWChar).Value = If(BackupName, "")
            dbSqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Each tick gives lnkFirm and lnkTime one colour and alternates lnkTime between the date on
    ''' even kount values and the clock time on odd ones.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Select Case kount
            Case 0
                lnkFirm.LinkColor = Color.Lime
                lnkTime.LinkColor = Color.Lime
                lnkTime.Text = Format(Now, "d-MMM-yyyy")
            Case 1
                lnkFirm.LinkColor = Color.Plum
                lnkTime.LinkColor = Color.Plum
                lnkTime.Text = Format(Now, "hh:mm:ss tt")
            Case 2
                lnkFirm.LinkColor = Color.Yellow
                lnkTime.LinkColor = Color.Yellow
                lnkTime.Text = Format(Now, "d-MMM-yyyy")
            Case 3
                lnkFirm.LinkColor = Color.Cyan
                lnkTime.LinkColor = Color.Cyan
                lnkTime.Text = Format(Now, "hh:mm:ss tt")
            Case 4
                lnkFirm.LinkColor = Color.Pink
                lnkTime.LinkColor = Color.Pink
                lnkTime.Text = Format(Now, "d-MMM-yyyy")
            Case 5
                lnkFirm.LinkColor = Color.Gold
                lnkTime.LinkColor = Color.Gold
                lnkTime.Text = Format(Now, "hh:mm:ss tt")
            Case 6
                lnkFirm.LinkColor = Color.SkyBlue
                lnkTime.LinkColor = Color.SkyBlue
                lnkTime.Text = Format(Now, "d-MMM-yyyy")
            Case 7
                lnkFirm.LinkColor = Color.Orange
                lnkTime.LinkColor = Color.Orange
                lnkTime.Text = Format(Now, "hh:mm:ss tt")
            Case 8
                lnkFirm.LinkColor = Color.White
                lnkTime.LinkColor = Color.White
                lnkTime.Text = Format(Now, "d-MMM-yyyy")
            Case 9
                lnkFirm.LinkColor = Color.LightCoral
                lnkTime.LinkColor = Color.LightCoral
                lnkTime.Text = Format(Now, "hh:mm:ss tt")
            Case 10
                lnkFirm.LinkColor = Color.GreenYellow
                lnkTime.LinkColor = Color.GreenYellow
                lnkTime.Text = Format(Now, "d-MMM-yyyy")
            Case Else
                Timer1.Enabled = False
                Me.Close()
        End Select
        ' kount returns to 0 on reaching 10, so successive ticks cycle through cases 0 to 9;
        ' MDIForm2_MenuStart also resets it.
        kount = kount + 1
        If kount = 10 Then
            kount = 0
        End If
    End Sub
    ''' <summary>
    ''' Manual backup: falls back to drives C and D when none are set, makes sure the three BackUp
    ''' folders exist, then runs the same copy, prune and record sequence as AutomaticBackup.
    ''' </summary>
    Private Sub mnuBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackup.Click
        Try
            If Backup1 = "" Then Backup1 = "C"
            If Backup2 = "" Then Backup2 = "D"
            ' Full paths: a drive letter is no root under Mono, where the folder checks and MkDir would
            ' take "C:\MyDBFolder" as one name while FileCopy maps it to C:/MyDBFolder.
            Dim DbFolder As String = IO.Path.GetFullPath(Backup1 + ":\MyDBFolder\BackUp")
            Dim Dbfolder1 As String = IO.Path.GetFullPath(Backup2 + ":\MyDBFolder\BackUp")
            Dim DbFolder2 As String = DBLocation & "\BackUp"
            ' The local folder is created outside the inner Try blocks, so a failure here reaches
            ' the outer Catch and no backup runs at all.
            If IO.Directory.Exists(DbFolder2) Then
            Else
                MkDir(DbFolder2)
            End If
            ' Each drive has its own Try, so a missing primary drive shows its own message and the
            ' secondary drive is still prepared.
            Try
                If IO.Directory.Exists(DbFolder) Then
                Else
                    MkDir(IO.Path.GetFullPath(Backup1 + ":\MyDBFolder")) 'Main folder
                    MkDir(DbFolder) 'sub folder
                End If
            Catch
                MsgBox("Plese set the Primary backup drive from Control Room.")
            End Try
            Try
                If IO.Directory.Exists(Dbfolder1) Then
                Else
                    MkDir(IO.Path.GetFullPath(Backup2 + ":\MyDBFolder"))
                    MkDir(Dbfolder1) 'sub folder
                End If
            Catch
                MsgBox("Plese set the Secondary backup drive from Control Room.")
            End Try
            ' Pruning and recording follow only when Backup reports the local copy as made.
            If Backup() Then
                BackupDelete()
                BackupSubmit()
            End If
        Catch
            MsgBox("Plese set the drive for backup from Control Room.")
        End Try
    End Sub
    ''' <summary>True once the copy into DBLocation\BackUp is made: old backups are pruned and the new one recorded only then.</summary>
    Private Function Backup() As Boolean
        Try
            ' MyPath is the live database file from which all three copies are made.
            Dim MyPath As String = DBLocation & dbname & ".Accdb"
            Dim StrDateTime As DateTime = Now
            Dim FolderPath As String
            Dim FolderPath1 As String
            Dim FolderPath2 As String
            FolderPath = DBLocation & "\BackUp"
            FolderPath1 = Backup1 + ":\MyDBFolder\BackUp"
            FolderPath2 = Backup2 + ":\MyDBFolder\BackUp"

            ' Hyphens stand in for colons because Windows file names cannot contain colons; one
            ' stamp is shared by all three copies, so they carry the same name.
            Dim MyDate = Format(StrDateTime, "dd-MMM-yy hh-mm-ss")
            FolderPath = DBLocation & "\BackUp\" & dbname & " " & MyDate & ".Accdb"
            ' The stored name has no folder and no extension, whichever drive copy fails. BackupDelete
            ' adds both back for each of the three folders, so the two must build the same names.
            BackupName = dbname & " " & MyDate
            FolderPath1 = Backup1 + ":\MyDBFolder\BackUp\" & dbname & " " & MyDate & ".Accdb"
            FolderPath2 = Backup2 + ":\MyDBFolder\BackUp\" & dbname & " " & MyDate & ".Accdb"


            FileCopy(MyPath, FolderPath)
            ' Backup becomes True right after the local copy, so a failed drive copy below jumps
            ' to Catch yet still returns True, and the backup is pruned and recorded.
            Backup = True
            FileCopy(MyPath, FolderPath1)
            FileCopy(MyPath, FolderPath2)
        Catch
            MsgBox("Plese set the drive for backup from Control Room.")
        End Try
    End Function
    ''' <summary>
    ''' All child forms are closed before the restore form opens.
    ''' </summary>
    Private Sub mnuRestore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRestore.Click
        CloseAllToolStripMenuItem_Click(Me, e)
        frmRestore.MdiParent = Me
        frmRestore.Show()
    End Sub
#End Region

    ''''''''''''''''''''''''''Stock Menu's Start Here''''''''''''''''''''''''''''''''
#Region "Stock"

    ''' <summary>
    ''' Permission fields are strings: any value other than "False", an empty one included, grants
    ''' access.
    ''' </summary>
    Private Sub mnuStockStatement_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStockStatement.Click
        If StockStatement <> "False" Then
            frmStockStatement.MdiParent = Me
            frmStockStatement.Show()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Toolbar button: checks LetterHead, then forwards to the menu handler.
    ''' </summary>
    Private Sub cmdLetterHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLetterHead.Click
        If LetterHead <> "False" Then
            mnuLetterHead_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub
#End Region

#Region "Jewellary"
   
#End Region

    ''' <summary>
    ''' Each tick sets Minute to Kount1 + 1 and shows it in Label1; Minute is the offset
    ''' loadindividualLastBackup adds to the last backup time.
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
        ' Kount1 returns to 0 at 10, so successive ticks set Minute from 1 to 10 and then start
        ' over.
        Kount1 = Kount1 + 1
        If Kount1 = 10 Then
            Kount1 = 0
        End If

        ' At Minute 11 the timer stops and frmTimeOver is shown modally, blocking this form until
        ' it closes.
        If Minute = 11 Then
            TimerTimeOver.Enabled = False
            frmTimeOver.ShowDialog()
        End If
    End Sub

    Private Sub MDIForm2_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub

    ''' <summary>
    ''' Opening a menu restarts Timer1's colour cycle at case 0.
    ''' </summary>
    Private Sub MDIForm2_MenuStart(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.MenuStart
        kount = 0
    End Sub

    ''' <summary>
    ''' CompanyNature "Rice Meal" gets the paddy purchase form; every other value gets frmPurchase.
    ''' </summary>
    Private Sub mnuPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPurchase.Click
        If Purchase <> "False" Then
            If CompanyNature = "Rice Meal" Then
                frmPurchasePaddy.MdiParent = Me
                frmPurchasePaddy.Show()
            Else
                frmPurchase.MdiParent = Me
                frmPurchase.Show()
            End If
        Else
            MsgPermision()
        End If

    End Sub

    ''' <summary>
    ''' Checks Purchase before forwarding; mnuPurchase_Click then checks it a second time.
    ''' </summary>
    Private Sub cmdPurchase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPurchase.Click
        If Purchase <> "False" Then
            mnuPurchase_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub

    Private Sub mnuStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStock.Click
        If Stock <> "False" Then

            FrmStock.MdiParent = Me
            FrmStock.Show()
        Else
            MsgPermision()
        End If
    End Sub
    ''' <summary>
    ''' Toolbar buttons check the same permission field as the menu item, then forward to its
    ''' handler.
    ''' </summary>
    Private Sub cmdCreditNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCreditNote.Click
        If CreditNote <> "False" Then
            mnuCreditNote_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub
    Private Sub cmdDebitNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDebitNote.Click
        If DebitNote <> "False" Then
            mnuDebitNote_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub
   
    ''' <summary>
    ''' No check here; mnuStock_Click applies the Stock check.
    ''' </summary>
    Private Sub cmdStock_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdStock.Click
        mnuStock_Click(Me, e)
    End Sub
    
    ''' <summary>
    ''' Opens without any permission check.
    ''' </summary>
    Private Sub mnuControlRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuControlRoom.Click
        frmControlRoom.MdiParent = Me
        frmControlRoom.Show()

    End Sub

    ''' <summary>
    ''' Children are closed and a backup is taken before the delete form opens.
    ''' </summary>
    Private Sub mnuDeleteAllData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDeleteAllData.Click
        CloseAllToolStripMenuItem_Click(Me, e)
        mnuBackup_Click(Me, e)
        frmDeleteAllData.MdiParent = Me
        frmDeleteAllData.Show()
    End Sub

    ''' <summary>
    ''' A backup is taken first, except when MBId equals one fixed value.
    ''' </summary>
    Private Sub mnuUpdation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdation.Click
        If MBId <> "BSN12345678901234567" Then mnuBackup_Click(Me, e)
        frmUpdation.MdiParent = Me
        frmUpdation.Show()
    End Sub
    ''' <summary>
    ''' Moves lblScroll1 one pixel left per tick; once it is fully off the left edge (Left below
    ''' -150 for a 150-pixel label) it restarts at the status strip's right edge.
    ''' </summary>
    Private Sub TimerScroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerScroll.Tick
        lblScroll1.Left = lblScroll1.Left - 1
        If lblScroll1.Left < -lblScroll1.Width Then

            lblScroll1.Left = StatusStrip.Width
        End If
    End Sub

    ''' <summary>
    ''' Closes all child forms first.
    ''' </summary>
    Private Sub mnuRecycleBin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRecycleBin.Click
        CloseAllToolStripMenuItem_Click(Me, e)

        frmRecycleBin.MdiParent = Me
        frmRecycleBin.Show()
    End Sub

#Region "Master"


    Private Sub cmdGeneral_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGeneral.Click
        If GeneralMaster <> "False" Then
            mnuGeneralMaster_Click(Me, e)
        Else
            MsgPermision()
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Closes all child forms before the year-closing form opens.
    ''' </summary>
    Private Sub mnuCloseYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCloseYear.Click
        CloseAllToolStripMenuItem_Click(Me, e)

        frmCloseFinancialYear.MdiParent = Me
        frmCloseFinancialYear.Show()
    End Sub

#Region "sales"

    ''' <summary>
    ''' Jewelry wholesalers and distributors get frmSales2Jewelry; every other CompanyNature gets
    ''' frmSales2.
    ''' </summary>
    Private Sub mnuSales2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSales2.Click
        If Sales2 <> "False" Then
            If CompanyNature = "Jewelry Wholesale / Distributor" Then
                frmSales2Jewelry.MdiParent = Me
                frmSales2Jewelry.Show()
            Else
                frmSales2.MdiParent = Me
                frmSales2.Show()
            End If
        Else
            MsgPermision()
        End If
    End Sub
#End Region

    Private Sub mnuDaySheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDaySheet.Click
        frmDaySheet.MdiParent = Me
        frmDaySheet.Show()

    End Sub

    
    Private Sub mnuOrderBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOrderBook.Click
        If OrderBook <> "False" Then
            frmOrderBook.MdiParent = Me
            frmOrderBook.Show()
        Else
            MsgPermision()
        End If
    End Sub
   
    ''' <summary>
    ''' The backup runs before the question is asked, so it happens even when the user answers No;
    ''' Button2 makes No the default, so Enter declines the transfer.
    ''' </summary>
    Private Sub mnuDataTransfer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDataTransfer.Click
        Dim ans As DialogResult
        CloseAllToolStripMenuItem_Click(Me, e)
        mnuBackup_Click(Me, e)
        ans = MessageBox.Show("Transfer Sales data ?", "Valrador", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)
        If ans = DialogResult.No Then
            Exit Sub
        Else
            SalesDataTransfer()
        End If

    End Sub
    
End Class
