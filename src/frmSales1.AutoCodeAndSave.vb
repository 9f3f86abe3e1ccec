' Works out the next number for sales lines, invoices, dues and challans, and writes one sales
' line to tblSalesDetails. Each numbering method reads the current maximum, strips its letter
' prefix, adds one and pads the digits back to a fixed width, and starts a fresh series when no
' row exists. Save tidies the entry fields, then either inserts a row (taking its Sl from
' AutoCodeSl) or updates one, depending on flagSave and flagSaveUpdate, and then refreshes the
' grid. State is shared through form-level fields such as Var, Var2, strQuery and mytable, so each
' call overwrites what an earlier call left there.
Partial Public Class frmSales1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the next line number within the invoice in txtInvNo, as text: no lines yet gives
    ''' "01", a maximum of 4 gives "05", and a maximum of 12 gives "13".
    ''' </summary>
    Private Function AutoCodeSl() As String
        strQuery = "Select max(Sl) from tblSalesDetails where InvNo=?"

        Dim FyData As New DataSet
        Dim sqlCmd As New OleDb.OleDbCommand(strQuery, conSoft)
        ' The bound value is the invoice number with one space appended.
        sqlCmd.Parameters.AddWithValue("?", txtInvNo.Text & " ")
        Dim adp As New OleDb.OleDbDataAdapter(sqlCmd)
        adp.Fill(FyData)
        ' conSoft must already be open, because Fill opens and closes a closed connection by
        ' itself but ExecuteScalar does not. IIf evaluates both branches, so the scalar query runs
        ' twice here.
        Var = IIf(IsDBNull(sqlCmd.ExecuteScalar), CStr(""), sqlCmd.ExecuteScalar())

        If Var = "" Then
            Var = "1"
        Else

            ' Var holds text, and adding 1 converts it to a number and back, so "4" becomes "5".
            Var = Var + 1
        End If
        ' Values 1 to 9 are padded to two digits; values of 10 and above are left as they are.
        If Var < 10 Then
            Var = Var.PadLeft(2, "0")
        End If

        adp.Dispose()
        FyData.Dispose()
        sqlCmd.Dispose()
        Return Var
    End Function


    ''' <summary>
    ''' Builds the next invoice number for the type chosen in cboDetailsFrom, looking at both
    ''' tblSalesMaster and tblSalesMaster3, then writes it to txtInvNo and returns it.
    ''' </summary>
    Private Function AutoCodeInvNo() As String

        mytable = getSQLResult("Select max(InvNo) from tblSalesMaster where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "'  ", False)
        ' An empty result comes back as DBNull, whose ToString is "", and that marks a type with
        ' no invoices yet.
        Var = mytable.Rows(0).Item(0).ToString

        mytable = getSQLResult("Select max(InvNo) from tblSalesMaster3 where DetailsFrom= '" & Replace(cboDetailsFrom.Text, "'", "''") & "'  ", False)
        Dim InvNo3 As String = mytable.Rows(0).Item(0).ToString

        ' The two maxima are compared as strings, and the larger one is taken as the latest
        ' number.
        If InvNo3 > Var Then
            Var = InvNo3
        End If

        ' With no earlier invoice, the series starts at 00001 after SalesPrefix and a letter for
        ' the type; a type text not listed here leaves Var as "".
        If Var = "" Then
            If cboDetailsFrom.Text = "Tax Invoice" Then
                Var = SalesPrefix & "T00001"
            ElseIf cboDetailsFrom.Text = "Retail Invoice" Then
                Var = SalesPrefix & "R00001"
            ElseIf cboDetailsFrom.Text = "Challan" Then
                Var = SalesPrefix & "C00001"
            ElseIf cboDetailsFrom.Text = "Net Sales" Then
                Var = SalesPrefix & "N00001"
            ElseIf cboDetailsFrom.Text = "Packing Slip" Then
                Var = SalesPrefix & "P00001"
            ElseIf cboDetailsFrom.Text = "Mix Sale" Then
                Var = SalesPrefix & "M00001"
            ElseIf cboDetailsFrom.Text = "Sales" Then
                Var = SalesPrefix & "S00001"
            ElseIf cboDetailsFrom.Text = "Invoice" Then
                Var = SalesPrefix & "I00001"
            ElseIf cboDetailsFrom.Text = "Challan." Then
                Var = SalesPrefix & "H00001"
            End If

        Else
            ' Var3 covers SalesPrefix plus the one type letter, and the digits begin at Var4.
            ' Example: SalesPrefix "AB" and a latest number of "ABT00041" give Prefix1 "ABT" and
            ' digits "00041", so the result is "ABT00042".
            Var3 = SalesPrefix.Length + 1
            Var4 = SalesPrefix.Length + 2 'doubt 31/1/2011
            Dim Invno4 = Mid(Var, Var4, Var.Length)
            Dim Prefix1 = Mid(Var, 1, Var3)

            Var = Invno4 + 1
            ' Format pads to five digits, but a number above 99999 keeps all its digits, as in
            ' 100000.
            Invno4 = Format(CInt(Var), "00000")

            Var = Prefix1 & Invno4
        End If

        txtInvNo.Text = Var
        Return Var
    End Function

    ''' <summary>
    ''' Uses the same numbering as AutoCodeInvNo but is driven by cboDetailsFrom2, and it only
    ''' returns the number without touching txtInvNo.
    ''' </summary>
    Private Function AutoCodeInvNo2() As String

        mytable = getSQLResult("Select max(InvNo) from tblSalesMaster where DetailsFrom= '" & Replace(cboDetailsFrom2.Text, "'", "''") & "'  ", False)
        Var = mytable.Rows(0).Item(0).ToString

        mytable = getSQLResult("Select max(InvNo) from tblSalesMaster3 where DetailsFrom= '" & Replace(cboDetailsFrom2.Text, "'", "''") & "'  ", False)
        Dim InvNo3 As String = mytable.Rows(0).Item(0).ToString

        If InvNo3 > Var Then
            Var = InvNo3
        End If

        If Var = "" Then
            If cboDetailsFrom2.Text = "Tax Invoice" Then
                Var = SalesPrefix & "T00001"
            ElseIf cboDetailsFrom2.Text = "Retail Invoice" Then
                Var = SalesPrefix & "R00001"
            ElseIf cboDetailsFrom2.Text = "Challan" Then
                Var = SalesPrefix & "C00001"
            ElseIf cboDetailsFrom2.Text = "Net Sales" Then
                Var = SalesPrefix & "N00001"
            ElseIf cboDetailsFrom2.Text = "Packing Slip" Then
                Var = SalesPrefix & "P00001"
            ElseIf cboDetailsFrom2.Text = "Mix Sale" Then
                Var = SalesPrefix & "M00001"
            ElseIf cboDetailsFrom2.Text = "Sales" Then
                Var = SalesPrefix & "S00001"
            ElseIf cboDetailsFrom2.Text = "Invoice" Then
                Var = SalesPrefix & "I00001"
            ElseIf cboDetailsFrom2.Text = "Challan." Then
                Var = SalesPrefix & "H00001"
            End If

        Else
            Var3 = SalesPrefix.Length + 1
            Var4 = SalesPrefix.Length + 2 'doubt 31/1/2011
            Dim Invno4 = Mid(Var, Var4, Var.Length)
            Dim Prefix1 = Mid(Var, 1, Var3)

            Var = Invno4 + 1
            Invno4 = Format(CInt(Var), "00000")

            Var = Prefix1 & Invno4
        End If

        Return Var
    End Function

    ''' <summary>
    ''' Sets the form-level DuesId to the next dues id: no rows yet gives "D0000001", and "D0000123"
    ''' gives "D0000124".
    ''' </summary>
    Private Sub AutoCodeDuesId()
        Try
            mytable = getSQLResult("Select max(DuesId) from tblDuesMaster ", False)
            DuesId = mytable.Rows(0).Item(0).ToString
            If (DuesId = "") Then
                DuesId = "D0000001"
            Else
                ' Drops the leading "D" and treats the rest as the number.
                Var1 = Mid(DuesId, 2, DuesId.Length)
                Var = Var1 + 1
                Var1 = Format(CInt(Var), "0000000")
                DuesId = "D" & Var1
            End If

        Catch
            ' On any error the message is shown, and DuesId keeps whatever it was last given.
            MsgBox(Err.Description)
        End Try

    End Sub


    ''' <summary>
    ''' Gives the next challan number for the type in cboDetailsFrom, read from tblSalesMaster only
    ''' and without SalesPrefix: "C00001" first, then "C00041" becomes "C00042". Like AutoCodeSl, it
    ''' needs conSoft to be open.
    ''' </summary>
    Private Function AutoCodeChallanNo() As String     'WP-0081 

        strQuery = "Select max(InvNo) from tblSalesMaster Where DetailsFrom = ?"
        Dim FyData As New DataSet
        Dim sqlCmd As New OleDb.OleDbCommand(strQuery, conSoft)
        sqlCmd.Parameters.AddWithValue("?", cboDetailsFrom.Text)
        Dim adp As New OleDb.OleDbDataAdapter(sqlCmd)
        adp.Fill(FyData)

        Var = IIf(IsDBNull(sqlCmd.ExecuteScalar), CStr(""), sqlCmd.ExecuteScalar())
        If Var = "" Then
            Var = "C00001"
        Else
            Var = Var                                                    'WP-0081
            ' Var3 here is a local, so the form-level Var3 that AutoCodeInvNo sets is not changed.
            Dim Var3 As String = Mid(Var, 2, Var.Length)
            Var = Var3 + 1
            Var3 = Format(CInt(Var), "00000")

            Var = "C" & Var3
        End If
        adp.Dispose()
        FyData.Dispose()
        sqlCmd.Dispose()
        Return Var
    End Function



    ''' <summary>
    ''' Adds one positional "?" parameter per value, in order. OleDb matches them by position, not
    ''' by name, so the order must follow the placeholders in the SQL. Concatenating with "" turns
    ''' Nothing into an empty string and every value into text.
    ''' </summary>
    Private Shared Sub AddTextParameters(ByVal cmd As OleDb.OleDbCommand, ByVal ParamArray values() As Object)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("?", "" & value)
        Next
    End Sub

    ''' <summary>
    ''' Writes the current entry as one tblSalesDetails row: a new row when flagSave is set, or the
    ''' row matching txtInvNo and Sl when flagSaveUpdate is set. Errors are shown in a message box,
    ''' not raised.
    ''' </summary>
    Private Sub Save()
        Dim SchemePlus As String
        Dim sqlCmd As OleDb.OleDbCommand = Nothing
        Try
            ' Under GST the tax rate is stored with two decimals, and text that Val cannot read
            ' becomes "0.00".
            If GST = "True" Then
                cboVat.Text = Format(CDec(Val(cboVat.Text)), "0.00")
            End If

            If cboDetailsFrom.Text = "Packing Slip" Then
                PackMark = "#"
            Else
                PackMark = ""
            End If

            If Not txtSize2.Text = "" Then
                SizeMark = "x"
            Else
                SizeMark = ""
            End If


            ' Plus is cleared only when the free quantity is "0" or blank; any other value leaves
            ' Plus as it was set elsewhere.
            If txtFree.Text = "0" Then
                Plus = ""
            ElseIf txtFree.Text = "" Then
                txtFree.Text = "0"
                Plus = ""
            End If

            If txtRpl.Text = "" Then
                txtRpl.Text = "0"
            End If

            If NetRate = "" Then
                NetRate = "0.00"
            End If
            If NetAmount = "" Then
                NetAmount = "0.00"
            End If

            If DiscValue = "" Then
                DiscValue = "0.00"
            End If

            ' Any bonus that is not zero marks the scheme with "+"; otherwise SchemePlus stays
            ' Nothing and is stored as "".
            If Val(txtBonus2.Text) <> "0" Then
                SchemePlus = "+"
            End If

            ' flagDate records that the expiry picker was made visible here, so it can be hidden
            ' again after the write.
            If dtpEXP.Visible = False Then
                dtpEXP.Visible = True
                flagDate = True
            End If

            If txtCB.Text = "" Then
                txtCB.Text = "0"
            End If


            cboBatchNo1.Text = StrConv(cboBatchNo1.Text, VbStrConv.Uppercase)

            If flagSave Then

                ' The line number is placed straight into the SQL text as the sixth value, so the
                ' bound arguments skip Sl: cboAccountName.Text is followed directly by Groupp.
                Var2 = AutoCodeSl()                                 'WP-0081
                strQuery = "insert into tblSalesDetails(DetailsFrom,InvNo,Dated,AccountNo,AccountName,Sl,Groupp,Company,Composition,Unit,City,Station,SalesMan,ProductCode,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp,Mrp,Rate,Qty,Free,Plus,Rpl,RackNo,Size1,Size2,CbPack,CB,Highlight,Bonus1,Bonus2,SchemeDisc,Amount,Godown,Cst,CstOn,Cstvalue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,NetRate,NetAmount,Profit,VatOn1,VatValue1,VatOn2,VatValue2,VatOn3,VatValue3,VatOn4,VatValue4,VatOn5,VatValue5,VatMark,PackMark,BatchMark,SchemePlus,C1,C2,C3,C4,C5,Disc1,Disc2,Disc3,DiscMark,SizeMark,Category,HSNCode,Commodity,Cess,CessOn,CessOnValue,SchemeValue,GSTIN,StateCode,Packing,Cess2,Cess2On,Cess2Value) values(?,?,?,?,?," & Var2 & ",?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                sqlCmd = New OleDb.OleDbCommand(strQuery, conSoft)
                ' The arguments must match the column list one for one. A few differ in name:
                ' NetRate takes FlatRate, CessOnValue takes CessValue, and GSTIN takes TinNo.
                AddTextParameters(sqlCmd, cboDetailsFrom.Text, txtInvNo.Text, DtpDate.Text, txtAccountNo.Text, cboAccountName.Text, _
                    Groupp, Company, Composition, Unit, City, Station, cboSalesMan.Text, txtCode.Text, ProductId, cboProductName.Text, _
                    BatchId, cboBatchNo1.Text, cboBatchNo2.Text, dtpEXP.Text, txtMrp.Text, txtRate.Text, txtQty.Text, txtFree.Text, Plus, txtRpl.Text, _
                    RackNo, txtSize1.Text, txtSize2.Text, CbPack, txtCB.Text, Highlight, txtBonus1.Text, txtBonus2.Text, txtSchemeDisc.Text, txtAmount.Text, _
                    cboGodown.Text, txtCst.Text, CstOn, CstValue, txtSurcharge.Text, SurchargeOn, SurchargeValue, txtExice.Text, ExiceOn, ExiceValue, _
                    cboVat.Text, VatOn, VatValue, DiscValue, txtDisc.Text, SplDiscOn, SplDiscValue, txtBatchToPrint.Text, FlatRate, NetAmount, _
                    Profit, VatOn1, VatValue1, VatOn2, VatValue2, VatOn3, VatValue3, VatOn4, VatValue4, VatOn5, _
                    VatValue5, VatMark, PackMark, BatchMark, SchemePlus, txtC1.Text, txtC2.Text, txtC3.Text, txtC4.Text, txtC5.Text, _
                    txtDisc1.Text, txtDisc2.Text, txtDisc3.Text, DiscMark, SizeMark, Category, HSNCode, Commodity, Cess, CessOn, _
                    CessValue, SchemeValue, TinNo, StateCode, Packing, Cess2, Cess2On, Cess2Value)

                ' The sound is set on the player before the command runs.
                If BackgroundMusic = "True" Then
                    Var1 = AppStartupPath & "\Files\Audio\DataSave.mp3"   'Get mp3 File from the Folder
                    If IO.File.Exists(Var1) Then
                        frmVideo.VideoPlayer.URL = Var1  'Run that mp3 file
                    End If
                End If
            ElseIf flagSaveUpdate Then
                ' DetailsFrom, InvNo, Dated, GSTIN and StateCode are not part of the update, so an
                ' existing line keeps them. Sl is written into the text, and only the final
                ' argument, txtInvNo.Text, binds the InvNo condition.
                strQuery = "update tblSalesDetails set AccountNo=?,AccountName=?,Groupp=?,Company=?,Composition=?,Unit=?,City=?,Station=?,SalesMan=?,ProductCode=?,ProductId=?,ProductName=?,BatchId=?,BatchNo1=?,BatchNo2=?,Exp=?,Mrp=?,Rate=?,Qty=?,Free=?,Plus=?,Rpl=?,RackNo=?,Size1=?,Size2=?,CBPack=?,CB=?,Highlight=?,Bonus1=?,Bonus2=?,SchemeDisc=?,Amount=?,Godown=?,Cst=?,CstOn=?,CstValue=?,Surcharge=?,SurchargeOn=?,SurchargeValue=?,Exice=?,ExiceOn=?,ExiceValue=?,Vat=?,vatOn=?,VatValue=?,DiscValue=?,SplDisc=?,SplDiscOn=?,SplDiscValue=?,BatchToPrint=?,NetRate=?,NetAmount=?,Profit=?,VatOn1=?,VatValue1=?,VatOn2=?,VatValue2=?,VatOn3=?,VatValue3=?,VatOn4=?,VatValue4=?,VatOn5=?,VatValue5=?,VatMark=?,PackMark=?,BatchMark=?,SchemePlus=?,C1=?,C2=?,C3=?,C4=?,C5=?,Disc1=?,Disc2=?,Disc3=?,DiscMark=?,SizeMark=?,Category=?,HSNCode=?,Commodity=?,Cess=?,CessOn=?,CessOnValue=?,SchemeValue=?,Packing=?,Cess2=?,Cess2On=?,Cess2Value=? where InvNo= ?  and sl = " & Sl & " "
                sqlCmd = New OleDb.OleDbCommand(strQuery, conSoft)
                AddTextParameters(sqlCmd, txtAccountNo.Text, cboAccountName.Text, Groupp, Company, Composition, Unit, City, Station, cboSalesMan.Text, txtCode.Text, _
                    ProductId, cboProductName.Text, BatchId, cboBatchNo1.Text, cboBatchNo2.Text, dtpEXP.Text, txtMrp.Text, txtRate.Text, txtQty.Text, txtFree.Text, _
                    Plus, txtRpl.Text, RackNo, txtSize1.Text, txtSize2.Text, CbPack, txtCB.Text, Highlight, txtBonus1.Text, txtBonus2.Text, _
                    txtSchemeDisc.Text, txtAmount.Text, cboGodown.Text, txtCst.Text, CstOn, CstValue, txtSurcharge.Text, SurchargeOn, SurchargeValue, txtExice.Text, _
                    ExiceOn, ExiceValue, cboVat.Text, VatOn, VatValue, DiscValue, txtDisc.Text, SplDiscOn, SplDiscValue, txtBatchToPrint.Text, _
                    FlatRate, NetAmount, Profit, VatOn1, VatValue1, VatOn2, VatValue2, VatOn3, VatValue3, VatOn4, _
                    VatValue4, VatOn5, VatValue5, VatMark, PackMark, BatchMark, SchemePlus, txtC1.Text, txtC2.Text, txtC3.Text, _
                    txtC4.Text, txtC5.Text, txtDisc1.Text, txtDisc2.Text, txtDisc3.Text, DiscMark, SizeMark, Category, HSNCode, Commodity, _
                    Cess, CessOn, CessValue, SchemeValue, Packing, Cess2, Cess2On, Cess2Value, txtInvNo.Text)

                If BackgroundMusic = "True" Then
                    Var1 = AppStartupPath & "\Files\Audio\DataUpdate.mp3"   'Get mp3 File from the Folder
                    If IO.File.Exists(Var1) Then
                        frmVideo.VideoPlayer.URL = Var1  'Run that mp3 file
                    End If
                End If
            End If

            ' With neither flag set no command is built, and the shared strQuery is passed as it
            ' stands to getSQLResult.
            If sqlCmd IsNot Nothing Then
                sqlCmd.ExecuteNonQuery()
                sqlCmd.Dispose()
            Else
                getSQLResult(strQuery, False)
            End If

            If flagDate Then
                dtpEXP.Visible = False
                flagDate = False
            End If

            ' Reloads the grid so that the saved line shows.
            fillgrid()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' Var2 is cleared after every call, whether or not the save succeeded.
        Var2 = ""                                    'WP-0081
    End Sub

End Class
