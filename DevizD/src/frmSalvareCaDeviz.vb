' Runs a dialog that picks a target node in the investment tree and a name for a copy of an
' existing estimate. The constructor stores the source estimate code, and Load starts a timer
' whose single tick runs mySetup. mySetup reads the source's structure node and collection type,
' fixes the level the copy will have, fills the tree and selects the source node. AfterSelect sets
' the name box and enables OK, and OK checks for a same-named sibling. Each read of codDevizNou
' inserts a new estimate in its own transaction. Option Compare Text makes the name comparison in
' existaDevizulNou ignore case.
Option Compare Text
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Public Class frmSalvareCaDeviz
    ''' <summary>
    ''' Rows bound to the tree, filled once in mySetup; the source's name is looked up here by
    ''' codNod.
    ''' </summary>
    Dim _dtFolder As New DSDate.TreeViewSourceDataTable
    ''' <summary>
    ''' Deviz code of the estimate being copied, taken from the constructor and used only to query
    ''' the Deviz table.
    ''' </summary>
    Dim _codDevizIntitial As Long
    ''' <summary>
    ''' Level the copy gets. A selected node at this level is an existing estimate, so its parent
    ''' becomes the target; otherwise the selected node is the parent.
    ''' </summary>
    Dim _nivelStructuraDeviz As enum_NivelStructuri
    ''' <summary>
    ''' Marks the placeholder text "&lt;level&gt; Nou", so txtDenumire_Enter can tell it apart from
    ''' a name the user typed.
    ''' </summary>
    Dim _culoareDevizNou As System.Drawing.Color = Drawing.Color.Silver
    ''' <summary>
    ''' Codul devizului rezultat in urma salvarii cu acceasi denumire ca cel din sursa
    ''' </summary>
    Public ReadOnly Property codDevizNou() As Long
        Get
            Dim codDeviz As Long = 0
            Dim oCon As New SqlClient.SqlConnection(dataBaseConnectionString)
            Dim tranz As SqlClient.SqlTransaction
            ' When the name already exists among the siblings, the name is passed through
            ' Structura.getSimbolDenumire with the parent's code, and its returned Denumire is
            ' used instead of the typed text.
            If existaDevizulNou() Then
                oCon.Open()
                tranz = oCon.BeginTransaction
                Try
                    Dim codNodParinte As Long
                    ' Resolves the parent the same way existaDevizulNou does, so the duplicate
                    ' check and the insert target the same node.
                    If Me.treeInvestitii.SelectedDataSourceNode.DataSource.Nivel = _nivelStructuraDeviz Then
                        codNodParinte = CType(Me.treeInvestitii.SelectedDataSourceNode.Parent, DataSourceTreeNode).codNod
                    Else
                        codNodParinte = Me.treeInvestitii.SelectedDataSourceNode.codNod
                    End If
                    'returnez obiectul simbol-denumire alocat pentru codnodul respectiv
                    Dim sDenumire As String = Structura.getSimbolDenumire _
                    ("Structura", "codParinte", codNodParinte, "", "", "Simbol", "", "Denumire", Me.txtDenumire.Text.Trim, oCon, tranz).Denumire

                    ' The fifth argument is True only when the copy is a plain estimate (deviz); a
                    ' take-off copy passes False.
                    codDeviz = UtilInv.addDevizNou(codNodParinte, sDenumire.Trim, oCon, tranz, _nivelStructuraDeviz = enum_NivelStructuri.deviz, True, True)
                    'generezi noul cod pt structura investitionala
                    clsGetCod.SalvareCod()
                    tranz.Commit()
                Finally
                    ' This Rollback also runs after a successful Commit and then throws, and the
                    ' empty Catch absorbs that. If an exception occurs before Commit, it undoes
                    ' the insert.
                    Try
                        tranz.Rollback()
                    Catch ex As Exception
                    End Try
                    oCon.Close()
                End Try
                Return codDeviz
            Else
                oCon.Open()
                tranz = oCon.BeginTransaction
                Try
                    Dim codNodParinte As Long
                    If Me.treeInvestitii.SelectedDataSourceNode.DataSource.Nivel = _nivelStructuraDeviz Then
                        codNodParinte = CType(Me.treeInvestitii.SelectedDataSourceNode.Parent, DataSourceTreeNode).codNod
                    Else
                        codNodParinte = Me.treeInvestitii.SelectedDataSourceNode.codNod
                    End If

                    ' Names are unique here, so the trimmed text is used directly.
                    codDeviz = UtilInv.addDevizNou(codNodParinte, Me.txtDenumire.Text.Trim, oCon, tranz, _nivelStructuraDeviz = enum_NivelStructuri.deviz, True, True)

                    'generezi noul cod pt structura investitionala
                    clsGetCod.SalvareCod()
                    tranz.Commit()
                    oCon.Close()
                Finally
                    Try
                        tranz.Rollback()
                    Catch ex As Exception
                    End Try
                    ' Closing a second time after the Close in the Try is harmless for a
                    ' SqlConnection.
                    oCon.Close()
                End Try
                Return codDeviz
            End If
        End Get
    End Property

    ''' <summary>
    ''' Only stores the code; all database work waits for the timer tick.
    ''' </summary>
    Public Sub New(ByVal codDevizIntitial As Long)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        _codDevizIntitial = codDevizIntitial
        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        Me.txtDenumire.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
    End Sub

    Private Sub mySetup()
        Me.treeInvestitii.AfiseazaWBS = SetariFormatare.Afiseaza_WBS
        'preiau devizul initial
        Dim dataAdapter As SqlClient.SqlDataAdapter
        ' This local shadows the field and holds the Structura node code, not the Deviz code,
        ' because tree nodes are keyed by codStructura.
        Dim codDevizIntitial As Long = Optim.getLongValue(utilDB.executeScalar("SELECT codStructura FROM Deviz WHERE codDeviz=" & _codDevizIntitial))
        Dim strSQL As String
        ' The collection type picks the tree SQL and also filters the rows to that type.
        Dim tipFereastraInv As enum_TipFereastraInvestitii = CType(utilDB.executeScalar("SELECT TipColectie  FROM Deviz WHERE codDeviz=" & _codDevizIntitial), enum_TipFereastraInvestitii)
        '_nivelStructuraDeviz determina nodul parinte pt care sunt selectate fisele de deviz
        _nivelStructuraDeviz = enum_NivelStructuri.deviz
        ' Estimates and take-offs stand in the offers, contracts and take-offs windows, whose kind
        ' is their TipColectie; the copy takes the level of the one copied (a take-off stays one).
        ' Other collection types are not supported; the dialog closes with Cancel after the message.
        Select Case tipFereastraInv
            Case enum_TipFereastraInvestitii.Oferte, enum_TipFereastraInvestitii.Contracte, enum_TipFereastraInvestitii.Antemasuratoare
                Dim cmdNivel As New SqlClient.SqlCommand("SELECT Nivel FROM Structura WHERE codStructura=@cod", New SqlClient.SqlConnection(dataBaseConnectionString))
                cmdNivel.Parameters.AddWithValue("@cod", codDevizIntitial)
                cmdNivel.Connection.Open()
                ' Nivel of the source node becomes the copy's level, overriding the deviz default
                ' set above.
                _nivelStructuraDeviz = CType(Optim.getLongValue(cmdNivel.ExecuteScalar()), enum_NivelStructuri)
                cmdNivel.Connection.Close()
            Case Else
                MessageBox.Show("Se pot salva ca doar devizele si antemasuratorile!!!")
                ' Setting DialogResult on the modal form closes it, and the Return skips filling
                ' the tree.
                Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Return
        End Select
        ' Keeps container levels up to devizLucrari, plus rows at the copy's level of the same
        ' collection type. The source node therefore satisfies this filter, which the name lookup
        ' below depends on.
        strSQL = _
        "   SELECT * " & _
        vbCrLf & "   FROM (" & UtilInv.getSQLSFillInvestitii(False, True, tipFereastraInv) & _
        ") AS SelInv " & _
        vbCrLf & "   WHERE (Nivel <= " & enum_NivelStructuri.devizLucrari & " OR Nivel=" & _nivelStructuraDeviz & ")" & _
        " AND TipColectie=" & tipFereastraInv
        dataAdapter = New SqlClient.SqlDataAdapter(strSQL, dataBaseConnectionString)
        dataAdapter.Fill(Me._dtFolder)
        Me.treeInvestitii.DataSource = _dtFolder
        'inserez denumirea devizului ce trebuie copiat
        txtDenumire.Text = _dtFolder.FindBycodNod(codDevizIntitial).Denumire
        'selectez nodul pentru care se copiaza devizul
        Me.treeInvestitii.selectNod(codDevizIntitial)
    End Sub

    Private Sub frmSalvareCaDeviz_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Defers mySetup to the message loop, after Load has finished.
        TimerStart.Enabled = True
    End Sub

    Private Sub TimerStart_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TimerStart.Tick
        ' Disabled before the setup runs, so the setup runs only once.
        TimerStart.Enabled = False
        mySetup()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
    End Sub


    ''' <summary>
    ''' Verifica daca devizul pe care dorim sa-l salvam ca exista deja 
    ''' </summary>
    Private Function existaDevizulNou() As Boolean
        ' Looks only at direct children of the resolved parent. For example, a typed "Deviz A"
        ' matches an existing "deviz a".
        Dim nodParinte As DataSourceTreeNode
        If Me.treeInvestitii.SelectedDataSourceNode.DataSource.Nivel = _nivelStructuraDeviz Then
            nodParinte = CType(Me.treeInvestitii.SelectedDataSourceNode.Parent, DataSourceTreeNode)
        Else
            nodParinte = Me.treeInvestitii.SelectedDataSourceNode
        End If
        For Each nod As DataSourceTreeNode In nodParinte.Nodes
            If nod.DataSource.Denumire = Me.txtDenumire.Text.Trim Then
                Return True
            End If
        Next
        Return False
    End Function

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If existaDevizulNou() Then
            ' Yes closes with OK, and codDevizNou then takes the getSimbolDenumire path. No closes
            ' with Cancel, and Cancel leaves the dialog open. A YesNoCancel box never returns
            ' Abort, Retry or Ignore.
            Select Case MessageBox.Show("In obiectul selectat exista deja un deviz cu denumirea selectata. Doriti sa incrementam cu [1] denumirea", "Intrebare", MessageBoxButtons.YesNoCancel)
                Case Windows.Forms.DialogResult.Yes
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                Case Windows.Forms.DialogResult.No
                    Me.DialogResult = Windows.Forms.DialogResult.Cancel
                Case Windows.Forms.DialogResult.Cancel
                Case Windows.Forms.DialogResult.Abort
                Case Windows.Forms.DialogResult.Retry
                Case Windows.Forms.DialogResult.Ignore
            End Select
        Else
            Me.DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub

    Private Sub treeInvestitii_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeInvestitii.AfterSelect
        ' At the copy's level the node is an existing estimate, so its real name is shown in
        ' black.
        If Me.treeInvestitii.SelectedDataSourceNode.DataSource.Nivel = _nivelStructuraDeviz Then
            txtDenumire.Text = Me.treeInvestitii.SelectedDataSourceNode.DataSource.Denumire
            txtDenumire.ForeColor = Drawing.Color.Black
            Me.btnOK.Enabled = True
        ElseIf Me.treeInvestitii.SelectedDataSourceNode.DataSource.Nivel > 100 Then
            txtDenumire.Text = _nivelStructuraDeviz.ToString & " Nou"
            txtDenumire.ForeColor = _culoareDevizNou
            Me.btnOK.Enabled = True
        ElseIf Me.treeInvestitii.SelectedDataSourceNode.DataSource.Nivel > 0 AndAlso Me.treeInvestitii.SelectedDataSourceNode.DataSource.Nivel < 100 AndAlso Me.treeInvestitii.SelectedDataSourceNode.DataSource.Denumire.StartsWith("#") Then
            txtDenumire.Text = _nivelStructuraDeviz.ToString & " Nou"
            txtDenumire.ForeColor = _culoareDevizNou
            Me.btnOK.Enabled = True
        Else
            Me.btnOK.Enabled = False
        End If

    End Sub

    Private Sub txtDenumire_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDenumire.Enter
        'daca culoare este gri stergo si lasa negru
        If txtDenumire.ForeColor = _culoareDevizNou AndAlso txtDenumire.Text = _nivelStructuraDeviz.ToString & " Nou" Then
            txtDenumire.ForeColor = Drawing.Color.Black
            txtDenumire.Text = ""
        End If
    End Sub


End Class
