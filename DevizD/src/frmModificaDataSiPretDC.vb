' A dialog that collects a new price date, an optional percentage and a source price date for one
' partner. The constructor fills the date list with the partner's distinct price dates, newest
' first. The OK button copies the control values into private fields, and the read-only properties
' expose those fields after ShowDialog returns.
Imports GarneTo.Utilitare

Public Class frmModificaDataSiPretDC

    Private _data As Date
    Private _valoare As Double
    Private _dataPret As Date
    ''' <summary>
    ''' This stays False unless the specific-date box is checked when OK is pressed.
    ''' </summary>
    Private _SelectPretLadata As Boolean = False

    ReadOnly Property DataEx() As Date
        Get
            Return _data
        End Get
    End Property

    ReadOnly Property ValoareProcent() As Double
        Get
            Return _valoare
        End Get
    End Property

    ReadOnly Property PretLaData() As Date
        Get
            Return _dataPret
        End Get
    End Property

    ReadOnly Property SelectCuDataSpecifica() As Boolean
        Get
            Return _SelectPretLadata
        End Get
    End Property

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Close()
    End Sub

    Public Sub New(ByVal codPartener As ULong)

        ' This call is required by the designer.
        InitializeComponent()

        Dim da As SqlClient.SqlDataAdapter
        Dim dsPerioade As New DataSet
        Dim strSQL As String = ""

        ' Add any initialization after the InitializeComponent() call.
        'incarcare combobox daca este cazul si setari combobox
        strSQL = "SELECT Distinct(Data) FROM PretMaterialOferta PO " & vbCrLf & _
                "   INNER JOIN MaterialOferta MO " & vbCrLf & _
                "       ON  MO.codMaterialOferta=PO.codMaterialOferta WHERE MO.codPartener=" & codPartener & vbCrLf & _
                " ORDER BY PO.Data DESC"


        ' The adapter opens and closes its own connection during Fill.
        da = New SqlClient.SqlDataAdapter(strSQL, utilDB.dataBaseConnectionString)
        da.SelectCommand.CommandText = strSQL

        dsPerioade.Clear()
        da.Fill(dsPerioade)


        'populare combo date
        cmbDataFiltru.DropDownStyle = ComboBoxStyle.DropDownList

        With cmbDataFiltru
            ' Both the display and the value use the Data column, so SelectedValue is the date
            ' that is shown.
            .DataSource = dsPerioade.Tables(0)
            .DisplayMember = "Data"
            .ValueMember = "Data"
            ' The first price date is selected only when the list is not empty.
            If .Items.Count > 0 Then .SelectedIndex = 0
        End With

        Me.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
    End Sub


    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        _data = dtData.Value
        ' Without the indexing box the percentage stays 0, so the prices are copied unchanged.
        If Me.ckbIndexeazaPret.Checked Then _valoare = Optim.getDoubleValue(txtProcent.Text)

        If Me.ckbSelectData.Checked Then
            _SelectPretLadata = True
        End If

        ' The combo date is read even when the specific-date box is unchecked.
        _dataPret = Optim.getDateValue(cmbDataFiltru.SelectedValue)
        ' Setting DialogResult closes the modal dialog and makes ShowDialog return OK.
        Me.DialogResult = DialogResult.OK
    End Sub
End Class
