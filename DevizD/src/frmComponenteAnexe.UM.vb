' Writes the form's edited in-memory tables back to the SQL Server database, with one save routine
' per tab page, and exposes the current selection of the recapitulation-index grid and tree as
' properties. Each save routine walks a DataTable's rows and switches on RowState: Added rows
' become inserts, Modified rows updates, and Deleted rows deletes keyed by the Original row
' version. AcceptChanges then resets the row states so the next save does not resend them. Raw SQL
' goes through executaComanda, which binds its string arguments positionally as @p0, @p1 and so
' on. saveParametri and saveRapoarte instead share one connection and transaction across all their
' statements.
Imports GarneTo.Utilitare
Partial Public Class frmComponenteAnexe
    Inherits System.Windows.Forms.Form

#Region "variabile"
#End Region


#Region "metode pentru lucrul cu baza de date"

#Region "documente externe"
    ''' <summary>
    ''' Runs only when the tab page's Modificat flag is set. Category rows from the tree table are
    ''' written first, then the document rows, which refer to a category through codColectie.
    ''' </summary>
    Private Sub saveDocumenteExterne()
        If tpDocumenteExterne.Modificat Then
            For Each drCateg As DataRow In dtTreeDocumenteExterne.Rows
                ' AndAlso matters here: a Deleted row cannot be read without a version, so the
                ' null test on codNod runs only for rows that are not deleted. Rows with no codNod
                ' are skipped because CLng would fail on DBNull.
                If drCateg.RowState <> Data.DataRowState.Deleted AndAlso IsDBNull(drCateg.Item("codNod")) Then
                    Continue For
                End If

                Select Case drCateg.RowState
                    Case Data.DataRowState.Added
                        addColectieDocumente(CLng(drCateg.Item("codNod")), drCateg.Item("Denumire").ToString)
                    Case Data.DataRowState.Modified
                        modColectieDocumente(CLng(drCateg.Item("codNod")), drCateg.Item("Denumire").ToString)
                    Case Data.DataRowState.Deleted
                        ' A Deleted row exposes only its Original version, so its key is read from
                        ' there.
                        delColectieDocumente(CLng(drCateg.Item("codNod", Data.DataRowVersion.Original)))
                End Select
            Next

            ' Also accepts the rows skipped above, so they are not sent again on a later save.
            dtTreeDocumenteExterne.AcceptChanges()

            Dim sCopiereF As String
            Dim fiDoc As IO.FileInfo
            For Each drDoc As DataRow In dtDocumenteExterne.Rows
                Select Case drDoc.RowState
                    Case Data.DataRowState.Added
                        ' A new document with no category is skipped and is not copied or
                        ' inserted.
                        If IsDBNull(drDoc.Item("codColectie")) Then
                            Continue For
                        End If

                        ' The file is copied into DirectorFisiere, and the user may be asked about
                        ' overwriting. The row's Cale and Titlu are then rewritten to the copy, so
                        ' the database stores the copied path rather than the user's original
                        ' location.
                        fiDoc = CopiazaFisier(drDoc.Item("Cale").ToString, True)
                        sCopiereF = fiDoc.FullName
                        drDoc.Item("Cale") = sCopiereF
                        drDoc.Item("Titlu") = fiDoc.Name

                        ' codColectie goes through ToString before CLng, so both numeric and
                        ' string cell values convert.
                        addDocument(CLng(drDoc.Item("codColectie").ToString), drDoc.Item("Titlu").ToString, _
                                    sCopiereF)
                    Case Data.DataRowState.Modified
                        If IsDBNull(drDoc.Item("codColectie")) Then
                            Continue For
                        End If

                        ' An edited row without codDocument has no database record to update, so
                        ' it is skipped.
                        If IsDBNull(drDoc.Item("codDocument")) Then
                            Continue For
                        End If

                        ' With incercSuprascriere False, a same-named file already in
                        ' DirectorFisiere is not overwritten. An error box is shown, and the
                        ' existing target path is still returned and saved into the row.
                        Dim fid As IO.FileInfo = CopiazaFisier(drDoc.Item("Cale").ToString, False)
                        sCopiereF = fid.FullName
                        drDoc.Item("Cale") = sCopiereF
                        drDoc.Item("Titlu") = fid.Name

                        modDocument(CLng(drDoc.Item("codDocument")), CLng(drDoc.Item("codColectie")), drDoc.Item("Titlu").ToString, _
                                    sCopiereF)
                    Case Data.DataRowState.Deleted
                        ' The database record is removed first, then the copied file at the
                        ' Original Cale, if that file still exists on disk.
                        delDocument(CLng(drDoc.Item("codDocument", Data.DataRowVersion.Original)))

                        If IO.File.Exists(drDoc.Item("Cale", Data.DataRowVersion.Original).ToString) Then
                            Call IO.File.Delete(drDoc.Item("Cale", Data.DataRowVersion.Original).ToString)
                        End If
                End Select
            Next

            dtDocumenteExterne.AcceptChanges()
            tpDocumenteExterne.Modificat = False
            clsGetCod.SalvareCod()
        End If
    End Sub

    ''' <summary>
    ''' Copies Sursa into DirectorFisiere, creating the folder if needed, and returns the FileInfo
    ''' of the destination. With incercSuprascriere True, a name clash asks the user: Yes overwrites
    ''' the file, and No picks the first free numbered name. For example, if report.pdf and
    ''' report(1).pdf both exist, the copy becomes report(2).pdf.
    ''' </summary>
    Private Function CopiazaFisier(ByVal Sursa As String, ByVal incercSuprascriere As Boolean) As IO.FileInfo
        If Not IO.Directory.Exists(DirectorFisiere) Then
            IO.Directory.CreateDirectory(DirectorFisiere)
        End If

        Dim fid As IO.FileInfo = Nothing
        Dim fisSurs As New IO.FileInfo(Sursa)
        If incercSuprascriere Then
            ' The prompt appears only when the target already exists. When there is no clash, or
            ' the user answers Yes, execution falls through to the overwriting copy below.
            If IO.File.Exists(DirectorFisiere & "\" & fisSurs.Name) AndAlso _
               MessageBox.Show("Exista deja un fisier cu denumirea " & fisSurs.Name & ". Suprascrieti?", "Atentie", _
                               MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.No Then
                Dim i As Integer = 1
                Do
                    ' Builds the candidate name as base name, "(i)", then the original extension,
                    ' starting from i = 1.
                    fid = New IO.FileInfo(DirectorFisiere & "\" & IO.Path.GetFileNameWithoutExtension(fisSurs.Name) & _
                                           "(" & i & ")" & fisSurs.Extension)
                    If Not IO.File.Exists(fid.FullName) Then
                        IO.File.Copy(fisSurs.FullName, fid.FullName)
                        Return fid
                    End If

                    i += 1
                Loop Until i > Integer.MaxValue
                Return Nothing
            End If

            fid = New IO.FileInfo(DirectorFisiere & "\" & fisSurs.Name)
            IO.File.Copy(fisSurs.FullName, fid.FullName, True)
            Return fid
        Else
            ' Without the overwrite option an existing file is never replaced. On a clash, only a
            ' message is shown and the existing target is returned without copying.
            fid = New IO.FileInfo(DirectorFisiere & "\" & fisSurs.Name)
            If IO.File.Exists(fid.FullName) Then
                MessageBox.Show("Exista deja un fisier cu aceeasi denumire", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Else
                IO.File.Copy(fisSurs.FullName, fid.FullName, False)
            End If
        End If


        Return fid
    End Function
#End Region

#Region "categorii de mijloace de transport"
    ''' <summary>
    ''' Runs only when the tab page is marked modified, and clears the flag and calls
    ''' clsGetCod.SalvareCod once all rows are written.
    ''' </summary>
    Private Sub saveCategMijlTr()
        If tpCategMijlTr.Modificat Then
            For Each drCat As DataRow In dtCategMijlTr.Rows
                Select Case drCat.RowState
                    Case Data.DataRowState.Added
                        ' The code returned by addCategorie is written back into codTipAuto before
                        ' AcceptChanges, so the grid row holds its database key.
                        drCat.Item("codTipAuto") = addCategorie(drCat.Item("Denumire").ToString)
                    Case Data.DataRowState.Modified
                        modCategorie(CLng(drCat.Item("codTipAuto")), drCat.Item("Denumire").ToString)
                    Case Data.DataRowState.Deleted
                        delCategorie(CLng(drCat.Item("codTipAuto", Data.DataRowVersion.Original)))
                End Select
            Next

            dtCategMijlTr.AcceptChanges()
            tpCategMijlTr.Modificat = False
            clsGetCod.SalvareCod()
        End If
    End Sub
#End Region

#Region "note 'sfarsit lucrare'"
    ''' <summary>
    ''' Note collections from the tree table are saved before the notes themselves, which carry the
    ''' collection code in codColectie.
    ''' </summary>
    Private Sub saveNoteSubsol()
        If tpNoteSubsol.Modificat Then
            For Each dtrNode As DataRow In dtTreeNoteSubsol.Rows
                Select Case dtrNode.RowState
                    Case Data.DataRowState.Added
                        addColectieNote(CLng(dtrNode.Item("codNod")), dtrNode.Item("Denumire").ToString)
                    Case Data.DataRowState.Modified
                        modColectieNote(CLng(dtrNode.Item("codNod")), dtrNode.Item("Denumire").ToString)
                    Case Data.DataRowState.Deleted
                        delColectieNote(CLng(dtrNode.Item("codNod", Data.DataRowVersion.Original)))
                End Select
            Next
            dtTreeNoteSubsol.AcceptChanges()

            ' New notes with no name are dropped from the table instead of being saved. Select()
            ' returns a separate array, so rows can be removed from the table while this loop
            ' runs.
            Dim toDel() As Data.DataRow = dtNoteSubsol.Select()
            For Each drDel As Data.DataRow In toDel
                If drDel.RowState = Data.DataRowState.Added AndAlso String.IsNullOrEmpty(drDel.Item("Denumire").ToString) Then
                    dtNoteSubsol.Rows.Remove(drDel)
                End If
            Next

            For Each drNota As DataRow In dtNoteSubsol.Rows
                Select Case drNota.RowState
                    Case Data.DataRowState.Added
                        ' The new note's code from addNota is stored in codNota, so later edits in
                        ' the same session can update it by key.
                        drNota.Item("codNota") = addNota(drNota.Item("Denumire").ToString, drNota.Item("Detalii").ToString, CLng(drNota.Item("codColectie").ToString))
                    Case Data.DataRowState.Modified
                        ' Updated notes are located by codNota. The collection code is sent as
                        ' well, so a note can move to another collection.
                        modNota(drNota.Item("Denumire").ToString, drNota.Item("Detalii").ToString, CLng(drNota.Item("codColectie")), CLng(drNota.Item("codNota")))
                    Case Data.DataRowState.Deleted
                        ' Uses the Original version because a deleted row's current values cannot
                        ' be read.
                        delNota(CLng(drNota.Item("codNota", Data.DataRowVersion.Original)))
                End Select
            Next

            dtNoteSubsol.AcceptChanges()
            tpNoteSubsol.Modificat = False
            clsGetCod.SalvareCod()
        End If
    End Sub
#End Region

#Region "cheiile pentru cautare"
    ''' <summary>
    ''' Search keys have no separate id: a row is identified by its Tabela plus Cheie pair, so
    ''' updates and deletes match on both values.
    ''' </summary>
    Private Sub saveCheiCautare()
        If tpCheiCautare.Modificat Then
            For Each dtrCheie As DataRow In dtCheiCautare.Rows
                Select Case dtrCheie.RowState
                    Case Data.DataRowState.Added
                        ' New keys go through IstoricCheiCautare.insertIfNotExists rather than
                        ' through a plain INSERT.
                        IstoricCheiCautare.insertIfNotExists(dtrCheie.Item("Tabela").ToString, dtrCheie.Item("Cheie").ToString)
                    Case Data.DataRowState.Modified
                        ' The SET clause takes the current values and the WHERE clause the
                        ' Original ones, so both Tabela and Cheie can change in one update.
                        Dim com As String = "UPDATE IstoricCautare SET Cheie = @p0, Tabela = @p1 WHERE Tabela = @p2 AND Cheie = @p3"

                        ' Argument order must follow the placeholders: current Cheie is @p0,
                        ' current Tabela @p1, Original Tabela @p2 and Original Cheie @p3.
                        executaComanda(com, Nothing, Nothing, _
                                       dtrCheie.Item("Cheie", Data.DataRowVersion.Current).ToString, _
                                       dtrCheie.Item("Tabela", Data.DataRowVersion.Current).ToString, _
                                       dtrCheie.Item("Tabela", Data.DataRowVersion.Original).ToString, _
                                       dtrCheie.Item("Cheie", Data.DataRowVersion.Original).ToString)
                    Case Data.DataRowState.Deleted
                        delCheie(dtrCheie.Item("Tabela", Data.DataRowVersion.Original).ToString, dtrCheie.Item("Cheie", Data.DataRowVersion.Original).ToString)
                End Select
            Next

            dtCheiCautare.AcceptChanges()
            tpCheiCautare.Modificat = False
            clsGetCod.SalvareCod()
        End If
    End Sub
#End Region

#Region "criteriile de filtrare"
    ''' <summary>
    ''' Unlike the routines above, this one runs without checking the Modificat flag. Only Modified
    ''' and Deleted rows reach the database, and AcceptChanges afterwards marks every remaining row
    ''' Unchanged.
    ''' </summary>
    Private Sub saveCriteriiFiltrare()
        For Each dtrChFilt As DataRow In dtCriteriiFiltrare.Rows
            Select Case dtrChFilt.RowState
                Case Data.DataRowState.Modified
                    ' codCategorie from the Original version is put into the SQL text directly,
                    ' while the old and new Cheie and NumeFiltrare are bound as parameters. The
                    ' CR/LF pairs only format the statement text.
                    Dim sql As String = "UPDATE CriteriiFiltrare" & Chr(13) & Chr(10) & _
                                        "SET Cheie = @p0" & _
                                        Chr(13) & Chr(10) & ", NumeFiltrare = @p1" & _
                                        Chr(13) & Chr(10) & "WHERE     (codCategorie = " & dtrChFilt.Item("codCategorie", Data.DataRowVersion.Original).ToString & _
                                        ") AND (Cheie = @p2)"

                    executaComanda(sql, Nothing, Nothing, _
                                   dtrChFilt.Item("Cheie", Data.DataRowVersion.Current).ToString, _
                                   dtrChFilt.Item("NumeFiltrare", Data.DataRowVersion.Current).ToString, _
                                   dtrChFilt.Item("Cheie", Data.DataRowVersion.Original).ToString)
                Case Data.DataRowState.Deleted
                    Dim sql As String = "DELETE FROM CriteriiFiltrare" & Chr(13) & Chr(10) & _
                                        "WHERE     (codCategorie = " & dtrChFilt.Item("codCategorie", Data.DataRowVersion.Original).ToString & _
                                        ") AND (Cheie = @p0)"

                    executaComanda(sql, Nothing, Nothing, dtrChFilt.Item("Cheie", Data.DataRowVersion.Original).ToString)
            End Select
        Next

        dtCriteriiFiltrare.AcceptChanges()
        tpCriteriiFiltrare.Modificat = False
        clsGetCod.SalvareCod()
    End Sub
#End Region

#Region "parametri"
    ''' <summary>
    ''' All category and parameter statements run on one connection inside one transaction,
    ''' categories first. Any exception rolls the whole batch back and shows the message.
    ''' AcceptChanges runs only after Commit, so after a failure the rows keep their states and can
    ''' be saved again.
    ''' </summary>
    Private Sub saveParametri()
        Dim con As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        con.Open()
        Dim tran As SqlClient.SqlTransaction = con.BeginTransaction

        Try
            ' Rows are typed TreeViewSourceRow, so codNod and Denumire are read as typed
            ' properties for Added and Modified rows.
            For Each dtrCateg As GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow In dtTreeParametri.Rows
                Dim com As String
                Select Case dtrCateg.RowState
                    Case Data.DataRowState.Added
                        com = "INSERT INTO CategoriiParametri" & Chr(13) & Chr(10) & _
                              "                      (codCategorie, Denumire)" & Chr(13) & Chr(10) & _
                              "VALUES     (" & dtrCateg.codNod & ", @p0)"

                        executaComanda(com, con, tran, dtrCateg.Denumire)
                    Case Data.DataRowState.Modified
                        com = "UPDATE    CategoriiParametri" & Chr(13) & Chr(10) & _
                              "SET              Denumire = @p0" & Chr(13) & Chr(10) & _
                              "WHERE     (codCategorie = " & dtrCateg.codNod & ")"

                        executaComanda(com, con, tran, dtrCateg.Denumire)
                    ' Detached is handled together with Deleted, and both lead to a delete by
                    ' code.
                    Case Data.DataRowState.Deleted, Data.DataRowState.Detached
                        com = "DELETE FROM CategoriiParametri" & Chr(13) & Chr(10) & _
                              "WHERE     (codCategorie = " & dtrCateg.Item(dtTreeParametri.codNodColumn.ColumnName, Data.DataRowVersion.Original).ToString & ")"

                        utilDB.executeNonQuery(com, con, tran)
                End Select
            Next

            For Each dtrPar As DataRow In dtParametri.Rows
                Dim com As String
                Select Case dtrPar.RowState
                    Case Data.DataRowState.Added
                        com = "INSERT INTO Parametri" & Chr(13) & Chr(10) & _
                              "                      (codCategorie, codParametru, Denumire, Formula, Simbol, UM)" & Chr(13) & Chr(10) & _
                              "VALUES     (" & dtrPar.Item("codCategorie").ToString & "," & dtrPar.Item("codParametruNC").ToString & ", @p0, @p1, @p2, @p3)"

                        executaComanda(com, con, tran, dtrPar.Item("Denumire").ToString, dtrPar.Item("Formula").ToString, _
                                       dtrPar.Item("Simbol").ToString, dtrPar.Item("UM").ToString)
                    Case Data.DataRowState.Modified
                        com = "UPDATE    Parametri" & Chr(13) & Chr(10) & _
                              "SET              codCategorie = " & dtrPar.Item("codCategorie").ToString & ", Denumire = @p0, Formula = @p1, Simbol = @p2, UM = @p3" & Chr(13) & Chr(10) & _
                              "WHERE     (codParametru = " & dtrPar.Item("codParametruNC").ToString & ")"

                        executaComanda(com, con, tran, dtrPar.Item("Denumire").ToString, dtrPar.Item("Formula").ToString, _
                                       dtrPar.Item("Simbol").ToString, dtrPar.Item("UM").ToString)
                    Case Data.DataRowState.Deleted, Data.DataRowState.Detached
                        com = "DELETE FROM Parametri" & Chr(13) & Chr(10) & _
                              "WHERE     (codParametru = " & dtrPar.Item("codParametruNC", Data.DataRowVersion.Original).ToString & ")"

                        utilDB.executeNonQuery(com, con, tran)
                End Select
            Next

            ' clsGetCod.SalvareCod runs inside the try block before Commit, so an exception from
            ' it also rolls back the transaction.
            clsGetCod.SalvareCod()
            tran.Commit()
            dtTreeParametri.AcceptChanges()
            dtParametri.AcceptChanges()
        Catch ex As Exception
            tran.Rollback()
            MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Reached after both commit and rollback, so the shared connection is closed in either
        ' case.
        con.Close()
    End Sub
#End Region

#Region "rapoarte"
    ''' <summary>
    ''' Of all the row states, only Modified produces SQL here: it updates DescriereAlternativa of
    ''' the Fisier record identified by codFisier, inside one transaction.
    ''' </summary>
    Private Sub saveRapoarte()
        Dim con As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        con.Open()
        Dim tran As SqlClient.SqlTransaction = con.BeginTransaction()

        Try
            For Each dtrFis As Data.DataRow In dtRapoarte.Rows
                Dim com As String
                Select Case dtrFis.RowState
                    Case Data.DataRowState.Added
                    Case Data.DataRowState.Modified
                        com = "UPDATE    Fisier" & Chr(13) & Chr(10) & _
                              "SET              DescriereAlternativa = @p0" & Chr(13) & Chr(10) & _
                              "WHERE     (codFisier = " & dtrFis.Item("codFisier").ToString & ")"
                        executaComanda(com, con, tran, dtrFis.Item("DescriereAlternativa").ToString)
                    Case Data.DataRowState.Detached
                    Case Data.DataRowState.Unchanged
                    Case Data.DataRowState.Detached Or Data.DataRowState.Unchanged
                End Select
            Next

            ' AcceptChanges follows Commit, so after a rollback the edited rows stay Modified.
            tran.Commit()
            dtRapoarte.AcceptChanges()
        Catch ex As Exception
            tran.Rollback()
            MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        con.Close()
    End Sub
#End Region

#End Region

#Region "adaugare"
    ''' <summary>
    ''' Dispatches the add action by the page that opened the form. For IndiciRecapitulatii, and for
    ''' any other page, the function ends without a Return and so yields False.
    ''' </summary>
    Private Function adauga(ByVal fereastra As PaginaInitiala) As Boolean
        Select Case fereastra
            Case PaginaInitiala.IndiciRecapitulatii
                adaugareIndiceRepetata()
            Case PaginaInitiala.DocumenteExterne
                Return returnareDocument()
            Case PaginaInitiala.Parametrii
                Return returnareParametru()
        End Select
    End Function
#End Region

#Region "morman uni de masura"
    ''' <summary>
    ''' The add menu is enabled only when a non-root category node is selected, and the grid either
    ''' has no current row or shows no row with an empty or null Simbol. In that way a new unit
    ''' cannot be added while a blank-symbol row is pending.
    ''' </summary>
    Private Function mnuAdaugareUmEnabled() As Boolean
        Return Not IsNothing(trvUM.SelectedNode) AndAlso trvUM.SelectedNode.Level > 0 AndAlso _
            (IsNothing(dgvUM.CurrentRow) OrElse CType(dgvUM.DataSource, DataView).ToTable.Select("Simbol IS NULL OR Simbol = ''").Length = 0)
    End Function

#Region "metode pentru lucrul cu baza de date"
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Stocarea unei noi categorii de UM in baza de date
    ''' </summary>
    ''' <param name="codCategorie">codul categoriei</param>
    ''' <param name="Denumire">denumirea noii categorii</param>
    ''' -----------------------------------------------------------------------------
    Private Sub addCategUM(ByVal codCategorie As Long, ByVal Denumire As String)
        ' The Long code is put into the SQL text as digits, while the name is bound as @p0.
        Dim com As String = "INSERT INTO CategoriiUM (codCategorie, Denumire) VALUES (" & codCategorie & ", @p0)"

        executaComanda(com, Nothing, Nothing, Denumire)
    End Sub

    Private Shared Sub executaComanda(ByVal com As String, ByVal con As SqlClient.SqlConnection, ByVal tran As SqlClient.SqlTransaction, ByVal ParamArray valori() As String)
        Dim cmd As New SqlClient.SqlCommand(com)
        For i As Integer = 0 To valori.Length - 1
            cmd.Parameters.Add("@p" & i, SqlDbType.VarChar).Value = valori(i)
        Next

        ' Without a caller connection, the command opens and closes its own. Errors are shown in a
        ' message box and then rethrown, so callers still see the failure.
        If con Is Nothing Then
            cmd.Connection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            ' Reuses the connection-string timeout value, in seconds, as the command timeout.
            cmd.CommandTimeout = cmd.Connection.ConnectionTimeout
            Try
                cmd.Connection.Open()
                cmd.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message)
                Throw
            Finally
                cmd.Connection.Close()
            End Try
        Else
            ' With a caller connection, the command joins the given transaction and does not catch
            ' errors. An exception therefore reaches the caller's rollback handler.
            cmd.Connection = con
            cmd.Transaction = tran
            cmd.ExecuteNonQuery()
        End If
    End Sub


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Modificarea unei categorii de UM in baza de date
    ''' </summary>
    ''' <param name="codCategorie">codul categoriei (chestia care nu se modifica :D)</param>
    ''' <param name="Denumire">noua denumire a categoriei</param>
    ''' -----------------------------------------------------------------------------
    Private Sub modCategUM(ByVal codCategorie As Long, ByVal Denumire As String)
        Dim com As String = "UPDATE    CategoriiUM" & Chr(13) & Chr(10) & _
                            "SET              Denumire = @p0" & Chr(13) & Chr(10) & _
                            "WHERE     (codCategorie = " & codCategorie & ")"

        ' The category code is put into the WHERE clause as text, and only Denumire is bound as a
        ' parameter.
        executaComanda(com, Nothing, Nothing, Denumire)
    End Sub


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Stergerea unei categorii de UM din baza de date
    ''' </summary>
    ''' <param name="codCategorie">codul categoriei care trebuie stearsa</param>
    ''' -----------------------------------------------------------------------------
    Private Sub delCategUM(ByVal codCategorie As Long)
        Dim com As String = "DELETE FROM CategoriiUM" & Chr(13) & Chr(10) & _
                            "WHERE     (codCategorie = " & codCategorie & ")"

        ' The delete runs through utilDB.executeNonQuery on a fresh connection built from the
        ' shared connection string.
        utilDB.executeNonQuery(com, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))
    End Sub


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' adauga o um in baza de date
    ''' </summary>
    ''' <param name="Simbol">simbolul umului care trebuie adaugat</param>
    ''' <param name="Denumire">desceriera umului care trebuie adaugat</param>
    ''' <param name="codCategorie">categoria in care este incadrata umul care trebuie adaugat</param>
    ''' -----------------------------------------------------------------------------
    Public Shared Function addUM(ByVal Simbol As String, ByVal Denumire As String, ByVal codCategorie As Long) As Long
        ' Inserts through the adaugaUM stored procedure and returns the first column of its
        ' result, converted to Long, as the new code.
        Dim cmdAddUM As SqlClient.SqlCommand = utilDB.createSProcCommand("adaugaUM")
        cmdAddUM.Parameters.Add("@Simbol", SqlDbType.VarChar, 255).Value = Simbol
        cmdAddUM.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = Denumire
        cmdAddUM.Parameters.Add("@codCategorie", SqlDbType.BigInt, 255).Value = codCategorie

        Dim i As Long
        Try
            cmdAddUM.Connection.Open()
            ' If opening or executing fails, the error is shown and i keeps its initial value of
            ' 0, so the function returns 0 instead of throwing.
            i = CLng(cmdAddUM.ExecuteScalar)
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmdAddUM.Connection.Close()
        End Try

        Dim newId As Long
        ' i is already a Long, so parsing its text gives back the same number.
        Long.TryParse(i.ToString, newId)
        Return newId
    End Function


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Modifica datele despre un um
    ''' </summary>
    ''' <param name="codUM">codul umului care trebuie modificat</param>
    ''' <param name="Simbol">noul simbol al umului</param>
    ''' <param name="Denumire">noua denumire a umului</param>
    ''' -----------------------------------------------------------------------------
    Private Shared Sub modUM(ByVal codUM As Long, ByVal Simbol As String, ByVal Denumire As String)
        ' The codUM value is put into the WHERE text, while Simbol and Denumire are bound as @p0
        ' and @p1.
        Dim com As String = "UPDATE UM SET Simbol = @p0, Denumire = @p1" & Chr(13) & Chr(10) & _
                            "WHERE codUM = " & codUM

        executaComanda(com, Nothing, Nothing, Simbol, Denumire)
    End Sub


    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Sterge un um din baza de date
    ''' </summary>
    ''' <param name="codUM">codul umului care trebuie stears</param>
    ''' -----------------------------------------------------------------------------
    Private Shared Sub delUM(ByVal codUM As Long)
        Dim com As String = "DELETE FROM UM WHERE codUM=" & codUM

        ' Builds its own command and connection instead of calling executaComanda. Errors are
        ' shown in a message box and are not rethrown.
        Dim cmdDelUM As New SqlClient.SqlCommand(com, New SqlClient.SqlConnection(dataBaseConnectionString))
        cmdDelUM.CommandTimeout = cmdDelUM.Connection.ConnectionTimeout

        Try
            cmdDelUM.Connection.Open()
            cmdDelUM.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmdDelUM.Connection.Close()
        End Try

    End Sub
#End Region

#End Region

#Region "evenimente grid um"
    ''' <summary>
    ''' Double-clicking a grid row takes effect only when _returnValori is set. The unit is saved
    ''' first, then DialogResult is set to Retry, which closes the form if it was shown with
    ''' ShowDialog.
    ''' </summary>
    Private Sub dgvUM_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvUM.DoubleClick
        If Not IsNothing(dgvUM.CurrentRow) AndAlso _returnValori Then
            saveUM()
            Me.DialogResult = Windows.Forms.DialogResult.Retry
        End If
    End Sub
#End Region


#Region "proprietati"
    ''' <summary>
    ''' Returns the index code from the current grid row, or -1 when the grid has no current row.
    ''' </summary>
    Public ReadOnly Property CodIndiceSelectat() As Long
        Get
            If Not IsNothing(dgvIndiciRecapitulatie.CurrentRow) Then
                Return CLng(dgvIndiciRecapitulatie.CurrentRow.Cells(Me.dgcolCodIndiceRecapitulatie.Name).Value)
            Else
                Return -1
            End If
        End Get
    End Property

    Public ReadOnly Property CodCategorieSelectata() As Long
        Get
            ' Level > 0 excludes root nodes. The code comes from the TreeViewSourceRow bound to
            ' the selected node.
            If Not IsNothing(trvIndiciRecapitulatie.SelectedNode) AndAlso trvIndiciRecapitulatie.SelectedNode.Level > 0 Then
                Return CType(trvIndiciRecapitulatie.SelectedDataSourceNode.DataSource, GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow).codNod
            Else
                Return -1
            End If
        End Get
    End Property

    Public ReadOnly Property DenumireIndiceSelectat() As String
        Get
            If Not IsNothing(dgvIndiciRecapitulatie.CurrentRow) Then
                ' Returns an empty string when no row is current, matching the -1 fallback of
                ' CodIndiceSelectat.
                Return CStr(dgvIndiciRecapitulatie.CurrentRow.Cells(Me.dgcolDenumireIndiceRecapitulatie.Name).Value)
            Else
                Return String.Empty
            End If
        End Get
    End Property

    Public Property NivelTreeIndiciRecapitulatie() As Long
        Get
            ' The getter returns the selected node's codNod only when it is greater than zero; a
            ' missing selection or a non-positive code gives -1.
            If Not IsNothing(trvIndiciRecapitulatie.SelectedNode) AndAlso _
            CType(trvIndiciRecapitulatie.SelectedDataSourceNode.DataSource, GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow).codNod > 0 Then
                Return CType(trvIndiciRecapitulatie.SelectedDataSourceNode.DataSource, GarneTo.DataSourceComponents.DSDate.TreeViewSourceRow).codNod
            Else
                Return -1
            End If
        End Get
        Set(ByVal value As Long)
            ' The setter selects the tree node whose code equals value, passing False as
            ' selectNod's second argument.
            trvIndiciRecapitulatie.selectNod(value, False)
        End Set
    End Property
#End Region

End Class
