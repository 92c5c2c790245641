' Edits one offer material row selected by its code: it shows the row's name, partner, unit,
' external code and CAEN/CPSA classification, then saves the changes through the modificaOferta
' stored procedure. The constructor runs MySetup, which loads the CAEN, CPSA and UM lookup tables
' into bound combos before reading the offer, because the offer's values are then chosen by value
' in those combos. The CPSA list is narrowed to the chosen CAEN through its DataView row filter,
' both on load and whenever the user commits a CAEN change. Saving checks the fields in a fixed
' order, marks the first failing one with the error provider and stops there, or closes the dialog
' with OK. Option Compare Text makes the string comparisons in this file case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Public Class frmModifOferta

    ''' <summary>
    ''' The lookup tables live as fields for the form's lifetime so the combos stay bound to them
    ''' and the CPSA row filter can be reapplied later.
    ''' </summary>
    Dim _tblCAEN As New DataTable("CAEN")
    Dim _tblCPSA As New DataTable("CPSA")
    Dim _tblUM As New DataTable("UM")
    Dim _codMaterialOferta As Long
    ''' <summary>
    ''' Filled from the loaded offer row and used by the name check; it stays 0 if no row was read.
    ''' </summary>
    Dim _codPartener As Long

    ''' <summary>
    ''' Converts the selected value through its string form; with nothing selected, ToString on
    ''' Nothing throws.
    ''' </summary>
    ReadOnly Property codCAEN() As Long
        Get
            Return CInt(cboCAEN.SelectedValue.ToString)
        End Get
    End Property

    ReadOnly Property codCPSA() As Long
        Get
            Return CInt(cboCPSA.SelectedValue.ToString)
        End Get
    End Property

    Public Sub New(ByVal codMaterialOferta As Long)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Stored before MySetup because fillDateOferta builds its WHERE clause from this code.
        _codMaterialOferta = codMaterialOferta
        'Add any initialization after the InitializeComponent() call
        MySetup()

    End Sub

    Private Sub fillCAEN_CPSA()
        Dim SELECTStri As String
        Dim myDataAdapter As SqlDataAdapter

        ' The join keeps only CAEN codes that have at least one CPSA, and DISTINCT removes the
        ' repeats the join produces.
        SELECTStri = "SELECT DISTINCT CAEN.codCAEN, CAEN.Denumire " & vbCrLf & _
            "FROM CAEN INNER JOIN CPSA ON CAEN.codCAEN = CPSA.codCAEN "
        myDataAdapter = New SqlDataAdapter(SELECTStri, utilDB.dataBaseConnectionString)
        Try
            myDataAdapter.Fill(_tblCAEN)
            ' The combo shows the table's DefaultView, so sorting the view orders the list by
            ' name.
            _tblCAEN.DefaultView.Sort = "Denumire"
            cboCAEN.DataSource = _tblCAEN
            cboCAEN.DisplayMember = "Denumire"
            cboCAEN.ValueMember = "codCAEN"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        ' CodCAEN is loaded so the DefaultView row filter can match CPSA rows to the chosen CAEN.
        SELECTStri = "SELECT CPSA.codCPSA, CPSA.Denumire, CPSA.CodCAEN " & vbCrLf & _
            "FROM CPSA INNER JOIN CAEN ON CPSA.codCAEN = CAEN.codCAEN"
        ' The same adapter is reused with new text, and each Fill has its own Try, so a failure in
        ' one list still leaves the other loaded.
        myDataAdapter.SelectCommand.CommandText = SELECTStri
        Try
            myDataAdapter.Fill(_tblCPSA)
            _tblCPSA.DefaultView.Sort = "Denumire"
            cboCPSA.DataSource = _tblCPSA
            cboCPSA.DisplayMember = "Denumire"
            cboCPSA.ValueMember = "codCPSA"

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub fillUM()
        Dim MyConnection As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        Dim myDataAdapter As SqlDataAdapter = New SqlDataAdapter("SELECT Simbol FROM UM ", MyConnection)
        myDataAdapter.SelectCommand.CommandType = CommandType.Text
        Try
            ' The current choice is kept so that a reload after adding a unit restores it.
            Dim umAles As Object = cmbUM.SelectedValue
            ' Fill appends rows, so clearing first stops the units from being listed twice on a
            ' reload.
            _tblUM.Clear()
            myDataAdapter.Fill(_tblUM)
            cmbUM.DataSource = _tblUM
            cmbUM.DisplayMember = "Simbol"
            cmbUM.ValueMember = "Simbol"
            If umAles IsNot Nothing Then cmbUM.SelectedValue = umAles
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub fillDateOferta()
        ' The inner joins require a partner row and a CPSA link row; without them no row comes
        ' back and the fields stay empty.
        Dim sqlstr As String = "SELECT MaterialOferta.Denumire AS Denumire, Parteneri.Denumire AS Partener,  " & vbCrLf & vbTab & vbTab & _
            "MaterialOferta.UM, MaterialOferta.codEx, Parteneri.codPartener,  " & vbCrLf & vbTab & vbTab & _
            "Link_MaterialOferta_CPSA.codCAEN,  " & vbCrLf & vbTab & vbTab & _
            "Link_MaterialOferta_CPSA.codCPSA  " & vbCrLf & vbTab & _
            "FROM MaterialOferta INNER JOIN Parteneri ON   " & vbCrLf & vbTab & vbTab & _
            "MaterialOferta.codPartener = Parteneri.codPartener  " & vbCrLf & vbTab & vbTab & _
            "INNER JOIN Link_MaterialOferta_CPSA ON   " & vbCrLf & vbTab & vbTab & _
            "MaterialOferta.codMaterialOferta = Link_MaterialOferta_CPSA.codMaterialOferta  " & vbCrLf & vbTab & _
            "WHERE MaterialOferta.codMaterialOferta = " & _codMaterialOferta

        Dim MyCommand As New SqlCommand(sqlstr, New SqlConnection(utilDB.dataBaseConnectionString))
        Try
            MyCommand.Connection.Open()
            ' Execute the command and read the data into the DataReader.
            Dim MyReader As SqlDataReader
            MyReader = MyCommand.ExecuteReader()

            ' Only the first row is read.
            If MyReader.Read Then ' va exista o singura linie
                txtDenumire.Text = MyReader.Item("Denumire").ToString
                lblFurnbox1.Text = MyReader.Item("Partener").ToString
                cmbUM.SelectedValue = MyReader.Item("UM").ToString
                txtCodEx.Text = MyReader.Item("codEx").ToString
                ' A null codCAEN fails this conversion and is reported by the Catch below.
                Dim codCAEN As Long = CInt(MyReader.Item("codCAEN").ToString)

                cboCAEN.SelectedValue = codCAEN

                ' The filter is applied before the CPSA is selected, so that CPSA is among the
                ' visible rows; for example, CAEN 12 gives the filter "codCAEN = 12".
                _tblCPSA.DefaultView.RowFilter = "codCAEN = " & CInt(cboCAEN.SelectedValue.ToString)

                cboCPSA.SelectedValue = CInt(MyReader.Item("codCPSA").ToString)
                _codPartener = CLng(MyReader.Item("codPartener").ToString)
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            MyCommand.Connection.Close()
        End Try
    End Sub

    Private Sub MySetup()
        BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        txtDenumire.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        txtCodEx.BackColor = SetariFormatare.CuloareFundalTabeleEditabil

        ' The lookups must be filled before fillDateOferta, which selects its values in them.
        fillCAEN_CPSA()

        fillUM()

        fillDateOferta()
    End Sub

    ''' <summary>
    ''' Returns False for an empty name, or when another offer of the same partner, excluding this
    ''' one, matches the name with LIKE.
    ''' </summary>
    Private Function verificaDenumire() As Boolean
        If txtDenumire.Text = "" Then
            Return False
        Else
            Dim sqlstr As String = "SELECT COUNT(*) " & vbCrLf & _
                    " FROM MaterialOferta WHERE Denumire LIKE '" & utilDB.OptimizareStrForSql(txtDenumire.Text, True) & "'" & vbCrLf & _
                    " AND codPartener=" & _codPartener & " AND codMaterialOferta<>" & _codMaterialOferta
            Dim MyCommand As New SqlCommand(sqlstr, New SqlConnection(utilDB.dataBaseConnectionString))
            ' If the query fails, its error is shown, the function returns the default False and
            ' the save is blocked with the name error.
            Try
                MyCommand.Connection.Open()

                If CInt(MyCommand.ExecuteScalar) > 0 Then
                    Return False
                Else
                    Return True
                End If
            Catch ex As Exception
                MsgBox(ex.Message)
            Finally
                MyCommand.Connection.Close()
            End Try
        End If
    End Function

    ''' <summary>
    ''' The three checks below only test that the combo has a selection, because its list already
    ''' comes from the lookup table.
    ''' </summary>
    Private Function verificaUM() As Boolean
        If cmbUM.SelectedValue Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Function verificaCAEN() As Boolean
        If cboCAEN.SelectedValue Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Function verificaCPSA() As Boolean
        If cboCPSA.SelectedValue Is Nothing Then
            Return False
        Else
            Return True
        End If
    End Function

    Private Sub salveaza()
        ' The timer starts before validation, and the checks run in order: name, UM, CAEN, CPSA.
        frmWinDocBase.frmCronometru_startCronometrare()

        If verificaDenumire.Equals(False) Then
            ErrorProvider1.SetError(txtDenumire, _
                "Trebuie sa introduceti o denumire" & vbCrLf & _
                "sau exista deja o oferta cu acest nume pentru partenerul selectat!")
            Exit Sub
        Else
            ' A passing check clears any error left by an earlier attempt.
            ErrorProvider1.SetError(txtDenumire, "")
        End If

        If verificaUM.Equals(False) Then
            ErrorProvider1.SetError(cmbUM, "Trebuie sa alegeti o UM!")
            Exit Sub
        Else
            ErrorProvider1.SetError(cmbUM, "")
        End If

        If verificaCAEN.Equals(False) Then
            ErrorProvider1.SetError(cboCAEN, "Trebuie sa alegeti un CAEN!")
            Exit Sub
        Else
            ErrorProvider1.SetError(cboCAEN, "")
        End If

        If verificaCPSA.Equals(False) Then
            ErrorProvider1.SetError(cboCPSA, "Trebuie sa alegeti un CPSA!")
            Exit Sub
        Else
            ErrorProvider1.SetError(cboCPSA, "")
        End If

        Dim MyConnection As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        Dim MyCommand As SqlCommand
        MyCommand = MyConnection.CreateCommand
        MyCommand.CommandType = CommandType.StoredProcedure
        MyCommand.CommandText = "modificaOferta"
        ' The CAEN and CPSA codes go through the same string-to-Integer conversion used by the
        ' properties.
        MyCommand.Parameters.Add("@codMaterialOferta", SqlDbType.BigInt).Value = _codMaterialOferta
        MyCommand.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = txtDenumire.Text
        MyCommand.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = cmbUM.SelectedValue.ToString
        MyCommand.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = txtCodEx.Text
        MyCommand.Parameters.Add("@codCAEN", SqlDbType.Int).Value = CInt(cboCAEN.SelectedValue.ToString)
        MyCommand.Parameters.Add("@codCPSA", SqlDbType.Int).Value = CInt(cboCPSA.SelectedValue.ToString)
        ' There is no Catch, so an error from the procedure reaches the OK click handler, while
        ' Finally still closes the connection.
        Try
            MyConnection.Open()
            MyCommand.ExecuteNonQuery()
            DialogResult = Windows.Forms.DialogResult.OK
            Close()
        Finally
            MyConnection.Close()
        End Try

        ' Reached only after a successful save, once the dialog has been closed.
        frmWinDocBase.frmCronometru_stopCronometrare("Modificare Oferta")


    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        salveaza()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    Private Sub cboCAEN_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboCAEN.SelectionChangeCommitted
        ' SelectionChangeCommitted fires only for user changes, so selecting a value in code
        ' during loading does not trigger this filter.
        _tblCPSA.DefaultView.RowFilter = "codCAEN=" & CInt(cboCAEN.SelectedValue.ToString)
    End Sub

    Private Sub btnUMNoua_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUMNoua.Click
        ' The unit editor opens modally, and fillUM runs afterwards so new units appear while the
        ' current choice is kept.
        Dim frmTmp As New frmComponenteAnexe(frmComponenteAnexe.PaginaInitiala.UM, False)
        frmTmp.ShowDialog()
        fillUM()
    End Sub

End Class
