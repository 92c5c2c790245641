' Loads the price rows of one source resource into a grid and returns the row the user picks. The
' constructor asks getSql for a query matching the search type, binds @codSursa and a prefix
' pattern, fills _dtPreturi once, and binds the grid to it with the code column hidden. OK, or a
' double click on a data row, copies CodPret and IndexPretReferinta from the current row and
' closes with OK. Cancel leaves CodPret at -1. Callers read the two properties after ShowDialog
' returns.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare

''' <summary>
''' The prices a resource of a price list can take (frmLista): a material's linked offers (its
''' favourites), the offers found by name, or its reference prices; the prices of labour, machinery
''' (their offers) and transport. On OK, CodPret is the chosen price's code in its price table
''' (PretMaterialOferta, PretManopera, PretUtilajOferta, PretTransport) and IndexPretReferinta its
''' reference index.
''' </summary>
Public Class frmConsultaPreturi

    ''' <summary>
    ''' In getSql each Favorite and Referinta pair shares one query. MaterialOferte is the only type
    ''' that uses the search column and text. Both transport types, and any value not listed, fall
    ''' to Case Else.
    ''' </summary>
    Public Enum enum_Cautare
        MaterialFavorite
        MaterialOferte
        MaterialReferinta
        ManoperaFavorite
        ManoperaReferinta
        UtilajFavorite
        UtilajReferinta
        TransportFavorite
        TransportReferinta
    End Enum

    Private ReadOnly _dtPreturi As New DataTable
    ''' <summary>
    ''' -1 means no price was chosen. It stays -1 when the dialog is cancelled or closed without OK.
    ''' </summary>
    Private _codPret As Long = -1
    Private _indexPretReferinta As Long

    ''' <summary>coloanaCautare and textCautare search the offers by a column's beginning (MaterialOferte).</summary>
    Public Sub New(ByVal codSursa As Long, ByVal coloanaCautare As String, ByVal textCautare As String, ByVal tipCautare As enum_Cautare, ByVal titlu As String)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        lblResursa.Text = titlu
        Using cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim da As New SqlDataAdapter(getSql(tipCautare, coloanaCautare), cnn)
            da.SelectCommand.Parameters.AddWithValue("@codSursa", codSursa)
            ' The search text becomes a prefix pattern, for example "Cim" gives "Cim%". Nothing
            ' gives "%", which matches every non-null value. Only the MaterialOferte query
            ' references @text.
            da.SelectCommand.Parameters.AddWithValue("@text", If(textCautare, String.Empty) & "%")
            da.Fill(_dtPreturi)
        End Using
        dgvPreturi.DataSource = _dtPreturi
        ' Every query aliases its key as CodPret, so this column exists for each search type. It
        ' is hidden, but btnOK still reads it from the bound row.
        dgvPreturi.Columns("CodPret").Visible = False
    End Sub

    Private Shared Function getSql(ByVal tipCautare As enum_Cautare, ByVal coloanaCautare As String) As String
        Select Case tipCautare
            Case enum_Cautare.MaterialOferte
                ' A column name cannot be a SQL parameter, so it is placed in the text inside
                ' brackets. Doubling "]" keeps the whole name inside one bracketed identifier. An
                ' empty column falls back to Denumire.
                If String.IsNullOrEmpty(coloanaCautare) Then coloanaCautare = "Denumire"
                Return "SELECT     PMO.codPretMaterialOferta AS CodPret, MO.codEx, MO.Denumire, MO.UM, PMO.Pret, PMO.Moneda, PMO.Data, PMO.IndexPretReferinta" & vbCrLf & _
                       "FROM         MaterialOferta AS MO INNER JOIN PretMaterialOferta AS PMO ON MO.codMaterialOferta = PMO.codMaterialOferta" & vbCrLf & _
                       "WHERE     (MO.[" & coloanaCautare.Replace("]", "]]") & "] LIKE @text)" & vbCrLf & _
                       "ORDER BY MO.Denumire, PMO.Data DESC"
            ' MaterialReferinta reuses the linked-offer query of MaterialFavorite, so both list
            ' the same rows, newest price first.
            Case enum_Cautare.MaterialFavorite, enum_Cautare.MaterialReferinta
                Return "SELECT     PMO.codPretMaterialOferta AS CodPret, MO.codEx, MO.Denumire, MO.UM, PMO.Pret, PMO.Moneda, PMO.Data, PMO.IndexPretReferinta" & vbCrLf & _
                       "FROM         Link_MaterialTehnologic_MaterialOferta AS L INNER JOIN MaterialOferta AS MO ON L.codMaterialOferta = MO.codMaterialOferta" & vbCrLf & _
                       "                      INNER JOIN PretMaterialOferta AS PMO ON MO.codMaterialOferta = PMO.codMaterialOferta" & vbCrLf & _
                       "WHERE     (L.codMaterial = @codSursa)" & vbCrLf & _
                       "ORDER BY PMO.Data DESC"
            Case enum_Cautare.ManoperaFavorite, enum_Cautare.ManoperaReferinta
                Return "SELECT     codPretManopera AS CodPret, Pret, Moneda, Data, IndexPretReferinta" & vbCrLf & _
                       "FROM         PretManopera" & vbCrLf & _
                       "WHERE     (codManopera = @codSursa)" & vbCrLf & _
                       "ORDER BY Data DESC"
            Case enum_Cautare.UtilajFavorite, enum_Cautare.UtilajReferinta
                Return "SELECT     PUO.codPretUtilajOferta AS CodPret, UO.codEx, UO.Denumire, UO.UM, PUO.Pret, PUO.Moneda, PUO.Data, PUO.IndexPretReferinta" & vbCrLf & _
                       "FROM         Link_Utilaj_UtilajOferta AS L INNER JOIN UtilajOferta AS UO ON L.codUtilajOferta = UO.codUtilajOferta" & vbCrLf & _
                       "                      INNER JOIN PretUtilajOferta AS PUO ON UO.codUtilajOferta = PUO.codUtilajOferta" & vbCrLf & _
                       "WHERE     (L.codUtilaj = @codSursa)" & vbCrLf & _
                       "ORDER BY PUO.Data DESC"
            ' Both transport types and any other value land here.
            Case Else
                Return "SELECT     codPretTransport AS CodPret, Pret, Moneda, Data, IndexPretReferinta" & vbCrLf & _
                       "FROM         PretTransport" & vbCrLf & _
                       "WHERE     (codTransport = @codSursa)" & vbCrLf & _
                       "ORDER BY Data DESC"
        End Select
    End Function

    Public ReadOnly Property CodPret() As Long
        Get
            Return _codPret
        End Get
    End Property

    Public ReadOnly Property IndexPretReferinta() As Long
        Get
            Return _indexPretReferinta
        End Get
    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If dgvPreturi.CurrentRow Is Nothing Then
            MessageBox.Show("Selectati pretul!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        ' The grid is bound to _dtPreturi, so each row's DataBoundItem is a DataRowView. The
        ' chosen row is found this way even after the grid is sorted.
        Dim dr As DataRow = CType(dgvPreturi.CurrentRow.DataBoundItem, DataRowView).Row
        ' -1 is passed as the fallback, which matches the field's "no choice" value.
        _codPret = Optim.getLongValue(dr("CodPret"), -1)
        _indexPretReferinta = Optim.getLongValue(dr("IndexPretReferinta"))
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub dgvPreturi_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles dgvPreturi.CellDoubleClick
        ' The header row has index -1, so double clicks on it are ignored. Data rows go through
        ' the same OK path, including its checks.
        If e.RowIndex >= 0 Then btnOK.PerformClick()
    End Sub

    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
