' Option Compare Text makes every string comparison here ignore case, including the column-name
' check when grid columns are bound and the Tip values matched in the position switch. Within the
' Gantt chart form, Init binds the grid's root nodes to a filtered view of the task table and the
' links to the link table, then Setup loads the project and fills it. Init assigns _dtTask before
' binding columns, because the column checks read its column names. Before a refresh, selected
' tasks are copied into a sort table and their parent codes are kept in
' ParintiActivitatiSelectate. A one-shot timer later re-expands those parents. A shared list lets
' getInstance reuse an open form for the same source code.
Option Compare Text

Imports PlexityHide.GTP
Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports System.ComponentModel
Imports System.Runtime.Serialization.Formatters.Binary
Imports DevizD.SincronizareBazaOffline.tipEliminare

Partial Public Class frmPM
    Inherits System.Windows.Forms.Form


#Region "Declarari"

    Public WithEvents rbtOre As System.Windows.Forms.RadioButton
    Public WithEvents rbtValoric As System.Windows.Forms.RadioButton
    Public WithEvents chkActualizeazaRT As System.Windows.Forms.CheckBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents cmbTipRes As System.Windows.Forms.ComboBox
    Public WithEvents Panel3 As System.Windows.Forms.Panel
    Public WithEvents btnListareGrafic As System.Windows.Forms.Button
    Public WithEvents btnActualizeazaGrafic As System.Windows.Forms.Button
    Private WithEvents _dtTask As dsGantt.TaskDataTable
    Private WithEvents _dtLink As dsGantt.LinkDataTable
    Private WithEvents _dtEchivalente As New GarneTo.Utilitare.dsLista_2012.EchivalenteCoduriDataTable
    ''' <summary>
    ''' While True, assigning TinContDS only updates memory and the button caption and does not
    ''' write to the database.
    ''' </summary>
    Private suntInSetup As Boolean = False
    ''' <summary>
    ''' Set to True only after Setup finishes its clone, load and fill without an exception.
    ''' </summary>
    Private _fillat As Boolean = False
    Private TinutesColoanele As Boolean
    Private primaData As Boolean = True

    Private _proprietatiGantt As New ProprietatiGantt
    Private WithEvents _bgwCopiere As New System.ComponentModel.BackgroundWorker

    Public WithEvents PageSetupDialog1 As System.Windows.Forms.PageSetupDialog

#End Region

    Private Sub InitializareColoaneGrid()
        ' The indexes 0 to 10 must match the column order of the designer grid; any column whose
        ' DataSourceColumn differs throws, so a reordered grid fails here instead of binding the
        ' wrong fields.
        InitializareColoaneGrid(0, _dtTask.codTaskColumn.ColumnName, dgColCodActivitate)
        InitializareColoaneGrid(1, _dtTask.SimbolColumn.ColumnName, dgColSimbol)
        InitializareColoaneGrid(2, _dtTask.DenumireColumn.ColumnName, dgColDenumire)
        InitializareColoaneGrid(3, _dtTask.DurataZileColumn.ColumnName, dgColDurata)
        InitializareColoaneGrid(4, _dtTask.CantitateColumn.ColumnName, dgColCantitate)
        InitializareColoaneGrid(5, _dtTask.UMColumn.ColumnName, dgColUM)
        InitializareColoaneGrid(6, _dtTask.OreManoperaUtilizatorColumn.ColumnName, dgColOreManopera)
        InitializareColoaneGrid(7, _dtTask.NumarMuncitoriUtilizatorColumn.ColumnName, dgColNumarMuncitori)
        InitializareColoaneGrid(8, _dtTask.StartColumn.ColumnName, dgColDataInceput)
        InitializareColoaneGrid(9, _dtTask.StopColumn.ColumnName, dgColDataSfarsit)
        InitializareColoaneGrid(10, _dtTask.ProcentRealizatColumn.ColumnName, dgColProcentRealizat)
    End Sub

    ''' <summary>
    ''' dgCol is ByRef, so the matching grid column is written straight into the field passed in,
    ''' such as dgColDurata.
    ''' </summary>
    Private Sub InitializareColoaneGrid(ByVal indexColoana As Integer, ByVal numeColoanaDataSet As String, ByRef dgCol As PlexityHide.GTP.GridColumn)
        If gantt1.Grid.GridStructure.Columns(indexColoana).DataSourceColumn = numeColoanaDataSet Then
            dgCol = gantt1.Grid.GridStructure.Columns(indexColoana)
        Else
            Throw New Exception("Coloana de la indexul (" & indexColoana & ") nu corespunde cu ursa coloanei (" & numeColoanaDataSet & ")")
        End If
    End Sub

    ''' <summary>
    ''' Must run after InitializareColoaneGrid, otherwise the dgCol fields are still Nothing; each
    ''' menu item shows as checked when its column is not hidden.
    ''' </summary>
    Private Sub InitializareMeniuriDupaColoane()
        tsmiDurata.Checked = Not dgColDurata.Hide
        tsmiCantitate.Checked = Not dgColCantitate.Hide
        tsmiUM.Checked = Not dgColUM.Hide
        tsmiOreManopera.Checked = Not dgColOreManopera.Hide
        tsmiNumarMuncitori.Checked = Not dgColNumarMuncitori.Hide
        tsmiDataInceput.Checked = Not dgColDataInceput.Hide
        tsmiDataSfarsit.Checked = Not dgColDataSfarsit.Hide
        tsmiProcentRealizat.Checked = Not dgColProcentRealizat.Hide
    End Sub

    Private Property SalvareEnabled() As Boolean
        Get
            Return tsbtnSalvare.Enabled
        End Get
        Set(ByVal value As Boolean)
            tsbtnSalvare.Enabled = value
        End Set
    End Property

    ''' <summary>
    ''' The setter updates _pr and sets the calculation button's caption to the inverse text when
    ''' True and the direct text when False. Outside setup it also stores the Boolean in
    ''' ProprietatiInvestitiePM for the cloned investment; concatenation turns it into the text True
    ''' or False.
    ''' </summary>
    Private Property TinContDS() As Boolean
        Get
            Return _pr.tinContDS
        End Get
        Set(ByVal value As Boolean)
            _pr.tinContDS = value
            If value = True Then
                tsddbtnCalculProiect.Text = tsmiCalculInvers.Text
            Else
                tsddbtnCalculProiect.Text = tsmiCalculDirect.Text
            End If

            If Not suntInSetup Then
                utilDB.executeNonQuery("UPDATE ProprietatiInvestitiePM SET tinContDS = '" & value & "' WHERE codStructura = " & _codInvestitieClona)
            End If

        End Set
    End Property

#Region "Parinti activitati selectate"
    ''' <summary>
    ''' Builds the comma-separated column list object, deviz, article, position in NC, suitable as a
    ''' sort expression for the sort table.
    ''' </summary>
    Private Function getConditieSort(ByVal dtSortare As dsGantt.SortareDataTable) As String
        Return dtSortare.PozitieObiectColumn.ColumnName & ", " & dtSortare.PozitieDevizColumn.ColumnName & ", " & _
                   dtSortare.PozitieArticolColumn.ColumnName & ", " & dtSortare.PozitieInNCColumn.ColumnName
    End Function

    ''' <summary>
    ''' Returns the codTask of the row bound to the focused cell, or an empty string when no cell
    ''' has focus.
    ''' </summary>
    Private Function getCodTaskGrid() As String
        If IsNothing(gantt1.Grid.GridStructure.FocusedCell) Then
            Return String.Empty
        End If
        Dim dr As dsGantt.TaskRow = CType(CType(gantt1.Grid.GridStructure.FocusedCell.Node.ListItemWhenDataBound, DataRowView).Row, dsGantt.TaskRow)
        Return dr.codTask
    End Function

    ''' <summary>
    ''' Only the first selected time item counts; with none selected the result is an empty string.
    ''' </summary>
    Private Function getCodTaskTimeItem() As String
        Dim timeItems As TimeItem() = gantt1.GetSelectedTimeItems
        If timeItems.Length = 0 Then
            Return String.Empty
        End If
        Dim ti As PlexityHide.GTP.TimeItem = gantt1.GetSelectedTimeItems()(0)
        Return ti.Identity
    End Function

    ''' <summary>
    ''' Selects task rows whose codParinte equals the constant -50000000; this filter marks the root
    ''' row that Init shows as the only top-level grid node.
    ''' </summary>
    Private Function getFiltruDrTaskInvestitie() As String
        Return DsGantt1.Task.codParinteColumn.ColumnName & " = '" & -50000000L & "'"
    End Function

    Private Function getDrTaskInvestitie() As dsGantt.TaskRow
        ' Takes the first match; if no row matches, indexing the empty array throws
        ' IndexOutOfRangeException.
        Return CType(_dtTask.Select(getFiltruDrTaskInvestitie)(0), dsGantt.TaskRow)
    End Function
