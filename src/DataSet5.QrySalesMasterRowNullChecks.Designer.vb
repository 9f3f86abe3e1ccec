Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QrySalesMasterRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExiceOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.ExiceOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExiceOnAmtNull()
            Me(Me.tableQrySalesMaster.ExiceOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExiceAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.ExiceAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExiceAmtNull()
            Me(Me.tableQrySalesMaster.ExiceAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmtNull()
            Me(Me.tableQrySalesMaster.VatOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmtNull()
            Me(Me.tableQrySalesMaster.VatAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCustomerDiscNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CustomerDiscColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCustomerDiscNull()
            Me(Me.tableQrySalesMaster.CustomerDiscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiscOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DiscOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiscOnAmtNull()
            Me(Me.tableQrySalesMaster.DiscOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiscAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DiscAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiscAmtNull()
            Me(Me.tableQrySalesMaster.DiscAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSplDiscOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SplDiscOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSplDiscOnAmtNull()
            Me(Me.tableQrySalesMaster.SplDiscOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSplDiscAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SplDiscAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSplDiscAmtNull()
            Me(Me.tableQrySalesMaster.SplDiscAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLessAnyNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.LessAnyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLessAnyNull()
            Me(Me.tableQrySalesMaster.LessAnyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsLessAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.LessAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetLessAmtNull()
            Me(Me.tableQrySalesMaster.LessAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddAnyNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.AddAnyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddAnyNull()
            Me(Me.tableQrySalesMaster.AddAnyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAddAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.AddAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAddAmtNull()
            Me(Me.tableQrySalesMaster.AddAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRoundOffNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.RoundOffColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRoundOffNull()
            Me(Me.tableQrySalesMaster.RoundOffColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsProfitAmountNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.ProfitAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetProfitAmountNull()
            Me(Me.tableQrySalesMaster.ProfitAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPayableAmountNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.PayableAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPayableAmountNull()
            Me(Me.tableQrySalesMaster.PayableAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInWordsNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InWordsColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInWordsNull()
            Me(Me.tableQrySalesMaster.InWordsColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTypeNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.TypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTypeNull()
            Me(Me.tableQrySalesMaster.TypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCurrBalNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CurrBalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCurrBalNull()
            Me(Me.tableQrySalesMaster.CurrBalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVATDescriptionNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VATDescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVATDescriptionNull()
            Me(Me.tableQrySalesMaster.VATDescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt1Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatOnAmt1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt1Null()
            Me(Me.tableQrySalesMaster.VatOnAmt1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt1Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatAmt1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt1Null()
            Me(Me.tableQrySalesMaster.VatAmt1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt2Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatOnAmt2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt2Null()
            Me(Me.tableQrySalesMaster.VatOnAmt2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt2Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatAmt2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt2Null()
            Me(Me.tableQrySalesMaster.VatAmt2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt3Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatOnAmt3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt3Null()
            Me(Me.tableQrySalesMaster.VatOnAmt3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt3Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatAmt3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt3Null()
            Me(Me.tableQrySalesMaster.VatAmt3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt4Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatOnAmt4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt4Null()
            Me(Me.tableQrySalesMaster.VatOnAmt4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt4Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatAmt4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt4Null()
            Me(Me.tableQrySalesMaster.VatAmt4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnAmt5Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatOnAmt5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnAmt5Null()
            Me(Me.tableQrySalesMaster.VatOnAmt5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatAmt5Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.VatAmt5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatAmt5Null()
            Me(Me.tableQrySalesMaster.VatAmt5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCessOnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CessOnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCessOnAmtNull()
            Me(Me.tableQrySalesMaster.CessOnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCessAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CessAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCessAmtNull()
            Me(Me.tableQrySalesMaster.CessAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvCategoryNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InvCategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvCategoryNull()
            Me(Me.tableQrySalesMaster.InvCategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvTypeNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InvTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvTypeNull()
            Me(Me.tableQrySalesMaster.InvTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsInvStatusNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.InvStatusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetInvStatusNull()
            Me(Me.tableQrySalesMaster.InvStatusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDealerTypeNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.DealerTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDealerTypeNull()
            Me(Me.tableQrySalesMaster.DealerTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStateNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.StateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStateNull()
            Me(Me.tableQrySalesMaster.StateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsStateCodeNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.StateCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetStateCodeNull()
            Me(Me.tableQrySalesMaster.StateCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSchemeAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SchemeAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSchemeAmtNull()
            Me(Me.tableQrySalesMaster.SchemeAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCess2OnAmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.Cess2OnAmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCess2OnAmtNull()
            Me(Me.tableQrySalesMaster.Cess2OnAmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCess2AmtNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.Cess2AmtColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCess2AmtNull()
            Me(Me.tableQrySalesMaster.Cess2AmtColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalCBNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.TotalCBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalCBNull()
            Me(Me.tableQrySalesMaster.TotalCBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsTotalQtyNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.TotalQtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetTotalQtyNull()
            Me(Me.tableQrySalesMaster.TotalQtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGST1Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GST1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGST1Null()
            Me(Me.tableQrySalesMaster.GST1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGST2Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GST2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGST2Null()
            Me(Me.tableQrySalesMaster.GST2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGST3Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GST3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGST3Null()
            Me(Me.tableQrySalesMaster.GST3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGST4Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GST4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGST4Null()
            Me(Me.tableQrySalesMaster.GST4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGST5Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GST5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGST5Null()
            Me(Me.tableQrySalesMaster.GST5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGST6Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GST6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGST6Null()
            Me(Me.tableQrySalesMaster.GST6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIGST1Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.IGST1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIGST1Null()
            Me(Me.tableQrySalesMaster.IGST1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIGST2Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.IGST2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIGST2Null()
            Me(Me.tableQrySalesMaster.IGST2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIGST3Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.IGST3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIGST3Null()
            Me(Me.tableQrySalesMaster.IGST3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIGST4Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.IGST4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIGST4Null()
            Me(Me.tableQrySalesMaster.IGST4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIGST5Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.IGST5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIGST5Null()
            Me(Me.tableQrySalesMaster.IGST5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIGST6Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.IGST6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIGST6Null()
            Me(Me.tableQrySalesMaster.IGST6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsIGSTTotalNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.IGSTTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetIGSTTotalNull()
            Me(Me.tableQrySalesMaster.IGSTTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCGST1Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CGST1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCGST1Null()
            Me(Me.tableQrySalesMaster.CGST1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCGST2Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CGST2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCGST2Null()
            Me(Me.tableQrySalesMaster.CGST2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCGST3Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CGST3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCGST3Null()
            Me(Me.tableQrySalesMaster.CGST3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCGST4Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CGST4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCGST4Null()
            Me(Me.tableQrySalesMaster.CGST4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCGST5Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CGST5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCGST5Null()
            Me(Me.tableQrySalesMaster.CGST5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCGST6Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CGST6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCGST6Null()
            Me(Me.tableQrySalesMaster.CGST6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCGSTTotalNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.CGSTTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCGSTTotalNull()
            Me(Me.tableQrySalesMaster.CGSTTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSGST1Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SGST1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSGST1Null()
            Me(Me.tableQrySalesMaster.SGST1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSGST2Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SGST2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSGST2Null()
            Me(Me.tableQrySalesMaster.SGST2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSGST3Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SGST3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSGST3Null()
            Me(Me.tableQrySalesMaster.SGST3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSGST4Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SGST4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSGST4Null()
            Me(Me.tableQrySalesMaster.SGST4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSGST5Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SGST5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSGST5Null()
            Me(Me.tableQrySalesMaster.SGST5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSGST6Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SGST6Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSGST6Null()
            Me(Me.tableQrySalesMaster.SGST6Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSGSTTotalNull() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.SGSTTotalColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSGSTTotalNull()
            Me(Me.tableQrySalesMaster.SGSTTotalColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGSTTotal1Null() As Boolean
            Return Me.IsNull(Me.tableQrySalesMaster.GSTTotal1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGSTTotal1Null()
            Me(Me.tableQrySalesMaster.GSTTotal1Column) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
End Class
