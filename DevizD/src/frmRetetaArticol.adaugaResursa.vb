' Saves recipe resources to the database, handles the recipe editor's save and close prompts, and
' creates new resources or lists and adds them to the recipe grid. adaugaResursa branches on the
' row's Tip column. A list row inserts its ListaResurse record, adds each matching member row
' recursively, links it to the list, and then updates the list's Tip. Any other row gets a new
' code from clsGetCod, writes it back into the row's codSursa and runs the matching stored
' procedure. Every command there reuses the caller's connection and transaction. Closing goes
' through AmCeSalva, resurseCuCantNullOK and the FormClosing prompt.
Imports System.Collections.Generic
Imports ProceseSec.clsStructuri
Imports ProceseSec.clsProceseSec
Imports System.Linq
Imports ProceseSec
Imports DevizeTop

Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.frmWinDocBase
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.msgSaveFull
Imports GarneTo.Utilitare.utilDB
Imports GarneTo.Utilitare.utilXML


Partial Public Class frmRetetaArticol
    Inherits Form

#Region "salvare"

    ''' <summary>
    ''' Adauga o resursa, in functie de tipul acesteia
    ''' </summary>
    ''' <param name="linie">Linia de resursa de adaugat</param>
    ''' <param name="infResursa">Info suplimentara, daca exista (norme compuse, tratamente speciale)</param>
    ''' <param name="codDeviz">Cod deviz in care se adauga</param>
    ''' <param name="codGrupResursa">Cod grup resursa (norme) in care se adauga</param>
    ''' <param name="PozitieInDeviz">ordine sortare (randul) resursa</param>
    ''' <param name="criteriuEchivalare">Criteriu Echivalare utilizat</param>
    ''' <param name="cmm">SqlCommand pentru continuitate pe aceeasi connexiune si tranzactie</param>
    Friend Shared Sub adaugaResursa(ByRef linie As DataRow, ByRef infResursa As Resursa, ByVal codDeviz As Long, ByVal codGrupResursa As Long, ByVal PozitieInDeviz As Long, ByVal criteriuEchivalare As frmConfigurareSalvare.enum_CriteriuEchivalare, ByRef cmm As SqlClient.SqlCommand)
        ' The Tip column decides the branch: the outer Select separates list rows from all other
        ' rows, and the inner Select in Case Else checks the type again.
        Dim tipSel As enum_TipResursaSelectat = CType(linie("Tip"), enum_TipResursaSelectat)
        Dim strSql As String

        Select Case tipSel

            Case enum_TipResursaSelectat.ListaResurse
                'adaugare lista resurse
                strSql = "INSERT INTO ListaResurse" & vbCrLf & _
                              "                      (codEx, codListaResurse, UM, Denumire)" & vbCrLf & _
                        "VALUES     (@codEx, @codListaResurse, @UM, @Denumire)"
                ' Built on the caller's connection and transaction, so this insert commits or
                ' rolls back together with the rest of the save; the timeout is copied from the
                ' connection's ConnectionTimeout.
                Dim cmmAddLista As New SqlClient.SqlCommand(strSql, cmm.Connection, cmm.Transaction)
                cmmAddLista.CommandTimeout = cmm.Connection.ConnectionTimeout
                cmmAddLista.CommandType = CommandType.Text
                cmmAddLista.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = OptimizareStrForSql(linie("codEx").ToString.Trim, True)
                ' The list keeps the code already held in the row's codSursa; unlike the other
                ' branches, no new code is allocated here.
                cmmAddLista.Parameters.Add("@codListaResurse", SqlDbType.BigInt).Value = getLongValue(linie("codSursa"))
                cmmAddLista.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = OptimizareStrForSql(linie("UM").ToString.Trim, True)
                cmmAddLista.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = OptimizareStrForSql(linie("Denumire").ToString.Trim, True)
                cmmAddLista.ExecuteNonQuery()

                'adaugare resurse din Lista de Resurse
                Dim tipListaRes As enum_TipResursaSelectat = enum_TipResursaSelectat.MaterialTehnologic
                Dim dr As DataRow
                ' Members share the list row's codLista, group and position and have Sursa 'L';
                ' e.g. codLista 7, group 12, position 3 gives "codLista = 7 AND codLista <> 0 AND
                ' codGrupResursa = 12 AND PozitieInDeviz = 3 AND Sursa = 'L'", and a list row with
                ' codLista 0 matches nothing.
                For Each dr In linie.Table.Select("codLista = " & linie("codLista").ToString & " AND codLista <> 0 AND codGrupResursa = " & codGrupResursa & " AND PozitieInDeviz = " & PozitieInDeviz & " AND Sursa = 'L'")
                    Dim codSursaRes As Long = getLongValue(dr.Item("codSursa"))
                    ' The local code is written back to the row after the check, and the link at
                    ' the end of the iteration reads the member's code from the row, not from the
                    ' local.
                    Dim exista As Boolean = frmEditareNormaCompusa.existaParinte(codSursaRes, dr("codEx").ToString, dr("Denumire").ToString, dr("UM").ToString, dr("Tip"), criteriuEchivalare, cmm)
                    dr.Item("codSursa") = codSursaRes
                    If Not exista Then
                        Dim inf As New Resursa
                        getInfResursa(inf, dr, codDeviz, codGrupResursa, PozitieInDeviz, cmm)
                        ' The recursive call gives a non-list member a fresh code in
                        ' dr("codSursa") before addLinkLista reads it; a member that is itself a
                        ' list goes through this list branch again.
                        adaugaResursa(dr, inf, codDeviz, codGrupResursa, PozitieInDeviz, criteriuEchivalare, cmm)
                    End If
                    '2. inserare in LinkLista (NU VERIFIC EXISTENTA, fiind avand cheie primara, executia exsitentei va da o eroare, bine venita la salvare) 
                    frmEditareNormaCompusa.addLinkLista(getLongValue(linie("codSursa")), getLongValue(dr("codSursa")), 0, CType(dr("Tip"), enum_TipResursaSelectat), cmm)
                    ' Overwritten on every iteration, so only the last member's type reaches the
                    ' UPDATE below.
                    tipListaRes = CType(dr.Item("Tip"), enum_TipResursaSelectat)
                Next
                'reconversie lista
                strSql = "UPDATE ListaResurse SET Tip = @Tip WHERE codListaResurse = @codListaResurse"
                ' Runs only after all members are inserted and linked, so the list's type reflects
                ' its members rather than the value at insert time.
                Dim cmmTipLista As New SqlClient.SqlCommand(strSql, cmm.Connection, cmm.Transaction)
                cmmTipLista.CommandTimeout = cmm.Connection.ConnectionTimeout
                cmmTipLista.CommandType = CommandType.Text
                cmmTipLista.Parameters.Add("@Tip", SqlDbType.Int).Value = CInt(tipListaRes)
                cmmTipLista.Parameters.Add("@codListaResurse", SqlDbType.BigInt).Value = getLongValue(linie("codSursa"))
                cmmTipLista.ExecuteNonQuery()
            ' getInfResursa runs before the inner Select, so even a type that ends in the
            ' exception below has already passed through it.
            Case Else
                'tratare norme compuse/inline

                getInfResursa(infResursa, linie, codDeviz, codGrupResursa, PozitieInDeviz, cmm)
                Select Case tipSel
                    Case enum_TipResursaSelectat.MaterialTehnologic
                        Dim cmmAddMaterial As New SqlClient.SqlCommand("addMaterialTehnologicNouLista", cmm.Connection, cmm.Transaction)
                        cmmAddMaterial.CommandTimeout = cmm.Connection.ConnectionTimeout
                        cmmAddMaterial.CommandType = CommandType.StoredProcedure
                        cmmAddMaterial.Parameters.Clear()
                        ' The code is allocated inside the same transaction and stored in
                        ' linie("codSursa"); linie is ByRef, so callers such as the list branch
                        ' see the new code after this returns.
                        Dim codMaterial As Long = New clsGetCod("MaterialTehnologic", "codMaterial", cmm.Connection, cmm.Transaction).getCod
                        linie("codSursa") = codMaterial
                        cmmAddMaterial.Parameters.Add("@codMaterial", SqlDbType.BigInt).Value = codMaterial

                        cmmAddMaterial.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = OptimizareStrForSql(linie("Denumire").ToString.Trim, True)
                        cmmAddMaterial.Parameters.Add("@Pret", SqlDbType.Float).Value = infResursa.Pret
                        cmmAddMaterial.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = infResursa.Moneda
                        cmmAddMaterial.Parameters.Add("@Greutate", SqlDbType.Float).Value = CSng(infResursa.Greutate)
                        ' Freight is PretAuto × Greutate / 1000; e.g. PretAuto 50 and Greutate
                        ' 2000 give 50 × 2000 / 1000 = 100.
                        cmmAddMaterial.Parameters.Add("@Fraht", SqlDbType.Float).Value = getSingleValue(infResursa.PretAuto) * CSng(infResursa.Greutate) / 1000

                        cmmAddMaterial.Parameters.Add("@MonedaFraht", SqlDbType.VarChar, 255).Value = infResursa.MonedaPretAuto
                        cmmAddMaterial.Parameters.Add("@codCAEN", SqlDbType.Int).Value = infResursa.codGrup1
                        cmmAddMaterial.Parameters.Add("@codCPSA", SqlDbType.Int).Value = infResursa.codGrup2
                        cmmAddMaterial.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = linie("codEx").ToString.Trim
                        cmmAddMaterial.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = linie("UM").ToString.Trim
                        ' The Vagonabil value is turned into 1 or 0 for the bit parameter.
                        cmmAddMaterial.Parameters.Add("@Vagonabil", SqlDbType.Bit).Value = IIf(getBoolValue(infResursa.Vagonabil), 1, 0)
                        ' The procedure's return value is not used; the code allocated above is
                        ' the one kept.
                        cmmAddMaterial.ExecuteScalar()

                    Case enum_TipResursaSelectat.ManoperaTehnologica
                        Dim cmmAddManopera As New SqlClient.SqlCommand("addManopera", cmm.Connection, cmm.Transaction)
                        cmmAddManopera.CommandTimeout = cmm.Connection.ConnectionTimeout
                        cmmAddManopera.CommandType = CommandType.StoredProcedure
                        cmmAddManopera.Parameters.Clear()
                        Dim codManopera As Long = New clsGetCod("Manopera", "codManopera", cmm.Connection, cmm.Transaction).getCod
                        linie("codSursa") = codManopera
                        cmmAddManopera.Parameters.AddWithValue("@codManopera", codManopera)
                        ' Manopera needs two codes, one for the resource and one for its price
                        ' row, both taken from clsGetCod in the same transaction.
                        cmmAddManopera.Parameters.AddWithValue("@codPretManopera", New clsGetCod("PretManopera", "codPretManopera", cmm.Connection, cmm.Transaction).getCod)
                        cmmAddManopera.Parameters.AddWithValue("@Denumire", OptimizareStrForSql(linie("Denumire").ToString.Trim, True))

                        cmmAddManopera.Parameters.AddWithValue("@Pret", infResursa.Pret)
                        cmmAddManopera.Parameters.AddWithValue("@Moneda", infResursa.Moneda)
                        cmmAddManopera.Parameters.AddWithValue("@codCOR", infResursa.codGrup1)
                        cmmAddManopera.Parameters.AddWithValue("@codCOR2", infResursa.codGrup2)
                        cmmAddManopera.Parameters.AddWithValue("@codEx", linie("codEx").ToString.Trim)
                        cmmAddManopera.Parameters.AddWithValue("@Data", Today)
                        cmmAddManopera.Parameters.AddWithValue("@UM", linie("UM").ToString.Trim)
                        ' Called once both codes are allocated and before the procedure runs.
                        clsGetCod.SalvareCod()
                        cmmAddManopera.ExecuteScalar()

                    Case enum_TipResursaSelectat.Utilaj

                        Dim cmmAddUtilaj As New SqlClient.SqlCommand("addUtilaj", cmm.Connection, cmm.Transaction)
                        cmmAddUtilaj.CommandTimeout = cmm.Connection.ConnectionTimeout
                        cmmAddUtilaj.CommandType = CommandType.StoredProcedure
                        cmmAddUtilaj.Parameters.Clear()
                        Dim codUtilaj As Long = New clsGetCod("Utilaj", "codUtilaj", cmm.Connection, cmm.Transaction).getCod
                        linie("codSursa") = codUtilaj
                        cmmAddUtilaj.Parameters.Add("@codUtilaj", SqlDbType.BigInt).Value = codUtilaj

                        cmmAddUtilaj.Parameters.Add("@codPretUtilaj", SqlDbType.BigInt).Value = New clsGetCod("PretUtilaj", "codPretUtilaj", cmm.Connection, cmm.Transaction).getCod
                        cmmAddUtilaj.Parameters.AddWithValue("@Denumire", OptimizareStrForSql(linie("Denumire").ToString.Trim, True))
                        cmmAddUtilaj.Parameters.AddWithValue("@Pret", infResursa.Pret)
                        cmmAddUtilaj.Parameters.AddWithValue("@Moneda", infResursa.Moneda)

                        cmmAddUtilaj.Parameters.AddWithValue("@codEx", linie("codEx").ToString.Trim)
                        cmmAddUtilaj.Parameters.AddWithValue("@UM", linie("UM").ToString.Trim)
                        cmmAddUtilaj.Parameters.AddWithValue("@Tip", infResursa.TipUtilaj)
                        cmmAddUtilaj.Parameters.AddWithValue("@Data", Today)
                        cmmAddUtilaj.Parameters.AddWithValue("@Consum", infResursa.ConsumCarburant)
                        ' Both currency parameters are fixed to "lei" whatever infResursa.Moneda
                        ' holds.
                        cmmAddUtilaj.Parameters.Add("@PretManoperaMoneda", SqlDbType.VarChar).Value = "lei"
                        cmmAddUtilaj.Parameters.Add("@AlteCheltuieliMoneda", SqlDbType.VarChar).Value = "lei"
                        clsGetCod.SalvareCod()
                        cmmAddUtilaj.ExecuteScalar()

                        'adaugare grup utilaj
                        cmmAddUtilaj.CommandType = CommandType.Text

                        ' When codGrup1 comes out as 0, group 1 is used, so the link always names
                        ' a group; e.g. codGrup1 0 and codUtilaj 55 insert VALUES (1,55).
                        If getLongValue(infResursa.codGrup1) = 0 Then infResursa.codGrup1 = 1

                        ' Both values are Long numbers concatenated into the SQL text.
                        cmmAddUtilaj.CommandText = "INSERT INTO Link_Utilaj_GrupUtilaj" & vbCrLf & _
                                                  "                      (codGrupUtilaj, codUtilaj)" & vbCrLf & _
                                                  "VALUES     (" & getLongValue(infResursa.codGrup1) & "," & codUtilaj & ")"
                        cmmAddUtilaj.ExecuteNonQuery()

                    Case enum_TipResursaSelectat.Transport

                        Dim cmmAddTransport As New SqlClient.SqlCommand("addTransport", cmm.Connection, cmm.Transaction)
                        cmmAddTransport.CommandTimeout = cmm.Connection.ConnectionTimeout
                        cmmAddTransport.CommandType = CommandType.StoredProcedure
                        cmmAddTransport.Parameters.Clear()

                        Dim codTransport As Long = New clsGetCod("Transport", "codTransport", cmm.Connection, cmm.Transaction).getCod
                        linie("codSursa") = codTransport
                        cmmAddTransport.Parameters.Add("@codTransport", SqlDbType.BigInt).Value = codTransport

                        ' As with Utilaj, a second code is allocated for the price row.
                        cmmAddTransport.Parameters.Add("@codPretTransport", SqlDbType.BigInt).Value = New clsGetCod("PretTransport", "codPretTransport", cmm.Connection, cmm.Transaction).getCod
                        cmmAddTransport.Parameters.AddWithValue("@Denumire", OptimizareStrForSql(linie("Denumire").ToString.Trim, True))
                        cmmAddTransport.Parameters.AddWithValue("@UM", linie("UM").ToString.Trim)
                        cmmAddTransport.Parameters.AddWithValue("@Pret", infResursa.Pret)
                        cmmAddTransport.Parameters.AddWithValue("@Moneda", infResursa.Moneda)
                        cmmAddTransport.Parameters.AddWithValue("@Data", Today)
                        cmmAddTransport.Parameters.AddWithValue("@codEx", linie("codEx").ToString.Trim)
                        cmmAddTransport.Parameters.Add("@PretManoperaMoneda", SqlDbType.VarChar).Value = "lei"
                        cmmAddTransport.Parameters.Add("@AlteCheltuieliMoneda", SqlDbType.VarChar).Value = "lei"
                        clsGetCod.SalvareCod()
                        cmmAddTransport.ExecuteScalar()

                        'adaugare grup transport
                        cmmAddTransport.CommandType = CommandType.Text
                        If getLongValue(infResursa.codGrup1) = 0 Then infResursa.codGrup1 = 1
                        ' This insert runs through the caller's cmm rather than cmmAddTransport,
                        ' so the caller's command keeps this CommandText after the call returns.
                        cmm.CommandText = "INSERT INTO Link_Transport_GrupTransport" & vbCrLf &
                                  "                      (codGrupTransport, codTransport)" & vbCrLf &
                                  "VALUES     (" & getLongValue(infResursa.codGrup1) & "," & codTransport & ")"
                        cmm.ExecuteNonQuery()

                    Case Else
                        ' Any other Tip throws and names the value; the caller's transaction is
                        ' what undoes the work done so far.
                        Throw New Exception("Caz neprevazut: " & tipSel.ToString)

                End Select
        End Select
    End Sub

