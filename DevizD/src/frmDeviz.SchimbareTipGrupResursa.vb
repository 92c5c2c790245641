' Converts selected generic rows of the estimate grid into typed resources in the database, and
' moves the current cell through the grid after edits to generic rows. The conversion handler
' collects eligible rows and asks for defaults in a dialog. It then runs one transaction in which,
' for each row, SchimbareTipGrupResursa retypes the group resource, and a link lookup decides
' between ActualizareInformatiiResursa for an existing resource and AdaugareResursaInDeviz
' followed by an attach call. When codDecont is nonzero, every statement targets the Decont table
' variants. CellEndEdit records the edited cell and arms a timer whose Tick does the navigation.
' Option Compare Text makes string comparisons case-insensitive, so a Sursa of "g" also matches
' "G".
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo
Imports GarneTo.Utilitare

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Converts only the generic rows the user has selected. Nothing is written to the database
    ''' unless at least one row qualifies and the dialog is confirmed.
    ''' </summary>
    Private Sub tsmiTransformareAGInResurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiTransformareAGInResurse.Click
        Dim drwcd As Utilitare.dsDeviz.corpDevizRow
        Dim lstdrwcd As New List(Of Utilitare.dsDeviz.corpDevizRow)
        Dim lstPozitii As New List(Of Long)
        Dim rgCurent As Integer
        Dim rgJumpTo As Integer

        For Each r As DataGridViewRow In getSelectedCorpDevizGridRows(False)
            drwcd = DirectCast(r.DataBoundItem, DataRowView).Row
            ' A row qualifies when Sursa is "G" and its symbol, alternative name and UM are all
            ' non-blank after trimming. Other selected rows are skipped without any message.
            If drwcd.Sursa = "G" AndAlso Not (String.IsNullOrEmpty(drwcd.Simbol.Trim)) AndAlso Not (String.IsNullOrEmpty(drwcd.DenumireAlternativa.Trim)) AndAlso Not (String.IsNullOrEmpty(drwcd.UM.Trim)) Then
                lstdrwcd.Add(drwcd)
                ' The positions are kept so that the same rows can be selected again after the
                ' grid is reloaded at the end.
                lstPozitii.Add(drwcd.Poz_0)
            End If
        Next
        If lstdrwcd.Count = 0 Then
            MessageBox.Show("Selectati cel putin un articol generic", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Exit Sub
        End If
        ' The current row and the first displayed row are captured before the reload, so
        ' SelecteazaLiniiGrid can restore the caret and the scroll position.
        rgCurent = dgvCorpDeviz.CurrentCell.RowIndex
        rgJumpTo = dgvCorpDeviz.FirstDisplayedCell.RowIndex
        Dim frmTrRG As New frmTransformareResurseGenerice
        Dim cmm As SqlCommand
        Dim codGrupaMaterialeDefault As Long
        Dim GreutateDefaultMateriale As Decimal

        Dim codCaenDefault As Long
        Dim tipUtilaj As String
        Dim codGrupResursa, codDecont, codDeviz, codResursa, PozitieInDeviz As Long
        Dim tipResursa As Utilitare.enum_TipResursaSelectat
        ' Cancelling the dialog exits before any undo point is set or any connection is opened.
        If frmTrRG.ShowDialog() <> DialogResult.OK Then
            Exit Sub
        End If
        SetCurrentRowLiniiSelectateGridPunctUndo()
        GreutateDefaultMateriale = frmTrRG.GreutateDefaultMateriale
        codGrupaMaterialeDefault = frmTrRG.CodGrupaMaterialeDefault
        codCaenDefault = frmTrRG.CodCaenDefaultMateriale
        tipUtilaj = frmTrRG.TipUtilaj
        ' Every statement in the loop, including those inside the helper methods, runs on this
        ' single command, connection and transaction, so the rows succeed or fail together.
        cmm = New SqlCommand
        cmm.Connection = New SqlConnection(Utilitare.utilDB.dataBaseConnectionString)
        cmm.Connection.Open()

        cmm.Transaction = cmm.Connection.BeginTransaction()

        Try
            For Each drwcd In lstdrwcd
                codDecont = drwcd.codDecont
                codDeviz = drwcd.codDeviz
                ' codGrupResursa is read through the row indexer and converted with getLongValue,
                ' unlike the typed properties used on the neighbouring lines.
                codGrupResursa = Utilitare.Optim.getLongValue(drwcd("codGrupResursa"))
                PozitieInDeviz = drwcd.Poz_0
                ' The dialog picks the resource type from the length of the row's symbol.
                tipResursa = frmTrRG.getTipResursa(drwcd.Simbol.Length)

                ' Rows whose type resolves to anything other than materiale, manopera or utilaj
                ' are left unchanged by this loop.
                Select Case tipResursa
                    Case Utilitare.enum_TipResursaSelectat.materiale, Utilitare.enum_TipResursaSelectat.manopera, Utilitare.enum_TipResursaSelectat.utilaj
                        SchimbareTipGrupResursa(cmm, codDecont, codDeviz, codGrupResursa, PozitieInDeviz, tipResursa)
                        Dim strSqlRL As String
                        ' The link table is Link_GrupResursa_Resursa when codDecont is 0, and
                        ' Link_GrupResursaDecont_ResursaDecont with an extra codDecont filter
                        ' otherwise. For example, codDecont 0, codDeviz 5, codGrupResursa 7 and
                        ' position 3 give WHERE (codDeviz = 5) AND (codGrupResursa = 7) AND
                        ' (PozitieInDeviz = 3).
                        strSqlRL = "SELECT     codResursa" & vbCrLf & _
                                    "FROM         Link_GrupResursa" & Utilitare.Optim.IIF(codDecont = 0, "_Resursa", "Decont_ResursaDecont") & vbCrLf & _
                                    "WHERE     (codDeviz = " & codDeviz & ")" & Utilitare.Optim.IIF(codDecont = 0, String.Empty, " AND (codDecont = " & codDecont & ")") & " AND (codGrupResursa = " & codGrupResursa & ") AND (PozitieInDeviz = " & PozitieInDeviz & ")"
                        ' Long.MinValue is passed as the fallback, so it marks the case where no
                        ' resource is linked yet to this group resource and position.
                        codResursa = Utilitare.Optim.getLongValue(Utilitare.utilDB.executeScalar(strSqlRL, cmm), Long.MinValue)
                        If codResursa = Long.MinValue Then
                            ' With no linked resource, a matching resource is reused or a new one
                            ' is inserted, and then it is attached to the group resource at the
                            ' same position.
                            codResursa = AdaugareResursaInDeviz(cmm, drwcd, codDecont, codDeviz, tipResursa, GreutateDefaultMateriale, codGrupaMaterialeDefault, codCaenDefault, tipUtilaj)
                            Utilitare.utilEdDev.AtasareResursaLaGrupResursa(cmm, codDecont, codDeviz, codGrupResursa, PozitieInDeviz, codResursa, 1, 1, "R", "", 0)
                        Else
                            ' With a linked resource, its texts and UM are overwritten from the
                            ' grid row instead of creating a second resource.
                            ActualizareInformatiiResursa(cmm, drwcd, codDecont, codDeviz, codResursa, tipResursa)
                        End If
                End Select

            Next
            ' The commit is reached only if every row is processed without an exception.
            cmm.Transaction.Commit()
        Finally
            ' This block runs after both success and failure. Errors from the rollback and close
            ' attempts are swallowed, so an exception from the loop still reaches the caller, and
            ' the reload below is skipped.
            Try
                cmm.Transaction.Rollback()

            Catch ex As Exception
            End Try
            Try
                cmm.Connection.Close()
            Catch ex As Exception

            End Try
        End Try
        ' The grid is reloaded from the database so that it shows the retyped rows, and then the
        ' remembered selection and scroll position are restored.
        fillCorpDeviz(True, String.Empty)
        Me.SelecteazaLiniiGrid(-1, -1, lstPozitii, rgCurent, rgJumpTo)
        Me.SetSaveRequired = True
        addUndoPoint("Incadrare automata")
    End Sub

    ''' <summary>
    ''' Marks one group resource as converted by setting Tip from 'G' to 'D'. For any type other
    ''' than materiale it also forces UM to 'ora'. The Tip = 'G' condition makes a second run on the
    ''' same row change nothing.
    ''' </summary>
    Private Sub SchimbareTipGrupResursa(ByVal cmm As SqlCommand, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal PozitieInDeviz As Long, ByVal tipResursa As Utilitare.enum_TipResursaSelectat)
        Dim strSqlUpdGruRes As String

        ' The target is GrupResursa when codDecont is 0 and GrupResursaDecont otherwise. The
        ' codDecont filter is added only in the second case.
        strSqlUpdGruRes = "UPDATE    GrupResursa" & Utilitare.Optim.IIF(codDecont = 0, String.Empty, "Decont") & _
                        vbCrLf & "SET              Tip = 'D'" & Utilitare.Optim.IIF(tipResursa <> Utilitare.enum_TipResursaSelectat.materiale, ", UM = 'ora'", String.Empty) & _
                        vbCrLf & "WHERE     (Tip = 'G') AND (codDeviz = " & codDeviz & ")" & _
                        Utilitare.Optim.IIF(codDecont = 0, String.Empty, " AND (codDecont = " & codDecont & ")") & _
                        " AND (codGrupResursa = " & codGrupResursa & ")" & _
                        " AND (PozitieInDeviz = " & PozitieInDeviz & ")"
        Utilitare.utilDB.executeNonQuery(strSqlUpdGruRes, cmm)
    End Sub
    ''' <summary>
    ''' Rewrites an already linked resource from the grid row. Both Denumire and DenumireAlternativa
    ''' take the row's alternative name, and UM is 'ora' for any type other than materiale,
    ''' otherwise the row's UM.
    ''' </summary>
    Private Sub ActualizareInformatiiResursa(ByVal cmm As SqlCommand, ByVal drwcd As Utilitare.dsDeviz.corpDevizRow, ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codResursa As Long, ByVal tipResursa As Utilitare.enum_TipResursaSelectat)
        Dim strUpdResursa As String

        strUpdResursa = "UPDATE    Resursa" & Utilitare.Optim.IIF(codDecont = 0, String.Empty, "Decont") & _
        vbCrLf & "SET              Simbol = '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.Simbol, True) & "', Denumire = '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.DenumireAlternativa, True) & "', DenumireAlternativa = '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.DenumireAlternativa, True) & "'" & Utilitare.Optim.IIF(tipResursa <> Utilitare.enum_TipResursaSelectat.materiale, ", UM = 'ora'", ", UM = '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.UM, True) & "'") & _
        vbCrLf & "WHERE     (codDeviz = " & codDeviz & ")" & Utilitare.Optim.IIF(codDecont = 0, String.Empty, " AND (codDecont = " & codDecont & ")") & " AND (codResursa = " & codResursa & ")"

        Utilitare.utilDB.executeNonQuery(strUpdResursa, cmm)
    End Sub
    ''' <summary>
    ''' Returns the code of a resource in the same estimate (and settlement, when codDecont is
    ''' nonzero) whose symbol, alternative name and UM match the row. When no such resource exists,
    ''' it inserts one with a newly allocated code and returns that code.
    ''' </summary>
    Private Function AdaugareResursaInDeviz(ByVal cmm As SqlCommand, ByVal drwcd As Utilitare.dsDeviz.corpDevizRow, _
                                            ByVal codDecont As Long, ByVal codDeviz As Long, ByVal tipResursa As Utilitare.enum_TipResursaSelectat, _
                                            ByVal greutateDefaultMateriale As Decimal, _
                                            ByVal codGrupaMateriale As Long, ByVal codCaenMateriale As Long, ByVal tipUtilaj As String) As Long
        Dim codResursaGasit As Object
        Dim strSelResurse, strAdaugareResursa As String
        Dim codResursaNext As Long
        Dim oPlaje As Utilitare.PlajeCoduri
        Dim sngPret As Decimal
        ' Every text value passes through OptimizareStrForSql before it is placed between quotes
        ' in the statement.
        strSelResurse = "SELECT     codResursa" & vbCrLf & _
                        "FROM         Resursa" & Utilitare.Optim.IIF(codDecont = 0, String.Empty, "Decont") & vbCrLf & _
                        "WHERE     (codDeviz = " & codDeviz & ")" & Utilitare.Optim.IIF(codDecont = 0, String.Empty, " AND (codDecont = " & codDecont & ")") & " AND (Simbol = '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.Simbol, True) & "')" & _
                        " AND (DenumireAlternativa = '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.DenumireAlternativa, True) & "') AND (UM = '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.UM, True) & "')"
        codResursaGasit = Utilitare.utilDB.executeScalar(strSelResurse, cmm)
        ' Reuses an existing resource in the same estimate or settlement with the same symbol,
        ' alternative name and UM. A new one is created only when none matches.
        If IsNothing(codResursaGasit) OrElse IsDBNull(codResursaGasit) Then


            'Stabilesc codul de resursa nou
            Dim Minimul As Long
            Dim increment As Long
            ' Minimul is the lower bound of a free code range from PlajeCoduri. clsGetCod then
            ' looks for the next code between Minimul and Minimul + 10000000 in Resursa or
            ' ResursaDecont.
            Minimul = New Utilitare.PlajeCoduri("Resursa", "codResursa", cmm).getPlajaLibera
            increment = 10000000
            codResursaNext = New Utilitare.clsGetCod("Resursa" & Utilitare.Optim.IIF(codDecont = 0, String.Empty, "Decont"), "codResursa", cmm, Minimul, Minimul + 10000000).getCodMax_PlajeCoduri
            ' A result equal to the upper bound is treated as a full range. For example, with
            ' Minimul 20000000, a result of 30000000 triggers determinaPlajeLibere to register
            ' further free ranges.
            If codResursaNext = Minimul + 10000000 Then
                'verific care sunt plajele libere sis inregistez altele noi
                oPlaje = New Utilitare.PlajeCoduri("Resursa", "codResursa", cmm)
                oPlaje.determinaPlajeLibere("Resursa", "codResursa")
            End If

            ' The Tip column encodes the kind of resource: 1 for materiale, 2 for manopera, 3 for
            ' utilaj, 4 for orar and 5 for echipamente. codSursa is always 0.
            Select Case tipResursa
                Case Utilitare.enum_TipResursaSelectat.materiale
                    sngPret = 0
                    ' Materials get the dialog's default weight, 'Diverse' groups, a zero price in
                    ' lei marked as entered manually, today's dates, offer fields copied from the
                    ' row, and fixed transport defaults. The UM has its dots removed and is
                    ' trimmed, so "buc. " is stored as "buc".
                    strAdaugareResursa = "INSERT INTO Resursa" & Utilitare.Optim.IIF(codDecont = 0, " (", "Decont (codDecont, ") & "codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449, Greutate, codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, SimbolOferta, DenumireOferta, UMOferta, codPartener, DenumirePartener, codGrup1Oferta, codGrup2Oferta, DenumireGrup1Oferta, DenumireGrup2Oferta, DenumireAuto, TipAuto, DistantaAuto, PretAuto, MonedaPretAuto, DataPretAuto, VitezaAuto) " & vbCrLf & _
                                        "VALUES (" & Utilitare.Optim.IIF(codDecont = 0, String.Empty, codDecont & ", ") & codDeviz & ", " & codResursaNext & ", 0, 1, '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.Simbol, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.DenumireAlternativa, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.DenumireAlternativa, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.UM, True).Replace(".", "").Trim & "', 1, " & Utilitare.utilDB.VirgulaInPunctDec(greutateDefaultMateriale) & ", 0, 0, 'Diverse', 'Diverse', " & Utilitare.utilDB.VirgulaInPunctDec(0) & ", 'lei', '" & Utilitare.utilListePreturi.SursaPret.introdusManual.ToString & "', " & Utilitare.Optim.DataInString(Today) & ", " & Utilitare.Optim.DataInString(Today) & ", '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.Simbol, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.Denumire, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.UM, True).Replace(".", "").Trim & "', 0, 'Material generic', 0, 0, 'Diverse', 'Diverse', 'Autocamion', 'Transport rutier', 1, " & Utilitare.utilDB.VirgulaInPunctDec(sngPret) & ", 'lei', " & Utilitare.Optim.DataInString(Today) & ", 50)"
                Case Utilitare.enum_TipResursaSelectat.manopera
                    ' Labour uses the alternative name for both Denumire and DenumireAlternativa,
                    ' with zero price and 'Diverse' groups.
                    strAdaugareResursa = "INSERT INTO Resursa" & Utilitare.Optim.IIF(codDecont = 0, " (", "Decont (codDecont, ") & "codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449,codGrup1, codGrup2, DenumireGrup1, DenumireGrup2, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                                        "VALUES(" & Utilitare.Optim.IIF(codDecont = 0, String.Empty, codDecont & ", ") & codDeviz & ", " & codResursaNext & ", 0, 2, '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.Simbol, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.DenumireAlternativa, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.DenumireAlternativa, True) & "','" & Utilitare.utilDB.OptimizareStrForSql(drwcd.UM, True).Replace(".", "").Trim & "', 1, 0, 0, 'Diverse', 'Diverse', " & Utilitare.utilDB.VirgulaInPunctDec(0) & ", 'lei', '" & Utilitare.utilListePreturi.SursaPret.introdusManual.ToString & "', " & Utilitare.Optim.DataInString(Today) & ", " & Utilitare.Optim.DataInString(Today) & ",0)"
                Case Utilitare.enum_TipResursaSelectat.utilaj
                    ' Equipment takes Denumire from the row's own name rather than the alternative
                    ' name, and writes 'Termic' with zero fuel price and fuel consumption.
                    strAdaugareResursa = "INSERT INTO Resursa" & Utilitare.Optim.IIF(codDecont = 0, " (", "Decont (codDecont, ") & "codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449, TipUtilaj, PretCarburant, MonedaCarburant, ConsumCarburant, Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                                       "VALUES(" & Utilitare.Optim.IIF(codDecont = 0, String.Empty, codDecont & ", ") & codDeviz & ", " & codResursaNext & ", 0, 3, '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.Simbol, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.Denumire, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.DenumireAlternativa, True) & "','" & Utilitare.utilDB.OptimizareStrForSql(drwcd.UM, True).Replace(".", "").Trim & "', 1, 'Termic', 0, 'lei', 0, " & Utilitare.utilDB.VirgulaInPunctDec(0) & ", 'lei', '" & Utilitare.utilListePreturi.SursaPret.introdusManual.ToString & "', " & Utilitare.Optim.DataInString(Today) & ", " & Utilitare.Optim.DataInString(Today) & ", 0)"
                Case Utilitare.enum_TipResursaSelectat.orar
                    strAdaugareResursa = "INSERT INTO Resursa" & Utilitare.Optim.IIF(codDecont = 0, " (", "Decont (codDecont, ") & "codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, UM, Pret449,  Pret, Moneda, SursaPret, DataSetarePret, DataPret, codPartener)" & vbCrLf & _
                                        "VALUES(" & Utilitare.Optim.IIF(codDecont = 0, String.Empty, codDecont & ", ") & codDeviz & ", " & codResursaNext & ", 0, 4, '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.Simbol, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.DenumireAlternativa, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.DenumireAlternativa, True) & "','" & Utilitare.utilDB.OptimizareStrForSql(drwcd.UM, True).Replace(".", "").Trim & "', 1, " & Utilitare.utilDB.VirgulaInPunctDec(0) & ", 'lei', '" & Utilitare.utilListePreturi.SursaPret.introdusManual.ToString & "', " & Utilitare.Optim.DataInString(Today) & ", " & Utilitare.Optim.DataInString(Today) & ", 0)"

                Case Utilitare.enum_TipResursaSelectat.echipamente
                    ' This branch inserts no UM, price source or date columns.
                    strAdaugareResursa = "INSERT INTO Resursa" & Utilitare.Optim.IIF(codDecont = 0, " (", "Decont (codDecont, ") & "codDeviz, codResursa, codSursa, Tip, Simbol, Denumire, DenumireAlternativa, Pret449, Pret, Moneda, codPartener,codGrup1Oferta, codGrup2Oferta, DenumireGrup1Oferta, DenumireGrup2Oferta)" & vbCrLf & _
                                      "VALUES(" & Utilitare.Optim.IIF(codDecont = 0, String.Empty, codDecont & ", ") & codDeviz & ", " & codResursaNext & ", 0, 5, '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.Simbol, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.DenumireAlternativa, True) & "', '" & Utilitare.utilDB.OptimizareStrForSql(drwcd.DenumireAlternativa, True) & "', 0, 0, 'lei', 0, 0, 0, 'Diverse', 'Diverse')"
            End Select
            ' When the type matches no case, the string stays empty and no INSERT runs.
            If Not (String.IsNullOrEmpty(strAdaugareResursa)) Then
                ' The INSERT runs on the caller's command, so it belongs to the transaction opened
                ' by the conversion handler.
                cmm.CommandText = strAdaugareResursa
                cmm.ExecuteNonQuery()
            End If

        Else
            codResursaNext = Utilitare.Optim.getLongValue(codResursaGasit)
        End If
        Return codResursaNext
    End Function

    ''' <summary>
    ''' Shared by the menu item and the toolbar button. Both append 10 generic rows starting just
    ''' after the highest position in the estimate.
    ''' </summary>
    Private Sub tsmiAdaugare10ArticoleGenerice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugare10ArticoleGenerice.Click, tsbtnAdaugareArticolGeneric.Click
        Adaugare_AG(10, getPozitieMaxima() + 1, False, True)

    End Sub

    ''' <summary>
    ''' The coordinates are stored for the timer. Moving the current cell from the Tick handler
    ''' avoids changing it while the grid is still finishing the edit.
    ''' </summary>
    Private Sub dgvCorpDeviz_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvCorpDeviz.CellEndEdit

        _RowIndexCelulaEditata = e.RowIndex
        _ColumnIndexCelulaEditata = e.ColumnIndex

        Try
            ' For generic rows, the timer starts only if _enableTimer1 was set before the edit.
            ' For other rows it starts once when _forteazaSelectareSimbol is set, and that flag is
            ' cleared so it has to be set again. Any exception, for example from a row without a
            ' bound item, is ignored and leaves the timer off.
            If DirectCast(DirectCast(dgvCorpDeviz.Rows(_RowIndexCelulaEditata).DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Sursa = "G" Then

                TimerSelectareCelulacorpDeviz.Enabled = _enableTimer1
            ElseIf _forteazaSelectareSimbol Then
                _forteazaSelectareSimbol = False
                TimerSelectareCelulacorpDeviz.Enabled = True

            End If

        Catch

        End Try
        ' The flag is cleared after every edit, so each automatic move has to be re-armed.
        _enableTimer1 = False
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerSelectareCelulacorpDeviz.Tick
        Dim colIndex As Integer
        ' The timer is stopped first, so each time it is armed it performs exactly one move.
        TimerSelectareCelulacorpDeviz.Enabled = False
        ' After editing the symbol or the alternative name, the caret goes to the quantity column
        ' of the same row. That column is cntDB, or AdDB in the ofertaFurnizor editor, and the
        ' text column just left is remembered.
        Select Case _ColumnIndexCelulaEditata
            Case dgvCD_col_Simbol.Index, dgvCD_col_DenumireAlternativa.Index
                colIndex = dgvCD_col_cntDB.Index
                If _tipEditor = Utilitare.enum_TipEditor.ofertaFurnizor Then
                    colIndex = dgvCD_col_AdDB.Index
                End If
                _columnIndexColoanaSimbolDevumire = _ColumnIndexCelulaEditata
                If dgvCorpDeviz.Columns(colIndex).Visible Then
                    dgvCorpDeviz.CurrentCell = dgvCorpDeviz.Rows(_RowIndexCelulaEditata).Cells(colIndex)
                End If
            ' After editing the quantity, the caret goes back to the remembered text column on the
            ' next generic row, if a row exists below.
            Case dgvCD_col_cntDB.Index, dgvCD_col_AdDB.Index
                If dgvCorpDeviz.RowCount > _RowIndexCelulaEditata + 1 Then

                    If dgvCorpDeviz.Columns(_columnIndexColoanaSimbolDevumire).Visible Then
                        Dim j As Integer = 1

                        ' The scan stops at a row with Sursa "G" or at index RowCount - 1. For
                        ' example, after editing row 4, with rows 5 and 6 not generic and row 7
                        ' generic, j ends at 3.
                        While _RowIndexCelulaEditata + j < dgvCorpDeviz.RowCount - 1 AndAlso DirectCast(DirectCast(dgvCorpDeviz.Rows(_RowIndexCelulaEditata + j).DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Sursa <> "G"
                            j += 1
                        End While
                        ' When the scan found no generic row, j falls back to 1, which is the row
                        ' directly below.
                        If DirectCast(DirectCast(dgvCorpDeviz.Rows(_RowIndexCelulaEditata + j).DataBoundItem, DataRowView).Row, dsDeviz.corpDevizRow).Sursa <> "G" Then
                            j = 1
                        End If
                        ' When the target is the second-to-last grid row and the expert toggle is
                        ' checked, 10 more generic rows are added first. For example, with
                        ' RowCount 12, a target of row 10 triggers this.
                        If _RowIndexCelulaEditata + j = dgvCorpDeviz.RowCount - 2 AndAlso tsbtnActivareAdaugareExpert.Checked Then
                            'punem cate un articol generic, 10 pana depasim ultimul rand al grid-ului
                            Adaugare_AG(10, getPozitieMaxima() + 1, False, True)
                        End If
                        dgvCorpDeviz.CurrentCell = dgvCorpDeviz.Rows(_RowIndexCelulaEditata + j).Cells(_columnIndexColoanaSimbolDevumire)
                    End If
                End If
        End Select

    End Sub

End Class
