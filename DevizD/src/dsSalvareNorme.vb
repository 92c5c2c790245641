Partial Class dsSalvareNorme
End Class
