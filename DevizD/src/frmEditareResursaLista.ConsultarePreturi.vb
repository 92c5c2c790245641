' Looks up prices for the resource list form and binds the results to its grids. It also
' intercepts keyboard shortcuts so Enter, Escape and the keypad decimal key act on the focused
' control. Enter in the supplier search box, or a change of match mode, goes through
' fillRezultateConsultarePreturiOferte, which runs the material or the equipment offer query
' depending on _tipResursa. Enter in one of the extra search combos builds a condition and fills
' the grid on that combo's tab page. Every search condition comes from obtineSirCautare. The
' fields _tblOferte, _tblFavorite and _tblReferinta are reused as grid data sources. Option
' Compare Text makes = and <> on strings in this file case-insensitive.
Option Compare Text
Imports GarneTo

Partial Public Class frmEditareResursaLista
    Inherits System.Windows.Forms.Form

#Region "Atribute"

#End Region

    ''' <summary>
    ''' Runs before the focused control sees the key. Returning True consumes the key. Keys not
    ''' handled here, and Enter in the extra search combos, fall through to the base implementation
    ''' at the end.
    ''' </summary>
    Protected Overrides Function ProcessCmdKey(ByRef msg As System.Windows.Forms.Message, ByVal keyData As System.Windows.Forms.Keys) As Boolean
        Select Case keyData
            Case Keys.Decimal
                ' The numeric keypad decimal key is replaced by the current culture's decimal
                ' separator, so on a culture that uses a comma, keypad "." types ",". SendKeys
                ' posts the separator as new input, and returning True drops the original key.
                Dim decimalKey As String = System.Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator
                SendKeys.Send(decimalKey)
                Return True
            Case Keys.Enter
                ' Enter on the offer grid behaves like a left double click, reusing the
                ' double-click handler. The sender passed is a fresh Object, so that handler must
                ' not depend on sender.
                If dgvCautareTotMat.Focused AndAlso dgvCautareTotMat.CurrentCell IsNot Nothing Then
                    dgvCautareTotMat_MouseDoubleClick(New Object, New System.Windows.Forms.MouseEventArgs(MouseButtons.Left, 2, 0, 0, 0))
                    Return True
                Else
                    ' Runs the supplier search, then moves focus to the results grid so that a
                    ' second Enter takes the branch above and picks the current row.
                    If cmbCriteriuFurnizor.Focused Then
                        fillRezultateConsultarePreturiOferte()
                        dgvCautareTotMat.Focus()
                        Return True
                    Else
                        ' Each combo in _lstTextCombos holds its TabPage in Tag, and that TabPage
                        ' holds an extra SQL condition in its own Tag. The match-mode combo is
                        ' taken to be the other ComboBox on the same tab; if there are several,
                        ' the last one in Controls order is used.
                        For Each cbx As ComboBox In _lstTextCombos
                            If cbx.Focused AndAlso cbx.Text <> "" Then
                                Dim condCautare As String
                                Dim tab As TabPage = cbx.Tag
                                Dim cmbDupaCriteriul As ComboBox = Nothing
                                For Each c As Control In tab.Controls
                                    If TypeOf c Is ComboBox AndAlso c IsNot cbx Then
                                        cmbDupaCriteriul = c
                                    End If
                                Next
                                ' Leaves with the default False and skips the base ProcessCmdKey
                                ' when the tab has no match-mode combo.
                                If cmbDupaCriteriul Is Nothing Then Exit Function
                                Dim condDenum As String = obtineSirCautare(cbx, cmbDupaCriteriul, "Denumire")
                                Dim condSimb As String = obtineSirCautare(cbx, cmbDupaCriteriul, "Simbol")
                                ' Both parts are wrapped in parentheses so the OR stays grouped
                                ' once the tab's condition is ANDed on, e.g. "(Denumire LIKE
                                ' 'abc%' OR Simbol LIKE 'abc%') AND <tab filter>".
                                If Not String.IsNullOrEmpty(condDenum) AndAlso Not String.IsNullOrEmpty(condSimb) Then
                                    condCautare = "(" + condDenum + " OR " + condSimb + ")"
                                Else
                                    condCautare = condDenum + condSimb
                                End If
                                ' tab.Tag must be set, otherwise ToString fails here.
                                condCautare += " AND " & tab.Tag.ToString()

                                ' Only the first DataGridView found on the tab receives the
                                ' results.
                                For Each c As Control In tab.Controls
                                    If TypeOf c Is DataGridView Then
                                        fillRezultateGridSuplimentar(condCautare, c)
                                        Exit For
                                    End If
                                Next
                            End If
                        Next

                    End If
                End If
            Case Keys.Escape
                ' Setting DialogResult on a form shown modally closes it with Cancel.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Return True
        End Select

        Return MyBase.ProcessCmdKey(msg, keyData)
    End Function

    ''' <summary>
    ''' Returns "" when the criterion text is empty, otherwise a WHERE fragment for one column. The
    ''' text is passed through OptimizareStrForSql and trimmed. metodaClasicaLIKE chooses between
    ''' building the LIKE text inline and calling getCriteriuLIKE with column, prefix, text and
    ''' suffix.
    ''' </summary>
    Private Shared Function obtineSirCautare(ByRef cmbCriteriu As ComboBox, ByRef cmbDupaCriteriul As ComboBox, ByVal numeColoana As String) As String
        Dim condCautare As String = ""
        If cmbCriteriu.Text <> "" Then
            Dim txtCriteriu As String = Utilitare.utilDB.OptimizareStrForSql(cmbCriteriu.Text, True).Trim()
            condCautare = numeColoana & " LIKE '"
            ' Match mode by SelectedIndex: 0 starts with, 1 contains, 2 all words, 3 equality. For
            ' example, text "abc" in mode 1 with the classic method gives "Denumire LIKE '%abc%'".
            Select Case cmbDupaCriteriul.SelectedIndex
                Case 0 'incepe cu
                    If metodaClasicaLIKE Then condCautare = numeColoana & " LIKE '" & txtCriteriu & "%'"
                    If Not metodaClasicaLIKE Then condCautare = Utilitare.utilDB.getCriteriuLIKE(numeColoana, "", txtCriteriu, "%")
                Case 1 'contine
                    If metodaClasicaLIKE Then condCautare = numeColoana & " LIKE '%" & txtCriteriu & "%'"
                    If Not metodaClasicaLIKE Then condCautare = Utilitare.utilDB.getCriteriuLIKE(numeColoana, "%", txtCriteriu, "%")
                Case 2 'Contine toate cuvintele
                    ' Only the first space-separated word is anchored at the start; the rest is
                    ' kept as one phrase that may appear anywhere. "cablu cupru 3x" gives
                    ' "Denumire LIKE 'cablu%' AND Denumire LIKE '%cupru 3x%'". Because txtCriteriu
                    ' is already trimmed, the first word starts at index 0, so Substring by its
                    ' length leaves exactly the remainder.
                    If txtCriteriu.Split(CChar(" ")).Length > 1 Then
                        If metodaClasicaLIKE Then condCautare = numeColoana & " LIKE '" & txtCriteriu.Split(CChar(" "))(0).Trim & "%'"
                        If Not metodaClasicaLIKE Then condCautare = Utilitare.utilDB.getCriteriuLIKE(numeColoana, "", txtCriteriu.Split(CChar(" "))(0).Trim, "%")
                        If metodaClasicaLIKE Then condCautare += " AND " & numeColoana & " LIKE '%" & _
                                                    txtCriteriu.Substring(txtCriteriu.Split(CChar(" "))(0).Trim.Length).Trim & "%'"
                        If Not metodaClasicaLIKE Then condCautare += " AND " & Utilitare.utilDB.getCriteriuLIKE(numeColoana, "%", _
                                                    txtCriteriu.Substring(txtCriteriu.Split(CChar(" "))(0).Trim.Length).Trim, "%")
                    Else
                        ' A single word in mode 2 falls back to the same starts-with condition as
                        ' mode 0.
                        If metodaClasicaLIKE Then condCautare = numeColoana & " LIKE '" & txtCriteriu & "%'"
                        If Not metodaClasicaLIKE Then condCautare = Utilitare.utilDB.getCriteriuLIKE(numeColoana, "", txtCriteriu, "%")
                    End If
                Case 3 'Egalitate
                    ' Equality is written as LIKE with no added wildcards, so the whole column
                    ' value must match the text.
                    If metodaClasicaLIKE Then condCautare = numeColoana & " LIKE '" & txtCriteriu & "'"
                    If Not metodaClasicaLIKE Then condCautare = Utilitare.utilDB.getCriteriuLIKE(numeColoana, "", txtCriteriu, "")
            End Select
        End If
        Return condCautare
    End Function

    ''' <summary>
    ''' Changing the match mode reruns the supplier search right away, without waiting for Enter.
    ''' </summary>
    Private Sub cmbDupaCriteriul_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbDupaCriteriulFurnizor.SelectedIndexChanged
        fillRezultateConsultarePreturiOferte()
    End Sub

    ''' <summary>
    ''' Only material and equipment resource types trigger a query; any other _tipResursa value
    ''' leaves the offer grid unchanged.
    ''' </summary>
    Private Sub fillRezultateConsultarePreturiOferte()

        Select Case _tipResursa
            Case Utilitare.enum_tabDeschisListaResurse.MaterialeFavorite
                fillRezultateConsultarePreturiMatToate()
            Case Utilitare.enum_tabDeschisListaResurse.TarifeUtilaj
                fillRezultateConsultarePreturiUtilajeToate()
        End Select

    End Sub

    ''' <summary>
    ''' Filtreaza/Populeaza grid-ul de Oferte[_tblOferte]
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fillRezultateConsultarePreturiMatToate()
        ' Filters MaterialOferta in a subquery by partner, optional partner filter and search
        ' text. It then joins prices and partners, returning at most 100 rows with the newest
        ' price date first.
        Dim cmdSql As String
        Dim condCautareDenum As String = obtineSirCautare(cmbCriteriuFurnizor, cmbDupaCriteriulFurnizor, "MaterialOferta.Denumire")
        Dim condCautareSimbol As String = obtineSirCautare(cmbCriteriuFurnizor, cmbDupaCriteriulFurnizor, "MaterialOferta.codEx")

        Dim condCautare As String
        If Not String.IsNullOrEmpty(condCautareDenum) AndAlso Not String.IsNullOrEmpty(condCautareSimbol) Then
            condCautare = "(" + condCautareDenum + " OR " + condCautareSimbol + ")"
        Else
            condCautare = condCautareDenum + condCautareSimbol
        End If
        ' The query runs only with a non-empty condition. With an empty search the grid keeps its
        ' previous rows, while the banner and history steps below still run.
        If condCautare.Trim.Length > 0 Then
            cmdSql = _
            "   SELECT TOP 100 codEx, MO.Denumire, MO.UM, PMO.Data, PMO.DataMax AS DataExpirare, " & vbCrLf & _
            "       PMO.Pret, PMO.Moneda, P.Denumire AS Partener, P.Localitate AS Judet, PMO.codPretMaterialOferta AS codPret, " & vbCrLf & _
            "       MO.codMaterialOferta " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "       (" & vbCrLf & _
            "           SELECT * " & vbCrLf & _
            "           FROM MaterialOferta " & vbCrLf & _
            "           WHERE MaterialOferta.codPartener>0 "
            ' Filter codes of 10 or more pick a row of _dtFiltreDisponibile whose Filtru text
            ' refers to Parteneri.codPartener. Since the subquery reads only MaterialOferta, that
            ' name is rewritten to MaterialOferta.codPartener. If no row has that cod, indexing
            ' (0) throws.
            If CLng(cmbFiltruResurse.SelectedValue) >= 10 Then
                cmdSql += vbCrLf & _
                "               AND " & _dtFiltreDisponibile.Select("cod=" & cmbFiltruResurse.SelectedValue.ToString)(0)("Filtru").ToString.Replace("Parteneri.codPartener", "MaterialOferta.codPartener") & ""

            End If
            If condCautare <> "" Then
                cmdSql += "               AND " & condCautare & vbCrLf
            End If
            cmdSql += "" & _
            "       ) AS MO INNER JOIN PretMaterialOferta PMO ON  MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
            "       INNER JOIN Parteneri P ON MO.codPartener = P.codPartener"

            ' When checked, keeps prices with no expiry date or with DataMax not earlier than the
            ' current server time. This is the outer query's only WHERE.
            If cbOferteInValabilitate.Checked Then
                cmdSql += vbCrLf + _
                "               WHERE PMO.DataMax IS NULL OR PMO.DataMax >= GETDATE()" & vbCrLf
            End If

            cmdSql += " ORDER BY PMO.Data DESC, P.Denumire ASC "

            ' Clearing first keeps rows from an earlier search out of the refilled table; the
            ' adapter opens and closes its own connection during Fill.
            Dim adapOferte As New SqlClient.SqlDataAdapter(cmdSql, Utilitare.utilDB.dataBaseConnectionString)
            _tblOferte.Clear()
            adapOferte.Fill(_tblOferte)
            ' With AutoGenerateColumns off, the grid keeps its designer columns and binds them by
            ' DataPropertyName.
            dgvCautareTotMat.AutoGenerateColumns = False
            dgvCautareTotMat.DataSource = _tblOferte
        End If

        ' Exactly 100 rows is taken as a sign that TOP 100 cut the result, so the warning panel
        ' shows; a search with exactly 100 matches also shows it.
        If _tblOferte.Rows.Count = 100 Then
            lblMesajRosuDepasireLiniiCautare.Text = "Rezultat limitat la 100 de inregistrari"
            panDepasireLiniiCautare.Visible = True
        Else
            panDepasireLiniiCautare.Visible = False
        End If

        ' These three offer columns are shown here and hidden again by the labour search.
        DataGridViewTextBoxColumn9.Visible = True
        DataGridViewTextBoxColumn12.Visible = True
        DataGridViewTextBoxColumn13.Visible = True

        ' Saves the lowercased search key to the history. It is added only when no combo item
        ' matches it case-insensitively and IstoricCautare has no row for it under Tabela 'Orice
        ' elemente'. Typing "Cablu" when the combo holds "cablu" adds nothing.
        Dim temp As String = cmbCriteriuFurnizor.Text.Trim.ToLower()
        If temp <> "" Then
            Dim areCheie As Boolean = False
            For Each criteriu In cmbCriteriuFurnizor.Items
                If criteriu.ToString.ToLower = temp Then areCheie = True : Exit For
            Next
            cmdSql = vbCrLf & _
                     "   SELECT COUNT(*) " & vbCrLf & _
                     "   FROM IstoricCautare " & vbCrLf & _
                     "   WHERE Cheie='" & Utilitare.utilDB.OptimizareStrForSql(temp, True) & "' " & vbCrLf & _
                     "           AND Tabela='Orice elemente'"
            Dim conexiune As New SqlClient.SqlConnection(Utilitare.utilDB.dataBaseConnectionString)
            ' AndAlso skips the database count when the combo already holds the key; the same key
            ' then goes into both the combo and the table.
            If Not areCheie AndAlso Utilitare.Optim.getLongValue(Utilitare.utilDB.executeScalar(cmdSql, conexiune)) = 0 Then
                cmbCriteriuFurnizor.Items.Add(temp)
                cmdSql = "INSERT INTO IstoricCautare (Cheie, Tabela)" & vbCrLf & _
                         "VALUES ('" & Utilitare.utilDB.OptimizareStrForSql(temp, True) & "', 'Orice elemente')"
                Utilitare.utilDB.executeNonQuery(cmdSql, conexiune)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filtreaza/Populeaza grid-ul de Oferte[_tblOferte]
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fillRezultateConsultarePreturiUtilajeToate()
        ' Same flow as the material search, over UtilajOferta and PretUtilajOferta.
        Dim cmdSql As String
        Dim condCautareDenum As String = obtineSirCautare(cmbCriteriuFurnizor, cmbDupaCriteriulFurnizor, "UtilajOferta.Denumire")
        Dim condCautareSimbol As String = obtineSirCautare(cmbCriteriuFurnizor, cmbDupaCriteriulFurnizor, "UtilajOferta.codEx")

        Dim condCautare As String
        If Not String.IsNullOrEmpty(condCautareDenum) AndAlso Not String.IsNullOrEmpty(condCautareSimbol) Then
            condCautare = "(" + condCautareDenum + " OR " + condCautareSimbol + ")"
        Else
            condCautare = condCautareDenum + condCautareSimbol
        End If
        If condCautare.Trim.Length > 0 Then
            cmdSql = _
            "   SELECT TOP 100 codEx, UO.Denumire, UO.UM, PUO.Data, PUO.DataMax AS DataExpirare, " & vbCrLf & _
            "       PUO.Pret, PUO.Moneda, P.Denumire AS Partener, P.Localitate AS Judet, PUO.codPretUtilajOferta AS codPret, " & vbCrLf & _
            "       UO.codUtilajOferta " & vbCrLf & _
            "   FROM " & vbCrLf & _
            "       (" & vbCrLf & _
            "           SELECT * " & vbCrLf & _
            "           FROM UtilajOferta " & vbCrLf & _
            "           WHERE UtilajOferta.codPartener>0 "

            ' The partner filter's Parteneri.codPartener is rewritten to UtilajOferta.codPartener,
            ' the only table in the subquery.
            If CLng(cmbFiltruResurse.SelectedValue) >= 10 Then
                cmdSql += vbCrLf & _
                 "               AND " & _dtFiltreDisponibile.Select("cod=" & cmbFiltruResurse.SelectedValue.ToString)(0)("Filtru").ToString.Replace("Parteneri.codPartener", "UtilajOferta.codPartener") & ""
            End If

            If condCautare <> "" Then
                cmdSql += "               AND " & condCautare & vbCrLf
            End If
            cmdSql += "" & _
            "       ) AS UO INNER JOIN PretUtilajOferta PUO ON  UO.codUtilajOferta = PUO.codUtilajOferta " & vbCrLf & _
            "       INNER JOIN Parteneri P ON UO.codPartener = P.codPartener"

            ' Same validity rule as for materials, applied to PretUtilajOferta.DataMax.
            If cbOferteInValabilitate.Checked Then
                cmdSql += vbCrLf + _
                "               WHERE PUO.DataMax IS NULL OR PUO.DataMax >= GETDATE()" & vbCrLf
            End If

            cmdSql += " ORDER BY PUO.Data DESC, P.Denumire ASC "

            Dim adapOferte As New SqlClient.SqlDataAdapter(cmdSql, Utilitare.utilDB.dataBaseConnectionString)
            _tblOferte.Clear()
            adapOferte.Fill(_tblOferte)
            dgvCautareTotMat.AutoGenerateColumns = False
            dgvCautareTotMat.DataSource = _tblOferte
        End If

        ' A full 100-row result shows the truncation warning.
        If _tblOferte.Rows.Count = 100 Then
            lblMesajRosuDepasireLiniiCautare.Text = "Rezultat limitat la 100 de inregistrari"
            panDepasireLiniiCautare.Visible = True
        Else
            panDepasireLiniiCautare.Visible = False
        End If

        DataGridViewTextBoxColumn9.Visible = True
        DataGridViewTextBoxColumn12.Visible = True
        DataGridViewTextBoxColumn13.Visible = True

        ' Same history step as the material search, sharing the 'Orice elemente' key list.
        Dim temp As String = cmbCriteriuFurnizor.Text.Trim.ToLower()
        If temp <> "" Then
            Dim areCheie As Boolean = False
            For Each criteriu In cmbCriteriuFurnizor.Items
                If criteriu.ToString.ToLower = temp Then areCheie = True : Exit For
            Next
            cmdSql = vbCrLf & _
                     "   SELECT COUNT(*) " & vbCrLf & _
                     "   FROM IstoricCautare " & vbCrLf & _
                     "   WHERE Cheie='" & Utilitare.utilDB.OptimizareStrForSql(temp, True) & "' " & vbCrLf & _
                     "           AND Tabela='Orice elemente'"
            Dim conexiune As New SqlClient.SqlConnection(Utilitare.utilDB.dataBaseConnectionString)
            If Not areCheie AndAlso Utilitare.Optim.getLongValue(Utilitare.utilDB.executeScalar(cmdSql, conexiune)) = 0 Then
                cmbCriteriuFurnizor.Items.Add(temp)
                cmdSql = "INSERT INTO IstoricCautare (Cheie, Tabela)" & vbCrLf & _
                         "VALUES ('" & Utilitare.utilDB.OptimizareStrForSql(temp, True) & "', 'Orice elemente')"
                Utilitare.utilDB.executeNonQuery(cmdSql, conexiune)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filtreaza/Populeaza grid-ul de oferte Favorite [_tblFavorite]
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fillRezultateConsultarePreturiFavoriteManopera()
        'tabView pt datagrid
        Dim cmdSql As String
        ' Searches labour prices whose IndexPretReferinta is 0 and binds them to the favorites
        ' grid. Unlike the offer searches, it queries even with an empty condition, giving the
        ' first 100 rows in no set order.
        Dim condCautareDenum As String = obtineSirCautare(cmbCriteriuFurnizor, cmbDupaCriteriulFurnizor, "Mn.Denumire")
        Dim condCautareSimbol As String = obtineSirCautare(cmbCriteriuFurnizor, cmbDupaCriteriulFurnizor, "Mn.codEx")

        Dim condCautare As String
        If Not String.IsNullOrEmpty(condCautareDenum) AndAlso Not String.IsNullOrEmpty(condCautareSimbol) Then
            condCautare = "(" + condCautareDenum + " OR " + condCautareSimbol + ")"
        Else
            condCautare = condCautareDenum + condCautareSimbol
        End If
        cmdSql = _
        "   SELECT TOP 100 Mn.codEx, Mn.Denumire, Mn.UM, PMn.Data, PMn.Pret, PMn.Moneda, PMn.codPretManopera AS codPret " & vbCrLf & _
        "   FROM  Manopera AS Mn INNER JOIN PretManopera AS PMn ON Mn.codManopera = PMn.codManopera " & vbCrLf & _
        "   WHERE PMn.IndexPretReferinta = 0 "

        If condCautare <> "" Then
            cmdSql += "               AND " & condCautare & vbCrLf
        End If

        Dim adapFav As New SqlClient.SqlDataAdapter(cmdSql, Utilitare.utilDB.dataBaseConnectionString)
        _tblFavorite.Clear()
        adapFav.Fill(_tblFavorite)
        dgvCautareFav.AutoGenerateColumns = False
        dgvCautareFav.DataSource = _tblFavorite

        ' Hides the three offer columns that the offer searches show.
        DataGridViewTextBoxColumn9.Visible = False
        DataGridViewTextBoxColumn12.Visible = False
        DataGridViewTextBoxColumn13.Visible = False

        ' Same history step as the offer searches.
        Dim temp As String = cmbCriteriuFurnizor.Text.Trim.ToLower()
        If temp <> "" Then
            Dim areCheie As Boolean = False
            For Each criteriu In cmbCriteriuFurnizor.Items
                If criteriu.ToString.ToLower = temp Then areCheie = True : Exit For
            Next
            cmdSql = vbCrLf & _
                     "   SELECT COUNT(*) " & vbCrLf & _
                     "   FROM IstoricCautare " & vbCrLf & _
                     "   WHERE Cheie='" & Utilitare.utilDB.OptimizareStrForSql(temp, True) & "' " & vbCrLf & _
                     "           AND Tabela='Orice elemente'"
            Dim conexiune As New SqlClient.SqlConnection(Utilitare.utilDB.dataBaseConnectionString)
            If Not areCheie AndAlso Utilitare.Optim.getLongValue(Utilitare.utilDB.executeScalar(cmdSql, conexiune)) = 0 Then
                cmbCriteriuFurnizor.Items.Add(temp)
                cmdSql = "INSERT INTO IstoricCautare (Cheie, Tabela)" & vbCrLf & _
                         "VALUES ('" & Utilitare.utilDB.OptimizareStrForSql(temp, True) & "', 'Orice elemente')"
                Utilitare.utilDB.executeNonQuery(cmdSql, conexiune)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the given grid with material offers matching conditie, with no TOP limit. Plain-text
    ''' Replace prefixes every occurrence of "codPartener", "Data" and "Denumire", including inside
    ''' literal text. For example, "Denumire LIKE 'x%'" becomes "MO.Denumire LIKE 'x%'" and
    ''' "DataMax" becomes "PMO.DataMax".
    ''' </summary>
    Private Sub fillRezultateGridSuplimentar(ByVal conditie As String, ByVal dgv As DataGridView)
        Dim cmdSql = "SELECT codEx, MO.Denumire, MO.UM, PMO.Data, PMO.DataMax AS DataExpirare, " & vbCrLf & _
        "   PMO.Pret, PMO.Moneda, P.Denumire AS Partener, P.Localitate AS Judet, PMO.codPretMaterialOferta AS codPret, " & vbCrLf & _
        "   MO.codMaterialOferta " & vbCrLf & _
        "FROM MaterialOferta MO INNER JOIN PretMaterialOferta PMO ON  MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
        "   INNER JOIN Parteneri P ON MO.codPartener = P.codPartener" & vbCrLf & _
        IIf(conditie = "", "", "WHERE " & conditie.Replace("codPartener", "MO.codPartener").Replace("Data", "PMO.Data").Replace("Denumire", "MO.Denumire")).ToString

        Dim adapOferte As New SqlClient.SqlDataAdapter(cmdSql, Utilitare.utilDB.dataBaseConnectionString)
        ' Each call fills a new typed table, so every extra grid owns its own rows and earlier
        ' results are dropped when DataSource is replaced.
        Dim _tblSuplimentar As Utilitare.dsConsultaPret.PreturiDataTable = New Utilitare.dsConsultaPret.PreturiDataTable
        adapOferte.Fill(_tblSuplimentar)
        dgv.AutoGenerateColumns = False
        dgv.DataSource = _tblSuplimentar

    End Sub

    ''' <summary>
    ''' Pentru tipResursa= 1. MaterialeFavorite
    ''' Filtreaza/Populeaza grid-ul de oferte Favorite [_tblFavorite]
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fillRezultateConsultarePreturiMatFav()
        ' A deleted resource gets an empty, rebound favorites grid instead of a query.
        If _codSursa = Utilitare.Constante.ValoareCodSursa_ResursaStearsa Then
            _tblFavorite.Clear()
            dgvCautareFav.AutoGenerateColumns = False
            dgvCautareFav.DataSource = _tblFavorite
            Exit Sub
        End If
        'tabView pt datagrid
        Dim cmdSql = "SELECT TOP 100 codEx, MO.Denumire, MO.UM, PMO.Data, PMO.DataMax AS DataExpirare, " & vbCrLf & _
                "   PMO.Pret, PMO.Moneda, P.Denumire AS Partener, P.Localitate AS Judet, PMO.codPretMaterialOferta AS codPret, " & vbCrLf & _
                "   MO.codMaterialOferta " & vbCrLf & _
                "FROM MaterialOferta MO INNER JOIN PretMaterialOferta PMO ON  MO.codMaterialOferta = PMO.codMaterialOferta " & vbCrLf & _
                "   INNER JOIN Parteneri P ON MO.codPartener = P.codPartener INNER JOIN Link_MaterialTehnologic_MaterialOferta LMTMO ON " & vbCrLf & _
                "   MO.codMaterialOferta = LMTMO.codMaterialOferta " & vbCrLf & _
                "WHERE LMTMO.codMaterial = " & _codSursa
        ' Lists offers linked to material _codSursa through
        ' Link_MaterialTehnologic_MaterialOferta. With no ORDER BY, the server picks which 100
        ' rows are returned.
        Dim adapFav As New SqlClient.SqlDataAdapter(cmdSql, Utilitare.utilDB.dataBaseConnectionString)
        _tblFavorite.Clear()
        adapFav.Fill(_tblFavorite)

        dgvCautareFav.AutoGenerateColumns = False
        dgvCautareFav.DataSource = _tblFavorite
    End Sub

    ''' <summary>
    ''' Pentru tipResursa= 1. MaterialeFavorite
    ''' Filtreaza/Populeaza grid-ul de oferte Istorice (pret referinta) [_tblReferinta]
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fillRezultateConsultarePreturiMatref()
        ' A deleted resource gets an empty reference grid.
        If _codSursa = Utilitare.Constante.ValoareCodSursa_ResursaStearsa Then
            _tblReferinta.Clear()
            dgvCautareRef.AutoGenerateColumns = False
            dgvCautareRef.DataSource = _tblReferinta
            Exit Sub
        End If
        'tabView pt datagrid
        Dim cmdSql = "SELECT TOP 100 IR.DataPretReferinta AS Data, PMT.Pret, PMT.Moneda, " & vbCrLf & _
                     "   PMT.IndexPretReferinta " & vbCrLf & _
                     "FROM PretMaterialTehnologic PMT INNER JOIN IndexReferinta IR ON  PMT.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                     "WHERE PMT.codMaterial = " & _codSursa
        ' Reference prices for material _codSursa, dated from IndexReferinta. Unlike the labour
        ' and equipment variants, index 0 is not excluded.
        Dim adapFav As New SqlClient.SqlDataAdapter(cmdSql, Utilitare.utilDB.dataBaseConnectionString)
        _tblReferinta.Clear()
        adapFav.Fill(_tblReferinta)

        dgvCautareRef.AutoGenerateColumns = False
        dgvCautareRef.DataSource = _tblReferinta
    End Sub


    ''' <summary>
    ''' Pentru tipResursa= 2. Mat_Manopera
    ''' Filtreaza/Populeaza grid-ul de oferte Istorice (pret referinta) [_tblReferinta]
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fillRezultateConsultarePreturiManref()
        ' A deleted resource gets an empty reference grid.
        If _codSursa = Utilitare.Constante.ValoareCodSursa_ResursaStearsa Then
            _tblReferinta.Clear()
            dgvCautareRef.AutoGenerateColumns = False
            dgvCautareRef.DataSource = _tblReferinta
            Exit Sub
        End If
        'tabView pt datagrid
        Dim cmdSql = "SELECT TOP 100 CASE IR.IndexPretReferinta WHEN 0 THEN PMn.Data ELSE IR.DataPretReferinta END AS Data, PMn.Pret, PMn.Moneda, " & vbCrLf & _
                     "   PMn.IndexPretReferinta " & vbCrLf & _
                     "FROM PretManopera PMn INNER JOIN IndexReferinta IR ON  PMn.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                     "WHERE PMn.codManopera = " & _codSursa & vbCrLf & _
                     "      AND IR.IndexPretReferinta <>0"

        ' Excluding IndexPretReferinta 0 drops the current labour prices, which the labour search
        ' reads. Only reference entries for _codSursa remain.
        Dim adapFav As New SqlClient.SqlDataAdapter(cmdSql, Utilitare.utilDB.dataBaseConnectionString)
        _tblReferinta.Clear()
        adapFav.Fill(_tblReferinta)

        dgvCautareRef.AutoGenerateColumns = False
        dgvCautareRef.DataSource = _tblReferinta
    End Sub

    ''' <summary>
    ''' Pentru tipResursa= 3. Lucrari
    ''' Filtreaza/Populeaza grid-ul de oferte Istorice (pret referinta) [_tblReferinta]
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub fillRezultateConsultarePreturiUtiref()
        ' A deleted resource gets an empty reference grid.
        If _codSursa = Utilitare.Constante.ValoareCodSursa_ResursaStearsa Then
            _tblReferinta.Clear()
            dgvCautareRef.AutoGenerateColumns = False
            dgvCautareRef.DataSource = _tblReferinta
            Exit Sub
        End If
        'tabView pt datagrid
        Dim cmdSql = "SELECT TOP 100 IR.DataPretReferinta AS Data, PUt.Pret, PUt.Moneda, " & vbCrLf & _
                     "   PUt.IndexPretReferinta " & vbCrLf & _
                     "FROM PretUtilaj PUt INNER JOIN IndexReferinta IR ON  PUt.IndexPretReferinta = IR.IndexPretReferinta " & vbCrLf & _
                     "WHERE IR.IndexPretReferinta <>0 AND PUt.codUtilaj = " & _codSursa

        ' Reference prices for equipment _codSursa, excluding index 0 and dated from
        ' IndexReferinta.
        Dim adapFav As New SqlClient.SqlDataAdapter(cmdSql, Utilitare.utilDB.dataBaseConnectionString)
        _tblReferinta.Clear()
        adapFav.Fill(_tblReferinta)

        dgvCautareRef.AutoGenerateColumns = False
        dgvCautareRef.DataSource = _tblReferinta
    End Sub

End Class
