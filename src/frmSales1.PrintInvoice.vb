Option Strict Off
Option Explicit On

Imports System.Data.OleDb

Partial Public Class frmSales1
	Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' This prints the invoice or challan numbered in txtInvNo. It loads the lines, header, company
    ''' and print settings and marks the invoice printed. It then picks a layout from the section in
    ''' cboDetailsFrom and the code in PrintNo, and previews or prints depending on PrintPrev. Any
    ''' failure is reported only through a message box.
    ''' </summary>
    Private Sub Print()
        ' Everything up to the final print call sits inside this block, so a failure at any step,
        ' from building a layout object to the database update, ends the method at the Catch and
        ' runs nothing further. Steps that finished before the failure are not undone. For
        ' example, if the fourth Fill throws, three tables were loaded but the print flag is never
        ' set.
        Try

        ' This runs first, before any query or print flag. If it throws, the Catch shows the
        ' message and nothing is loaded, marked or printed.
        UpdateAc()

        ' Every layout is created here whether or not it is chosen. Adding a layout needs a
        ' declaration here and a branch in the matching section below.
        Dim rpt202B As New CryGS_202B
        ' Constructing a layout object loads no data into it. Data is attached only in the one
        ' branch chosen below. Every instance here is built before any query runs, so a layout
        ' class that cannot be constructed makes every print fail, whatever code is chosen, and
        ' only its message is shown.
        Dim rpt202C As New CryGS_202C
        Dim rpt202D As New CryGS_202D
        Dim rpt203 As New CryGS_203
        Dim rpt203B As New CryGS_203B
        Dim rpt203C As New CryGS_203C
        Dim rpt203E As New CryGS_203E
        Dim rpt203F As New CryGS_203F
        Dim rpt203H As New CryGS_203H
        Dim rpt203I As New CryGS_203I
        Dim rpt203J As New CryGS_203J
        Dim rpt203K As New CryGS_203K
        ' rpt101 is reached by two routes in the invoice section: the exact code "101" and the
        ' final Else. Any invoice code that no branch names therefore prints exactly like 101.
        Dim rpt101 As New CryGS_101
        Dim rpt101A As New CryGS_101A
        Dim rpt101B As New CryGS_101B
        Dim rpt101C As New CryGS_101C
        Dim rpt101D As New CryGS_101D
        Dim rpt101E As New CryGS_101E
        Dim rpt101F As New CryGS_101F
        Dim rpt101H As New CryGS_101H
        Dim rpt101I As New CryGS_101I
        Dim rpt101J As New CryGS_101J
        Dim rpt101K As New CryGS_101K
        Dim rpt101L As New CryGS_101L
        Dim rpt101M As New CryGS_101M
        Dim rpt101N As New CryGS_101N
        Dim rpt101O As New CryGS_101O
        Dim rpt101P As New CryGS_101P
        Dim rpt101Q As New CryGS_101Q
        Dim rpt101R As New CryGS_101R
        Dim rpt101S As New CryGS_101S
        Dim rpt101Z As New CryGS_101Z
        ' In the invoice section, rpt101CS1 is chosen for both "101CS1" and "101CS", so those two
        ' codes print identically there.
        Dim rpt101CS1 As New CryGS_101CS1
        Dim rpt101CS2 As New CryGS_101CS2
        Dim rpt101CS3 As New CryGS_101CS3
        Dim rpt102 As New CryGS_102
        Dim rpt102A As New CryGS_102A
        Dim rpt102B As New CryGS_102B
        Dim rpt102C As New CryGS_102C
        Dim rpt102D As New CryGS_102D
        Dim rpt102R1 As New CryGS_102R1
        Dim rpt102R2 As New CryGS_102R2
        Dim rpt102R3 As New CryGS_102R3
        Dim rpt102CS As New CryGS_102CS
        Dim rpt103 As New CryGS_103
        Dim rpt103A As New CryGS_103A
        Dim rpt103B As New CryGS_103B
        Dim rpt103C As New CryGS_103C
        Dim rpt103D As New CryGS_103D
        Dim rpt103E As New CryGS_103E
        Dim rpt103F As New CryGS_103F
        Dim rpt103G As New CryGS_103G
        Dim rpt103H As New CryGS_103H
        Dim rpt103I As New CryGS_103I
        Dim rpt103J As New CryGS_103J
        Dim rpt103K As New CryGS_103K
        Dim rpt104 As New CryGS_104
        Dim rpt104A As New CryGS_104A
        Dim rpt105 As New CryGS_105
        Dim rpt105A As New CryGS_105A
        Dim rpt106 As New CryGS_106
        Dim rpt106A As New CryGS_106A
        Dim rpt106B As New CryGS_106B
        Dim rpt106C As New CryGS_106C
        Dim rpt106D As New CryGS_106D
        Dim rpt106E As New CryGS_106E
        Dim rpt107 As New CryGS_107
        Dim rpt108 As New CryGS_108
        Dim rpt108A As New CryGS_108A
        Dim rpt108B As New CryGS_108B
        Dim rpt108C As New CryGS_108C
        Dim rpt108D As New CryGS_108D
        Dim rpt109 As New CryGS_109
        Dim rpt109A As New CryGS_109A
        Dim rpt110 As New CryGS_110
        Dim rpt110A As New CryGS_110A
        Dim rpt110B As New CryGS_110B
        Dim rpt110C As New CryGS_110C
        Dim rpt110D As New CryGS_110D
        Dim rpt110E As New CryGS_110E
        Dim rpt110F As New CryGS_110F
        Dim rpt110G As New CryGS_110G
        Dim rpt110H As New CryGS_110H
        Dim rpt110I As New CryGS_110I
        Dim rpt110J As New CryGS_110J
        Dim rpt111 As New CryGS_111
        Dim rpt112 As New CryGS_112
        Dim rpt113 As New CryGS_113
        Dim rpt115 As New CryGS_115
        Dim rpt115A As New CryGS_115A
        Dim rpt115SC As New CryGS_115SC
        Dim rpt115GP As New CryGS_115GP
        Dim rpt116 As New CryGS_116
        Dim rpt117 As New CryGS_117
        Dim rpt117A As New CryGS_117A
        ' rptEWAY is reached only through the non-numeric code "EWAY" in the invoice section. The
        ' challan section never tests that code, so a challan with PrintNo "EWAY" falls to the
        ' challan Else and prints with CryGC_101.
        Dim rptEWAY As New CryGS_EWAY


        ' These are the challan layouts, selected only when the section is a challan.
        Dim rptChallan202B As New CryGC_202B
        ' rptChallan101 is the challan default. Besides code "101" it takes every challan code
        ' that no branch names. Together with the three instances of the same class below, five
        ' routes end in CryGC_101: codes 101, 103, 104 and 105, and the challan Else.
        Dim rptChallan101 As New CryGC_101
        Dim rptChallan101A As New CryGC_101A
        Dim rptChallan101H As New CryGC_101H
        Dim rptChallan101D As New CryGC_101D
        Dim rptChallan101CS As New CryGC_101CS
        Dim rptChallan102 As New CryGC_102
        Dim rptChallan102A As New CryGC_102A
        Dim rptChallan103A As New CryGC_103A
        ' Codes 103, 104 and 105 in the challan section get CryGC_101 instances, so they print the
        ' same layout as challan code 101. A separate challan layout for one of them needs its
        ' class changed here.
        Dim rptChallan103 As New CryGC_101
        Dim rptChallan104 As New CryGC_101
        Dim rptChallan105 As New CryGC_101
        Dim rptChallan106 As New CryGC_106
        Dim rptChallan106A As New CryGC_106A
        Dim rptChallan106B As New CryGC_106B
        Dim rptChallan107 As New CryGC_107
        Dim rptChallan108 As New CryGC_108
        Dim rptChallan108A As New CryGC_108A
        ' Code "201" is tested only in the challan section. In the invoice section it matches
        ' nothing and reaches the invoice Else, which prints CryGS_101.
        Dim rptChallan201 As New CryGC_201

        ' CryS_ layouts serve the plain numeric invoice codes. CryS_001 is used only when the
        ' section is neither invoice nor challan.
        Dim rptS_001 As New CryS_001
        ' In the invoice section, codes "2" to "18" reach these layouts. Code "1" is not tested
        ' there, so it falls to the invoice Else and prints CryGS_101, not CryS_001.
        Dim rptS_002 As New CryS_002
        Dim rptS_003 As New CryS_003
        Dim rptS_004 As New CryS_004
        Dim rptS_005 As New CryS_005
        Dim rptS_006 As New CryS_006
        Dim rptS_007 As New CryS_007
        Dim rptS_008 As New CryS_008
        Dim rptS_009 As New CryS_009
        Dim rptS_010 As New CryS_010
        Dim rptS_011 As New CryS_011
        Dim rptS_012 As New CryS_012
        Dim rptS_013 As New CryS_013
        Dim rptS_014 As New CryS_014
        Dim rptS_015 As New CryS_015
        Dim rptS_016 As New CryS_016
        Dim rptS_017 As New CryS_017
        Dim rptS_018 As New CryS_018


        ' CryC_ layouts serve the plain numeric challan codes.
        Dim rptC_001 As New CryC_001
        ' Challan codes "2" to "15", "17" and "18" reach these layouts. Codes "16" and "1" are not
        ' tested in the challan section, so they print with CryGC_101 through its Else.
        Dim rptC_002 As New CryC_002
        Dim rptC_003 As New CryC_003
        Dim rptC_004 As New CryC_004
        Dim rptC_005 As New CryC_005
        Dim rptC_006 As New CryC_006
        Dim rptC_007 As New CryC_007
        Dim rptC_008 As New CryC_008
        Dim rptC_009 As New CryC_009
        Dim rptC_010 As New CryC_010
        Dim rptC_011 As New CryC_011
        Dim rptC_012 As New CryC_012
        Dim rptC_013 As New CryC_013
        Dim rptC_014 As New CryC_014
        Dim rptC_015 As New CryC_015
        Dim rptC_017 As New CryC_017
        Dim rptC_018 As New CryC_018

        ' A new viewer form is built on every call, and its CRV1 viewer receives the chosen
        ' layout.
        Dim objReport As New frmReport


        ' Single quotes in the invoice number are doubled so the value stays inside the SQL
        ' literal, for example A'1 becomes 'A''1'. tblCompany is listed with no join condition, so
        ' each line row is paired with every company row. Ordering by Sl keeps the lines in entry
        ' order.
        strQuery1 = "SELECT * FROM tblCompany, tblSalesDetails " & _
                   "  where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "' order by Sl "

        ' This query uses the same invoice-number quoting and the same company pairing as the
        ' lines query. It gives one row per company row for the invoice header.
        strQuery2 = "SELECT * fROM tblCompany, tblSalesMaster " & _
                    "  where InvNo= '" & Replace(txtInvNo.Text, "'", "''") & "'"

        ' The company table is loaded whole, with no filter, as a table of its own.
        strQuery3 = "SELECT * FROM tblCompany"

        ' Print settings are chosen by the fixed page name 'Sales' and by the section text from
        ' the combo box. That text is quoted the same way as the invoice number.
        strQuery4 = "SELECT * fROM tblCompany, tblPrintingMaster " & _
               "where Pages= 'Sales' and Sections='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"

        ' All four result sets go into this one DataSet under the names given to Fill. The chosen
        ' layout receives the DataSet as a whole, so these table names are what tie the rows to
        ' each report.
        Dim ReptDS As New DataSet
        ' If conSoft is closed, Fill opens it and closes it again afterwards. If it is already
        ' open, it is left open. Each adapter is disposed right after its own Fill.
        report1 = New OleDbDataAdapter(strQuery1, conSoft)
        ' Fill runs strQuery1 and adds its rows to ReptDS under QrySalesDetails. An invoice number
        ' with no lines returns no rows and raises no exception, so the chosen report still prints
        ' with an empty detail table. Because of the company pairing, three lines and two company
        ' rows would give six rows here.
        report1.Fill(ReptDS, "QrySalesDetails")
        ' Disposing the adapter does not remove what it loaded, because the rows already sit in
        ' ReptDS, which is separate from the adapter. The field report1 keeps pointing at the
        ' disposed adapter until the next call assigns a new one.
        report1.Dispose()

        ' For an invoice number stored once in tblSalesMaster, with one company row, this query
        ' returns one row. With no header row it returns none, and the method still goes on to
        ' mark and print.
        report2 = New OleDbDataAdapter(strQuery2, conSoft)
        ' QrySalesMaster differs from the table name used by the first Fill, so this call adds a
        ' second table. If it reused a name already in ReptDS, Fill would add these rows to that
        ' existing table instead.
        report2.Fill(ReptDS, "QrySalesMaster")
        report2.Dispose()

        ' QryCompany does not depend on txtInvNo, so it holds the same rows for every invoice. A
        ' layout can take company details from it even when both invoice queries return nothing.
        report3 = New OleDbDataAdapter(strQuery3, conSoft)
        ' This table holds the company rows that are also paired into the first two tables, here
        ' without any invoice columns.
        report3.Fill(ReptDS, "QryCompany")
        report3.Dispose()

        ' QryPrinting is filtered by the section text only, not by the invoice number or by
        ' PrintNo. If no tblPrintingMaster row has that Sections value, this table is empty, yet a
        ' layout is still chosen and printed.
        report4 = New OleDbDataAdapter(strQuery4, conSoft)
        ' PrintNo, which picks the layout below, is not taken from this table in this method. The
        ' query result reaches the reports only as data.
        report4.Fill(ReptDS, "QryPrinting")
        report4.Dispose()
        ReptDS.Dispose()

        ' The invoice is marked printed before a layout is chosen or the report is shown. The flag
        ' stays set even if a later step throws or nothing reaches the printer. UpdateAc has
        ' already run by this point.
        getSQLResult("Update tblSalesMaster set Print='Y' where InvNo='" & Replace(txtInvNo.Text, "'", "''") & "' ", False)

        ' These four section names share one set of invoice layouts. The comparison is against the
        ' exact text shown in the combo box.
        If cboDetailsFrom.Text = "Retail Invoice" Or cboDetailsFrom.Text = "Tax Invoice" Or _
            cboDetailsFrom.Text = "Invoice" Or cboDetailsFrom.Text = "Sales" Then
            ' Codes are compared as exact strings, so "101" and "101A" are separate layouts. Each
            ' code should appear once in a section because only the first matching branch runs.
            ' Every branch hands the whole DataSet to the layout's first table and then jumps to
            ' SkipAll.
            If PrintNo = "EWAY" Then
                ' "EWAY" is the first code tested. Every test compares the whole of PrintNo with
                ' one code, so the position of a branch does not change which layout a distinct
                ' code gets.
                rptEWAY.Database.Tables(0).SetDataSource(ReptDS)
                ' The viewer keeps this one layout object as its source for the rest of the
                ' method, and the refresh and print calls after SkipAll act on it.
                objReport.CRV1.ReportSource = rptEWAY
                GoTo SkipAll
            ElseIf PrintNo = "203K" Then
                rpt203K.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt203K
                GoTo SkipAll
            ElseIf PrintNo = "203J" Then
                rpt203J.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt203J
                GoTo SkipAll
            ElseIf PrintNo = "203I" Then
                rpt203I.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt203I
                GoTo SkipAll
            ElseIf PrintNo = "203H" Then
                rpt203H.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt203H
                GoTo SkipAll
            ElseIf PrintNo = "203F" Then
                rpt203F.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt203F
                GoTo SkipAll
            ElseIf PrintNo = "203E" Then
                rpt203E.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt203E
                GoTo SkipAll
            ElseIf PrintNo = "203C" Then
                rpt203C.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt203C
                GoTo SkipAll
            ElseIf PrintNo = "203B" Then
                rpt203B.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt203B
                GoTo SkipAll
            ElseIf PrintNo = "203" Then
                rpt203.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt203
                GoTo SkipAll
            ElseIf PrintNo = "202D" Then
                rpt202D.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt202D
                GoTo SkipAll
            ElseIf PrintNo = "202C" Then
                rpt202C.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt202C
                GoTo SkipAll
            ElseIf PrintNo = "202B" Then
                rpt202B.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt202B
                GoTo SkipAll
            ElseIf PrintNo = "117A" Then
                rpt117A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt117A
                GoTo SkipAll
            ElseIf PrintNo = "117" Then
                rpt117.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt117
                GoTo SkipAll
            ElseIf PrintNo = "116" Then
                rpt116.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt116
                GoTo SkipAll
            ElseIf PrintNo = "115" Then
                rpt115.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt115
                GoTo SkipAll
            ElseIf PrintNo = "115A" Then
                rpt115A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt115A
                GoTo SkipAll
            ElseIf PrintNo = "115SC" Then
                rpt115SC.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt115SC
                GoTo SkipAll
            ElseIf PrintNo = "115GP" Then
                rpt115GP.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt115GP
                GoTo SkipAll
            ElseIf PrintNo = "113" Then
                rpt113.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt113
                GoTo SkipAll
            ElseIf PrintNo = "112" Then
                rpt112.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt112
                GoTo SkipAll
            ElseIf PrintNo = "111" Then
                rpt111.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt111
                GoTo SkipAll
            ElseIf PrintNo = "110J" Then
                rpt110J.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt110J
                GoTo SkipAll
            ElseIf PrintNo = "110I" Then
                rpt110I.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt110I
                GoTo SkipAll
            ElseIf PrintNo = "110H" Then
                rpt110H.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt110H
                GoTo SkipAll
            ElseIf PrintNo = "110G" Then
                rpt110G.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt110G
                GoTo SkipAll
            ElseIf PrintNo = "110F" Then
                rpt110F.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt110F
                GoTo SkipAll
            ElseIf PrintNo = "110E" Then
                rpt110E.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt110E
                GoTo SkipAll
            ElseIf PrintNo = "110D" Then
                rpt110D.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt110D
                GoTo SkipAll
            ElseIf PrintNo = "110C" Then
                rpt110C.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt110C
                GoTo SkipAll
            ElseIf PrintNo = "110B" Then
                rpt110B.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt110B
                GoTo SkipAll
            ElseIf PrintNo = "110A" Then
                rpt110A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt110A
                GoTo SkipAll
            ElseIf PrintNo = "110" Then
                rpt110.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt110
                GoTo SkipAll
            ElseIf PrintNo = "109A" Then
                rpt109A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt109A
                GoTo SkipAll
            ElseIf PrintNo = "109" Then
                rpt109.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt109
                GoTo SkipAll
            ElseIf PrintNo = "108D" Then
                rpt108D.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt108D
                GoTo SkipAll
            ElseIf PrintNo = "108C" Then
                rpt108C.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt108C
                GoTo SkipAll
            ElseIf PrintNo = "108B" Then
                rpt108B.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt108B
                GoTo SkipAll
            ElseIf PrintNo = "108A" Then
                rpt108A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt108A
                GoTo SkipAll
            ElseIf PrintNo = "108" Then
                rpt108.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt108
                GoTo SkipAll
            ElseIf PrintNo = "107" Then
                rpt107.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt107
                GoTo SkipAll
            ElseIf PrintNo = "106E" Then
                rpt106E.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt106E
                GoTo SkipAll
            ElseIf PrintNo = "106D" Then
                rpt106D.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt106D
                GoTo SkipAll
            ElseIf PrintNo = "106C" Then
                rpt106C.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt106C
                GoTo SkipAll
            ElseIf PrintNo = "106B" Then
                rpt106B.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt106B
                GoTo SkipAll
            ElseIf PrintNo = "106A" Then
                rpt106A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt106A
                GoTo SkipAll
            ElseIf PrintNo = "106" Then
                rpt106.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt106
                GoTo SkipAll
            ElseIf PrintNo = "105A" Then
                rpt105A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt105A
                GoTo SkipAll
            ElseIf PrintNo = "105" Then
                rpt105.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt105
                GoTo SkipAll
            ElseIf PrintNo = "104A" Then
                rpt104A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt104A
                GoTo SkipAll
            ElseIf PrintNo = "104" Then
                rpt104.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt104
                GoTo SkipAll
            ElseIf PrintNo = "103K" Then
                rpt103K.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt103K
                GoTo SkipAll
            ElseIf PrintNo = "103J" Then
                rpt103J.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt103J
                GoTo SkipAll
            ElseIf PrintNo = "103I" Then
                rpt103I.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt103I
                GoTo SkipAll
            ElseIf PrintNo = "103H" Then
                rpt103H.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt103H
                GoTo SkipAll
            ElseIf PrintNo = "103G" Then
                rpt103G.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt103G
                GoTo SkipAll
            ElseIf PrintNo = "103F" Then
                rpt103F.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt103F
                GoTo SkipAll
            ElseIf PrintNo = "103E" Then
                rpt103E.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt103E
                GoTo SkipAll
            ElseIf PrintNo = "103D" Then
                rpt103D.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt103D
                GoTo SkipAll
            ElseIf PrintNo = "103C" Then
                rpt103C.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt103C
                GoTo SkipAll
            ElseIf PrintNo = "103B" Then
                rpt103B.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt103B
                GoTo SkipAll
            ElseIf PrintNo = "103A" Then
                rpt103A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt103A
                GoTo SkipAll
            ElseIf PrintNo = "103" Then
                rpt103.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt103
                GoTo SkipAll
            ElseIf PrintNo = "102CS" Then
                rpt102CS.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt102CS
                GoTo SkipAll
            ElseIf PrintNo = "102R3" Then
                rpt102R3.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt102R3
                GoTo SkipAll
            ElseIf PrintNo = "102R2" Then
                rpt102R2.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt102R2
                GoTo SkipAll
            ElseIf PrintNo = "102R1" Then
                rpt102R1.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt102R1
                GoTo SkipAll
            ElseIf PrintNo = "102D" Then
                rpt102D.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt102D
                GoTo SkipAll
            ElseIf PrintNo = "102C" Then
                rpt102C.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt102C
                GoTo SkipAll
            ElseIf PrintNo = "102B" Then
                rpt102B.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt102B
                GoTo SkipAll
            ElseIf PrintNo = "102A" Then
                rpt102A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt102A
                GoTo SkipAll
            ElseIf PrintNo = "102" Then
                rpt102.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt102
                GoTo SkipAll
            ElseIf PrintNo = "101Z" Then
                rpt101Z.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101Z
                GoTo SkipAll
            ElseIf PrintNo = "101CS3" Then
                rpt101CS3.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101CS3
                GoTo SkipAll
            ElseIf PrintNo = "101CS2" Then
                rpt101CS2.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101CS2
                GoTo SkipAll
            ElseIf PrintNo = "101CS1" Or PrintNo = "101CS" Then
                rpt101CS1.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101CS1
                GoTo SkipAll
            ElseIf PrintNo = "101S" Then
                rpt101S.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101S
                GoTo SkipAll
            ElseIf PrintNo = "101R" Then
                rpt101R.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101R
                GoTo SkipAll
            ElseIf PrintNo = "101P" Then
                rpt101P.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101P
                GoTo SkipAll
            ElseIf PrintNo = "101Q" Then
                rpt101Q.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101Q
                GoTo SkipAll
            ElseIf PrintNo = "101P" Then
                rpt101P.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101P
                GoTo SkipAll
            ElseIf PrintNo = "101O" Then
                rpt101O.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101O
                GoTo SkipAll
            ElseIf PrintNo = "101N" Then
                rpt101N.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101N
                GoTo SkipAll
            ElseIf PrintNo = "101M" Then
                rpt101M.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101M
                GoTo SkipAll
            ElseIf PrintNo = "101L" Then
                rpt101L.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101L
                GoTo SkipAll
            ElseIf PrintNo = "101K" Then
                rpt101K.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101K
                GoTo SkipAll
            ElseIf PrintNo = "101J" Then
                rpt101J.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101J
                GoTo SkipAll
            ElseIf PrintNo = "101I" Then
                rpt101I.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101I
                GoTo SkipAll
            ElseIf PrintNo = "101H" Then
                rpt101H.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101H
                GoTo SkipAll
            ElseIf PrintNo = "101F" Then
                rpt101F.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101F
                GoTo SkipAll
            ElseIf PrintNo = "101E" Then
                rpt101E.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101E
                GoTo SkipAll
            ElseIf PrintNo = "101D" Then
                rpt101D.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101D
                GoTo SkipAll
            ElseIf PrintNo = "101C" Then
                rpt101C.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101C
                GoTo SkipAll
            ElseIf PrintNo = "101B" Then
                rpt101B.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101B
                GoTo SkipAll
            ElseIf PrintNo = "101A" Then
                rpt101A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101A
                GoTo SkipAll
            ElseIf PrintNo = "101" Then
                rpt101.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101
                GoTo SkipAll
            ElseIf PrintNo = "18" Then
                rptS_018.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_018
                GoTo SkipAll
            ElseIf PrintNo = "17" Then
                rptS_017.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_017
                GoTo SkipAll
            ElseIf PrintNo = "16" Then
                rptS_016.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_016
                GoTo SkipAll
            ElseIf PrintNo = "15" Then
                rptS_015.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_015
                GoTo SkipAll
            ElseIf PrintNo = "14" Then
                rptS_014.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_014
                GoTo SkipAll
            ElseIf PrintNo = "13" Then
                rptS_013.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_013
                GoTo SkipAll
            ElseIf PrintNo = "12" Then
                rptS_012.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_012
                GoTo SkipAll
            ElseIf PrintNo = "11" Then
                rptS_011.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_011
                GoTo SkipAll
            ElseIf PrintNo = "10" Then
                rptS_010.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_010
                GoTo SkipAll
            ElseIf PrintNo = "9" Then
                rptS_009.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_009
                GoTo SkipAll
            ElseIf PrintNo = "8" Then
                rptS_008.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_008
                GoTo SkipAll
            ElseIf PrintNo = "7" Then
                rptS_007.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_007
                GoTo SkipAll
            ElseIf PrintNo = "6" Then
                rptS_006.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_006
                GoTo SkipAll
            ElseIf PrintNo = "5" Then
                rptS_005.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_005
                GoTo SkipAll
            ElseIf PrintNo = "4" Then
                rptS_004.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_004
                GoTo SkipAll
            ElseIf PrintNo = "3" Then
                rptS_003.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_003
                GoTo SkipAll
            ElseIf PrintNo = "2" Then
                rptS_002.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptS_002
                GoTo SkipAll
            Else
                ' The Else covers every invoice code not named above, including an empty PrintNo,
                ' "1" and "201". No error is raised for these codes; they simply print the 101
                ' layout.
                rpt101.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rpt101
                GoTo SkipAll
            End If

        ElseIf cboDetailsFrom.Text = "Challan" Or cboDetailsFrom.Text = "Challan." Then

            ' Both "Challan" and the variant with a trailing dot select the challan layouts. The
            ' same code means a different layout here than in the invoice section. For example,
            ' "108A" gives CryGS_108A for an invoice but CryGC_108A for a challan.
            If PrintNo = "202B" Then
                ' The challan section tests far fewer codes than the invoice section. An
                ' invoice-only code such as "203K" is not rejected here; it reaches the challan
                ' Else and prints with CryGC_101.
                rptChallan202B.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan202B
                GoTo SkipAll
            ElseIf PrintNo = "201" Then
                rptChallan201.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan201
                GoTo SkipAll
            ElseIf PrintNo = "108A" Then
                rptChallan108A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan108A
                GoTo SkipAll
            ElseIf PrintNo = "108" Then
                rptChallan108.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan108
                GoTo SkipAll
            ElseIf PrintNo = "107" Then
                rptChallan107.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan107
                GoTo SkipAll
            ElseIf PrintNo = "106B" Then
                rptChallan106B.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan106B
                GoTo SkipAll
            ElseIf PrintNo = "106A" Then
                rptChallan106A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan106A
                GoTo SkipAll
            ElseIf PrintNo = "106" Then
                rptChallan106.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan106
                GoTo SkipAll
            ElseIf PrintNo = "105" Then
                ' rptChallan105 is a CryGC_101, so code 105 gives the same output as code 101.
                rptChallan105.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan105
                GoTo SkipAll
            ElseIf PrintNo = "104" Then
                rptChallan104.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan104
                GoTo SkipAll
            ElseIf PrintNo = "103A" Then
                rptChallan103A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan103A
                GoTo SkipAll
            ElseIf PrintNo = "103" Then
                rptChallan103.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan103
                GoTo SkipAll
            ElseIf PrintNo = "102A" Then
                rptChallan102A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan102A
                GoTo SkipAll
            ElseIf PrintNo = "102" Then
                rptChallan102.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan102
                GoTo SkipAll
            ElseIf PrintNo = "101CS" Then
                ' Only "101CS" is tested in this section. "101CS1", which shares a layout with
                ' "101CS" in the invoice section, is not named here, so it prints through the
                ' challan Else with CryGC_101.
                rptChallan101CS.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan101CS
                GoTo SkipAll
            ElseIf PrintNo = "101D" Then
                rptChallan101D.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan101D
                GoTo SkipAll
            ElseIf PrintNo = "101H" Then
                rptChallan101H.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan101H
                GoTo SkipAll
            ElseIf PrintNo = "101A" Then
                rptChallan101A.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan101A
                GoTo SkipAll
            ElseIf PrintNo = "101" Then
                rptChallan101.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan101
                GoTo SkipAll
            ElseIf PrintNo = "18" Then
                ' As in the invoice section, numeric codes are matched as whole strings. "18"
                ' selects CryC_018, but "018" reaches the Else.
                rptC_018.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_018
                GoTo SkipAll
            ElseIf PrintNo = "17" Then
                rptC_017.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_017
                GoTo SkipAll
            ElseIf PrintNo = "15" Then
                rptC_015.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_015
                GoTo SkipAll
            ElseIf PrintNo = "14" Then
                rptC_014.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_014
                GoTo SkipAll
            ElseIf PrintNo = "13" Then
                rptC_013.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_013
                GoTo SkipAll
            ElseIf PrintNo = "12" Then
                rptC_012.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_012
                GoTo SkipAll
            ElseIf PrintNo = "11" Then
                rptC_011.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_011
                GoTo SkipAll
            ElseIf PrintNo = "10" Then
                rptC_010.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_010
                GoTo SkipAll
            ElseIf PrintNo = "9" Then
                rptC_009.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_009
                GoTo SkipAll
            ElseIf PrintNo = "8" Then
                rptC_008.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_008
                GoTo SkipAll
            ElseIf PrintNo = "7" Then
                rptC_007.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_007
                GoTo SkipAll
            ElseIf PrintNo = "6" Then
                rptC_006.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_006
                GoTo SkipAll
            ElseIf PrintNo = "5" Then
                rptC_005.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_005
                GoTo SkipAll
            ElseIf PrintNo = "4" Then
                rptC_004.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_004
                GoTo SkipAll
            ElseIf PrintNo = "3" Then
                rptC_003.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_003
                GoTo SkipAll
            ElseIf PrintNo = "2" Then
                rptC_002.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptC_002
                GoTo SkipAll
            Else
                ' Any challan code not tested above prints with rptChallan101, the same object
                ' used for code "101". This includes "16", "1" and an empty PrintNo.
                rptChallan101.Database.Tables(0).SetDataSource(ReptDS)
                objReport.CRV1.ReportSource = rptChallan101
                GoTo SkipAll
            End If

        Else
            ' Any section text other than the invoice and challan names, including an empty one,
            ' gets CryS_001. PrintNo is not consulted at all in this case.
            rptS_001.Database.Tables(0).SetDataSource(ReptDS)
            ' Unlike the other branches, this one needs no jump, because control leaves the If
            ' block straight into SkipAll.
            objReport.CRV1.ReportSource = rptS_001
        End If

