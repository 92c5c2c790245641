Partial Public Class dsDrepturiAplicatie

    Partial Class DrepturiAplicatieDataTable

    End Class

End Class
