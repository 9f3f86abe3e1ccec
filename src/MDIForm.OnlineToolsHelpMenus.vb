' Menu handlers on the main MDI window open child forms inside it and pick a service-charge screen
' from a setting. Other handlers open an admin dialog only when the right code is entered, copy
' the database file to a configured drive, and open the online-class screens only when the network
' is up and a registration number is set. These handlers rely on values kept outside this class,
' such as the backup drive, database path and registration number.
Imports System.IO.Directory

Partial Public Class MDIForm
    Inherits System.Windows.Forms.Form

    Private Sub mnuFeeDues_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeDues.Click
        ' Setting MdiParent before Show makes the form open as a child inside this window. The
        ' other form-opening handlers follow the same order.
        frmFeeMIscDues.MdiParent = Me
        frmFeeMIscDues.Show()
    End Sub

    Private Sub mnuControlRoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuControlRoom.Click
        frmControlRoom.MdiParent = Me
        frmControlRoom.Show()
    End Sub


    Private Sub mnuServiceCharge_Click(sender As Object, e As EventArgs) Handles mnuServiceCharge.Click
        ' Both Fixed and Continue open the fixed-charge screen. Any other value, including an
        ' unset one, opens the general screen.
        If ServiceChargeFacility = "Fixed" Or ServiceChargeFacility = "Continue" Then
            frmServiceChargeFixed.MdiParent = Me
            frmServiceChargeFixed.Show()
        Else
            frmServiceCharge.MdiParent = Me
            frmServiceCharge.Show()
        End If
    End Sub

    Private Sub mnuAdmin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuAdmin.Click
        Var1 = InputBox("Please enter Password")

        ' The entered text must equal the stored setting exactly. On a match the update dialog
        ' opens modally; otherwise the handler ends with no message.
        If Var1 = My.Settings.AdminServerUpdateCode Then
            LatestUpdateInServer.ShowDialog()
        End If
    End Sub

    Private Sub mnuGoToWebsite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGoToWebsite.Click
        ' Passes a fixed web address to the shell, so the system's default browser opens it.
        Process.Start("http://www.schoolerp-vendor.example")
    End Sub

    Private Sub mnuBackupPenDrive_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBackupPenDrive.Click
        Try
            Dim OldLocation As String
            Dim NewLocation As String
            Dim NewLocationFolder As String

            ' PenDriveBackup holds a bare drive letter, and empty means no drive has been chosen.
            ' For example, the letter E gives the folder E:\Backup.
            If PenDriveBackup = "" Then
                MsgBox("Please set Drive from Control Panel")
                Exit Sub
            End If

            NewLocationFolder = PenDriveBackup & ":\Backup"

            ' The empty Then branch means the folder is created only when it does not exist yet.
            If Exists(NewLocationFolder) Then
            Else
                MkDir(NewLocationFolder)
            End If

            ' DBLocation is joined directly to the file name, so it must end with a path
            ' separator. For example, C:\Data\ and School give C:\Data\School.Accdb.
            OldLocation = DBLocation & dbname & ".Accdb"
            ' The timestamp uses hyphens because colons are not allowed in file names, so two
            ' backups taken in the same minute get the same name. BackUp and Backup point to the
            ' same folder because Windows paths ignore case.
            NewLocation = PenDriveBackup & ":\BackUp\" & dbname & " " & Format(Now, "dd-MMM-yy HH-mm") & ".Accdb"
            FileCopy(OldLocation, NewLocation)
            MsgBox("Success")
        Catch
            ' Any failure, such as a missing drive or a locked database file, ends up here. Only
            ' its description is shown, and no Success message appears.
            MsgBox(Err.Description)
        End Try

    End Sub

    Private Sub mnuRoutineEntry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRoutineEntry.Click
        frmClassRoutine.MdiParent = Me
        frmClassRoutine.Show()
    End Sub

    ''' <summary>
    ''' This one handler serves two menu items, so both open the same form.
    ''' </summary>
    Private Sub mnuMarksExportImport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMarksExportImport.Click, mnuMarksEntry.Click
        frmMarksExportImport.MdiParent = Me
        frmMarksExportImport.Show()
    End Sub

    Private Sub mnuNameFill_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNameFill.Click
        frmNameFill.MdiParent = Me
        frmNameFill.Show()
    End Sub


    Private Sub mnuImportFromExcel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuImportFromExcel.Click
        frmImportFromExcel.MdiParent = Me
        frmImportFromExcel.Show()
    End Sub

    Private Sub mnuVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVersion.Click
        frmVersion.MdiParent = Me
        frmVersion.Show()
    End Sub

    Private Sub mnuToppersList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuToppersList.Click
        frmToppersList.MdiParent = Me
        frmToppersList.Show()
    End Sub

    Private Sub mnuFeeCollectionClassWise_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuFeeCollectionClassWise.Click
        frmDaySheetClassWise.MdiParent = Me
        frmDaySheetClassWise.Show()
    End Sub


    Private Sub mnuVisitors_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVisitors.Click
        frmVisitors.MdiParent = Me
        frmVisitors.Show()
    End Sub

    Private Sub mnuTicketCreate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuTicketCreate.Click
        frmTicketCreate.MdiParent = Me
        frmTicketCreate.Show()
    End Sub

    Private Sub mnuDemotedList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDemotedList.Click
        frmDemotedList.MdiParent = Me
        frmDemotedList.Show()
    End Sub

    Private Sub Viewers_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Viewers.Click
        frmViewers.MdiParent = Me
        frmViewers.Show()
    End Sub

    Private Sub mnuOnlineClasses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuOnlineClasses.Click

    End Sub

    Private Sub mnuEnrollment_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuEnrollment.Click
        ' The network is checked before the registration number, so an offline machine gets the
        ' internet message even when the number is also missing.
        If My.Computer.Network.IsAvailable Then
            If RNo = "" Then
                MsgBox("School Registration No. is not available.")
                Exit Sub
            End If
            frmOnlineClassesEnrollment.MdiParent = Me
            frmOnlineClassesEnrollment.Show()
        Else
            MsgBox("Please connect internet.")
        End If
    End Sub

    Private Sub mnuRecharge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuRecharge.Click
        ' Runs the same two checks as enrollment, in the same order, before the recharge form
        ' opens.
        If My.Computer.Network.IsAvailable Then
            If RNo = "" Then
                MsgBox("School Registration No. is not available.")
                Exit Sub
            End If
            frmOnlineClassesRecharge.MdiParent = Me
            frmOnlineClassesRecharge.Show()
        Else
            MsgBox("Please connect internet.")
        End If
    End Sub

    Private Sub mnuLiveClasses_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLiveClasses.Click
        If My.Computer.Network.IsAvailable Then
            If RNo = "" Then
                MsgBox("School Registration No. is not available.")
                Exit Sub
            End If
        Else
            MsgBox("Please connect internet.")
        End If
    End Sub

    ''' <summary>
    ''' End stops the whole process at once, so closing events of this window and its child forms do
    ''' not run.
    ''' </summary>
    Private Sub mnuLogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuLogout.Click
        End
    End Sub


End Class
