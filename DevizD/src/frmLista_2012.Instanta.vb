' Keeps a shared registry of open price-list editor windows so that a request for a structure
' already open brings back the existing window instead of opening a second one. Investment
' requests first map the requested structure to a collection key through its level and parent rows
' in the Structura table. The key is then looked up in the shared list, and a new form is built
' only when no live match exists. The constructor reads the structure's collection type to choose
' the editor kind and window title, then formats the grids and toolbars. Deviz and PM forms can
' later be matched back to the editor they opened.
Imports GarneTo.Utilitare

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form

#Region " Constructor si deschidere baze de pret"
    ''' <summary>
    ''' Shared by all callers. Entries are matched on _codStructuraSursaClonare for opening and on
    ''' the _formularDeviz or _formularPM reference for the IfExists lookups.
    ''' </summary>
    Private Shared _m_instances As New List(Of frmLista_2012)

    ''' <summary>
    ''' Depends on _tipLista, so it only gives a meaningful location after the constructor has set
    ''' the editor kind.
    ''' </summary>
    Public ReadOnly Property LocatieRegistriSetari() As String
        Get
            Return GarneTo.Utilitare.utilListePreturi_2012.GetLocatieRegistriBazaPret(_tipLista)
        End Get
    End Property

    ''' <summary>
    ''' Returns a live editor keyed by the collection that owns the requested structure, creating
    ''' and registering one if none is open.
    ''' </summary>
    Public Shared Function getInstanceInvestitie(ByVal codStructuraInitial As Long, ByVal doarInCitire As Boolean, ByVal clonareSalvare As Boolean) As frmLista_2012
        Dim frmEdit As frmLista_2012 = Nothing
        Dim codColectieNivel1001 As Long = 0
        Dim nivel As Long = Optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codStructuraInitial))
        ' Levels 101 to 999 are replaced by their parent. For example, structure 42 at level 150
        ' with parent 7 opens, and is keyed, as 7.
        If nivel > 100 AndAlso nivel < 1000 Then
            codStructuraInitial = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codStructuraInitial))
        ElseIf nivel = 1001 Or nivel = 1005 Then
            ' For levels 1001 and 1005 the key is the grandparent, while codStructuraInitial keeps
            ' the requested row. For example, 55 with parent 30 and grandparent 10 gives key 10
            ' and an initial structure of 55.
            codColectieNivel1001 = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura IN(SELECT codParinte FROM Structura WHERE codStructura=" & codStructuraInitial & ")"))
        End If

        ' Any other level, or a lookup that yields 0, keys the window by the requested structure
        ' itself.
        If codColectieNivel1001 = 0 Then codColectieNivel1001 = codStructuraInitial
        For Each frmExistaBP As frmLista_2012 In _m_instances
            ' The loop does not stop at the first match, so the instance added last for a key
            ' wins. Disposed forms are removed from _m_instances when a replacement is created,
            ' and the replacement is appended last.
            If frmExistaBP._codStructuraSursaClonare = codColectieNivel1001 Then
                frmEdit = frmExistaBP
            End If
        Next

        ' A disposed match counts as absent, so a closed window is replaced rather than returned.
        If frmEdit Is Nothing OrElse frmEdit.IsDisposed Then
            frmEdit = New frmLista_2012(codColectieNivel1001, codStructuraInitial, doarInCitire, clonareSalvare)
            _m_instances.RemoveAll(Function(f) f.IsDisposed)
            _m_instances.Add(frmEdit)
        End If

        Return frmEdit
    End Function

    Public Shared Function getInstanceInvestitiePM(ByVal codStructuraInitial As Long, ByVal doarInCitire As Boolean, ByVal formularPM As frmPM) As frmLista_2012
        Dim frmDeschis As frmLista_2012 = getInstanceInvestitie(codStructuraInitial, doarInCitire, False)
        ' The PM form is attached even when an existing window is reused, so the last caller
        ' becomes the form that getInstanceIfExistsEditorPM finds.
        frmDeschis._formularPM = formularPM
        Return frmDeschis
    End Function


    ''' <summary>
    ''' Keys directly by codStructura, with no level or parent mapping.
    ''' </summary>
    Public Shared Function getInstanceEditorDeviz(ByVal codStructura As Long, ByVal doarInCitire As Boolean, ByVal formularDeviz As frmDeviz) As frmLista_2012
        Dim frmEdit As frmLista_2012 = Nothing
        For Each frmExistaBP As frmLista_2012 In _m_instances
            If frmExistaBP._codStructuraSursaClonare = codStructura Then
                frmEdit = frmExistaBP
            End If
        Next
        If frmEdit Is Nothing OrElse frmEdit.IsDisposed Then
            frmEdit = New frmLista_2012(codStructura, codStructura, doarInCitire, False)
            _m_instances.Add(frmEdit)
            ' The deviz form is attached only when a new window is created, so a reused window
            ' keeps the deviz form it was first opened for.
            frmEdit._formularDeviz = formularDeviz
        End If
        Return frmEdit
    End Function


    Public Shared Function getInstanceIfExistsEditorDeviz(ByVal formularDeviz As frmDeviz) As frmLista_2012
        For Each frmEdit As frmLista_2012 In _m_instances
            ' Forms are matched by reference, and the first open match is returned. Nothing is returned
            ' when no window was opened for this form.
            If frmEdit._formularDeviz Is formularDeviz AndAlso Not frmEdit.IsDisposed Then
                Return frmEdit
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Works like the deviz lookup, but matches on the attached PM form.
    ''' </summary>
    Public Shared Function getInstanceIfExistsEditorPM(ByVal formularPM As frmPM) As frmLista_2012
        For Each frmEdit As frmLista_2012 In _m_instances
            If frmEdit._formularPM Is formularPM AndAlso Not frmEdit.IsDisposed Then
                Return frmEdit
            End If
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Private, so every window comes from the shared getters and is registered in _m_instances.
    ''' </summary>
    Private Sub New(ByVal codStructuraClonare As Long, ByVal codStructuraInitial As Long, ByVal doarInCitire As Boolean, ByVal clonareSalvare As Boolean)
        InitializeComponent()
        _codStructuraSursaInitial = codStructuraInitial
        _codStructuraSursaClonare = codStructuraClonare
        _doarInCitire = doarInCitire
        _clonareSalvare = clonareSalvare

        ' The collection type is read from the initial structure, while the titles below use the
        ' name of the clone-source (key) structure.
        Dim tipColectie As enum_tipuriColectii = CInt(utilDB.executeScalar("SELECT TipColectie FROM Structura WHERE codStructura=" & codStructuraInitial))
        Dim nivel As Long = Optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codStructuraInitial))
        ' Deviz and Oferta both open the Deviz_2012 editor, and Release and ReleaseOferta both
        ' open the Release editor. Only the title prefix tells them apart.
        Select Case (tipColectie)
            Case enum_tipuriColectii.Deviz
                _tipLista = enum_TipEditor.Deviz_2012
                Me.Text = "PrAm: " & utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & _codStructuraSursaClonare).ToString
            Case enum_tipuriColectii.Release
                _tipLista = enum_TipEditor.Release
                Me.Text = "PrSabAm: " & utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & _codStructuraSursaClonare).ToString

            Case enum_tipuriColectii.Oferta
                _tipLista = enum_TipEditor.Deviz_2012
                Me.Text = "PrOf: " & utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & _codStructuraSursaClonare).ToString

            Case enum_tipuriColectii.ReleaseOferta
                _tipLista = enum_TipEditor.Release
                Me.Text = "PrSabOf: " & utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & _codStructuraSursaClonare).ToString

            Case enum_tipuriColectii.Decont
                _tipLista = enum_TipEditor.Decont
                Me.Text = "PrDc: " & utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & _codStructuraSursaClonare).ToString

            Case enum_tipuriColectii.BazaPret
                _tipLista = enum_TipEditor.BazaPret
                Me.Text = "PrBP: " & utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & _codStructuraSursaClonare).ToString

            ' Program types cannot be opened here. The exception escapes the constructor, so the
            ' getters never register such a window. Types not listed leave _tipLista and the title
            ' unchanged.
            Case enum_tipuriColectii.ProgramAchizitie, enum_tipuriColectii.ProgramAsigurare
                Throw New Exception("imposibil de deschis baza de pret, tipcolectie=" & tipColectie.ToString)
        End Select

        ' Applies the shared export formatting to each resource grid and to the totals grid.
        SetariFormatare.FormateazaDataGridViewExport(dgv_Material)
        SetariFormatare.FormateazaDataGridViewExport(dgv_Manopera)
        SetariFormatare.FormateazaDataGridViewExport(dgv_Utilaj)
        SetariFormatare.FormateazaDataGridViewExport(dgv_Transport)
        SetariFormatare.FormateazaDataGridViewExport(dgv_Fraht)
        SetariFormatare.FormateazaDataGridViewExport(dgv_Beneficiar)
        SetariFormatare.FormateazaDataGridViewExport(dgv_Totaluri)

        SetariFormatare.FormateazaToolStrip(tsLista)
        SetariFormatare.FormateazaToolStrip(tsColoane)
        SetariFormatare.FormateazaToolStrip(tsGrupuriColoane)
        ' The column-group toolbar is formatted but starts hidden.
        tsGrupuriColoane.Visible = False

        ' vbCrLf splits each caption over two lines on the toolbar buttons.
        tsbtnAfisareDuplicate.Text = "Afisare resurse" & vbCrLf & "duplicate"
        tsbtnSalvarePreturiInBP.Text = "Salvare" & vbCrLf & "in BP"
        tsbtnPreluarePretDinBazaPret.Text = "Preluare" & vbCrLf & "din BP"

        tsbtnResursaBeneficiar.Text = "Material" & vbCrLf & "beneficiar "
        tsbPreturiReferintaResursa.Text = "Preturi" & vbCrLf & "de referinta"
        tsbPreturiFavoriteResursa.Text = "Oferte" & vbCrLf & "reprezentative"

        tsbtnAfisareResurseCantitateZero.Text = "Afisare consum" & vbCrLf & "zero"


        tsbtnConfigurareSP_Salvare.Text = "Salvare latime" & vbCrLf & "coloane"
        rbtBeneficiar.Text = "Material" & vbCrLf & "beneficiar"
        tsbConfigurareGrupuriColoaneConfigurareSP.Text = "Configurare" & vbCrLf & "coloane"
        tsbtnConfigurareSP_AutosizeColoane.Text = "AutoSize" & vbCrLf & "coloane"

        rbtMateriale.Text = "Materiale"
        rbtManopera.Text = "Manopera"
        rbtUtilaj.Text = "Utilaje"
        rbtTransport.Text = "Transporturi"
        rbtFraht.Text = "Fraht"
        rbtBeneficiar.Text = "Material" & vbCrLf & "beneficiar"
    End Sub


    ''' <summary>
    ''' Each tree selection first updates the current decont and deviz codes and then refills the
    ''' grids, in that order.
    ''' </summary>
    Private Sub trvDevize_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvDevize.AfterSelect

        Set_TipDecont_CoduriCurente_Decont_Deviz()
        FillGrid()

    End Sub
#End Region



End Class
