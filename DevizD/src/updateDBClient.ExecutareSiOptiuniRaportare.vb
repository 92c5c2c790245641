' Brings the client database from the structure version stored in Versiune to the application's
' version, then runs utilDB.CorrectiiDB, reindexarePreturi and a database size warning. The first
' constructor opens its own connection, checks for other users first, commits or rolls back the
' whole update in one transaction and then shrinks the database. The second reuses a caller's
' command and transaction and leaves commit and rollback to the caller. Every private helper runs
' its SQL through the shared _cmm, so that command's connection and transaction must be set before
' they run. The report option helpers shift, insert, attach and delete rows in OptiuniRap and the
' template and link tables.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports IO = System.IO
Imports System.Math
Partial Public Class updateDBClient
    Private _debuggedupdate As Boolean = False
    ''' <summary>
    ''' Starts True; after updateVersiuneClient returns, the first constructor rolls back instead of
    ''' committing when this is False, and any exception also sets it False.
    ''' </summary>
    Private _updateReusit As Boolean = True
    Private _silent As Boolean = False
    ''' <summary>
    ''' Shared by every helper here: each one overwrites CommandText and runs on this command's
    ''' connection and transaction.
    ''' </summary>
    Private _cmm As New SqlCommand
    ''' <summary>
    ''' Versions, as Long, at which CommitPartial_Intermediar commits and shrinks part way through
    ''' the update; Incarca_VersiuneOprireIntermediarCompactareCommit adds 300.
    ''' </summary>
    Private _VersiuniOprireIntermediarCompactareCommit As New List(Of Long)
    ''' <summary>
    ''' These flags are read by EfectuareOperatiiSingleTimeUpdate; each True value runs one
    ''' follow-up operation there.
    ''' </summary>
    Private _NecesarCreareSPDinDeconturi As Boolean = False
    Private _NecesarRecalculareDevizeOfertate As Boolean = False
    Private _NecesarRecalcularePozitiiStructura As Boolean = False
    Private _NecesarSetareDrepturiInvestitii As Boolean = False
    ''' <summary>
    ''' For a listed version, e.g. "300" giving 300, it records that version in Versiune before
    ''' committing, so the committed data carries its matching version. It then shrinks and opens a
    ''' new transaction on the same connection, so later steps keep running in a transaction.
    ''' </summary>
    Private Sub CommitPartial_Intermediar(ByVal versiune As String)
        If _VersiuniOprireIntermediarCompactareCommit.Contains(Optim.getLongValue(versiune)) Then
            'Comit si compactez intermediar
            utilDB.executeNonQuery("UPDATE Versiune SET VersiuneStructura='" & versiune & "'", _cmm)
            _cmm.Transaction.Commit()
            utilDB.executeNonQuery("DBCC SHRINKDATABASE(N'" & _cmm.Connection.Database & "' )", _cmm)
            _cmm.Transaction = _cmm.Connection.BeginTransaction
        End If
    End Sub
    ''' <summary>
    ''' True only when DevizeSauListeEchipamenteBlocate reports locks, filling cod with user codes,
    ''' and the user does not agree to continue; a SqlException while asking counts as no other
    ''' users.
    ''' </summary>
    Private Shared ReadOnly Property ExistaAltiUtilizatoriConectati() As Boolean
        Get
            Dim cod As String = String.Empty
            If Utilizatori.DevizeSauListeEchipamenteBlocate(cod) Then
                Try
                    Return Not AcordContinuareProces(cod)
                Catch ex As SqlException
                    Return False
                End Try
            Else
                Return False
            End If

        End Get
    End Property
    ''' <summary>
    ''' Choosing Retry re-evaluates ExistaAltiUtilizatoriConectati, which can show this dialog
    ''' again, so the prompt repeats until the locks clear or another option is chosen; an unmatched
    ''' result returns the default False.
    ''' </summary>
    Private Shared ReadOnly Property AcordContinuareProces(ByVal coduriAltiUtilizatori As String) As Boolean
        Get
            Dim txt As String = String.Empty
            ' coduriAltiUtilizatori is placed directly inside IN (...), so it must already be a
            ' comma-separated list of ids.
            Dim sqlUtilizatori As String = "SELECT     vUtilizatori.idUtilizator, vUtilizatori.[User], vUtilizatori.Prenume, vUtilizatori.Nume" & vbCrLf & _
                                           "FROM         vUtilizatori " & vbCrLf & _
                                           "WHERE     (vUtilizatori.idUtilizator IN (" & coduriAltiUtilizatori & "))"
            Dim dtUtilizatori As New DataTable
            utilDB.FillDataTable(sqlUtilizatori, dtUtilizatori)
            For Each Utilizator As DataRow In dtUtilizatori.Rows
                ' When both name parts are empty, the decrypted login is shown instead.
                If String.IsNullOrEmpty(Utilizator("Prenume").ToString) AndAlso String.IsNullOrEmpty(Utilizator("Nume").ToString) Then
                    txt &= ", '" & Utilizatori.decriptare(Utilizator("User").ToString) & "'"
                Else
                    txt &= ", '" & Utilizator("Prenume").ToString & " " & Utilizator("Nume").ToString & "'"

                End If
            Next
            Optim.stergeVirgulaInitiala(txt)
            Dim msg As String = "Baza de date trebuie actualizata la versiunea aplicatiei." & vbCrLf & _
                "Urmatorii utilizatori lucreaza pe diferite devize din baza de date: " & txt & "."
            Dim val As New List(Of String)()
            val.Add("Retry")
            val.Add("Cancel")
            val.Add("Continua, niciun utilizator nu lucreaza")
            ' RezultatReturn(0) is compared as text, and Option Compare Text makes the match
            ' case-insensitive.
            Select Case MessageBoxMultipleOptions.Show(msg, "Atentie", val, -1, False, False).RezultatReturn(0)
                Case "Retry"
                    Return Not ExistaAltiUtilizatoriConectati
                Case "Cancel"
                    Return False

                Case "Continua, niciun utilizator nu lucreaza"
                    Return True
            End Select

        End Get
    End Property
    Private Sub Incarca_VersiuneOprireIntermediarCompactareCommit()
        _VersiuniOprireIntermediarCompactareCommit.Add(300)
        GarneTo.FormatareControale.clsFormatareCheckBox.StergereValoareRegistru("", "VersiuneIntermediara")
    End Sub
    ''' <summary>
    ''' Flow: read the stored version; if it differs, update in one transaction and shrink on
    ''' success. Then run CorectiiDB in its own transaction, call reindexarePreturi and check the
    ''' size. A failed update returns before any of these later steps.
    ''' </summary>
    Public Sub New(ByVal cnnDBString As String, ByVal variantaActuala As String, ByVal silent As Boolean)
        _silent = silent
        _cmm.Connection = New SqlConnection(cnnDBString)

        Dim variantaBD As String = ""
        Incarca_VersiuneOprireIntermediarCompactareCommit()
        variantaBD = utilDB.executeScalar("SELECT VersiuneStructura FROM Versiune", _cmm.Connection).ToString
        ' Any difference triggers the update, not only an older stored version; case is ignored
        ' under Option Compare Text.
        If variantaBD <> variantaActuala Then
            If Not ExistaAltiUtilizatoriConectati Then
                _cmm.Connection.Open()
                _cmm.Transaction = _cmm.Connection.BeginTransaction
                ' Ten minutes per command for long structural steps.
                _cmm.CommandTimeout = 600
                Try
                    Dim msgtxt As String = ""
                    updateVersiuneClient(variantaBD, variantaActuala, msgtxt)
                    If Not _updateReusit Then
                        _cmm.Transaction.Rollback()
                        _cmm.Connection.Close()
                        Return
                    Else
                        _cmm.Transaction.Commit()
                        _cmm.Connection.Close()
                        Try
                            Dim cnn2 As New SqlConnection(cnnDBString)
                            ' cnn2 is built from cnnDBString only to read the database name. It is
                            ' then replaced by a server connection with a 60 second timeout, and
                            ' shrink failures are ignored.
                            Dim sql_cmp As String = "DBCC SHRINKDATABASE(N'" & cnn2.Database & "' )"
                            cnn2 = New SqlConnection(utilDB.serverConnectionString("", 60))
                            utilDB.executeNonQuery(sql_cmp, cnn2)
                        Catch ex As Exception
                        End Try
                    End If
                Catch ex As Exception
                    ' Any exception marks the update failed, rolls back if a transaction exists
                    ' and leaves the constructor.
                    _updateReusit = False
                    If _cmm.Transaction IsNot Nothing Then _cmm.Transaction.Rollback()
                    _cmm.Connection.Close()
                    Exit Sub
                End Try
            Else
                Throw New Exception("Nu se poate actualiza baza de date")
            End If
        End If
        ' Reached both after a successful update and when the versions already matched.
        utileAplicatie.Information__schema.columns.ReFillDataSet(True)
        _cmm.Connection.Open()
        _cmm.Transaction = _cmm.Connection.BeginTransaction
        Try
            ' A failure here shows its message and rolls back only these corrections; the
            ' constructor still goes on.
            utilDB.CorectiiDB(_cmm.Connection, _cmm.Transaction)
            _cmm.Transaction.Commit()
            _cmm.Connection.Close()
        Catch ex As Exception
            MessageBox.Show(ex.Message)
            _cmm.Transaction.Rollback()
            _cmm.Connection.Close()
        End Try

        reindexarePreturi()

        Try

            Dim sdts As New DataTable
            utilDB.FillDataTable("sp_databases", sdts, utilDB.dataBaseConnectionString("master"))
            Dim dbName As String = utilDB.denumireBazaDate
            Dim sdt() As DataRow = sdts.Select("DATABASE_NAME = '" & dbName & "'")
            ' DATABASE_SIZE from sp_databases is in kilobytes, so dividing by 1048576 gives
            ' gigabytes; e.g. 4,194,304 KB gives 4.0, above 3.9, and the warning is shown. Exactly
            ' one matching row is required, and any error in this check is ignored.
            If sdt.Length = 1 AndAlso CInt(sdt(0)("DATABASE_SIZE")) / 1048576 > 3.9 Then
                Dim msg As String = "Baza de date '" & dbName & "' este aproape de dimensiunea maxima. " & _
                "Va recomandam sa creati o copie in care sa pastrati doar investitiile necesare." & vbCrLf & _
                "Spatiul suplimentar va fi disponibil numai dupa compactarea bazei de date."
                MessageBoxNonModal.Show(msg, "Atentie", MessageBoxIcon.Information)
            End If


        Catch ex As Exception
        End Try


    End Sub
    ''' <summary>
    ''' Uses the caller's command as it stands: no connection opening, no check for other users, no
    ''' commit, rollback or shrink, and no CorectiiDB. _updateReusit is not checked here.
    ''' </summary>
    Public Sub New(ByRef cmm As SqlCommand, ByVal variantaActuala As String, ByVal silent As Boolean)
        _silent = silent
        _cmm = cmm

        Dim variantaBD As String = ""
        Incarca_VersiuneOprireIntermediarCompactareCommit()
        variantaBD = utilDB.executeScalar("SELECT VersiuneStructura FROM Versiune", _cmm).ToString


        If variantaBD <> variantaActuala Then
            _cmm.CommandTimeout = 600
            Dim str As String = ""
            updateVersiuneClient(variantaBD, variantaActuala, str)
        End If

        utileAplicatie.Information__schema.columns.ReFillDataSet(True, cmm)

    End Sub
    Private Function executeNonQuery(ByVal sqlString As String) As Integer
        _cmm.CommandText = sqlString
        Return _cmm.ExecuteNonQuery
    End Function
    Private Function executeScalar(ByVal sqlString As String) As Object
        _cmm.CommandText = sqlString
        Return _cmm.ExecuteScalar
    End Function
    ''' <summary>
    ''' Fills the given table in place through a temporary adapter on _cmm, which is disposed
    ''' afterwards.
    ''' </summary>
    Private Sub fillDataTable(ByVal sqls As String, ByRef dt As DataTable)
        _cmm.CommandText = sqls
        Dim da As New SqlDataAdapter(_cmm)
        da.Fill(dt)
        da.Dispose()
    End Sub
    ''' <summary>
    ''' The flagged operations run in a fixed order. The correction call at the end runs every time,
    ''' whatever the flags.
    ''' </summary>
    Private Sub EfectuareOperatiiSingleTimeUpdate()
        If _NecesarRecalculareDevizeOfertate Then RecalculareDevizeOfertate()
        If _NecesarRecalcularePozitiiStructura Then RecalcularePozitiiStructura()
        If _NecesarCreareSPDinDeconturi Then CreareSPDinDeconturi()
        If _NecesarSetareDrepturiInvestitii Then SetareDrepturiInvestitii()
        UtilInv_2011.corectareData___Structura___Deviz___Decont___Link_Decont_Deviz(_cmm)
    End Sub
    Private Sub CreareSPDinDeconturi()
        UtilInv.AdaugareSituatiiPlataLipsaPentruDeconturi(_cmm)
    End Sub
    Private Sub RecalculareDevizeOfertate()
        Dim codCaps As String = ""
        ' Root offer structures (codParinte=0) with Nivel strictly between 0 and 100.
        Dim sqlstr As String = "SELECT codStructura FROM Structura WHERE codParinte=0 AND TipColectie=" & TipStructura.oferta & _
                               "                                         AND Nivel>" & 0L & " AND Nivel<" & 100L
        Dim da As New SqlDataAdapter
        ' A separate command on the same connection and transaction, so it sees the update's
        ' uncommitted changes; the timeout is copied from _cmm.
        da.SelectCommand = New SqlCommand(sqlstr, _cmm.Connection, _cmm.Transaction)
        da.SelectCommand.CommandTimeout = _cmm.CommandTimeout
        Dim oferte As New DataTable
        da.Fill(oferte)
        Dim drInv As DataRow
        For Each drInv In oferte.Select
            codCaps = codCaps & ", " & drInv(0).ToString
        Next

        ' Each code is prefixed with ", ", so Substring(2) drops the first one; e.g. ", 5, 9"
        ' becomes "5, 9".
        If Not String.IsNullOrEmpty(codCaps) Then
            Dim codDevize As String = UtilInv.getCoduriDeviz(codCaps.Substring(2), _cmm.Connection, _cmm.Transaction)
            If Not String.IsNullOrEmpty(codDevize) Then
                ' Errors from CalculareDevize are swallowed, so the update goes on without the
                ' recalculation.
                Try
                    utilCalculDecontDeviz.CalculareDevize(codDevize, _cmm, True)
                Catch ex As Exception

                Finally
                End Try
            End If
        End If
    End Sub
    Private Sub RecalcularePozitiiStructura()
        UtilInv_2011.RecalculeazaPozitiiStructura(_cmm, "")
    End Sub
    Private Sub SetareDrepturiInvestitii()
        Dim sqlStructuri As String
        Dim dt As New DataTable
        Dim da As New SqlDataAdapter(_cmm)
        ' Runs one EXEC per investment-level structure; _NrLiniiAfectate keeps only the last
        ' count.
        da.SelectCommand.CommandText = "SELECT codStructura FROM Structura WHERE Nivel=" & enum_NivelStructuri.Investitie
        da.Fill(dt)
        Dim drInv As DataRow
        For Each drInv In dt.Select
            sqlStructuri = "EXEC SeteazaPermisiuniStructura " & drInv(0).ToString
            _NrLiniiAfectate = executeNonQuery(sqlStructuri)
        Next
    End Sub
    ''' <summary>
    ''' Looks up the current primary key name in sys.indexes, drops that constraint, then recreates
    ''' the key under numePK on the given columns.
    ''' </summary>
    Private Sub changePK(ByVal tabela As String, ByVal coloane As String, ByVal numePK As String)
        'ALTER TABLE STOCARE000 DROP CONSTRAINT PK__STOCARE00__665B1934
        Dim sql As String = "select name FROM sys.indexes WHERE is_primary_key=1 AND object_id=object_id(N'" & tabela & "')"
        Dim numeScalar As String = executeScalar(sql)
        sql = "ALTER TABLE " & tabela & " DROP CONSTRAINT " & numeScalar
        _NrLiniiAfectate = executeNonQuery(sql)

        sql = "ALTER TABLE " & tabela & " ADD  CONSTRAINT " & numePK & " PRIMARY KEY(" & coloane & ")"
        _NrLiniiAfectate = executeNonQuery(sql)
    End Sub
    ''' <summary>
    ''' Appends the option at fixed position 110 without shifting other rows or attaching it to
    ''' files. The values are placed inside single quotes in the SQL text.
    ''' </summary>
    Private Sub AdaugaOptiuneRaportareBoolean(ByVal codOptiune As Long, ByVal CorespondentLinie As String, ByVal Denumire As String, ByVal descriere As String, ByVal Optiune As String)
        Dim ins_sqlOptiune As String
        ins_sqlOptiune = vbTab & "INSERT INTO OptiuniRap" & vbCrLf & _
        vbTab & vbTab & "(codOptiune, CorespondentLinie, Denumire, Descriere, Optiune, Pozitie, tip)" & vbCrLf & _
        vbTab & "VALUES" & vbCrLf & _
        vbTab & vbTab & "(" & codOptiune & ", '" & CorespondentLinie & "', '" & Denumire & "', '" & descriere & "', '" & Optiune & "', 110, " & enuTipOptiuneRaportare.boolean & ")"
        _NrLiniiAfectate = executeNonQuery(ins_sqlOptiune)
    End Sub
    ''' <summary>
    ''' Same as the boolean variant at position 110, but with the imagine type.
    ''' </summary>
    Private Sub AdaugaOptiuneRaportareImagine(ByVal codOptiune As Long, ByVal CorespondentLinie As String, ByVal Denumire As String, ByVal descriere As String, ByVal Optiune As String)
        Dim ins_sqlOptiune As String
        ins_sqlOptiune = vbTab & "INSERT INTO OptiuniRap" & vbCrLf & _
        vbTab & vbTab & "(codOptiune, CorespondentLinie, Denumire, Descriere, Optiune, Pozitie, tip)" & vbCrLf & _
        vbTab & "VALUES" & vbCrLf & _
        vbTab & vbTab & "(" & codOptiune & ", '" & CorespondentLinie & "', '" & Denumire & "', '" & descriere & "', '" & Optiune & "', 110, " & enuTipOptiuneRaportare.imagine & ")"
        _NrLiniiAfectate = executeNonQuery(ins_sqlOptiune)
    End Sub
    ''' <summary>
    ''' Shifts every option at or after Pozitie down by one before inserting, so the new row is not
    ''' shifted itself; e.g. inserting at 5 moves 5 to 6 and 6 to 7, then takes 5. The option is
    ''' then attached to files.
    ''' </summary>
    Private Sub AdaugaOptiuneRaportareBoolean(ByVal codOptiune As Long, ByVal Pozitie As Long, ByVal CorespondentLinie As String, ByVal Denumire As String, ByVal descriere As String, ByVal Optiune As String, ByVal conditieCodFisier As String)

        'determina  noile pozitii de tiparire
        Dim upd_sqlStr As String = vbTab & "UPDATE OptiuniRap " & vbCrLf & _
                                   vbTab & "SET   Pozitie=Pozitie+1" & vbCrLf & _
                                   vbTab & "WHERE Pozitie>=" & Pozitie
        _NrLiniiAfectate = executeNonQuery(upd_sqlStr)
        Dim ins_sqlOptiune As String
        ins_sqlOptiune = vbTab & "INSERT INTO OptiuniRap" & vbCrLf & _
        vbTab & vbTab & "(codOptiune, CorespondentLinie, Denumire, Descriere, Optiune, Pozitie, tip)" & vbCrLf & _
        vbTab & "VALUES" & vbCrLf & _
        vbTab & vbTab & "(" & codOptiune & ", '" & CorespondentLinie & "', '" & Denumire & "', '" & descriere & "', '" & Optiune & "', " & Pozitie & ", " & enuTipOptiuneRaportare.boolean & ")"
        _NrLiniiAfectate = executeNonQuery(ins_sqlOptiune)
        AtasareOptiuneRaportareLaFisiere(codOptiune, conditieCodFisier)
    End Sub 'AdaugaOptiuneRaportareBoolean
    Private Sub AtasareOptiuneRaportareLaFisiere(ByVal codOptiune As Long, ByVal conditieCodFisier As String)
        ' conditieCodFisier is either empty or a full WHERE clause over SablonOptiuniRaportare.
        ' DISTINCT gives each matching codFisier one row, and an empty condition attaches the
        ' option to every file already in the table.
        Dim ins_sqlstr As String = _
            vbTab & "INSERT INTO SablonOptiuniRaportare" & vbCrLf & _
            vbTab & vbTab & "(codFisier, codOptiune)" & vbCrLf & _
            vbTab & "SELECT Distinct codFisier, " & codOptiune & " AS codOptiune" & vbCrLf & _
            vbTab & "FROM SablonOptiuniRaportare" & vbCrLf & _
            "   " & conditieCodFisier
        _NrLiniiAfectate = executeNonQuery(ins_sqlstr)
    End Sub 'AtasareOptiuneRaportareLaFisiere
    Private Sub StergereOptiuneRaportareDeLaFisiere(ByVal codOptiune As Long, ByVal conditieCodFisier As String)
        ' Appends the option filter to the condition: "" becomes "WHERE codOptiune=12", and "WHERE
        ' codFisier=3" becomes "WHERE codFisier=3 AND codOptiune=12". The same condition is
        ' applied to both tables.
        Dim del_sqlstr As String = _
            vbTab & "DELETE FROM Link_OptiuniRaportare_Structura" & vbCrLf & _
                  "   " & conditieCodFisier & _
                        IIf(conditieCodFisier.ToLower.Contains("WHERE".ToLower), " AND ", "WHERE ").ToString & _
                        "codOptiune=" & codOptiune

        _NrLiniiAfectate = executeNonQuery(del_sqlstr)

        'In SablonOptiuniRaportare se sterg optiunile de coloane de raportare
        'daca se sterg coloane, se sterg si optiunile create in SP pentru afisarea in cascada.
        del_sqlstr = _
            vbTab & "DELETE FROM SablonOptiuniRaportare" & vbCrLf & _
            "   " & conditieCodFisier & _
            IIf(conditieCodFisier.ToLower.Contains("WHERE".ToLower), " AND ", "WHERE ").ToString & _
            "codOptiune=" & codOptiune

        _NrLiniiAfectate = executeNonQuery(del_sqlstr)

    End Sub 'StergereOptiuneRaportareDeLaFisiere

End Class 'updateDBClient
