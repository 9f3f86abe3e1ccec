Partial Class DataSet6
    Partial Class QryBiltyDataTable
    End Class

End Class