' Every branch arrives here, either by jump or, for the final Else, by falling through. From here
' on the steps are the same for all layouts.
SkipAll:

        ' The viewer is refreshed after its source is set so it renders the chosen layout against
        ' the loaded data.
        objReport.CRV1.RefreshReport()

        ' Show is modeless and returns at once, so in preview mode execution carries on to the
        ' print call while the preview stays open. Without preview the report is printed before
        ' the unseen viewer is closed and disposed.
        If PrintPrev = True Then
            ' Show is called without an owner, and this method keeps no reference to the window
            ' once it returns. Each call in preview mode leaves one more preview window open until
            ' the user closes it.
            objReport.Show()
            ' PrintReport runs in both modes, so a preview does not replace printing; it only adds
            ' a visible window. The printed report is the same source the preview shows.
            objReport.CRV1.PrintReport()
        Else
            ' In this mode the viewer is never shown. Its source was still set and refreshed
            ' above, and that is what PrintReport prints here.
            objReport.CRV1.PrintReport()
            ' The form was never shown, so closing it and then disposing it leaves no window
            ' behind. Nothing from this viewer outlives the call in this mode.
            objReport.Close()
            objReport.Dispose()
        End If

        Catch ex As Exception
            ' The exception is not rethrown, so the caller cannot tell that printing failed. A
            ' failure after the print flag update leaves the invoice marked printed.
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
