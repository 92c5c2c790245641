' A modal dialog for choosing a tree node whose level falls within a range taken from a
' NiveluriRow. AfiseazaDialog builds the form, shows it and returns the chosen node's code, or -1
' if no node is accepted. On Load a timer is started, and its first tick fills the tree from SQL.
' The accept button closes the dialog only when the selected node's level is inside the range.
Option Compare Text
Option Explicit On

Imports System.Data.SqlClient

Imports GarneTo
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.Utilitare.UtilInv_2011

Public Class frmSelectieNod_2011

#Region "variabile controale"
    Private _tblTree As New TreeViewSourceDataTable
    Private _nod As DataSourceTreeNode
#End Region

#Region "variabile private"
    Private _dtTree As New TreeViewSourceDataTable
    Private _nivelNodMinim As Int64 = -1
    Private _nivelNodMaxim As Int64 = -1
    Private _tipNodParinte As String = ""
    Private _tipNodParinteArticulat As String = ""
    Private _cuRestrictie As Boolean = False
    Private _tipFereastraInvestitii As Utilitare.enum_TipFereastraInvestitii = Utilitare.enum_TipFereastraInvestitii.complet
#End Region

    ''' <summary>
    ''' The constructor is private, so the form is only created through AfiseazaDialog, which copies
    ''' the allowed level range and the parent type names from the row.
    ''' </summary>
    Private Sub New(ByVal dr As dsMeniuInvestitii.NiveluriRow, ByVal tipFereastraInvestitii As Utilitare.enum_TipFereastraInvestitii)
        MyBase.New()
        Me.InitializeComponent()
        _tipFereastraInvestitii = tipFereastraInvestitii

        Me.BackColor = Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie

        _nivelNodMinim = dr.NivelParinteMinim
        _nivelNodMaxim = dr.NivelParinteMaxim
        _tipNodParinte = dr.DenumireParinte
        _tipNodParinteArticulat = dr.DenumireArticulataParinte

        lblTitlu.Text = "Selectati " + _tipNodParinteArticulat + " in care doriti sa se efectueze recuperarea"
    End Sub

    ''' <summary>
    ''' Each call empties and refills _dtTree. The tree is unbound before the fill and rebound
    ''' afterwards.
    ''' </summary>
    Private Sub MySetup()
        Dim select_dt As String = getSQLSFillInvestitiiTree_2011(True, _tipFereastraInvestitii, False, False, "", False, False, True, False)
        Me.trvDevize.DataSource = Nothing

        Me._dtTree.Clear()
        Dim da_dt As New SqlDataAdapter(select_dt, Utilitare.utilDB.dataBaseConnectionString)
        da_dt.Fill(Me._dtTree)
        Me.trvDevize.DataSource = Me._dtTree
        Me.trvDevize.codParinteTop = 0


    End Sub

    Private Sub btnAccepta_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAccepta.Click

        If Me.trvDevize.SelectedNode Is Nothing Then
            MessageBox.Show("Nu ati selectat nici un nod!", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Exit Sub
        End If

        ' Both bounds are inclusive: with a minimum of 2 and a maximum of 3, levels 2 and 3 are
        ' accepted and level 4 is rejected. On rejection DialogResult is left unset, so the dialog
        ' stays open.
        If Me.trvDevize.SelectedDataSourceNode.DataSource.Nivel >= _nivelNodMinim AndAlso _
        Me.trvDevize.SelectedDataSourceNode.DataSource.Nivel <= _nivelNodMaxim Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
        Else
            MessageBox.Show("Nu ati selectat nici un nod de tip """ + _tipNodParinte + """.", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End If

    End Sub

    ''' <summary>
    ''' The result stays -1 unless OK was returned. The node code is read inside the Using block,
    ''' before the form is disposed.
    ''' </summary>
    Public Shared Function AfiseazaDialog(ByVal dr As dsMeniuInvestitii.NiveluriRow, ByVal tipFereastraInvestitii As Utilitare.enum_TipFereastraInvestitii) As Int64
        Dim rez As Int64 = -1
        Using frm As New frmSelectieNod_2011(dr, tipFereastraInvestitii)
            Dim dRez As DialogResult = frm.ShowDialog()
            If dRez = Windows.Forms.DialogResult.OK Then
                rez = frm.trvDevize.SelectedDataSourceNode.codNod
            End If
        End Using
        Return rez
    End Function


    Private Sub TimerStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerStart.Tick
        ' The timer is turned off first so the setup runs only once.
        Me.TimerStart.Enabled = False
        Me.MySetup()
    End Sub

    Private Sub frmSelectieNod_2011_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Filling the tree is deferred to the timer tick rather than done inside Load.
        Me.TimerStart.Enabled = True
    End Sub
End Class
