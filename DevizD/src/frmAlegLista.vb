' A dialog that loads the resources linked to one resource list, shows them in a grid, and lets
' the user set a name filter, a UM filter and an optional default position. The Load handler runs
' fill, which queries the link table chosen by the list type, gathers the distinct units and binds
' the combo box. Saving rebuilds dvwLista's RowFilter from the two filters, checks the default
' position against that filter, then writes all three settings to Link_Variante_ListaResurse for
' every variant code given. _modificariFacute remembers a successful save so that Cancel still
' reports OK.
Option Compare Text
Option Explicit On
Option Strict On
#Region " Imports "

Imports GarneTo.Utilitare
Imports System.Data
Imports System.Data.SqlClient
Imports System.Math

#End Region

Public Class frmAlegLista
#Region " Proprietati "

    ''' <summary>
    ''' Placed verbatim inside an SQL IN (...) clause, so it must be a non-empty, comma-separated
    ''' list of variant codes.
    ''' </summary>
    Private _coduriVarianta As String
    ''' <summary>
    ''' One column, UM, holding each distinct unit found in dtResurse; it is the data source of
    ''' cmbUM.
    ''' </summary>
    Dim dtUM As DataTable = New DataTable
    ''' <summary>
    ''' Holds the query result (code, Denumire, UM, Pozitie) and backs both dgvResurse and dvwLista.
    ''' </summary>
    Dim dtResurse As DataTable = New DataTable("Resurse")
    Private lst As Lista
    ''' <summary>
    ''' Set only after an UPDATE has run, so closing with Cancel still returns OK and the caller
    ''' knows the database changed.
    ''' </summary>
    Private _modificariFacute As Boolean

#End Region

#Region " Getteri + Setteri "

    Public Property FiltruUM() As String
        Get
            ' The getter returns the combo text after utilDB.OptimizareStrForSql, and saveFilter
            ' puts that value into both the RowFilter and the UPDATE; the setter stores the raw
            ' text.
            Return utilDB.OptimizareStrForSql(cmbUM.Text, True)
        End Get
        Set(ByVal Value As String)
            cmbUM.Text = Value
        End Set
    End Property
    Public Property FiltruResurse() As String
        Get
            Return utilDB.OptimizareStrForSql(txtFiltrare.Text, True)
        End Get
        Set(ByVal Value As String)
            txtFiltrare.Text = Value
        End Set
    End Property

    ''' <summary>
    ''' Zero means no default position: if the box is checked and the spinner shows 3, this returns
    ''' 3; if it is unchecked, it returns 0 whatever the spinner shows. The setter must get a value
    ''' inside the spinner's Minimum and Maximum, or NumericUpDown throws.
    ''' </summary>
    Public Property PozitieImplicit() As Long
        Get
            If cbPozImplicit.Checked Then
                Return Convert.ToInt64(nudPozitieImplicit.Value)
            End If
            Return 0
        End Get
        Set(ByVal Value As Long)
            If Value = 0 Then
                cbPozImplicit.Checked = False
            Else
                cbPozImplicit.Checked = True
                nudPozitieImplicit.Value = Value
            End If

        End Set
    End Property

#End Region

#Region " Constructor "

    ''' <summary>
    ''' Only stores the list and the variant codes and applies colours; the data is loaded later, in
    ''' the Load handler.
    ''' </summary>
    Public Sub New(ByVal coduriVarianta As String, ByVal codLista As Long)


        InitializeComponent()

        lst = New Lista(codLista)
        _coduriVarianta = coduriVarianta

        SetariFormatare.FormateazaDataGridViewExport(dgvResurse)

        Panel2.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        txtFiltrare.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        nudPozitieImplicit.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        cmbUM.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        boxDenumire.BackColor = SetariFormatare.CuloareFundalTabeleEditabil


    End Sub

#End Region


