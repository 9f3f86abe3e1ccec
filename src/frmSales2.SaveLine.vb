' Saves one sales line item to tblSalesDetails2 and marks stock batches in tblStockMaster as fully
' sold. Save reads form controls and many form-level fields, turns blanks into zeros and sets
' marker flags, then builds either an INSERT or an UPDATE, depending on which of flagSave or
' flagSaveUpdate the caller has set. The UPDATE targets the row with the current invoice number
' and serial. All text values go through SqlText, so embedded single quotes stay inside the SQL
' string literals. Both saving methods catch exceptions and show the message in a message box
' instead of raising them.
Partial Public Class frmSales2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds one SQL statement from the form's state, runs it through getSQLResult, and then
    ''' reloads the grid.
    ''' </summary>
    Private Sub Save()
        ' Stays Nothing unless the second bonus is nonzero. SqlText returns Nothing unchanged, and
        ' VB's & treats Nothing as an empty string, so the column receives ''.
        Dim SchemePlus As String = Nothing
        Try

            ' When the GST setting is the string "True", the VAT text is normalised to two
            ' decimals. For example, "5" becomes "5.00", and a blank becomes "0.00" because Val of
            ' an empty string is 0.
            If GST = "True" Then
                cboVat.Text = Format(CDec(Val(cboVat.Text)), "0.00")
            End If

            ' "#" marks rows whose details came from a packing slip.
            If cboDetailsFrom.Text = "Packing Slip" Then
                PackMark = "#"
            Else
                PackMark = ""
            End If

            ' "x" is stored only when a second size is entered.
            If txtSize2.Text <> "" Then
                SizeMark = "x"
            Else
                SizeMark = ""
            End If

            ' A free quantity of "0" or blank clears Plus, and a blank is written back as "0". Any
            ' other value leaves Plus as it was before this call.
            If txtFree.Text = "0" Then
                Plus = ""
            ElseIf txtFree.Text = "" Then
                txtFree.Text = "0"
                Plus = ""
            End If
            ' A blank replacement quantity is saved as "0".
            If txtRpl.Text = "" Then
                txtRpl.Text = "0"
            End If
            ' Blank computed amounts default to "0.00", so these columns never receive empty text.
            If NetRate = "" Then
                NetRate = "0.00"
            End If
            If NetAmount = "" Then
                NetAmount = "0.00"
            End If
            If DiscValue = "" Then
                DiscValue = "0.00"

            End If

            If Val(txtBonus2.Text) <> "0" Then
                SchemePlus = "+"
            End If


            ' flagDate records that the expiry picker was made visible here, so the step after the
            ' query can hide it again.
            If dtpEXP.Visible = False Then
                dtpEXP.Visible = True
                flagDate = True
            End If

            ' Batch numbers are stored in upper case, so the later Fullsale updates match on the
            ' same casing.
            cboBatchNo1.Text = StrConv(cboBatchNo1.Text, VbStrConv.Uppercase, 3)


            If flagSave = True Then
                ' AutoCodeSl supplies the new row's serial. It is embedded unquoted as the Sl
                ' value and cleared at the end of Save.
                var2 = AutoCodeSl()

                ' The column list and value list are positional and must stay in the same order.
                ' Note that the NetRate column receives FlatRate and the GSTIN column receives
                ' TinNo.
                strQuery = "insert into tblSalesDetails2(DetailsFrom,InvNo,Dated,AccountNo,AccountName,Sl,Groupp," & _
                                                           "Company,Composition,Unit,City,Station,SalesMan," & _
                                                           "ProductCode,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp," & _
                                                           "Mrp,Rate,Qty,Free,Plus,Rpl,RackNo,Size1," & _
                                                           "Size2,CbPack,CB,Highlight,Bonus1,Bonus2,SchemeDisc," & _
                                                           "Amount,Godown,Cst,CstOn,Cstvalue,Surcharge,SurchargeOn," & _
                                                           "SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn," & _
                                                           "VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint," & _
                                                           "NetRate,NetAmount,Profit,VatOn1,VatValue1,VatOn2,VatValue2," & _
                                                           "VatOn3,VatValue3,VatOn4,VatValue4,VatOn5,VatValue5," & _
                                                           "VatMark,PackMark,BatchMark,SchemePlus,C1,C2,C3,C4," & _
                                                           "C5,Disc1,Disc2,Disc3,DiscMark,SizeMark,Category,HSNCode," & _
                                                           "Commodity,Cess,CessOn,CessOnValue,SchemeValue,GSTIN,StateCode,Packing,Cess2,Cess2On,Cess2Value)" & _
                                                           " values('" & SqlText(cboDetailsFrom.Text) & "','" & SqlText(txtInvNo.Text) & "','" & SqlText(DtpDate.Text) & "','" & SqlText(txtAccountNo.Text) & "','" & SqlText(cboAccountName.Text) & "'," & var2 & ",'" & SqlText(Groupp) & "','" & SqlText(Company) & "','" & SqlText(Composition) & "','" & SqlText(Unit) & "','" & SqlText(City) & "','" & SqlText(Station) & "','" & SqlText(cboSalesMan.Text) & "','" & SqlText(txtCode.Text) & "','" & SqlText(ProductId) & "', '" & SqlText(cboProductName.Text) & "','" & SqlText(BatchId) & "','" & SqlText(cboBatchNo1.Text) & "','" & SqlText(cboBatchNo2.Text) & "','" & SqlText(dtpEXP.Text) & "','" & SqlText(txtMrp.Text) & "','" & SqlText(txtRate.Text) & "','" & SqlText(txtQty.Text) & "','" & SqlText(txtFree.Text) & "','" & SqlText(Plus) & "','" & SqlText(txtRpl.Text) & "','" & SqlText(RackNo) & "','" & SqlText(txtSize1.Text) & "','" & SqlText(txtSize2.Text) & "','" & SqlText(CbPack) & "','" & SqlText(txtCB.Text) & "','" & SqlText(Highlight) & "','" & SqlText(txtBonus1.Text) & "','" & SqlText(txtBonus2.Text) & "','" & SqlText(txtSchemeDisc.Text) & "','" & SqlText(txtAmount.Text) & "','" & SqlText(cboGodown.Text) & "','" & SqlText(txtCst.Text) & "','" & SqlText(CstOn) & "','" & SqlText(CstValue) & "','" & SqlText(txtSurcharge.Text) & "','" & SqlText(SurchargeOn) & "','" & SqlText(SurchargeValue) & "','" & SqlText(txtExice.Text) & "','" & SqlText(ExiceOn) & "','" & SqlText(ExiceValue) & "','" & SqlText(cboVat.Text) & "','" & SqlText(VatOn) & "','" & SqlText(VatValue) & "','" & SqlText(DiscValue) & "','" & SqlText(txtDisc.Text) & "','" & SqlText(SplDiscOn) & "','" & SqlText(SplDiscValue) & "','" & SqlText(txtBatchToPrint.Text) & "','" & SqlText(FlatRate) & "','" & SqlText(NetAmount) & "','" & SqlText(Profit) & "','" & SqlText(VatOn1) & "','" & SqlText(VatValue1) & "','" & SqlText(VatOn2) & "','" & SqlText(VatValue2) & "','" & SqlText(VatOn3) & "','" & SqlText(VatValue3) & "','" & SqlText(VatOn4) & "','" & SqlText(VatValue4) & "','" & SqlText(VatOn5) & "','" & SqlText(VatValue5) & "','" & SqlText(VatMark) & "','" & SqlText(PackMark) & "','" & SqlText(BatchMark) & "','" & SqlText(SchemePlus) & "','" & SqlText(txtC1.Text) & "','" & SqlText(txtC2.Text) & "','" & SqlText(txtC3.Text) & "','" & SqlText(txtC4.Text) & "','" & SqlText(txtC5.Text) & "','" & SqlText(txtDisc1.Text) & "','" & SqlText(txtDisc2.Text) & "','" & SqlText(txtDisc3.Text) & "','" & SqlText(DiscMark) & "','" & SqlText(SizeMark) & "','" & SqlText(Category) & "','" & SqlText(HSNCode) & "','" & SqlText(Commodity) & "','" & SqlText(Cess) & "','" & SqlText(CessOn) & "','" & SqlText(CessValue) & "','" & SqlText(SchemeValue) & "','" & SqlText(TinNo) & "','" & SqlText(StateCode) & "','" & SqlText(Packing) & "','" & SqlText(Cess2) & "','" & SqlText(Cess2On) & "','" & SqlText(Cess2Value) & "')"

            ElseIf flagSaveUpdate = True Then

                ' Sets the same columns as the insert, except DetailsFrom, InvNo, Dated, Sl, GSTIN
                ' and StateCode. The row is chosen by invoice number plus the form-level Sl, which
                ' is embedded unquoted.
                strQuery = "update tblSalesDetails2 set AccountNo='" & SqlText(txtAccountNo.Text) & "',AccountName='" & SqlText(cboAccountName.Text) & "',Groupp='" & SqlText(Groupp) & "',Company='" & SqlText(Company) & "',Composition='" & SqlText(Composition) & "',Unit='" & SqlText(Unit) & "',City='" & SqlText(City) & "',Station='" & SqlText(Station) & "',SalesMan='" & SqlText(cboSalesMan.Text) & "',ProductCode='" & SqlText(txtCode.Text) & "',ProductId='" & SqlText(ProductId) & "',ProductName='" & SqlText(cboProductName.Text) & "',BatchId='" & SqlText(BatchId) & "',BatchNo1='" & SqlText(cboBatchNo1.Text) & "',BatchNo2='" & SqlText(cboBatchNo2.Text) & "',Exp='" & SqlText(dtpEXP.Text) & "',Mrp='" & SqlText(txtMrp.Text) & "',Rate='" & SqlText(txtRate.Text) & "',Qty='" & SqlText(txtQty.Text) & "',Free='" & SqlText(txtFree.Text) & "',Plus='" & SqlText(Plus) & "',Rpl='" & SqlText(txtRpl.Text) & "',RackNo='" & SqlText(RackNo) & "',Size1='" & SqlText(txtSize1.Text) & "',Size2='" & SqlText(txtSize2.Text) & "',CBPack='" & SqlText(CbPack) & "',CB='" & SqlText(txtCB.Text) & "',Highlight='" & SqlText(Highlight) & "',Bonus1='" & SqlText(txtBonus1.Text) & "',Bonus2='" & SqlText(txtBonus2.Text) & "',SchemeDisc='" & SqlText(txtSchemeDisc.Text) & "',Amount='" & SqlText(txtAmount.Text) & "',Godown='" & SqlText(cboGodown.Text) & "',Cst='" & SqlText(txtCst.Text) & "',CstOn='" & SqlText(CstOn) & "',CstValue='" & SqlText(CstValue) & "',Surcharge='" & SqlText(txtSurcharge.Text) & "',SurchargeOn='" & SqlText(SurchargeOn) & "',SurchargeValue='" & SqlText(SurchargeValue) & "',Exice='" & SqlText(txtExice.Text) & "',ExiceOn='" & SqlText(ExiceOn) & "',ExiceValue='" & SqlText(ExiceValue) & "',Vat='" & SqlText(cboVat.Text) & "',vatOn='" & SqlText(VatOn) & "',VatValue='" & SqlText(VatValue) & "',DiscValue='" & SqlText(DiscValue) & "',SplDisc='" & SqlText(txtDisc.Text) & "',SplDiscOn='" & SqlText(SplDiscOn) & "',SplDiscValue='" & SqlText(SplDiscValue) & "',BatchToPrint='" & SqlText(txtBatchToPrint.Text) & "',NetRate='" & SqlText(FlatRate) & "',NetAmount='" & SqlText(NetAmount) & "',Profit='" & SqlText(Profit) & "',VatOn1='" & SqlText(VatOn1) & "',VatValue1='" & SqlText(VatValue1) & "',VatOn2='" & SqlText(VatOn2) & "',VatValue2='" & SqlText(VatValue2) & "',VatOn3='" & SqlText(VatOn3) & "',VatValue3='" & SqlText(VatValue3) & "',VatOn4='" & SqlText(VatOn4) & "',VatValue4='" & SqlText(VatValue4) & "',VatOn5='" & SqlText(VatOn5) & "',VatValue5='" & SqlText(VatValue5) & "',VatMark='" & SqlText(VatMark) & "',PackMark='" & SqlText(PackMark) & "',BatchMark='" & SqlText(BatchMark) & "',SchemePlus='" & SqlText(SchemePlus) & "',C1='" & SqlText(txtC1.Text) & "',C2='" & SqlText(txtC2.Text) & "',C3='" & SqlText(txtC3.Text) & "',C4='" & SqlText(txtC4.Text) & "',C5='" & SqlText(txtC5.Text) & "',Disc1='" & SqlText(txtDisc1.Text) & "',Disc2='" & SqlText(txtDisc2.Text) & "',Disc3='" & SqlText(txtDisc3.Text) & "',DiscMark='" & SqlText(DiscMark) & "',SizeMark='" & SqlText(SizeMark) & "',Category='" & SqlText(Category) & "',HSNCode='" & SqlText(HSNCode) & "',Commodity='" & SqlText(Commodity) & "',Cess='" & SqlText(Cess) & "',CessOn='" & SqlText(CessOn) & "',CessOnValue='" & SqlText(CessValue) & "',SchemeValue='" & SqlText(SchemeValue) & "',Packing='" & SqlText(Packing) & "',Cess2='" & SqlText(Cess2) & "',Cess2On='" & SqlText(Cess2On) & "',Cess2Value='" & SqlText(Cess2Value) & "' where InvNo= '" & SqlText(txtInvNo.Text) & "'  and sl = " & Sl & " "
            End If

            ' Reached with strQuery as built above; the same text is used whichever branch
            ' produced it.
            getSQLResult(strQuery, False)

            ' Restores the picker's hidden state only when the statement did not throw. After an
            ' exception, flagDate stays True and the picker stays visible.
            If flagDate = True Then
                dtpEXP.Visible = False
                flagDate = False
            End If

            ' Skipped on an exception, so the grid reflects only successful saves.
            fillgrid()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' Outside the Try block, so the serial is cleared whether or not the save succeeded.
        var2 = ""

    End Sub
    ''' <summary>
    ''' Flags stock batches as fully sold after a sale line is saved. It is governed by the
    ''' CalculateSales2Stock setting.
    ''' </summary>
    Private Sub SaveFullSaleBatch()
        Try
            ' Stock flags are skipped entirely when the setting is the string "False".
            If CalculateSales2Stock = "False" Then Exit Sub
            ' Val compares the quantities numerically, so "10" and "10.0" count as equal. For
            ' example, selling 10 when 10 are in stock sets Fullsale to 'Y' for that batch and
            ' product. Matching UpdateQty also qualifies.
            If Val(txtQty.Text) = Val(txtCurrentQty.Text) Or Val(UpdateQty) = Val(txtQty.Text) Then

                ' Matches the first batch number together with the product, so the same batch
                ' number under another product is not touched.
                getSQLResult("update tblStockMaster set Fullsale='Y' where BatchNo1= '" & SqlText(cboBatchNo1.Text) & "' and ProductId='" & SqlText(ProductId) & "'  ", False)
            End If
            ' Fullsale2 is set whenever a second batch number is present, with no quantity check.
            If cboBatchNo2.Text <> "" Then
                getSQLResult("update tblStockMaster set Fullsale2='Y' where BatchNo2= '" & SqlText(cboBatchNo2.Text) & "' and ProductId='" & SqlText(ProductId) & "'  ", False)
            End If


        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Doubles each single quote so a value like O'Neil is written as O''Neil and cannot close the
    ''' SQL literal early.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        ' Nothing is passed straight through rather than raising an error on Replace.
        If value Is Nothing Then Return value
        Return value.Replace("'", "''")
    End Function

End Class
