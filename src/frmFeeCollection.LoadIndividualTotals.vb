' Loads, totals and deletes fee collection records on the form. fillgrid lists every record in the
' grid. loadindividual copies one record into the text boxes, sets CheckBox1 from the stored dues
' and then calls Total, which normalises each head amount and recomputes total, paid and dues.
' delete asks for confirmation, calls UpdatePaidMonth while the row still exists, removes it and
' reloads. TotalPrevious and loadPaidMonth read sums and month fields into form-level variables
' (PreviousDues, M1, M2, Exa1 to Exa3, Ann, Prev) that the rest of the class shares.
Imports System.Data.OleDb
Imports System.Object
Partial Public Class frmFeeCollection
    Inherits System.Windows.Forms.Form

    '' ### Month/Dues Variables ### ''


    Private Sub fillgrid()
        Try

            ' Every record is listed with the highest entry number first. The result goes into the
            ' shared mytable field, which TotalPrevious also overwrites.
            strQuery = "select EntryNo,Dated,Against,AdmNo,Name,Class1,Section1,RollNo,BackPay,Total,Paid,Dues,Remarks,AdmissionStatus from tblFeeCollection " & _
            " order by EntryNo desc"
            mytable = getSQLResult(strQuery, False)
            gridView.DataSource = mytable

            If mytable.Rows.Count > 0 Then
                ' Widths are applied only when rows exist. The first fourteen widths follow the
                ' order of the selected columns, so Name (fifth) gets 150 and Remarks (thirteenth)
                ' gets 200.
                SetGridColWidth(mytable, gridView, New Integer() {80, 80, 120, 80, 150, 80, 80, 50, 80, 80, 80, 80, 200, 100, 100, 200, 200, 100, 100, 100 _
                    , 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100, 100 _
                , _
                                                                                          100, 100, 100, 100}, "Alex")
                ' The grid is made read-only only when there is at least one row.
                gridView.ReadOnly = True
            End If


        Catch ex As Exception
            ' Any failure in the query or in the grid setup is reported in a message box, and the
            ' grid keeps whatever it already had.
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub delete()
        Try
            Dim result As DialogResult = MessageBox.Show("Do you want to delete the record ?", "Soft", MessageBoxButtons.YesNo, MessageBoxIcon.Question)
            ' Answering No leaves the table and the form untouched.
            If result = DialogResult.No Then Exit Sub
            ' UpdatePaidMonth is called before the delete, so it runs while this record is still
            ' in the table.
            UpdatePaidMonth()
            ' The row must match both the entry number and the AdmissionStatus loaded with the
            ' record. Single quotes are doubled so values stay inside the SQL string literals.
            getSQLResult("Delete * from tblFeeCollection where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "'   and AdmissionStatus='" & Replace(AdmissionStatus, "'", "''") & "'", False)
            ' MaxCode runs before the reload, so the reload uses whatever txtEntryNo holds after
            ' it.
            MaxCode()
            ' If no row matches, loadindividual calls ClearText and the form is emptied.
            loadindividual("SELECT * FROM tblFeeCollection  where EntryNo='" & Replace(txtEntryNo.Text, "'", "''") & "' and AdmissionStatus='" & Replace(AdmissionStatus, "'", "''") & "'")
            lblMsg.Text = "Delete successfully."
            cmdDelete.Focus()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    'This Function is used to Total all Heads
    Private Sub Total()
        ' Each blank head becomes 0.00, and any other value is converted to Decimal and
        ' reformatted, so "12.5" becomes "12.50". Non-numeric text makes CType throw. Total has no
        ' Try, so the exception goes to the caller, and loadindividual catches it.
        If txtHead01.Text = "" Then txtHead01.Text = "0.00" Else txtHead01.Text = Format(CType(txtHead01.Text, Decimal), "0.00")
        If txtHead02.Text = "" Then txtHead02.Text = "0.00" Else txtHead02.Text = Format(CType(txtHead02.Text, Decimal), "0.00")
        If txtHead03.Text = "" Then txtHead03.Text = "0.00" Else txtHead03.Text = Format(CType(txtHead03.Text, Decimal), "0.00")
        If txtHead04.Text = "" Then txtHead04.Text = "0.00" Else txtHead04.Text = Format(CType(txtHead04.Text, Decimal), "0.00")
        If txtHead05.Text = "" Then txtHead05.Text = "0.00" Else txtHead05.Text = Format(CType(txtHead05.Text, Decimal), "0.00")
        If txtHead06.Text = "" Then txtHead06.Text = "0.00" Else txtHead06.Text = Format(CType(txtHead06.Text, Decimal), "0.00")
        If txtHead07.Text = "" Then txtHead07.Text = "0.00" Else txtHead07.Text = Format(CType(txtHead07.Text, Decimal), "0.00")
        If txtHead08.Text = "" Then txtHead08.Text = "0.00" Else txtHead08.Text = Format(CType(txtHead08.Text, Decimal), "0.00")
        If txtHead09.Text = "" Then txtHead09.Text = "0.00" Else txtHead09.Text = Format(CType(txtHead09.Text, Decimal), "0.00")
        If txtHead10.Text = "" Then txtHead10.Text = "0.00" Else txtHead10.Text = Format(CType(txtHead10.Text, Decimal), "0.00")
        If txtHead11.Text = "" Then txtHead11.Text = "0.00" Else txtHead11.Text = Format(CType(txtHead11.Text, Decimal), "0.00")
        If txtHead12.Text = "" Then txtHead12.Text = "0.00" Else txtHead12.Text = Format(CType(txtHead12.Text, Decimal), "0.00")
        If txtHead13.Text = "" Then txtHead13.Text = "0.00" Else txtHead13.Text = Format(CType(txtHead13.Text, Decimal), "0.00")
        If txtHead14.Text = "" Then txtHead14.Text = "0.00" Else txtHead14.Text = Format(CType(txtHead14.Text, Decimal), "0.00")
        If txtHead15.Text = "" Then txtHead15.Text = "0.00" Else txtHead15.Text = Format(CType(txtHead15.Text, Decimal), "0.00")
        If txtHead16.Text = "" Then txtHead16.Text = "0.00" Else txtHead16.Text = Format(CType(txtHead16.Text, Decimal), "0.00")
        If txtHead17.Text = "" Then txtHead17.Text = "0.00" Else txtHead17.Text = Format(CType(txtHead17.Text, Decimal), "0.00")
        If txtHead18.Text = "" Then txtHead18.Text = "0.00" Else txtHead18.Text = Format(CType(txtHead18.Text, Decimal), "0.00")
        If txtHead19.Text = "" Then txtHead19.Text = "0.00" Else txtHead19.Text = Format(CType(txtHead19.Text, Decimal), "0.00")
        If txtHead20.Text = "" Then txtHead20.Text = "0.00" Else txtHead20.Text = Format(CType(txtHead20.Text, Decimal), "0.00")
        If txtHead21.Text = "" Then txtHead21.Text = "0.00" Else txtHead21.Text = Format(CType(txtHead21.Text, Decimal), "0.00")
        If txtHead22.Text = "" Then txtHead22.Text = "0.00" Else txtHead22.Text = Format(CType(txtHead22.Text, Decimal), "0.00")
        If txtHead23.Text = "" Then txtHead23.Text = "0.00" Else txtHead23.Text = Format(CType(txtHead23.Text, Decimal), "0.00")
        If txtHead24.Text = "" Then txtHead24.Text = "0.00" Else txtHead24.Text = Format(CType(txtHead24.Text, Decimal), "0.00")
        If txtHead25.Text = "" Then txtHead25.Text = "0.00" Else txtHead25.Text = Format(CType(txtHead25.Text, Decimal), "0.00")
        If txtHead26.Text = "" Then txtHead26.Text = "0.00" Else txtHead26.Text = Format(CType(txtHead26.Text, Decimal), "0.00")
        If txtHead27.Text = "" Then txtHead27.Text = "0.00" Else txtHead27.Text = Format(CType(txtHead27.Text, Decimal), "0.00")
        If txtHead28.Text = "" Then txtHead28.Text = "0.00" Else txtHead28.Text = Format(CType(txtHead28.Text, Decimal), "0.00")
        If txtHead29.Text = "" Then txtHead29.Text = "0.00" Else txtHead29.Text = Format(CType(txtHead29.Text, Decimal), "0.00")
        If txtHead30.Text = "" Then txtHead30.Text = "0.00" Else txtHead30.Text = Format(CType(txtHead30.Text, Decimal), "0.00")
        If txtBackPay.Text = "" Then txtBackPay.Text = "0.00" Else txtBackPay.Text = Format(CType(txtBackPay.Text, Decimal), "0.00")

        ' The thirty heads and back pay are summed with Val. For example, heads of 100.00 and
        ' 50.50 with 20.00 back pay give 170.50.
        txtTotal.Text = Format(CDec(Val(txtHead01.Text) + Val(txtHead02.Text) + Val(txtHead03.Text) + Val(txtHead04.Text) + Val(txtHead05.Text) + Val(txtHead06.Text) _
        + Val(txtHead07.Text) + Val(txtHead08.Text) + Val(txtHead09.Text) + Val(txtHead10.Text) + Val(txtHead11.Text) + Val(txtHead12.Text) _
        + Val(txtHead13.Text) + Val(txtHead14.Text) + Val(txtHead15.Text) + Val(txtHead16.Text) + Val(txtHead17.Text) + Val(txtHead18.Text) _
        + Val(txtHead19.Text) + Val(txtHead20.Text) + Val(txtHead21.Text) + Val(txtHead22.Text) + Val(txtHead23.Text) + Val(txtHead24.Text) _
        + Val(txtHead25.Text) + Val(txtHead26.Text) + Val(txtHead27.Text) + Val(txtHead28.Text) + Val(txtHead29.Text) + Val(txtHead30.Text) _
        + Val(txtBackPay.Text)), "0.00")

        ' With CheckBox1 unchecked, the whole total counts as paid and dues come out 0.00. With it
        ' checked, the typed paid amount is kept, so a total of 170.50 with 100.00 paid gives dues
        ' of 70.50.
        If CheckBox1.Checked = False Then txtPaidAmount.Text = txtTotal.Text
        txtDuesAmount.Text = Format(CDec(Val(txtTotal.Text) - Val(txtPaidAmount.Text)), "0.00")

        ' PayAmount is set before NumToWord is called: the total for full payment, or the typed
        ' amount for part payment. InWords is then converted to proper case.
        If CheckBox1.Checked = False Then PayAmount = txtTotal.Text Else PayAmount = txtPaidAmount.Text
        NumToWord()
        InWords = StrConv(InWords, VbStrConv.ProperCase, 3)
        If txtTotal.Text = "" Then txtTotal.Text = "0.00"

    End Sub

    'Loading Records on Text Boxes
    Private Sub loadindividual(ByVal strQuery As String)
        ' The query runs through a local adapter and DataSet on conSoft, and only the first
        ' returned row is used.
        Try
            Dim dtAdapter2 As OleDbDataAdapter
            Dim dsData2 As New DataSet
            Dim DtRow2 As System.Data.DataRow
            dsData2.Clear()
            dtAdapter2 = New OleDbDataAdapter(strQuery, conSoft)
            dtAdapter2.Fill(dsData2, "tblFeeCollection")

            If dsData2.Tables("tblFeeCollection").Rows.Count > 0 Then
                DtRow2 = dsData2.Tables("tblFeeCollection").Rows(0)
                ' Columns are copied as text. A null column gives an empty string through
                ' ToString.
                txtEntryNo.Text = DtRow2("EntryNo").ToString()
                dtpDated.Text = DtRow2("Dated").ToString()
                txtAdmNo.Text = DtRow2("AdmNo").ToString()
                txtClass.Text = DtRow2("Class1").ToString()
                txtSection.Text = DtRow2("Section1").ToString()
                txtRoll.Text = DtRow2("RollNo").ToString()
                txtSl1.Text = DtRow2("SL1").ToString()
                txtSl2.Text = DtRow2("SL2").ToString()
                cboName.Text = DtRow2("Name").ToString()
                cboFather.Text = DtRow2("Father").ToString()
                cboCategory.Text = DtRow2("Category").ToString()
                cboM1.Text = DtRow2("M1").ToString()
                cboM2.Text = DtRow2("M2").ToString()
                cboPrev.Text = DtRow2("Prev").ToString()
                cboAnnual.Text = DtRow2("Ann").ToString()

                txtHead01.Text = DtRow2("FHead01").ToString()
                txtHead02.Text = DtRow2("FHead02").ToString()
                txtHead03.Text = DtRow2("FHead03").ToString()
                txtHead04.Text = DtRow2("FHead04").ToString()
                txtHead05.Text = DtRow2("FHead05").ToString()
                txtHead06.Text = DtRow2("FHead06").ToString()
                txtHead07.Text = DtRow2("FHead07").ToString()
                txtHead08.Text = DtRow2("FHead08").ToString()
                txtHead09.Text = DtRow2("FHead09").ToString()
                txtHead10.Text = DtRow2("FHead10").ToString()
                txtHead11.Text = DtRow2("FHead11").ToString()
                txtHead12.Text = DtRow2("FHead12").ToString()
                txtHead13.Text = DtRow2("FHead13").ToString()
                txtHead14.Text = DtRow2("FHead14").ToString()
                txtHead15.Text = DtRow2("FHead15").ToString()
                txtHead16.Text = DtRow2("FHead16").ToString()
                txtHead17.Text = DtRow2("FHead17").ToString()
                txtHead18.Text = DtRow2("FHead18").ToString()
                txtHead19.Text = DtRow2("FHead19").ToString()
                txtHead20.Text = DtRow2("FHead20").ToString()
                txtHead21.Text = DtRow2("FHead21").ToString()
                txtHead22.Text = DtRow2("FHead22").ToString()
                txtHead23.Text = DtRow2("FHead23").ToString()
                txtHead24.Text = DtRow2("FHead24").ToString()
                txtHead25.Text = DtRow2("FHead25").ToString()
                txtHead26.Text = DtRow2("FHead26").ToString()
                txtHead27.Text = DtRow2("FHead27").ToString()
                txtHead28.Text = DtRow2("FHead28").ToString()
                txtHead29.Text = DtRow2("FHead29").ToString()
                txtHead30.Text = DtRow2("FHead30").ToString()
                txtBackPay.Text = DtRow2("BackPay").ToString()

                txtTotal.Text = DtRow2("Total").ToString()
                txtPaidAmount.Text = DtRow2("Paid").ToString()
                txtDuesAmount.Text = DtRow2("Dues").ToString()
                ' Val returns a number here, and it is compared with "0" through implicit
                ' conversion. The checkbox is set before Total runs, so for a record with nonzero
                ' dues Total keeps the stored paid amount instead of replacing it with the total.
                If Val(txtDuesAmount.Text) <> "0" Then CheckBox1.Checked = True Else CheckBox1.Checked = False
                txtRemarks.Text = DtRow2("Remarks").ToString()
                ' The record's AdmissionStatus is kept in a form field, and delete filters on it.
                AdmissionStatus = DtRow2("AdmissionStatus").ToString()

                ' ServiceCharge goes through Val, so a null or blank value shows as 0.00. It is
                ' not part of the sum in Total.
                txtServiceCharge.Text = Format(CDec(Val(DtRow2("ServiceCharge").ToString())), "0.00")

                ' Total recomputes total and dues from the loaded heads, so the stored Total and
                ' Dues values just shown are replaced by the recalculated ones.
                Total()

                dtAdapter2.Dispose()
                dsData2.Dispose()
            Else
                ' When no record matches, the form is cleared instead of keeping the previous
                ' record's values.
                ClearText()
            End If
        Catch myerror As Exception
            ' The message comes from Err.Description rather than the caught exception variable.
            MsgBox(Err.Description)
        End Try
    End Sub

    Private Sub TotalPrevious()

        ' Val turns a null sum, as when the admission number has no status rows, into 0.
        mytable = getSQLResult("select Sum(Previous)  from tblFeeStatus  where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "'", False)
        ' Although declared as String, PrevDues holds the numeric result of Val.
        Dim PrevDues As String = Val(mytable.Rows(0)(0).ToString)

        ' Dues and back pay are both summed over every collection record for the same admission
        ' number.
        mytable = getSQLResult("select Sum(Dues),Sum(BackPay) from tblFeeCollection  where AdmNo='" & Replace(txtAdmNo.Text, "'", "''") & "'", False)
        Dim RestPaid As String = Val(mytable.Rows(0)(0).ToString)
        Dim TotalBackPay As String = Val(mytable.Rows(0)(1).ToString)
        ' PrevDues is a String, so PrevDues + Val(RestPaid) is a numeric addition through implicit
        ' conversion. For example, previous 500, dues 120 and back pay 200 give "420.00".
        PreviousDues = Format(CDec(Val(PrevDues + Val(RestPaid)) - Val(TotalBackPay)), "0.00")
        ' PreviousAuto is compared as the text "True". Only then is the back pay box overwritten;
        ' otherwise only PreviousDues changes.
        If PreviousAuto = "True" Then txtBackPay.Text = PreviousDues

    End Sub


    'Function to Month has been paid //Updated on 31-05-2008
    Private Sub loadPaidMonth(ByVal strsql As String)
        ' The query's first row fills the shared month fields and txtAdmNo. These are the same
        ' kinds of fields loadindividual shows in its combo boxes.
        Try
            Dim dtAdapter2 As OleDbDataAdapter
            Dim dsData2 As New DataSet
            Dim DtRow2 As System.Data.DataRow
            dsData2.Clear()
            dtAdapter2 = New OleDbDataAdapter(strsql, conSoft)
            dtAdapter2.Fill(dsData2, "tblFeeCollection")

            If dsData2.Tables("tblFeeCollection").Rows.Count > 0 Then
                DtRow2 = dsData2.Tables("tblFeeCollection").Rows(0)
                M1 = DtRow2("M1").ToString()
                M2 = DtRow2("M2").ToString()
                Exa1 = DtRow2("Exa1").ToString()
                Exa2 = DtRow2("Exa2").ToString()
                Exa3 = DtRow2("Exa3").ToString()
                Ann = DtRow2("Ann").ToString()
                Prev = DtRow2("Prev").ToString()
                txtAdmNo.Text = DtRow2("AdmNo").ToString()

                dtAdapter2.Dispose()
                dsData2.Dispose()
            Else
                ' With no matching row, every field is reset to empty, so values from an earlier
                ' lookup cannot carry over.
                M1 = ""
                M2 = ""
                Exa1 = ""
                Exa2 = ""
                Exa3 = ""
                Ann = ""
                Prev = ""
                txtAdmNo.Text = ""
            End If
        Catch myerror As Exception
            MsgBox(Err.Description)
        End Try
    End Sub



End Class
