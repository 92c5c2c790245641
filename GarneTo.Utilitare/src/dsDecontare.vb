Partial Class dsDecontare
End Class

Partial Class dsDecontare
    Partial Class dtDecontareEchipamenteDataTable

    End Class

End Class

Partial Class dsDecontare
    Partial Class OrdonareCantitatiDecontateDataTable

    End Class

End Class

Partial Class dsDecontare


End Class
