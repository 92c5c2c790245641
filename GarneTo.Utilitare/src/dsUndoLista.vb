Partial Class dsUndoLista
End Class
