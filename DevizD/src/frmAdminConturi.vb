' Administers user accounts: it lists each user under the tree's root node with their security
' groups, opens the account dialog to add or edit a user, and deletes a user together with their
' group assignments and structure links in one transaction. Selecting a user or toggling the
' restrictions option fills the grid with access rights computed from the user's groups. Every
' change made through the dialog or a delete ends by rebuilding the tree, so each node's Tag
' always holds the current user id. With Option Compare Text, the string tests on Tag, such as the
' "1" check, compare without regard to case.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Public Class frmAdminConturi

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.tvUseri.Font = SetariFormatare.FontTabele
        SetariFormatare.FormateazaDataGridViewExport(Me.dgvProprietati)
        PopulareUseri()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        SetariFormatare.FormateazaDataGridViewExport(Me.dgvProprietati)
        Me.tvUseri.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly

    End Sub

    Private Sub btnNou_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNou.Click, tsmiAdaugare.Click
        ' The id -1 is passed because there is no existing account yet. The tree is rebuilt after
        ' the dialog closes, whatever the user chose in it.
        Dim frm As New frmContNou(-1, frmContNou.Operatiune.Adaugare)
        frm.ShowDialog()
        PopulareUseri()
    End Sub

    Private Sub btnModifica_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModifica.Click, tsmiModificare.Click
        If Not tvUseri.SelectedNode Is Nothing Then
            ' The root node groups the users and is not an account itself, so editing it is
            ' refused.
            If Not tvUseri.SelectedNode Is Me.tvUseri.Nodes(0) Then
                Dim frm As New frmContNou(tvUseri.SelectedNode.Tag, frmContNou.Operatiune.Modificare)
                frm.ShowDialog()
                PopulareUseri()
            Else
                MessageBox.Show("Selectati un utilizator!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            End If
        Else
            MessageBox.Show("Selectati un utilizator!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    ''' <summary>
    ''' Uses one inner-join query, so a user in two groups appears as two nodes, one per group, and
    ''' a user with no group does not appear at all. Here Tag is stored as an Int32, whereas
    ''' PopulareUseri stores it as a string.
    ''' </summary>
    Private Sub PopulareUseri_Veki()
        tvUseri.Nodes(0).Nodes.Clear()
        Dim cnUseri As New SqlConnection(dataBaseConnectionString)
        Dim cms As New Data.SqlClient.SqlCommand
        cms.Connection = cnUseri
        cms.CommandText = "SELECT     Utilizatori.[User], " & vbCrLf & "	Utilizatori.idUtilizator, " & vbCrLf & "	GrupuriSecuritate.Nume" & vbCrLf & "FROM         Utilizatori INNER JOIN" & vbCrLf & _
                          "                      GrupuriSecuritateAtribuite ON Utilizatori.idUtilizator = GrupuriSecuritateAtribuite.IdUtilizator INNER JOIN" & vbCrLf & _
                          "                      GrupuriSecuritate ON GrupuriSecuritateAtribuite.IdGrupuriSecuritate = GrupuriSecuritate.idGrupSecuritate"

        cms.CommandType = CommandType.Text
        Try
            cnUseri.Open()
            Dim dr As Data.SqlClient.SqlDataReader = cms.ExecuteReader
            Dim tnUtilizator As TreeNode
            While dr.Read()
                tnUtilizator = New TreeNode(Utilizatori.decriptare(dr.GetString(0)) & "(" & dr.GetString(2) & ")", 1, 1)
                tnUtilizator.Tag = dr.GetInt32(1)
                tvUseri.Nodes(0).Nodes.Add(tnUtilizator)
            End While
            tvUseri.ExpandAll()
        Catch ex As Exception
            ' Rethrowing still runs the Finally block, so the connection is closed on failure as
            ' well.
            Throw ex
        Finally
            cnUseri.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Reads users and group assignments into two tables and merges them in memory, so each user
    ''' gets exactly one node, including users with no group, who show "()".
    ''' </summary>
    Private Sub PopulareUseri()
        'req* 1139
        tvUseri.Nodes(0).Nodes.Clear()

        Dim dtUseri As New DataTable 'data table utilizatori data table grupuri data table link map grupuri utilizator
        Dim dtGrupuriUseri As New DataTable
        Dim sqlUseri As String = "SELECT     [User], idUtilizator FROM         vUtilizatori"
        Dim saUseri As New SqlDataAdapter(sqlUseri, dataBaseConnectionString)
        saUseri.Fill(dtUseri)
        saUseri.SelectCommand.CommandText = "SELECT     GrupuriSecuritateAtribuite.IdUtilizator, GrupuriSecuritate.NumeAfisat" & vbCrLf & _
            "FROM         GrupuriSecuritateAtribuite INNER JOIN" & vbCrLf & _
            "                      GrupuriSecuritate ON GrupuriSecuritateAtribuite.IdGrupuriSecuritate = GrupuriSecuritate.idGrupSecuritate"
        saUseri.Fill(dtGrupuriUseri)

        For Each drUser As DataRow In dtUseri.Select
            Dim numeGrupuri As String = String.Empty
            ' Collects every group of this user. For groups A and B the string becomes ", A, B",
            ' which is why it is passed to the call below.
            For Each drGrup As DataRow In dtGrupuriUseri.Select("idUtilizator = " & drUser("idUtilizator").ToString)
                numeGrupuri &= ", " & drGrup("NumeAfisat").ToString
            Next
            Optim.stergeVirgulaInitiala(numeGrupuri)
            Dim tnUser As New TreeNode(Utilizatori.decriptare((drUser("User").ToString)) & "(" & numeGrupuri & ")", 1, 1)
            ' Tag is stored as the id's string form; the delete handler compares it with "1", and
            ' the restrictions loader converts it back with CInt.
            tnUser.Tag = drUser("idUtilizator").ToString
            Me.tvUseri.Nodes(0).Nodes.Add(tnUser)
        Next
        Me.tvUseri.ExpandAll()
    End Sub

    Private Sub btnSterge_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSterge.Click, tsmiStergere.Click
        ' Deletion needs a selected node that is not the root and whose id is not "1". The root's
        ' Tag is empty, so only the reference check excludes it.
        If Not tvUseri.SelectedNode Is Nothing AndAlso CStr(tvUseri.SelectedNode.Tag) <> "1" AndAlso Not tvUseri.SelectedNode Is Me.tvUseri.Nodes(0) Then
            If MessageBox.Show("Stergeti userul '" + tvUseri.SelectedNode.Text + "' ?", "", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                Dim cnUseri As New SqlConnection(dataBaseConnectionString)
                Dim cms As New SqlClient.SqlCommand
                cms.Connection = cnUseri
                cms.CommandText = "Delete from GrupuriSecuritateAtribuite Where IdUtilizator = @idUtilizator"
                cms.Parameters.AddWithValue("@idUtilizator", CStr(tvUseri.SelectedNode.Tag))
                cms.CommandType = CommandType.Text
                Dim tr As SqlTransaction = Nothing
                Try
                    cnUseri.Open()
                    ' All three deletes share this transaction, so a failure in any of them rolls
                    ' back the earlier ones.
                    tr = cnUseri.BeginTransaction()
                    cms.Transaction = tr
                    cms.ExecuteNonQuery()
                    Dim idUser As String = CStr(tvUseri.SelectedNode.Tag) 'req* 1139
                    cms.Parameters("@idUtilizator").Value = idUser
                    ' Rows that reference the user are removed before the Utilizatori row itself.
                    cms.CommandText = "DELETE FROM Link_Structura_Utilizatori" & vbCrLf & "WHERE     (codUtilizator = @idUtilizator)"
                    cms.ExecuteNonQuery()
                    cms.CommandText = "Delete from Utilizatori Where idUtilizator = @idUtilizator"
                    cms.ExecuteNonQuery()
                    tr.Commit()
                    ' Clearing tr after Commit keeps the Catch block from calling Rollback on a
                    ' committed transaction if the message box or the tree refresh throws.
                    tr = Nothing
                    MessageBox.Show("Userul a fost sters din baza de date!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                    PopulareUseri()
                Catch ex As Exception
                    If tr IsNot Nothing Then tr.Rollback()
                    ' Only the message is carried over; the original exception type and stack
                    ' trace are not kept.
                    Throw New Exception(ex.Message)
                Finally
                    cnUseri.Close()
                End Try
            End If
        ElseIf Not tvUseri.SelectedNode Is Nothing AndAlso CStr(tvUseri.SelectedNode.Tag) = "1" Then
            MessageBox.Show("Acest utilizator nu poate fi sters!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        Else
            MessageBox.Show("Selectati un utilizator!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Warning)
        End If
    End Sub

    Private Sub tvUseri_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvUseri.AfterSelect
        Me.incarcareTabelRestrictii()
    End Sub

    Private Sub rbRestrictii_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbRestrictii.CheckedChanged
        Me.incarcareTabelRestrictii()
    End Sub

    Private Sub incarcareTabelRestrictii()
        If Not Me.tvUseri.SelectedNode Is Nothing AndAlso Not tvUseri.SelectedNode Is Me.tvUseri.Nodes(0) Then
            ' In restrictions mode the title reads "... nu are acces la:"; otherwise the " nu" is
            ' left out.
            Me.GroupBox1.Text = "Utilizatorul '" & Me.tvUseri.SelectedNode.Text & "'" & CStr(IIf(Me.rbRestrictii.Checked, " nu", String.Empty)) & " are acces la:"
            Me.dgvProprietati.DataSource = Nothing
            Dim dt As New DataTable
            Dim cn As New SqlConnection(dataBaseConnectionString)
            Dim sqlCount As String = "SELECT     COUNT(IdGrupuriSecuritate) AS Expr1" & vbCrLf & _
                "FROM         GrupuriSecuritateAtribuite" & vbCrLf & _
                "WHERE     (IdUtilizator = " & CStr(CInt(Me.tvUseri.SelectedNode.Tag)) & ")"
            ' This is the number of groups the user belongs to. Both queries below compare against
            ' it to find rights present in every one of the user's groups.
            Dim GrupuriAtribuite As Integer = executeScalar(sqlCount)
            Dim sql As String
            ' A right counts as a restriction only when every group of the user carries it.
            ' Example: a user in 2 groups, with right A assigned to both (count 2 = 2), gets A
            ' listed; right B, in only one group (count 1), is excluded.
            If Me.rbRestrictii.Checked Then
                sql = "SELECT     DrepturiAcces.DreptAcces" & vbCrLf & _
                    "FROM         DrepturiAcces INNER JOIN" & vbCrLf & _
                    "                      DrepturiAccesAtribuite ON DrepturiAccesAtribuite.IdDrepturiAcces = DrepturiAcces.ID INNER JOIN" & vbCrLf & _
                    "                      GrupuriSecuritateAtribuite ON DrepturiAccesAtribuite.IdGrupuriSecuritate = GrupuriSecuritateAtribuite.IdGrupuriSecuritate" & vbCrLf & _
                    "WHERE     (GrupuriSecuritateAtribuite.IdUtilizator = @IdUtilizator)" & vbCrLf & _
                    "GROUP BY DrepturiAcces.DreptAcces" & vbCrLf & _
                    "HAVING      (COUNT(DrepturiAccesAtribuite.IdGrupuriSecuritate) = " & CStr(GrupuriAtribuite) & ")"
            Else
                ' This lists the complement: every right that is not in that all-groups set. In
                ' the example above, B and any right assigned to none of the groups appear here. A
                ' user with no groups has a count of 0, so the inner set is empty and every right
                ' is listed.
                sql = "SELECT     DrepturiAcces.DreptAcces" & vbCrLf & _
                    "FROM         DrepturiAcces LEFT OUTER JOIN" & vbCrLf & _
                    "                          (SELECT     DrepturiAccesAtribuite.IdDrepturiAcces" & vbCrLf & _
                    "                            FROM          DrepturiAccesAtribuite INNER JOIN" & vbCrLf & _
                    "                                                   GrupuriSecuritateAtribuite ON DrepturiAccesAtribuite.IdGrupuriSecuritate = GrupuriSecuritateAtribuite.IdGrupuriSecuritate" & vbCrLf & _
                    "                            WHERE      (GrupuriSecuritateAtribuite.IdUtilizator = @IdUtilizator)" & vbCrLf & _
                    "                            GROUP BY DrepturiAccesAtribuite.IdDrepturiAcces" & vbCrLf & _
                    "                            HAVING      (COUNT(DrepturiAccesAtribuite.IdGrupuriSecuritate) = " & CStr(GrupuriAtribuite) & ")) AS qGrupuri ON qGrupuri.IdDrepturiAcces = DrepturiAcces.ID" & vbCrLf & _
                    "WHERE     (qGrupuri.IdDrepturiAcces IS NULL)" & vbCrLf & _
                    "GROUP BY DrepturiAcces.DreptAcces"
            End If
            Dim sa As New SqlDataAdapter(sql, cn)
            sa.SelectCommand.Parameters.AddWithValue("@IdUtilizator", CStr(Me.tvUseri.SelectedNode.Tag))
            Try
                cn.Open()
                sa.Fill(dt)
                Me.dgvProprietati.DataSource = dt
                If Me.rbRestrictii.Checked Then
                    ' The header is set after binding, because the grid's column only exists once
                    ' the DataTable is attached.
                    Me.dgvProprietati.Columns(0).HeaderText = "Restrictii"
                Else
                    Me.dgvProprietati.Columns(0).HeaderText = "Drepturi"
                End If
            Finally
                cn.Close()
            End Try
        Else
            Me.GroupBox1.Text = String.Empty
            Me.dgvProprietati.DataSource = Nothing
        End If
    End Sub

    Private Sub btnEditUt_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEditUt.Click
        ' The groups window is shown modally; the user tree is not rebuilt afterwards, so any
        ' changed group names appear only after the next refresh.
        Dim frm As New frmGrupuri(True)
        frm.ShowDialog()
    End Sub
End Class
