' Shows a dialog listing the stored prices of one piece of equipment and returns the price row the
' user picks. Each constructor records how to find the equipment, by its code or by name, unit and
' partner, and then runs MySetup. MySetup formats the grid, restores the saved window and column
' layout, and fills dtPreturi from PretEchipament joined to Echipamente and Parteneri. Choosing OK
' copies the selected row's date, supplier, currency and price into fields, saves the layout and
' sets DialogResult, after which the caller reads the read-only properties.
Option Compare Text

Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Public Class frmSchimbarePret

#Region "Declaratii"
    Private _codEchipament As Long
    Private _denumireEchipament As String
    Private _umEchipament As String
    Private _denumirePartenerEchipament As String

    Private _dataPretSelectat As Date
    Private _denumirePartenerSelectat As String
    Private _monedaSelectata As String
    Private _pretSelectat As Decimal
#End Region

#Region "Proprietati"
    Public ReadOnly Property Data() As Date
        Get
            Return _dataPretSelectat
        End Get
    End Property
    Public ReadOnly Property DenumirePartener() As String
        Get
            Return _denumirePartenerSelectat
        End Get
    End Property
    Public ReadOnly Property Moneda() As String
        Get
            Return _monedaSelectata
        End Get
    End Property
    Public ReadOnly Property Pret() As Decimal
        Get
            Return _pretSelectat
        End Get
    End Property
#End Region

    Public Sub New(ByVal codEchipament As Long)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _codEchipament = codEchipament

        MySetup()
    End Sub
    ''' <summary>
    ''' _codEchipament stays at its default of 0 here, which is what sends MySetup to the name-based
    ''' query.
    ''' </summary>
    Public Sub New(ByVal DenumireEchipament As String, ByVal UMEchipament As String, ByVal DenumirePartener As String)
        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        _denumireEchipament = DenumireEchipament
        _umEchipament = UMEchipament
        _denumirePartenerEchipament = DenumirePartener

        MySetup()
    End Sub

    Public Sub MySetup()
        'formatare control dgv
        SetariFormatare.FormateazaDataGridViewExport(dgv)
        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        getDimensiuni()
        'preluare preturi echipament
        Dim sqlText As String
        ' The name query runs only when the code is 0 and at least one name field is set, e.g.
        ' New("X", "buc", "Y"); New(0) with no names falls to the else branch and filters on
        ' codEchipament = 0.
        If _codEchipament = 0 _
            AndAlso (Not String.IsNullOrEmpty(_denumireEchipament) _
                OrElse Not String.IsNullOrEmpty(_umEchipament) _
                OrElse Not String.IsNullOrEmpty(_denumirePartenerEchipament)) Then
            ' All three values must match together, and the supplier is the equipment's partner
            ' through E.codPartener, so every row shares one Furnizor per equipment.
            sqlText = "SELECT     PE.codPretEchipament, E.Denumire, PE.Pret, PE.Moneda, PE.Data, P.Denumire AS Furnizor" & vbCrLf & _
                        "FROM         PretEchipament AS PE INNER JOIN" & vbCrLf & _
                    "                      Echipamente AS E ON E.codEchipament = PE.codEchipament INNER JOIN" & vbCrLf & _
                        "                      Parteneri AS P ON E.codPartener = P.codPartener" & vbCrLf & _
                        "WHERE     (E.Denumire = @DenumireEchipament) AND (P.Denumire = @DenumirePartener) AND (E.UM = @UMEchipament)"
        Else
            ' The code is inserted as numeric text, so this query uses none of the parameters
            ' added below.
            sqlText = "SELECT     PE.codPretEchipament, E.Denumire, PE.Pret, PE.Moneda, PE.Data, P.Denumire AS Furnizor" & vbCrLf & _
                        "FROM         PretEchipament AS PE INNER JOIN" & vbCrLf & _
                    "                      Echipamente AS E ON E.codEchipament = PE.codEchipament INNER JOIN" & vbCrLf & _
                        "                      Parteneri AS P ON E.codPartener = P.codPartener" & vbCrLf & _
                        "WHERE     (E.codEchipament = " & _codEchipament & ")"
        End If
        Dim da As New SqlClient.SqlDataAdapter(sqlText, GarneTo.Utilitare.utilDB.dataBaseConnectionString)
        ' If(..., String.Empty) gives each parameter a value even when built from the code
        ' constructor, where the name fields are Nothing.
        da.SelectCommand.Parameters.AddWithValue("@DenumireEchipament", If(_denumireEchipament, String.Empty))
        da.SelectCommand.Parameters.AddWithValue("@DenumirePartener", If(_denumirePartenerEchipament, String.Empty))
        da.SelectCommand.Parameters.AddWithValue("@UMEchipament", If(_umEchipament, String.Empty))
        ' Fill adds rows to whatever dtPreturi already holds.
        da.Fill(Me.dtPreturi)
    End Sub

    Private Sub dgv_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv.SelectionChanged
        ' Keeps OK usable only while a row is selected, which btnOK_Click and the double-click
        ' handler both rely on.
        btnOK.Enabled = dgv.SelectedRows.Count > 0
    End Sub

    Private Sub dgv_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv.DoubleClick
        If btnOK.Enabled Then btnOK_Click(sender, e)
    End Sub

    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Guards against a direct call with nothing selected.
        If dgv.SelectedRows.Count = 0 Then Return
        ' Values are read by grid column name from the first selected row, so renaming cData,
        ' cFurnizor, cMoneda or cPret breaks this.
        _dataPretSelectat = CDate(dgv.SelectedRows(0).Cells("cData").Value)
        _denumirePartenerSelectat = dgv.SelectedRows(0).Cells("cFurnizor").Value.ToString
        _monedaSelectata = dgv.SelectedRows(0).Cells("cMoneda").Value.ToString
        _pretSelectat = CDec(dgv.SelectedRows(0).Cells("cPret").Value)

        ' The layout is saved only on OK, so resizing then cancelling is not kept.
        salveazaDimensiuni()

        ' Setting DialogResult closes a modal dialog and tells the caller the properties now hold
        ' the chosen row.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub

