' Runs a three-page wizard in tbcAdaugOferta that records a supplier offer: a supplier page, a
' material-details page and a price page. Next and Back check the current page's fields with the
' verifica functions and show any failure on ErrorProvider1. salveaza checks the price page, then
' picks one save routine by the text in _operatie. Each routine builds a stored-procedure call
' from the controls, gets new codes from clsGetCod, opens its own SqlConnection, calls
' clsGetCod.SalvareCod, executes, and closes the form with DialogResult.OK. Codes produced along
' the way are kept in _codPartener and _codMaterialOferta. Option Compare Text makes the string
' comparisons here case-insensitive, including the match on _operatie.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare

Partial Public Class frmWizardOferte
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These controls are declared WithEvents so that handlers can attach to them through Handles
    ''' clauses. The wizard code below reads and sets them directly.
    ''' </summary>
    Friend WithEvents ErrorProvider1 As ErrorProvider
    Friend WithEvents btnBack As Button
    Friend WithEvents btnNext As Button
    Friend WithEvents btnFinish As Button
    Friend WithEvents tbcAdaugOferta As TabControl
    Friend WithEvents rbtFurnExistent As RadioButton
    Friend WithEvents lstFurnizori As ListBox
    Friend WithEvents cboJudete As ComboBox
    Friend WithEvents txtDenFurn As TextBox
    Friend WithEvents cboCPSA As ComboBox
    Friend WithEvents cboCAEN As ComboBox
    Friend WithEvents txtCodEx As TextBox
    Friend WithEvents lblFurnbox1 As Label
    Friend WithEvents cmbUM As ComboBox
    Friend WithEvents txtDenMat As TextBox
    Friend WithEvents lblFurnbox2 As Label
    Friend WithEvents lblMCbox2 As Label
    Friend WithEvents DateTimePicker1 As DateTimePicker
    Friend WithEvents txtPret As TextBox
    ''' <summary>
    ''' txtMoneda is declared as a ComboBox, and its Text is what every save routine sends as the
    ''' currency.
    ''' </summary>
    Friend WithEvents txtMoneda As ComboBox

