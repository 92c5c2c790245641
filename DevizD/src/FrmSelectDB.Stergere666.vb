' Purges Structura subtrees whose root rows have codParinte -666 (or, in stergereColectiiArhDel,
' codParinte 3 or 5), together with dependent Resursa, ResursaDecont,
' Link_DevizGeneralStructura_Structura, Link_DosarRaportare_Structura and comparativ link rows.
' Each instance function first fills a DataTable with candidate roots. For each root it opens the
' connection, runs a fixed sequence of DELETE ... FROM joins through
' GarneTo.Utilitare.utilDB.executeNonQuery inside one transaction, and commits, so a failure on
' one root is rolled back and shown in a MessageBox while the loop moves on. Deletes run from the
' deepest dependent rows up to the root, because the joins reach their rows through the Structura
' parent chain that the later steps remove. interogariStergereDevize666 and the shared
' stergereInvestitii666 work on a connection and transaction owned by the caller and never commit,
' and the functions return how many candidate roots were found, not how many were removed.
Imports System.Drawing
Imports GarneTo.FormatareControale

Partial Public Class FrmSelectDB
    Inherits System.Windows.Forms.Form

#Region "Teste"

    ''' <summary>
    ''' For each Obiect-level row with codParinte -666 (call it X), removes X, its children and its
    ''' grandchildren. Deviz and SubCapitol grandchildren go through interogariStergereDevize666 in
    ''' batches, then the remaining dependents are cleared by joins along the parent chain. Returns
    ''' the number of X rows found, including those whose deletion was rolled back.
    ''' </summary>
    Private Function stergereInvestitii666_local(ByVal DenumireDB As String) As Integer
        ' Every instance function here passes 200 as the second argument to
        ' dataBaseConnectionString, while stergereColectiiArhDel calls it with the database name
        ' only.
        Dim cnn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString(DenumireDB, 200))
        Dim daStructura As SqlClient.SqlDataAdapter
        Dim codInvestitieDeSters As Long
        Dim txtSelect As String
        Dim dt, dt1 As DataTable
        Dim rowTable1 As DataRow
        Dim rowTable As DataRow
        Dim tran As SqlClient.SqlTransaction
        Dim Nr As Integer
        Dim r As Long = 0

        txtSelect = "SELECT codStructura,codParinte " & _
                    "FROM Structura " & _
                    "WHERE codParinte=-666 AND Nivel=" & enumNivelePaletaObiecte.Obiect

        dt = New DataTable("Structura")
        daStructura = New SqlClient.SqlDataAdapter(txtSelect, cnn)
        ' cnn is still closed here, so Fill opens and closes it on its own. The same holds for the
        ' Fill inside the loop, because the previous iteration's Finally has closed cnn again.
        daStructura.Fill(dt)
        For Each rowTable1 In dt.Rows
            codInvestitieDeSters = CLng(rowTable1("codStructura"))
            ' Selects X's grandchildren at Deviz or SubCapitol level: S1 is a direct child of X,
            ' and S is a child of S1.
            txtSelect = " SELECT S.codStructura,S.codParinte FROM Structura S INNER JOIN" & _
                                "                                      Structura AS S1 ON S.codParinte = S1.codStructura" & _
                                " WHERE (S.Nivel=" & enumNivelePaletaObiecte.Deviz & " OR " & _
                                " S.Nivel=" & enumNivelePaletaObiecte.SubCapitol & ") AND S1.codParinte=" & codInvestitieDeSters.ToString

            dt1 = New DataTable("StructuraDev")
            daStructura = New SqlClient.SqlDataAdapter(txtSelect, cnn)
            daStructura.Fill(dt1)

            ' Open and BeginTransaction sit outside the Try, so a failure here leaves the function
            ' instead of reaching the MessageBox in the Catch.
            cnn.Open()

            tran = cnn.BeginTransaction
            Try
                Nr = 0
                For Each rowTable In dt1.Rows
                    Nr += 1
                    ' Removes the grandchild's resources, the decont resources reached through its
                    ' children, its link rows, the grandchild itself and its direct children, all
                    ' inside the current transaction.
                    Me.interogariStergereDevize666(cnn, tran, CLng(rowTable("codStructura")))
                    ' After every fifth deviz the work so far is committed and a new transaction
                    ' starts on a reopened connection. With 12 devize, commits happen after the
                    ' 5th and 10th, and the last 2 are committed together with the deletes below.
                    ' A later failure rolls back only the work done since the most recent commit.
                    If Nr = 5 Then
                        tran.Commit()
                        cnn.Close()
                        Nr = 0
                        cnn.Open()
                        tran = cnn.BeginTransaction
                    End If
                Next

                'stergere resurse deviz
                txtSelect = "DELETE FROM R " & vbCrLf & _
                            "FROM         Resursa AS R INNER JOIN" & vbCrLf & _
                            "                   Deviz AS D      ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                            "                   Structura AS S  ON D.codStructura = S.codStructura INNER JOIN" & vbCrLf & _
                            "                   Structura AS S1 ON S.codParinte = S1.codStructura " & vbCrLf & _
                            "WHERE     (S1.codParinte = " & codInvestitieDeSters & ")"
                ' Resursa rows of Deviz records attached to any grandchild of X (X -> S1 -> S).
                ' This matches grandchildren of every Nivel, not only the Deviz and SubCapitol
                ' ones handled in the batch above.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                'stergere resurse decont
                txtSelect = "DELETE FROM R " & vbCrLf & _
                            "FROM         ResursaDecont AS R INNER JOIN" & vbCrLf & _
                            "                   Link_Decont_Deviz AS D ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                            "                   Decont AS SP      ON D.codDecont = SP.codDecont INNER JOIN" & vbCrLf & _
                            "                   Structura AS SSP  ON SP.codStructura = SSP.codStructura INNER JOIN" & vbCrLf & _
                            "                   Structura AS SD  ON SSP.codParinte = SD.codStructura INNER JOIN" & vbCrLf & _
                            "                   Structura AS SO ON SD.codParinte = SO.codStructura " & vbCrLf & _
                            "WHERE     (SO.codParinte = " & codInvestitieDeSters & ")"
                ' ResursaDecont rows reached through a Decont whose structure SSP is a
                ' great-grandchild of X (X -> SO -> SD -> SSP). Link_Decont_Deviz ties each
                ' resource to its decont through codDeviz.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)


                'stergere link deviz general
                txtSelect = " DELETE FROM L " & vbCrLf & _
                            " FROM Link_DevizGeneralStructura_Structura AS L INNER JOIN " & vbCrLf & _
                            "      Structura AS S  ON  L.codStructura_Deviz=S.codStructura INNER JOIN " & vbCrLf & _
                            "      Structura AS S1 ON  S.codParinte=S1.codStructura " & vbCrLf & _
                            " WHERE S1.codParinte=" & codInvestitieDeSters.ToString
                ' Link rows whose codStructura_Deviz is a grandchild of X.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                'stergere link dosar raportare structura
                txtSelect = " DELETE FROM L " & vbCrLf & _
                            " FROM Link_DosarRaportare_Structura AS L INNER JOIN" & vbCrLf & _
                            "      DosarRaportare AS S ON L.codDosarRaportare=S.codDosarRaportare INNER JOIN " & vbCrLf & _
                            "      Structura AS S1     ON S.codStructura=S1.codStructura" & vbCrLf & _
                            " WHERE S1.codParinte=" & codInvestitieDeSters.ToString
                ' Link rows for DosarRaportare records attached to a direct child of X.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                'stergere deviz
                txtSelect = "DELETE FROM S " & vbCrLf & _
                            "FROM         Structura AS S INNER JOIN" & vbCrLf & _
                            "             Structura AS S1 ON S.codParinte = S1.codStructura" & vbCrLf & _
                            "WHERE     (S1.codParinte = " & codInvestitieDeSters & ")"

                ' Removes every grandchild of X. It must follow the statements above, because all
                ' of their joins pass through these rows.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                'stergere inv aterior incarcata

                txtSelect = "DELETE FROM Structura WHERE codParinte=" & codInvestitieDeSters.ToString & " OR " & _
                                                      "codStructura=" & codInvestitieDeSters.ToString

                ' Final step: X and its direct children, removed once the lower levels reached
                ' through them are gone.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                tran.Commit()
                cnn.Close()


            Catch ex As Exception
                ' Rollback is guarded because tran may already be committed, for example when a
                ' batch commit succeeded and reopening the connection then failed, and in that
                ' case Rollback throws. That error is ignored so the original message is still
                ' shown.
                Try
                    tran.Rollback()
                Catch ex1 As Exception
                End Try
                ' The failure is only reported. The loop continues with the next X, and the failed
                ' row still counts toward the return value.
                MessageBox.Show(ex.Message)
            Finally
                ' Close runs on both paths. After a successful commit the connection is already
                ' closed, and calling Close on a closed SqlConnection has no effect.
                Try
                    cnn.Close()
                Catch ex As Exception
                End Try
            End Try

        Next

        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' Runs the cascade from the loop body of stergereInvestitii666_local for one root code,
    ''' without the per-deviz batch, on a connection and transaction the caller has already opened.
    ''' It neither commits nor catches, so the caller decides whether the whole cascade stands, and
    ''' any SQL error reaches the caller.
    ''' </summary>
    Public Shared Sub stergereInvestitii666(ByVal codInvestitieDeSters As Long, ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim r As Long = 0
        Dim txtSelect As String

        'stergere resurse deviz
        txtSelect = "DELETE FROM R " & vbCrLf & _
                    "FROM         Resursa AS R INNER JOIN" & vbCrLf & _
                    "                   Deviz AS D      ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                    "                   Structura AS S  ON D.codStructura = S.codStructura INNER JOIN" & vbCrLf & _
                    "                   Structura AS S1 ON S.codParinte = S1.codStructura" & vbCrLf & _
                    "WHERE     (S1.codParinte = " & codInvestitieDeSters & ")"
        r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

        'stergere resurse decont
        txtSelect = "DELETE FROM R " & vbCrLf & _
                    "FROM         ResursaDecont AS R INNER JOIN" & vbCrLf & _
                    "                   Link_Decont_Deviz AS D ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                    "                   Decont AS SP      ON D.codDecont = SP.codDecont INNER JOIN" & vbCrLf & _
                    "                   Structura AS SSP  ON SP.codStructura = SSP.codStructura INNER JOIN" & vbCrLf & _
                    "                   Structura AS SD  ON SSP.codParinte = SD.codStructura INNER JOIN" & vbCrLf & _
                    "                   Structura AS SO ON SD.codParinte = SO.codStructura " & vbCrLf & _
                    "WHERE     (SO.codParinte = " & codInvestitieDeSters & ")"
        ' Decont resources whose decont structure is a great-grandchild of the root, using the
        ' same join chain as the batch version.
        r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

        'stergere link deviz general
        txtSelect = " DELETE FROM L " & vbCrLf & _
                    " FROM Link_DevizGeneralStructura_Structura AS L INNER JOIN " & vbCrLf & _
                    "      Structura AS S  ON  L.codStructura=S.codStructura " & vbCrLf & _
                    " WHERE S.codParinte=" & codInvestitieDeSters.ToString
        ' This link delete matches L.codStructura on the direct children of the root, whereas the
        ' batch version matches codStructura_Deviz on grandchildren.
        r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

        'Stergere link dosar raportare structura
        txtSelect = " DELETE FROM L " & vbCrLf & _
                    " FROM Link_DosarRaportare_Structura AS L INNER JOIN" & vbCrLf & _
                    "      DosarRaportare AS S ON L.codDosarRaportare=S.codDosarRaportare INNER JOIN " & vbCrLf & _
                    "      Structura AS S1     ON S.codStructura=S1.codStructura" & vbCrLf & _
                    " WHERE S1.codParinte=" & codInvestitieDeSters.ToString
        r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

        'stergere deviz
        txtSelect = "DELETE FROM S " & vbCrLf & _
                    "FROM         Structura AS S INNER JOIN" & vbCrLf & _
                    "             Structura AS S1 ON S.codParinte = S1.codStructura" & vbCrLf & _
                    "WHERE     (S1.codParinte = " & codInvestitieDeSters & ")"

        ' Grandchildren are deleted while their parents still exist, because this join needs S1.
        ' Swapping this statement with the next one would leave the grandchildren behind.
        r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

        'stergere inv aterior incarcata

        txtSelect = "DELETE FROM Structura WHERE codParinte=" & codInvestitieDeSters.ToString & " OR " & _
                                              "codStructura=" & codInvestitieDeSters.ToString

        r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)
    End Sub

    ''' <summary>
    ''' Handles -666 roots whose Nivel is numerically greater than Obiect and not greater than
    ''' Pozitie. Each root X is removed together with its direct children, their resources and their
    ''' links in one transaction per root, and the function returns the number of roots found.
    ''' </summary>
    Private Function stergereObiecte666(ByVal DenumireDB As String) As Integer
        Dim cnn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString(DenumireDB, 200))
        Dim daStructura As SqlClient.SqlDataAdapter
        Dim codInvestitieDeSters As Long
        Dim txtSelect As String
        Dim dt As DataTable
        Dim rowTable As DataRow
        Dim tran As SqlClient.SqlTransaction
        Dim r As Long = 0

        txtSelect = " SELECT codStructura,codParinte " & _
                    "FROM Structura " & _
                    "WHERE codParinte=-666 AND Nivel>" & enumNivelePaletaObiecte.Obiect & _
                          " AND Nivel<=" & enumNivelePaletaObiecte.Pozitie

        dt = New DataTable("Structura")
        daStructura = New SqlClient.SqlDataAdapter(txtSelect, cnn)
        daStructura.Fill(dt)
        For Each rowTable In dt.Rows
            codInvestitieDeSters = CLng(rowTable("codStructura"))
            cnn.Open()

            tran = cnn.BeginTransaction
            Try

                'stergere resurse deviz
                txtSelect = "DELETE FROM R " & vbCrLf & _
                            "FROM         Resursa AS R INNER JOIN" & vbCrLf & _
                            "                   Deviz AS D      ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                            "                   Structura AS S  ON D.codStructura = S.codStructura " & vbCrLf & _
                            "WHERE     (S.codParinte = " & codInvestitieDeSters & ")"
                ' Resursa rows of Deviz records attached to direct children of X.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)


                'stergere resurse decont
                txtSelect = "DELETE FROM R " & vbCrLf & _
                            "FROM         ResursaDecont AS R INNER JOIN" & vbCrLf & _
                            "                   Link_Decont_Deviz AS D ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                            "                   Decont AS SP      ON D.codDecont = SP.codDecont INNER JOIN" & vbCrLf & _
                            "                   Structura AS SSP  ON SP.codStructura = SSP.codStructura INNER JOIN" & vbCrLf & _
                            "                   Structura AS SD  ON SSP.codParinte = SD.codStructura " & vbCrLf & _
                            "WHERE     (SD.codParinte = " & codInvestitieDeSters & ")"
                ' Decont resources whose decont structure is a grandchild of X (X -> SD -> SSP).
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                'stergere link deviz general
                txtSelect = " DELETE FROM L " & vbCrLf & _
                            " FROM Link_DevizGeneralStructura_Structura AS L INNER JOIN " & vbCrLf & _
                            "      Structura AS S  ON  L.codStructura_Deviz=S.codStructura" & vbCrLf & _
                            " WHERE S.codParinte=" & codInvestitieDeSters.ToString
                ' This statement and the next remove link rows that point at direct children of X,
                ' joined while those children still exist.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                'Stergere link dosar raportare structura
                txtSelect = " DELETE FROM L " & vbCrLf & _
                            " FROM Link_DosarRaportare_Structura AS L INNER JOIN " & vbCrLf & _
                            "      Structura AS S  ON  L.codStructura=S.codStructura" & vbCrLf & _
                            " WHERE S.codParinte=" & codInvestitieDeSters.ToString
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                txtSelect = " DELETE FROM Link_DosarRaportare_Structura " & vbCrLf & _
                            " WHERE codStructura=" & codInvestitieDeSters.ToString
                ' X itself can also be linked to a dosar, so its own link rows are removed before
                ' X is deleted below.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                'stergere obiecte

                txtSelect = "DELETE FROM Structura WHERE codParinte=" & codInvestitieDeSters.ToString & " OR " & _
                                                      "codStructura=" & codInvestitieDeSters.ToString

                ' Removes X and its direct children in one statement, after everything that joins
                ' through them.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                tran.Commit()
                cnn.Close()


            Catch ex As Exception
                Try
                    tran.Rollback()
                Catch ex1 As Exception
                End Try
                MessageBox.Show(ex.Message)
            Finally
                Try
                    cnn.Close()
                Catch ex As Exception
                End Try
            End Try
        Next

        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' Deletes -666 roots at Deviz or SubCapitol level, one transaction per root, each through
    ''' interogariStergereDevize666. Returns the number of roots found.
    ''' </summary>
    Private Function stergereDevize666(ByVal DenumireDB As String) As Integer
        Dim cnn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString(DenumireDB, 200))
        Dim daStructura As SqlClient.SqlDataAdapter
        Dim codInvestitieDeSters As Long
        Dim txtSelect As String
        Dim dt As DataTable
        Dim rowTable As DataRow
        Dim tran As SqlClient.SqlTransaction

        txtSelect = " SELECT codStructura,codParinte " & _
                    "FROM Structura " & _
                    "WHERE codParinte=-666 AND (Nivel=" & enumNivelePaletaObiecte.Deviz & " OR " & _
                                            "Nivel=" & enumNivelePaletaObiecte.SubCapitol & ")"

        dt = New DataTable("Structura")
        daStructura = New SqlClient.SqlDataAdapter(txtSelect, cnn)
        daStructura.Fill(dt)
        For Each rowTable In dt.Rows
            codInvestitieDeSters = CLng(rowTable("codStructura"))
            cnn.Open()

            tran = cnn.BeginTransaction
            Try
                ' The helper only executes the statements. Committing stays here, so a root's
                ' deletes either all stand or all roll back.
                Me.interogariStergereDevize666(cnn, tran, codInvestitieDeSters)

                tran.Commit()
                cnn.Close()

            Catch ex As Exception
                Try
                    tran.Rollback()
                Catch ex1 As Exception
                End Try
                MessageBox.Show(ex.Message)
            Finally
                Try
                    cnn.Close()
                Catch ex As Exception
                End Try
            End Try

        Next

        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' Handles -666 roots at the package levels and at ComparativInvestitii. Each root and its
    ''' direct children are removed in one transaction.
    ''' </summary>
    Private Function stergereAlteStructuri(ByVal DenumireDB As String) As Integer
        Dim cnn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString(DenumireDB, 200))
        Dim daStructura As SqlClient.SqlDataAdapter
        Dim codInvestitieDeSters As Long
        Dim txtSelect As String
        Dim dt As DataTable
        Dim rowTable As DataRow
        Dim tran As SqlClient.SqlTransaction
        Dim r As Long

        txtSelect = " SELECT codStructura,codParinte, Nivel" & _
                    " FROM Structura " & _
                    "WHERE codParinte=-666 AND (    Nivel=" & enumNivelePaletaObiecte.PachetLucrariConex & _
                                              " OR     Nivel=" & enumNivelePaletaObiecte.PachetLucrariGeneral & _
                                              " OR     Nivel=" & enumNivelePaletaObiecte.PachetLucrariInstalatii & _
                                              " OR     Nivel=" & enumNivelePaletaObiecte.PachetLucrariObiecteExterioare & _
                                              " OR     Nivel=" & enumNivelePaletaObiecte.ComparativInvestitii & _
                             ")"

        dt = New DataTable("Structura")
        daStructura = New SqlClient.SqlDataAdapter(txtSelect, cnn)
        daStructura.Fill(dt)
        For Each rowTable In dt.Rows
            codInvestitieDeSters = CLng(rowTable("codStructura"))
            cnn.Open()

            tran = cnn.BeginTransaction
            Try
                ' For a comparativ root, the Link_ComparativInvestitii_ConfiguratiiColoane rows
                ' reached through the ComparativInvestitii record with the same codStructura are
                ' deleted first. The join starts from the Structura row, so it must run before
                ' that row is deleted.
                If CInt(rowTable("Nivel")) = enumNivelePaletaObiecte.ComparativInvestitii Then
                    txtSelect = " DELETE FROM L" & _
                                " FROM Structura S INNER JOIN ComparativInvestitii CI ON S.codStructura=Ci.codStructura" & _
                                "                   INNER JOIN Link_ComparativInvestitii_ConfiguratiiColoane L ON CI.codComparativ=L.codComparativ" & _
                                "    WHERE S.codStructura=" & codInvestitieDeSters.ToString
                    r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)
                End If

                'stergere obiecte

                txtSelect = "DELETE FROM Structura WHERE codParinte=" & codInvestitieDeSters.ToString & " OR " & _
                                                      "codStructura=" & codInvestitieDeSters.ToString

                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                tran.Commit()
                cnn.Close()

            Catch ex As Exception
                Try
                    tran.Rollback()
                Catch ex1 As Exception
                End Try
                MessageBox.Show(ex.Message)
            Finally
                Try
                    cnn.Close()
                Catch ex As Exception
                End Try
            End Try

        Next

        Return dt.Rows.Count
    End Function

    ''' <summary>
    ''' Deletes one structure node D with what hangs off it: Resursa rows of Deviz records on D,
    ''' ResursaDecont rows of deconts whose structure is a child of D, D's links to deviz general
    ''' and dosar, then D and its direct children. It works inside the caller's transaction and
    ''' returns whatever executeNonQuery reported for the final Structura delete. cnn and tran are
    ''' passed ByRef but are never reassigned.
    ''' </summary>
    Private Function interogariStergereDevize666(ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction, ByRef codStructura As Long) As Integer
        Dim r As Integer
        Dim txtSelect As String

        'stergere resurse deviz
        txtSelect = "DELETE FROM R " & vbCrLf & _
                    "FROM         Resursa AS R INNER JOIN" & vbCrLf & _
                    "             Deviz AS D ON R.codDeviz = D.codDeviz " & vbCrLf & _
                    "WHERE     D.codStructura = " & codStructura.ToString
        r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

        'stergere resurse decont
        txtSelect = "DELETE FROM R " & vbCrLf & _
                    "FROM         ResursaDecont AS R INNER JOIN" & vbCrLf & _
                    "                   Link_Decont_Deviz AS D ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                    "                   Decont AS SP      ON D.codDecont = SP.codDecont INNER JOIN" & vbCrLf & _
                    "                   Structura AS SSP  ON SP.codStructura = SSP.codStructura " & vbCrLf & _
                    "WHERE     (SSP.codParinte = " & codStructura & ")"
        ' The decont join stops at SSP, so it matches only deconts whose structure row is a direct
        ' child of D.
        r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)


        'stergere link deviz general
        txtSelect = " DELETE FROM Link_DevizGeneralStructura_Structura " & vbCrLf & _
                    " WHERE codStructura_Deviz=" & codStructura.ToString
        r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

        'stergere link dosar raportare structura
        txtSelect = " DELETE FROM Link_DosarRaportare_Structura " & vbCrLf & _
                    " WHERE codStructura=" & codStructura.ToString
        r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

        'stergere deviz
        txtSelect = "DELETE FROM Structura WHERE codParinte=" & codStructura.ToString & " OR " & _
                                         "codStructura=" & codStructura.ToString

        ' Runs last, because the decont join above reaches its rows through the child rows deleted
        ' here.
        r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

        Return r
    End Function

    ''' <summary>
    ''' Shared variant that clears subtrees under roots whose parent is 3 or 5 and whose Nivel is
    ''' below Obiect. For each root C it removes resources and links four levels deep, then the
    ''' nodes at levels 3, 2 and 1 under C, and finally C itself, all in one transaction. Returns
    ''' the number of roots found.
    ''' </summary>
    Public Shared Function stergereColectiiArhDel(ByVal DenumireDB As String, ByVal tipColectie As enum_tipColectie) As Integer
        Dim cnn As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString(DenumireDB))
        Dim daStructura As SqlClient.SqlDataAdapter
        Dim codInvestitieDeSters As Long
        Dim txtSelect As String
        Dim dt As DataTable
        Dim rowTable As DataRow
        Dim tran As SqlClient.SqlTransaction
        Dim r As Long

        txtSelect = "SELECT codStructura,codParinte FROM Structura WHERE (codParinte=3 OR codParinte=5) AND Nivel<" & enumNivelePaletaObiecte.Obiect

        dt = New DataTable("Structura")
        daStructura = New SqlClient.SqlDataAdapter(txtSelect, cnn)
        daStructura.Fill(dt)
        For Each rowTable In dt.Rows
            codInvestitieDeSters = CLng(rowTable("codStructura"))
            cnn.Open()

            tran = cnn.BeginTransaction
            Try

                'stergere resurse deviz
                txtSelect = "DELETE FROM R " & vbCrLf & _
                            "FROM         Resursa AS R INNER JOIN" & vbCrLf & _
                            "                   Deviz AS D      ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                            "                   Structura AS S  ON D.codStructura = S.codStructura INNER JOIN" & vbCrLf & _
                            "                   Structura AS S1 ON S.codParinte = S1.codStructura INNER JOIN" & vbCrLf & _
                            "                   Structura AS S2 ON S1.codParinte = S2.codStructura " & vbCrLf & _
                            "WHERE     (S2.codParinte = " & codInvestitieDeSters & ")"
                ' Resursa rows of Deviz records on level-3 nodes under C (C -> S2 -> S1 -> S).
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                'stergere resurse decont
                txtSelect = "DELETE FROM R " & vbCrLf & _
                            "FROM         ResursaDecont AS R INNER JOIN" & vbCrLf & _
                            "                   Link_Decont_Deviz AS D ON R.codDeviz = D.codDeviz INNER JOIN" & vbCrLf & _
                            "                   Decont AS SP      ON D.codDecont = SP.codDecont INNER JOIN" & vbCrLf & _
                            "                   Structura AS SSP  ON SP.codStructura = SSP.codStructura INNER JOIN" & vbCrLf & _
                            "                   Structura AS SD  ON SSP.codParinte = SD.codStructura INNER JOIN" & vbCrLf & _
                            "                   Structura AS SO ON SD.codParinte = SO.codStructura INNER JOIN" & vbCrLf & _
                            "                   Structura AS SI ON SO.codParinte = SI.codStructura " & vbCrLf & _
                            "WHERE     (SI.codParinte = " & codInvestitieDeSters & ")"
                ' Decont resources whose decont structure lies four levels below C (C -> SI -> SO
                ' -> SD -> SSP).
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)


                'stergere link deviz general
                txtSelect = " DELETE FROM L " & vbCrLf & _
                            " FROM Link_DevizGeneralStructura_Structura AS L INNER JOIN " & vbCrLf & _
                            "      Structura AS DG  ON  L.codStructura=DG.codStructura INNER JOIN" & vbCrLf & _
                            "      Structura AS SI  ON DG.codParinte = SI.codStructura " & vbCrLf & _
                            " WHERE SI.codParinte=" & codInvestitieDeSters
                ' Link rows whose codStructura is a grandchild of C.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                'stergere link dosar raportare structura
                txtSelect = " DELETE FROM L " & vbCrLf & _
                            " FROM Link_DosarRaportare_Structura AS L INNER JOIN" & vbCrLf & _
                            "      DosarRaportare AS S ON L.codDosarRaportare=S.codDosarRaportare INNER JOIN " & vbCrLf & _
                            "      Structura AS DR     ON S.codStructura=DR.codStructura INNER JOIN" & vbCrLf & _
                            "      Structura AS SI     ON DR.codParinte=SI.codStructura" & vbCrLf & _
                            " WHERE SI.codParinte=" & codInvestitieDeSters
                ' Dosar links for DosarRaportare records whose structure is a grandchild of C.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                'stergere deviz
                txtSelect = "DELETE FROM S " & vbCrLf & _
                            "FROM         Structura AS S INNER JOIN" & vbCrLf & _
                            "             Structura AS S1 ON S.codParinte = S1.codStructura INNER JOIN" & vbCrLf & _
                                         "             Structura AS S2 ON S1.codParinte = S2.codStructura" & vbCrLf & _
                            "WHERE     (S2.codParinte = " & codInvestitieDeSters & ")"

                ' Level 3 is removed first. The next statement then removes level 2, and the last
                ' one removes level 1 and C, so each join still finds the parent rows it needs.
                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                txtSelect = "DELETE FROM S " & vbCrLf & _
                            "FROM         Structura AS S INNER JOIN" & vbCrLf & _
                            "             Structura AS S1 ON S.codParinte = S1.codStructura" & vbCrLf & _
                            "WHERE     (S1.codParinte = " & codInvestitieDeSters & ")"

                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                'stergere inv aterior incarcata

                txtSelect = "DELETE FROM Structura WHERE codParinte=" & codInvestitieDeSters.ToString & " OR " & _
                                                      "codStructura=" & codInvestitieDeSters.ToString

                r = GarneTo.Utilitare.utilDB.executeNonQuery(txtSelect, cnn, tran)

                tran.Commit()
                cnn.Close()


            Catch ex As Exception
                Try
                    tran.Rollback()
                Catch ex1 As Exception
                End Try
                MessageBox.Show(ex.Message)
            Finally
                Try
                    cnn.Close()
                Catch ex As Exception
                End Try
            End Try

        Next

        Return dt.Rows.Count
    End Function

#End Region



End Class
