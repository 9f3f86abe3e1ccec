Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the invoice named in txtInvNo with its company and print settings, then flags it as
    ''' printed. It then binds one layout, chosen by the document type in cboDetailsFrom and the
    ''' layout code in PrintNo, and previews or prints it.
    ''' </summary>
    Private Sub Print()

        ' Every step from building the layouts to printing runs inside this one Try. An exception
        ' at any point skips all later steps, including the print call, and goes straight to the
        ' message box at the end. As a Sub it returns nothing, so a caller cannot tell whether the
        ' invoice was printed.
        Try

            ' Every layout object below is created on each call, whichever one is bound later.
            ' Each maps to one or more PrintNo codes in the chains further down, so a new layout
            ' needs both a declaration here and a branch there.
            Dim rptD1 As New CryS_001
            Dim rptD2 As New CryS_002
            Dim rptD3 As New CryS_003
            Dim rptD4 As New CryS_004
            Dim rptD5 As New CryS_005
            Dim rptD6 As New CryS_006
            Dim rptD7 As New CryS_007
            Dim rptD8 As New CryS_008
            Dim rptD9 As New CryS_009
            Dim rptD10 As New CryS_010
            Dim rptD11 As New CryS_011
            Dim rptD12 As New CryS_012
            Dim rptD13 As New CryS_013
            Dim rptD14 As New CryS_014
            Dim rptD15 As New CryS_015
            Dim rptD16 As New CryS_016
            Dim rptD17 As New CryS_017
            ' rptD18 ends the numeric CryS set. "18" is also the highest plain number with a
            ' branch in the challan chain, where it binds CryC_018 instead.
            Dim rptD18 As New CryS_018

            ' CryC layouts serve challan codes "2" to "18". There is no CryC_016, so challan code
            ' "16" falls to the challan default.
            Dim rptCD1 As New CryC_001
            Dim rptCD2 As New CryC_002
            Dim rptCD3 As New CryC_003
            Dim rptCD4 As New CryC_004
            Dim rptCD5 As New CryC_005
            Dim rptCD6 As New CryC_006
            Dim rptCD7 As New CryC_007
            Dim rptCD8 As New CryC_008
            Dim rptCD9 As New CryC_009
            Dim rptCD10 As New CryC_010
            Dim rptCD11 As New CryC_011
            Dim rptCD12 As New CryC_012
            Dim rptCD13 As New CryC_013
            Dim rptCD14 As New CryC_014
            Dim rptCD15 As New CryC_015
            Dim rptCD17 As New CryC_017
            Dim rptCD18 As New CryC_018


            ' CryGC layouts serve the challan codes from "101" upward.
            Dim rptGD101 As New CryGC_101
            ' Challan code "101A" binds CryGC_101A, while the same code on an invoice binds
            ' CryGS_101A. The two document types therefore never share a layout object for a code.
            Dim rptGD101A As New CryGC_101A
            ' Challan code "101CS" binds its own CryGC_101CS. There is no CryGS_101CS, so on an
            ' invoice both "101CS" and "101CS1" bind CryGS_101CS1 instead.
            Dim rptGD101CS As New CryGC_101CS
            ' The challan 101 family has only the A, CS, D and H variants. A challan printed with
            ' "101B", "101C" or "101Z", which all have invoice layouts, falls to CryGC_101.
            Dim rptGD101D As New CryGC_101D
            Dim rptGD101H As New CryGC_101H
            ' Challan codes in the 102 family stop at "102" and "102A". Invoice-only variants such
            ' as "102B", "102R1" or "102CS" print with CryGC_101 when the document is a challan.
            Dim rptGD102 As New CryGC_102
            Dim rptGD102A As New CryGC_102A
            ' Challan codes "103", "104" and "105" still have branches. All three render with
            ' CryGC_101, the same layout as challan code "101".
            Dim rptGD103 As New CryGC_101 'No longer Used
            ' Unlike "103", challan code "103A" binds a layout of its own, CryGC_103A.
            Dim rptGD103A As New CryGC_103A
            Dim rptGD104 As New CryGC_101 'No longer Used
            Dim rptGD105 As New CryGC_101 'No longer Used
            ' The challan chain has "106", "106A" and "106B". "106C" and "106D" exist only for
            ' invoices, and on a challan they fall to CryGC_101.
            Dim rptGD106 As New CryGC_106
            Dim rptGD106A As New CryGC_106A
            Dim rptGD106B As New CryGC_106B
            Dim rptGD107 As New CryGC_107
            Dim rptGD108 As New CryGC_108
            ' "201" has a branch only in the challan chain. An invoice with that code matches
            ' nothing and prints with CryGS_101 through the final Else.
            Dim rptGD201 As New CryGC_201 'New
            ' "202B" has a branch in both chains. It binds CryGC_202B for a challan and CryGS_202B
            ' for an invoice.
            Dim rptGD202B As New CryGC_202B

            ' CryGS layouts serve invoice codes from "101" upward plus "EWAY". The CryS layouts
            ' above serve the plain numeric codes "2" to "18".
            Dim repS101 As New CryGS_101
            Dim repS101A As New CryGS_101A
            Dim repS101B As New CryGS_101B
            Dim repS101C As New CryGS_101C
            Dim repS101D As New CryGS_101D
            Dim repS101E As New CryGS_101E
            Dim repS101F As New CryGS_101F
            Dim repS101H As New CryGS_101H
            Dim repS101I As New CryGS_101I
            Dim repS101J As New CryGS_101J
            Dim repS101K As New CryGS_101K
            Dim repS101L As New CryGS_101L
            Dim repS101M As New CryGS_101M
            Dim repS101N As New CryGS_101N
            Dim repS101O As New CryGS_101O
            Dim repS101P As New CryGS_101P
            Dim repS101Q As New CryGS_101Q
            Dim repS101R As New CryGS_101R
            Dim repS101S As New CryGS_101S
            Dim repS101Z As New CryGS_101Z
            Dim repS101CS1 As New CryGS_101CS1
            Dim repS101CS2 As New CryGS_101CS2
            Dim repS102 As New CryGS_102
            Dim repS102A As New CryGS_102A
            Dim repS102B As New CryGS_102B
            Dim repS102C As New CryGS_102C
            Dim repS102D As New CryGS_102D
            Dim repS102R1 As New CryGS_102R1
            Dim repS102R2 As New CryGS_102R2
            Dim repS102CS As New CryGS_102CS
            Dim repS103 As New CryGS_103
            Dim repS103A As New CryGS_103A
            Dim repS103B As New CryGS_103B
            Dim repS103C As New CryGS_103C
            Dim repS103D As New CryGS_103D
            Dim repS103E As New CryGS_103E
            Dim repS103F As New CryGS_103F
            Dim repS103G As New CryGS_103G
            Dim repS103H As New CryGS_103H
            Dim repS103I As New CryGS_103I
            Dim repS103J As New CryGS_103J
            Dim repS103K As New CryGS_103K
            Dim repS104 As New CryGS_104
            Dim repS104A As New CryGS_104A
            Dim repS105 As New CryGS_105
            Dim repS105A As New CryGS_105A
            Dim repS106 As New CryGS_106
            Dim repS106A As New CryGS_106A
            Dim repS106B As New CryGS_106B
            Dim repS106C As New CryGS_106C
            Dim repS106D As New CryGS_106D
            Dim repS107 As New CryGS_107
            Dim repS108 As New CryGS_108
            Dim repS108A As New CryGS_108A
            Dim repS108B As New CryGS_108B
            Dim repS108C As New CryGS_108C
            Dim repS108D As New CryGS_108D
            Dim repS109 As New CryGS_109
            Dim repS109A As New CryGS_109A
            Dim repS110 As New CryGS_110
            Dim repS110A As New CryGS_110A
            Dim repS110B As New CryGS_110B
            Dim repS110C As New CryGS_110C
            Dim repS110D As New CryGS_110D
            Dim repS110E As New CryGS_110E
            Dim repS110F As New CryGS_110F
            Dim repS110G As New CryGS_110G
            Dim repS110H As New CryGS_110H
            Dim repS110I As New CryGS_110I
            Dim repS110J As New CryGS_110J
            Dim repS111 As New CryGS_111
            Dim repS112 As New CryGS_112
            Dim repS113 As New CryGS_113
            ' The 115 family has four members, "115", "115A", "115SC" and "115GP", and each has
            ' its own invoice branch. None of them has a challan branch, so a challan with any of
            ' these codes prints with CryGC_101.
            Dim repS115 As New CryGS_115
            Dim repS115A As New CryGS_115A
            Dim repS115SC As New CryGS_115SC
            Dim repS115GP As New CryGS_115GP
            Dim repS116 As New CryGS_116
            Dim repS117 As New CryGS_117
            Dim repS117A As New CryGS_117A
            Dim repS202B As New CryGS_202B
            Dim repS202C As New CryGS_202C
            Dim repS202D As New CryGS_202D
            Dim repS203 As New CryGS_203
            Dim repS203B As New CryGS_203B
            Dim repS203C As New CryGS_203C
            Dim repS203E As New CryGS_203E
            Dim repS203F As New CryGS_203F
            Dim repS203H As New CryGS_203H
            Dim repS203I As New CryGS_203I
            Dim repS203J As New CryGS_203J
            ' EWAY is the only code in either chain that does not begin with digits.
            Dim repEWAY As New CryGS_EWAY

            ' A new viewer form is made for each call. The branches below only set its report
            ' source.
            Dim frmR1 As New frmReport

            ' There is no join condition, so each detail row of the invoice is paired with every
            ' row of tblCompany. With one company row this gives one row per line item. Sorting by
            ' Sl keeps the lines in entry order.
            strQuery1 = "SELECT * FROM tblCompany, tblSalesDetails3   where InvNo= ? order by Sl "
            ' The same pairing applies to the master row: one result row per tblCompany row for
            ' the matched invoice.
            strQuery2 = "SELECT * fROM tblCompany, tblSalesMaster3   where InvNo= ?"
            ' Loads the company rows with no filter, in addition to the copies joined into the two
            ' queries above.
            strQuery3 = "SELECT * FROM tblCompany"
            ' The printing settings are filtered by the same document type text that selects the
            ' layout family below. A type with no rows in tblPrintingMaster gives an empty
            ' QryPrinting table rather than an error.
            strQuery4 = "SELECT * fROM tblCompany, tblPrintingMaster where Pages= 'Sales' and Sections=?"


            ' One DataSet gathers all four result tables under separate names. Every branch below
            ' binds this same object, so each layout can read any of the four tables, whichever
            ' family it belongs to.
            Dim ds As New DataSet

            ' report1 to report4, strQuery1 to strQuery4 and conSoft are declared outside this
            ' method. Each adapter is replaced with a new one here, used for a single Fill into
            ' ds, and disposed before the next one is made.
            report1 = New OleDb.OleDbDataAdapter(strQuery1, conSoft)
            ' OleDb binds parameters by position and ignores the "?" name, so each value must be
            ' added in the order its placeholder appears. An invoice number that matches nothing
            ' fills empty tables rather than failing.
            report1.SelectCommand.Parameters.AddWithValue("?", txtInvNo.Text)
            ' The row count that Fill returns is not checked. With three invoice lines and one
            ' tblCompany row, QrySalesDetails gets three rows. With an unknown invoice number it
            ' gets none, and the layout is still bound and printed with that empty table.
            report1.Fill(ds, "QrySalesDetails")
            ' Fill opens the connection itself when it is closed and returns it to its previous
            ' state, so no Open or Close is needed around these calls. The filled table stays in
            ' the DataSet after the adapter is disposed.
            report1.Dispose()

            ' The master adapter takes txtInvNo.Text again as its only parameter, so
            ' QrySalesDetails and QrySalesMaster are read for the same invoice number.
            report2 = New OleDb.OleDbDataAdapter(strQuery2, conSoft)
            report2.SelectCommand.Parameters.AddWithValue("?", txtInvNo.Text)
            ' With one tblCompany row and one saved master row, QrySalesMaster holds one row. Two
            ' company rows would give two copies of the same invoice header.
            report2.Fill(ds, "QrySalesMaster")
            report2.Dispose()

            ' The unfiltered company query has no placeholder, so report3 needs no parameter
            ' before Fill.
            report3 = New OleDb.OleDbDataAdapter(strQuery3, conSoft)
            ' QryCompany holds every tblCompany row on its own. QrySalesDetails, QrySalesMaster
            ' and QryPrinting repeat the company columns on each of their rows.
            report3.Fill(ds, "QryCompany")
            report3.Dispose()

            ' This query has one placeholder, for Sections. The page name Sales is written into
            ' the SQL as a literal.
            report4 = New OleDb.OleDbDataAdapter(strQuery4, conSoft)
            ' Sections is compared with the document type exactly as shown in the combo box.
            report4.SelectCommand.Parameters.AddWithValue("?", cboDetailsFrom.Text)
            ' Nothing in this method reads QryPrinting, and PrintNo, which picks the layout, is
            ' not taken from it here. Its rows reach the layouts only through the DataSet bound
            ' below.
            report4.Fill(ds, "QryPrinting")
            report4.Dispose()
            ' Disposing a DataSet does not clear the tables it holds. ds is still handed to the
            ' chosen layout after this call with all four tables in place.
            ds.Dispose()

            ' The printed flag is written right after the data is loaded, before a layout is
            ' picked or rendered. It stays 'Y' even when a later step fails. Single quotes in the
            ' number are doubled so they stay inside the SQL literal.
            getSQLResult("Update tblSalesMaster3 set Print='Y' where InvNo='" & txtInvNo.Text.Replace("'", "''") & "' ", False)

            '---------------------------------------------------------------------
            If cboDetailsFrom.Text = "Retail Invoice" Or cboDetailsFrom.Text = "Tax Invoice" Or cboDetailsFrom.Text = "Invoice" Or cboDetailsFrom.Text = "Sales" Then
                ' Codes are matched as whole strings, so "15", "115" and "115A" are separate
                ' layouts. Each code appears once in this chain, and a repeated code would make
                ' the later branch unreachable. A code with no branch here falls to the final Else
                ' and prints like "101". That includes an empty code, "1", "101G" and "114".
                If PrintNo = "EWAY" Then
                    ' Every branch hands the whole DataSet to the first table of its layout. The
                    ' table names given to Fill above are the names the layouts see.
                    repEWAY.Database.Tables(0).SetDataSource(ds)
                    ' Every test in this chain is an exact match on a code that appears once. The
                    ' order of the branches therefore does not change which layout a code gets,
                    ' and a new code can go at any point in the chain.
                    frmR1.CRV1.ReportSource = repEWAY
                ElseIf PrintNo = "203J" Then
                    ' The invoice 203 family has "203", "203B", "203C", "203E", "203F", "203H",
                    ' "203I" and "203J". "203A", "203D" and "203G" have no branch and print with
                    ' CryGS_101.
                    repS203J.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS203J
                ElseIf PrintNo = "203I" Then
                    repS203I.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS203I
                ElseIf PrintNo = "203H" Then
                    repS203H.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS203H
                ElseIf PrintNo = "203F" Then
                    repS203F.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS203F
                ElseIf PrintNo = "203E" Then
                    repS203E.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS203E
                ElseIf PrintNo = "203C" Then
                    repS203C.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS203C
                ElseIf PrintNo = "203B" Then
                    repS203B.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS203B
                ElseIf PrintNo = "203" Then
                    repS203.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS203
                ElseIf PrintNo = "202D" Then
                    ' The invoice 202 family is "202B", "202C" and "202D" only. A plain "202" or
                    ' "202A" has no branch and prints with CryGS_101.
                    repS202D.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS202D
                ElseIf PrintNo = "202C" Then
                    repS202C.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS202C
                ElseIf PrintNo = "202B" Then 'AUG' 2012                 '23 digit
                    repS202B.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS202B
                ElseIf PrintNo = "117A" Then
                    ' "117A" and "117" are separate invoice codes. Neither has a challan branch,
                    ' so a challan with either code prints with CryGC_101.
                    repS117A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS117A
                ElseIf PrintNo = "117" Then
                    repS117.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS117
                ElseIf PrintNo = "116" Then
                    repS116.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS116
                ElseIf PrintNo = "115" Then     'April 2012
                    repS115.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS115
                ElseIf PrintNo = "115A" Then    'After Apr 2012
                    repS115A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS115A
                ElseIf PrintNo = "115SC" Then   'After Apr 2012
                    repS115SC.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS115SC
                ElseIf PrintNo = "115GP" Then   'After Apr 2012
                    repS115GP.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS115GP
                ElseIf PrintNo = "113" Then      'March 2012
                    ' "111", "112" and "113" each have one layout and no lettered variants in this
                    ' chain.
                    repS113.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS113
                ElseIf PrintNo = "112" Then     'Jan 2012
                    repS112.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS112
                ElseIf PrintNo = "111" Then     'Nov 2011
                    repS111.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS111
                ElseIf PrintNo = "110J" Then     'Oct 2011
                    ' The 110 family covers "110" plus every letter from "110A" to "110J", eleven
                    ' layouts in all. None of them exists for challans.
                    repS110J.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS110J
                ElseIf PrintNo = "110I" Then     'Oct 2011
                    repS110I.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS110I
                ElseIf PrintNo = "110H" Then     'Feb 2011
                    repS110H.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS110H
                ElseIf PrintNo = "110G" Then     'Feb 2011
                    repS110G.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS110G
                ElseIf PrintNo = "110F" Then     'Feb 2011
                    repS110F.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS110F
                ElseIf PrintNo = "110E" Then     'Feb 2011
                    repS110E.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS110E
                ElseIf PrintNo = "110D" Then     'Feb 2011
                    repS110D.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS110D
                ElseIf PrintNo = "110C" Then     'Feb 2011
                    repS110C.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS110C
                ElseIf PrintNo = "110B" Then     'Feb 2011
                    repS110B.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS110B
                ElseIf PrintNo = "110A" Then     'Feb 2011
                    repS110A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS110A
                ElseIf PrintNo = "110" Then     'Nov 2010
                    repS110.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS110
                ElseIf PrintNo = "109A" Then    'Jun 2010
                    repS109A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS109A
                ElseIf PrintNo = "109" Then     'Apr 2010
                    repS109.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS109
                ElseIf PrintNo = "108D" Then     '2019
                    ' The invoice 108 family has "108" and "108A" to "108D". On a challan only
                    ' "108" has a layout, so "108A" to "108D" fall to CryGC_101 there.
                    repS108D.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS108D
                ElseIf PrintNo = "108C" Then     '2010
                    repS108C.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS108C
                ElseIf PrintNo = "108B" Then     '2010
                    repS108B.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS108B
                ElseIf PrintNo = "108A" Then     '2010
                    repS108A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS108A
                ElseIf PrintNo = "108" Then     '2010
                    repS108.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS108
                ElseIf PrintNo = "107" Then     '2010
                    repS107.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS107
                ElseIf PrintNo = "106D" Then     '2009
                    repS106D.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS106D
                ElseIf PrintNo = "106C" Then     '2009
                    repS106C.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS106C
                ElseIf PrintNo = "106B" Then     '2009
                    repS106B.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS106B
                ElseIf PrintNo = "106A" Then     '2009
                    repS106A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS106A
                ElseIf PrintNo = "106" Then     '2009
                    repS106.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS106
                ElseIf PrintNo = "105A" Then     '2009
                    ' "105" and "105A" bind separate CryGS layouts here. On a challan, "105A" has
                    ' no branch and falls to CryGC_101.
                    repS105A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS105A
                ElseIf PrintNo = "105" Then     '2009
                    repS105.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS105
                ElseIf PrintNo = "104A" Then     '2007
                    ' "104A" has an invoice layout but no challan branch.
                    repS104A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS104A
                ElseIf PrintNo = "104" Then     '2007
                    repS104.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS104
                ElseIf PrintNo = "103K" Then     '2007
                    ' The 103 family has a layout for every letter from "103A" to "103K". Each of
                    ' those eleven suffixes prints with its own design.
                    repS103K.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS103K
                ElseIf PrintNo = "103J" Then     '2007
                    repS103J.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS103J
                ElseIf PrintNo = "103I" Then     '2007
                    repS103I.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS103I
                ElseIf PrintNo = "103H" Then     '2007
                    repS103H.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS103H
                ElseIf PrintNo = "103G" Then     '2007
                    repS103G.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS103G
                ElseIf PrintNo = "103F" Then     '2007
                    repS103F.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS103F
                ElseIf PrintNo = "103E" Then     '2007
                    repS103E.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS103E
                ElseIf PrintNo = "103D" Then     '2006
                    repS103D.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS103D
                ElseIf PrintNo = "103C" Then     '2006
                    repS103C.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS103C
                ElseIf PrintNo = "103B" Then     '2006
                    repS103B.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS103B
                ElseIf PrintNo = "103A" Then     '2006
                    repS103A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS103A
                ElseIf PrintNo = "103" Then     '2004
                    repS103.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS103
                ElseIf PrintNo = "102CS" Then     '2004
                    repS102CS.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS102CS
                ElseIf PrintNo = "102R2" Then     '2004
                    ' The invoice 102 family has eight layouts: "102", "102A" to "102D", "102R1",
                    ' "102R2" and "102CS".
                    repS102R2.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS102R2
                ElseIf PrintNo = "102R1" Then     '2004
                    repS102R1.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS102R1
                ElseIf PrintNo = "102D" Then     '2004
                    repS102D.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS102D
                ElseIf PrintNo = "102C" Then     '2004
                    repS102C.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS102C
                ElseIf PrintNo = "102B" Then     '2004
                    repS102B.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS102B
                ElseIf PrintNo = "102A" Then     '2004
                    repS102A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS102A
                ElseIf PrintNo = "102" Then     '2001
                    repS102.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS102
                ElseIf PrintNo = "101Z" Then     '2004
                    ' "101Z" stands apart from the run of letters that ends at "101S". Every
                    ' letter from T to Y has no branch and falls to CryGS_101.
                    repS101Z.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101Z
                ElseIf PrintNo = "101CS2" Then     '2004
                    repS101CS2.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101CS2
                ElseIf PrintNo = "101CS1" Or PrintNo = "101CS" Then     '2004
                    ' This is the only branch that accepts two codes. "101CS1" and "101CS" both
                    ' bind CryGS_101CS1, so an invoice printed with either looks the same, while
                    ' "101CS2" has its own layout.
                    repS101CS1.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101CS1
                ElseIf PrintNo = "101S" Then     '2001
                    repS101S.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101S
                ElseIf PrintNo = "101R" Then     '2001
                    repS101R.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101R
                ElseIf PrintNo = "101Q" Then     '2001
                    repS101Q.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101Q
                ElseIf PrintNo = "101P" Then     '2001
                    repS101P.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101P
                ElseIf PrintNo = "101O" Then     '2001
                    repS101O.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101O
                ElseIf PrintNo = "101N" Then     '2001
                    repS101N.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101N
                ElseIf PrintNo = "101M" Then     '2001
                    repS101M.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101M
                ElseIf PrintNo = "101L" Then     '2001
                    repS101L.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101L
                ElseIf PrintNo = "101K" Then     '2001
                    repS101K.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101K
                ElseIf PrintNo = "101J" Then     '2000
                    repS101J.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101J
                ElseIf PrintNo = "101I" Then     '2000
                    repS101I.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101I
                ElseIf PrintNo = "101H" Then     '2000
                    repS101H.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101H
                ElseIf PrintNo = "101F" Then     '2000
                    repS101F.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101F
                ElseIf PrintNo = "101E" Then     '2000
                    repS101E.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101E
                ElseIf PrintNo = "101D" Then     '2000
                    repS101D.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101D
                ElseIf PrintNo = "101C" Then
                    repS101C.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101C
                ElseIf PrintNo = "101B" Then
                    repS101B.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101B
                ElseIf PrintNo = "101A" Then
                    repS101A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101A
                ElseIf PrintNo = "101" Then     '1999
                    repS101.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101
                ElseIf PrintNo = "18" Then
                    rptD18.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD18
                ElseIf PrintNo = "17" Then
                    rptD17.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD17
                ElseIf PrintNo = "16" Then
                    rptD16.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD16
                ElseIf PrintNo = "15" Then  'Old 58 column
                    rptD15.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD15
                ElseIf PrintNo = "14" Then  'Old 58 column
                    rptD14.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD14
                ElseIf PrintNo = "13" Then  'Old 58 column 2009
                    rptD13.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD13
                ElseIf PrintNo = "12" Then  'Old 58 column 2007
                    rptD12.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD12
                ElseIf PrintNo = "11" Then  'Old 58 column 2007
                    rptD11.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD11
                ElseIf PrintNo = "10" Then  'Old 58 column 2007
                    rptD10.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD10
                ElseIf PrintNo = "9" Then  'Old 58 column 2007
                    rptD9.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD9
                ElseIf PrintNo = "8" Then   'After Oct 2006
                    rptD8.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD8
                ElseIf PrintNo = "7" Then   'After Oct 2006
                    rptD7.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD7
                ElseIf PrintNo = "6" Then   'After Oct 2006
                    rptD6.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD6
                ElseIf PrintNo = "5" Then   '2004
                    rptD5.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD5
                ElseIf PrintNo = "4" Then '2003
                    rptD4.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD4
                ElseIf PrintNo = "3" Then  '2001
                    rptD3.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD3
                ElseIf PrintNo = "2" Then  '2001
                    ' A code with a leading zero such as "02", or with a trailing space such as "2
                    ' ", is a different string from "2" and falls to the final Else.
                    rptD2.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptD2
                Else
                    ' An unmatched invoice code uses CryGS_101, not CryS_001.
                    repS101.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = repS101
                End If
                '--------------------------------------------------------------------------------------------------------

            ElseIf cboDetailsFrom.Text = "Challan" Or cboDetailsFrom.Text = "Challan." Then

                ' The challan chain has its own layouts, so the same code can print differently
                ' here than on an invoice. "101" means CryGC_101 here and CryGS_101 for an
                ' invoice. "EWAY" and "16" have no branch here and, like any unknown code, fall to
                ' CryGC_101.
                If PrintNo = "202B" Then
                    ' The challan chain tests codes of the same form, but each of its branches
                    ' binds a CryGC or CryC layout, never a CryGS or CryS one.
                    rptGD202B.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD202B
                ElseIf PrintNo = "201" Then
                    rptGD201.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD201
                ElseIf PrintNo = "108" Then
                    rptGD108.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD108
                ElseIf PrintNo = "107" Then
                    rptGD107.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD107
                ElseIf PrintNo = "106B" Then
                    rptGD106B.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD106B
                ElseIf PrintNo = "106A" Then
                    rptGD106A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD106A
                ElseIf PrintNo = "106" Then
                    rptGD106.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD106
                ElseIf PrintNo = "105" Then
                    ' rptGD105 is its own CryGC_101 instance, separate from rptGD101. Binding ds
                    ' here leaves the object used by "101" and by the final Else untouched.
                    rptGD105.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD105
                ElseIf PrintNo = "104" Then
                    rptGD104.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD104
                ElseIf PrintNo = "103A" Then
                    rptGD103A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD103A
                ElseIf PrintNo = "103" Then
                    rptGD103.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD103
                ElseIf PrintNo = "102A" Then
                    rptGD102A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD102A
                ElseIf PrintNo = "102" Then
                    rptGD102.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD102
                ElseIf PrintNo = "101CS" Then
                    rptGD101CS.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD101CS
                ElseIf PrintNo = "101D" Then
                    ' Challan "101D" and "101H" bind CryGC layouts, just as invoice "101D" and
                    ' "101H" bind CryGS ones. Among the lettered 101 codes, only A, D and H exist
                    ' in both chains.
                    rptGD101D.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD101D
                ElseIf PrintNo = "101H" Then
                    rptGD101H.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD101H
                ElseIf PrintNo = "101A" Then
                    rptGD101A.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD101A
                ElseIf PrintNo = "101" Then
                    rptGD101.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD101
                ElseIf PrintNo = "18" Then
                    ' Numeric challan codes bind the CryC layout with the same number. "18" gives
                    ' CryC_018 here, while the same code on an invoice gives CryS_018.
                    rptCD18.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD18
                ElseIf PrintNo = "17" Then
                    rptCD17.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD17
                ElseIf PrintNo = "15" Then
                    rptCD15.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD15
                ElseIf PrintNo = "14" Then
                    rptCD14.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD14
                ElseIf PrintNo = "13" Then
                    rptCD13.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD13
                ElseIf PrintNo = "12" Then
                    rptCD12.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD12
                ElseIf PrintNo = "11" Then
                    rptCD11.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD11
                ElseIf PrintNo = "10" Then
                    rptCD10.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD10
                ElseIf PrintNo = "9" Then
                    rptCD9.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD9
                ElseIf PrintNo = "8" Then
                    rptCD8.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD8
                ElseIf PrintNo = "7" Then
                    rptCD7.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD7
                ElseIf PrintNo = "6" Then
                    rptCD6.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD6
                ElseIf PrintNo = "5" Then
                    rptCD5.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD5
                ElseIf PrintNo = "4" Then
                    rptCD4.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD4
                ElseIf PrintNo = "3" Then
                    rptCD3.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD3
                ElseIf PrintNo = "2" Then
                    rptCD2.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptCD2
                Else
                    ' An unmatched challan code uses CryGC_101, the layout already shared by codes
                    ' "101", "103", "104" and "105".
                    rptGD101.Database.Tables(0).SetDataSource(ds)
                    frmR1.CRV1.ReportSource = rptGD101
                End If
                '--------------------------------------------------------------------------------------------------------

            Else

                ' Any document type other than the four invoice names and the two challan names
                ' ignores PrintNo. It always prints CryS_001, the only place that layout is used.
                rptD1.Database.Tables(0).SetDataSource(ds)
                frmR1.CRV1.ReportSource = rptD1

            End If

            ' Rendering starts only here, after exactly one branch has set the report source.
            frmR1.CRV1.RefreshReport()
            ' PrintPrev chooses between showing the viewer as a preview and closing it.
            ' PrintReport runs in either path, before the viewer is closed and disposed.
            If PrintPrev = True Then
                ' Show is modeless, so the method does not wait for the preview to close. It goes
                ' straight on to PrintReport, and the viewer stays open after the method ends.
                frmR1.Show()
                frmR1.CRV1.PrintReport()
            Else
                ' Without a preview the viewer is never shown. It only hosts the report for the
                ' print call and is closed and disposed before the method returns.
                frmR1.CRV1.PrintReport()
                frmR1.Close()
                frmR1.Dispose()
            End If

        Catch er As Exception
            ' A failure in loading, flagging or binding lands here and is shown only as a message.
            ' Steps already done, such as the printed flag, are not rolled back.
            MsgBox(er.Message)
        End Try

    End Sub

End Class
