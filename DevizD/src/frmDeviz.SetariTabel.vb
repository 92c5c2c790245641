' Loads and saves the editor's grid layout and its calculation options, and copies one estimate or
' settlement record onto another inside a caller-supplied SQL transaction. copyInfo works in a
' fixed order. It overwrites the destination's main row, removes the destination's precedence
' links, and clears its dependent tables. It then re-inserts copies of the source's rows, using
' adaugareInregistrariTabel to rewrite the key column. fillSetariTabel restores column states,
' widths, panel heights and currency options from stored settings. The menu handlers toggle
' checked states and then either reapply formatting, rebuild the DataView row filter, or flag
' recipe rows and record an undo point.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Data.SqlTypes
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.utilEdDev
Imports GarneTo.Utilitare.dsDeviz
Imports GarneTo.Utilitare.utilExcel
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utileAplicatie
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.UtilColectiiDeObiecte
Imports GarneTo.Utilitare.UtilProcese
Imports GarneTo.Utilitare.UtilPrintPrev
Imports GarneTo.FormatareControale
Imports GarneTo.FormatareControale.clsFormatareCheckBox
Imports System.Linq
Imports GarneTo.Utilitare.utilUndoRedo

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Variabile"
#End Region
#Region "Controale"
#Region "Valuta"
#End Region
#End Region
#Region "Functii Locale"
    ''' <summary>
    ''' Copies the source record's data onto the destination key, all on the same connection and
    ''' transaction. The main row is updated in place, so the destination keeps its own key, while
    ''' dependent and precedence rows are deleted and re-inserted. The table names come from
    ''' _tipEditor, and the caller must commit or roll back the transaction.
    ''' </summary>
    Private Sub copyInfo(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByVal codSursa As Long, ByVal codDestinatie As Long)
        Dim lstTabeleDeCurat As New List(Of String)

        Dim numeTabelPrinciapal As String = ""
        Dim numeColoanaOperare As String = ""
        Dim numeTabelTipPredecesor As String = ""
        Dim numeColoanaPredecesor As String = ""
        Dim numeColoanaSuccesor As String = ""
        ' Editor types other than these leave every table and column name empty.
        Select Case _tipEditor
            Case enum_TipEditor.Deviz, enum_TipEditor.RetetarPrestatie, enum_TipEditor.Antemasuratoare
                numeTabelPrinciapal = "deviz"
                numeColoanaOperare = "codDeviz"
                numeTabelTipPredecesor = "PrecedentaGrupResursa"
                numeColoanaPredecesor = "codDevizPredecesor"
                numeColoanaSuccesor = "codDevizSuccesor"

                lstTabeleDeCurat.Add("GrupResursa")
                lstTabeleDeCurat.Add("Resursa")
                lstTabeleDeCurat.Add("GrupResursaParinti")
                lstTabeleDeCurat.Add("Link_Deviz_GrupResursa")
                lstTabeleDeCurat.Add("Link_GrupResursa_Resursa")
                lstTabeleDeCurat.Add("Recapitulatie")
                lstTabeleDeCurat.Add("Indici")
                lstTabeleDeCurat.Add("ParametriiNC_GrupResursa")
                lstTabeleDeCurat.Add("Valori_ParametriNC")
                lstTabeleDeCurat.Add("SirCalculCantitate")
            Case enum_TipEditor.Decont
                numeTabelPrinciapal = "decont"
                numeColoanaOperare = "codDecont"
                numeTabelTipPredecesor = "PrecedentaGrupResursaDecont"
                numeColoanaPredecesor = "codDecontPredecesor"
                numeColoanaSuccesor = "codDecontSuccesor"

                lstTabeleDeCurat.Add("Link_Decont_Deviz")
                lstTabeleDeCurat.Add("GrupResursaDecont")
                lstTabeleDeCurat.Add("ResursaDecont")
                lstTabeleDeCurat.Add("GrupResursaParintiDecont")
                lstTabeleDeCurat.Add("Link_Decont_GrupResursaDecont")
                lstTabeleDeCurat.Add("Link_GrupResursaDecont_ResursaDecont")
                lstTabeleDeCurat.Add("RecapitulatieDecont")
                lstTabeleDeCurat.Add("IndiciDecont")
                lstTabeleDeCurat.Add("ParametriiNC_GrupResursaDecont")
                lstTabeleDeCurat.Add("Valori_ParametriNC_Decont")
        End Select

        Dim cmdText As String
        ' For deviz with source 5 and destination 9, this builds "UPDATE deviz SET
        ' deviz.X=TabelSursa.X, ... FROM deviz, deviz AS TabelSursa WHERE deviz.codDeviz=9 AND
        ' TabelSursa.codDeviz=5". This is SQL Server's UPDATE...FROM form, joining the table to
        ' itself.
        cmdText = "   UPDATE " & numeTabelPrinciapal & " SET "
        For Each dr As dsUtileAplicatie.information_schema___columnsRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name='" & numeTabelPrinciapal & "'")
            ' The key column and codStructura are left out of the SET list, so the destination
            ' keeps its own key and codStructura value. Under Option Compare Text, these Select
            ' Case comparisons ignore case.
            Select Case dr.column_name.ToString.ToLower
                Case numeColoanaOperare.ToLower
                    'pastram numaruldinDeviz 
                Case "codStructura".ToLower
                Case Else
                    cmdText &= numeTabelPrinciapal & "." & dr.column_name.ToString & "=TabelSursa." & dr.column_name.ToString & ", "
            End Select
        Next

        ' Drops the trailing ", " left by the last column before the FROM and WHERE clauses are
        ' appended.
        cmdText = cmdText.Substring(0, cmdText.Length - 2) & _
      vbCrLf & "   FROM " & numeTabelPrinciapal & ", " & numeTabelPrinciapal & " AS TabelSursa  " & _
      vbCrLf & "   WHERE " & numeTabelPrinciapal & "." & numeColoanaOperare & "=" & codDestinatie & " AND TabelSursa." & numeColoanaOperare & "=" & codSursa

        executeNonQuery(cmdText, cnn, tran)

        ' Precedence rows that reference the destination in either role are removed before the
        ' copy, so the source's links are not added on top of old ones.
        stergerePredecesori(cnn, tran, numeTabelTipPredecesor, numeColoanaPredecesor, numeColoanaSuccesor, codDestinatie)

        ' Deletes run from the last listed table back to the first, which is the reverse of the
        ' insert order below.
        For i As Integer = lstTabeleDeCurat.Count - 1 To 0 Step -1
            Dim numeTabelCurent As String = lstTabeleDeCurat(i).ToString

            cmdText = "DELETE FROM " & numeTabelCurent & " WHERE " & numeColoanaOperare & "=" & codDestinatie
            executeNonQuery(cmdText, cnn, tran)
        Next

        ' Inserts run in list order, each copying the source's rows under the destination key.
        For Each numeTabelCurent As String In lstTabeleDeCurat
            adaugareInregistrariTabel(cnn, tran, numeTabelCurent, numeColoanaOperare, codSursa, codDestinatie)
        Next

        ' Precedence rows are copied twice: once where the source is the predecessor, and once
        ' where it is the successor. Each time only that column is switched to the destination
        ' key.
        adaugareInregistrariTabel(cnn, tran, numeTabelTipPredecesor, numeColoanaPredecesor, codSursa, codDestinatie)
        adaugareInregistrariTabel(cnn, tran, numeTabelTipPredecesor, numeColoanaSuccesor, codSursa, codDestinatie)
    End Sub
    ''' <summary>
    ''' For table PrecedentaGrupResursa and destination 9, this builds "DELETE FROM
    ''' PrecedentaGrupResursa WHERE 9 IN (codDevizPredecesor, codDevizSuccesor)", which removes
    ''' every link touching 9 in either role.
    ''' </summary>
    Private Sub stergerePredecesori(ByVal cnn As SqlConnection, ByVal tran As SqlTransaction, ByVal numeTabelTipPredecesor As String, ByVal numeColoanaPredecesor As String, ByVal numeColoanaSuccesor As String, ByVal codDestinatie As Long)
        Dim cmdText As String = "DELETE FROM " & numeTabelTipPredecesor & " WHERE " & codDestinatie & " IN (" & numeColoanaPredecesor & ", " & numeColoanaSuccesor & ")"

        executeNonQuery(cmdText, cnn, tran)
    End Sub
    ''' <summary>
    ''' Copies every row of tabel whose coloanaPrincipal equals codSursa, replacing that column's
    ''' value with codDestinatie and copying all other columns unchanged. The column list comes from
    ''' the cached information schema, looked up by the lower-cased table name.
    ''' </summary>
    Private Sub adaugareInregistrariTabel(ByVal cnn As SqlConnection, ByVal tran As SqlTransaction, ByVal tabel As String, ByVal coloanaPrincipal As String, ByVal codSursa As Long, ByVal codDestinatie As Long)
        Dim cmdText As String
        Dim lstColoane As String = ""
        For Each dr As dsUtileAplicatie.information_schema___columnsRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name='" & tabel.ToLower & "'")
            lstColoane &= ", " & dr.column_name.ToString
        Next
        ' The leading ", " is cut and a single space is put in its place. This way every column,
        ' the first one included, is preceded by a space, which is what the Replace below matches
        ' on.
        lstColoane = " " & lstColoane.Substring(2)


        ' With columns " codgrup, coddeviz, x", key codDeviz and destination 9, the SELECT list
        ' becomes " codgrup, 9 AS codDeviz, x". String.Replace is case-sensitive and needs a
        ' following ", ", so it only matches the lower-cased key name when it is not the last
        ' column.
        cmdText = "   INSERT INTO " & tabel & "(" & lstColoane & ") " & _
       vbCrLf & "   SELECT " & lstColoane.Replace(" " & coloanaPrincipal.ToLower & ", ", " " & codDestinatie & " AS " & coloanaPrincipal & ", ") & _
                " " & _
       vbCrLf & "   FROM " & tabel & " " & _
       vbCrLf & "   WHERE " & coloanaPrincipal & "=" & codSursa
        executeNonQuery(cmdText, cnn, tran)
    End Sub

