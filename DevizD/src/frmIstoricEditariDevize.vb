' Shows the saved edit history of one estimate as a list of dated saves. It previews the resource
' groups of whichever save is selected and lets the user return to one or delete one. Afiseaza is
' the only way in: it refuses estimates with no history, opens the form modally and hands back the
' chosen save's code, or 0. Loading is deferred: Load starts TimerStart, whose tick stops itself
' and builds the tree. Each node's Tag carries its history DataRow, which getCodEditare reads.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports System.Data

Public Class frmIstoricEditariDevize

    ''' <summary>
    ''' Estimate whose history is listed; set once in the constructor and used as the query
    ''' parameter in init.
    ''' </summary>
    Private _codDeviz As Long
    ''' <summary>
    ''' Save code picked through the context menu; Afiseaza returns it only when the dialog ends
    ''' with Retry.
    ''' </summary>
    Private _codEditareAles As Long

    ''' <summary>
    ''' Private, so the form is created only through Afiseaza, after its history check.
    ''' </summary>
    Private Sub New(ByVal codDeviz As Long)
        InitializeComponent()
        _codDeviz = codDeviz

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        SetariFormatare.FormateazaDataGridViewExport(DataGridView1)
        ' Columns are not generated from the query, so the grid shows only the columns defined on
        ' the form.
        DataGridView1.AutoGenerateColumns = False
        dgcol_Cantitate.DefaultCellStyle.Format = getFormatNumere(SetariFormatare.NumarZecimaleCantitate)
        dgcol_Materiale.DefaultCellStyle.Format = getFormatNumere(SetariFormatare.NumarZecimalePretUnitar)
        dgcol_Manopera.DefaultCellStyle.Format = getFormatNumere(SetariFormatare.NumarZecimalePretUnitar)
        dgcol_Utilaj.DefaultCellStyle.Format = getFormatNumere(SetariFormatare.NumarZecimalePretUnitar)
        dgcol_Transport.DefaultCellStyle.Format = getFormatNumere(SetariFormatare.NumarZecimalePretUnitar)



        Me.trvSalvari.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        Me.trvSalvari.Font = SetariFormatare.FontTabele
    End Sub

    Public Shared Function Afiseaza(ByVal codDeviz As Long) As Long
        ' With zero history rows there is nothing to list, and init needs at least one row to take
        ' a minimum closing date.
        If Optim.getLongValue(utilDB.executeScalar("SELECT COUNT(*) FROM IstoricEditariDevize WHERE codDeviz=" & codDeviz)) = 0 Then
            MessageBox.Show("Pentru acest deviz nu exista editari anterioare.")
            Return 0
        End If

        Dim frm As New frmIstoricEditariDevize(codDeviz)
        ' Any other way of closing, such as the window's close button, yields 0, the same as
        ' making no choice.
        If frm.ShowDialog = Windows.Forms.DialogResult.Retry Then
            Return frm._codEditareAles
        End If
        Return 0
    End Function

    Private Sub TimerStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerStart.Tick
        ' Disabled first so each enabling runs init once; the delete handler re-enables it to
        ' rebuild the list.
        TimerStart.Enabled = False
        init()
    End Sub

    Private Sub init()
        Me.trvSalvari.Nodes.Clear()

        Dim da As SqlDataAdapter
        Dim dt As New DataTable
        da = New SqlDataAdapter("SELECT * FROM IstoricEditariDevize WHERE codDeviz=@codDeviz", dataBaseConnectionString)
        da.SelectCommand.Parameters.AddWithValue("@codDeviz", _codDeviz)
        da.Fill(dt)

        ' The save with the earliest closing date is left out, as is any save sharing that exact
        ' date. For example, saves closed at 10:00, 11:00 and 12:00 give two nodes, 11:00 then
        ' 12:00.
        Dim dataInchidereMin As Date = CDate(dt.Compute("MIN(DataInchidere)", ""))
        For Each dr As DataRow In dt.Select("", "dataInchidere ASC")
            If CDate(dr("DataInchidere")) <> dataInchidereMin Then
                Dim newNode As New TreeNode(dr("dataInchidere").ToString & " ( " & dr("numeCalculator").ToString & " > " & dr("numeUtilizator").ToString & " )")
                ' The whole row is kept so getCodEditare can read codDevizEditare from the
                ' selected node.
                newNode.Tag = dr
                Me.trvSalvari.Nodes.Add(newNode)
            End If

        Next

        Me.trvSalvari.ContextMenuStrip = Me.cmsSetare
    End Sub

    Private Sub frmIstoricEditariDevize_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        TimerStart.Enabled = True

    End Sub

    ''' <summary>
    ''' Reused across selections: cleared and refilled by each FillGrid call rather than replaced.
    ''' </summary>
    Dim _dtGrid As New DataTable
    Private Sub FillGrid(ByVal codDevizEditare As Long)
        DataGridView1.DataSource = Nothing

        Dim da As SqlDataAdapter
        ' A saved edit is queried as an estimate of its own, so its code filters
        ' Link_Deviz_GrupResursa by codDeviz. Materials include the small-materials percentage: a
        ' price of 100 with 5 percent gives 100*(1+5/100) = 105.
        Dim query As String = _
    "	SELECT LDGR.Poz_SF" & vbCrLf & _
    "		, GR.Simbol" & vbCrLf & _
    "		, GR.DenumireAlternativa AS Denumire" & vbCrLf & _
    "		, GR.UM" & vbCrLf & _
    "		, LDGR.Cantitate" & vbCrLf & _
    "		, GR.PretUnitarMateriale*(1+GR.ProcentMaterialMarunt/100) AS Materiale" & vbCrLf & _
    "		, GR.PretUnitarManopera AS Manopera" & vbCrLf & _
    "		, GR.PretUnitarUtilaj AS Utilaj" & vbCrLf & _
    "		, GR.PretUnitarTransport AS Transport" & vbCrLf & _
    "	FROM Link_Deviz_GrupResursa AS LDGR " & vbCrLf & _
    "		INNER JOIN GrupResursa AS GR" & vbCrLf & _
    "		     ON LDGR.codDeviz = GR.codDeviz " & vbCrLf & _
    "		    AND LDGR.PozitieInDeviz = GR.PozitieInDeviz " & vbCrLf & _
    "		    AND LDGR.codGrupResursa = GR.codGrupResursa" & vbCrLf & _
    "	WHERE LDGR.codDeviz = @codDevizEditare" & vbCrLf & _
    "	ORDER BY GR.PozitieInDeviz, Poz_SF"

        da = New SqlDataAdapter(query, dataBaseConnectionString)
        da.SelectCommand.Parameters.AddWithValue("@codDevizEditare", codDevizEditare)
        _dtGrid.Clear()
        da.Fill(_dtGrid)

        DataGridView1.DataSource = _dtGrid
    End Sub

    Private Sub RevenireLaAceastaSalvareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RevenireLaAceastaSalvareToolStripMenuItem.Click
        If Me.trvSalvari.SelectedNode Is Nothing Then
            MessageBox.Show("Selectati o salvare pentru a putea reveni la aceasta")
        Else
            ' Setting DialogResult closes the modal form. The chosen save is kept first: Mono's
            ' TreeView drops its selected node as ShowDialog returns, before Afiseaza reads it.
            _codEditareAles = getCodEditare
            Me.DialogResult = Windows.Forms.DialogResult.Retry
        End If
    End Sub

    Private ReadOnly Property getCodEditare() As Long
        Get
            ' No selection gives 0, which the delete handler treats as nothing to do.
            If Me.trvSalvari.SelectedNode Is Nothing Then
                Return 0
            End If

            Return Optim.getLongValue(CType(Me.trvSalvari.SelectedNode.Tag, DataRow)("codDevizEditare"))
        End Get
    End Property

    Private Sub trvSalvari_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles trvSalvari.AfterSelect
        Dim codEditare As Long = getCodEditare
        FillGrid(codEditare)
    End Sub

    Private Sub tsmiStergereAceastaSalvare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergereAceastaSalvare.Click
        Dim codEditare As Long = getCodEditare
        If codEditare = 0 Then Exit Sub

        Dim comanda As String = ""

        Dim cnx As New SqlConnection(dataBaseConnectionString)
        cnx.Open()
        Dim tran As SqlTransaction = cnx.BeginTransaction
        Try
            Dim cmd As New SqlCommand("", cnx, tran)
            ' The delete gets the connection's timeout as its limit instead of the command
            ' default.
            cmd.CommandTimeout = cnx.ConnectionTimeout
            ' The command carries the transaction, so what stergereEfectivaDeviz runs through it
            ' commits or rolls back together.
            frmDeviz.stergereEfectivaDeviz(codEditare, cmd)

            tran.Commit()
        Finally
            ' After a successful Commit this Rollback throws and is swallowed. It only takes
            ' effect when the delete failed, and that exception still propagates afterwards.
            Try
                tran.Rollback()
            Catch
            End Try
            cnx.Close()
        End Try

        ' Rebuilds the tree on the next tick; this line is not reached if the delete threw.
        Me.TimerStart.Enabled = True
    End Sub
End Class
