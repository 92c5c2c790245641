Partial Class dsImportDevizeXLS_FisierTip

    Partial Class DevizeDataTable

    End Class

End Class
