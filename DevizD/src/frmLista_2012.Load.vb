' Lets the user edit a working copy of the price base behind a structure. Load locks the source
' structure for the current user, and a one-shot timer then runs Init, which duplicates the
' structure inside one transaction and fills the tree and grids. salvare first confirms through
' EditariStructuri that this user still owns the copy, and only then saves or deletes it.
' FormClosing always routes through salvare, and FormClosed releases the lock. Option Compare Text
' makes every string comparison here case-insensitive, including the user-name check and the
' SursaPret match.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Drawing
Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports GarneTo.Utilitare.utilListePreturi_2012

Partial Public Class frmLista_2012
    Inherits System.Windows.Forms.Form


#Region "Form LifeTime"
    ''' <summary>
    ''' Releases the lock that Load took by writing DBNull at the level Load used: Deviz for
    ''' FisaArticol, Structura for every other editor type. Read-only sessions took no lock in Load,
    ''' so they release none.
    ''' </summary>
    Private Sub frmLista_2012_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

        If Not _doarInCitire Then
            If _tipLista = enum_TipEditor.ListeSingleView Then
                ' In single view Load locked the source structure at Structura level, so that lock
                ' is the one released.
                Utilizatori.UpdateBlocatBazaPret(_codStructuraSursaClonare, DBNull.Value, enum_NivelStructuri.Structura)
            ElseIf _tipLista = enum_TipEditor.FisaArticol Then
                ' FisaArticol was locked at Deviz level in Load, so the release must use the same
                ' level.
                Utilizatori.UpdateBlocatBazaPret(_codStructuraSursaClonare, DBNull.Value, enum_NivelStructuri.Deviz)
            Else
                Utilizatori.UpdateBlocatBazaPret(_codStructuraSursaClonare, DBNull.Value, enum_NivelStructuri.Structura)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Read-only sessions skip locking. The level chosen here must stay in step with the one
    ''' FormClosed releases.
    ''' </summary>
    Private Sub frmLista_2012_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Postarea permanenta a codului utilizatorului pentru care s-a blocat
        'Acest Update reprezinta trigger-ul pentru notificarea tuturor sesiunilor curente legate de fereastra ca au fost citite
        If Not _doarInCitire Then

            If _tipLista = enum_TipEditor.FisaArticol Then
                Utilizatori.UpdateBlocatBazaPret(_codStructuraSursaClonare, Utilizatori.codUtilizator, enum_NivelStructuri.Deviz)
            Else
                Utilizatori.UpdateBlocatBazaPret(_codStructuraSursaClonare, Utilizatori.codUtilizator, enum_NivelStructuri.Structura)
            End If

        End If
        ' Init is deferred to the timer so Load returns before the long duplication runs.
        TimerStart.Enabled = True
    End Sub

#End Region

#Region "Initializare Coloane Tabele"
    Private Sub TimerStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerStart.Tick
        ' The timer is disabled before anything else so Init runs only once per form.
        TimerStart.Enabled = False
        'INIT : Grafice cronometrare
        Call frmWinDocBase.frmCronometru_timpIntermediar("timp mort show-TimerStart.Tick")
        Init()
    End Sub

    ''' <summary>
    ''' Sets the menus for the editor type, picks the structure to clone and duplicates it together
    ''' with its spor quantities in one transaction. It then fills the tree and shows the materials
    ''' grid.
    ''' </summary>
    Private Sub Init()
        ' Beneficiar and the replace, delete, provenance and reinitialise items appear only for
        ' FisaArticol and ListeMultiview. The add items appear only for DevizGeneral.
        rbtBeneficiar.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview

        tsbtnAdaugare.Visible = _tipLista = enum_TipEditor.DevizGeneral
        tsmi_Beneficiar_Integral.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview

        tsmi_Material_Inlocuire.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview
        tsmi_Material_Stergere.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview
        tsmi_Material_ArticoleDeProvenienta.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview
        tsmi_Material_Adaugare.Visible = _tipLista = enum_TipEditor.DevizGeneral
        tsmi_Material_ReinitializareParametri.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview

        tsmi_Manopera_Inlocuire.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview
        tsmi_Manopera_Stergere.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview
        tsmi_Manopera_ArticoleDeProvenienta.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview
        tsmi_Manopera_Adaugare.Visible = _tipLista = enum_TipEditor.DevizGeneral

        tsmi_Utilaj_Inlocuire.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview
        tsmi_Utilaj_Stergere.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview
        tsmi_Utilaj_ArticoleDeProvenienta.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview
        tsmi_Utilaj_Adaugare.Visible = _tipLista = enum_TipEditor.DevizGeneral

        tsmi_Transport_Inlocuire.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview
        tsmi_Transport_Stergere.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview
        tsmi_Transport_ArticoleDeProvenienta.Visible = _tipLista = enum_TipEditor.FisaArticol Or _tipLista = enum_TipEditor.ListeMultiview
        tsmi_Transport_Adaugare.Visible = _tipLista = enum_TipEditor.DevizGeneral
        ' By default the source structure itself is the clone root. The query below may swap it
        ' for the parent.
        _codInvestitieClonare = _codStructuraSursaClonare

        Dim cresCodStructuraParinte As Boolean = False
        Select Case _tipLista
            Case enum_TipEditor.ListeMultiview, enum_TipEditor.FisaArticol, enum_TipEditor.ListeSingleView, enum_TipEditor.SablonResurse, enum_TipEditor.Decont
                ' The parent is used only when the source structure sits at Deviz level, or is a
                ' settlement, whose deconts hang under the investment's estimates.
                Select Case Optim.getLongValue(utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & _codStructuraSursaClonare))
                    ' For example, if the source structure is a Deviz, its codParinte becomes
                    ' _codInvestitieClonare and FillTree receives True. Structures at any other
                    ' level keep their own code.
                    Case enum_NivelStructuri.Deviz, enum_NivelStructuri.DecontInvestitie
                        _codInvestitieClonare = Optim.getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & _codStructuraSursaClonare))
                        cresCodStructuraParinte = True
                End Select
        End Select

        ' Duplication and quantity setting commit together. If either throws, the rollback in
        ' Finally undoes the partial copy and the exception propagates. After a successful Commit,
        ' the Rollback call throws and the empty Catch swallows that.
        Using cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim tran As SqlTransaction = cnn.BeginTransaction
            Try
                Dim cmm As New SqlCommand("", cnn, tran)
                ' The command waits as long as the connection timeout allows.
                cmm.CommandTimeout = cnn.ConnectionTimeout
                ' _dtEchivalenteCoduri is passed here. SetareCantitateCuSpor and salvare read it
                ' afterwards to map each source code to its copy.
                utilListePreturi_2012.DuplicareStructura(cmm, _codInvestitieClonare, _dtEchivalenteCoduri, _tipLista, _clonareSalvare, GarneTo.Utilitare.Structura.enum_TipDuplicare.curent, Utilizatori.decriptare(Utilizatori.InfoUser("User").ToString))

                ' Article sheets skip the spor quantity step. All other editor types run it inside
                ' the same transaction.
                If _tipLista <> enum_TipEditor.FisaArticol Then
                    SetareCantitateCuSpor(cmm)
                End If

                tran.Commit()
            Finally
                Try
                    tran.Rollback()
                Catch
                End Try
                cnn.Close()
            End Try
        End Using
        Call frmWinDocBase.frmCronometru_timpIntermediar("duplicare structura")
        ' The tree is filled only after the connection is closed, using the flag that says whether
        ' the parent became the clone root.
        FillTree(cresCodStructuraParinte)


        ' Checking Materiale raises CheckedChanged, which loads the first grid through FillGrid.
        rbtMateriale.Checked = True

        ' A freshly duplicated copy counts as unchanged, so closing right away does not prompt.
        tsbtnSalvare_Enabled = False

    End Sub