#End Region

#Region "Instanta - Constructor"
    ''' <summary>
    ''' Shared across all forms so getInstance can find an open window.
    ''' </summary>
    Private Shared m_instances As New List(Of frmPM)
    Private _pr As New ProiectPM

    ''' <summary>
    ''' Matches only on the source investment code; when a form is reused, the codColectie and
    ''' doarInCitire passed in are ignored and the existing form keeps its own values. Disposed
    ''' forms in the list are skipped.
    ''' </summary>
    Public Shared Function getInstance(ByVal codColectie As Long, ByVal codInvestitie As Long, _
                                       ByVal doarInCitire As Boolean) As frmPM

        For Each frm As frmPM In m_instances
            If Not IsNothing(frm) AndAlso Not frm.IsDisposed AndAlso frm._codInvestitieSursa = codInvestitie Then
                Return frm
            End If
        Next

        Return New frmPM(codColectie, codInvestitie, doarInCitire)
    End Function

    ''' <summary>
    ''' Private, so forms can only be created through getInstance, which depends on each new form
    ''' adding itself to m_instances.
    ''' </summary>
    Private Sub New(ByVal codColectie As Long, ByVal codInvestitie As Long, _
                    ByVal doarInCitire As Boolean)

        InitializeComponent()

        Me.gantt1.RegisterRuntimeKey("YOUR_GTP_RUNTIME_KEY", "YOUR_GTP_LICENSE_ID")

        _codColectie = codColectie
        _codInvestitieSursa = codInvestitie
        _doarInCitire = doarInCitire
        m_instances.Add(Me)

        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        SetariFormatare.FormateazaToolStrip(tsProiect)
        SetariFormatare.FormateazaToolStrip(tsActivitate)
    End Sub

