' Writes an edited estimate (deviz) or settlement (decont) back to the database. Salvare first
' stores editor state through SaveDetaliiDeviz and recalculates. It then opens a serializable
' transaction, calls copyInfo with the working code first and the source code second, and
' refreshes the source's Structura row, retrying up to five times when SQL Server reports a
' deadlock. CloneSursa builds that working copy: it inserts fresh Structura and deviz/decont rows,
' points _codDeviz or _codDecont at the new code, and copies the source into it with copyInfo.
' SetSaveRequired and GetSaveRequired keep the _SaveRequired flag and the save button and menu
' item in step.
Option Compare Text

Imports System.Data.Sql
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dsUtileAplicatie
Imports GarneTo.Utilitare.GridControl
Imports FormatareControale
Imports GarneTo.Utilitare.Optim

Partial Public Class frmDeviz
    Inherits Form

    Public Sub Salvare()
        ' Does nothing until setup has finished.
        If Not (_mysetupTerminat) Then Exit Sub
        ' A deviz editor whose code equals codDevizInexistent is handed to SalvareCaDeviz instead
        ' of this path.
        If cod = codDevizInexistent AndAlso tipEditor = GarneTo.Utilitare.enum_TipEditor.Deviz Then
            SalvareCaDeviz()
            Exit Sub
        End If
        ' Editor state is written first, by its own statements and before any transaction exists
        ' below, so it stays written even if the transaction later fails.
        SaveDetaliiDeviz()

        ' Attempt counter for the deadlock retry loop; together with IncercamSalvarea it bounds
        ' the loop at five tries.
        Dim numarIncercariSalvare As Integer
        Dim IncercamSalvarea As Boolean = True
        Dim sCmd As String = ""
        Dim codDeviz As Long, codDecont As Long
        Dim codDevizStructura As Long

        ' Picks the working code and the source code for copyInfo. For the deviz family, codDeviz
        ' is the edited copy (_codDeviz) and codDecont holds the source deviz (_codDevizSursa);
        ' for a decont both hold decont codes. Editor type -1 sets nothing, leaving both codes 0
        ' and sCmd empty.
        Select Case _tipEditor
            Case -1

            Case GarneTo.Utilitare.enum_TipEditor.Deviz, GarneTo.Utilitare.enum_TipEditor.CheltuialaSablonDeviz, GarneTo.Utilitare.enum_TipEditor.lucrariObligatoriiDeviz, GarneTo.Utilitare.enum_TipEditor.Antemasuratoare
                codDeviz = _codDeviz
                codDecont = _codDevizSursa
                ' Flips positive codRecapitulatie values to negative for the working deviz; rows
                ' already negative are left out by the >0 filter.
                sCmd = "UPDATE Recapitulatie SET codRecapitulatie=-codRecapitulatie WHERE codRecapitulatie>0 AND codDeviz=" & _codDeviz
            Case GarneTo.Utilitare.enum_TipEditor.Decont
                codDeviz = _codDecont
                codDecont = _codDecontSursa
                sCmd = "UPDATE RecapitulatieDecont SET codRecapitulatie=-codRecapitulatie WHERE codRecapitulatie>0 AND codDecont=" & _codDecont
        End Select
        ' Runs the same recalculation as the Calcul toolbar button before saving, except for a
        ' decont whose _coduriDeviz is empty.
        If Not (_tipEditor = GarneTo.Utilitare.enum_TipEditor.Decont And _coduriDeviz.Length = 0) Then
            Call tsbtnCalcul_Click(New Object, New EventArgs)
        End If

        Do While IncercamSalvarea
            numarIncercariSalvare = numarIncercariSalvare + 1
            ' A sixth pass means five attempts have failed; the user is warned and the loop ends
            ' without saving.
            If numarIncercariSalvare = 6 Then
                MessageBox.Show("Sistem suprasolicitat! Reapelati functia de salvare!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Do
            End If

            Dim cn As New SqlConnection(_EdDevizDataBaseConnectionString)
            ' On the first pass sCmd is the Recapitulatie update chosen above. It is sent through
            ' cn before Open and outside the transaction begun below, so the rollback in Finally
            ' does not undo it.
            utilDB.executeNonQuery(sCmd, cn)
            cn.Open()

            ' utilizam commit intermediar sa evitam blocaje
            Dim tr As SqlTransaction = cn.BeginTransaction(IsolationLevel.Serializable)
            ' Serializable isolation holds range locks until commit, which is how concurrent saves
            ' can end as deadlock victims; the Catch below retries those.
            Try
                ' Argument order is working code, then source code; CloneSursa calls copyInfo with
                ' source first and clone second.
                copyInfo(cn, tr, codDeviz, codDecont)

                ' Only the plain Deviz editor takes this branch; every other editor type,
                ' including Antemasuratoare and the template types, goes to the Decont-style
                ' branch below.
                If _tipEditor = GarneTo.Utilitare.enum_TipEditor.Deviz Then
                    sCmd = ""
                    ' Builds the SET list from Structura columns that exist in the cached schema
                    ' and appear in this cost/rate list; any other column hits Case Else and is
                    ' skipped. Example: if only CursEuro and Valoare exist, sCmd gets the two
                    ' pieces 'S.CursEuro = D.CursEuro, ' and 'S.Valoare = D.Valoare, '.
                    For Each rowColoane As DataRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name='Structura'")
                        Select Case rowColoane("column_name").ToString.ToLower
                            Case "CheltDirMaterial".ToLower
                            Case "CheltDirManopera".ToLower
                            Case "CheltDirUtilaj".ToLower
                            Case "CheltDirTransport".ToLower
                            Case "CheltDirUtilajElectric".ToLower
                            Case "CheltDirUtilajTermic".ToLower
                            Case "CursEuro".ToLower
                            Case "DataCurs".ToLower
                            Case "Valoare".ToLower
                            Case Else
                                Continue For
                        End Select
                        sCmd &= vbNewLine & "       S." & rowColoane("column_name").ToString & " = D." & rowColoane("column_name").ToString & ", "
                    Next
                    ' Substring drops the trailing ', ' of the last assignment. At least one
                    ' listed column must exist; with none, sCmd is empty, Substring gets length -2
                    ' and throws. The update targets the Structura row of the source deviz
                    ' (codDecont).
                    sCmd = "   UPDATE S " & vbNewLine & _
                                    "   SET " & sCmd.Substring(0, sCmd.Length - 2) & vbNewLine & _
                                    "   FROM Structura S INNER JOIN Deviz D ON D.codStructura=S.codStructura " & vbNewLine & _
                                    "   WHERE D.codDeviz=" & codDecont
                    Dim o As Object = utilDB.executeNonQuery(sCmd, cn, tr)


                    ' Walks up two levels from the source deviz's Structura row: its parent, then
                    ' the parent's parent. Example: deviz on structure 50, parent 20, grandparent
                    ' 5 gives codNivel1ParentDevizStructura = 5.
                    codDevizStructura = getLongValue(utilDB.executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz=" & codDecont, cn, tr))
                    Dim codParentDevizStructura As Long = getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codDevizStructura, cn, tr))
                    Dim codNivel1ParentDevizStructura As Long = getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codParentDevizStructura, cn, tr))
                    ' With automatic investment calculation on, the devize under the grandparent
                    ' node are recalculated inside this transaction; otherwise the grandparent is
                    ' only marked with InvestitieCalculata=0.
                    If SetariFormatare.CalculAutomatInvestitie Then
                        'Investitii Automat
                        Dim coduriStructura As String = codNivel1ParentDevizStructura.ToString()
                        ' The grandparent code is concatenated directly with the string returned
                        ' for its substructures, and that code list is turned into deviz codes for
                        ' CalculareDevize.
                        Dim coduriDeviz As String = coduriStructura & UtilInv.getCoduriSubStructuri(codNivel1ParentDevizStructura.ToString(), cn, tr)
                        Dim CoduriDevize As String = UtilInv.getCoduriDeviz(coduriDeviz, cn, tr)
                        Dim cmdDeviz As New SqlCommand("", cn, tr)
                        ' The recalculation command takes the connection's timeout value as its
                        ' CommandTimeout, both in seconds.
                        cmdDeviz.CommandTimeout = cn.ConnectionTimeout
                        utilCalculDecontDeviz.CalculareDevize(CoduriDevize, cmdDeviz)
                    Else
                        sCmd = "       UPDATE Structura " & vbNewLine & _
                               "       SET InvestitieCalculata=0 " & vbNewLine & _
                               "       WHERE codStructura=" & codNivel1ParentDevizStructura
                        utilDB.executeNonQuery(sCmd, cn, tr)
                    End If
                Else
                    ' Decont-style branch: first copies descriptive and price-index fields from
                    ' the Decont row into its Structura row, using the same exists-in-schema
                    ' filter as the deviz branch.
                    sCmd = ""
                    For Each rowColoane As DataRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name='Structura'")
                        Select Case rowColoane("column_name").ToString.ToLower
                            Case "Denumire".ToLower
                            Case "Data".ToLower
                            Case "dataCurs".ToLower
                            Case "cursEuro".ToLower
                            Case "DataSalariuMediu".ToLower
                            Case "SalariuMediu".ToLower
                            Case "DataEnergie".ToLower
                            Case "PretEnergie".ToLower
                            Case "DataPretCarburant".ToLower
                            Case "PretCarburant".ToLower
                            Case "DataIndiceTotal".ToLower
                            Case "PretEnergie".ToLower
                            Case "ValoareIndiceTotal".ToLower
                            Case "ValoareIndiceTotalEnergie".ToLower
                            Case "ValoareIndiceTotalCarburant".ToLower
                            Case "TVA".ToLower
                            Case Else
                                Continue For
                        End Select
                        sCmd &= vbNewLine & "       S." & rowColoane("column_name").ToString & " = D." & rowColoane("column_name").ToString & ", "
                    Next
                    ' Same trailing ', ' trim and same need for at least one matching column as
                    ' the deviz branch; codDecont is the source code chosen at the top of the
                    ' method.
                    sCmd = "   UPDATE S " & vbNewLine & _
                                    "   SET " & sCmd.Substring(0, sCmd.Length - 2) & vbNewLine & _
                                    "   FROM Structura S INNER JOIN Decont D ON D.codStructura=S.codStructura" & vbNewLine & _
                                    "   WHERE D.codDecont=" & codDecont

                    Dim o As Object = utilDB.executeNonQuery(sCmd, cn, tr)

                    sCmd = ""

                    ' Second pass copies the direct-cost columns and Valoare, taken this time from
                    ' Link_Decont_Deviz rather than Decont.
                    For Each rowColoane As DataRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name='Structura'")
                        Select Case rowColoane("column_name").ToString.ToLower
                            Case "CheltDirMaterial".ToLower
                            Case "CheltDirManopera".ToLower
                            Case "CheltDirUtilaj".ToLower
                            Case "CheltDirTransport".ToLower
                            Case "CheltDirUtilajElectric".ToLower
                            Case "CheltDirUtilajTermic".ToLower
                            Case "Valoare".ToLower
                            Case Else
                                Continue For

                        End Select
                        sCmd &= vbNewLine & "       S." & rowColoane("column_name").ToString & " = LDD." & rowColoane("column_name").ToString & ", "

                    Next
                    ' Joins Structura through Decont to Link_Decont_Deviz on codDecont, so the
                    ' cost values come from the link rows of the source decont.
                    sCmd = "   UPDATE S " & vbNewLine & _
                                 "   SET " & sCmd.Substring(0, sCmd.Length - 2) & vbNewLine & _
                                 "   FROM Structura S " & vbNewLine & _
                                 "       INNER JOIN Decont D" & vbNewLine & _
                                 "            ON D.codStructura = S.codStructura" & vbNewLine & _
                                 "       INNER JOIN Link_Decont_Deviz LDD" & vbNewLine & _
                                 "            ON LDD.codDecont  = D.codDecont" & vbNewLine & _
                                 "       " & vbNewLine & _
                                 "   WHERE D.codDecont=" & codDecont

                    o = utilDB.executeNonQuery(sCmd, cn, tr)

                End If

                ' Commit ends the transaction; IncercamSalvarea=False then stops the loop once
                ' Finally has run.
                tr.Commit()


                cn.Close()
                IncercamSalvarea = False
            Catch ex As Exception
                ' A deadlock is recognised only by this English SQL Server message text. Then the
                ' transaction is rolled back with errors ignored, the connection closed, and the
                ' loop retries after 250 ms. Any other error is rethrown as a new Exception
                ' carrying only the message, which ends the loop.
                If ex.Message.IndexOf("was deadlocked on lock resources with another process and has been chosen as the deadlock victim. Rerun the transaction.") > -1 Then
                    Try
                        tr.Rollback()
                    Catch
                    End Try
                    cn.Close()
                    IncercamSalvarea = True
                    Threading.Thread.Sleep(250)

                Else
                    Throw New Exception(ex.Message)
                End If
            Finally
                ' Finally runs after every attempt: success, deadlock retry or rethrow. This
                ' Rollback succeeds only when a non-deadlock error left the transaction open;
                ' after Commit or the Catch's rollback it throws and is ignored, leaving
                ' AmFacutRollBackul False.
                Dim AmFacutRollBackul As Boolean = False
                Try
                    tr.Rollback()
                    AmFacutRollBackul = True
                Catch
                End Try
                cn.Close()
                ' The tree, previous decont quantities, deviz body and totals are refreshed after
                ' every attempt, so the view reloads even when the save failed or will be retried.
                If Not (_editorSP Is Nothing) Then
                    _editorSP.FillTree()
                End If
                SetSaveRequired = False


                If tipEditor = GarneTo.Utilitare.enum_TipEditor.Decont Then
                    CalculareCantitatiAnterioareDecontSursa()

                End If
                fillCorpDeviz(True, "")
                setTotaluriEditor()
                ' SetSaveRequired is cleared above and then set to AmFacutRollBackul, so the save
                ' button stays enabled only when this attempt's work was rolled back here.
                SetSaveRequired = AmFacutRollBackul

            End Try
        Loop
    End Sub
    ''' <summary>
    ''' For deviz and antemasuratoare editors, stores the price-base code, first visible and
    ''' selected grid rows and current euro rate on the Deviz row, and the price base and rate on
    ''' its Structura row. For a decont only the rate and date from the decont controls go to the
    ''' Decont row. Other editor types write nothing.
    ''' </summary>
    Private Sub SaveDetaliiDeviz()
        Dim cmdString As String
        Dim pretInitialCurent As Long = codBazaPret()
        Dim nTabel As String = "Deviz"
        If _tipEditor = GarneTo.Utilitare.enum_TipEditor.Decont Then nTabel = "Link_Decont_Deviz"
        Dim codCrtDGV As Integer = -1
        ' Both grid positions stay -1 when the grid has no displayed or current cell, and -1 is
        ' stored as it is.
        If dgvCorpDeviz.FirstDisplayedCell IsNot Nothing Then
            codCrtDGV = dgvCorpDeviz.FirstDisplayedCell.RowIndex
        End If

        Dim selectedIndexDGV As Integer = -1
        If Not dgvCorpDeviz.CurrentCell Is Nothing Then
            selectedIndexDGV = dgvCorpDeviz.CurrentCell.RowIndex
        End If
        ' The connection is handed unopened to utilDB, and no transaction is used, so a failure in
        ' a later statement leaves the earlier ones applied.
        Dim cn As New SqlClient.SqlConnection(_EdDevizDataBaseConnectionString)
        Select Case _tipEditor
            Case GarneTo.Utilitare.enum_TipEditor.Deviz, GarneTo.Utilitare.enum_TipEditor.Antemasuratoare
                cmdString = "   UPDATE " & nTabel & " SET " & vbNewLine & _
                            "         codPretInitial=" & pretInitialCurent.ToString & vbNewLine & _
                            "       , PrimaCelulaVizibila=" & codCrtDGV & vbNewLine & _
                            "       , SelectedIndex=" & selectedIndexDGV & vbNewLine & _
                            "       , CursEuro=" & utilDB.VirgulaInPunctDec(_valoareCursEuroCurent.curs) & vbNewLine & _
                            "       , DataCurs=" & DataInString(_valoareCursEuroCurent.data) & vbNewLine & _
                            "   WHERE codDeviz=" & _codDeviz.ToString & IIf(_tipEditor = GarneTo.Utilitare.enum_TipEditor.Decont, " AND codDecont=" & _codDecont, "").ToString
                utilDB.executeNonQuery(cmdString, cn)


                ' The Structura row is found through the deviz's codStructura by subquery, keeping
                ' it in step with the Deviz row just written.
                cmdString = "   UPDATE Structura SET " & vbNewLine & _
                            "         codPretInitial=" & pretInitialCurent.ToString & vbNewLine & _
                            "       , CursEuro=" & utilDB.VirgulaInPunctDec(_valoareCursEuroCurent.curs) & vbNewLine & _
                            "       , DataCurs=" & DataInString(_valoareCursEuroCurent.data) & vbNewLine & _
                            "   WHERE codStructura=(SELECT codStructura FROM Deviz WHERE codDeviz=" & _codDeviz.ToString & ")"
                utilDB.executeNonQuery(cmdString, cn)

            Case GarneTo.Utilitare.enum_TipEditor.Decont
                cmdString = "   UPDATE Decont SET" & vbNewLine & _
                            "       CursEuro=" & utilDB.VirgulaInPunctDec(txtActualizareEuroCursDecont.Valoare) & ", " & vbNewLine & _
                            "       DataCurs=" & DataInString(dtpActualizareEuroDataCursDecont.Value) & vbNewLine & _
                            "   WHERE codDecont=" & _codDecont.ToString
                utilDB.executeNonQuery(cmdString, cn)
        End Select
    End Sub
    Public ReadOnly Property GetSaveRequired() As Boolean
        Get
            ' Returns the flag as last stored by SetSaveRequired.
            Return _SaveRequired
        End Get
    End Property
    Public WriteOnly Property SetSaveRequired() As Boolean
        Set(ByVal value As Boolean)
            ' When SaveEnabled is False the value is dropped and _SaveRequired keeps its old
            ' value.
            If SaveEnabled Then
                _SaveRequired = value
                Try
                    ' Save button and menu item are enabled only when a save is required and
                    ' PermitEditareDeviz allows editing for this editor type. Errors while
                    ' updating the controls are swallowed after _SaveRequired is already set.
                    Dim permiteSalvare As Boolean = PermitEditareDeviz(tipEditor) AndAlso value
                    tsbtnSalvare.Enabled = permiteSalvare
                    tsmiSalvare.Enabled = permiteSalvare

                Catch
                End Try
            End If
        End Set
    End Property
    ''' <summary>
    ''' Creates the working copy the editor changes: new Structura and deviz/decont rows, data
    ''' copied from the source by copyInfo, and for the deviz family an EditariDevize row linking
    ''' source and copy for the current user. Uses the same five-attempt deadlock retry as Salvare,
    ''' but with the connection's default isolation level.
    ''' </summary>
    Private Sub CloneSursa()
        Dim CodDevizClone As Long
        Dim numarIncercariSalvare As Integer
        Dim IncercamSalvarea As Boolean = True
        Do While IncercamSalvarea
            numarIncercariSalvare = numarIncercariSalvare + 1
            If numarIncercariSalvare = 6 Then
                MessageBox.Show("Sistem suprasolicitat! Inchideti devizul fara salvare si redeschideti-l!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                Exit Do
            End If

            Dim cn As New SqlClient.SqlConnection(_EdDevizDataBaseConnectionString)
            cn.Open()
            ' utilizam commit intermediar sa evitam blocaje
            Dim tr As SqlTransaction = cn.BeginTransaction
            Try
                Dim numeTabel As String = "", numeCampPK As String = "", codVechi As Long
                ' Table and key column names chosen here are spliced into the SQL below, so the
                ' same statements serve both deviz and decont.
                Select Case _tipEditor
                    Case GarneTo.Utilitare.enum_TipEditor.Deviz, GarneTo.Utilitare.enum_TipEditor.CheltuialaSablonDeviz, GarneTo.Utilitare.enum_TipEditor.lucrariObligatoriiDeviz, GarneTo.Utilitare.enum_TipEditor.Antemasuratoare
                        numeTabel = "deviz"
                        numeCampPK = "codDeviz"
                        codVechi = _codDevizSursa
                    Case GarneTo.Utilitare.enum_TipEditor.Decont
                        numeTabel = "decont"
                        numeCampPK = "codDecont"
                        codVechi = _codDecontSursa
                End Select
                ' The new Structura code is requested from clsGetCod with bounds 1000000000 to
                ' 2000000000, within the same transaction as the insert that uses it.
                Dim clsCodSursaClone As New clsGetCod("Structura", "codStructura", cn, tr)
                clsCodSursaClone.ValoareMinima = 1000000000
                clsCodSursaClone.ValoareMaxima = 2000000000

                Dim codStructura As Long = clsCodSursaClone.getCodMax
                ' Copies the source's Structura row under the new code, with codParinte set to the
                ' fixed value -10000 instead of the source's parent; only the columns listed are
                ' copied.
                Dim cmdString As String = "   INSERT INTO Structura (" & _
                                            "           codStructura," & _
                                            "           codParinte, Simbol, Denumire, Expanded, CuloareAfisata, CursEuro, DataCurs, Nivel, Pozitie, TipColectie, TVA) " & vbNewLine & _
                                            "   SELECT " & codStructura & " AS codStructura, -10000 AS codParinte, Simbol, Denumire, Expanded, CuloareAfisata, CursEuro, DataCurs, Nivel, Pozitie, TipColectie, TVA" & vbNewLine & _
                                            "   FROM Structura " & vbNewLine & _
                                            "   WHERE codStructura=(SELECT codStructura FROM " & numeTabel & " WHERE " & numeCampPK & "=" & codVechi & ")"
                utilDB.executeNonQuery(cmdString, cn, tr)


                ' A second clsGetCod call allocates the deviz or decont key in the same range, and
                ' a bare row linking it to the new Structura row is inserted.
                Dim clsCodSursaClone1 As New clsGetCod(numeTabel, numeCampPK, cn, tr)
                clsCodSursaClone1.ValoareMinima = 1000000000
                clsCodSursaClone1.ValoareMaxima = 2000000000
                CodDevizClone = clsCodSursaClone1.getCodMax
                cmdString = "INSERT INTO " & numeTabel & " (" & numeCampPK & ", codStructura) VALUES (" & CodDevizClone & ", " & codStructura & ")"
                utilDB.executeNonQuery(cmdString, cn, tr)
                ' The editor's code fields switch to the clone before commit; a rollback does not
                ' revert them, and a retry overwrites them with the next allocated code.
                Select Case _tipEditor
                    Case GarneTo.Utilitare.enum_TipEditor.Deviz, GarneTo.Utilitare.enum_TipEditor.CheltuialaSablonDeviz, GarneTo.Utilitare.enum_TipEditor.lucrariObligatoriiDeviz, GarneTo.Utilitare.enum_TipEditor.Antemasuratoare
                        _codDeviz = CodDevizClone
                        _coduriDeviz = CodDevizClone.ToString
                    Case GarneTo.Utilitare.enum_TipEditor.Decont
                        _codDecont = CodDevizClone
                        _coduriDecont = CodDevizClone.ToString
                End Select
                ' Source first, clone second: the reverse of the order Salvare uses when writing
                ' back.
                copyInfo(cn, tr, codVechi, CodDevizClone)
                Select Case _tipEditor
                    Case GarneTo.Utilitare.enum_TipEditor.Deviz, GarneTo.Utilitare.enum_TipEditor.CheltuialaSablonDeviz, GarneTo.Utilitare.enum_TipEditor.lucrariObligatoriiDeviz, GarneTo.Utilitare.enum_TipEditor.Antemasuratoare
                        ' Any earlier EditariDevize row for this source and user is deleted first,
                        ' so the insert below does not add a second row for the same source and
                        ' user.
                        cmdString = "   SELECT COUNT(codDeviz) " & vbNewLine & _
                                    vbTab & "FROM EditariDevize " & vbNewLine & _
                                    vbTab & "WHERE codDeviz=" & _codDevizSursa & " AND numeUtilizator=@numeUtilizator"
                        Dim cmdVerificare As New SqlCommand(cmdString, cn, tr)
                        cmdVerificare.Parameters.AddWithValue("@numeUtilizator", Utilizatori.decriptare(Utilizatori.InfoUser("User").ToString()))

                        If getIntegerValue(cmdVerificare.ExecuteScalar()) > 0 Then
                            cmdString = "   DELETE FROM EditariDevize " & vbNewLine & _
                                        vbTab & "WHERE codDeviz=" & _codDevizSursa & " AND numeUtilizator=@numeUtilizator"
                            Dim cmdStergere As New SqlCommand(cmdString, cn, tr)
                            cmdStergere.Parameters.AddWithValue("@numeUtilizator", Utilizatori.decriptare(Utilizatori.InfoUser("User").ToString()))
                            cmdStergere.ExecuteNonQuery()

                        End If
                        ' Records which clone (codDevizEditare) the current user and computer edit
                        ' for the source deviz, with the server time from GETDATE(). Names go in
                        ' as parameters; the codes are concatenated.
                        cmdString = vbTab & "INSERT INTO EditariDevize" & vbNewLine & _
                                    vbTab & "(" & vbNewLine & _
                                    vbTab & vbTab & "  codDeviz" & vbNewLine & _
                                    vbTab & vbTab & ", codDevizEditare" & vbNewLine & _
                                    vbTab & vbTab & ", dataBlocare" & vbNewLine & _
                                    vbTab & vbTab & ", numeCalculator" & vbNewLine & _
                                    vbTab & vbTab & ", numeUtilizator" & vbNewLine & _
                                    vbTab & ")" & vbNewLine & _
                                    vbTab & "VALUES" & vbNewLine & _
                                    vbTab & "(" & vbNewLine & _
                                    vbTab & vbTab & "  " & _codDevizSursa & vbNewLine & _
                                    vbTab & vbTab & ", " & _codDeviz & vbNewLine & _
                                    vbTab & vbTab & ", GETDATE()" & vbNewLine & _
                                    vbTab & vbTab & ", @numeCalculator" & vbNewLine & _
                                    vbTab & vbTab & ", @numeUtilizator" & vbNewLine & _
                                    vbTab & ")"
                        Dim cmdInserare As New SqlCommand(cmdString, cn, tr)
                        cmdInserare.Parameters.AddWithValue("@numeCalculator", My.Computer.Name)
                        cmdInserare.Parameters.AddWithValue("@numeUtilizator", Utilizatori.decriptare(Utilizatori.InfoUser("User").ToString()))
                        cmdInserare.ExecuteNonQuery()
                    ' For a decont the code fields were already set above, and no EditariDevize
                    ' row is written.
                    Case GarneTo.Utilitare.enum_TipEditor.Decont
                        _codDecont = CodDevizClone
                        _coduriDecont = CodDevizClone.ToString
                End Select
                tr.Commit()
                IncercamSalvarea = False
            Catch ex As Exception
                ' Same deadlock handling as Salvare: rollback, close, wait 250 ms and retry; other
                ' errors are rethrown with only their message.
                If ex.Message.IndexOf("was deadlocked on lock resources with another process and has been chosen as the deadlock victim. Rerun the transaction.") > -1 Then
                    Try
                        tr.Rollback()
                    Catch
                    End Try
                    cn.Close()
                    IncercamSalvarea = True
                    Threading.Thread.Sleep(250)
                Else
                    Throw New Exception(ex.Message)
                End If
            Finally
                ' After Commit or the Catch's rollback this Rollback throws and is ignored; it
                ' takes effect only when a non-deadlock error left the transaction open.
                Try
                    tr.Rollback()
                Catch
                End Try
                cn.Close()
            End Try
        Loop
    End Sub

End Class
