Imports Microsoft.Office.Interop
Imports Excel = Microsoft.Office.Interop.Excel
Imports System.Data.SqlClient
Imports System.ServiceProcess
Imports System.Object
Imports System.Data
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports System.Windows.Forms
Imports System.Math
Imports System.IO
Imports System.Security.Cryptography.MD5CryptoServiceProvider
Imports System.Management


Partial Public Class frmPurchase
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads the highest BatchId, keeps its first character as a prefix and increments the number
    ''' after it, padded to seven digits. For example, "B0000041" becomes "B0000042", and an empty
    ''' table yields "B0000001". The result is also stored in the BatchId field, and that field is
    ''' what SaveBatch relies on.
    ''' </summary>
    Private Function AutoCodeBatch() As String
        mytable = getSQLResult("Select max(BatchId) from tblStockMaster ", False)
        BatchId = mytable.Rows(0)(0).ToString
        If BatchId = "" Then
            BatchId = "B0000001"
        Else
            Var2 = Mid(BatchId, 2, BatchId.Length)
            Var3 = Mid(BatchId, 1, 1)
            BatchId = Var3 & Format(CInt(Val(Var2) + 1), "0000000")
        End If
        Return BatchId
    End Function

    Private Sub SaveBatch()
        Try
            ' Total units are quantity plus free plus replacement, each read with Val, so blank
            ' boxes count as 0.
            Var1 = Val(txtQty.Text) + Val(txtFree.Text) + Val(txtRpl.Text)
            If cboDF.Text = "Net Purchase" Then
                ' For Net Purchase, the flat rate is the amount spread over all units. For
                ' example, an amount of 1000 with Qty 10, Free 2 and Rpl 0 gives 83.33. Zero total
                ' units produce Infinity, which CDec rejects, and that error is caught below.
                txtFlatRate.Text = Format(CDec(Val(txtAmount.Text) / Val(Var1)), "0.00")
            End If
            ' A batch number not yet recorded for this product gets a new BatchId and an insert
            ' with zero opening quantity and Status "Show". An existing one is updated in place.
            If Not isidexist("select count(BatchNo1) from tblStockMaster where  BatchNo1 = '" & cboBatchNo1.Text & "' and ProductId='" & ProdId & "' ") Then
                ' The return value is ignored. The insert uses the BatchId field that
                ' AutoCodeBatch sets.
                AutoCodeBatch()
                strQuery = "insert into tblStockMaster(UserIdNew,DetailsFrom,PurNo,Sl,BatchId,ProductId,ProductName,BatchNo1,BatchNo2,Exp,OpeningQty,Mrp,SRateA,SRateB,SRateC,PurchaseRate,Marzine,NetRate,OpeningDate,SalesScheme1,SalesScheme2,SalesDisc,Cst,Exice,Surcharge,BatchInInv,C1,C2,C3,C4,C5,OpeningValue,NetRate2,Groupp,Company,Status) values('" & UserId & "','Purchase','" & txtPurNo.Text & "','" & Sl & "','" & BatchId & "','" & ProdId & "','" & cboProductName.Text & "','" & cboBatchNo1.Text & "','" & cboBatchNo2.Text & "','" & dtpEXP.Text & "','0','" & txtMrp.Text & "','" & txtSRateA.Text & "','" & txtSRateB.Text & "','" & txtSRateC.Text & "','" & txtRate.Text & "','" & txtMarzine.Text & "','" & txtFlatRate.Text & "','" & dtpBDate.Text & "','" & txtSBonus1.Text & "','" & txtSBonus2.Text & "','" & txtSDisc.Text & "','" & txtSCst.Text & "','" & txtSExice.Text & "','" & txtSSurcharge.Text & "','" & txtSBatchInInv.Text & "','" & txtSC1.Text & "','" & txtSC2.Text & "','" & txtSC3.Text & "','" & txtSC4.Text & "','" & dtpSC5.Text & "','0','" & NetRateWithoutGST & "','" & Groupp & "','" & txtCompany.Text & "','Show')"

                getSQLResult(strQuery, False)
            Else
                ' If the lookup returns no row, BatchId keeps whatever value it already had, and
                ' the update below targets that value.
                mytable = getSQLResult("Select BatchId from tblStockMaster where ProductId='" & ProdId & "' and BatchNo1='" & cboBatchNo1.Text & "'", False)
                If mytable.Rows.Count > 0 Then
                    BatchId = mytable.Rows(0)(0).ToString
                End If

                ' The update rewrites the batch's prices, margin, scheme and tax fields and resets
                ' FullSale to "N". It leaves OpeningQty, BatchNo1 and BatchNo2 unchanged.
                strQuery = "update tblStockMaster set UserIdUpdate='" & UserId & "',Exp='" & dtpEXP.Text & "',Mrp='" & txtMrp.Text & "',SRateA='" & txtSRateA.Text & "',SRateB='" & txtSRateB.Text & "',SRateC='" & txtSRateC.Text & "',PurchaseRate='" & txtRate.Text & "',Marzine='" & txtMarzine.Text & "',NetRate='" & txtFlatRate.Text & "',FullSale='N' ,SalesScheme1='" & txtSBonus1.Text & "',SalesScheme2='" & txtSBonus2.Text & "',SalesDisc='" & txtSDisc.Text & "',Cst='" & txtSCst.Text & "',Exice='" & txtSExice.Text & "',Surcharge='" & txtSSurcharge.Text & "' ,BatchInInv='" & txtSBatchInInv.Text & "',C1='" & txtSC1.Text & "',C2='" & txtSC2.Text & "',C3='" & txtSC3.Text & "',C4='" & txtSC4.Text & "',C5='" & dtpSC5.Text & "',NetRate2='" & NetRateWithoutGST & "' where BatchId= '" & BatchId & "' and ProductId='" & ProdId & "' "

                getSQLResult(strQuery, False)
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Normalises the derived marks and amounts, then either inserts a new tblPurchaseDetails row
    ''' or updates the existing row for this PurNo and Sl, depending on flagSave. Afterwards it
    ''' refreshes the grid.
    ''' </summary>
    Private Sub Save()
        Try
            If GST = "True" Then
                cboVat.Text = Format(CDec(Val(cboVat.Text)), "0.00")
            End If
            If cboDF.Text = "Packing Slip" Then
                PackMark = "#"
            Else
                PackMark = ""
            End If
            ' An empty free quantity is stored as "0". Plus becomes "+" only for a non-zero free
            ' quantity; for example, Free 2 gives "+" and Free 0 gives "".
            If txtFree.Text = "" Then
                txtFree.Text = "0"
                Plus = ""
            ElseIf Val(txtFree.Text) = 0 Then
                Plus = ""
            Else
                Plus = "+"
            End If
            ' NetRate and NetAmount default to "0.00" when empty and are otherwise formatted to
            ' two decimals. CDec throws on unparseable text, which is caught below.
            If NetRate = "" Then
                NetRate = "0.00"
            Else
                NetRate = Format(CDec(NetRate), "0.00")
            End If
            If NetAmount = "" Then
                NetAmount = "0.00"
            Else
                NetAmount = Format(CDec(NetAmount), "0.00")
            End If
            If txtRpl.Text = "" Then
                txtRpl.Text = "0"
            End If

            If Not txtSize2.Text = "" Then
                SizeMark = "x"
            Else
                SizeMark = ""
            End If
            ' SchemePlus is set to "+" when Bonus2 is non-zero and is otherwise left as it was.
            If Not Val(txtBonus2.Text) = 0 Then
                SchemePlus = "+"
            End If
            ' The expiry picker is made visible for the save, and flagDate records this so it can
            ' be hidden again after the query runs.
            If Not dtpEXP.Visible Then dtpEXP.Visible = True : flagDate = True
            If flagSave Then
                ' A new row takes its Sl from AutoCodeSl. The update branch instead reuses the
                ' current Sl field to find the row.
                Sl = CInt(AutoCodeSl())
                ' The NetRate column is filled from FlatRate, while NetAmount comes from the value
                ' normalised above.
                strQuery = "insert into tblPurchaseDetails(DF,PurNo,InvNo,Dated,AccountNo,AccountName,Sl,Company,ProductId,ProductName,BatchId,BatchNo1,BatchNo2,Exp,Mrp,Rate,Qty,Free,Plus,Rpl,Size1,Size2,CBPack,CB,Bonus1,Bonus2,SchemeDisc,Amount,Godown,Cst,CstOn,Cstvalue,Surcharge,SurchargeOn,SurchargeValue,Exice,ExiceOn,ExiceValue,Vat,VatOn,vatValue,DiscValue,SplDisc,SplDiscOn,SplDiscValue,VatMark,Prefix,PackMark,VatOn1,VatValue1,VatOn2,VatValue2,VatOn3,VatValue3,VatOn4,VatValue4,VatOn5,VatValue5,C1,C2,C3,C4,C5,Disc1,Disc2,Disc3,DiscMark,SizeMark,SchemePlus,NetRate,NetAmount,Category,HSNCode,Commodity,Cess,CessOn,CessValue,SchemeValue,Packing,Cess2,Cess2On,Cess2Value) " _
                & "values('" & cboDF.Text & "','" & txtPurNo.Text & "','" & txtInvNo.Text & "','" & dtpBDate.Text & "','" & txtAccountNo.Text & "','" & cboAccountName.Text & "'," & Sl & ",'" & Company & "','" & ProdId & "', '" & cboProductName.Text & "','" & BatchId & "','" & cboBatchNo1.Text & "','" & cboBatchNo2.Text & "','" & dtpEXP.Text & "','" & txtMrp.Text & "','" & txtRate.Text & "','" & txtQty.Text & "','" & txtFree.Text & "','" & Plus & "','" & txtRpl.Text & "','" & txtSize1.Text & "','" & txtSize2.Text & "','" & CBPack & "','" & txtCB.Text & "','" & txtBonus1.Text & "','" & txtBonus2.Text & "','" & txtSchemeDisc.Text & "','" & txtAmount.Text & "','" & cboGodown.Text & "','" & txtCst.Text & "','" & CstOn & "','" & CstValue & "','" & txtSurcharge.Text & "','" & SurchargeOn & "','" & SurchargeValue & "','" & txtExice.Text & "','" & ExiceOn & "','" & ExiceValue & "','" & cboVat.Text & "','" & VatOn & "','" & VatValue & "','" & DiscValue & "','" & txtDisc.Text & "','" & SplDiscOn & "','" & SplDiscValue & "','" & VatMark & "','" & Prefix & "','" & PackMark & "','" & VatOn1 & "','" & VatValue1 & "','" & VatOn2 & "','" & VatValue2 & "','" & VatOn3 & "','" & VatValue3 & "','" & VatOn4 & "','" & VatValue4 & "','" & VatOn5 & "','" & VatValue5 & "','" & txtC1.Text & "','" & txtC2.Text & "','" & txtC3.Text & "','" & txtC4.Text & "','" & txtC5.Text & "','" & txtDisc1.Text & "','" & txtDisc2.Text & "','" & txtDisc3.Text & "','" & DiscMark & "','" & SizeMark & "','" & SchemePlus & "','" & FlatRate & "','" & NetAmount & "','" & Category & "','" & HSNCode & "','" & Commodity & "','" & Cess & "','" & CessOn & "','" & CessValue & "','" & SchemeValue & "','" & Packing & "','" & Cess2 & "','" & Cess2On & "','" & Cess2Value & "')"
                If BackgroundMusic = "True" Then
                    Var1 = AppStartupPath & "\Files\Audio\DataSave.mp3"
                    If File.Exists(Var1) Then
                        frmVideo.VideoPlayer.URL = Var1
                    End If
                End If
            Else
                If Not flagSave Then
                    strQuery = "update tblPurchaseDetails set Company='" & Company & "',ProductId='" & ProdId & "',ProductName='" & cboProductName.Text & "',BatchId='" & BatchId & "',BatchNo1='" & cboBatchNo1.Text & "',BatchNo2='" & cboBatchNo2.Text & "',EXP='" & dtpEXP.Text & "',MRP='" & txtMrp.Text & "',Rate='" & txtRate.Text & "',Qty='" & txtQty.Text & "',Free='" & txtFree.Text & "',Plus='" & Plus & "',RPL='" & txtRpl.Text & "',Size1='" & txtSize1.Text & "',Size2='" & txtSize2.Text & "',CBPack='" & CBPack & "',CB='" & txtCB.Text & "',Bonus1='" & txtBonus1.Text & "',Bonus2='" & txtBonus2.Text & "',SchemeDisc='" & txtSchemeDisc.Text & "',Amount='" & txtAmount.Text & "',Godown='" & cboGodown.Text & "',CST='" & txtCst.Text & "',CSTOn='" & CstOn & "',CSTValue='" & CstValue & "',Surcharge='" & txtSurcharge.Text & "',SurchargeOn='" & SurchargeOn & "',SurchargeValue='" & SurchargeValue & "',Exice='" & txtExice.Text & "',ExiceOn='" & ExiceOn & "',ExiceValue='" & ExiceValue & "',VAT='" & cboVat.Text & "',VATOn='" & VatOn & "',VATValue='" & VatValue & "',DiscValue='" & DiscValue & "',SplDisc='" & txtDisc.Text & "',SplDiscOn='" & SplDiscOn & "',SplDiscValue='" & SplDiscValue & "',VATMark='" & VatMark & "',Prefix='" & Prefix & "',PackMark='" & PackMark & "',VatOn1='" & VatOn1 & "',VatValue1='" & VatValue1 & "',VATOn2='" & VatOn2 & "',VATValue2='" & VatValue2 & "',VATOn3='" & VatOn3 & "',VATValue3='" & VatValue3 & "',VATOn4='" & VatOn4 & "',VATValue4='" & VatValue4 & "',VATOn5='" & VatOn5 & "',VATValue5='" & VatValue5 & "',C1='" & txtC1.Text & "',C2='" & txtC2.Text & "',C3='" & txtC3.Text & "',C4='" & txtC4.Text & "',C5='" & txtC5.Text & "',Disc1='" & txtDisc1.Text & "',Disc2='" & txtDisc2.Text & "',Disc3='" & txtDisc3.Text & "',DiscMark='" & DiscMark & "',SizeMark='" & SizeMark & "',SchemePlus='" & SchemePlus & "',NetRate='" & FlatRate & "',NetAmount='" & NetAmount & "',Category='" & Category & "',HSNCode='" & HSNCode & "',Commodity='" & Commodity & "',Cess='" & Cess & "',CessOn='" & CessOn & "',CessValue='" & CessValue & "',SchemeValue='" & SchemeValue & "',Packing='" & Packing & "',Cess2='" & Cess2 & "',Cess2On='" & Cess2On & "',Cess2Value='" & Cess2Value & "'  where PurNo= '" & txtPurNo.Text & "'  and Sl = " & Sl & " "
                    If BackgroundMusic = "True" Then
                        Var1 = AppStartupPath & "\Files\Audio\DataUpdate.mp3"
                        If File.Exists(Var1) Then
                            frmVideo.VideoPlayer.URL = Var1
                        End If
                    End If
                End If
            End If

            ' Whichever statement the branch built is executed here. The grid is then reloaded
            ' from the database.
            getSQLResult(strQuery, False)
            fillgrid()
            ' The picker is hidden again only if this call was the one that made it visible.
            If flagDate Then dtpEXP.Visible = False : flagDate = False
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

End Class
