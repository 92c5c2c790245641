' Backs the indicator browser form: a tree of collections, indicators and chapters with a grid
' beside it. Each tree node code carries its type as a multiple of 1000000000000000 added to the
' real database code; the shared helpers split a code into that base and the real code and build
' it back. Loading is deferred to a one-shot timer, which picks a setup path by the opening mode.
' mySetup fills the tree table with mySetupTree and then the list, before selecting the first
' node.
Option Compare Text

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports CommonControlsSharp
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.SetariFormatare
Imports GarneTo.FormatareControale
Imports GarneTo.DataSourceComponents
Imports System.Data.OleDb
Imports Microsoft.SqlServer.Management.Smo
Imports GarneTo.Utilitare.frmWinDoc
Imports GarneTo.PMClase

Partial Public Class frmIndicatoare
    Inherits System.Windows.Forms.Form

#Region "Proprietati Form"

#Region "Controale Form"


#End Region

#Region "Proprietati Form"
 
    Public Shared WriteOnly Property EnablePaste() As Boolean
        Set(ByVal value As Boolean)
            _EnablePaste = value
        End Set
    End Property

    ''' <summary>
    ''' Data source of trvIndicatoare, rebuilt by mySetupTree; the symbol lookups below search it by
    ''' the encoded codNod.
    ''' </summary>
    Private WithEvents _dtTree As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable

    Public WithEvents _dtList As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable

    Private _controlSelectat As Control

    ''' <summary>
    ''' The setter also moves focus to the control, so assigning Nothing throws. Its Name decides
    ''' which branch CodColectieSelectata and SimbolIndicatorSelectat take.
    ''' </summary>
    Private Property controlSelectat() As Control
        Get
            Return _controlSelectat
        End Get
        Set(ByVal value As Control)
            _controlSelectat = value
            value.Select()
        End Set
    End Property

    Public Property DtList() As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable
        Set(ByVal value As GarneTo.DataSourceComponents.DSDate.TreeViewSourceDataTable)
            _dtList = value
            CType(value, DataTable).Select()
        End Set
        Get
            Return _dtList
        End Get
    End Property

    ''' <summary>
    ''' Returns Nothing whenever the grid has no current row, even though the row that is read is
    ''' the one passed in.
    ''' </summary>
    Default Public ReadOnly Property randCurentSelectat(ByVal dgvr As DataGridViewRow) As DSDate.TreeViewSourceRow
        Get
            If Not IsNothing(dgvExplorer.CurrentRow) Then
                Return CType(dgvr.DataBoundItem, DataRowView).Row
            Else
                Return Nothing
            End If

        End Get
    End Property

    ''' <summary>
    ''' Walks up from the tree's selected node to its level 1 ancestor, the collection, and
    ''' subtracts 1000000000000000 to get the real collection code. The tree node decides the result
    ''' whether the tree or the grid holds the selection. Levels outside 1 to 4, or a selected
    ''' control that is neither of the two, give 0.
    ''' </summary>
    Private ReadOnly Property CodColectieSelectata() As Long
        Get
            Dim codSel As Long = 0
            Select Case controlSelectat.Name
                Case trvIndicatoare.Name
                    With trvIndicatoare
                        Select Case .SelectedNode.Level
                            Case 1
                                codSel = CType(.GetCodNod, Long) - 1000000000000000
                            Case 2
                                codSel = CType(CType(.SelectedNode.Parent, DataSourceTreeNode).codNod - 1000000000000000, Long)
                            Case 3
                                codSel = CType(CType(.SelectedNode.Parent.Parent, DataSourceTreeNode).codNod - 1000000000000000, Long)
                            Case 4
                                codSel = CType(CType(.SelectedNode.Parent.Parent.Parent, DataSourceTreeNode).codNod - 1000000000000000, Long)
                        End Select
                    End With
                Case dgvExplorer.Name
                    With trvIndicatoare
                        Select Case .SelectedNode.Level
                            Case 1
                                codSel = .SelectedDataSourceNode.codNod - 1000000000000000
                            Case 2
                                codSel = CType(CType(.SelectedNode.Parent, DataSourceTreeNode).codNod - 1000000000000000, Long)
                            Case 3
                                codSel = CType(CType(.SelectedNode.Parent.Parent, DataSourceTreeNode).codNod - 1000000000000000, Long)
                            Case 4
                                codSel = CType(CType(.SelectedNode.Parent.Parent.Parent, DataSourceTreeNode).codNod - 1000000000000000, Long)
                        End Select

                    End With
            End Select

            Return codSel
        End Get
    End Property

    ''' <summary>
    ''' Level 2 nodes are indicators, so levels 3 and 4 climb to their level 2 ancestor and read
    ''' Simbol from _dtTree. With the grid selected and a collection (level 1) chosen in the tree,
    ''' the symbol comes from the grid's current row instead. The tree at level 1 and any other case
    ''' give an empty string.
    ''' </summary>
    Private ReadOnly Property SimbolIndicatorSelectat() As String
        Get
            Dim simbolSel As String = String.Empty
            Select Case controlSelectat.Name
                Case trvIndicatoare.Name
                    With trvIndicatoare
                        Select Case .SelectedNode.Level
                            Case 2
                                simbolSel = _dtTree.FindBycodNod(.SelectedDataSourceNode.codNod).Simbol

                            Case 3
                                simbolSel = _dtTree.FindBycodNod(CType(CType(.SelectedNode.Parent, DataSourceTreeNode).codNod, Long)).Simbol
                            Case 4
                                simbolSel = _dtTree.FindBycodNod(CType(CType(.SelectedNode.Parent.Parent, DataSourceTreeNode).codNod, Long)).Simbol
                        End Select
                    End With
                Case dgvExplorer.Name
                    With trvIndicatoare
                        Select Case .SelectedNode.Level
                            Case 1
                                simbolSel = dgvExplorer.CurrentRow.Cells(dgcolSimbol.Name).Value.ToString
                            Case 2
                                simbolSel = _dtTree.FindBycodNod(.SelectedDataSourceNode.codNod).Simbol
                            Case 3
                                simbolSel = _dtTree.FindBycodNod(CType(.SelectedNode.Parent, DataSourceTreeNode).codNod).Simbol
                            Case 4
                                simbolSel = _dtTree.FindBycodNod(CType(.SelectedNode.Parent.Parent, DataSourceTreeNode).codNod).Simbol
                        End Select

                    End With
            End Select

            Return simbolSel
        End Get
    End Property

    Public Shared ReadOnly Property getCaleFolderSpecificatii() As String
        Get
            ' Ends with a backslash so a file name can be appended directly.
            Return Application.StartupPath & "\Help\Specificatii\"
        End Get
    End Property

    Public WriteOnly Property VizibilPanSimbolDenumireUM() As Boolean
        Set(ByVal value As Boolean)
            ' The unit list is filled only when the panel is shown. Hiding it leaves the list as
            ' it was.
            panFormular.Visible = value
            If value Then
                fillUM()
            End If
        End Set
    End Property


    ''' <summary>
    ''' Strips the type base, for example 2000000000000123 Mod 1000000000000000 = 123.
    ''' </summary>
    Friend Shared ReadOnly Property codNodReal(ByVal codNod As Long) As Long
        Get
            Return codNod Mod 1000000000000000
        End Get
    End Property

    Friend ReadOnly Property codNodReal() As Long
        Get
            Return codNodReal(trvIndicatoare.GetCodNod)
        End Get
    End Property

    ''' <summary>
    ''' Keeps only the type base, for example Fix(2000000000000123 / 1000000000000000) = 2, times
    ''' 1000000000000000 = 2000000000000000.
    ''' </summary>
    Friend Shared ReadOnly Property indexBazaNod(ByVal codNod As Long) As enum_IndexStructura
        Get
            Const divInt As Long = 1000000000000000
            Return CLng(Fix(codNod / divInt)) * divInt
        End Get
    End Property

    Private ReadOnly Property indexBazaNod() As enum_IndexStructura
        Get
            Return indexBazaNod(trvIndicatoare.GetCodNod)
        End Get
    End Property

    ''' <summary>
    ''' Maps a type base to its database table name, or to the name shown to the user when
    ''' denPtClient is True. Only the two variant names differ ("Norme" against "Variante"). Any
    ''' base without a case throws.
    ''' </summary>
    Private Shared Function getNumeTabela(ByVal _indexTip As Long, ByVal denPtClient As Boolean) As String
        Dim numeTabela As String

        Select Case _indexTip
            Case enum_IndexStructura.IndexCol
                numeTabela = IIf(denPtClient, "Colectii de indicatoare", "ColectiiIndicatoare")
            Case enum_IndexStructura.IndexInd
                numeTabela = IIf(denPtClient, "Indicatoare", "Indicatoare")
            Case enum_IndexStructura.IndexCap
                numeTabela = IIf(denPtClient, "Capitole", "Capitole")
            Case enum_IndexStructura.IndexVar
                numeTabela = IIf(denPtClient, "Norme", "Variante")
            Case enum_IndexStructura.IndexNorme
                numeTabela = IIf(denPtClient, "Norma compusa", "NormaCompusa")
            Case Else
                Throw New System.Exception("Indexul " & _indexTip & " nu a fost prevazut pentru o tabela")
        End Select

        Return numeTabela
    End Function

    ''' <summary>
    ''' Inverse of codNodReal for collections: adds the collection base back to a real code. The
    ''' four properties below do the same for the other types.
    ''' </summary>
    Private ReadOnly Property codColectieInTree(ByVal codReal As Long) As Long
        Get
            Return codReal + enum_IndexStructura.IndexCol
        End Get
    End Property

    Private ReadOnly Property codIndicatorInTree(ByVal codReal As Long) As Long
        Get
            Return codReal + enum_IndexStructura.IndexInd
        End Get
    End Property

    Private ReadOnly Property codCapitolInTree(ByVal codReal As Long) As Long
        Get
            Return codReal + enum_IndexStructura.IndexCap
        End Get
    End Property

    Private ReadOnly Property codVariantaInTree(ByVal codReal As Long) As Long
        Get
            Return codReal + enum_IndexStructura.IndexVar
        End Get
    End Property

    Private ReadOnly Property codNormaCompusaInTree(ByVal codReal As Long) As Long
        Get
            Return codReal + enum_IndexStructura.IndexNorme
        End Get
    End Property