#End Region

#Region "DataInit, Salvare, Iesire"

    ''' <summary>
    ''' Yes saves the copy and, in clone mode, deletes the working copy. No deletes it without
    ''' saving. Cancel keeps the form open and skips every cleanup below.
    ''' </summary>
    Private Sub frmLista_2012_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If tsbtnSalvare_Enabled Then
            Select Case MessageBox.Show("Baza de pret nu este salvata. Salvati?", "", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
                Case Windows.Forms.DialogResult.Yes
                    salvare(True, _clonareSalvare)
                    tsbtnSalvare_Enabled = False
                Case Windows.Forms.DialogResult.No
                    salvare(False, _clonareSalvare)
                    tsbtnSalvare_Enabled = False
                Case Windows.Forms.DialogResult.Cancel
                    e.Cancel = True
                    Return
            End Select
        Else
            ' With nothing pending, salvare still runs so the working copy is deleted when
            ' cloning.
            salvare(False, _clonareSalvare)
        End If

        ' The cleanup of unused equivalences runs only in single view.
        If _tipLista = enum_TipEditor.ListeSingleView Then
            'se sterg Echivalentele DUPLICATE/INLOCUITE care nu sunt folosite in deviz si sunt editabile  
            utilListePreturi_2012.stergere_Resurse_nefolosite(_dtEchivalenteCoduri)
        End If

        ' The form leaves the instance list, and any characteristics window bound to it is closed
        ' with it.
        _m_instances.Remove(Me)
        If frm_Caracteristici_2012.isInstanced(Me) Then
            frm_Caracteristici_2012.getInstance(Me).Close()
        End If
    End Sub

#Region "Salvare s i Stergerea datelor Modificate"


    ''' <summary>
    ''' stergEditat is False here, so the working copy survives and editing can continue after the
    ''' save. The message appears only when salvare returns True.
    ''' </summary>
    Private Sub tsbtnSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnSalvare.Click
        If salvare(True, False) Then
            MessageBox.Show("Baza de pret a fost salvata.")
        End If
    End Sub

    ''' <summary>
    ''' Returns True only on the clone path with salvez set, once the structure save has run. The
    ''' non-clone path returns False even after _formularDeviz.Salvare, so the save button shows no
    ''' message there.
    ''' </summary>
    Public Function salvare(ByVal salvez As Boolean, ByVal stergEditat As Boolean) As Boolean
        Dim esteSalvat As Boolean = False
        'atentie la parametrii salvare si stergerea celor EDITATI  

        verificareNotReadOnly()

        If _clonareSalvare Then

            ' In read-only mode a save request only shows an error, while deletion of the working
            ' copy is still attempted.
            If _doarInCitire Then
                If salvez Then
                    MessageBox.Show("Operatia de salvare nu poate avea loc, deoarece este deschisa in mod citire", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
                If stergEditat Then

                    Using cnn As New SqlConnection(utilDB.dataBaseConnectionString)
                        cnn.Open()
                        Dim tran As SqlTransaction = cnn.BeginTransaction
                        Dim cmm As New SqlCommand("", cnn, tran)

                        Try
                            'Optim : salvare un singur cod
                            Dim codInvestitieClonata As Long = Optim.getLongValue(_dtEchivalenteCoduri.Select(_dtEchivalenteCoduri.codSursaColumn.ColumnName & " = " & _codInvestitieClonare)(0)(_dtEchivalenteCoduri.codDestinatieColumn.ColumnName))

                            Call Sterg_Editat(cmm, _dtEchivalenteCoduri, _codInvestitieClonare, codInvestitieClonata, GarneTo.Utilitare.Structura.enum_TipDuplicare.curent)
                        Finally
                            Try
                                tran.Rollback()
                            Catch
                            End Try
                            cnn.Close()
                        End Try

                    End Using
                End If
            Else

                Using cnn As New SqlConnection(utilDB.dataBaseConnectionString)
                    cnn.Open()
                    Dim tran As SqlTransaction = cnn.BeginTransaction
                    Dim cmm As New SqlCommand("", cnn, tran)

                    Try
                        'Optim : salvare un singur cod
                        Dim codInvestitieClonata As Long = Optim.getLongValue(_dtEchivalenteCoduri.Select(_dtEchivalenteCoduri.codSursaColumn.ColumnName & " = " & _codInvestitieClonare)(0)(_dtEchivalenteCoduri.codDestinatieColumn.ColumnName))

                        If salvez Then
                            ' Raises the timeout to at least 240 seconds and never lowers a larger
                            ' one.
                            If cmm.CommandTimeout < 240 Then cmm.CommandTimeout = 240
                            Salvare_Structura_BazaDePret(cmm, _codInvestitieClonare, codInvestitieClonata, _dtEchivalenteCoduri, _tipLista, _clonareSalvare)
                            esteSalvat = True
                        End If

                        If stergEditat Then
                            If cmm.CommandTimeout < 240 Then cmm.CommandTimeout = 240
                            Call Sterg_Editat(cmm, _dtEchivalenteCoduri, _codInvestitieClonare, codInvestitieClonata, GarneTo.Utilitare.Structura.enum_TipDuplicare.curent)
                        End If

                        ' Runs in the same transaction, so the investment's calculated flag or its
                        ' recalculation commits or rolls back together with the save.
                        Set_InvestitieNecalculata_CalculareInvestitie(cnn, tran, _coduriDeviz, True)

                        tran.Commit()
                        ' The save button is disabled only after Commit succeeds, so a failed save
                        ' leaves it enabled.
                        tsbtnSalvare_Enabled = False

                        ' Runs after Commit, so a failure here cannot undo the committed save.
                        addUndoPointEditordeviz(cmm)

                    Finally
                        Try
                            tran.Rollback()
                        Catch
                        End Try
                        cnn.Close()
                    End Try

                End Using

            End If
        Else
            ' Without cloning, edits go through the linked estimate form, which performs the save
            ' itself.
            If salvez AndAlso Not IsNothing(_formularDeviz) Then
                _formularDeviz.Salvare()
            End If
            tsbtnSalvare_Enabled = False
        End If

        Return esteSalvat
    End Function


    ''' <summary>
    ''' Only in clone mode: compares the user name stored in EditariStructuri for the clone root
    ''' (TipDuplicare curent) with the decrypted current user. A missing row gives an empty name,
    ''' which counts as a mismatch. On mismatch the form turns read-only and saving is disabled.
    ''' </summary>
    Private Sub verificareNotReadOnly()
        If _clonareSalvare Then
            Dim numeUtilizatorSalvare As String
            Dim numeUtilizatorCurent As String = Utilizatori.decriptare(Optim.getStringValue(Utilizatori.InfoUser("User")))
            numeUtilizatorSalvare = "SELECT     numeUtilizator" & vbCrLf & _
            "FROM         EditariStructuri" & vbCrLf & _
            "WHERE     (codStructura = " & _codInvestitieClonare & ") AND TipDuplicare = " & GarneTo.Utilitare.Structura.enum_TipDuplicare.curent
            numeUtilizatorSalvare = Optim.getStringValue(utilDB.executeScalar(numeUtilizatorSalvare))

            If numeUtilizatorSalvare <> numeUtilizatorCurent Then
                ' An empty stored name is reported as an unknown person instead of a quoted user
                ' name.
                Dim mesaj As String = "Din pacate va informam ca " & Optim.IIF(String.IsNullOrEmpty(numeUtilizatorSalvare), "o persoana necunoscuta", "utilizatorul '" & numeUtilizatorSalvare & "'") & _
                " a deschis baza de pret cu toate " & _
                "ca i s-a adus la cunostinta ca era blocata de dumneavoastra, fapt care va pune in imposibilitatea de a putea salva !"

                MessageBox.Show(mesaj, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
                _doarInCitire = True
                tsbtnSalvare_Enabled = False
            End If
        End If
    End Sub

    ''' <summary>
    ''' Acts only in single view with no linked estimate form. If automatic calculation is enabled
    ''' for estimates with substructures, it recalculates every estimate under the source structure.
    ''' Otherwise it only marks the structure with InvestitieCalculata=0.
    ''' </summary>
    Private Sub Set_InvestitieNecalculata_CalculareInvestitie(ByRef cnn As SqlClient.SqlConnection, ByVal tran As SqlClient.SqlTransaction, ByVal coduriDeviz As String, ByVal stergereTabelTemporar As Boolean)
        Dim cmm As New SqlClient.SqlCommand("", cnn, tran)
        cmm.CommandTimeout = cnn.ConnectionTimeout

        If _tipLista = enum_TipEditor.ListeSingleView AndAlso _formularDeviz Is Nothing Then
            If SetariFormatare.CalculAutomatInvestitie(SetariFormatare.Enum_CalculAutomatInvestitie.Deviz_Intocmai_Cu_SubStructuri) Then
                ' The code list starts with the source structure and adds its substructures.
                ' getCoduriDeviz then keeps the estimate codes among them.
                Dim coduri As String = _codStructuraSursaClonare.ToString & utilInv.getCoduriSubStructuri(_codStructuraSursaClonare.ToString, cnn, tran)
                Dim coduriDevizCurente As String = utilInv.getCoduriDeviz(coduri, cnn, tran)
                utilCalculDecontDeviz.CalculareDevize(coduriDevizCurente, cmm)
            Else
                cmm.CommandText = "       UPDATE Structura " & vbCrLf & _
                                  "       SET InvestitieCalculata=0 " & vbCrLf & _
                                  "       WHERE codStructura=" & _codStructuraSursaClonare

                cmm.ExecuteNonQuery()
            End If
        End If
    End Sub


    ''' <summary>
    ''' Recalculates every estimate under the source structure. When exactly one estimate results
    ''' and a duplicated estimate form is open for it, that form is recalculated, marked as needing
    ''' a save and given an undo point.
    ''' </summary>
    Private Sub addUndoPointEditordeviz(ByRef cmm As SqlClient.SqlCommand)
        Dim coduri As String = _codStructuraSursaClonare.ToString & utilInv.getCoduriSubStructuri(_codStructuraSursaClonare.ToString, cmm.Connection, cmm.Transaction)
        Dim coduriDevizCurente As String = utilInv.getCoduriDeviz(coduri, cmm.Connection, cmm.Transaction)
        ' An empty estimate list means there is nothing to recalculate, and the cursor is left
        ' unchanged.
        If coduriDevizCurente.Length > 0 Then
            Me.Cursor = Cursors.WaitCursor

            'se calculeaza devizele 
            utilCalculDecontDeviz.CalculareDevize(coduriDevizCurente, cmm)

            'se face calculul devizului curent
            If Not coduriDevizCurente.Contains(",") AndAlso frmDeviz.IsInstanceDevizDuplicated(CType(coduriDevizCurente, Long)) Then
                _formularDeviz.tsbtnCalcul_Click(Nothing, Nothing)
                _formularDeviz.SetSaveRequired = True
                _formularDeviz.addUndoPoint("Editare lista preturi")
            End If
            Me.Cursor = Cursors.Default
        End If
    End Sub


    Private Sub tsbtnIesire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbtnIesire.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The getter reports the real button state, which FormClosing uses to decide whether to
    ''' prompt.
    ''' </summary>
    Public Property tsbtnSalvare_Enabled() As Boolean
        Get
            Return Me.tsbtnSalvare.Enabled
        End Get
        Set(ByVal value As Boolean)
            ' Read-only overrides any request: a value of True with _doarInCitire True leaves the
            ' button disabled.
            Me.tsbtnSalvare.Enabled = value And Not _doarInCitire
        End Set
    End Property

#End Region

#End Region

#Region "Asignare Cantitate"

    ''' <summary>
    ''' Works on the copy, not the source: it looks up the Intreprindere mapped from the source
    ''' structure and uses its destination code. It runs inside Init's transaction. If the mapping
    ''' row is missing, FindByTipcodSursa returns Nothing and reading codDestinatie throws.
    ''' </summary>
    Private Sub SetareCantitateCuSpor(ByRef cmm As SqlCommand)
        Dim codIntreprindereCuPret As Long = _dtEchivalenteCoduri.FindByTipcodSursa(enum_TipStructura.Intreprindere, _codStructuraSursaClonare).codDestinatie

        Dim coduri As String = codIntreprindereCuPret.ToString & utilInv.getCoduriSubStructuri(codIntreprindereCuPret.ToString, cmm)
        Dim coduriDevizCurente As String = utilInv.getCoduriDeviz(coduri, cmm.Connection, cmm.Transaction)

        ' A project without estimates has no quantities to set.
        If coduriDevizCurente.Length > 0 Then utilCalculDecontDeviz.SetareCantitateCuSpor(cmm, coduriDevizCurente)
    End Sub

#End Region

#Region "Afisare Tabele"

    ''' <summary>
    ''' Runs for every row paint. It colours the text by SursaPret, and an unknown or empty source
    ''' gets CuloarePretNou. On article sheets it then decides whether the row's Decontare columns
    ''' stay editable.
    ''' </summary>
    Private Sub deseneazaLinie(ByVal grid As DataGridView, ByVal tipGrid As utilListePreturi_2012.tipTabel, ByVal rowIndex As Integer)
        Dim rand As DataGridViewRow = grid.Rows(rowIndex)
        Dim rowDate As DataRow = CType(rand.DataBoundItem, DataRowView).Row

        'culoarea textului dupa sursa pretului
        Dim sursaPretRand As String = rowDate("SursaPret").ToString
        Select Case sursaPretRand
            Case utilListePreturi_2012.SursaPret.BazaPret.ToString
                rand.DefaultCellStyle.ForeColor = SetariFormatare.CuloarePretBazaPret
            Case utilListePreturi_2012.SursaPret.Referinta.ToString
                rand.DefaultCellStyle.ForeColor = SetariFormatare.CuloarePretReferinta
            Case utilListePreturi_2012.SursaPret.Oferta.ToString
                rand.DefaultCellStyle.ForeColor = SetariFormatare.CuloarePretOferta
            Case utilListePreturi_2012.SursaPret.Manual.ToString
                rand.DefaultCellStyle.ForeColor = SetariFormatare.CuloarePretManual
            Case utilListePreturi_2012.SursaPret.Import.ToString
                rand.DefaultCellStyle.ForeColor = SetariFormatare.CuloarePretImport
            Case Else
                rand.DefaultCellStyle.ForeColor = SetariFormatare.CuloarePretNou
        End Select

        Dim editabil As Boolean = True
        Dim colOfertat As String = ""
        Dim colRenuntat As String = ""
        Dim colRealizat As String = ""
        Dim colAdaugat As String = ""

        ' Beneficiar maps no columns, so all four names stay empty for it.
        Select Case tipGrid
            Case utilListePreturi_2012.tipTabel.Material
                colOfertat = _dtMaterial.TotalOfertatColumn.ColumnName
                colRenuntat = _dtMaterial.RenuntatColumn.ColumnName
                colRealizat = _dtMaterial.RealizatColumn.ColumnName
                colAdaugat = _dtMaterial.TotalAdaugatColumn.ColumnName
            Case utilListePreturi_2012.tipTabel.Manopera
                colOfertat = _dtManopera.TotalOfertatColumn.ColumnName
                colRenuntat = _dtManopera.RenuntatColumn.ColumnName
                colRealizat = _dtManopera.RealizatColumn.ColumnName
                colAdaugat = _dtManopera.TotalAdaugatColumn.ColumnName
            Case utilListePreturi_2012.tipTabel.Utilaj
                colOfertat = _dtUtilaj.TotalOfertatColumn.ColumnName
                colRenuntat = _dtUtilaj.RenuntatColumn.ColumnName
                colRealizat = _dtUtilaj.RealizatColumn.ColumnName
                colAdaugat = _dtUtilaj.TotalAdaugatColumn.ColumnName
            Case utilListePreturi_2012.tipTabel.Transport
                colOfertat = _dtTransport.TotalOfertatColumn.ColumnName
                colRenuntat = _dtTransport.RenuntatColumn.ColumnName
                colRealizat = _dtTransport.RealizatColumn.ColumnName
                colAdaugat = _dtTransport.TotalAdaugatColumn.ColumnName
            Case utilListePreturi_2012.tipTabel.Fraht
                colOfertat = _dtFraht.TotalOfertatColumn.ColumnName
                colRenuntat = _dtFraht.RenuntatColumn.ColumnName
                colRealizat = _dtFraht.RealizatColumn.ColumnName
                colAdaugat = _dtFraht.TotalAdaugatColumn.ColumnName
            Case utilListePreturi_2012.tipTabel.Beneficiar
        End Select

        If _tipLista = enum_TipEditor.FisaArticol Then
            ' Offer or update: only rows added after the offer are editable. TotalOfertat 0 with
            ' TotalAdaugat 5 gives editable; TotalOfertat 3 gives locked.
            If colOfertat.Length > 0 And (_tipActualizare = enum_tipDecont.Oferta Or _tipActualizare = enum_tipDecont.Actualizare) Then
                editabil = Optim.getDecimalValue(rowDate(colOfertat)) = 0 And Not Optim.getDecimalValue(rowDate(colAdaugat)) = 0
            ElseIf _tipActualizare = enum_tipDecont.Decontare Then
                editabil = Not Optim.getDecimalValue(rowDate(colAdaugat)) = 0 OrElse Not Optim.getDecimalValue(rowDate(colRenuntat)) = 0 OrElse Not Optim.getDecimalValue(rowDate(colRealizat)) = 0
            Else
                ' Any other update type: editable when the row was only added, or when it was
                ' offered and has a renounced or realized amount.
                editabil = (Optim.getDecimalValue(rowDate(colOfertat)) = 0 And Not Optim.getDecimalValue(rowDate(colAdaugat)) = 0) Or _
                           (Not Optim.getDecimalValue(rowDate(colOfertat)) = 0 And (Not Optim.getDecimalValue(rowDate(colRenuntat)) = 0 Or Not Optim.getDecimalValue(rowDate(colRealizat)) = 0))
            End If
        End If

        'coloanele de decontare devin needitabile
        If Not editabil Then
            ' Locks and greys every cell whose configured column group contains "decontare" in any
            ' letter case. Columns in other groups keep their state.
            For Each coloana As DataGridViewColumn In grid.Columns
                If utilListePreturi_2012.getTabelConfigurareColoane(tipGrid).FindByDataPropertyName(coloana.DataPropertyName).GrupColoane.Trim.ToLower.Contains("Decontare".ToLower) Then
                    rand.Cells(coloana.Name).ReadOnly = True
                    rand.Cells(coloana.Name).Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Shared by all six resource buttons. Only the button that becomes checked reloads the grid,
    ''' so the unchecks from rbtTipResursa_Click do nothing here.
    ''' </summary>
    Private Sub rbtResurse_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtMateriale.CheckedChanged, rbtManopera.CheckedChanged, rbtUtilaj.CheckedChanged, rbtTransport.CheckedChanged, rbtFraht.CheckedChanged, rbtBeneficiar.CheckedChanged
        If CType(sender, ToolStripButton).Checked Then
            FillGrid()
        End If
    End Sub

    ''' <summary>
    ''' Makes the buttons behave like a radio group: clearing all and then checking the sender
    ''' leaves exactly one checked. Clicking the already active button clears and rechecks it, which
    ''' reloads its grid.
    ''' </summary>
    Private Sub rbtTipResursa_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbtMateriale.Click, rbtManopera.Click, rbtUtilaj.Click, rbtTransport.Click, rbtFraht.Click, rbtBeneficiar.Click
        rbtMateriale.Checked = False
        rbtManopera.Checked = False
        rbtUtilaj.Checked = False
        rbtTransport.Checked = False
        rbtFraht.Checked = False
        rbtBeneficiar.Checked = False
        CType(sender, ToolStripButton).Checked = True
    End Sub

    Private Sub tsbtnAfisare_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnAfisare.CheckedChanged
        ' The checked state of the display button controls whether the left panel is shown.
        SplitContainer1.Panel1Collapsed = Not tsbtnAfisare.Checked
    End Sub

    ''' <summary>
    ''' Each grid's row paint goes through deseneazaLinie with its own table type, which selects the
    ''' columns to test.
    ''' </summary>
    Private Sub dgv_Material_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgv_Material.RowPrePaint
        deseneazaLinie(dgv_Material, utilListePreturi_2012.tipTabel.Material, e.RowIndex)
    End Sub

    Private Sub dgv_Manopera_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgv_Manopera.RowPrePaint
        deseneazaLinie(dgv_Manopera, utilListePreturi_2012.tipTabel.Manopera, e.RowIndex)
    End Sub

    Private Sub dgv_Utilaj_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgv_Utilaj.RowPrePaint
        deseneazaLinie(dgv_Utilaj, utilListePreturi_2012.tipTabel.Utilaj, e.RowIndex)
    End Sub

    Private Sub dgv_Transport_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgv_Transport.RowPrePaint
        deseneazaLinie(dgv_Transport, utilListePreturi_2012.tipTabel.Transport, e.RowIndex)
    End Sub

    Private Sub dgv_Fraht_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles dgv_Fraht.RowPrePaint
        deseneazaLinie(dgv_Fraht, utilListePreturi_2012.tipTabel.Fraht, e.RowIndex)
    End Sub

    Private Sub tsbtnCalculeazaPonderiPreturi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnCalculeazaPonderiPreturi.Click
        ' The price weightings are computed for whichever resource grid is currently shown.
        SetareExpresiiTabel(getTipGridCurent())
    End Sub

    Private Sub tsbtnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbtnRefresh.Click
        ' Reloads the grid for the checked resource button without changing the selection.
        FillGrid()
    End Sub

#End Region


End Class
