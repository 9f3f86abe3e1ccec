' Builds the next document numbers by reading the current highest number from the database and
' adding one to its numeric tail, and writes sales-detail rows, batch full-sale flags and mobile
' numbers. Every query goes through two helpers that bind values in order to positional "?"
' placeholders; one fills a DataTable, the other runs a non-query. Save writes one detail line as
' an insert or an update, chosen by the form-level flags flagSave and flagSaveUpdate. It reads
' many form-level fields and controls that must hold the current line's values before it is
' called.
Imports System.Data.OleDb


Partial Public Class frmSales3
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each value is bound in order to the next "?"; OleDb matches parameters by position, so the
    ''' order of values must follow the placeholders in the query. A Nothing value is bound as an
    ''' empty string, not as a database null. Fill opens and closes the connection itself when it is
    ''' closed.
    ''' </summary>
    Private Function GetTableWithValues(ByVal query As String, ByVal ParamArray values() As String) As DataTable
        Using cmd As New OleDbCommand(query, conSoft)
            For Each value As String In values
                cmd.Parameters.AddWithValue("?", If(value, ""))
            Next
            Using da As New OleDbDataAdapter(cmd)
                Dim table As New DataTable
                da.Fill(table)
                Return table
            End Using
        End Using
    End Function
    ''' <summary>
    ''' Opens the connection only if it is not already open, and the Finally block closes it only in
    ''' that case, even when the command throws. A caller that already holds the connection open
    ''' keeps it open.
    ''' </summary>
    Private Sub ExecuteWithValues(ByVal query As String, ByVal ParamArray values() As String)
        Dim opened As Boolean = False
        If conSoft.State <> ConnectionState.Open Then
            conSoft.Open()
            opened = True
        End If
        Try
            Using cmd As New OleDbCommand(query, conSoft)
                For Each value As String In values
                    cmd.Parameters.AddWithValue("?", If(value, ""))
                Next
                cmd.ExecuteNonQuery()
            End Using
        Finally
            If opened Then conSoft.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Next number for the type in cboDetailsFrom, also written to txtInvNo. Both sales master
    ''' tables are searched, so a number is never reused across them. max(InvNo) compares text, so
    ''' the five zero-padded digits keep numeric order.
    ''' </summary>
    Private Function AutoCodeInvNo() As String
        ' When no row matches, max returns a database null, whose ToString is an empty string.
        mytable = GetTableWithValues("Select max(InvNo) from tblSalesMaster3 where DetailsFrom= ?  ", cboDetailsFrom.Text)
        AutoCodeInvNo = mytable.Rows(0).Item(0).ToString
        Dim id As String
        Dim check As String
        id = GetTableWithValues("Select max(InvNo) from tblSalesMaster where DetailsFrom= ?  ", cboDetailsFrom.Text).Rows(0).Item(0).ToString
        ' This compares strings, so an empty result from one table loses to any number from the
        ' other.
        If id > AutoCodeInvNo Then AutoCodeInvNo = id

        ' If the type matches none of the listed texts, the result stays empty and txtInvNo is
        ' cleared. "Challan" and "Challan." are different types with the prefixes C and H.
        If AutoCodeInvNo = "" Then
            If cboDetailsFrom.Text = "Tax Invoice" Then
                AutoCodeInvNo = SalesPrefix & "T00001"
            ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                AutoCodeInvNo = SalesPrefix & "R00001"
            ElseIf cboDetailsFrom.Text = "Challan" Then
                AutoCodeInvNo = SalesPrefix & "C00001"
            ElseIf cboDetailsFrom.Text = "Net Sales" Then
                AutoCodeInvNo = SalesPrefix & "N00001"
            ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                AutoCodeInvNo = SalesPrefix & "P00001"
            ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                AutoCodeInvNo = SalesPrefix & "M00001"
            ElseIf cboDetailsFrom.Text = "Sales" Then
                AutoCodeInvNo = SalesPrefix & "S00001"
            ElseIf cboDetailsFrom.Text = "Invoice" Then
                AutoCodeInvNo = SalesPrefix & "I00001"
            ElseIf cboDetailsFrom.Text = "Challan." Then
                AutoCodeInvNo = SalesPrefix & "H00001"
            End If
        Else
            Var3 = SalesPrefix.Length + 1
            Var4 = SalesPrefix.Length + 2
            ' With a two-character SalesPrefix such as "AB" and a highest number "ABT00042": Var3
            ' is 3 and Var4 is 4, so check is "00042" and id is "ABT". Adding one gives 43, which
            ' is padded to "00043", and the result is "ABT00043". A tail that is not numeric
            ' throws, and this function does not catch it.
            check = Mid(AutoCodeInvNo, Var4, AutoCodeInvNo.Length)
            id = Mid(AutoCodeInvNo, 1, Var3)
            AutoCodeInvNo = check + 1
            ' The "00000" format only pads to at least five digits, so 99999 plus one becomes the
            ' six-digit "100000".
            check = Format(CInt(AutoCodeInvNo), "00000")
            AutoCodeInvNo = id & check
        End If
        txtInvNo.Text = AutoCodeInvNo
        Return AutoCodeInvNo
    End Function
    ''' <summary>
    ''' Same search and increment as AutoCodeInvNo, but driven by cboDetailsFrom2. It only returns
    ''' the number and does not write it to txtInvNo.
    ''' </summary>
    Private Function AutoCodeInvNo2() As String
        mytable = GetTableWithValues("Select max(InvNo) from tblSalesMaster3 where DetailsFrom= ?  ", cboDetailsFrom2.Text)
        AutoCodeInvNo2 = mytable.Rows(0).Item(0).ToString
        Dim id As String
        Dim check As String
        id = GetTableWithValues("Select max(InvNo) from tblSalesMaster where DetailsFrom= ?  ", cboDetailsFrom2.Text).Rows(0).Item(0).ToString
        If id > AutoCodeInvNo2 Then AutoCodeInvNo2 = id
        If AutoCodeInvNo2 = "" Then
            If cboDetailsFrom2.Text = "Tax Invoice" Then
                AutoCodeInvNo2 = SalesPrefix & "T00001"
            ElseIf cboDetailsFrom2.Text = "Retail Invoice" Then
                AutoCodeInvNo2 = SalesPrefix & "R00001"
            ElseIf cboDetailsFrom2.Text = "Challan" Then
                AutoCodeInvNo2 = SalesPrefix & "C00001"
            ElseIf cboDetailsFrom2.Text = "Net Sales" Then
                AutoCodeInvNo2 = SalesPrefix & "N00001"
            ElseIf cboDetailsFrom2.Text = "Packing Slip" Then
                AutoCodeInvNo2 = SalesPrefix & "P00001"
            ElseIf cboDetailsFrom2.Text = "Mix Sale" Then
                AutoCodeInvNo2 = SalesPrefix & "M00001"
            ElseIf cboDetailsFrom2.Text = "Sales" Then
                AutoCodeInvNo2 = SalesPrefix & "S00001"
            ElseIf cboDetailsFrom2.Text = "Invoice" Then
                AutoCodeInvNo2 = SalesPrefix & "I00001"
            ElseIf cboDetailsFrom2.Text = "Challan." Then
                AutoCodeInvNo2 = SalesPrefix & "H00001"
            End If
        Else
            Var3 = SalesPrefix.Length + 1
            Var4 = SalesPrefix.Length + 2
            check = Mid(AutoCodeInvNo2, Var4, AutoCodeInvNo2.Length)
            id = Mid(AutoCodeInvNo2, 1, Var3)
            AutoCodeInvNo2 = check + 1
            check = Format(CInt(AutoCodeInvNo2), "00000")
            AutoCodeInvNo2 = id & check
        End If
        Return AutoCodeInvNo2
    End Function
    ''' <summary>
    ''' Stores the next dues id in the DuesId field instead of returning it. It is "D" plus seven
    ''' digits, counted across all of tblDuesMaster. For example, "D0000009" drops the D, becomes
    ''' 10, and is padded to "D0000010". On any error the message is shown, and DuesId keeps
    ''' whatever it was last assigned.
    ''' </summary>
    Private Sub AutoCodeDuesId()
        Dim Var As String
        Try
            mytable = getSQLResult("Select max(DuesId) from tblDuesMaster  ", False)
            DuesId = mytable.Rows(0).Item(0).ToString

            If DuesId = "" Then
                DuesId = "D0000001"
            Else
                Var1 = Mid(DuesId, 2, DuesId.Length)
                Var = Var1 + 1
                Var1 = Format(CInt(Var), "0000000")
                DuesId = "D" & Var1
            End If
        Catch ex As Exception
            MsgBox(Err.Description)

        End Try
    End Sub
    ''' <summary>
    ''' Searches only tblSalesMaster3 and uses a fixed "C" prefix with no SalesPrefix. For example,
    ''' "C00007" becomes "C00008", and no match gives "C00001".
    ''' </summary>
    Private Function AutoCodeChallanNo() As String
        Dim var_Id As String
        Dim Var_Id2 As String
        strQuery = "Select max(InvNo) from tblSalesMaster3 Where DetailsFrom = ? "
        Dim da As OleDbDataAdapter
        Dim ds As New DataSet
        Dim cmd2 As OleDbCommand
        cmd2 = New OleDbCommand(strQuery, conSoft)
        ' The name "@DetailsFrom" is ignored by OleDb; only the position of the value counts.
        cmd2.Parameters.AddWithValue("@DetailsFrom", cboDetailsFrom.Text)
        da = New OleDbDataAdapter(cmd2)
        da.Fill(ds)
        ' A database null from max is turned into an empty string, which selects the first-number
        ' branch.
        var_Id = IIf(IsDBNull(cmd2.ExecuteScalar), "", cmd2.ExecuteScalar())
        If var_Id = "" Then
            AutoCodeChallanNo = "C00001"
        Else
            AutoCodeChallanNo = var_Id
            Var_Id2 = Mid(AutoCodeChallanNo, 2, AutoCodeChallanNo.Length)
            AutoCodeChallanNo = Var_Id2 + 1
            Var_Id2 = Format(CInt(AutoCodeChallanNo), "00000")
            AutoCodeChallanNo = "C" & Var_Id2
        End If
        da.Dispose()
        ds.Dispose()
        cmd2.Dispose()
        Return AutoCodeChallanNo
    End Function
    Private Sub Save()
        Dim SchemePlus As String
        Try
            ' When GST is the text "True", the VAT text is normalised to two decimals. For
            ' example, "5" becomes "5.00", and text that is not numeric becomes "0.00".
            If GST = "True" Then cboVat.Text = Format(CDec(Val(cboVat.Text)), "0.00")
            If cboDetailsFrom.Text = "Packing Slip" Then
                PackMark = "#"
            Else
                PackMark = ""
            End If
            If txtSize2.Text <> "" Then
                SizeMark = "x"
            Else
                SizeMark = ""
            End If
            ' Plus is cleared only when Free is "0" or empty; any other Free value leaves Plus as
            ' it was.
            If txtFree.Text = "0" Then
                Plus = ""
            ElseIf txtFree.Text = "" Then
                txtFree.Text = "0"
                Plus = ""
            End If
            ' These defaults make the written columns receive zero text instead of an empty
            ' string.
            If txtRpl.Text = "" Then txtRpl.Text = "0"
            If NetRate = "" Then NetRate = "0.00"
            If NetAmount = "" Then NetAmount = "0.00"
            If DiscValue = "" Then DiscValue = "0.00"
            ' Val gives a number, so this is a numeric test. When the bonus is zero, SchemePlus
            ' stays Nothing and is written as an empty string.
            If Val(txtBonus2.Text) <> "0" Then
                SchemePlus = "+"
            End If
            ' flagDate records that the expiry picker was made visible here, so that it is hidden
            ' again after the write.
            If dtpEXP.Visible = False Then
                dtpEXP.Visible = True
                flagDate = True

            End If
            If txtCB.Text = "" Then txtCB.Text = "0"

            cboBatchNo1.Text = StrConv(cboBatchNo1.Text, VbStrConv.Uppercase, 3)
            ' When neither flag is set, nothing is written, but the grid is still refreshed.
            If flagSave = True Then
                var2 = AutoCodeSl()
                ' The serial number from AutoCodeSl is placed straight into the SQL as the Sl
                ' value; every other column is a positional parameter. The value list below must
                ' keep the same order as this column list. For example, NetRate receives FlatRate,
                ' CessOnValue receives CessValue and GSTIN receives TinNo.
                strQuery = "insert into tblSalesDetails3(DetailsFrom,InvNo,Dated,AccountNo,AccountName,Sl,Groupp,Company,Composition,Unit,City,Station,SalesMan,ProductCode,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp,Mrp,Rate,Qty,Free,Plus,Rpl,RackNo,Size1,Size2,CbPack,CB,Highlight,Bonus1,Bonus2,SchemeDisc,Amount,Godown,Cst,CstOn,Cstvalue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,NetRate,NetAmount,Profit,VatOn1,VatValue1,VatOn2,VatValue2,VatOn3,VatValue3,VatOn4,VatValue4,VatOn5,VatValue5,VatMark,PackMark,BatchMark,SchemePlus,C1,C2,C3,C4,C5,Disc1,Disc2,Disc3,DiscMark,SizeMark,Category,HSNCode,Commodity,Cess,CessOn,CessOnValue,SchemeValue,GSTIN,StateCode,Packing,Cess2,Cess2On,Cess2Value) values(?,?,?,?,?," & var2 & "," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?,?,?," & _
                    "?,?,?,?,?,?,?,?)"
                ExecuteWithValues(strQuery, cboDetailsFrom.Text, txtInvNo.Text, DtpDate.Text, txtAccountNo.Text, cboAccountName.Text, _
                    Groupp, Company, Composition, Unit, City, Station, cboSalesMan.Text, txtCode.Text, ProductId, cboProductName.Text, _
                    BatchId, cboBatchNo1.Text, cboBatchNo2.Text, dtpEXP.Text, txtMrp.Text, txtRate.Text, txtQty.Text, txtFree.Text, Plus, txtRpl.Text, _
                    RackNo, txtSize1.Text, txtSize2.Text, CbPack, txtCB.Text, Highlight, txtBonus1.Text, txtBonus2.Text, txtSchemeDisc.Text, txtAmount.Text, _
                    cboGodown.Text, txtCst.Text, CstOn, CstValue, txtSurcharge.Text, SurchargeOn, SurchargeValue, txtExice.Text, ExiceOn, ExiceValue, _
                    cboVat.Text, VatOn, VatValue, DiscValue, txtDisc.Text, SplDiscOn, SplDiscValue, txtBatchToPrint.Text, FlatRate, NetAmount, _
                    Profit, VatOn1, VatValue1, VatOn2, VatValue2, VatOn3, VatValue3, VatOn4, VatValue4, VatOn5, _
                    VatValue5, VatMark, PackMark, BatchMark, SchemePlus, txtC1.Text, txtC2.Text, txtC3.Text, txtC4.Text, txtC5.Text, _
                    txtDisc1.Text, txtDisc2.Text, txtDisc3.Text, DiscMark, SizeMark, Category, HSNCode, Commodity, Cess, CessOn, _
                    CessValue, SchemeValue, TinNo, StateCode, Packing, Cess2, Cess2On, Cess2Value)
            ElseIf flagSaveUpdate = True Then
                ' The row is found by InvNo, bound as the last value, and by Sl, which is placed
                ' straight into the SQL. DetailsFrom, InvNo, Dated, GSTIN and StateCode are not
                ' changed by an update.
                strQuery = "update tblSalesDetails3 set AccountNo=?,AccountName=?,Groupp=?,Company=?,Composition=?,Unit=?,City=?,Station=?,SalesMan=?,ProductCode=?,ProductId=?,ProductName=?,BatchId=?,BatchNo1=?,BatchNo2=?,Exp=?,Mrp=?,Rate=?,Qty=?,Free=?,Plus=?,Rpl=?,RackNo=?,Size1=?,Size2=?,CBPack=?,CB=?,Highlight=?,Bonus1=?,Bonus2=?,SchemeDisc=?,Amount=?,Godown=?,Cst=?,CstOn=?,CstValue=?,Surcharge=?,SurchargeOn=?,SurchargeValue=?,Exice=?,ExiceOn=?,ExiceValue=?,Vat=?,vatOn=?,VatValue=?,DiscValue=?,SplDisc=?,SplDiscOn=?,SplDiscValue=?,BatchToPrint=?,NetRate=?,NetAmount=?,Profit=?,VatOn1=?,VatValue1=?,VatOn2=?,VatValue2=?,VatOn3=?,VatValue3=?,VatOn4=?,VatValue4=?,VatOn5=?,VatValue5=?,VatMark=?,PackMark=?,BatchMark=?,SchemePlus=?,C1=?,C2=?,C3=?,C4=?,C5=?,Disc1=?,Disc2=?,Disc3=?,DiscMark=?,SizeMark=?,Category=?,HSNCode=?,Commodity=?,Cess=?,CessOn=?,CessOnValue=?,SchemeValue=?,Packing=?,Cess2=?,Cess2On=?,Cess2Value=? where InvNo= ?  and sl = " & Sl & " "
                ExecuteWithValues(strQuery, txtAccountNo.Text, cboAccountName.Text, Groupp, Company, Composition, Unit, City, Station, cboSalesMan.Text, txtCode.Text, ProductId, cboProductName.Text, _
                    BatchId, cboBatchNo1.Text, cboBatchNo2.Text, dtpEXP.Text, txtMrp.Text, txtRate.Text, txtQty.Text, txtFree.Text, Plus, txtRpl.Text, _
                    RackNo, txtSize1.Text, txtSize2.Text, CbPack, txtCB.Text, Highlight, txtBonus1.Text, txtBonus2.Text, txtSchemeDisc.Text, txtAmount.Text, _
                    cboGodown.Text, txtCst.Text, CstOn, CstValue, txtSurcharge.Text, SurchargeOn, SurchargeValue, txtExice.Text, ExiceOn, ExiceValue, _
                    cboVat.Text, VatOn, VatValue, DiscValue, txtDisc.Text, SplDiscOn, SplDiscValue, txtBatchToPrint.Text, FlatRate, NetAmount, _
                    Profit, VatOn1, VatValue1, VatOn2, VatValue2, VatOn3, VatValue3, VatOn4, VatValue4, VatOn5, _
                    VatValue5, VatMark, PackMark, BatchMark, SchemePlus, txtC1.Text, txtC2.Text, txtC3.Text, txtC4.Text, txtC5.Text, _
                    txtDisc1.Text, txtDisc2.Text, txtDisc3.Text, DiscMark, SizeMark, Category, HSNCode, Commodity, Cess, CessOn, _
                    CessValue, SchemeValue, Packing, Cess2, Cess2On, Cess2Value, txtInvNo.Text)
            End If
            If flagDate = True Then
                dtpEXP.Visible = False
                flagDate = False
            End If
            fillgrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This runs after the Try block, so var2 is cleared whether or not the save failed.
        var2 = ""
    End Sub
    ''' <summary>
    ''' CurrQty is read only after CurrentQtyBatchWiseNew runs, so that call must stay first.
    ''' </summary>
    Private Sub SaveFullSaleBatch()
        Try
            CurrentQtyBatchWiseNew()
            ' Val makes this a numeric test, so "0", "0.00" and an empty value all count as zero
            ' and mark the first batch fully sold. Any other quantity resets the flag to 'N'.
            If Val(CurrQty) = "0" Then
                ExecuteWithValues("update tblStockMaster set Fullsale='Y' where BatchNo1= ? and ProductId=?  ", cboBatchNo1.Text, ProductId)
            Else
                ExecuteWithValues("update tblStockMaster set Fullsale='N' where BatchNo1= ? and ProductId=?  ", cboBatchNo1.Text, ProductId)
            End If
            ' The second batch is only ever set to 'Y' here; it is never reset to 'N'.
            If cboBatchNo2.Text <> "" Then
                ExecuteWithValues("update tblStockMaster set Fullsale2='Y' where BatchNo2= ? and ProductId=?  ", cboBatchNo2.Text, ProductId)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub
    Private Sub MobileNoSave()
        Try
            ' Only a number of exactly ten characters is stored, and only when it is not already
            ' in tblMobileNo, so repeated saves add no duplicates. The date is stored as
            ' "dd-MMM-yy" text, and the name comes from txtA1.
            If txtA3.TextLength = "10" Then
                If Not CInt(GetTableWithValues("select count(MobileNo) from tblMobileNo where MobileNo = ? ", txtA3.Text).Rows(0).Item(0)) > 0 Then
                    Var1 = Format(Today, "dd-MMM-yy")
                    strQuery = "insert into tblMobileNo(Dated,MobileNo,Name) values(?,?,?)"
                    ExecuteWithValues(strQuery, Var1, txtA3.Text, txtA1.Text)
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
