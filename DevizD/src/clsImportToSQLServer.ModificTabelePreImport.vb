' Reshapes a temporary Access database before its data is imported. ModificTabelePreImport opens
' one OleDb connection to it and runs a fixed sequence of ALTER TABLE and UPDATE statements that
' add derived columns and fill them from values already in the tables. Each statement is built in
' the shared _sqls field and run through utilDBMSAccess.ExecuteNonQuery, with the result stored in
' _rezultatAccess. When _doarStock is set, the estimate-only work is skipped, including the call
' to InvSetarePozitieNoteAdaugare, which reuses the same open connection. Later steps read columns
' written by earlier ones, so the statement order matters.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.PMClase

Imports Microsoft.Office.Interop
Imports System.Data.OleDb

Partial Public Class clsImportToSQLServer
#Region "Variabile"

#End Region


#Region "Prelucrare temp si stock"

    ''' <summary>
    ''' caleMainTemp is the path of the Access file that is modified in place. The connection opened
    ''' here is used by every statement below and is closed only at the end of the method.
    ''' </summary>
    Private Sub ModificTabelePreImport(ByVal caleMainTemp As String)
        Dim cnnAccess As New OleDb.OleDbConnection(utilDBMSAccess.CnnString(caleMainTemp))
        cnnAccess.Open()

        ' TipResursa is filled by three updates in sequence, and each later one overrides the
        ' earlier ones. Every row first gets 1, names starting with Transp then get 4, and codes
        ' from 1000 up to 9998 get 7. A row named Transport with codMaterial 1500 therefore ends
        ' with 7, because the code-range update runs last.
        _sqls = "   ALTER TABLE MaterialTehnologic" & vbCrLf & _
                "       ADD TipResursa Integer"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "UPDATE Materialtehnologic SET TipResursa=1"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "UPDATE Materialtehnologic SET TipResursa=4 WHERE Denumire LIKE 'Transp%'"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "UPDATE Materialtehnologic SET TipResursa=7 WHERE codMaterial >=1000 AND codMaterial < 9999"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

        ' MaterialOferta only receives the empty TipResursa column here, and no statement in this
        ' method fills it.
        _sqls = "   ALTER TABLE MaterialOferta" & vbCrLf & _
                "       ADD TipResursa Integer"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        ' Everything inside this block handles estimate and execution-report tables, so it is
        ' skipped when only stock data is being prepared.
        If Not _doarStock Then
            'introducere grupuri resurse
            _sqls = "   ALTER TABLE Link_DevizArticol" & vbCrLf & _
                    "       ADD codGrupResursa Counter"
            ' The column is added as a Counter, so each existing estimate line gets its own
            ' number. The report rows below copy that number, and the generated codes are based on
            ' it.
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

            ' codGrupResursa receives copied or generated group codes. codGrupResursaCounter
            ' numbers every report row so that rows without a match can get a distinct code.
            ' ExistaInDeviz marks report rows that matched an estimate line.
            _sqls = "   ALTER TABLE LinkRaportExecutieArticol" & vbCrLf & _
                    "       ADD codGrupResursa Integer, codGrupResursaCounter Counter, ExistaInDeviz YesNo"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
            ' Report rows take the group code of the estimate line with the same estimate, article
            ' and position. The IIf condition is always True, so the PozitieGrup equality is
            ' always part of the join. Report rows with no such line keep a NULL code.
            _sqls = "   UPDATE Link_DevizArticol INNER JOIN LinkRaportExecutieArticol" & vbCrLf & _
                            "        ON (Link_DevizArticol.CodDeviz = LinkRaportExecutieArticol.codDeviz)" & vbCrLf & _
                            "       AND (Link_DevizArticol.CodArticol = LinkRaportExecutieArticol.CodArticol) " & vbCrLf & _
                            "       AND (Link_DevizArticol.Pozitie = LinkRaportExecutieArticol.Pozitie) " & _
                            IIf(True, "" & vbCrLf & _
                            "       AND (Link_DevizArticol.PozitieGrup = LinkRaportExecutieArticol.PozitieGrup) ", "").ToString & vbCrLf & _
                            "   SET LinkRaportExecutieArticol.codGrupResursa = Link_DevizArticol.codGrupResursa"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

            ' This runs before the generated codes are assigned, so only rows that received a code
            ' from an estimate line are marked as present in the estimate.
            _sqls = "   UPDATE LinkRaportExecutieArticol" & vbCrLf & _
                    "   SET ExistaInDeviz=TRUE" & vbCrLf & _
                    "   WHERE NOT(codGrupResursa IS NULL)"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

            ' Start the generated group codes one above the largest code in the estimate.
            ' Counter values are distinct positive numbers, so codGrupResursaCounter plus this
            ' base never collides with an existing code or with another generated code. Example:
            ' max 50, counter 3 gives 54.
            Dim contorGrupResurse As Long = 1 + Optim.getLongValue(utilDBMSAccess.ExecuteScalar("SELECT MAX(codGrupResursa) FROM Link_DevizArticol", cnnAccess))

            ' Only report rows still NULL after the copy above receive a generated code. Rows that
            ' already hold a code taken from Link_DevizArticol are left unchanged.
            _sqls = "   UPDATE LinkRaportExecutieArticol" & vbCrLf & _
                    "   SET codGrupResursa=codGrupResursaCounter+" + contorGrupResurse.ToString & vbCrLf & _
                    "   WHERE codGrupResursa IS NULL"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        End If

        ' Each price table's currency goes through two steps: it is lowercased, and then every
        ' value other than lei becomes euro. For example, 'EUR' becomes 'eur' and then 'euro',
        ' while 'LEI' becomes 'lei' and stays. A NULL currency fails the <> test and stays NULL.
        _sqls = "UPDATE PretMaterialOferta SET Moneda=LCASE(Moneda)"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "UPDATE PretMaterialOferta SET Moneda='euro' WHERE Moneda<>'lei'"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "UPDATE PretManopera SET Moneda=LCASE(Moneda)"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "UPDATE PretManopera SET Moneda='euro' WHERE Moneda<>'lei'"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "UPDATE PretUtilaj SET Moneda=LCASE(Moneda)"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "UPDATE PretUtilaj SET Moneda='euro' WHERE Moneda<>'lei'"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        ' The auto and equipment price tables and the codNC columns are handled only when
        ' estimates are included.
        If Not _doarStock Then
            _sqls = "UPDATE PretAuto SET Moneda=LCASE(Moneda)"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
            _sqls = "UPDATE PretAuto SET Moneda='euro' WHERE Moneda<>'lei'"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
            _sqls = "UPDATE PretEchipament SET Moneda=LCASE(Moneda)"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
            _sqls = "UPDATE PretEchipament SET Moneda='euro' WHERE Moneda<>'lei'"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
            ' Missing codNC values on the four estimate link tables become 0, so later code sees a
            ' number instead of NULL.
            _sqls = "UPDATE Link_DevizArticol SET codNC=0 WHERE codNC IS NULL"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
            _sqls = "UPDATE Link_DevizMaterial SET codNC=0 WHERE codNC IS NULL"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
            _sqls = "UPDATE Link_DevizManopera SET codNC=0 WHERE codNC IS NULL"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
            _sqls = "UPDATE Link_DevizUtilaj SET codNC=0 WHERE codNC IS NULL"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        End If

        ' Three filter columns are derived from the existing Filtru text and the material's unit.
        ' The updates below touch only rows with codMaterial from 1000 to 9999 inclusive, and rows
        ' outside that range keep NULL.
        _sqls = "   ALTER TABLE Link_ArticolMaterial " & vbCrLf & _
         "       ADD FiltruUM Text(255), FiltruResurse Text(255), PozitieImplicit Integer"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        ' FiltruUM is copied from the unit of the matching MaterialTehnologic row.
        _sqls = "   UPDATE Link_ArticolMaterial " & vbCrLf & _
                "       INNER JOIN MaterialTehnologic ON Link_ArticolMaterial.codMaterial=MaterialTehnologic.codMaterial" & vbCrLf & _
                "   SET FiltruUM = MaterialTehnologic.UM" & vbCrLf & _
                "   WHERE Link_ArticolMaterial.codMaterial>=1000 AND Link_ArticolMaterial.codMaterial<=9999"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        ' FiltruResurse takes the text after the first '{'. Its length is the position of the
        ' first '}' minus 2, so the result is exactly the text inside the braces when '{' is the
        ' first character. For example, with '{abc}{5}', '{' is at position 1 and '}' at position
        ' 5, which gives Mid from 2 for 3 characters, 'abc'. A Filtru of at most one non-blank
        ' character gives ''.
        _sqls = "   UPDATE Link_ArticolMaterial AS LAM " & vbCrLf & _
                "   SET FiltruResurse = IIF(Len(TRIM(LAM.Filtru))>1, Mid(LAM.Filtru, InStr(1, LAM.Filtru,'{')+1,InStr(1,LAM.Filtru,'}')-2),'') " & vbCrLf & _
                "   WHERE LAM.codMaterial>=1000 AND LAM.codMaterial<=9999"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        ' PozitieImplicit reads the text inside the second pair of braces. With '{abc}{5}', the
        ' first '}' is at 5, the next '{' at 6 and the next '}' at 8, so Mid starts at 7 for
        ' (8-1)-6=1 character, giving '5'. The leading 0& turns this into '05', which becomes 5 in
        ' the Integer column, and turns an empty extract into '0'.
        _sqls = "   UPDATE Link_ArticolMaterial AS LAM " & vbCrLf & _
         "   SET PozitieImplicit = IIF(Len(TRIM(LAM.Filtru))>1, 0&Mid(LAM.Filtru,InStr(InStr(1,LAM.Filtru,'}'), LAM.Filtru,'{')+1, (InStr(InStr(1,LAM.Filtru,'}')+1, LAM.Filtru, '}')-1)-InStr(InStr(1,LAM.Filtru,'}'), LAM.Filtru,'{') ),0)" & vbCrLf & _
         "   WHERE LAM.codMaterial>=1000 AND LAM.codMaterial<=9999"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

        ' IndexPretReferinta is the price code divided by 1e8 with the fraction dropped. For
        ' example, 312345678 gives 3, and any code below 100000000 gives 0. The same rule is
        ' applied to PretManopera and PretUtilaj below.
        _sqls = "   ALTER TABLE PretMaterialOferta" & vbCrLf & _
         "       ADD IndexPretReferinta Integer"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "UPDATE PretMaterialOferta SET IndexPretReferinta=FIX(codPretMaterialOferta/1e8)"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

        _sqls = "   ALTER TABLE PretManopera" & vbCrLf & _
         "       ADD IndexPretReferinta Integer"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "UPDATE PretManopera SET IndexPretReferinta=FIX(codPretManopera/1e8)"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

        _sqls = "   ALTER TABLE PretUtilaj" & vbCrLf & _
         "       ADD IndexPretReferinta Integer"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "UPDATE PretUtilaj SET IndexPretReferinta=FIX(codPretUtilaj/1e8)"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

        ' codRealResursa holds the resource code an alias points to. The two updates below fill it
        ' in different ways depending on Tip.
        _sqls = "   ALTER TABLE Alias" & vbCrLf & _
       "       ADD codRealResursa Integer"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

        ' For aliases with a nonzero Tip, Cod already is the resource code and is copied as is.
        _sqls = "   UPDATE Alias" & vbCrLf & _
           "   SET codRealResursa=Cod " & vbCrLf & _
           "   WHERE Tip<>0"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

        ' For Tip 0, Cod is a composite symbol. It is matched against the concatenated
        ' Indicatoare, Capitole, Articole and VarianteB symbols of every variant, and the matching
        ' variant code is stored. Tip 0 aliases whose Cod matches no variant symbol keep NULL.
        _sqls = "   UPDATE Alias INNER JOIN " & vbCrLf & _
           "       (" & vbCrLf & _
           "           SELECT VarianteB.codVarianta, Indicatoare.Simbol & Capitole.Simbol & Articole.Simbol & VarianteB.Simbol AS SimbolVarianta" & vbCrLf & _
           "           FROM Indicatoare INNER JOIN " & vbCrLf & _
           "               (Capitole INNER JOIN " & vbCrLf & _
           "                   (Articole INNER JOIN " & vbCrLf & _
           "                       VarianteB ON Articole.codArticol = VarianteB.relArticol" & vbCrLf & _
           "                   ) ON Capitole.codCapitol = Articole.relCapitol" & vbCrLf & _
           "               ) ON Indicatoare.codIndicator = Capitole.relIndicator" & vbCrLf & _
           "       ) AS Variante" & vbCrLf & _
           "           ON Variante.SimbolVarianta = Alias.Cod " & vbCrLf & _
           "   SET Alias.codRealResursa = Variante.codVarianta " & vbCrLf & _
           "   WHERE Alias.Tip=0"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

        ' DenumireAlternativa is added to the four estimate link tables and then filled from the
        ' aliases. Tip 0 to 3 select articles, materials, labour and equipment respectively.
        _sqls = "   ALTER TABLE Link_DevizArticol" & vbCrLf & _
                       "       ADD DenumireAlternativa MEMO"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "   ALTER TABLE Link_DevizMaterial" & vbCrLf & _
                "       ADD DenumireAlternativa MEMO"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "   ALTER TABLE Link_DevizManopera" & vbCrLf & _
               "       ADD DenumireAlternativa MEMO"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "   ALTER TABLE Link_DevizUtilaj" & vbCrLf & _
               "       ADD DenumireAlternativa MEMO"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

        ' Article aliases also match on Pozitie, so each alias names one estimate line. These
        ' joins depend on codRealResursa, which the updates above have already filled.
        _sqls = "   UPDATE Link_DevizArticol INNER JOIN " & vbCrLf & _
                "       (" & vbCrLf & _
                "           Alias INNER JOIN LinkDevizAlias " & vbCrLf & _
                "                ON Alias.codAlias = LinkDevizAlias.codAlias" & vbCrLf & _
                "       ) " & vbCrLf & _
                "            ON (Alias.codRealResursa = Link_DevizArticol.CodArticol) " & vbCrLf & _
                "           AND (Link_DevizArticol.Pozitie = LinkDevizAlias.Pozitie) " & vbCrLf & _
                "           AND (Link_DevizArticol.CodDeviz = LinkDevizAlias.codDeviz) " & vbCrLf & _
                "   SET Link_DevizArticol.DenumireAlternativa = Alias.Alias" & vbCrLf & _
                "   WHERE (((Alias.Tip)=0))"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        ' Material, labour and equipment aliases match only on estimate and resource code. The
        ' alias text is therefore written to every line of that resource in the estimate.
        _sqls = "   UPDATE (Alias INNER JOIN LinkDevizAlias ON Alias.codAlias = LinkDevizAlias.codAlias) INNER JOIN " & vbCrLf & _
                "       Link_DevizMaterial " & vbCrLf & _
                "            ON (Alias.codRealResursa = Link_DevizMaterial.CodMaterial) " & vbCrLf & _
                "           AND (LinkDevizAlias.codDeviz = Link_DevizMaterial.CodDeviz) " & vbCrLf & _
                "   SET Link_DevizMaterial.DenumireAlternativa = Alias.Alias" & vbCrLf & _
                "   WHERE (((Alias.Tip)=1))"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "   UPDATE (Alias INNER JOIN LinkDevizAlias ON Alias.codAlias = LinkDevizAlias.codAlias) INNER JOIN " & vbCrLf & _
               "       Link_DevizManopera " & vbCrLf & _
               "            ON (Alias.codRealResursa = Link_DevizManopera.CodManopera) " & vbCrLf & _
               "           AND (LinkDevizAlias.codDeviz = Link_DevizManopera.CodDeviz) " & vbCrLf & _
               "   SET Link_DevizManopera.DenumireAlternativa = Alias.Alias" & vbCrLf & _
               "   WHERE (((Alias.Tip)=2))"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "   UPDATE (Alias INNER JOIN LinkDevizAlias ON Alias.codAlias = LinkDevizAlias.codAlias) INNER JOIN " & vbCrLf & _
              "       Link_DevizUtilaj " & vbCrLf & _
              "            ON (Alias.codRealResursa = Link_DevizUtilaj.CodUtilaj) " & vbCrLf & _
              "           AND (LinkDevizAlias.codDeviz = Link_DevizUtilaj.CodDeviz) " & vbCrLf & _
              "   SET Link_DevizUtilaj.DenumireAlternativa = Alias.Alias" & vbCrLf & _
              "   WHERE (((Alias.Tip)=3))"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

        ' Report tables copy DenumireAlternativa from the estimate line with the same position
        ' group, position, resource code and estimate. This must run after the estimate tables
        ' receive their alias names above. Report rows with no matching line keep NULL.
        _sqls = "   ALTER TABLE LinkRaportExecutieArticol" & vbCrLf & _
                "       ADD DenumireAlternativa MEMO"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "   ALTER TABLE LinkRaportExecutieMaterial" & vbCrLf & _
                "       ADD DenumireAlternativa MEMO"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "   ALTER TABLE LinkRaportExecutieManopera" & vbCrLf & _
               "       ADD DenumireAlternativa MEMO"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "   ALTER TABLE LinkRaportExecutieUtilaj" & vbCrLf & _
                "       ADD DenumireAlternativa MEMO"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "   UPDATE Link_DevizArticol INNER JOIN " & vbCrLf & _
                "       LinkRaportExecutieArticol " & vbCrLf & _
                "            ON (LinkRaportExecutieArticol.PozitieGrup = Link_DevizArticol.PozitieGrup) " & vbCrLf & _
                "           AND (Link_DevizArticol.Pozitie = LinkRaportExecutieArticol.Pozitie) " & vbCrLf & _
                "           AND (LinkRaportExecutieArticol.CodArticol = Link_DevizArticol.CodArticol) " & vbCrLf & _
                "           AND (Link_DevizArticol.CodDeviz = LinkRaportExecutieArticol.codDeviz) " & vbCrLf & _
                "   SET LinkRaportExecutieArticol.DenumireAlternativa =Link_DevizArticol.DenumireAlternativa"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "   UPDATE Link_DevizMaterial INNER JOIN " & vbCrLf & _
                "       LinkRaportExecutieMaterial " & vbCrLf & _
                "            ON (LinkRaportExecutieMaterial.PozitieGrup = Link_DevizMaterial.PozitieGrup) " & vbCrLf & _
                "           AND (LinkRaportExecutieMaterial.Pozitie     = Link_DevizMaterial.Pozitie    ) " & vbCrLf & _
                "           AND (LinkRaportExecutieMaterial.CodMaterial = Link_DevizMaterial.CodMaterial) " & vbCrLf & _
                "           AND (LinkRaportExecutieMaterial.CodDeviz    = Link_DevizMaterial.codDeviz   ) " & vbCrLf & _
                "   SET LinkRaportExecutieMaterial.DenumireAlternativa  = Link_DevizMaterial.DenumireAlternativa"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "   UPDATE Link_DevizManopera INNER JOIN " & vbCrLf & _
                "       LinkRaportExecutieManopera " & vbCrLf & _
                "            ON (LinkRaportExecutieManopera.PozitieGrup = Link_DevizManopera.PozitieGrup) " & vbCrLf & _
                "           AND (LinkRaportExecutieManopera.Pozitie     = Link_DevizManopera.Pozitie    ) " & vbCrLf & _
                "           AND (LinkRaportExecutieManopera.CodManopera = Link_DevizManopera.CodManopera) " & vbCrLf & _
                "           AND (LinkRaportExecutieManopera.CodDeviz    = Link_DevizManopera.codDeviz   ) " & vbCrLf & _
                "   SET LinkRaportExecutieManopera.DenumireAlternativa  = Link_DevizManopera.DenumireAlternativa"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
        _sqls = "   UPDATE Link_DevizUtilaj INNER JOIN " & vbCrLf & _
                "       LinkRaportExecutieUtilaj " & vbCrLf & _
                "            ON (LinkRaportExecutieUtilaj.PozitieGrup = Link_DevizUtilaj.PozitieGrup) " & vbCrLf & _
                "           AND (LinkRaportExecutieUtilaj.Pozitie     = Link_DevizUtilaj.Pozitie    ) " & vbCrLf & _
                "           AND (LinkRaportExecutieUtilaj.CodUtilaj   = Link_DevizUtilaj.CodUtilaj) " & vbCrLf & _
                "           AND (LinkRaportExecutieUtilaj.CodDeviz    = Link_DevizUtilaj.codDeviz   ) " & vbCrLf & _
                "   SET LinkRaportExecutieUtilaj.DenumireAlternativa  = Link_DevizUtilaj.DenumireAlternativa"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

        ' Each level of the investment hierarchy receives the TipColectie of its collection. Each
        ' update joins back to ColectiiInvestitii rather than copying from the parent row, so a
        ' level is filled only if its whole chain of links exists.
        If Not _doarStock Then
            _sqls = "   ALTER TABLE Investitii" & vbCrLf & _
                  "       ADD TipColectie Integer"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
            ' Investitii is linked to its collection directly through codColectie.
            _sqls = "   UPDATE ColectiiInvestitii INNER JOIN Investitii ON ColectiiInvestitii.codColectie = Investitii.codColectie " & vbCrLf & _
                    "   SET Investitii.TipColectie = ColectiiInvestitii.TipColectie"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

            _sqls = "   ALTER TABLE Obiecte" & vbCrLf & _
               "       ADD TipColectie Integer"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
            ' Obiecte reaches the collection through its Investitii row.
            _sqls = "   UPDATE (ColectiiInvestitii INNER JOIN Investitii ON ColectiiInvestitii.codColectie = Investitii.codColectie) " & vbCrLf & _
                    "             INNER JOIN Obiecte ON Investitii.CodInvestitie = Obiecte.CodInvestitie " & vbCrLf & _
                    "   SET Obiecte.TipColectie = ColectiiInvestitii.TipColectie"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

            _sqls = "   ALTER TABLE Devize" & vbCrLf & _
               "       ADD TipColectie Integer"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
            ' Devize reaches the collection through its object and then its investment.
            _sqls = "   UPDATE ((ColectiiInvestitii INNER JOIN Investitii ON ColectiiInvestitii.codColectie = Investitii.codColectie) " & vbCrLf & _
                             "                  INNER JOIN Obiecte ON Investitii.CodInvestitie = Obiecte.CodInvestitie) " & vbCrLf & _
                             "                  INNER JOIN Devize ON Obiecte.CodObiect = Devize.CodObiect " & vbCrLf & _
                             "   SET Devize.TipColectie = ColectiiInvestitii.TipColectie"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

            _sqls = "   ALTER TABLE SituatiiPlata" & vbCrLf & _
               "       ADD TipColectie Integer"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)
            ' SituatiiPlata reaches the collection directly through its investment.
            _sqls = "   UPDATE (ColectiiInvestitii INNER JOIN Investitii ON ColectiiInvestitii.codColectie = Investitii.codColectie) " & vbCrLf & _
                    "             INNER JOIN SituatiiPlata ON Investitii.CodInvestitie = SituatiiPlata.CodInvestitie " & vbCrLf & _
                    "   SET SituatiiPlata.TipColectie = ColectiiInvestitii.TipColectie"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnAccess)

            ' The added report rows are renumbered last, using the same open connection.
            InvSetarePozitieNoteAdaugare(cnnAccess)

        End If
        ' The connection is closed here, after the estimate-only block.
        cnnAccess.Close()
    End Sub

    ''' <summary>
    ''' Moves report rows marked Tip='Adaugat' after every other position of their estimate. A
    ''' scratch table is built with the highest position per estimate, that value is added to the
    ''' marked rows in all four report tables, and the scratch table is then dropped.
    ''' </summary>
    Private Sub InvSetarePozitieNoteAdaugare(ByRef cnnMainTemp As OleDbConnection)
        ' SELECT INTO below creates this table, so no table with this name may exist in the
        ' database when the method starts.
        Dim tabelPozitie As String = "xxxxxx"

        ' The maximum is taken over the union of all four report tables, so every resource kind
        ' shares one numbering per estimate. The maximum also includes the Adaugat rows
        ' themselves.
        _sqls = "   SELECT codDeviz, MAX(Pozitie) AS PozitieMax" & vbCrLf & _
                "   INTO " + tabelPozitie + vbCrLf & _
                "   FROM " & vbCrLf & _
                "       (" & vbCrLf & _
                "           SELECT codDeviz, Pozitie FROM LinkRaportExecutieArticol" & vbCrLf & _
                "         UNION" & vbCrLf & _
                "           SELECT codDeviz, Pozitie FROM LinkRaportExecutieMaterial" & vbCrLf & _
                "         UNION" & vbCrLf & _
                "           SELECT codDeviz, Pozitie FROM LinkRaportExecutieManopera" & vbCrLf & _
                "         UNION" & vbCrLf & _
                "           SELECT codDeviz, Pozitie FROM LinkRaportExecutieUtilaj" & vbCrLf & _
                "       ) AS Pozitii" & vbCrLf & _
                "   GROUP BY codDeviz"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnMainTemp)
        'adaug la _pozitie a max(pozitie) pentru note.
        _sqls = "   UPDATE " + tabelPozitie + " AS TabelPozitie INNER JOIN LinkRaportExecutieArticol AS LRER ON LRER.codDeviz=TabelPozitie.codDeviz" + vbCrLf + _
                "   SET LRER.Pozitie=LRER.Pozitie+TabelPozitie.PozitieMax" + vbCrLf + _
                "   WHERE LRER.Tip='Adaugat'"
        ' Adding the maximum places each added row after the existing ones. For example, with a
        ' maximum of 12, an added row at position 2 moves to 14. The same shift is applied to the
        ' material, labour and equipment tables below.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnMainTemp)

        'adaug la _pozitie a max(pozitie) pentru note.
        _sqls = "   UPDATE " + tabelPozitie + " AS TabelPozitie INNER JOIN LinkRaportExecutieMaterial AS LRER ON LRER.codDeviz=TabelPozitie.codDeviz" + vbCrLf + _
                "   SET LRER.Pozitie=LRER.Pozitie+TabelPozitie.PozitieMax" + vbCrLf + _
                "   WHERE LRER.Tip='Adaugat'"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnMainTemp)

        'adaug la _pozitie a max(pozitie) pentru note.
        _sqls = "   UPDATE " + tabelPozitie + " AS TabelPozitie INNER JOIN LinkRaportExecutieManopera AS LRER ON LRER.codDeviz=TabelPozitie.codDeviz" + vbCrLf + _
                "   SET LRER.Pozitie=LRER.Pozitie+TabelPozitie.PozitieMax" + vbCrLf + _
                "   WHERE LRER.Tip='Adaugat'"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnMainTemp)

        'adaug la _pozitie a max(pozitie) pentru note.
        _sqls = "   UPDATE " + tabelPozitie + " AS TabelPozitie INNER JOIN LinkRaportExecutieUtilaj AS LRER ON LRER.codDeviz=TabelPozitie.codDeviz" + vbCrLf + _
                "   SET LRER.Pozitie=LRER.Pozitie+TabelPozitie.PozitieMax" + vbCrLf + _
                "   WHERE LRER.Tip='Adaugat'"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnMainTemp)

        ' The scratch table is removed once all four report tables have been shifted.
        _sqls = "DROP TABLE " + tabelPozitie
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnMainTemp)
    End Sub


#End Region


End Class
