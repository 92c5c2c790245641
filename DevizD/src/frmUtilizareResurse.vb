' Shows which parents use a given resource: compound norms, articles and resource lists, found
' through the link tables for the resource's type. The public Incarca stores the type and code,
' fills the caption labels, then the private Incarca refills one DataTable that stays bound to the
' grid. From the grid's context menu, the selected parent row opens in a second instance of this
' same form, held in _frmUtilizare. That instance is loaded with the row's TipNumeric as its type
' and codParinte as its code, so usages can be followed upward one level at a time. The child's
' back and forward buttons raise events that this form handles by moving its own grid selection
' and reloading the child, and closing any form closes its child first, down the whole chain.
Option Compare Text
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Public Class frmUtilizareResurse

    ''' <summary>
    ''' Type of the resource whose usages are listed; it picks the query in the private Incarca and
    ''' is set only by the public Incarca.
    ''' </summary>
    Private _tipResursa As enum_TipResursaSelectat
    Private _codResursa As Long
    ''' <summary>
    ''' Created once and bound to the grid in the constructor; Incarca clears and refills this same
    ''' table, so the binding stays valid across reloads.
    ''' </summary>
    Private _dtResurse As New DataTable

    ''' <summary>
    ''' Binds the grid before any data exists, so the columns appear when the first Fill adds them
    ''' to the table.
    ''' </summary>
    Public Sub New()
        InitializeComponent()

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        dgvUtilizare.DataSource = _dtResurse

        ' Builds a numeric format string from the configured decimal count; with 3 decimals this
        ' is "N3", which shows 1234.5 as 1,234.500 under the current culture's separators.
        dgcolCantitate.DefaultCellStyle.Format = "N" & SetariFormatare.NumarZecimaleCantitate
        dgcolCantitate.HeaderText = "Consum" & vbCrLf & "unitar"
    End Sub

    ''' <summary>
    ''' Entry point for callers: the labels show the values passed in, not values read from the
    ''' database. Calling it again on a form that is already open replaces its rows, which is how
    ''' one child instance is reused.
    ''' </summary>
    Public Sub Incarca(ByVal tipResursa As enum_TipResursaSelectat, ByVal codResursa As Long, ByVal Simbol As String, ByVal Denumire As String, ByVal UM As String)
        _tipResursa = tipResursa
        _codResursa = codResursa

        lblSimbol.Text = Simbol
        lblDenumire.Text = Denumire
        lblUM.Text = UM

        ' The fields are set above before this call, because the private overload reads only them.
        Incarca()
    End Sub

    ''' <summary>
    ''' Every query yields the same eight columns: codParinte, TipNumeric, Categorie, Pozitie,
    ''' Simbol, Denumire, Um and Cantitate. The grid and verificareUtilizare read these by name.
    ''' TipNumeric is the enum value joined into the SQL text as a number, so each row carries the
    ''' type its parent should be opened as.
    ''' </summary>
    Private Sub Incarca()
        ' Emptied before the type check, so an unsupported type leaves an empty grid rather than
        ' the previous resource's rows.
        _dtResurse.Clear()

        Dim cmd As New SqlCommand
        cmd.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
        ' Uses the connection's timeout, in seconds, as the command timeout too.
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout

        Select Case _tipResursa
            Case enum_TipResursaSelectat.ManoperaNorma
                ' For this type only compound norms are returned, matched through
                ' Link_NormaCompusa_Variante on codVarianta.
                cmd.CommandText = "SELECT     NormaCompusa.codNormaCompusa AS codParinte, " & enum_TipResursaSelectat.NormaCompusa & " AS TipNumeric, 'Norma compusa' AS Categorie, Link_NormaCompusa_Variante.Pozitie, " & vbCrLf & _
                                "                      NormaCompusa.Simbol, NormaCompusa.Denumire, NormaCompusa.Um, Link_NormaCompusa_Variante.Cantitate" & vbCrLf & _
                                "FROM         NormaCompusa INNER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Variante ON NormaCompusa.codNormaCompusa = Link_NormaCompusa_Variante.codNormaCompusa" & vbCrLf & _
                                "WHERE     (Link_NormaCompusa_Variante.codVarianta = @codResursa)"
            Case enum_TipResursaSelectat.Material
                ' Three UNION ALL branches: compound norms, articles from Variante, and resource
                ' lists whose Simbol comes from codEx. UNION ALL keeps duplicates, so a parent
                ' linked twice is listed twice with each position. The article quantity is cast to
                ' VARCHAR, and list rows get NULL, so their quantity cell is empty.
                cmd.CommandText = "SELECT     NormaCompusa.codNormaCompusa AS codParinte, " & enum_TipResursaSelectat.NormaCompusa & " AS TipNumeric, 'Norma compusa' AS Categorie, Link_NormaCompusa_Material.Pozitie, " & vbCrLf & _
                                "                      NormaCompusa.Simbol, NormaCompusa.Denumire, NormaCompusa.Um, Link_NormaCompusa_Material.Cantitate" & vbCrLf & _
                                "FROM         NormaCompusa INNER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Material ON NormaCompusa.codNormaCompusa = Link_NormaCompusa_Material.CodNormaCompusa" & vbCrLf & _
                                "WHERE     (Link_NormaCompusa_Material.CodMaterial = @codResursa)" & vbCrLf & _
                                "UNION ALL" & vbCrLf & _
                                "SELECT     Variante.codVarianta AS codParinte, " & enum_TipResursaSelectat.VarianteBUF & " AS TipNumeric, 'Articol' AS Categorie, Link_Variante_Material.Pozitie, Variante.Simbol, Variante.Denumire, " & vbCrLf & _
                                "                      Variante.Um, CAST(Link_Variante_Material.Cantitate AS VARCHAR)" & vbCrLf & _
                                "FROM         Variante INNER JOIN" & vbCrLf & _
                                "                      Link_Variante_Material ON Variante.codVarianta = Link_Variante_Material.codVarianta" & vbCrLf & _
                                "WHERE     (Link_Variante_Material.CodMaterial = @codResursa)" & vbCrLf & _
                                "UNION ALL" & vbCrLf & _
                                "SELECT     ListaResurse.codListaResurse AS codParinte, " & enum_TipResursaSelectat.ListaResurse & " AS TipNumeric, 'Lista' AS Categorie, Link_ListaResurse_Material.Pozitie, ListaResurse.codEx AS Simbol, " & vbCrLf & _
                                "                      ListaResurse.Denumire, ListaResurse.UM, NULL AS Cantitate" & vbCrLf & _
                                "FROM         ListaResurse INNER JOIN" & vbCrLf & _
                                "                      Link_ListaResurse_Material ON ListaResurse.codListaResurse = Link_ListaResurse_Material.codListaResurse" & vbCrLf & _
                                "WHERE     (Link_ListaResurse_Material.codMaterial = @codResursa)"
            ' Same three-branch shape as Material, through the labour link tables keyed on
            ' codManopera.
            Case enum_TipResursaSelectat.Manopera
                cmd.CommandText = "SELECT     NormaCompusa.codNormaCompusa AS codParinte, " & enum_TipResursaSelectat.NormaCompusa & " AS TipNumeric, 'Norma compusa' AS Categorie, Link_NormaCompusa_Manopera.Pozitie, " & vbCrLf & _
                                "                      NormaCompusa.Simbol, NormaCompusa.Denumire, NormaCompusa.Um, Link_NormaCompusa_Manopera.Cantitate" & vbCrLf & _
                                "FROM         NormaCompusa INNER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Manopera ON NormaCompusa.codNormaCompusa = Link_NormaCompusa_Manopera.CodNormaCompusa" & vbCrLf & _
                                "WHERE     (Link_NormaCompusa_Manopera.codManopera = @codResursa)" & vbCrLf & _
                                "UNION ALL" & vbCrLf & _
                                "SELECT     Variante.codVarianta AS codParinte, " & enum_TipResursaSelectat.VarianteBUF & " AS TipNumeric, 'Articol' AS Categorie, Link_Variante_Manopera.Pozitie, Variante.Simbol, Variante.Denumire, " & vbCrLf & _
                                "                      Variante.Um, CAST(Link_Variante_Manopera.Cantitate AS VARCHAR)" & vbCrLf & _
                                "FROM         Variante INNER JOIN" & vbCrLf & _
                                "                      Link_Variante_Manopera ON Variante.codVarianta = Link_Variante_Manopera.codVarianta" & vbCrLf & _
                                "WHERE     (Link_Variante_Manopera.codManopera = @codResursa)" & vbCrLf & _
                                "UNION ALL" & vbCrLf & _
                                "SELECT     ListaResurse.codListaResurse AS codParinte, " & enum_TipResursaSelectat.ListaResurse & " AS TipNumeric, 'Lista' AS Categorie, Link_ListaResurse_Manopera.Pozitie, ListaResurse.codEx AS Simbol, " & vbCrLf & _
                                "                      ListaResurse.Denumire, ListaResurse.UM, NULL AS Cantitate" & vbCrLf & _
                                "FROM         ListaResurse INNER JOIN" & vbCrLf & _
                                "                      Link_ListaResurse_Manopera ON ListaResurse.codListaResurse = Link_ListaResurse_Manopera.codListaResurse" & vbCrLf & _
                                "WHERE     (Link_ListaResurse_Manopera.codManopera = @codResursa)"
            ' Same three-branch shape, through the equipment link tables keyed on codUtilaj.
            Case enum_TipResursaSelectat.Utilaj
                cmd.CommandText = "SELECT     NormaCompusa.codNormaCompusa AS codParinte, " & enum_TipResursaSelectat.NormaCompusa & " AS TipNumeric, 'Norma compusa' AS Categorie, Link_NormaCompusa_Utilaj.Pozitie, " & vbCrLf & _
                                "                      NormaCompusa.Simbol, NormaCompusa.Denumire, NormaCompusa.Um, Link_NormaCompusa_Utilaj.Cantitate" & vbCrLf & _
                                "FROM         NormaCompusa INNER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Utilaj ON NormaCompusa.codNormaCompusa = Link_NormaCompusa_Utilaj.CodNormaCompusa" & vbCrLf & _
                                "WHERE     (Link_NormaCompusa_Utilaj.codUtilaj = @codResursa)" & vbCrLf & _
                                "UNION ALL" & vbCrLf & _
                                "SELECT     Variante.codVarianta AS codParinte, " & enum_TipResursaSelectat.VarianteBUF & " AS TipNumeric, 'Articol' AS Categorie, Link_Variante_Utilaj.Pozitie, Variante.Simbol, Variante.Denumire, " & vbCrLf & _
                                "                      Variante.Um, CAST(Link_Variante_Utilaj.Cantitate AS VARCHAR)" & vbCrLf & _
                                "FROM         Variante INNER JOIN" & vbCrLf & _
                                "                      Link_Variante_Utilaj ON Variante.codVarianta = Link_Variante_Utilaj.codVarianta" & vbCrLf & _
                                "WHERE     (Link_Variante_Utilaj.codUtilaj = @codResursa)" & vbCrLf & _
                                "UNION ALL" & vbCrLf & _
                                "SELECT     ListaResurse.codListaResurse AS codParinte, " & enum_TipResursaSelectat.ListaResurse & " AS TipNumeric, 'Lista' AS Categorie, Link_ListaResurse_Utilaj.Pozitie, ListaResurse.codEx AS Simbol, " & vbCrLf & _
                                "                      ListaResurse.Denumire, ListaResurse.UM, NULL AS Cantitate" & vbCrLf & _
                                "FROM         ListaResurse INNER JOIN" & vbCrLf & _
                                "                      Link_ListaResurse_Utilaj ON ListaResurse.codListaResurse = Link_ListaResurse_Utilaj.codListaResurse" & vbCrLf & _
                                "WHERE     (Link_ListaResurse_Utilaj.codUtilaj = @codResursa)"
            ' Same three-branch shape, through the transport link tables keyed on codTransport.
            Case enum_TipResursaSelectat.Transport
                cmd.CommandText = "SELECT     NormaCompusa.codNormaCompusa AS codParinte, " & enum_TipResursaSelectat.NormaCompusa & " AS TipNumeric, 'Norma compusa' AS Categorie, Link_NormaCompusa_Transport.Pozitie, " & vbCrLf & _
                                "                      NormaCompusa.Simbol, NormaCompusa.Denumire, NormaCompusa.Um, Link_NormaCompusa_Transport.Cantitate" & vbCrLf & _
                                "FROM         NormaCompusa INNER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Transport ON NormaCompusa.codNormaCompusa = Link_NormaCompusa_Transport.CodNormaCompusa" & vbCrLf & _
                                "WHERE     (Link_NormaCompusa_Transport.CodTransport = @codResursa)" & vbCrLf & _
                                "UNION ALL" & vbCrLf & _
                                "SELECT     Variante.codVarianta AS codParinte, " & enum_TipResursaSelectat.VarianteBUF & " AS TipNumeric, 'Articol' AS Categorie, Link_Variante_Transport.Pozitie, Variante.Simbol, Variante.Denumire, " & vbCrLf & _
                                "                      Variante.Um, CAST(Link_Variante_Transport.Cantitate AS VARCHAR)" & vbCrLf & _
                                "FROM         Variante INNER JOIN" & vbCrLf & _
                                "                      Link_Variante_Transport ON Variante.codVarianta = Link_Variante_Transport.codVarianta" & vbCrLf & _
                                "WHERE     (Link_Variante_Transport.codTransport = @codResursa)" & vbCrLf & _
                                "UNION ALL" & vbCrLf & _
                                "SELECT     ListaResurse.codListaResurse AS codParinte, " & enum_TipResursaSelectat.ListaResurse & " AS TipNumeric, 'Lista' AS Categorie, Link_ListaResurse_Transport.Pozitie, ListaResurse.codEx AS Simbol, " & vbCrLf & _
                                "                      ListaResurse.Denumire, ListaResurse.UM, NULL AS Cantitate" & vbCrLf & _
                                "FROM         ListaResurse INNER JOIN" & vbCrLf & _
                                "                      Link_ListaResurse_Transport ON ListaResurse.codListaResurse = Link_ListaResurse_Transport.codListaResurse" & vbCrLf & _
                                "WHERE     (Link_ListaResurse_Transport.codTransport = @codResursa)"
            ' A resource list's only parents here are articles, found through
            ' Link_Variante_ListaResurse.
            Case enum_TipResursaSelectat.ListaResurse
                cmd.CommandText = "SELECT     Variante.codVarianta AS codParinte, " & enum_TipResursaSelectat.VarianteBUF & " AS TipNumeric, 'Articol' AS Categorie, Link_Variante_ListaResurse.Pozitie, Variante.Simbol, Variante.Denumire, " & vbCrLf & _
                                "                      Variante.Um, Link_Variante_ListaResurse.Cantitate" & vbCrLf & _
                                "FROM         Variante INNER JOIN" & vbCrLf & _
                                "                      Link_Variante_ListaResurse ON Variante.codVarianta = Link_Variante_ListaResurse.codVarianta" & vbCrLf & _
                                "WHERE     (Link_Variante_ListaResurse.codListaResurse = @codResursa)"
            ' Any other type, including NormaCompusa, has no query. The user sees the enum name
            ' and number, and the grid stays empty after the Clear above.
            Case Else
                MessageBox.Show("Nu se poate determina utilizarea pentru tipul " & _tipResursa.ToString & "(" & CStr(_tipResursa) & ")", _
                                        "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit Sub
        End Select

        ' AddWithValue infers the SQL type from the Long value, so the code is sent as a bigint.
        cmd.Parameters.AddWithValue("@codResursa", _codResursa)

        Dim adp As New SqlDataAdapter(cmd)
        ' Fill opens the closed connection itself and closes it again when it finishes.
        adp.Fill(_dtResurse)
        adp.Dispose()
    End Sub

    ''' <summary>
    ''' Raised by the back and forward buttons; the form that opened this instance handles them to
    ''' step through its own rows.
    ''' </summary>
    Public Event RandulAnterior()
    Public Event RandulUrmator()

    Private Sub btnInapoi_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInapoi.Click
        RaiseEvent RandulAnterior()
    End Sub

    Private Sub btnInainte_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInainte.Click
        RaiseEvent RandulUrmator()
    End Sub

    Private Sub cbIntotdeaunaDeasupra_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbIntotdeaunaDeasupra.CheckedChanged
        ' Keeps this window above other windows while the box is checked.
        Me.TopMost = cbIntotdeaunaDeasupra.Checked
    End Sub

    Private Sub dgvUtilizare_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles dgvUtilizare.MouseDown
        ' Right-click handling on the grid is delegated to the shared helper.
        utilControale.DataGridViewClicDreapta(sender, e)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    Private Sub frmUtilizareResurse_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Closing the child runs this same handler in the child, so every form opened further down
        ' the chain closes as well.
        If Not IsNothing(_frmUtilizare) AndAlso Not _frmUtilizare.IsDisposed Then
            _frmUtilizare.Close()
        End If
        ' Cleared so the next verificareUtilizare creates a new instance.
        _frmUtilizare = Nothing
    End Sub

    Private Sub cmsUtilizare_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmsUtilizare.Opening
        ' Compound-norm rows cannot be opened, because Incarca has no query for that type and
        ' would only show the error message. The menu item is also disabled when no row is
        ' current, since verificareUtilizare then has no row to open.
        tsmiUtilizare.Enabled = Not (IsNothing(dgvUtilizare.CurrentRow) OrElse CLng(DirectCast(dgvUtilizare.CurrentRow.DataBoundItem, DataRowView).Row("TipNumeric")) = enum_TipResursaSelectat.NormaCompusa)
    End Sub

    ''' <summary>
    ''' Child form, created on first use and reused while it is open. WithEvents lets this form
    ''' handle its navigation events below.
    ''' </summary>
    Private WithEvents _frmUtilizare As frmUtilizareResurse

    Private Sub tsmiUtilizare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiUtilizare.Click
        verificareUtilizare()
    End Sub

    ''' <summary>
    ''' Opens the child for the current row, or reloads it if it is already open. Does nothing when
    ''' no row is current.
    ''' </summary>
    Private Sub verificareUtilizare()
        If IsNothing(dgvUtilizare.CurrentRow) Then Exit Sub

        If IsNothing(_frmUtilizare) OrElse _frmUtilizare.IsDisposed Then
            _frmUtilizare = New frmUtilizareResurse
        End If

        Dim dr As DataRow
        ' DataBoundItem is a DataRowView because the grid is bound to a DataTable.
        dr = DirectCast(dgvUtilizare.CurrentRow.DataBoundItem, DataRowView).Row

        ' For example, a row with TipNumeric equal to ListaResurse and codParinte 12 loads the
        ' child as resource list 12, which then lists the articles that use that list.
        _frmUtilizare.Incarca(CType(CLng(dr("TipNumeric")), enum_TipResursaSelectat), Optim.getLongValue(dr("codParinte")), Optim.getStringValue(dr("Simbol")), Optim.getStringValue(dr("Denumire")), Optim.getStringValue(dr("UM")))

        ' Shown non-modal, so both forms stay usable. BringToFront raises an already-open child
        ' that is behind other windows.
        _frmUtilizare.Show()
        _frmUtilizare.BringToFront()
    End Sub

    Private Sub _frmUtilizare_RandulAnterior() Handles _frmUtilizare.RandulAnterior
        ' Steps one row up in this form's grid, then shows that row's usages in the child.
        mutaPozitieGridResurse(CType(-1, enum_MutarePozitie))
        ' Runs even when the move was refused, so the child is then reloaded with the same row.
        verificareUtilizare()
    End Sub

    Private Sub _frmUtilizare_RandulUrmator() Handles _frmUtilizare.RandulUrmator
        mutaPozitieGridResurse(CType(1, enum_MutarePozitie))
        verificareUtilizare()
    End Sub

    ''' <summary>
    ''' Moves the current row by sens. The move is refused when the target index is out of range,
    ''' for example index 0 with sens -1 gives -1. It is also refused when the target row is a
    ''' compound norm. Compound norm rows are not skipped over, so stepping stops when it reaches
    ''' one.
    ''' </summary>
    Private Sub mutaPozitieGridResurse(ByVal sens As enum_MutarePozitie)
        If IsNothing(dgvUtilizare.CurrentRow) = False Then
            Dim i As Integer = dgvUtilizare.CurrentRow.Index + sens
            If i >= 0 AndAlso i < dgvUtilizare.RowCount Then
                ' Uses the same rule as the context menu, so navigation never selects a row the
                ' child could not load.
                If CLng(DirectCast(dgvUtilizare.Rows(i).DataBoundItem, DataRowView).Row("TipNumeric")) <> enum_TipResursaSelectat.NormaCompusa Then
                    utilControale.selectLinieInGrid(dgvUtilizare, i)
                End If
            End If
        End If
    End Sub

End Class
