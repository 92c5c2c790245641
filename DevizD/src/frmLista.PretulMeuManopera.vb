' Lets the user reprice labour lines in the price-list grid of frmLista in three ways: one price
' for every line of a numbered category, a price picked from stored reference or favourite prices,
' or a new price entered in a wizard. Each path first checks that the grid has a current row and
' then opens a modal dialog, wrapped in Dezactivare_AlwaysOnTop_Caracteristici and
' Reactivare_AlwaysOnTop_Caracteristici. On OK it builds an UPDATE on the table named by
' _denumTabelResursaTMP, limited to the estimate codes from getCoduriDeviz. When _tipLista is
' decontare, the columns get the "Decontare" suffix. Each path then calls fillManopera to reload
' the grid and EnableBtnSalvare.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Linq
Imports GarneTo.Utilitare
Imports System.IO.Path
Imports DevizD.ModBD
Imports DevizD.UtilitareUrgUMDefSRForinDevD
Imports GarneTo.CommonControlsSharp
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.Optim
Imports DevizD.WizAdaugModifResurse
Imports DevizD.SetAplVolatile

Partial Public Class frmLista
    Inherits System.Windows.Forms.Form

#Region "Sectiune Manopera "

#Region "DMManopera"

    ''' <summary>
    ''' Sets one user-chosen price on every labour line whose alternative name carries the same
    ''' category token as the current row, within the current estimates.
    ''' </summary>
    Private Sub PretulMeu_PeCategorieManopera()
        If Me.dgvListaPreturiManopera.CurrentRow Is Nothing Then
            Return
        End If

        Dim inregistrareValida As Boolean = False
        Dim sCategorieDeManoperaCurenta As String = ""
        ' Tries the tokens " I-a" through " VIII-a" in order and stops at the first one found in
        ' the trimmed, lowercased name. The loop variable keeps that token for the LIKE filter
        ' below. The leading space matters: " I-a" needs a space right before a single I, so it
        ' cannot match inside "II-a".
        For iCategorieCurenta As Long = 1 To 8
            sCategorieDeManoperaCurenta = " " & CifreRomane.ToRomanNumeral(iCategorieCurenta, False) & "-a"
            If Me.dgvListaPreturiManopera.CurrentRow.Cells(dgvtbcManopera_DenumireAlternativa.Name).Value.ToString.Trim.ToLower.Contains(sCategorieDeManoperaCurenta) Then
                inregistrareValida = True
                Exit For
            End If
        Next

        ' Only a name that holds a category token can be priced this way. Otherwise the user gets
        ' an explanatory warning, and nothing is written.
        If inregistrareValida = True Then
            Dim msgPretManopera As New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.pretgrupabp)
            Me.Dezactivare_AlwaysOnTop_Caracteristici()
            If msgPretManopera.ShowDialog = Windows.Forms.DialogResult.OK Then
                Me.Reactivare_AlwaysOnTop_Caracteristici()

                ' Suma and Moneda are read from the dialog only after OK, so a cancel leaves the
                ' table untouched.
                Dim cmdSQLPretManoperaNou, listaCoduriDeviz As String
                listaCoduriDeviz = getCoduriDeviz()

                Dim DecontareSauNU As String = ""
                ' The suffix picks the column set. For example, with decontare the statement
                ' writes PretUnitarDecontare and MonedaDecontare; otherwise it writes PretUnitar
                ' and Moneda.
                If Me._tipLista = enum_TipEditor.decontare Then
                    DecontareSauNU = "Decontare"
                End If

                ' The source is marked as pretmanopera and the date as now. IndexPretReferinta and
                ' codPretSursa are reset to 0, so the line no longer points at a stored price. The
                ' filter uses the category token, not the row's own code, so every Tip = 2 row in
                ' the listed estimates whose name contains it changes together.
                cmdSQLPretManoperaNou = "   UPDATE " & Me._denumTabelResursaTMP & " " & vbCrLf & _
                       "   SET " & vbCrLf & _
                       "         PretUnitar" & DecontareSauNU & "=" & VirgulaInPunctDec(msgPretManopera.Suma) & _
                       "       , Moneda" & DecontareSauNU & "='" & OptimizareStrForSql(msgPretManopera.Moneda) & "'" & vbCrLf & _
                       "       , SursaPret" & DecontareSauNU & "='" & utilListePreturi.SursaPret.pretmanopera.ToString & "'" & vbCrLf & _
                       "       , DataSetarePret" & DecontareSauNU & "=GETDATE()" & vbCrLf & _
                       "       , IndexPretReferinta" & DecontareSauNU & " = 0" & vbCrLf & _
                       "       , codPretSursa" & DecontareSauNU & " = 0 " & vbCrLf & _
                       "   WHERE DenumireAlternativa LIKE '%" & OptimizareStrForSql(sCategorieDeManoperaCurenta) & "%'" & vbCrLf & _
                       "        AND codDeviz IN (" & listaCoduriDeviz & ") AND Tip = 2"

                Dim cnCurent As New SqlConnection(dataBaseConnectionString)
                executeNonQuery(cmdSQLPretManoperaNou, cnCurent)

                ' Reloading is needed because the grid does not see the direct table update.
                Me.fillManopera()

                Me.EnableBtnSalvare()
            End If
            Me.Reactivare_AlwaysOnTop_Caracteristici()

        Else
            Me.Dezactivare_AlwaysOnTop_Caracteristici()
            ' The first two arguments hold the "do not warn again" state, so the user can suppress
            ' this message on later attempts.
            MessageBoxCheckReference.Show(edResListaManoperaFaraClasificareCategorie.bifat, _
                                          edResListaManoperaFaraClasificareCategorie.rezultat, _
                                          "NU ma mai avertiza in aceasta privinta", _
                                          "Manopera pe care ati selectat-o nu este clasificata pe categorie conform tiparului. " & vbCrLf & _
                                          "Pentru a putea fi clasificata o manopera trebuie ca denumirea sa contina unul dintre cuvintele cheie ' I-a' sau ' II-a' sau ' III-a' sau ' IV-a' etc ")
            Me.Reactivare_AlwaysOnTop_Caracteristici()
        End If


    End Sub

    Private Sub tsmiPretulMeu_PeGrupaManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretulMeu_PeGrupaManopera.Click
        Me.PretulMeu_PeGrupaManopera()
    End Sub

    Private Sub tsmiPretulMeu_PeToataManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretulMeu_PeToataManopera.Click
        Me.PretulMeu_PeToataManopera()
    End Sub

    Private Sub tsmiPretulMeu_PeSelectieManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretulMeu_PeSelectieManopera.Click
        Me.PretulMeu_PeSelectieManopera()
    End Sub

    ''' <summary>
    ''' Handles tsmiPretulMeu_PeCategorieManopera, the category pricing entry.
    ''' </summary>
    Private Sub tsmiPretulMeu_PeCategorie_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPretulMeu_PeCategorieManopera.Click
        Me.PretulMeu_PeCategorieManopera()
    End Sub

#End Region

#Region "miConsult"

#Region "sepConsultare"

    ''' <summary>
    ''' Opens the price browser for the current labour line. favorit chooses between favourite and
    ''' reference prices. The chosen stored price is then copied into all matching lines of the
    ''' current estimates.
    ''' </summary>
    Private Sub consultarePreturiManopera(ByVal favorit As Boolean)

        If Me.dgvListaPreturiManopera.CurrentRow Is Nothing Then
            Exit Sub
        End If

        Dim manoperaSelectatRow As dsListaPreturi.ManoperaRow = Me.dgvListaPreturiManopera.CurrentRow.DataBoundItem.Row

        ' A codSursa of 0 means the labour line has no source record left, so there is no price
        ' history to look up.
        If manoperaSelectatRow.codSursa = 0 Then
            Me.Dezactivare_AlwaysOnTop_Caracteristici()
            MessageBox.Show("Nu puteti consulta istoricul preturilor pentru manopera selectata! A fost stearsa din baza de date!", _
                            "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Reactivare_AlwaysOnTop_Caracteristici()
            Exit Sub
        End If

        Dim consultPretManoperaFavorite As frmConsultaPreturi

        If favorit Then
            consultPretManoperaFavorite = New frmConsultaPreturi(manoperaSelectatRow.codSursa, "", "", frmConsultaPreturi.enum_Cautare.ManoperaFavorite, _
                                                                "Manopera : " & manoperaSelectatRow.DenumireAlternativa)
        Else
            consultPretManoperaFavorite = New frmConsultaPreturi(manoperaSelectatRow.codSursa, "", "", frmConsultaPreturi.enum_Cautare.ManoperaReferinta, _
                                                                "Manopera : " & manoperaSelectatRow.DenumireAlternativa)
        End If


        Me.Dezactivare_AlwaysOnTop_Caracteristici()
        If consultPretManoperaFavorite.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Reactivare_AlwaysOnTop_Caracteristici()

            Dim cmdSQLPretManoperaReferinta As String, cnCurent As SqlConnection

            Dim daPretManoperaReferinta As SqlDataAdapter
            Dim listaCoduriDeviz As String = Me.getCoduriDeviz()

            ' Reloads the chosen PretManopera row by CodPret, so price, currency, date and
            ' reference index come from the database and not from the browser.
            Dim cmdSqlSelectPretManoperaReferinta As String = _
                "SELECT Pret, Moneda, Data, IndexPretReferinta, codPretManopera FROM PretManopera WHERE codPretManopera = " & consultPretManoperaFavorite.CodPret.ToString
            daPretManoperaReferinta = New SqlDataAdapter(cmdSqlSelectPretManoperaReferinta, dataBaseConnectionString)
            Dim tbPretManoperaReferinta As New DataTable
            ' The update below reads Rows(0) directly, so the chosen CodPret must match an
            ' existing PretManopera row.
            daPretManoperaReferinta.Fill(tbPretManoperaReferinta)

            Dim DecontareSauNU As String = ""
            If Me._tipLista = enum_TipEditor.decontare Then
                DecontareSauNU = "Decontare"
            End If

            ' The line is linked to its stored price: codPretSursa gets codPretManopera and
            ' IndexPretReferinta is copied. The source is pretreferinta and PretManoperaNou is 0,
            ' marking a price taken from the list, not a new one.
            cmdSQLPretManoperaReferinta = "UPDATE " & Me._denumTabelResursaTMP & " SET " & _
                                          "SursaPret" & DecontareSauNU & "='" & utilListePreturi.SursaPret.pretreferinta.ToString() & _
                                          "', DataSetarePret" & DecontareSauNU & " = GETDATE(), PretUnitar" & DecontareSauNU & "=" & _
                                          VirgulaInPunctDec(CDec(tbPretManoperaReferinta.Rows(0)("Pret").ToString)) & _
                                          ", Moneda" & DecontareSauNU & "='" & OptimizareStrForSql(tbPretManoperaReferinta.Rows(0)("Moneda").ToString, True) & _
                                          "',Data" & DecontareSauNU & "=" & DataInString(CDate(tbPretManoperaReferinta.Rows(0)("Data").ToString)) & _
                                          ", PretManoperaNou = 0, " & vbCrLf & _
                                          "IndexPretReferinta" & DecontareSauNU & "=" & tbPretManoperaReferinta.Rows(0)("IndexPretReferinta").ToString & _
                                          ", codPretSursa" & DecontareSauNU & "=" & tbPretManoperaReferinta.Rows(0)("codPretManopera").ToString & vbCrLf & _
                                          "WHERE codResursa=" & Me.dgvListaPreturiManopera.CurrentRow.Cells(Me.dgvtbcManopera_codResursa.Name).Value.ToString & _
                                          vbCrLf & "   AND codDeviz IN (" & listaCoduriDeviz & " )"

            ' Besides codResursa and the estimate list, the filter requires equal Cod,
            ' DenumireAlternativa and UM. Only lines identical to the selected row are repriced.
            cmdSQLPretManoperaReferinta &= " AND Cod='" & utilDB.OptimizareStrForSql(Me.dgvListaPreturiManopera.CurrentRow.Cells(Me.dgvtbcManopera_Cod.Name).Value.ToString, False) & _
                                           "' AND DenumireAlternativa='" & _
                                           utilDB.OptimizareStrForSql(Me.dgvListaPreturiManopera.CurrentRow.Cells(Me.dgvtbcManopera_DenumireAlternativa.Name).Value.ToString, False) & _
                                           "' AND UM='" & utilDB.OptimizareStrForSql(Me.dgvListaPreturiManopera.CurrentRow.Cells(dgvtbcManopera_UM.Name).Value.ToString, False) & "'"

            cnCurent = New SqlConnection(dataBaseConnectionString)
            executeNonQuery(cmdSQLPretManoperaReferinta, cnCurent)
            Me.fillManopera()
            Me.EnableBtnSalvare()
        End If
        Me.Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' False opens the browser on reference prices.
    ''' </summary>
    Private Sub tsmiPreturiReferintaManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.consultarePreturiManopera(False)
    End Sub


    ''' <summary>
    ''' True opens the browser on favourite prices.
    ''' </summary>
    Private Sub tsmiPreturiFavoriteManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Me.consultarePreturiManopera(True)

    End Sub

#End Region

#End Region

#Region "miAdauga"

    ''' <summary>
    ''' Collects a new price, currency and date for the current labour line through
    ''' WizAdaugModifResurse. It writes them into all lines that match the row in the current
    ''' estimates.
    ''' </summary>
    Private Sub adaugaPretNouManopera()

        If Me.dgvListaPreturiManopera.CurrentRow Is Nothing Then
            Exit Sub
        End If

        ' The codSursa cell is converted from its text form. Zero blocks the wizard, as in
        ' consultarePreturiManopera, because there is no source labour record to attach a price
        ' to.
        If CType(Me.dgvListaPreturiManopera.CurrentRow.Cells(dgvtbcManopera_codSursa.Name).Value.ToString, Int64) = 0 Then
            Me.Dezactivare_AlwaysOnTop_Caracteristici()
            MessageBox.Show("Nu puteti adauga un pret nou pentru manopera selectata! A fost stearsa din baza de date!", _
                            "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Me.Reactivare_AlwaysOnTop_Caracteristici()
            Exit Sub
        End If

        ' The wizard gets codSursa and the addpretmanoperalistapreturi mode. Its PretManopera,
        ' MonedaManopera and DataManopera are read only after OK.
        Dim frmAddResurse As New WizAdaugModifResurse(enum_Sursa.addpretmanoperalistapreturi, "Adaugare pret manopera", _
                                                      CType(Me.dgvListaPreturiManopera.CurrentRow.Cells(dgvtbcManopera_codSursa.Name).Value.ToString, Int64))

        Me.Dezactivare_AlwaysOnTop_Caracteristici()
        If frmAddResurse.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Me.Reactivare_AlwaysOnTop_Caracteristici()
            Dim cnCurent As SqlConnection, cmdSQLPretManopera, PretManopera, listaCoduriDeviz As String
            listaCoduriDeviz = Me.getCoduriDeviz()

            Dim DecontareSauNU As String = ""
            If Me._tipLista = enum_TipEditor.decontare Then
                DecontareSauNU = "Decontare"
            End If

            PretManopera = ""

            ' PretManoperaNou = 1 flags the price as newly entered. IndexPretReferinta and
            ' codPretSursa are 0 because no stored price row is linked yet, even though the source
            ' is recorded as pretreferinta.
            cmdSQLPretManopera = "UPDATE " & Me._denumTabelResursaTMP & " SET SursaPret" & DecontareSauNU & "='" & _
                                  utilListePreturi.SursaPret.pretreferinta.ToString & "', DataSetarePret" & DecontareSauNU & " = GETDATE(), PretUnitar" & DecontareSauNU & "=" &
                                  utilDB.VirgulaInPunctDec(frmAddResurse.PretManopera) & _
                                  ", Moneda" & DecontareSauNU & "='" & utilDB.OptimizareStrForSql(frmAddResurse.MonedaManopera) & _
                                  "',Data" & DecontareSauNU & "=" & Optim.DataInString(frmAddResurse.DataManopera) & _
                                  ", PretManoperaNou = 1, IndexPretReferinta" & DecontareSauNU & " = 0, codPretSursa" & DecontareSauNU & " = 0 " & vbCrLf & _
                                  "WHERE codResursa=" & Me.dgvListaPreturiManopera.CurrentRow.Cells(dgvtbcManopera_codResursa.Name).Value.ToString & _
                                  "   AND codDeviz IN (" & listaCoduriDeviz & " )"

            ' The same Cod, DenumireAlternativa and UM match as in the consult path keeps the
            ' update to lines identical to the selected row.
            cmdSQLPretManopera &= " AND Cod='" & utilDB.OptimizareStrForSql(Me.dgvListaPreturiManopera.CurrentRow.Cells(dgvtbcManopera_Cod.Name).Value.ToString, False) & _
                                "' AND DenumireAlternativa='" & _
                                utilDB.OptimizareStrForSql(Me.dgvListaPreturiManopera.CurrentRow.Cells(dgvtbcManopera_DenumireAlternativa.Name).Value.ToString, False) & _
                                "' AND UM='" & utilDB.OptimizareStrForSql(Me.dgvListaPreturiManopera.CurrentRow.Cells(dgvtbcManopera_UM.Name).Value.ToString, False) & "'"

            cnCurent = New SqlConnection(dataBaseConnectionString)
            utilDB.executeNonQuery(cmdSQLPretManopera, cnCurent)
            Me.fillManopera()
            Me.EnableBtnSalvare()
        End If
        Me.Reactivare_AlwaysOnTop_Caracteristici()
    End Sub

    ''' <summary>
    ''' Entry point for the add-price action on the current labour row.
    ''' </summary>
    Private Sub tsmiAdaugarePretNouManopera_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.adaugaPretNouManopera()
    End Sub

#End Region

#End Region

End Class
