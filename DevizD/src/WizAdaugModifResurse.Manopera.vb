' Handles the labour (Manopera) side of the resource wizard form: it sets up the tabs for adding
' labour, adding a price or editing a price, and checks the inputs, marking each failing field
' through ErrorProvider1. It saves labour and prices through stored procedures or SQL statements.
' The shared fields tie the steps together: _codResursa is the labour code and -1 means none yet,
' _codPretResursa is the price row code, and _indexPretReferintaMan is loaded by the price editor.
' Each save routine runs its checks in a fixed order and stops at the first failure. Only after
' every check passes does it write and close the form with OK. Option Compare Text makes the
' string comparisons in this file, such as the empty-text tests, ignore case.
Option Compare Text
Option Strict On
Imports GarneTo.Utilitare
Imports GarneTo.CommonControlsSharp
Imports System.Data.SqlClient

Partial Public Class WizAdaugModifResurse
    Inherits Form

    ''' <summary>
    ''' Adds a new price to the existing labour _codResursa. The labour tab stays visible only as
    ''' read-only context, so the navigation buttons are hidden and the labour fields are filled
    ''' from the database and disabled.
    ''' </summary>
    Private Sub configFormAdaugaPretManopera()
        With tabResurse
            .TabPages.Clear()
            .TabPages.Add(tabManopera)
            .TabPages.Add(tabPretManopera)
            .SelectedTab = tabPretManopera
        End With

        btnNext.Visible = False
        btnBack.Visible = False

        ' COR2 is matched on both codCOR and codCOR2 from the link table because a COR2 row is
        ' identified by that pair. Only the first returned row is read.
        Dim sql As String = "SELECT Manopera.Denumire, Manopera.UM, Manopera.codEx,  " & _
                            "  COR2.Denumire AS COR2, COR.Denumire AS COR " & vbCrLf & _
                            "FROM Manopera INNER JOIN Link_Manopera_COR ON " & vbCrLf & _
                            "   Manopera.codManopera = Link_Manopera_COR.codManopera INNER JOIN COR2 ON Link_Manopera_COR.codCOR = COR2.codCOR AND " & vbCrLf & _
                            "   Link_Manopera_COR.codCOR2 = COR2.codCOR2 INNER JOIN COR ON COR2.codCOR = COR.codCOR " & vbCrLf & _
                            "WHERE Manopera.codManopera=" & _codResursa
        ' The connection is created inline and reached through cmd.Connection, so the outer
        ' Finally can close it whether the open, the read or the field fill fails.
        Dim cmd As New SqlCommand(sql, New SqlConnection(utilDB.dataBaseConnectionString))
        Try
            cmd.Connection.Open()
            Dim dtr As SqlDataReader = cmd.ExecuteReader
            Try
                ' If no row matches, the labour fields keep their previous text and stay enabled.
                If dtr.Read Then
                    txtDenMan.Text = dtr("Denumire").ToString()
                    txtDenMan.Enabled = False
                    txtUMMan.Text = dtr("UM").ToString
                    txtUMMan.Enabled = False
                    cboCOR1.Text = dtr("COR").ToString()
                    cboCOR1.Enabled = False
                    cboCOR2.Text = dtr("COR2").ToString()
                    cboCOR2.Enabled = False
                    txtCodMan.Text = dtr("codEx").ToString()
                    txtCodMan.Enabled = False
                End If
            Catch ex As Exception
                ' The exception is rethrown after the inner Finally closes the reader, so the
                ' outer handler shows the message and then closes the connection.
                Throw ex
            Finally
                dtr.Close()
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Connection.Close()
        End Try

        ' The default currency is set after the read, whether or not the read succeeded.
        cboMonedaMan.Text = "lei"
    End Sub

    ''' <summary>
    ''' Edits one existing price, so only the price tab is shown. Besides filling the fields, it
    ''' keeps _codManopera and _indexPretReferintaMan; modificaPretManopera uses the latter to
    ''' decide whether to offer updating the reference price.
    ''' </summary>
    Private Sub configFormModifPretManopera()
        With tabResurse
            .TabPages.Clear()
            .TabPages.Add(tabPretManopera)
        End With

        Dim sql As String = "SELECT codManopera, Pret, Data, Moneda, IndexPretReferinta FROM PretManopera WHERE codPretManopera = " & _codPretResursa
        Dim cmd As New SqlCommand(sql, New SqlConnection(utilDB.dataBaseConnectionString))
        Try
            cmd.Connection.Open()
            Dim dtr As SqlDataReader = cmd.ExecuteReader
            Try
                If dtr.Read Then
                    _codManopera = CLng(dtr("codManopera"))
                    txtPretMan1.Text = dtr("Pret").ToString()
                    cboMonedaMan1.Text = dtr("Moneda").ToString()
                    dtpDataMan1.Text = dtr("Data").ToString()
                    _indexPretReferintaMan = CLng(dtr("IndexPretReferinta"))
                End If

            Catch ex As Exception
                Throw ex
            Finally
                dtr.Close()
            End Try
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Connection.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Checks that the name is not empty and not already used, comparing lowercased names. When
    ''' editing, the record itself is excluded. For example, with _codResursa = 12 the condition
    ''' ends in "AND codManopera&lt;&gt;12", so saving an unchanged name is not reported as a
    ''' duplicate.
    ''' </summary>
    Private Function verificaDenumireManopera() As Boolean
        'Conditie presupunand ca modifica, verifica unicitatea denumirii
        Dim conditie As String = "LOWER(Denumire)='" & utilDB.OptimizareStrForSql(txtDenMan.Text.ToLower, True) & "'"
        If _codResursa <> -1 Then
            conditie &= " AND codManopera<>" & _codResursa
        End If

        ' Every outcome sets or clears the error icon on the name box, and only Unic returns True.
        Select Case Validare.isUnic(txtDenMan.Text, "Manopera", conditie)
            Case Validare.RaspunsUnicitate.Gol
                ErrorProvider1.SetError(txtDenMan, "Trebuie sa introduceti o denumire!")
                Return False
            Case Validare.RaspunsUnicitate.Existenta
                ErrorProvider1.SetError(txtDenMan, "Denumirea introdusa exista deja in baza de date!")
                Return False
            Case Validare.RaspunsUnicitate.Eroare
                ErrorProvider1.SetError(txtDenMan, "Eroare verificare denumire!")
                Return False
            Case Validare.RaspunsUnicitate.Unic
                ErrorProvider1.SetError(txtDenMan, "")
                Return True
        End Select
    End Function

    Private Function verificaCOR() As Boolean
        ' Tests SelectedValue because that is the value adaugaManopera and modificaManopera
        ' convert into the COR code.
        If cboCOR1.SelectedValue Is Nothing Then
            ErrorProvider1.SetError(cboCOR1, "Trebuie sa alegeti clasificarea de baza!")
            Return False
        Else
            ErrorProvider1.SetError(cboCOR1, "")
            Return True
        End If
    End Function

    Private Function verificaCOR2() As Boolean
        If cboCOR2.SelectedValue Is Nothing Then
            ErrorProvider1.SetError(cboCOR2, "Trebuie sa alegeti o ocupatie!")
            Return False
        Else
            ErrorProvider1.SetError(cboCOR2, "")
            Return True
        End If
    End Function

    Private Function verificaUMManopera() As Boolean
        ' Only a fully empty text fails; a text of spaces passes.
        If txtUMMan.Text = "" Then
            ErrorProvider1.SetError(txtUMMan, "Trebuie sa introduceti o unitate de masura pentru manopera!")
            Return False
        Else
            ErrorProvider1.SetError(txtUMMan, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Shared by both price tabs. The TextBox passed in decides which currency box goes into the
    ''' condition: txtPretMan1 pairs with cboMonedaMan1, and any other box pairs with cboMonedaMan.
    ''' </summary>
    Private Function verificaPretManopera(ByVal txtPretMan As TextBox) As Boolean
        Select Case Validare.isDecimal(txtPretMan.Text)
            Case Validare.RaspunsNumeric.Decimal
                'Unic doar pentru resursa curenta
                Dim conditie As String = "Pret=" & utilDB.VirgulaInPunctDec(CDec(Optim.FormatareNumar(txtPretMan.Text))) & " AND Moneda='" & If(txtPretMan Is txtPretMan1, cboMonedaMan1, cboMonedaMan).Text.Replace("'", "''") & "' AND codManopera= " & _codResursa
                ' When editing a price, its own row is excluded so an unchanged amount is
                ' accepted.
                If _codPretResursa <> -1 Then
                    conditie &= " AND codPretManopera<>" & _codPretResursa
                End If
                Select Case Validare.isUnic(txtPretMan.Text, "PretManopera", conditie)
                    Case Validare.RaspunsUnicitate.Gol
                    Case Validare.RaspunsUnicitate.Unic
                        ErrorProvider1.SetError(txtPretMan, "")
                        Return True
                    Case Validare.RaspunsUnicitate.Existenta
                        ErrorProvider1.SetError(txtPretMan, "Pretul exista deja in baza de date pentru manopera selectata!")
                        Return False
                    Case Validare.RaspunsUnicitate.Eroare
                        ErrorProvider1.SetError(txtPretMan, "Eroare verificare pret manopera!")
                        Return False
                End Select
            Case Validare.RaspunsNumeric.Gol
                ErrorProvider1.SetError(txtPretMan, "Trebuie sa introduceti pretul!")
                Return False
            Case Validare.RaspunsNumeric.Negativ, Validare.RaspunsNumeric.Nula
                ErrorProvider1.SetError(txtPretMan, "Trebuie sa introduceti un numar pozitiv!")
                Return False
            Case Validare.RaspunsNumeric.Nenumeric
                ErrorProvider1.SetError(txtPretMan, "Trebuie sa introduceti un nummar real!")
                Return False
        End Select
    End Function

    ''' <summary>
    ''' Relies on SelectedIndex, so the currency must match an item in the list.
    ''' </summary>
    Private Function verificaMonedaManopera(ByVal cboMonedaMan As ComboBox) As Boolean
        If cboMonedaMan.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboMonedaMan, "Trebuie sa alegeti o moneda!")
            Return False
        Else
            ErrorProvider1.SetError(cboMonedaMan, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' Allows at most one price per labour per calendar day. DATEDIFF(day, ...) = 0 compares dates
    ''' without their time, so 10:00 and 18:00 on the same day clash. When _codResursa is -1 the
    ''' check is skipped and the date is accepted.
    ''' </summary>
    Private Function verificaDataManopera(ByVal dtpDataMan As DateTimePicker) As Boolean
        If _codResursa <> -1 Then
            Dim conditie As String = "DATEDIFF(day,Data," & Optim.DataInString(dtpDataMan.Value) & ") = 0  AND codManopera=" & _codResursa
            If _codPretResursa <> -1 Then
                conditie &= " AND codPretManopera<>" & _codPretResursa
            End If
            Select Case Validare.isUnic(" ", "PretManopera", conditie)
                Case Validare.RaspunsUnicitate.Unic
                Case Validare.RaspunsUnicitate.Existenta
                    ErrorProvider1.SetError(dtpDataMan, "Exista deja un pret pentru data aleasa!")
                    Return False
                Case Validare.RaspunsUnicitate.Eroare
                    ErrorProvider1.SetError(dtpDataMan, "Eroare verificare data!")
                    Return False
            End Select
        End If
        ErrorProvider1.SetError(dtpDataMan, "")
        Return True
    End Function

    ''' <summary>
    ''' The external code is optional: an empty code skips the query. A non-empty code must be
    ''' unique among labour entries, excluding the current one when editing.
    ''' </summary>
    Private Function verificaCodEx() As Boolean
        If utilDB.OptimizareStrForSql(txtCodMan.Text, True) <> "" Then
            Dim conditie As String = "codEx='" & utilDB.OptimizareStrForSql(txtCodMan.Text, True) & "'"
            If _codResursa <> -1 Then
                conditie &= " AND codManopera<>" & _codResursa
            End If

            ' Outcomes not listed here fall through to clearing the error and returning True.
            Select Case Validare.isUnic(" ", "Manopera", conditie)
                Case Validare.RaspunsUnicitate.Existenta
                    ErrorProvider1.SetError(txtCodMan, "Exista deja o manopera cu acest cod!")
                    Return False
                Case Validare.RaspunsUnicitate.Unic
                Case Validare.RaspunsUnicitate.Eroare
                    ErrorProvider1.SetError(txtCodMan, "Eroare verificare cod manopera!")
                    Return False
            End Select
        End If
        ErrorProvider1.SetError(txtCodMan, "")
        Return True
    End Function

    ''' <summary>
    ''' Next button of the add-labour wizard. Only for source addmanopera does it first validate the
    ''' labour fields, stopping at the first failure. It then moves to the price tab and enables
    ''' only Back and Finish, so saving is possible only from the price step.
    ''' </summary>
    Private Sub paginaUrmatoareAddManopera()
        If _sursa = enum_Sursa.addmanopera Then
            If Not verificaDenumireManopera() Then
                Exit Sub
            End If
            If Not verificaUMManopera() Then
                Exit Sub
            End If
            If Not verificaCOR() Then
                Exit Sub
            End If
            If Not verificaCOR2() Then
                Exit Sub
            End If
            If Not verificaCodEx() Then
                Exit Sub
            End If
        End If

        tabResurse.SelectedTab = tabPretManopera
        btnBack.Enabled = True
        btnNext.Enabled = False
        btnOKFinish.Enabled = True
    End Sub

    ''' <summary>
    ''' Returns to the labour tab and flips the buttons back, so Finish is unavailable until Next
    ''' validates again.
    ''' </summary>
    Private Sub paginaAnterioaraAddManopera()
        tabResurse.SelectedTab = tabManopera
        btnBack.Enabled = False
        btnNext.Enabled = True
        btnOKFinish.Enabled = False
    End Sub

    ''' <summary>
    ''' Raised after a new labour has been stored, before the form closes or resets for the next
    ''' entry.
    ''' </summary>
    Public Delegate Sub AdaugatManoperaEventHandler()
    Public Event AdaugatManopera As AdaugatManoperaEventHandler
    ''' <summary>
    ''' Saves a new labour together with its first price in one stored procedure call. inchidForm
    ''' chooses between closing with OK and staying open for another entry.
    ''' </summary>
    Private Sub adaugaManopera(ByVal inchidForm As Boolean)
        frmWinDocBase.frmCronometru_startCronometrare()
        If Not verificaDenumireManopera() Then
            Exit Sub
        End If
        If Not verificaPretManopera(txtPretMan) Then
            Exit Sub
        End If
        If Not verificaMonedaManopera(cboMonedaMan) Then
            Exit Sub
        End If
        If Not verificaDataManopera(dtpDataMan) Then
            Exit Sub
        End If
        ' Here a duplicate external code is only a warning. OrElse skips the dialog when the code
        ' is unique, and answering Yes saves anyway.
        If Not (verificaCodEx() OrElse MessageBox.Show(MesajCodExDuplicat, "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes) Then
            Exit Sub
        End If
        Dim sproc As SqlCommand = utilDB.createSProcCommand("addManopera")

        ' Both new keys are taken from clsGetCod before the call, and clsGetCod.SalvareCod runs
        ' only once the connection is open, just before execution.
        sproc.Parameters.Add("@codManopera", SqlDbType.BigInt).Value = (New clsGetCod("Manopera", "codManopera")).getCod
        sproc.Parameters.Add("@codPretManopera", SqlDbType.BigInt).Value = (New clsGetCod("PretManopera", "codPretManopera")).getCod

        sproc.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = txtDenMan.Text
        sproc.Parameters.Add("@codCOR", SqlDbType.BigInt).Value = CLng(cboCOR1.SelectedValue.ToString)
        sproc.Parameters.Add("@codCOR2", SqlDbType.BigInt).Value = CLng(cboCOR2.SelectedValue.ToString)
        sproc.Parameters.Add("@UM", SqlDbType.VarChar, 25).Value = txtUMMan.Text
        sproc.Parameters.Add("@Pret", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(txtPretMan.Text))
        sproc.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = cboMonedaMan.Text
        sproc.Parameters.Add("@Data", SqlDbType.DateTime).Value = CDate(dtpDataMan.Value)
        ' An empty code is replaced by one built from the name by clsCodEx.getCodEx.
        If txtCodMan.Text <> "" Then
            sproc.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = txtCodMan.Text
        Else
            sproc.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = CStr(clsCodEx.getCodEx(txtDenMan.Text, "Manopera"))
        End If
        Try
            sproc.Connection.Open()

            clsGetCod.SalvareCod()

            ' Va retine chiar valoarea codului manoperei
            _codResursa = CLng(sproc.ExecuteScalar)

            RaiseEvent AdaugatManopera()

            If inchidForm Then
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()

            Else
                ' parinte may be Nothing. When present, its labour list is refreshed, the grid is
                ' filled only if empty, and the last grid line is selected.
                If Not IsNothing(Me.parinte) Then
                    Me.parinte.filltblManoperaCOR()
                    If Me.parinte.dgvResurse.Rows.Count = 0 Then
                        Me.parinte.fillGrid()
                    End If
                    utilControale.selectLastLineInGrid(Me.parinte.dgvResurse)
                End If
                ' Clears name, recipe and code and resets _codResursa to -1, so the next save is
                ' checked as a new labour. Unit, COR choices, price, currency and date stay filled
                ' for quick repeated entry.
                txtDenMan.Clear()
                txtRetetaMan.Clear()
                txtCodMan.Clear()
                _codResursa = -1

            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sproc.Connection.Close()
        End Try
        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare Manopera")
    End Sub

    ''' <summary>
    ''' Saves edits to an existing labour. For the Investitii source the name and code checks are
    ''' skipped, so these values may repeat those of other labour entries.
    ''' </summary>
    Private Sub modificaManopera()
        frmWinDocBase.frmCronometru_startCronometrare()
        If _sursaEditor <> enum_SursaEditorResurse.Investitii Then
            If Not verificaDenumireManopera() Then
                Exit Sub
            End If
        End If
        If Not verificaUMManopera() Then
            Exit Sub
        End If
        If Not verificaCOR() Then
            Exit Sub
        End If
        If Not verificaCOR2() Then
            Exit Sub
        End If
        If _sursaEditor <> enum_SursaEditorResurse.Investitii Then
            If Not verificaCodEx() Then
                Exit Sub
            End If
        End If

        ' All updates run in one transaction, so the labour row and its COR link, or the Resursa
        ' and GrupResursa rows, are saved or rolled back together.
        Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
        conn.Open()
        Dim tr As SqlTransaction = conn.BeginTransaction
        Try
            Dim sql As String
            Dim sqlInv As String
            Select Case _sursaEditor
                ' Surse and Devize change the catalog labour and its COR link. Investitii changes
                ' only the copy inside estimate _codDeviz. Any other _sursaEditor value runs no
                ' statement and just commits.
                Case enum_SursaEditorResurse.Surse, enum_SursaEditorResurse.Devize
                    sql = "UPDATE Manopera SET Denumire='" & _
                           utilDB.OptimizareStrForSql(txtDenMan.Text, True) & "',codEx='" & _
                           utilDB.OptimizareStrForSql(txtCodMan.Text, True) & "', UM='" & _
                           utilDB.OptimizareStrForSql(txtUMMan.Text, True) & "' WHERE codManopera=" & _
                           _codResursa
                    utilDB.executeNonQuery(sql, conn, tr)

                    sql = "UPDATE Link_Manopera_COR SET codCOR=" & _
                              cboCOR1.SelectedValue.ToString & ", codCOR2=" & _
                              cboCOR2.SelectedValue.ToString & " WHERE codManopera=" & _
                               _codResursa
                    utilDB.executeNonQuery(sql, conn, tr)
                Case enum_SursaEditorResurse.Investitii
                    sqlInv = "UPDATE    Resursa" & vbCrLf & _
                            "SET DenumireAlternativa = '" & utilDB.OptimizareStrForSql(txtDenMan.Text, True) & "', " & vbCrLf & _
                            "UM='" & utilDB.OptimizareStrForSql(txtUMMan.Text, True) & "', " & vbCrLf & _
                            "Simbol='" & utilDB.OptimizareStrForSql(txtCodMan.Text, True) & "', " & vbCrLf & _
                            "codGrup1=" & cboCOR1.SelectedValue.ToString & ", " & vbCrLf & _
                            "codGrup2=" & cboCOR2.SelectedValue.ToString & " " & vbCrLf & _
                            "WHERE     (codDeviz = " & _codDeviz & ") AND (codResursa = " & _codResursa & ")"
                    utilDB.executeNonQuery(sqlInv, conn, tr)

                    ' UPDATE ... FROM reaches the GrupResursa rows linked to this resource through
                    ' Link_GrupResursa_Resursa, matching on estimate, position and group code, and
                    ' changes only rows of Tip 'D'.
                    sqlInv = "UPDATE    GrupResursa" & vbCrLf & _
                            "SET              DenumireAlternativa = '" & utilDB.OptimizareStrForSql(txtDenMan.Text, True) & "', " & vbCrLf & _
                            "UM = '" & utilDB.OptimizareStrForSql(txtUMMan.Text, True) & "', " & vbCrLf & _
                            "Simbol = '" & utilDB.OptimizareStrForSql(txtCodMan.Text, True) & "'" & vbCrLf & _
                            "FROM         Link_GrupResursa_Resursa INNER JOIN" & vbCrLf & _
                            "                      GrupResursa ON Link_GrupResursa_Resursa.codDeviz = GrupResursa.codDeviz AND Link_GrupResursa_Resursa.PozitieInDeviz = GrupResursa.PozitieInDeviz AND" & vbCrLf & _
                            "                       Link_GrupResursa_Resursa.codGrupResursa = GrupResursa.codGrupResursa" & vbCrLf & _
                            "WHERE     (Link_GrupResursa_Resursa.codResursa = " & _codResursa & ") AND (GrupResursa.Tip = 'D') AND (GrupResursa.codDeviz = " & _codDeviz & ")"
                    utilDB.executeNonQuery(sqlInv, conn, tr)
            End Select
            tr.Commit()
            ' With Modificare the form closes with OK. Otherwise it stays open and the parent's
            ' labour list and grid are refreshed.
            If Modificare Then
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
            Else
                Me.parinte.filltblManoperaCOR()
                If Me.parinte.dgvResurse.Rows.Count = 0 Then
                    Me.parinte.fillGrid()
                End If
            End If
        Catch ex As Exception
            ' After a successful Commit, tr.Connection is Nothing. So if the parent refresh then
            ' throws, no rollback is attempted and only the message is shown.
            If tr.Connection IsNot Nothing Then tr.Rollback()
            MsgBox(ex.Message & vbCrLf & ex.StackTrace)
        Finally
            conn.Close()
        End Try
        frmWinDocBase.frmCronometru_stopCronometrare("Modificare Manopera")
    End Sub

    ''' <summary>
    ''' Adds a price to the existing labour _codResursa. The currency is checked before the price
    ''' because the price uniqueness query includes the chosen currency.
    ''' </summary>
    Private Sub adaugaPretManopera()
        frmWinDocBase.frmCronometru_startCronometrare()
        If Not verificaMonedaManopera(cboMonedaMan1) Then
            Exit Sub
        End If
        If Not verificaPretManopera(txtPretMan1) Then
            Exit Sub
        End If
        If Not verificaDataManopera(dtpDataMan1) Then
            Exit Sub
        End If

        Dim sproc As SqlCommand = utilDB.createSProcCommand("addPretManopera")

        sproc.Parameters.Add("@codManopera", SqlDbType.BigInt).Value = _codResursa
        sproc.Parameters.Add("@codPretManopera", SqlDbType.BigInt).Value = New clsGetCod("PretManopera", "codPretManopera").getCod
        ' The date is parsed from the picker's text with CDate, unlike adaugaManopera, which uses
        ' the picker's Value.
        sproc.Parameters.Add("@Data", SqlDbType.DateTime).Value = CDate(dtpDataMan1.Text)
        sproc.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = cboMonedaMan1.Text
        sproc.Parameters.Add("@Pret", SqlDbType.Decimal).Value = CDec(Optim.FormatareNumar(txtPretMan1.Text))
        Try
            sproc.Connection.Open()

            clsGetCod.SalvareCod()

            sproc.ExecuteNonQuery()
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            sproc.Connection.Close()
        End Try
        frmWinDocBase.frmCronometru_stopCronometrare("Adauugare Pret Manopera")
    End Sub

    ''' <summary>
    ''' Runs the same three checks as adaugaPretManopera but writes nothing to the database; on
    ''' success it only closes with OK.
    ''' </summary>
    Private Sub adaugaPretManoperaListaPreturi()
        If Not verificaMonedaManopera(cboMonedaMan1) Then
            Exit Sub
        End If
        If Not verificaPretManopera(txtPretMan1) Then
            Exit Sub
        End If
        If Not verificaDataManopera(dtpDataMan1) Then
            Exit Sub
        End If

        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Saves edits to an existing price. If the labour has a reference price
    ''' (_indexPretReferintaMan not 0), the user is asked whether to change it too. The dialog
    ''' receives the stored editarePretReferinta settings and offers a "do not warn again" choice.
    ''' </summary>
    Private Sub modificaPretManopera()
        frmWinDocBase.frmCronometru_startCronometrare()
        If Not verificaMonedaManopera(cboMonedaMan1) Then
            Exit Sub
        End If
        If Not verificaPretManopera(txtPretMan1) Then
            Exit Sub
        End If
        If Not verificaDataManopera(dtpDataMan1) Then
            Exit Sub
        End If

        'Daca modifica pretul manoperei, se intreaba daca si pretul de referinta al devizului trebuie modificat
        'doar daca respectiva manopera are pret de referinta
        If _indexPretReferintaMan <> 0 Then
            Select Case MessageBoxCheckReference.Show(SetAplVolatile.editarePretReferinta.bifat, SetAplVolatile.editarePretReferinta.rezultat, _
                  "NU ma mai avertiza in aceasta privinta", _
                   "Modificam si pretul de referinta?", _
                   "Intrebare", _
                   MessageBoxButtons.YesNo, _
                   MessageBoxIcon.Question)
                ' Only Yes updates the reference price; any other answer saves the price alone.
                Case Windows.Forms.DialogResult.Yes
                    UpdatePretManCuPretRef()
                    Exit Select
                Case Else
                    UpdatePretManFaraPretRef()
            End Select
        Else
            UpdatePretManFaraPretRef()
        End If

        frmWinDocBase.frmCronometru_stopCronometrare("Modificare Pret Manopera")
    End Sub

    Private Sub UpdatePretManFaraPretRef()
        Dim sql As String = "UPDATE PretManopera SET Pret=" & utilDB.VirgulaInPunctDec(CDec(Optim.FormatareNumar(txtPretMan1.Text))) & _
               ",  Moneda = @Moneda" & _
               ", Data=" & Optim.DataInString(dtpDataMan1.Value) & _
               " WHERE codPretManopera=" & _codPretResursa
        Dim cmd As New SqlCommand(sql, New SqlConnection(utilDB.dataBaseConnectionString))
        cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = cboMonedaMan1.Text
        Try
            cmd.Connection.Open()
            cmd.ExecuteNonQuery()
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Connection.Close()
        End Try
    End Sub

End Class