#End Region

#Region "validari"

    ''' <summary>
    ''' Counts rows where no column whose name starts with "cantitate" (case-insensitive) holds a
    ''' numeric value. If any exist, it asks Yes/No and returns True only for Yes; with no such rows
    ''' it returns True without asking.
    ''' </summary>
    Private Function resurseCuCantNullOK() As Boolean
        Dim i As Integer = 0
        For Each dr As DataRow In _dtReteta.Select
            Dim areCant As Boolean = False
            For Each dc As DataColumn In _dtReteta.Columns
                ' A numeric 0 counts as a quantity; e.g. a row with Cantitate1 null and Cantitate2
                ' empty has no numeric value and is counted.
                If dc.ColumnName.ToLower.StartsWith("cantitate") AndAlso IsNumeric(dr(dc.ColumnName)) Then
                    areCant = True
                    Exit For
                End If
            Next
            If Not areCant Then
                i += 1
            End If
        Next
        Dim strMsg As String
        ' Only whether the count is non-zero matters; the message does not say how many rows are
        ' affected.
        If i > 0 Then
            strMsg = "Reteta contine randuri fara cantitate. Daca salvam, aceste resurse se vor pierde. Sigur salvam?"
            Return (MessageBox.Show(strMsg, "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes)
        Else
            Return True
        End If
    End Function

#End Region

#Region "Butoane comenzi"


    ''' <summary>
    ''' Shared by three controls. With pending changes, answering No to the quantity warning keeps
    ''' the form open. Otherwise Close raises FormClosing, which shows its own save prompt.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click, tsmiIesire.Click, btnExit.Click
        If AmCeSalva Then
            If Not resurseCuCantNullOK() Then Exit Sub
        End If
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Clearing AmCeSalva before Close makes FormClosing skip the save prompt entirely.
        AmCeSalva = False
        Me.Close()
    End Sub
