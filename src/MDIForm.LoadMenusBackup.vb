Imports System.Data.OleDb

Partial Public Class MDIForm
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Set by Backup to the dbname-and-timestamp file name without extension, and read by
    ''' BackupSubmit, which records it in tblBackup.
    ''' </summary>
    Dim BackupName As String

    Public Sub New()
        InitializeComponent()
    End Sub
    ''' <summary>
    ''' Shared by BackupDelete and BackupSubmit. Each one replaces it with a new command before
    ''' running it.
    ''' </summary>
    Dim dbSqlCommand As OleDbCommand

    ''' <summary>
    ''' Opens the school menu as MDIForm2 opens the business one: the firm and its financial year,
    ''' the same piracy check (a machine or firm that is not the registered one ends the program),
    ''' the control settings, and the expiry panel when five days or fewer are left.
    ''' </summary>
    Private Sub MDIForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' A Professional copy with no registration number is marked as trail. Any other Mode
            ' is marked as educational, so TrailVersion stays as it was for a registered
            ' Professional copy.
            If Mode = "Professional" Then
                If RNo = "" Then
                    TrailVersion = " (Trail Version.)"
                End If
            Else
                TrailVersion = " (Educational purpose only.)"
            End If
            dtpToday.Value = Today
            ' The title becomes the designer caption, then the version in brackets, then " :: ",
            ' the database name and the trail or educational note.
            Me.Text = Me.Text & " (Version-" & Version & ") :: " & dbname & TrailVersion
            MdiShow = True
            ' FirmNameLode must run before CheckPiracy, because it loads RNo2, FNL2 and FCL2 from
            ' tblCompany, which the check compares with the machine and firm values.
            FirmNameLode()
            Call CheckPiracy()
            Call loadindividualControl("Select * from tblControl")
            ' Val gives a number, and VB converts "5" to a number for the comparison. For example,
            ' ExpiryDays "3" shows the panel with 3 days, while "12" does not, and the panel is
            ' never shown in Educational mode.
            If Val(ExpiryDays) <= "5" And Mode <> "Educational" Then
                lblDays.Text = ExpiryDays
                PanelExpire.Visible = True
            End If
        Catch ex As Exception
            MsgBox(Err.Description)
        End Try
    End Sub

    ''' <summary>
    ''' Each failed comparison shows its own numbered message from 401 to 406 and then runs End,
    ''' which stops the program at once without the normal form closing.
    ''' </summary>
    Private Sub CheckPiracy()
        ' An "Allow" SoftType, or either of the two listed board ids, skips every comparison. RNo
        ' is simply taken from the company record.
        If SoftType = "Allow" Then
            RNo = RNo2
        ElseIf MBId = "<BOARD-ID>" Or MBId = "BSN12345678901234567" Then
            RNo = RNo2
        Else
            ' Lengths are kept as two-digit text so they match FNL2 and FCL2 from FirmNameLode.
            ' For example, a 7-character firm name gives "07" and a 15-character one gives "15".
            FNL = Format((FirmName).Length, "00")
            FCL = Format((FirmCity).Length, "00")
            mytable = New DataTable
            ' The tblInfo row for this board id supplies the stored board id in column 0 and the
            ' CPU id in column 1. Any row after the first is ignored.
            Dim da As New OleDbDataAdapter("Select * from tblInfo where MB=?", conSoft)
            da.SelectCommand.Parameters.AddWithValue("MB", MBId)
            da.Fill(mytable)
            da.Dispose()
            If mytable.Rows.Count > 0 Then
                MBId2 = mytable.Rows(0).Item(0).ToString
                CPUId2 = mytable.Rows(0).Item(1).ToString
            Else
                MsgBox("401 : Company not Registeted")
                End
            End If
            If RNo <> RNo2 Then
                MsgBox("402 : Company not Registeted")
                End
            End If
            If MBId <> MBId2 Then
                MsgBox("403 : Company not Registeted")
                End
            End If
            If CPUId <> CPUId2 Then
                MsgBox("404 : Company not Registeted")
                End
            End If
            If FNL <> FNL2 Then
                MsgBox("405 : Company not Registeted")
                End
            End If
            If FCL <> FCL2 Then
                MsgBox("406 : Company not Registeted")
                End
            End If
        End If
    End Sub

    ''' <summary>The company record: the financial-year pickers the school screens read, the firm fields the piracy check compares, the status bar.</summary>
    Private Sub FirmNameLode()
        Try
            ' Only the first row of tblCompany is read. With no rows, or a non-numeric FNL or FCL,
            ' the exception is caught here, the fields after the failing line keep their earlier
            ' values, and CheckPiracy then compares against those.
            mytable = getSQLResult("select * from tblCompany", False)
            dtpFYear1.Text = mytable.Rows(0).Item("Fyear1").ToString
            dtpFYear2.Text = mytable.Rows(0).Item("Fyear2").ToString
            FirmName = mytable.Rows(0).Item("FirmName").ToString
            FirmCity = mytable.Rows(0).Item("FCity").ToString
            CompanyNature = mytable.Rows(0).Item("FNature").ToString
            RNo2 = mytable.Rows(0).Item("RNo").ToString
            FNL2 = Format(CInt(mytable.Rows(0).Item("FNL").ToString), "00")
            FCL2 = Format(CInt(mytable.Rows(0).Item("FCL").ToString), "00")
            ' Firm name and both address lines, joined by spaces, become the status-bar text that
            ' TimerScroll moves.
            lblScroll1.Text = mytable.Rows(0).Item("FirmName").ToString & " " & mytable.Rows(0).Item("FAddress1").ToString & " " & mytable.Rows(0).Item("FAddress2").ToString
            lnkFirm.Text = FirmName
            lnkTime.Text = Format(Now, "dd-MMM-yyyy")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

