Public Class frmInformatii

    Enum modIntroducereInfo
        Nou = 0
        Modificare = 1
        NouVerificare = 2
    End Enum

    Dim _tblVerificare As String = ""
    Dim _colVerificare As String = ""
    Dim _codItemModificat As Long = -1
    Dim _colCodVerificare As String = ""

    ''' <summary>
    ''' Set only by the constructor that was used; btnOK_Click branches on it, so a form built with
    ''' New() never queries the database.
    ''' </summary>
    Dim _modIntroducere As modIntroducereInfo

    Public Sub New()
        InitializeComponent()
        _modIntroducere = modIntroducereInfo.Nou
    End Sub
    ''' <summary>
    ''' codItem identifies the row being edited, and colCodVerificare names its key column, so the
    ''' duplicate check can leave that row out.
    ''' </summary>
    Public Sub New(ByVal tblVerificare As String, ByVal colVerificare As String, ByVal codItem As Long, ByVal colCodVerificare As String)
        InitializeComponent()
        _tblVerificare = tblVerificare
        _colVerificare = colVerificare
        _codItemModificat = codItem
        _colCodVerificare = colCodVerificare
        _modIntroducere = modIntroducereInfo.Modificare
    End Sub
    Public Sub New(ByVal tblVerificare As String, ByVal colVerificare As String)
        InitializeComponent()
        _tblVerificare = tblVerificare
        _colVerificare = colVerificare
        _modIntroducere = modIntroducereInfo.NouVerificare
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim sql As String

        Select Case _modIntroducere
            Case modIntroducereInfo.Modificare
                If Utilitare.utilDB.OptimizareStrForSql(txtDenumire.Text) = "" Then
                    err.SetError(txtDenumire, "Trebuie sa introduceti o denumire!")
                    Exit Sub
                Else
                    ' Example: with codItem 7, a matching name on the row whose code is 7 is not
                    ' counted, so keeping the edited item's unchanged name is accepted.
                    sql = "SELECT COUNT(*) FROM " + _tblVerificare + " WHERE " + _colCodVerificare + "<>" + _codItemModificat.ToString + " AND " + _colVerificare + "=@denumire"
                    If NumarDenumiriExistente(sql) > 0 Then
                        'exista deja denumirea introdusa
                        err.SetError(txtDenumire, "Exista deja denumirea introdusa!")
                        Exit Sub
                    Else
                        err.Clear()
                        ' Setting DialogResult closes a modally shown form with OK; every error
                        ' branch exits before this, leaving the form open.
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                End If

            Case modIntroducereInfo.Nou
                If Utilitare.utilDB.OptimizareStrForSql(txtDenumire.Text) = "" Then
                    err.SetError(txtDenumire, "Trebuie sa introduceti o denumire!")
                    Exit Sub
                Else
                    err.Clear()
                    Me.DialogResult = Windows.Forms.DialogResult.OK
                End If

            Case modIntroducereInfo.NouVerificare
                If Utilitare.utilDB.OptimizareStrForSql(txtDenumire.Text) = "" Then
                    err.SetError(txtDenumire, "Trebuie sa introduceti o denumire!")
                    Exit Sub
                Else
                    'verificam daca exista deja denumirea introdusa
                    sql = "SELECT COUNT(*) FROM " + _tblVerificare + " WHERE " + _colVerificare + "=@denumire"
                    If NumarDenumiriExistente(sql) > 0 Then
                        'exista deja denumirea introdusa
                        err.SetError(txtDenumire, "Exista deja denumirea introdusa!")
                        Exit Sub
                    Else
                        err.Clear()
                        Me.DialogResult = Windows.Forms.DialogResult.OK
                    End If
                End If

        End Select

    End Sub

    Private Function NumarDenumiriExistente(ByVal sql As String) As Integer
        Using con As New Data.SqlClient.SqlConnection(Utilitare.utilDB.dataBaseConnectionString)
            Using cmd As New Data.SqlClient.SqlCommand(sql, con)
                ' Binds the textbox text itself, not the OptimizareStrForSql result that the
                ' emptiness check used.
                cmd.Parameters.Add("@denumire", Data.SqlDbType.NVarChar).Value = txtDenumire.Text
                con.Open()
                ' The Using blocks open and dispose a new connection on each check; COUNT(*)
                ' returns a single row, so ExecuteScalar yields the count.
                Return CType(cmd.ExecuteScalar(), Integer)
            End Using
        End Using
    End Function
End Class
