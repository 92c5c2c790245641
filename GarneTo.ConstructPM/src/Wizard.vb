' Runs a step-by-step form that creates a new project from a name, a list of phases, the
' activities of each phase, a resource list and, last, resource assignments made in a tree. The
' current step is whichever of five user controls is visible, tested in a fixed order, and btnNext
' and btnBack move between steps by switching that visibility. Phases and activities live in
' memory in faze and activitati. Each activity carries the position of its phase, and lastIndex
' names the phase whose activities are in the grid. btnGata can finish from any step: it copies
' the template database to a new .mdb file, inserts the project row, writes phases, activities and
' resources through the PMClase types and table adapters, then opens the file in frmActivitati.
Imports MyMultiColTree.KSTreeList
Imports System.Data.OleDb
Imports GarneTo.PMClase

Public Class Wizard

#Region "Declaratii"

    ''' <summary>
    ''' Holds one phase in memory. When btnNext builds it, Index is the 0-based row position in the
    ''' phase grid. SalvareFaze builds its own copies with 1-based Index. Durata starts at 1 and
    ''' Resurse starts empty.
    ''' </summary>
    Class FazeProiect

        Private id As Integer
        Private den As String
        ''' <summary>
        ''' A default of 1 is what SetareDataSfarsit receives unless a caller sets Durata.
        ''' </summary>
        Private dur As Integer = 1
        Private obs As String

        Private res As New ArrayList

        ''' <summary>
        ''' Index -1 marks an item not tied to any grid row, since grid positions start at 0.
        ''' </summary>
        Public Sub New()
            Me.id = -1
            Me.den = String.Empty
        End Sub

        Public Sub New(ByVal id As Integer, ByVal den As String)
            Me.id = id
            Me.den = den
        End Sub

        Public Property Denumire() As String
            Get
                Return Me.den
            End Get
            Set(ByVal Value As String)
                Me.den = Value
            End Set
        End Property

        Public Property Index() As Integer
            Get
                Return Me.id
            End Get
            Set(ByVal Value As Integer)
                Me.id = Value
            End Set
        End Property

        Public Property Durata() As Integer
            Get
                Return Me.dur
            End Get
            Set(ByVal Value As Integer)
                Me.dur = Value
            End Set
        End Property

        Public Property Note() As String
            Get
                Return Me.obs
            End Get
            Set(ByVal Value As String)
                Me.obs = Value
            End Set
        End Property

        Public Property Resurse() As ArrayList
            Get
                Return Me.res
            End Get
            Set(ByVal Value As ArrayList)
                Me.res = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Holds one activity in memory. Index is not the activity's own number: it is the 0-based
    ''' position of the phase the activity belongs to. Selectie, the tree builder and the flush
    ''' loops group activities by that value.
    ''' </summary>
    Class ActivitateProiect

        Private id As Integer
        Private den As String
        Private dur As Integer = 1
        Private obs As String

        ''' <summary>
        ''' SalvareActivitati reads this list two items at a time: an item converted with CInt, then
        ''' an item converted with CDec. It must therefore hold an even number of items.
        ''' </summary>
        Private res As New ArrayList

        Public Sub New()
            Me.id = -1
            Me.den = String.Empty
        End Sub

        Public Sub New(ByVal id As Integer, ByVal den As String)
            Me.id = id
            Me.den = den
        End Sub

        Public Property Denumire() As String
            Get
                Return Me.den
            End Get
            Set(ByVal Value As String)
                Me.den = Value
            End Set
        End Property

        Public Property Index() As Integer
            Get
                Return Me.id
            End Get
            Set(ByVal Value As Integer)
                Me.id = Value
            End Set
        End Property

        Public Property Durata() As Integer
            Get
                Return Me.dur
            End Get
            Set(ByVal Value As Integer)
                Me.dur = Value
            End Set
        End Property

        Public Property Note() As String
            Get
                Return Me.obs
            End Get
            Set(ByVal Value As String)
                Me.obs = Value
            End Set
        End Property

        Public Property Resurse() As ArrayList
            Get
                Return Me.res
            End Get
            Set(ByVal Value As ArrayList)
                Me.res = Value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Trimmed project name. It is set when leaving the name step and again by btnGata, which also
    ''' uses it as the database file name.
    ''' </summary>
    Dim denumireProiect As String
    ''' <summary>
    ''' Phases in grid order, rebuilt each time the phase step is left. Each Index equals its list
    ''' position, which the combo box, the tree and KsTreeList1_MouseDown rely on. SalvareFaze
    ''' appends more items after these.
    ''' </summary>
    Dim faze As New ArrayList
    ''' <summary>
    ''' Activities of all phases. Each phase's entries stay together, because they are always
    ''' removed and re-added as one block.
    ''' </summary>
    Dim activitati As New ArrayList
    ''' <summary>
    ''' Main form, used as MDI parent and as the source of Setari when the new project is opened.
    ''' </summary>
    Dim princ As frmPrincipal
    ''' <summary>
    ''' Phase whose activities are shown in dgvActivitati. The grid is written back into activitati
    ''' under this index before the combo box moves to another phase or the step is left.
    ''' </summary>
    Dim lastIndex As Integer = 0
    ''' <summary>
    ''' Path of the new project database, set by btnGata to CaleBazaDeDatePM\Main\&lt;name&gt;.mdb.
    ''' </summary>
    Dim cale As String = String.Empty

#End Region

#Region "Constructor"

    ''' <summary>
    ''' Events of controls nested inside the step user controls are wired here with AddHandler. The
    ''' wizard opens on the name step, so Back starts disabled.
    ''' </summary>
    Public Sub New(ByVal princ As frmPrincipal)

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.princ = princ

        ' Se adauga event-handlere
        AddHandler Me.UcFazeProiect.dgvFaze.CellEndEdit, AddressOf dgvFaze_CellEndEdit
        ' Changing the phase stores the grid's rows for the old phase and loads the stored rows of
        ' the new one.
        AddHandler Me.UcTaskuriProiect.cbFaze.SelectedIndexChanged, AddressOf cbFaze_SelectedIndexChanged
        ' Clicks on the assignment tree open the resource editor for an activity.
        AddHandler Me.UcAtribuire.KsTreeList1._treeGrid.MouseDown, AddressOf KsTreeList1_MouseDown
        AddHandler Me.UcResurse.btnImport.Click, AddressOf btnImport_Click


        Me.UcDenumireProiect.Dock = DockStyle.Fill
        Me.btnBack.Enabled = False

    End Sub

  
    ''' <summary>
    ''' Lets the user pick an .xls file and shows frmPreviewImportXLS with that path and the
    ''' resources grid. Nothing happens if the dialog is cancelled.
    ''' </summary>
    Private Sub btnImport_Click(ByVal sender As System.Object, ByVal e As EventArgs)

        Me.ofdXLS.Title = "Alegeti un fisier XLS"
        Me.ofdXLS.Filter = "Microsoft Office Excel Workbook (*.xls)|*.xls"

        If Me.ofdXLS.ShowDialog = DialogResult.OK Then
            Dim file As String = Me.ofdXLS.FileName
            Dim frmPreviewImportXLS1 As New frmPreviewImportXLS(file, Me.UcResurse.dgvResurse)
            frmPreviewImportXLS1.ShowDialog()
        End If

    End Sub

#End Region

#Region "Metode"

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Advances one step. Each branch validates or stores the current step's input before showing
    ''' the next control. An empty name or a phase count of zero keeps the user on the same step.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        If Me.UcDenumireProiect.Visible Then
            Me.btnBack.Enabled = True
            If Me.UcDenumireProiect.tbDenumire.Text.Trim.Equals(String.Empty) Then
                MessageBox.Show("Introduceti denumirea proiectului.", "Atentie!", _
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                Me.UcFazeProiect.Visible = True
                Me.UcDenumireProiect.Visible = False
                Me.UcFazeProiect.Dock = DockStyle.Fill
                Me.denumireProiect = Me.UcDenumireProiect.tbDenumire.Text.Trim

            End If
        ElseIf Me.UcFazeProiect.Visible Then

            Me.btnBack.Enabled = True

            Dim i As Integer = Me.NumarFaze()

            If i > 0 Then

                Me.UcTaskuriProiect.Visible = True
                Me.UcFazeProiect.Visible = False

                Me.UcTaskuriProiect.cbFaze.Items.Clear()

                ' i is reused as the 0-based phase position. It matches the combo box index,
                ' because both are filled in the same loop.
                i = 0

                Me.faze.Clear()

                For Each dgr As DataGridViewRow In Me.UcFazeProiect.dgvFaze.Rows
                    If Not dgr.IsNewRow Then

                        ' Every non-new row must have a value in its first cell, because ToString
                        ' is called on it.
                        Dim faza As New FazeProiect(i, dgr.Cells(0).Value.ToString)
                        Me.faze.Add(faza)
                        Me.UcTaskuriProiect.cbFaze.Items.Add(dgr.Cells(0).Value)

                        i += 1
                    End If
                Next

                ' Items.Clear left the index at -1, so setting it to 0 raises
                ' cbFaze_SelectedIndexChanged. That handler files the grid's current rows under
                ' the old lastIndex and loads phase 0's stored activities.
                Me.UcTaskuriProiect.cbFaze.SelectedIndex = 0

                Me.lastIndex = 0
                Me.UcTaskuriProiect.Dock = DockStyle.Fill

            Else
                MessageBox.Show("Introduceti fazele proiectului.", "Atentie!", _
                    MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        ElseIf Me.UcTaskuriProiect.Visible Then

            Me.UcTaskuriProiect.Visible = False
            Me.UcResurse.Visible = True

            ' This is the same flush as in cbFaze_SelectedIndexChanged. The stored entries of the
            ' phase in the grid are dropped, then the grid rows are re-added, so edits and deleted
            ' rows replace the old list.
            Dim i As Integer = 0
            If Me.activitati.Count > 0 Then

                Do While i < Me.activitati.Count
                    If CType(Me.activitati(i), ActivitateProiect).Index = Me.lastIndex Then
                        Me.activitati.RemoveAt(i)
                    Else
                        ' i advances only when nothing was removed, because RemoveAt shifts the
                        ' next item into position i. For example, phase indexes [0,1,0] with
                        ' lastIndex 0 become [1].
                        i += 1
                    End If

                Loop

            End If

            For Each dgr As DataGridViewRow In Me.UcTaskuriProiect.dgvActivitati.Rows
                If Not dgr.IsNewRow Then
                    Dim act As New ActivitateProiect(Me.lastIndex, dgr.Cells(0).Value.ToString)
                    Me.activitati.Add(act)
                End If
            Next

            Me.UcResurse.Dock = DockStyle.Fill

        ElseIf Me.UcResurse.Visible Then

            ' Resources go into PmDataSet.Resursa now, because the assignment step reads that
            ' table both to offer resources and to refuse editing when it is empty.
            Me.SalvareResurse()

            Me.btnNext.Enabled = False

            ' The second, blank column is the click target that opens the resource editor.
            Me.UcAtribuire.KsTreeList1.SetColumns(New String() {"Denumire activitate", " "})

            ' k numbers the phase nodes, and j keeps counting across all phases instead of
            ' restarting. For example, phases A with 2 activities and B with 1 give 1. A with
            ' children 1. and 2., then 2. B with child 3.
            Dim j As Integer = 0
            Dim k As Integer = 0

            For Each act As FazeProiect In Me.faze
                k += 1
                Dim node1 As New MyMultiColTree.KSTreeList.KSTreeListNode(2)
                node1.Columns(0) = k.ToString & ". " & act.Denumire
                node1.Columns(1) = Nothing

                ' Selectie keeps list order, so the children appear in the order
                ' KsTreeList1_MouseDown rebuilds with ordine.
                For Each t As ActivitateProiect In Me.Selectie(act.Index)
                    j += 1
                    Dim node As New MyMultiColTree.KSTreeList.KSTreeListNode(2)
                    node.Columns(0) = j.ToString & ". " & t.Denumire
                    node.Columns(1) = Nothing

                    node1.AddChild(node)
                Next
                Me.UcAtribuire.KsTreeList1.AddNode(node1)
            Next

            Me.UcResurse.Visible = False
            Me.UcAtribuire.Visible = True
            Me.btnNext.Enabled = False
            Me.UcAtribuire.Dock = DockStyle.Fill
        ElseIf Me.UcAtribuire.Visible Then

        End If
    End Sub
    ''' <summary>
    ''' Counts the phases in the grid. The placeholder new row is not counted, so an untouched grid
    ''' counts as zero phases.
    ''' </summary>
    Private Function NumarFaze() As Integer
        Dim n As Integer = 0
        For Each dgr As DataGridViewRow In Me.UcFazeProiect.dgvFaze.Rows
            If Not dgr.IsNewRow Then
                n += 1
            End If
        Next
        Return n
    End Function
    ''' <summary>
    ''' Returns, in list order, the activities whose Index equals the given phase position. An
    ''' unknown position gives an empty list, not Nothing.
    ''' </summary>
    Private Function Selectie(ByVal id As Integer) As ArrayList
        Dim tmp As New ArrayList
        For Each t As ActivitateProiect In Me.activitati
            If t.Index = id Then
                tmp.Add(t)
            End If
        Next

        Return tmp
    End Function

    ''' <summary>
    ''' Moves one step back by hiding the visible control and showing the previous one. Nothing
    ''' already stored in faze, activitati or the dataset is undone. Back is disabled again on the
    ''' name step, and Next is re-enabled when leaving the assignment step.
    ''' </summary>
    Private Sub btnBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBack.Click

        If Me.UcFazeProiect.Visible Then
            Me.UcDenumireProiect.Visible = True
            Me.UcFazeProiect.Visible = False
            Me.UcDenumireProiect.Dock = DockStyle.Fill
            Me.btnBack.Enabled = False
        ElseIf Me.UcTaskuriProiect.Visible Then
            Me.UcTaskuriProiect.Visible = False
            Me.UcFazeProiect.Visible = True
            Me.UcFazeProiect.Dock = DockStyle.Fill
        ElseIf Me.UcResurse.Visible Then
            Me.UcResurse.Visible = False
            Me.UcTaskuriProiect.Visible = True
        ElseIf Me.UcAtribuire.Visible Then
            Me.UcAtribuire.Visible = False
            Me.UcResurse.Visible = True
            Me.btnNext.Enabled = True
        End If

    End Sub

    Private Sub dgvFaze_CellEndEdit(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs)

    End Sub

    ''' <summary>
    ''' Stores the grid's rows as the activities of lastIndex, replacing that phase's earlier
    ''' entries, then makes the chosen phase current and shows its stored activities.
    ''' </summary>
    Private Sub cbFaze_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Dim i As Integer = 0
        If Me.activitati.Count > 0 Then

            Do While i < Me.activitati.Count
                If CType(Me.activitati(i), ActivitateProiect).Index = Me.lastIndex Then
                    Me.activitati.RemoveAt(i)
                Else
                    i += 1
                End If

            Loop

        End If

        For Each dgr As DataGridViewRow In Me.UcTaskuriProiect.dgvActivitati.Rows
            If Not dgr.IsNewRow Then
                Dim act As New ActivitateProiect(Me.lastIndex, dgr.Cells(0).Value.ToString)
                Me.activitati.Add(act)
            End If
        Next

        ' lastIndex must change only after the flush above. Otherwise the rows would be filed
        ' under the newly chosen phase.
        Me.lastIndex = Me.UcTaskuriProiect.cbFaze.SelectedIndex

        ' The grid is cleared before refilling, so rows of the previous phase are not shown under
        ' the new one.
        Me.UcTaskuriProiect.dgvActivitati.Rows.Clear()

        For Each act As ActivitateProiect In Me.activitati
            If act.Index = Me.UcTaskuriProiect.cbFaze.SelectedIndex Then
                Me.UcTaskuriProiect.dgvActivitati.Rows.Add(New Object() {act.Denumire})
            End If
        Next

    End Sub

    ''' <summary>
    ''' Finishes the wizard from whichever step is visible, saving what was entered up to that step
    ''' into a new database and opening it. Every branch inserts the one Proiect row with fixed
    ''' defaults. Later steps then save phases, then activities, then resources.
    ''' </summary>
    Private Sub btnGata_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGata.Click

        Me.denumireProiect = Me.UcDenumireProiect.tbDenumire.Text.Trim

        ' The template pm.mdb in the application folder is copied to a file named after the
        ' project. This happens before any branch checks its input.
        Me.cale = frmProiecte.CaleBazaDeDatePM & "\Main\" & Me.denumireProiect & ".mdb"
        Fisier.CopiereFisier(Application.StartupPath & "\pm.mdb", Me.cale, False)

        If Me.UcDenumireProiect.Visible Then
            If Me.UcDenumireProiect.tbDenumire.Text.Trim.Equals(String.Empty) Then
                MessageBox.Show("Introduceti denumirea proiectului.", "Atentie!", _
                    MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            Else
                ' On the name step only the project row is written. The form is closed first, and
                ' ProiectNou opens the new file.
                Me.Close()

                Dim con As New OleDbConnection(DBUtils.ConnectionStringFromFile(Me.cale))
                Try
                    con.Open()
                    ' OleDb binds ? placeholders by position, so the name goes in through the
                    ' first placeholder whatever the parameter is called.
                    Dim command As New OleDbCommand("INSERT INTO Proiect " & _
                                                    "(denumireProiect, " & _
                                                    "versiune, " & _
                                                    "tip, " & _
                                                    "zileLucratoare, tinContDIDS, dataCalendar, numarOreStandard, dataInceput) " & _
                                                    "Values (?, '268','PM', " & _
                                                    "'1-8-2-8-3-8-4-8-5-8', 'DI', now(), 8, date())", con)
                    command.Parameters.AddWithValue("@denumireProiect", Me.denumireProiect)
                    command.ExecuteNonQuery()
                    con.Close()
                    Me.ProiectNou(Me.UcDenumireProiect.tbDenumire.Text.Trim)
                Catch ex As Exception
                    MessageBox.Show(ex.Message, "Atentie!", _
                                        MessageBoxButtons.OK, MessageBoxIcon.Error)
                Finally
                    con.Close()
                End Try
            End If
        ElseIf Me.UcFazeProiect.Visible Then
            If Me.NumarFaze() = 0 Then
                MessageBox.Show("Introduceti fazele proiectului.", "Atentie!", _
                   MessageBoxButtons.OK, MessageBoxIcon.Information)
                Exit Sub
            End If
            Dim con As New OleDbConnection(DBUtils.ConnectionStringFromFile(Me.cale))
            Try
                con.Open()
                Dim command As New OleDbCommand("INSERT INTO Proiect " & _
                                                "(denumireProiect, " & _
                                                "versiune, " & _
                                                "tip, " & _
                                                "zileLucratoare, tinContDIDS, dataCalendar, numarOreStandard, dataInceput) " & _
                                                "Values (?, '268','PM', " & _
                                                "'1-8-2-8-3-8-4-8-5-8', 'DI', now(), 8, date())", con)
                command.Parameters.AddWithValue("@denumireProiect", Me.denumireProiect)
                command.ExecuteNonQuery()
            Catch ex As Exception
                ' If the project row cannot be inserted, nothing else is saved and the wizard
                ' stays open.
                MessageBox.Show(ex.Message)
                Exit Sub
            Finally
                con.Close()
            End Try

            ' The adapters are pointed at the new file before Fill, so they read the Proiect row
            ' just inserted and the template's WBS rows.
            Me.ProiectTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)
            Me.WbsTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)

            Me.ProiectTableAdapter.Fill(Me.PmDataSet.Proiect)
            Me.ProiectTableAdapter.Update(Me.PmDataSet.Proiect)

            Me.WbsTableAdapter.Fill(Me.PmDataSet.WBS)

            Dim i As Integer = Me.NumarFaze()

            If i > 0 Then

                Me.Close()

                ' Phases must be saved before activities. Phases get CodObiect 0 and IndexInParent
                ' 1..n. Each activity's CodObiect is its phase position plus one, which equals
                ' that phase's IndexInParent, so phase position 0 links to IndexInParent 1.
                Me.SalvareFaze()

                Me.ActivitateTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)
                ' Writes the PmDataSet.Activitate table, against which each Activitate above was
                ' created, to the new file.
                Me.ActivitateTableAdapter.Salvare(Me.PmDataSet.Activitate)

                Me.ProiectNou(Me.denumireProiect)
            Else
                MessageBox.Show("Introduceti fazele proiectului.", "Atentie!", _
                   MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If


        ElseIf Me.UcTaskuriProiect.Visible Then

            Dim con As New OleDbConnection(DBUtils.ConnectionStringFromFile(Me.cale))
            Try
                con.Open()
                Dim command As New OleDbCommand("INSERT INTO Proiect " & _
                                                "(denumireProiect, " & _
                                                "versiune, " & _
                                                "tip, " & _
                                                "zileLucratoare, tinContDIDS, dataCalendar, numarOreStandard, dataInceput) " & _
                                                "Values (?, '268','PM', " & _
                                                "'1-8-2-8-3-8-4-8-5-8', 'DI', now(), 8, date())", con)
                command.Parameters.AddWithValue("@denumireProiect", Me.denumireProiect)
                command.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            Finally
                con.Close()
            End Try

            Me.ProiectTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)
            Me.WbsTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)

            Me.ProiectTableAdapter.Fill(Me.PmDataSet.Proiect)
            Me.ProiectTableAdapter.Update(Me.PmDataSet.Proiect)

            Me.WbsTableAdapter.Fill(Me.PmDataSet.WBS)

            Dim i As Integer = 0
            For Each dgr As DataGridViewRow In Me.UcFazeProiect.dgvFaze.Rows
                If Not dgr.IsNewRow Then
                    i += 1
                End If
            Next

            i = 0

            ' The stored entries of the phase shown in the grid are dropped, so SalvareActivitati
            ' saves only the other phases. The grid's rows for this phase are saved by the loop
            ' below.
            If Me.activitati.Count > 0 Then
                Do While i < Me.activitati.Count
                    If CType(Me.activitati(i), ActivitateProiect).Index = Me.lastIndex Then
                        Me.activitati.RemoveAt(i)
                    Else
                        i += 1
                    End If
                Loop
            End If

            Me.Close()

            Me.SalvareFaze()
            Me.SalvareActivitati()

            ' Grid activities are numbered from 1 within their phase. They are linked to it by
            ' cbFaze.SelectedIndex + 1, which equals lastIndex + 1 once the combo handler has run.
            i = 1
            For Each dgr As DataGridViewRow In Me.UcTaskuriProiect.dgvActivitati.Rows
                If Not dgr.IsNewRow Then
                    Dim act As New ActivitateProiect(Me.lastIndex, dgr.Cells(0).Value.ToString)
                    Me.activitati.Add(act)


                    Dim activ As Activitate = Activitate.NewActivitate(True, PmDataSet.Activitate)
                    activ.IndexInParent = i
                    activ.CodObiect = Me.UcTaskuriProiect.cbFaze.SelectedIndex + 1
                    activ.CodWindoc = Activitate.GetCodWindocDS(PmDataSet.Activitate)
                    activ.Denumire = dgr.Cells(0).Value.ToString
                    activ.IDSalvare = 99
                    activ.TipCalcul = TipCalcul.SetNoDurMF
                    activ.DataInceput = activ.UrmatoareaZiLucratoare(Date.Now)
                    ' These get a fixed one-day span starting on the next working day, not a span
                    ' taken from ActivitateProiect.Durata.
                    activ.DataSfarsit = activ.DataInceput.AddDays(1)
                    activ.DurataOre = activ.SetareNumarOreActivitate(activ.DataInceput, activ.DataSfarsit)

                    i += 1
                    activ.RecalculeazaSimbolActivitate()

                    activ.Salvare(False)

                End If
            Next

            Me.ActivitateTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)
            Me.ActivitateTableAdapter.Salvare(Me.PmDataSet.Activitate)

            Me.ProiectNou(Me.denumireProiect)
        ElseIf Me.UcResurse.Visible Then

            Dim con As New OleDbConnection(DBUtils.ConnectionStringFromFile(Me.cale))
            Try
                con.Open()
                Dim command As New OleDbCommand("INSERT INTO Proiect " & _
                                                "(denumireProiect, " & _
                                                "versiune, " & _
                                                "tip, " & _
                                                "zileLucratoare, tinContDIDS, dataCalendar, numarOreStandard, dataInceput) " & _
                                                "Values (?, '268','PM', " & _
                                                "'1-8-2-8-3-8-4-8-5-8', 'DI', now(), 8, date())", con)
                command.Parameters.AddWithValue("@denumireProiect", Me.denumireProiect)
                command.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            Finally
                con.Close()
            End Try

            Me.ProiectTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)
            Me.WbsTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)

            Me.ProiectTableAdapter.Fill(Me.PmDataSet.Proiect)
            Me.ProiectTableAdapter.Update(Me.PmDataSet.Proiect)

            Me.WbsTableAdapter.Fill(Me.PmDataSet.WBS)

            Me.Close()

            ' SalvareResurse first clears PmDataSet.Resursa and refills it from the grid. The
            ' adapter update that follows therefore writes the grid's current contents, even if
            ' Next already ran it.
            Me.SalvareFaze()
            Me.SalvareActivitati()
            Me.SalvareResurse()

            Me.ActivitateTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)
            Me.ActivitateTableAdapter.Salvare(Me.PmDataSet.Activitate)

            Me.ResursaTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)
            Me.ResursaTableAdapter.Update(Me.PmDataSet.Resursa)

            Me.ProiectNou(Me.denumireProiect)

        ElseIf Me.UcAtribuire.Visible Then

            Dim con As New OleDbConnection(DBUtils.ConnectionStringFromFile(Me.cale))
            Try
                con.Open()
                Dim command As New OleDbCommand("INSERT INTO Proiect " & _
                                                "(denumireProiect, " & _
                                                "versiune, " & _
                                                "tip, " & _
                                                "zileLucratoare, tinContDIDS, dataCalendar, numarOreStandard, dataInceput) " & _
                                                "Values (?, '268','PM', " & _
                                                "'1-8-2-8-3-8-4-8-5-8', 'DI', now(), 8, date())", con)
                command.Parameters.AddWithValue("@denumireProiect", Me.denumireProiect)
                command.ExecuteNonQuery()
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit Sub
            Finally
                con.Close()
            End Try

            Me.ProiectTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)
            Me.WbsTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)

            Me.ProiectTableAdapter.Fill(Me.PmDataSet.Proiect)
            Me.ProiectTableAdapter.Update(Me.PmDataSet.Proiect)

            Me.WbsTableAdapter.Fill(Me.PmDataSet.WBS)

            Me.Close()

            Me.SalvareFaze()
            Me.SalvareActivitati()

            Me.ActivitateTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)
            Me.ActivitateTableAdapter.Salvare(Me.PmDataSet.Activitate)

            Me.ResursaTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)
            Me.ResursaTableAdapter.Update(Me.PmDataSet.Resursa)

            ' Only the assignment step also updates the Atasata table.
            Me.AtasataTableAdapter.Connection = DBUtils.ConnectionFromFile(Me.cale)
            Me.AtasataTableAdapter.Update(Me.PmDataSet.Atasata)

            Me.ProiectNou(Me.denumireProiect)

        End If
    End Sub

    ''' <summary>
    ''' Creates and saves one Activitate per stored activity. Returns at once on an empty list.
    ''' </summary>
    Private Sub SalvareActivitati()

        Dim indexInParent As Integer = 1
        If Me.activitati.Count = 0 Then Return
        Dim id As Integer = CType(Me.activitati(0), ActivitateProiect).Index

        For Each actProiect As ActivitateProiect In Me.activitati
            Dim activ As Activitate = Activitate.NewActivitate(True, PmDataSet.Activitate)
            ' IndexInParent restarts at 1 whenever the phase position differs from the previous
            ' item. This numbers correctly because each phase's entries are contiguous. For
            ' example, Index values 0,0,1 give IndexInParent 1,2,1 and CodObiect 1,1,2.
            If id <> actProiect.Index Then
                indexInParent = 1
                id = actProiect.Index
            End If
            activ.IndexInParent = indexInParent
            activ.CodObiect = actProiect.Index + 1
            activ.CodWindoc = Activitate.GetCodWindocDS(PmDataSet.Activitate)
            activ.Denumire = actProiect.Denumire
            activ.IDSalvare = 99
            activ.TipCalcul = TipCalcul.SetNoDurMF
            activ.DataInceput = activ.UrmatoareaZiLucratoare(Date.Now)
            ' The end date comes from the start date plus the activity's Durata, and the hours
            ' from the two dates, so this order of the three assignments is required.
            activ.DataSfarsit = activ.SetareDataSfarsit(activ.DataInceput, actProiect.Durata, True)
            activ.DurataOre = activ.SetareNumarOreActivitate(activ.DataInceput, activ.DataSfarsit)

            indexInParent += 1
            activ.RecalculeazaSimbolActivitate()

            ' Item i and item i+1 go to Ataseaza as one pair. An odd count would read past the end
            ' of the list.
            For i As Integer = 0 To actProiect.Resurse.Count - 1 Step 2
                activ.Resurse.Ataseaza(CInt(actProiect.Resurse(i)), CDec(actProiect.Resurse(i + 1)))
            Next
            activ.Note = actProiect.Note

            activ.Salvare(False)
        Next

    End Sub
    ''' <summary>
    ''' Saves each non-new phase row as a top-level Activitate with CodObiect 0, numbered 1..n in
    ''' grid order.
    ''' </summary>
    Private Sub SalvareFaze()

        Dim indexInParent As Integer = 1

        For Each dgr As DataGridViewRow In Me.UcFazeProiect.dgvFaze.Rows
            If Not dgr.IsNewRow Then
                ' This FazeProiect is newly built, so Durata is the default 1 and Resurse is
                ' empty. It is appended to faze after the 0-based entries btnNext put there.
                Dim faza As New FazeProiect(indexInParent, dgr.Cells(0).Value.ToString)
                Me.faze.Add(faza)

                Dim activ As Activitate = Activitate.NewActivitate(True, PmDataSet.Activitate)
                activ.IndexInParent = indexInParent
                activ.CodObiect = 0
                activ.CodWindoc = Activitate.GetCodWindocDS(PmDataSet.Activitate)
                activ.Denumire = dgr.Cells(0).Value.ToString
                activ.IDSalvare = 99
                activ.TipCalcul = TipCalcul.SetNoDurMF
                activ.DataInceput = activ.UrmatoareaZiLucratoare(Date.Now)
                activ.DataSfarsit = activ.SetareDataSfarsit(activ.DataInceput, faza.Durata, True)
                activ.DurataOre = activ.SetareNumarOreActivitate(activ.DataInceput, activ.DataSfarsit)

                indexInParent += 1
                activ.RecalculeazaSimbolActivitate()

                For Each i As Integer In faza.Resurse
                    activ.Resurse.Ataseaza(i)
                Next

                activ.Salvare(False)
            End If
        Next

    End Sub
    ''' <summary>
    ''' Replaces the resource table's rows with the valid rows of the resources grid, so calling it
    ''' on Next and again on Gata leaves no duplicates.
    ''' </summary>
    Private Sub SalvareResurse()

        ' Row 0 is deleted again and again. The loop can end only if DeleteResursa removes that
        ' row from PmDataSet.Resursa.
        Do While PmDataSet.Resursa.Rows.Count > 0
            Resursa.DeleteResursa(Resursa.GetResursa(CInt(PmDataSet.Resursa.Rows(0).Item("idResursa")), 99, True, PmDataSet.Resursa).IDResursa, 99, True, PmDataSet.Resursa)
        Loop

        Dim i As Integer = 0
        For Each dgr As DataGridViewRow In Me.UcResurse.dgvResurse.Rows
            If Not dgr.IsNewRow Then

                ' Rows without a name or a type are skipped. Price and unit may be empty.
                If dgr.Cells(0).Value Is Nothing Then Continue For
                If dgr.Cells(0).Value.ToString.Trim.Equals(String.Empty) Then Continue For
                If dgr.Cells(1).Value Is Nothing Then Continue For

                Dim r As Resursa = Resursa.NewResursa(True, PmDataSet.Resursa)
                r.Denumire = dgr.Cells(0).Value.ToString
                r.IDSalvare = 99

                ' The type text must match one of these lower-case words exactly. Any other text
                ' leaves Tip as NewResursa set it.
                Select Case dgr.Cells(1).Value.ToString
                    Case "material"
                        r.Tip = TipResursa.Material
                    Case "manopera"
                        r.Tip = TipResursa.Manopera
                    Case "utilaj"
                        r.Tip = TipResursa.Utilaj
                    Case "transport"
                        r.Tip = TipResursa.Transport
                    Case "echipament"
                        r.Tip = TipResursa.Echipament
                End Select

                Dim pret As Decimal
                ' Convert.ToString turns an empty cell into an empty string. That string, like any
                ' text that is not a Decimal under the current culture, fails to parse and gives a
                ' price of 0.
                Dim bool As Boolean = Decimal.TryParse(Convert.ToString(dgr.Cells(2).Value), pret)
                If bool Then
                    r.Pret = pret
                Else
                    r.Pret = 0D
                End If

                r.UM = Convert.ToString(dgr.Cells(3).Value)

                r.Save()
                i += 1

            End If
        Next

    End Sub

    ''' <summary>
    ''' Opens the new database in an frmActivitati child of the main form. It returns cale on
    ''' success, or an empty string without showing the form when OpenProject fails. The path given
    ''' to the constructor is rebuilt from denumire, so it matches cale only when called with the
    ''' same name.
    ''' </summary>
    Private Function ProiectNou(ByVal denumire As String) As String
        Dim frm As New frmActivitati(frmProiecte.CaleBazaDeDatePM & "\Main\" & denumire & ".mdb", Me.princ)
        frm.MdiParent = Me.princ

        frm.Setari = Me.princ.Setari

        If Not frm.OpenProject(Me.cale) Then Return String.Empty

        frm.Show()
        Return Me.cale
    End Function

    ''' <summary>
    ''' Tree-grid row highlighted by the last click, or -1 before any click.
    ''' </summary>
    Private randSelectat As Integer = -1

    ''' <summary>
    ''' On a left click, moves the highlight to the clicked row. A click in the second column of an
    ''' activity row opens EditareActivitate on the matching ActivitateProiect, with the resource
    ''' table as a DataView.
    ''' </summary>
    Private Sub KsTreeList1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button <> MouseButtons.Left Then
            Return
        End If
        Dim hti As System.Windows.Forms.DataGrid.HitTestInfo
        hti = Me.UcAtribuire.KsTreeList1._treeGrid.HitTest(e.X, e.Y)

        ' Any exception from UnSelect is ignored, so a stale row number cannot block the new
        ' selection.
        If Me.randSelectat <> -1 Then
            Try
                Me.UcAtribuire.KsTreeList1._treeGrid.UnSelect(Me.randSelectat)
            Catch ex As Exception

            End Try
        End If

        If hti.Row >= 0 Then
            Me.UcAtribuire.KsTreeList1._treeGrid.Select(hti.Row)
            Me.UcAtribuire.KsTreeList1._treeGrid.CurrentRowIndex = hti.Row
            Me.randSelectat = hti.Row
            If hti.Type = System.Windows.Forms.DataGrid.HitTestType.Cell Then

                Dim cm As System.Windows.Forms.CurrencyManager
                cm = DirectCast(Me.UcAtribuire.KsTreeList1._treeGrid.BindingContext(Me.UcAtribuire.KsTreeList1._treeGrid.DataSource), System.Windows.Forms.CurrencyManager)
                ' The hit row must lie within the list bound to the grid before the selected node
                ' is read.
                If hti.Row >= 0 AndAlso hti.Row < cm.List.Count Then
                    If hti.Column = 1 Then

                        Dim id As Integer = 0

                        ' The number before the first dot in the node text, minus one, is used as
                        ' a position in the activities listed phase by phase, as the tree numbered
                        ' them. Activities are numbered by a running counter j across all phases,
                        ' so "3. Zidarie" gives id 2 and opens the third of them, even when it
                        ' sits under the second phase.
                        id = CInt(Me.UcAtribuire.KsTreeList1.SelectedNode.Columns(0).ToString.Substring(0, Me.UcAtribuire.KsTreeList1.SelectedNode.Columns(0).ToString.IndexOf("."))) - 1

                        ' Nodes without a parent are the phase nodes. Despite the variable name,
                        ' these are the ones refused below.
                        Dim isActivity As Boolean = False
                        If Me.UcAtribuire.KsTreeList1.SelectedNode.Parent Is Nothing Then
                            isActivity = True
                        End If

                        ' With no resources in the table, a message sends the user back a step
                        ' instead of opening the editor.
                        If Me.PmDataSet.Resursa.Rows.Count > 0 Then

                            If isActivity Then
                                MessageBox.Show("Adaugarea resurselor este permisa doar pe subactivitati", "Atentie!", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                                Return
                            End If

                            ' ordine is rebuilt on every click from faze and activitati, so it
                            ' follows the lists as they are at that moment.
                            Dim ordine As New ArrayList
                            For Each f As FazeProiect In Me.faze
                                ordine.AddRange(Me.Selectie(f.Index))
                            Next
                            ' The editor receives the same ActivitateProiect object held in
                            ' activitati. Any changes it makes to that object are what
                            ' SalvareActivitati later saves.
                            Dim form As New EditareActivitate(CType(ordine.Item(id), ActivitateProiect), _
                                                             New DataView(Me.PmDataSet.Resursa))
                            form.ShowDialog()
                        Else
                            MessageBox.Show("Nu aveti resurse adaugate in lista." & vbCrLf & _
                                "Pentru adaugare mergeti la pasul anterior.", "Atentie!", _
                                MessageBoxButtons.OK, MessageBoxIcon.Information)
                        End If
                    End If
                End If
            End If
        End If
    End Sub

#End Region

End Class
