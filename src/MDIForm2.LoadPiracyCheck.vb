' Builds the main window's startup state and runs a registration check that can end the program.
' The Load handler sets the title suffix, calls CheckPiracy, then loads control settings and the
' current user's rights before applying menu visibility and the default page. CheckPiracy either
' accepts an allowed or listed board id or compares stored registration values and quits on the
' first mismatch.
Partial Public Class MDIForm2
    Inherits System.Windows.Forms.Form

    Private Sub MDIForm2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Records whether user rights were loaded, so the Catch block loads them only when the
        ' error came earlier.
        Dim rightsLoaded As Boolean = False
        Try


            Call VersionUpdate()
            ' A Professional mode with an empty RNo gets the trial suffix, and any other mode gets
            ' the educational suffix.
            If Mode = "Professional" Then
                If RNo = "" Then
                    TrailVersion = " (Trail Version.)"
                End If
            Else
                TrailVersion = " (Educational purpose only.)"
            End If

            If UserCategory = "Admin" Then mnuDateChange.Visible = True
            dtpToday.Value = Today
            dtpToday.Location = New Point(2000, 800)
            dtpFYear1.Location = New Point(2000, 800)
            dtpFYear2.Location = New Point(2000, 800)

            ' The title uses TrailVersion before CheckPiracy runs, so a later change to RNo does
            ' not alter it.
            Me.Text = Me.Text & " (Version-" & Version & ") :: " & dbname & TrailVersion
            MdiShow = True
            FirmNameLode()
            ' CheckPiracy may call End, so nothing after it runs for an unregistered copy.
            Call CheckPiracy()
            Call loadindividualControl("Select * from tblControl")
            If MBId <> "<BOARD-ID>" Or MBId <> "BSN12345678901234567" Then
            End If
            If Scrolling = "Near Expiry" Then

            ElseIf Scrolling = "Short List" Then
            Else

            End If

            ' Single quotes in UserId are doubled so the id stays inside the SQL string literal.
            loadUserRights("Select * from tblUserRights where UserId= '" & Replace(UserId, "'", "''") & "' ")
            rightsLoaded = True
            If FastTrack = "True" Then chkFastTrack.Visible = True
            If OpenDefaultPage = "Sales-1" Then
                mnuSales_Click(Me, e)
            ElseIf OpenDefaultPage = "Sales-2" Then
                mnuSales2_Click(Me, e)
            ElseIf OpenDefaultPage = "Sales-3" Then
                mnuSales3_Click(Me, e)
            ElseIf OpenDefaultPage = "Product Master" Then
                mnuProductMaster_Click(Me, e)
            Else
                cmdSales.Focus()
            End If

            ' Any GST value other than "False" hides both VAT menus.
            If GST <> "False" Then
                mnuVATMaster.Visible = False
                mnuVatReport.Visible = False
            End If


            ' Val gives 0 for a non-numeric ExpiryDays, so the expiry panel then shows too; "3"
            ' also shows it, while "6" does not.
            If Val(ExpiryDays) <= "5" And Mode <> "Educational" Then
                lblDays.Text = ExpiryDays
                PanelExpire.Visible = True
            End If

            frmVideo.VideoPlayer.settings.volume = 100

            If CompanyNature = "Jewelry Retail" Or CompanyNature = "Jewelry Wholesale / Distributor" Then
                mnuPriceUpdate.Visible = True
            End If

            If CompanyNature = "Water Treatment Plant" Then
                mnuRetailSale.Visible = True
            End If

            ' A firm name starting with "M/S" in any case loses those three characters, e.g. "m/s
            ' Example" becomes " Example", keeping the space.
            Var1 = UCase(Mid(FirmName, 1, 3))
            If Var1 = "M/S" Then
                FirmName = Mid(FirmName, 4, FirmName.Length)
            End If



        Catch ex As Exception
            ' An error stops the remaining steps, but the form still opens after the message, with the
            ' user rights loaded.
            MsgBox(Err.Description)
            If Not rightsLoaded Then loadUserRights("Select * from tblUserRights where UserId= '" & Replace(UserId, "'", "''") & "' ")

        End Try

    End Sub
    Private Sub CheckPiracy()
        If SoftType = "Allow" Then
            RNo = RNo2
        ElseIf MBId = "<BOARD-ID>" Or MBId = "BSN12345678901234567" Then
            RNo = RNo2
        Else
            ' The lengths are padded to two digits, so a 7-character name gives "07" for
            ' comparison with FNL2.
            FNL = Format((FirmName).Length, "00")
            FCL = Format((FirmCity).Length, "00")
            ' Columns 0 and 1 of the matching tblInfo row are the stored board and CPU ids.
            mytable = getSQLResult("Select * from tblInfo where MB='" & Replace(MBId, "'", "''") & "' ", False)
            If mytable.Rows.Count > 0 Then
                MBId2 = mytable.Rows(0).Item(0).ToString
                CPUId2 = mytable.Rows(0).Item(1).ToString
            Else
                ' End stops the whole process at once, with no further handlers.
                MsgBox("401 : Company not Registeted")
                End
            End If

            If RNo <> RNo2 Then
                MsgBox("402 : Company not Registeted")
                End
            Else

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
End Class
