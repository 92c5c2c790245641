' Manages the load, close and toolbar actions of a resource-list form, along with the
' recapitulation tables for the tree node that is selected. Load locks related records and
' prepares the context and reference-price menus, then starts Timer1, whose first tick runs
' MySetup once after the Load handler returns. Selecting a tree node or a tab reloads resources
' through fillResurse, and a node selection also refreshes the summary and rebuilds the
' recapitulation tables in FillRecapitulatiaNecesara. On closing, iesire either saves or drops the
' temporary resource table named by _denumTabelResursaTMP, and FormClosed then releases the locks
' taken at load. Option Compare Text makes every string comparison in this file case-insensitive,
' including the menu-text matches and the Select Case on control names.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale
Imports GarneTo.DataSourceComponents
Imports GarneTo.CommonControlsSharp

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Enabled at the end of frmLista_Load and disabled at the start of its own tick, so its
    ''' handler runs MySetup exactly once per enable.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

#Region "Variabele si Proprietati"

    ''' <summary>
    ''' Replaced by a new table on every FillRecapitulatiaNecesara call, so it only ever holds rows
    ''' for the latest selected node.
    ''' </summary>
    Private _dtIndiciRecapitulatie As dsIndiciRecapitulatii.IndiciCoeficientiDataTable
    ''' <summary>
    ''' Levels 1 to 3 are always added once indices exist; levels 4 to 6 come from the query or get
    ''' default names when missing.
    ''' </summary>
    Private _dtNivelRecapitulatie As dsIndiciRecapitulatii.NiveluriDataTable

    ''' <summary>
    ''' Depends only on the euro item: any other state, including neither item checked, yields
    ''' "lei". The two currency click handlers keep exactly one item checked.
    ''' </summary>
    Private ReadOnly Property Moneda() As String
        Get
            If tsmiCalculeazaInEuro.Checked Then Return "euro" Else Return "lei"
        End Get
    End Property

#End Region

#Region "Butoane top stripe"

    ''' <summary>
    ''' Works only when the selected node has Nivel 1001; it reads the first Deviz row for that
    ''' structure code and opens the comparison dialog only when existaDiferente is set. If no Deviz
    ''' row matches, nothing is shown at all.
    ''' </summary>
    Private Sub tsbtnComparativBP_Click(sender As Object, e As EventArgs) Handles tsbtnComparativBP.Click
        If trvDevize.SelectedDataSourceNode.DataSource.Nivel <> 1001 Then
            ' Every modal message box in this form is wrapped in this Dezactivare/Reactivare pair,
            ' so always-on-top behaviour is suspended only while the box is open.
            Dezactivare_AlwaysOnTop_Caracteristici()
            MessageBox.Show("Trebuie sa selectati un deviz!", "Comparativ", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Reactivare_AlwaysOnTop_Caracteristici()
        Else
            Dim codStructura As Long = trvDevize.SelectedDataSourceNode.DataSource.codNod
            'Stabilim codPretInitial
            Dim strSQL As String = "SELECT codDeviz, codPretInitial FROM Deviz WHERE codStructura=" & codStructura
            Dim da As New SqlDataAdapter(strSQL, utilDB.dataBaseConnectionString)
            Dim dtPretInitial As New DataTable
            da.Fill(dtPretInitial)
            If dtPretInitial.Rows.Count > 0 Then
                ' The temporary resource table name is passed so the comparison runs against the
                ' same working table this form edits.
                Dim frmCmpBp As New frmDiferenteDevizBp(utilDB.dataBaseConnectionString, dtPretInitial.Rows(0)("codDeviz"), _
                                                             "deviz", dtPretInitial.Rows(0)("codPretInitial"), _
                                                             "baza de pret", _denumTabelResursaTMP)
                If frmCmpBp.existaDiferente Then
                    Dezactivare_AlwaysOnTop_Caracteristici()
                    frmCmpBp.ShowDialog()
                    Reactivare_AlwaysOnTop_Caracteristici()
                    ' Resources are refilled after the dialog closes so the list shows whatever
                    ' prices the dialog left in place.
                    fillResurse()
                Else
                    Dezactivare_AlwaysOnTop_Caracteristici()
                    MessageBox.Show("Intre deviz si baza de pret nu exista diferente de preturi", "Diferente", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                    Reactivare_AlwaysOnTop_Caracteristici()
                End If
                ' Disposed on both branches, because the comparison form is constructed even when
                ' there are no differences and it is never shown.
                frmCmpBp.Dispose()

            End If
        End If
    End Sub

#End Region

#Region "Automatizare - Legaturi intre tabele"

    ''' <summary>
    ''' Persists both items under "\Optiuni Calculare", keyed by their menu text, so renaming an
    ''' item changes the stored key. fillResurse then reloads the list in the currency that Moneda
    ''' now reports.
    ''' </summary>
    Private Sub tsmiCalculeazaInEuro_Click(sender As Object, e As EventArgs) Handles tsmiCalculeazaInEuro.Click
        tsmiCalculeazaInEuro.Checked = True
        tsmiCalculeazaInLei.Checked = False
        clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Optiuni Calculare", tsmiCalculeazaInLei.Text) = tsmiCalculeazaInLei.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Optiuni Calculare", tsmiCalculeazaInEuro.Text) = tsmiCalculeazaInEuro.Checked
        fillResurse()
    End Sub

    ''' <summary>
    ''' Mirror of the euro handler: it checks lei, unchecks euro, stores both states and reloads.
    ''' </summary>
    Private Sub tsmiCalculeazaInLei_Click(sender As Object, e As EventArgs) Handles tsmiCalculeazaInLei.Click
        tsmiCalculeazaInEuro.Checked = False
        tsmiCalculeazaInLei.Checked = True
        clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Optiuni Calculare", tsmiCalculeazaInLei.Text) = tsmiCalculeazaInLei.Checked
        clsFormatareCheckBox.regKey_DevizD_Value(LocatieRegistriSetari & "\Optiuni Calculare", tsmiCalculeazaInEuro.Text) = tsmiCalculeazaInEuro.Checked
        fillResurse()
    End Sub

    ''' <summary>
    ''' Returns False only when the user picks Cancel, which makes FormClosing cancel the close. The
    ''' prompt appears only when Save is enabled and price editing is permitted for _tipLista. Yes
    ''' saves and keeps the temp table. No, or the case with no prompt, drops the temp table.
    ''' </summary>
    Private Function iesire() As Boolean
        If tsbtnSalvare.Enabled And frmDeviz.PermitEditarePreturi(_tipLista) Then
            Dezactivare_AlwaysOnTop_Caracteristici()
            Dim actRet As DialogResult = MessageBox.Show("Doriti sa salvati modificarile facute in baza de pret?", "Salvare", _
                        MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
            Reactivare_AlwaysOnTop_Caracteristici()
            If actRet = DialogResult.Yes Then
                salvareModificariDacaNuReadOnly(True, Nothing)
                Return True
            ElseIf actRet = DialogResult.No Then
                ' The IF EXISTS guard on sys.objects with type 'U' makes the drop a no-op when the
                ' user table is already absent.
                Dim dropTableStr As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[" & _
                                _denumTabelResursaTMP & "]') AND type in (N'U'))" & vbCrLf & _
                    "DROP TABLE [dbo].[" & _denumTabelResursaTMP & "]"
                utilDB.executeNonQuery(dropTableStr, New SqlConnection(utilDB.dataBaseConnectionString))
                Return True
            Else
                Return False
            End If
        Else
            Dim dropTableStr As String = "IF  EXISTS (SELECT * FROM sys.objects WHERE object_id = OBJECT_ID(N'[dbo].[" & _
                                _denumTabelResursaTMP & "]') AND type in (N'U'))" & vbCrLf & _
                    "DROP TABLE [dbo].[" & _denumTabelResursaTMP & "]"
            utilDB.executeNonQuery(dropTableStr, New SqlConnection(utilDB.dataBaseConnectionString))
            Return True
        End If
    End Function

    ''' <summary>
    ''' Toggles the tree and its splitter together, so the split layout never shows one without the
    ''' other.
    ''' </summary>
    Private Sub tsbtnAfisare_Click(sender As Object, e As EventArgs) Handles tsbtnAfisare.Click
        tsbtnAfisare.Checked = Not tsbtnAfisare.Checked
        trvDevize.Visible = tsbtnAfisare.Checked
        Splitter1.Visible = tsbtnAfisare.Checked
    End Sub

#End Region

#Region "Form Events..."

    ''' <summary>
    ''' Disabling the timer first ensures that this tick runs MySetup only once. The elapsed time
    ''' prints as HH:MM:SS.mmm; for example, 1.25 s becomes "00:00:01.250". Days are not shown,
    ''' because only Hours is formatted.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False

        ' FRMCRONOMETRU, nu stergeti - BEGIN
        frmWinDocBase.frmCronometru_timpIntermediar("setareTipPretAutomat")

        Dim timeInceput As DateTime = Now

        ' FRMCRONOMETRU, nu stergeti - TIMP SETUP
        frmWinDocBase.frmCronometru_timpIntermediar("inceput MySetup")

        MySetup()

        ' FRMCRONOMETRU, nu stergeti - TIMP SETUP
        frmWinDocBase.frmCronometru_timpIntermediar("sfarsit MySetup")

        Dim timeSfarsit As DateTime = Now
        Dim timeRun As TimeSpan = timeSfarsit.Subtract(timeInceput)

        ' FRMCRONOMETRU, nu stergeti - END AFISARE PARTIALA
        If SetariFormatare.AfisareMesajeTimpi Then MessageBox.Show("Incarcare: " & Format(timeRun.Hours, "00") & ":" & Format(timeRun.Minutes, "00") & ":" & Format(timeRun.Seconds, "00") & "." & Format(timeRun.Milliseconds, "000"))
    End Sub

    ''' <summary>
    ''' Only editable sessions unlock. A Live_Form session maps _codStructuraSursa, used as a
    ''' codDeviz, back to its codStructura through the Deviz table and unlocks that single deviz.
    ''' Every other type unlocks the related devize of _codStructura.
    ''' </summary>
    Private Sub frmLista_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        If _doarInCitire = False Then
            Select Case _tipLista
                Case enum_TipEditor.Decontare_Live_Form
                    'ramai cu el asa, decarece pt deviz la momentul deblocarii nu se afla pe plan decont....
                    Dim codStructura As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz = " & _codStructuraSursa))
                    Utilizatori.DeblocareDeviz(codStructura.ToString)
                Case Else
                    Utilizatori.DeblocareDevizeVerishori(_codStructura)
            End Select
        End If
    End Sub

    ''' <summary>
    ''' All cleanup runs only after iesire allows the close. The order is: refresh the Decontare
    ''' investment tree if that window exists, close this form's attached resource editor, leave
    ''' both instance lists, then dispose.
    ''' </summary>
    Private Sub frmLista_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If iesire() = False Then
            e.Cancel = True
        Else
            Select Case _tipLista
                Case enum_TipEditor.Decontare
                    If frmInvestitii_2011.isInstanced(enum_TipFereastraInvestitii.Decontare) Then frmInvestitii_2011.getInstance(enum_TipFereastraInvestitii.Decontare).reincarcareNodCurentTree()
            End Select

            If frmEditareResursaLista.isInstanced(Me) Then frmEditareResursaLista.getInstance(Me).Close()

            ' Removing the form from both lists means later instance lookups no longer return a
            ' form that is closing.
            lstInstanceLR.Remove(Me)
            lstInstanteBP.Remove(Me)

            Me.Dispose()
            GC.Collect(GC.GetGeneration(Me))
            GC.Collect()
        End If
    End Sub

    ''' <summary>
    ''' Steps are timed in order: locking, context menu setup, then reference-price menus. The heavy
    ''' MySetup is left to Timer1 so the form can appear first.
    ''' </summary>
    Private Sub frmLista_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        ' FRMCRONOMETRU, nu stergeti - END AFISARE PARTIALA
        frmWinDocBase.frmCronometru_timpIntermediar("Timp mort show-load")

        ' Load never locks a Live_Form, although FormClosed does run an unlock for that type when
        ' it is not read-only.
        If _tipLista <> enum_TipEditor.Decontare_Live_Form Then
            If _doarInCitire = False Then Utilizatori.BlocareDevizeVerishori(_codStructura)
        End If

        ' FRMCRONOMETRU, nu stergeti - END AFISARE PARTIALA
        frmWinDocBase.frmCronometru_timpIntermediar("verificare blocat")

        setareContextMeniuInterval()

        ' FRMCRONOMETRU, nu stergeti - TIMP 2
        frmWinDocBase.frmCronometru_timpIntermediar("setareContextMeniuInterval")

        setareTipPretAutomat()

        ' FRMCRONOMETRU, nu stergeti - TIMP 2
        frmWinDocBase.frmCronometru_timpIntermediar("setareTipPretAutomat")

        Timer1.Enabled = True
    End Sub

    ''' <summary>
    ''' Reads the saved reference-price type and falls back to "Actual" if the read throws; a
    ''' Nothing value also throws on ToString and falls back the same way. It applies the value
    ''' identically to the material, labour and equipment submenus.
    ''' </summary>
    Private Sub setareTipPretAutomat()
        Dim TipPretReferintaAutomat As String = "Actual"

        Try
            TipPretReferintaAutomat = clsFormatareCheckBox.regKey_DevizD_Value("", "tipPretReferintaAutomat").ToString
        Catch
            'Se foloseste valoare default
        End Try

        ' setare TipPretReferinta
        Dim bifat As Boolean = False
        ' Checks every submenu item whose text matches and unchecks the rest; thanks to Option
        ' Compare Text, a stored "actual" matches "Actual". Separators and other non-menu items
        ' are skipped.
        For Each itm As ToolStripItem In tsmiPreturiReferintaMaterial.DropDownItems
            If TypeOf itm Is ToolStripMenuItem Then
                If itm.Text = TipPretReferintaAutomat Then
                    CType(itm, ToolStripMenuItem).Checked = True
                    bifat = True
                Else
                    CType(itm, ToolStripMenuItem).Checked = False
                End If
            End If
        Next
        ' If no item matched, the default item is checked. The others stay unchecked because the
        ' loop already cleared them.
        If Not bifat Then tsmiPretActualReferintaMaterial.Checked = True

        ' setare TipPretReferinta
        bifat = False
        For Each itm As ToolStripItem In tsmiPreturiReferintaManopera.DropDownItems
            If TypeOf itm Is ToolStripMenuItem Then
                If itm.Text = TipPretReferintaAutomat Then
                    CType(itm, ToolStripMenuItem).Checked = True
                    bifat = True
                Else
                    CType(itm, ToolStripMenuItem).Checked = False
                End If
            End If
        Next
        If Not bifat Then tsmiPretActualReferintaManopera.Checked = True

        ' setare TipPretReferinta
        bifat = False
        For Each itm As ToolStripItem In tsmiPreturiReferintaUtilaj.DropDownItems
            If TypeOf itm Is ToolStripMenuItem Then
                If itm.Text = TipPretReferintaAutomat Then
                    CType(itm, ToolStripMenuItem).Checked = True
                    bifat = True
                Else
                    CType(itm, ToolStripMenuItem).Checked = False
                End If
            End If
        Next
        If Not bifat Then tsmiPretActualReferintaUtilaj.Checked = True
    End Sub

    Private Sub tsbtnIesire_Click(sender As Object, e As EventArgs) Handles tsbtnIesire.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Resources reload only when GetCodNod is not -1, but the summary and recapitulation are
    ''' refreshed for every selection. The comparison button is enabled only for Nivel 1001 nodes.
    ''' </summary>
    Private Sub trvDevize_AfterSelect(sender As Object, e As TreeViewEventArgs) Handles trvDevize.AfterSelect

        frmWinDocBase.frmCronometru_startCronometrare()

        If trvDevize.GetCodNod <> -1 Then
            fillResurse()

            ' FRMCRONOMETRU, nu stergeti
            frmWinDocBase.frmCronometru_timpIntermediar("fill resurse")
        End If

        'BazaP sau Comparativ BP/Deviz
        If trvDevize.SelectedDataSourceNode.DataSource.Nivel = 1001 Then
            tsbtnComparativBP.Enabled = True
        Else
            tsbtnComparativBP.Enabled = False
        End If

        populeazaSumare()

        ' FRMCRONOMETRU, nu stergeti
        frmWinDocBase.frmCronometru_timpIntermediar("populare sumare")

        FillRecapitulatiaNecesara(trvDevize.GetCodNod)

        ' FRMCRONOMETRU, nu stergeti
        frmWinDocBase.frmCronometru_timpIntermediar("fill recapitulatie")

        ' FRMCRONOMETRU, nu stergeti
        frmWinDocBase.frmCronometru_stopCronometrare("fill dupa modificare selectie tree: " & tcListaResurse.SelectedTab.Text)
    End Sub

#End Region

#Region "RadioButtons..."

    ''' <summary>
    ''' Live_Form keeps codDeviz "0"; other types get a code string from getCoduriDeviz. An empty
    ''' string leaves both tables new and empty. A numeric code reads stored Indici for that single
    ''' deviz, while any other value reads the template linked to the node's recapitulation.
    ''' </summary>
    Private Sub FillRecapitulatiaNecesara(ByVal codStructura As Long)

        Dim codDeviz As String = "0"
        If _tipLista <> enum_TipEditor.Decontare_Live_Form Then codDeviz = UtilInv.getCoduriDeviz(codStructura.ToString)

        _dtIndiciRecapitulatie = New dsIndiciRecapitulatii.IndiciCoeficientiDataTable
        _dtNivelRecapitulatie = New dsIndiciRecapitulatii.NiveluriDataTable

        If codDeviz.Length > 0 Then
            Dim sqlDaIndici As String
            Dim sqlDaNiveluri As String

            If IsNumeric(codDeviz) Then
                sqlDaIndici = _
                    "   SELECT *" & vbCrLf & _
                    "   FROM Indici" & vbCrLf & _
                    "   WHERE codDeviz=" & codDeviz & vbCrLf & _
                    "   ORDER BY Nivel, Pozitie, Denumire"

                ' Level names here are just the Nivel number cast to text, and Expanded is a
                ' constant bit 1.
                sqlDaNiveluri = _
                    "   SELECT codRecapitulatie, Nivel, " & vbCrLf & _
                    "           CAST(NIVEL AS VARCHAR(MAX)) AS Denumire, CAST(1 AS BIT) AS Expanded" & vbCrLf & _
                    "   FROM Indici" & vbCrLf & _
                    "   WHERE Nivel >=4 AND codDeviz=" & codDeviz & vbCrLf & _
                    "   GROUP BY codRecapitulatie, Nivel"
            Else
                ' Template rows carry codDeviz 0. Pozitie is split into level and item; for
                ' example, 305 gives Pozitie "3. 5" and Nivel "3".
                sqlDaIndici = _
                    "   SELECT " & 0 & " AS codDeviz, L_R_IR.CodRecapitulatie, L_R_IR.CodIndice, " & vbCrLf & _
                    "		CAST(FLOOR(L_R_IR.Pozitie / 100) AS Varchar) + '. ' + CAST(L_R_IR.Pozitie - FLOOR(L_R_IR.Pozitie / 100) * 100 AS varchar) AS Pozitie, " & vbCrLf & _
                    "       IR.Denumire, L_R_IR.Valoare, L_R_IR.TipValoare, " & vbCrLf & _
                    "		CAST(FLOOR(L_R_IR.Pozitie / 100) AS Varchar) AS Nivel, " & vbCrLf & _
                    "       CASE WHEN IR.Aplicat LIKE '%1%' THEN - 1 ELSE 0 END AS AplicatMaterial, " & vbCrLf & _
                    "       CASE WHEN IR.Aplicat LIKE '%2%' THEN - 1 ELSE 0 END AS AplicatManopera, " & vbCrLf & _
                    "       CASE WHEN IR.Aplicat LIKE '%3%' THEN - 1 ELSE 0 END AS AplicatUtilaj, " & vbCrLf & _
                    "       CASE WHEN IR.Aplicat LIKE '%4%' THEN - 1 ELSE 0 END AS AplicatTransport, " & vbCrLf & _
                    "       CASE WHEN IR.Aplicat LIKE '%5%' THEN - 1 ELSE 0 END AS AplicatGreutate, " & vbCrLf & _
                    "       CASE WHEN IR.Aplicat LIKE '%5%' THEN - 1 ELSE 0 END AS AplicatGreutateMaterial, " & vbCrLf & _
                    "       CASE WHEN IR.Aplicat LIKE '%6%' THEN - 1 ELSE 0 END AS AplicatOreManopera" & vbCrLf & _
                    "   FROM  IndiciRecapitulatii AS IR INNER JOIN" & vbCrLf & _
                    "       Link_Recapitulatii_IndiciRecapitulatii AS L_R_IR ON IR.CodIndice = L_R_IR.CodIndice" & vbCrLf & _
                    "   WHERE L_R_IR.codRecapitulatie= (SELECT codRecapitulatie FROM Structura WHERE codStructura=" & codStructura & ")" & vbCrLf & _
                    "   ORDER BY Tip, Pozitie, Denumire"

                sqlDaNiveluri = _
                    "   SELECT codRecapitulatie, Nivel, Denumire, 'True' AS Expanded" & vbCrLf & _
                    "   FROM NiveluriCoeficienti" & vbCrLf & _
                    "   WHERE Nivel >=4 AND codRecapitulatie = (SELECT codRecapitulatie FROM Structura WHERE codStructura=" & codStructura & ")"
            End If

            ' Start FILL DS

            Dim da As New SqlDataAdapter(sqlDaIndici, _frmListaConnectionString)
            _dtIndiciRecapitulatie.Clear()
            da.Fill(_dtIndiciRecapitulatie)


            ' Levels are built only when indices exist. codRecapitulatie is taken from the first
            ' index row and used for every level added below.
            If _dtIndiciRecapitulatie.Count > 0 Then
                Dim codRecapitulatie As Long = CType(_dtIndiciRecapitulatie.Rows(0), dsIndiciRecapitulatii.IndiciCoeficientiRow).CodRecapitulatie
                ' Fixed levels 1 to 3 are added before the query fill. The query returns only
                ' Nivel 4 and above, so the two sets never share a key.
                _dtNivelRecapitulatie.AddNiveluriRow(codRecapitulatie, 1, "Cheltuieli directe", True)
                _dtNivelRecapitulatie.AddNiveluriRow(codRecapitulatie, 2, "Cheltuieli indirecte", True)
                _dtNivelRecapitulatie.AddNiveluriRow(codRecapitulatie, 3, "Beneficiu", True)

                ' The same adapter and connection string are reused by swapping the command text.
                da.SelectCommand.CommandText = sqlDaNiveluri
                da.Fill(_dtNivelRecapitulatie)

                ' Defaults fill only the gaps among levels 4 to 6; for example, if the query
                ' returns only level 5, then levels 4 and 6 get default names.
                If IsNothing(_dtNivelRecapitulatie.FindBycodRecapitulatieNivel(codRecapitulatie, 4)) Then _dtNivelRecapitulatie.AddNiveluriRow(codRecapitulatie, 4, "Diverse cheltuieli 1", True)
                If IsNothing(_dtNivelRecapitulatie.FindBycodRecapitulatieNivel(codRecapitulatie, 5)) Then _dtNivelRecapitulatie.AddNiveluriRow(codRecapitulatie, 5, "Diverse cheltuieli 2", True)
                If IsNothing(_dtNivelRecapitulatie.FindBycodRecapitulatieNivel(codRecapitulatie, 6)) Then _dtNivelRecapitulatie.AddNiveluriRow(codRecapitulatie, 6, "Diverse cheltuieli 3", True)
                ' Marks all rows, including the added defaults, as unchanged so none of them
                ' appear as pending inserts.
                _dtNivelRecapitulatie.AcceptChanges()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Unchecking the previous radio button also raises this event, so only the button becoming
    ''' checked acts. Changing the tab then triggers tcListaResurse_SelectedIndexChanged, which
    ''' reloads the list.
    ''' </summary>
    Private Sub rbtMateriale_CheckedChanged(sender As Object, e As EventArgs) Handles rbtFraht.CheckedChanged, rbtTransport.CheckedChanged, rbtUtilaj.CheckedChanged, rbtManopera.CheckedChanged, rbtMateriale.CheckedChanged
        If CType(sender, RadioButton).Checked = True Then
            Select Case CType(sender, RadioButton).Name
                Case rbtMateriale.Name : tcListaResurse.SelectedTab = tabMateriale
                Case rbtManopera.Name : tcListaResurse.SelectedTab = tabManopera
                Case rbtUtilaj.Name : tcListaResurse.SelectedTab = tabUtilaj
                Case rbtTransport.Name : tcListaResurse.SelectedTab = tabTransport
                Case rbtFraht.Name : tcListaResurse.SelectedTab = tabFraht
            End Select
        End If
    End Sub

    Private Sub tcListaResurse_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tcListaResurse.SelectedIndexChanged
        frmWinDocBase.frmCronometru_startCronometrare()

        ' Reloads when a tree node is selected or the form is a Live_Form. Because Or does not
        ' short-circuit, GetCodNod is evaluated in both cases.
        If trvDevize.GetCodNod <> -1 Or _tipLista = enum_TipEditor.Decontare_Live_Form Then
            fillResurse()

            ' FRMCRONOMETRU, nu stergeti
            frmWinDocBase.frmCronometru_timpIntermediar("fill resurse")
        End If

        ' Stores the tab's Tag, converted to Long, as the initial resource list; a Tag that cannot
        ' convert to Long throws here.
        clsFormatareCheckBox.regKey_DevizD_Value("", "DeschidereInitialaListaResurse") = CType(tcListaResurse.SelectedTab.Tag, Long)
        setNrZecimale()

        ' FRMCRONOMETRU, nu stergeti
        frmWinDocBase.frmCronometru_timpIntermediar("setare numar zecimale")

        ' Characteristics are refreshed with whether this form's resource editor is open and with
        ' the editor's Modificare tab value.
        populeazaCaracteristici(frmEditareResursaLista.isInstanced(Me), frmEditareResursaLista.tabDeschidereExtern.Modificare)

        ' FRMCRONOMETRU, nu stergeti
        frmWinDocBase.frmCronometru_timpIntermediar("setare numar zecimale")

        ' FRMCRONOMETRU, nu stergeti
        frmWinDocBase.frmCronometru_stopCronometrare("fill dupa schimbare tab: " & tcListaResurse.SelectedTab.Text)
    End Sub

#End Region

#Region "Avertizari la salvare"

    ''' <summary>
    ''' Shows the warning only for Decontare_Live_SubForm; every other type returns silently. The
    ''' bifat and rezultat fields of SetAplVolatile are passed with the "Nu ma mai intreba" option.
    ''' </summary>
    Public Sub AfiseazaAvertizarePretReadOnly()
        Select Case _tipLista
            Case enum_TipEditor.Decontare_Live_SubForm
                ' Nu ma mai intreba avertizare...
                With SetAplVolatile.edResListaDecontareModificarePretNepermis
                    MessageBoxCheckReference.Show(.bifat, .rezultat, "Nu ma mai intreba", "Acest tip de decont nu permite modificarea preturilor la resursele decontate.", "Avertisment", MessageBoxButtons.OK, MessageBoxIcon.Information)
                End With
        End Select
    End Sub

#End Region


    ''' <summary>
    ''' Returns True immediately when Save is disabled. Otherwise it asks, defaulting to No. On Yes
    ''' it saves and calls itself again, so True comes back only once Save has become disabled; if
    ''' Save is still enabled, the question repeats. On No it returns False.
    ''' </summary>
    Private Function verificarePreturiSalvatePentruTransfer() As Boolean
        If tsbtnSalvare.Enabled Then 'avem preturi nesalvate
            If MessageBox.Show("Pentru transferul preturilor trebuie ca preturile curente sa fie salvate." & vbNewLine & _
                               "Salvati?", "Salvare necesara...", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2) = System.Windows.Forms.DialogResult.Yes Then
                salvareModificariDacaNuReadOnly(False, Nothing)
                Return verificarePreturiSalvatePentruTransfer()
                ' trebuie sa reverificam daca toate preturile curente au fost salvate
            Else 'salvarea resursei e obligatorie !!!
                Return False
            End If
        Else  'preturile deja sunt salvate
            Return True
        End If
    End Function
End Class