#Region "Salvare/Restaurare dimensiuni"
    ''' <summary>
    ''' Width, height and each column's visibility and width are read from stored values under the
    ''' form's key, with the current value passed alongside each read.
    ''' </summary>
    Private Sub getDimensiuni()
        Dim w As Integer = getIntegerValue(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\Oferte\frmSchimbarePret\", "width"), Me.Width)
        Dim h As Integer = getIntegerValue(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\Oferte\frmSchimbarePret\", "height"), Me.Height)
        Me.Width = w
        Me.Height = h
        Dim col As DataGridViewColumn
        For Each col In dgv.Columns
            ' Per-column keys use the column name, and the width key appends "width", e.g. cPret
            ' and cPretwidth.
            col.Visible = getBoolValue(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\Oferte\frmSchimbarePret\Coloane\", col.Name), col.Visible)
            col.Width = getIntegerValue(GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\Oferte\frmSchimbarePret\Coloane\", col.Name + "width"), col.Width)
        Next
    End Sub
    ''' <summary>
    ''' Writes the same keys getDimensiuni reads, so both key lists must change together.
    ''' </summary>
    Private Sub salveazaDimensiuni()
        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\Oferte\frmSchimbarePret\", "width") = Me.Width
        GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\Oferte\frmSchimbarePret\", "height") = Me.Height
        Dim col As DataGridViewColumn
        For Each col In dgv.Columns
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\Oferte\frmSchimbarePret\Coloane\", col.Name) = col.Visible
            GarneTo.FormatareControale.clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\Oferte\frmSchimbarePret\Coloane\", col.Name + "width") = col.Width
        Next
    End Sub
#End Region

End Class
