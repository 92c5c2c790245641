' Loads one of four hierarchical sources (indicators, investments, investment templates or
' resources) into a tree and lets the user pick nodes by checkbox or by selection, closing with OK
' once the pick is valid. The constructor fixes the source and the auto-close flag. On Load a
' timer fires once and runs Mysetup, which fills the shared _dtTree table from SQL, binds it to
' the matching tree and leaves only that tree's tab visible. trvSelectat maps the source to its
' tree for both Mysetup and the OK handler. The public fields are read only when Mysetup runs, so
' callers set them before showing the form and read results through DateTree.
Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.EFDate
Public Class frmTreeCuCheck

    Public Enum enum_SursaTree
        Investitii
        Indicatoare
        Resurse
        InvestitiiSabloane
    End Enum

    Private _sursa As enum_SursaTree
    Private _inchidDacaUnSingurNod As Boolean
    Public _TipFereastraInvestitii As Utilitare.enum_TipFereastraInvestitii = enum_TipFereastraInvestitii.Indicatoare
    ''' <summary>
    ''' Upper bound on Nivel for both investment sources; the Investitii source ignores it when
    ''' _conditieNivel is set.
    ''' </summary>
    Public _nivelMaximSelectie As Long = 1001
    ''' <summary>
    ''' In selection mode, the OK handler requires the chosen row's Nivel to equal this value.
    ''' </summary>
    Public _nivelPermisSelectie As Long = 0
    ''' <summary>
    ''' One table serves every source; each branch clears it before filling, and the SQL adds a
    ''' Checked column that starts at 0.
    ''' </summary>
    Private _dtTree As New DataSourceComponents.DSDate.TreeViewSourceDataTable
    ''' <summary>
    ''' When non-empty, this text goes into the WHERE clause inside parentheses and replaces the
    ''' Nivel bound.
    ''' </summary>
    Public _conditieNivel As String = String.Empty

    Public ReadOnly Property DateTree() As DataSourceComponents.DSDate.TreeViewSourceDataTable
        Get
            Return _dtTree
        End Get
    End Property
    ''' <summary>
    ''' The Resurse and InvestitiiSabloane sources keep the window title set in the designer.
    ''' </summary>
    Public Sub New(ByVal sursa As enum_SursaTree, ByVal inchidDacaUnSingurNod As Boolean)
        InitializeComponent()
        Me._sursa = sursa
        Me._inchidDacaUnSingurNod = inchidDacaUnSingurNod

        Select Case _sursa
            Case enum_SursaTree.Indicatoare
                Me.Text = "Preluarea normelor din indicatoare"
            Case enum_SursaTree.Investitii
                Me.Text = "Preluarea normelor din investitii"
            Case enum_SursaTree.Resurse

        End Select
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub

    Private Sub Mysetup()
        Dim sql As String = ""

        Select Case _sursa
            Case frmTreeCuCheck.enum_SursaTree.Indicatoare
                Dim f As frmIndicatoare = frmIndicatoare.getInstance
                'se spala cuprostia cu date si se iau doar in mod simplificat datele de baza in vederea executiei
                sql = frmIndicatoare.getSQLSStructura(False, False, String.Empty)

                ' The wrapping subselect adds Checked = 0, so every checkbox starts cleared.
                sql = "SELECT I.*, 0 AS Checked FROM (" & vbCrLf & _
                       "   " & sql & _
                       ") AS I"
                Dim da As New SqlClient.SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                _dtTree.Clear()
                da.Fill(_dtTree)
                trvIndicatoare.DataSource = _dtTree
                TabControl1.TabPages.Clear()
                TabControl1.TabPages.Add(tbpagIndicatoare)
            Case frmTreeCuCheck.enum_SursaTree.Investitii
                sql = "SELECT Inv.*, 0 AS Checked FROM (" & _
                      UtilInv.getSQLSFillInvestitii(True, True, _TipFereastraInvestitii, False, False, "", True, False) & _
                      ") Inv  " & _
                      " WHERE "
                ' With the defaults (an empty condition and a bound of 1001), the filter reads
                ' "Nivel <= 1001 AND codNod NOT IN (3,5,50,51,52)".
                If String.IsNullOrEmpty(_conditieNivel) Then
                    sql = sql & "Nivel <= " & _nivelMaximSelectie
                Else
                    sql = sql & "(" & _conditieNivel & ")"
                End If

                sql = sql & " AND codNod NOT IN (3,5,50,51,52)"

                Dim da As New SqlClient.SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                _dtTree.Clear()
                da.Fill(_dtTree)
                ' Pozitie is shown only when it is between 1 and 999; for example, 12 is shown,
                ' while 0 or 1000 gives an empty string.
                _dtTree.PozitieConcatenatColumn.Expression = "iif(Pozitie>0 AND Pozitie<1000, Pozitie, '')"
                trvInvestitii.AfiseazaPozitieConcatenat = True
                trvInvestitii.DataSource = _dtTree

                TabControl1.TabPages.Clear()
                TabControl1.TabPages.Add(tbpagInvestitii)
            Case frmTreeCuCheck.enum_SursaTree.InvestitiiSabloane
                ' The templates query excludes only codNod 3 and 5, and it always uses the numeric
                ' bound, never _conditieNivel.
                Dim x As String() = _
                        {"SELECT Inv.*, 0 AS Checked FROM (", _
                          UtilInv.getSQLSFillInvestitii(True, True, _TipFereastraInvestitii, False, False, "", True, False), _
                          ") Inv  " & _
                          " WHERE " & _
                          "Nivel <= ", CStr(_nivelMaximSelectie), _
                          " AND codNod NOT IN (3,5)"}
                sql = String.Concat(x)

                Dim da As New SqlClient.SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                _dtTree.Clear()
                da.Fill(_dtTree)
                ' Rows whose collection type does not match the window type are removed; any other
                ' window type keeps all rows.
                If _TipFereastraInvestitii = enum_TipFereastraInvestitii.Indicatoare Then
                    For Each dr As DataRow In _dtTree.Select("TipColectie<>" & enum_TipColectie.Indicator)
                        dr.Delete()
                    Next
                ElseIf _TipFereastraInvestitii = enum_TipFereastraInvestitii.Locatii Then
                    For Each dr As DataRow In _dtTree.Select("TipColectie<>" & enum_TipColectie.Locatie)
                        dr.Delete()
                    Next
                End If
                ' Delete only marks the rows, and AcceptChanges drops them before the table is
                ' bound to the tree.
                _dtTree.AcceptChanges()
                _dtTree.PozitieConcatenatColumn.Expression = "iif(Pozitie>0 AND Pozitie<1000, Pozitie, '')"
                trvInvestitii.AfiseazaPozitieConcatenat = True
                trvInvestitii.DataSource = _dtTree

                TabControl1.TabPages.Clear()
                TabControl1.TabPages.Add(tbpagInvestitii)
            Case frmTreeCuCheck.enum_SursaTree.Resurse
                Dim f As frmResurse = frmResurse.getInstance
                sql = f.getSQLTreeResurse1()
                Dim da As New SqlClient.SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
                _dtTree.Clear()
                da.Fill(_dtTree)
                trvResurse.DataSource = _dtTree
                TabControl1.TabPages.Clear()
                TabControl1.TabPages.Add(tbpagResurse)
        End Select

        ' A single root node with no children is selected automatically, and setting DialogResult
        ' to OK closes the dialog without waiting for the user.
        If _inchidDacaUnSingurNod Then
            If trvSelectat.Nodes.Count = 1 AndAlso _
                trvSelectat.Nodes(0).Nodes.Count = 0 Then
                trvSelectat.SelectedNode = trvSelectat.Nodes(0)
                Me.DialogResult = Windows.Forms.DialogResult.OK
            End If
        End If


    End Sub

    Private ReadOnly Property trvSelectat() As dataSourceTreeView
        Get
            ' Both investment sources share trvInvestitii.
            Select Case _sursa
                Case enum_SursaTree.Indicatoare
                    Return trvIndicatoare
                Case enum_SursaTree.Investitii
                    Return trvInvestitii
                Case enum_SursaTree.InvestitiiSabloane
                    Return trvInvestitii
                Case enum_SursaTree.Resurse
                    Return trvResurse
                Case Else
                    Return Nothing
            End Select
        End Get

    End Property
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' The timer is disabled first, so Mysetup runs only on the first tick after Load.
        Timer1.Enabled = False
        Mysetup()

    End Sub


    Private Sub frmTreeCuCheck_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True

    End Sub

    ''' <summary>
    ''' In checkbox mode the table must hold at least one checked row. Otherwise a node must be
    ''' selected, and its bound row's Nivel must equal _nivelPermisSelectie. For example, with 101
    ''' allowed and a node of Nivel 100 selected, the user sees "…nivelul Obiect!".
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        With trvSelectat
            If (.CheckBoxes) Then
                If _dtTree.Select("Checked=TRUE").Length = 0 Then
                    MessageBox.Show("Trebuie sa bifati cel putin o colectie, investitie, obiect sau deviz!")
                    Return
                End If
            Else
                If IsNothing(trvSelectat.SelectedNode) Then
                    MessageBox.Show("Trebuie sa selectati un nod!")
                    Return
                End If
                If Not IsNothing(_nivelPermisSelectie) Then
                    Dim k As DataSourceComponents.DSDate.TreeViewSourceRow = CType(trvSelectat.SelectedDataSourceNode.DataSource, DataSourceComponents.DSDate.TreeViewSourceRow)
                    If k.Nivel <> _nivelPermisSelectie Then
                        If _nivelPermisSelectie = 101 Then
                            Dim nnn As String = "Obiect"
                            MessageBox.Show("Trebuie sa selectati un nod de pe nivelul " & nnn & "!")
                            Return
                        Else
                            ' Enum ToString gives the member name, or the bare number if no member
                            ' has that value.
                            Dim s As String = CType(_nivelPermisSelectie, enum_NivelStructuri).ToString()
                            MessageBox.Show("Trebuie sa selectati un nod de pe nivelul " & s & "!")
                            Return
                        End If
                    End If
                End If
            End If
        End With
        ' This line is reached only after every applicable check has passed.
        Me.DialogResult = Windows.Forms.DialogResult.OK

    End Sub

End Class
