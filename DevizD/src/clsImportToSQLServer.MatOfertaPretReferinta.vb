' Links technical materials to reference-price offer materials in an Access database over OleDb,
' and sets the table names or subqueries used for either the offered or the added (settlement)
' import. GetCod picks the next free code, MatTehAreEchivalentLaMatOfertaPretRef finds an existing
' partner-10 offer material by name and unit, and setMatOferta_la_PretReferinta combines them. It
' reuses or creates the MaterialOferta row, gives a new one a placeholder Link_OfertaCPSA row,
' then makes sure a LinkOfertaTehnologic row exists. setareLink_uri only assigns instance fields,
' choosing between plain table names and parenthesized derived tables.
Imports System.Data.OleDb
Imports GarneTo.Utilitare

Partial Public Class clsImportToSQLServer

    ''' <summary>
    ''' Takes the highest code below 100,000,000, adds one and raises the result to at least
    ''' 50,000,001. For example, a maximum of 50,000,010 gives 50,000,011, and a maximum of 1,200
    ''' gives 50,000,001. The column and table names are concatenated into the SQL unquoted, so they
    ''' must be plain identifiers.
    ''' </summary>
    Public Shared Function GetCod(ByVal denCampCod As String, ByVal tabela As String, ByVal cnnNou As System.Data.OleDb.OleDbConnection) As Integer
        Dim cmd As OleDbCommand
        cmd = New OleDbCommand("", cnnNou)
        cmd.Connection = cnnNou
        cmd.CommandText = "SELECT MAX(" & denCampCod & ") as cod " & _
                            "FROM " & tabela & _
                            " WHERE " & denCampCod & " < 100000000"
        ' MAX over no qualifying rows yields DBNull, which the Else branch turns into the floor
        ' value 50,000,001.
        Dim rez = cmd.ExecuteScalar
        Dim codEnuntare As Integer
        If Not IsDBNull(rez) Then
            codEnuntare = CInt(rez) + 1
            If codEnuntare < 50000001 Then
                codEnuntare = 50000001
            End If
        Else
            codEnuntare = 50000001
        End If
        Return codEnuntare
    End Function


    ''' <summary>
    ''' Returns -1 when no partner-10 offer material matches the name and unit exactly, otherwise
    ''' its codMaterialOferta. The count runs first so that a missing row gives -1 rather than a
    ''' null result from the second query.
    ''' </summary>
    Public Shared Function MatTehAreEchivalentLaMatOfertaPretRef(ByVal denMat As String, ByVal um As String, ByRef cnnLoco As System.Data.OleDb.OleDbConnection) As Integer
        Dim sql As String
        ' Doubling single quotes keeps an apostrophe in the name or unit inside the SQL string
        ' literal.
        sql = "SELECT count(*) FROM MaterialOferta WHERE Denumire='" & Replace(denMat, "'", "''") & "' AND UM='" & Replace(um, "'", "''") & "' AND codPartener=10"
        If CInt(utilDBMSAccess.ExecuteScalar(sql, cnnLoco)) = 0 Then
            Return -1
        End If
        sql = "SELECT codMaterialOferta FROM MaterialOferta WHERE Denumire='" & Replace(denMat, "'", "''") & "' AND UM='" & Replace(um, "'", "''") & "' AND codPartener=10"

        Return CInt(utilDBMSAccess.ExecuteScalar(sql, cnnLoco))
    End Function


    ''' <summary>
    ''' Ofertat uses the plain resource tables, link tables prefixed with _PrfLkTbMainInv, and the
    ''' Cantitate quantity column. Adaugat switches to the Decont tables and the Adaugat quantity
    ''' column, and sets _decont to True.
    ''' </summary>
    Private Sub setareLink_uri(ByVal tipImport As tipDestinatieResurse)
        Select Case tipImport
            Case tipDestinatieResurse.Ofertat

                _decont = False

                _Resursa = "Resursa"
                _GrupResursa = "GrupResursa"
                _Link_Deviz_GrupResursa = "Link_Deviz_GrupResursa"
                _Link_GrupResursa_Resursa = "Link_GrupResursa_Resursa"
                _GrupResursaParinti = "GrupResursaParinti"

                _Link_DevizArticol = _PrfLkTbMainInv & "Link_DevizArticol"
                _Link_DevizMaterial = _PrfLkTbMainInv & "Link_DevizMaterial"
                _Link_DevizManopera = _PrfLkTbMainInv & "Link_DevizManopera"
                _Link_DevizUtilaj = _PrfLkTbMainInv & "Link_DevizUtilaj"

                _LINK_DevizPretMaterialOferta = _PrfLkTbMainInv & "LINK_DevizPretMaterialOferta"
                _LINK_DevizPretManopera = _PrfLkTbMainInv & "LINK_DevizPretManopera"
                _Link_DevizPretUtilaj = _PrfLkTbMainInv & "Link_DevizPretUtilaj"

                _Recapitulatie = "Recapitulatie"
                _Devize = _PrfLkTbMainInv & "Devize"
                _Indici = "Indici"
                _coloanaCantitate = "Cantitate"

            Case tipDestinatieResurse.Adaugat
                _decont = True

                _Resursa = "ResursaDecont"
                _GrupResursa = "GrupResursaDecont"
                _Link_Deviz_GrupResursa = "Link_Decont_GrupResursaDecont"
                _Link_GrupResursa_Resursa = "Link_GrupResursaDecont_ResursaDecont"
                _GrupResursaParinti = "GrupResursaParintiDecont"

                ' Wrapped in parentheses so the text can stand where the Ofertat case has a table
                ' name. The join adds codDecont to every execution-report row, and only rows with
                ' Tip='Adaugat' are kept.
                _Link_DevizArticol =
                    "            (" & vbCrLf &
                    "                SELECT LREDc.codDecont, LRER.*" & vbCrLf &
                    "                FROM " & _PrfLkTbMainInv & "LinkRaportExecutieArticol AS LRER " & vbCrLf &
                    "                        INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LREDc" & vbCrLf &
                    "                             ON LRER.codRaportExecutie = LREDc.codRaportExecutie" & vbCrLf &
                    "                WHERE Tip='Adaugat'" & vbCrLf &
                    "            )"
                _Link_DevizMaterial =
                    "            (" & vbCrLf &
                    "                SELECT LREDc.codDecont, LRER.*" & vbCrLf &
                    "                FROM " & _PrfLkTbMainInv & "LinkRaportExecutieMaterial AS LRER " & vbCrLf &
                    "                        INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LREDc" & vbCrLf &
                    "                             ON LRER.codRaportExecutie = LREDc.codRaportExecutie" & vbCrLf &
                    "                WHERE Tip='Adaugat'" & vbCrLf &
                    "            )"
                _Link_DevizManopera =
                    "           (" & vbCrLf &
                    "               SELECT LREDc.codDecont, LRER.*" & vbCrLf &
                    "               FROM " & _PrfLkTbMainInv & "LinkRaportExecutieManopera AS LRER " & vbCrLf &
                    "                       INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LREDc" & vbCrLf &
                    "                            ON LRER.codRaportExecutie = LREDc.codRaportExecutie" & vbCrLf &
                    "               WHERE Tip='Adaugat'" & vbCrLf &
                    "            )"
                _Link_DevizUtilaj =
                    "            (" & vbCrLf &
                    "                SELECT LREDc.codDecont, LRER.*" & vbCrLf &
                    "                FROM " & _PrfLkTbMainInv & "LinkRaportExecutieUtilaj AS LRER " & vbCrLf &
                    "                        INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LREDc" & vbCrLf &
                    "                             ON LRER.codRaportExecutie = LREDc.codRaportExecutie" & vbCrLf &
                    "                WHERE Tip='Adaugat'" & vbCrLf &
                    "            )"

                _LINK_DevizPretMaterialOferta = _PrfLkTbMainInv & "LinkDecontPretMaterialOferta"
                _LINK_DevizPretManopera = _PrfLkTbMainInv & "LinkDecontPretManopera"
                _Link_DevizPretUtilaj = _PrfLkTbMainInv & "LinkDecontPretUtilaj"

                _Recapitulatie = "RecapitulatieDecont"
                ' Unlike the four link subqueries, this one has no Tip filter, so every
                ' execution-report deviz row linked to a settlement is included.
                _Devize =
                    "            (" & vbCrLf &
                    "                   SELECT LREDc.codDecont, LREDv.*" & vbCrLf &
                    "                   FROM " & _PrfLkTbMainInv & "LinkRaportExecutieDeviz AS LREDv " & vbCrLf &
                    "                       INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LREDc" & vbCrLf &
                    "                            ON LREDv.codRaportExecutie = LREDc.codRaportExecutie" & vbCrLf &
                    "            )"
                _Indici = "IndiciDecont"
                _coloanaCantitate = "Adaugat"

            ' Any other value only shows the message, and all fields keep whatever they held
            ' before.
            Case Else
                MessageBox.Show("utilizare eronata parametru InvImportaResurse: Adaugat sau Ofertat")
                Exit Sub
        End Select
    End Sub

    ''' <summary>
    ''' The caller gives the technical material code with its name and unit. Running it again for
    ''' the same material creates no duplicate offer material or link, because each insert is
    ''' preceded by a lookup or count.
    ''' </summary>
    Private Shared Sub setMatOferta_la_PretReferinta(ByVal codMat As Integer, _
                                                     ByVal denMat As String, _
                                                     ByVal um As String, _
                                                     ByRef cnnLoco As System.Data.OleDb.OleDbConnection)

        Dim codMatOf As Integer
        codMatOf = MatTehAreEchivalentLaMatOfertaPretRef(denMat, um, cnnLoco)
        Dim sql As String
        If codMatOf = -1 Then

            ' New offer materials get codes from GetCod, so they start at 50,000,001 and stay
            ' below 100,000,000 as long as existing codes do.
            codMatOf = GetCod("codMaterialOferta", "MaterialOferta", cnnLoco)
            sql = "INSERT INTO MaterialOferta (codMaterialOferta,codPartener,Denumire,UM) VALUES (" & codMatOf & ",10,'" & Replace(denMat, "'", "''") & "','" & Replace(um, "'", "''") & "')"
            utilDBMSAccess.ExecuteNonQuery(sql, cnnLoco)

            ' The placeholder row uses CAEN and CPSA codes of 0, and is added only if the new code
            ' has no Link_OfertaCPSA row yet.
            If CInt(utilDBMSAccess.ExecuteScalar("SELECT count(*) FROM Link_OfertaCPSA WHERE codMaterialOferta=" & codMatOf, cnnLoco)) = 0 Then
                utilDBMSAccess.ExecuteNonQuery("INSERT INTO Link_OfertaCPSA (codMaterialOferta,codCAEN,codCPSA) VALUES (" & codMatOf & ",0,0)", cnnLoco)
            End If
        End If

        ' This check also covers reused offer materials, so a match found by name and unit gets
        ' the link only once. Raport 1 ties one unit of the technical material to one unit of the
        ' offer material.
        If CInt(utilDBMSAccess.ExecuteScalar("SELECT count(*) FROM LinkOfertaTehnologic WHERE codMaterialOferta=" & codMatOf & " AND codMaterial=" & codMat, cnnLoco)) = 0 Then
            sql = "INSERT INTO LinkOfertaTehnologic (codMaterialOferta,codMaterial,Raport) VALUES (" & _
                    codMatOf & "," & _
                    codMat & "," & _
                    "1" & ")"
            utilDBMSAccess.ExecuteNonQuery(sql, cnnLoco)


        End If
    End Sub

End Class
