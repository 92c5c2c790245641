Option Explicit On
Option Strict On

Imports System.ComponentModel
Imports System.Xml.Serialization

Public Class DataGridViewBuf
    Inherits DataGridView

    ''' <summary>
    ''' randVechi is Nothing on the first change.
    ''' </summary>
    Public Delegate Sub CurrentRowChangedEventHandler(ByRef randVechi As DataGridViewRow, ByRef randNou As DataGridViewRow)

#Region "Private Members"

    Private _autoGenerareColoane As Boolean = False
    Public Event CurrentRowChanged As CurrentRowChangedEventHandler
    Dim randCurent As DataGridViewRow

#End Region 'Private Members

#Region "Public Properties"

    Public Property AutoGerenareColoane() As Boolean
        Get
            ' Reading also pushes the stored value onto AutoGenerateColumns, so a direct change to
            ' that property is undone the next time this is read.
            Me.AutoGenerateColumns = _autoGenerareColoane
            Return _autoGenerareColoane
        End Get
        Set(ByVal value As Boolean)
            _autoGenerareColoane = value
            Me.AutoGenerateColumns = _autoGenerareColoane
        End Set
    End Property

    ''' <summary>
    ''' Mono keeps DataGridView.FirstDisplayedCell only as it is set and never works it out: where
    ''' it holds no cell of this grid, the first shown cell of the first shown row, as Windows gives
    ''' it for a grid not yet scrolled.
    ''' </summary>
    Public Shadows Property FirstDisplayedCell() As DataGridViewCell
        Get
            If MyBase.FirstDisplayedCell IsNot Nothing AndAlso MyBase.FirstDisplayedCell.DataGridView Is Me Then Return MyBase.FirstDisplayedCell
            For Each rand As DataGridViewRow In Rows
                If Not rand.Visible Then Continue For
                For Each coloana As DataGridViewColumn In Columns.Cast(Of DataGridViewColumn).OrderBy(Function(c) c.DisplayIndex)
                    If coloana.Visible Then Return rand.Cells(coloana.Index)
                Next
            Next
            Return Nothing
        End Get
        Set(ByVal value As DataGridViewCell)
            MyBase.FirstDisplayedCell = value
        End Set
    End Property

    ''' <summary>
    ''' Mono's grid links its columns to the fields of its list only as its DataSource is set, where
    ''' Windows' grid follows a field of its list renamed or removed (a DataTable's column): a
    ''' generated column (named after its field) bound to a field the list no longer has takes the
    ''' name of the field that no column shows, or goes with its field where none is left, and in a
    ''' grid that generates its columns each column is linked again to its field by name (Mono's
    ''' internal DataColumnIndex, which Windows' grid has not).
    ''' </summary>
    Private WithEvents _legatura As CurrencyManager

    Protected Overrides Sub OnDataSourceChanged(ByVal e As EventArgs)
        _legatura = If(DataSource Is Nothing OrElse BindingContext Is Nothing, Nothing, TryCast(BindingContext(DataSource, DataMember), CurrencyManager))
        MyBase.OnDataSourceChanged(e)
    End Sub

    Private Sub _legatura_MetaDataChanged(ByVal sender As Object, ByVal e As EventArgs) Handles _legatura.MetaDataChanged
        Dim campuri As PropertyDescriptorCollection = _legatura.GetItemProperties()
        For Each coloana As DataGridViewColumn In Columns.Cast(Of DataGridViewColumn).ToList()
            If coloana.DataPropertyName.Length = 0 OrElse coloana.Name <> coloana.DataPropertyName OrElse campuri.Find(coloana.DataPropertyName, False) IsNot Nothing Then Continue For
            Dim camp As PropertyDescriptor = campuri.Cast(Of PropertyDescriptor).FirstOrDefault(Function(c) Not Columns.Cast(Of DataGridViewColumn).Any(Function(x) x.DataPropertyName = c.Name))
            If camp IsNot Nothing Then coloana.Name = camp.Name : coloana.DataPropertyName = camp.Name Else If AutoGenerateColumns Then Columns.Remove(coloana)
        Next
        Dim indice As Reflection.PropertyInfo = GetType(DataGridViewColumn).GetProperty("DataColumnIndex", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        If indice Is Nothing OrElse Not AutoGenerateColumns Then Return
        For Each coloana As DataGridViewColumn In Columns
            indice.SetValue(coloana, campuri.IndexOf(campuri.Find(coloana.DataPropertyName, True)))
        Next
    End Sub

#End Region 'Public Properties

#Region "Constructori"

    Public Sub New()
        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()
        ' Add any initialization after the InitializeComponent() call.
        Me.SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.AllPaintingInWmPaint, True)
    End Sub

#End Region 'Constructori

    Private Sub InitializeComponent()
        CType(Me, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridViewBuf
        '
        CType(Me, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    ' Acest cod permite pe CD la subsoluri sa dea enter in campul "DESC DETALII SUBSOL"
    Protected Overrides Function ProcessDataGridViewKey(ByVal keyData As KeyEventArgs) As Boolean
        ' Enter while editing text in the dgvCD_col_NotaSubsol column inserts a line break instead
        ' of ending the edit. Grids without that column fall through to the normal handling.
        If keyData.KeyData = Keys.Enter AndAlso Not IsNothing(Me.EditingControl) AndAlso Not IsDBNull(Me.EditingControl) AndAlso Me.EditingControl.GetType.ToString = "System.Windows.Forms.DataGridViewTextBoxEditingControl" AndAlso Not IsNothing(Me.Columns("dgvCD_col_NotaSubsol")) AndAlso Me.CurrentCell.ColumnIndex = Me.Columns("dgvCD_col_NotaSubsol").Index Then
            Dim detCombo As DataGridViewTextBoxEditingControl = DirectCast(Me.EditingControl, DataGridViewTextBoxEditingControl)
            Dim SelStart As Integer = detCombo.SelectionStart
            detCombo.Text = detCombo.Text.Insert(detCombo.SelectionStart, vbCrLf)
            ' The caret goes after the inserted pair. For example, a caret at 5 ends at 7.
            detCombo.SelectionStart = SelStart + vbCrLf.Length
            ' True marks the key as handled, so the grid does not commit the cell or move to the
            ' next row.
            Return True
        Else
            Return MyBase.ProcessDataGridViewKey(keyData)
        End If
    End Function

    Private Sub DataGridViewBuf_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.CurrentCellChanged
        ' Moving between cells in the same row raises nothing. A Nothing current row always raises
        ' the event.
        If IsNothing(Me.CurrentRow) OrElse Not Me.CurrentRow.Equals(randCurent) Then
            RaiseEvent CurrentRowChanged(randCurent, Me.CurrentRow)
        End If
        randCurent = Me.CurrentRow
    End Sub

End Class
