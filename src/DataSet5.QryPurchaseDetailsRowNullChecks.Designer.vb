Partial Public Class DataSet5
    Inherits Global.System.Data.DataSet
    
    Partial Public Class QryPurchaseDetailsRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBatchNo2Null()
            Me(Me.tableQryPurchaseDetails.BatchNo2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.ExpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpNull()
            Me(Me.tableQryPurchaseDetails.ExpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsMrpNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.MrpColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetMrpNull()
            Me(Me.tableQryPurchaseDetails.MrpColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRateNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.RateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRateNull()
            Me(Me.tableQryPurchaseDetails.RateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsQtyNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.QtyColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetQtyNull()
            Me(Me.tableQryPurchaseDetails.QtyColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsFreeNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.FreeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetFreeNull()
            Me(Me.tableQryPurchaseDetails.FreeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPlusNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.PlusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPlusNull()
            Me(Me.tableQryPurchaseDetails.PlusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSize1Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Size1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSize1Null()
            Me(Me.tableQryPurchaseDetails.Size1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSize2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Size2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSize2Null()
            Me(Me.tableQryPurchaseDetails.Size2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCBPackNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.CBPackColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCBPackNull()
            Me(Me.tableQryPurchaseDetails.CBPackColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCBNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.CBColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCBNull()
            Me(Me.tableQryPurchaseDetails.CBColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsRplNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.RplColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetRplNull()
            Me(Me.tableQryPurchaseDetails.RplColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBonus1Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Bonus1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBonus1Null()
            Me(Me.tableQryPurchaseDetails.Bonus1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsBonus2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Bonus2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetBonus2Null()
            Me(Me.tableQryPurchaseDetails.Bonus2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSchemeDiscNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.SchemeDiscColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSchemeDiscNull()
            Me(Me.tableQryPurchaseDetails.SchemeDiscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsAmountNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.AmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetAmountNull()
            Me(Me.tableQryPurchaseDetails.AmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsGodownNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.GodownColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetGodownNull()
            Me(Me.tableQryPurchaseDetails.GodownColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCstNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.CstColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCstNull()
            Me(Me.tableQryPurchaseDetails.CstColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCstOnNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.CstOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCstOnNull()
            Me(Me.tableQryPurchaseDetails.CstOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpr1027Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Expr1027Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpr1027Null()
            Me(Me.tableQryPurchaseDetails.Expr1027Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSurchargeNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.SurchargeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSurchargeNull()
            Me(Me.tableQryPurchaseDetails.SurchargeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSurchargeOnNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.SurchargeOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSurchargeOnNull()
            Me(Me.tableQryPurchaseDetails.SurchargeOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpr1030Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Expr1030Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpr1030Null()
            Me(Me.tableQryPurchaseDetails.Expr1030Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExiceNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.ExiceColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExiceNull()
            Me(Me.tableQryPurchaseDetails.ExiceColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExiceOnNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.ExiceOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExiceOnNull()
            Me(Me.tableQryPurchaseDetails.ExiceOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExpr1033Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Expr1033Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExpr1033Null()
            Me(Me.tableQryPurchaseDetails.Expr1033Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTaxNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.STaxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTaxNull()
            Me(Me.tableQryPurchaseDetails.STaxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTaxOnNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.STaxOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTaxOnNull()
            Me(Me.tableQryPurchaseDetails.STaxOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSTaxValueNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.STaxValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSTaxValueNull()
            Me(Me.tableQryPurchaseDetails.STaxValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatNull()
            Me(Me.tableQryPurchaseDetails.VatColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOnNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOnNull()
            Me(Me.tableQryPurchaseDetails.VatOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatValueNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatValueNull()
            Me(Me.tableQryPurchaseDetails.VatValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiscValueNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.DiscValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiscValueNull()
            Me(Me.tableQryPurchaseDetails.DiscValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSplDiscNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.SplDiscColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSplDiscNull()
            Me(Me.tableQryPurchaseDetails.SplDiscColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSplDiscOnNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.SplDiscOnColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSplDiscOnNull()
            Me(Me.tableQryPurchaseDetails.SplDiscOnColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSplDiscValueNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.SplDiscValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSplDiscValueNull()
            Me(Me.tableQryPurchaseDetails.SplDiscValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatMarkNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatMarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatMarkNull()
            Me(Me.tableQryPurchaseDetails.VatMarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPrefixNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.PrefixColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPrefixNull()
            Me(Me.tableQryPurchaseDetails.PrefixColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsPackMarkNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.PackMarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetPackMarkNull()
            Me(Me.tableQryPurchaseDetails.PackMarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNetRateNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.NetRateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNetRateNull()
            Me(Me.tableQryPurchaseDetails.NetRateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsNetAmountNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.NetAmountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetNetAmountNull()
            Me(Me.tableQryPurchaseDetails.NetAmountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOn1Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatOn1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOn1Null()
            Me(Me.tableQryPurchaseDetails.VatOn1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatValue1Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatValue1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatValue1Null()
            Me(Me.tableQryPurchaseDetails.VatValue1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOn2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatOn2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOn2Null()
            Me(Me.tableQryPurchaseDetails.VatOn2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatValue2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatValue2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatValue2Null()
            Me(Me.tableQryPurchaseDetails.VatValue2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOn3Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatOn3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOn3Null()
            Me(Me.tableQryPurchaseDetails.VatOn3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatValue3Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatValue3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatValue3Null()
            Me(Me.tableQryPurchaseDetails.VatValue3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOn4Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatOn4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOn4Null()
            Me(Me.tableQryPurchaseDetails.VatOn4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatValue4Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatValue4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatValue4Null()
            Me(Me.tableQryPurchaseDetails.VatValue4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatOn5Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatOn5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatOn5Null()
            Me(Me.tableQryPurchaseDetails.VatOn5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsVatValue5Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.VatValue5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetVatValue5Null()
            Me(Me.tableQryPurchaseDetails.VatValue5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC1Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.C1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC1Null()
            Me(Me.tableQryPurchaseDetails.C1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.C2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC2Null()
            Me(Me.tableQryPurchaseDetails.C2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC3Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.C3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC3Null()
            Me(Me.tableQryPurchaseDetails.C3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC4Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.C4Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC4Null()
            Me(Me.tableQryPurchaseDetails.C4Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsC5Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.C5Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetC5Null()
            Me(Me.tableQryPurchaseDetails.C5Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisc1Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Disc1Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisc1Null()
            Me(Me.tableQryPurchaseDetails.Disc1Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisc2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Disc2Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisc2Null()
            Me(Me.tableQryPurchaseDetails.Disc2Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDisc3Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Disc3Column)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDisc3Null()
            Me(Me.tableQryPurchaseDetails.Disc3Column) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsDiscMarkNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.DiscMarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetDiscMarkNull()
            Me(Me.tableQryPurchaseDetails.DiscMarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSizeMarkNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.SizeMarkColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSizeMarkNull()
            Me(Me.tableQryPurchaseDetails.SizeMarkColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSchemePlusNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.SchemePlusColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSchemePlusNull()
            Me(Me.tableQryPurchaseDetails.SchemePlusColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCategoryNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.CategoryColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCategoryNull()
            Me(Me.tableQryPurchaseDetails.CategoryColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsHSNCodeNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.HSNCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetHSNCodeNull()
            Me(Me.tableQryPurchaseDetails.HSNCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCommodityNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.CommodityColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCommodityNull()
            Me(Me.tableQryPurchaseDetails.CommodityColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCessNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.CessColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCessNull()
            Me(Me.tableQryPurchaseDetails.CessColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCessValueNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.CessValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCessValueNull()
            Me(Me.tableQryPurchaseDetails.CessValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCstValueNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.CstValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetCstValueNull()
            Me(Me.tableQryPurchaseDetails.CstValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSurchargeValueNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.SurchargeValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSurchargeValueNull()
            Me(Me.tableQryPurchaseDetails.SurchargeValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsExiceValueNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.ExiceValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetExiceValueNull()
            Me(Me.tableQryPurchaseDetails.ExiceValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsSchemeValueNull() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.SchemeValueColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Sub SetSchemeValueNull()
            Me(Me.tableQryPurchaseDetails.SchemeValueColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Function IsCess2Null() As Boolean
            Return Me.IsNull(Me.tableQryPurchaseDetails.Cess2Column)
        End Function
        
    End Class
    
End Class