#End Region
#Region "Salvare"
    ''' <summary>
    ''' Getter and setter both work through _doarInCitire: setting True clears read-only mode, and
    ''' reading returns its inverse.
    ''' </summary>
    Private Property SaveEnabled() As Boolean
        Get
            Return Not _doarInCitire
        End Get
        Set(ByVal value As Boolean)
            _doarInCitire = Not value
            With tsbtnSalvare
                ' The save button and its menu item are enabled only when editing is permitted for
                ' this editor type and the value is True. The read-only flag is stored either way.
                .Enabled = PermitEditareDeviz(tipEditor) AndAlso value
                tsmiSalvare.Enabled = .Enabled
            End With
        End Set
    End Property
#End Region
#Region "Evenimente CM Strips"
    Private Sub tsmiCapTabelAbreviat_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiCapTabelAbreviat.Click

    End Sub
    Private Sub tscmbTipAfisareCapTabel_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tscmbTipAfisareCapTabel.SelectedIndexChanged
        ' Reapplies the header formatting whenever the chosen header display mode changes.
        formatComponenteCapTabel(False)
    End Sub
    Private Sub tsmiModificareDenumireParticularizata_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiModificareDenumireParticularizata.Click
    End Sub
#End Region
#Region "Setari si Culori"
    ''' <summary>
    ''' Restores the grid settings from stored values under LocatieRegistriSetari. When a value is
    ''' missing, the control's current state, width or height is used as the default.
    ''' </summary>
    Private Sub fillSetariTabel()
        For Each tmi As ToolStripMenuItem In getItemuriCMSColoaneCorpDeviz()
            ' Each column menu item's checked state is stored under its Tag plus "_Bifat", and
            ' each column width under its DataPropertyName plus "_Latime".
            tmi.Checked = getBoolValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane", tmi.Tag.ToString & "_Bifat"), tmi.Checked)
        Next
        For Each dgvc As DataGridViewColumn In dgvCorpDeviz.Columns
            dgvc.Width = getLongValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane", dgvc.DataPropertyName & "_Latime"), dgvc.Width)
        Next

        dgvCorpDeviz.ColumnHeadersHeight = getLongValue(regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane", "InaltimeCapTabel"), dgvCorpDeviz.ColumnHeadersHeight)

        ' If the stored display mode cannot be assigned as an index, the combo falls back to
        ' enumAfisareCapTabel.Implicit.
        Try
            tscmbTipAfisareCapTabel.SelectedIndex = regKey_DevizD_Value(LocatieRegistriSetari & "\Coloane", "Afiseaza denumiri cap de tabel")
        Catch ex As Exception
            tscmbTipAfisareCapTabel.SelectedIndex = enumAfisareCapTabel.Implicit
        End Try

        tsmiCalculeazaInLei.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Optiuni Calculare", tsmiCalculeazaInLei.Text), True)
        tsmiCalculeazaInEuro.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Optiuni Calculare", tsmiCalculeazaInEuro.Text), False)

        ' At least one calculation currency stays on: if both stored values are False, lei is
        ' checked.
        If Not tsmiCalculeazaInLei.Checked And Not tsmiCalculeazaInEuro.Checked Then
            tsmiCalculeazaInLei.Checked = True
        End If

        ' A height is applied only inside its range, with both bounds excluded. The recap height
        ' must be between 50 and 500, so 499 is used and 500 is ignored. A missing or non-numeric
        ' value ends the block silently, and if the recap value fails, the totals height is not
        ' applied either.
        Try
            If Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari, "InaltimeRecapitulatiiDeviz").ToString) < 500 And Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari, "InaltimeRecapitulatiiDeviz").ToString) > 50 Then
                panRecap.Height = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari, "InaltimeRecapitulatiiDeviz").ToString)
            End If

            ' Settlements and estimates keep separate stored heights for the totals panel, under
            ' different keys, with the same range of 20 to 1000.
            If _tipEditor = enum_TipEditor.Decont Then
                If Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari, "InaltimeTotaluriDecont").ToString) < 1000 And Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari, "InaltimeTotaluriDecont").ToString) > 20 Then
                    panTotaluri.Height = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari, "InaltimeTotaluriDecont").ToString)
                End If
            Else
                If Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari, "InaltimeTotaluriDeviz").ToString) < 1000 And Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari, "InaltimeTotaluriDeviz").ToString) > 20 Then
                    panTotaluri.Height = Integer.Parse(clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari, "InaltimeTotaluriDeviz").ToString)
                End If
            End If
        Catch
        End Try

    End Sub
