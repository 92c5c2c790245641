' Handles the equipment grid's paste and cut commands, and fills prices into the selected
' attached-equipment rows from either the offers data or the investment data. The six price menu
' items each pass a price kind (actual, maximum or minimum) and a domain to preluarePreturi. For
' investments, that method first asks for a set of structures in a tree dialog, then asks
' frmPreluarePret for a matching criterion. For each selected grid row it builds a parameterized
' SQL query from that row's Simbol, UM, Denumire and supplier, reads the result and writes price,
' currency, date and supplier back into the row. getCoduriStructuriCopii builds the structure list
' and adaugaParametruText builds the SQL parameters.
Option Compare Text
Imports GarneTo.Utilitare.utilControale
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents

Partial Public Class frmAtasareEchipamente
    Inherits System.Windows.Forms.Form


#Region " Paste "
    ''' <summary>
    ''' Rows held in _randuriCopy are replayed one by one. A row for which ExistaEchipament is false
    ''' goes to adaugaEchipamentNouCopy. Otherwise _nrCopy is raised first and the row goes to
    ''' adaugaEchipamenteCopy, so the counter already holds its new value when that call runs. An
    ''' empty _randuriCopy does nothing.
    ''' </summary>
    Private Sub tsb___Paste_Click(sender As Object, e As System.EventArgs) Handles tsb___Paste.Click, tsmiPaste.Click
        For Each dr In _randuriCopy
            If Not ExistaEchipament(dr) Then
                adaugaEchipamentNouCopy(dr)
            Else
                ' Only rows that already exist raise _nrCopy; rows added as new equipment leave it
                ' unchanged.
                _nrCopy += 1
                adaugaEchipamenteCopy(dr)
            End If
        Next
    End Sub
