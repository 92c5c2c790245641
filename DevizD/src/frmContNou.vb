' Edits one user account and its security-group memberships, creating a new account or changing an
' existing one depending on the Operatiune passed to the constructor. All security groups are
' loaded into one table, and two views over it feed the attached and unattached grids. Which rows
' each grid shows depends only on the comma-separated ID list in _coduriGrupuriAtasate, which is
' rebuilt as groups are moved and re-applied by setFiltreGriduri. On OK the user row is inserted
' or updated with the name and password encrypted. The same command, still open and still carrying
' @idUtilizator, is then handed to actualizareApartenentaGrupuri to rewrite the membership rows
' from that list.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Public Class frmContNou

    Private Tip As Operatiune
    ''' <summary>
    ''' Filled only for Modificare; modificareUser reads idUtilizator from it, so it stays Nothing
    ''' while adding.
    ''' </summary>
    Private InfoUser As Collections.Hashtable = Nothing
    Private _dtGrupuri As New DataTable("Grupuri")
    ''' <summary>
    ''' Both views wrap the same table, so with complementary filters each group row shows in
    ''' exactly one of the two grids.
    ''' </summary>
    Private _dvwGrupuriAtasate As New DataView(_dtGrupuri)
    Private _dvwGrupuriNeatasate As New DataView(_dtGrupuri)
    ''' <summary>
    ''' Group IDs separated by ", ", such as "3, 8", pasted directly into the view filters and into
    ''' the SQL IN list; Nothing or empty means no attached groups.
    ''' </summary>
    Private _coduriGrupuriAtasate As String
    ''' <summary>
    ''' btnOK treats any value other than Adaugare as an update; Stergere is used only to remove
    ''' groups from the attached list.
    ''' </summary>
    Public Enum Operatiune
        Adaugare
        Modificare
        Stergere
    End Enum

