' Adds, edits and prices vehicles and transport resources on this wizard form. Options, the timer
' and the first page are set up by the configForm* routines. The verifica* functions check the
' controls and mark failures on ErrorProvider1. The add/modifica routines then write to
' ParcAuto/PretAuto or Transport/PretTransport. The shared fields _codResursa and _codPretResursa
' pick the rows that are read, checked for duplicates and updated, with -1 meaning no existing
' record. Option Compare Text makes every = and <> between strings in this file case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare
Imports System.Data.SqlClient

Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs every check in a fixed order and leaves at the first failure, so only the first failing
    ''' control is marked. It then inserts through the addMijlocTransport stored procedure and keeps
    ''' the returned key in _codResursa. With inchidForm True the dialog closes with OK. Otherwise
    ''' it stays open and the parent's vehicle grid is reloaded and positioned.
    ''' </summary>
    Private Sub adaugaMijlocTransport(ByVal inchidForm As Boolean)

        frmWinDocBase.frmCronometru_startCronometrare()


        'verificare date
        If verificaDenumireMijlocDeTransport() = False Then
            Exit Sub
        End If

        ' The currency, price and date checks take their control as an argument, so the same
        ' functions also serve the price-only controls used in adaugaPretMijlocTransport.
        If verificaMonedaMijlocDeTransport(cboMonedaMijlTran) = False Then
            Exit Sub
        End If

        If verificaPretMijlocDeTransport(txtPretMijlTran) = False Then
            Exit Sub
        End If

        If verificaDataMijlocDeTransport(dtpDataMijlTran) = False Then
            Exit Sub
        End If

        If verificaCapacitateMijlocDeTransport() = False Then
            Exit Sub
        End If

        If verificaTipMijlocDeTransport() = False Then
            Exit Sub
        End If

        If verificaVitezaMedieMijlocDeTransport() = False Then
            Exit Sub
        End If

        ' OrElse stops at the first failing amount, so when the labour box fails, the other-costs
        ' box is not checked and keeps whatever mark it already had.
        If verificaSumaMijlocDeTransport(txtPretManMijTran) = False OrElse verificaSumaMijlocDeTransport(txtAlteCheltMijTran) = False Then
            Exit Sub
        End If

        Dim cmnd As SqlCommand = utilDB.createSProcCommand("addMijlocTransport")
        ' Clearing first means the command carries only the parameters added below.
        cmnd.Parameters.Clear()
        ' Both keys are obtained in the client from clsGetCod on their own tables and sent as
        ' parameters before the insert runs.
        cmnd.Parameters.Add("@codAuto", SqlDbType.BigInt).Value = New clsGetCod("ParcAuto", "codAuto").getCodMax
        cmnd.Parameters.Add("@codPretAuto", SqlDbType.BigInt).Value = New clsGetCod("PretAuto", "codPretAuto").getCodMax
        cmnd.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = txtDenMijlTran.Text
        ' Capacity and average speed go through CLng but are declared SmallInt, so the value the
        ' command accepts is limited to the SmallInt range, at most 32767.
        cmnd.Parameters.Add("@Capacitate", SqlDbType.SmallInt).Value = CLng(FormatareNumar(txtCapacitate.Text))
        ' SelectedValue is turned into a string and then a Long, which needs an item selected in
        ' the type combo; verificaTipMijlocDeTransport runs before this.
        cmnd.Parameters.Add("@codTipAuto", SqlDbType.BigInt).Value = CLng(cboTipMijlTran.SelectedValue.ToString)
        cmnd.Parameters.Add("@Proprietate", SqlDbType.VarChar, 255).Value = cboProprietateMijlTran.Text
        cmnd.Parameters.Add("@VitezaMedie", SqlDbType.SmallInt).Value = CLng(FormatareNumar(txtVitMedMijlTran.Text))


        cmnd.Parameters.Add("@Pret", SqlDbType.Decimal).Value = CDec(FormatareNumar(txtPretMijlTran.Text))
        cmnd.Parameters.Add("@Data", SqlDbType.DateTime).Value = dtpDataMijlTran.Value
        cmnd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = cboMonedaMijlTran.Text

        ' Labour and other costs are optional: an empty box adds no parameter at all, so the
        ' procedure receives no value for it, while the matching currency parameters below are
        ' always sent.
        If txtPretManMijTran.Text <> "" Then
            cmnd.Parameters.Add("@PretManopera", SqlDbType.Decimal).Value = CDec(FormatareNumar(txtPretManMijTran.Text))
        End If
        cmnd.Parameters.Add("@PretManoperaMoneda", SqlDbType.VarChar).Value = cboPretManMonedaMijTran.SelectedItem

        If txtAlteCheltMijTran.Text <> "" Then
            cmnd.Parameters.Add("@AlteCheltuieli", SqlDbType.Decimal).Value = CDec(FormatareNumar(txtAlteCheltMijTran.Text))
        End If
        cmnd.Parameters.Add("@AlteCheltuieliMoneda", SqlDbType.VarChar).Value = cboAlteCheltMonedaMijTran.SelectedItem

        ' Consumption is sent only when the trimmed box is not blank and isDecimal returns the
        ' enum member equal to 0. Any other answer leaves it out silently, with no error mark.
        ' CLng also rounds a fractional value to a whole number before it goes into the BigInt
        ' parameter.
        If txtConsumMijTr.Text.Trim <> "" Then
            Dim rasp As Validare.RaspunsNumeric = Validare.isDecimal(txtConsumMijTr.Text)
            If rasp = 0 Then
                cmnd.Parameters.Add("@ConsumCarburant", SqlDbType.BigInt).Value = CLng(FormatareNumar(txtConsumMijTr.Text))
            End If
        End If
        cmnd.Parameters.Add("@codGrupParcAuto", SqlDbType.BigInt).Value = CInt(cboCategMijTra.SelectedValue.ToString)
        ' The connection is opened outside Try, and Finally closes it even when the procedure
        ' throws. The exception still propagates, so _codResursa keeps its old value and the form
        ' stays open.
        cmnd.Connection.Open()
        Try
            ' ExecuteScalar yields the first column of the first row the procedure returns. When
            ' there are no rows it yields Nothing, which CLng turns into 0.
            _codResursa = CLng(cmnd.ExecuteScalar)
        Finally
            cmnd.Connection.Close()
        End Try

        If inchidForm = True Then
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Else
            ' The parent's vehicle table is reloaded. If its grid is still empty it is filled, and
            ' the current cell moves to the Denumire cell of the last row.
            parinte.filltblMijloaceTransport()
            If parinte.dgvResurse.Rows.Count = 0 Then
                parinte.fillGrid()
            End If
            parinte.dgvResurse.CurrentCell = parinte.dgvResurse.Rows(parinte.dgvResurse.Rows.Count - 1).Cells("Denumire")

        End If
        ' The label passed here names the timed operation.
        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare Mijloc transport")

    End Sub

    ''' <summary>
    ''' Name, capacity, ownership, speed, labour, other costs and consumption are checked; price,
    ''' currency and date are not, because they are not part of this UPDATE. A box left empty omits
    ''' its column, so the stored value is kept rather than cleared.
    ''' </summary>
    Private Sub modificaMijlocTransport()

        frmWinDocBase.frmCronometru_startCronometrare()
        ' verificare date
        If verificaDenumireMijlocDeTransport() = False Then
            Exit Sub
        End If

        If verificaCapacitateMijlocDeTransport() = False Then
            Exit Sub
        End If
        If verificaProprietateaMijlocDeTransport() = False Then
            Exit Sub
        End If
        If verificaVitezaMedieMijlocDeTransport() = False Then
            Exit Sub
        End If
        If verificaSumaMijlocDeTransport(txtAlteCheltMijTran) = False OrElse verificaSumaMijlocDeTransport(txtPretManMijTran) = False OrElse verificaSumaMijlocDeTransport(txtConsumMijTr) = False Then
            Exit Sub
        End If

        ' Builds a single UPDATE in which Denumire is always set and every other column is
        ' appended, with its leading comma, only when its control is not empty. Text values go
        ' through OptimizareStrForSql and amounts through VirgulaInPunctDec before being
        ' concatenated.
        Dim sql As String = ""
        sql = "UPDATE ParcAuto SET Denumire='" & utilDB.OptimizareStrForSql(txtDenMijlTran.Text, True) & "'"


        If txtCapacitate.Text <> String.Empty Then
            sql &= ",Capacitatea=" & CLng(FormatareNumar(txtCapacitate.Text))
        End If


        ' The type key is appended without quotes, as a numeric literal.
        If cboTipMijlTran.SelectedValue.ToString <> String.Empty Then
            sql &= ", codTipAuto=" & cboTipMijlTran.SelectedValue.ToString
        End If
        If txtVitMedMijlTran.Text <> String.Empty Then
            sql &= ",VitezaMedie=" & CLng(FormatareNumar(txtVitMedMijlTran.Text))
        End If
        If cboProprietateMijlTran.Text <> String.Empty Then
            sql &= ", Proprietatea='" & utilDB.OptimizareStrForSql(cboProprietateMijlTran.Text, True) & "'"
        End If
        If txtAlteCheltMijTran.Text <> String.Empty Then
            sql &= ",pretAlteChelt=" & utilDB.VirgulaInPunctDec(CDec(FormatareNumar(txtAlteCheltMijTran.Text)))
        End If
        If cboAlteCheltMonedaMijTran.Text <> String.Empty Then
            sql &= ", pretAlteCheltMoneda='" & utilDB.OptimizareStrForSql(cboAlteCheltMonedaMijTran.Text, True) & "'"
        End If
        If txtPretManMijTran.Text <> String.Empty Then
            sql &= ",pretManopera=" & utilDB.VirgulaInPunctDec(CDec(FormatareNumar(txtPretManMijTran.Text)))
        End If
        If cboPretManMonedaMijTran.Text <> String.Empty Then
            sql &= ", pretManoperaMoneda='" & utilDB.OptimizareStrForSql(cboPretManMonedaMijTran.Text, True) & "'"
        End If
        If txtConsumMijTr.Text <> String.Empty Then
            sql &= ",ConsumCarburant=" & CLng(FormatareNumar(txtConsumMijTr.Text))
        End If
        ' The row is chosen by _codResursa. If no row matches, nothing is changed, yet the form
        ' still closes with OK below.
        sql &= " WHERE codAuto=" & _codResursa
        utilDB.executeNonQuery(sql)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

        frmWinDocBase.frmCronometru_stopCronometrare("Modificare Mijloc de Transport")

    End Sub

    ''' <summary>
    ''' An optional amount: an empty box passes, text that is not a number is marked on the box.
    ''' </summary>
    Private Function verificaSumaMijlocDeTransport(ByVal txt As TextBox) As Boolean
        ' Only NuEsteNumar is rejected here. Any other isDecimal answer passes, including the
        ' negative and too-small results that verificaPretTransport rejects.
        If txt.Text <> String.Empty AndAlso Validare.isDecimal(txt.Text) = Validare.RaspunsNumeric.NuEsteNumar Then
            ErrorProvider1.SetError(txt, "Trebuie sa introduceti un numar real!")
            Return False
        End If
        ' Clearing the mark on success removes an error left from an earlier failed attempt.
        ErrorProvider1.SetError(txt, "")
        Return True
    End Function

    ''' <summary>
    ''' Adds a further price for the vehicle already held in _codResursa through
    ''' addPretMijlocTransport, using the price-tab controls with suffix 1. The price key comes from
    ''' clsGetCod the same way as when the vehicle is added. No key is read back, and the form
    ''' closes with OK once the insert succeeds.
    ''' </summary>
    Private Sub adaugaPretMijlocTransport()

        frmWinDocBase.frmCronometru_startCronometrare()
        If verificaMonedaMijlocDeTransport(cboMonedaMijlTran1) = False Then
            Exit Sub
        End If
 
        If verificaPretMijlocDeTransport(txtPretMijlTran1) = False Then
            Exit Sub
        End If
 
        If verificaDataMijlocDeTransport(dtpDataMijlTran1) = False Then
            Exit Sub
        End If

        Dim cmnd As SqlCommand = utilDB.createSProcCommand("addPretMijlocTransport")
        cmnd.Parameters.Add("@codAuto", SqlDbType.BigInt).Value = Me._codResursa
        cmnd.Parameters.Add("@codPretAuto", SqlDbType.BigInt).Value = New clsGetCod("PretAuto", "codPretAuto").getCodMax
        cmnd.Parameters.Add("@Pret", SqlDbType.Decimal).Value = CDec(FormatareNumar(txtPretMijlTran1.Text))
        ' The date is parsed from the picker's displayed text rather than its Value, so the stored
        ' moment holds only what that display format shows, read under the current culture.
        cmnd.Parameters.Add("@Data", SqlDbType.DateTime).Value = CDate(dtpDataMijlTran1.Text)
        cmnd.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = cboMonedaMijlTran1.Text
        cmnd.Connection.Open()
        Try
            cmnd.ExecuteNonQuery()
        Finally
            cmnd.Connection.Close()
        End Try

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

        frmWinDocBase.frmCronometru_stopCronometrare("Adaugare Pret Mijloc de Transport")

    End Sub

    Private Sub modificaPretMijlocTransport()

        frmWinDocBase.frmCronometru_startCronometrare()
        If verificaMonedaMijlocDeTransport(cboMonedaMijlTran1) = False Then
            Exit Sub
        End If

        If verificaPretMijlocDeTransport(txtPretMijlTran1) = False Then
            Exit Sub
        End If

        If verificaDataMijlocDeTransport(dtpDataMijlTran1) = False Then
            Exit Sub
        End If

        ' Rewrites date, currency and price of the one PretAuto row keyed by _codPretResursa. The
        ' date is inserted as the literal produced by DataInString.
        Dim sql As String = "UPDATE PretAuto SET Data=" & _
            DataInString(dtpDataMijlTran1.Value) & ",  Moneda='" & utilDB.OptimizareStrForSql(cboMonedaMijlTran1.Text, True) & "', Pret=" & utilDB.VirgulaInPunctDec(CDec(FormatareNumar(txtPretMijlTran1.Text))) & " WHERE codPretAuto=" & _codPretResursa
        utilDB.executeNonQuery(sql)

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

        frmWinDocBase.frmCronometru_stopCronometrare("Modificare Pret Mijloc de Transport")

    End Sub


    ''' <summary>
    ''' Shows the transport and price pages with the first one selected and fills the UM combo from
    ''' the UM table's symbols. It then sets the defaults: unit "tona", currency "lei", price "1".
    ''' The wizard buttons, the date picker and its two labels are hidden, leaving btnAdauga as the
    ''' way to save.
    ''' </summary>
    Private Sub configFormAddTransport()
        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabTransport)
        tabResurse.TabPages.Add(tabPretTransport)

        tabResurse.SelectedTab = tabTransport

        Dim parola As String = "SELECT Simbol FROM UM"
        Dim adaptor As SqlDataAdapter, tblUM As DataTable

        tblUM = New DataTable("UM")
        ' Fill opens and closes its own connection from the connection string, so no explicit
        ' Open/Close is needed here.
        adaptor = New SqlDataAdapter(parola, utilDB.dataBaseConnectionString)
        adaptor.Fill(tblUM)

        cmbUMTransport.DisplayMember = "Simbol"
        cmbUMTransport.DataSource = tblUM
        ' Setting Text after the data source is bound selects the loaded symbol equal to "tona",
        ' compared case-insensitively by the combo. If there is no such symbol, SelectedIndex
        ' stays -1, which verificaUMTransport rejects.
        cmbUMTransport.Text = "tona"
        cmbMonedaTransport.Text = "lei"
        cboMonedaTrCostMan.Text = "lei"
        cboMonedaTraCostDiv.Text = "lei"
        txtPretTransport.Text = "1"

        btnAdauga.Visible = True
        btnBack.Visible = False
        btnNext.Visible = False
        dtpDataTransport.Visible = False
        Label106.Visible = False
        Label60.Visible = False

        FilareCboGrupeTransport()

    End Sub

    ''' <summary>
    ''' Loads an existing transport for editing. The tabs are rebuilt only when the transport page
    ''' is not already selected. The price, currency and date controls are disabled here, and the
    ''' record is read from the source chosen by _sursaEditor.
    ''' </summary>
    Private Sub configFormModificareTransport()
        If tabResurse.SelectedTab IsNot tabTransport Then
            tabResurse.TabPages.Clear()
            tabResurse.TabPages.Add(tabTransport)
        End If
        txtPretTransport.Enabled = False
        cmbMonedaTransport.Enabled = False
        dtpDataTransport.Enabled = False
        btnPrev.Visible = True
        btnFwd.Visible = True

        Dim parola As String = "SELECT Simbol FROM UM"
        Dim adaptor As SqlDataAdapter, tblUM As DataTable

        tblUM = New DataTable("UM")
        adaptor = New SqlDataAdapter(parola, utilDB.dataBaseConnectionString)
        adaptor.Fill(tblUM)

        cmbUMTransport.DisplayMember = "Simbol"
        ' Unlike the add form, ValueMember is also set, so the combo's value is the symbol itself.
        cmbUMTransport.ValueMember = "Simbol"
        cmbUMTransport.DataSource = tblUM

        btnBack.Visible = False
        btnNext.Visible = False
        btnOKFinish.Enabled = True

        FilareCboGrupeTransport()
        Dim dt As DataTable
        Dim sql As String
        ' Both queries alias their columns to the same names, so the single read block below
        ' serves either source. In the Surse query, the inner join with PretTransport returns no
        ' row for a transport without a price, and then the controls keep their defaults. Several
        ' prices give several rows, and with no ORDER BY the first row read is whichever the
        ' server returns first.
        Select Case _sursaEditor
            Case enum_SursaEditorResurse.Surse
                sql = "SELECT     Transport.Denumire, " & vbCrLf & _
                "		Transport.UM, " & vbCrLf & _
                "		Transport.codEx, " & vbCrLf & _
                "		PretTransport.Data, " & vbCrLf & _
                "		PretTransport.Moneda, " & vbCrLf & _
                "		PretTransport.Pret, " & vbCrLf & _
                "		Transport.pretAlteCheltMoneda," & vbCrLf & _
                "		Transport.pretManoperaMoneda," & vbCrLf & _
                "		Transport.pretAlteChelt, " & vbCrLf & _
                "		Transport.pretManopera, " & vbCrLf & _
                "		Transport.ConsumCarburant," & vbCrLf & _
                "		Link_Transport_GrupTransport.codGrupTransport" & vbCrLf & _
                "FROM         Transport INNER JOIN" & vbCrLf & _
                "                      PretTransport ON Transport.codTransport = PretTransport.codTransport LEFT OUTER JOIN" & vbCrLf & _
                "                      Link_Transport_GrupTransport ON Transport.codTransport = Link_Transport_GrupTransport.codTransport" & vbCrLf & _
                "WHERE     (Transport.codTransport = " & _codResursa & ")"
            Case enum_SursaEditorResurse.Investitii
                sql = "SELECT	DenumireAlternativa AS Denumire, " & vbCrLf & _
                "		UM, " & vbCrLf & _
                "		Simbol AS codEx, " & vbCrLf & _
                "		DataPret AS Data, " & vbCrLf & _
                "		Moneda, " & vbCrLf & _
                "		Pret, " & vbCrLf & _
                "		MonedaAlteCheltuieli AS pretAlteCheltMoneda, " & vbCrLf & _
                "		MonedaPretManopera AS pretManoperaMoneda, " & vbCrLf & _
                "		AlteCheltuieli AS pretAlteChelt, " & vbCrLf & _
                "		PretManopera, " & vbCrLf & _
                "		ConsumCarburant, " & vbCrLf & _
                "		0 AS codGrupTransport " & vbCrLf & _
                getSqlsFromWhereResursaInvestitii
            Case Else
                ' Any other source value throws before the database is queried.
                Throw New Exception("Caz neprevazut: " & _sursaEditor.ToString)
        End Select


        dt = New DataTable
        ' The adapter created for the UM list is reused by swapping its command text, so it keeps
        ' the same connection.
        adaptor.SelectCommand.CommandText = sql
        adaptor.Fill(dt)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow
            dr = dt.Rows(0)
            txtDenumireTransport.Text = dr("Denumire").ToString
            cmbUMTransport.Text = dr("UM").ToString
            txtCodTransport.Text = dr("codEx").ToString
            txtPretTransport.Text = dr("Pret").ToString
            cmbMonedaTransport.Text = dr("Moneda").ToString
            ' The date goes through its string form and back through CDate, a round trip that
            ' depends on the current culture.
            dtpDataTransport.Value = CDate(dr("Data").ToString)
            txtPretTrManPeOra.Text = dr("pretManopera").ToString
            cboMonedaTrCostMan.Text = dr("pretManoperaMoneda").ToString
            txtTrAlteCheltPeOra.Text = dr("pretAlteChelt").ToString
            cboMonedaTraCostDiv.Text = dr("pretAlteCheltMoneda").ToString
            txtConsumTr.Text = dr("ConsumCarburant").ToString
            ' The Investitii query always yields 0 here. A missing group link in the Surse query
            ' yields DBNull, whose ToString is an empty string.
            cboCategTra.SelectedValue = dr("codGrupTransport").ToString
        End If
    End Sub

    ''' <summary>
    ''' Prepares the form for adding a price to the existing transport _codResursa. Both pages are
    ''' shown but the price page is selected. Name, UM and code are loaded and disabled, so that
    ''' only the price fields are edited.
    ''' </summary>
    Private Sub configFormAddPretTransport()

        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabTransport)
        tabResurse.TabPages.Add(tabPretTransport)

        tabResurse.SelectedTab = tabPretTransport

        btnBack.Visible = False
        btnNext.Visible = False
        btnOKFinish.Enabled = True

        Dim sql As String = "SELECT Denumire, UM, codEx FROM Transport " & _
         "WHERE codTransport = " & _codResursa
        Dim adaptor As SqlDataAdapter, dt As DataTable

        dt = New DataTable
        adaptor = New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        adaptor.Fill(dt)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow
            dr = dt.Rows(0)
            txtDenumireTransport.Text = dr("Denumire").ToString
            txtDenumireTransport.Enabled = False
            ' DropDown style lets the combo display a UM string that is not one of its items,
            ' since no UM list is loaded in this mode.
            cmbUMTransport.DropDownStyle = ComboBoxStyle.DropDown
            cmbUMTransport.Text = dr("UM").ToString
            cmbUMTransport.Enabled = False
            txtCodTransport.Text = dr("codEx").ToString
            txtCodTransport.Enabled = False

        End If
        cmbMonedaTransport1.Text = "lei"

    End Sub

    ''' <summary>
    ''' Shows only the price page and loads the PretTransport row keyed by _codPretResursa. Its
    ''' transport key and IndexPretReferinta are kept in _codTransport and
    ''' _indexPretReferintaTransport.
    ''' </summary>
    Private Sub configFormModifPretTransport()

        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabPretTransport)

        btnBack.Visible = False
        btnNext.Visible = False
        btnOKFinish.Enabled = True

        Dim sql As String = "SELECT codTransport, Pret, Moneda, Data, IndexPretReferinta FROM PretTransport " & _
         "WHERE codPretTransport = " & _codPretResursa
        Dim adaptor As SqlDataAdapter, dt As DataTable

        dt = New DataTable
        adaptor = New SqlDataAdapter(sql, utilDB.dataBaseConnectionString)
        adaptor.Fill(dt)
        If dt.Rows.Count > 0 Then
            Dim dr As DataRow
            dr = dt.Rows(0)
            _codTransport = CLng(dr("codTransport"))
            txtPretTransport1.Text = dr("Pret").ToString
            cmbMonedaTransport1.Text = dr("Moneda").ToString
            dtpDataTransport1.Value = CDate(dr("Data").ToString)
            _indexPretReferintaTransport = CLng(dr("IndexPretReferinta"))

        End If

    End Sub

    ''' <summary>
    ''' Checks that the name is present and unique in Transport. When editing (_codResursa is not
    ''' -1), the record's own row is excluded, so an unchanged name passes. For example, editing
    ''' record 12 named X gives the condition Denumire='X' AND codTransport &lt;&gt; 12. An isUnic
    ''' answer outside the four cases reaches End Function and returns False, the Boolean default.
    ''' </summary>
    Private Function verificaDenumireTransport() As Boolean

        Dim conditie As String = "Denumire='" & utilDB.OptimizareStrForSql(txtDenumireTransport.Text, True) & "'"
        If _codResursa <> -1 Then
            conditie &= " AND codTransport <> " & _codResursa
        End If
        Dim rasp As Validare.RaspunsUnicitate = Validare.isUnic(txtDenumireTransport.Text, "Transport", conditie)
        Select Case rasp
            Case Validare.RaspunsUnicitate.EsteDuplicat
                ErrorProvider1.SetError(txtDenumireTransport, "Denumirea exista deja in baza de date!")
                Return False
            Case Validare.RaspunsUnicitate.EsteNull
                ErrorProvider1.SetError(txtDenumireTransport, "Trebuie sa introduceti o denumire!")
                Return False
            Case Validare.RaspunsUnicitate.EroareCitire
                ErrorProvider1.SetError(txtDenumireTransport, "Eroare la verificare!")
                Return False
            Case Validare.RaspunsUnicitate.Valid
                ErrorProvider1.SetError(txtDenumireTransport, "")
                Return True
        End Select

    End Function


    Private Function verificaUMTransport() As Boolean

        ' SelectedIndex -1 means no list item is chosen, so typed text that matches no UM also
        ' fails.
        If cmbUMTransport.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cmbUMTransport, "Trebuie sa alegeti o UM!")
            Return False
        Else
            ErrorProvider1.SetError(cmbUMTransport, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' The parameter shadows the form's txtPretTransport field, so the checks apply to whichever
    ''' box is passed. The duplicate search always reads the currency from cmbMonedaTransport1,
    ''' whatever box is passed. It looks for the same price and currency on the same transport,
    ''' excluding the row being edited. For example, editing price row 30 of transport 7 adds
    ''' codPretTransport &lt;&gt; 30 to Pret, Moneda and codTransport = 7.
    ''' </summary>
    Private Function verificaPretTransport(ByVal txtPretTransport As TextBox) As Boolean

        Dim rasp As Validare.RaspunsNumeric = Validare.isDecimal(txtPretTransport.Text)
        Select Case rasp
            Case Validare.RaspunsNumeric.EsteValid
                If _codResursa <> -1 Then
                    Dim conditie As String = "Pret=" & utilDB.VirgulaInPunctDec(CDec(FormatareNumar(txtPretTransport.Text))) & " AND Moneda='" & utilDB.OptimizareStrForSql(cmbMonedaTransport1.Text, True) & "' AND codTransport = " & _codResursa
                    If _codPretResursa <> -1 Then
                        conditie &= " AND codPretTransport <> " & _codPretResursa
                    End If
                    Select Case Validare.isUnic(txtPretTransport.Text, "PretTransport", conditie)
                        ' Valid has an empty body and falls through to clear the mark and return
                        ' True. Any isUnic answer not listed here also falls through and passes.
                        Case Validare.RaspunsUnicitate.Valid
                        Case Validare.RaspunsUnicitate.EsteDuplicat
                            ErrorProvider1.SetError(txtPretTransport, "Exista deja un pret cu aceasta valoare!")
                            Return False
                        Case Validare.RaspunsUnicitate.EroareCitire
                            ErrorProvider1.SetError(txtPretTransport, "Eroare baza de date!")
                            Return False
                    End Select
                End If
                ErrorProvider1.SetError(txtPretTransport, "")
                Return True
            Case Validare.RaspunsNumeric.EsteNull
                ErrorProvider1.SetError(txtPretTransport, "Trebuie sa introduceti pretul!")
                Return False
            Case Validare.RaspunsNumeric.EsteNumar
                ErrorProvider1.SetError(txtPretTransport, "Trebuie sa introduceti un numar real!")
                Return False
            ' Values that are too small and negative values share one message. Any isDecimal
            ' answer not handled in this Select returns the Boolean default, False.
            Case Validare.RaspunsNumeric.EsteMaiMic, Validare.RaspunsNumeric.EsteNegativ
                ErrorProvider1.SetError(txtPretTransport, "Trebuie sa introduceti un numar real pozitiv!")
                Return False
        End Select

    End Function
    ''' <summary>
    ''' Allows at most one price per transport per calendar day. DATEDIFF(day, …) = 0 matches a
    ''' stored date on the same day whatever its time. The check runs only for an existing
    ''' transport, so a new one passes, and the row being edited is excluded. The value argument is
    ''' a single space, and the date travels only in the condition.
    ''' </summary>
    Private Function verificaDataTransport(ByVal dtpDataTransport As DateTimePicker) As Boolean
        If _codResursa <> -1 Then
            Dim conditie As String = "DATEDIFF(day,Data," & DataInString(dtpDataTransport.Value) & ") = 0  " & _
                 "AND codTransport = " & _codResursa
            If _codPretResursa <> -1 Then
                conditie &= " AND codPretTransport <> " & _codPretResursa
            End If
            Select Case Validare.isUnic(" ", "PretTransport", conditie)
                Case Validare.RaspunsUnicitate.Valid
                Case Validare.RaspunsUnicitate.EsteDuplicat
                    ErrorProvider1.SetError(dtpDataTransport, "Exista deja un pret la data aleasa!")
                    Return False
                Case Validare.RaspunsUnicitate.EroareCitire
                    ErrorProvider1.SetError(dtpDataTransport, "Eroare baza de date!")
                    Return False
            End Select
        End If
        ErrorProvider1.SetError(dtpDataTransport, "")
        Return True
    End Function


    Private Function verificaMonedaTransport(ByVal cmbMonedaTransport As ComboBox) As Boolean

        ' As with the UM, a currency typed but not chosen from the list fails.
        If cmbMonedaTransport.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cmbMonedaTransport, "Trebuie sa alegeti o moneda!")
            Return False
        Else
            ErrorProvider1.SetError(cmbMonedaTransport, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' The external code is optional: when it is empty after OptimizareStrForSql it passes
    ''' unchecked. Otherwise it must be unique in Transport, excluding the record's own row when
    ''' editing.
    ''' </summary>
    Private Function verificaCodTransport() As Boolean
        If utilDB.OptimizareStrForSql(txtCodTransport.Text, True) <> "" Then
            Dim conditie As String = "codEx='" & utilDB.OptimizareStrForSql(txtCodTransport.Text, True) & "'"
            If _codResursa <> -1 Then
                conditie &= " AND codTransport<>" & _codResursa
            End If
            Select Case Validare.isUnic(" ", "Transport", conditie)
                Case Validare.RaspunsUnicitate.Valid
                Case Validare.RaspunsUnicitate.EsteDuplicat
                    ErrorProvider1.SetError(txtCodTransport, "Exista deja un transport cu acest cod!")
                    Return False
                Case Validare.RaspunsUnicitate.EroareCitire
                    ErrorProvider1.SetError(txtCodTransport, "Eroare verificare cod transport!")
                    Return False
            End Select
        End If
        ErrorProvider1.SetError(txtCodTransport, "")
        Return True
    End Function

    ''' <summary>
    ''' Only when adding a transport are the name and UM checked before moving to the price page; in
    ''' every other mode the move is unconditional. On the price page Back and Finish are enabled
    ''' and Next is disabled.
    ''' </summary>
    Private Sub paginaUrmatoareTransport()
        If _sursa = enum_Sursa.addtransport Then
            If verificaDenumireTransport() = False Then Exit Sub
            If verificaUMTransport() = False Then Exit Sub
        End If
        tabResurse.SelectedTab = tabPretTransport
        btnBack.Enabled = True
        btnNext.Enabled = False
        btnOKFinish.Enabled = True

    End Sub
    ''' <summary>
    ''' Returning to the first page disables Finish again, so the dialog can be finished only from
    ''' the price page, after paginaUrmatoareTransport has run its checks.
    ''' </summary>
    Private Sub paginaAnterioaraTransport()
        tabResurse.SelectedTab = tabTransport
        btnNext.Enabled = True
        btnBack.Enabled = False
        btnOKFinish.Enabled = False
    End Sub

End Class