#End Region


    ''' <summary>
    ''' The copy handler runs before stergereEchipament, while the rows being cut are still present
    ''' and selected.
    ''' </summary>
    Private Sub tsmiCut_Click(sender As Object, e As System.EventArgs) Handles tsb___Cut.Click, tsmiCut.Click
        tsb___Copy_Click(sender, e)
        stergereEchipament()
    End Sub

    Private Sub tsmiModificareEchipament_Click(sender As System.Object, e As System.EventArgs) Handles tsmiModificareEchipament.Click
        modificareEchipament()
    End Sub

    ''' <summary>
    ''' The six price menu items differ only in the pair they pass: actual, maximum or minimum
    ''' price, from offers or from investments. The average kind is never passed from here, and
    ''' preluarePreturi throws for it.
    ''' </summary>
    Private Sub tsmiPretActualOferte_Click(sender As System.Object, e As System.EventArgs) Handles tsmiPretActualOferte.Click
        preluarePreturi(enum_tipCalculPret.actual, enum_domeniuBD.Oferte)
    End Sub

    Private Sub tsmiPretMaximOferte_Click(sender As System.Object, e As System.EventArgs) Handles tsmiPretMaximOferte.Click
        preluarePreturi(enum_tipCalculPret.maximum, enum_domeniuBD.Oferte)
    End Sub

    Private Sub tsmiPretMinimOferte_Click(sender As System.Object, e As System.EventArgs) Handles tsmiPretMinimOferte.Click
        preluarePreturi(enum_tipCalculPret.minim, enum_domeniuBD.Oferte)
    End Sub

    Private Sub tsmiPretActualInvestitii_Click(sender As System.Object, e As System.EventArgs) Handles tsmiPretActualInvestitii.Click
        preluarePreturi(enum_tipCalculPret.actual, enum_domeniuBD.Investitii)
    End Sub

    Private Sub tsmiPretMaximInvestitii_Click(sender As System.Object, e As System.EventArgs) Handles tsmiPretMaximInvestitii.Click
        preluarePreturi(enum_tipCalculPret.maximum, enum_domeniuBD.Investitii)
    End Sub

    Private Sub tsmiPretMinimInvestitii_Click(sender As System.Object, e As System.EventArgs) Handles tsmiPretMinimInvestitii.Click
        preluarePreturi(enum_tipCalculPret.minim, enum_domeniuBD.Investitii)
    End Sub

    ''' <summary>
    ''' Fills Pret, Moneda, DataPret, DenumirePartener and codPartener of each selected grid row
    ''' from the database. The domain picks the source tables, the kind picks between the
    ''' latest-dated price and an aggregate, and the criterion from frmPreluarePret decides how a
    ''' row is matched to stored equipment. Cancelling either dialog, or picking no structure,
    ''' returns before any row is touched.
    ''' </summary>
    Private Sub preluarePreturi(tip As enum_tipCalculPret, domeniu As enum_domeniuBD)
        Const Simbol As String = "simbol"
        ' The average kind is refused up front with an exception, before any dialog opens or any
        ' query is built.
        If tip = enum_tipCalculPret.mediu Then
            Throw New Exception("Nu se poate utiliza pretul mediu.")
        End If
        ' Comma list of structure codes used in the IN (...) clauses of the investment queries; it
        ' stays empty for offers, where it is not read.
        Dim sirStructuriInvestitii = String.Empty
        Select Case domeniu
            Case enum_domeniuBD.Oferte

            Case enum_domeniuBD.Investitii
                ' The tree is restricted through _conditieNivel to nodes above the estimate level
                ' or at structure level, and gets checkboxes so several branches can be picked at
                ' once.
                Dim frm = New frmTreeCuCheck(frmTreeCuCheck.enum_SursaTree.Investitii, False) With {._conditieNivel = "Nivel < " & enum_nivelSurseTree.deviz & " OR Nivel = " & enum_nivelSurseTree.Structura}
                frm.chkCuResurse.Visible = False
                frm.Label1.Text = String.Empty
                frm.trvInvestitii.CheckBoxes = True
                If frm.ShowDialog <> DialogResult.OK Then
                    Return
                Else
                    Dim dtTreeFrm = frm.DateTree
                    ' A checked structure adds its own code. A checked higher node adds every
                    ' structure below it through getCoduriStructuriCopii, whether those children
                    ' are checked or not. Each entry carries a leading ', ', so checking node 5
                    ' (with child structures 7 and 9) plus structure 12 can give ', 7, 9, 12'
                    ' before stergeVirgulaInitiala is called. A structure reached twice is listed
                    ' twice, which an IN list accepts.
                    For Each drLink As DSDate.TreeViewSourceRow In dtTreeFrm.Select(dtTreeFrm.CheckedColumn.ColumnName & " = True")
                        If drLink.Nivel = enum_nivelSurseTree.Structura Then
                            sirStructuriInvestitii &= ", " & drLink.codNod
                        Else
                            Dim sirStructuriSelectate = getCoduriStructuriCopii(dtTreeFrm, drLink.codNod)
                            If Not IsNothing(sirStructuriSelectate) AndAlso Not sirStructuriSelectate = "" Then
                                sirStructuriInvestitii &= sirStructuriSelectate
                            End If
                        End If
                    Next
                    stergeVirgulaInitiala(sirStructuriInvestitii)
                    ' No structure under the checked nodes means nothing to search, so the method
                    ' ends before the criterion dialog is shown.
                    If sirStructuriInvestitii = "" Then
                        Return
                    End If
                End If
            Case Else
        End Select
        ' A Nothing result, or a result without a criterion, is treated as a cancel and leaves all
        ' rows unchanged.
        Dim rezultat = frmPreluarePret.getEchivalare
        If IsNothing(rezultat) OrElse IsNothing(rezultat.Echivalare) Then
            Return
        End If

        ' Each selected row gets its own query and its own parameter list, so the fixed names
        ' @Simbol, @UM, @Denumire and @DenumirePartener never clash. Within one query each name is
        ' added at most once.
        For Each dgvr In randuriCuSelectie(dgvEchipamenteAtasate)
            Dim dr = CType(dgvr.DataBoundItem, DataRowView).Row
            Dim drE = CType(dr, dsEchipamente.EchipamenteAtasateRow)
            Dim sql As String
            Dim parametri = New List(Of SqlClient.SqlParameter)
            Select Case domeniu
                Case enum_domeniuBD.Oferte
                    If tip = enum_tipCalculPret.actual Then
                        ' Latest offer price. The subquery finds the newest PretEchipament date
                        ' per Simbol, UM and Denumire among equipment meeting the criterion. The
                        ' outer join then takes the price rows with that date for equipment having
                        ' the same three values. Two price rows sharing that date both come back.
                        sql = "SELECT     PretEchipament.Pret, PretEchipament.Moneda, PretEchipament.Data AS DataPret, Parteneri_1.codPartener, Parteneri_1.Denumire AS DenumirePartener" & vbCrLf &
                              "FROM         PretEchipament INNER JOIN" & vbCrLf &
                              "                          (SELECT     MAX(PretEchipament_1.Data) AS Data, Echipamente.Simbol, Echipamente.UM, 	Echipamente.Denumire" & vbCrLf &
                              "                            FROM          PretEchipament AS PretEchipament_1 INNER JOIN" & vbCrLf &
                              "                                                   Echipamente ON PretEchipament_1.codEchipament = Echipamente.codEchipament INNER JOIN" & vbCrLf &
                              "                                                   Parteneri ON Echipamente.codPartener = Parteneri.codPartener" & vbCrLf &
                              "                            WHERE      ("
                        ' With the SimbolDenumireUm criterion a NULL symbol is read as '', so it
                        ' can match a grid row whose symbol is empty. The other criteria use plain
                        ' equality, under which a NULL symbol never matches.
                        Select Case rezultat.Echivalare
                            Case frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                sql &= "ISNULL(Echipamente." & Simbol & ", '') = " & adaugaParametruText(parametri, "@Simbol", dr.Item(_dtEchipamenteAtasate.SimbolColumn.ColumnName).ToString())
                            Case Else
                                sql &= "Echipamente." & Simbol & " = " & adaugaParametruText(parametri, "@Simbol", dr.Item(_dtEchipamenteAtasate.SimbolColumn.ColumnName).ToString())
                        End Select
                        sql &= ")"
                        Select Case rezultat.Echivalare
                            ' The criteria are nested: SimbolUm adds the UM test, SimbolDenumireUm
                            ' adds UM and Denumire, and any other criterion matches on Simbol
                            ' alone. For a row with Simbol 'A1' and UM 'buc' under SimbolUm, the
                            ' filter reads (Echipamente.simbol = @Simbol) AND (Echipamente.UM =
                            ' @UM).
                            Case frmPreluarePret.enum_CriteriuEchivalare.SimbolUm, frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                sql &= " AND (Echipamente.UM = " & adaugaParametruText(parametri, "@UM", dr.Item(_dtEchipamenteAtasate.UMColumn.ColumnName).ToString()) & ")"
                                Select Case rezultat.Echivalare
                                    Case frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                        sql &= " AND (Echipamente.Denumire = " & adaugaParametruText(parametri, "@Denumire", dr.Item(_dtEchipamenteAtasate.DenumireColumn.ColumnName).ToString()) & ")"
                                End Select
                        End Select
                        ' The restriction to the row's current supplier applies only when that row
                        ' has a supplier name; otherwise the option is ignored and every supplier
                        ' is searched.
                        If rezultat.DoarFurnizorulCurent AndAlso Not drE.IsDenumirePartenerNull Then
                            sql &= " AND " & vbCrLf &
                                   "                                                   (Parteneri.Denumire = " & adaugaParametruText(parametri, "@DenumirePartener", drE.DenumirePartener) & ")"
                        End If
                        ' The subquery always groups by Simbol, UM and Denumire. A Simbol-only
                        ' criterion can therefore yield several groups, each with its own latest
                        ' date, and the reader keeps only the last row returned.
                        sql &= vbCrLf & "                            GROUP BY Echipamente.Simbol, Echipamente.UM, 	Echipamente.Denumire) AS qPretEchipament ON PretEchipament.Data = qPretEchipament.Data INNER JOIN" & vbCrLf &
                               "                      Echipamente AS Echipamente_1 ON PretEchipament.codEchipament = Echipamente_1.codEchipament AND " & vbCrLf
                        ' The join back uses the same NULL-as-empty rule for Simbol as the filter
                        ' above, so a NULL-symbol group found under SimbolDenumireUm still reaches
                        ' its price rows.
                        Select Case rezultat.Echivalare
                            Case frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                sql &= "ISNULL(qPretEchipament.Simbol, '') = ISNULL(Echipamente_1.Simbol, '')"
                            Case Else
                                sql &= "qPretEchipament.Simbol = Echipamente_1.Simbol"

                        End Select
                        sql &= " AND " & vbCrLf &
                               "                      qPretEchipament.UM = Echipamente_1.UM AND qPretEchipament.Denumire = Echipamente_1.Denumire INNER JOIN" & vbCrLf &
                               "                      Parteneri AS Parteneri_1 ON Echipamente_1.codPartener = Parteneri_1.codPartener"
                    Else
                        ' Maximum or minimum offer price. The subquery applies the function named
                        ' by getNumeFunctie to the lei prices of vPretEchipamentLei, grouped by
                        ' equipment values and supplier name. The criterion goes into HAVING,
                        ' which may use these columns because they are grouped.
                        sql = "SELECT     PretEchipament.Pret, PretEchipament.Moneda, PretEchipament.Data AS DataPret, Parteneri_1.codPartener, ISNULL(Parteneri_1.Denumire, 'Pret mediu') AS DenumirePartener" & vbCrLf &
                              "FROM         (SELECT     Echipamente.Simbol, Echipamente.UM, 	Echipamente.Denumire, Parteneri.Denumire AS DenumirePartener, " & getNumeFunctie(tip) & "(vPretEchipamentLei.PretLei) " & vbCrLf &
                              "                                              AS PretLei" & vbCrLf &
                              "                       FROM          vPretEchipamentLei INNER JOIN" & vbCrLf &
                              "                                              Echipamente ON vPretEchipamentLei.codEchipament = Echipamente.codEchipament LEFT JOIN" & vbCrLf &
                              "                                              Parteneri ON Echipamente.codPartener = Parteneri.codPartener" & vbCrLf &
                              "                       GROUP BY Echipamente.Simbol, Echipamente.UM, 	Echipamente.Denumire, Parteneri.Denumire" & vbCrLf &
                              "                       HAVING      ("
                        ' Same Simbol, UM and Denumire matching rules as the latest-price branch,
                        ' applied here in HAVING.
                        Select Case rezultat.Echivalare
                            Case frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                sql &= "ISNULL(Echipamente.Simbol, '') = " & adaugaParametruText(parametri, "@Simbol", dr.Item(_dtEchipamenteAtasate.SimbolColumn.ColumnName).ToString())
                            Case Else
                                sql &= "Echipamente." & Simbol & " = " & adaugaParametruText(parametri, "@Simbol", dr.Item(_dtEchipamenteAtasate.SimbolColumn.ColumnName).ToString())
                        End Select
                        sql &= ")"

                        Select Case rezultat.Echivalare
                            Case frmPreluarePret.enum_CriteriuEchivalare.SimbolUm, frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                sql &= " AND (Echipamente.UM = " & adaugaParametruText(parametri, "@UM", dr.Item(_dtEchipamenteAtasate.UMColumn.ColumnName).ToString()) & ")"
                                Select Case rezultat.Echivalare
                                    Case frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                        sql &= " AND (Echipamente.Denumire = " & adaugaParametruText(parametri, "@Denumire", dr.Item(_dtEchipamenteAtasate.DenumireColumn.ColumnName).ToString()) & ")"
                                End Select
                        End Select
                        ' The supplier test also sits in HAVING; it is allowed there because
                        ' Parteneri.Denumire is one of the grouped columns.
                        If rezultat.DoarFurnizorulCurent AndAlso Not drE.IsDenumirePartenerNull Then
                            sql &= " AND " & vbCrLf &
                                   "                                              (Parteneri.Denumire = " & adaugaParametruText(parametri, "@DenumirePartener", drE.DenumirePartener) & ")"
                        End If
                        ' The aggregate is joined back on the price value and on Simbol, UM and
                        ' Denumire. Grouping also by supplier yields one aggregate per supplier,
                        ' so several rows may return and the last one read wins.
                        sql &= ") AS qPretFunctie INNER JOIN" & vbCrLf &
                               "                      vPretEchipamentLei AS vPretEchipamentLei_1 ON qPretFunctie.PretLei = vPretEchipamentLei_1.PretLei INNER JOIN" & vbCrLf &
                               "                      PretEchipament ON vPretEchipamentLei_1.codPretEchipament = PretEchipament.codPretEchipament INNER JOIN" & vbCrLf &
                               "                      Echipamente AS Echipamente_1 ON PretEchipament.codEchipament = Echipamente_1.codEchipament AND ISNULL(Echipamente_1.Simbol, '') = ISNULL(qPretFunctie.Simbol, '') AND Echipamente_1.UM = qPretFunctie.UM AND Echipamente_1.Denumire = qPretFunctie.Denumire INNER JOIN" & vbCrLf &
                               "                      Parteneri AS Parteneri_1 ON Echipamente_1.codPartener = Parteneri_1.codPartener"
                    End If

                Case enum_domeniuBD.Investitii
                    ' The empty-list guard is repeated so the IN clauses below never receive an
                    ' empty list.
                    If String.IsNullOrEmpty(sirStructuriInvestitii) Then
                        Exit Sub
                    End If
                    ' Latest investment price. The subquery takes the newest DataPret per Simbol,
                    ' UM and Denumire among equipment of the chosen structures, and of the current
                    ' supplier when asked. The outer query returns the rows with that date, again
                    ' limited to the chosen structures.
                    If tip = enum_tipCalculPret.actual Then
                        sql = "SELECT     Echipament.Pret, Echipament.Moneda, Echipament.DataPret, Echipament.codPartener, Echipament.DenumirePartener" & vbCrLf &
                              "FROM         Echipament INNER JOIN" & vbCrLf &
                              "                          (SELECT     Simbol, UM, Denumire, MAX(DataPret) AS DataPret" & vbCrLf &
                              "                            FROM          Echipament AS Echipament_1" & vbCrLf &
                              "                           WHERE (codStructura IN (" & sirStructuriInvestitii & "))"
                        ' The supplier filter sits in WHERE, before grouping, so the latest date
                        ' is taken over that supplier's rows only.
                        If rezultat.DoarFurnizorulCurent AndAlso Not drE.IsDenumirePartenerNull Then
                            sql &= "                            AND      (DenumirePartener = " & adaugaParametruText(parametri, "@DenumirePartener", drE.DenumirePartener) & ")" & vbCrLf
                        End If
                        sql &= "                            GROUP BY Simbol, UM, Denumire" & vbCrLf &
                               "                            HAVING      ("
                        Select Case rezultat.Echivalare
                            Case frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                sql &= "ISNULL(Simbol, '') = " & adaugaParametruText(parametri, "@Simbol", dr.Item(_dtEchipamenteAtasate.SimbolColumn.ColumnName).ToString())
                            Case Else
                                sql &= "Simbol = " & adaugaParametruText(parametri, "@Simbol", dr.Item(_dtEchipamenteAtasate.SimbolColumn.ColumnName).ToString())
                        End Select
                        sql &= ")"
                        Select Case rezultat.Echivalare
                            Case frmPreluarePret.enum_CriteriuEchivalare.SimbolUm, frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                sql &= " AND (UM = " & adaugaParametruText(parametri, "@UM", dr.Item(_dtEchipamenteAtasate.UMColumn.ColumnName).ToString()) & ")"
                                Select Case rezultat.Echivalare
                                    Case frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                        sql &= " AND (Denumire = " & adaugaParametruText(parametri, "@Denumire", dr.Item(_dtEchipamenteAtasate.DenumireColumn.ColumnName).ToString()) & ")"
                                End Select
                        End Select
                        ' The join conditions repeat the filter rules: NULL is read as an empty
                        ' Simbol only for SimbolDenumireUm, and UM, Denumire and the latest date
                        ' must be equal.
                        sql &= ") AS qEchipament ON "
                        Select Case rezultat.Echivalare
                            Case frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                sql &= "ISNULL(Echipament.Simbol, '') = ISNULL(qEchipament.Simbol, '')"
                            Case Else
                                sql &= "Echipament.Simbol = qEchipament.Simbol"
                        End Select
                        sql &= " AND " & vbCrLf &
                               "                      Echipament.UM = qEchipament.UM AND Echipament.Denumire = qEchipament.Denumire AND Echipament.DataPret = qEchipament.DataPret" & vbCrLf &
                               "                      WHERE Echipament.codStructura IN (" & sirStructuriInvestitii & ")"
                    Else
                        ' Maximum or minimum investment price runs in two steps. First, SELECT
                        ' INTO builds table tmpEchipamentLei from the matching rows of the chosen
                        ' structures, with Pret in lei. A row in 'lei' keeps its price; any other
                        ' currency is multiplied by its structure's cursEuro.
                        sql = "SELECT     Echipament.codEchipament, Echipament.codStructura, Echipament.Pozitie, Echipament.Simbol, Echipament.UM, Echipament.Denumire, " & vbCrLf &
                              "                      CASE WHEN echipament.moneda = 'lei' THEN Echipament.Pret ELSE echipament.Pret * Structura.cursEuro END AS Pret" & vbCrLf &
                              "INTO            tmpEchipamentLei" & vbCrLf &
                              "FROM         Echipament INNER JOIN" & vbCrLf &
                              "                      Structura ON Echipament.codStructura = Structura.codStructura" & vbCrLf &
                              "WHERE     ("
                        Select Case rezultat.Echivalare
                            Case frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                sql &= "ISNULL(Echipament.Simbol, '') = " & adaugaParametruText(parametri, "@Simbol", dr.Item(_dtEchipamenteAtasate.SimbolColumn.ColumnName).ToString())
                            Case Else
                                sql &= "Echipament.Simbol = " & adaugaParametruText(parametri, "@Simbol", dr.Item(_dtEchipamenteAtasate.SimbolColumn.ColumnName).ToString())
                        End Select
                        sql &= ")"
                        Select Case rezultat.Echivalare
                            Case frmPreluarePret.enum_CriteriuEchivalare.SimbolUm, frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                sql &= " AND (Echipament.UM = " & adaugaParametruText(parametri, "@UM", dr.Item(_dtEchipamenteAtasate.UMColumn.ColumnName).ToString()) & ")"
                                Select Case rezultat.Echivalare
                                    Case frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                        sql &= " AND (Echipament.Denumire = " & adaugaParametruText(parametri, "@Denumire", dr.Item(_dtEchipamenteAtasate.DenumireColumn.ColumnName).ToString()) & ") "
                                End Select
                        End Select
                        sql &= vbCrLf &
                               "                      AND (Echipament.codStructura IN (" & sirStructuriInvestitii & "))"
                        If rezultat.DoarFurnizorulCurent AndAlso Not drE.IsDenumirePartenerNull Then
                            sql &= " AND (Echipament.DenumirePartener = " & adaugaParametruText(parametri, "@DenumirePartener", drE.DenumirePartener) & ")"
                        End If
                        ' The table is created on a separate connection that is closed before the
                        ' second query opens its own. The name has no # prefix, so the table is an
                        ' ordinary one and is still there for the next connection.
                        Using connTmp = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
                            connTmp.Open()
                            Using cmdTmp = New SqlClient.SqlCommand(sql, connTmp)
                                cmdTmp.Parameters.AddRange(parametri.ToArray())
                                cmdTmp.ExecuteNonQuery()
                                ' Clearing detaches the parameters from cmdTmp. parametri is then
                                ' emptied as well, because the second query takes no parameters.
                                cmdTmp.Parameters.Clear()
                            End Using
                        End Using
                        parametri.Clear()
                        ' Second step. The query aggregates the lei price per Simbol, UM and
                        ' Denumire and joins back on an equal lei price. It then joins Echipament
                        ' by codEchipament, codStructura and Pozitie, so the original price and
                        ' currency are returned. Example: 100 lei and 30 in another currency at
                        ' cursEuro 5 are stored as 100 and 150; if the aggregate yields 150, the
                        ' row written back gets Pret 30 and that row's Moneda.
                        sql = "SELECT     Echipament.Pret, Echipament.Moneda, Echipament.DataPret, Echipament.codPartener, Echipament.DenumirePartener" & vbCrLf &
                              "FROM         tmpEchipamentLei INNER JOIN" & vbCrLf &
                              "                          (SELECT     Simbol, UM, Denumire, " & getNumeFunctie(tip) & "(Pret) AS Pret" & vbCrLf &
                              "                            FROM          tmpEchipamentLei AS tmpEchipamentLei_1" & vbCrLf &
                              "                            GROUP BY Simbol, UM, Denumire) AS qtmpEchipamentLei ON "
                        Select Case rezultat.Echivalare
                            Case frmPreluarePret.enum_CriteriuEchivalare.SimbolDenumireUm
                                sql &= "ISNULL(tmpEchipamentLei.Simbol, '') = ISNULL(qtmpEchipamentLei.Simbol, '')"
                            Case Else
                                sql &= "tmpEchipamentLei.Simbol = qtmpEchipamentLei.Simbol"
                        End Select
                        sql &= " AND " & vbCrLf &
                               "                      tmpEchipamentLei.UM = qtmpEchipamentLei.UM AND tmpEchipamentLei.Denumire = qtmpEchipamentLei.Denumire AND tmpEchipamentLei.Pret = qtmpEchipamentLei.Pret INNER JOIN" & vbCrLf &
                               "                      Echipament ON tmpEchipamentLei.codEchipament = Echipament.codEchipament AND tmpEchipamentLei.codStructura = Echipament.codStructura AND " & vbCrLf &
                               "                      tmpEchipamentLei.Pozitie = Echipament.Pozitie  "
                    End If
                Case Else
                    ' Any domain other than offers or investments fails here, inside the row loop,
                    ' after earlier rows may already have been updated.
                    Throw New Exception("Caz neprevazut: " & domeniu.ToString)
            End Select
            Dim conn = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            Dim dtrEchivalent As SqlClient.SqlDataReader = Nothing
            Try
                conn.Open()
                Dim cmdComanda = New SqlClient.SqlCommand(sql, conn)
                cmdComanda.Parameters.AddRange(parametri.ToArray())
                dtrEchivalent = cmdComanda.ExecuteReader
                ' Each row read overwrites the same five fields. With several result rows the last
                ' one wins; with none, the grid row keeps its old values.
                While (dtrEchivalent.Read())
                    drE.Pret = getDecimalValue(dtrEchivalent.Item("Pret"))
                    drE.Moneda = getStringValue(dtrEchivalent.Item("Moneda"))
                    drE.DataPret = getDateValue(dtrEchivalent.Item("DataPret"))
                    drE.DenumirePartener = getStringValue(dtrEchivalent.Item("DenumirePartener"))
                    drE.codPartener = getLongValue(dtrEchivalent.Item("codPartener"))
                End While
            Finally
                ' Cleanup swallows its own errors. If Open fails, dtrEchivalent is still Nothing
                ' and its Close raises an error that the empty Catch absorbs; the nested Finally
                ' still closes the connection.
                Try
                    dtrEchivalent.Close()
                Catch
                Finally
                    Try
                        conn.Close()
                    Catch
                    End Try
                End Try
            End Try
            ' The table is dropped after every row, because the next row's SELECT INTO creates a
            ' table with the same name and fails if one already exists.
            If domeniu = enum_domeniuBD.Investitii AndAlso tip <> enum_tipCalculPret.actual Then
                utilDB.executeNonQuery("DROP TABLE tmpEchipamentLei")
            End If
        Next
        ' Reached after all selected rows, even when no row found a price; saving is then enabled.
        MessageBox.Show("Actualizare terminata", "Infomatie", MessageBoxButtons.OK, MessageBoxIcon.Information)
        SalvareEnabled = True
    End Sub

    ''' <summary>
    ''' Adds an NVarChar parameter holding the value and returns its name, so callers put the
    ''' placeholder, not the value, into the SQL text. Adding the same name twice to one list gives
    ''' two parameters with that name.
    ''' </summary>
    Private Function adaugaParametruText(parametri As List(Of SqlClient.SqlParameter), nume As String, valoare As String) As String
        parametri.Add(New SqlClient.SqlParameter(nume, SqlDbType.NVarChar) With {.Value = valoare})
        Return nume
    End Function

    ''' <summary>
    ''' Depth-first walk over the tree table. Rows whose codParinte equals the given code are
    ''' visited; structures add ', code' and other nodes recurse into their own children. Returns an
    ''' empty string when there is no structure below. For children 7 (a structure) and 8, where 8
    ''' has child structure 9, the result is ', 7, 9'. Checkbox state is not read, so every
    ''' structure below is included.
    ''' </summary>
    Private Function getCoduriStructuriCopii(dtTreeFrm As DSDate.TreeViewSourceDataTable, codParinte As Long) As String
        Dim sir = String.Empty
        For Each drLink As DSDate.TreeViewSourceRow In dtTreeFrm.Select(dtTreeFrm.codParinteColumn.ColumnName & " = " & codParinte)
            If drLink.Nivel = enum_nivelSurseTree.Structura Then
                sir &= ", " & drLink.codNod
            Else
                Dim sirTemp = getCoduriStructuriCopii(dtTreeFrm, drLink.codNod)
                If Not String.IsNullOrEmpty(sirTemp) Then
                    sir &= sirTemp
                End If
            End If
        Next
        Return sir
    End Function
End Class
