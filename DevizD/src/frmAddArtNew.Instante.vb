' A resource search-and-add window that is reused per search mode and owner code. Shared factory
' functions keep at most one live window per pair of TipCautare and cod in the shared list aaa,
' and make a new one when the cached window was disposed. Setting TipCautare enables only the
' category toggles allowed for that mode and sets the title. For editor-dependent modes it reads
' _EditorDevizAdaugare, and for list mode it queries the database, so those fields must be filled
' first. getResurseSelectate turns the basket table _dsSursaAdaugare.CautareResurse into ordered
' ResurseSelectate items, and a global keyboard hook turns Ctrl+Enter into adaugareResurse and
' Ctrl+wheel into resizing.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports System.Text
Imports Kennedy.ManagedHooks
Imports System.Resources
Imports GarneTo.ReportTools

Partial Public Class frmAddArtNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Setup shared by the constructors; it needs the designer controls and _dsSursaAdaugare to
    ''' exist already, because it binds a DataView over the CautareResurse table of that dataset.
    ''' </summary>
    Private Sub InitComunConstructori()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        cmbCriteriuCautare.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtCautaInGrid.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        ' The message labels start blank, so no leftover designer text shows before a search or a
        ' quantity check writes to them.
        lblMesajNegruLiniiBuffer.Text = ""
        lblMesajNegruCantitate.Text = ""
        lblMesajRosuDepasireLiniiCautare.Text = ""
        lblMesajRosuDepasireCantitate.Text = ""

        ' With auto-generation off, binding a DataSource shows only the columns defined on the
        ' grid, not one column per table field.
        dtgvRezultatCautare.AutoGenerateColumns = False
        dtgvRezultatAdaugare.AutoGenerateColumns = False

        ' Each category toggle and its menu item point to each other through Tag, so a handler for
        ' either can find its counterpart; the toggle's tooltip shows the menu item's shortcut
        ' text. The same three steps repeat for every category below.
        rdbArticol.Tag = tsmi_Toate_Articol
        ToolTip1.SetToolTip(rdbArticol, tsmi_Toate_Articol.ShortcutKeyDisplayString)
        tsmi_Toate_Articol.Tag = rdbArticol

        rdbNC.Tag = tsmi_Toate_NormaCompusa
        ToolTip1.SetToolTip(rdbNC, tsmi_Toate_NormaCompusa.ShortcutKeyDisplayString)
        tsmi_Toate_NormaCompusa.Tag = rdbNC

        rdbMaterial.Tag = tsmi_Toate_Material
        ToolTip1.SetToolTip(rdbMaterial, tsmi_Toate_Material.ShortcutKeyDisplayString)
        tsmi_Toate_Material.Tag = rdbMaterial

        rdbOferta.Tag = tsmi_Toate_OfertaMaterial
        ToolTip1.SetToolTip(rdbOferta, tsmi_Toate_OfertaMaterial.ShortcutKeyDisplayString)
        tsmi_Toate_OfertaMaterial.Tag = rdbOferta

        rdbManopera.Tag = tsmi_Toate_Manopera
        ToolTip1.SetToolTip(rdbManopera, tsmi_Toate_Manopera.ShortcutKeyDisplayString)
        tsmi_Toate_Manopera.Tag = rdbManopera

        rdbUtilaj.Tag = tsmi_Toate_Utilaj
        ToolTip1.SetToolTip(rdbUtilaj, tsmi_Toate_Utilaj.ShortcutKeyDisplayString)
        tsmi_Toate_Utilaj.Tag = rdbUtilaj

        rdbOfertaUt.Tag = tsmi_Toate_OfertaUtilaj
        ToolTip1.SetToolTip(rdbOfertaUt, tsmi_Toate_OfertaUtilaj.ShortcutKeyDisplayString)
        tsmi_Toate_OfertaUtilaj.Tag = rdbOfertaUt

        rdbTransport.Tag = tsmi_Toate_Transport
        ToolTip1.SetToolTip(rdbTransport, tsmi_Toate_Transport.ShortcutKeyDisplayString)
        tsmi_Toate_Transport.Tag = rdbTransport

        rdbListeResurse.Tag = tsmi_Toate_Liste
        ToolTip1.SetToolTip(rdbListeResurse, tsmi_Toate_Liste.ShortcutKeyDisplayString)
        tsmi_Toate_Liste.Tag = rdbListeResurse

        IncarcaIstoricCautare()

        ' The basket grid is bound to a DataView instead of the table. Sorting or filtering the
        ' view does not change the rows that getResurseSelectate selects from the table itself.
        _dvwSursaAdaugare = New DataView(_dsSursaAdaugare.CautareResurse)
        dtgvRezultatAdaugare.DataSource = _dvwSursaAdaugare

        ' Sorting ascending on the position column lists the basket in position order from the
        ' start.
        dtgvRezultatAdaugare.Sort(dg_RezultatAdaugare_ColumnPozitie, System.ComponentModel.ListSortDirection.Ascending)
        MyBase.StartPosition = FormStartPosition.CenterScreen

        ' _listaButoane holds the nine category toggles; rdbBuffer is not among them, although it
        ' gets the same unchecked color below.
        _listaButoane.AddRange(New CheckBoxCheckedColor() {rdbArticol, rdbMaterial, rdbOferta, rdbOfertaUt, rdbManopera, rdbUtilaj, rdbTransport, rdbListeResurse, rdbNC})

        SetariFormatare.FormateazaDataGridViewExport(dtgvRezultatAdaugare)
        SetariFormatare.FormateazaDataGridViewExport(dtgvRezultatCautare)
        SetariFormatare.FormateazaDataGridViewExport(dgvArticolInlocuit)
        SetariFormatare.FormateazaComboBox(cmbFiltruResurse)
        SetariFormatare.FormateazaComboBox(cmbCriteriuCautare)
        SetariFormatare.FormateazaComboBox(cmbTipCautare)

        ' Unchecked toggles take the window background color, so only the checked one stands out.
        rdbArticol.BackColorUnChecked = SetariFormatare.CuloareFundalFereastraAplicatie
        rdbNC.BackColorUnChecked = SetariFormatare.CuloareFundalFereastraAplicatie
        rdbMaterial.BackColorUnChecked = SetariFormatare.CuloareFundalFereastraAplicatie
        rdbOferta.BackColorUnChecked = SetariFormatare.CuloareFundalFereastraAplicatie
        rdbManopera.BackColorUnChecked = SetariFormatare.CuloareFundalFereastraAplicatie
        rdbUtilaj.BackColorUnChecked = SetariFormatare.CuloareFundalFereastraAplicatie
        rdbOfertaUt.BackColorUnChecked = SetariFormatare.CuloareFundalFereastraAplicatie
        rdbTransport.BackColorUnChecked = SetariFormatare.CuloareFundalFereastraAplicatie
        rdbListeResurse.BackColorUnChecked = SetariFormatare.CuloareFundalFereastraAplicatie
        rdbBuffer.BackColorUnChecked = SetariFormatare.CuloareFundalFereastraAplicatie


        clsFiltreCautare.FillCmbTipCriteriu(cmbTipCautare)

        ' The buffer panel follows the AddArt_BufferPermanent setting: panel 2 is collapsed when
        ' the setting is False, and rdbBuffer's checked state mirrors the same value.
        SplitContainer1.Panel2Collapsed = Not SetariFormatare.AddArt_BufferPermanent
        rdbBuffer.Checked = SetariFormatare.AddArt_BufferPermanent
    End Sub

    ''' <summary>
    ''' Finds the first registered window in aaa whose TipCautare and cod both match and returns its
    ''' _isStillOpen flag. It creates nothing, and the result is False when no window matches.
    ''' </summary>
    Public Shared Function IsInstanced(ByVal tipCautare As enum_TipAdaugareResursa, _
                          ByVal cod As Long, _
                          ByVal permiteCantitateNULL As Boolean) As Boolean
        Dim ok As Boolean = False
        For Each _AddArt As frmAddArtNew In aaa
            If _AddArt.TipCautare = tipCautare Then
                If cod = _AddArt.cod Then
                    ok = _AddArt._isStillOpen
                    Exit For
                End If
            End If
        Next
        Return ok
    End Function

    ''' <summary>
    ''' Returns the cached window for the pair of tipCautare and cod, or constructs and registers
    ''' one. For example, a first call with code 5 creates and stores a window, and a second call
    ''' with the same arguments returns that same object. Once that window is disposed, the next
    ''' call drops it from aaa and stores a fresh one. On reuse, the permiteCantitateNULL and
    ''' afiseazaColoanaPreturi of the current call are not applied to the existing window.
    ''' </summary>
    Public Shared Function getInstance(ByVal tipCautare As enum_TipAdaugareResursa, _
                           ByVal cod As Long, _
                           ByVal permiteCantitateNULL As Boolean, _
                           ByVal afiseazaColoanaPreturi As Boolean) As frmAddArtNew
        Dim _Inst As frmAddArtNew = Nothing
        For Each _AddArt As frmAddArtNew In aaa
            If _AddArt.TipCautare = tipCautare Then
                If cod = _AddArt.cod Then
                    _Inst = _AddArt
                    Exit For
                End If
            End If
        Next
        ' No match: the new window is added to aaa so later lookups find it.
        If _Inst Is Nothing Then
            _Inst = New frmAddArtNew(tipCautare, cod, permiteCantitateNULL, afiseazaColoanaPreturi)
            aaa.Add(_Inst)
        ElseIf _Inst.IsDisposed Then
            aaa.Remove(_Inst)
            _Inst = New frmAddArtNew(tipCautare, cod, permiteCantitateNULL, afiseazaColoanaPreturi)
            aaa.Add(_Inst)
        End If
        Return _Inst
    End Function

    ''' <summary>
    ''' Same caching as getInstance, except that the lookup code is EditorDeviz.cod and a new window
    ''' is built with the editor itself, which later serves as _EditorDevizAdaugare for the
    ''' editor-dependent modes.
    ''' </summary>
    Public Shared Function getInstanceAdaugareInDeviz(ByRef EditorDeviz As frmDeviz, ByVal tipCautare As enum_TipAdaugareResursa, _
                        ByVal permiteCantitateNULL As Boolean, _
                        ByVal afiseazaColoanaPreturi As Boolean) As frmAddArtNew
        Dim _Inst As frmAddArtNew = Nothing
        For Each _AddArt As frmAddArtNew In aaa
            If _AddArt.TipCautare = tipCautare Then
                If EditorDeviz.cod = _AddArt.cod Then
                    _Inst = _AddArt
                    Exit For
                End If
            End If
        Next
        If _Inst Is Nothing Then
            _Inst = New frmAddArtNew(EditorDeviz, tipCautare, permiteCantitateNULL, afiseazaColoanaPreturi)
            aaa.Add(_Inst)
        ElseIf _Inst.IsDisposed Then
            aaa.Remove(_Inst)
            _Inst = New frmAddArtNew(EditorDeviz, tipCautare, permiteCantitateNULL, afiseazaColoanaPreturi)
            aaa.Add(_Inst)
        End If
        Return _Inst
    End Function

    ''' <summary>
    ''' Always constructs a new window and does not add it to aaa, so IsInstanced and the other
    ''' factories never find windows made here.
    ''' </summary>
    Public Shared Function getInstanceResursaLista(ByVal codListaResurse As Long, ByVal textSuplimentar As String, _
                                                   ByVal afiseazaColoanaPreturi As Boolean) As frmAddArtNew
        Dim _Inst As frmAddArtNew = Nothing
        _Inst = New frmAddArtNew(codListaResurse, textSuplimentar, afiseazaColoanaPreturi)
        Return _Inst
    End Function

    Public ReadOnly Property incadratInAM() As Boolean
        Get
            Return _incadratInAM
        End Get
    End Property

    ''' <summary>
    ''' While no button has been assigned, the default depends on the mode: list mode gives
    ''' rdbTransport, the composite norm mode gives rdbNC, and every other mode gives
    ''' rdbListeResurse. Assigning Nothing brings the default back.
    ''' </summary>
    Public Property initialPreviuosButton() As CheckBoxCheckedColor
        Get
            If _initialPreviuosButton Is Nothing Then
                Select Case _tipCautare
                    Case enum_TipAdaugareResursa.AdaugareResursaLista
                        Return rdbTransport
                    Case enum_TipAdaugareResursa.AdaugareResursaNormaCompusa
                        Return rdbNC
                    Case Else
                        Return rdbListeResurse
                End Select
            Else
                Return _initialPreviuosButton
            End If
        End Get
        Set(ByVal value As CheckBoxCheckedColor)
            _initialPreviuosButton = value
        End Set
    End Property

    Public ReadOnly Property cod() As Long
        Get
            Return _cod
        End Get
    End Property

    ''' <summary>
    ''' Stores the mode, then enables only the category toggles flagged for it. Every flag starts
    ''' False, so a mode that is not listed leaves all nine toggles disabled. The setter shows
    ''' dgvArticolInlocuit in some modes but never hides it.
    ''' </summary>
    Private Property TipCautare() As enum_TipAdaugareResursa
        Get
            Return _tipCautare
        End Get
        Set(ByVal value As enum_TipAdaugareResursa)
            _tipCautare = value
            Dim afiseazaArticol As Boolean = False
            Dim afiseazaNC As Boolean = False
            Dim afiseazaMaterial As Boolean = False
            Dim afiseazaOfertaMat As Boolean = False
            Dim afiseazaManopera As Boolean = False
            Dim afiseazaUtilaj As Boolean = False
            Dim afiseazaOfertaUt As Boolean = False
            Dim afiseazaTransport As Boolean = False
            Dim afiseazaLista As Boolean = False
            Dim tipLista As Integer
            Select Case value
                Case enum_TipAdaugareResursa.AdaugareResursaDeviz
                    afiseazaArticol = True
                    afiseazaNC = True
                    afiseazaMaterial = True
                    ' Offer categories are hidden when the target editor is an Antemasuratoare;
                    ' _EditorDevizAdaugare must be set before this mode is assigned.
                    afiseazaOfertaMat = Not (_EditorDevizAdaugare.tipEditor = enum_TipEditor.Antemasuratoare)
                    afiseazaManopera = True
                    afiseazaUtilaj = True
                    afiseazaOfertaUt = Not (_EditorDevizAdaugare.tipEditor = enum_TipEditor.Antemasuratoare)
                    ' Editor types other than the three handled below leave the title as the bare
                    ' prefix.
                    Me.Text = "Adaugare resursa in "
                    Select Case _EditorDevizAdaugare.tipEditor
                        Case enum_TipEditor.DevizLucrari
                            Me.Text &= " Deviz"
                        Case enum_TipEditor.Antemasuratoare
                            Me.Text &= " Antemasuratoare"
                        Case enum_TipEditor.Decont
                            Me.Text &= " Decont"
                    End Select
                ' Replacement mode also shows dgvArticolInlocuit, the one-row grid that
                ' cantitateResursaSelectat fills with the line being replaced.
                Case enum_TipAdaugareResursa.InlocuireResursaDeviz
                    afiseazaArticol = True
                    afiseazaNC = True
                    afiseazaMaterial = True
                    afiseazaOfertaMat = Not (_EditorDevizAdaugare.tipEditor = enum_TipEditor.Antemasuratoare)
                    afiseazaManopera = True
                    afiseazaUtilaj = True
                    afiseazaOfertaUt = Not (_EditorDevizAdaugare.tipEditor = enum_TipEditor.Antemasuratoare)
                    dgvArticolInlocuit.Visible = True
                    Me.Text = "Inlocuire resursa in "
                    Select Case _EditorDevizAdaugare.tipEditor
                        Case enum_TipEditor.DevizLucrari
                            Me.Text &= " Deviz"
                        Case enum_TipEditor.Antemasuratoare
                            Me.Text &= " Antemasuratoare"
                        Case enum_TipEditor.Decont
                            Me.Text &= " Decont"
                    End Select
                ' Both recipe modes enable every category except Articol and NC, including the
                ' offers and resource lists.
                Case enum_TipAdaugareResursa.AdaugareResursaNormaCompusa, enum_TipAdaugareResursa.AdaugareCuCautareRapidaReteta
                    afiseazaMaterial = True
                    afiseazaManopera = True
                    afiseazaUtilaj = True
                    afiseazaTransport = True
                    afiseazaOfertaUt = True
                    afiseazaOfertaMat = True
                    afiseazaLista = True
                    Me.Text = "Adaugare resursa in reteta"
                Case enum_TipAdaugareResursa.InlocuireResursaNormaCompusa, enum_TipAdaugareResursa.AdaugareRetetaInVariantaCompozitie
                    afiseazaMaterial = True
                    afiseazaManopera = True
                    afiseazaUtilaj = True
                    afiseazaTransport = True
                    afiseazaOfertaUt = True
                    afiseazaOfertaMat = True
                    afiseazaLista = True
                    Me.Text = "Inlocuire resursa in reteta"
                Case enum_TipAdaugareResursa.AdaugareResursaLista
                    ' The list's Tip decides the categories. Type 0 enables material, equipment
                    ' and both offer toggles, type 1 only material and its offers, and type 3 only
                    ' equipment and its offers. Any other value leaves only rdbListeResurse
                    ' enabled; for example, Tip 3 turns rdbUtilaj and rdbOfertaUt on and
                    ' rdbMaterial off. _codListaResurse must be set beforehand.
                    tipLista = CInt(utilDB.executeScalar("SELECT Tip FROM ListaResurse WHERE codListaResurse=" & _codListaResurse))
                    afiseazaMaterial = ((tipLista = 1) Or (tipLista = 0))
                    afiseazaOfertaMat = ((tipLista = 1) Or (tipLista = 0))
                    afiseazaUtilaj = ((tipLista = 3) Or (tipLista = 0))
                    afiseazaOfertaUt = ((tipLista = 3) Or (tipLista = 0))
                    afiseazaLista = True
                    Me.Text = "Adaugare resursa din lista." & _textSuplimentar
                ' The three Interoghetor modes share the same toggles, except that the replacement
                ' variant leaves rdbTransport off.
                Case enum_TipAdaugareResursa.AdaugareResursaInteroghetor
                    afiseazaArticol = True
                    afiseazaMaterial = True
                    afiseazaManopera = True
                    afiseazaUtilaj = True
                    afiseazaTransport = True
                    Me.Text = "Adaugare resursa in norma compusa"
                Case enum_TipAdaugareResursa.InserareResursaInteroghetor
                    afiseazaArticol = True
                    afiseazaMaterial = True
                    afiseazaManopera = True
                    afiseazaUtilaj = True
                    afiseazaTransport = True
                    Me.Text = "Inserare resursa in norma compusa"
                Case enum_TipAdaugareResursa.InlocuireResursaInteroghetor
                    afiseazaArticol = True
                    afiseazaMaterial = True
                    afiseazaManopera = True
                    afiseazaUtilaj = True
                    Me.Text = "Inlocuire resursa in norma compusa"
                Case enum_TipAdaugareResursa.AdaugareResursaDictionar
                    afiseazaArticol = True
                    afiseazaNC = True
                    afiseazaMaterial = True
                    afiseazaManopera = True
                    afiseazaUtilaj = True
                    afiseazaTransport = True
                    Me.Text = "Alege resursa pentru dictionar"
                ' Each of these modes enables just the toggles set under it, sets no title, and
                ' keeps whatever Me.Text already held.
                Case enum_TipAdaugareResursa.Articol
                    afiseazaMaterial = True
                    afiseazaManopera = True
                    afiseazaUtilaj = True
                    afiseazaTransport = True
                    afiseazaLista = True
                Case enum_TipAdaugareResursa.Norma_compusa
                    afiseazaMaterial = True
                Case enum_TipAdaugareResursa.materiale
                    afiseazaManopera = True
                Case enum_TipAdaugareResursa.manopera
                    afiseazaUtilaj = True
                Case enum_TipAdaugareResursa.utilaje
                    afiseazaTransport = True
                ' This mode shows the skip button and the replaced-line grid, and enables the same
                ' set as the deviz modes, so it also needs _EditorDevizAdaugare.
                Case enum_TipAdaugareResursa.transporturi
                    Me.btnSkipArticolGeneric.Visible = True
                    afiseazaArticol = True
                    afiseazaNC = True
                    afiseazaMaterial = True
                    afiseazaOfertaMat = Not (_EditorDevizAdaugare.tipEditor = enum_TipEditor.Antemasuratoare)
                    afiseazaManopera = True
                    afiseazaUtilaj = True
                    afiseazaOfertaUt = Not (_EditorDevizAdaugare.tipEditor = enum_TipEditor.Antemasuratoare)
                    dgvArticolInlocuit.Visible = True
                    Me.Text = "Incadrare Articol generic"
                Case enum_TipAdaugareResursa.ouNC
                    afiseazaArticol = True
                    afiseazaNC = True
                    afiseazaMaterial = True
                    afiseazaManopera = True
                    afiseazaUtilaj = True
            End Select
            ' The flags are applied in one place at the end; rdbBuffer is not touched by the mode.
            rdbArticol.Enabled = afiseazaArticol
            rdbMaterial.Enabled = afiseazaMaterial
            rdbOferta.Enabled = afiseazaOfertaMat
            rdbManopera.Enabled = afiseazaManopera
            rdbUtilaj.Enabled = afiseazaUtilaj
            rdbOfertaUt.Enabled = afiseazaOfertaUt
            rdbTransport.Enabled = afiseazaTransport
            rdbListeResurse.Enabled = afiseazaLista
            rdbNC.Enabled = afiseazaNC
        End Set
    End Property

    Private WriteOnly Property permiteCantitateNULL() As Boolean
        Set(ByVal value As Boolean)
            _permiteCantitateNULL = value
        End Set
    End Property

    ''' <summary>
    ''' Setting the quantity rebuilds dgvArticolInlocuit only when a deviz line is already assigned.
    ''' LinieGridDevizResursaSelectat must therefore be set before this value, or the grid is not
    ''' refreshed.
    ''' </summary>
    Public Property cantitateResursaSelectat() As Decimal
        Get
            Return _cantitateResursaSelectat
        End Get
        Set(ByVal value As Decimal)
            _cantitateResursaSelectat = value
            If LinieGridDevizResursaSelectat IsNot Nothing Then

                dgvArticolInlocuit.Rows.Clear()
                ' One row is built from the line's position, symbol, alternate name and unit, with
                ' the new quantity formatted with the editor's quantity column format.
                dgvArticolInlocuit.Rows.Add(LinieGridDevizResursaSelectat("Pozitie"), LinieGridDevizResursaSelectat("Simbol"), LinieGridDevizResursaSelectat("DenumireAlternativa"), LinieGridDevizResursaSelectat("UM"), Format(value, _EditorDevizAdaugare.dgvCD_col_cntDB.DefaultCellStyle.Format) _
                   )

                ' The editor's column styles are copied so the replaced line looks the same as it
                ' does in the deviz grid.
                dgvArticolInlocuit.Columns(0).DefaultCellStyle = _EditorDevizAdaugare.dgvCD_col_Pozitie.DefaultCellStyle
                dgvArticolInlocuit.Columns(1).DefaultCellStyle = _EditorDevizAdaugare.dgvCD_col_Simbol.DefaultCellStyle
                dgvArticolInlocuit.Columns(2).DefaultCellStyle = _EditorDevizAdaugare.dgvCD_col_DenumireAlternativa.DefaultCellStyle
                dgvArticolInlocuit.Columns(3).DefaultCellStyle = _EditorDevizAdaugare.dgvCD_col_UM.DefaultCellStyle
                dgvArticolInlocuit.Columns(4).DefaultCellStyle = _EditorDevizAdaugare.dgvCD_col_cntDB.DefaultCellStyle
            End If
        End Set
    End Property

    Public Property LinieGridDevizResursaSelectat() As dsDeviz.corpDevizRow
        Get
            Return _LinieGridDevizResursaSelectat
        End Get
        Set(ByVal value As dsDeviz.corpDevizRow)
            _LinieGridDevizResursaSelectat = value
        End Set
    End Property
    ''' <summary>
    ''' Builds the result from the basket table on every read. Top-level rows, those with
    ''' codListaResurse 0, come in PozitieAdaugare order, and each one is followed by its list rows.
    ''' A list row has codResursaDinLista different from 0, a nonzero quantity or SelectatAddNC set,
    ''' the same codResursa and TipResursa, and a Pozitie starting with the parent's; for example, a
    ''' child "3.1" follows parent "3". Every item is given the parent row as its first argument.
    ''' </summary>
    Public ReadOnly Property getResurseSelectate() As List(Of ResurseSelectate)
        Get
            Dim resurseListaInainteAdd As New List(Of ResurseSelectate)
            Dim SortOrder As String
            SortOrder = "codListaResurse=0"
            Dim cantitate As Decimal

            For Each Resursa As dsDeviz.CautareResurseRow In _dsSursaAdaugare.CautareResurse.Select(SortOrder, _dsSursaAdaugare.CautareResurse.PozitieAdaugareColumn.ColumnName)
                cantitate = 0
                ' A null quantity is passed on as 0 instead of failing on the typed accessor.
                If Not Resursa.IsCantitateNull Then cantitate = Resursa.Cantitate
                resurseListaInainteAdd.Add(New ResurseSelectate(Resursa, Resursa.codResursa, Resursa.TipResursa, _
                                                                Resursa.codListaResurse, Resursa.codResursaDinLista, Resursa.TipResursaDinLista, _
                                                                Resursa.Pozitie, cantitate, Optim.getStringValue(Resursa("Simbol")), Resursa.Denumire, Resursa(_dsSursaAdaugare.CautareResurse.UMColumn.ColumnName).ToString()))
                For Each Resursa2 As dsDeviz.CautareResurseRow In _dsSursaAdaugare.CautareResurse.Select(CStr("codResursaDinLista<>0 AND (Cantitate>0 or cantitate<0 or SelectatAddNC = TRUE) AND codResursa=") & CStr(Resursa.codResursa) & _
                                                                                                         CStr(" AND TipResursa=") & CStr(Resursa.TipResursa) & _
                                                                                                         CStr(" AND Pozitie LIKE '") & CStr(Resursa.Pozitie) & CStr("%'"), _
                                                                                                         _dsSursaAdaugare.CautareResurse.PozitieAdaugareColumn.ColumnName)

                    'resursele selectate cu +/- se bagă indiferent selectate sau nu
                    cantitate = 0
                    If Not Resursa2.IsCantitateNull Then cantitate = Resursa2.Cantitate
                    resurseListaInainteAdd.Add(New ResurseSelectate(Resursa, Resursa2.codResursa, Resursa2.TipResursa, _
                                                                    Resursa2.codListaResurse, Resursa2.codResursaDinLista, Resursa2.TipResursaDinLista, _
                                                                    Resursa2.Pozitie, cantitate, Optim.getStringValue(Resursa2("Simbol")), Resursa2.Denumire, Resursa2.UM))
                Next

            Next
            Return resurseListaInainteAdd
        End Get

    End Property

    ''' <summary>
    ''' Returns the field itself, so callers share the same list object.
    ''' </summary>
    Public ReadOnly Property getArticoleAdaugateInDeviz() As List(Of ResurseSelectate)
        Get
            Return _ArticoleAdaugateInDeviz
        End Get

    End Property

    ''' <summary>
    ''' Setting the control gives it focus. When _flashWindowComponentaSelectata is set, the form is
    ''' hidden and shown once to bring it back to the front, and the flag is cleared so this happens
    ''' only once per request.
    ''' </summary>
    Private Property componentaSelectata() As Control
        Get
            Return _componentaSelectata
        End Get
        Set(ByVal value As Control)
            _componentaSelectata = value
            _componentaSelectata.Select()
            If _flashWindowComponentaSelectata Then
                Me.Hide()
                Me.Show()
                _flashWindowComponentaSelectata = False
            End If
        End Set
    End Property

    ''' <summary>
    ''' The value is also written into cmbCriteriuCautare, but the getter returns the stored value,
    ''' not the combo's current text.
    ''' </summary>
    Public Property cmbFiltrare_Text() As String
        Get
            Return _cmbFiltrare_Text
        End Get
        Set(ByVal value As String)
            _cmbFiltrare_Text = value
            cmbCriteriuCautare.Text = value
        End Set
    End Property

    Public Property General_Checked() As Boolean
        Get
            Return _General_Checked
        End Get
        Set(ByVal value As Boolean)
            _General_Checked = value
        End Set
    End Property

    Public Property FiltruUM() As String
        Get
            Return _filtruUM
        End Get
        Set(ByVal value As String)
            _filtruUM = value
        End Set
    End Property

    Public Property PozitieImplicit() As Long
        Get
            Return _pozitieImplicit
        End Get
        Set(ByVal value As Long)
            _pozitieImplicit = value
        End Set
    End Property

    Public Property PermiteSelectareMultiplaCheckBox() As Boolean
        Get
            Return False
        End Get
        Set(ByVal value As Boolean)
            _PermiteSelectareMultiplaCheckBox = False
        End Set
    End Property

    ''' <summary>
    ''' Only in AdaugareResursaDeviz mode does this replace the title built by TipCautare, choosing
    ''' the insert or the add wording.
    ''' </summary>
    Public Property InserareInDeviz() As Boolean
        Get
            Return _InserareInDeviz
        End Get
        Set(ByVal value As Boolean)
            _InserareInDeviz = value
            If _tipCautare = enum_TipAdaugareResursa.AdaugareResursaDeviz Then
                If _InserareInDeviz Then
                    Me.Text = "Inserare resursa in Deviz"
                Else
                    Me.Text = "Adaugare resursa in Deviz"
                End If

            End If

        End Set
    End Property

    Public Property AfiseazaColoanaPreturi() As Boolean
        Get
            Return _afiseazaColoanaPreturi
        End Get
        Set(ByVal value As Boolean)
            _afiseazaColoanaPreturi = value
        End Set
    End Property

    ''' <summary>
    ''' The hook is global, so Ctrl is tracked only while this form is the active form: key-down
    ''' sets _ctrlApasat and key-up clears it. Enter on key-down with the flag set clears the flag
    ''' before calling adaugareResurse, so one Ctrl+Enter adds once.
    ''' </summary>
    Private Sub keyboardHook_KeyboardEvent(ByVal kEvent As Kennedy.ManagedHooks.KeyboardEvents, ByVal key As System.Windows.Forms.Keys)
        Select Case key
            Case Keys.ControlKey, Keys.LControlKey, Keys.RControlKey
                If Form.ActiveForm Is Me Then
                    If kEvent = KeyboardEvents.KeyDown Then
                        _ctrlApasat = True
                    End If
                    If kEvent = KeyboardEvents.KeyUp Then
                        _ctrlApasat = False
                    End If
                End If
            Case Keys.Enter
                If _ctrlApasat Then
                    If kEvent = KeyboardEvents.KeyDown Then
                        _ctrlApasat = False
                        adaugareResurse()
                    End If
                End If
        End Select
    End Sub

    ''' <summary>
    ''' The debugger steps over this handler, since it runs each time the window is activated.
    ''' </summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub frmAddArtNew_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated

        ' When another MDI child is active, the owning editor is raised first and this window
        ' after it, so the editor sits directly behind the search window.
        If Not _EditorDevizAdaugare Is Nothing Then
            If frmWinDoc.getUniqueInstance.ActiveMdiChild IsNot Nothing Then
                If frmWinDoc.getUniqueInstance.ActiveMdiChild IsNot _EditorDevizAdaugare Then
                    _EditorDevizAdaugare.BringToFront()
                    Me.BringToFront()
                End If
            End If
        End If

        ' The maximum size is reset to the current screen working area at each activation.
        MaximumSize = New System.Drawing.Size(My.Computer.Screen.WorkingArea.Width, My.Computer.Screen.WorkingArea.Height)


    End Sub


    ''' <summary>
    ''' Ctrl+wheel changes the height by NumericTextBox1.Valoare per event, growing for wheel up and
    ''' shrinking for wheel down, and centres the form vertically within MaximumSize. For example,
    ''' with Valoare 20, height 600, a positive delta and a working height of 1040, the height
    ''' becomes 620 and the top becomes (1040-620)/2 = 210.
    ''' </summary>
    Private Sub frmAddArtNew_MouseWheel(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseWheel
        Dim coef As Decimal = 1
        If _ctrlApasat Then
            MaximumSize = New System.Drawing.Size(My.Computer.Screen.WorkingArea.Width * coef, My.Computer.Screen.WorkingArea.Height * coef)
            Dim coefDiff As Double = 1
            Select Case Math.Sign(e.Delta)
                Case 1 'in sus
                    If MaximumSize.Width > Me.Size.Width Then
                        coefDiff = (MaximumSize.Height - Me.Size.Height) / (MaximumSize.Width - Me.Size.Width)
                    End If
                Case -1 'in jos
                    If MinimumSize.Width < Me.Size.Width Then
                        coefDiff = (MinimumSize.Height - Me.Size.Height) / (MinimumSize.Width - Me.Size.Width)
                    End If
            End Select
            Me.Width = Me.Width
            Me.Height = Me.Height + System.Convert.ToInt32(NumericTextBox1.Valoare) * Math.Sign(e.Delta)
            Me.Location = New Point(Me.Location.X, CInt((MaximumSize.Height - Me.Height) / 2))
        End If
    End Sub
End Class
