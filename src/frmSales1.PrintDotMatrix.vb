' Prints a sales invoice by loading the invoice's detail, master, company and print-setup rows
' into one DataSet, exporting a Crystal report over that DataSet to a Word file in the Export
' folder, and printing that file through Word. PrintDotMatrix writes the file path to WordFile
' before calling PrintDOC, which reads it, so PrintDOC depends on that export having run first.
' Any exception from either step, printing included, ends up in the single message box.
Imports System.Data.OleDb
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    Private Sub PrintDotMatrix()
        Try
            Dim ds As DataSet
            Dim rpt As frmReport = New frmReport
            ' Each ? is a positional OleDb parameter filled by the AddWithValue call for that
            ' adapter; tblCompany is joined with no condition, so its columns repeat on every row.
            strQuery1 = "SELECT * FROM tblCompany, tblSalesDetails   where InvNo= ? order by Sl "
            strQuery2 = "SELECT * fROM tblCompany, tblSalesMaster   where InvNo= ?"
            strQuery3 = "SELECT * FROM tblCompany"
            strQuery4 = "SELECT * fROM tblCompany, tblPrintingMaster   where Pages= 'Sales' and Sections= ?"
            ds = New DataSet
            report1 = New OleDbDataAdapter(strQuery1, conSoft)
            report1.SelectCommand.Parameters.AddWithValue("?", txtInvNo.Text)
            ' The table names given to Fill become the DataTable names inside the DataSet handed
            ' to the report.
            report1.Fill(ds, "QrySalesDetails")
            report1.Dispose()
            report2 = New OleDbDataAdapter(strQuery2, conSoft)
            report2.SelectCommand.Parameters.AddWithValue("?", txtInvNo.Text)
            report2.Fill(ds, "QrySalesMaster")
            report2.Dispose()
            report3 = New OleDbDataAdapter(strQuery3, conSoft)
            report3.Fill(ds, "QryCompany")
            report3.Dispose()
            report4 = New OleDbDataAdapter(strQuery4, conSoft)
            report4.SelectCommand.Parameters.AddWithValue("?", cboDetailsFrom.Text)
            report4.Fill(ds, "QryPrinting")
            report4.Dispose()
            ds.Dispose()
            ' The file name is the two successive Var1 values joined, first then second.
            RandomizeSerialNo()
            Var2 = Var1
            RandomizeSerialNo()
            Var1 = Var2 & Var1
            WordFile = AppPath & "\Export\" & Var1 & ".doc"
            Dim cryRpt As New CryGSDM_100
            cryRpt.ExportOptions.ExportDestinationType = CrystalDecisions.[Shared].ExportDestinationType.DiskFile
            cryRpt.ExportOptions.ExportFormatType = CrystalDecisions.[Shared].ExportFormatType.WordForWindows
            Dim objDiskDest As New CrystalDecisions.[Shared].DiskFileDestinationOptions
            objDiskDest.DiskFileName = WordFile
            cryRpt.ExportOptions.DestinationOptions = objDiskDest
            cryRpt.SetDataSource(ds)
            cryRpt.Export()
            objDiskDest = Nothing
            cryRpt = Nothing

            PrintDOC()

        Catch ex As Exception
            MsgBox(ex.Message)

        End Try
    End Sub

    Private Sub PrintDOC()

        Dim Word_doc As Microsoft.Office.Interop.Word.Document
        Dim Word_App As Microsoft.Office.Interop.Word.Application
        Word_doc = Nothing

        ' The Finally block closes the document unsaved and quits Word even when opening or
        ' printing throws.
        Word_App = CreateObject("Word.Application")
        Try
            With Word_App
                With .Documents
                    Word_doc = .Open(WordFile)
                End With
                ' Passing False turns off background printing, so printing completes before Word
                ' is quit.
                Word_doc.PrintOut(False)
            End With
        Finally
            If Word_doc IsNot Nothing Then Word_doc.Close(False)
            Word_App.Quit(False)
        End Try

    End Sub
End Class
