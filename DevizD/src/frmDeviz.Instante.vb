' Opens and tracks editor windows for an estimate, a settlement or a take-off, each identified by
' a numeric code and an editor type. getInstance keeps one live editor per code and type in the
' shared _mInstances list and builds a new one through the private constructor when none exists or
' the listed one was disposed. The constructor formats the grids and toolbar, then shows or hides
' menus by editor type and user rights, loads the estimate's markups from the Deviz table,
' restores the paste option from settings and builds the window title by walking the Structura
' hierarchy. Toolbar handlers route to saving, recalculation, price lists, resource insertion and
' switching the Sursa flag of selected rows. Option Compare Text makes every string comparison in
' this file case-insensitive, including the Sursa and paste-option checks.
Option Compare Text

Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports ConstanteBackupAutomat.clsConstante
Imports ConstanteBackupAutomat.clsGenerale
Imports ISDP
Imports dwLibrary
Imports Microsoft.Office.Interop
Imports PMClase
Imports Utilitare

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    ''' <summary>
    ''' Shared and fixed, so the identifier is the same whichever record or editor type the window
    ''' holds.
    ''' </summary>
    Public Shared ReadOnly Property NumeFereastra() As String
        Get
            Return "editorDeviz"
        End Get
    End Property

    ''' <summary>
    ''' Default settings path. The constructor overwrites it per editor type only when
    ''' clsConstante.ActiveazaToateMeniurile is False, and the paste option is read from this
    ''' location through LocatieRegistriSetari.
    ''' </summary>
    Private _locatieRegistriSetari As String = "\Editor Deviz"

    Private _initializedComponent As Boolean = False
    ''' <summary>
    ''' Loaded from the Deviz row only for DevizNou editors; other editor types keep the zero value.
    ''' </summary>
    Private _tipMatBen As enum_tipMaterialBeneficiar = 0
    Private _deschidereNCS As Boolean = False
    ''' <summary>
    ''' Captured when the field is initialised; SetTextFereastraEditor opens its connection with it.
    ''' </summary>
    Private _EdDevizDataBaseConnectionString As String = utilDB.dataBaseConnectionString

    ''' <summary>
    ''' Text forms of the codes. For a settlement the estimate codes are derived from _coduriDecont
    ''' through UtilInv.getCoduriDevizDinDecont.
    ''' </summary>
    Private _coduriDecont As String = ""
    Private _coduriDeviz As String = ""
    Private _SaveRequired As Boolean = False

    Private _ProcentTVA As Decimal = 0
    Private _ValoarePunct As Decimal = 0

    Private _dtSumare As New dsDeviz.TotaluriDecontDataTable

    Private _InitialSetup As Boolean = False
    Private _mysetupTerminat As Boolean = False
    Private b As Integer = 0

    ''' <summary>
    ''' Markups read from the Deviz row in the DevizNou branch of the constructor; they stay 0 for
    ''' the other editor types.
    ''' </summary>
    Private _sporMatDev As Decimal = 0
    Private _sporManDev As Decimal = 0
    Private _sporUtiDev As Decimal = 0
    Private _sporTraDev As Decimal = 0

    Private _modificareAlteLiniiCorpDeviz As Boolean = False
    Private _modificareDinColumnChanged As Boolean = False
    Private _ColumnChanging_dtCorpDeviz_modificareExternaGrid As Boolean = False


    Private _SetareSporResurseDinLista As Boolean = True

    '...pentru modificare procent de spor la o alta pozitie.
    ' atunci cand se modifica prima data sporul, se 
    ' modifica doar pozitia curenta si apoi se
    ' pune flag-ul la true, astfel incat la urmatoarele  
    ' modificari de spor sa se faca modificari si la
    ' celelalte resurse de acelasi tip.

    Private _modificareExternaAlteLiniiSporIndex As Boolean = False
    Private _linieModificataDinColumnChanging As Boolean = False
    Private _SelectareLiniiDinCod As Boolean = False
    Private _IncrementarePozitieInDevizCuModificare_codGrupResursa As Boolean = True

    Private _cutted As Boolean = False

    Private _nivel As Long = 1
    Private _pozitieAdaugare As Long = 0
    Private _enableTimer1 As Boolean = False

    Private _forteazaSelectareSimbol As Boolean = False
    Private _columnIndexColoanaSimbolDevumire As Integer = 0

    ''' <summary>
    ''' Code value that getInstance and IsInstanced treat, together with DevizNou, as an estimate
    ''' not yet in the database. Such an editor is never cached or matched.
    ''' </summary>
    Public Shared ReadOnly Property codDevizInexistent() As Long
        Get
            Return -700
        End Get
    End Property

    ''' <summary>
    ''' Private, so editors are created only through getInstance, which also registers them in
    ''' _mInstances. A read-only request disables saving right after the designer controls exist.
    ''' </summary>
    Private Sub New(ByVal cod As Long, ByVal tipEditor As GarneTo.Utilitare.enum_TipEditor, ByVal doarInCitire As Boolean)


        'This call is required by the Windows Form Designer.
        InitializeComponent()
        SaveEnabled = Not doarInCitire

        'Add any initialization after the InitializeComponent() call.

        SetariFormatare.FormateazaDataGridViewExport(dgvCorpDeviz)
        SetariFormatare.FormateazaDataGridViewExport(dgvTotaluri)

        SetariFormatare.FormateazaDataGridViewExport(DataGridViewExempluRecapitulatie1)

        SetariFormatare.FormateazaDataGridViewExport(dgvAdaugareExpert)
        SetariFormatare.FormateazaLabel(lblAntetAdaugareExpert)

        panRecap.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        panTotaluri.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        pnlDecontareActualizari.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        splitterTotaluri.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        splitterRecap.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        splitterActualizare.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        ' vbCrLf splits each caption over two lines on the toolbar buttons.
        tsb___MoveUp.Text = "Muta" & vbCrLf & "sus"
        tsb___MoveDown.Text = "Muta" & vbCrLf & "jos"


        btnSelecteazaAG.Text = "Selecteaza" & vbCrLf & "AG"
        tsbtnAdaugareArticolGeneric.Text = "Adaugare" & vbCrLf & "AG"
        tsbtnActivareAdaugareExpert.Text = "Adaugare" & vbCrLf & "expret"
        tsbtnAdaugareSF.Text = "Adaugare" & vbCrLf & "SF"
        btnCalculInves.Text = "Calcul" & vbCrLf & "invers"
        tsbtnEditareReteta.Text = "Editare" & vbCrLf & "reteta"
        tsbtnTipAdaugareExpert.Text = "Expert:" & vbCrLf & "articole"


        tsbtnListaResurse.Text = "Baza" & vbCrLf & "pret"
        tsbtnReindexare.Text = "Reindexare" & vbCrLf & "pozitii"
        tsbtnSalvareCa.Text = "Salvare" & vbCrLf & "Ca"
        tsbtnArticol.Text = "Adaugare" & vbCrLf & "Articol"
        tsbtnAdaugareTransport.Text = "Generare" & vbCrLf & "transport"

        ' Set only after the designer controls, formatting and captions are in place.
        _initializedComponent = True

        ' Initial euro-rate object built with a value of 1 and a fixed early date.
        _valoareCursEuroCurent = New ClasaCursEuro(1, #1/1/1990#)

        ' The column index is cached once, while the designer column still holds its final
        ' position.
        _columnIndexColoanaSimbolDevumire = dgvCD_col_Simbol.Index
        tsb___Cautare.Checked = False
        tsDeviz.Visible = True
        SetariFormatare.FormateazaToolStrip(tsDeviz)

        MainMenuStrip.Visible = False

        ' TimeSpan.Days counts whole days, so the longer message needs at least two full days. For
        ' example, 1 day and 23 hours gives Days = 1, which is not greater than 1, so "Se incarca
        ' devizul" is shown.
        If Now.Subtract(_dataDeschidereAnterioaraRaport).Days > 1 Then
            _splashScreen = New SplashScreen2("Se initializeaza componenta de editare a devizului")
        Else
            _splashScreen = New SplashScreen2("Se incarca devizul")
        End If
        _dataDeschidereAnterioaraRaport = Now
        _splashScreen.Show()

        _cod = cod
        _tipEditor = tipEditor

        ' When all menus are forced on, the whole per-type setup is skipped. The codes, markups
        ' and settings path then keep their field defaults, and only _cod and _tipEditor are set.
        If Not clsConstante.ActiveazaToateMeniurile Then
            Select Case _tipEditor
                Case enum_TipEditor.DevizNou
                    _locatieRegistriSetari = "\Editor Deviz"
                    _codDevizSursa = cod
                    _codDeviz = cod
                    _coduriDeviz = cod.ToString

                    tsddbRapoarteAM.Visible = False
                    tsmiRaportAM.Visible = False

                    ' Rights decide only Enabled: a restricted user still sees the reports entry,
                    ' but it is greyed out.
                    Dim vizibilRapDev As Boolean = Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesRapoarteEstimator)
                    tsddbRapoarteDeviz.Visible = True
                    tsddbRapoarteDeviz.Enabled = vizibilRapDev
                    tsmiRaportDeviz.Visible = True
                    tsmiRaportDeviz.Enabled = vizibilRapDev

                    tsmiRaportDecont.Visible = False

                    tsmiCalculCantitate.Visible = False
                    tsbtnSirCalculCantitate.Visible = False
                    SirCalculCantitateToolStripMenuItem.Visible = False

                    ' Items for adding or selecting an AG and tsmiIncadrare depend on
                    ' SetariFormatare.ActiveazaISDP2010 in estimate mode.
                    btnSelecteazaAG.Visible = SetariFormatare.ActiveazaISDP2010
                    tsmiSelecteazaAG.Visible = SetariFormatare.ActiveazaISDP2010
                    tsmiaddArtGen.Visible = SetariFormatare.ActiveazaISDP2010
                    tsmiAdaugare1ArticolGeneric.Visible = SetariFormatare.ActiveazaISDP2010
                    tsbtnAdaugareArticolGeneric.Visible = SetariFormatare.ActiveazaISDP2010
                    tsmiAdaugareArticolGeneric.Visible = SetariFormatare.ActiveazaISDP2010
                    cmnInserareArticolGeneric.Visible = SetariFormatare.ActiveazaISDP2010

                    tsmiIncadrare.Visible = SetariFormatare.ActiveazaISDP2010

                    ' Each value comes from its own scalar query on the same Deviz row and is
                    ' converted by Optim.getLongValue or Optim.getDecimalValue.
                    _tipMatBen = Optim.getLongValue(utilDB.executeScalar("SELECT TipMaterialBeneficiar FROM Deviz WHERE codDeviz=" & _codDeviz))
                    _sporMatDev = Optim.getDecimalValue(utilDB.executeScalar("SElECT SporMat FROM Deviz WHERE codDEviz=" & _codDeviz))
                    _sporManDev = Optim.getDecimalValue(utilDB.executeScalar("SElECT SporMan FROM Deviz WHERE codDEviz=" & _codDeviz))
                    _sporUtiDev = Optim.getDecimalValue(utilDB.executeScalar("SElECT SporUti FROM Deviz WHERE codDEviz=" & _codDeviz))
                    _sporTraDev = Optim.getDecimalValue(utilDB.executeScalar("SElECT SporTra FROM Deviz WHERE codDEviz=" & _codDeviz))
                    ' Estimates and settlements keep expert adding always on and hide its toggle.
                    ' Only the take-off branch leaves it visible and unchecked.
                    tsbtnActivareAdaugareExpert.Checked = True
                    tsbtnActivareAdaugareExpert.Visible = False

                Case enum_TipEditor.DecontNou
                    _locatieRegistriSetari = "\Editor Decont"
                    tsmiIstoricEditariDeviz.Visible = False
                    tsmiIstoricEditariDeviz.Enabled = False
                    _codDecontSursa = cod
                    _codDecont = cod
                    _coduriDecont = cod.ToString
                    ' The estimate code is parsed back from the text returned for the settlement,
                    ' so _codDeviz depends on the format of that string.
                    _coduriDeviz = UtilInv.getCoduriDevizDinDecont(_coduriDecont)
                    _codDeviz = Optim.getLongValue(_coduriDeviz)

                    tsmi_Vizibilitate_CantitateFaraSpor.Visible = False
                    tsmi_Vizibilitate_CantitateContainer.Visible = False
                    ' Uses the state tsbRealizat has at this point, which is before its handler
                    ' runs below.
                    btnCalculInves.Visible = Not tsbRealizat.Checked
                    btnCalculInves.Enabled = Not tsbRealizat.Checked

                    tsmiPanouActualizariDecontare.Visible = True
                    tsb___Expand.Enabled = True
                    tsb___Colapse.Enabled = True

                    tsmiPanouActualizariDecontare.Visible = True
                    tsbRealizat.Visible = True
                    tsbSuplimentat.Visible = True


                    tsddbRapoarteAM.Visible = False
                    tsmiRaportAM.Visible = False
                    tsddbRapoarteDeviz.Visible = False
                    tsmiRaportDeviz.Visible = False

                    Dim vizibilRapDec As Boolean = Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesRapoarteDecont)
                    tsmiRaportDecont.Visible = False
                    tsmiRaportDecont.Enabled = False


                    ' Invokes the tsbRealizat click handler directly with placeholder arguments,
                    ' so the view starts with whatever that handler applies.
                    tsbRealizat_Click(New Object, New System.EventArgs)

                    ' In settlement mode the structure-editing features are removed: AG insertion,
                    ' quantity calculation strings, incadrare, cut and copy, SF insertion,
                    ' grouping, recipe editing and Save As.
                    btnSelecteazaAG.Visible = False
                    btnSelecteazaAG.Enabled = False
                    tsmiSelecteazaAG.Visible = False
                    tsmiSelecteazaAG.Enabled = False
                    tsmiaddArtGen.Visible = False
                    tsmiaddArtGen.Enabled = False
                    tsmiAdaugare1ArticolGeneric.Visible = False
                    tsmiAdaugare1ArticolGeneric.Enabled = False
                    tsbtnAdaugareArticolGeneric.Visible = False
                    tsbtnAdaugareArticolGeneric.Enabled = False
                    tsmiAdaugareArticolGeneric.Visible = False
                    tsmiAdaugareArticolGeneric.Enabled = False

                    tsmiCalculCantitate.Visible = False
                    tsmiCalculCantitate.Enabled = False
                    tsbtnSirCalculCantitate.Visible = False
                    tsbtnSirCalculCantitate.Enabled = False
                    SirCalculCantitateToolStripMenuItem.Visible = False
                    SirCalculCantitateToolStripMenuItem.Enabled = False

                    cmnInserareArticolGeneric.Visible = False
                    cmnInserareArticolGeneric.Enabled = False

                    tsmiIncadrare.Visible = False
                    tsmiIncadrare.Enabled = False

                    CutToolStripMenuItem.Visible = False
                    CutToolStripMenuItem.Enabled = False
                    ctmCut.Visible = False
                    ctmCut.Enabled = False
                    tsb___Cut.Visible = False
                    tsb___Cut.Enabled = False

                    CopyToolStripMenuItem.Visible = False
                    CopyToolStripMenuItem.Enabled = False
                    ctmCopy.Visible = False
                    ctmCopy.Enabled = False
                    tsb___Copy.Visible = False
                    tsb___Copy.Enabled = False

                    ' Paste entries are hidden here without a matching Enabled change.
                    tsb___Paste.Visible = False
                    PasteToolStripMenuItem.Visible = False
                    ctmPaste.Visible = False


                    tsmiAdaugareSF.Visible = False
                    tsmiAdaugareSF.Enabled = False
                    tsmiAdaugareSF_meniu.Visible = False
                    tsmiAdaugareSF_meniu.Enabled = False
                    tsbtnAdaugareSF.Visible = False
                    tsbtnAdaugareSF.Enabled = False
                    cmnInserareStadiuFizic.Visible = False
                    cmnInserareStadiuFizic.Enabled = False

                    tsbtnGrupare.Visible = False
                    tsbtnGrupare.Enabled = False
                    tsmiGrupareNC.Visible = False
                    tsmiGrupareNC.Enabled = False
                    tsmiGrupare.Visible = False
                    tsmiGrupare.Enabled = False
                    tsbtnDegrupare.Visible = False
                    tsbtnDegrupare.Enabled = False
                    tsmiDegrupare.Visible = False
                    tsmiDegrupare.Enabled = False
                    DegrupareToolStripMenuItem.Visible = False
                    DegrupareToolStripMenuItem.Enabled = False

                    tsmiEditareReteta.Visible = False
                    tsmiEditareReteta.Enabled = False
                    tsbtnEditareReteta.Visible = False
                    tsbtnEditareReteta.Enabled = False
                    EditareRetetaToolStripMenuItem.Visible = False
                    EditareRetetaToolStripMenuItem.Enabled = False

                    tsbtnSalvareCa.Visible = False
                    tsbtnSalvareCa.Enabled = False
                    tsmiSalvareCa.Visible = False
                    tsmiSalvareCa.Enabled = False

                    tsbtnActivareAdaugareExpert.Checked = True
                    tsbtnActivareAdaugareExpert.Visible = False

                Case enum_TipEditor.AntemasuratoareNoua
                    ' An empty drop-down (Mono's setter takes no Nothing) leaves ctmCalcul as a
                    ' single recalculation action in take-off mode.
                    ctmCalcul.DropDown = New ToolStripDropDownMenu
                    tsbtnOptiuniCalculare.Visible = False

                    _locatieRegistriSetari = "\Editor Antemasuratoare"

                    _codDevizSursa = cod
                    _codDeviz = cod
                    _coduriDeviz = cod.ToString

                    ' Take-off mode hides the recapitulation and totals panels; tsbtnCalcul_Click
                    ' also skips totals for this type.
                    panRecap.Visible = False
                    tsmiPanouTotaluri.Visible = False
                    tsmiPanouRecapitulatie.Visible = False
                    tssep4.Visible = False

                    btnCalculInves.Visible = False
                    btnCalculInves.Enabled = False

                    ' Take-off mode also hides index setting, the price lists and the calculation
                    ' currency button, and it enables the quantity-calculation detail menus.
                    tsmiSetareIndex.Visible = False
                    ToolStripSeparator6.Visible = False
                    tsbtnListaResurse.Visible = False
                    tsmiListeResurse.Visible = False

                    Dim vizibilRapAnt As Boolean = Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AccesRapoarteAntemasuratoare)
                    tsddbRapoarteAM.Visible = True
                    tsddbRapoarteAM.Enabled = vizibilRapAnt
                    tsmiRaportAM.Visible = True
                    tsmiRaportAM.Enabled = vizibilRapAnt
                    tsddbRapoarteDeviz.Visible = False
                    tsmiRaportDeviz.Visible = False

                    tsmiAfiAscCalculCantitate.Visible = True
                    DetaliiCalculCantitateToolStripMenuItem.Visible = True
                    tsmiGrosimeLinieDetaliiCalculPredefinit.Visible = True
                    tsbtnMonedaCalcul.Visible = False

                    tsbtnActivareAdaugareExpert.Checked = False
                    tsbtnActivareAdaugareExpert.Visible = True
            End Select

        End If

        ' An empty or unknown stored value falls through to the last branch and selects pasting at
        ' the last position. Because of Option Compare Text, "deasupra" matches as well.
        Dim optiunePaste As String = clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari, "Optiune Paste").ToString

        If optiunePaste = "Deasupra" Then
            tsmiPasteDeasupraPozitiei.Checked = True
        ElseIf optiunePaste = "UltimaPozitie" Then
            tsmiPasteUltimaPozitie.Checked = True
        ElseIf optiunePaste = "SubPozitie" Then
            tsmiPasteSubPozitie.Checked = True
        ElseIf optiunePaste = "Inlocuire" Then
            tsmiPasteInlocuire.Checked = True
        Else
            tsmiPasteUltimaPozitie.Checked = True
        End If
        ' Only AutoNr can be sorted by its header, so header clicks cannot reorder the rows by any
        ' other column.
        For Each col As DataGridViewColumn In dgvCorpDeviz.Columns
            If col Is dgvCD_col_AutoNr Then
                col.SortMode = DataGridViewColumnSortMode.Automatic
            Else
                col.SortMode = DataGridViewColumnSortMode.NotSortable
            End If
        Next
        ' Runs last, after _tipEditor and the source codes above are set, because the title query
        ' depends on them.
        SetTextFereastraEditor()

    End Sub

    ''' <summary>
    ''' Builds the caption "[classification] path" by climbing Structura from the record's node.
    ''' Each pass prepends the node's Denumire with " &gt; ". It prepends the node's Pozitie with
    ''' "." only when that node's Nivel is at least 100. Then it moves to codParinte and reads that
    ''' parent's Nivel, and the loop stops once the Nivel is 0 or less.
    ''' </summary>
    Private Sub SetTextFereastraEditor()
        Dim Conn = New SqlClient.SqlConnection(_EdDevizDataBaseConnectionString)
        Dim valoareCurenta As String = ""
        Dim sqlStructura As String = ""
        Dim codStructura As Long
        ' The large start value makes the first pass run and always include the first node's
        ' Pozitie. The trailing "." and " > " therefore always exist for the Substring trims at
        ' the end.
        Dim nivel As Long = 100000000000
        Dim DenStruc As String = ""
        Dim Clasifi As String = ""
        Select Case _tipEditor
            Case enum_TipEditor.DevizNou, enum_TipEditor.AntemasuratoareNoua
                sqlStructura = "SELECT codStructura FROM Deviz WHERE codDeviz = " & _codDevizSursa
            Case enum_TipEditor.DecontNou
                sqlStructura = "SELECT codStructura FROM Decont WHERE codDecont = " & _codDecontSursa
        End Select
        codStructura = Optim.getLongValue(utilDB.executeScalar(sqlStructura, Conn))

        ' Example: the record is in C (Pozitie 3), whose parent B has Nivel 100 and Pozitie 2,
        ' whose parent A has Nivel 10 and a parent with Nivel 0. The passes give "3.", then "2.3."
        ' with path "A > B > C > ", and the title becomes "[2.3] A > B > C".
        While nivel > 0
            sqlStructura = "SELECT Denumire FROM Structura WHERE codStructura = " & codStructura
            DenStruc = utilDB.executeScalar(sqlStructura, Conn).ToString & " > " & DenStruc
            sqlStructura = "SELECT Pozitie FROM Structura WHERE codStructura = " & codStructura
            If nivel >= 100 Then
                Clasifi = utilDB.executeScalar(sqlStructura, Conn).ToString & "." & Clasifi
            End If
            sqlStructura = "SELECT codParinte FROM Structura WHERE codStructura = " & codStructura
            codStructura = Optim.getLongValue(utilDB.executeScalar(sqlStructura, Conn))
            sqlStructura = "SELECT Nivel FROM Structura WHERE codStructura = " & codStructura
            nivel = Optim.getLongValue(utilDB.executeScalar(sqlStructura, Conn))
        End While
        Me.Text = "[" & Clasifi.Substring(0, Clasifi.Length - 1) & "] " & DenStruc.Substring(0, DenStruc.Length - 3)


    End Sub
    ''' <summary>
    ''' Only sets _deschidereNCS; nothing else happens here.
    ''' </summary>
    Public Sub DeschidereNCS()
        _deschidereNCS = True
    End Sub
    ''' <summary>
    ''' Returns the listed editor with the same type and code, so opening a record twice brings back
    ''' the same window. A disposed match is replaced by a new editor. A reused editor keeps the
    ''' read-only setting it was created with, whatever doarInCitire is now.
    ''' </summary>
    Public Shared Function getInstance(ByVal cod As Long, ByVal tipEditor As GarneTo.Utilitare.enum_TipEditor, ByVal doarInCitire As Boolean) As frmDeviz
        Dim instance As frmDeviz = Nothing
        If (cod = codDevizInexistent) AndAlso (tipEditor = enum_TipEditor.DevizNou) Then
            instance = New frmDeviz(cod, tipEditor, doarInCitire)
        Else

            For Each editor As frmDeviz In _mInstances
                If editor.tipEditor = tipEditor And editor.cod = cod Then
                    instance = editor
                    Exit For
                End If
            Next

            If instance Is Nothing Then
                instance = New frmDeviz(cod, tipEditor, doarInCitire)
                _mInstances.Add(instance)
            ElseIf instance.IsDisposed Then
                _mInstances.Remove(instance)
                instance = New frmDeviz(cod, tipEditor, doarInCitire)
                _mInstances.Add(instance)
            End If
        End If
        Return instance
    End Function

    ''' <summary>
    ''' Uses the same matching as getInstance, but it counts any listed editor, including one that
    ''' is disposed and not yet replaced by getInstance.
    ''' </summary>
    Public Shared Function IsInstanced(ByVal cod As Long, ByVal tipEditor As GarneTo.Utilitare.enum_TipEditor) As Boolean
        If (cod = codDevizInexistent) AndAlso (tipEditor = enum_TipEditor.DevizNou) Then
            Return False
        Else
            For Each editor As frmDeviz In _mInstances
                If editor.tipEditor = tipEditor And editor.cod = cod Then
                    Return True
                End If
            Next
            Return False
        End If
    End Function

    ''' <summary>
    ''' Matches by reference, so only editors whose Get_frmSituatiiPlata is that exact form instance
    ''' are returned. An empty list means none.
    ''' </summary>
    Public Shared Function getInstances(ByVal frm As frmSituatiiPlata) As List(Of frmDeviz)
        Dim uneleInstante As New List(Of frmDeviz)
        For Each editor As frmDeviz In _mInstances
            If editor.Get_frmSituatiiPlata Is frm Then
                uneleInstante.Add(editor)
            End If
        Next
        Return uneleInstante
    End Function

    ''' <summary>
    ''' Matches on _codDeviz rather than on cod, and only for estimate and take-off editors, so a
    ''' settlement editor tied to the same estimate is never returned. The first match in list order
    ''' wins, or Nothing is returned.
    ''' </summary>
    Public Shared Function getInstanceDevizDuplicated(ByVal codDeviz As Long) As frmDeviz
        Dim instance As frmDeviz = Nothing
        For Each editor As frmDeviz In _mInstances
            If (editor.tipEditor = enum_TipEditor.DevizNou Or editor.tipEditor = enum_TipEditor.AntemasuratoareNoua) And editor._codDeviz = codDeviz Then
                instance = editor
                Exit For
            End If
        Next
        Return instance
    End Function

    ''' <summary>
    ''' Applies the same test as getInstanceDevizDuplicated but only reports whether any editor
    ''' matches.
    ''' </summary>
    Public Shared Function IsInstanceDevizDuplicated(ByVal codDeviz As Long) As Boolean
        Dim esteDuplicatizat As Boolean = False
        For Each editor As frmDeviz In _mInstances
            If (editor.tipEditor = enum_TipEditor.DevizNou Or editor.tipEditor = enum_TipEditor.AntemasuratoareNoua) And editor._codDeviz = codDeviz Then
                esteDuplicatizat = True
                Exit For
            End If
        Next
        Return esteDuplicatizat
    End Function


    ''' <summary>
    ''' Appends after the highest position: if getPozitieMaxima returns 12, the new resource goes to
    ''' position 13.
    ''' </summary>
    Private Sub tsbtnArticol_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnArticol.Click, tsmiAdaugare.Click

        Dim pozGrid As Long = getPozitieMaxima() + 1
        adaugareResursa(pozGrid, 1, False)
    End Sub

    ''' <summary>
    ''' Details are saved before a price list opens. A settlement opens the list that matches its
    ''' tipDecont, and a type without a case here, or take-off mode, opens nothing.
    ''' </summary>
    Private Sub tsbtnListaResurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnListaResurse.Click, tsmiListeResurse.Click
        SaveDetaliiDeviz()
        Select Case _tipEditor
            Case enum_TipEditor.DevizNou
                openListePreturi(enum_pornireInitialaListeResurse.frmLstDeviz)
            Case enum_TipEditor.DecontNou
                Select Case tipDecont
                    Case enum_tipDecont.Receptii
                        openListePreturi(enum_pornireInitialaListeResurse.frmLstReceptii)
                    Case enum_tipDecont.Achizitii
                        openListePreturi(enum_pornireInitialaListeResurse.frmLstAchizitii)
                    Case enum_tipDecont.Transport
                        openListePreturi(enum_pornireInitialaListeResurse.frmLstTransport)
                    Case enum_tipDecont.Prestari
                        openListePreturi(enum_pornireInitialaListeResurse.frmLstPrestari)
                    Case enum_tipDecont.Utilaj
                        openListePreturi(enum_pornireInitialaListeResurse.frmLstUtilaj)
                End Select

        End Select
    End Sub


    ''' <summary>
    ''' The undo snapshot of the selection is taken first. For a settlement the estimate codes are
    ''' derived again and the editor setup is rerun, then the change is marked for saving and
    ''' recorded as an undo point.
    ''' </summary>
    Private Sub tsbtnProprietati_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnProprietati.Click
        Me.SetCurrentRowLiniiSelectateGridPunctUndo()
        Select Case _tipEditor
            Case enum_TipEditor.DecontNou
                _coduriDeviz = UtilInv.getCoduriDevizDinDecont(_coduriDecont)

                mySetupEditor(False)
            Case Else

        End Select
        SetSaveRequired = True
        Me.addUndoPoint("Modificare proprietati decont")
    End Sub
    Private Sub tsbtnSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalvare.Click
        Salvare()
    End Sub

    Private Sub tsbtnSalvareCa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalvareCa.Click, tsmiSalvareCa.Click
        SalvareCa()
    End Sub

    Private Sub tsbtnIesire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnIesire.Click, tsmiExit.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Always recalculates the body. Totals are recomputed only outside take-off mode and only when
    ''' the recapitulation, totals or settlement-updates panel is checked, with a wait cursor during
    ''' the work.
    ''' </summary>
    Public Sub tsbtnCalcul_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnCalcul.Click, ctmCalcul.Click, CalculareToolStripMenuItem.Click
        Me.fillCorpDeviz(True, "")
        If Not _tipEditor = enum_TipEditor.AntemasuratoareNoua Then
            If tsmiPanouRecapitulatie.Checked Or tsmiPanouTotaluri.Checked Or tsmiPanouActualizariDecontare.Checked Then
                Cursor = Cursors.WaitCursor
                Me.setTotaluriEditor()
                Cursor = Cursors.Default
            End If
        End If
        SetSaveRequired = True
    End Sub


    ''' <summary>
    ''' Sets Sursa to "R" only for selected rows currently marked "L"; other rows are left
    ''' unchanged. Save-required is not set here.
    ''' </summary>
    Private Sub IncludeInRetetaArticoluluiToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IncludeInRetetaArticoluluiToolStripMenuItem.Click
        Dim linieDeviz As dsDeviz.corpDevizRow
        For Each row As DataGridViewRow In dgvCorpDeviz.SelectedRows
            linieDeviz = CType(CType(row.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
            If linieDeviz.Sursa = "L" Then
                linieDeviz.Sursa = "R"
            End If
        Next

    End Sub

    ''' <summary>
    ''' Reverse of the previous action: only selected rows with Sursa "R" become "L".
    ''' </summary>
    Private Sub ExpliciteazaResursaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExpliciteazaResursaToolStripMenuItem.Click
        Dim linieDeviz As dsDeviz.corpDevizRow
        For Each row As DataGridViewRow In dgvCorpDeviz.SelectedRows
            linieDeviz = CType(CType(row.DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow)
            If linieDeviz.Sursa = "R" Then
                linieDeviz.Sursa = "L"
            End If
        Next

    End Sub


#End Region


End Class
