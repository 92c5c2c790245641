Option Compare Text

Imports System.Data.SqlClient
Imports System.Data.OleDb

Imports GarneTo.Utilitare

Partial Public Class clsImportToSQLServer

    Private Function ClearTables(ByVal caleDB As String) As tipRaportareProgres
        ' A cancel here returns before anything is deleted.
        If RaporteazaProgres("Sterg tabelele.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        Dim lista As New ArrayList
        Dim cnnDB As New OleDbConnection(utilDBMSAccess.CnnString(caleDB))

        ' Type=1 lists local tables, including the MSys system tables, which is why those are
        ' skipped below.
        _sqls = "SELECT Name FROM MSysObjects WHERE Type=1"
        Dim cititor As OleDbDataReader = utilDBMSAccess.ExecuteReader(_sqls, cnnDB)
        Do While cititor.Read
            lista.Add(cititor("Name"))
        Loop

        cititor.Close()
        cnnDB.Close()

        If lista.Count > 0 Then
            For i As Integer = 0 To lista.Count - 1
                ' Option Compare Text makes these names match case-insensitively, and Trim drops
                ' surrounding spaces before the match.
                If lista(i).ToString.Trim.StartsWith("MSys", StringComparison.OrdinalIgnoreCase) Then Continue For
                Select Case lista(i).ToString.Trim
                    Case "MSysAccessObjects"
                        Continue For
                    Case "MSysAccessXML"
                        Continue For
                    Case "MSysACEs"
                        Continue For
                    Case "MSysObjects"
                        Continue For
                    Case "MSysQueries"
                        Continue For
                    Case "MSysRelationships"
                        Continue For
                    Case "SablonDevizGeneral"
                        Continue For
                    Case "StructuraSablonDevizGeneral"
                        Continue For
                    Case "CampuriDG"
                        Continue For
                    Case "Fisier"
                        Continue For
                    Case "OptiuniRap"
                        Continue For
                    Case "SablonOptiuniRaportare"
                        Continue For
                    Case "ValoriPosibile"
                        Continue For
                    Case "_dateIndexPretReferinta"
                        Continue For

                    Case Else
                        ' Brackets keep names with spaces or a leading underscore valid.
                        _sqls = "DELETE * FROM [" & lista(i).ToString.Trim & "]"
                        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, caleDB)
                End Select
            Next
        End If

        ' A cancel here comes after the deletions, so the tables are already empty.
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        Return tipRaportareProgres.Continuare
    End Function

    Private Function getCodAccess(ByVal coloana As String, ByVal tabel As String, ByRef cnnDBTemp As OleDbConnection) As Int64
        _sqls = "SELECT MAX(" & coloana & ") FROM " & tabel
        Dim u As Object = utilDBMSAccess.ExecuteScalar(_sqls, cnnDBTemp)
        ' MAX returns DBNull when the table is empty or the column holds only nulls, so numbering
        ' then starts at 1; otherwise a maximum of 41 gives 42.
        If IsDBNull(u) Then Return 1
        Return CLng(u) + 1
    End Function

End Class