#End Region

#Region "esentiale"

#Region "closing"


    Private Sub frmRetetaArticol_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If AmCeSalva Then
            ' With no changed variants the handler returns early, after the removal from
            ' listaEditoareRereta and after DialogResult is set.
            Dim coll = randuriVarianteModificate
            Dim strMsg As String
            ' The number of modified variants picks the message: 0 closes without asking, 1
            ' depends on the editor source, and more shows the count, e.g. 3 gives "Salvati cele 3
            ' norme?".
            Select Case coll.Count
                Case 0
                    listaEditoareRereta.Remove(Me)
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                    Exit Sub
                Case 1
                    Select Case SursaEditorReteta
                        Case TipSursaEditorReteta.Indicatoare
                            strMsg = "Salvati norma '" & DenumireNorma(coll(0)) & "'?"
                        Case TipSursaEditorReteta.Deviz
                            strMsg = "Salvati norma?"
                        ' For any other source the dialog is still shown, with an empty message.
                        Case Else
                            strMsg = String.Empty
                    End Select
                Case Else
                    strMsg = "Salvati cele " & coll.Count & " norme?"
            End Select
            ' The third argument is True when SalvareEnabled is set or the editor was opened from
            ' a Deviz.
            Select Case GarneTo.Utilitare.msgSaveFull.Show(strMsg, "Intrebare", SalvareEnabled OrElse SursaEditorReteta = TipSursaEditorReteta.Deviz)
                Case RezultatDialog.Salvare
                    salvare(False)
                Case RezultatDialog.SalvareCa
                    salvareCa()
                ' Choosing not to save falls through to the cleanup below and closes without
                ' writing anything.
                Case RezultatDialog.NuSalvare
                Case RezultatDialog.AnulareIesire
                    ' Cancelling returns before the cleanup, so this editor stays in
                    ' listaEditoareRereta and the form stays open.
                    e.Cancel = True
                    Exit Sub
            End Select
        End If
        ' Every path that closes the form removes this editor from listaEditoareRereta and sets
        ' DialogResult to OK, including after Cancel or a refusal to save.
        listaEditoareRereta.Remove(Me)
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

    Private Sub tsmiSalvareNorma_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSalvareNormaVar.Click
        Me.Cursor = Cursors.WaitCursor
        ' The variant menu items pass coduriVarianteSelectate, while the plain Save and Save As
        ' handlers below call salvare(False) and salvareCa() without it.
        salvare(coduriVarianteSelectate)
        Me.Cursor = Cursors.Default
    End Sub
    Private Sub tsmiSalvareNormaCa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSalvareNormaCaVar.Click
        Me.Cursor = Cursors.WaitCursor
        salvareCa(coduriVarianteSelectate)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub tsmiSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSalvare.Click
        Me.Cursor = Cursors.WaitCursor
        salvare(False)
        Me.Cursor = Cursors.Default
    End Sub

    Private Sub tsmiSalvareCa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSalvareCa.Click
        Me.Cursor = Cursors.WaitCursor
        salvareCa()
        Me.Cursor = Cursors.Default
    End Sub

