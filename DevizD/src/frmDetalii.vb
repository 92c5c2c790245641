Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports System.Data.Sql

Public Class frmDetalii
#Region "Fields"

    Private Users As Hashtable


#End Region

#Region "Constructors"

    ''' <summary>
    ''' Fills the group list and the first grid content before styling; a database error here makes
    ''' the constructor throw.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        populareTipUtilizator()
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        SetariFormatare.FormateazaDataGridViewExport(dgvProprietati)

    End Sub

#End Region

#Region "Functions"

    Private Sub populareTipUtilizator()
        ' Ne conectam la baza de date folosind clase ADO.NET
        Dim _cn As SqlConnection
        Dim _da As SqlDataAdapter
        ' Ne conectam la baza de date
        Users = New Hashtable
        Dim dt = New DataTable
        Dim command As String

        _cn = New SqlConnection(utilDB.dataBaseConnectionString)
        command = "Select NumeAfisat, idGrupSecuritate from GrupuriSecuritate Where ([ID]>1);"

        _da = New SqlDataAdapter(command, _cn)
        Try
            _cn.Open()
            _da.Fill(dt)
            ' Binding can raise SelectedIndexChanged before ValueMember is set, so the grid is
            ' loaded again explicitly once both members are in place.
            cbTipUser.DataSource = dt
            cbTipUser.DisplayMember = "NumeAfisat"
            cbTipUser.ValueMember = "idGrupSecuritate"
            ' Setam valoare implicita
            cbTipUser.SelectedIndex = 0

            PopulareInfoGrid()

        Catch ex As Exception
            ' Callers get a plain Exception carrying only the message; an empty group table also
            ' ends here, because index 0 is then out of range.
            Throw New Exception(ex.Message)
        Finally
            ' Indiferent daca a avut sau nu loc o eroare
            ' ne deconectam de la Baza de Date

            _cn.Close()

        End Try

    End Sub

    Private Sub cbTipUser_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbTipUser.SelectedIndexChanged
        PopulareInfoGrid()
    End Sub

    Private Sub PopulareInfoGrid()
        ' Cleared first so a failed query leaves the grid empty instead of showing the previous
        ' group's rights; errors below are not reported.
        dgvProprietati.DataSource = Nothing
        Dim _cn As SqlConnection
        Dim _da As SqlDataAdapter
        ' Ne conectam la baza de date
        Dim dt = New DataTable
        Dim command As String

        _cn = New SqlConnection(utilDB.dataBaseConnectionString)
        command = "SELECT     DrepturiAcces.DreptAcces" & vbCrLf & _
           "FROM         DrepturiAcces INNER JOIN" & vbCrLf & _
           "                      DrepturiAccesAtribuite ON DrepturiAccesAtribuite.IdDrepturiAcces = DrepturiAcces.ID" & vbCrLf & _
           "WHERE     (DrepturiAccesAtribuite.IdGrupuriSecuritate =@idGrup)"
        Dim idGrup As String = cbTipUser.SelectedValue.ToString
        _da = New SqlDataAdapter(command, _cn)
        _da.SelectCommand.Parameters.AddWithValue("@idGrup", idGrup)
        Try
            _cn.Open()
            _da.Fill(dt)
            dgvProprietati.DataSource = dt
            dgvProprietati.Columns(0).HeaderText = "Restrictii"


        Catch ex As Exception
        Finally
            ' Indiferent daca a avut sau nu loc o eroare
            ' ne deconectam de la Baza de Date

            _cn.Close()

        End Try
    End Sub

#End Region

End Class