#Region "Navigare Pagini"

    ''' <summary>
    ''' Advances one page only when every check for the current page passes. On the first failing
    ''' check it sets that control's error and stays on the page, and each check that passes clears
    ''' its old error. On page 2 nothing happens, because Next was disabled on arrival there.
    ''' </summary>
    Private Sub urmatoareaPagina()
        Select Case tbcAdaugOferta.SelectedIndex
            Case 0 'Oferta de la furnizor Existent
                ' With an existing supplier, its list value is kept in _codPartener, which
                ' salveazaOfertaNouaFurnizorExistent later sends as @CodPartener.
                If rbtFurnExistent.Checked = True Then
                    If lstFurnizori.SelectedIndex = -1 Then
                        ErrorProvider1.SetError(lstFurnizori, "Trebuie sa alegeti un furnizor")
                        Exit Sub
                    Else
                        ErrorProvider1.SetError(lstFurnizori, "")
                        _codPartener = lstFurnizori.SelectedValue
                        tbcAdaugOferta.SelectedIndex = 1
                        ' GetItemText returns the item's displayed text, which both summary labels
                        ' then show.
                        lblFurnbox1.Text = lstFurnizori.GetItemText(lstFurnizori.SelectedItem)
                        lblFurnbox2.Text = lblFurnbox1.Text
                        btnBack.Enabled = True
                        Exit Sub
                    End If
                Else
                    ' For a new supplier, the name must pass verificaDenumireFurnizor and a county
                    ' must be chosen. No code is assigned here; the partner code is only obtained
                    ' at save time.
                    If verificaDenumireFurnizor() = False Then
                        ErrorProvider1.SetError(txtDenFurn, "Trebuie sa introduceti o denumire sau denumirea exista deja in baza de date!")
                        Exit Sub
                    Else
                        ErrorProvider1.SetError(txtDenFurn, "")
                    End If

                    If verificaJudetFurnizor() = False Then
                        ErrorProvider1.SetError(cboJudete, "Trebuie sa alegeti un judet!")
                        Exit Sub
                    Else
                        ErrorProvider1.SetError(cboJudete, "")
                    End If

                    btnBack.Enabled = True
                    lblFurnbox1.Text = txtDenFurn.Text
                    lblFurnbox2.Text = lblFurnbox1.Text
                    tbcAdaugOferta.SelectedIndex = 1

                    Exit Sub
                End If
            ' The four checks run in order and stop at the first failure, so only one error shows
            ' at a time. For example, with an empty name and no UM, only txtDenMat is flagged.
            Case 1 'Detalii Material Oferta
                If verificaDenumireOferta() = False Then
                    ErrorProvider1.SetError(txtDenMat, "Trebuie sa introduceti o denumire!")
                    Exit Sub
                Else
                    ErrorProvider1.SetError(txtDenMat, "")
                End If

                If verificaUM() = False Then
                    ErrorProvider1.SetError(cmbUM, "Trebuie sa alegeti O UM!")
                    Exit Sub
                Else
                    ErrorProvider1.SetError(cmbUM, "")
                End If

                If verificaCAEN() = False Then
                    ErrorProvider1.SetError(cboCAEN, "Trebuie sa alegeti un CAEN!")
                    Exit Sub
                Else
                    ErrorProvider1.SetError(cboCAEN, "")
                End If

                If verificaCPSA() = False Then
                    ErrorProvider1.SetError(cboCPSA, "Trebuie sa alegeti un CPSA!")
                    Exit Sub
                Else
                    ErrorProvider1.SetError(cboCPSA, "")
                End If

                tbcAdaugOferta.SelectedIndex = 2
                lblMCbox2.Text = txtDenMat.Text
                ' On the last page Next is disabled and Finish enabled; paginaAnterioara reverses
                ' both when going back.
                btnNext.Enabled = False
                btnFinish.Enabled = True
        End Select
    End Sub

    ''' <summary>
    ''' Back also checks the page being left. Page 1 cannot be left backwards until its name, UM,
    ''' CAEN and CPSA pass, and page 2 needs a valid price and currency. On page 0 nothing happens.
    ''' </summary>
    Private Sub paginaAnterioara()

        Select Case tbcAdaugOferta.SelectedIndex
            Case 1 'Detalii Material Oferta
                If verificaDenumireOferta() = False Then
                    ErrorProvider1.SetError(txtDenMat, "Trebuie sa introduceti o denumire!")
                    Exit Sub
                Else
                    ErrorProvider1.SetError(txtDenMat, "")
                End If

                If verificaUM() = False Then
                    ErrorProvider1.SetError(cmbUM, "Trebuie sa alegeti O UM!")
                    Exit Sub
                Else
                    ErrorProvider1.SetError(cmbUM, "")
                End If

                If verificaCAEN() = False Then
                    ErrorProvider1.SetError(cboCAEN, "Trebuie sa alegeti un CAEN!")
                    Exit Sub
                Else
                    ErrorProvider1.SetError(cboCAEN, "")
                End If

                If verificaCPSA() = False Then
                    ErrorProvider1.SetError(cboCPSA, "Trebuie sa alegeti un CPSA!")
                    Exit Sub
                Else
                    ErrorProvider1.SetError(cboCPSA, "")
                End If

                tbcAdaugOferta.SelectedIndex = 0
                btnNext.Enabled = True
                ' Back is disabled on page 0 because there is no earlier page.
                btnBack.Enabled = False
            Case 2
                If verificaPret() = False Then
                    ErrorProvider1.SetError(txtPret, "Trebuie sa introduceti un numar real!")
                    Exit Sub
                Else
                    ErrorProvider1.SetError(txtPret, "")
                End If
                If verificaMoneda() = False Then
                    ErrorProvider1.SetError(txtMoneda, "Trebuie sa alegeti moneda!")
                    Exit Sub
                Else
                    ErrorProvider1.SetError(txtMoneda, "")
                End If
                ' Returning to page 1 re-enables Next and disables Finish, so Finish stays off
                ' until page 2 is reached again.
                tbcAdaugOferta.SelectedIndex = 1
                btnNext.Enabled = True
                btnBack.Enabled = True
                btnFinish.Enabled = False
        End Select
    End Sub

#End Region

#Region "Save Oferta"

    Private Sub salveazaOfertaNouaFurnizorNou()
        frmWinDocBase.frmCronometru_startCronometrare()

        Dim cmd As SqlCommand
        Dim con As New SqlConnection(utilDB.dataBaseConnectionString)
        cmd = New SqlCommand("adaugaOferta", con)
        cmd.CommandType = CommandType.StoredProcedure

        Try
            If rbtFurnExistent.Checked = True Then
                If lstFurnizori.SelectedIndex = -1 Then
                    MsgBox("Nu ati ales nici un furnizor!", MsgBoxStyle.OkOnly, "Eroare")
                    Exit Sub
                End If

                cmd.Parameters.Add("@partenerExistent", SqlDbType.Bit).Value = 1
                ' SelectedValue is turned into a Long through its string form, which throws if
                ' that text is not an integer.
                cmd.Parameters.Add("@CodPartener", SqlDbType.BigInt).Value = CLng(lstFurnizori.SelectedValue.ToString)
            Else
                cmd.Parameters.Add("@partenerExistent", SqlDbType.Bit).Value = 0
                ' All codes are requested from clsGetCod while the connection passed to it is
                ' still closed; con.Open comes only later.
                cmd.Parameters.Add("@CodPartener", SqlDbType.BigInt).Value = New clsGetCod("Parteneri", "codPartener", con).getCod
                cmd.Parameters.AddWithValue("@DenumirePartener", txtDenFurn.Text)
                cmd.Parameters.AddWithValue("@Atribute", "F")
                cmd.Parameters.AddWithValue("@Judet", cboJudete.SelectedValue.ToString)
            End If

            cmd.Parameters.Add("@CodMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("MaterialOferta", "codMaterialOferta", con).getCod
            cmd.Parameters.AddWithValue("@CodCAEN", CInt(cboCAEN.SelectedValue.ToString))
            cmd.Parameters.AddWithValue("@CodCPSA", CInt(cboCPSA.SelectedValue.ToString))
            cmd.Parameters.AddWithValue("@DenumireOferta", txtDenMat.Text)
            cmd.Parameters.AddWithValue("@UM", cmbUM.SelectedValue.ToString)

            ' @CodEx and, further down, @DataMax are added only when given. Otherwise the
            ' procedure receives no value for them at all.
            If txtCodEx.Text <> "" Then
                cmd.Parameters.AddWithValue("@CodEx", txtCodEx.Text)
            End If

            cmd.Parameters.Add("@CodPretMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("PretMaterialOferta", "codPretMaterialOferta", con).getCod

            ' The price text goes through Optim.FormatareNumar and then CDec, which throws if the
            ' result is not a number.
            cmd.Parameters.AddWithValue("@Pret", CDec(Optim.FormatareNumar(txtPret.Text)))
            cmd.Parameters.AddWithValue("@Moneda", txtMoneda.Text)
            cmd.Parameters.AddWithValue("@DataPret", DateTimePicker1.Value)

            If ckbExpira.Checked = True Then
                cmd.Parameters.AddWithValue("@DataMax", dtpExpirare.Value)
            End If

            con.Open()
            ' SalvareCod is called after the connection opens and before the procedure runs, the
            ' same order used in the other save routines.
            clsGetCod.SalvareCod()

            cmd.ExecuteScalar()
            ' The parameter is input-only, so this reads back the code that was sent: the list
            ' value for an existing supplier, or the newly obtained code for a new one.
            _codPartener = CLng(cmd.Parameters("@CodPartener").Value)
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Finally
            con.Close()
        End Try

        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare Furnizor Nou")
    End Sub

    ''' <summary>
    ''' Saves a new offer linked to the material _codMaterial, together with the ratio between the
    ''' material's unit and the offer's unit. The parameters are built outside any Try, so a failed
    ''' conversion escapes to the caller. Unlike adaugaOferta, each parameter here is given an
    ''' explicit SQL type instead of a type inferred by AddWithValue.
    ''' </summary>
    Private Sub salveazaOfertaNouaMaterialListaResurse()
        Dim raportCalcul As Single

        Dim cmd As SqlCommand
        Dim con As New SqlConnection(utilDB.dataBaseConnectionString)
        cmd = New SqlCommand("addOfertaMaterialListaResurse", con)
        cmd.CommandType = CommandType.StoredProcedure

        If rbtFurnExistent.Checked = True Then
            If lstFurnizori.SelectedIndex = -1 Then
                MsgBox("Nu ati ales nici un furnizor!", MsgBoxStyle.OkOnly, "Eroare")
                Exit Sub
            End If

            cmd.Parameters.Add("@partenerExistent", SqlDbType.Bit).Value = 1
            cmd.Parameters.Add("@CodPartener", SqlDbType.BigInt).Value = CLng(lstFurnizori.SelectedValue.ToString)
        Else
            cmd.Parameters.Add("@partenerExistent", SqlDbType.Bit).Value = 0
            cmd.Parameters.Add("@CodPartener", SqlDbType.BigInt).Value = New clsGetCod("Parteneri", "codPartener", con).getCod
            cmd.Parameters.Add("@DenumirePartener", SqlDbType.VarChar, 255).Value = txtDenFurn.Text
            cmd.Parameters.Add("@Atribute", SqlDbType.VarChar, 255).Value = "F"
            cmd.Parameters.Add("@Judet", SqlDbType.VarChar, 255).Value = cboJudete.SelectedValue.ToString
        End If

        cmd.Parameters.Add("@CodMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("MaterialOferta", "codMaterialOferta", con).getCod
        cmd.Parameters.Add("@CodCAEN", SqlDbType.Int).Value = CInt(cboCAEN.SelectedValue.ToString)
        cmd.Parameters.Add("@CodCPSA", SqlDbType.Int).Value = CInt(cboCPSA.SelectedValue.ToString)
        cmd.Parameters.Add("@DenumireOferta", SqlDbType.VarChar, 255).Value = txtDenMat.Text
        cmd.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = cmbUM.SelectedValue.ToString

        If txtCodEx.Text <> "" Then
            cmd.Parameters.Add("@CodEx", SqlDbType.VarChar, 255).Value = txtCodEx.Text
        End If

        cmd.Parameters.Add("@CodPretMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("PretMaterialOferta", "codPretMaterialOferta", con).getCod

        ' The price is sent as a Double (Float) here, whereas the adaugaOferta routines send a
        ' Decimal.
        cmd.Parameters.Add("@Pret", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(txtPret.Text))
        cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = txtMoneda.Text
        cmd.Parameters.Add("@DataPret", SqlDbType.DateTime).Value = DateTimePicker1.Value

        If ckbExpira.Checked = True Then
            cmd.Parameters.AddWithValue("@DataMax", dtpExpirare.Value)
        End If
        cmd.Parameters.Add("@codMaterial", SqlDbType.BigInt).Value = _codMaterial

        'calculez raportul UM
        Try
            ' Two separate scalar queries read the material's unit and name. The comparison below
            ' ignores case, so "Kg" and "kg" count as the same unit and give a ratio of 1.
            Dim UMmat As String = utilDB.executeScalar("SELECT UM FROM MaterialTehnologic WHERE codMaterial =" & _codMaterial).ToString
            Dim denumireMat As String = utilDB.executeScalar("SELECT Denumire FROM MaterialTehnologic WHERE codMaterial =" & _codMaterial).ToString

            If UMmat.ToLower <> cmbUM.SelectedValue.ToString.ToLower Then
                ' The dialog sets "1 <offer UM> <offer name>" against "<material UM> <material
                ' name>". The third argument is passed as written.
                Dim frm As New frmRaportUM("1 " & cmbUM.SelectedValue.ToString & " " & txtDenMat.Text, UMmat & " " & denumireMat, "?,???")
                If frm.ShowDialog = Windows.Forms.DialogResult.OK Then
                    raportCalcul = CSng(frm.Raport)
                    If frm.Inversat = True Then
                        ' When Inversat is set, the reciprocal is used: a Raport of 4 gives 0.25.
                        ' The result is held as a Single, so a value such as 1/3 keeps only about
                        ' seven significant digits.
                        raportCalcul = CSng(1D / frm.Raport)
                    End If
                Else
                    frm.Dispose()
                    Exit Sub
                End If
                frm.Dispose()
            Else
                raportCalcul = 1 'daca UM material este egala cu cea de la oferta
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try

        ' If the unit dialog is cancelled or anything in the block above throws, nothing is
        ' saved. Otherwise raportCalcul holds the ratio, which is sent as @Raport.
        cmd.Parameters.Add("@Raport", SqlDbType.Float).Value = raportCalcul
        Try
            con.Open()
            clsGetCod.SalvareCod()
            ' The procedure's scalar result is kept as the new offer's code. Errors at this stage
            ' are shown in a message box rather than thrown, and the form stays open.
            _codMaterialOferta = cmd.ExecuteScalar
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            con.Close()
        End Try

    End Sub

    Private Sub salveazaOfertaNouaFurnizorExistent()
        frmWinDocBase.frmCronometru_startCronometrare()

        Dim cmd As SqlCommand
        Dim con As New SqlConnection(utilDB.dataBaseConnectionString)
        cmd = New SqlCommand("adaugaOferta", con)
        cmd.CommandType = CommandType.StoredProcedure

        cmd.Parameters.Add("@partenerExistent", SqlDbType.Bit).Value = 1
        ' AddWithValue infers the SQL type from the runtime value of _codPartener.
        cmd.Parameters.AddWithValue("@CodPartener", _codPartener)
        cmd.Parameters.Add("@CodMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("MaterialOferta", "codMaterialOferta", con).getCod
        cmd.Parameters.AddWithValue("@DenumireOferta", txtDenMat.Text)
        cmd.Parameters.AddWithValue("@UM", cmbUM.SelectedValue.ToString)
        cmd.Parameters.AddWithValue("@CodCAEN", CInt(cboCAEN.SelectedValue.ToString))
        cmd.Parameters.AddWithValue("@CodCPSA", CInt(cboCPSA.SelectedValue.ToString))

        If txtCodEx.Text <> "" Then
            cmd.Parameters.AddWithValue("@CodEx", txtCodEx.Text)
        End If

        cmd.Parameters.Add("@CodPretMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("PretMaterialOferta", "codPretMaterialOferta", con).getCod
        cmd.Parameters.AddWithValue("@Pret", CDec(Optim.FormatareNumar(txtPret.Text)))
        cmd.Parameters.AddWithValue("@Moneda", txtMoneda.Text)
        cmd.Parameters.AddWithValue("@DataPret", DateTimePicker1.Value)

        If ckbExpira.Checked = True Then
            cmd.Parameters.AddWithValue("@DataMax", dtpExpirare.Value)
        End If

        Try
            con.Open()
            clsGetCod.SalvareCod()
            cmd.ExecuteScalar()
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Finally
            con.Close()
        End Try

        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare oferta")
    End Sub

    ''' <summary>
    ''' Adds another price to the existing offer _codMaterialOferta through
    ''' adaugaPretMaterialOferta. ExecuteNonQuery is used because nothing is read back.
    ''' </summary>
    Private Sub salveazaPretMaterialOfertaNou()
        Dim cmd As SqlCommand
        Dim con As New SqlConnection(utilDB.dataBaseConnectionString)
        cmd = con.CreateCommand()

        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "adaugaPretMaterialOferta"

        cmd.Parameters.Add("@codMaterialOferta", SqlDbType.BigInt).Value = _codMaterialOferta
        cmd.Parameters.Add("@codPretMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("PretMaterialOferta", "codPretMaterialOferta", con).getCod
        cmd.Parameters.Add("@Pret", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(txtPret.Text))
        ' The date is parsed from the picker's displayed Text, not its Value. The stored value
        ' therefore holds only what the picker's format shows, parsed with the current culture.
        cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = Convert.ToDateTime(DateTimePicker1.Text)

        Dim dataMaxima As Object

        ' @DataMax is always sent here, as DBNull when the price has no expiry, whereas the
        ' adaugaOferta routines leave it out.
        If ckbExpira.Checked = True Then
            dataMaxima = Convert.ToDateTime(dtpExpirare.Text)
        Else
            dataMaxima = DBNull.Value
        End If

        cmd.Parameters.Add("@DataMax", SqlDbType.DateTime).Value = dataMaxima
        cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = txtMoneda.Text

        Try
            con.Open()
            clsGetCod.SalvareCod()
            cmd.ExecuteNonQuery()
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' On failure the message is shown and the form stays open, since Close was not
            ' reached.
            MsgBox(ex.Message)
        Finally
            con.Close()
        End Try
    End Sub

    Private Sub salveazaPretUtilajOfertaNou()
        Dim cmd As SqlCommand
        Dim con As New SqlConnection(utilDB.dataBaseConnectionString)
        cmd = con.CreateCommand()

        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandText = "addPretUtilajOferta"

        cmd.Parameters.Add("@codUtilajOferta", SqlDbType.BigInt).Value = _codMaterialOferta
        cmd.Parameters.Add("@codPretUtilajOferta", SqlDbType.BigInt).Value = New clsGetCod("PretUtilajOferta", "codPretUtilajOferta").getCod
        cmd.Parameters.Add("@Pret", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(txtPret.Text))
        cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = Convert.ToDateTime(DateTimePicker1.Text)

        Dim dataMaxima As Object

        If ckbExpira.Checked = True Then
            dataMaxima = Convert.ToDateTime(dtpExpirare.Text)
        Else
            dataMaxima = DBNull.Value
        End If

        cmd.Parameters.Add("@DataMax", SqlDbType.DateTime).Value = dataMaxima
        cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = txtMoneda.Text

        Try
            con.Open()
            clsGetCod.SalvareCod()
            cmd.ExecuteNonQuery()
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            con.Close()
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Makes the same adaugaOferta call as salveazaOfertaNouaFurnizorNou but without the timer. It
    ''' keeps the procedure's scalar result in _codMaterialOferta and does not update _codPartener.
    ''' </summary>
    Private Sub salveazaOfertaConsultarePreturi()
        Dim cmd As SqlCommand
        Dim con As New SqlConnection(utilDB.dataBaseConnectionString)
        cmd = New SqlCommand("adaugaOferta", con)
        cmd.CommandType = CommandType.StoredProcedure

        Try
            If rbtFurnExistent.Checked = True Then
                If lstFurnizori.SelectedIndex = -1 Then
                    MsgBox("Nu ati ales nici un furnizor!", MsgBoxStyle.OkOnly, "Eroare")
                    Exit Sub
                End If

                cmd.Parameters.Add("@partenerExistent", SqlDbType.Bit).Value = 1
                cmd.Parameters.Add("@CodPartener", SqlDbType.BigInt).Value = CLng(lstFurnizori.SelectedValue.ToString)
            Else
                cmd.Parameters.Add("@partenerExistent", SqlDbType.Bit).Value = 0
                cmd.Parameters.Add("@CodPartener", SqlDbType.BigInt).Value = New clsGetCod("Parteneri", "codPartener", con).getCod
                cmd.Parameters.AddWithValue("@DenumirePartener", txtDenFurn.Text)
                cmd.Parameters.AddWithValue("@Atribute", "F")
                cmd.Parameters.AddWithValue("@Judet", cboJudete.SelectedValue.ToString)
            End If

            cmd.Parameters.Add("@CodMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("MaterialOferta", "codMaterialOferta", con).getCod
            cmd.Parameters.AddWithValue("@CodCAEN", CInt(cboCAEN.SelectedValue.ToString))
            cmd.Parameters.AddWithValue("@CodCPSA", CInt(cboCPSA.SelectedValue.ToString))
            cmd.Parameters.AddWithValue("@DenumireOferta", txtDenMat.Text)
            cmd.Parameters.AddWithValue("@UM", cmbUM.SelectedValue.ToString)

            If txtCodEx.Text <> "" Then
                cmd.Parameters.AddWithValue("@CodEx", txtCodEx.Text)
            End If

            cmd.Parameters.Add("@CodPretMaterialOferta", SqlDbType.BigInt).Value = New clsGetCod("PretMaterialOferta", "codPretMaterialOferta", con).getCod

            cmd.Parameters.AddWithValue("@Pret", CDec(Optim.FormatareNumar(txtPret.Text)))
            cmd.Parameters.AddWithValue("@Moneda", txtMoneda.Text)
            cmd.Parameters.AddWithValue("@DataPret", DateTimePicker1.Value)

            If ckbExpira.Checked = True Then
                cmd.Parameters.AddWithValue("@DataMax", dtpExpirare.Value)
            End If

            con.Open()
            clsGetCod.SalvareCod()
            ' CLng converts the returned scalar; the Try has no Catch, so a failed conversion
            ' reaches the caller after Finally closes the connection.
            _codMaterialOferta = CLng(cmd.ExecuteScalar)
            DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()
        Finally
            con.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Finish path: checks price, currency and price date in that order, stopping at the first
    ''' failure, then runs the routine that matches _operatie. Because of Option Compare Text,
    ''' "Pret" matches "pret" as well.
    ''' </summary>
    Private Sub salveaza()
        If verificaPret() = False Then
            ErrorProvider1.SetError(txtPret, "Trebuie sa introduceti un numar real!")
            Exit Sub
        Else
            ErrorProvider1.SetError(txtPret, "")
        End If
        If verificaMoneda() = False Then
            ErrorProvider1.SetError(txtMoneda, "Trebuie sa alegeti o moneda!")
            Exit Sub
        Else
            ErrorProvider1.SetError(txtMoneda, "")
        End If
        ' The date check runs only here, not when going Back. Its message says a price already
        ' exists at the chosen date for this material.
        If verificaDataPret() = False Then
            ErrorProvider1.SetError(DateTimePicker1, "Exista deja un pret la data aleasa pentru acest material!")
            Exit Sub
        Else
            ErrorProvider1.SetError(DateTimePicker1, "")
        End If

        Select Case _operatie
            Case "furnizor"
                salveazaOfertaNouaFurnizorNou()
            Case "oferta"
                salveazaOfertaNouaFurnizorExistent()
            Case "pret"
                salveazaPretMaterialOfertaNou()
            Case "ofertalista"
                salveazaOfertaNouaMaterialListaResurse()
            Case "addofertaconsultarepret"
                salveazaOfertaConsultarePreturi()
            ' Any other _operatie value closes the form with OK without saving anything.
            Case Else
                DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
        End Select
    End Sub

End Class
