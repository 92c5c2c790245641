' Loads, edits, saves and passes to reports the reporting options of one structure for one file.
' The constructor fills _dtOptiuni with values stored on the structure or its parents, then fills
' any gaps from OptiuniStructura defaults. The default property reads or writes single values by
' name, and SalveazaOptiuni rewrites the stored rows. FillParametriRapoarte builds an instance and
' copies its values into one OptiuniRaportare row of a report dataset. Option Compare Text makes
' the file's VB string comparisons case-insensitive, so "LEI" matches "lei".
Option Compare Text

Imports System.Data.SqlClient

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.UtilInv
Imports GarneTo.Utilitare.Optim
Imports GarneTo.FormatareControale

Public Class Optiuni

    ''' <summary>
    ''' Holds one row per option, and every row carries _codStructura once loading ends.
    ''' </summary>
    Private _dtOptiuni As dsOptiuniRaportare.OptiuniRapDataTable
    Private _dtOptiuniDefault As dsOptiuniRaportare.OptiuniRapDataTable

    Private _codStructura As Long
    Private _codFisier As Long

    ''' <summary>
    ''' Options are loaded right away, so the indexer and tabelOptiuni can be used straight after
    ''' New.
    ''' </summary>
    Public Sub New(ByVal codStructura As Long, ByVal codFisier As Long)
        _codStructura = codStructura
        _codFisier = codFisier

        IncarcaOptiuni()
    End Sub

    Public Sub IncarcaOptiuni()

        Dim opt As dsOptiuniRaportare.OptiuniRapRow
        Dim sqls As String
        Dim da As SqlClient.SqlDataAdapter
        Dim strParinti As String

        _dtOptiuni = New dsOptiuniRaportare.OptiuniRapDataTable
        _dtOptiuni.Clear()

        'cream lista de coduri de structuri parinte ale codStructura
        strParinti = getCoduriStructuriParinte(_codStructura.ToString, Nothing)

        'adaugam codStructura la lista de parinti ca sa obtinem si valorile optiunilor pentru codstructura
        If strParinti.Length > 0 Then
            strParinti &= ", "
        End If
        strParinti &= _codStructura.ToString

        ' For each option, the inner query finds the smallest Nivel above 1 among the listed
        ' structures linked to this file. The outer join keeps only the link row whose structure
        ' sits at that Nivel, so each option takes one level's value. Rows with a null Valoare are
        ' dropped.
        sqls = vbTab & "SELECT L_OpR_S.codFisier, L_OpR_S.Pozitie, L_OpR_S.codOptiune, L_OpR_S.codStructura, OpR.CorespondentLinie, " & vbCrLf & _
                    vbTab & vbTab & vbTab & "OpR.Denumire, OpR.Descriere, OpR.Optiune, OpR.tip, L_OpR_S.Valoare" & vbCrLf & _
                    vbTab & "FROM Link_OptiuniRaportare_Structura AS L_OpR_S INNER JOIN" & vbCrLf & _
                    vbTab & vbTab & vbTab & "Structura AS S ON L_OpR_S.codStructura = S.codStructura INNER JOIN" & vbCrLf & _
                    vbTab & vbTab & vbTab & "(" & vbTab & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "SELECT L_OpR_S2.codFisier, L_OpR_S2.codOptiune, MIN(Str2.Nivel) AS Nivel" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "FROM Structura AS Str2 INNER JOIN" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & vbTab & "Link_OptiuniRaportare_Structura AS L_OpR_S2 ON Str2.codStructura = L_OpR_S2.codStructura" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "WHERE (L_OpR_S2.codStructura IN (" & strParinti & ")) AND (L_OpR_S2.codFisier = " & _codFisier & ") AND " & vbCrLf & _
                    "                          Str2.Nivel>1  " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & vbTab & "GROUP BY L_OpR_S2.codFisier, L_OpR_S2.codOptiune" & vbCrLf & _
                    vbTab & vbTab & vbTab & ") AS OpR_Nivel ON S.Nivel = OpR_Nivel.Nivel AND " & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "L_OpR_S.codFisier = OpR_Nivel.codFisier AND L_OpR_S.codOptiune = OpR_Nivel.codOptiune INNER JOIN" & vbCrLf & _
                    vbTab & vbTab & vbTab & vbTab & "OptiuniRap AS OpR ON L_OpR_S.codOptiune = OpR.codOptiune" & vbCrLf & _
                    vbTab & "WHERE (L_OpR_S.codStructura IN (" & strParinti & ")) AND (L_OpR_S.codFisier = " & _codFisier & ") AND NOT (L_OpR_S.Valoare IS NULL)"

        da = New SqlClient.SqlDataAdapter(sqls, utilDB.dataBaseConnectionString)
        da.Fill(_dtOptiuni)

        Dim OptStr As New OptiuniStructura(_codStructura, _codFisier)
        ' Each insertable option that did not load is added, using its default value for this
        ' structure and file when one exists. If the lookup finds nothing, the property access
        ' throws, the error is ignored, and the row keeps its current Valoare. ImportRow adds a
        ' copy.
        For Each opt In OptiuniStructura.optiuniInserabile
            If _dtOptiuni.Select("codOptiune=" & opt.codOptiune.ToString).Length = 0 Then
                Try
                    opt.Valoare = OptStr._dtOptiuniDefault.FindBycodOptiunecodStructuracodFisier(opt.codOptiune, _codStructura, _codFisier).Valoare
                Catch
                End Try
                _dtOptiuni.ImportRow(opt)
            End If
        Next

        'setam codStructura pentru optiuni cu valoare mostenita (in SalveazaOptiuni, se face delete pentru codStructura)
        For Each iopt As dsOptiuniRaportare.OptiuniRapRow In _dtOptiuni.Select("codStructura<>" & _codStructura.ToString)
            iopt.codStructura = _codStructura
        Next
        ' Leaves every row, including the imported and retagged ones, in the Unchanged state.
        _dtOptiuni.AcceptChanges()

    End Sub

    ''' <summary>
    ''' Saving deletes and then inserts. Every row of _dtOptiuni is written under _codStructura, not
    ''' only the rows that changed.
    ''' </summary>
    Public Sub SalveazaOptiuni(ByVal propagaLaSubFoldere As Boolean)
        'se salveaza optiunile pentru _codStructura, identificat de _codFisier

        Dim sqls, strSubStructuri As String
        Dim r As DataRow
        Dim sCampuri, sValori As String
        Dim c As DataColumn
        Dim tipc As String

        'daca se doreste propagarea la sub foldere, mai intai se sterg optiunile pentru subfoldere
        If propagaLaSubFoldere Then
            'identificam substructurile foldere
            strSubStructuri = getCoduriSubStructuri(_codStructura.ToString, False, False, "")
            ' An empty list skips the delete, since an empty IN() is not valid SQL.
            If strSubStructuri.Length > 0 Then
                sqls = "DELETE FROM OptiuniRaportare WHERE codStructura IN(" &
                                strSubStructuri & ")"
                utilDB.executeNonQuery(sqls)
            End If
        End If

        sqls = "DELETE FROM OptiuniRaportare WHERE codStructura=" & CStr(_codStructura)
        utilDB.executeNonQuery(sqls)

        ' Column names come straight from the table's columns, so they must exist in
        ' OptiuniRaportare.
        For Each r In _dtOptiuni.Select
            sCampuri = ""
            sValori = ""

            For Each c In _dtOptiuni.Columns
                sCampuri &= ", " & c.ColumnName
                tipc = c.DataType.ToString
                ' Booleans go through CLng, so True is written as -1 and False as 0.
                If tipc = "System.Int32" OrElse _
                tipc = "System.Int64" OrElse tipc = "System.Boolean" Then
                    sValori &= ", " & CLng(r(c.ColumnName)).ToString
                Else
                    If tipc = "System.String" Then
                        ' Single quotes are doubled, so a'b is written as 'a''b'.
                        sValori &= ", '" & r(c.ColumnName).ToString.Replace("'", "''") & "'"
                    ElseIf tipc = "System.Double" OrElse tipc = "System.Decimal" Then
                        sValori &= ", " & utilDB.VirgulaInPunctDec(CDec(r(c.ColumnName)))
                    Else
                        MsgBox(c.DataType.ToString)
                    End If
                End If
            Next

            ' Substring(2) strips the leading ", " that the loop adds before the first item.
            sqls = "INSERT INTO OptiuniRaportare(" & sCampuri.Substring(2) & _
                                            ") VALUES (" & sValori.Substring(2) & _
                                            ")"
            utilDB.executeNonQuery(sqls)

        Next

    End Sub

    ''' <summary>
    ''' Private, but the shared FillParametriRapoarte reads it through the instance it creates.
    ''' </summary>
    Private ReadOnly Property tabelOptiuni() As dsOptiuniRaportare.OptiuniRapDataTable
        Get
            Return _dtOptiuni
        End Get
    End Property

    ''' <summary>
    ''' Clears both dataset tables and then fills them. ds.OptiuniRap gets the key columns of each
    ''' resolved option. ds.OptiuniRaportare gets one row whose columns are named by each option's
    ''' CorespondentLinie. Many fields are then overwritten with fixed values or set according to
    ''' the rights row.
    ''' </summary>
    Public Shared Sub FillParametriRapoarte(ByVal CalculRotunjit As Boolean, ByVal codStructura As Long, ByVal codFisier As Long, ByRef ds As DSRapoarte)
        Dim codInterFisier As Long = codFisier
        'id pt fisierele cu coduri product order transferate in baza, pentru interogare optiuni
        Select Case codFisier
            Case 33 'Solicitare aprovizionare
                codInterFisier = 5
            Case 34 'Fisa post + orar
                codInterFisier = 11
            Case 35 'deviz resurse
                codInterFisier = 10
            Case 36 'Necesar aprovizionare (detaliate pe componente deviz)
                codInterFisier = 1
            Case 7001 'Grafic efectuat
                codInterFisier = 51
            Case 8001 'Grafic investitie 
                codInterFisier = 50
        End Select

        Dim optRap As DSRapoarte.OptiuniRaportareRow
        ds.OptiuniRaportare.Clear()
        optRap = ds.OptiuniRaportare.NewOptiuniRaportareRow
        Dim opt As New Optiuni(codStructura, codInterFisier)

        ds.OptiuniRap.Clear()
        For Each r As DataRow In opt.tabelOptiuni.Rows
            Dim [or] As DSRapoarte.OptiuniRapRow
            [or] = ds.OptiuniRap.NewOptiuniRapRow
            [or].codOptiune = getLongValue(r("codOptiune"))
            [or].codStructura = getLongValue(r("codStructura"))
            [or].codFisier = getLongValue(r("codFisier"))
            [or].Pozitie = getLongValue(r("Pozitie"))
            ds.OptiuniRap.AddOptiuniRapRow([or])
        Next

        'pun in variabile culoarea unde trb
        For Each orr As dsOptiuniRaportare.OptiuniRapRow In opt.tabelOptiuni
            ' The three month-colour columns get the stored integer converted by
            ' convertARGBToRGB_PentruCrystalReports. Every other option is converted by tip: 0 to
            ' Long, 1 to Decimal and 3 to Boolean. Tip 5 is assigned raw, then as Long if the raw
            ' assignment fails, and a second failure is ignored. Tips 2, 4, 7, 8, 9 and 10 are
            ' copied raw, and any other tip leaves the column untouched.
            Select Case orr.CorespondentLinie
                Case ds.OptiuniRaportare.Culoare_luni_executateColumn.ColumnName, _
                    ds.OptiuniRaportare.Culoare_luni_intrerupereColumn.ColumnName, _
                    ds.OptiuniRaportare.Culoare_luni_neexecutateColumn.ColumnName
                    optRap(orr.CorespondentLinie) = convertARGBToRGB_PentruCrystalReports(getIntegerValue(orr.Valoare))
                Case Else
                    Select Case orr.tip
                        Case 8
                            optRap(orr.CorespondentLinie) = orr.Valoare
                        Case 10
                            optRap(orr.CorespondentLinie) = orr.Valoare
                        Case 0
                            optRap(orr.CorespondentLinie) = getLongValue(orr.Valoare)
                        Case 1
                            optRap(orr.CorespondentLinie) = getDecimalValue(orr.Valoare)
                        Case 2
                            optRap(orr.CorespondentLinie) = orr.Valoare
                        Case 7
                            optRap(orr.CorespondentLinie) = orr.Valoare
                        Case 3
                            optRap(orr.CorespondentLinie) = getBoolValue(orr.Valoare)
                        Case 4
                            optRap(orr.CorespondentLinie) = orr.Valoare
                        Case 5
                            Try
                                optRap(orr.CorespondentLinie) = orr.Valoare
                            Catch
                                Try
                                    optRap(orr.CorespondentLinie) = getLongValue(orr.Valoare)
                                Catch
                                End Try
                            End Try
                        Case 9
                            optRap(orr.CorespondentLinie) = orr.Valoare
                    End Select
            End Select
        Next

        optRap.PaginaDeStart = 0
        optRap.LeuNou = True
        optRap.CursEuro = ClasaCursEuro.GetLastCurs.curs
        optRap.DataCurs = ClasaCursEuro.GetLastCurs.data
        ds.OptiuniRaportare.AddOptiuniRaportareRow(optRap)
        ' When the Sigla_Cale path exists, the file is read into one byte array stored in both
        ' Sigla and Sigla1. Any I/O exception is caught and ignored.
        Try
            If System.IO.File.Exists(optRap.Sigla_Cale) Then
                Dim fs As New System.IO.FileStream(optRap.Sigla_Cale, IO.FileMode.Open, IO.FileAccess.Read)
                Dim buf(CInt(fs.Length) - 1) As Byte
                fs.Read(buf, 0, CInt(fs.Length))
                optRap.Sigla = buf
                optRap.Sigla1 = buf
                fs.Close()
            Else
                optRap.Sigla = Nothing
            End If
        Catch ex As Exception

        Finally
        End Try
        ds.OptiuniRaportare.AcceptChanges()

        ' FromArgb(-1) sets every channel to 255, so this stores 0xFFFFFF, which is 16777215.
        optRap.Culoare_luni_neexecutate = convertARGBToRGB_PentruCrystalReports(-1)
        optRap.CursEuro = 1
        optRap.DataCurs = Today
        optRap.LeuNou = True
        optRap.AfisareValoareDeviz = 0
        optRap.ArticoleOrdonateDupaDenumire = True
        optRap.C2_GrupatPeObiecte = False
        optRap.EchipIncludeCheltTranspPiese = True
        optRap.Suma8 = 0
        optRap.VadMatdinLista = True
        optRap.TVA = 19
        optRap.NumarDevizeAfisateInC5 = 0
        optRap.DetaliiDenumireListaEchip = True
        optRap.FaraTVA = False
        optRap.RaportDeschis = ""
        ' Any Moneda_Tip other than "lei" gives "euro".
        optRap.MonedaRaport = IIf(optRap.Moneda_Tip = "lei", "lei", "euro").ToString
        optRap.Articole_Fara_Cantitate_Afisare = True
        optRap.RecapitulatieCumulataC5 = optRap.Recapitulatie_Tip = "Unica pe raport"
        ' Manopera_cumulata_Tip turns on at most one of the two labour display flags. An
        ' unrecognised value turns both off.
        If optRap.Manopera_cumulata_Tip = "Categorii" Then
            optRap.Manopera_cumulata_pe_categorii_Afisare = True
            optRap.Manopera_cumulata_pe_calificari_Afisare = False
        ElseIf optRap.Manopera_cumulata_Tip = "Calificari (dupa primul cuvant)" Then
            optRap.Manopera_cumulata_pe_categorii_Afisare = False
            optRap.Manopera_cumulata_pe_calificari_Afisare = True
        Else
            optRap.Manopera_cumulata_pe_categorii_Afisare = False
            optRap.Manopera_cumulata_pe_calificari_Afisare = False
        End If
        optRap.TitluRaport = ""
        Dim ServicePack As String = ""
        ' ServicePack is VariantaString from the first "SP" onward, so "abc SP2" gives "SP2". It
        ' stays empty when there is no "SP".
        If clsConstante.VariantaString.IndexOf("SP") > -1 Then ServicePack = clsConstante.VariantaString.Substring(clsConstante.VariantaString.IndexOf("SP"))
        ' The footer ends up as either the standard text or a single space. A stored "novalue" is
        ' replaced by the standard text, which is saved back. A single space is kept as it is. Any
        ' other value that differs from the standard text is replaced by it and saved. The
        ' standard text adds " GRATUIT" when the rights row has Demo set.
        Dim copyisdp As String = Optim.getStringValue(clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Optiuni Raportare", "Copyright"), "Raport generat cu ISDP " & ServicePack & IIf(CType(clsDrepturiAplicatie.drepturiAplicatie, dsDrepturiAplicatie.DrepturiAplicatieRow).Demo, " GRATUIT", "").ToString & " , www.reports.example,  e-mail: office@reports.example, tel.: 0200 000.000")
        If copyisdp = "novalue" Then
            copyisdp = "Raport generat cu ISDP " & ServicePack & IIf(CType(clsDrepturiAplicatie.drepturiAplicatie, dsDrepturiAplicatie.DrepturiAplicatieRow).Demo, " GRATUIT", "").ToString & " , www.reports.example,  e-mail: office@reports.example, tel.: 0200 000.000"
            clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Optiuni Raportare", "Copyright") = copyisdp
        ElseIf copyisdp = " " Then
        Else
            If copyisdp <> "Raport generat cu ISDP " & ServicePack & IIf(CType(clsDrepturiAplicatie.drepturiAplicatie, dsDrepturiAplicatie.DrepturiAplicatieRow).Demo, " GRATUIT", "").ToString & " , www.reports.example,  e-mail: office@reports.example, tel.: 0200 000.000" Then
                copyisdp = "Raport generat cu ISDP " & ServicePack & IIf(CType(clsDrepturiAplicatie.drepturiAplicatie, dsDrepturiAplicatie.DrepturiAplicatieRow).Demo, " GRATUIT", "").ToString & " , www.reports.example,  e-mail: office@reports.example, tel.: 0200 000.000"
                clsFormatareCheckBox.regKey_DevizD_Value("\Configurare Optiuni Raportare", "Copyright") = copyisdp
            End If
        End If
        optRap.PageFooter = copyisdp
        optRap.MonedaSecCentralizatoare = "euro"
        optRap.CursUSD = 1
        optRap.AfisarePreturiC2C3Parteneri = True
        optRap.MonedaCurs = "lei"
        optRap.CalculRotunjit = CalculRotunjit
        optRap.CalculRotunjitNC = False
        ' Showing recipe details turns material explicitation on. That flag, together with the
        ' list-price flag, then decides whether material and equipment prices are included in the
        ' article value.
        If optRap.Detalii_Reteta_articole_Afisare Then optRap.Material_explicitat_Afisare = True
        If Not optRap.Material_explicitat_Afisare OrElse Not optRap.Preturi_Resurse_Din_Lista_Afisare Then optRap.Pret_Material_Utilaj_Explicitat_In_Valoare_Articol_Include = True

        ' When one of these rights is not granted, the matching option is forced regardless of
        ' what was stored. Recapitulation decimals follow the total-price decimals, direct-cost
        ' details are shown, and the ISO layout is turned off.
        If Not CType(clsDrepturiAplicatie.drepturiAplicatie, dsDrepturiAplicatie.DrepturiAplicatieRow).OptRap_176_Numar_zecimale_afisate_Recapitulatie Then
            optRap.Numar_zecimale_afisat_Recapitulatie = optRap.Numar_zecimale_afisat_Pret_total
        End If
        If Not CType(clsDrepturiAplicatie.drepturiAplicatie, dsDrepturiAplicatie.DrepturiAplicatieRow).OptRap_184_Detalii_cheltuieli_directe_Afisare Then
            optRap.Detalii_cheltuieli_directe_Afisare = True
        End If
        If Not CType(clsDrepturiAplicatie.drepturiAplicatie, dsDrepturiAplicatie.DrepturiAplicatieRow).OptRap_189_Conf_ISO_din_2014 Then
            optRap.Conf_ISO_din_2014 = False
        End If

    End Sub

    ''' <summary>
    ''' The tip column holds the ordinal of the column that carries the option's value, so
    ''' Item(tipValoare) reads that column. An unknown name returns 0. A Sigla_Cale value of "test",
    ''' in any case, returns SiglaTest.jpg from the startup folder.
    ''' </summary>
    Default Public Property Optiune(ByVal denumire As String) As Object
        Get
            Dim r() As DataRow

            r = _dtOptiuni.Select("Denumire = '" & denumire & "'")
            If r.GetLength(0) = 0 Then
                Return 0
            End If

            Dim tipValoare As Integer
            tipValoare = CInt(r(0).Item("tip"))
            If denumire = "Sigla_Cale" AndAlso CStr(r(0).Item(tipValoare)).Trim.ToLower = "test" Then
                Return Application.StartupPath & "\SiglaTest.jpg"
            Else
                Return r(0).Item(tipValoare)
            End If

        End Get
        Set(ByVal Value As Object)
            ' Writes into the column whose ordinal is the row's tip. If no row has that name,
            ' indexing the empty result throws, a message is shown and the exception is rethrown.
            Try
                Dim r As dsOptiuniRaportare.OptiuniRapRow
                r = CType(_dtOptiuni.Select("Denumire='" & denumire & "'")(0), dsOptiuniRaportare.OptiuniRapRow)
                Dim tipValoare As Integer
                tipValoare = r.tip
                r.Item(tipValoare) = Value
            Catch ex As Exception
                MsgBox("Eroare: Optiunea " & denumire & " nu a fost gasita in baza de date")
                Throw ex
            End Try
        End Set
    End Property

    ''' <summary>
    ''' Packs the colour with red in the lowest byte, then green, then blue, and drops alpha.
    ''' R=0x12, G=0x34, B=0x56 gives 0x563412.
    ''' </summary>
    Private Shared Function convertARGBToRGB_PentruCrystalReports(ByVal culoare As Color) As Integer
        Dim lngSol As Long
        lngSol = (((culoare.B * &H100) + culoare.G) * &H100) + culoare.R
        Return CInt(lngSol)
    End Function
    Private Shared Function convertARGBToRGB_PentruCrystalReports(ByVal culoare As Integer) As Integer
        Return convertARGBToRGB_PentruCrystalReports(System.Drawing.Color.FromArgb(culoare))
    End Function

    ''' <summary>
    ''' Reads LeuNou from versiune. The overload runs the query on a given connection.
    ''' </summary>
    Public Shared Function GetLeuNou() As Boolean
        Dim sql As String

        sql = "SELECT LeuNou FROM versiune"
        Return CType(utilDB.executeScalar(sql), Boolean)
    End Function
    Public Shared Function GetLeuNou(ByRef cnn As SqlClient.SqlConnection) As Boolean
        Dim sql As String

        sql = "SELECT LeuNou FROM versiune"
        Return CType(utilDB.executeScalar(sql, cnn), Boolean)
    End Function

    Public Shared Sub SetLeuNou(ByVal leu As Boolean)
        Dim sql As String

        ' The UPDATE has no WHERE clause, so it sets LeuNou on every row of versiune.
        sql = "UPDATE versiune SET LeuNou = " & If(leu, "1", "0")
        utilDB.executeNonQuery(sql)
    End Sub
    Public Shared Sub SetLeuNou(ByVal leu As Boolean, ByRef cnn As SqlClient.SqlConnection)
        Dim sql As String

        sql = "UPDATE versiune SET LeuNou = " & If(leu, "1", "0")
        utilDB.executeNonQuery(sql, cnn)
    End Sub

End Class
