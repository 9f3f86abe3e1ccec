Partial Class DataSet1
    Partial Class QryAccountMasterDataTable

    End Class

End Class
