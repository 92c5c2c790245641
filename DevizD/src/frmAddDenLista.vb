' A dialog for creating a resource list or editing an existing one: it collects a name, a code and
' a unit. Each constructor stores the list code and a source mode, then calls mySetup. mySetup
' fills the unit combo from the UM table and, when the list code is not -1, loads the existing
' values and switches the form into modification mode. On OK in that mode, the user either keeps
' the edits (the form closes with OK) or saves as a copy through btnSaveAs_Click. The copy
' duplicates the list and all its link rows inside one transaction and closes with Yes. After the
' dialog closes, callers read DenumireLista, UM, CodExLista and TipLista.
Option Compare Text
Imports GarneTo
Imports GarneTo.Utilitare
Public Class frmAddDenLista

    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Reads and writes txtDenumire directly, so setting it before the form is shown pre-fills the
    ''' box; the getter returns the raw, untrimmed text.
    ''' </summary>
    Public Property DenumireLista() As String
        Get
            Return txtDenumire.Text
        End Get
        Set(ByVal value As String)
            txtDenumire.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Returns the Simbol of the selected row, because mySetup binds ValueMember to Simbol; it
    ''' returns an empty string when nothing is selected.
    ''' </summary>
    Public ReadOnly Property UM() As String
        Get
            If cboUM.SelectedIndex > -1 Then
                Return cboUM.SelectedValue.ToString
            Else
                Return ""
            End If
        End Get
    End Property

    Public Property CodExLista() As String
        Get
            Return txtCod.Text
        End Get
        Set(ByVal value As String)
            txtCod.Text = value
        End Set
    End Property

    ''' <summary>
    ''' Kept between mySetup calls and cleared before each fill, so a repeated setup does not
    ''' duplicate rows.
    ''' </summary>
    Private _tblUM As DataTable
    Public TipLista As Long

    ''' <summary>
    ''' Opens the editor in Surse mode; a codLista of -1 means a new list, and any other value loads
    ''' that list.
    ''' </summary>
    Public Sub New(ByVal codLista As Long)
        InitializeComponent()

        _codLista = codLista

        _sursa = WizAdaugModifResurse.enum_SursaEditorResurse.Surse

        Call mySetup()

    End Sub

    ''' <summary>
    ''' Opens the editor in Investitii mode; codDeviz is needed because the FROM/WHERE part of the
    ''' load query is built from both codes.
    ''' </summary>
    Public Sub New(ByVal codLista As Long, ByVal codDeviz As Long)
        InitializeComponent()
        _codLista = codLista
        _codDeviz = codDeviz

        _sursa = WizAdaugModifResurse.enum_SursaEditorResurse.Investitii

        Call mySetup()

    End Sub

    Private Sub mySetup()

        Me.BackColor = utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        txtCursOf.BackColor = utilitare.SetariFormatare.CuloareFundalFereastraAplicatie
        txtDenumire.BackColor = utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        txtCod.BackColor = utilitare.SetariFormatare.CuloareFundalTabeleEditabil
        cboUM.BackColor = utilitare.SetariFormatare.CuloareFundalTabeleEditabil

        ' The table is created on first use and emptied on every later call before Fill.
        If _tblUM Is Nothing Then _tblUM = New DataTable("UM")
        _tblUM.Clear()

        Dim sqlUM As String = "SELECT Simbol FROM UM"
        Try

            Dim adapUM As New SqlClient.SqlDataAdapter(sqlUM, utilitare.utilDB.dataBaseConnectionString)
            adapUM.Fill(_tblUM)

            ' Adds an "xx" row when the database has none, so that value can always be bound;
            ' btnSaveAs_Click always saves "xx" as the unit.
            If _tblUM.Select("Simbol = 'xx'").Length = 0 Then
                _tblUM.Rows.Add(New Object() {"xx"})
            End If
            cboUM.DataSource = _tblUM
            cboUM.DisplayMember = "Simbol"
            cboUM.ValueMember = "Simbol"


            Dim sqlstr As String

            'daca exista deja cod de resursa, deci  este modificare
            If _codLista <> -1 Then

                Select Case _sursa
                    Case WizAdaugModifResurse.enum_SursaEditorResurse.Surse
                        ' Replace strips the "Lista: " prefix stored in Denumire, so "Lista:
                        ' Beton" shows as "Beton"; verificaDenumire adds the prefix back when
                        ' checking for duplicates.
                        sqlstr = "SELECT UM, Replace(Denumire, 'Lista: ', '') AS Denumire, codEx, Tip FROM ListaResurse WHERE codListaResurse=" & _codLista
                    Case WizAdaugModifResurse.enum_SursaEditorResurse.Investitii
                        sqlstr = "SELECT	Replace(DenumireAlternativa, 'Lista: ', '') AS Denumire, " & _
                                                "UM, " & _
                                                "Simbol AS codEx, " & _
                                                "0 AS Tip " & vbCrLf & WizAdaugModifResurse.getSqlsFromWhereResursaInvestitii(_codDeviz, _codLista)
                    ' Exits before _modificare is set, so the form stays in new-list mode.
                    Case Else
                        MessageBox.Show("Caz neprevazut: " & _sursa.ToString & vbCrLf & Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                        Exit Sub
                End Select

                'citesc datele din baza de date  
                Dim cn As New SqlClient.SqlConnection(utilitare.utilDB.dataBaseConnectionString)
                Dim cmd As New SqlClient.SqlCommand(sqlstr, cn)
                ' The command waits as long as the connection timeout allows.
                cmd.CommandTimeout = cn.ConnectionTimeout
                cn.Open()
                Dim rdr As SqlClient.SqlDataReader = Nothing
                Try
                    rdr = cmd.ExecuteReader()

                    ' When several rows come back, the last one's values remain; when none do, the
                    ' controls keep their defaults but _modificare still becomes True.
                    While rdr.Read
                        ' Selection works only if the stored UM matches a Simbol value in _tblUM.
                        cboUM.SelectedValue = rdr.Item("UM").ToString
                        txtDenumire.Text = rdr.Item("Denumire").ToString
                        txtCod.Text = rdr.Item("codEx").ToString
                        TipLista = CLng(rdr.Item("Tip"))
                    End While
                Finally
                    ' The reader and connection are closed even when reading throws; the outer
                    ' Catch then reports the error.
                    If rdr IsNot Nothing Then rdr.Close()
                    cn.Close()            'inchid conexiunea
                End Try

                _modificare = True

            Else
                _modificare = False
            End If

        Catch ex As Exception
            ' Any failure while loading only shows a message; if it happens before _modificare is
            ' assigned, the flag keeps its default False.
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Returns False and flags txtDenumire when the name is empty or already used. With faraAsta
    ''' True, the current list's own row is excluded, so an unchanged name passes on edit; with
    ''' False, every row counts, so a copy needs a new name.
    ''' </summary>
    Private Function verificaDenumire(ByVal faraAsta As Boolean) As Boolean

        ' The name is judged after OptimizareStrForSql, so input that it reduces to an empty
        ' string counts as missing.
        If utilitare.utilDB.OptimizareStrForSql(txtDenumire.Text, True) = "" Then
            ErrorProvider1.SetError(txtDenumire, "Trebuie sa introduceti denumirea!")
            Return False
        Else

            ErrorProvider1.SetError(txtDenumire, "")
        End If

        'verific daca mai exista o lista cu aceasta denumire
        Dim sql As String = "SELECT COUNT(*) FROM ListaResurse WHERE Denumire='Lista: " & utilitare.utilDB.OptimizareStrForSql(txtDenumire.Text, True) & "'"

        'adaug conditia de ID pentru cazul UPDATE
        If _codLista > -1 And faraAsta = True Then
            ' Added only for an existing list (_codLista > -1); for a new list every matching row
            ' counts.
            sql &= " AND codListaResurse <> " & _codLista
        End If

        'daca denumirea exista deja in tabela respectiva
        If CInt(utilitare.utilDB.executeScalar(sql)) > 0 Then
            ErrorProvider1.SetError(txtDenumire, "Exista deja lista anexa cu aceasta denumire!")
            Return False
        Else
            ErrorProvider1.SetError(txtDenumire, "")
        End If

        Return True
    End Function

    ''' <summary>
    ''' Returns False and flags the combo when no unit is selected.
    ''' </summary>
    Private Function verificaUM() As Boolean

        If cboUM.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboUM, "Trebuie sa alegeti o UM!")
            Return False
        Else
            ErrorProvider1.SetError(cboUM, "")
        End If

        Return True

    End Function

    Private _codDeviz As Long
    Private _codLista As Long
    Private _modificare As Boolean
    Private _sursa As WizAdaugModifResurse.enum_SursaEditorResurse

    ''' <summary>
    ''' Has no Handles clause and is reached through btnOK_Click's SalvareCa choice. It creates a
    ''' new list from the form values and copies every link row of _codLista onto it.
    ''' </summary>
    Private Sub btnSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        'testez conditia denumire
        If verificaDenumire(False) = False Then Exit Sub

        Dim cn As New SqlClient.SqlConnection(utilitare.utilDB.dataBaseConnectionString)
        cn.Open()
        Dim sqlstr As String

        ' All inserts share this transaction, so a failure in any copy step rolls back the new
        ' list too.
        Dim tran As SqlClient.SqlTransaction = cn.BeginTransaction

        Try

            'salvez in tabela
            Dim cmdAdd As SqlClient.SqlCommand = utilDB.createSProcCommand("addListaResurse")

            ' The new key is taken through clsGetCod on the same connection and transaction as the
            ' inserts.
            cmdAdd.Parameters.Add("@codListaResurse", SqlDbType.BigInt).Value = (New clsGetCod("ListaResurse", "codListaResurse", cn, tran)).getCod

            cmdAdd.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = DenumireLista
            cmdAdd.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = "xx"
            cmdAdd.Parameters.Add("@CodEx", SqlDbType.VarChar, 255).Value = CodExLista
            cmdAdd.Parameters.Add("@Tip", SqlDbType.BigInt).Value = TipLista

            cmdAdd.Connection = cn
            cmdAdd.Transaction = tran
            ' The scalar returned by addListaResurse becomes the new list id; each of the
            ' following INSERT…SELECT statements copies rows of _codLista, replacing only
            ' codListaResurse with this id.
            Dim IDResursaInserata As Long = cmdAdd.ExecuteScalar

            'adaug datele pentru liste multiple  
            sqlstr = "INSERT INTO AliasListeResurse" & vbCrLf & _
                   "                      (Alias, codAliasListaResurse, codListaResurse)" & vbCrLf & _
                   "SELECT     Alias, codAliasListaResurse, " & IDResursaInserata & " AS codListaResurse" & vbCrLf & _
                   "FROM         AliasListeResurse AS AliasListeResurse_1" & vbCrLf & _
                   "WHERE     (codListaResurse = " & _codLista & ")"
            Dim objRezultat = utilDB.executeNonQuery(sqlstr, cn, tran)

            'adaug datele in link ListaResurse si ListaGeneric  
            sqlstr = "INSERT INTO Link_ListaResurse_ListaGeneric" & vbCrLf & _
                    "                      (codListaResurse, codListaGeneric)" & vbCrLf & _
                    "SELECT     " & IDResursaInserata & " AS codListaResurse, codListaGeneric" & vbCrLf & _
                    "FROM         Link_ListaResurse_ListaGeneric AS Link_ListaResurse_ListaGeneric_1" & vbCrLf & _
                    "WHERE     (codListaResurse = " & _codLista & ")"
            objRezultat = utilDB.executeNonQuery(sqlstr, cn, tran)

            'adaug datele in link ListaResurse si Resurse  
            sqlstr = "INSERT INTO Link_ListaResurse_Material" & vbCrLf & _
                   "                      (codListaResurse, codMaterial, Pozitie, Raport, Tip)" & vbCrLf & _
                   "SELECT     " & IDResursaInserata & " AS codListaResurse, codMaterial, Pozitie, Raport, Tip" & vbCrLf & _
                   "FROM         Link_ListaResurse_Material AS Link_ListaResurse_Material_1" & vbCrLf & _
                   "WHERE     (codListaResurse = " & _codLista & ")"
            objRezultat = utilDB.executeNonQuery(sqlstr, cn, tran)
            sqlstr = "INSERT INTO Link_ListaResurse_Manopera" & vbCrLf & _
                    "                      (codListaResurse, codManopera, Pozitie, Raport, Tip)" & vbCrLf & _
                    "SELECT     " & IDResursaInserata & " AS codListaResurse, codManopera, Pozitie, Raport, Tip" & vbCrLf & _
                    "FROM         Link_ListaResurse_Manopera AS Link_ListaResurse_Manopera_1" & vbCrLf & _
                    "WHERE     (codListaResurse = " & _codLista & ")"
            objRezultat = utilDB.executeNonQuery(sqlstr, cn, tran)
            sqlstr = "INSERT INTO Link_ListaResurse_Utilaj" & vbCrLf & _
                    "                      (codListaResurse, codUtilaj, Pozitie, Raport, Tip)" & vbCrLf & _
                    "SELECT     " & IDResursaInserata & " AS codListaResurse, codUtilaj, Pozitie, Raport, Tip" & vbCrLf & _
                    "FROM         Link_ListaResurse_Utilaj AS Link_ListaResurse_Utilaj_1" & vbCrLf & _
                    "WHERE     (codListaResurse = " & _codLista & ")"
            objRezultat = utilDB.executeNonQuery(sqlstr, cn, tran)
            sqlstr = "INSERT INTO Link_ListaResurse_Transport" & vbCrLf & _
                   "                      (codListaResurse, codTransport, Pozitie, Raport, Tip)" & vbCrLf & _
                   "SELECT     " & IDResursaInserata & " AS codListaResurse, codTransport, Pozitie, Raport, Tip" & vbCrLf & _
                   "FROM         Link_ListaResurse_Transport AS Link_ListaResurse_Transport_1" & vbCrLf & _
                   "WHERE     (codListaResurse = " & _codLista & ")"
            objRezultat = utilDB.executeNonQuery(sqlstr, cn, tran)

            ' Called before Commit, inside the Try, so an exception here also triggers the
            ' rollback.
            clsGetCod.SalvareCod()

            tran.Commit()

            ' After commit, the form refers to the new copy, not the original list.
            Me._codLista = IDResursaInserata

            ' Yes rather than OK lets the caller tell a saved copy from a kept edit; assigning
            ' DialogResult also closes a modal form.
            DialogResult = Windows.Forms.DialogResult.Yes

        Catch ex As Exception
            ' On failure the form stays open with the original _codLista, so the user can retry.
            tran.Rollback()
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)
        Finally
            cn.Close()
        End Try

    End Sub

    ''' <summary>
    ''' New lists close with OK once the name is valid. Existing lists first ask, through
    ''' msgSaveFull, whether to keep the edits, save a copy or cancel.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If _modificare Then
            Select Case msgSaveFull.Show("Salvati lista?", "Intrebare", True)
                Case RezultatDialog.FaraSalvare
                    ' The duplicate-name check is skipped in Investitii mode.
                    If _sursa <> WizAdaugModifResurse.enum_SursaEditorResurse.Investitii Then
                        'testez conditia denumire
                        If verificaDenumire(True) = False Then Exit Sub
                    End If

                    DialogResult = Windows.Forms.DialogResult.OK
                    Close()
                Case RezultatDialog.SalvareCa
                    btnSaveAs_Click(sender, e)

                Case RezultatDialog.Cancel
                    DialogResult = Windows.Forms.DialogResult.Cancel
                Case RezultatDialog.SalvareInCuloareDiferita

            End Select
        Else
            ' Here _codLista is -1, so the exclusion clause is never added and any existing list
            ' with this name blocks OK.
            If verificaDenumire(True) = False Then Exit Sub
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Fills txtCod from clsCodEx using the current name; a result of "0" is treated as no code and
    ''' clears the box. With an empty name it asks the user to type one first and puts the focus
    ''' back on txtDenumire.
    ''' </summary>
    Private Sub setCodEx()

        If txtDenumire.Text.Length > 0 Then
            txtCod.Text = clsCodEx.getCodEx(txtDenumire.Text, "ListaResurse")
            If txtCod.Text = "0" Then txtCod.Clear()
        Else
            MessageBox.Show("Trebuie scrisa denumirea listei inainte de alegerea unui cod", "Atentie", _
                            MessageBoxButtons.OK, MessageBoxIcon.Information)

            txtDenumire.Select()
        End If

    End Sub

    Private Sub btnCoduri_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCoduri.Click

        setCodEx()
    End Sub

End Class