#End Region
#Region "dgvMenu"
    ''' <summary>
    ''' One handler serves every column-visibility menu item. It flips the clicked item's Checked,
    ''' and then formatComponenteVizibilitate reformats from the new states, the same states that
    ''' fillSetariTabel restores.
    ''' </summary>
    Private Sub tsmi_AfisareColoane_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
                 tsmi_Vizibilitate_UM.Click, tsmi_Vizibilitate_Denumire.Click, _
                 tsmi_Vizibilitate_CantitateFaraSpor.Click, tsmi_Vizibilitate_CantitateCuSpor.Click, _
                 tsmi_Vizibilitate_PretUnitarFaraSpor.Click, tsmi_Vizibilitate_PretTotal.Click, _
                 tsmi_Vizibilitate_Suplimentat.Click, _
                 tsmi_Vizibilitate_PretUnitarFaraSporTransport_ArticoleTRA.Click, tsmi_Vizibilitate_PretUnitarFaraSporTransport_Fraht.Click, tsmi_Vizibilitate_PretUnitarFaraSporTransport_Santier.Click, _
                 tsmi_Vizibilitate_PretUnitarFaraSporMaterial.Click, tsmi_Vizibilitate_PretUnitarFaraSporManopera.Click, tsmi_Vizibilitate_PretUnitarFaraSporUtilaj.Click, tsmi_Vizibilitate_PretUnitarFaraSporTransport.Click, _
                 tsmi_Vizibilitate_PretUnitarCuSpor.Click, tsmi_Vizibilitate_PretUnitarCuSporMaterial.Click, tsmi_Vizibilitate_PretUnitarCuSporManopera.Click, tsmi_Vizibilitate_PretUnitarCuSporUtilaj.Click, tsmi_Vizibilitate_PretUnitarCuSporTransport.Click, tsmi_Vizibilitate_PretUnitarCuSporTransport_ArticoleTRA.Click, tsmi_Vizibilitate_PretUnitarCuSporTransport_Fraht.Click, tsmi_Vizibilitate_PretUnitarCuSporTransport_Santier.Click, _
                tsmi_Vizibilitate_PretTotalManopera.Click, _
                tsmi_Vizibilitate_PretTotalMateriale.Click, tsmi_Vizibilitate_PretTotalUtilaj.Click, tsmi_Vizibilitate_PretTotalTransport.Click, tsmi_Vizibilitate_PretTotalTransport_ArticoleTRA.Click, tsmi_Vizibilitate_PretTotalTransport_Fraht.Click, tsmi_Vizibilitate_PretTotalTransport_Santier.Click, tsmi_Vizibilitate_PretUnitarTransportSantier.Click, _
                tsmi_Vizibilitate_GreutateUnitar.Click, tsmi_Vizibilitate_GreutateTotala.Click, _
                tsmi_Vizibilitate_IndexMaterial.Click, tsmi_Vizibilitate_IndexManopera.Click, tsmi_Vizibilitate_IndexUtilaj.Click, tsmi_Vizibilitate_IndexTransport.Click, tsmi_Vizibilitate_IndexSantier.Click, _
                 tsmi_Vizibilitate_NumarPuncte.Click, tsmi_Vizibilitate_TotalNumarPuncte.Click, _
                 tsmi_Vizibilitate_Consumuri.Click, tsmi_Vizibilitate_SporConsumMaterial.Click, tsmi_Vizibilitate_SporConsumManopera.Click, tsmi_Vizibilitate_SporConsumUtilaj.Click, tsmi_Vizibilitate_SporConsumTransport.Click, _
                 tsmi_Vizibilitate_OreManoperaTotal.Click, _
                 tsmi_Vizibilitate_Pozitie.Click, tsmi_Vizibilitate_Pe_aceeasi_pozitie.Click, tsmi_Vizibilitate_PozitieRaport.Click, tsmi_Vizibilitate_NoteDeSubsol.Click, _
                 tsmi_Vizibilitate_Ofertat.Click, tsmi_Vizibilitate_Nerealizat.Click, tsmi_Vizibilitate_Realizat.Click, tsmi_Vizibilitate_RealizatAnterior.Click, tsmi_Vizibilitate_Renuntat.Click, tsmi_Vizibilitate_RenuntatAnterior.Click, _
                 tsmi_Vizibilitate_Pondere.Click, _
                 tsmi_Vizibilitate_Simbol.Click, tsmi_Vizibilitate_ValoarePunct.Click, tsmi_Vizibilitate_TotalValoarePuncte.Click, _
                 tsmi_Vizibilitate_ObservatiiInterne.Click, tsmi_Vizibilitate_Explicitat.Click
        CType(sender, ToolStripMenuItem).Checked = Not CType(sender, ToolStripMenuItem).Checked
        formatComponenteVizibilitate()
    End Sub
#Region "Afisare Reteta"
    ''' <summary>
    ''' Toggles recipe display by setting XpnDB on every row whose Tip is not 1 to 5. The current
    ''' row and selection are captured first, so the undo point added at the end can return to them.
    ''' </summary>
    Private Sub tsmiReteta_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiReteta.Click
        CType(sender, ToolStripMenuItem).Checked = Not CType(sender, ToolStripMenuItem).Checked
        SetCurrentRowLiniiSelectateGridPunctUndo()
        Try
            ' The flag is set while the rows are changed and is cleared in Finally, so an
            ' exception cannot leave it set.
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
            Dim dr As corpDevizRow
            For Each dr In _dtCorpDeviz.Select("Tip NOT IN (1,2,3,4,5)")
                dr.XpnDB = CType(sender, ToolStripMenuItem).Checked
            Next
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try
        ' The undo label reads "Afisare reteta articole deviz" or "Ascunde reteta articole deviz",
        ' depending on the new checked state.
        addUndoPoint(IIf(tsmiReteta.Checked, "Afisare", "Ascunde").ToString & " reteta articole deviz")
    End Sub
#End Region
    Private Sub tsmiAfiAscCalculCantitate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiAfiAscCalculCantitate.Click
        tsmiAfiAscCalculCantitate.Checked = Not tsmiAfiAscCalculCantitate.Checked

        setRowFilter()
    End Sub
    ''' <summary>
    ''' Rebuilds the DataView filter from the current toolbar and menu states. For example, a
    ''' settlement with Suplimentat checked and both list options off gives "Expandat AND
    ''' ProvenientaArticol='Suplimentat' AND Sursa&lt;&gt;'SCC' AND Sursa&lt;&gt;'L'".
    ''' </summary>
    Private Sub setRowFilter()
        Dim filtru As String = ""

        Select Case _tipEditor
            Case enum_TipEditor.Decont
                ' Select Case True takes the first button that is checked, so when both are
                ' checked, Realizat wins over Suplimentat.
                Select Case True
                    Case tsbRealizat.Checked
                        filtru = "Expandat AND ProvenientaArticol='" & tipProvenientaArticol.Realizat.ToString & "'"
                    Case tsbSuplimentat.Checked
                        filtru = "Expandat AND ProvenientaArticol='" & tipProvenientaArticol.Suplimentat.ToString & "'"
                    Case Else
                        filtru = "Expandat"
                End Select
            Case Else
                filtru = "Expandat"
        End Select

        ' Rows whose Sursa is 'SCC' or 'L' are hidden unless their menu option is checked.
        If Not tsmiAfiAscCalculCantitate.Checked Then
            filtru &= " AND Sursa<>'SCC'"
        End If
        If Not tsmiListeExplicitate.Checked Then
            filtru &= " AND Sursa<>'L'"
        End If
        dvwCorpDeviz.RowFilter = filtru
    End Sub
#End Region
End Class
