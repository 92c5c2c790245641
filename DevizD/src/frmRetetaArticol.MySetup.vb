' Builds and prepares the recipe editor window. Shared factory functions keep one list of open
' editors, listaEditoareRereta, so that a variant or a deviz line goes to the editor that already
' shows it, and numbered editors get a caption index. MySetup loads the recipe rows from SQL
' Server for the editor's source (indicator variants or one deviz line), binds them to dgvReteta,
' renumbers positions, then formats the columns. That order matters because the formatting works
' on the columns that the bound table produced. Option Compare Text makes string comparisons with
' = and Select Case case-insensitive in this file.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.ComponentModel
Imports Microsoft.Win32
Imports System.Data.SqlClient
Imports CarlosAg.ExcelXmlWriter

Partial Public Class frmRetetaArticol
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Shared styling for every constructor: both grids get export formatting, the chrome takes the
    ''' window background colour, and the four editable variant columns take the editable-cell
    ''' colour.
    ''' </summary>
    Private Sub InitComunConstructori()
        GarneTo.Utilitare.SetariFormatare.FormateazaDataGridViewExport(Me.dgvVarianteVizibile)
        GarneTo.Utilitare.SetariFormatare.FormateazaDataGridViewExport(Me.dgvReteta)

        ToolStrip1.Visible = True
        SetariFormatare.FormateazaToolStrip(Me.ToolStrip1)
        Me.mainMenuStrip1.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.SplitContainer1.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.Panel3.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.dgvcolSimbol.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.dgvcolDenumire.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.dgvcolUM.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.dgcolNumarPuncte.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub

#Region " Campuri statice ale formei "
    ''' <summary>
    ''' Sorts the requested comma-separated variant codes into those already open in an
    ''' indicator-source editor and those that are not. Each code is tested twice and duplicates are
    ''' skipped. Example: for "12,15,12" with an editor open on "15, 20", 15 is moved to the shown
    ''' list and that editor is recorded, 12 stays unshown, and the second 12 is ignored. A new
    ''' editor then opens for "12" after a warning.
    ''' </summary>
    Public Shared Function getInstance(ByVal coduriVariante As String, ByVal coduriParintiTree As Stack(Of Long)) As frmRetetaArticol
        '*	ReCreez instanta daca a fost inchis de utilizator
        Dim forma As frmRetetaArticol = Nothing

        Dim arrAfisate As New List(Of Long)
        Dim arrLegaturaAfisateCuEditori As New List(Of clsReteteEditate)
        Dim arrEditoareAfectate As New List(Of frmRetetaArticol)

        Dim arrNeafisate As New List(Of Long)
        For Each codV As String In coduriVariante.Split(CChar(","))
            If Not arrAfisate.Contains(Optim.getLongValue(codV)) And _
                Not arrNeafisate.Contains(Optim.getLongValue(codV)) Then
                arrNeafisate.Add(Optim.getLongValue(codV))

                For Each editor As frmRetetaArticol In listaEditoareRereta
                    If editor.SursaEditorReteta = TipSursaEditorReteta.Indicatoare Then

                        For Each codV_Editat As String In editor._coduriVariante.Split(CChar(","))
                            If Optim.getLongValue(codV_Editat) = Optim.getLongValue(codV) And _
                                arrNeafisate.Contains(Optim.getLongValue(codV)) Then
                                arrNeafisate.Remove(Optim.getLongValue(codV))
                                arrAfisate.Add(Optim.getLongValue(codV))
                                arrLegaturaAfisateCuEditori.Add(New clsReteteEditate(editor, Optim.getLongValue(codV)))
                                If Not arrEditoareAfectate.Contains(editor) Then
                                    arrEditoareAfectate.Add(editor)
                                End If
                            End If
                        Next
                    End If
                Next
            End If
        Next

        ' When every code is already open, the caller gets the one editor holding them. If the
        ' codes are spread over several editors, a warning is shown and Nothing is returned, so
        ' callers must handle Nothing.
        If arrNeafisate.Count = 0 Then
            '*   Toate retetele trimise pentru editare sunt deja afisate in forme de editare deschise
            If arrEditoareAfectate.Count = 1 Then
                forma = arrEditoareAfectate(0)
            Else
                MessageBox.Show("Toate retetele pe care doriti sa le editati sunt deschise deja..." & vbCrLf & _
                                "inchideti editoarele de reteta deja deschise pentru a putea continua", _
                                "Avertisment!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If
        Else
            '*   Unele dintre retetele trimise pentru editare sunt deja deschise in forme de editor
            If arrAfisate.Count > 0 Then
                MessageBox.Show("O parte dintre retetele pe care doriti sa le editati sunt deschise deja..." & vbCrLf & _
                                "inchideti editoarele de reteta deja deschise pentru a putea edita toate retetele in aceeasi fereastra", _
                                "Avertisment!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            End If

            '*  Deschid fereastra cu ultimul editor de retete manopereate
            Dim strCoduriVar As String = ""
            ' Only the codes not open anywhere go to the new editor, joined with ", ", for example
            ' "12, 31".
            For Each codV As Long In arrNeafisate
                If strCoduriVar.Length > 0 Then
                    strCoduriVar &= ", "
                End If
                strCoduriVar &= codV.ToString
            Next

            If forma Is Nothing Then
                forma = New frmRetetaArticol(strCoduriVar, coduriParintiTree)
                ' cifraDisponibila is read twice before the form is added to the list, so
                ' NumeIndex and the caption number are the same value.
                forma.NumeIndex = cifraDisponibila()
                forma.Text = "Editor norma " & cifraDisponibila()
                listaEditoareRereta.Add(forma)
            Else
                If forma.IsDisposed Then
                    forma = New frmRetetaArticol(strCoduriVar, coduriParintiTree)
                    forma.NumeIndex = cifraDisponibila()
                    forma.Text = "Editor norma " & cifraDisponibila()
                End If
            End If
        End If

        Return forma
    End Function

    ''' <summary>
    ''' Functie care intoarce primul index disponibil pentru editorul nou
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Shared Function cifraDisponibila() As Long
        ' Returns one more than the NumeIndex of the last editor in list order, not the largest
        ' one and not the first gap. With indexes 1 and 3 it returns 4, and with an empty list it
        ' returns 1. It uses whatever NumeIndex the last listed editor holds, including one added
        ' by getInstanceRetetaDeviz, which sets none.
        If listaEditoareRereta.Count = 0 Then
            Return 1
        Else
            Return listaEditoareRereta(listaEditoareRereta.Count - 1).NumeIndex + 1
        End If
    End Function

    ''' <summary>
    ''' Finds or creates the editor for one deviz line. A line is identified by deviz code, parent
    ''' resource group, top-level position and level, and an open Deviz-source editor matching all
    ''' four is reused.
    ''' </summary>
    Public Shared Function getInstanceRetetaDeviz(ByVal linieCD As GarneTo.Utilitare.dsDeviz.corpDevizRow, ByVal frmDev As frmDeviz) As frmRetetaArticol
        Dim forma As frmRetetaArticol = Nothing
        ' The parent group code sits in the column of the level above: a line at Nivel 3 reads
        ' column "CR_2".
        Dim codGrupResursa As Long = Optim.getLongValue(linieCD("CR_" & (linieCD.Nivel - 1)))
        Dim pozitieInDeviz As Long = Optim.getLongValue(linieCD.Poz_0)

        For Each edt As frmRetetaArticol In listaEditoareRereta
            If edt.SursaEditorReteta = TipSursaEditorReteta.Deviz AndAlso _
                edt.codDeviz = linieCD.codDeviz AndAlso edt.codGrupResursa = codGrupResursa AndAlso _
                edt.pozitieInDeviz = pozitieInDeviz AndAlso edt.nivel = linieCD.Nivel Then
                forma = edt
                Exit For
            End If
        Next

        ' Typed DataRow properties throw when the column holds DBNull, so these null texts are
        ' replaced with empty strings in the row before the constructor reads them.
        If linieCD.IsSimbolNull Then linieCD.Simbol = String.Empty
        If linieCD.IsDenumireAlternativaNull Then linieCD.DenumireAlternativa = String.Empty
        If linieCD.IsDenumireNull Then linieCD.Denumire = String.Empty
        If forma Is Nothing Then
            forma = New frmRetetaArticol(linieCD.codDeviz, codGrupResursa, pozitieInDeviz, frmDev.codDevizSursa, _
                                         linieCD.Nivel, linieCD.Sursa, frmDev, linieCD.Simbol, _
                                         linieCD.DenumireAlternativa, linieCD.UM)
            listaEditoareRereta.Add(forma)
        Else
            ' A reused editor that has been disposed is replaced by a new form. That form is
            ' returned but is not added to listaEditoareRereta here.
            If forma.IsDisposed Then
                forma = New frmRetetaArticol(linieCD.codDeviz, codGrupResursa, pozitieInDeviz, frmDev.codDevizSursa, _
                                             linieCD.Nivel, linieCD.Sursa, frmDev, linieCD.Simbol, _
                                         linieCD.DenumireAlternativa, linieCD.UM)
            End If
        End If
        Return forma
    End Function

    ''' <summary>
    ''' Returns the first listed editor whose NumeIndex equals index, or Nothing when none does.
    ''' </summary>
    Public Shared Function getInstanceByIndex(ByVal index As Integer) As frmRetetaArticol
        Dim forma As frmRetetaArticol = Nothing
        For Each frm As frmRetetaArticol In listaEditoareRereta
            If frm.NumeIndex = index Then forma = frm : Exit For
        Next
        Return forma
    End Function

    ''' <summary>
    ''' Always opens a new numbered editor, without the already-open check of getInstance, and
    ''' passes no parent tree.
    ''' </summary>
    Public Shared Function getNewInstance(ByVal coduriVariante As String) As frmRetetaArticol
        Dim forma As New frmRetetaArticol(coduriVariante, Nothing)
        forma.NumeIndex = cifraDisponibila()
        forma.Text = "Editor norma " & cifraDisponibila()
        listaEditoareRereta.Add(forma)
        Return forma
    End Function
    Private Property VizibilVariante() As Boolean
        Get
            Return Not Me.SplitContainer1.Panel1Collapsed
        End Get
        Set(ByVal value As Boolean)
            ' The foreground colour of each variant row is queued before the panel is collapsed or
            ' expanded and put back afterwards in the same row order. The row count must not
            ' change in between, or Dequeue runs out of items.
            Dim coloriVariante As New Queue(Of Color)
            For Each row As DataGridViewRow In Me.dgvVarianteVizibile.Rows
                coloriVariante.Enqueue(row.DefaultCellStyle.ForeColor)
            Next
            Me.SplitContainer1.Panel1Collapsed = Not value
            For Each row As DataGridViewRow In Me.dgvVarianteVizibile.Rows
                row.DefaultCellStyle.ForeColor = coloriVariante.Dequeue
            Next
            ' Keeps the menu item and the toolbar button checked in step with the panel state.
            Me.tsmiAfisVarViz.Checked = value
            Me.tsbShowNorme.Checked = value
        End Set
    End Property
    ''' <summary>
    ''' Shows or hides one variant: sets vizibil (-1 visible, 0 hidden) on its row of _dtVariante,
    ''' and _dtVariante_ColumnChanged shows or hides its quantity column. A row that already has
    ''' the value is left alone.
    ''' </summary>
    Private WriteOnly Property VizibilVar(ByVal codVarianta As String) As Boolean
        Set(ByVal value As Boolean)
            For Each dr As DataRow In _dtVariante.Select("codVarianta=" & codVarianta)
                ' CInt(True) is -1 in VB, which matches the -1 AS Vizibil produced by the variant
                ' query.
                If CBool(dr("vizibil")) <> value Then dr("vizibil") = CInt(value)
            Next
        End Set
    End Property
    Private Property VizibilGrafic() As Boolean
        Get
            Return Not Me.cpGrafic.Collapsed
        End Get
        Set(ByVal value As Boolean)
            ' The chart panel and its two toggles, one in the menu and one on the toolbar, are
            ' kept in step.
            Me.cpGrafic.Collapsed = Not value
            Me.tsmiGraficConsumuri.Checked = value
            Me.tsbShowGrafic.Checked = value
        End Set
    End Property
    ''' <summary>
    ''' Stabileste daca actiunea pastare este permisa sau nu - 
    ''' Setarea de aici va fi valabila pentru toate editoarele de normativ deschise!
    ''' </summary>
    ''' <value></value>
    ''' <remarks></remarks>
    Public Shared WriteOnly Property EnablePaste() As Boolean
        Set(ByVal value As Boolean)
            ' The value is kept in the shared field and pushed to the paste button and menu item
            ' of each open editor.
            _EnablePaste = value
            For Each edt As frmRetetaArticol In listaEditoareRereta
                edt.tsbtnPaste.Enabled = value
                edt.tsmiPaste.Enabled = value
            Next
        End Set
    End Property

    Private Sub tsmiPaste_EnabledChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPaste.EnabledChanged
        ' Mirrors the paste item's state onto the second Paste menu item, so EnablePaste reaches
        ' it too.
        Me.PasteToolStripMenuItem.Enabled = Me.tsmiPaste.Enabled
    End Sub

    Public ReadOnly Property SursaEditorReteta() As TipSursaEditorReteta
        Get
            Return _SursaEditorReteta
        End Get
    End Property
#End Region

    Private Sub MySetup()

        Try
            ' The wait cursor is reset in Finally, so it returns to default even when a query or
            ' the formatting throws.
            Me.Cursor = Cursors.WaitCursor
            Dim sqls As String
            Dim da As SqlClient.SqlDataAdapter

            _dtReteta = New DataTable
            dgvVarianteVizibile.AutoGenerateColumns = False

            Select Case _SursaEditorReteta
                Case TipSursaEditorReteta.Indicatoare
                    Me.FillRetetaFull(_dtReteta)
                Case TipSursaEditorReteta.Deviz
                    ' A deviz editor reads only its own line. Derived weight, hours and value are
                    ' computed, and the view then shows rows with Sursa 'R' plus rows whose Tip
                    ' equals valoareDefaultGreutateOre.
                    sqls = getSqls_RetetaDeviz(_codDeviz.ToString, Me.codGrupResursa.ToString, Me.nivel, Me.pozitieInDeviz.ToString)
                    da = New SqlClient.SqlDataAdapter(sqls, utilDB.dataBaseConnectionString)
                    da.Fill(_dtReteta)
                    calculareGreutateOreValoare(_dtReteta)
                    _dtReteta.DefaultView.RowFilter = "Sursa = 'R' OR Tip = " & valoareDefaultGreutateOre
            End Select

            ' The table is bound once the Fill has given it its columns (Mono's grid takes no
            ' columns added to a bound table), and FormatareGridd then formats them.
            dgvReteta.DataSource = _dtReteta
            ' Renumbering runs after binding, and formatting runs after renumbering, so the
            ' Pozitie sort in FormatareGridd uses the new 1..n numbers.
            populareCimpPozitie()

            FormatareGridd()
            PozitionareInitialaChart()

            ' Both sources start with the chart collapsed. Only a deviz editor also loses the
            ' indicator-only menu items and buttons.
            Select Case _SursaEditorReteta
                Case TipSursaEditorReteta.Deviz
                    Me.VizibilGrafic = False
                    ascundeComponenteSpecificeIndicatoare()
                Case TipSursaEditorReteta.Indicatoare
                    Me.VizibilGrafic = False
            End Select

        Finally
            Me.Cursor = Cursors.Default
        End Try

    End Sub
    ''' <summary>
    ''' The two toolbar buttons are taken out of the item collection rather than hidden. The objects
    ''' still exist, so the setters that set their Checked keep working.
    ''' </summary>
    Public Sub ascundeComponenteSpecificeIndicatoare()
        With Me.tsmiAfisVarViz
            .Visible = False
            .Enabled = False
        End With
        With Me.tsmiGraficConsumuri
            .Visible = False
            .Enabled = False
        End With
        Me.ToolStripSeparator5.Visible = False
        With Me.ToolStrip1.Items
            .Remove(Me.tsbShowNorme)
            .Remove(Me.tsbShowGrafic)
        End With
    End Sub

    ''' <summary>
    ''' Runs one query per resource type from 5 down to 1 into the same table. The first Fill
    ''' creates the columns and each later Fill appends rows, so rows are grouped by type in the
    ''' order 5, 4, 3, 2, 1, each group sorted by its query. The loop Integer is passed where
    ''' enum_TipResursaSelectat is expected.
    ''' </summary>
    Private Sub FillRetetaFull(ByRef dt As DataTable)
        Dim da As SqlClient.SqlDataAdapter
        For tip As Integer = 5 To 1 Step -1
            Dim sqls As String = getSQLS_RetetaMultiline(tip, _coduriVariante)
            da = New SqlClient.SqlDataAdapter(sqls, utilDB.dataBaseConnectionString)
            da.Fill(dt)
        Next
        calculareGreutateOreValoare(dt)
    End Sub

    ''' <summary>
    ''' Rows whose Pozitie differs from valoareDefaultGreutateOre are taken in the order of the sort
    ''' string and numbered 1..n. Rows with the default value keep their Pozitie. Example: positions
    ''' 10, 20, 20 become 1, 2, 3, and the old values go to PozitieOriginal. The indicator sort also
    ''' orders by PozitieTip within equal positions.
    ''' </summary>
    Private Sub populareCimpPozitie()
        Dim k As Integer = 0
        Dim strColoaneSelect As String = String.Empty
        Select Case _SursaEditorReteta
            Case TipSursaEditorReteta.Indicatoare
                strColoaneSelect = "Pozitie, PozitieTip, codEx, codResursa, Denumire, UM"
            Case TipSursaEditorReteta.Deviz
                strColoaneSelect = "Pozitie, codEx, codResursa, Denumire, UM"
        End Select
        For Each dr As DataRow In _dtReteta.Select("Pozitie <> " & valoareDefaultGreutateOre, strColoaneSelect)
            '*   Pastrez pozitia anterioara - necesara pentru update stored procedure
            dr("PozitieOriginal") = dr("Pozitie")
            k += 1
            dr("Pozitie") = k
        Next
    End Sub

    Private Sub FormatareGridd()
        ' The width handler is detached while widths are assigned below and attached again at the
        ' end, so these assignments do not reach it.
        RemoveHandler Me.dgvReteta.ColumnWidthChanged, AddressOf Me.dgvReteta_ColumnWidthChanged
        Dim culoareNegricioasa As Color = Color.FromArgb(224, 224, 224)
        Dim sqls As String
        Dim da As SqlClient.SqlDataAdapter


        Select Case _SursaEditorReteta
            Case TipSursaEditorReteta.Indicatoare

                ' The variant table is cleared and reloaded for the current codes. Each code is
                ' normalised through Optim.getLongValue before it goes into the IN list, for
                ' example " 12,15" becomes "12, 15". Every variant starts visible (-1).
                _dtVariante.Rows.Clear()
                Dim strCoduriNumerice As String = String.Empty
                For Each cod As String In _coduriVariante.Split(CChar(","))
                    If strCoduriNumerice.Length > 0 Then strCoduriNumerice &= ", "
                    strCoduriNumerice &= Optim.getLongValue(cod).ToString
                Next
                sqls = "SELECT     codArticol, codVarianta, Denumire, Personalizata, Simbol, Um, codUtilizator, ISNULL(NumarPuncte,0) AS NumarPuncte, -1 AS Vizibil" & vbCrLf & _
                       "FROM         Variante" & vbCrLf & _
                       "WHERE     (codVarianta IN (" & strCoduriNumerice & "))"

                da = New SqlClient.SqlDataAdapter(sqls, utilDB.dataBaseConnectionString)
                da.Fill(_dtVariante)
                ' Saving follows the editor's permission to edit norms.
                Me.SalvareEnabled = Me.PermitEditareNormeEditor

        End Select
        Me.dgvReteta.ColumnHeadersHeightSizeMode = DataGridViewColumnHeadersHeightSizeMode.EnableResizing
        For Each clmn As DataGridViewColumn In Me.dgvReteta.Columns
            ' Columns are matched by lowercased DataPropertyName. Descriptive columns are first
            ' grouped so that the settings after the inner Select apply to all of them.
            Select Case clmn.DataPropertyName.Trim.ToLower
                Case "tip", _
                    "pozitietip", _
                    "codresursa", _
                    "codgrupresursa", _
                    "pozitie", _
                    "pozitieoriginal", _
                    "codex", _
                    "denumire", _
                    "um", _
                    "denumirelista", _
                    "filtruum", _
                    "filtruresurse", _
                    "pozitieimplicit", _
                "coddeviz", "pozitieindeviz", "sursa", "codlista", "greutate"

                Select Case clmn.DataPropertyName.Trim.ToLower
                    Case "tip", _
                        "pozitietip"

                        clmn.Visible = False
                        clmn.Width = 50
                        clmn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        clmn.HeaderText = "Tip"
                    Case "codresursa", _
                        "codgrupresursa"
                        clmn.Visible = False
                        clmn.Width = 50
                        clmn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        clmn.HeaderText = "Cod"
                    Case "pozitie"
                        clmn.Visible = False
                        clmn.Width = 35
                        clmn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                        clmn.HeaderText = "Poz."
                        Try
                            ' The grid is sorted by Pozitie before the loop sets this column
                            ' NotSortable. An InvalidOperationException from the sort is
                            ' swallowed, and formatting goes on with the rows unsorted.
                            Me.dgvReteta.Sort(clmn, System.ComponentModel.ListSortDirection.Ascending)
                        Catch ex As InvalidOperationException
                        End Try
                    Case "pozitieoriginal", _
                        "coddeviz", "pozitieindeviz", "sursa", "codlista", "greutate"
                        clmn.Visible = False
                    Case "codex"
                        clmn.Visible = Me.tsmiSimbolResursa.Checked
                        clmn.Width = 75
                        clmn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        clmn.HeaderText = "Simbol"
                    Case "denumire"
                        clmn.Visible = Me.tsmiDenumireResursa.Checked
                        clmn.Width = 200
                        clmn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        clmn.DefaultCellStyle.WrapMode = DataGridViewTriState.True
                        clmn.HeaderText = "Denumire resursa"
                    Case "um"
                        clmn.Visible = Me.tsmiUmResursa.Checked
                        clmn.Width = 50
                        clmn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        clmn.HeaderText = "UM"
                    Case "denumirelista"
                        clmn.Visible = False
                        clmn.Width = 50
                        clmn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        clmn.HeaderText = "Denumire Lista"
                    Case "filtruum"
                        clmn.Visible = False
                        clmn.Width = 50
                        clmn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        clmn.HeaderText = "Filtru UM"
                    Case "filtruresurse"
                        clmn.Visible = False
                        clmn.Width = 50
                        clmn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        clmn.HeaderText = "Filtru Resurse"
                    Case "pozitieimplicit"
                        clmn.Visible = False
                        clmn.Width = 50
                        clmn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        clmn.HeaderText = "Pozitie Implicita"

                End Select

                ' Descriptive columns are read-only, frozen and resizable. Only quantity columns
                ' stay editable.
                clmn.ReadOnly = True
                Try
                    clmn.Frozen = True
                Catch ex As Exception
                    clmn.Frozen = True
                End Try
                clmn.Resizable = DataGridViewTriState.True
            Case "cantitate"
                clmn.Width = 120
                clmn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                ' This format groups thousands and always shows at least four decimals, so 1234.5
                ' displays as 1,234.5000 with the current culture's separators.
                clmn.DefaultCellStyle.Format = "#,#0.0000#####################################################"
                clmn.HeaderText = prefixColoana
                clmn.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            Case "codsursa"
                clmn.Visible = False
            Case Else
                ' A variant quantity column is named "cantitate" plus the variant code, so
                ' "Cantitate12" is looked up as codVarianta 12. The code must be in _dtVariante,
                ' or the (0) index throws.
                If clmn.DataPropertyName.Trim.ToLower.Contains("cantitate") Then
                    'Cantitati pentru variante
                    Dim codV As String = clmn.DataPropertyName.Trim.ToLower.Replace("cantitate", "")
                    Dim drVar As DataRow = _dtVariante.Select("codVarianta=" & codV)(0)
                    clmn.HeaderText = String.Empty

                    ' The header is built from the parts ticked in the menu. Example: symbol S1,
                    ' name Zidarie and unit mc give "[S1] ", a line break, " Zidarie", a line
                    ' break, " (mc)".
                    If tsmiSimbol.Checked Then
                        clmn.HeaderText &= "[" & drVar("Simbol").ToString & "] " & vbCrLf

                    End If
                    If tsmiDenumire.Checked Then
                        clmn.HeaderText &= " " & drVar("Denumire").ToString & vbCrLf
                    End If
                    If tsmiUM.Checked Then
                        clmn.HeaderText &= " (" & drVar("Um").ToString & ")"
                    End If


                    clmn.Resizable = DataGridViewTriState.False

                    clmn.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                    clmn.DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                    clmn.DefaultCellStyle.Format = "#,#0.0000#####################################################"
                Else
                    ' Any other column name is reported in a message box and left unformatted.
                    MsgBox("coloana" & clmn.DataPropertyName.Trim.ToLower & "negasita")
                End If

        End Select
            ' No column sorts on a header click, so the Pozitie order set above stays in place.
            clmn.SortMode = DataGridViewColumnSortMode.NotSortable
            clmn.HeaderCell.Style.WrapMode = DataGridViewTriState.True
        Next
        ' The variant grid is bound only after the table is reloaded. AutoGenerateColumns is off,
        ' so only the designer columns appear.
        dgvVarianteVizibile.DataSource = _dtVariante
        formatDgvVariante()
        AddHandler Me.dgvReteta.ColumnWidthChanged, AddressOf Me.dgvReteta_ColumnWidthChanged
    End Sub


    ''' <summary>
    ''' Unlocks the four variant columns for editing. Their cells already have the editable colour
    ''' from InitComunConstructori.
    ''' </summary>
    Private Sub formatDgvVariante()
        dgvcolSimbol.ReadOnly = False
        dgvcolDenumire.ReadOnly = False
        dgvcolUM.ReadOnly = False
        dgcolNumarPuncte.ReadOnly = False
    End Sub

    ''' <summary>
    ''' Wraps the per-type query in a derived table so that the ORDER BY applies to the outer
    ''' select, sorting by Pozitie, then Tip, symbol, resource code, name and unit.
    ''' </summary>
    Private Function getSQLS_RetetaMultiline(ByVal tip As GarneTo.Utilitare.enum_TipResursaSelectat, ByVal coduriVariante As String) As String
        Return "SELECT RetetaMultiline.*" & vbCrLf & _
               "FROM (" & getSQLS_Retete(tip, coduriVariante) & ") AS RetetaMultiline " & vbCrLf & _
               "ORDER BY RetetaMultiline.Pozitie, RetetaMultiline.Tip, RetetaMultiline.codEx, RetetaMultiline.codResursa, " & vbCrLf & _
               "   RetetaMultiline.Denumire, RetetaMultiline.UM"
    End Function
End Class
