Partial Class dsStructuraDevizGeneral
    Partial Class DevizDataTable

    End Class

End Class
