Partial Class dsLista_2012

    Partial Class MeniuListaResDataTable

    End Class

End Class
