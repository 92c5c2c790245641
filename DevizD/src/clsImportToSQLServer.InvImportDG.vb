' Copies the general estimate (deviz general) setup of each investment from the tables named with
' the _PrfLkTbMainInv prefix into the unprefixed Structura-based tables, all over one OLE DB
' connection. InvImportDG reports a start step, then for every investment with general-estimate
' links it creates a child Structura row and copies the SSDG and CDG template rows under it. It
' then writes each line's formula and links the investment's estimates and equipment to the new
' lines. All SQL is built in the shared _sqls field and run through utilDBMSAccess, and owner
' structure ids are derived from source ids with one offset rule. Option Compare Text makes the
' string comparisons here ignore case.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class clsImportToSQLServer

    ''' <summary>
    ''' Returns Cancelled as soon as either progress report answers Cancelled, otherwise Continuare;
    ''' the connection is used throughout but never reassigned here.
    ''' </summary>
    Private Function InvImportDG(ByRef cnnDBInvestitii As OleDb.OleDbConnection) As tipRaportareProgres
        Dim rezultatProgres As tipRaportareProgres
        rezultatProgres = RaporteazaProgres("Import deviz general investitii...", tipRaporteazaProgres.PasIntermediar_Inceput)
        If rezultatProgres = tipRaportareProgres.Cancelled Then
            InvImportDG = rezultatProgres
            Exit Function
        End If

        ' DISTINCT keeps one row per investment even when it links to many general-estimate lines,
        ' so each investment gets exactly one new DG structure.
        _sqls = "SELECT DISTINCT Inv.codInvestitie, Denumire FROM " & _PrfLkTbMainInv & "LinkInvestitieDevizGeneral AS DGInv INNER JOIN " & _PrfLkTbMainInv & "Investitii AS Inv ON DGInv.codInvestitie = Inv.codInvestitie"
        Dim da As New OleDb.OleDbDataAdapter(_sqls, cnnDBInvestitii)
        Dim dt As DataTable = New DataTable
        da.Fill(dt)
        For Each dr As DataRow In dt.Select
            ' The investment's structure id is its source code minus 50000000 plus one
            ' IncrementStructura; e.g. codInvestitie 50000012 gives 12 + IncrementStructura. The
            ' equipment query uses the same rule with multipliers 2 and 3 for objects and
            ' estimates.
            Dim codStructuraInv As Long = CType(dr("codInvestitie"), Long) - 50000000L + 1 * IncrementStructura

            _sqls = "SELECT MAX(codStructura) FROM Structura"
            ' The new DG structure takes the next id after the current maximum; it is read again
            ' for each investment, so the insert below raises the maximum before the next
            ' iteration.
            Dim codStructuraDG As Long = CType(utilDBMSAccess.ExecuteScalar(_sqls, cnnDBInvestitii), Long) + 1

            _sqls = "SELECT MAX(Pozitie) FROM Structura "
            ' Clones the investment's Structura row as its child. codParinte points to the
            ' investment and codStructura is the new id. Name, level, position 1 and the empty
            ' symbol are fixed, and all other fields are copied. If no row has codStructura =
            ' codStructuraInv, nothing is inserted.
            _sqls = " INSERT INTO Structura(Cantitate, CheltDirManopera, CheltDirMaterial, CheltDirTransport, CheltDirUtilaj, " & vbCrLf & _
                   "   codDictionar, codParinte, codPretInitial, codRecapitulatie, codStructura, codSubContractant, " & vbCrLf & _
                   "   CorpDevizSalvat, CuloareAfisata, CursEuro, Data, DataCalcul, DataCurs, DataInceput, DataSfarsit, Denumire, Expanded, " & vbCrLf & _
                   "   GreutateMateriale, MaterialBeneficiar, Moneda, Nivel, OreManopera, Pozitie, ReadOnly, Reprezentativ, Simbol, SporMan, " & vbCrLf & _
                   "   SporMat, SporTra, SporUti, TipColectie, UM, Valoare, ValoareActuala, ValoareCalculata, ValoareEstimata, " & vbCrLf & _
                   "   ValoareRecapitulatie) " & vbCrLf & _
                   "SELECT Cantitate, CheltDirManopera, CheltDirMaterial, CheltDirTransport, CheltDirUtilaj, codDictionar, " & vbCrLf & _
                   "   " & codStructuraInv & " AS codParinte, codPretInitial , codRecapitulatie, " & codStructuraDG & " AS codStructura, " & vbCrLf & _
                   "   codSubContractant, CorpDevizSalvat, culoareafisata , CursEuro , Data , DataCalcul, DataCurs , DataInceput, " & vbCrLf & _
                   "   DataSfarsit, 'DG Sablon HG 1179.2002', expanded, GreutateMateriale, MaterialBeneficiar, Moneda, " & vbCrLf & _
                   "   " & enum_NivelStructuri.DevizGeneral & "  AS Nivel, OreManopera, 1 AS Pozitie, ReadOnly, Reprezentativ, '' AS Simbol, SporMan, " & vbCrLf & _
                   "   SporMat, SporTra, SporUti, TipColectie, UM, Valoare, ValoareActuala, ValoareCalculata, ValoareEstimata, " & vbCrLf & _
                   "   ValoareRecapitulatie " & vbCrLf & _
                   "FROM Structura " & vbCrLf & _
                   "WHERE Structura.codStructura = " & codStructuraInv.ToString

            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
            ' From here codStructuraInv holds the new DG structure id, so every later row attaches
            ' to the DG node rather than to the investment.
            codStructuraInv = codStructuraDG

            ' TOP 1 * is only used to learn the column set of SSDG; the column names build
            ' matching insert and select lists, so every SSDG row is copied with codStructura
            ' appended.
            _sqls = "SELECT TOP 1 * FROM " & _PrfLkTbMainInv & "SSDG "
            da.SelectCommand.CommandText = _sqls
            Dim dtCopy As DataTable = New DataTable
            da.Fill(dtCopy)
            Dim campuri As String = ""
            Dim campuriCalculate As String = ""
            For Each dc As DataColumn In dtCopy.Columns
                campuri += ", " & dc.ColumnName
                campuriCalculate += ", " & dc.ColumnName
            Next
            ' Substring(2) drops the leading ", " left by the loop; on the select side the new id
            ' is supplied as a literal aliased codStructura.
            campuri = campuri.Substring(2) + ", codStructura"
            campuriCalculate = (campuriCalculate.Substring(2)) + ", " + codStructuraInv.ToString + " AS codStructura"
            _sqls = "INSERT INTO DevizGeneralStructura (" & campuri & ")" & vbCrLf & _
                    "SELECT " & campuriCalculate & " FROM " & _PrfLkTbMainInv & "SSDG "
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

            ' Same column-copy pattern, this time for the CDG field template into
            ' CampuriDGStructura under the new DG structure.
            _sqls = "SELECT TOP 1 * FROM " & _PrfLkTbMainInv & "CDG "
            da.SelectCommand.CommandText = _sqls
            dtCopy = New DataTable
            da.Fill(dtCopy)
            campuri = ""
            campuriCalculate = ""
            For Each dc As DataColumn In dtCopy.Columns
                campuri += ", " & dc.ColumnName
                campuriCalculate += ", " & dc.ColumnName
            Next
            campuri = campuri.Substring(2) + ", codStructura"
            campuriCalculate = (campuriCalculate.Substring(2)) + ", " + codStructuraInv.ToString + " AS codStructura"
            _sqls = "INSERT INTO CampuriDGStructura (" & campuri & ")" & vbCrLf & _
                    "SELECT " & campuriCalculate & " FROM " & _PrfLkTbMainInv & "CDG "
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

            ' Reads this investment's own line formulas, keyed by position, so they can overwrite
            ' the copied template content.
            _sqls = "SELECT DG.Pozitia, LIDG.Formula, DG.codDevizGeneral FROM " & _PrfLkTbMainInv & "DevizGeneral AS DG INNER JOIN " & _PrfLkTbMainInv & "LinkInvestitiedevizGeneral AS LIDG " & vbCrLf & _
                    "   ON DG.codDevizGeneral = LIDG.codDevizGeneral " & vbCrLf & _
                    "WHERE LIDG.codInvestitie = " & dr("codInvestitie").ToString
            da.SelectCommand.CommandText = _sqls
            Dim dtDGI As DataTable = New DataTable
            da.Fill(dtDGI)
            For Each drDGI As DataRow In dtDGI.Select

                ' Lines whose formula is [D] keep the template content.
                If drDGI("Formula").ToString = "[D]" Then Continue For

                ' Finds the copied line by its position text under the new DG structure; quotes
                ' are doubled so the value can sit inside a SQL literal. A DBNull result means no
                ' copied line matches, and the formula is skipped.
                _sqls = "SELECT codDevizGeneral FROM DevizGeneralStructura WHERE StrPozitie='" + drDGI("Pozitia").ToString.Replace("'", "''") + "' AND codStructura=" & codStructuraInv.ToString
                Dim rezTemp As Object = utilDBMSAccess.ExecuteScalar(_sqls, cnnDBInvestitii)
                If IsDBNull(rezTemp) Then Continue For
                Dim codDG As Long = CType(rezTemp, Long)

                ' Only the field named Valoare of the matched line receives the formula.
                _sqls = "UPDATE CampuriDGStructura SET Continut='" & drDGI("formula").ToString.Replace("'", "''") & "'" & vbCrLf & _
                        "WHERE CampuriDGStructura.codStructura = " & codStructuraInv.ToString & " AND CampuriDGStructura.codDevizGeneral=" & codDG.ToString & _
                        "   AND Denumire='Valoare'"
                _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
            Next

            ' Lists every estimate of every object of this investment, together with the
            ' general-estimate line it belongs to.
            _sqls = "SELECT D.codDeviz, D.codDevizGeneral FROM " & _PrfLkTbMainInv & "Devize D INNER JOIN (" & _PrfLkTbMainInv & "Obiecte O INNER JOIN " & vbCrLf & _
                                            "   " & _PrfLkTbMainInv & "Investitii I ON O.codInvestitie = I.codInvestitie) ON D.codObiect = O.codObiect " & vbCrLf & _
                                            "WHERE I.codInvestitie=" & dr("codInvestitie").ToString
            da.SelectCommand.CommandText = _sqls
            dtDGI = New DataTable
            da.Fill(dtDGI)
            For Each drDGI As DataRow In dtDGI.Select
                ' Estimates with codDevizGeneral 0 are tied to no line and get no link row.
                If CType(drDGI("codDevizGeneral").ToString, Integer) <> 0 Then

                    Dim codDeviz As Long = CType(drDGI("coddeviz").ToString, Long)
                    ' Maps the source line to its copy by matching position text. A DBNull result
                    ' leaves codDG at 0, and the link is still written with that value.
                    _sqls = "SELECT DGS.codDevizGeneral FROM DevizGeneralStructura DGS INNER JOIN " & _PrfLkTbMainInv & "DevizGeneral DG " & vbCrLf & _
                            " ON DGS.StrPozitie = DG.Pozitia " & vbCrLf & _
                            "WHERE DG.codDevizGeneral = " & drDGI("codDevizGeneral").ToString
                    Dim rezTemp As Object = utilDBMSAccess.ExecuteScalar(_sqls, cnnDBInvestitii)
                    Dim codDG As Long = 0
                    If Not IsDBNull(rezTemp) Then codDG = CType(rezTemp, Long)

                    ' The estimate's structure id is read from the destination Deviz table by
                    ' codDeviz, so if no Deviz row matches, no link row is inserted.
                    ' ValoarePreluataDinDeviz is written as the constant 7.
                    _sqls = _
                    "INSERT INTO Link_DevizGeneralStructura_Structura (codStructura, codDevizGeneral, codStructura_Deviz, ValoarePreluataDinDeviz) " & vbCrLf & _
                    "SELECT " & codStructuraInv & " AS codStructura, " & codDG & " AS codDevizGeneral, Deviz.codStructura AS codStructura_Deviz " & vbCrLf & _
                    "   , " & 7 & " AS ValoarePreluataDinDeviz " & vbCrLf & _
                    "FROM Deviz " & vbCrLf & _
                    "WHERE codDeviz = " & codDeviz
                    Dim nrInreg As Integer = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
                    nrInreg += 1
                End If
            Next

            ' UNION ALL gathers equipment attached at three levels: investment, object and
            ' estimate. Each owner's structure id is computed as code - 5e7 +
            ' k*IncrementStructura, with k of 1, 2 and 3, matching the rule used for
            ' codStructuraInv.
            _sqls = "SELECT codInvestitie-5e7+1*" & IncrementStructura & " AS codParinte, PE.codEchipament, LE.codDevizGeneral, Pozitie FROM " & _PrfLkTbMainInv & "LinkInvestitie_Echipament LE" & vbCrLf & _
                    "   INNER JOIN " & _PrfLkTbMainInv & "PretEchipament PE  ON LE.codPretEchipament = PE.codPretEchipament" & vbCrLf & _
                    "WHERE codInvestitie = " & dr("codInvestitie").ToString & vbCrLf & _
                    "UNION ALL " & vbCrLf & _
                    "SELECT O.codObiect-5e7+2*" & IncrementStructura & " AS codParinte, PE.codEchipament, LO.codDevizGeneral, Pozitie FROM (" & _PrfLkTbMainInv & "LinkObiect_Echipament LO " & vbCrLf & _
                    "   INNER JOIN " & _PrfLkTbMainInv & "Obiecte O ON LO.codObiect = O.codObiect ) INNER JOIN " & _PrfLkTbMainInv & "PretEchipament PE ON " & vbCrLf & _
                    "   LO.codPretEchipament = PE.codPretEchipament " & vbCrLf & _
                    "WHERE O.codInvestitie = " & dr("codInvestitie").ToString & vbCrLf & _
                    "UNION ALL " & vbCrLf & _
                    "SELECT D.codDeviz-5e7+3*" & IncrementStructura & " AS codParinte, PE.codEchipament, LD.codDevizGeneral, Pozitie FROM ((" & _PrfLkTbMainInv & "LinkDeviz_Echipament LD " & vbCrLf & _
                    "   INNER JOIN " & _PrfLkTbMainInv & "Devize D ON LD.codDeviz = D.codDeviz) INNER JOIN " & _PrfLkTbMainInv & "Obiecte O ON " & vbCrLf & _
                    "   D.codObiect = O.codObiect) INNER JOIN " & _PrfLkTbMainInv & "PretEchipament PE ON LD.codPretEchipament = PE.codPretEchipament " & vbCrLf & _
                    "WHERE O.codInvestitie = " & dr("codInvestitie").ToString
            da.SelectCommand.CommandText = _sqls
            dtDGI = New DataTable
            da.Fill(dtDGI)
            For Each drDGI As DataRow In dtDGI.Select
                ' Same position-based lookup as for estimates, mapping the equipment's source line
                ' to its copy under the DG structure.
                _sqls = "SELECT DGS.codDevizGeneral FROM DevizGeneralStructura DGS INNER JOIN " & _PrfLkTbMainInv & "DevizGeneral DG " & vbCrLf & _
                            " ON DGS.StrPozitie = DG.Pozitia " & vbCrLf & _
                            "WHERE DG.codDevizGeneral = " & drDGI("codDevizGeneral").ToString
                Dim rezTemp As Object = utilDBMSAccess.ExecuteScalar(_sqls, cnnDBInvestitii)
                Dim codDG As Long = 0
                ' Unlike the estimate links, an equipment row whose line has no copy is not
                ' inserted at all.
                If Not IsDBNull(rezTemp) Then
                    codDG = CType(rezTemp, Long)
                    _sqls = "INSERT INTO Link_DevizGeneralStructura_Echipament (codStructura, codDevizGeneral, codStructura_Echip, codEchipament, Pozitie)" & vbCrLf & _
                            "VALUES (" & codStructuraInv & ", " & codDG & ", " & drDGI("codParinte").ToString _
                            & ", " & drDGI("codEchipament").ToString & ", " & drDGI("Pozitie").ToString & ")"
                    _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
                End If

            Next

        Next dr

        ' The end step is reported only after every investment has been processed; a cancel here
        ' still returns after all rows were written.
        rezultatProgres = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit)
        If rezultatProgres = tipRaportareProgres.Cancelled Then
            InvImportDG = rezultatProgres
            Exit Function
        End If

        ' Reached only when neither progress report was cancelled.
        InvImportDG = tipRaportareProgres.Continuare
    End Function
End Class