#Region " Metode Private "

    ''' <summary>
    ''' The order matters: fillUM reads dtResurse, and the TextChanged handlers are attached last so
    ''' that binding the combo in setGridCbo does not turn the save button on.
    ''' </summary>
    Private Sub fill()
        fillResurseLista()
        fillUM()
        setGridCbo()
        AddHandler txtFiltrare.TextChanged, AddressOf txtFiltrare_TextChanged
        AddHandler cmbUM.TextChanged, AddressOf cmbUM_TextChanged
    End Sub
    Private Sub fillResurseLista()
        Dim da As SqlDataAdapter
        Dim Select_Com As String
        ' TipLista 1 to 4 picks the material, labour, machine or transport link table. Every query
        ' returns the columns Denumire, UM and Pozitie, which later code looks up by name, sorted
        ' by Pozitie.
        Select Case lst.TipLista
            Case 1 To 4
                Select Case lst.TipLista
                    Case 1
                        Select_Com = _
                        "SELECT     MaterialTehnologic.codMaterial, MaterialTehnologic.Denumire, MaterialTehnologic.UM, Link_ListaResurse_Material.Pozitie" & vbCrLf & _
                        "FROM         Link_ListaResurse_Material INNER JOIN" & vbCrLf & _
                        "                      MaterialTehnologic ON Link_ListaResurse_Material.codMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
                        "WHERE     (Link_ListaResurse_Material.codListaResurse = " & lst.codLista & ")" & vbCrLf & _
                        "ORDER BY Link_ListaResurse_Material.Pozitie"
                    Case 2
                        Select_Com = _
                        "SELECT     Manopera.codManopera, Manopera.Denumire, Manopera.UM, Link_ListaResurse_Manopera.Pozitie" & vbCrLf & _
                        "FROM         Link_ListaResurse_Manopera INNER JOIN" & vbCrLf & _
                        "                      Manopera ON Link_ListaResurse_Manopera.codManopera = Manopera.codManopera" & vbCrLf & _
                        "WHERE     (Link_ListaResurse_Manopera.codListaResurse = " & lst.codLista & ")" & vbCrLf & _
                        "ORDER BY Link_ListaResurse_Manopera.Pozitie"
                    Case 3
                        Select_Com = _
                        "SELECT     Utilaj.codUtilaj, Utilaj.Denumire, Utilaj.UM, Link_ListaResurse_Utilaj.Pozitie" & vbCrLf & _
                        "FROM         Link_ListaResurse_Utilaj INNER JOIN" & vbCrLf & _
                        "                      Utilaj ON Link_ListaResurse_Utilaj.codUtilaj = Utilaj.codUtilaj" & vbCrLf & _
                        "WHERE     (Link_ListaResurse_Utilaj.codListaResurse = " & lst.codLista & ")" & vbCrLf & _
                        "ORDER BY Link_ListaResurse_Utilaj.Pozitie"
                    Case 4
                        Select_Com = _
                        "SELECT     Transport.codTransport, Transport.Denumire, Transport.UM, Link_ListaResurse_Transport.Pozitie" & vbCrLf & _
                        "FROM         Link_ListaResurse_Transport INNER JOIN" & vbCrLf & _
                        "                      Transport ON Link_ListaResurse_Transport.codTransport = Transport.codTransport" & vbCrLf & _
                        "WHERE     (Link_ListaResurse_Transport.codListaResurse = " & lst.codLista & ")" & vbCrLf & _
                        "ORDER BY Link_ListaResurse_Transport.Pozitie"
                End Select
            Case Else
                Select_Com = "ERR"
        End Select
        da = New SqlDataAdapter(Select_Com, utilDB.dataBaseConnectionString)
        ' Fill creates the columns of dtResurse from the result set.
        da.Fill(dtResurse)
        dgvResurse.DataSource = dtResurse
        ' dvwLista wraps the same table, so its RowFilter expression is written against these
        ' columns.
        dvwLista.Table = dtResurse
    End Sub
    Private Sub fillUM()
        Dim nr_row As DataRow
        dtUM.Columns.Add("UM")
        For Each nr_row In dtResurse.Rows
            ' Adds a unit only when it is not present yet; for example, the rows m, kg, m give two
            ' units, m and kg.
            If dtUM.Select("UM = '" & nr_row("UM").ToString & "'").Length = 0 Then
                dtUM.Rows.Add(New Object() {nr_row("UM").ToString})
            End If
        Next
    End Sub
    Private Sub setGridCbo()
        dgvResurse.DataSource = dtResurse

        Dim col As DataGridViewColumn
        For Each col In dgvResurse.Columns
            col.AutoSizeMode = DataGridViewAutoSizeColumnMode.AllCells
        Next

        ' Setting DataSource moves the text to the first item, so any filter set earlier through
        ' FiltruUM is saved here and put back afterwards.
        Dim filtruUMSalvat As String = cmbUM.Text
        cmbUM.DataSource = dtUM
        cmbUM.DisplayMember = "UM"
        cmbUM.ValueMember = "UM"
        cmbUM.Text = filtruUMSalvat
    End Sub
    Private Function saveFilter() As Boolean
        ' The filter is rebuilt from scratch. The name condition is added when either filter is
        ' set, and the UM equality only when a unit is chosen.
        dvwLista.RowFilter = ""
        If FiltruResurse.Length > 0 OrElse FiltruUM.Length > 0 Then
            utilDB.addConditieLaDvw(dvwLista.RowFilter, utilDB.stringLike("Denumire", FiltruResurse, True))
            If FiltruUM.Length > 0 Then utilDB.addConditieLaDvw(dvwLista.RowFilter, "UM = '" & FiltruUM & "'")
        End If

        ' valid reads the RowFilter built just above, so this order must be kept.
        If valid() Then


            ' A single statement updates every variant in _coduriVarianta; PozitieImplicit writes
            ' 0 when no default position is set.
            Dim updCom As String = _
            "UPDATE    Link_Variante_ListaResurse" & vbCrLf & _
            "SET              FiltruResurse = '" & FiltruResurse & "', FiltruUM = '" & FiltruUM & "'" & vbCrLf & _
            ", PozitieImplicit = " & PozitieImplicit & vbCrLf & _
            "WHERE     (codVarianta IN (" & _coduriVarianta & "))" & vbCrLf

            utilDB.executeNonQuery(updCom)

            _modificariFacute = True
            ' After a successful save, the save button stays hidden until the next edit.
            activareBtnSalvare(False)

            Return True

        End If

        ' On failure the error stays on the spinner and the dialog remains open.
        Return False

    End Function
    ''' <summary>
    ''' The checks run in order. With positions 1, 2 and 5: a value of 7 fails the first (7 &gt; 5),
    ''' 3 fails the second (no row), and 2 fails the third if row 2 is excluded by the current
    ''' filter. An empty table gives DBNull for Max and fails. When the box is unchecked, the result
    ''' is always True.
    ''' </summary>
    Private Function valid() As Boolean
        If cbPozImplicit.Checked Then
            Dim filtruPoz As Long = CLng(nudPozitieImplicit.Value)
            Dim maxPoz As Object = dtResurse.Compute("Max(Pozitie)", "")
            If IsDBNull(maxPoz) OrElse filtruPoz > CLng(maxPoz) Then
                ErrorProvider1.SetError(nudPozitieImplicit, "Alegeti o valoare mai mica sau egala cu pozitia maxima")
                Return False
            End If
            If dtResurse.Select("Pozitie = " & filtruPoz).Length = 0 Then
                ErrorProvider1.SetError(nudPozitieImplicit, "Alegeti o pozitie pentru care exista resursa")
                Return False
            End If
            ' Works on a local copy of the string, so dvwLista's own filter is left unchanged.
            Dim filtru As String = dvwLista.RowFilter
            utilDB.addConditieLaDvw(filtru, "Pozitie = " & PozitieImplicit)
            If dtResurse.Select(filtru).Length = 0 Then
                ErrorProvider1.SetError(nudPozitieImplicit, "Resursa de pe pozitia selectata nu se gaseste printre resursele care corespund filtrului")
                Return False
            End If
        End If
        Return True

    End Function
    ''' <summary>
    ''' True shows and enables the save button and clears the spinner's error; False only hides it
    ''' and keeps any error shown.
    ''' </summary>
    Private Sub activareBtnSalvare(ByVal activare As Boolean)

        btnSalvareFiltru.Enabled = activare
        btnSalvareFiltru.Visible = activare
        If activare Then
            ErrorProvider1.SetError(nudPozitieImplicit, "")
        End If

    End Sub

    Private Sub desenareGrid()

        Dim nr_row As DataGridViewRow
        For Each nr_row In dgvResurse.Rows
            ' Pozitie is converted to Decimal to compare with the spinner's Decimal value. The
            ' matching row turns blue only while the box is checked, and every other row is reset
            ' to black.
            If CDec(nr_row.Cells("Pozitie").Value) = nudPozitieImplicit.Value Then
                If cbPozImplicit.Checked Then
                    nr_row.DefaultCellStyle.ForeColor = Color.Blue
                Else
                    nr_row.DefaultCellStyle.ForeColor = Color.Black
                End If
            Else
                nr_row.DefaultCellStyle.ForeColor = Color.Black
            End If

        Next

    End Sub
