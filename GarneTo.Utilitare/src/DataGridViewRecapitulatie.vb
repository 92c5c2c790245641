''' <summary>
''' Shows a recap sheet in a bound grid, made of level headers, coefficient rows and level totals,
''' all computed from four base amounts plus material weight and labour hours passed to Setup. Setup
''' stores the caller's coefficient table, a working copy of it, the level table and the inputs.
''' fillGridExemplu then rebuilds _dtExemplu level by level, and each level's total feeds the next
''' level's percentages. The grid binds to a filtered, sorted view of that table. Value edits are
''' written to both coefficient tables, reported through events and followed by a full rebuild,
''' while double-clicks collapse a level.
''' </summary>
Public Class DataGridViewRecapitulatie
    Inherits DataGridViewExport

    ''' <summary>
    ''' Table passed to Setup, kept so value, type and position edits can be written back to the
    ''' caller's rows as well as to the working copy.
    ''' </summary>
    Private _dtIndiciCoeficientiSursa As New dsIndiciRecapitulatii.IndiciCoeficientiDataTable
    ''' <summary>
    ''' Working copy made in Setup; fillGridExemplu reads coefficients only from it, so each edit
    ''' must reach it before the grid is rebuilt.
    ''' </summary>
    Private _dtIndiciCoeficienti As dsIndiciRecapitulatii.IndiciCoeficientiDataTable
    ''' <summary>
    ''' Level rows keyed by recap and level; every level that gets a header or coefficients needs a
    ''' row here, because its name and Expanded flag are read without a null check.
    ''' </summary>
    Public _dtNiveluri As dsIndiciRecapitulatii.NiveluriDataTable
    ''' <summary>
    ''' Rows bound to the grid, declared WithEvents so ColumnChanged can report coefficient position
    ''' changes. It can hold rows of several recaps, which the view filter separates by
    ''' codRecapitulatie.
    ''' </summary>
    Public WithEvents _dtExemplu As New dsIndiciRecapitulatii.ExempluDataTable
    Public _codRecapitulatie As Long
    ''' <summary>
    ''' Inputs from Setup. The four amounts seed the level-0 input row and the first level's
    ''' percentages; weight and hours are never recomputed, so coefficients applied to them use
    ''' these original figures at every level.
    ''' </summary>
    Private _valoareMaterial As Decimal
    Private _valoareManopera As Decimal
    Private _valoareUtilaj As Decimal
    Private _valoareTransport As Decimal
    Private _valoareGreutateMateriale As Decimal
    Private _valoareOreManopera As Decimal

    ''' <summary>
    ''' Row kind stored in the TipRand column. Its numeric order also drives the view sort, so
    ''' within a level the header (1) comes before coefficients (2) and the total (3); the last
    ''' three members are aliases of those same values.
    ''' </summary>
    Public Enum TipRandExemplu
        DateIntrare = 0
        AntetNivel = 1
        Coeficient = 2
        Total = 3
        Denumire = AntetNivel
        IndiceCoeficirent = Coeficient
        TotalDenumire = Total
    End Enum

    ''' <summary>
    ''' Matches the hard-coded upper bound of the level loop in fillGridExemplu.
    ''' </summary>
    Public Const nrMaxNiveluri As Integer = 6
    ''' <summary>
    ''' CodIndice values of generated rows are built from this so they stay apart: the input row
    ''' uses 999999999, headers 1000000000 plus the level (level 2 gives 1000000002) and totals
    ''' 3000000000 plus the level.
    ''' </summary>
    Public Const multiplicatorIndex As Long = 1000000000
    Public Const indexDateIntrare As Long = 999999999
    Public Const indexAntetNivel As Long = 1 * multiplicatorIndex
    Public Const indexTotal As Long = 3 * multiplicatorIndex

    ''' <summary>
    ''' Columns are created before the designer code runs; they are attached to the grid only later,
    ''' by Setup.
    ''' </summary>
    Sub New()
        initializareColoane()
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
    End Sub

    Private ReadOnly Property UltimulRandTotal() As dsIndiciRecapitulatii.ExempluRow
        Get
            ' Finds the total rows of the current recap. With none it returns Nothing, which the
            ' Total properties turn into 0 by catching the resulting NullReferenceException.
            Dim randuri As DataRow() = _dtExemplu.Select(_dtExemplu.codRecapitulatieColumn.ColumnName & " = " & _codRecapitulatie & " AND " & _
                                                         _dtExemplu.TipRandColumn.ColumnName & " = " & TipRandExemplu.Total)
            If randuri.Length = 0 Then Return Nothing
            ' Takes the last match in the order Select returns them.
            Return DirectCast(randuri(randuri.Length - 1), dsIndiciRecapitulatii.ExempluRow)
        End Get
    End Property

    ''' <summary>
    ''' Each Total property reads one amount from the row found by UltimulRandTotal, or gives 0
    ''' before Setup has built any totals.
    ''' </summary>
    Public ReadOnly Property TotalMaterial() As Decimal
        Get
            Try
                Return UltimulRandTotal.Material
            Catch ex As NullReferenceException
                Return 0
            End Try
        End Get
    End Property

    Public ReadOnly Property TotalManopera() As Decimal
        Get
            Try
                Return UltimulRandTotal.Manopera
            Catch ex As NullReferenceException
                Return 0
            End Try
        End Get
    End Property

    Public ReadOnly Property TotalUtilaj() As Decimal
        Get
            Try
                Return UltimulRandTotal.Utilaj
            Catch ex As NullReferenceException
                Return 0
            End Try
        End Get
    End Property

    Public ReadOnly Property TotalTransport() As Decimal
        Get
            Try
                Return UltimulRandTotal.Transport
            Catch ex As NullReferenceException
                Return 0
            End Try
        End Get
    End Property

    Public ReadOnly Property TotalGeneral() As Decimal
        Get
            Try
                Return UltimulRandTotal.Total
            Catch ex As NullReferenceException
                Return 0
            End Try
        End Get
    End Property


    Private _formatProcente As String = "#,#0.00"
    ''' <summary>
    ''' Setting the format also applies it to the value column; until the setter runs, that column
    ''' has no format of its own.
    ''' </summary>
    Public Property FormatProcente() As String
        Get
            Return _formatProcente
        End Get
        Set(ByVal value As String)
            _formatProcente = value
            dgcolValoare.DefaultCellStyle.Format = value
        End Set
    End Property

    Private _formatValori As String = "#,#0.00"
    ''' <summary>
    ''' Applies one format to all five amount columns; before the setter is called they keep the N2
    ''' and n2 formats set in initializareColoane.
    ''' </summary>
    Public Property FormatValori() As String
        Get
            Return _formatValori
        End Get
        Set(ByVal value As String)
            _formatValori = value
            dgcolMaterial.DefaultCellStyle.Format = value
            dgcolManopera.DefaultCellStyle.Format = value
            dgcolUtilaj.DefaultCellStyle.Format = value
            dgcolTransport.DefaultCellStyle.Format = value
            dgcolTotal.DefaultCellStyle.Format = value
        End Set
    End Property

    ''' <summary>
    ''' Reads the hidden TipRand cell and converts it to the enum; this is how grid-side code tells
    ''' header, coefficient and total rows apart.
    ''' </summary>
    Private ReadOnly Property TipRandCurentGridExemplu(ByVal dgvr As DataGridViewRow) As TipRandExemplu
        Get
            Return dgvr.Cells(dgcolTipRand.Name).Value
        End Get
    End Property

    Private ReadOnly Property TipRandCurentGridExemplu(ByVal RowIndex As Integer) As TipRandExemplu
        Get
            Return TipRandCurentGridExemplu(Rows(RowIndex))
        End Get
    End Property

    ''' <summary>
    ''' Uses the current row, so callers must make sure one exists.
    ''' </summary>
    Private ReadOnly Property TipRandCurentGridExemplu() As TipRandExemplu
        Get
            Return TipRandCurentGridExemplu(Me.CurrentRow)
        End Get
    End Property

    ''' <summary>
    ''' Returns the typed data row behind a grid row; this works only while the grid is bound to a
    ''' DataView, as Setup arranges.
    ''' </summary>
    Private Shared ReadOnly Property RandExemplu(ByVal dgvr As DataGridViewRow) As dsIndiciRecapitulatii.ExempluRow
        Get
            Return CType(DirectCast(dgvr.DataBoundItem, DataRowView).Row, dsIndiciRecapitulatii.ExempluRow)
        End Get
    End Property

    ''' <summary>
    ''' Builds all twelve column objects plus the header and row styles. The last four columns are
    ''' hidden but needed, because handlers read codRecapitulatie, CodIndice, Nivel and TipRand from
    ''' their cells by column name. Column-level ReadOnly here is only a default, since RowPrePaint
    ''' sets per-row and per-cell ReadOnly.
    ''' </summary>
    Private Sub initializareColoane()
        Dim dataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim dataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()

        Me.dgcolDenumire = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolValoare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTipValoare = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolMaterial = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolManopera = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolUtilaj = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTransport = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTotal = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCodRecapitulatie = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolCodIndice = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolNivel = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.dgcolTipRand = New System.Windows.Forms.DataGridViewTextBoxColumn()

        '
        'dgcolDenumire
        '
        Me.dgcolDenumire.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgcolDenumire.DataPropertyName = "Denumire"
        Me.dgcolDenumire.HeaderText = "Denumire"
        Me.dgcolDenumire.Name = "dgcolDenumire"
        ' Left editable at column level so RowPrePaint can open it for headers of levels above 3.
        Me.dgcolDenumire.ReadOnly = False
        Me.dgcolDenumire.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolValoare
        '
        Me.dgcolValoare.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolValoare.DataPropertyName = "Valoare"
        dataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        Me.dgcolValoare.DefaultCellStyle = dataGridViewCellStyle1
        Me.dgcolValoare.HeaderText = "Valoare"
        Me.dgcolValoare.Name = "dgcolValoare"
        Me.dgcolValoare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolTipValoare
        '
        Me.dgcolTipValoare.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolTipValoare.DataPropertyName = "TipValoare"
        Me.dgcolTipValoare.HeaderText = ""
        Me.dgcolTipValoare.Name = "dgcolTipValoare"
        Me.dgcolTipValoare.ReadOnly = True
        Me.dgcolTipValoare.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolMaterial
        '
        Me.dgcolMaterial.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolMaterial.DataPropertyName = "Material"
        dataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        dataGridViewCellStyle2.Format = "N2"
        dataGridViewCellStyle2.NullValue = Nothing
        Me.dgcolMaterial.DefaultCellStyle = dataGridViewCellStyle2
        Me.dgcolMaterial.HeaderText = "Material"
        Me.dgcolMaterial.Name = "dgcolMaterial"
        Me.dgcolMaterial.ReadOnly = True
        Me.dgcolMaterial.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolManopera
        '
        Me.dgcolManopera.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolManopera.DataPropertyName = "Manopera"
        dataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        dataGridViewCellStyle3.Format = "n2"
        Me.dgcolManopera.DefaultCellStyle = dataGridViewCellStyle3
        Me.dgcolManopera.HeaderText = "Manopera"
        Me.dgcolManopera.Name = "dgcolManopera"
        Me.dgcolManopera.ReadOnly = True
        Me.dgcolManopera.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolUtilaj
        '
        Me.dgcolUtilaj.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolUtilaj.DataPropertyName = "Utilaj"
        dataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        dataGridViewCellStyle4.Format = "N2"
        Me.dgcolUtilaj.DefaultCellStyle = dataGridViewCellStyle4
        Me.dgcolUtilaj.HeaderText = "Utilaj"
        Me.dgcolUtilaj.Name = "dgcolUtilaj"
        Me.dgcolUtilaj.ReadOnly = True
        Me.dgcolUtilaj.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolTransport
        '
        Me.dgcolTransport.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolTransport.DataPropertyName = "Transport"
        dataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        dataGridViewCellStyle5.Format = "N2"
        Me.dgcolTransport.DefaultCellStyle = dataGridViewCellStyle5
        Me.dgcolTransport.HeaderText = "Transport"
        Me.dgcolTransport.Name = "dgcolTransport"
        Me.dgcolTransport.ReadOnly = True
        Me.dgcolTransport.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolTotal
        '
        Me.dgcolTotal.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.AllCells
        Me.dgcolTotal.DataPropertyName = "Total"
        dataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.TopRight
        dataGridViewCellStyle6.Format = "N2"
        Me.dgcolTotal.DefaultCellStyle = dataGridViewCellStyle6
        Me.dgcolTotal.HeaderText = "Total"
        Me.dgcolTotal.Name = "dgcolTotal"
        Me.dgcolTotal.ReadOnly = True
        Me.dgcolTotal.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        'dgcolCodRecapitulatie
        '
        Me.dgcolCodRecapitulatie.DataPropertyName = "codRecapitulatie"
        Me.dgcolCodRecapitulatie.HeaderText = "codRecapitulatie"
        Me.dgcolCodRecapitulatie.Name = "dgcolCodRecapitulatie"
        Me.dgcolCodRecapitulatie.ReadOnly = True
        Me.dgcolCodRecapitulatie.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolCodRecapitulatie.Visible = False
        '
        'dgcolCodIndice
        '
        Me.dgcolCodIndice.DataPropertyName = "CodIndice"
        Me.dgcolCodIndice.HeaderText = "CodIndice"
        Me.dgcolCodIndice.Name = "dgcolCodIndice"
        Me.dgcolCodIndice.ReadOnly = True
        Me.dgcolCodIndice.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolCodIndice.Visible = False
        '
        'dgcolNivel
        '
        Me.dgcolNivel.DataPropertyName = "Nivel"
        Me.dgcolNivel.HeaderText = "Nivel"
        Me.dgcolNivel.Name = "dgcolNivel"
        Me.dgcolNivel.ReadOnly = True
        Me.dgcolNivel.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolNivel.Visible = False
        '
        'dgcolTipRand
        '
        Me.dgcolTipRand.DataPropertyName = "TipRand"
        Me.dgcolTipRand.HeaderText = "TipRand"
        Me.dgcolTipRand.Name = "dgcolTipRand"
        Me.dgcolTipRand.ReadOnly = True
        Me.dgcolTipRand.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.dgcolTipRand.Visible = False
        '
        'SetariColoane
        '
        dataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        ' The header font is taken from the grid's cell font at construction time, before the
        ' designer code runs.
        dataGridViewCellStyle7.Font = Me.DefaultCellStyle.Font
        dataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle7
        dataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        dataGridViewCellStyle8.Font = Me.DefaultCellStyle.Font
        dataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        dataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        dataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        dataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.RowHeadersDefaultCellStyle = dataGridViewCellStyle8
        ' Light gray background for all rows; RowPrePaint overrides it for headers and totals.
        dataGridViewCellStyle9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        dataGridViewCellStyle9.Font = Me.DefaultCellStyle.Font
        dataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        Me.RowsDefaultCellStyle = dataGridViewCellStyle9
    End Sub

    ''' <summary>
    ''' Clearing first lets Setup run again without duplicating columns. The order here is the
    ''' display order and fixes the column indices compared in CellValidating.
    ''' </summary>
    Private Sub AdaugaColoaneLaGrid()
        With Me.Columns
            .Clear()
            .AddRange(dgcolDenumire, _
                      dgcolValoare, _
                      dgcolTipValoare, _
                      dgcolMaterial, _
                      dgcolManopera, _
                      dgcolUtilaj, _
                      dgcolTransport, _
                      dgcolTotal, _
                      dgcolCodRecapitulatie, _
                      dgcolCodIndice, _
                      dgcolNivel, _
                      dgcolTipRand)
        End With
    End Sub

    ''' <summary>
    ''' The steps run in this order so columns exist before binding, the fields are set before
    ''' fillGridExemplu reads them, and the view's filter and sort are in place before the grid
    ''' binds to it.
    ''' </summary>
    Public Sub Setup(ByVal TabelCuCoeficienti As dsIndiciRecapitulatii.IndiciCoeficientiDataTable, _
                     ByVal TabelCuNiveluri As dsIndiciRecapitulatii.NiveluriDataTable, _
                     ByVal codRecapitulatie As Long, _
                     ByVal Material As Decimal, _
                     ByVal Manopera As Decimal, _
                     ByVal Utilaj As Decimal, _
                     ByVal Transport As Decimal, _
                     ByVal GreutateMateriale As Decimal, _
                     ByVal OreManopera As Decimal)

        AdaugaColoaneLaGrid()

        _dtIndiciCoeficientiSursa = TabelCuCoeficienti
        ' DataTable.Copy duplicates schema and rows, so edits to the copy do not show in the
        ' caller's table unless written to both, as the edit handlers do.
        _dtIndiciCoeficienti = DirectCast(TabelCuCoeficienti.Copy, dsIndiciRecapitulatii.IndiciCoeficientiDataTable) 'un fel de DeepClone.
        _dtNiveluri = TabelCuNiveluri
        _codRecapitulatie = codRecapitulatie
        _valoareMaterial = Material
        _valoareManopera = Manopera
        _valoareUtilaj = Utilaj
        _valoareTransport = Transport
        _valoareGreutateMateriale = GreutateMateriale
        _valoareOreManopera = OreManopera

        fillGridExemplu()

        ' Hides rows of other recaps and rows whose Vizibil is False, which is how collapsed
        ' levels disappear from the grid.
        _dtExemplu.DefaultView.RowFilter = "codRecapitulatie = " & _codRecapitulatie & " AND Vizibil = True"

        ' Sorting by level, then row kind, then position yields, for each level, the header, then
        ' the coefficients in position order, then the total.
        _dtExemplu.DefaultView.Sort = _dtExemplu.NivelColumn.ColumnName & ", " & _
                                      _dtExemplu.TipRandColumn.ColumnName & ", " & _
                                      _dtExemplu.PozitieInNivelColumn.ColumnName

        ' Because the grid is bound to the view, later changes to _dtExemplu (refills, Vizibil
        ' toggles, position swaps) show in the grid without rebinding.
        DataSource = _dtExemplu.DefaultView


    End Sub


    ''' <summary>
    ''' Rebuilds coefficient and input rows of the current recap and recalculates level totals.
    ''' Header and total rows are kept and updated in place, so they survive refills. It runs again
    ''' after every Valoare or TipValoare cell validation.
    ''' </summary>
    Private Sub fillGridExemplu()

        Dim where As String
        Dim sumaMaterial As Object
        Dim sumaManopera As Object
        Dim sumaUtilaj As Object
        Dim sumaTransport As Object
        Dim sumaGreutateMateriale As Object
        Dim sumaOreManopera As Object
        Dim row As DataRow

        ' Removes only coefficient and input rows of this recap; headers and totals stay and are
        ' updated below.
        where = _dtExemplu.codRecapitulatieColumn.ColumnName & " = " & _codRecapitulatie & " AND " & _
                _dtExemplu.TipRandColumn.ColumnName & " IN(" & TipRandExemplu.Coeficient & ", " & TipRandExemplu.DateIntrare & ")"
        For Each row In _dtExemplu.Select(where)
            row.Delete()
        Next

        ' The suma variables start at the inputs. After each summed level they hold that level's
        ' totals, so every level's percentages apply to the running amount left by the previous
        ' level.
        sumaMaterial = _valoareMaterial
        sumaManopera = _valoareManopera
        sumaUtilaj = _valoareUtilaj
        sumaTransport = _valoareTransport
        sumaGreutateMateriale = _valoareGreutateMateriale
        sumaOreManopera = _valoareOreManopera


        ' Recreates the input row at level 0, so the first level's total picks it up as its
        ' starting amount through where_nivtotal.
        If IsNothing(_dtExemplu.FindBycodRecapitulatieCodIndice(_codRecapitulatie, indexDateIntrare)) Then
            _dtExemplu.AddExempluRow(_codRecapitulatie, _
                                     indexDateIntrare, _
                                     0, _
                                     Integer.MinValue, _
                                     "", _
                                     "", _
                                     "", _
                                     sumaMaterial, _
                                     sumaManopera, _
                                     sumaUtilaj, _
                                     sumaTransport, _
                                     0, _
                                     0, _
                                     False)
        End If

        Dim Nivel As Integer = 1
        Dim where_c As String
        Dim listRow As List(Of dsIndiciRecapitulatii.ExempluRow)
        Dim row_c As dsIndiciRecapitulatii.IndiciCoeficientiRow
        Dim rowAntet As dsIndiciRecapitulatii.ExempluRow
        Dim rowCoef As dsIndiciRecapitulatii.ExempluRow

        Dim where_niv_prec, where_nivtotal, where_totaluri_niv As String
        Dim rowTotal As dsIndiciRecapitulatii.ExempluRow
        Dim ExistaTotalNivel As Boolean
        Dim where_sums As String
        Dim NivelTotalPrec As Integer = 0


        ' Walks levels 1 to 6. A level is handled when it has coefficients or is one of the first
        ' three; a skipped level leaves NivelTotalPrec and the suma values unchanged, so the next
        ' handled level builds on the last total produced.
        Do

            'preiau coeficientii care au acelasi nivel cu bucla curenta.
            listRow = New List(Of dsIndiciRecapitulatii.ExempluRow)
            ' Positions have the form level, dot, space, number, such as "2. 3". The LIKE pattern
            ' picks that level's rows, and Substring(2) later yields " 3", which converts to 3.
            where_c = _dtIndiciCoeficienti.PozitieColumn.ColumnName & " LIKE '" & Nivel & ". %' AND codRecapitulatie = " & _codRecapitulatie
            For Each row_c In _dtIndiciCoeficienti.Select(where_c)
                rowCoef = _dtExemplu.NewExempluRow
                With rowCoef
                    .codRecapitulatie = _codRecapitulatie
                    .CodIndice = row_c.CodIndice
                    .Nivel = Nivel
                    .PozitieInNivel = CType(row_c.Pozitie.Substring(2), Integer)
                    .Denumire = "       " & row_c.Denumire
                    .Valoare = row_c.Valoare
                    .TipValoare = row_c.TipValoare
                    ' Percentage flags add amount × value / 100, while unit flags add value × the
                    ' original weight or hours. Example: running material 1000, value 5 and weight
                    ' 200, with both flags on, gives 50 + 1000 = 1050.
                    .Material = IIf(row_c.AplicatMaterial, sumaMaterial * row_c.Valoare / 100, 0) + IIf(row_c.AplicatGreutateMaterial, sumaGreutateMateriale * row_c.Valoare, 0)
                    .Manopera = IIf(row_c.AplicatManopera, sumaManopera * row_c.Valoare / 100, 0) + IIf(row_c.AplicatOreManopera, sumaOreManopera * row_c.Valoare, 0)
                    .Utilaj = IIf(row_c.AplicatUtilaj, sumaUtilaj * row_c.Valoare / 100, 0)
                    .Transport = IIf(row_c.AplicatTransport, sumaTransport * row_c.Valoare / 100, 0)
                    .Total = .Material + .Manopera + .Utilaj + .Transport
                    .TipRand = TipRandExemplu.Coeficient
                    ' New coefficient rows take the level's Expanded state, so a collapsed level
                    ' stays collapsed after a rebuild.
                    .Vizibil = _dtNiveluri.FindBycodRecapitulatieNivel(_codRecapitulatie, Nivel).Expanded
                    listRow.Add(rowCoef)
                End With
            Next

            ' And binds tighter than OrElse, so this reads as: the level has coefficients, or it
            ' is level 3 or lower.
            If listRow.Count > 0 OrElse _
               listRow.Count = 0 And (Nivel <= 3) Then
                'daca nu am coeficienti, am antet de nivel doar pana la 
                If _dtExemplu.Select(_dtExemplu.codRecapitulatieColumn.ColumnName & " = " & _codRecapitulatie & _
                                     " AND " & _dtExemplu.TipRandColumn.ColumnName & " = " & TipRandExemplu.AntetNivel & _
                                     " AND " & _dtExemplu.NivelColumn.ColumnName & " = " & Nivel).Length = 0 Then

                    ' The header is created once per level and then kept; it starts visible
                    ' whatever the level's Expanded flag is.
                    rowAntet = _dtExemplu.NewExempluRow
                    With rowAntet
                        .codRecapitulatie = _codRecapitulatie
                        .CodIndice = indexAntetNivel + Nivel
                        .Nivel = Nivel
                        ' MinValue keeps the header first in the sort, and the ColumnChanged
                        ' handler ignores it.
                        .PozitieInNivel = Integer.MinValue
                        .Denumire = _dtNiveluri.FindBycodRecapitulatieNivel(_codRecapitulatie, Nivel).Denumire
                        .Vizibil = True
                        .TipRand = TipRandExemplu.AntetNivel
                        .TipValoare = String.Empty
                    End With
                    _dtExemplu.AddExempluRow(rowAntet)
                End If
            End If

            If listRow.Count > 0 Then
                For Each rowCoef In listRow
                    If IsNothing(rowCoef) Then Continue For
                    _dtExemplu.AddExempluRow(rowCoef)
                Next
            End If

            If listRow.Count > 0 OrElse _
               listRow.Count = 0 And (Nivel <= 3) Then

                ' An existing total is updated in place rather than replaced.
                ExistaTotalNivel = Not IsNothing(_dtExemplu.FindBycodRecapitulatieCodIndice(_codRecapitulatie, indexTotal + Nivel))
                ' The sum covers this level's non-total rows plus the previous handled level's
                ' total, or the level-0 input row for the first level. Example: input material
                ' 1000 and one level-1 coefficient of 10% give a level-1 total material of 1100,
                ' which level 2 then uses.
                where_niv_prec = _dtExemplu.NivelColumn.ColumnName & " = " & Nivel & _
                                 " AND " & _dtExemplu.TipRandColumn.ColumnName & " <> " & TipRandExemplu.Total
                where_nivtotal = _dtExemplu.NivelColumn.ColumnName & " = " & NivelTotalPrec & " AND " & _
                                 _dtExemplu.TipRandColumn.ColumnName & " IN (" & _
                                 TipRandExemplu.Total & ", " & _
                                 TipRandExemplu.DateIntrare & ")"

                where_totaluri_niv = _dtExemplu.codRecapitulatieColumn.ColumnName & " = " & _codRecapitulatie

                where_sums = "((" & where_nivtotal & ") OR (" & _
                             where_niv_prec & ")) AND (" & _
                             where_totaluri_niv & ")"

                ' Compute works on the table, not the filtered view, so hidden coefficients of
                ' collapsed levels still count. SUM returns DBNull when nothing matches.
                sumaMaterial = _dtExemplu.Compute("SUM(" & _dtExemplu.MaterialColumn.ColumnName & ")", where_sums)
                sumaManopera = _dtExemplu.Compute("SUM(" & _dtExemplu.ManoperaColumn.ColumnName & ")", where_sums)
                sumaUtilaj = _dtExemplu.Compute("SUM(" & _dtExemplu.UtilajColumn.ColumnName & ")", where_sums)
                sumaTransport = _dtExemplu.Compute("SUM(" & _dtExemplu.TransportColumn.ColumnName & ")", where_sums)

                If ExistaTotalNivel Then
                    rowTotal = _dtExemplu.FindBycodRecapitulatieCodIndice(_codRecapitulatie, indexTotal + Nivel)
                Else
                    rowTotal = _dtExemplu.NewExempluRow
                End If

                With rowTotal
                    .codRecapitulatie = _codRecapitulatie
                    .CodIndice = indexTotal + Nivel
                    .Nivel = Nivel
                    ' MaxValue keeps the total last in its level, and the ColumnChanged handler
                    ' ignores it.
                    .PozitieInNivel = Integer.MaxValue
                    ' The name is rebuilt from the level table on every refill and lowercased.
                    .Denumire = "Total " & _dtNiveluri.FindBycodRecapitulatieNivel(_codRecapitulatie, Nivel).Denumire.ToLower
                    .TipValoare = String.Empty
                    ' A DBNull sum leaves that amount as it was.
                    If Not IsDBNull(sumaMaterial) Then .Material = sumaMaterial
                    If Not IsDBNull(sumaManopera) Then .Manopera = sumaManopera
                    If Not IsDBNull(sumaUtilaj) Then .Utilaj = sumaUtilaj
                    If Not IsDBNull(sumaTransport) Then .Transport = sumaTransport
                    .Total = .Material + .Manopera + .Utilaj + .Transport
                    .TipRand = TipRandExemplu.Total
                    .Vizibil = True
                End With


                If Not ExistaTotalNivel Then _dtExemplu.AddExempluRow(rowTotal)
                ' NivelTotalPrec moves only when a total is produced, so the next handled level
                ' sums on top of this one.
                NivelTotalPrec = Nivel


            End If

            Nivel = Nivel + 1
        Loop While (Nivel <= 6)


    End Sub

    ''' <summary>
    ''' Column-header double-clicks arrive with row index -1 and are ignored; only header and total
    ''' rows toggle a level.
    ''' </summary>
    Private Sub StartExpandColapse(ByVal rowIndex As Integer)
        If rowIndex < 0 Then Exit Sub
        Select Case CType(Rows(rowIndex).Cells(dgcolTipRand.Name).Value, TipRandExemplu)
            Case TipRandExemplu.AntetNivel, TipRandExemplu.Total
                ExpandColapse(rowIndex)
        End Select
    End Sub

    ''' <summary>
    ''' Flips the level's Expanded flag and copies it to that level's coefficient and header rows.
    ''' The total stays visible, so the level can be expanded again from it. Because the view
    ''' filters on Vizibil, rows leave or return at once, and the totals do not change.
    ''' </summary>
    Public Sub ExpandColapse(ByVal rowIndex As Integer)
        Dim where As String
        Dim row As dsIndiciRecapitulatii.ExempluRow
        Dim rowGrid As DataGridViewRow
        Dim Nivel As Integer
        Dim ActivLas As Boolean


        rowGrid = Rows(rowIndex)
        row = DirectCast(DirectCast(rowGrid.DataBoundItem, DataRowView).Row, dsIndiciRecapitulatii.ExempluRow)
        Nivel = row.Nivel
        ' The level row must exist; its stored flag is also what fillGridExemplu gives rebuilt
        ' coefficients.
        With _dtNiveluri.FindBycodRecapitulatieNivel(row.codRecapitulatie, Nivel)
            .Expanded = Not .Expanded
            ActivLas = .Expanded
        End With

        where = _dtExemplu.NivelColumn.ColumnName & " = " & Nivel & _
                " AND " & _dtExemplu.codRecapitulatieColumn.ColumnName & " = " & row.codRecapitulatie & _
                " AND " & _dtExemplu.TipRandColumn.ColumnName & " IN (" & TipRandExemplu.Coeficient & ", " & TipRandExemplu.AntetNivel & ")"
        For Each row In _dtExemplu.Select(where)
            row.Vizibil = ActivLas
        Next
    End Sub

    ''' <summary>
    ''' Moves the current coefficient by swapping PozitieInNivel with the row at the target position
    ''' in the same level. If no row is there, as past either end, nothing changes. Each of the two
    ''' assignments raises PozitieBDModificat through ColumnChanged, and the view sort then
    ''' repositions both rows.
    ''' </summary>
    Public Sub MutaPozitie(ByVal sens As enum_MutarePozitie)

        Dim rowcurent, row As dsIndiciRecapitulatii.ExempluRow
        Dim pozitieNoua As Integer

        If IsNothing(Me.CurrentRow) Then Exit Sub

        Select Case TipRandCurentGridExemplu
            Case TipRandExemplu.Coeficient

                rowcurent = RandExemplu(Me.CurrentRow)
                ' The enum value is added to the current position as an integer offset.
                pozitieNoua = rowcurent.PozitieInNivel + CType(sens, Integer)

                For Each row In _dtExemplu.Select(_dtExemplu.NivelColumn.ColumnName & " = " & rowcurent.Nivel & " AND " & _
                                                  _dtExemplu.PozitieInNivelColumn.ColumnName & " = " & pozitieNoua & " AND " & _
                                                  _dtExemplu.codRecapitulatieColumn.ColumnName & " = " & _codRecapitulatie)
                    row.PozitieInNivel = rowcurent.PozitieInNivel
                    rowcurent.PozitieInNivel = pozitieNoua
                Next
        End Select

    End Sub


    ''' <summary>
    ''' Raised after edits so the owner can persist them: names for level headers, Valoare and
    ''' TipValoare for coefficients, and positions encoded as level × 100 + position.
    ''' </summary>
    Public Event DenumireModificata(ByVal codRecapitulatie As Long, ByVal Nivel As Integer, ByVal Denumire As String)
    Public Event ValoareModificata(ByVal codRecapitulatie As Long, ByVal codIndice As Long, ByVal Nivel As Integer, ByVal Valoare As Decimal)
    Public Event TipValoareModificat(ByVal codRecapitulatie As Long, ByVal codIndice As Long, ByVal tipValoare As String)
    Public Event PozitieBDModificat(ByVal codRecapitulatie As Long, ByVal codIndice As Long, ByVal PozitieNoua As Integer)

    Private Sub DataGridViewExempluRecapitulatie_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
        utilControale.DataGridViewClicDreapta(sender, e)
    End Sub

    Private Sub DataGridViewExempluRecapitulatie_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Me.Paint
        ' Runs on every paint and keeps AutoGenerateColumns off, so the bound view uses the
        ' columns added by AdaugaColoaneLaGrid.
        AutoGenerateColumns = False
    End Sub

    Private _fontBold As Font
    Private _fontRegular As Font

    ''' <summary>
    ''' Creates each font once from the grid's cell font and reuses it, so RowPrePaint does not
    ''' allocate a font per row on every paint. A later change to the cell font is not picked up;
    ''' the Disposed handler releases both fonts.
    ''' </summary>
    Private Function FontRand(ByVal stil As FontStyle) As Font
        If stil = FontStyle.Bold Then
            If _fontBold Is Nothing Then _fontBold = New Font(DefaultCellStyle.Font, FontStyle.Bold)
            Return _fontBold
        End If
        If _fontRegular Is Nothing Then _fontRegular = New Font(DefaultCellStyle.Font, FontStyle.Regular)
        Return _fontRegular
    End Function

    Private Sub DataGridViewRecapitulatie_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        If _fontBold IsNot Nothing Then _fontBold.Dispose()
        If _fontRegular IsNot Nothing Then _fontRegular.Dispose()
    End Sub


    ''' <summary>
    ''' Styles each row by kind just before it is drawn and sets the ReadOnly flags here too, so
    ''' editing rights follow the row kind even after the view reorders rows.
    ''' </summary>
    Private Sub DataGridViewExempluRecapitulatie_RowPrePaint(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowPrePaintEventArgs) Handles MyBase.RowPrePaint

        Dim row As DataGridViewRow

        row = Rows(e.RowIndex)
        Select Case TipRandCurentGridExemplu(row)
            Case TipRandExemplu.AntetNivel
                'formatare linie
                row.DefaultCellStyle.Font = FontRand(FontStyle.Bold)
                row.DefaultCellStyle.BackColor = Color.Orange
                ' Header names are editable only for levels above 3.
                row.Cells(dgcolDenumire.Name).ReadOnly = row.Cells(dgcolNivel.Name).Value <= 3
                row.Cells(dgcolValoare.Name).ReadOnly = True
            Case TipRandExemplu.Coeficient
                row.DefaultCellStyle.Font = FontRand(FontStyle.Regular)
                ' Only the Valoare cell gets the editable background; every other cell of a
                ' coefficient row gets the read-only one.
                For Each cell As DataGridViewCell In row.Cells
                    If String.Compare(cell.OwningColumn.Name, dgcolValoare.Name) = 0 Then
                        cell.Style.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
                    Else
                        cell.Style.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
                    End If
                Next
                row.Cells(dgcolDenumire.Name).ReadOnly = True
                row.Cells(dgcolValoare.Name).ReadOnly = False
            Case TipRandExemplu.Total
                row.DefaultCellStyle.Font = FontRand(FontStyle.Bold)
                row.DefaultCellStyle.BackColor = Color.LightGreen
                ' A read-only row also makes CellValidating skip totals.
                row.ReadOnly = True
        End Select

    End Sub

    ''' <summary>
    ''' Turns position changes into PozitieBDModificat. Sentinel positions of headers and totals are
    ''' skipped, and so are rows whose TipRand is still null, as in fillGridExemplu, where
    ''' PozitieInNivel is set before TipRand.
    ''' </summary>
    Private Sub _dtExemplu_ColumnChanged(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtExemplu.ColumnChanged
        Dim row As dsIndiciRecapitulatii.ExempluRow
        Dim tipRand As TipRandExemplu

        Select Case e.Column.ColumnName
            Case _dtExemplu.PozitieInNivelColumn.ColumnName
                row = DirectCast(e.Row, dsIndiciRecapitulatii.ExempluRow)
                Dim pozitie As Integer = e.ProposedValue
                If pozitie <> Integer.MinValue AndAlso pozitie <> Integer.MaxValue Then

                    If row.IsTipRandNull Then Exit Sub
                    tipRand = CType(row.TipRand, TipRandExemplu)

                    Select Case tipRand
                        Case TipRandExemplu.Coeficient
                            ' Packs level and position into one number: level 2, position 3 gives
                            ' 203. ProposedValue carries the new value here.
                            RaiseEvent PozitieBDModificat(_codRecapitulatie, row.CodIndice, row.Nivel * 100 + CInt(e.ProposedValue))

                    End Select

                End If
        End Select


    End Sub

    Private Sub dgvExemplu_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellDoubleClick
        StartExpandColapse(e.RowIndex)
    End Sub


    Private Sub dgvExemplu_RowHeaderMouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Me.RowHeaderMouseDoubleClick
        StartExpandColapse(e.RowIndex)
    End Sub

    ''' <summary>
    ''' Checks only Valoare edits on editable cells; total rows are skipped by their row ReadOnly
    ''' flag.
    ''' </summary>
    Private Sub dgvExemplu_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles MyBase.CellValidating

        Dim rasp As Validare.RaspunsNumeric

        If Rows(e.RowIndex).ReadOnly Then Exit Sub

        Select Case e.ColumnIndex
            Case dgcolValoare.Index
                If Rows(e.RowIndex).Cells(e.ColumnIndex).ReadOnly Then Exit Sub
                rasp = Validare.isDecimal(e.FormattedValue.ToString)
                Select Case rasp
                    ' Ok and Zero fall through with no action, so those edits are accepted.
                    Case Validare.RaspunsNumeric.Ok
                    Case Validare.RaspunsNumeric.Zero
                    ' The other outcomes warn and call CancelEdit, which discards the typed text;
                    ' e.Cancel is not set, so the user is not held in the cell.
                    Case Validare.RaspunsNumeric.Gol
                        MessageBox.Show("Introduceti o valoare", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Me.CancelEdit()
                    Case Validare.RaspunsNumeric.Eroare
                        MessageBox.Show("Introduceti o valoare numerica", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Me.CancelEdit()
                    Case Validare.RaspunsNumeric.SubZero
                        MessageBox.Show("Introduceti o valoare numerica pozitiva", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Warning)
                        Me.CancelEdit()
                End Select
        End Select
    End Sub

    ''' <summary>Mono raises CellValidated again while fillGridExemplu deletes the rows; .NET does not.</summary>
    Private _inFillGridExemplu As Boolean

    Private Sub DataGridViewExempluRecapitulatie_CellValidated(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellValidated
        If _inFillGridExemplu Then Return
        ' Mono raises CellValidated from CommitEdit before it stores the typed value; .NET after.
        If IsCurrentCellInEditMode AndAlso CurrentCellAddress = New Point(e.ColumnIndex, e.RowIndex) Then CurrentCell.Value = CurrentCell.ParseFormattedValue(EditingControl.Text, CurrentCell.InheritedStyle, Nothing, Nothing)

        Dim row As DataGridViewRow
        Dim newRowAnteSave, oldRowAnteSave As dsIndiciRecapitulatii.IndiciCoeficientiRow
        Dim row_exemplu As dsIndiciRecapitulatii.ExempluRow
        Dim dgvr As DataGridViewRow

        ' Valoare and TipValoare go through this branch whenever such a cell is validated. Both
        ' coefficient tables are updated, matched by the hidden level and CodIndice cells, and
        ' then the whole grid is rebuilt. Header and total rows match no coefficient, so for them
        ' only the rebuild runs.
        Select Case Columns(e.ColumnIndex).Name
            Case dgcolValoare.Name, dgcolTipValoare.Name

                newRowAnteSave = _dtIndiciCoeficienti.FindByNivelCodIndiceCodRecapitulatie(Rows(e.RowIndex).Cells(dgcolNivel.Name).Value, _
                                                                                           Rows(e.RowIndex).Cells(dgcolCodIndice.Name).Value, _
                                                                                           _codRecapitulatie)

                row = Rows(e.RowIndex)

                oldRowAnteSave = _dtIndiciCoeficientiSursa.FindByNivelCodIndiceCodRecapitulatie(Rows(e.RowIndex).Cells(dgcolNivel.Name).Value, _
                                                                                                Rows(e.RowIndex).Cells(dgcolCodIndice.Name).Value, _
                                                                                                _codRecapitulatie)

                Select Case Columns(e.ColumnIndex).Name
                    Case dgcolValoare.Name
                        ' The event is raised only when the working copy has the row; the caller's
                        ' table is updated separately.
                        If Not IsNothing(newRowAnteSave) Then
                            newRowAnteSave.Valoare = row.Cells(dgcolValoare.Name).Value
                            RaiseEvent ValoareModificata(_codRecapitulatie, Rows(e.RowIndex).Cells(dgcolCodIndice.Name).Value, _
                                                         newRowAnteSave.Nivel, row.Cells(dgcolValoare.Name).Value)
                        End If

                        If Not IsNothing(oldRowAnteSave) Then oldRowAnteSave.Valoare = row.Cells(dgcolValoare.Name).Value

                    Case dgcolTipValoare.Name

                        If Not IsNothing(newRowAnteSave) Then
                            newRowAnteSave.TipValoare = row.Cells(dgcolTipValoare.Name).Value
                            RaiseEvent TipValoareModificat(_codRecapitulatie, Rows(e.RowIndex).Cells(dgcolCodIndice.Name).Value, _
                                                           row.Cells(dgcolTipValoare.Name).Value)
                        End If

                        If Not IsNothing(oldRowAnteSave) Then oldRowAnteSave.TipValoare = row.Cells(dgcolTipValoare.Name).Value

                End Select
                ' The rebuild deletes and recreates the very row being validated; the flag makes
                ' CellValidated ignore calls raised during it.
                _inFillGridExemplu = True
                Try
                    fillGridExemplu()
                Finally
                    _inFillGridExemplu = False
                End Try

            ' A new level name is reported only for header rows, and CellEndEdit renames the
            ' matching total.
            Case dgcolDenumire.Name
                row_exemplu = DirectCast(DirectCast(Rows(e.RowIndex).DataBoundItem, DataRowView).Row, dsIndiciRecapitulatii.ExempluRow)
                If row_exemplu.TipRand = TipRandExemplu.AntetNivel Then
                    dgvr = Rows(e.RowIndex)
                    RaiseEvent DenumireModificata(row_exemplu.codRecapitulatie, row_exemplu.Nivel, dgvr.Cells(e.ColumnIndex).Value)
                End If
        End Select


    End Sub

    ''' <summary>
    ''' After a header name edit, renames that level's total to "Total " plus the new name, without
    ''' the lowercasing fillGridExemplu applies. It relies on each header having a total, which
    ''' fillGridExemplu ensures by creating both under the same condition.
    ''' </summary>
    Private Sub dgvExemplu_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellEndEdit
        Dim row, rowTotal As DataRow
        Select Case e.ColumnIndex
            Case Me.Columns.IndexOf(dgcolDenumire)
                row = DirectCast(DirectCast(Rows(e.RowIndex).DataBoundItem, DataRowView).Row, DataRow)
                If row(_dtExemplu.TipRandColumn.ColumnName) = TipRandExemplu.AntetNivel Then
                    rowTotal = _dtExemplu.Select(_dtExemplu.NivelColumn.ColumnName & " = " & _
                                                 row(_dtExemplu.NivelColumn.ColumnName).ToString & " AND " & _
                                                 _dtExemplu.codRecapitulatieColumn.ColumnName & " = " & row(_dtExemplu.codRecapitulatieColumn.ColumnName).ToString & " AND " & _
                                                 _dtExemplu.TipRandColumn.ColumnName & " = " & TipRandExemplu.Total)(0)
                    rowTotal(_dtExemplu.DenumireColumn.ColumnName) = "Total " & row(_dtExemplu.DenumireColumn.ColumnName).ToString
                End If
        End Select
    End Sub


    ''' <summary>
    ''' Decodes the number built in ColumnChanged and writes the text position into both coefficient
    ''' tables. Example: 203 gives level 203 \ 100 = 2 and text "2" &amp; ". " &amp; 3 = "2. 3", the
    ''' form fillGridExemplu parses. This holds only while levels are one digit and positions stay
    ''' below 100, and the row must exist in both tables.
    ''' </summary>
    Private Sub DataGridViewExempluRecapitulatie_PozitieBDModificat(ByVal codRecapitulatie As Long, ByVal codIndice As Long, ByVal PozitieNoua As Integer) Handles Me.PozitieBDModificat
        Dim nivel As Integer
        Dim NouaPozitie As String

        nivel = PozitieNoua \ 100

        NouaPozitie = PozitieNoua.ToString.Substring(0, 1) & ". " & CType(PozitieNoua.ToString.Substring(1), Integer)

        _dtIndiciCoeficienti.FindByNivelCodIndiceCodRecapitulatie(nivel, codIndice, codRecapitulatie).Pozitie = NouaPozitie
        _dtIndiciCoeficientiSursa.FindByNivelCodIndiceCodRecapitulatie(nivel, codIndice, codRecapitulatie).Pozitie = NouaPozitie
    End Sub

End Class