#Region "Properties"
    ''' <summary>
    ''' The encrypted text is what gets stored and what the uniqueness count compares.
    ''' </summary>
    Private ReadOnly Property UserCriptat() As String
        Get
            Return Utilizatori.criptare(tbUser.Text.Trim)
        End Get
    End Property

    Private ReadOnly Property ParolaCriptata() As String
        Get
            Return Utilizatori.criptare(tbParola.Text.Trim)
        End Get
    End Property
#End Region

    Sub New(ByVal idUser As Integer, ByVal Tip As Operatiune)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.Tip = Tip
        ' Groups must be loaded and the grids bound before the filters below are applied.
        populareTipUtilizator()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        tbNume.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        tbParola.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        tbPrenume.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        tbUser.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Select Case Tip
            Case Operatiune.Modificare
                ' The keys read here, plus idUtilizator used in modificareUser, must be present in
                ' InfoUser after this call.
                clsOperatii.IntoarceInfoUser(idUser, InfoUser)
                tbUser.Text = Utilizatori.decriptare(InfoUser("User"))
                tbParola.Text = Utilizatori.decriptare(InfoUser("Parola"))
                tbNume.Text = InfoUser("Nume")
                tbPrenume.Text = InfoUser("Prenume")
                ' Builds the attached list from the database and applies the grid filters; the
                ' name is then made read-only, so the update writes back the same user.
                incarcareGrupuriAtasate(idUser)
                tbUser.ReadOnly = True
                If tbUser.Text.Trim.Equals("admin") Then
                    'Nu permit modificarea acestui user
                    'Iar pentru acest user nu permit gestionarea grupurilor
                    dgvAdaugati.Enabled = False
                    dgvNeadaugati.Enabled = False
                Else
                    dgvAdaugati.Enabled = True
                    dgvNeadaugati.Enabled = True
                End If
            Case Operatiune.Adaugare
                'Lucrurile sunt stabilite initial
                setFiltreGriduri()
        End Select
    End Sub

    Private Sub populareTipUtilizator()
        Dim DbConn As New SqlConnection(utilDB.dataBaseConnectionString)
        ' Column order matters: formatareDataGridView takes column 0 as the display name and hides
        ' column 1, the ID.
        Dim Dad As New SqlDataAdapter("Select NumeAfisat, idGrupSecuritate from GrupuriSecuritate;", DbConn)
        Try
            DbConn.Open()
            ' Clearing before Fill lets this run again after frmGrupuri closes without duplicating
            ' rows; the views keep their current filters over the refreshed rows.
            _dtGrupuri.Clear()
            Dad.Fill(_dtGrupuri)
            dgvNeadaugati.DataSource = _dvwGrupuriNeatasate
            dgvAdaugati.DataSource = _dvwGrupuriAtasate
            formatareDataGridView(dgvNeadaugati)
            formatareDataGridView(dgvAdaugati)
        Finally
            DbConn.Close()
        End Try
    End Sub

    Private Sub formatareDataGridView(ByVal dgv As DataGridView)
        dgv.Columns(0).HeaderText = "Denumire grup"
        dgv.Columns(1).Visible = False
        dgv.Columns(0).AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Tip = Operatiune.Adaugare Then
            adaugareUser()
        Else
            modificareUser()
        End If
    End Sub

#Region "Adaugare"
    Private Sub adaugareUser()
        If tbUser.Text.Trim.Equals(String.Empty) OrElse tbParola.Text.Trim.Equals(String.Empty) Then
            MessageBox.Show("Campurile 'Nume utilizator' si 'Parola' sunt obligatorii!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim DbConn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim Dbc As New SqlCommand
        Dim nr As Integer
        With Dbc
            .Connection = DbConn
            ' @User stays in this command's parameter collection, so the insert below binds the
            ' same value under the new name @User1.
            .CommandText = "Select count(*) from Utilizatori Where [User] = @User"
            .CommandType = CommandType.Text
            .Parameters.AddWithValue("@User", UserCriptat)
        End With
        Try
            DbConn.Open()
            nr = Dbc.ExecuteScalar()
            If nr = 0 Then
                'Nu exista deja user-ul
                Dim cod As Long
                ' The ID generator is given Dbc, whose connection is already open.
                With New clsGetCod("Utilizatori", "idUtilizator", Dbc)
                    .ValoareMinima = 1
                    cod = .getCodMax
                End With
                With Dbc
                    .CommandText = "Insert into Utilizatori ([User], Parola, Prenume, Nume,idUtilizator) Values (@User1, @Parola, @Prenume, @Nume, @idUtilizator);"
                    .Parameters.AddWithValue("@User1", UserCriptat)
                    .Parameters.AddWithValue("@Parola", ParolaCriptata)
                    .Parameters.AddWithValue("@Nume", tbNume.Text.Trim)
                    .Parameters.AddWithValue("@Prenume", tbPrenume.Text.Trim)
                    ' This parameter must stay on Dbc, because actualizareApartenentaGrupuri
                    ' reuses @idUtilizator for the membership delete and insert.
                    .Parameters.AddWithValue("@idUtilizator", cod)
                    .ExecuteNonQuery()
                    actualizareApartenentaGrupuri(Dbc)
                    If MessageBox.Show("Adaugarea s-a facut cu succes! Continuati adaugarea?", "Info", MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
                        'mai adaugam un user!
                        tbUser.Text = String.Empty
                        tbParola.Text = String.Empty
                        tbNume.Text = String.Empty
                        tbPrenume.Text = String.Empty
                    Else
                        Me.Close()
                    End If
                End With
            Else
                ' Only the name is cleared, keeping the other fields for a retry.
                tbUser.Text = String.Empty
                MessageBox.Show("Numele de utilizator ales exista deja!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        Finally
            DbConn.Close()
        End Try
    End Sub
#End Region

#Region "Modificare"
    Private Sub modificareUser()
        If tbUser.Text.Trim.Equals(String.Empty) OrElse tbParola.Text.Trim.Equals(String.Empty) Then
            MessageBox.Show("Campurile 'Nume utilizator' si 'Parola' sunt obligatorii!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If
        Dim DbConn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim DbCommand As New SqlCommand
        With DbCommand
            .Connection = DbConn
            ' [User] is rewritten even though the box is read-only in this mode, so it carries the
            ' same encrypted value back.
            .CommandText = "Update Utilizatori set [User] = @User, Parola = @Parola, Prenume = @Prenume, Nume = @Nume Where idUtilizator = @idUtilizator"
            .CommandType = CommandType.Text
            .Parameters.AddWithValue("@User", UserCriptat)
            .Parameters.AddWithValue("@Parola", ParolaCriptata)
            .Parameters.AddWithValue("@Nume", tbNume.Text.Trim)
            .Parameters.AddWithValue("@Prenume", tbPrenume.Text.Trim)
            .Parameters.AddWithValue("@idUtilizator", InfoUser("idUtilizator"))
            Try
                DbConn.Open()
                .ExecuteNonQuery()
                actualizareApartenentaGrupuri(DbCommand)
                MessageBox.Show("Modificarea s-a facut cu succes!", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Catch ex As Exception
                ' The caller receives a plain Exception with only the original message; Finally
                ' still closes the connection.
                Throw New Exception(ex.Message)
            Finally
                DbConn.Close()
            End Try
        End With
    End Sub
#End Region

#Region "Grupuri"
    Private Sub actualizareApartenentaGrupuri(ByVal DbCommand As SqlCommand)
        'Stergem grupurile pt user 
        DbCommand.CommandText = "DELETE FROM GrupuriSecuritateAtribuite" & vbCrLf & _
                                "WHERE     (idUtilizator = @idUtilizator)"
        DbCommand.ExecuteNonQuery()
        If Not String.IsNullOrEmpty(_coduriGrupuriAtasate) Then
            ' Selecting from GrupuriSecuritate inserts only IDs still present there; for a list
            ' "2, 5" two rows are added if both groups exist.
            DbCommand.CommandText = "INSERT INTO GrupuriSecuritateAtribuite" & vbCrLf & _
            "                      (idUtilizator, idGrupuriSecuritate)" & vbCrLf & _
            "SELECT     @idUtilizator AS idUtilizator, idGrupSecuritate" & vbCrLf & _
            "FROM         GrupuriSecuritate" & vbCrLf & _
            "WHERE     (idGrupSecuritate IN (" & _coduriGrupuriAtasate & "))"
            DbCommand.ExecuteNonQuery()
        End If
    End Sub

    Private Sub incarcareGrupuriAtasate(ByVal idUser As Integer)
        Dim DbConn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim DbCommand As New SqlCommand
        With DbCommand
            .Connection = DbConn
            .CommandText = "Select idGrupuriSecuritate from GrupuriSecuritateAtribuite where idUtilizator=" & idUser
            .CommandType = CommandType.Text
            Try
                DbConn.Open()
                Dim DtrGrAt As SqlDataReader = .ExecuteReader
                While DtrGrAt.Read
                    ' Each ID is appended after a separator, giving for example ", 2, 5" before
                    ' Optim.stergeVirgulaInitiala is applied.
                    _coduriGrupuriAtasate = _coduriGrupuriAtasate & ", " & DtrGrAt(0).ToString
                End While
                ' With no rows the field stays Nothing, and setFiltreGriduri then puts every group
                ' in the unattached grid.
                If Not IsNothing(_coduriGrupuriAtasate) Then
                    Optim.stergeVirgulaInitiala(_coduriGrupuriAtasate)
                End If
                setFiltreGriduri()
                DtrGrAt.Close()
            Finally
                DbConn.Close()
            End Try
        End With
    End Sub

    Private Sub setFiltreGriduri()
        If String.IsNullOrEmpty(_coduriGrupuriAtasate) Then
            ' Constant filter expressions: no rows in the attached view, all rows in the
            ' unattached one.
            _dvwGrupuriAtasate.RowFilter = "False"
            _dvwGrupuriNeatasate.RowFilter = "True"
        Else
            ' For a list "3, 8", the attached view shows groups 3 and 8 and the unattached view
            ' shows all others.
            _dvwGrupuriAtasate.RowFilter = "idGrupSecuritate IN (" & _coduriGrupuriAtasate & ")"
            _dvwGrupuriNeatasate.RowFilter = "idGrupSecuritate NOT IN (" & _coduriGrupuriAtasate & ")"
        End If
    End Sub

    Private Sub adaugareEliminareGrupuri(ByVal tip As Operatiune)
        Dim selectate As List(Of DataGridViewRow)
        Select Case tip
            Case Operatiune.Adaugare 'Add
                ' No duplicate check is needed, since these rows come from the unattached grid,
                ' which already excludes listed IDs.
                selectate = utilControale.randuriCuSelectie(dgvNeadaugati)
            Case Operatiune.Modificare
                'Nu ar trebui sa avem metoda cu parametrul modificare
                Throw New Exception("Parametru incorect")
            Case Operatiune.Stergere 'Del
                'lasam cel putin un grup
                If dgvAdaugati.RowCount <= 1 Then
                    Exit Sub
                End If
                selectate = utilControale.randuriCuSelectie(dgvAdaugati)
                ' Example: three attached rows all selected, so the last is dropped from the
                ' selection and two are removed.
                If selectate.Count >= dgvAdaugati.RowCount Then
                    selectate.RemoveAt(selectate.Count - 1)
                End If
        End Select
        For Each row As DataGridViewRow In selectate
            ' The ID is read from the bound DataRowView, not from the hidden grid column.
            Dim idGrup As Integer = DirectCast(row.DataBoundItem, DataRowView).Row("idGrupSecuritate")
            Select Case tip
                Case Operatiune.Adaugare 'Add
                    _coduriGrupuriAtasate = _coduriGrupuriAtasate & ", " & idGrup
                Case Operatiune.Stergere 'Del
                    ' Wrapping the list as ", list," and matching ", id," hits only whole IDs.
                    ' Removing 2 from "12, 2" turns ", 12, 2," into ", 12," and, after TrimEnd, ",
                    ' 12", which is then passed to Optim.stergeVirgulaInitiala.
                    _coduriGrupuriAtasate = (", " & _coduriGrupuriAtasate & ",").Replace(", " & idGrup & ",", ",").TrimEnd(","c)
            End Select
            Optim.stergeVirgulaInitiala(_coduriGrupuriAtasate)
        Next
        ' Applied once after the loop so both grids show the new split.
        setFiltreGriduri()
    End Sub

    Private Sub btnDetalii_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetalii.Click
        Dim frm As New frmGrupuri(True)
        ' Opened modally; groups are not reloaded afterwards.
        frm.ShowDialog()
    End Sub

    Private Sub btnUtNou_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUtNou.Click
        Dim frm As New frmGrupuri(False)
        frm.ShowDialog()
        ' Reloads groups so any created in frmGrupuri appear, with the current filters still
        ' applied.
        populareTipUtilizator()
    End Sub

    Private Sub dgv_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvNeadaugati.MouseDown, dgvAdaugati.MouseDown
        utilControale.DataGridViewClicDreapta(sender, e)
    End Sub

    Private Sub dgvNeadaugati_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvNeadaugati.CellDoubleClick
        ' Double-click and btnAdd share this path, as do the attached grid's double-click and
        ' btnDel below.
        adaugareEliminareGrupuri(Operatiune.Adaugare)
    End Sub

    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        adaugareEliminareGrupuri(Operatiune.Adaugare)
    End Sub

    Private Sub dgvAdaugati_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAdaugati.CellDoubleClick
        adaugareEliminareGrupuri(Operatiune.Stergere)
    End Sub

    Private Sub btnDel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDel.Click
        adaugareEliminareGrupuri(Operatiune.Stergere)
    End Sub

#End Region

End Class
