' Builds an HSN-and-unit-wise sales tax summary in tblReports for the date range and detail source
' chosen on the form. It first empties tblReports. Then, for every HSN code in tblGeneralMaster,
' it sums taxable value, tax columns and quantity from tblSalesDetails and tblSalesDetails3
' together: once for lines with a blank unit and once for each unit listed in tblGeneralMaster. A
' final pass totals the lines that have a blank HSN code, across all units. Each group becomes one
' report row only when some amount is nonzero, and the shared Var, amount and query variables are
' overwritten group by group, so the steps must run in this order.
Imports excel = Microsoft.Office.Interop.Excel
Partial Public Class frmGSTReports
    Inherits System.Windows.Forms.Form


    Private Sub FillSales_HsnUnitWise()
        Try

            ' Clearing first means the report holds only this run's rows; without it a second run
            ' would add every group again.
            getSQLResultReports("Delete from tblReports", False)
            ' Where starts with " and " so it can be appended after the date condition, and "All"
            ' leaves it empty; doubling quotes keeps a name with an apostrophe inside the literal.
            If cboDetailsFrom.Text = "All" Then Where = "" Else Where = " and DetailsFrom ='" & Replace(cboDetailsFrom.Text, "'", "''") & "'"


            ' Columns are read by position: Name is the HSN code in Var1, C1 goes to Var2 and C2
            ' to Var4; Var2 fills T2 of every row for this code and Var4 fills T3 of the
            ' blank-unit row.
            mytable2 = getSQLResult("select Name,C1,C2 from tblGeneralMaster where Groupp='HSN Code'", False)
            For i = 0 To mytable2.Rows.Count - 1
                Var1 = mytable2.Rows(i).Item(0).ToString
                Var2 = mytable2.Rows(i).Item(1).ToString
                Var4 = mytable2.Rows(i).Item(2).ToString
                GST = "0"
                If Var1 = "30" Then Var1 = Var1

                ' Both date bounds are inclusive and are written as # literals from the pickers'
                ' display text. Unit='' picks only lines saved without a unit, so the per-unit
                ' loop below does not count them again.
                strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails where HSNCode='" & Replace(Var1, "'", "''") & "' and Unit='' and Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
                mytable = getSQLResult(strQuery, False)
                ' A Sum over no matching rows gives a null cell whose text is empty, and Val turns
                ' that into 0, so an unused HSN code yields "0.00" rather than an error.
                VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                IGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                CGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                SGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                ' The two cess sums are combined into one cess amount.
                CessAmt = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                Var3 = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")

                strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails3 where HSNCode='" & Replace(Var1, "'", "''") & "' and Unit='' and Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
                mytable = getSQLResult(strQuery, False)
                ' The second table's sums are added to the first by reparsing the two-decimal
                ' strings: for example, 120.50 from tblSalesDetails plus 30 from tblSalesDetails3
                ' gives "150.50".
                VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                IGSTAmt = Format(CDec(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                CGSTAmt = Format(CDec(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                SGSTAmt = Format(CDec(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                Var3 = Format(CDec(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString)), "0.00")


                ' Quantity is not part of this test, so a group that has quantity but all amounts
                ' zero gets no row.
                If Val(VATValue) <> "0" Or Val(IGSTAmt) <> "0" Or Val(CGSTAmt) <> "0" Or Val(SGSTAmt) <> "0" Or Val(CessAmt) <> "0" Then
                    ' VATValue fills both C1 and C2, and T3 holds Var4 here, whereas the per-unit
                    ' rows put the unit name in T3.
                    strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6) values('" & Replace(Var1, "'", "''") & "','" & Replace(Var2, "'", "''") & "','" & Replace(Var4, "'", "''") & "','" & Var3 & "','" & VATValue & "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "')"
                    getSQLResultReports(strQuery, False)
                End If

                ' The unit list is read again for every HSN code and is the same on each pass.
                mytable1 = getSQLResult("select Name from tblGeneralMaster where Groupp='Unit'", False)
                For j = 0 To mytable1.Rows.Count - 1
                    Var5 = mytable1.Rows(j).Item(0).ToString

                    ' This is the same two-table sum as above, now restricted to one named unit.
                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails where HSNCode='" & Replace(Var1, "'", "''") & "' and Unit='" & Replace(Var5, "'", "''") & "' and Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
                    mytable = getSQLResult(strQuery, False)
                    VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    IGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                    CGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    SGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                    Var3 = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")

                    strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails3 where HSNCode='" & Replace(Var1, "'", "''") & "'  and Unit='" & Replace(Var5, "'", "''") & "' and Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
                    mytable = getSQLResult(strQuery, False)
                    VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
                    IGSTAmt = Format(CDec(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
                    CGSTAmt = Format(CDec(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
                    SGSTAmt = Format(CDec(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString)), "0.00")
                    CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
                    Var3 = Format(CDec(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString)), "0.00")


                    If Val(VATValue) <> "0" Or Val(IGSTAmt) <> "0" Or Val(CGSTAmt) <> "0" Or Val(SGSTAmt) <> "0" Or Val(CessAmt) <> "0" Then
                        ' T3 carries the unit name, so each unit appears as its own row under the
                        ' same HSN code and Var2.
                        strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6) values('" & Replace(Var1, "'", "''") & "','" & Replace(Var2, "'", "''") & "','" & Replace(Var5, "'", "''") & "','" & Var3 & "','" & VATValue & "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "')"
                        getSQLResultReports(strQuery, False)
                    End If
                Next
            Next


            ''''''Without HSN Number
            strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails where HSNCode='' and Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
            mytable = getSQLResult(strQuery, False)
            ' This pass has no Unit condition, so lines with a blank HSN code are totalled across
            ' every unit into a single row.
            VATValue = Format(CDec(Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            IGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            CGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            SGSTAmt = Format(CDec(Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            CessAmt = Format(CDec(Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            Var3 = Format(CDec(Val(mytable.Rows(0).Item(6).ToString)), "0.00")


            strQuery = "Select Sum(VATOn),Sum(CSTValue),Sum(ExiceValue),Sum(SurchargeValue), Sum(CessOnValue), Sum(Cess2Value),Sum(Qty) from tblSalesDetails3 where HSNCode='' and Dated >=  #" & dtpDate1.Text & "#   and Dated <=#  " & dtpDate2.Text & " #  " & Where
            mytable = getSQLResult(strQuery, False)
            VATValue = Format(CDec(Val(VATValue) + Val(mytable.Rows(0).Item(0).ToString)), "0.00")
            IGSTAmt = Format(CDec(Val(IGSTAmt) + Val(mytable.Rows(0).Item(1).ToString)), "0.00")
            CGSTAmt = Format(CDec(Val(CGSTAmt) + Val(mytable.Rows(0).Item(2).ToString)), "0.00")
            SGSTAmt = Format(CDec(Val(SGSTAmt) + Val(mytable.Rows(0).Item(3).ToString)), "0.00")
            CessAmt = Format(CDec(Val(CessAmt) + Val(mytable.Rows(0).Item(4).ToString) + Val(mytable.Rows(0).Item(5).ToString)), "0.00")
            Var3 = Format(CDec(Val(Var3) + Val(mytable.Rows(0).Item(6).ToString)), "0.00")
            ' After the loop, Var1 and Var2 still hold the last HSN code's values; clearing them
            ' gives the blank-HSN row empty T1 and T2.
            Var1 = "" : Var2 = ""

            If Val(VATValue) <> "0" Or Val(IGSTAmt) <> "0" Or Val(CGSTAmt) <> "0" Or Val(SGSTAmt) <> "0" Or Val(CessAmt) <> "0" Then
                ' T3 is written empty for this row.
                strQuery = "Insert into tblReports(T1,T2,T3,T4,C1,C2,C3,C4,C5,C6) values('" & Var1 & "','" & Var2 & "','','" & Var3 & "','" & VATValue & "','" & VATValue & "','" & IGSTAmt & "','" & CGSTAmt & "','" & SGSTAmt & "','" & CessAmt & "')"
                getSQLResultReports(strQuery, False)
            End If


        Catch ex As Exception
            ' Any failure shows its message and ends the run, and rows already inserted into
            ' tblReports stay there.
            MsgBox(ex.Message)
        End Try


    End Sub


End Class
