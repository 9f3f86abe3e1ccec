' Prints the current jewelry sales invoice or challan. It loads four result sets into one DataSet:
' the invoice's detail rows, its master row, the company data and the printing settings for the
' chosen section. It then marks the invoice as printed in tblSalesMaster2. Next it picks a report
' layout from the section text in cboDetailsFrom and the layout code in PrintNo. Finally it binds
' the DataSet to that layout and prints through frmReport's viewer. It depends on shared state set
' elsewhere: PrintNo, DealerType, CompositionScheme, PrintPrev and the connection conSoft.
Imports System.Data.OleDb

Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form

#Region " Print "

    ''' <summary>
    ''' The only output is a printed report. Which layout is used depends on the section and code
    ''' checks below, and they run in this order: fill data, apply the code overrides, flag the
    ''' invoice, pick the layout, then print.
    ''' </summary>
    Private Sub Print()

        ' Any failure is caught and shown to the user as a message, so no exception reaches the
        ' caller. This covers a bad query, a failed update, or a report or printer error.
        Try
            ' Every layout object is constructed up front, whatever the section and code. Only the
            ' one picked below becomes the viewer's source.
            Dim c101 As New CryC_001
            Dim c102 As New CryC_002
            Dim c103 As New CryC_003
            Dim c104 As New CryC_004
            Dim c105 As New CryC_005
            Dim c106 As New CryC_006
            Dim c107 As New CryC_007
            Dim c108 As New CryC_008
            Dim c109 As New CryC_009
            Dim c110 As New CryC_010
            Dim c111 As New CryC_011
            Dim c112 As New CryC_012
            Dim c113 As New CryC_013
            Dim c114 As New CryC_014
            Dim c115 As New CryC_015
            Dim c117 As New CryC_017
            Dim c118 As New CryC_018

            ' R1 and R3 to R6 all share type CryGC_101. So challan codes 101, 103, 104, 105 and
            ' 106 all print the same layout type, even though each has its own branch.
            Dim R1 As New CryGC_101
            Dim R2 As New CryGC_102
            Dim R3 As New CryGC_101
            Dim R4 As New CryGC_101
            Dim R5 As New CryGC_101
            Dim R6 As New CryGC_101
            Dim R7 As New CryGC_107
            Dim R8 As New CryGC_108
            Dim R9 As New CryGC_209
            ' s101 is not reached through any PrintNo value. It is used only when the section is
            ' neither an invoice nor a challan text.
            Dim s101 As New CryS_001
            Dim s102 As New CryS_002
            Dim s103 As New CryS_003
            Dim s104 As New CryS_004
            Dim s105 As New CryS_005
            Dim s106 As New CryS_006
            Dim s107 As New CryS_007
            Dim s108 As New CryS_008
            Dim s109 As New CryS_009
            Dim s110 As New CryS_010
            Dim s111 As New CryS_011
            Dim s112 As New CryS_012
            Dim s113 As New CryS_013
            Dim s114 As New CryS_014
            Dim s115 As New CryS_015
            Dim s116 As New CryS_016
            Dim s117 As New CryS_017
            Dim s118 As New CryS_018

            ' These are the invoice layouts for codes 101 and up. R101 also serves as the invoice
            ' fallback for any code without a branch.
            Dim R101 As New CryGS_101
            Dim R101A As New CryGS_101A
            Dim RCS1 As New CryGS_101CS1
            Dim R101Z As New CryGS_101Z
            Dim R102 As New CryGS_102
            Dim R102A As New CryGS_102A
            Dim R102R1 As New CryGS_102R1
            Dim R103 As New CryGS_103
            Dim R103A As New CryGS_103A
            Dim R103B As New CryGS_103B
            Dim R104 As New CryGS_104
            Dim R105 As New CryGS_105
            Dim R106 As New CryGS_106
            Dim R107 As New CryGS_107
            Dim R108 As New CryGS_108
            Dim R109 As New CryGS_109
            Dim R110 As New CryGS_110
            Dim R111 As New CryGS_111
            Dim R112 As New CryGS_112

            Dim myDataSet As DataSet
            Dim frmRpt As New frmReport

            ' Quotes in the invoice number are doubled so an apostrophe stays inside the SQL
            ' literal. tblCompany is listed with no join condition, so each detail row is paired
            ' with every company row. Details come back sorted by Sl.
            strQuery1 = "SELECT * FROM tblCompany, tblSalesDetails2   where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "' order by Sl "
            strQuery2 = "SELECT * fROM tblCompany, tblSalesMaster2   where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "'"
            strQuery3 = "SELECT * FROM tblCompany"
            ' Printing settings are filtered to the Sales page and to the section text currently
            ' in cboDetailsFrom.
            strQuery4 = "SELECT * fROM tblCompany, tblPrintingMaster   where Pages= 'Sales' and Sections='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"

            ' All four result sets go into this one DataSet, which is later handed whole to the
            ' chosen layout.
            myDataSet = New DataSet()

            ' Each adapter fills one table under a fixed name. Those names are how the tables
            ' appear inside the DataSet the layout receives, so renaming one changes what the
            ' report sees.
            report1 = New OleDbDataAdapter(strQuery1, conSoft)
            report1.Fill(myDataSet, "QrySalesDetails")
            report1.Dispose()

            report2 = New OleDbDataAdapter(strQuery2, conSoft)
            report2.Fill(myDataSet, "QrySalesMaster")
            report2.Dispose()

            report3 = New OleDbDataAdapter(strQuery3, conSoft)
            report3.Fill(myDataSet, "QryCompany")
            report3.Dispose()

            report4 = New OleDbDataAdapter(strQuery4, conSoft)
            report4.Fill(myDataSet, "QryPrinting")
            report4.Dispose()

            ' Disposing a DataSet does not remove its tables or rows. The filled data is still
            ' there when it is bound below.
            myDataSet.Dispose()

            ' These overrides replace whatever code PrintNo held. Composition is checked second,
            ' so when both conditions hold the code ends as 101P. No branch tests 101P, so it
            ' falls to R101 for invoices and R1 for challans.
            If DealerType = "Interstate" Then
                PrintNo = "101Z"
            End If
            If CompositionScheme = "True" Then
                PrintNo = "101P"
            End If
            ' The invoice is flagged as printed before any layout is bound or printed. A failure
            ' after this line still leaves Print='Y'.
            getSQLResult("update tblSalesMaster2 set Print='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)

            ' Four section texts share the invoice chain. Any text not matched here or in the
            ' challan test goes to s101.
            If cboDetailsFrom.Text = "Retail Invoice" Or cboDetailsFrom.Text = "Tax Invoice" Or cboDetailsFrom.Text = "Invoice" Or cboDetailsFrom.Text = "Sales" Then

                ' Codes are compared as exact strings, so a value such as "09" or " 9" matches no
                ' branch and reaches the Else. Each branch binds the DataSet to the layout's first
                ' table and makes that layout the viewer source.
                If PrintNo = "112" Then
                    R112.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R112
                ElseIf PrintNo = "111" Then
                    R111.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R111
                ElseIf PrintNo = "110" Then
                    R110.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R110
                ElseIf PrintNo = "109" Then
                    R109.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R109
                ElseIf PrintNo = "108" Then
                    R108.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R108
                ElseIf PrintNo = "107" Then
                    R107.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R107
                ElseIf PrintNo = "106" Then
                    R106.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R106
                ElseIf PrintNo = "105" Then
                    R105.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R105
                ElseIf PrintNo = "104" Then
                    R104.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R104
                ElseIf PrintNo = "103B" Then
                    R103B.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R103B
                ElseIf PrintNo = "103A" Then
                    R103A.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R103A
                ElseIf PrintNo = "103" Then
                    R103.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R103
                ElseIf PrintNo = "102R1" Then
                    R102R1.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R102R1
                ElseIf PrintNo = "102A" Then
                    R102A.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R102A
                ElseIf PrintNo = "102" Then
                    R102.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R102
                ElseIf PrintNo = "101Z" Then
                    R101Z.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R101Z
                ElseIf PrintNo = "101CS" Then
                    RCS1.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = RCS1
                ElseIf PrintNo = "101A" Then
                    R101A.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R101A
                ElseIf PrintNo = "101" Then
                    R101.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R101
                ElseIf PrintNo = "18" Then
                    s118.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s118
                ElseIf PrintNo = "17" Then
                    s117.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s117
                ElseIf PrintNo = "16" Then
                    s116.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s116
                ElseIf PrintNo = "15" Then
                    s115.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s115
                ElseIf PrintNo = "14" Then
                    s114.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s114
                ElseIf PrintNo = "13" Then
                    s113.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s113
                ElseIf PrintNo = "12" Then
                    s112.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s112
                ElseIf PrintNo = "11" Then
                    s111.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s111
                ElseIf PrintNo = "10" Then
                    s110.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s110
                ElseIf PrintNo = "9" Then
                    s109.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s109
                ElseIf PrintNo = "8" Then
                    s108.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s108
                ElseIf PrintNo = "7" Then
                    s107.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s107
                ElseIf PrintNo = "6" Then
                    s106.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s106
                ElseIf PrintNo = "5" Then
                    s105.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s105
                ElseIf PrintNo = "4" Then
                    s104.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s104
                ElseIf PrintNo = "3" Then
                    s103.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s103
                ElseIf PrintNo = "2" Then
                    s102.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = s102
                Else
                    ' This fallback is reached by any unlisted code, including 101P and an empty
                    ' PrintNo.
                    R101.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R101
                End If
            ElseIf cboDetailsFrom.Text = "Challan" Or cboDetailsFrom.Text = "Challan." Then
                ' Each code selects its own layout, and an unmatched code uses R1.
                If PrintNo = "209" Then
                    ' Code 209 exists only in the challan chain. For an invoice it falls to R101.
                    R9.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R9
                ElseIf PrintNo = "108" Then
                    R8.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R8
                ElseIf PrintNo = "107" Then
                    R7.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R7
                ElseIf PrintNo = "106" Then
                    R6.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R6
                ElseIf PrintNo = "105" Then
                    R5.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R5
                ElseIf PrintNo = "104" Then
                    R4.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R4
                ElseIf PrintNo = "103" Then
                    R3.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R3
                ElseIf PrintNo = "102" Then
                    R2.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R2
                ElseIf PrintNo = "101" Then
                    R1.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R1
                ElseIf PrintNo = "18" Then
                    ' Codes 18 down to 2 (except 16) use the CryC layouts. No branch tests "1", so
                    ' code 1 falls through to R1.
                    c118.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c118
                ElseIf PrintNo = "17" Then
                    c117.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c117
                ElseIf PrintNo = "15" Then
                    c115.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c115
                ElseIf PrintNo = "14" Then
                    c114.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c114
                ElseIf PrintNo = "13" Then
                    c113.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c113
                ElseIf PrintNo = "12" Then
                    c112.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c112
                ElseIf PrintNo = "11" Then
                    c111.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c111
                ElseIf PrintNo = "10" Then
                    c110.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c110
                ElseIf PrintNo = "9" Then
                    c109.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c109
                ElseIf PrintNo = "8" Then
                    c108.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c108
                ElseIf PrintNo = "7" Then
                    c107.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c107
                ElseIf PrintNo = "6" Then
                    c106.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c106
                ElseIf PrintNo = "5" Then
                    c105.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c105
                ElseIf PrintNo = "4" Then
                    c104.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c104
                ElseIf PrintNo = "3" Then
                    c103.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c103
                ElseIf PrintNo = "2" Then
                    c102.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = c102
                Else
                    ' For example, code 101Z, set for interstate dealers, has no challan branch
                    ' and prints with R1.
                    R1.Database.Tables(0).SetDataSource(myDataSet)
                    frmRpt.CRV1.ReportSource = R1
                End If
            Else
                ' PrintNo is ignored here. Any other section text, including an empty one, always
                ' prints with s101.
                s101.Database.Tables(0).SetDataSource(myDataSet)
                frmRpt.CRV1.ReportSource = s101
            End If

            ' The viewer is refreshed so it renders the newly bound data before printing.
            frmRpt.CRV1.RefreshReport()
            ' With preview on, the report form is shown and printing is started from it. The form
            ' stays open for the user to close.
            If PrintPrev = True Then
                frmRpt.Show()
                frmRpt.CRV1.PrintReport()
            Else
                ' Without preview, the report is printed straight away. The form is then closed
                ' and disposed, since it was never shown.
                frmRpt.CRV1.PrintReport()
                frmRpt.Close()
                frmRpt.Dispose()
            End If

        Catch ex As Exception
            ' The exception text is the only feedback. The invoice may already be flagged as
            ' printed by this point.
            MsgBox(ex.Message)
        End Try
    End Sub

#End Region

End Class