#End Region

#Region "Salvare selectii + sortare"

    ''' <summary>
    ''' Walks the selected grid cells and, for each bound row, records its parent code once. It then
    ''' adds one sort row per task not already in dtSortare; with doarUltimulNivel only tasks
    ''' without children are added. Positions depend on Tip. An investment gives 0,0,0, and an
    ''' object gives its own position. A deviz takes its parent's position as ob. Any other row,
    ''' such as an article at position 5 under deviz 3 in object 2, gives ob=2, dv=3, art=5.
    ''' </summary>
    Private Function getCoduriActivitatiSelectate(ByRef dtSortare As dsGantt.SortareDataTable, _
                                                  ByVal doarUltimulNivel As Boolean) As String
        ParintiActivitatiSelectate.Clear()

        Dim strFilter As String = String.Empty

        For Each c As PlexityHide.GTP.Cell In gantt1.Grid.GridStructure.SelectedCells
            Dim obiect As Object = c.Node.ListItemWhenDataBound
            If Not IsNothing(obiect) Then
                Dim dr As dsGantt.TaskRow = CType(CType(obiect, DataRowView).Row, dsGantt.TaskRow)

                If Not ParintiActivitatiSelectate.Contains(dr.codParinte) Then
                    ParintiActivitatiSelectate.Add(dr.codParinte)
                End If

                'evit salvarea aceluiasi task de 2 sau mai multe ori
                If dtSortare.Select(dtSortare.codTaskColumn.ColumnName & " = '" & dr.codTask & "'").Length = 0 Then


                    'daca se salveaza doar ultimul nivel, se iau doar activitatile care nu au copii
                    If Not doarUltimulNivel OrElse _
                        _dtTask.Select(_dtTask.codParinteColumn.ColumnName & " = '" & dr.codTask & "'").Length = 0 Then

                        Dim ob As Long
                        Dim dv As Long
                        Dim art As Long
                        Select Case dr.Tip


                            Case "Inv"
                                ob = 0
                                dv = 0
                                art = 0

                            Case "Ob"
                                ob = dr.Pozitie
                                dv = 0
                                art = 0

                            Case "Dev"
                                ob = _dtTask.FindBycodTask(dr.codParinte).Pozitie
                                dv = dr.Pozitie
                                art = 0

                            Case Else
                                Dim g As dsGantt.TaskRow = _dtTask.FindBycodTask(dr.codParinte)
                                ob = _dtTask.FindBycodTask(g.codParinte).Pozitie
                                dv = g.Pozitie
                                art = dr.Pozitie
                        End Select

                        Dim codGrupRes As Long
                        If dr.IscodGrupResursaNull Then
                            ' Long.MinValue is stored when the row has no resource group.
                            codGrupRes = Long.MinValue
                        Else
                            codGrupRes = dr.codGrupResursa
                        End If

                        dtSortare.AddSortareRow(ob, dv, art, _
                                                0, dr.codTask, dr.codDeviz, codGrupRes, dr.Pozitie)

                        ' Each code is prefixed with a comma and quoted, for example ", 'a', 'b'",
                        ' so the leading comma is handed to Optim.stergeVirgulaInitiala before
                        ' returning.
                        strFilter &= ", '" & dr.codTask & "'"
                    End If
                End If

            End If

        Next

        Optim.stergeVirgulaInitiala(strFilter)

        Return strFilter

    End Function


#End Region

#Region "Selectare activitati anterior selectate (si iesite din setup de iesire)"
    Dim ParintiActivitatiSelectate As New List(Of String)

    ''' <summary>
    ''' The work is deferred to the timer tick, so it runs later from the message loop rather than
    ''' inside the current call.
    ''' </summary>
    Private Sub SelectareActivitatiAnteriorSelectate()
        tmrSelectareActivitati.Start()
    End Sub

    Private Sub tmrSelectareActivitati_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSelectareActivitati.Tick
        ' Stopping first makes the timer fire only once per request.
        tmrSelectareActivitati.Stop()
        ExpandareRestrangereGantt(True)
        For Each nod As GridNode In gantt1.Grid.GridStructure.RootNodes
            selectareNoduriCopii(nod)
        Next
    End Sub

    ''' <summary>
    ''' Recurses through the whole tree, expanding and scrolling to every node whose codTask was
    ''' recorded as a parent of a selected task, so that selected children become visible again.
    ''' Unbound nodes end the descent.
    ''' </summary>
    Private Sub selectareNoduriCopii(ByVal nod As GridNode)
        Dim itemLegat As Object = nod.ListItemWhenDataBound
        If Not IsNothing(itemLegat) Then
            Dim dr As dsGantt.TaskRow = CType(CType(itemLegat, DataRowView).Row, dsGantt.TaskRow)
            If ParintiActivitatiSelectate.Contains(dr.codTask) Then
                nod.MakeSureVisible()
                nod.Expand(True, True)
            End If

            For Each nodCopil As GridNode In nod.SubNodes
                selectareNoduriCopii(nodCopil)
            Next

        End If
    End Sub

