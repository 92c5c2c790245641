' Shows a composite norm's content in a read-only grid and hosts its parameters form inside a
' panel, either from the catalogue or from one norm placed in an estimate. Instances are created
' only through getInstance, which sets the source fields, embeds frmValPar and loads the grid, in
' that order. Editors that are not dialogs are kept in a shared list, so opening the same
' catalogue norm or the same estimate position again returns the open window. Adding resources
' runs every insert in one transaction and then reloads the grid. The shared helpers take an open
' SqlCommand only as a carrier of its connection and transaction, and build their own commands on
' it.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare

''' <summary>
''' The composite norm editor. A norm of the catalogue (NormaCompusa with its Link_NormaCompusa_*
''' content) or one placed in an estimate (its group in GrupResursa) is shown with its content and
''' its parameters (frmValPar); resources chosen in frmAddArtNew are added to a catalogue norm.
''' getInstance(codNormaCompusa) alone gives the parameters dialog that placing a norm in an
''' estimate shows. The shared members save an estimate's norms into the catalogue
''' (clsSalvatorArticoleDeviz, frmRetetaArticol).
''' </summary>
Public Class frmEditareNormaCompusa

    ''' <summary>
    ''' Chooses which query incarcaContinut runs and which getInstanceIfExists overload can match;
    ''' adaugaResursaNew refuses Deviz editors.
    ''' </summary>
    Public Enum TipSursaEditorNC
        Catalog
        Deviz
    End Enum

    ''' <summary>Whether the clipboard holds something a norm can take (clsCopyPaste).</summary>
    Public Shared Property EnablePaste As Boolean

    ''' <summary>
    ''' Filled in pregateste for non-dialog editors and emptied in FormClosed; the
    ''' getInstanceIfExists overloads search it. Dialog instances are never added, so they are never
    ''' reused.
    ''' </summary>
    Private Shared ReadOnly _deschise As New List(Of frmEditareNormaCompusa)

    ''' <summary>
    ''' Lives inside pnlParametri; after the dialog's OK, callers read the processed values from it.
    ''' </summary>
    Public frmValPar As frmValoriParametriiNorma

    ''' <summary>
    ''' Only the estimate overload of getInstance sets Deviz.
    ''' </summary>
    Private _tipSursa As TipSursaEditorNC = TipSursaEditorNC.Catalog
    Private _codNormaCompusa As Long
    Private _codDeviz As Long
    ''' <summary>
    ''' In Deviz mode this group code is the value matched against the query's codNormaCompusa
    ''' column, which is GR.codGrupResursa.
    ''' </summary>
    Private _codGrupResursa As Long
    Private _pozitieInDeviz As Long
    Private _nivel As Long
    ''' <summary>
    ''' Set only by the estimate overload, to the estimate form that opened the editor.
    ''' </summary>
    Public _formularDeviz As Form

    ''' <summary>
    ''' Private, so pregateste always runs with the fields already set by a getInstance overload.
    ''' </summary>
    Private Sub New()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        dgvContinut.BackgroundColor = SetariFormatare.CuloareFundalTabeleReadOnly
    End Sub

#Region "Instante"

    ''' <summary>The parameters dialog of a catalogue norm: OK keeps the values in frmValPar.</summary>
    Public Shared Function getInstance(ByVal codNormaCompusa As Long) As frmEditareNormaCompusa
        ' No lookup and no registration, so two calls give two independent dialogs.
        Dim frm As New frmEditareNormaCompusa
        frm._codNormaCompusa = codNormaCompusa
        frm.frmValPar = New frmValoriParametriiNorma(codNormaCompusa)
        frm.pregateste(True)
        Return frm
    End Function

    ''' <summary>The editor of a catalogue norm (from its chapter, codCapitol, when opened from the indicators).</summary>
    Public Shared Function getInstance(ByVal codNormaCompusa As Long, ByVal codCapitol As Long, ByVal arboreGenealogic As Object) As frmEditareNormaCompusa
        ' Returns the editor already open for this catalogue norm, leaving its state as it is.
        Dim frm As frmEditareNormaCompusa = getInstanceIfExists(codNormaCompusa)
        If frm IsNot Nothing Then Return frm
        frm = New frmEditareNormaCompusa
        frm._codNormaCompusa = codNormaCompusa
        frm.frmValPar = New frmValoriParametriiNorma(codNormaCompusa)
        frm.pregateste(False)
        Return frm
    End Function

    ''' <summary>The editor of a norm placed in an estimate (its line of the estimate's body).</summary>
    Public Shared Function getInstance(ByVal drwCD As dsDeviz.corpDevizRow, ByVal frmDeviz As Form) As frmEditareNormaCompusa
        ' As frmRetetaArticol reads a line: its group from the column of the level above, its position from Poz_0.
        Dim codGrupResursa As Long = Optim.getLongValue(drwCD("CR_" & (drwCD.Nivel - 1)))
        Dim pozitieInDeviz As Long = Optim.getLongValue(drwCD.Poz_0)
        ' When an editor already matches these four values it is returned as is, so a different
        ' frmDeviz from this caller does not replace its _formularDeviz.
        Dim frm As frmEditareNormaCompusa = getInstanceIfExists(drwCD.codDeviz, codGrupResursa, pozitieInDeviz, drwCD.Nivel)
        If frm IsNot Nothing Then Return frm
        frm = New frmEditareNormaCompusa
        frm._tipSursa = TipSursaEditorNC.Deviz
        frm._codDeviz = drwCD.codDeviz
        frm._codGrupResursa = codGrupResursa
        frm._pozitieInDeviz = pozitieInDeviz
        frm._nivel = drwCD.Nivel
        frm._formularDeviz = frmDeviz
        ' The parameters come from the estimate's own group, identified by estimate, group and
        ' position.
        frm.frmValPar = New frmValoriParametriiNorma(drwCD.codDeviz, codGrupResursa, pozitieInDeviz)
        ' Opens in the same MDI container as the estimate; with no estimate form it stays a
        ' top-level window.
        If frmDeviz IsNot Nothing Then frm.MdiParent = frmDeviz.MdiParent
        frm.pregateste(False)
        Return frm
    End Function

    ''' <summary>
    ''' Only Catalog editors match, so an estimate editor whose group code equals this norm code is
    ''' not returned.
    ''' </summary>
    Public Shared Function getInstanceIfExists(ByVal codNormaCompusa As Long) As frmEditareNormaCompusa
        For Each frm As frmEditareNormaCompusa In _deschise
            If frm._tipSursa = TipSursaEditorNC.Catalog AndAlso frm._codNormaCompusa = codNormaCompusa Then Return frm
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' All four values must match; the same group at another position or level gets its own editor.
    ''' </summary>
    Public Shared Function getInstanceIfExists(ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal pozitieInDeviz As Long, ByVal nivel As Long) As frmEditareNormaCompusa
        For Each frm As frmEditareNormaCompusa In _deschise
            If frm._tipSursa = TipSursaEditorNC.Deviz AndAlso frm._codDeviz = codDeviz AndAlso frm._codGrupResursa = codGrupResursa _
               AndAlso frm._pozitieInDeviz = pozitieInDeviz AndAlso frm._nivel = nivel Then Return frm
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' A form must stop being top-level before it can be added to a control collection, and it
    ''' stays hidden until Show is called, hence this order. caDialog shows OK and Cancel and keeps
    ''' the instance out of the shared list.
    ''' </summary>
    Private Sub pregateste(ByVal caDialog As Boolean)
        frmValPar.TopLevel = False
        frmValPar.FormBorderStyle = FormBorderStyle.None
        frmValPar.Dock = DockStyle.Fill
        pnlParametri.Controls.Add(frmValPar)
        frmValPar.Show()
        btnOK.Visible = caDialog
        btnRenunta.Visible = caDialog
        If caDialog Then
            Me.Text = "Parametrii normei compuse"
        Else
            ' Registered before it is shown, so a second getInstance right after finds it.
            _deschise.Add(Me)
        End If
        ' Runs last because it needs _tipSursa and the codes that the caller set before
        ' pregateste.
        incarcaContinut()
    End Sub

    Private Sub frmEditareNormaCompusa_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        ' Removing a dialog instance that was never listed just does nothing.
        _deschise.Remove(Me)
    End Sub

#End Region

#Region "Continut"

    ''' <summary>
    ''' Builds a fresh DataTable on every call; the adapter opens and closes the connection itself
    ''' during Fill. Only the catalogue branch sets the header label.
    ''' </summary>
    Private Sub incarcaContinut()
        Dim dt As New DataTable
        Using cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim da As SqlDataAdapter
            If _tipSursa = TipSursaEditorNC.Catalog Then
                da = New SqlDataAdapter(sqlContinutCatalog, cnn)
                da.SelectCommand.Parameters.AddWithValue("@cod", _codNormaCompusa)
                ' The header reads as "Simbol - Denumire" of the norm.
                Dim antet As Object = utilDB.executeScalar("SELECT Simbol + ' - ' + Denumire FROM NormaCompusa WHERE codNormaCompusa = " & _codNormaCompusa)
                lblNorma.Text = Optim.getStringValue(antet)
            Else
                ' The shared query ends with its FROM alias, so the WHERE can be appended; Sursa
                ' <> 'NC' drops the norm's own header row and leaves only its resources.
                da = New SqlDataAdapter(getSqlsFillNormaCompusaDeviz(_nivel, _codDeviz.ToString) & vbCrLf & _
                                        "WHERE codNormaCompusa = @cod AND PozitieInDeviz = @pozitie AND Sursa <> 'NC'" & vbCrLf & _
                                        "ORDER BY Pozitie", cnn)
                da.SelectCommand.Parameters.AddWithValue("@cod", _codGrupResursa)
                da.SelectCommand.Parameters.AddWithValue("@pozitie", _pozitieInDeviz)
            End If
            ' For the catalogue query, the single @cod value serves all five branches of the
            ' union.
            da.Fill(dt)
        End Using
        ' Replacing the DataSource is what adaugaResursaNew relies on when it reads the table back
        ' to find the highest Pozitie.
        dgvContinut.DataSource = dt
    End Sub

    ''' <summary>
    ''' One branch per link table, all with the same six columns; articles take Simbol instead of
    ''' codEx. The final ORDER BY sorts the whole union, so resource types interleave by Pozitie.
    ''' </summary>
    Private Shared ReadOnly Property sqlContinutCatalog() As String
        Get
            Return "SELECT L.Pozitie, 'Material' AS Tip, R.codEx AS Simbol, R.Denumire, R.UM, L.Cantitate FROM Link_NormaCompusa_Material L INNER JOIN MaterialTehnologic R ON R.codMaterial = L.codMaterial WHERE L.codNormaCompusa = @cod" & vbCrLf & _
                   "UNION ALL SELECT L.Pozitie, 'Manopera', R.codEx, R.Denumire, R.UM, L.Cantitate FROM Link_NormaCompusa_Manopera L INNER JOIN Manopera R ON R.codManopera = L.codManopera WHERE L.codNormaCompusa = @cod" & vbCrLf & _
                   "UNION ALL SELECT L.Pozitie, 'Utilaj', R.codEx, R.Denumire, R.UM, L.Cantitate FROM Link_NormaCompusa_Utilaj L INNER JOIN Utilaj R ON R.codUtilaj = L.codUtilaj WHERE L.codNormaCompusa = @cod" & vbCrLf & _
                   "UNION ALL SELECT L.Pozitie, 'Transport', R.codEx, R.Denumire, R.UM, L.Cantitate FROM Link_NormaCompusa_Transport L INNER JOIN Transport R ON R.codTransport = L.codTransport WHERE L.codNormaCompusa = @cod" & vbCrLf & _
                   "UNION ALL SELECT L.Pozitie, 'Articol', R.Simbol, R.Denumire, R.UM, L.Cantitate FROM Link_NormaCompusa_Variante L INNER JOIN Variante R ON R.codVarianta = L.codVarianta WHERE L.codNormaCompusa = @cod" & vbCrLf & _
                   "ORDER BY Pozitie"
        End Get
    End Property

    ''' <summary>Adds the resources chosen in frmAddArtNew to the end of a catalogue norm.</summary>
    Public Function adaugaResursaNew(ByVal resurse As List(Of frmAddArtNew.ResurseSelectate)) As Boolean
        ' Returns False so the caller knows nothing was added.
        If _tipSursa <> TipSursaEditorNC.Catalog Then
            MessageBox.Show("Resursele se adauga in norma compusa din catalog.", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Return False
        End If
        Using cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            ' All inserts share this transaction, so either every chosen resource is added or none
            ' is.
            Dim tran As SqlTransaction = cnn.BeginTransaction
            ' This command is never executed here; adaugaInContinut builds its own commands on its
            ' connection and transaction.
            Dim cmm As New SqlCommand("", cnn, tran)
            cmm.CommandTimeout = cnn.ConnectionTimeout
            Try
                Dim pozitie As Long = 0
                ' The highest position is taken from the loaded grid over all resource types; an
                ' empty norm gives 0, so the first new resource gets 1.
                For Each dr As DataRow In CType(dgvContinut.DataSource, DataTable).Rows
                    pozitie = Math.Max(pozitie, Optim.getLongValue(dr("Pozitie")))
                Next
                For Each r As frmAddArtNew.ResurseSelectate In resurse
                    ' Example: loaded positions 1, 2 and 5 with three chosen resources give 6, 7
                    ' and 8.
                    pozitie += 1
                    adaugaInContinut(_codNormaCompusa, r.codResursa, r.tipResursa, r.Cantitate, pozitie, False, cmm)
                Next
                tran.Commit()
            Catch
                tran.Rollback()
                Throw
            End Try
        End Using
        ' Reloading keeps the grid in step with the database, which the next call's
        ' highest-position scan depends on.
        incarcaContinut()
        Return True
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The values typed in the parameters' grid, computed as the dialog's own OK computes them.
        frmValPar.proceseazaParametrii()
        ' Set before Close, so ShowDialog returns OK and the caller knows frmValPar holds
        ' processed values.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        ' Cancel leaves frmValPar's values unprocessed.
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "Salvarea normelor din deviz in catalog"

    ''' <summary>
    ''' The content of the composite norms of the estimates (coduriDeviz) at a group level, one row
    ''' per resource of a norm and one row per norm (Sursa 'NC'), with the columns of
    ''' dsNormeCompuse.ContinutNormaCompusa. It ends with its FROM, so that a WHERE can follow.
    ''' </summary>
    Public Shared Function getSqlsFillNormaCompusaDeviz(ByVal nivel As Long, ByVal coduriDeviz As String) As String
        ' coduriDeviz is pasted into IN (...) as text, so it must be a comma-separated list of
        ' numbers. The first branch gives one header row per group, with Pozitie 0, Cantitate 1,
        ' Tip NormaCompusa and Sursa 'NC'; the second gives the group's resources, with codParinte
        ' set to the group. In a UNION the column names and types come from the first SELECT,
        ' hence the aliases and casts there.
        Return "SELECT * FROM (" & vbCrLf & _
               "   SELECT GR.codDeviz, GR.PozitieInDeviz, GR.codGrupResursa AS codNormaCompusa, GR.codGrupResursa AS codResursa, 0 AS Pozitie," & vbCrLf & _
               "       CAST(NULL AS bigint) AS codParinte, GR.codSursa, CAST(GR.PozitieInDeviz AS varchar(20)) AS PozitieStr, GR.Simbol, GR.Denumire, GR.UM," & vbCrLf & _
               "       CAST(1 AS float) AS Cantitate, " & CLng(enum_TipResursaSelectat.NormaCompusa) & " AS Tip, CAST(NULL AS varchar(255)) AS Reteta, CAST(NULL AS int) AS PozitieReteta," & vbCrLf & _
               "       CAST(0 AS bit) AS CereMaterialLista, CAST(NULL AS varchar(max)) AS FormulaCantitateNC, 'NC' AS Sursa" & vbCrLf & _
               "   FROM GrupResursa AS GR" & vbCrLf & _
               "   WHERE GR.codDeviz IN (" & coduriDeviz & ") AND GR.Nivel = " & nivel & vbCrLf & _
               "   UNION ALL" & vbCrLf & _
               "   SELECT L.codDeviz, L.PozitieInDeviz, L.codGrupResursa, L.codResursa, L.PozitieInArticol," & vbCrLf & _
               "       L.codGrupResursa, R.codSursa, CAST(L.PozitieInArticol AS varchar(20)), R.Simbol, R.denumire, R.UM," & vbCrLf & _
               "       L.Cantitate, R.tip, NULL, NULL, CAST(0 AS bit), L.FormulaCantitateNC, L.Sursa" & vbCrLf & _
               "   FROM GrupResursa AS GR INNER JOIN Link_GrupResursa_Resursa AS L ON L.codDeviz = GR.codDeviz AND L.codGrupResursa = GR.codGrupResursa AND L.PozitieInDeviz = GR.PozitieInDeviz" & vbCrLf & _
               "       INNER JOIN Resursa AS R ON R.codDeviz = L.codDeviz AND R.codResursa = L.codResursa" & vbCrLf & _
               "   WHERE GR.codDeviz IN (" & coduriDeviz & ") AND GR.Nivel = " & nivel & vbCrLf & _
               ") AS ContinutNormaCompusa"
    End Function

    ''' <summary>
    ''' Whether the catalogue already holds this resource, article or norm under the criterion
    ''' (symbol, unit, name); when it does, codSursa becomes its code.
    ''' </summary>
    Friend Shared Function existaParinte(ByRef codSursa As Long, ByVal simbol As String, ByVal denumire As String, ByVal um As String, ByVal tip As Long, _
                                         ByVal criteriuEchivalare As frmConfigurareSalvare.enum_CriteriuEchivalare, ByVal cmm As SqlCommand) As Boolean
        ' Resources default to codEx and UM; articles and norms use Simbol, and norms use the Um
        ' column.
        Dim tabel, coloanaCod, coloanaSimbol, coloanaUM As String
        coloanaSimbol = "codEx"
        coloanaUM = "UM"
        Select Case CType(tip, enum_TipResursaSelectat)
            Case enum_TipResursaSelectat.Material : tabel = "MaterialTehnologic" : coloanaCod = "codMaterial"
            Case enum_TipResursaSelectat.Manopera : tabel = "Manopera" : coloanaCod = "codManopera"
            Case enum_TipResursaSelectat.Utilaj : tabel = "Utilaj" : coloanaCod = "codUtilaj"
            Case enum_TipResursaSelectat.Transport : tabel = "Transport" : coloanaCod = "codTransport"
            Case enum_TipResursaSelectat.ListaResurse : tabel = "ListaResurse" : coloanaCod = "codListaResurse"
            Case enum_TipResursaSelectat.Articol : tabel = "Variante" : coloanaCod = "codVarianta" : coloanaSimbol = "Simbol"
            Case enum_TipResursaSelectat.NormaCompusa : tabel = "NormaCompusa" : coloanaCod = "codNormaCompusa" : coloanaSimbol = "Simbol" : coloanaUM = "Um"
            Case Else
                ' Types with no catalogue table throw before any query runs.
                Throw New Exception("Caz neprevazut: " & tip)
        End Select

        Dim conditie As String
        ' Any criterion other than the three listed matches by name and unit.
        Select Case criteriuEchivalare
            Case frmConfigurareSalvare.enum_CriteriuEchivalare.Simbol
                conditie = coloanaSimbol & " = @simbol"
            Case frmConfigurareSalvare.enum_CriteriuEchivalare.SimbolUm
                conditie = coloanaSimbol & " = @simbol AND " & coloanaUM & " = @um"
            Case frmConfigurareSalvare.enum_CriteriuEchivalare.SimbolDenumireUm
                conditie = coloanaSimbol & " = @simbol AND Denumire = @denumire AND " & coloanaUM & " = @um"
            Case Else
                conditie = "Denumire = @denumire AND " & coloanaUM & " = @um"
        End Select

        ' Runs inside the caller's transaction, so it also finds rows inserted earlier in that
        ' transaction. With several matches TOP (1) gives one of them, in no set order.
        Dim cmd As New SqlCommand("SELECT TOP (1) " & coloanaCod & " FROM " & tabel & " WHERE " & conditie, cmm.Connection, cmm.Transaction)
        cmd.CommandTimeout = cmm.Connection.ConnectionTimeout
        ' Nothing becomes an empty string, so each parameter always has a value whichever
        ' criterion is used.
        cmd.Parameters.AddWithValue("@simbol", If(simbol, String.Empty))
        cmd.Parameters.AddWithValue("@denumire", If(denumire, String.Empty))
        cmd.Parameters.AddWithValue("@um", If(um, String.Empty))
        ' Long.MinValue marks no row; codSursa is then left as the caller passed it, which is how
        ' SalvareContinutNC falls back to the row's own code.
        Dim gasit As Long = Optim.getLongValue(cmd.ExecuteScalar, Long.MinValue)
        If gasit = Long.MinValue Then Return False
        codSursa = gasit
        Return True
    End Function

    ''' <summary>
    ''' Writes into the catalogue norm codSursa the content that an estimate's norm (codDeviz,
    ''' codNormaCompusa, pozitieInDeviz) has in dtContinut: each resource or article by its
    ''' catalogue equivalent under criteriuEchivalare_resurse, or by its own source code.
    ''' </summary>
    Friend Shared Sub SalvareContinutNC(ByVal dtContinut As dsNormeCompuse.ContinutNormaCompusaDataTable, ByVal codDeviz As Long, ByVal codNormaCompusa As Long, ByVal pozitieInDeviz As Long, _
                                        ByVal codSursa As Long, ByVal criteriuEchivalare As frmConfigurareSalvare.enum_CriteriuEchivalare, _
                                        ByVal criteriuEchivalare_resurse As frmConfigurareSalvare.enum_CriteriuEchivalare, ByVal cmm As SqlCommand, ByVal tipSursa As TipSursaEditorNC)
        ' Positions restart at 1 for each saved norm and follow the order of Pozitie, whatever
        ' numbers the estimate used.
        Dim pozitie As Long = 0
        ' Only the resources of this one norm are taken; the 'NC' filter drops its header row.
        For Each dr As dsNormeCompuse.ContinutNormaCompusaRow In dtContinut.Select("codDeviz = " & codDeviz & " AND codNormaCompusa = " & codNormaCompusa & _
                                                                                   " AND PozitieInDeviz = " & pozitieInDeviz & " AND Sursa <> 'NC'", "Pozitie")
            Dim tip As enum_TipResursaSelectat = CType(dr.Tip, enum_TipResursaSelectat)
            ' Starts as the row's own source code and is replaced by the catalogue code when
            ' existaParinte finds an equivalent.
            Dim codResursa As Long = dr.codSursa
            existaParinte(codResursa, dr.Simbol, dr.Denumire, dr(dtContinut.UMColumn.ColumnName).ToString, tip, _
                          CType(IIf(tip = enum_TipResursaSelectat.Articol, criteriuEchivalare, criteriuEchivalare_resurse), frmConfigurareSalvare.enum_CriteriuEchivalare), cmm)
            pozitie += 1
            ' Rows are written one by one through the caller's command, so the caller's
            ' transaction decides whether they are kept.
            adaugaInContinut(codSursa, codResursa, tip, Optim.getDecimalValue(dr.Cantitate), pozitie, Optim.getBoolValue(dr("CereMaterialLista")), cmm)
        Next
    End Sub

    ''' <summary>Puts a resource (or an article) into a catalogue norm's content.</summary>
    Private Shared Sub adaugaInContinut(ByVal codNormaCompusa As Long, ByVal codResursa As Long, ByVal tip As enum_TipResursaSelectat, ByVal cantitate As Decimal, _
                                        ByVal pozitie As Long, ByVal cereMaterialLista As Boolean, ByVal cmm As SqlCommand)
        ' Material, labour, equipment, transport and articles go to their own link table; any
        ' other type throws, and undoing earlier inserts is left to the caller's transaction.
        Dim sql As String
        Select Case tip
            Case enum_TipResursaSelectat.Material
                sql = "INSERT INTO Link_NormaCompusa_Material (codNormaCompusa, codMaterial, Cantitate, Pozitie) VALUES (@nc, @cod, @cantitate, @pozitie)"
            Case enum_TipResursaSelectat.Manopera
                sql = "INSERT INTO Link_NormaCompusa_Manopera (codNormaCompusa, codManopera, Cantitate, Pozitie) VALUES (@nc, @cod, @cantitate, @pozitie)"
            Case enum_TipResursaSelectat.Utilaj
                sql = "INSERT INTO Link_NormaCompusa_Utilaj (codNormaCompusa, codUtilaj, Cantitate, Pozitie) VALUES (@nc, @cod, @cantitate, @pozitie)"
            Case enum_TipResursaSelectat.Transport
                sql = "INSERT INTO Link_NormaCompusa_Transport (codNormaCompusa, codTransport, Cantitate, Pozitie) VALUES (@nc, @cod, @cantitate, @pozitie)"
            Case enum_TipResursaSelectat.Articol
                sql = "INSERT INTO Link_NormaCompusa_Variante (codNormaCompusa, codVarianta, Cantitate, CereMaterialLista, Pozitie) VALUES (@nc, @cod, @cantitate, @cere, @pozitie)"
            Case Else
                Throw New Exception("O norma compusa nu poate contine: " & tip.ToString)
        End Select
        ' Shares the caller's connection and transaction instead of opening its own.
        Dim cmd As New SqlCommand(sql, cmm.Connection, cmm.Transaction)
        cmd.CommandTimeout = cmm.Connection.ConnectionTimeout
        cmd.Parameters.AddWithValue("@nc", codNormaCompusa)
        cmd.Parameters.AddWithValue("@cod", codResursa)
        cmd.Parameters.AddWithValue("@cantitate", cantitate)
        ' Added for every type, but only the Variante insert refers to @cere.
        cmd.Parameters.AddWithValue("@cere", cereMaterialLista)
        cmd.Parameters.AddWithValue("@pozitie", pozitie)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>Puts a resource into a resource list of the catalogue (Link_ListaResurse_*), at pozitie.</summary>
    Public Shared Sub addLinkLista(ByVal codListaResurse As Long, ByVal codResursa As Long, ByVal pozitie As Long, ByVal tip As enum_TipResursaSelectat, ByVal cmm As SqlCommand)
        ' Only the four plain resource types can join a list; anything else throws before the
        ' insert.
        Dim tabel, coloana As String
        Select Case tip
            Case enum_TipResursaSelectat.Material : tabel = "Link_ListaResurse_Material" : coloana = "codMaterial"
            Case enum_TipResursaSelectat.Manopera : tabel = "Link_ListaResurse_Manopera" : coloana = "codManopera"
            Case enum_TipResursaSelectat.Utilaj : tabel = "Link_ListaResurse_Utilaj" : coloana = "codUtilaj"
            Case enum_TipResursaSelectat.Transport : tabel = "Link_ListaResurse_Transport" : coloana = "codTransport"
            Case Else
                Throw New Exception("O lista de resurse nu poate contine: " & tip.ToString)
        End Select
        ' Tip is stored as the enum's integer value next to the resource code.
        Dim cmd As New SqlCommand("INSERT INTO " & tabel & " (codListaResurse, " & coloana & ", Pozitie, Tip) VALUES (@lista, @cod, @pozitie, @tip)", cmm.Connection, cmm.Transaction)
        cmd.CommandTimeout = cmm.Connection.ConnectionTimeout
        cmd.Parameters.AddWithValue("@lista", codListaResurse)
        cmd.Parameters.AddWithValue("@cod", codResursa)
        cmd.Parameters.AddWithValue("@pozitie", pozitie)
        cmd.Parameters.AddWithValue("@tip", CInt(tip))
        cmd.ExecuteNonQuery()
    End Sub

#End Region

End Class