#End Region

#Region "Adaugare resursa"

    ''' <summary>
    ''' Each "new resource" handler opens the wizard with its Add button hidden. On OK it inserts
    ''' the created code into the recipe with the matching type. Material selects its row by
    ''' codResursa, manopera and utilaj select the last grid line, and transport selects nothing.
    ''' </summary>
    Private Sub tsmiNouMaterial_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouMaterial.Click
        Dim wizAdd As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmaterial, "Adaugare material nou")
        wizAdd.btnAdauga.Visible = False
        If wizAdd.ShowDialog = Windows.Forms.DialogResult.OK Then
            adaugareInReteta(0, wizAdd.codResursa, enum_TipResursaSelectat.MaterialTehnologic)
            utilControale.selectLinieInGrid(dgvReteta, "codResursa", wizAdd.codResursa, False)
        End If
    End Sub

    Private Sub tsmiNouManopera_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouManopera.Click
        Dim wizAdd As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addmanopera, "Adaugare manopera noua")
        wizAdd.btnAdauga.Visible = False
        If wizAdd.ShowDialog = Windows.Forms.DialogResult.OK Then
            adaugareInReteta(0, wizAdd.codResursa, enum_TipResursaSelectat.ManoperaTehnologica)
            utilControale.selectLastLineInGrid(dgvReteta)
        End If
    End Sub

    Private Sub tsmiNouUtilaj_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouUtilaj.Click
        Dim wizAdd As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addutilaj, "Adaugare utilaj nou")
        wizAdd.btnAdauga.Visible = False
        If wizAdd.ShowDialog = Windows.Forms.DialogResult.OK Then
            adaugareInReteta(0, wizAdd.codResursa, enum_TipResursaSelectat.Utilaj)
            utilControale.selectLastLineInGrid(dgvReteta)
        End If
    End Sub

    Private Sub tsmiNouTransport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouTransport.Click
        Dim wizAdd As New WizAdaugModifResurse(WizAdaugModifResurse.enum_Sursa.addtransport, "Adaugare transport nou")
        wizAdd.btnAdauga.Visible = False
        If wizAdd.ShowDialog = Windows.Forms.DialogResult.OK Then
            adaugareInReteta(0, wizAdd.codResursa, enum_TipResursaSelectat.Transport)
        End If
    End Sub

    Private Sub tsmiNouListaResurse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouListaMateriale.Click
        adaugaListaNoua(enum_TipLista.ListaResurse)
    End Sub
    Private Sub tsmiNouListaUtilaje_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNouListaUtilaje.Click
        adaugaListaNoua(enum_TipLista.ListaUtilaje)
    End Sub
    Private Sub AdaugaListaNoua(ByVal tipLista As enum_TipLista)
        ' The list name and external code are read from this dialog after OK.
        Dim frmLista As New frmAddDenLista(-1)
        If frmLista.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Unlike adaugaResursa, this uses its own command and connection, opened and closed
            ' here, with no caller transaction.
            Dim cmm As SqlClient.SqlCommand = createSProcCommand("addListaResurse")
            ' Here clsGetCod is built without a connection or transaction, unlike the save path.
            Dim codListaResurse As Long = New clsGetCod("ListaResurse", "codListaResurse").getCod
            cmm.Parameters.Add("@codListaResurse", SqlDbType.BigInt).Value = codListaResurse
            cmm.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = frmLista.DenumireLista
            ' New lists get the fixed unit "xx".
            cmm.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = "xx"
            cmm.Parameters.Add("@CodEx", SqlDbType.VarChar, 255).Value = frmLista.CodExLista
            ' tipLista is what separates a resource list from an equipment list in the new row.
            cmm.Parameters.Add("@Tip", SqlDbType.TinyInt, 255).Value = tipLista
            frmCronometru_startCronometrare()
            Try
                cmm.Connection.Open()
                ' Runs after the connection opens and before the procedure executes.
                clsGetCod.SalvareCod()
                ' The code added to the recipe is the procedure's scalar result, not
                ' codListaResurse directly.
                Dim codSursaLista As Long = cmm.ExecuteScalar
                adaugareInReteta(0, codSursaLista, enum_TipResursaSelectat.ListaResurse)
                utilControale.selectLinieInGrid(dgvReteta, "CodResursa", codSursaLista, False)
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                cmm.Connection.Close()
            End Try
        End If
    End Sub


#End Region


#End Region

    ''' <summary>Activeaza si renunta la bara de meniu WINDOC</summary>
    ''' <param name="activate">TRUE/FALSE --> activeaza/renunta</param>
    Private Sub ActivateDeactivateFrmWindocMenus(ByVal activate As Boolean)
        ' Any exception in showing or hiding the window is caught and ignored.
        Try
            ' Acts only when an instance already exists. The last argument is True when _frmDev is
            ' Nothing or its editor type is not TehnologieGigant. Show and BringToFront each call
            ' getInstance separately.
            If frmAddArtNew.IsInstanced(enum_TipAdaugareResursa.CopieDinDataGridView, 0, False) Then
                If activate Then
                    frmAddArtNew.getInstance(enum_TipAdaugareResursa.CopieDinDataGridView, 0, False, IsNothing(_frmDev) OrElse _frmDev.tipEditor <> enum_TipEditor.TehnologieGigant).Show()
                    frmAddArtNew.getInstance(enum_TipAdaugareResursa.CopieDinDataGridView, 0, False, IsNothing(_frmDev) OrElse _frmDev.tipEditor <> enum_TipEditor.TehnologieGigant).BringToFront()
                Else
                    frmAddArtNew.getInstance(enum_TipAdaugareResursa.CopieDinDataGridView, 0, False, IsNothing(_frmDev) OrElse _frmDev.tipEditor <> enum_TipEditor.TehnologieGigant).Hide()
                End If
            End If
        Catch
        End Try
    End Sub

#Region "Activated"

    <DebuggerStepThrough()> _
    Private Sub frmRetetaArticol_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' Paste availability is refreshed from _EnablePaste each time the form is activated.
        tsmiPaste.Enabled = _EnablePaste
    End Sub

    ''' <summary>
    ''' Deactivation has no handling; the handler is empty.
    ''' </summary>
    Private Sub frmRetetaArticol_Deactivate(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Deactivate
    End Sub

#End Region

End Class
