' Groups one run of adjacent selected estimate lines into a composite norm (NC). The handler
' checks the selection and asks for the new norm's data in frmModificareIndicator. It can then do
' two independent things. It can save the norm into the indicator catalog, with each article or
' resource linked at its quantity divided by the norm quantity. It can also replace the selected
' lines in the estimate with one NC parent row, inside a single transaction, and then reload and
' reselect the grid. Option Compare Text makes string comparisons case-insensitive, including the
' Select Case tests on sursa.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilEdDev
Imports GarneTo.ClipboardValues
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dsUtileAplicatie
Imports System.Runtime.InteropServices
Imports System.Math

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Atribute"

#End Region

    ''' <summary>
    ''' Three UI entries (context menu item, toolbar button, menu item) share this handler, so all
    ''' of them apply the same checks and produce the same result.
    ''' </summary>
    Private Sub cmnGrupeazaArticoleCaNormaCompusa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles tsmiGrupareNC.Click, tsbtnGrupare.Click, tsmiGrupare.Click

        ' Each inner list is one run of selected lines. Zero runs means nothing is selected, and
        ' more than one run is rejected as a non-adjacent selection, so only a single contiguous
        ' run reaches the dialog.
        Dim listaGrupuriArticoleSelectate As List(Of List(Of ArticolDevizClipboardItem)) = getGrupuriArticoleSelectate(True)
        Select Case listaGrupuriArticoleSelectate.Count
            Case 0
                MessageBox.Show("Selectati articole de deviz pentru a putea fi grupate ca norme compuse!")
                Return
            Case 1
                For Each articolDeviz As ArticolDevizClipboardItem In listaGrupuriArticoleSelectate.Item(0)
                    Select Case articolDeviz.sursa
                        ' One NC, G or SF line anywhere in the run stops the whole operation. SCC
                        ' lines are skipped by the quantity check. Every other line must have a
                        ' non-zero quantity.
                        Case "NC", "G", "SF"
                            MessageBox.Show("Numai articolele si resursele directe pot if grupate ca norme compuse!", _
                                            "Atentie", _
                                            MessageBoxButtons.OK, MessageBoxIcon.Information)
                            Return
                        Case "SCC"
                            'Nu face nimic
                        Case Else
                            If articolDeviz.cantitate = 0 Then
                                MessageBox.Show("Toate articolele si resursele directe trebuie sa aiba cantitate diferita de zero!", _
                                                "Atentie", _
                                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return
                            End If
                    End Select
                Next
            Case Else
                MessageBox.Show("Selectati articole adiacente pentru a putea fi grupate ca norme compuse!")
                Return
        End Select

        ' The early exits above return before the wait cursor is set, so they do not need to
        ' restore it.
        Me.Cursor = Cursors.WaitCursor
        Dim cFrmModificareIndicator As New frmModificareIndicator(frmModificareIndicator.tipResursa.grupareResurseDeviz)
        If cFrmModificareIndicator.ShowDialog() = DialogResult.OK Then

            ' The undo point is taken only after the dialog is confirmed and before any database
            ' change, so undo returns to the grid as it was before grouping.
            SetCurrentRowLiniiSelectateGridPunctUndo()

            ' Saving to the catalog and replacing in the estimate are controlled by separate check
            ' boxes; either one, both or neither may run.
            If cFrmModificareIndicator.chkAdaugaInIndicatoare.Checked Then
                Dim denumireNC As String = cFrmModificareIndicator.txtDenumire.Text
                Dim simbolNC As String = cFrmModificareIndicator.txtSimbol.Text
                Dim umNC As String = cFrmModificareIndicator.cmbUm.Text
                ' The text must be a non-zero number; the value is the divisor for every linked
                ' quantity below.
                Dim cantitateNC As Decimal
                ' TryParse uses the current culture's number format. A zero or unparsable value
                ' aborts before the catalog dialog opens and restores the cursor itself.
                If Not Decimal.TryParse(cFrmModificareIndicator.txtCantitateInDeviz.Text, cantitateNC) OrElse cantitateNC = 0 Then
                    MessageBox.Show("Cantitatea trebuie sa fie un numar diferit de zero!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    Me.Cursor = Cursors.Default
                    Return
                End If

                ' The catalog dialog is preset with the name, symbol and unit from the first
                ' dialog. If it is confirmed, the possibly edited values replace them for
                ' everything that follows.
                Dim cIndicatoare As frmIndicatoare = frmIndicatoare.getInstanceSaveAs(utilEdDev.TipSalvareIndicatoareCa.normaCompusa, Nothing, 0, "0")
                cIndicatoare.VizibilPanSimbolDenumireUM = True
                cIndicatoare.txtDenumire.Text = denumireNC
                cIndicatoare.txtSimbol.Text = simbolNC
                cIndicatoare.umPredefinit = umNC
                cIndicatoare.cmbUM.Text = umNC
                If cIndicatoare.ShowDialog = DialogResult.OK Then
                    denumireNC = cIndicatoare.txtDenumire.Text
                    simbolNC = cIndicatoare.txtSimbol.Text
                    umNC = cIndicatoare.cmbUM.Text

                    ' The first code held by the catalog dialog, minus the fixed constant, is the
                    ' NormaCompusa key used by every query and link insert below.
                    Dim codNormaCompusa As Long = cIndicatoare._codVarianteArtCurent.Item(0) - 5000000000000000L
                    Dim SqlCmd As New SqlClient.SqlCommand
                    SqlCmd.Connection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
                    SqlCmd.CommandTimeout = SqlCmd.Connection.ConnectionTimeout
                    SqlCmd.Connection.Open()
                    ' The duplicate check runs on SqlCmd's open connection and compares the new
                    ' Simbol and Denumire against NormaCompusa. A False result sends control to
                    ' the branch that deletes the NormaCompusa row with this key.
                    Dim _tratateInformatiaDuplicata As Boolean = Structura.StructuraInfo.tratateInformatieDuplicata("NormaCompusa", "codNormaCompusa", 0, String.Empty, 0, "Simbol", simbolNC, "Denumire", denumireNC, SqlCmd)
                    If _tratateInformatiaDuplicata Then
                        SqlCmd.Connection.Close()
                        ' Collects the symbols of variants created below, each prefixed with ", ".
                        ' For example, "A1" and "B2" give ", A1, B2", which the final message
                        ' trims to "A1, B2".
                        Dim denumireArticoleSNormeCompuse As String = String.Empty
                        Dim edConn As New SqlConnection(Me._EdDevizDataBaseConnectionString)
                        Dim sqlQuery As String

                        ' codArticol is the target article for new variants and is also used to
                        ' find the indicator name shown at the end.
                        sqlQuery = "SELECT codArticol FROM NormaCompusa WHERE codNormaCompusa = " & codNormaCompusa
                        Dim codArticol As Long = utilDB.executeScalar(sqlQuery, edConn)

                        sqlQuery = "UPDATE NormaCompusa SET Denumire = '" & utilDB.OptimizareStrForSql(denumireNC, True) & "', Simbol='" & utilDB.OptimizareStrForSql(simbolNC, True) & "' " & vbCrLf & _
                                        "   , UM='" & utilDB.OptimizareStrForSql(umNC, True) & "'" & vbCrLf & _
                                    "WHERE codNormaCompusa=" & codNormaCompusa
                        ' The norm row receives the final name, symbol and unit after they pass
                        ' through OptimizareStrForSql.
                        utilDB.executeNonQuery(sqlQuery, edConn)

                        ' Only A and D lines advance poz; L lines reuse the current value and SCC
                        ' lines insert nothing. For example, the sequence A, L, D gives link
                        ' positions 1, 1 and 2.
                        Dim poz As Long = 0
                        For Each articolDeviz As ArticolDevizClipboardItem In listaGrupuriArticoleSelectate(0)
                            Select Case articolDeviz.sursa
                                Case "A"    'articole
                                    poz += 1
                                    Dim tipSalvareArticol As utilEdDev.tipSalvare = utilEdDev.tipSalvare.salvare
                                    ' The radio button chooses between salvare and salvareCa, but
                                    ' the check just below forces salvareCa when no matching
                                    ' GrupResursa row is found.
                                    If cFrmModificareIndicator.rbtnAdaugare.Checked Then
                                        tipSalvareArticol = utilEdDev.tipSalvare.salvareCa
                                    End If

                                    'se verifica daca articolul exista in norma compusa
                                    sqlQuery = "SELECT codSursa FROM GrupResursa" & vbCrLf & _
                                                "WHERE codGrupResursa =" & articolDeviz.codGrupResursa & " AND codDeviz=" & articolDeviz.codDeviz & " AND PozitieInDeviz = " & articolDeviz.pozitieInDeviz
                                    Dim codNormaCompusaExistenta As Long = utilDB.executeScalar(sqlQuery, edConn)
                                    ' A line with no matching GrupResursa row is always saved as
                                    ' salvareCa (a new indicator), whatever the radio buttons say.
                                    If codNormaCompusaExistenta = 0 Then
                                        tipSalvareArticol = utilEdDev.tipSalvare.salvareCa
                                    End If
                                    'end verify

                                    'se adauga variant articolului numai daca acesta lipseste
                                    sqlQuery = "SELECT TOP 1     Variante.codVarianta" & vbCrLf & _
                                                "FROM         GrupResursa INNER JOIN" & vbCrLf & _
                                                "                      Variante ON GrupResursa.Simbol = Variante.Simbol" & vbCrLf & _
                                                "WHERE     (GrupResursa.codDeviz = " & Me._codDeviz & ") AND (GrupResursa.codGrupResursa = " & articolDeviz.codGrupResursa & ") AND " & _
                                                                "(GrupResursa.PozitieInDeviz = " & articolDeviz.pozitieInDeviz & ")"
                                    ' This lookup reads through the main connection string, not
                                    ' edConn. A variant whose symbol matches the line's
                                    ' GrupResursa row is reused; otherwise SalvareGrupResursa
                                    ' creates one, and its symbol is added to the success message.
                                    Dim da As New SqlClient.SqlDataAdapter(sqlQuery, utilDB.dataBaseConnectionString)
                                    Dim dt As New DataTable
                                    da.Fill(dt)
                                    da.Dispose()
                                    Dim codVariantaArticolulAdaugat As Long
                                    If dt.Rows.Count = 0 Then
                                        codVariantaArticolulAdaugat = utilEdDev.SalvareGrupResursa(edConn, utilEdDev.TipSalvareIndicatoareCa.articol, Me._codDecont, Me._codDeviz, articolDeviz.pozitieInDeviz, articolDeviz.codGrupResursa, codArticol, tipSalvareArticol, False, 0, 0, True)
                                        sqlQuery = "SELECT Simbol FROM Variante WHERE codVarianta = " & codVariantaArticolulAdaugat
                                        denumireArticoleSNormeCompuse &= ", " & utilDB.executeScalar(sqlQuery)
                                    Else
                                        codVariantaArticolulAdaugat = dt.Rows(0).Item("codVarianta")
                                    End If

                                    'end articole

                                    sqlQuery = "INSERT INTO Link_NormaCompusa_Variante (codNormaCompusa, codVarianta, Pozitie, Cantitate ) " & vbCrLf & _
                                                "VALUES (" & codNormaCompusa & ", " & codVariantaArticolulAdaugat & "," & poz & ", " & utilDB.VirgulaInPunctDec(articolDeviz.cantitate / cantitateNC) & ")"
                                    ' The quantity stored is per unit of the composite norm; for
                                    ' example, 12 on the line with a norm quantity of 4 gives 3.
                                    ' VirgulaInPunctDec formats the number for the SQL text.
                                    utilDB.executeNonQuery(sqlQuery, edConn)
                                Case "D", "L"
                                    Dim codResursa As Long
                                    Dim tip As enum_TipResursaSelectat
                                    Select Case articolDeviz.sursa
                                        Case "D"    'resurse directe
                                            poz += 1
                                            ' Direct resources take their code and type from the
                                            ' first row of Resursa joined through
                                            ' Link_GrupResursa_Resursa on the same deviz, group
                                            ' and position. edConn is opened and closed around the
                                            ' reader.
                                            sqlQuery = "SELECT R.codResursa, R.Tip FROM Resursa R INNER JOIN Link_GrupResursa_Resursa LGRR ON R.codResursa = LGRR.codResursa AND R.codDeviz = LGRR.codDeviz " & vbCrLf & _
                                                            "WHERE LGRR.codGrupResursa =" & articolDeviz.codGrupResursa & " AND LGRR.codDeviz=" & articolDeviz.codDeviz & " AND LGRR.PozitieInDeviz = " & articolDeviz.pozitieInDeviz
                                            Dim cSqlComm As New SqlClient.SqlCommand(sqlQuery, edConn)
                                            cSqlComm.CommandTimeout = edConn.ConnectionTimeout
                                            edConn.Open()
                                            Try
                                                Dim reader As SqlClient.SqlDataReader = cSqlComm.ExecuteReader()
                                                Try
                                                    If reader.Read Then
                                                        codResursa = reader.Item("codResursa")
                                                        tip = reader.Item("Tip")
                                                    End If
                                                Finally
                                                    reader.Close()
                                                End Try
                                            Finally
                                                edConn.Close()
                                            End Try
                                        Case "L"    'resurse libere

                                            ' Free resources already carry their code and type on
                                            ' the clipboard item, so no query is needed.
                                            codResursa = articolDeviz.codResursa
                                            tip = articolDeviz.tipResursa

                                        Case Else
                                            MessageBox.Show("A se afla cod resursa si tip pentru cazul " & articolDeviz.sursa)

                                    End Select

                                    ' The resource is saved with tipSalvare.salvare, and the
                                    ' returned code, not the original one, goes into the link row.
                                    Dim codResursaSalvata As Long = SalvareResursa(edConn, tip, _codDecont, _codDeviz, codResursa, utilEdDev.tipSalvare.salvare)

                                    Dim cls As String = ""
                                    Dim codResursaSql As String = ""
                                    ' The resource type picks both the link table suffix and its
                                    ' key column; for example, manopera gives
                                    ' Link_NormaCompusa_Manopera with codManopera.
                                    Select Case tip
                                        Case enum_TipResursaSelectat.materiale
                                            cls = "Material"
                                            codResursaSql = "codMaterial"
                                        Case enum_TipResursaSelectat.manopera
                                            cls = "Manopera"
                                            codResursaSql = "codManopera"
                                        Case enum_TipResursaSelectat.utilaj
                                            cls = "Utilaj"
                                            codResursaSql = "codUtilaj"
                                        Case enum_TipResursaSelectat.transport
                                            cls = "Transport"
                                            codResursaSql = "codTransport"
                                        Case Else

                                    End Select
                                    sqlQuery = "INSERT INTO Link_NormaCompusa_" & cls & " (codNormaCompusa, " & codResursaSql & ", Pozitie, Cantitate ) " & vbCrLf & _
                                                "VALUES (" & codNormaCompusa & ", " & codResursaSalvata & "," & poz & ", " & utilDB.VirgulaInPunctDec(articolDeviz.cantitate / cantitateNC) & ")"
                                    ' Same per-unit quantity rule as for articles: line quantity
                                    ' divided by cantitateNC.
                                    utilDB.executeNonQuery(sqlQuery, edConn)

                            End Select
                        Next
                        sqlQuery = "SELECT     Indicatoare.Denumire" & vbCrLf & _
                                    "FROM         Indicatoare INNER JOIN" & vbCrLf & _
                                    "                      Capitole ON Indicatoare.codIndicator = Capitole.codIndicator INNER JOIN" & vbCrLf & _
                                    "                      Articole ON Capitole.codCapitol = Articole.codCapitol" & vbCrLf & _
                                    "WHERE     (Articole.codArticol = " & codArticol & ")"
                        ' The indicator name is found through Indicatoare, Capitole and Articole
                        ' for codArticol and is used only in the confirmation message.
                        Dim denumireIndicator As String = utilDB.executeScalar(sqlQuery)
                        Dim denumireArticoleSNormeCmpText As String
                        If Not String.IsNullOrEmpty(denumireArticoleSNormeCompuse) Then
                            denumireArticoleSNormeCmpText = " si normele " & denumireArticoleSNormeCompuse.Remove(0, 2)
                        Else
                            denumireArticoleSNormeCmpText = String.Empty
                        End If

                        MessageBox.Show("Norma compusa s-a salvat cu succes in indicatorul '" & denumireIndicator & "'" & denumireArticoleSNormeCmpText & ".", _
                                        "Informatie", _
                                        MessageBoxButtons.OK, _
                                        MessageBoxIcon.Information)
                    Else
                        ' Reached when the duplicate check returns False; the NormaCompusa row
                        ' with this key is removed on the still-open SqlCmd connection.
                        SqlCmd.CommandText = "DELETE FROM NormaCompusa WHERE codNormaCompusa = " & codNormaCompusa
                        SqlCmd.ExecuteNonQuery()
                        SqlCmd.Connection.Close()
                    End If
                End If
            End If

            'daca trebuie realizata inlocuirea
            Dim val As Integer = dgvCorpDeviz.FirstDisplayedCell.RowIndex
            ' Replacement runs whether or not the catalog save above ran. It reads the first
            ' dialog's Denumire, Simbol, UM and cantitateInDeviz properties, not the catalog
            ' dialog's fields.
            If cFrmModificareIndicator.chkInlocuiesteInDeviz.Checked Then
                Dim edConn As New SqlConnection(Me._EdDevizDataBaseConnectionString)

                'pregatesc stringul cu campurile Link_Deviz_GrupResursa
                Dim valCampuriDeveziCopiafaraSFPzitie As String = ""
                ' Builds a comma-prefixed list of Link_Deviz_GrupResursa columns from the cached
                ' information schema, leaving out Poz_SF and PastreazaPozitia. The list becomes
                ' both the column list and the SELECT list of the GrupResursaParinti insert.
                For Each rInfoSchema As information_schema___columnsRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name ='link_deviz_grupresursa'")
                    Dim strValue As String = rInfoSchema.Item("column_name").ToString.ToLower
                    If strValue = "Poz_SF".ToLower Then
                        Continue For
                    ElseIf strValue = "PastreazaPozitia".ToLower Then
                        Continue For
                    Else
                        valCampuriDeveziCopiafaraSFPzitie &= ", " & rInfoSchema.Item("column_name").ToString()
                    End If
                Next
                'end campuri Link_Deviz_GrupResursa

                Dim newDenumire As String = cFrmModificareIndicator.Denumire
                Dim newSimbol As String = cFrmModificareIndicator.Simbol
                Dim newUm As String = cFrmModificareIndicator.UM
                Dim newCantitateInDeviz As Decimal = cFrmModificareIndicator.cantitateInDeviz

                ' poz starts at the maximum position and drops to the smallest position in the
                ' run. For selected positions 7, 8 and 9, the NC parent is placed at 7.
                Dim poz As Long = getPozitieMaxima()
                For Each articolDeviz As ArticolDevizClipboardItem In listaGrupuriArticoleSelectate(0)
                    If poz > articolDeviz.pozitieInDeviz Then poz = articolDeviz.pozitieInDeviz
                Next
                ' All replacement steps share one transaction. Any exception rolls everything back
                ' and is rethrown, and the Finally block always closes the connection.
                edConn.Open()
                Dim edTransact As SqlClient.SqlTransaction = edConn.BeginTransaction
                Try
                Dim cSqlComm As New SqlCommand("", edConn, edTransact)
                cSqlComm.CommandTimeout = edConn.ConnectionTimeout
                ' Creates the NC parent row at poz and returns its code, which becomes codParinte
                ' for every moved line.
                Dim codGrupResursaParinte As Long = clsAddInDeviz.adaugareGrupResursaNou(cSqlComm, Me._codDecont, Me._codDeviz, poz, "NC", newDenumire, newSimbol, newUm, newCantitateInDeviz, True)

                ' i is the line's position inside the parent and counts only non-L lines. pozVechi
                ' records the last original position processed.
                Dim i As Long = 0
                Dim pozVechi As Long = 0
                For Each articolDeviz As ArticolDevizClipboardItem In listaGrupuriArticoleSelectate(0)
                    ' Free resources are left in place and are not moved under the parent.
                    If articolDeviz.sursa = "L" Then
                        Continue For
                    End If
                    i += 1
                    'se sterg norma compusa pentru toate articolele / resursele directe selectate
                    'pregatire codGrResurseCopii - incep
                    Dim codGrupuriResurseCopii As String = getCoduriSubGrupResursa(edConn, edTransact, Me._codDeviz, articolDeviz.pozitieInDeviz, articolDeviz.codGrupResursa.ToString)
                    If codGrupuriResurseCopii.Length > 0 Then codGrupuriResurseCopii &= ", "
                    codGrupuriResurseCopii &= articolDeviz.codGrupResursa.ToString
                    'pregatire codGrupuriResurseCopii - incheiata

                    Dim sqlQuery As String = _
                    "   SELECT Nivel " & vbCrLf & _
                    "   FROM GrupResursa " & vbCrLf & _
                    "   WHERE codDeviz=" & Me._codDeviz & " " & vbCrLf & _
                    "       AND PozitieInDeviz = " & _
                                articolDeviz.pozitieInDeviz & vbCrLf & _
                    "       AND codGrupresursa = " & _
                                articolDeviz.codGrupResursa.ToString

                    ' The source line's Nivel sets the level shift in the UPDATE below:
                    ' Nivel-(nivel-2) puts the source at level 2 and keeps children at the same
                    ' relative depth. A source at level 1 therefore moves to 2, and its level-2
                    ' child moves to 3.
                    Dim nivelSursaGrupul As Long = Optim.getLongValue(utilDB.executeScalar(sqlQuery, cSqlComm))

                    Dim codGrupResursa As Long = articolDeviz.codGrupResursa

                    sqlQuery = _
                    "   SELECT COUNT(codGrupresursa) " & vbCrLf & _
                    "   FROM GrupResursa" & vbCrLf & _
                    "   WHERE codDeviz=" & Me._codDeviz & " " & vbCrLf & _
                    "       AND PozitieInDeviz = " & _
                                poz & vbCrLf & _
                    "       AND codGrupresursa = " & _
                                codGrupResursa.ToString

                    ' The collision check only matters for lines not already at poz. If a row with
                    ' the same codGrupResursa already exists at poz, a new code from clsGetCod is
                    ' used.
                    If poz <> articolDeviz.pozitieInDeviz AndAlso Optim.getLongValue(utilDB.executeScalar(sqlQuery, cSqlComm)) > 0 Then
                        codGrupResursa = (New clsGetCod("GrupResursa", "codGrupResursa", edConn, edTransact)).getCodMax()
                    End If

                    sqlQuery = _
                    "   UPDATE GrupResursa " & vbCrLf & _
                    "   SET " & vbCrLf & _
                    "         codGrupResursa = CASE WHEN codGrupResursa = " & articolDeviz.codGrupResursa & " THEN " & codGrupResursa & " ELSE codGrupResursa END" & vbCrLf & _
                    "       , PozitieInDeviz = " & poz & vbCrLf & _
                    "       , Nivel = Nivel-(" & nivelSursaGrupul - 2 & ")" & vbCrLf & _
                    "   WHERE codDeviz = " & Me._codDeviz & vbCrLf & _
                    "       AND PozitieInDeviz = " & _
                                articolDeviz.pozitieInDeviz & vbCrLf & _
                    "       AND codGrupresursa IN(" & codGrupuriResurseCopii & ")"
                    ' The CASE renames only the source row to the chosen code; child rows keep
                    ' their codes, and all of them move to poz.
                    utilDB.executeNonQuery(sqlQuery, cSqlComm)

                    'se insereaza randuri cu link-uri in tabela GrupResursaParinti si cantitati in GrupResursaParinti
                    sqlQuery = _
                    "   INSERT INTO GrupResursaParinti" & vbCrLf & _
                    "       (codParinte, PozitieInParinte" & valCampuriDeveziCopiafaraSFPzitie & ")" & vbCrLf & _
                    "   SELECT " & codGrupResursaParinte & " AS codParinte, " & i & " AS PozitieInParinte" & vbCrLf & _
                    "       " & valCampuriDeveziCopiafaraSFPzitie.Replace( _
                                    "PozitieInDeviz".ToLower, poz & " AS PozitieInDeviz").Replace( _
                                    "codGrupResursa", codGrupResursa & " AS codGrupResursa").Replace( _
                                    "FormulaCantitateNC", "Cantitate AS FormulaCantitateNC") & vbCrLf & _
                    "   FROM Link_Deviz_GrupResursa" & vbCrLf & _
                    "   WHERE codDeviz=" & Me._codDeviz & " " & vbCrLf & _
                    "       AND PozitieInDeviz = " & _
                                poz & vbCrLf & _
                    "       AND codGrupresursa = " & _
                                codGrupResursa
                    ' The SELECT list replaces the PozitieInDeviz and codGrupResursa columns with
                    ' literal values and fills FormulaCantitateNC from Cantitate, producing the
                    ' row that ties the line to its parent.
                    utilDB.executeNonQuery(sqlQuery, cSqlComm)

                    'la FIECARE articol / resursa directa se executa si sqlqueryi
                    sqlQuery = _
                    "   UPDATE GrupResursaParinti " & vbCrLf & _
                    "   SET   Cantitate=Cantitate" & IIf(newCantitateInDeviz = 0, "", "/" & utilDB.VirgulaInPunctDec(newCantitateInDeviz)).ToString & vbCrLf & _
                    "       , FormulaCantitateNC=Cantitate" & IIf(newCantitateInDeviz = 0, "", "/" & utilDB.VirgulaInPunctDec(newCantitateInDeviz)).ToString & vbCrLf & _
                    "       , CodParinte=" & codGrupResursaParinte & "" & vbCrLf & _
                    "       , PozitieInParinte=" & i & vbCrLf & _
                    "   WHERE codDeviz=" & Me._codDeviz & " " & vbCrLf & _
                    "       AND PozitieInDeviz = " & _
                                poz & vbCrLf & _
                    "       AND codGrupresursa = " & _
                                codGrupResursa.ToString
                    ' Both assignments read the old Cantitate, because SQL evaluates every
                    ' right-hand side before the update. Cantitate 12 with a quantity of 4 sets
                    ' both fields to 3; a quantity of 0 leaves them undivided.
                    utilDB.executeNonQuery(sqlQuery, cSqlComm)

                    'stergere resursa articol mutat in norma compusa in Link_Deviz_GrupResursa
                    sqlQuery = _
                    "   DELETE" & vbCrLf & _
                    "   FROM Link_Deviz_GrupResursa" & vbCrLf & _
                    "   WHERE codDeviz=" & Me._codDeviz & " " & vbCrLf & _
                    "       AND PozitieInDeviz = " & _
                                poz & vbCrLf & _
                    "       AND codGrupresursa = " & _
                                codGrupResursa
                    ' Removing the line from the estimate's link table leaves it only under the NC
                    ' parent.
                    utilDB.executeNonQuery(sqlQuery, cSqlComm)
                    pozVechi = articolDeviz.pozitieInDeviz
                Next
                ' Called with start pozVechi+1, end at the current maximum, and offset poz -
                ' pozVechi. For grouped positions 7, 8 and 9 the offset is -2, so position 10
                ' moves to 8.
                IncrementarePozitieInDeviz(cSqlComm, pozVechi + 1, getPozitieMaxima(cSqlComm), poz - pozVechi)
                edTransact.Commit()
                Catch
                    edTransact.Rollback()
                    Throw
                Finally
                    edConn.Close()
                End Try

                ' After commit, the grid is reloaded, the new parent row at poz is selected, the
                ' document is marked as needing a save, and a second undo point is added.
                fillCorpDeviz(False, "")
                SelecteazaLiniiGrid(poz, poz, New List(Of Long), poz, Me.dgvCorpDeviz.FirstDisplayedCell.RowIndex)
                Me.SetSaveRequired = True
                Me.addUndoPoint("Grupare articole ca norma compusa")
            End If
        End If
        Me.Cursor = Cursors.Default
    End Sub

End Class
