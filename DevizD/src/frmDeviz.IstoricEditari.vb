' Adds to the estimate form some small read-only value holders and three menu handlers that work
' on the selected estimate lines and on the edit history. The alias handler builds one SQL query
' per resource kind from the codes of the selected lines and fills a DataTable for each. It copies
' the first matching alias into each selected line's DenumireAlternativa while a form-level flag
' marks the grid change as external, then records one undo point. The history handler lets the
' user pick an earlier edit, moves that edit's rows from IstoricEditariDevize into EditariDevize,
' switches _codDeviz to it and reruns the calculation handler. A further handler lists the four
' deviz and decont codes in DataGridView1. Option Compare Text makes string comparisons here, such
' as Sursa = "A", ignore case.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Clase auxiliare"

    ''' <summary>
    ''' Holds a pair of Long values, old and new, fixed by the constructor and exposed only through
    ''' read-only properties, so an instance cannot change after creation.
    ''' </summary>
    Private Class clsIstoricModoficari
        Private _valoareVeche As Long = 0
        Private _valoareNoua As Long = 0

        Public Sub New(ByVal valoareVeche As Long, ByVal valoareNoua As Long)
            _valoareNoua = valoareNoua
            _valoareVeche = valoareVeche
        End Sub

        Public ReadOnly Property ValoareVeche() As Long
            Get
                Return _valoareVeche
            End Get
        End Property

        Public ReadOnly Property ValoareNoua() As Long
            Get
                Return _valoareNoua
            End Get
        End Property

    End Class

    ''' <summary>
    ''' Read-only record of a step number with a minimum position, a maximum position and an
    ''' increment value; the constructor takes nrPas first, then the two positions, then the
    ''' increment.
    ''' </summary>
    Private Class clsPasiModPoz
        Private _pozitieMinimaIncrement As Long = 0
        Private _pozitieMaximaIncrement As Long = 0
        Private _valoareIncrement As Long = 0
        Private _nrPas As Long = 0

        Public Sub New(ByVal nrPas As Long, ByVal pozitieMinimaIncrement As Long, ByVal pozitieMaximaIncrement As Long, ByVal valoareIncrement As Long)
            _pozitieMinimaIncrement = pozitieMinimaIncrement
            _pozitieMaximaIncrement = pozitieMaximaIncrement
            _valoareIncrement = valoareIncrement
            _nrPas = nrPas
        End Sub

        Public ReadOnly Property pozitieMinimaIncrement() As Long
            Get
                Return _pozitieMinimaIncrement
            End Get
        End Property

        Public ReadOnly Property pozitieMaximaIncrement() As Long
            Get
                Return _pozitieMaximaIncrement
            End Get
        End Property

        Public ReadOnly Property valoareIncrement() As Long
            Get
                Return _valoareIncrement
            End Get
        End Property

        Public ReadOnly Property NrPas() As Long
            Get
                Return _nrPas
            End Get
        End Property

    End Class

    Partial Public Class clsPasteInDeviz
        Private _cmm As SqlClient.SqlCommand
        Private _clb As Garneto.ClipboardValues.ClipboardComponents
        Private _codDeviz As Long
        Private _codDecont As Long
        Private _tipEditor As GarneTo.Utilitare.enum_TipEditor
        Private _pozitieStart As Long
        Private _Preturi As Boolean
        Private _Sporuri As Boolean
        Private _Index As Boolean
        Private _aliasuri As Boolean
        Public Sub New(ByVal cmm As SqlClient.SqlCommand, ByVal clb As Garneto.ClipboardValues.ClipboardComponents, ByVal codDeviz As Long, ByVal codDecont As Long, ByVal tipEditor As GarneTo.Utilitare.enum_TipEditor, ByVal pozitieStart As Long, ByVal Preturi As Boolean, ByVal Sporuri As Boolean, ByVal Index As Boolean, ByVal aliasuri As Boolean)
            _cmm = cmm
            _clb = clb
            _codDeviz = codDeviz
            _codDecont = codDecont
            _tipEditor = tipEditor
            _pozitieStart = pozitieStart
            _Preturi = Preturi
            _Sporuri = Sporuri
            _Index = Index
            _aliasuri = aliasuri
        End Sub
    End Class
#End Region

    ''' <summary>
    ''' Runs up to five queries, one per resource kind that has selected lines, and sets
    ''' DenumireAlternativa on the matching selected rows; kinds with no selected codes are skipped
    ''' entirely.
    ''' </summary>
    Private Sub tsmiPreluareAutomataAlias_click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreluareAutomataAlias.Click
        SetCurrentRowLiniiSelectateGridPunctUndo()
        Dim maiSuntModificari As Boolean = False
        ' Set before any row is touched and cleared in Finally, so the flag is reset even when a
        ' query or a row update throws.
        _ColumnChanging_dtCorpDeviz_modificareExternaGrid = True
        Try
            ' The connection is never opened here; SqlDataAdapter.Fill opens a closed connection
            ' for the fill and closes it again afterwards.
            Dim cnx As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            Dim sql As String = ""
            ' The selected codes are inserted into the SQL IN(...) list as they come; an empty
            ' string means no selected line of this kind, and the block is skipped.
            Dim coduriVarianteDeViz As String = getSelectedCorpDevizRowsCoduriSurse(enum_TipResursaSelectat.Variante)
            If coduriVarianteDeViz <> "" Then
                ' One result row per alias and resource group, with MAX choosing a single variant
                ' code and alias code inside each group.
                sql = "  SELECT MAX(A.codVarianta) AS codResursa, MAX(A.codAliasVarianta) AS codAliasResursa, A.Alias, G.codGrupResursa  " & vbCrLf & _
                  "  FROM AliasVariante AS A INNER JOIN GrupResursa AS G ON A.codVarianta=G.codSursa  " & _
                  " WHERE A.codVarianta IN(" & coduriVarianteDeViz & ") AND G.codDeviz=" & _codDeviz & " AND G.Tip='A'  " & _
                  " GROUP BY A.Alias, G.codGrupResursa"
                Dim da As New SqlClient.SqlDataAdapter(sql, cnx)
                Dim dt As New DataTable
                da.Fill(dt)
                ' The selection is read again for each resource kind rather than reused from one
                ' block to the next.
                For Each rowD As dsDeviz.corpDevizRow In getSelectedCorpDevizRows(False)
                    ' Only variant lines whose Sursa is "A" (any case, because of Option Compare
                    ' Text) are matched, and they are matched by group code rather than by
                    ' resource code.
                    If rowD.Sursa = "A" AndAlso rowD.Tip = enum_TipResursaSelectat.Variante Then
                        ' For a line with codGrupResursa 7 the filter is "codGrupResursa=7"; only
                        ' the first row Select returns is used, so a group with several aliases
                        ' gets just one of them.
                        For Each rw As DataRow In dt.Select("codGrupResursa=" & Optim.getLongValue(rowD("codGrupResursa")))
                            rowD.DenumireAlternativa = rw("Alias").ToString()
                            Exit For 'o singura alternativa
                        Next
                    End If
                Next
            End If
            Dim coduriListeResurseDeViz As String = getSelectedCorpDevizRowsCoduriSurse(enum_TipResursaSelectat.ListeResurse)
            If coduriListeResurseDeViz <> "" Then
                ' Grouped by Alias and G.codResursa. An alias linked to resources 10 and 12 yields
                ' one row for each, so both lines get that alias.
                sql = " SELECT MAX(A.codListaResurse) AS codResursa, MAX(A.codAliasListaResurse) AS codAliasResursa, A.Alias, MAX(G.codResursa) AS codResursaD " & vbCrLf & _
                  " FROM AliasListeResurse AS A INNER JOIN Resursa AS G ON A.codListaResurse=G.codSursa " & _
                  " WHERE A.codListaResurse IN(" & coduriListeResurseDeViz & ") AND G.codDeviz=" & _codDeviz & " AND G.Tip=5" & _
                  " GROUP BY A.Alias, G.codResursa"
                Dim da As New SqlClient.SqlDataAdapter(sql, cnx)
                Dim dt As New DataTable
                da.Fill(dt)
                For Each rowD As dsDeviz.corpDevizRow In getSelectedCorpDevizRows(False)
                    ' Unlike the variant block, resource-list lines are matched on Tip alone, with
                    ' no check of Sursa.
                    If rowD.Tip = enum_TipResursaSelectat.ListeResurse Then
                        ' Matches on the resource code from the query's MAX(G.codResursa), so a
                        ' line with codResursa 10 takes the first alias row whose codResursaD is
                        ' 10.
                        For Each rw As DataRow In dt.Select("codResursaD=" & Optim.getLongValue(rowD("codResursa")))
                            rowD.DenumireAlternativa = rw("Alias").ToString()
                            Exit For 'o singura alternativa
                        Next
                    End If
                Next
            End If
            Dim coduriMaterialeDeViz As String = getSelectedCorpDevizRowsCoduriSurse(enum_TipResursaSelectat.Materiale)
            If coduriMaterialeDeViz <> "" Then
                ' Same pattern as the resource-list query, but reading AliasMateriale and keeping
                ' only Resursa rows with Tip=1.
                sql = " SELECT MAX(A.codMaterial) AS codResursa, MAX(A.codAliasMaterial) AS codAliasResursa, A.Alias, MAX(G.codResursa) AS codResursaD " & vbCrLf & _
                  " FROM AliasMateriale AS A  INNER JOIN Resursa AS G ON A.codMaterial=G.codSursa " & _
                  " WHERE A.codMaterial IN(" & coduriMaterialeDeViz & ") AND G.codDeviz=" & _codDeviz & " AND G.Tip=1" & _
                  " GROUP BY A.Alias, G.codResursa"
                Dim da As New SqlClient.SqlDataAdapter(sql, cnx)
                Dim dt As New DataTable
                da.Fill(dt)
                For Each rowD As dsDeviz.corpDevizRow In getSelectedCorpDevizRows(False)
                    If rowD.Tip = enum_TipResursaSelectat.Materiale Then
                        For Each rw As DataRow In dt.Select("codResursaD=" & Optim.getLongValue(rowD("codResursa")))
                            rowD.DenumireAlternativa = rw("Alias").ToString()
                            Exit For 'o singura alternativa
                        Next
                    End If
                Next
            End If
            Dim coduriManoperaDeViz As String = getSelectedCorpDevizRowsCoduriSurse(enum_TipResursaSelectat.Manopera)
            If coduriManoperaDeViz <> "" Then
                ' Same pattern again, over AliasManopera with Resursa rows of Tip=2; matching and
                ' the first-alias rule are unchanged.
                sql = " SELECT MAX(A.codManopera) AS codResursa, MAX(A.codAliasManopera) AS codAliasResursa, A.Alias, MAX(G.codResursa) AS codResursaD " & vbCrLf & _
                  " FROM AliasManopera AS A INNER JOIN Resursa AS G ON A.codManopera=G.codSursa " & _
                  " WHERE A.codManopera IN(" & coduriManoperaDeViz & ") AND G.codDeviz=" & _codDeviz & " AND G.Tip=2" & _
                  " GROUP BY A.Alias, G.codResursa"
                Dim da As New SqlClient.SqlDataAdapter(sql, cnx)
                Dim dt As New DataTable
                da.Fill(dt)
                For Each rowD As dsDeviz.corpDevizRow In getSelectedCorpDevizRows(False)
                    If rowD.Tip = enum_TipResursaSelectat.Manopera Then
                        For Each rw As DataRow In dt.Select("codResursaD=" & Optim.getLongValue(rowD("codResursa")))
                            rowD.DenumireAlternativa = rw("Alias").ToString()
                            Exit For 'o singura alternativa
                        Next
                    End If
                Next
            End If
            Dim coduriUtilajeDeViz As String = getSelectedCorpDevizRowsCoduriSurse(enum_TipResursaSelectat.Utilaj)
            If coduriUtilajeDeViz <> "" Then
                ' Same pattern over AliasUtilaj with Resursa rows of Tip=3.
                sql = " SELECT MAX(A.codUtilaj) AS codResursa, MAX(A.codAliasUtilaj) AS codAliasResursa, A.Alias, MAX(G.codResursa) AS codResursaD " & vbCrLf & _
                  " FROM AliasUtilaj AS A INNER JOIN Resursa AS G ON A.codUtilaj=G.codSursa " & _
                  " WHERE A.codUtilaj IN(" & coduriUtilajeDeViz & ") AND G.codDeviz=" & _codDeviz & " AND G.Tip=3" & _
                  " GROUP BY A.Alias, G.codResursa"
                Dim da As New SqlClient.SqlDataAdapter(sql, cnx)
                Dim dt As New DataTable
                da.Fill(dt)
                For Each rowD As dsDeviz.corpDevizRow In getSelectedCorpDevizRows(False)
                    If rowD.Tip = enum_TipResursaSelectat.Utilaj Then
                        For Each rw As DataRow In dt.Select("codResursaD=" & Optim.getLongValue(rowD("codResursa")))
                            rowD.DenumireAlternativa = rw("Alias").ToString()
                            Exit For 'o singura alternativa
                        Next
                    End If
                Next
            End If
            Dim coduriTranspoerturiDeViz As String = getSelectedCorpDevizRowsCoduriSurse(enum_TipResursaSelectat.Transport)
            If coduriTranspoerturiDeViz <> "" Then
                ' Same pattern over AliasTransport with Resursa rows of Tip=4, the last resource
                ' kind handled.
                sql = " SELECT MAX(A.codTransport) AS codResursa, MAX(A.codAliasTransport) AS codAliasResursa, A.Alias, MAX(G.codResursa) AS codResursaD " & vbCrLf & _
                  " FROM AliasTransport AS A INNER JOIN Resursa AS G ON A.codTransport=G.codSursa " & _
                  " WHERE A.codTransport IN(" & coduriTranspoerturiDeViz & ") AND G.codDeviz=" & _codDeviz & " AND G.Tip=4" & _
                  " GROUP BY A.Alias, G.codResursa"
                Dim da As New SqlClient.SqlDataAdapter(sql, cnx)
                Dim dt As New DataTable
                da.Fill(dt)
                For Each rowD As dsDeviz.corpDevizRow In getSelectedCorpDevizRows(False)
                    If rowD.Tip = enum_TipResursaSelectat.Transport Then
                        For Each rw As DataRow In dt.Select("codResursaD=" & Optim.getLongValue(rowD("codResursa")))
                            rowD.DenumireAlternativa = rw("Alias").ToString()
                            Exit For 'o singura alternativa
                        Next
                    End If
                Next
            End If
            ' Reached only when every block finishes without an exception, even if no alias was
            ' found; after an exception no undo point is added and the exception propagates once
            ' Finally has run.
            maiSuntModificari = True
        Finally
            _ColumnChanging_dtCorpDeviz_modificareExternaGrid = False
        End Try

        ' Runs after Finally, so the external-change flag is already cleared when the undo point
        ' is recorded.
        If maiSuntModificari Then _
         addUndoPoint("Preluare automata alias")
    End Sub

    Private Sub AfiseazaPanouCoduriSiAlteDetaliiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AfiseazaPanouCoduriSiAlteDetaliiToolStripMenuItem.Click
        ' The grid is cleared first so that repeated clicks show the four name/value rows once
        ' rather than appending duplicates.
        DataGridView1.Rows.Clear()
        DataGridView1.Visible = True
        DataGridView1.Rows.Add("codDevizSursa", _codDevizSursa)
        DataGridView1.Rows.Add("codDeviz", _codDeviz)
        DataGridView1.Rows.Add("codDecontSursa", _codDecontSursa)
        DataGridView1.Rows.Add("codDecont", _codDecont)
    End Sub

    Private Sub tsmiIstoricEditariDevize_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiIstoricEditariDeviz.Click
        ' The picker receives the source estimate code and returns the code of the chosen edit.
        Dim codDeviz As Long = frmIstoricEditariDevize.Afiseaza(_codDevizSursa)
        ' For a Long, Nothing equals 0, so a returned 0 ends the handler with no prompt and no
        ' change.
        If codDeviz = Nothing Then Exit Sub
        ' MessageBoxDefaultButton.Button2 makes No the default answer, so pressing Enter does not
        ' confirm.
        Dim rasp As DialogResult = MessageBox.Show("Revenirea la o edtare anterioara sterge definitiv modificarile facute in acest deviz." & vbCrLf & "Doriti sa continuati?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Warning, MessageBoxDefaultButton.Button2)
        If rasp = Windows.Forms.DialogResult.Yes Then
            ' Called only after the user confirms, and before the history rows are copied back.
            StergEditat()
            Dim sql As String = "" & _
                "   INSERT INTO EditariDevize " & vbCrLf & _
                "       (codDeviz, codDevizEditare, dataBlocare, numeCalculator, numeUtilizator)" & vbCrLf & _
                "   SELECT codDeviz, codDevizEditare, dataBlocare, numeCalculator, numeUtilizator " & vbCrLf & _
                "   FROM IstoricEditariDevize" & vbCrLf & _
                "   WHERE codDevizEditare=" & codDeviz
            ' The copy runs before the delete below; reversing them would leave nothing to copy.
            utilDB.executeNonQuery(sql)

            ' Deletes every history row of this edit, matching the rows inserted above.
            sql = "" & _
                "   DELETE FROM IstoricEditariDevize" & vbCrLf & _
                "   WHERE codDevizEditare=" & codDeviz
            ' Using disposes the command and connection even if the delete throws.
            Using cnxSterge As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
                Using cmdSterge As New SqlClient.SqlCommand(sql, cnxSterge)
                    cnxSterge.Open()
                    cmdSterge.ExecuteNonQuery()
                End Using
            End Using

            ' From here the form works on the restored edit: _codDeviz and its string form
            ' _coduriDeviz both take the chosen code.
            _codDeviz = codDeviz
            _coduriDeviz = _codDeviz.ToString()

            ' Calls the calculation button's handler directly, passing on this menu item's sender
            ' and event arguments.
            tsbtnCalcul_Click(sender, e)
        End If
    End Sub

End Class
