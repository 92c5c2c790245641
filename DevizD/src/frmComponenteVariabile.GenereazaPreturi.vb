' Regenerates lei prices for materials, labour, machinery and transport at one reference index by
' multiplying each item's Pret449 base price by a chain of CAEN percentage coefficients, and
' separately copies euro prices from one index to another. GenereazaPreturi first settles the list
' of CAEN classes (all of them when none is given) and turns it into a comma list. That list feeds
' every IN clause and every per-class check. It then runs delete-then-insert steps for each price
' table on one connection and one transaction, so the whole regeneration commits together or rolls
' back together. CopierePreturiEuro runs its four updates in its own single transaction. Two enums
' for filter kinds and page kinds follow.
Option Compare Text
Option Explicit On

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilDB

Partial Public Class frmComponenteVariabile
    Inherits System.Windows.Forms.Form

    Partial Public Class IndexareCAEN
        ''' <summary>
        ''' Genereaza preturile pentru indexul de referinta dat, pe baza preturilor din ultima
        ''' versiune (versiunea este data de versiunea ICAEN)
        ''' </summary>
        Public Shared Sub GenereazaPreturi(ByVal indexReferinta As Int64, _
                                           ByVal Data As Date, _
                                           ByVal claseCaen As Generic.List(Of Int64), _
                                           ByVal afisFerastraConfirmare As Boolean, _
                                           ByVal suprascriuPreturiEuro As Boolean)
            ' Starts empty and grows into text such as "2, 3, 6024" that is pasted into the SQL.
            ' It is never passed as a parameter.
            Dim clause As String = String.Empty
            ' The same connection is used twice: first for the optional read of all class codes,
            ' then again, reopened, for the transaction that holds every write.
            Dim conn As New SqlConnection(dataBaseConnectionString)
            Dim sqlComm As SqlCommand
            Dim sqlString As String

            ' Nothing means every CAEN class. Reassigning the ByVal parameter replaces only the
            ' local reference, so the caller's variable is unchanged.
            If IsNothing(claseCaen) Then
                claseCaen = New Generic.List(Of Int64)
                '' daca nu s-a dat lista de clase CAEN insemnand ca trebuie generate preturi pentru toate clasele
                Dim sqlRead As SqlClient.SqlDataReader = Nothing

                sqlString = "SELECT codCAEN FROM CAEN"
                sqlComm = New SqlCommand(sqlString, conn)
                ' The command waits as long as the connection's own timeout value.
                sqlComm.CommandTimeout = conn.ConnectionTimeout
                conn.Open()
                sqlRead = sqlComm.ExecuteReader
                While sqlRead.Read
                    ' Each code is read as an Object and converted to Int64 when it is added to
                    ' the list.
                    claseCaen.Add(sqlRead("codCAEN"))
                End While
                ' The connection is closed here so that it can be opened again when the
                ' transaction starts below.
                conn.Close()
                sqlRead.Close()
            End If

            ' Example: the list {2, 3, 6024} gives ", 2, 3, 6024". The Remove below drops the
            ' leading comma and space to leave "2, 3, 6024".
            For Each clasa As Int64 In claseCaen
                clause &= ", " & clasa
            Next
            If clause.Length > 0 Then
                ' The class checks below wrap the list as ", " & clause & ",", giving ", 2, 3,
                ' 6024,". A test for ", 2," then matches only the whole code 2, not 12 or 20.
                clause = clause.Remove(0, 2)
            Else
                ' An empty list becomes "-1", so every "IN (...)" stays valid SQL. The wrapped
                ' form ", -1," then matches none of the class checks for 2, 3, 4, 6024 or 4941.
                clause = "-1"
            End If

            Dim sqlTrans As SqlClient.SqlTransaction

            ' SQL fragment that can only be used in queries that join both CAEN and IndiceCAEN.
            ' The three early period columns always apply. [00-05] applies from index 21, [05-10]
            ' from index 70 and [10-15] from index 130, and the class's own IndiceCAEN.Valoare
            ' applies last. Example: at index 80, with every column at 110 and Valoare at 105, the
            ' factor is 1.1^5 × 1.05 = 1.6910355. A Pret449 of 100 then gives 169.10 after
            ' rounding.
            Dim cStandard As String = "( (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) *" & vbCrLf & _
                                    " (CASE WHEN " & indexReferinta.ToString & "<21 THEN 1 ELSE (CAEN.[00-05] / 100) END) * " & _
                                    " (CASE WHEN " & indexReferinta.ToString & "<70 THEN 1 ELSE (CAEN.[05-10] / 100) END) * " & _
                                    " (CASE WHEN " & indexReferinta.ToString & "<130 THEN 1 ELSE (CAEN.[10-15] / 100) END) * " & _
                                     " (IndiceCAEN.Valoare / 100))"

            ' Everything from here until the commit runs on this one transaction.
            conn.Open()
            sqlTrans = conn.BeginTransaction

            ' Any exception in the steps below rolls back all of them, including the new
            ' IndexReferinta key.
            Try

                '' adaugam key-ul in IndexReferinta
                sqlString = "INSERT INTO IndexReferinta" & vbCrLf & _
                                "SELECT     Sursa.DataPretReferinta, Sursa.IndexPretReferinta" & vbCrLf & _
                                "FROM         IndexReferinta AS IndexReferinta_1 RIGHT OUTER JOIN" & vbCrLf & _
                                "                          (SELECT     " & Optim.DataInString(Data) & " AS DataPretReferinta, " & indexReferinta & " AS IndexPretReferinta) AS Sursa ON IndexReferinta_1.IndexPretReferinta = Sursa.IndexPretReferinta" & vbCrLf & _
                                "WHERE     (IndexReferinta_1.IndexPretReferinta IS NULL)"
                ' The RIGHT OUTER JOIN with "IS NULL" inserts the date and index pair only when
                ' that index is not yet in IndexReferinta, so running again for the same index
                ' adds no duplicate. The insert has no column list, so the table's first two
                ' columns must be the date and then the index.
                executeNonQuery(sqlString, conn, sqlTrans)

                '' stergem preturile existente pentru materialele tehnologice pentru prefix-ul dat
                sqlString = "DELETE FROM PretMaterialTehnologic" & vbCrLf & _
                            "FROM         PretMaterialTehnologic INNER JOIN" & vbCrLf & _
                            "                      Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial" & vbCrLf & _
                            "WHERE     (PretMaterialTehnologic.IndexPretReferinta = " & indexReferinta & ") AND (Link_MaterialTehnologic_CPSA.codCAEN IN (" & clause & ")) AND (PretMaterialTehnologic.Moneda = 'lei')"
                ' Removes only the lei prices at this index, and only for materials linked to the
                ' chosen classes. Prices in other currencies at this index survive this step.
                executeNonQuery(sqlString, conn, sqlTrans)

                '' cream preturile pentru materialele tehnologice
                sqlString = "INSERT INTO PretMaterialTehnologic" & vbCrLf & _
                              "                      (codMaterial, IndexPretReferinta, Moneda, Pret)" & vbCrLf & _
                              "SELECT     PreturiNoi.codMaterial, PreturiNoi.PrefixData, PreturiNoi.Moneda, PreturiNoi.Pret" & vbCrLf & _
                              "FROM         (SELECT     MaterialTehnologic.codMaterial, IndiceCAEN.PrefixData, 'lei' AS Moneda, " & _
                               "                        (CASE WHEN " & indexReferinta & "<70 " & _
                               "                              THEN MaterialTehnologic.Pret449 * " & cStandard & _
                               "                              ELSE ROUND(MaterialTehnologic.Pret449 * " & cStandard & ",2) " & _
                               "                        END) AS Pret" & vbCrLf & _
                              "              FROM     MaterialTehnologic INNER JOIN" & vbCrLf & _
                              "                                              Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
                              "                                              IndiceCAEN ON Link_MaterialTehnologic_CPSA.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
                              "                                              CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN" & vbCrLf & _
                              "              WHERE      (CAEN.codCAEN IN (" & clause & ")) AND " & vbCrLf & _
                              "                         (IndiceCAEN.PrefixData = " & indexReferinta & ")) AS PreturiNoi LEFT OUTER JOIN" & vbCrLf & _
                              "                      PretMaterialTehnologic AS PretMaterialTehnologic_1 ON PreturiNoi.codMaterial = PretMaterialTehnologic_1.codMaterial AND " & vbCrLf & _
                              "                      PreturiNoi.PrefixData = PretMaterialTehnologic_1.IndexPretReferinta" & vbCrLf & _
                              "WHERE     (PretMaterialTehnologic_1.codMaterial IS NULL)"
                ' New prices are built only for materials whose linked class is in the list and
                ' has an IndiceCAEN row for exactly this index. The LEFT JOIN with "IS NULL" skips
                ' any material that still has a row at this index, such as one in another
                ' currency, so no second row is added for it. Below index 70 the price keeps full
                ' precision; from 70 on it is rounded to 2 decimals.
                executeNonQuery(sqlString, conn, sqlTrans)

                '' inseram preturile in alte valute (ele promoveaza in noua versiune automat)
                If suprascriuPreturiEuro Then
                    ' For each material, takes the highest index at which it has a non-lei price
                    ' and copies that material's rows at that index into a new table, tmpPret.
                    ' SELECT INTO fails if tmpPret already exists, and that failure rolls back the
                    ' whole regeneration.
                    sqlString = "SELECT     PretMaterialTehnologic.codMaterial, PretMaterialTehnologic.IndexPretReferinta, PretMaterialTehnologic.Moneda, PretMaterialTehnologic.Pret" & vbCrLf & _
                                "INTO            tmpPret" & vbCrLf & _
                                "FROM         PretMaterialTehnologic INNER JOIN" & vbCrLf & _
                                "                      Link_MaterialTehnologic_CPSA ON PretMaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
                                "                          (SELECT     codMaterial, MAX(IndexPretReferinta) AS IndexPretReferinta" & vbCrLf & _
                                "                            FROM          PretMaterialTehnologic" & vbCrLf & _
                                "                            WHERE      (Moneda <> 'lei')" & vbCrLf & _
                                "                            GROUP BY codMaterial) AS qPretRecent ON PretMaterialTehnologic.codMaterial = qPretRecent.codMaterial AND " & vbCrLf & _
                                "                      PretMaterialTehnologic.IndexPretReferinta = qPretRecent.IndexPretReferinta" & vbCrLf & _
                                "WHERE     (Link_MaterialTehnologic_CPSA.codCAEN IN (" & clause & "))"
                    executeNonQuery(sqlString, conn, sqlTrans)

                    sqlString = "UPDATE    PretMaterialTehnologic" & vbCrLf & _
                                "SET              Moneda = tmpPret.Moneda, Pret = tmpPret.Pret" & vbCrLf & _
                                "FROM         tmpPret INNER JOIN" & vbCrLf & _
                                "                      PretMaterialTehnologic ON tmpPret.codMaterial = PretMaterialTehnologic.codMaterial" & vbCrLf & _
                                "WHERE     (PretMaterialTehnologic.IndexPretReferinta = " & indexReferinta & ")"
                    ' Rows are matched by material only. The rows at this index, including the lei
                    ' rows just inserted, take on the copied currency and price.
                    executeNonQuery(sqlString, conn, sqlTrans)

                    sqlString = "DROP TABLE tmpPret"
                    ' The work table is dropped inside the same transaction, so a later failure
                    ' also undoes its creation and its removal.
                    executeNonQuery(sqlString, conn, sqlTrans)
                End If

                '' *****************************************************
                '' preturi manopera pentru 2 (echipa constructor) si 6024/4941 (pentru Constructii Montaj)
                '' toate preturile pentru Manopera se genereaza automat, odata ce este detectata
                '' clasa CAEN aferenta
                If (", " & clause & ",").Contains(", 2,") Then
                    ' When class 2 has an index row for this period, all labour prices at this
                    ' index are removed, whatever their currency, because labour is regenerated in
                    ' full from the class 2 index.
                    sqlString = "DELETE FROM PretManopera WHERE     (IndexPretReferinta = " & indexReferinta & ")" & vbCrLf & _
                                "          AND EXISTS (SELECT * FROM IndiceCAEN WHERE IndiceCAEN.codCAEN = 2 AND IndiceCAEN.PrefixData = " & indexReferinta & ")"
                    executeNonQuery(sqlString, conn, sqlTrans)

                    ' codPretManopera follows the same index × 100000000 scheme, but the product
                    ' is computed in VB from the Int64 index. Through the CROSS JOIN, every
                    ' Manopera row is priced with the class 2 index for this period. When class 2
                    ' has no IndiceCAEN row for the period, this inserts nothing and the old labour
                    ' prices stay.
                    sqlString = "INSERT INTO PretManopera" & vbCrLf & _
                                "              (codManopera, " & vbCrLf & _
                                "				codPretManopera, " & vbCrLf & _
                                "				Data, " & vbCrLf & _
                                "				Pret, " & vbCrLf & _
                                "				Moneda, " & vbCrLf & _
                                "				IndexPretReferinta)" & vbCrLf & _
                                "SELECT     Manopera.codManopera, " & vbCrLf & _
                                (indexReferinta) * 100000000 & " + codManopera * " & Optim.Semn(indexReferinta) & " AS codPretManopera, " & vbCrLf & _
                                "		" & Optim.DataInString(Data) & " AS Data, " & vbCrLf & _
                                "           (CASE WHEN " & indexReferinta & "<70 " & _
                                "                 THEN Manopera.Pret449 * " & cStandard & _
                                "                 ELSE ROUND(Manopera.Pret449 * " & cStandard & ",2) " & _
                                "           END) AS Pret," & vbCrLf & _
                                "		     'lei' AS Moneda, " & vbCrLf & _
                                "		     IndiceCAEN.PrefixData AS Prefix" & vbCrLf & _
                                "FROM         CAEN INNER JOIN" & vbCrLf & _
                                "                      IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN CROSS JOIN" & vbCrLf & _
                                "                      Manopera" & vbCrLf & _
                                "WHERE     (IndiceCAEN.codCAEN = 2) AND (IndiceCAEN.PrefixData = " & indexReferinta & ")"
                    ' Example: at index 80 the SQL text starts with "8000000000 + codManopera * "
                    ' and ends with the value from Optim.Semn. The insert is positional, so the
                    ' alias Prefix still lands in IndexPretReferinta. The Data column takes the
                    ' date passed to this method.
                    executeNonQuery(sqlString, conn, sqlTrans)
                End If

                '' *****************************************************
                '' preturi utilaje actualizate doar pentru cele din categoriile
                '' actualizate la noul prefix

                '' Utilaj tip 3 <=> Caen 3
                If (", " & clause & ",").Contains(", 3,") Then
                    '' ********************************************************
                    sqlString = "DELETE FROM PretUtilaj" & vbCrLf & _
                                "FROM         PretUtilaj INNER JOIN" & vbCrLf & _
                                "                      Utilaj ON PretUtilaj.codUtilaj = Utilaj.codUtilaj" & vbCrLf & _
                                "WHERE     (Utilaj.Tip = 'termic') AND PretUtilaj.IndexPretReferinta = " & indexReferinta & "" & vbCrLf & _
                                "          AND EXISTS (SELECT * FROM IndiceCAEN WHERE IndiceCAEN.codCAEN = 3 AND IndiceCAEN.PrefixData = " & indexReferinta & ")"
                    ' Machinery of type 'termic' is tied to CAEN class 3 and 'electric' to class
                    ' 4. When the class has an index row for this period, all rows of that type
                    ' at this index are regenerated, whatever their currency.
                    executeNonQuery(sqlString, conn, sqlTrans)

                    ' *******************************************************************
                    ' '' pretul generat sa fie modificat, sau generat, pentru tipul de utilaj aferenta CAEN 3 - doar pentru cei ce respecta
                    ' '' regula.
                    sqlString = "SELECT     " & cStandard & " AS Expr1" & vbCrLf & _
                                "FROM         CAEN INNER JOIN" & vbCrLf & _
                                "                      IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN" & vbCrLf & _
                                "WHERE     (CAEN.codCAEN = 3) AND (IndiceCAEN.PrefixData = " & indexReferinta & ")"
                    ' Evaluates the class 3 coefficient once. The result is Nothing when class 3
                    ' has no IndiceCAEN row for this index. That is the same condition under which
                    ' the delete above removed nothing, so the two steps stay consistent.
                    Dim kRez As Object = executeScalar(sqlString, conn, sqlTrans)
                    ' When there is no coefficient, no 'termic' rows are inserted or updated, and
                    ' existing prices stay.
                    If kRez IsNot Nothing AndAlso Not IsDBNull(kRez) Then
                    ' The scalar comes back as an Object and is converted to Decimal for use as a
                    ' literal in the SQL text.
                    Dim k As Decimal = kRez


                    sqlString = "INSERT INTO PretUtilaj" & vbCrLf & _
                                  "                      (codUtilaj, codPretUtilaj, Data, Moneda, IndexPretReferinta)" & vbCrLf & _
                                  "SELECT     codUtilaj, " & (indexReferinta) * 100000000 & " + codUtilaj * " & Optim.Semn(indexReferinta) & ", " & Optim.DataInString(Data) & vbCrLf & _
                                  ", 'lei', " & indexReferinta & vbCrLf & _
                                  "FROM         Utilaj" & vbCrLf & _
                                  "WHERE     (Utilaj.Tip = 'termic')"
                    ' Adds one lei row with no price for every 'termic' machine at this index. The
                    ' update below then fills in the price.
                    executeNonQuery(sqlString, conn, sqlTrans)


                    sqlString = "UPDATE    PretUtilaj" & vbCrLf & _
                                "SET              Pret = CASE WHEN " & indexReferinta & "<70 " & _
                                "                             THEN Utilaj.Pret449 * " & VirgulaInPunctDec(k) & _
                                "                             ELSE ROUND(Utilaj.Pret449 * " & VirgulaInPunctDec(k) & ",2) " & _
                                "                       END " & vbCrLf & _
                                "FROM         Utilaj INNER JOIN" & vbCrLf & _
                                "                      PretUtilaj ON Utilaj.codUtilaj = PretUtilaj.codUtilaj" & vbCrLf & _
                                "WHERE     (Utilaj.Tip = 'termic') AND PretUtilaj.IndexPretReferinta = " & indexReferinta & ""
                    ' The coefficient is pasted in as a literal through VirgulaInPunctDec because
                    ' this UPDATE joins only Utilaj and PretUtilaj, which lack the CAEN and
                    ' IndiceCAEN columns that cStandard refers to. Rounding follows the same rule
                    ' as the other tables: full precision below index 70, 2 decimals from 70 on.
                    executeNonQuery(sqlString, conn, sqlTrans)
                    End If
                End If

                '' Utilaj tip 4 <=> Caen 4
                If (", " & clause & ",").Contains(", 4,") Then
                    '' ********************************************************
                    sqlString = "DELETE FROM PretUtilaj" & vbCrLf & _
                                "FROM         PretUtilaj INNER JOIN" & vbCrLf & _
                                "                      Utilaj ON PretUtilaj.codUtilaj = Utilaj.codUtilaj" & vbCrLf & _
                                "WHERE     (Utilaj.Tip = 'electric') AND PretUtilaj.IndexPretReferinta = " & indexReferinta & "" & vbCrLf & _
                                "          AND EXISTS (SELECT * FROM IndiceCAEN WHERE IndiceCAEN.codCAEN = 4 AND IndiceCAEN.PrefixData = " & indexReferinta & ")"
                    ' Runs the same steps as for class 3, but for 'electric' machines and class
                    ' 4's index row.
                    executeNonQuery(sqlString, conn, sqlTrans)

                    ' *******************************************************************
                    ' '' pretul generat sa fie modificat, sau generat, pentru tipul de utilaj aferenta CAEN 4 - doar pentru cei ce respecta
                    ' '' regula.
                    sqlString = "SELECT     " & cStandard & " AS Expr1" & vbCrLf & _
                                "FROM         CAEN INNER JOIN" & vbCrLf & _
                                "                      IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN" & vbCrLf & _
                                "WHERE     (CAEN.codCAEN = 4) AND (IndiceCAEN.PrefixData = " & indexReferinta & ")"
                    ' When class 4 has no IndiceCAEN row at this index, the scalar is Nothing, and
                    ' the insert and update below are skipped.
                    Dim kRez As Object = executeScalar(sqlString, conn, sqlTrans)
                    If kRez IsNot Nothing AndAlso Not IsDBNull(kRez) Then
                    Dim k As Decimal = kRez


                    sqlString = "INSERT INTO PretUtilaj" & vbCrLf & _
                                  "                      (codUtilaj, codPretUtilaj, Data, Moneda, IndexPretReferinta)" & vbCrLf & _
                                  "SELECT     codUtilaj, " & (indexReferinta) * 100000000 & " + codUtilaj * " & Optim.Semn(indexReferinta) & ", " & Optim.DataInString(Data) & vbCrLf & _
                                  ", 'lei', " & indexReferinta & vbCrLf & _
                                  "FROM         Utilaj" & vbCrLf & _
                                  "WHERE     (Utilaj.Tip = 'electric')"
                    ' Creates the 'electric' price rows with no price; the update below fills them
                    ' in.
                    executeNonQuery(sqlString, conn, sqlTrans)

                    sqlString = "UPDATE    PretUtilaj" & vbCrLf & _
                                "SET              Pret = CASE WHEN " & indexReferinta & "<70 " & _
                                "                             THEN Utilaj.Pret449 * " & VirgulaInPunctDec(k) & _
                                "                             ELSE ROUND(Utilaj.Pret449 * " & VirgulaInPunctDec(k) & ",2) " & _
                                "                       END " & vbCrLf & _
                                "FROM         Utilaj INNER JOIN" & vbCrLf & _
                                "                      PretUtilaj ON Utilaj.codUtilaj = PretUtilaj.codUtilaj" & vbCrLf & _
                                "WHERE     (Utilaj.Tip = 'electric') AND PretUtilaj.IndexPretReferinta = " & indexReferinta & ""
                    ' Fills the prices from Pret449 times the class 4 coefficient. The 70
                    ' threshold for rounding applies here as well.
                    executeNonQuery(sqlString, conn, sqlTrans)
                    End If
                End If

                '' preturi transport pentru 6024 (Constructii Montaj)
                '' toate preturile pentru Transport se genereaza automat, odata ce este detectata
                '' clasa CAEN aferenta
                If (", " & clause & ",").Contains(", 6024,") OrElse (", " & clause & ",").Contains(", 4941,") Then
                    '' stergem preturile vechi de transport
                    sqlString = "DELETE FROM PretTransport" & vbCrLf & _
                                "WHERE     (IndexPretReferinta = " & indexReferinta & ")" & vbCrLf & _
                                "          AND EXISTS (SELECT * FROM IndiceCAEN WHERE (IndiceCAEN.codCAEN = 6024 OR IndiceCAEN.codCAEN = 4941) AND IndiceCAEN.PrefixData = " & indexReferinta & ")"
                    ' Either 6024 or 4941 triggers a full rebuild of transport prices at this
                    ' index. The insert reads the index of whichever of the two classes has a row
                    ' for this period, and that of 6024 when both have one.
                    executeNonQuery(sqlString, conn, sqlTrans)

                    '' inseram preturile noi de transport
                    sqlString = "INSERT INTO PretTransport" & vbCrLf & _
                                              "                      (codPretTransport, " & vbCrLf & _
                                              "				codTransport, " & vbCrLf & _
                                              "				Data, " & vbCrLf & _
                                              "				IndexPretReferinta, " & vbCrLf & _
                                              "				Moneda, " & vbCrLf & _
                                              "				Pret)" & vbCrLf & _
                                              "SELECT     CAST(" & indexReferinta & " AS BIGINT) * 100000000 + Transport.codTransport * SIGN(" & _
                                                          indexReferinta & ") AS codPretTransport, " & vbCrLf & _
                                              "				Transport.codTransport, " & vbCrLf & _
                                              "				IndiceCAEN.Data, " & vbCrLf & _
                                              "				IndiceCAEN.PrefixData, " & vbCrLf & _
                                              "                       'lei' AS Moneda, " & vbCrLf & _
                                              "               (CASE WHEN " & indexReferinta & "<70 " & _
                                              "                     THEN Transport.Pret449 * " & cStandard & _
                                              "                     ELSE ROUND(Transport.Pret449 * " & cStandard & ",2) " & _
                                              "               END) AS Pret " & vbCrLf & _
                                              "FROM         IndiceCAEN INNER JOIN" & vbCrLf & _
                                              "                      CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN CROSS JOIN" & vbCrLf & _
                                              "                      Transport" & vbCrLf & _
                                              "WHERE     (IndiceCAEN.codCAEN = 6024 OR IndiceCAEN.codCAEN = 4941) AND (IndiceCAEN.PrefixData = " & indexReferinta & ")" & vbCrLf & _
                                              "          AND (IndiceCAEN.codCAEN = 6024 OR NOT EXISTS (SELECT * FROM IndiceCAEN AS IndiceCAEN_1 WHERE IndiceCAEN_1.codCAEN = 6024 AND IndiceCAEN_1.PrefixData = " & indexReferinta & "))"
                    ' The CAST to BIGINT keeps the product with 100000000 from overflowing SQL
                    ' int. For example, 22 × 100000000 = 2,200,000,000, which is above
                    ' 2,147,483,647. Unlike labour and machinery, Data here comes from
                    ' IndiceCAEN.Data, not from the date parameter.
                    executeNonQuery(sqlString, conn, sqlTrans)
                End If

                '' determinam daca toate Caen-urile au fost alese
                sqlString = "SELECT Count(*) FROM CAEN "
                ' The number of classes in the CAEN table, read inside the transaction.
                Dim nrCaen As Int32 = executeScalar(sqlString, conn, sqlTrans)
                ' Split(",") on "2, 3, 6024" gives 3 pieces. The dates are marked as reference
                ' only when the list holds as many codes as CAEN has rows, as it does when the
                ' class list was passed as Nothing.
                If nrCaen = clause.Split(",").Length Then
                    ' AndAlso means that with no confirmation window nothing is marked, and no
                    ' dialog is shown.
                    If afisFerastraConfirmare AndAlso _
                        MessageBox.Show("Doriti ca preturile din data " & Format(Data, "MMM yyyy") & " sa devina de referinta pentru devizele noi create?", "Confirmare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        '' marcam data ca si prefix de referinta
                        Dim cmd As SqlClient.SqlCommand = conn.CreateCommand
                        ' The stored procedure takes only the date, passed as a real parameter.
                        cmd.CommandType = CommandType.StoredProcedure
                        cmd.CommandText = "scrieDataPrefixPretReferintaInVersiune"

                        cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = Data
                        ' SqlClient requires commands on a connection with an open local
                        ' transaction to be enlisted in it. Without this line ExecuteNonQuery
                        ' throws, and everything rolls back.
                        cmd.Transaction = sqlTrans

                        cmd.ExecuteNonQuery()
                    End If


                End If

                ' The commit comes after all the steps and after the optional marking, so the
                ' marking is undone too if anything before it fails.
                sqlTrans.Commit()

                ' The success message appears only after a commit that did not throw.
                If afisFerastraConfirmare Then MessageBox.Show("Indexare terminata cu succes", "Informatie", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As Exception
                ' Undoes every step above. The exception is shown but not rethrown, so the caller
                ' returns normally whether or not the work succeeded.
                sqlTrans.Rollback()
                MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try

            ' Runs after either the commit or the rollback path.
            conn.Close()
        End Sub


        ''' <summary>
        ''' Copiaza preturile din prefixul sursa in prefixul destinatie
        ''' Copiaza preturile in euro
        ''' </summary>
        Public Shared Sub CopierePreturiEuro(ByVal prefixSursa As Int32, ByVal prefixDestinatie As Int32)
            ' One command object carries the connection and transaction for all four updates, so
            ' they commit or roll back together.
            Dim sqlComm As New SqlCommand
            sqlComm.Connection = New SqlConnection(dataBaseConnectionString)
            sqlComm.CommandTimeout = sqlComm.Connection.ConnectionTimeout
            ' The transaction is started before the first update.
            sqlComm.Connection.Open()
            sqlComm.Transaction = sqlComm.Connection.BeginTransaction

            Try
                Dim str As String

                '' (update-uim toate preturile in euro in functie de prefixul Sursa al versiunii
                '' la prefixul Destinatie al versiunii) (altor valuter in lei) cu valorile preturilor corespunzatoare
                '' prefixului Sursa.

                str = "UPDATE    PretMaterialTehnologic" & vbCrLf & _
                     "SET              Pret = PretMaterialTehnologicSursa.Pret, Moneda = PretMaterialTehnologicSursa.Moneda" & vbCrLf & _
                     "FROM         PretMaterialTehnologic INNER JOIN" & vbCrLf & _
                     "                      PretMaterialTehnologic AS PretMaterialTehnologicSursa ON PretMaterialTehnologic.codMaterial = PretMaterialTehnologicSursa.codMaterial" & vbCrLf & _
                     "WHERE     (PretMaterialTehnologicSursa.Moneda = 'euro') AND (PretMaterialTehnologic.Moneda <> 'euro') AND (PretMaterialTehnologic.IndexPretReferinta = " & prefixDestinatie & ") " & vbCrLf & _
                     "                      AND (PretMaterialTehnologicSursa.IndexPretReferinta = " & prefixSursa & ")"
                ' For each material, a non-euro row at the destination index takes the price and
                ' currency of that material's euro row at the source index. Example: source 5.00
                ' euro and destination 25.00 lei becomes 5.00 euro. Destination rows already in
                ' euro, and materials with no euro row at the source, stay as they are.
                utilDB.executeNonQuery(str, sqlComm)

                str = "UPDATE    PretManopera" & vbCrLf & _
                         "SET              Pret = PretManoperaSursa.Pret, Moneda = PretManoperaSursa.Moneda" & vbCrLf & _
                         "FROM         PretManopera INNER JOIN" & vbCrLf & _
                         "                      PretManopera AS PretManoperaSursa ON PretManopera.codManopera = PretManoperaSursa.codManopera" & vbCrLf & _
                         "WHERE     (PretManopera.Moneda <> 'euro') AND (PretManoperaSursa.Moneda = 'euro') AND (PretManoperaSursa.IndexPretReferinta = " & prefixSursa & ") AND " & vbCrLf & _
                         "                      (PretManopera.IndexPretReferinta = " & prefixDestinatie & ")"
                ' Applies the same rule to labour prices, matched on codManopera.
                utilDB.executeNonQuery(str, sqlComm)

                str = "UPDATE    PretUtilaj" & vbCrLf & _
                         "SET              Pret = PretUtilajSursa.Pret, Moneda = PretUtilajSursa.Moneda" & vbCrLf & _
                         "FROM         PretUtilaj INNER JOIN" & vbCrLf & _
                         "                      PretUtilaj AS PretUtilajSursa ON PretUtilaj.codUtilaj = PretUtilajSursa.codUtilaj" & vbCrLf & _
                         "WHERE     (PretUtilaj.Moneda <> 'euro') AND (PretUtilajSursa.Moneda = 'euro') AND (PretUtilajSursa.IndexPretReferinta = " & prefixSursa & ") AND (PretUtilaj.IndexPretReferinta = " & prefixDestinatie & ")"
                ' Applies the same rule to machinery prices, matched on codUtilaj.
                utilDB.executeNonQuery(str, sqlComm)

                str = "UPDATE    PretTransport" & vbCrLf & _
                         "SET              Pret = PretTransportSursa.Pret, Moneda = PretTransportSursa.Moneda" & vbCrLf & _
                         "FROM         PretTransport INNER JOIN" & vbCrLf & _
                         "                      PretTransport AS PretTransportSursa ON PretTransport.codTransport = PretTransportSursa.codTransport" & vbCrLf & _
                         "WHERE     (PretTransport.Moneda <> 'euro') AND (PretTransportSursa.Moneda = 'euro') AND (PretTransportSursa.IndexPretReferinta = " & prefixSursa & ") AND " & vbCrLf & _
                         "                      (PretTransport.IndexPretReferinta = " & prefixDestinatie & ")"
                ' Applies the same rule to transport prices, matched on codTransport.
                utilDB.executeNonQuery(str, sqlComm)

                ' Commits only after all four updates succeed.
                sqlComm.Transaction.Commit()
                MessageBox.Show("Copiere terminata cu succes!", "Informatie", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Catch ex As Exception
                ' Undoes all four updates. The message includes the stack trace as well as the
                ' error text.
                sqlComm.Transaction.Rollback()

                MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Finally
                ' Closes the connection on both the success path and the error path.
                sqlComm.Connection.Close()
            End Try

        End Sub

    End Class

    ''' <summary>
    ''' Private to the form. Its members take the implicit values 0 to 7 in the order they are
    ''' declared.
    ''' </summary>
    Private Enum TipFiltrare
        Incepe
        Contine
        IncepeContine
        More
        Less
        MoreEqual
        LessEqual
        Equal
    End Enum

    ''' <summary>
    ''' Members take the implicit values 0 to 8 in the order they are declared, so inserting or
    ''' reordering members changes the number of every member after that point.
    ''' </summary>
    Public Enum TipPagina
        CursEuro
        ICAEN
        ITPC
        PretCarburant
        PretEnergie
        SalariuMediu
        CPV
        CategoriiLucrari
        SetCoeficienti
    End Enum

End Class
