Imports System.Data.SqlClient
Imports GarneTo.Utilitare

''' <summary>
''' Raises or lowers by a percentage the prices the resources window (frmResurse) shows: the
''' reference prices of materials, labour, machinery, transport, vehicles or equipment, or a
''' partner's offer prices. tip_indexare "pret_selectat" takes the selected price only,
''' "resursa_selectata" every price of the selected resource, anything else every price of the
''' selected group. IndexareFacuta tells the window to reload its prices.
''' </summary>
Public Class frmIndexarePreturi

    ''' <summary>The price table, its price code and resource code columns, and the resources of a group (@grup, @subgrup).</summary>
    Private Class TabelPreturi
        Public Tabel As String
        Public ColoanaPret As String
        Public ColoanaResursa As String
        Public ConditieGrup As String

        Public Sub New(ByVal tabel As String, ByVal coloanaPret As String, ByVal coloanaResursa As String, ByVal conditieGrup As String)
            Me.Tabel = tabel
            Me.ColoanaPret = coloanaPret
            Me.ColoanaResursa = coloanaResursa
            Me.ConditieGrup = conditieGrup
        End Sub
    End Class

    Private ReadOnly _tipFereastra As String
    Private ReadOnly _tipIndexare As String
    Private ReadOnly _codGrup As Long
    Private ReadOnly _codSubgrup As Long = -1
    Private ReadOnly _codResursa As Long = -1
    Private ReadOnly _codPret As Long = -1
    Private _indexareFacuta As Boolean

    ''' <summary>Every price of a group (codGrup, codSubgrup: -1 for all of the group).</summary>
    Public Sub New(ByVal tipFereastra As String, ByVal tipIndexare As String, ByVal codGrup As Long, ByVal codSubgrup As Long)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        _tipFereastra = tipFereastra.ToLower
        _tipIndexare = tipIndexare
        _codGrup = codGrup
        _codSubgrup = codSubgrup
        If _tipFereastra <> "indexarepretreferinta" AndAlso _tipFereastra <> "indexarepretreferintamanopera" Then
            ' Machinery, transport, vehicles and equipment pass the selected price code here.
            _codPret = codSubgrup
            _codSubgrup = -1
        End If
        lblDomeniu.Text = descriereDomeniu()
    End Sub

    ''' <summary>The prices of the selected resource.</summary>
    Public Sub New(ByVal tipFereastra As String, ByVal tipIndexare As String, ByVal codGrup As Long, ByVal codSubgrup As Long, ByVal codResursa As Object, ByVal indexPretReferinta As Object)
        Me.New(tipFereastra, tipIndexare, codGrup, codSubgrup)
        _codResursa = Optim.getLongValue(codResursa, -1)
        lblDomeniu.Text = descriereDomeniu()
    End Sub

    ''' <summary>The selected price of the selected resource (for materials and labour, codPret).</summary>
    Public Sub New(ByVal tipFereastra As String, ByVal tipIndexare As String, ByVal codGrup As Long, ByVal codSubgrup As Long, ByVal codResursa As Object, ByVal indexPretReferinta As Object, ByVal codPret As Object)
        Me.New(tipFereastra, tipIndexare, codGrup, codSubgrup, codResursa, indexPretReferinta)
        If _codPret < 0 Then _codPret = Optim.getLongValue(codPret, -1)
        lblDomeniu.Text = descriereDomeniu()
    End Sub

    ''' <summary>The offer prices of a partner ("oferta": materials, "ofertautilaj": machinery).</summary>
    Public Sub New(ByVal codPartener As Long, ByVal tipOferta As String)
        Me.New(tipOferta, String.Empty, codPartener, -1)
    End Sub

    Public ReadOnly Property IndexareFacuta() As Boolean
        Get
            Return _indexareFacuta
        End Get
    End Property

    Private Function getTabelPreturi() As TabelPreturi
        Select Case _tipFereastra
            Case "indexarepretreferinta"
                Return New TabelPreturi("PretMaterialOferta", "codPretMaterialOferta", "codMaterialOferta", "codCAEN = @grup AND (@subgrup < 0 OR codCPSA = @subgrup)")
            Case "indexarepretreferintamanopera"
                Return New TabelPreturi("PretManopera", "codPretManopera", "codManopera", "codManopera IN (SELECT codManopera FROM Link_Manopera_COR WHERE codCOR = @grup AND (@subgrup < 0 OR codCOR2 = @subgrup))")
            Case "indexarepretreferintautilaj"
                Return New TabelPreturi("PretUtilaj", "codPretUtilaj", "codUtilaj", "codUtilaj IN (SELECT codUtilaj FROM Link_Utilaj_GrupUtilaj WHERE codGrupUtilaj = @grup)")
            Case "indexarepretreferintatransport"
                Return New TabelPreturi("PretTransport", "codPretTransport", "codTransport", "codTransport IN (SELECT codTransport FROM Link_Transport_GrupTransport WHERE codGrupTransport = @grup)")
            Case "indexarepretreferintamijloctransport"
                Return New TabelPreturi("PretAuto", "codPretAuto", "codAuto", "codAuto IN (SELECT codAuto FROM ParcAuto WHERE codGrupParcAuto = @grup)")
            Case "indexarepretreferintaechipamente"
                Return New TabelPreturi("PretEchipament", "codPretEchipament", "codEchipament", "codEchipament IN (SELECT codEchipament FROM Echipament WHERE codStructura = @grup)")
            Case "oferta"
                Return New TabelPreturi("PretMaterialOferta", "codPretMaterialOferta", "codMaterialOferta", "codPartener = @grup")
            Case "ofertautilaj"
                Return New TabelPreturi("PretUtilajOferta", "codPretUtilajOferta", "codUtilajOferta", "codUtilajOferta IN (SELECT codUtilajOferta FROM UtilajOferta WHERE codPartener = @grup)")
            Case Else
                Throw New ArgumentException("Tip de indexare necunoscut: " & _tipFereastra)
        End Select
    End Function

    Private Function descriereDomeniu() As String
        Select Case _tipIndexare
            Case "pret_selectat"
                Return "Se indexeaza pretul selectat."
            Case "resursa_selectata"
                Return "Se indexeaza toate preturile resursei selectate."
            Case Else
                Return "Se indexeaza toate preturile grupei selectate."
        End Select
    End Function

    ''' <summary>Multiplies the prices in scope by (1 + procent / 100); returns how many changed.</summary>
    Private Function indexeaza(ByVal procent As Decimal) As Integer
        Dim t As TabelPreturi = getTabelPreturi()
        Dim conditie As String
        Select Case _tipIndexare
            Case "pret_selectat"
                conditie = t.ColoanaPret & " = @pret"
            Case "resursa_selectata"
                conditie = t.ColoanaResursa & " = @resursa"
            Case Else
                conditie = t.ConditieGrup
        End Select

        Using cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim tran As SqlTransaction = cnn.BeginTransaction
            Try
                Dim cmd As New SqlCommand("UPDATE " & t.Tabel & " SET Pret = Pret * @factor WHERE " & conditie, cnn, tran)
                cmd.CommandTimeout = cnn.ConnectionTimeout
                cmd.Parameters.AddWithValue("@factor", 1D + procent / 100D)
                cmd.Parameters.AddWithValue("@pret", _codPret)
                cmd.Parameters.AddWithValue("@resursa", _codResursa)
                cmd.Parameters.AddWithValue("@grup", _codGrup)
                cmd.Parameters.AddWithValue("@subgrup", _codSubgrup)
                Dim numar As Integer = cmd.ExecuteNonQuery
                tran.Commit()
                Return numar
            Catch
                tran.Rollback()
                Throw
            End Try
        End Using
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If nudProcent.Value = 0 Then
            MessageBox.Show("Introduceti procentul de indexare!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
            Return
        End If
        Dim numar As Integer = indexeaza(nudProcent.Value)
        _indexareFacuta = numar > 0
        MessageBox.Show("Preturi indexate: " & numar, "Indexare preturi", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnRenunta_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRenunta.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

End Class
