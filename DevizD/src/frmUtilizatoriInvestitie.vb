' A form that edits the author of one structure and which users and security groups are linked to
' it. The constructor reads the current author from Structura and sets read-only mode. On Shown,
' Setup fills the author combo and a single DataTable of users and groups. Two DataViews split
' that table by its Atasat flag into the two grids. Add and remove only flip Atasat in memory, and
' OK writes the author and then every link row whose Atasat changed. Read-only state lives in
' btnOK.Enabled and is meant to change only through DoarInCitire.
Option Compare Text

Public Class frmUtilizatoriInvestitie

    Private _codStructura As Long
    Private _codAutor
    Private _codAutorInitial As Integer
    Private _coduriStructuri As String

    ''' <summary>
    ''' Starts True so changes to btnOK.Enabled before the first DoarInCitire assignment raise no
    ''' message. After that it is False except inside the setter.
    ''' </summary>
    Private permiteSchimbareBtnOkEnabled As Boolean = True

    ''' <summary>
    ''' The getter derives read-only from btnOK.Enabled. The setter opens the guard flag while it
    ''' changes the button, then closes it, so any other change to btnOK.Enabled triggers the error
    ''' message below.
    ''' </summary>
    Private Property DoarInCitire() As Boolean
        Get
            Return Not btnOK.Enabled
        End Get

        Set(ByVal value As Boolean)
            permiteSchimbareBtnOkEnabled = True
            btnOK.Enabled = Not value
            lblDoarInCitire.Visible = value

            ' Any existing " [label]" suffix is stripped first and re-added only when read-only,
            ' so setting True twice never doubles it. Example: "Title [X]" set to True becomes
            ' "Title", then "Title [X]".
            Dim sirDeAdaugat As String = " [" + lblDoarInCitire.Text + "]"
            Dim titluFaraDoarCitire As String = Me.Text.Replace(sirDeAdaugat, String.Empty)

            If value Then
                Me.Text = titluFaraDoarCitire + sirDeAdaugat
            Else
                Me.Text = titluFaraDoarCitire
            End If

            permiteSchimbareBtnOkEnabled = False
        End Set
    End Property
    Private Sub btnOK_EnabledChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.EnabledChanged
        If Not permiteSchimbareBtnOkEnabled Then
            MessageBox.Show("Nu este permisa modificarea starii butonului OK decat prin intermediul proprietatii DoarInCitire", "Eroare programator", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Has no backing field: the combo's DataSource is the table, so InitializariComuneConstructor
    ''' must assign it before fillAutori fills it.
    ''' </summary>
    Private Property dtAutori() As DataTable
        Get
            Return cmbAutor.DataSource
        End Get
        Set(ByVal value As DataTable)
            cmbAutor.DataSource = value
        End Set
    End Property
    ''' <summary>
    ''' Users and groups share one table, and both views filter it, so flipping Atasat moves a row
    ''' between grids without copying.
    ''' </summary>
    Private dtUtilizatoriGrupuri As DataTable
    Private dvwAdaugati As DataView, dvwNeadaugati As DataView

    Public Sub New(ByVal codStructura As Long, ByVal denumireStructura As String)
        Me.InitializeComponent()

        _codStructura = codStructura

        lblDenumireInvestitie.Text = denumireStructura
        InitializariComuneConstructor()

        Dim sql As String = "SELECT     codUtilizator" & vbCrLf & _
                            "FROM         Structura" & vbCrLf & _
                            "WHERE     (codStructura = " & _codStructura & ")"

        ' Kept as Object so a DBNull author survives for the checks below and for fillAutori.
        ' _codAutorInitial is the integer form that confirmareSalvare compares against, where 0
        ' skips the warning.
        _codAutor = GarneTo.Utilitare.utilDB.executeScalar(sql)
        _codAutorInitial = GarneTo.Utilitare.Optim.getIntegerValue(_codAutor)

        ' The structure is editable when it has no author, when the current user is its author, or
        ' when the user code is 1. Even then it becomes read-only if StructuraBlocata reports it
        ' locked by someone else.
        If IsDBNull(_codAutor) OrElse CType(_codAutor, Integer) = (Utilizatori.codUtilizator) OrElse Utilizatori.codUtilizator = 1 Then
            Dim mesaj As String = String.Empty

            If Utilizatori.StructuraBlocata(codStructura, True, mesaj) <> Utilizatori.enum_RestrictieStructura.BlocatDeAltul Then
                DoarInCitire = False
            Else
                DoarInCitire = True
            End If
        Else
            DoarInCitire = True
        End If

        ' Account administration is reachable only for users not restricted from
        ' AdministrareConturi.
        btnUtilizatori.Enabled = Not Utilizatori.Restrictionat(Utilizatori.enum_DrepturiAcces.AdministrareConturi)
    End Sub
    Public Sub New(ByVal coduriStructuri As String)
        Me.InitializeComponent()

        _coduriStructuri = coduriStructuri

        InitializariComuneConstructor()

        MessageBox.Show("Neimplementat constructor " + Environment.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    Private Sub InitializariComuneConstructor()
        Me.BackColor = GarneTo.Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie

        ' The views are bound to this table instance. fillDtUtilizatoriSiGrupuri therefore clears
        ' and refills it instead of replacing it.
        dtAutori = New DataTable
        dtUtilizatoriGrupuri = New DataTable
        dvwAdaugati = New DataView(dtUtilizatoriGrupuri)
        dvwNeadaugati = New DataView(dtUtilizatoriGrupuri)
    End Sub
    ''' <summary>
    ''' Loading runs on Shown, after the constructor has already set read-only mode.
    ''' </summary>
    Private Sub frmUtilizatoriInvestitie_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown
        Setup()
    End Sub
    Private Sub Setup()
        Me.fillAutori()
        Me.fillUtilizatoriSiGrupuri()
    End Sub
    Private Sub fillAutori()
        ' The -1 'Neselectat' row lets the combo show no author, and salvareAutor maps -1 back to
        ' NULL. The filter idUtilizator > 0 keeps it out of decryption.
        Dim sql As String = "SELECT -1 AS idUtilizator, 'Neselectat' AS [User]" & vbCrLf & _
                            "UNION ALL" & vbCrLf & _
                            "SELECT     idUtilizator, [User]" & vbCrLf & _
                            "FROM         vUtilizatori"

        GarneTo.Utilitare.utilDB.FillDataTable(sql, dtAutori)

        For Each dr As DataRow In dtAutori.Select("idUtilizator > 0")
            dr("User") = Utilizatori.decriptare(dr("User").ToString)
        Next

        cmbAutor.DisplayMember = "User"
        cmbAutor.ValueMember = "idUtilizator"
        ' A NULL author selects the -1 placeholder.
        If Not IsDBNull(_codAutor) Then
            cmbAutor.SelectedValue = _codAutor
        Else
            cmbAutor.SelectedValue = -1
        End If
    End Sub
    Private Sub fillUtilizatoriSiGrupuri()
        Me.fillDtUtilizatoriSiGrupuri()

        dvwAdaugati.RowFilter = "Atasat = True"
        dvwNeadaugati.RowFilter = "Atasat = False"

        ' Columns are taken from the designer, not generated from the table.
        dgvAdaugati.AutoGenerateColumns = False
        dgvNeadaugati.AutoGenerateColumns = False

        dgvAdaugati.DataSource = dvwAdaugati
        dgvNeadaugati.DataSource = dvwNeadaugati
    End Sub

    Private Shared Function getSqlsFillUtilizatoriSiGrupuri(ByVal codStructura As Long) As String
        ' User rows keep idUtilizator as Id, while group rows negate idGrupSecuritate, so the Id >
        ' 0 tests elsewhere tell users from groups. The RIGHT OUTER JOINs keep every user and
        ' group, with Atasat true only where a link exists for this structure. Example: a linked
        ' group 7 gives Id -7 and Atasat true.
        Return "SELECT     vUtilizatori.idUtilizator AS Id, vUtilizatori.[User] AS Nume, CASE WHEN codStructura IS NOT NULL THEN CAST('true' AS Bit) ELSE CAST('false' AS Bit) END AS Atasat" & vbCrLf & _
                                "FROM         (SELECT     codStructura, codUtilizator" & vbCrLf & _
                                "                       FROM          Link_Structura_Utilizatori" & vbCrLf & _
                                "                       WHERE      (codStructura = " & codStructura & ")) AS qLink_Structura_Utilizatori RIGHT OUTER JOIN" & vbCrLf & _
                                "                      vUtilizatori ON qLink_Structura_Utilizatori.codUtilizator = vUtilizatori.idUtilizator" & vbCrLf & _
                                "UNION ALL" & vbCrLf & _
                                "SELECT     - GrupuriSecuritate.idGrupSecuritate AS Id, GrupuriSecuritate.Nume, CASE WHEN codstructura IS NOT NULL THEN CAST('true' AS Bit) ELSE CAST('false' AS Bit) END AS Atasat" & vbCrLf & _
                                "FROM         (SELECT     codStructura, codGrupSecuritate" & vbCrLf & _
                                "                       FROM          Link_Structura_GrupuriSecuritate" & vbCrLf & _
                                "                       WHERE      (codStructura = " & codStructura & ")) AS qLink_Structura_GrupuriSecuritate RIGHT OUTER JOIN" & vbCrLf & _
                                "                      GrupuriSecuritate ON qLink_Structura_GrupuriSecuritate.codGrupSecuritate = GrupuriSecuritate.idGrupSecuritate"
    End Function
    Private Sub fillDtUtilizatoriSiGrupuri()
        Dim sql As String = getSqlsFillUtilizatoriSiGrupuri(_codStructura)

        ' The Imagine column is added only once because the same table persists across reloads.
        dtUtilizatoriGrupuri.Clear()
        GarneTo.Utilitare.utilDB.FillDataTable(sql, dtUtilizatoriGrupuri)

        If Not dtUtilizatoriGrupuri.Columns.Contains("Imagine") Then
            dtUtilizatoriGrupuri.Columns.Add("Imagine", Type.GetType("System.Byte[]"))
        End If

        ' Each icon is encoded to JPEG bytes once, and that array is shared by every row of its
        ' kind.
        Dim ms As New System.IO.MemoryStream
        Me.ImageList1.Images(0).Save(ms, Imaging.ImageFormat.Jpeg)
        Dim imgUtilizator() As Byte = ms.ToArray

        ms = New System.IO.MemoryStream
        Me.ImageList1.Images(1).Save(ms, Imaging.ImageFormat.Jpeg)
        Dim imgGrup() As Byte = ms.ToArray


        ' Only user names are decrypted; group names are shown as stored.
        For Each dr As DataRow In dtUtilizatoriGrupuri.Select
            If CType(dr("Id"), Integer) > 0 Then
                dr("Nume") = Utilizatori.decriptare(dr("Nume").ToString)
                dr("Imagine") = imgUtilizator
            Else
                dr("Imagine") = imgGrup
            End If
        Next

        ' Accepting here keeps the decryption and image writes from counting as edits. After this,
        ' salvareUtilizatori sees only Atasat toggles as Modified.
        dtUtilizatoriGrupuri.AcceptChanges()
    End Sub

    Private Sub dgvAdaugati_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvAdaugati.CellDoubleClick
        Me.tsbEliminare_Click(sender, New System.EventArgs)
    End Sub
    Private Sub dgvNeadaugati_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvNeadaugati.CellDoubleClick
        Me.tsbAdaugare_Click(sender, New System.EventArgs)
    End Sub

    Private Sub tsbAdaugare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbAdaugare.Click
        Me.adaugaScoateOameni(dgvNeadaugati, True)
    End Sub
    Private Sub tsbEliminare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbEliminare.Click
        Me.adaugaScoateOameni(dgvAdaugati, False)
    End Sub
    ''' <summary>
    ''' btnOK.Enabled serves as the edit permission. Rows are only flagged here, and nothing reaches
    ''' the database until OK or btnUtilizatori.
    ''' </summary>
    Private Sub adaugaScoateOameni(ByVal dgv As DataGridView, ByVal atasat As Boolean)
        If btnOK.Enabled Then
            Dim randuri As List(Of DataRow) = Me.getRanduriSelectate(dgv)

            For Each dr As DataRow In randuri
                Me.setValoare(dr, atasat)
            Next
        Else
            MessageBox.Show("Nu aveti drepturi pe aceasta investitie." + vbCrLf + "Contactati un utilizator cu drepturi sau un administrator pentru a va da drepturi")
        End If
    End Sub
    ''' <summary>
    ''' Rows are collected before any Atasat changes, because a changed row leaves this grid's view.
    ''' </summary>
    Private Function getRanduriSelectate(ByVal dgv As DataGridView) As List(Of DataRow)
        Dim randuri As New List(Of DataRow)

        For Each row As DataGridViewRow In GarneTo.Utilitare.utilControale.randuriCuSelectie(dgv)
            If Not IsNothing(row) Then
                ' DataBoundItem is a DataRowView because the grids are bound to DataViews.
                randuri.Add(CType(row.DataBoundItem, DataRowView).Row)
            End If
        Next

        Return randuri
    End Function
    Private Sub setValoare(ByVal dr As DataRow, ByVal atasat As Boolean)
        If Not IsNothing(dr) Then
            dr("Atasat") = atasat
        End If
    End Sub

    ''' <summary>
    ''' The author is saved before the links. DialogResult is set only after both calls return, so
    ''' an exception leaves the form open.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If Me.confirmareSalvare Then
            Me.salvareAutor()
            Me.salvareUtilizatori()

            DialogResult = Windows.Forms.DialogResult.OK
        End If
    End Sub
    ''' <summary>
    ''' AndAlso binds tighter than OrElse, so read-only mode always returns False. Otherwise the
    ''' warning appears only when there was an initial author and the combo now differs, and any
    ''' answer but Yes cancels. Example: initial 5, combo 8, answer No gives False.
    ''' </summary>
    Private Function confirmareSalvare() As Boolean
        If DoarInCitire OrElse _codAutorInitial <> 0 AndAlso _codAutorInitial <> GarneTo.Utilitare.Optim.getIntegerValue(cmbAutor.SelectedValue) AndAlso _
           MessageBox.Show("Daca modificati autorul puteti pierde drepturile asupra investitiei. Sigur continuati?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) <> Windows.Forms.DialogResult.Yes Then
            Return False
        End If

        Return True
    End Function
    Private Sub salvareAutor()
        ' The -1 placeholder becomes NULL; any other code is written as is.
        Dim cod As Integer = CType(cmbAutor.SelectedValue, Integer)
        Dim valoare As Object

        Select Case cod
            Case -1 : valoare = DBNull.Value
            Case Else : valoare = cod
        End Select


        Dim sql As String = "UPDATE    Structura" & vbCrLf & _
                            "SET              codUtilizator = @codUtilizator" & vbCrLf & _
                            "WHERE     (codStructura = @codStructura)"
        ' The command uses its own connection, and its timeout is matched to the connection
        ' timeout.
        Dim cmd As New SqlClient.SqlCommand(sql, New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString))
        cmd.CommandTimeout = cmd.Connection.ConnectionTimeout

        cmd.Parameters.AddWithValue("@codUtilizator", valoare)
        cmd.Parameters.AddWithValue("@codStructura", _codStructura)

        Try
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
        Finally
            ' Errors from Close are swallowed so they cannot replace an exception thrown by
            ' ExecuteNonQuery.
            Try
                cmd.Connection.Close()
            Catch ex As Exception

            End Try
        End Try
    End Sub
    Private Sub salvareUtilizatori()
        Dim codUtilizatorGrupSecuritate As Integer
        Dim sql As String

        For Each dr As DataRow In dtUtilizatoriGrupuri.Select
            ' Only rows whose Atasat differs from the last load or save are written. Each one
            ' becomes a single INSERT or DELETE.
            If dr.RowState = DataRowState.Modified AndAlso GarneTo.Utilitare.Optim.getBoolValue(dr("Atasat")) <> GarneTo.Utilitare.Optim.getBoolValue(dr("Atasat", DataRowVersion.Original)) Then
                ' The sign picks the link table, and group ids are negated back. Example: Id -7
                ' deletes or inserts codGrupSecuritate 7.
                codUtilizatorGrupSecuritate = CType(dr("Id"), Integer)

                If codUtilizatorGrupSecuritate > 0 Then
                    If GarneTo.Utilitare.Optim.getBoolValue(dr("Atasat")) Then
                        sql = "INSERT INTO Link_Structura_Utilizatori" & vbCrLf & _
                              "                      (codStructura, codUtilizator)" & vbCrLf & _
                              "VALUES     (" & _codStructura & "," & codUtilizatorGrupSecuritate & ")"
                    Else
                        sql = "DELETE FROM Link_Structura_Utilizatori" & vbCrLf & _
                              "WHERE     (codStructura = " & _codStructura & ") AND (codUtilizator = " & codUtilizatorGrupSecuritate & ")"
                    End If
                Else
                    If GarneTo.Utilitare.Optim.getBoolValue(dr("Atasat")) Then
                        sql = "INSERT INTO Link_Structura_GrupuriSecuritate" & vbCrLf & _
                              "                      (codStructura, codGrupSecuritate)" & vbCrLf & _
                              "VALUES     (" & _codStructura & "," & -codUtilizatorGrupSecuritate & ")"
                    Else
                        sql = "DELETE FROM Link_Structura_GrupuriSecuritate" & vbCrLf & _
                              "WHERE     (codStructura = " & _codStructura & ") AND (codGrupSecuritate = " & -codUtilizatorGrupSecuritate & ")"
                    End If
                End If

                GarneTo.Utilitare.utilDB.executeNonQuery(sql)
            End If
        Next

        ' The saved state becomes the new baseline, so a later save does not repeat these inserts
        ' and deletes.
        dtUtilizatoriGrupuri.AcceptChanges()
    End Sub

    ''' <summary>
    ''' Pending link edits are written before the reload, because fillDtUtilizatoriSiGrupuri clears
    ''' the table and would discard them. The reload then picks up users and groups changed in the
    ''' admin form.
    ''' </summary>
    Private Sub btnUtilizatori_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUtilizatori.Click
        Dim frmUtilizatori As New frmAdminConturi
        frmUtilizatori.ShowDialog()

        Me.salvareUtilizatori()

        Me.fillDtUtilizatoriSiGrupuri()
    End Sub
End Class
