' Dialog that loads distinct price dates and partners when it is constructed and, on OK, turns the
' checkbox choices into the read-only properties the caller reads afterwards. Procent is the only
' setter. The caller sets it before showing the form, so OK also parses the percentage text.
' Cancel disposes the form without setting DialogResult.
Option Compare Text
Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Public Class frmSelectDataIntern
    Private datasetul As New DataSet
    Private datasetulPart As New DataSet
    Private cnn As New SqlConnection(utilDB.dataBaseConnectionString)
    Private tran As SqlTransaction
    Private cmd As SqlCommand

    Private _codPartener As Long
    Private _data As DateTime
    ''' <summary>
    ''' When False, OK leaves Procentul unchanged, so it stays 0 on a fresh instance.
    ''' </summary>
    Private _procent As Boolean = False
    Private _dataexact As Boolean = False
    Private _procentul As Decimal

    Public ReadOnly Property codPartener() As Long
        Get
            codPartener = _codPartener
        End Get
    End Property

    Public ReadOnly Property Data() As DateTime
        Get
            Data = _data
        End Get
    End Property

    Public ReadOnly Property Procentul() As Decimal
        Get
            Procentul = _procentul
        End Get
    End Property

    Public Property Procent() As Boolean
        Get
            Procent = _procent
        End Get
        Set(ByVal value As Boolean)
            _procent = value
        End Set
    End Property

    Public ReadOnly Property DataExacta() As Boolean
        Get
            DataExacta = _dataexact
        End Get
    End Property

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        mysetup()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' Runs from the constructor, so both queries run before the form is shown. An empty table
    ''' leaves the date list with no selection.
    ''' </summary>
    Private Sub mysetup()
        Dim comm As String = ""

        comm = "SELECT Distinct(Data) FROM PretMaterialOferta ORDER BY Data DESC"
        ' The adapter opens its own connection from the string and is reused for the partner query
        ' by swapping CommandText.
        Dim da As New SqlDataAdapter(comm, utilDB.dataBaseConnectionString)
        da.SelectCommand.CommandText = comm

        ' Clearing first keeps rows from an earlier fill out of the bound table.
        datasetul.Clear()
        da.Fill(datasetul)

        cmbData.DropDownStyle = ComboBoxStyle.DropDownList
        With cmbData
            .DataSource = datasetul.Tables(0)
            .DisplayMember = "Data"
            .ValueMember = "Data"
            ' With no rows the list is left with no selected item.
            If datasetul.Tables(0).Rows.Count > 0 Then .SelectedIndex = 0
        End With

        comm = "SELECT codPartener, Denumire FROM Parteneri ORDER BY Denumire DESC"
        da.SelectCommand.CommandText = comm
        datasetulPart.Clear()
        da.Fill(datasetulPart)

        cmbPartener.DropDownStyle = ComboBoxStyle.DropDownList
        With cmbPartener
            .DataSource = datasetulPart.Tables(0)
            .DisplayMember = "Denumire"
            .ValueMember = "codPartener"
            If datasetulPart.Tables(0).Rows.Count > 0 Then .SelectedIndex = 0
        End With
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If Procent Then _procentul = Optim.getDecimalValue(txtProcentPret.Text)
        If ckbPartener.Checked Then
            ' codPartener 0 marks that the partner box was unchecked.
            _codPartener = Optim.getLongValue(cmbPartener.SelectedValue)
        Else
            _codPartener = 0
        End If

        If ckbData.Checked Then
            _data = Optim.getDateValue(cmbData.SelectedValue)
            ' _dataexact is only ever set to True, so once set it stays True for later OK clicks
            ' on the same instance.
            If ckbDataExact.Checked Then _dataexact = True
        Else
            ' Nothing assigned to a DateTime yields DateTime.MinValue, which the caller sees when
            ' the date box is unchecked.
            _data = Nothing
        End If

        ' Setting DialogResult closes the modal form and returns OK to ShowDialog.
        Me.DialogResult = Windows.Forms.DialogResult.OK
    End Sub
End Class
