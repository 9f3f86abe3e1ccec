Partial Public Class frmSales2Jewelry
    Inherits System.Windows.Forms.Form





    ''' <summary>
    ''' Writes the current line to tblSalesDetails2 and then refreshes the grid through fillgrid.
    ''' flagSave makes it an insert and flagSaveUpdate makes it an update; flagSave is checked
    ''' first. Any error is shown in a message box and is not rethrown.
    ''' </summary>
    Private Sub Save()
        Dim SchemePlus As String
        Dim values() As Object = {}

        Try

            ' With GST on, the VAT text is rewritten with two decimals, so "5" becomes "5.00".
            ' Text that Val cannot read becomes "0.00".
            If GST = "True" Then
                cboVat.Text = Format(CDec(Val(cboVat.Text)), "0.00")
            End If

            ' Lines taken from a packing slip are saved with PackMark "#".
            If cboDetailsFrom.Text = "Packing Slip" Then
                PackMark = "#"
            Else
                PackMark = ""
            End If

            ' SizeMark "x" is stored only when a second size was entered.
            If txtSize2.Text <> "" Then
                SizeMark = "x"
            Else
                SizeMark = ""
            End If

            ' An empty Free box is saved as "0". Plus is cleared when Free is either empty or
            ' zero.
            If txtFree.Text = "0" Then
                Plus = ""
            ElseIf txtFree.Text = "" Then
                txtFree.Text = "0"
                Plus = ""
            End If


            ' These defaults make the numeric columns receive zero text instead of an empty
            ' string.
            If txtRpl.Text = "" Then txtRpl.Text = "0"
            If NetRate = "" Then NetRate = "0.00"
            If NetAmount = "" Then NetAmount = "0.00"
            If DiscValue = "" Then DiscValue = "0.00"

            If Val(txtBonus2.Text) <> "0" Then SchemePlus = "+"

            ' The expiry picker is shown for the save. flagDate records that this happened, so it
            ' can be hidden again once the query has run.
            If dtpEXP.Visible = False Then
                dtpEXP.Visible = True
                flagDate = True
            End If

            ' The batch number is stored in upper case, so "ab12" is saved as "AB12".
            cboBatchNo1.Text = StrConv(cboBatchNo1.Text, VbStrConv.Uppercase, 3)

            If flagSave = True Then
                ' The Sl from AutoCodeSl is placed into the SQL text and is not a parameter. The
                ' values array therefore skips the Sl column. Every other entry must stay in the
                ' same left-to-right order as the column list.
                var2 = AutoCodeSl()
                strQuery = "insert into tblSalesDetails2(DetailsFrom,InvNo,Dated,AccountNo,AccountName,Sl,Groupp,Company,Composition,Unit,City,Station,SalesMan,ProductCode,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp,Mrp,Rate,Qty,Free,Plus,Rpl,RackNo,Size1,Size2,CbPack,CB,Highlight,Bonus1,Bonus2,SchemeDisc,Amount,Godown,Cst,CstOn,Cstvalue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,VatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,BatchToPrint,NetRate,NetAmount,Profit,VatOn1,VatValue1,VatOn2,VatValue2,VatOn3,VatValue3,VatOn4,VatValue4,VatOn5,VatValue5,VatMark,PackMark,BatchMark,SchemePlus,C1,C2,C3,C4,C5,Disc1,Disc2,Disc3,DiscMark,SizeMark,Category,HSNCode,Commodity,Cess,CessOn,CessOnValue,SchemeValue,GSTIN,StateCode,Packing,Cess2,Cess2On,Cess2Value) values(?,?,?,?,?," & var2 & ",?,?,?,?,?,?,?,?,?, ?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?,?)"
                values = {cboDetailsFrom.Text, txtInvNo.Text, DtpDate.Text, txtAccountNo.Text, cboAccountName.Text, Groupp, Company, Composition, Unit, City, Station, cboSalesMan.Text, txtCode.Text, ProductId, cboProductName.Text, BatchId, cboBatchNo1.Text, cboBatchNo2.Text, dtpEXP.Text, txtMrp.Text, txtRate.Text, txtQty.Text, txtFree.Text, Plus, txtRpl.Text, RackNo, txtSize1.Text, txtSize2.Text, CbPack, txtCB.Text, Highlight, txtBonus1.Text, txtBonus2.Text, txtSchemeDisc.Text, txtAmount.Text, cboGodown.Text, txtCst.Text, CstOn, CstValue, txtSurcharge.Text, SurchargeOn, SurchargeValue, txtExice.Text, ExiceOn, ExiceValue, cboVat.Text, VatOn, VatValue, DiscValue, txtDisc.Text, SplDiscOn, SplDiscValue, txtBatchToPrint.Text, FlatRate, NetAmount, Profit, VatOn1, VatValue1, VatOn2, VatValue2, VatOn3, VatValue3, VatOn4, VatValue4, VatOn5, VatValue5, VatMark, PackMark, BatchMark, SchemePlus, txtC1.Text, txtC2.Text, txtC3.Text, txtC4.Text, txtC5.Text, txtDisc1.Text, txtDisc2.Text, txtDisc3.Text, DiscMark, SizeMark, Category, HSNCode, Commodity, Cess, CessOn, CessValue, SchemeValue, TinNo, StateCode, Packing, Cess2, Cess2On, Cess2Value}

            ElseIf flagSaveUpdate = True Then
                ' The update leaves DetailsFrom, InvNo, Dated, Sl, GSTIN and StateCode unchanged.
                ' The last value, txtInvNo, fills the InvNo placeholder in the WHERE clause, and
                ' Sl is the one already loaded for this line.
                strQuery = "update tblSalesDetails2 set AccountNo=?,AccountName=?,Groupp=?,Company=?,Composition=?,Unit=?,City=?,Station=?,SalesMan=?,ProductCode=?,ProductId=?,ProductName=?,BatchId=?,BatchNo1=?,BatchNo2=?,Exp=?,Mrp=?,Rate=?,Qty=?,Free=?,Plus=?,Rpl=?,RackNo=?,Size1=?,Size2=?,CBPack=?,CB=?,Highlight=?,Bonus1=?,Bonus2=?,SchemeDisc=?,Amount=?,Godown=?,Cst=?,CstOn=?,CstValue=?,Surcharge=?,SurchargeOn=?,SurchargeValue=?,Exice=?,ExiceOn=?,ExiceValue=?,Vat=?,vatOn=?,VatValue=?,DiscValue=?,SplDisc=?,SplDiscOn=?,SplDiscValue=?,BatchToPrint=?,NetRate=?,NetAmount=?,Profit=?,VatOn1=?,VatValue1=?,VatOn2=?,VatValue2=?,VatOn3=?,VatValue3=?,VatOn4=?,VatValue4=?,VatOn5=?,VatValue5=?,VatMark=?,PackMark=?,BatchMark=?,SchemePlus=?,C1=?,C2=?,C3=?,C4=?,C5=?,Disc1=?,Disc2=?,Disc3=?,DiscMark=?,SizeMark=?,Category=?,HSNCode=?,Commodity=?,Cess=?,CessOn=?,CessOnValue=?,SchemeValue=?,Packing=?,Cess2=?,Cess2On=?,Cess2Value=? where InvNo= ?  and sl = " & Sl & " "
                values = {txtAccountNo.Text, cboAccountName.Text, Groupp, Company, Composition, Unit, City, Station, cboSalesMan.Text, txtCode.Text, ProductId, cboProductName.Text, BatchId, cboBatchNo1.Text, cboBatchNo2.Text, dtpEXP.Text, txtMrp.Text, txtRate.Text, txtQty.Text, txtFree.Text, Plus, txtRpl.Text, RackNo, txtSize1.Text, txtSize2.Text, CbPack, txtCB.Text, Highlight, txtBonus1.Text, txtBonus2.Text, txtSchemeDisc.Text, txtAmount.Text, cboGodown.Text, txtCst.Text, CstOn, CstValue, txtSurcharge.Text, SurchargeOn, SurchargeValue, txtExice.Text, ExiceOn, ExiceValue, cboVat.Text, VatOn, VatValue, DiscValue, txtDisc.Text, SplDiscOn, SplDiscValue, txtBatchToPrint.Text, FlatRate, NetAmount, Profit, VatOn1, VatValue1, VatOn2, VatValue2, VatOn3, VatValue3, VatOn4, VatValue4, VatOn5, VatValue5, VatMark, PackMark, BatchMark, SchemePlus, txtC1.Text, txtC2.Text, txtC3.Text, txtC4.Text, txtC5.Text, txtDisc1.Text, txtDisc2.Text, txtDisc3.Text, DiscMark, SizeMark, Category, HSNCode, Commodity, Cess, CessOn, CessValue, SchemeValue, Packing, Cess2, Cess2On, Cess2Value, txtInvNo.Text}
            End If


            ' Each entry of values fills the next ? in the query, in order.
            getSQLResult(strQuery, False, values)

            If flagDate = True Then
                dtpEXP.Visible = False
                flagDate = False
            End If

            ' The grid is reloaded so it shows the saved line.
            fillgrid()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' var2 is cleared even when the save failed, because this line runs after the Try block.
        var2 = ""
    End Sub

    ''' <summary>
    ''' Marks the chosen batches as fully sold, so the batch lists, which offer only rows still
    ''' marked 'N', stop showing them. Nothing happens when CalculateSales2Stock is "False".
    ''' </summary>
    Private Sub SaveFullSaleBatch()
        Try
            If CalculateSales2Stock = "False" Then Exit Sub

            ' A batch counts as fully sold when the quantity equals the current stock or the
            ' quantity being updated. For example, a current quantity of 5 with a sale of 5 sets
            ' Fullsale to 'Y' for that BatchNo1 and product.
            If Val(txtQty.Text) = Val(txtCurrentQty.Text) Or Val(UpdateQty) = Val(txtQty.Text) Then
                getSQLResult("update tblStockMaster set Fullsale='Y' where BatchNo1= ? and ProductId=?  ", False, cboBatchNo1.Text, ProductId)
            End If
            ' Fullsale2 is set whenever a second batch number is present, whatever quantity was
            ' sold.
            If cboBatchNo2.Text <> "" Then
                getSQLResult("update tblStockMaster set Fullsale2='Y' where BatchNo2= ? and ProductId=?  ", False, cboBatchNo2.Text, ProductId)
            End If
        Catch ex As Exception
            ' Errors are only reported, so a failure here does not stop the caller.
            MsgBox(ex.Message)
        End Try

    End Sub

End Class
