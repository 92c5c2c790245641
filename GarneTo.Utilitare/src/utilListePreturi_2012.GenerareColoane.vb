' Builds the resource price-list grids and the SQL behind them, and deletes rows that were copied
' during a structure edit. FillTabeleColoaneResurse loads per-resource column settings from
' MeniuBazaPret.xml into the shared dtColoane tables. GenerareColoane and
' getSQLFillMaterialeListaPreturi read the rows of those tables in Pozitie order. From them they
' make grid columns and a grouped SELECT whose aliases are each row's DataPropertyName, so every
' bound column finds its field. An edited cell is written back by
' SalvareValoareEditataInBazaDate_Efectiv and SalvareValoareEditataInBazaDate, whose UPDATE ...
' FROM reuses the SELECT's aliases R, Deviz and LGRR. Column and SQL builders read whatever the
' dtColoane tables hold when called, so the loader has to run first.
Imports GarneTo.PMClase

Partial Public Class utilListePreturi_2012


    ''' <summary>
    ''' Deletes every destination row that EditariStructuriEchivalenteCoduri maps to source
    ''' structure codInvestitieSursa, only for edits whose TipDuplicare is 0. Decont-side tables
    ''' (Tip 3) go first, then deviz-side tables (Tip 2), then Structura (Tip 1), and last the
    ''' EditariStructuri rows. All statements run through cmm, so they share its connection and any
    ''' transaction it carries.
    ''' </summary>
    Public Shared Sub Sterg_EditatBP(ByRef cmm As SqlClient.SqlCommand, ByVal codInvestitieSursa As Long)
        Dim SQL_Stergere As String
        Dim RA As Integer
        ' The table list comes from getTabeleClonareDecont(True), and each name is deleted in the
        ' order the list gives it.
        For Each tabela As String In ClonareStructuraInBloc.getTabeleClonareDecont(True)
            Select Case tabela
                ' Decont rows are matched on their own key codDecont against the mapped
                ' destination code.
                Case "Decont" '3
                    SQL_Stergere = "DELETE FROM Decont" & vbCrLf & _
                                   "FROM         EditariStructuriEchivalenteCoduri INNER JOIN" & vbCrLf & _
                                   "                      EditariStructuri ON EditariStructuriEchivalenteCoduri.codStructura = EditariStructuri.codStructura AND " & vbCrLf & _
                                   "                      EditariStructuriEchivalenteCoduri.codStructuraEditare = EditariStructuri.codStructuraEditare INNER JOIN" & vbCrLf & _
                                   "                      Decont ON EditariStructuriEchivalenteCoduri.codDestinatie = Decont.codDecont" & vbCrLf & _
                                   "WHERE     (EditariStructuriEchivalenteCoduri.codStructura = " & codInvestitieSursa & ") AND (EditariStructuriEchivalenteCoduri.Tip = " & 3 & ") AND (EditariStructuri.TipDuplicare = " & 0 & ")"
                ' A precedence link is removed when either its predecessor or its successor is a
                ' copied decont, so no link keeps pointing at a deleted decont.
                Case "PrecedentaGrupResursaDecont"
                    SQL_Stergere = "DELETE FROM PrecedentaGrupResursaDecont" & vbCrLf & _
                                   "FROM         EditariStructuriEchivalenteCoduri INNER JOIN" & vbCrLf & _
                                   "                      EditariStructuri ON EditariStructuriEchivalenteCoduri.codStructura = EditariStructuri.codStructura AND " & vbCrLf & _
                                   "                      EditariStructuriEchivalenteCoduri.codStructuraEditare = EditariStructuri.codStructuraEditare INNER JOIN" & vbCrLf & _
                                   "                      PrecedentaGrupResursaDecont ON EditariStructuriEchivalenteCoduri.codDestinatie = PrecedentaGrupResursaDecont.codDecontPredecesor OR " & vbCrLf & _
                                   "                      EditariStructuriEchivalenteCoduri.codDestinatie = PrecedentaGrupResursaDecont.codDecontSuccesor" & vbCrLf & _
                                   "WHERE     (EditariStructuriEchivalenteCoduri.codStructura = " & codInvestitieSursa & ") AND (EditariStructuriEchivalenteCoduri.Tip = " & 3 & ") AND (EditariStructuri.TipDuplicare = " & 0 & ")"
                Case Else
                    ' Any other table name is spliced in under the alias TabelInteres, so one
                    ' statement text serves every table; the table must carry a codDecont column
                    ' or the DELETE fails.
                    SQL_Stergere = "DELETE FROM TabelInteres" & vbCrLf & _
                                   "FROM         EditariStructuriEchivalenteCoduri INNER JOIN" & vbCrLf & _
                                   "                      EditariStructuri ON EditariStructuriEchivalenteCoduri.codStructura = EditariStructuri.codStructura AND " & vbCrLf & _
                                   "                      EditariStructuriEchivalenteCoduri.codStructuraEditare = EditariStructuri.codStructuraEditare INNER JOIN" & vbCrLf & _
                                   "                      " & tabela & " AS TabelInteres ON EditariStructuriEchivalenteCoduri.codDestinatie = TabelInteres.codDecont" & vbCrLf & _
                                   "WHERE     (EditariStructuriEchivalenteCoduri.codStructura = " & codInvestitieSursa & ") AND (EditariStructuriEchivalenteCoduri.Tip = " & 3 & ") AND (EditariStructuri.TipDuplicare = " & 0 & ")"
            End Select
            RA = utilDB.executeNonQuery(SQL_Stergere, cmm)
        Next
        ' Same three-way choice for the deviz-side tables, now with Tip 2 and matching on codDeviz
        ' instead of codDecont.
        For Each tabela As String In ClonareStructuraInBloc.getTabeleClonareDeviz(True)
            Select Case tabela
                Case "Deviz"
                    SQL_Stergere = "DELETE FROM Deviz" & vbCrLf & _
                                   "FROM         EditariStructuriEchivalenteCoduri INNER JOIN" & vbCrLf & _
                                   "                      EditariStructuri ON EditariStructuriEchivalenteCoduri.codStructura = EditariStructuri.codStructura AND " & vbCrLf & _
                                   "                      EditariStructuriEchivalenteCoduri.codStructuraEditare = EditariStructuri.codStructuraEditare INNER JOIN" & vbCrLf & _
                                   "                      Deviz ON EditariStructuriEchivalenteCoduri.codDestinatie = Deviz.codDeviz" & vbCrLf & _
                                   "WHERE     (EditariStructuriEchivalenteCoduri.codStructura = " & codInvestitieSursa & ") AND (EditariStructuriEchivalenteCoduri.Tip = " & 2 & ") AND (EditariStructuri.TipDuplicare = " & 0 & ")"
                ' As with the decont precedence table, a link goes if either end
                ' (codDevizPredecesor or codDevizSuccesor) is a copied deviz.
                Case "PrecedentaGrupResursa"
                    SQL_Stergere = "DELETE FROM PrecedentaGrupResursa" & vbCrLf & _
                                   "FROM         EditariStructuriEchivalenteCoduri INNER JOIN" & vbCrLf & _
                                   "                      EditariStructuri ON EditariStructuriEchivalenteCoduri.codStructura = EditariStructuri.codStructura AND " & vbCrLf & _
                                   "                      EditariStructuriEchivalenteCoduri.codStructuraEditare = EditariStructuri.codStructuraEditare INNER JOIN" & vbCrLf & _
                                   "                      PrecedentaGrupResursa ON EditariStructuriEchivalenteCoduri.codDestinatie = PrecedentaGrupResursa.codDevizPredecesor OR " & vbCrLf & _
                                   "                      EditariStructuriEchivalenteCoduri.codDestinatie = PrecedentaGrupResursa.codDevizSuccesor" & vbCrLf & _
                                   "WHERE     (EditariStructuriEchivalenteCoduri.codStructura = " & codInvestitieSursa & ") AND (EditariStructuriEchivalenteCoduri.Tip = " & 2 & ") AND (EditariStructuri.TipDuplicare = " & 0 & ")"
                Case Else
                    SQL_Stergere = "DELETE FROM TabelInteres" & vbCrLf & _
                                   "FROM         EditariStructuriEchivalenteCoduri INNER JOIN" & vbCrLf & _
                                   "                      EditariStructuri ON EditariStructuriEchivalenteCoduri.codStructura = EditariStructuri.codStructura AND " & vbCrLf & _
                                   "                      EditariStructuriEchivalenteCoduri.codStructuraEditare = EditariStructuri.codStructuraEditare INNER JOIN" & vbCrLf & _
                                   "                      " & tabela & " AS TabelInteres ON EditariStructuriEchivalenteCoduri.codDestinatie = TabelInteres.codDeviz" & vbCrLf & _
                                   "WHERE     (EditariStructuriEchivalenteCoduri.codStructura = " & codInvestitieSursa & ") AND (EditariStructuriEchivalenteCoduri.Tip = " & 2 & ") AND (EditariStructuri.TipDuplicare = " & 0 & ")"
            End Select
            RA = utilDB.executeNonQuery(SQL_Stergere, cmm)

        Next
        ' Copied Structura rows (Tip 1) are removed only after the decont and deviz tables that
        ' were cleared above.
        SQL_Stergere = "DELETE FROM Structura" & vbCrLf & _
                       "FROM         EditariStructuriEchivalenteCoduri INNER JOIN" & vbCrLf & _
                       "                      EditariStructuri ON EditariStructuriEchivalenteCoduri.codStructura = EditariStructuri.codStructura AND " & vbCrLf & _
                       "                      EditariStructuriEchivalenteCoduri.codStructuraEditare = EditariStructuri.codStructuraEditare INNER JOIN" & vbCrLf & _
                       "                      Structura ON EditariStructuriEchivalenteCoduri.codDestinatie = Structura.codStructura" & vbCrLf & _
                       "WHERE     (EditariStructuriEchivalenteCoduri.codStructura = " & codInvestitieSursa & ") AND (EditariStructuriEchivalenteCoduri.Tip = " & 1 & ") AND (EditariStructuri.TipDuplicare = " & 0 & ")"

        RA = utilDB.executeNonQuery(SQL_Stergere, cmm)

        ' EditariStructuri goes last because every DELETE above finds its rows by joining through
        ' it; deleting it earlier would make the later joins match nothing and leave the copies
        ' behind.
        SQL_Stergere = "DELETE FROM EditariStructuri WHERE     (codStructura = " & codInvestitieSursa & ") AND (TipDuplicare = " & 0 & ")"
        RA = utilDB.executeNonQuery(SQL_Stergere, cmm)
    End Sub

    ''' <summary>
    ''' Reloads the six column-setting tables only when dtColoaneMaterial is empty or
    ''' incarcareFortata is True. The Material table's count stands for all six. Returns False only
    ''' when the version check fails; when nothing needs loading it returns True without reading the
    ''' file.
    ''' </summary>
    Public Shared Function FillTabeleColoaneResurse(ByVal incarcareFortata As Boolean) As Boolean
        Dim rezultat As Boolean = True
        If dtColoaneMaterial.Count = 0 Or incarcareFortata Then
            Dim dsConfigurareListaPreturi As DataSet
            ' The settings file is read from the application's startup folder on every reload, not
            ' cached.
            dsConfigurareListaPreturi = utilDB.getDSfromExcel(Application.StartupPath & "\MeniuBazaPret.xml")
            Dim dtVersiune As DataTable = dsConfigurareListaPreturi.Tables("Versiune")
            ' The first cell of the first Versiune row must equal
            ' versiuneXMLMeniuBazaPretCompatibil, and an empty Versiune table also fails. On
            ' failure a message is shown and the six tables keep their previous contents.
            If dtVersiune.Rows.Count = 0 OrElse dtVersiune.Rows(0).Item(0).ToString <> versiuneXMLMeniuBazaPretCompatibil Then
                MessageBox.Show("In directorul instalarii aplicatiei exista un fisier cu o versiune mai veche." & vbCrLf & _
                                "Reinstalati aplicatia pentru a rezolva problema")
                rezultat = False
            Else
                ' Each table is cleared, then filled from the XML table of the same kind.
                ' AcceptChanges marks the copied rows Unchanged, so the settings never look like
                ' pending edits.
                dtColoaneMaterial.Clear()
                Dim dtMaterial As DataTable = dsConfigurareListaPreturi.Tables("Material")
                utilDB.CopyDataTableToAnother(dtMaterial, dtColoaneMaterial)
                dtColoaneMaterial.AcceptChanges()

                dtColoaneManopera.Clear()
                Dim dtManopera As DataTable = dsConfigurareListaPreturi.Tables("Manopera")
                utilDB.CopyDataTableToAnother(dtManopera, dtColoaneManopera)
                dtColoaneManopera.AcceptChanges()

                dtColoaneUtilaj.Clear()
                Dim dtUtilaj As DataTable = dsConfigurareListaPreturi.Tables("Utilaj")
                utilDB.CopyDataTableToAnother(dtUtilaj, dtColoaneUtilaj)
                dtColoaneUtilaj.AcceptChanges()

                dtColoaneTransport.Clear()
                Dim dtTransport As DataTable = dsConfigurareListaPreturi.Tables("Transport")
                utilDB.CopyDataTableToAnother(dtTransport, dtColoaneTransport)
                dtColoaneTransport.AcceptChanges()

                dtColoaneFraht.Clear()
                Dim dtfraht As DataTable = dsConfigurareListaPreturi.Tables("Fraht")
                utilDB.CopyDataTableToAnother(dtfraht, dtColoaneFraht)
                dtColoaneFraht.AcceptChanges()

                dtColoaneBeneficiar.Clear()
                Dim dtBeneficiar As DataTable = dsConfigurareListaPreturi.Tables("Beneficiar")
                utilDB.CopyDataTableToAnother(dtBeneficiar, dtColoaneBeneficiar)
                dtColoaneBeneficiar.AcceptChanges()
            End If
        End If
        Return rezultat
    End Function
    ''' <summary>
    ''' Turns a value into SQL literal text by the cell type that linie.Format gives. Booleans
    ''' become CAST(n AS BIT) from their integer value, dates go through Optim.DataInString, and
    ''' numbers through utilDB.VirgulaInPunctDec. Strings are quoted after
    ''' utilDB.OptimizareStrForDataSet, with an N prefix when rawString is True. A type outside
    ''' these four yields an empty string.
    ''' </summary>
    Private Shared Function getValoareFormatata(ByVal Valoare As Object, ByVal linie As dsLista_2012.MeniuListaResRow, Optional ByVal rawString As Boolean = False) As String
        Dim rval As String = ""

        Select Case tipFormatare.getTipFormatare(linie.Format).tipCelula
            Case tipFormatare.tipValoare._boolean
                rval = "CAST(" & Optim.getIntegerValue(Valoare) & " AS BIT)"
            Case tipFormatare.tipValoare._date
                rval = Optim.DataInString(Optim.getDateValue(Valoare))
            Case tipFormatare.tipValoare._numeric
                rval = utilDB.VirgulaInPunctDec(Optim.getDecimalValue(Valoare))
            Case tipFormatare.tipValoare._string
                rval = IIf(rawString, "N", "").ToString & "'" & utilDB.OptimizareStrForDataSet(Optim.getStringValue(Valoare), True) & "'"
        End Select
        Return rval
    End Function

    ''' <summary>
    ''' The database condition of a column that identifies a row. A numeric column that joins by the
    ''' identification kind (not WHERE) compares within the list's precision: the list's decimal of a
    ''' float column may miss the stored value in its last digits.
    ''' </summary>
    Private Shared Function getConditieDB(ByVal Valoare As Object, ByVal linie As dsLista_2012.MeniuListaResRow) As String
        ' Example: Salvare is not WHERE, the column is Pret and the formatted value is 12.5,
        ' giving ABS(Pret-(12.5))<0.000001. A WHERE column or a non-numeric type gives plain
        ' equality such as Denumire=N'abc'. Salvare is compared without regard to case.
        If linie.Salvare.ToLower <> tipIdentificareSalvare.WHERE.ToString.ToLower AndAlso tipFormatare.getTipFormatare(linie.Format).tipCelula = tipFormatare.tipValoare._numeric Then
            Return "ABS(" & linie.ColoanaBazaDate & "-(" & getValoareFormatata(Valoare, linie, True) & "))<0.000001"
        End If
        Return linie.ColoanaBazaDate & "=" & getValoareFormatata(Valoare, linie, True)
    End Function

    ''' <summary>
    ''' Picks the settings column that holds the R/E/H visibility code. A Decont editor uses
    ''' NumeDeBaza(tipActualizare), BazaPret uses BP, and every other editor uses Oferta; both
    ''' column and SQL builders read the code from this column.
    ''' </summary>
    Public Shared Function getColoanaVizibilitate(ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont) As String
        Dim rezultat As String
        Select Case tipBP
            Case enum_TipEditor.Decont
                rezultat = NumeDeBaza(tipActualizare)
            Case enum_TipEditor.BazaPret
                rezultat = "BP"
            Case Else
                rezultat = "Oferta"
        End Select
        Return rezultat
    End Function

    ''' <summary>
    ''' Passes fortat False, so columns are made only when the grid has none yet; a grid that
    ''' already has columns is left as it is.
    ''' </summary>
    Public Shared Sub GenerareColoane(ByRef dgv As DataGridViewExport, ByVal tipTabelDeschis As tipTabel, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont)
        Dim tblColoane As dsLista_2012.MeniuListaResDataTable
        tblColoane = getTabelConfigurareColoane(tipTabelDeschis)
        GenerareColoaneEfectiv(False, dgv, tipTabelDeschis, tblColoane, tipBP, tipActualizare)
    End Sub

    ''' <summary>
    ''' Maps a table kind to its loaded settings table; any kind without a case here throws, so a
    ''' new tipTabel needs a case.
    ''' </summary>
    Public Shared Function getTabelConfigurareColoane(ByVal tipTabelDeschis As tipTabel) As dsLista_2012.MeniuListaResDataTable
        Dim rezultat As dsLista_2012.MeniuListaResDataTable
        Select Case tipTabelDeschis
            Case tipTabel.Material
                rezultat = dtColoaneMaterial
            Case tipTabel.Manopera
                rezultat = dtColoaneManopera
            Case tipTabel.Utilaj
                rezultat = dtColoaneUtilaj
            Case tipTabel.Transport
                rezultat = dtColoaneTransport
            Case tipTabel.Fraht
                rezultat = dtColoaneFraht
            Case tipTabel.Beneficiar
                rezultat = dtColoaneBeneficiar
            Case Else
                Throw New Exception("tip tabel necunoscut: " & tipTabelDeschis.ToString)
        End Select
        Return rezultat
    End Function

    ''' <summary>
    ''' Adds one grid column per settings row whose visibility code is R (read-only) or E
    ''' (editable). Other codes, such as H, which the SELECT builder still fetches, get no column.
    ''' Nothing is added when the grid already has columns, unless fortat is True.
    ''' </summary>
    Private Shared Sub GenerareColoaneEfectiv(ByVal fortat As Boolean, ByRef dgv As DataGridViewExport, ByVal tipTabelDeschis As tipTabel, ByRef tblColoane As dsLista_2012.MeniuListaResDataTable, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont)
        If dgv.ColumnCount = 0 Or fortat Then
            Dim colVizibilitate As String = getColoanaVizibilitate(tipBP, tipActualizare)
            ' An empty filter with sort Pozitie returns all rows ordered by Pozitie ascending,
            ' which becomes the column order.
            For Each cc As dsLista_2012.MeniuListaResRow In tblColoane.Select("", "Pozitie")

                Select Case cc(colVizibilitate).ToString
                    Case "R", "E"
                        Dim dgvc As DataGridViewColumn
                        Select Case tipFormatare.getTipFormatare(cc.Format).tipCelula
                            Case tipFormatare.tipValoare._string, tipFormatare.tipValoare._numeric
                                dgvc = New System.Windows.Forms.DataGridViewTextBoxColumn
                            Case tipFormatare.tipValoare._boolean
                                dgvc = New System.Windows.Forms.DataGridViewCheckBoxColumn
                            Case tipFormatare.tipValoare._date
                                dgvc = New DataGridViewDateTimePickerColumn
                            ' An unknown cell type shows a message and skips only this row; the
                            ' remaining columns are still built.
                            Case Else
                                MessageBox.Show("tip valoare necunoscut: " & tipFormatare.getTipFormatare(cc.Format).tipCelula.ToString)
                                Continue For
                        End Select

                        dgvc.Name = cc.DenumireColoana
                        dgvc.HeaderText = cc.Text
                        ' Only R and E reach here, so esteEditabil means code E. Boolean columns
                        ' are read-only even when E, though they still get the editable background
                        ' colour.
                        Dim esteEditabil As Boolean = cc(colVizibilitate).ToString <> "R"
                        dgvc.ReadOnly = Not esteEditabil Or tipFormatare.getTipFormatare(cc.Format).tipCelula = tipFormatare.tipValoare._boolean
                        dgvc.DataPropertyName = cc.DataPropertyName
                        If esteEditabil Then
                            dgvc.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                        Else
                            dgvc.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                        End If

                        ' Only numeric columns get right alignment and a number format with the
                        ' decimal count of their kind (quantity, unit price, total price or euro
                        ' rate); other types keep an empty format.
                        Dim formatNumar As String = ""
                        Dim NZ As Long
                        Select Case tipFormatare.getTipFormatare(cc.Format).tipCelula
                            Case tipFormatare.tipValoare._numeric
                                Select Case tipFormatare.getTipFormatare(cc.Format).tipNumar
                                    Case tipFormatare.tipNumeric.Cantitate
                                        NZ = SetariFormatare.NumarZecimaleCantitate
                                    Case tipFormatare.tipNumeric.PretUnitar
                                        NZ = SetariFormatare.NumarZecimalePretUnitar
                                    Case tipFormatare.tipNumeric.PretTotal
                                        NZ = SetariFormatare.NumarZecimalePretTotal
                                    Case tipFormatare.tipNumeric.CursEuro
                                        NZ = SetariFormatare.NumarZecimaleCursEuro
                                End Select
                                dgvc.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                                formatNumar = SetariFormatare.getFormatNumere(NZ)
                        End Select
                        dgvc.DefaultCellStyle.Format = formatNumar
                        ' A settings row whose GrupColoane is "-" gives a frozen column, which
                        ' stays in view when the grid scrolls sideways.
                        dgvc.Frozen = cc.GrupColoane = "-"
                        ' The width is read from the key GetLocatieRegistriBazaPret(tipBP) &
                        ' "\Coloane\" & NumeDeBaza(tipTabelDeschis), under a value named after the
                        ' column. The column's current width is passed along to
                        ' Optim.getIntegerValue.
                        dgvc.Width = Optim.getIntegerValue(FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value(GetLocatieRegistriBazaPret(tipBP) & "\Coloane\" & NumeDeBaza(tipTabelDeschis), dgvc.Name), dgvc.Width)
                        dgvc.SortMode = DataGridViewColumnSortMode.Automatic
                        dgv.Columns.Add(dgvc)

                End Select
            Next
        End If
    End Sub

    ''' <summary>
    ''' Registry sub-path per editor kind. Any kind not listed, such as an offer, gets an empty
    ''' string, so its column keys start directly with \Coloane\.
    ''' </summary>
    Public Shared Function GetLocatieRegistriBazaPret(ByVal tipLista As enum_TipEditor) As String
        Dim result As String = ""
        Select Case tipLista
            Case enum_TipEditor.Antemasuratoare
                result = "\Lista Antemasuratoare"
            Case enum_TipEditor.BazaPret
                result = "\Lista Baza de pret"
            Case enum_TipEditor.Decont
                result = "\Lista Decont"
            Case enum_TipEditor.Deviz
                result = "\Lista Deviz"
        End Select
        Return result
    End Function

    ''' <summary>
    ''' Builds a SQL CASE giving 1 when coloanaMoneda already equals moneda. Otherwise it gives the
    ''' rate for lei and its inverse for any other currency. Example with the rate written as 4.9:
    ''' moneda lei gives CASE WHEN col='lei' THEN 1 ELSE 4.9 END, and euro gives ELSE 1/4.9.
    ''' </summary>
    Private Shared Function GetPretConvertit(ByVal moneda As String, ByVal coloanaMoneda As String, ByVal cursEuro As Decimal) As String
        Return "CASE WHEN " & coloanaMoneda & "='" & moneda & "' THEN 1 ELSE " & IIf(moneda = "lei", "", "1/").ToString & utilDB.VirgulaInPunctDec(cursEuro) & " END"
    End Function

    ''' <summary>
    ''' datorita problemei la 2012 - UPDATE view-uri => 2 tabele legate => update in select
    ''' </summary>
    Private Shared Function SalvareValoareEditataInBazaDate_Efectiv(ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal valoareNoua As Object, ByVal linieColoanaEditata As dsLista_2012.MeniuListaResRow,
                                                                    ByVal conditieWhereDB As String) _
                                                                    As Long
        ' The target alias is the text before the first dot once ISNULL( is removed. Example:
        ' ISNULL(LGRR.Cantitate,0) gives LGRR. The SET keeps the full ColoanaBazaDate and formats
        ' the value without the N prefix.
        Dim numeTabelaModificat As String = linieColoanaEditata.ColoanaBazaDate.Replace("ISNULL(", "").Substring(0, linieColoanaEditata.ColoanaBazaDate.Replace("ISNULL(", "").IndexOf("."))
        Dim SQLSET As String = linieColoanaEditata.ColoanaBazaDate & "=" & getValoareFormatata(valoareNoua, linieColoanaEditata)
        Return SalvareValoareEditataInBazaDate(coduriDeviz, coduriDecont, numeTabelaModificat, SQLSET, conditieWhereDB)
    End Function

    ''' <summary>
    ''' Builds UPDATE alias SET ... FROM Resursa AS R, or ResursaDecont when decont codes are given.
    ''' It joins the Deviz and LGRR tables only when the SET or WHERE text names their alias, so
    ''' tabelSalvare can be an alias defined in that FROM. Returns the executeNonQuery result as
    ''' Long.
    ''' </summary>
    Public Shared Function SalvareValoareEditataInBazaDate(ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal tabelSalvare As String, ByVal valoareUpdate As String, ByVal conditieWhereDB As String) As Long
        Dim SQLupd As String
        ' A column wrapped in ISNULL cannot be an assignment target, so the wrapper is stripped.
        ' Example: ISNULL(LGRR.Cantitate,0)=5 becomes LGRR.Cantitate=5. This happens only when
        ' both ISNULL( and ,0) occur, and then every occurrence of each is removed.
        If valoareUpdate.IndexOf("ISNULL(") > -1 AndAlso valoareUpdate.IndexOf(",0)") > -1 Then
            valoareUpdate = valoareUpdate.Replace("ISNULL(", "").Replace(",0)", "")
        End If

        Dim numeTabelaModif As String

        'tabel principal update
        SQLupd = "   UPDATE " & tabelSalvare & vbCrLf _
               & "   SET " & valoareUpdate & vbCrLf _
               & "   FROM " & IIf(coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " AS R "


        ' The deviz join is named Deviz when that prefix appears, otherwise D. In decont mode it
        ' is Link_Decont_Deviz, matched on codDecont as well as codDeviz, so the alias in SET and
        ' WHERE must match the one chosen here.
        If valoareUpdate.Contains("D.") Or conditieWhereDB.Contains("D.") Or valoareUpdate.Contains("Deviz.") Or conditieWhereDB.Contains("Deviz.") Then
            numeTabelaModif = IIf(valoareUpdate.Contains("Deviz.") Or conditieWhereDB.Contains("Deviz."), "Deviz", "D").ToString
            'join cu Tabela Deviz
            SQLupd = SQLupd & vbCrLf _
                   & "       INNER JOIN " & IIf(coduriDecont.Length > 0, "Link_Decont_Deviz", "Deviz").ToString & " AS " & numeTabelaModif & " " & vbCrLf _
                   & "            ON R.codDeviz =" & numeTabelaModif & ".codDeviz  " _
                   & IIf(coduriDecont.Length > 0, vbCrLf & _
                         "           AND R.codDecont=" & numeTabelaModif & ".codDecont ", "").ToString

        End If

        ' The LGRR join matches a resource by codResursa and codDeviz, and also by codDecont in
        ' decont mode, so one group link row pairs with each resource row.
        If valoareUpdate.Contains("LGRR.") Or conditieWhereDB.Contains("LGRR.") Then
            numeTabelaModif = "LGRR"
            SQLupd = SQLupd & vbCrLf _
                   & "       INNER JOIN " & IIf(coduriDecont.Length > 0, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString & " AS " & numeTabelaModif & " " & vbCrLf _
                   & "            ON R.codResursa=" & numeTabelaModif & ".codResursa " & vbCrLf _
                   & "           AND R.codDeviz  =" & numeTabelaModif & ".codDeviz  " _
                   & IIf(coduriDecont.Length > 0, vbCrLf & _
                         "           AND R.codDecont =" & numeTabelaModif & ".codDecont ", "").ToString
        End If
        ' The WHERE is appended unchanged; it must use only the aliases R, D, Deviz or LGRR that
        ' the joins above define.
        SQLupd = SQLupd & vbCrLf _
               & "   WHERE " & conditieWhereDB

        Return Optim.getLongValue(utilDB.executeNonQuery(SQLupd))
    End Function

    ''' <summary>
    ''' Builds the grouped SELECT for one resource kind from the settings rows visible as R, E or H,
    ''' in Pozitie order. The Agregare value decides how each column is selected. Joins are added
    ''' only for aliases that some selected column names, and rows are limited to the given deviz
    ''' codes and, when present, decont codes.
    ''' </summary>
    Private Shared Function getSQLFill_Resursa_ListaPreturi(ByVal coduriDeviz As String, _
                                                            ByVal coduriDecont As String, _
                                                            ByVal tipBP As enum_TipEditor, _
                                                            ByVal tipActualizare As enum_tipDecont, _
                                                            ByVal dtColoane As dsLista_2012.MeniuListaResDataTable, _
                                                            ByVal tipresursa As enum_TipResursaSelectat) _
                                                            As String
        Dim SQLfill As String = ""
        Dim SelFill As String = ""
        Dim GroupFill As String = ""
        Dim colVizibilitate As String = getColoanaVizibilitate(tipBP, tipActualizare)
        Dim includeNumeTabela As Boolean = False
        Dim includeMaterial As Boolean = False
        Dim includeDecont As Boolean = False
        For Each linieConfigurare As dsLista_2012.MeniuListaResRow In dtColoane.Select("", "Pozitie")

            Select Case linieConfigurare(colVizibilitate).ToString
                Case "R", "E", "H"
                    ' Lower-casing and turning spaces into underscores lets a setting such as
                    ' Group By match the enum name group_by.
                    Dim agregare As String = linieConfigurare.Agregare.ToLower.Replace(" ", "_")
                    Select Case agregare
                        ' A group by column is both selected and grouped; sum and max wrap the
                        ' column in that aggregate. The expresie and pondere kinds add nothing to
                        ' this query.
                        Case tipAgregare.group_by.ToString.ToLower
                            SelFill = SelFill & ", " & linieConfigurare.ColoanaBazaDate & " AS " & linieConfigurare.DataPropertyName
                            GroupFill = GroupFill & ", " & linieConfigurare.ColoanaBazaDate
                        Case tipAgregare.expresie.ToString.ToLower
                        Case tipAgregare.pondere.ToString.ToLower
                        Case tipAgregare.sum.ToString.ToLower, tipAgregare.max.ToString.ToLower
                            SelFill = SelFill & ", " & agregare & "(" & linieConfigurare.ColoanaBazaDate & ") AS " & linieConfigurare.DataPropertyName
                        Case Else
                            MessageBox.Show("tip agregare necunoscut: " & agregare)
                    End Select

                    ' Substring checks on the column text decide which tables get joined below; a
                    ' column naming Deviz., Decont. or LGRR. needs that alias in the FROM.
                    If linieConfigurare.ColoanaBazaDate.Contains("Deviz.") Then
                        includeNumeTabela = True
                    End If
                    If linieConfigurare.ColoanaBazaDate.Contains("Decont.") Then
                        includeDecont = True
                    End If
                    If linieConfigurare.ColoanaBazaDate.Contains("LGRR.") Then
                        includeMaterial = True
                    End If
            End Select
        Next
        ' Both lists were built with a leading ", ", which is cut off here.
        If GroupFill.Length > 0 Then GroupFill = GroupFill.Substring(2)
        If SelFill.Length > 0 Then SelFill = SelFill.Substring(2)

        SQLfill = "   SELECT " & SelFill & vbCrLf _
                & "   FROM " & IIf(coduriDecont.Length > 0, "ResursaDecont", "Resursa").ToString & " R "
        ' The LGRR join uses the decont link table and also matches codDecont when decont codes
        ' are given.
        If includeMaterial Then
            SQLfill = SQLfill & vbCrLf _
                    & "       INNER JOIN " & IIf(coduriDecont.Length > 0, "Link_GrupResursaDecont_ResursaDecont", "Link_GrupResursa_Resursa").ToString & " AS LGRR" & vbCrLf _
                    & "            ON LGRR.codDeviz        =R.codDeviz        " _
                    & IIf(coduriDecont.Length > 0, vbCrLf & _
                        "           AND LGRR.codDecont       =R.codDecont       ", "").ToString _
                    & vbCrLf & "           AND LGRR.codResursa      =R.codResursa      "
        End If
        If includeNumeTabela Then
            SQLfill = SQLfill & vbCrLf _
                    & "       INNER JOIN " & IIf(coduriDecont.Length > 0, "Link_Decont_Deviz", "Deviz").ToString & " AS Deviz" & vbCrLf _
                    & "            ON R.codDeviz  = Deviz.codDeviz  " _
                    & IIf(coduriDecont.Length > 0, vbCrLf & _
                    "           AND R.codDecont = Deviz.codDecont ", "").ToString

        End If

        ' Decont is joined only in decont mode; without decont codes the flag alone adds no join.
        If includeDecont AndAlso coduriDecont.Length > 0 Then
            SQLfill = SQLfill & vbCrLf & _
                      "       INNER JOIN Decont AS Decont" & vbCrLf & _
                      "            ON R.codDecont = Decont.codDecont "
        End If
        ' tipresursa goes in as its numeric value. coduriDeviz and coduriDecont are inserted as-is
        ' inside IN (...), so they must already be comma-separated code lists.
        SQLfill = SQLfill & vbCrLf _
                & "   WHERE R.Tip=" & CStr(CLng(tipresursa)) & vbCrLf _
                & "       AND R.codDeviz  IN (" & coduriDeviz & ")" _
                & IIf(coduriDecont.Length > 0, vbCrLf & _
                "       AND R.codDecont IN (" & coduriDecont & ")", "").ToString _
                & vbCrLf & "   GROUP BY " & GroupFill
        Return SQLfill
    End Function

    ''' <summary>
    ''' Material wrapper: uses the Material settings table and the Material resource kind.
    ''' </summary>
    Public Shared Function getSQLFillMaterialeListaPreturi(ByVal coduriDeviz As String, ByVal coduriDecont As String, ByVal tipBP As enum_TipEditor, ByVal tipActualizare As enum_tipDecont) As String
        Dim defconstructSUME As String = ""
        defconstructSUME = getSQLFill_Resursa_ListaPreturi(coduriDeviz, _
                                                           coduriDecont, _
                                                           tipBP, _
                                                           tipActualizare, _
                                                           dtColoaneMaterial, _
                                                           enum_TipResursaSelectat.Material)
        Return defconstructSUME
    End Function
End Class