#End Region

#Region " Event Handlers "

    Private Sub frmAlegLista_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The title comes from the list, then the data is loaded.
        Me.Text = lst.Denumire
        fill()
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Setting DialogResult closes the modal form, so it closes only when the save succeeds.
        If saveFilter() Then
            Me.DialogResult = DialogResult.OK
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' A save made earlier through the save button still counts as a change, so the caller gets
        ' OK.
        If _modificariFacute Then
            Me.DialogResult = DialogResult.OK
        Else
            Me.DialogResult = DialogResult.Cancel
        End If


    End Sub

    Private Sub btnSalvareFiltru_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSalvareFiltru.Click
        ' Saves without closing; on failure the message is shown by ErrorProvider1.
        saveFilter()
    End Sub

    ''' <summary>
    ''' Attached in fill, not through Handles, so it does not fire while the form is being set up.
    ''' </summary>
    Private Sub txtFiltrare_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        activareBtnSalvare(True)
    End Sub

    Private Sub cmbUM_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        activareBtnSalvare(True)
    End Sub


    ''' <summary>
    ''' Shows the spinner only while a default position is used, and recolours the grid.
    ''' </summary>
    Private Sub cbPozImplicit_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPozImplicit.CheckedChanged
        nudPozitieImplicit.Enabled = cbPozImplicit.Checked
        nudPozitieImplicit.Visible = cbPozImplicit.Checked
        activareBtnSalvare(True)
        desenareGrid()
    End Sub

    Private Sub nudPozitieImplicit_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nudPozitieImplicit.ValueChanged
        activareBtnSalvare(True)
        desenareGrid()
    End Sub

    ''' <summary>
    ''' Colours are reapplied on every repaint, so they stay correct after data binding or
    ''' scrolling.
    ''' </summary>
    Private Sub dgvResurse_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles dgvResurse.Paint
        desenareGrid()
    End Sub


#End Region

End Class