#End Region

#Region "Setup"
    ''' <summary>
    ''' Must run before Setup; the root view shows only the investment row, and child levels come
    ''' from the grid's own hierarchy.
    ''' </summary>
    Private Sub Init()
        _dtTask = DsGantt1.Task
        _dtLink = DsGantt1.Link


        InitializareColoaneGrid()

        IncarcareSetariRegistri()

        dvwTask = New DataView(DsGantt1.Task)

        dvwTask.RowFilter = getFiltruDrTaskInvestitie()
        Me.gantt1.GridProperties.RootNodes_DataSource = dvwTask

        Me.gantt1.TimeItemLinks.NameInDS_StartKey = DsGantt1.Link.codPredecesorColumn.ColumnName
        Me.gantt1.TimeItemLinks.NameInDS_TargetKey = DsGantt1.Link.codSuccesorColumn.ColumnName

        Me.gantt1.TimeItemLinks.DataSource = DsGantt1.Link 'asocieri ID/FK
        ' Each cloned layout starts from Work: Green, Red and Blue change only the color, while
        ' Crazy keeps the color and shows the text to the right of the bar.
        Dim ti As PlexityHide.GTP.TimeItemLayout = Me.gantt1.TimeItemLayouts.GetFromName("Work").CloneAndAddWithNewName("Green")
        ti.Color = Color.Green
        ti = Me.gantt1.TimeItemLayouts.GetFromName("Work").CloneAndAddWithNewName("Red")
        ti.Color = Color.Red
        ti = Me.gantt1.TimeItemLayouts.GetFromName("Work").CloneAndAddWithNewName("Blue")
        ti.Color = Color.Blue
        ti = Me.gantt1.TimeItemLayouts.GetFromName("Work").CloneAndAddWithNewName("Crazy")
        ti.TimeItemStyle = PlexityHide.GTP.TimeItemStyle.ShowTextInRight

        ' Centers the loading panel on the MDI parent, so MdiParent must already be set when Init
        ' runs.
        lgLoad.Location = New System.Drawing.Point((MdiParent.Width / 2) - (lgLoad.Width / 2), _
                                                    (MdiParent.Height / 2) - (lgLoad.Height / 2))

        ' Requires cmbTipRes to hold at least three items.
        cmbTipRes.SelectedIndex = 2
        setCheckedButoanePanouri()
        dref = Now.ToShortDateString
        ' The two print limits start at opposite extremes of the Date range.
        _proprietatiTiparire.discaler = Date.MaxValue
        _proprietatiTiparire.dsscaler = Date.MinValue

    End Sub

    ''' <summary>
    ''' Steps run in order: clone the investment, load the project info through a command on a new
    ''' connection, then fill the data. The Finally block hides the loading panel and restores the
    ''' cursor even when a step throws, but _fillat stays False in that case.
    ''' </summary>
    Private Sub Setup()
        Me.Cursor = Cursors.WaitCursor
        Try
            ClonareInvestitie()
            Dim cmd As New SqlClient.SqlCommand
            cmd.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
            LoadInfoProiect(cmd)
            Fill()


            _fillat = True

        Finally
            lgLoad.Visible = False
            Me.Cursor = System.Windows.Forms.Cursors.Default
        End Try

    End Sub

#End Region

#Region "Copiere background"
    'copierea se va face pe rand 
    Private _coduriCopy As New Queue(Of clsCopiere)
    Private semnNegativ As Boolean = False
#End Region

    'recalculez DataInceput, DataFinal, Durata
    Private _recalculezDIDS As Boolean = True
    Private _recalculezDurata As Boolean = True
End Class
