Imports System.Data.OleDb

Partial Module ModFunction
    ''' <summary>The firm name and city that fee-collection SMS texts sign with.</summary>
    Public SMSFirmName As String
    Public SMSFirmCity As String

    ''' <summary>
    ''' Sets the Control Room defaults for the company's business nature (CompanyNature): batch
    ''' numbers, expiry and the near-expiry alert for medicine, sizes for textile, garments,
    ''' footwear and stone chips (gross/tyre weight), the 12%/5% GST rule for footwear. The other
    ''' settings keep their values.
    ''' </summary>
    Public Sub ControlRoomUpdate()
        Dim Batch As Boolean = (CompanyNature = "Medicine Retail" Or CompanyNature = "Medicine Wholesale / Distributor")
        Dim Size As Boolean = (CompanyNature Like "Textile*" Or CompanyNature Like "Garments*" Or CompanyNature Like "Footwear*" Or CompanyNature = "Stone Chips")
        Dim Footwear As Boolean = (CompanyNature = "Footwear Retail")

        If conSoft.State = ConnectionState.Closed Then conSoft.Open()
        Dim cmd As New OleDbCommand("Update tblControl set AutoBatch=?,BatchNoDropDown=?,NearExpiryAlert=?,GSTAuto125=?", conSoft)
        cmd.Parameters.Add("@AutoBatch", OleDbType.Boolean).Value = Not Batch
        cmd.Parameters.Add("@BatchNoDropDown", OleDbType.Boolean).Value = Batch
        cmd.Parameters.Add("@NearExpiryAlert", OleDbType.VarWChar).Value = Batch.ToString
        cmd.Parameters.Add("@GSTAuto125", OleDbType.VarWChar).Value = Footwear.ToString
        cmd.ExecuteNonQuery()

        If conSoft1.State = ConnectionState.Closed Then conSoft1.Open()
        For Each Table As String In New String() {"tblSalesControl", "tblPurchaseControl"}
            cmd = New OleDbCommand("Update " & Table & " set BatchNo1=?,Expiry=?,Size1=? where Desc='Show'", conSoft1)
            cmd.Parameters.Add("@BatchNo1", OleDbType.VarWChar).Value = Batch.ToString
            cmd.Parameters.Add("@Expiry", OleDbType.VarWChar).Value = Batch.ToString
            cmd.Parameters.Add("@Size1", OleDbType.VarWChar).Value = Size.ToString
            cmd.ExecuteNonQuery()
        Next
    End Sub
End Module
