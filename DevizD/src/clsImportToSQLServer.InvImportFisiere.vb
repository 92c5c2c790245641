' Copies file records and equipment records from the source database tables, reached through the
' _PrfLkTbMainInv prefix, into the target tables on the given OleDb connection, running one SQL
' statement per step. Most steps sit between a RaporteazaProgres start call and end call, and a
' Cancelled answer ends the function at once with Cancelled. Source keys are mapped into one
' codStructura space: subtract 5e7 from the key, then add IncrementStructura times 1 for an
' investment, 2 for an object, 3 for a deviz and 4 for a decont. Every step builds its SQL in the
' shared _sqls field and overwrites the shared _rezultatAccess field.
Option Compare Text

Imports System.Data.OleDb
Imports GarneTo.Utilitare

Partial Public Class clsImportToSQLServer

#Region "Import Investitie"

    ''' <summary>
    ''' Order matters here. Fisier rows go in first, then the link rows that use the shifted file
    ''' codes, then the fixed report rows 25–29, then the foreign key, and last the visibility rows,
    ''' which are read back from Link_Structura_Fisier. A cancellation part way through leaves the
    ''' earlier inserts in place, because nothing is undone here.
    ''' </summary>
    Private Function InvImportFisiere(ByRef cnnDBInvestitii As OleDbConnection) As tipRaportareProgres
        ' This check runs before any SQL, so cancelling here writes nothing.
        If RaporteazaProgres("Import Fisiere...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' The file code is shifted by Aplicat*100, and only rows with Aplicat below 4 are taken.
        ' For example, codFisier 305 with Aplicat 3 becomes 5, and so does 205 with Aplicat 2.
        ' GROUP BY merges such rows only when name, description and extension also match;
        ' otherwise both rows are inserted with code 5.
        _sqls = "  INSERT INTO Fisier" & vbCrLf & _
                " SELECT FisierMain.codFisier-FisierMain.Aplicat*100 AS codFisier, FisierMain.Denumire, FisierMain.Descriere, FisierMain.Extensie" & vbCrLf & _
                " FROM " & _PrfLkTbMainInv & "Fisier AS FisierMain" & vbCrLf & _
                " WHERE FisierMain.Aplicat<4" & vbCrLf & _
                " GROUP BY FisierMain.codFisier-Fisiermain.Aplicat*100, FisierMain.Denumire, FisierMain.Descriere, FisierMain.Extensie"
        ' The row count or result is stored but not examined before the next step runs.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)


        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Setez Legatura Fisier-Investitie...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Investment links use multiplier 1. With source codInvestitie 50000012, codStructura
        ' becomes 12 + IncrementStructura. The file code uses the same Aplicat shift as the Fisier
        ' insert, so the link points at the rows inserted above. GROUP BY removes duplicate file
        ' and investment pairs that the shift would create.
        _sqls = "INSERT INTO Link_Structura_Fisier" & vbCrLf & _
                " SELECT FisierMain.codFisier-FisierMain.Aplicat*100 AS codFisier, LinkInvestitieFisier.codInvestitie-5e7+1*" & IncrementStructura & " AS codStructura" & vbCrLf & _
                " FROM " & _PrfLkTbMainInv & "Fisier AS FisierMain INNER JOIN " & _PrfLkTbMainInv & "LinkInvestitieFisier AS LinkInvestitieFisier ON" & vbCrLf & _
                " FisierMain.codFisier = LinkInvestitieFisier.codFisier" & vbCrLf & _
                " WHERE FisierMain.Aplicat<4" & vbCrLf & _
                " GROUP BY FisierMain.codFisier-FisierMain.Aplicat*100, LinkInvestitieFisier.codInvestitie"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Setez Legatura Fisier-Obiect...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Object links use multiplier 2, so object 50000012 lands on 12 + 2*IncrementStructura.
        ' This is exactly one IncrementStructura above the investment with the same number, which
        ' keeps the two kinds of key apart.
        _sqls = "INSERT INTO Link_Structura_Fisier" & vbCrLf & _
                " SELECT FisierMain.codFisier-FisierMain.Aplicat*100 AS codFisier, LinkObiectFisier.codObiect-5e7+2*" & IncrementStructura & " AS codStructura" & vbCrLf & _
                " FROM " & _PrfLkTbMainInv & "Fisier AS FisierMain INNER JOIN " & _PrfLkTbMainInv & "LinkObiectFisier AS LinkObiectFisier ON FisierMain.codFisier = LinkObiectFisier.codFisier" & vbCrLf & _
                " WHERE FisierMain.Aplicat<4" & vbCrLf & _
                " GROUP BY FisierMain.codFisier-FisierMain.Aplicat*100, LinkObiectFisier.codObiect"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Setez Legatura Fisier-Deviz...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Deviz links use multiplier 3 (for example, 50000012 becomes 12 + 3*IncrementStructura).
        ' Otherwise the step is built like the object step.
        _sqls = "INSERT INTO Link_Structura_Fisier" & vbCrLf & _
                " SELECT FisierMain.codFisier-FisierMain.Aplicat*100 AS codFisier, LinkDevizFisier.codDeviz-5e7+3*" & IncrementStructura & " AS codStructura" & vbCrLf & _
                " FROM " & _PrfLkTbMainInv & "Fisier AS FisierMain INNER JOIN " & _PrfLkTbMainInv & "LinkDevizFisier AS LinkDevizFisier ON FisierMain.codFisier = LinkDevizFisier.codFisier" & vbCrLf & _
                " WHERE FisierMain.Aplicat<4" & vbCrLf & _
                " GROUP BY FisierMain.codFisier-FisierMain.Aplicat*100, LinkDevizFisier.codDeviz"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Setez Legatura Fisier-Decont...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Decont links come from LinkSituatiiPlataFisier and use multiplier 4. This is the only
        ' place in this code where the fourth range is used.
        _sqls = "INSERT INTO Link_Structura_Fisier" & vbCrLf & _
                " SELECT FisierMain.codFisier-FisierMain.Aplicat*100 AS codFisier, LinkSituatiiPlataFisier.codDecont-5e7+4*" & IncrementStructura & " AS codStructura" & vbCrLf & _
                " FROM " & _PrfLkTbMainInv & "Fisier AS FisierMain INNER JOIN " & _PrfLkTbMainInv & "LinkSituatiiPlataFisier AS LinkSituatiiPlataFisier ON FisierMain.codFisier = LinkSituatiiPlataFisier.codFisier" & vbCrLf & _
                " WHERE FisierMain.Aplicat<4" & vbCrLf & _
                " GROUP BY FisierMain.codFisier-FisierMain.Aplicat*100, LinkSituatiiPlataFisier.codDecont"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If


        ' The fixed report rows 25 to 29 are inserted without any progress or cancellation check
        ' between them. Each result goes to _rezultatAccess and is overwritten by the next insert.
        _sqls = "   INSERT INTO Fisier (codFisier ,CuloareFont ,Denumire ,Descriere ,Extensie )" & vbCrLf & _
                "   VALUES (25, NULL, 'AM', 'Lista cuprinzand cantitatile de lucrari', '.rpt')"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)


        _sqls = "   INSERT INTO Fisier (codFisier ,CuloareFont ,Denumire ,Descriere ,Extensie )" & vbCrLf & _
                "   VALUES (26, NULL, 'C6', 'Lista cuprinzand consumul de resurse materiale', '.rpt')"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        _sqls = "   INSERT INTO Fisier (codFisier ,CuloareFont ,Denumire ,Descriere ,Extensie)" & vbCrLf & _
                "   VALUES (27, NULL, 'C7', 'Lista cuprinzand consumurile cu mana de lucru', '.rpt')"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        _sqls = "   INSERT INTO Fisier (codFisier ,CuloareFont ,Denumire ,Descriere ,Extensie)" & vbCrLf & _
               "   VALUES (28, NULL, 'C8', 'Lista cuprinzand consumurile de ore de functionare a utilajelor', '.rpt')"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        _sqls = "   INSERT INTO Fisier (codFisier ,CuloareFont ,Denumire ,Descriere ,Extensie)" & vbCrLf & _
               "   VALUES (29, NULL, 'C9', 'Lista cuprinzand consumurile privind transporturile', '.rpt')"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Adaug relatie intre Fisier si SablonOptiuniRaportare...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' The constraint is added only after every Fisier row, including codes 25–29, has been
        ' inserted. From then on SablonOptiuniRaportare.codFisier values are tied to
        ' Fisier.codFisier.
        _sqls = "Alter table SablonOptiuniRaportare" & vbCrLf & _
                "Add constraint fk_codFisier foreign key(codFisier) " & vbCrLf & _
                "REFERENCES Fisier(codFisier)"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Setare Vizibilitate Fisiere...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' One visibility row is made per file, collection type and structure level, taken from the
        ' links inserted above joined to the target Structura table. Links whose codStructura has
        ' no Structura row give nothing. The minimum level is Nivel. The maximum level is Nivel
        ' too, except that Nivel 101 gets a maximum of 1000; so level 3 gives 3..3 and level 101
        ' gives 101..1000. Both constants are concatenated into the SQL as the text 101 and 1000.
        _sqls = "   INSERT INTO FisierVizivbilitate " & vbCrLf & _
                "   SELECT Link_Structura_Fisier.codFisier, Structura.TipColectie, " & vbCrLf & _
                "          Structura.Nivel AS NivelStructuraMinim, " & vbCrLf & _
                "          IIF(Structura.Nivel=" & 101L & ", " & 1000L & ", Structura.Nivel) AS NivelStructuraMaxim, " & vbCrLf & _
                "          True AS Vizibil" & vbCrLf & _
                "   FROM Structura INNER JOIN " & vbCrLf & _
                "             (Fisier INNER JOIN " & vbCrLf & _
                "                   Link_Structura_Fisier " & vbCrLf & _
                "                       ON Fisier.codFisier = Link_Structura_Fisier.codFisier" & vbCrLf & _
                "             ) ON Structura.codStructura = Link_Structura_Fisier.codStructura" & vbCrLf & _
                "   GROUP BY Link_Structura_Fisier.codFisier, Structura.TipColectie, Structura.Nivel, Structura.Nivel, True, Fisier.Denumire"

        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If


        ' Continuare is reached only when no progress call answered Cancelled.
        Return clsImportToSQLServer.tipRaportareProgres.Continuare
    End Function

    ''' <summary>
    ''' Fills Echipament with one row per structure and equipment, then fills
    ''' Link_Structura_Echipament from the investment, object and deviz link tables. It uses the
    ''' same codStructura mapping as the file links, with multipliers 1 to 3 and no decont range.
    ''' </summary>
    Private Function InvImportaEchipamente(ByRef cnnDBInvestitii As OleDbConnection) As tipRaportareProgres
        If RaporteazaProgres("Import Echipamente...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' The derived table LSE uses UNION ALL to join all three link kinds through
        ' PretEchipament, so each row is a mapped codStructura plus an equipment code. The LEFT
        ' JOIN keeps equipment that has no matching FisaTehnica row, and those technical-sheet
        ' columns come through as null. GROUP BY collapses repeats; for example, one equipment
        ' linked twice to the same deviz at two prices yields a single row. FIRST picks one codEx
        ' as Simbol when the grouped rows differ only in codEx.
        _sqls = "INSERT INTO Echipament " & vbCrLf & _
                " SELECT LSE.codStructura, E.codEchipament, FIRST(E.codEx) AS Simbol, " & _
                "E.Denumire, E.UM, FT.Denumire AS DenumireFisa, FT.Parametrii, " & _
                "FT.Specificatii, FT.ConditiiS, FT.ConditiiG, FT.Alte, " & _
                "FT.ParametriiPr, FT.SpecificatiiPr, FT.ConditiiSPr, FT.ConditiiGPr, FT.AltePr" & vbCrLf & _
                " FROM (" & _PrfLkTbMainInv & "Echipamente AS E LEFT JOIN " & _PrfLkTbMainInv & "FisaTehnica AS FT ON E.codFisaTehnica = FT.codFisaTehnica) INNER JOIN" & vbCrLf & _
                " (" & vbCrLf & _
                "   SELECT MLSE.codInvestitie-5e7+1*" & IncrementStructura & " AS codStructura, MPE.codEchipament FROM " & _PrfLkTbMainInv & "LinkInvestitie_Echipament AS MLSE INNER JOIN " & _PrfLkTbMainInv & "PretEchipament AS MPE ON MLSE.codPretEchipament = MPE.codPretEchipament" & vbCrLf & _
                "   UNION ALL " & vbCrLf & _
                "   SELECT MLSE.codObiect-5e7+2*" & IncrementStructura & " AS codStructura, MPE.codEchipament FROM " & _PrfLkTbMainInv & "LinkObiect_Echipament AS MLSE INNER JOIN " & _PrfLkTbMainInv & "PretEchipament AS MPE ON MLSE.codPretEchipament = MPE.codPretEchipament" & vbCrLf & _
                "   UNION ALL" & vbCrLf & _
                "   SELECT MLSE.codDeviz-5e7+3*" & IncrementStructura & " AS codStructura, MPE.codEchipament FROM " & _PrfLkTbMainInv & "LinkDeviz_Echipament AS MLSE INNER JOIN " & _PrfLkTbMainInv & "PretEchipament AS MPE ON MLSE.codPretEchipament = MPE.codPretEchipament" & vbCrLf & _
                " ) AS LSE ON E.codEchipament = LSE.codEchipament" & vbCrLf & _
                " GROUP BY LSE.codStructura, E.codEchipament, E.Denumire, E.UM, FT.Denumire, FT.Parametrii, FT.Specificatii, FT.ConditiiS, FT.ConditiiG, FT.Alte, FT.ParametriiPr, FT.SpecificatiiPr, FT.ConditiiSPr, FT.ConditiiGPr, FT.AltePr"

        ' The result is overwritten by the next step without being checked.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Import Investitie-Echipament...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' There is no GROUP BY, so each investment link whose price and supplier are both found
        ' yields one row. Links whose PretEchipament.codFurnizor has no Parteneri match are
        ' dropped by the inner join. Piese and Transport are divided by Cantitate to give per-unit
        ' values: Piese 300 with Cantitate 3 becomes 100. The value is left undivided when its
        ' type is '%' or when Cantitate is null or 0, which also avoids dividing by zero.
        _sqls = "INSERT INTO Link_Structura_Echipament" & vbCrLf & _
                " SELECT LE.codInvestitie-5e7+1*" & IncrementStructura & " AS codStructura, PE.codEchipament, LE.Pozitie, LE.Cantitate, PE.Pret, PE.Moneda, PE.Data AS DataPret," & vbCrLf & _
                " LE.Piese    /IIF(LE.TipValoarePiese    ='%' OR LE.Cantitate IS NULL OR LE.Cantitate=0, 1, LE.Cantitate) AS Piese    , LE.TipValoarePiese, " & vbCrLf & _
                " LE.Transport/IIF(LE.TipValoareTransport='%' OR LE.Cantitate IS NULL OR LE.Cantitate=0, 1, LE.Cantitate) AS Transport, LE.TipValoareTransport, " & vbCrLf & _
                " LE.EchipamentBeneficiar, PE.codFurnizor AS codPartener, P.Denumire AS DenumirePartener" & vbCrLf & _
                " FROM (" & _PrfLkTbMainInv & "LinkInvestitie_Echipament AS LE INNER JOIN " & _PrfLkTbMainInv & "PretEchipament AS PE ON LE.codPretEchipament = PE.codPretEchipament)" & vbCrLf & _
                "   INNER JOIN " & _PrfLkTbMainInv & "Parteneri AS P ON PE.codFurnizor = P.codPartener"

        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If


        If RaporteazaProgres("Import Obiect-Echipament...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' This is the same per-link copy for objects, with multiplier 2. The codStructura values
        ' must match the ones used in the Echipament insert above.
        _sqls = "INSERT INTO Link_Structura_Echipament " & vbCrLf & _
                " SELECT LE.codObiect-5e7+2*" & IncrementStructura & " AS codStructura, PE.codEchipament, LE.Pozitie, LE.Cantitate, PE.Pret, PE.Moneda, PE.Data AS DataPret," & vbCrLf & _
                " LE.Piese    /IIF(LE.TipValoarePiese    ='%' OR LE.Cantitate IS NULL OR LE.Cantitate=0, 1, LE.Cantitate) AS Piese    , LE.TipValoarePiese, " & vbCrLf & _
                " LE.Transport/IIF(LE.TipValoareTransport='%' OR LE.Cantitate IS NULL OR LE.Cantitate=0, 1, LE.Cantitate) AS Transport, LE.TipValoareTransport, " & vbCrLf & _
                " LE.EchipamentBeneficiar, PE.codFurnizor AS codPartener, P.Denumire AS DenumirePartener" & vbCrLf & _
                " FROM (" & _PrfLkTbMainInv & "LinkObiect_Echipament AS LE INNER JOIN " & _PrfLkTbMainInv & "PretEchipament AS PE ON LE.codPretEchipament = PE.codPretEchipament)" & vbCrLf & _
                "   INNER JOIN " & _PrfLkTbMainInv & "Parteneri AS P ON PE.codFurnizor = P.codPartener"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If


        If RaporteazaProgres("Import Deviz-Echipament...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' This is the same per-link copy for devize, with multiplier 3. Its per-unit rule for
        ' Piese and Transport is identical to the investment step.
        _sqls = "INSERT INTO Link_Structura_Echipament " & vbCrLf & _
                " SELECT LE.codDeviz-5e7+3*" & IncrementStructura & " AS codStructura, PE.codEchipament, LE.Pozitie, LE.Cantitate, PE.Pret, PE.Moneda, PE.Data AS DataPret," & vbCrLf & _
                " LE.Piese    /IIF(LE.TipValoarePiese    ='%' OR LE.Cantitate IS NULL OR LE.Cantitate=0, 1, LE.Cantitate) AS Piese    , LE.TipValoarePiese, " & vbCrLf & _
                " LE.Transport/IIF(LE.TipValoareTransport='%' OR LE.Cantitate IS NULL OR LE.Cantitate=0, 1, LE.Cantitate) AS Transport, LE.TipValoareTransport, " & vbCrLf & _
                " LE.EchipamentBeneficiar, PE.codFurnizor AS codPartener, P.Denumire AS DenumirePartener" & vbCrLf & _
                " FROM (" & _PrfLkTbMainInv & "LinkDeviz_Echipament AS LE INNER JOIN " & _PrfLkTbMainInv & "PretEchipament AS PE ON LE.codPretEchipament = PE.codPretEchipament)" & vbCrLf & _
                "   INNER JOIN " & _PrfLkTbMainInv & "Parteneri AS P ON PE.codFurnizor = P.codPartener"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)


        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Returns Continuare only after all four equipment steps finish without a cancellation.
        Return clsImportToSQLServer.tipRaportareProgres.Continuare
    End Function

#End Region
End Class
