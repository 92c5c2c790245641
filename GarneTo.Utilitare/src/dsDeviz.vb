Partial Class dsDeviz
End Class
