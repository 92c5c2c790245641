' Shows the rows of ImaginiInRapoarte in a grid, with a preview of the image file whose path sits
' in the Cale column. Adding, changing and deleting each build one SQL statement and run it in its
' own transaction on a new connection. After a successful change they call mySetup to reload the
' grid, so the grid matches the table. When the form is opened as a modal dialog, double-clicking
' a row stores it in ImgSelectata and closes the form with OK, so callers should read ImgSelectata
' only after an OK result.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Public Class frmPictures
    ''' <summary>
    ''' Stays Nothing until a row is double-clicked, so a form closed any other way leaves it empty.
    ''' </summary>
    Private _imgSelectata As ImagineSelectata = Nothing
    Public ReadOnly Property ImgSelectata() As ImagineSelectata
        Get
            Return _imgSelectata
        End Get
    End Property

    Public Sub New()
        InitializeComponent()
        ' The grid is filled from the constructor, before the form is visible.
        mySetup()
    End Sub
    ''' <summary>
    ''' Each call queries the whole table into a new DataTable and makes it the grid's data source,
    ''' replacing the previous rows. SqlDataAdapter.Fill opens the closed connection and closes it
    ''' again itself.
    ''' </summary>
    Public Sub mySetup()
        Dim strQuery As String
        Dim cmd As SqlDataAdapter
        Dim retDT As DataTable
        Dim myCn As SqlConnection
        strQuery = "SELECT codImagine, Denumire, Descriere, Cale FROM ImaginiInRapoarte"
        myCn = New SqlConnection(dataBaseConnectionString)

        cmd = New SqlDataAdapter(strQuery, myCn)
        ' With auto-generation off, the grid shows only the designer columns, and the mappings
        ' below bind each of them to a column name from the query.
        dgvImagini.AutoGenerateColumns = False
        retDT = New DataTable("Imagini")
        retDT.Clear()
        cmd.Fill(retDT)
        dgvImagini.DataSource = retDT
        dgvImagini.Columns(colCodImagine.Name).DataPropertyName = "codImagine"
        dgvImagini.Columns(colDenumire.Name).DataPropertyName = "Denumire"
        dgvImagini.Columns(colDescriere.Name).DataPropertyName = "Descriere"
        dgvImagini.Columns(colCale.Name).DataPropertyName = "Cale"
    End Sub

    Private Sub btnAddPicture_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPicture.Click, AdaugareToolStripMenuItem.Click
        Dim dlg As DialogGeneral   '-- formularul pentru adaugare imagine
        dlg = New DialogGeneral(enum_tipuriDialog.AddImagine)
        If (dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
            ' The new codImagine comes from clsGetCod for this table and column. The three texts
            ' from the dialog go through OptimizareStrForSql before they are placed between single
            ' quotes.
            Dim cmdInsertImagine As String = "INSERT INTO ImaginiInRapoarte(codImagine, Denumire, Descriere, Cale) values (" _
                                            & New clsGetCod("ImaginiInRapoarte", "codImagine").getCodMax _
                                            & ", '" _
                                            & OptimizareStrForSql(dlg.ValoareNoua.ToString, True) _
                                            & "', '" _
                                            & OptimizareStrForSql(dlg.ValoareNouaDescriere.ToString, True) _
                                            & "', '" _
                                            & OptimizareStrForSql(dlg.ValoareNouaCale.ToString, True) _
                                            & "')"
            Dim cn As SqlConnection = New SqlConnection(dataBaseConnectionString)
            cn.Open()
            ' Commit happens only if the statement succeeds. Any exception rolls back and is
            ' rethrown, so the reload below runs only after a commit. Errors from Close are
            ' ignored so that they cannot hide the original exception.
            Dim tranz As SqlTransaction = cn.BeginTransaction
            Try
                executeNonQuery(cmdInsertImagine, cn, tranz)
                tranz.Commit()
            Catch ex As Exception
                tranz.Rollback()
                Throw ex
            Finally
                Try
                    cn.Close()
                Catch
                End Try
            End Try
            ' Reloads the grid so the new row appears.
            mySetup()
        End If
    End Sub

    Private Sub dgvImagini_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgvImagini.SelectionChanged
        If dgvImagini.SelectedRows.Count > 0 Then
            ' Skips the preview while the form is not yet shown, for example during the initial
            ' binding done from the constructor.
            If Me.Visible Then
                Try
                    ' Only the first selected row is used. An exception while reading the path or
                    ' assigning it shows a warning instead of propagating.
                    pboxImagine.ImageLocation = dgvImagini.SelectedRows(0).Cells(colCale.Name).Value.ToString
                Catch ex As Exception
                    MessageBox.Show("Imaginea selectata nu exista!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                End Try
            End If
        End If
    End Sub

    Private Sub btnStergere_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStergere.Click, StergereToolStripMenuItem.Click
        If dgvImagini.SelectedRows.Count > 0 Then
            Dim cmdDeleteImagine As String
            ' Deletes only the first selected row, matched by its codImagine, even if several rows
            ' are selected.
            cmdDeleteImagine = "DELETE FROM ImaginiInRapoarte where codImagine = " & dgvImagini.SelectedRows(0).Cells(colCodImagine.Name).Value.ToString
            Dim cn As SqlConnection = New SqlConnection(dataBaseConnectionString)
            cn.Open()
            Dim tranz As SqlTransaction = cn.BeginTransaction
            Try
                executeNonQuery(cmdDeleteImagine, cn, tranz)
                tranz.Commit()
            Catch ex As Exception
                tranz.Rollback()
                Throw ex
            Finally
                Try
                    cn.Close()
                Catch
                End Try
            End Try
            mySetup()
        End If
    End Sub

    Private Sub btnModificare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModificare.Click
        If dgvImagini.SelectedRows.Count > 0 Then
            Dim TipDialog As enum_tipuriDialog = enum_tipuriDialog.ModifImagine
            Dim dlg As DialogGeneral
            ' The current values of the row are passed to the dialog so that it opens already
            ' filled in.
            Dim valP1 As String = dgvImagini.SelectedRows(0).Cells(colDenumire.Name).Value.ToString
            Dim valP2 As String = dgvImagini.SelectedRows(0).Cells(colDescriere.Name).Value.ToString
            Dim valP3 As String = dgvImagini.SelectedRows(0).Cells(colCale.Name).Value.ToString

            dlg = New DialogGeneral(TipDialog, valP1, valP2, valP3)
            If (dlg.ShowDialog(Me) = Windows.Forms.DialogResult.OK) Then
                Dim cmdUpdateImagine As String
                ' The WHERE code is read from the selected row after the modal dialog closes. The
                ' selection cannot change while the dialog is open, so it is still the row that
                ' was edited.
                cmdUpdateImagine = "UPDATE ImaginiInRapoarte " _
                                            & "SET Denumire = '" & utilDB.OptimizareStrForSql(dlg.ValoareNoua.ToString, True) & "'" _
                                            & ", Descriere = " & " '" & utilDB.OptimizareStrForSql(dlg.ValoareNouaDescriere.ToString, True) & "'" _
                                            & ", Cale = " & " '" & utilDB.OptimizareStrForSql(dlg.ValoareNouaCale.ToString, True) & "'" _
                                            & " where codImagine=" & dgvImagini.SelectedRows(0).Cells(colCodImagine.Name).Value.ToString
                Dim cn As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
                cn.Open()
                Dim tranz As SqlTransaction = cn.BeginTransaction()
                Try
                    utilDB.executeNonQuery(cmdUpdateImagine, cn, tranz)
                    tranz.Commit()
                Catch ex As Exception
                    tranz.Rollback()
                    Throw ex
                Finally
                    Try
                        cn.Close()
                    Catch
                    End Try
                End Try
                mySetup()
            End If
        End If
    End Sub

    Private Sub dgvImagini_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvImagini.CellDoubleClick
        If dgvImagini.SelectedRows.Count > 0 Then
            With dgvImagini.SelectedRows(0).Cells
                ' Takes the first selected row rather than the row in e.RowIndex. CLng requires a
                ' numeric codImagine, and a non-numeric value throws here before the form closes.
                _imgSelectata = New ImagineSelectata(CLng(.Item(colCodImagine.Name).Value), _
                                                     .Item(colDenumire.Name).Value.ToString, _
                                                     .Item(colDescriere.Name).Value.ToString, _
                                                     .Item(colCale.Name).Value.ToString)
                ' Setting DialogResult on a modal form closes it and returns OK to the caller of
                ' ShowDialog.
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End With
        End If
    End Sub
End Class
