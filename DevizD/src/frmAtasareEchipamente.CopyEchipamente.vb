' Copies attached equipment in the frmAtasareEchipamente form and checks whether an equipment item
' is already known. The Copy handler snapshots the selected grid rows into the shared _randuriCopy
' list and turns on Paste in every form listed in _listaInstante. adaugaEchipamenteCopy takes one
' such row and adds a renamed copy to _dtEchipamenteAtasate. It writes the same copy to the
' database in one INSERT…SELECT. The methods share the form state _dtEchipamenteAtasate,
' _tipEditor, _codStructura, _codDecont and _nrCopy. With Option Compare Text, every VB "="
' between strings in this file ignores case.
Option Compare Text

Imports System.Data.SqlClient

Imports dalreNor.Port

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports System.Data.Common


Partial Public Class frmAtasareEchipamente
    Inherits System.Windows.Forms.Form

#Region "Proprietati"

#Region "Copy Paste"

#End Region

#End Region

#Region "Copy Paste"

    ''' <summary>
    ''' Adds a copy of rand only when a catalogue row in Echipamente has the same Simbol, Denumire
    ''' and UM; otherwise it does nothing. The copy goes into _dtEchipamenteAtasate and into the
    ''' editor's own table, and both use the same new codEchipament.
    ''' </summary>
    Private Sub adaugaEchipamenteCopy(ByRef rand As dsEchipamente.EchipamenteAtasateRow)
        ' The copy is placed after the current last row: with 4 attached rows, poz is 5.
        Dim poz As Long = _dtEchipamenteAtasate.Rows.Count + 1

        Dim tabelEchipament As String = "Echipament"
        ' In the settlement (decontare) editor the copy is inserted into EchipamentDecont instead
        ' of Echipament, and the filters and INSERT below also carry codDecont.
        If _tipEditor = enum_TipEditor.Editor_Decontare Then
            tabelEchipament = "EchipamentDecont"
        End If

        ' _codStructura is inlined as a constant column, so the result's codStructura is the
        ' form's structure and not a value read from the catalogue.
        Dim sqlVerifExista As String = " SELECT " & _codStructura & " AS codStructura, codEchipament, Simbol, Denumire, UM " & _
                                   " FROM Echipamente " & _
                                  " WHERE Simbol=@Simbol AND Denumire=@Denumire AND UM=@UM"
        Dim dtExista As New DataTable()
        Dim daExista As New SqlDataAdapter(sqlVerifExista, utilDB.dataBaseConnectionString)

        ' The three keys are passed as parameters, so quotes in Simbol or Denumire need no
        ' escaping here, unlike the DataTable filter below.
        daExista.SelectCommand.Parameters.AddWithValue("@Simbol", Optim.getStringValue(rand.Simbol))
        daExista.SelectCommand.Parameters.AddWithValue("@Denumire", Optim.getStringValue(rand.Denumire))
        daExista.SelectCommand.Parameters.AddWithValue("@UM", Optim.getStringValue(rand.UM))

        daExista.Fill(dtExista)

        ' Only the first catalogue match is used for the in-memory row. If nothing matches, no row
        ' is added and nothing is written.
        If dtExista.Rows.Count > 0 Then
            Dim drExista As DataRow = dtExista.Rows(0)

            ' Builds a DataTable.Select filter, so single quotes are doubled by hand. For example,
            ' O'Ring becomes 'O''Ring'. In the settlement editor the filter is also limited to the
            ' current codDecont.
            Dim sqlSelect As String = " Simbol = '" & drExista.Item("Simbol").ToString().Replace("'", "''") & "' " & vbCrLf & _
                                      " AND Denumire = '" & drExista.Item("Denumire").ToString().Replace("'", "''") & "' " & vbCrLf & _
                                      " AND UM = '" & drExista.Item("UM").ToString().Replace("'", "''") & "' " & vbCrLf & _
                                      " AND codStructura = " & _codStructura & _
                                      IIf(_tipEditor = enum_TipEditor.Editor_Decontare, vbCrLf & " AND codDecont=" & _codDecont, "").ToString()

            ' These are the rows already attached in this structure (and settlement) with the same
            ' keys as the catalogue item.
            Dim erExistaAsoc() As dsEchipamente.EchipamenteAtasateRow = _dtEchipamenteAtasate.Select(sqlSelect)

            ' A new code is taken from clsGetCod for the editor's table. It becomes codEchipament
            ' both in the grid row and in the INSERT, which keeps the two linked.
            Dim codEchipament As Long = New clsGetCod(tabelEchipament, "codEchipament").getCodMax

            Dim rand2 As dsEchipamente.EchipamenteAtasateRow

            If erExistaAsoc.Length = 0 Then
                ' The argument order matches the Copy handler's call: Cantitate, Ofertat,
                ' RealizatAnterior, Realizat, RenuntatAnterior, Renuntat, Adaugat, Rest, and so
                ' on. Take an offer with Cantitate 3 and Pret 12.5: Cantitate becomes 3, Adaugat 0
                ' and Valoare 37.5. In a settlement the quantity moves to Adaugat, and Cantitate
                ' and Valoare become 0. The name becomes, for example, "Pompa Copie 2" when
                ' _nrCopy is 2.
                rand2 = _dtEchipamenteAtasate.AddEchipamenteAtasateRow(Optim.getLongValue(drExista.Item("codStructura")), _
                                                                       codEchipament, poz, _
                                                                       drExista.Item("Simbol").ToString(), drExista.Item("Denumire").ToString() & " Copie " & _nrCopy, _
                                                                       Optim.getLongValue(IIf(_tipEditor = enum_TipEditor.Editor_Decontare, 0, rand.Cantitate)), 0, 0, 0, 0, 0, _
                                                                       Optim.getLongValue(IIf(_tipEditor = enum_TipEditor.Editor_Decontare, rand.Cantitate, 0)), 0, drExista.Item("UM").ToString(), _
                                                                       Optim.getDecimalValue(rand.Item("Pret")), rand.Item("Moneda").ToString(), CDate(rand.Item("DataPret")), _
                                                                       Optim.getLongValue(rand.Item("codPartener")), rand.Item("DenumirePartener").ToString(), _
                                                                       Optim.getDecimalValue(rand.Item("Piese")), Optim.getStringValue(rand.Item("TipValoarePiese"), "lei"), Optim.getDecimalValue(rand.Item("Transport")), Optim.getStringValue(rand.Item("TipValoareTransport"), "lei"), "", False, 0, _
                                                                       Optim.getLongValue(IIf(_tipEditor = enum_TipEditor.Editor_Decontare, 0, rand.Cantitate)) * Optim.getDecimalValue(rand.Item("Pret")))
            Else
                rand2 = _dtEchipamenteAtasate.AddEchipamenteAtasateRow(Optim.getLongValue(drExista.Item("codStructura")), _
                                codEchipament, poz, _
                                drExista.Item("Simbol").ToString(), drExista.Item("Denumire").ToString() & " Copie " & _nrCopy, _
                                 Optim.getLongValue(IIf(_tipEditor = enum_TipEditor.Editor_Decontare, 0, rand.Cantitate)), 0, 0, 0, 0, 0, _
                                 Optim.getLongValue(IIf(_tipEditor = enum_TipEditor.Editor_Decontare, rand.Cantitate, 0)), 0, drExista.Item("UM").ToString(), _
                                 Optim.getDecimalValue(rand.Item("Pret")), rand.Item("Moneda").ToString(), CDate(rand.Item("DataPret")), _
                                Optim.getLongValue(rand.Item("codPartener")), rand.Item("DenumirePartener").ToString(), _
                              Optim.getDecimalValue(rand.Item("Piese")), Optim.getStringValue(rand.Item("TipValoarePiese"), "lei"), Optim.getDecimalValue(rand.Item("Transport")), Optim.getStringValue(rand.Item("TipValoareTransport"), "lei"), "", False, 0, _
                                  Optim.getLongValue(IIf(_tipEditor = enum_TipEditor.Editor_Decontare, 0, rand.Cantitate)) * Optim.getDecimalValue(rand.Item("Pret")))

            End If

            ' These text columns are not parameters of AddEchipamenteAtasateRow, so they are
            ' copied onto the new row one by one, with DBNull turning into an empty string.
            rand2.Item("Alte") = rand.Item("Alte").ToString()
            rand2.Item("AltePr") = rand.Item("AltePr").ToString()
            rand2.Item("AlteProducator") = rand.Item("AlteProducator").ToString()
            rand2.Item("ConditiiG") = rand.Item("ConditiiG").ToString()
            rand2.Item("ConditiiGPr") = rand.Item("ConditiiGPr").ToString()
            rand2.Item("ConditiiGProducator") = rand.Item("ConditiiGProducator").ToString()
            rand2.Item("ConditiiS") = rand.Item("ConditiiS").ToString()
            rand2.Item("ConditiiSPr") = rand.Item("ConditiiSPr").ToString()
            rand2.Item("ConditiiSProducator") = rand.Item("ConditiiSProducator").ToString()
            rand2.Item("Parametrii") = rand.Item("Parametrii").ToString()
            rand2.Item("ParametriiPr") = rand.Item("ParametriiPr").ToString()
            rand2.Item("ParametriiProducator") = rand.Item("ParametriiProducator").ToString()
            rand2.Item("Specificatii") = rand.Item("Specificatii").ToString()
            rand2.Item("SpecificatiiPr") = rand.Item("SpecificatiiPr").ToString()
            rand2.Item("SpecificatiiProducator") = rand.Item("SpecificatiiProducator").ToString()

            rand2.Item("DenumireFisa") = rand.Item("DenumireFisa").ToString()

            ' INSERT…SELECT reads Simbol, Denumire and UM from the catalogue row, not from rand,
            ' and appends the same " Copie n" suffix. One row is inserted for each catalogue row
            ' that matches the keys. Numbers and the date are built into the SQL text through
            ' utilDB.VirgulaInPunctDec and Optim.DataInString. Text values go in as parameters.
            ' Cantitate is written from rand.Cantitate in both editors.
            sqlSelect = _
                "   INSERT INTO " & tabelEchipament & vbCrLf & _
                "       (" & vbCrLf & "           " & IIf(_tipEditor = enum_TipEditor.Editor_Decontare, "codDecont, ", "").ToString() & "codStructura, " & vbCrLf & _
                "           codEchipament, Simbol, Denumire, UM, Cantitate, Pret, Moneda, DataPret, codPartener, DenumirePartener, Piese, TipValoarePiese, Transport, TipValoareTransport, DenumireFisa, " & vbCrLf & _
                "           Parametrii,   Specificatii,   ConditiiS,   ConditiiG,   Alte, " & vbCrLf & _
                "           ParametriiPr, SpecificatiiPr, ConditiiSPr, ConditiiGPr, AltePr, " & vbCrLf & _
                "           ParametriiProducator, SpecificatiiProducator, ConditiiSProducator, ConditiiGProducator, AlteProducator " & vbCrLf & _
                "       ) " & vbCrLf & _
                "   SELECT " & vbCrLf & "           " & _
                IIf(_tipEditor = enum_TipEditor.Editor_Decontare, _codDecont & " AS codDecont, ", "").ToString() & _
                _codStructura & " AS codstructura, " & vbCrLf & "           " & _
                codEchipament & " AS codEchipament, E.Simbol, E.Denumire +  ' Copie " & _nrCopy & "', E.UM, " & vbCrLf & _
                "       " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(rand.Item("Cantitate"))) & " as Cantitate, " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(rand.Item("Pret"))) & " as Pret, " & vbCrLf & _
                "      @Moneda as Moneda, " & Optim.DataInString(Optim.getDateValue(rand.Item("DataPret"))) & "," & vbCrLf & _
                "       " & Optim.getLongValue(rand.Item("codPartener")) & ", @DenumirePartener, " & vbCrLf & _
                "       " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(rand.Item("Piese"))) & " as Piese, " & vbCrLf & _
                "      @TipValoarePiese as TipValoarePiese, " & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(rand.Item("Transport"))) & " as Transport, " & vbCrLf & _
                "      @TipValoareTransport as TipValoareTransport, " & vbCrLf & _
                "      @DenumireFisa as DenumireFisa, " & vbCrLf & _
                "      @Parametrii   as Parametrii, " & vbCrLf & _
                "      @Specificatii as Specificatii, " & vbCrLf & _
                "      @ConditiiS    as ConditiiS, " & vbCrLf & _
                "      @ConditiiG    as ConditiiG, " & vbCrLf & _
                "      @Alte         as Alte, " & vbCrLf & _
                "      @ParametriiPr as ParametriiPr, " & vbCrLf & _
                "      @SpecificatiiPr as SpecificatiiPr, " & vbCrLf & _
                "      @ConditiiSPr  as ConditiiSPr, " & vbCrLf & _
                "      @ConditiiGPr  as ConditiiGPr, " & vbCrLf & _
                "      @AltePr       as AltePr, " & vbCrLf & _
                "      @ParametriiProducator   as ParametriiProducator, " & vbCrLf & _
                "      @SpecificatiiProducator as SpecificatiiProducator, " & vbCrLf & _
                "      @ConditiiSProducator    as ConditiiSProducator, " & vbCrLf & _
                "      @ConditiiGProducator    as ConditiiGProducator, " & vbCrLf & _
                "      @AlteProducator         as AlteProducator " & vbCrLf & _
                "   FROM Echipamente E " & vbCrLf & _
                "   WHERE E.Simbol=@Simbol AND E.Denumire=@Denumire AND E.UM=@UM"

            ' This connection is separate from the adapter above and is opened only for this
            ' single command.
            Dim conexInsert As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim cmdInsert As New SqlCommand(sqlSelect, conexInsert)

            ' Moneda and the two TipValoare fields fall back to "lei" when empty, the same
            ' defaults given to the in-memory row.
            cmdInsert.Parameters.AddWithValue("@Moneda", Optim.getStringValue(rand.Item("Moneda"), "lei"))
            cmdInsert.Parameters.AddWithValue("@DenumirePartener", Optim.getStringValue(rand.Item("DenumirePartener")))
            cmdInsert.Parameters.AddWithValue("@TipValoarePiese", Optim.getStringValue(rand.Item("TipValoarePiese"), "lei"))
            cmdInsert.Parameters.AddWithValue("@TipValoareTransport", Optim.getStringValue(rand.Item("TipValoareTransport"), "lei"))
            cmdInsert.Parameters.AddWithValue("@DenumireFisa", Optim.getStringValue(rand.Item("DenumireFisa")))
            cmdInsert.Parameters.AddWithValue("@Parametrii", Optim.getStringValue(rand.Item("Parametrii")))
            cmdInsert.Parameters.AddWithValue("@Specificatii", Optim.getStringValue(rand.Item("Specificatii")))
            cmdInsert.Parameters.AddWithValue("@ConditiiS", Optim.getStringValue(rand.Item("ConditiiS")))
            cmdInsert.Parameters.AddWithValue("@ConditiiG", Optim.getStringValue(rand.Item("ConditiiG")))
            cmdInsert.Parameters.AddWithValue("@Alte", Optim.getStringValue(rand.Item("Alte")))
            cmdInsert.Parameters.AddWithValue("@ParametriiPr", Optim.getStringValue(rand.Item("ParametriiPr")))
            cmdInsert.Parameters.AddWithValue("@SpecificatiiPr", Optim.getStringValue(rand.Item("SpecificatiiPr")))
            cmdInsert.Parameters.AddWithValue("@ConditiiSPr", Optim.getStringValue(rand.Item("ConditiiSPr")))
            cmdInsert.Parameters.AddWithValue("@ConditiiGPr", Optim.getStringValue(rand.Item("ConditiiGPr")))
            cmdInsert.Parameters.AddWithValue("@AltePr", Optim.getStringValue(rand.Item("AltePr")))
            cmdInsert.Parameters.AddWithValue("@ParametriiProducator", Optim.getStringValue(rand.Item("ParametriiProducator")))
            cmdInsert.Parameters.AddWithValue("@SpecificatiiProducator", Optim.getStringValue(rand.Item("SpecificatiiProducator")))
            cmdInsert.Parameters.AddWithValue("@ConditiiSProducator", Optim.getStringValue(rand.Item("ConditiiSProducator")))
            cmdInsert.Parameters.AddWithValue("@ConditiiGProducator", Optim.getStringValue(rand.Item("ConditiiGProducator")))
            cmdInsert.Parameters.AddWithValue("@AlteProducator", Optim.getStringValue(rand.Item("AlteProducator")))
            ' The WHERE keys come from rand itself. They match the catalogue row found earlier
            ' because that lookup used the same three values.
            cmdInsert.Parameters.AddWithValue("@Simbol", rand.Item("Simbol").ToString())
            cmdInsert.Parameters.AddWithValue("@Denumire", rand.Item("Denumire").ToString())
            cmdInsert.Parameters.AddWithValue("@UM", rand.Item("UM").ToString())

            ' Finally disposes the command and closes the connection even if the INSERT throws.
            ' The exception still reaches the caller, and the in-memory row has already been added
            ' by then.
            Try
                conexInsert.Open()
                cmdInsert.ExecuteNonQuery()
            Finally
                cmdInsert.Dispose()
                conexInsert.Close()
            End Try


        End If

    End Sub


    ''' <summary>
    ''' Handles both the toolbar button and the context-menu item. It replaces the previous
    ''' clipboard with copies of the selected grid rows, each looked up in _dtEchipamenteAtasate by
    ''' Simbol, Denumire and UM.
    ''' </summary>
    Private Sub tsb___Copy_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsb___Copy.Click, tsmiCopy.Click
        ' Whatever was copied before is discarded, even if nothing is selected now.
        _randuriCopy.Clear()

        ' Copy followed by Clear gives an empty table with the same typed schema to hold the
        ' copied rows.
        Dim dtEchipamenteAtasateCOPY As dsEchipamente.EchipamenteAtasateDataTable = _dtEchipamenteAtasate.Copy()
        dtEchipamenteAtasateCOPY.Clear()

        Dim valoare As Object

        For Each r As DataGridViewRow In dgvEchipamenteAtasate.Rows
            If r.Selected Then
                ' Quotes in the grid values are doubled for DataTable.Select. Cell values must not
                ' be Nothing, because .ToString() is called on them.
                Dim filtru As String = "Simbol = '" & r.Cells(dgvtbc_Simbol.Name).Value.ToString().Replace("'", "''") & "' AND Denumire='" & r.Cells(dgvtbc_Denumire.Name).Value.ToString().Replace("'", "''") & "' AND UM='" & r.Cells(dgvtbc_UM.Name).Value.ToString().Replace("'", "''") & "'"
                ' Several selected rows with the same keys are copied only once.
                If dtEchipamenteAtasateCOPY.Select(filtru).Length = 0 Then

                    ' Takes the first table row with those keys. If no row matches, indexing (0)
                    ' throws, so every selected grid row must exist in _dtEchipamenteAtasate.
                    Dim rSursa As dsEchipamente.EchipamenteAtasateRow = _dtEchipamenteAtasate.Select(filtru)(0)


                    valoare = rSursa.Item("Cantitate")

                    ' A null Cantitate becomes 0 so that CType to Long below does not fail. The
                    ' other counters are converted through Optim.getLongValue instead.
                    If IsDBNull(valoare) Then
                        valoare = 0
                    End If

                    ' All columns are copied unchanged, including codEchipament and Pozitie. The
                    ' copied row keeps the source's identity until it is used.
                    Dim rDestinatie As dsEchipamente.EchipamenteAtasateRow = dtEchipamenteAtasateCOPY.AddEchipamenteAtasateRow(rSursa.codStructura, rSursa.codEchipament, rSursa.Pozitie, rSursa.Simbol, rSursa.Denumire, CType(valoare, Long), Optim.getLongValue(rSursa.Item("Ofertat")), Optim.getLongValue(rSursa.Item("RealizatAnterior")), Optim.getLongValue(rSursa.Item("Realizat")), Optim.getLongValue(rSursa.Item("RenuntatAnterior")), Optim.getLongValue(rSursa.Item("Renuntat")), Optim.getLongValue(rSursa.Item("Adaugat")), Optim.getLongValue(rSursa.Item("Rest")), rSursa.UM, rSursa.Pret, rSursa.Moneda, rSursa.DataPret, rSursa.codPartener, rSursa.DenumirePartener, Optim.getDecimalValue(rSursa.Item("Piese")), rSursa.TipValoarePiese, Optim.getDecimalValue(rSursa.Item("Transport")), rSursa.TipValoareTransport, rSursa.NotaSubsol, Optim.getBoolValue(rSursa.Item("EchipamentBeneficiar"), False), rSursa.ModificariLista, rSursa.Valoare)

                    ' As in adaugaEchipamenteCopy, these text columns are outside the Add call's
                    ' parameters and are set afterwards.
                    rDestinatie.Item("Alte") = rSursa.Item("Alte").ToString()
                    rDestinatie.Item("AltePr") = rSursa.Item("AltePr").ToString()
                    rDestinatie.Item("AlteProducator") = rSursa.Item("AlteProducator").ToString()
                    rDestinatie.Item("ConditiiG") = rSursa.Item("ConditiiG").ToString()
                    rDestinatie.Item("ConditiiGPr") = rSursa.Item("ConditiiGPr").ToString()
                    rDestinatie.Item("ConditiiGProducator") = rSursa.Item("ConditiiGProducator").ToString()
                    rDestinatie.Item("ConditiiS") = rSursa.Item("ConditiiS").ToString()
                    rDestinatie.Item("ConditiiSPr") = rSursa.Item("ConditiiSPr").ToString()
                    rDestinatie.Item("ConditiiSProducator") = rSursa.Item("ConditiiSProducator").ToString()
                    rDestinatie.Item("Parametrii") = rSursa.Item("Parametrii").ToString()
                    rDestinatie.Item("ParametriiPr") = rSursa.Item("ParametriiPr").ToString()
                    rDestinatie.Item("ParametriiProducator") = rSursa.Item("ParametriiProducator").ToString()
                    rDestinatie.Item("Specificatii") = rSursa.Item("Specificatii").ToString()
                    rDestinatie.Item("SpecificatiiPr") = rSursa.Item("SpecificatiiPr").ToString()
                    rDestinatie.Item("SpecificatiiProducator") = rSursa.Item("SpecificatiiProducator").ToString()

                    rDestinatie.Item("DenumireFisa") = rSursa.Item("DenumireFisa").ToString()


                    ' _randuriCopy holds rows of the separate copy table, so later edits to the
                    ' grid do not change what was copied.
                    _randuriCopy.Add(rDestinatie)
                End If
            End If
        Next


        ' Paste is enabled in every open instance listed in _listaInstante, so rows copied in one
        ' form can be pasted in another. When nothing was copied, Paste keeps its current state.
        If _randuriCopy.Count > 0 Then
            For Each f As frmAtasareEchipamente In _listaInstante
                f.tsb___Paste.Enabled = True
                f.tsmiPaste.Enabled = True
            Next
        End If

        ' Closes the context menu when the command came from it.
        cmsEchipAtasate.Close()
    End Sub