#End Region

#End Region

#Region "Event-uri Form"

    Private Sub frmIndicatoare_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The usage form is closed only if it still exists and is not disposed.
        If Not IsNothing(_frmUtilizare) AndAlso Not _frmUtilizare.IsDisposed Then
            _frmUtilizare.Close()
        End If

        ' Only Normal mode disposes the form and forces collections. SelectVar and SaveAs leave
        ' the instance undisposed. Any other mode reports its value with the stack trace.
        Select Case _modDeschidere
            Case frmIndicatoare.varModDeschidere.Normal
                Me.Dispose()
                GC.Collect(GC.GetGeneration(Me))
                GC.Collect()
            Case frmIndicatoare.varModDeschidere.SelectVar
            Case frmIndicatoare.varModDeschidere.SaveAs
            Case Else
                MessageBox.Show("Caz neprevazut: " & _modDeschidere.ToString & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select

    End Sub

    Private Sub frmIndicatoare_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Enabling the timer lets Load return at once; the actual setup runs in Timer1_Tick.
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        frmWinDocBase.frmCronometru_startCronometrare()

        ' Disabled first thing so the setup runs once per load.
        Timer1.Enabled = False

        dgcolDenumire.AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill

        ' The toolbar is visible only when the application rights allow editing.
        Me.ToolStrip1.Visible = clsDrepturiAplicatie.drepturiAplicatie.Editoare
        Dim tsTo1 As ToolStrip = ToolStrip1
        SetariFormatare.FormateazaToolStrip(tsTo1)
        ToolStrip1 = tsTo1


        ColapPanel1.Collapsed = True
        ColapPanel1.SendToBack()
        panSpecificatii.Refresh()
        Panel2.Refresh()
        ' Collapses the shared progress bar of the main window while this form sets up.
        frmWinDoc.getUniqueInstance().MultiProgressBar1.Height = 0


        'Atentie : Inainte de MySetup
        Select Case _modDeschidere
            Case frmIndicatoare.varModDeschidere.Normal
            Case frmIndicatoare.varModDeschidere.SaveAs
                dgvExplorer.ContextMenuStrip = Nothing
            Case Else
                trvIndicatoare.ContextMenuStrip = Nothing
                dgvExplorer.ContextMenuStrip = Nothing
        End Select

        Select Case _modDeschidere
            Case frmIndicatoare.varModDeschidere.Normal
                mySetup()
            Case frmIndicatoare.varModDeschidere.SaveAs
                ' SaveAs does not call mySetup here. It only reselects the previously remembered
                ' parent nodes on the SaveAs instance, and only when a list of them was given.
                If Not IsNothing(_coduriParintiTreeAnterior) Then
                    m_InstanceSaveAs.selectNoduri(_coduriParintiTreeAnterior)
                End If
            Case frmIndicatoare.varModDeschidere.SelectVar
                ' _cancelFill is set after the first setup, so later loads in SelectVar mode skip
                ' filling and re-docking the panels.
                If Not _cancelFill Then
                    mySetup()
                    Panel1.Dock = DockStyle.Left
                    Panel2.Dock = DockStyle.Fill
                    Panel3.Dock = DockStyle.Fill
                    dgvExplorer.Dock = DockStyle.Fill
                    panBtnOkGrid.SendToBack()
                    _cancelFill = True
                End If

            Case Else
                MessageBox.Show("Parametru incorect pentru formular: " & _modDeschidere.ToString & vbCrLf & Environment.StackTrace, "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
        End Select

        ' Closes the timing started at the top of this handler under the label "Deschidere
        ' indicatoare".
        frmWinDocBase.frmCronometru_stopCronometrare("Deschidere indicatoare")
    End Sub

#End Region

#Region "Functii & Subs"

    Public Sub mySetup()
        Cursor = Cursors.WaitCursor

        ' s is set to "-1" here, so the "-1" case sets the tree's top parent to -1. The first case
        ' maps the no-registry and no-value markers and "0" to 0.
        Dim s As String = "-1"
        Select Case s
            Case clsFormatareCheckBox.noRegistryString, clsFormatareCheckBox.noValueString, "0"
                trvIndicatoare.codParinteTop = 0
            Case "-1"
                trvIndicatoare.codParinteTop = -1
        End Select

        ColapPanel1.Collapsed = True


        trvIndicatoare.OrdonareNoduriInParinte = "Pozitie"
        ' The tree must be built first: it creates _dtTree, which the MIN(codNod) selection below
        ' reads.
        mySetupTree()
        mySetupList()
        ' Selects the node with the smallest encoded code in the tree table, without the behaviour
        ' that True turns on in mySetupTree.
        trvIndicatoare.selectNod(_dtTree.Compute("MIN(codNod)", ""), False)
        Cursor = Cursors.Default
    End Sub

    Private Sub mySetupTree()
        Dim da As SqlDataAdapter

        Dim whereClause As String

        ' Normal, SaveAs and SelectVar show only collection, indicator and chapter rows, filtered
        ' by image index. Any other mode applies no filter.
        Select Case _modDeschidere
            Case frmIndicatoare.varModDeschidere.Normal, frmIndicatoare.varModDeschidere.SaveAs, frmIndicatoare.varModDeschidere.SelectVar
                whereClause = " WHERE ImageIndex IN (" & _
                                                    enumImageIndexSTDTreeIndicatoare.Colectie & ", " & _
                                                    enumImageIndexSTDTreeIndicatoare.Indicator & ", " & _
                                                    enumImageIndexSTDTreeIndicatoare.Capitol & ")"
            Case Else
                whereClause = String.Empty
        End Select

        Dim getOmiteList As String

        Select Case _modDeschidere
            Case frmIndicatoare.varModDeschidere.SaveAs
                ' Only SaveAs passes "1" as the omit-list argument of the structure query.
                getOmiteList = "1"
            Case Else
                getOmiteList = String.Empty
        End Select

        ' The WHERE clause is placed on its own line after the generated query, and rows are
        ' sorted by Pozitie, then Denumire.
        da = New SqlDataAdapter(getSQLSStructura(False, True, getOmiteList) + vbCrLf + whereClause + " ORDER BY Pozitie, Denumire", utilDB.dataBaseConnectionString)
        
        ' A new table on each call, so rows from an earlier fill do not carry over.
        _dtTree = New DSDate.TreeViewSourceDataTable

        _dtTree.Clear()

        da.Fill(_dtTree)
        ' Negative codes stay in the table but are hidden from the default view.
        _dtTree.DefaultView.RowFilter = "codNod >= 0"
        trvIndicatoare.DataSource = _dtTree
        ' Selects the top parent code set in mySetup (-1 there), expands the first root node, then
        ' runs schimbaNod for the new selection.
        trvIndicatoare.selectNod(trvIndicatoare.codParinteTop, True)
        trvIndicatoare.Nodes(0).Expand()
        Me.schimbaNod()

    End Sub

#End Region

End Class
