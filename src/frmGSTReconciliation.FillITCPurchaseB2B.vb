' Builds GST report rows in the shared table tblReports from purchase data for the period between
' DtpDate1 and dtpDate2. Each fill routine first empties tblReports and then inserts rows one at a
' time through getSQLResultReports. The three fills produce a GSTR-3B input tax credit summary, a
' B2B purchase list split by GST rate slab, and a paddy purchase list. They all share form-level
' variables such as Where, strQuery, mytable, mytable2 and Var1, so only one fill can run at a
' time. The form's buttons handle closing and route GSTR-1 generation.
Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Public Class frmGSTReconciliation
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes the GSTR-3B ITC summary as rows in tblReports, with the label in T1 and the figures
    ''' in C1 to C4. Heading rows fill only T1. Fixed lines are written as '0.00', and only the "All
    ''' other ITC" and "Net ITC" lines carry computed sums.
    ''' </summary>
    Private Sub FillGSTR3B_ITC()
        Try
            ' Clears tblReports first, so that rows from an earlier report do not mix with this
            ' one.
            getSQLResultReports("Delete from tblReports", False)

            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If
            Var1 = "FIRM : " & FirmName & ", " & FGSTIN
            strQuery = "Insert into tblReports(T1) values('" & Replace(Var1, "'", "''") & "')"
            getSQLResultReports(strQuery, False)
            strQuery = "Insert into tblReports(T1) values('')"
            getSQLResultReports(strQuery, False)
            strQuery = "Insert into tblReports(T1) values('(A) ITC Available(whether in full or part)')"
            getSQLResultReports(strQuery, False)
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4) values('  (1) Import of goods','0.00','0.00','0.00','0.00')"
            getSQLResultReports(strQuery, False)
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4) values('  (2) Import of services','0.00','0.00','0.00','0.00')"
            getSQLResultReports(strQuery, False)
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4) values('  (3) Inward supplies liable to reverse charge (other than 1 & 2 above)','0.00','0.00','0.00','0.00')"
            getSQLResultReports(strQuery, False)
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4) values('  (4) Inward supplies from ISD','0.00','0.00','0.00','0.00')"
            getSQLResultReports(strQuery, False)
            ' Sums tax amounts over invoice-type detail rows dated within the picker range, with
            ' both ends included. The dates go into the query as #-delimited date literals taken
            ' from the pickers' text.
            mytable = getSQLResult("Select Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblPurchaseDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and DF='Invoice' ", False)
            Var1 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Var2 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            Var3 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            ' The fourth column adds both cess fields, so sums of 120.50 and 30 become "150.50".
            Var4 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) + Val(mytable.Rows(0).Item(4).ToString)), "0.00")
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4) values('  (5) All other ITC','" & Var1 & "','" & Var2 & "','" & Var3 & "','" & Var4 & "')"
            getSQLResultReports(strQuery, False)
            strQuery = "Insert into tblReports(T1) values('(B) ITC Reversed')"
            getSQLResultReports(strQuery, False)
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4) values('  (1) As per rules 42 & 43 of CGST Rules','0.00','0.00','0.00','0.00')"
            getSQLResultReports(strQuery, False)
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4) values('  (2) Others','0.00','0.00','0.00','0.00')"
            getSQLResultReports(strQuery, False)
            ' Runs the same query as the "All other ITC" line, so the Net ITC row shows those same
            ' totals.
            mytable = getSQLResult("Select Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue),Sum(CessValue),Sum(Cess2Value) from tblPurchaseDetails where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  and DF='Invoice' ", False)
            Var1 = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            Var2 = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            Var3 = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            Var4 = Format(CDec(Val(mytable.Rows(0).Item(3).ToString) + Val(mytable.Rows(0).Item(4).ToString)), "0.00")
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4) values('(C) Net ITC Avaibale(A)?(B)','" & Var1 & "','" & Var2 & "','" & Var3 & "','" & Var4 & "')"
            getSQLResultReports(strQuery, False)
            strQuery = "Insert into tblReports(T1) values('(D) Inelibible ITC')"
            getSQLResultReports(strQuery, False)
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4) values('  (1) As per section 17(5)','0.00','0.00','0.00','0.00')"
            getSQLResultReports(strQuery, False)
            strQuery = "Insert into tblReports(T1,C1,C2,C3,C4) values('  (2) Others','0.00','0.00','0.00','0.00')"
            getSQLResultReports(strQuery, False)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists B2B purchases by rate. For each purchase in the range, it totals the detail rows for
    ''' each of six GST slabs and writes one tblReports row for every slab that has a nonzero IGST,
    ''' CGST or SGST amount.
    ''' </summary>
    Private Sub FillPurchase_b2b()
        Try
            getSQLResultReports("Delete from tblReports", False)
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                ' Filters on the DF column of the master table, using the value chosen in
                ' cboDetailsFrom.
                Where = " and DF ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If
            mytable2 = getSQLResult("select TIN,PurNo,Dated,StateCode,VatOnAmt,InvNo,AccountName from tblPurchaseMaster where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & Where & " order by Dated", False)
            For i = 0 To mytable2.Rows.Count - 1
                GSTIN = mytable2.Rows(i).Item(0).ToString
                PurNo = mytable2.Rows(i).Item(1).ToString
                ' Stores the date as text such as "05-Mar-24", and this text is what goes into T6.
                Dated = Format(CDate(mytable2.Rows(i).Item(2).ToString), "dd-MMM-yy")
                StateCode = mytable2.Rows(i).Item(3).ToString
                TaxableValue = Format(CDec(Val(mytable2.Rows(i).Item(4).ToString)), "0.00")
                InvNo = mytable2.Rows(i).Item(5).ToString
                AccountName = mytable2.Rows(i).Item(6).ToString
                GST = "0"
                ' Each pass sets GST to one slab: 0, 3, 5, 12, 18 or 28. The detail rows are then
                ' matched on VAT equal to that exact two-decimal text.
                For j = 1 To 6
                    If j = "1" Then GST = "0.00"
                    If j = "2" Then GST = "3.00"
                    If j = "3" Then GST = "5.00"
                    If j = "4" Then GST = "12.00"
                    If j = "5" Then GST = "18.00"
                    If j = "6" Then GST = "28.00"
                    mytable = getSQLResult("Select Sum(CSTOn),Sum(CSTValue),Sum(ExiceOn),Sum(ExiceValue),Sum(SurchargeOn),Sum(SurchargeValue),Sum(VatOn) from tblPurchaseDetails where PurNo='" & Replace(PurNo, "'", "''") & "' and VAT='" & GST & "'", False)
                    ' Reads the detail columns as follows: CST columns give IGST, Exice columns
                    ' give CGST, and Surcharge columns give SGST, each as a taxable base and a tax
                    ' amount.
                    IGSTOn = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    IGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                    CGSTOn = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    CGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                    SGSTOn = Format(CDec(Val(mytable.Rows(0).Item(4).ToString)), "0.00")
                    SGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                    VatOn = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")
                    ' Skips any slab with no tax amount at all, so a purchase produces between
                    ' zero and six report rows.
                    If Val(IGSTAmt) <> "0" Or Val(CGSTAmt) <> "0" Or Val(SGSTAmt) <> "0" Then
                        ' Category and HSN code come from the first detail row that matches the
                        ' invoice number, whatever slab that row belongs to.
                        mytable = getSQLResult("Select Category,HSNCode from tblPurchaseDetails where InvNo='" & Replace(InvNo, "'", "''") & "' ", False)
                        If mytable.Rows.Count > 0 Then
                            Category = mytable.Rows(0).Item(0).ToString
                            HSNCode = mytable.Rows(0).Item(1).ToString
                        Else
                            Category = ""
                            HSNCode = ""
                        End If
                        IGSTRate = "0.00"
                        CGSTRate = "0.00"
                        SGSTRate = "0.00"
                        ' Derives the rates from the slab. For the 5.00 slab, a nonzero IGST base
                        ' gives an IGSTRate of 5, and nonzero CGST or SGST bases give 2.5 each.
                        ' The 0.00 slab keeps all rates at "0.00".
                        If Val(GST) <> "0" Then
                            If Val(IGSTOn) <> "0" Then
                                IGSTRate = Val(GST)
                            End If
                            If Val(CGSTOn) <> "0" Then
                                CGSTRate = Val(GST) / 2
                            End If
                            If Val(SGSTOn) <> "0" Then
                                SGSTRate = Val(GST) / 2
                            End If
                        End If

                        ' Writes the columns T1–T5 as GSTIN, invoice, category, HSN and state
                        ' code. C1–C8 hold the taxable and VAT bases, then each rate with its
                        ' amount. T6 holds the date and T7 the account name.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,C1,C2,C3,C4,C5,C6,C7,C8,T6,T7) values('" & Replace(GSTIN, "'", "''") & "','" & _
                        Replace(InvNo, "'", "''") & "','" & Replace(Category, "'", "''") & "','" & Replace(HSNCode, "'", "''") & "','" & Replace(StateCode, "'", "''") & "','" & TaxableValue & "','" & VatOn & "','" & _
                        IGSTRate & "','" & IGSTAmt & "','" & CGSTRate & "','" & CGSTAmt & "','" & SGSTRate & "','" & SGSTAmt & "','" & _
                        Dated & "','" & Replace(AccountName, "'", "''") & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Lists paddy purchases in the date range, one tblReports row each. The party's GSTIN and
    ''' state are looked up by account number.
    ''' </summary>
    Friend Sub FillPurchase_b2bRiceMeal()
        Try
            getSQLResultReports("Delete from tblReports", False)
            If cboDetailsFrom.Text = "All" Then
                Where = ""
            Else
                Where = " and DF ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"
            End If
            strQuery = "select InvNo,Dated,AccountNo,AccountName,NetPayable from tblPurchasePaddy where Dated >=  #" & DtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " # " & Where & " order by Dated"
            mytable2 = getSQLResult(strQuery, False)
            For i = 0 To mytable2.Rows.Count - 1
                InvNo = mytable2.Rows(i).Item(0).ToString
                Dated = Format(CDate(mytable2.Rows(i).Item(1).ToString), "dd-MMM-yy")
                Var1 = mytable2.Rows(i).Item(2).ToString
                AccountName = mytable2.Rows(i).Item(3).ToString
                TaxableValue = Format(CDec(Val(mytable2.Rows(i).Item(4).ToString)), "0.00")
                ' When the account is not found, GSTIN and StateCode are left blank and the row is
                ' still written.
                mytable = getSQLResult("select GSTIN,State,StateCode from tblAccountMaster where AccountNo='" & Replace(Var1, "'", "''") & "'", False)
                If mytable.Rows.Count > 0 Then
                    GSTIN = mytable.Rows(0).Item(0).ToString
                    ' Joins the state code and the state name with a hyphen, in that order.
                    StateCode = mytable.Rows(0).Item(2).ToString & "-" & mytable.Rows(0).Item(1).ToString
                Else
                    GSTIN = ""
                    StateCode = ""
                End If
                ' The date is written twice: as formatted text in T5 and again in D1.
                strQuery = "Insert into tblReports(T1,T2,T3,T4,T5,C1,D1) values('" & Replace(GSTIN, "'", "''") & "','" & _
                Replace(AccountName, "'", "''") & "','" & Replace(InvNo, "'", "''") & "','" & Replace(StateCode, "'", "''") & "','" & Dated & "','" & _
                TaxableValue & "','" & Dated & "')"
                getSQLResultReports(strQuery, False)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' When ExitAlert is the text "True", the form closes only if MsgExitWindow leaves Answer set
    ''' to Yes. Otherwise it closes at once.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        If ExitAlert = "True" Then
            MsgExitWindow()
            If Answer = Windows.Forms.DialogResult.Yes Then
                ' Dispose follows Close, so the form instance cannot be shown again after this.
                Me.Close()
                Me.Dispose()
            End If
        Else
            Me.Close()
            Me.Dispose()
        End If
    End Sub
    ''' <summary>
    ''' Returns the current user's desktop folder path.
    ''' </summary>
    Private Function GetDesktopPath() As String
        Dim p As String = System.Environment.GetFolderPath(Environment.SpecialFolder.DesktopDirectory)
        Return p
    End Function
    ''' <summary>
    ''' Opens the drop-down list as soon as the combo box gets focus.
    ''' </summary>
    Private Sub cboDetailsFrom_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDetailsFrom.GotFocus
        cboDetailsFrom.DroppedDown = True
    End Sub
    Private Sub cmdGSTR1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Runs UpdateGSTIN first while FlagGSTIN is False, before any GSTR-1 rows are built.
        If FlagGSTIN = False Then
            UpdateGSTIN()
        End If
        ' Only the exact text "Type - 2" selects the alternate GSTR-1 layout. Any other value
        ' falls back to GSTR1.
        If cboType.Text = "Type - 2" Then
            GSTR1_Type2()
        Else
            GSTR1()
        End If
    End Sub
End Class