#Region "Main Menu"
    Private Sub mnuAdmission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdmission.Click
        ' Setting MdiParent before Show opens each screen inside this window. The same pattern is
        ' used by every menu handler below.
        frmAdmissionMaster.MdiParent = Me
        frmAdmissionMaster.Show()
    End Sub

    Private Sub cmdAdmission_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAdmission.Click
        ' The toolbar buttons call the matching menu handlers, so the toolbar and the menu open a
        ' screen the same way.
        mnuAdmission_Click(Me, e)
    End Sub

    Private Sub mnuCashBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCashBook.Click
        frmCashBook.MdiParent = Me
        frmCashBook.Show()
    End Sub

    Private Sub cmdCashBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCashBook.Click
        mnuCashBook_Click(Me, e)
    End Sub

    Private Sub mnuFeeCollection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeCollection.Click
        frmFeeCollection.MdiParent = Me
        frmFeeCollection.Show()
    End Sub

    Private Sub cmdFeeCollection_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFeeCollection.Click
        mnuFeeCollection_Click(Me, e)
    End Sub

    Private Sub mnuMarksReady_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMarksReady.Click
        frmMarksReady.MdiParent = Me
        frmMarksReady.Show()
    End Sub

    Private Sub mnuEmployeeAttendance_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmployeeAttendance.Click
        frmAttendance.MdiParent = Me
        frmAttendance.Show()
    End Sub

    Private Sub mnuSalaryPreparation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSalaryPreparation.Click
        frmEmployeeSalaryPreparation.MdiParent = Me
        frmEmployeeSalaryPreparation.Show()
    End Sub

    Private Sub mnuBookCirculation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookCirculation.Click
        frmBookCirculation.MdiParent = Me
        frmBookCirculation.Show()
    End Sub

    Private Sub mnuLetterHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLetterHead.Click
        frmLetter.MdiParent = Me
        frmLetter.Show()
    End Sub

    Private Sub mnuPhotoInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPhotoInsert.Click
        frmBulkPhoto.MdiParent = Me
        frmBulkPhoto.Show()
    End Sub

    ''' <summary>The menu items whose screens this edition does not have.</summary>
    Private Sub mnuNotAvailable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPreviousBalance.Click, mnuAttendanceEntry.Click, mnuRemarksEntry.Click, mnuHealthEntry.Click, mnuSchoolLeavingCertificate.Click, mnuBookReservation.Click, mnuBookMaster.Click, mnuClass.Click, mnuSection.Click, mnuSubject.Click, mnuClassSub.Click, mnuHeadWiseFeeCollection.Click, mnuAdmNoWiseFeeDetails.Click, mnuNewAdmissionFeeRevised.Click, ClassTeacherSignatureToolStripMenuItem.Click, mnuStudentDetails.Click, mnuICard.Click, mnuBookStock.Click, mnuBookMaxUse.Click, mnuBookUserWiseCirculation.Click
        ' One handler serves all the listed menu items and only shows this message.
        MsgBox("Not Available")
    End Sub

    Private Sub mnuDayBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDayBook.Click
        frmDaySheet.MdiParent = Me
        frmDaySheet.Show()
    End Sub

    Private Sub cmdDayBook_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDayBook.Click
        mnuDayBook_Click(Me, e)
    End Sub
#End Region

#Region "Master Creation"
    Private Sub mnuFeeStructure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeStructure.Click
        frmFeeStructure.MdiParent = Me
        frmFeeStructure.Show()
    End Sub

    Private Sub mnuGeneralMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGeneralMaster.Click
        frmGeneralMaster.MdiParent = Me
        frmGeneralMaster.Show()
    End Sub

    Private Sub mnuPrintingMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPrintingMaster.Click
        frmPrintingMaster.MdiParent = Me
        frmPrintingMaster.Show()
    End Sub

    Private Sub mnuSMSMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSMSMaster.Click
        frmSMSMaster.MdiParent = Me
        frmSMSMaster.Show()
    End Sub

    Private Sub mnuEmailMaster_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEmailMaster.Click
        frmEmailMaster.MdiParent = Me
        frmEmailMaster.Show()
    End Sub
#End Region

#Region "Accounts and Reports"
    Private Sub mnuFeeNotice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeNotice.Click
        frmFeeNotice.MdiParent = Me
        frmFeeNotice.Show()
    End Sub

    Private Sub mnuLedger_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLedger.Click
        frmLedger.MdiParent = Me
        frmLedger.Show()
    End Sub

    Private Sub mnuBalanceSheet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBalanceSheet.Click
        frmBalanceSheet.MdiParent = Me
        frmBalanceSheet.Show()
    End Sub

    Private Sub mnuBookCirculationR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookCirculationR.Click
        frmBookCirculationR.MdiParent = Me
        frmBookCirculationR.Show()
    End Sub

    Private Sub mnuBookSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBookSearch.Click
        frmBookSearch1.MdiParent = Me
        frmBookSearch1.Show()
    End Sub

    Private Sub mnuSMSPanel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSMSPanel.Click
        frmSMSPanel.MdiParent = Me
        frmSMSPanel.Show()
    End Sub
#End Region

#Region "Utility"
    Private Sub mnuPasswordReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPasswordReset.Click
        frmPasswordReset.MdiParent = Me
        frmPasswordReset.Show()
    End Sub

    Private Sub mnuBackupOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackupOnline.Click
        ' A local backup is taken before the online backup screen opens.
        mnuBackup_Click(Me, e)
        frmBackupOnline.MdiParent = Me
        frmBackupOnline.Show()
    End Sub

    Private Sub mnuImportData_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportData.Click
        frmImportData.MdiParent = Me
        frmImportData.Show()
    End Sub

    Private Sub mnuUpdation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuUpdation.Click
        ' Every board id except this one takes a backup before the updation screen opens.
        If MBId <> "BSN12345678901234567" Then mnuBackup_Click(Me, e)
        frmUpdation.MdiParent = Me
        frmUpdation.Show()
    End Sub

    Private Sub mnuFeeHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeHead.Click
        frmFeeHead.MdiParent = Me
        frmFeeHead.Show()
    End Sub

    Private Sub mnuCloseYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCloseYear.Click
        ' CloseAllToolStripMenuItem_Click runs before the year-closing screen is opened.
        CloseAllToolStripMenuItem_Click(Me, e)
        frmCloseFinancialYear.MdiParent = Me
        frmCloseFinancialYear.Show()
    End Sub

    ''' <summary>Copies the company-year database to DBLocation\Backup and to the two backup drives of the Control Room, and records it in tblBackup (the ten latest are kept).</summary>
    Private Sub mnuBackup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackup.Click
        Try
            ' An empty drive letter falls back to C for the primary drive and D for the secondary
            ' drive.
            If Backup1 = "" Then Backup1 = "C"
            If Backup2 = "" Then Backup2 = "D"
            Dim DbFolder As String = IO.Path.GetFullPath(Backup1 + ":\MyDBFolder\BackUp")
            Dim Dbfolder1 As String = IO.Path.GetFullPath(Backup2 + ":\MyDBFolder\BackUp")
            Dim DbFolder2 As String = DBLocation & "\BackUp"
            ' The folder beside the database is created outside the inner Try blocks, so a failure
            ' there goes to the outer Catch and no backup is taken.
            If IO.Directory.Exists(DbFolder2) Then
            Else
                MkDir(DbFolder2)
            End If
            Try
                ' Each drive has its own Try. A missing drive shows its own message, and the
                ' method still goes on to the copy step.
                If IO.Directory.Exists(DbFolder) Then
                Else
                    MkDir(IO.Path.GetFullPath(Backup1 + ":\MyDBFolder"))
                    MkDir(DbFolder)
                End If
            Catch
                MsgBox("Plese set the Primary backup drive from Control Room.")
            End Try
            Try
                If IO.Directory.Exists(Dbfolder1) Then
                Else
                    MkDir(IO.Path.GetFullPath(Backup2 + ":\MyDBFolder"))
                    MkDir(Dbfolder1)
                End If
            Catch
                MsgBox("Plese set the Secondary backup drive from Control Room.")
            End Try
            ' Pruning and recording run only when Backup reports that the local copy was made.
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
            ' The source file is DBLocation joined directly to dbname plus ".Accdb". The three
            ' destination paths add "\BackUp\" or ":\MyDBFolder\BackUp\".
            Dim MyPath As String = DBLocation & dbname & ".Accdb"
            Dim StrDateTime As DateTime = Now
            ' Hyphens stand in for colons in the time part, since colons are not allowed in
            ' Windows file names. All three copies share this one timestamp.
            Dim MyDate = Format(StrDateTime, "dd-MMM-yy hh-mm-ss")
            Dim FolderPath As String = DBLocation & "\BackUp\" & dbname & " " & MyDate & ".Accdb"
            Dim FolderPath1 As String = Backup1 + ":\MyDBFolder\BackUp\" & dbname & " " & MyDate & ".Accdb"
            Dim FolderPath2 As String = Backup2 + ":\MyDBFolder\BackUp\" & dbname & " " & MyDate & ".Accdb"
            BackupName = dbname & " " & MyDate
            FileCopy(MyPath, FolderPath)
            ' The result turns True as soon as the local copy succeeds. A failure copying to
            ' either drive afterwards only shows the message, and the caller still prunes and
            ' records.
            Backup = True
            FileCopy(MyPath, FolderPath1)
            FileCopy(MyPath, FolderPath2)
        Catch
            MsgBox("Plese set the drive for backup from Control Room.")
        End Try
    End Function

    Private Sub BackupDelete()
        Try
            mytable = getSQLResult("select SL,BackupName from tblBackup order by SL", False)
            ' Rows are read oldest first by SL, and rows 0 to Count-10 are removed. For example,
            ' 10 rows give n = 0, so 1 is removed; 12 rows give n = 2, so 3 are removed. Either
            ' way 9 remain, and BackupSubmit then adds the tenth.
            If mytable.Rows.Count >= 10 Then
                Dim n As Integer = mytable.Rows.Count - 10
                For i = 0 To n
                    Var1 = mytable.Rows(i).Item(0).ToString
                    LstBackup = mytable.Rows(i).Item(1).ToString
                    ' The same backup name is removed from the local BackUp folder and from both
                    ' drive folders. A file already missing on any of them is skipped.
                    For Each Drive As String In New String() {DBLocation & "\BackUp\" & LstBackup & ".Accdb", IO.Path.GetFullPath(Backup1 & ":\MyDBFolder\BackUp\" & LstBackup & ".Accdb"), IO.Path.GetFullPath(Backup2 & ":\MyDBFolder\BackUp\" & LstBackup & ".Accdb")}
                        If IO.File.Exists(Drive) = True Then IO.File.Delete(Drive)
                    Next
                    dbSqlCommand = New OleDbCommand("Delete * from tblBackup where Sl=?", conSoft)
                    dbSqlCommand.Parameters.AddWithValue("Sl", Val(Var1))
                    ' The connection is opened only if it is closed and is left open afterwards.
                    ' BackupSubmit relies on the same check.
                    If conSoft.State = ConnectionState.Closed Then conSoft.Open()
                    dbSqlCommand.ExecuteNonQuery()
                Next
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub BackupSubmit()
        Try
            If conSoft.State = ConnectionState.Closed Then
                conSoft.Open()
            End If
            dbSqlCommand = New OleDbCommand("insert into tblBackup(BackupDateTime,BackUpName) values(?,?)", conSoft)
            dbSqlCommand.CommandType = CommandType.Text
            dbSqlCommand.Parameters.Add("@BackupDateTime", OleDbType.Date).Value = Now
            ' Parameters are bound by position, as OleDb uses "?" placeholders. A Nothing
            ' BackupName is stored as an empty string.
            dbSqlCommand.Parameters.Add("@BackupName", OleDbType.VarWChar).Value = If(BackupName, "")
            dbSqlCommand.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
#End Region

#Region "Help"
    Private Sub mnuCompanyProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCompanyProfile.Click
        frmCompanyProfile.MdiParent = Me
        frmCompanyProfile.Show()
    End Sub

    Private Sub mnuDownload_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDownload.Click
        frmDownload.MdiParent = Me
        frmDownload.Show()
    End Sub

    Private Sub mnuSoftwareUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSoftwareUpdate.Click
        Dim proc As System.Diagnostics.Process
        proc = New System.Diagnostics.Process
        ' Update.exe is looked for in the application's startup folder. End then stops this
        ' program right after the updater is started.
        proc.StartInfo.FileName = System.Windows.Forms.Application.StartupPath & "/Update.exe"
        proc.Start()
        End
    End Sub
#End Region

#Region "Expiry panel and timers"
    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        PanelExpire.Visible = False
    End Sub

    Private Sub cmdActivationNow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdActivationNow.Click
        frmActivation.ShowDialog()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim Colours() As Color = {Color.Lime, Color.Plum, Color.Yellow, Color.Cyan, Color.Pink, Color.Gold, Color.SkyBlue, Color.Orange, Color.White, Color.LightCoral, Color.GreenYellow}
        ' kount runs from 0 to 9 and goes back to 0 on reaching 10, so Colours(kount) always
        ' indexes one of the first ten colours.
        If kount > 10 Then
            Timer1.Enabled = False
            Me.Close()
            Exit Sub
        End If
        lnkFirm.LinkColor = Colours(kount)
        lnkTime.LinkColor = Colours(kount)
        ' Even ticks show the date and odd ticks show the clock time, so the label alternates on
        ' each tick.
        If kount Mod 2 = 0 Then lnkTime.Text = Format(Now, "d-MMM-yyyy") Else lnkTime.Text = Format(Now, "hh:mm:ss tt")
        kount = kount + 1
        If kount = 10 Then
            kount = 0
        End If
    End Sub

    Private Sub TimerBackup_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerBackup.Tick
        ' Resets the colour cycle back to its first colour.
        kount = 0
    End Sub

    ''' <summary>Shows the idle minute (1 to 10) in Label1; Kount1 starts again at 0 on reaching 10, so the branch that closes the menu is not reached (nor is any frmTimeOver opened).</summary>
    Private Sub TimerTimeOver_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerTimeOver.Tick
        If Kount1 <= 10 Then
            Minute = Kount1 + 1
            Label1.Text = Minute
        Else
            TimerTimeOver.Enabled = False
            Me.Close()
        End If
        Kount1 = Kount1 + 1
        If Kount1 = 10 Then
            Kount1 = 0
        End If
    End Sub

    Private Sub TimerScroll_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerScroll.Tick
        lblScroll1.Left = lblScroll1.Left - 1
        ' The label moves one pixel left per tick. Once its right edge has passed the left edge,
        ' it restarts at the StatusStrip's width. For example, a 300-pixel label jumps back once
        ' Left falls below -300.
        If lblScroll1.Left < -lblScroll1.Width Then
            lblScroll1.Left = StatusStrip.Width
        End If
    End Sub
#End Region

End Class