#End Region


#Region "Functii"
    ''' <summary>
    ''' Returns True if an equipment item with the same Simbol, Denumire and UM is already attached
    ''' in this form or exists in the Echipamente catalogue. The in-memory check runs first, so the
    ''' database is queried only when no attached row matches.
    ''' </summary>
    Private Function ExistaEchipament(ByRef rand As dsEchipamente.EchipamenteAtasateRow) As Boolean
        For Each r As dsEchipamente.EchipamenteAtasateRow In _dtEchipamenteAtasate.Rows
            ' Because of Option Compare Text these comparisons ignore case: "pompa" matches
            ' "Pompa". And evaluates all three comparisons rather than short-circuiting.
            If rand.Simbol = r.Simbol And rand.Denumire = r.Denumire And rand.UM = r.UM Then
                Return True
            End If
        Next

        ' The adapter is used only to hold a parameterised command; it is run with ExecuteScalar,
        ' not Fill.
        Dim da As SqlClient.SqlDataAdapter
        Dim conex As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        da = New SqlClient.SqlDataAdapter("", conex)
        da.SelectCommand.CommandText = " SELECT count(*) FROM Echipamente " & _
             " WHERE Simbol=@Simbol AND Denumire=@Denumire AND UM=@UM"

        da.SelectCommand.Parameters.AddWithValue("@Simbol", Optim.getStringValue(rand.Simbol))
        da.SelectCommand.Parameters.AddWithValue("@Denumire", Optim.getStringValue(rand.Denumire))
        da.SelectCommand.Parameters.AddWithValue("@UM", Optim.getStringValue(rand.UM))

        Dim nr As Long
        Try
            conex.Open()
            ' count(*) returns a single number; getLongValue turns it into a Long, and the
            ' connection is closed in Finally even if the query fails.
            nr = getLongValue(da.SelectCommand.ExecuteScalar)
        Finally
            conex.Close()
        End Try

        ' Any positive count means the catalogue already has at least one row with these three
        ' keys.
        If nr <> 0 Then
            Return True
        End If

        Return False

    End Function

#End Region

End Class
