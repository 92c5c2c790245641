' Adds and edits transport resources and their dated prices in the database, driven from the
' wizard's input controls. addTransport checks the inputs, calls the addTransport stored procedure
' and then either closes the form or clears it for the next entry. modificaTransport chooses by
' _sursaEditor between updating the Transport row with its category link and updating the
' estimate's Resursa and GrupResursa rows, each inside its own transaction. Price edits go through
' modificaPretTransport, which either rewrites one PretTransport row or recomputes the base price
' Pret449 and all derived reference prices. The fields _codResursa, _codPretResursa,
' _codTransport, _codDeviz and _indexPretReferintaTransport must be set before these methods run.
' Option Compare Text makes the = and <> string tests here case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.CommonControlsSharp

Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

#Region "Variables"

    'Surse Transport

#End Region

    'Salvam valorile din TextBoxuri in baza de date
#Region "Transport"

#Region "Surse Transport"

    ' Adaugam o resusa de tip transport
    Private Sub addTransport(ByVal inchidForm As Boolean)
        ' The checks run in this order, and the first one that fails leaves the method before any
        ' code is reserved or any connection is opened.
        If Not verificaMonedaTransport(cmbMonedaTransport) Then Exit Sub
        If Not verificaPretTransport(txtPretTransport) Then Exit Sub
        If Not verificaDenumireTransport() Then Exit Sub

        ' OrElse skips the prompt when verificaCodTransport passes. When it fails, the insert
        ' still goes ahead if the user answers Yes to the MesajCodExDuplicat warning.
        If verificaCodTransport() OrElse MessageBox.Show(MesajCodExDuplicat, _
        "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

            ' Codes for both the transport row and its first price row are requested from
            ' clsGetCod before the connection opens. clsGetCod.SalvareCod is then called once the
            ' connection is open, before the procedure runs.
            Dim SqlCommand As SqlCommand = utilDB.createSProcCommand("addTransport")
            SqlCommand.Parameters.Add("@codTransport", SqlDbType.BigInt).Value = _
            New clsGetCod("Transport", "codTransport").getCod
            SqlCommand.Parameters.Add("@codPretTransport", SqlDbType.BigInt).Value = _
            New clsGetCod("PretTransport", "codPretTransport").getCod
            SqlCommand.Parameters.AddWithValue("@Denumire", txtDenumireTransport.Text)
            SqlCommand.Parameters.AddWithValue("@UM", cmbUMTransport.Text)
            ' The price text was already checked by verificaPretTransport, so it is assumed to
            ' convert to Decimal here.
            SqlCommand.Parameters.AddWithValue("@Pret", CDec(FormatareNumar(txtPretTransport.Text)))
            SqlCommand.Parameters.AddWithValue("@Moneda", cmbMonedaTransport.Text)
            SqlCommand.Parameters.AddWithValue("@Data", dtpDataTransport.Value)
            SqlCommand.Parameters.AddWithValue("@codEx", txtCodTransport.Text)

            ' When the box is empty, no @PretManopera parameter is added at all. Its currency
            ' parameter on the next line is added unconditionally.
            If txtPretTrManPeOra.Text <> "" Then
                SqlCommand.Parameters.Add("@PretManopera", SqlDbType.Decimal).Value = _
                CDec(FormatareNumar(txtPretTrManPeOra.Text))
            End If
            SqlCommand.Parameters.Add("@PretManoperaMoneda", SqlDbType.VarChar).Value = cboMonedaTrCostMan.SelectedItem
            If Not txtTrAlteCheltPeOra.Text = "" Then
                SqlCommand.Parameters.Add("@AlteCheltuieli", SqlDbType.Decimal).Value = _
                CDec(FormatareNumar(txtTrAlteCheltPeOra.Text))
            End If
            SqlCommand.Parameters.Add("@AlteCheltuieliMoneda", SqlDbType.VarChar).Value = cboMonedaTraCostDiv.SelectedItem
            ' Consumption is sent only when Validare.isDecimal answers NrValid; any other answer
            ' drops it without a message. CLng rounds half to even, so 6.5 is stored as 6 and 7.5
            ' as 8.
            If txtConsumTr.Text <> "" Then
                Select Case Validare.isDecimal(txtConsumTr.Text)
                    Case Validare.RaspunsNumeric.NrValid
                        SqlCommand.Parameters.Add("@ConsumCarburant", SqlDbType.BigInt).Value = _
                        CLng(FormatareNumar(txtConsumTr.Text))
                End Select
            End If
            ' A category must be selected, because its SelectedValue is turned into a string and
            ' then an Integer while the parameters are built, before the connection opens.
            SqlCommand.Parameters.Add("@codGrupTransport", SqlDbType.BigInt).Value = CInt(cboCategTra.SelectedValue.ToString)
            Try
                SqlCommand.Connection.Open()
                clsGetCod.SalvareCod()
                ' The first column of the first returned row becomes _codResursa, the key that the
                ' edit methods later put in their WHERE clauses.
                _codResursa = SqlCommand.ExecuteScalar ' CODUL EXISTA IN BAZA DE DATE?
                ' Listeners are notified only after the procedure has run without an exception,
                ' and before the form is closed or reset, so they see the new _codResursa.
                RaiseEvent AdaugatTransport()

                ' With inchidForm set, the wizard ends with OK. Otherwise it stays open so that
                ' several transports can be entered in a row.
                If inchidForm Then
                    Me.DialogResult = Windows.Forms.DialogResult.OK

                    Me.Close()
                Else
                    ' The parent's transport table is reloaded, the grid is refilled if it is
                    ' empty, and the current cell moves to the last row's Denumire column.
                    If Not IsNothing(parinte) Then
                        parinte.filltblTransport()
                        If parinte.dgvResurse.Rows.Count = 0 Then parinte.fillGrid()
                        parinte.dgvResurse.CurrentCell = parinte.dgvResurse.Rows(parinte.dgvResurse.Rows.Count - 1).Cells("Denumire")
                    End If
                    ' Only the name, code, cost, consumption and recipe boxes are cleared. Price,
                    ' currency, date, UM and category keep their values for the next entry.
                    txtDenumireTransport.Clear()
                    txtCodTransport.Clear()
                    txtPretTrManPeOra.Clear()
                    txtTrAlteCheltPeOra.Clear()
                    txtConsumTr.Clear()
                    txtRetetaTra.Clear()
                    ' Resetting to -1 stops a later edit on this form from targeting the transport
                    ' just added.
                    _codResursa = -1
                End If

            Catch ex As Exception
                ' The exception goes back to the caller, and Finally still closes the procedure's
                ' connection.
                Throw ex
            Finally
                SqlCommand.Connection.Close()
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Raised by addTransport after each successful insert, on both the closing path and the
    ''' stay-open path.
    ''' </summary>
    Public Event AdaugatTransport As AdaugatTransportEventHandler

    ' Modificam o resusa de tip transport
    Private Sub modificaTransport()
        ' In Investitii mode the name is stored as DenumireAlternativa, so the name check is
        ' skipped there. The UM check applies in every mode.
        If _sursaEditor <> enum_SursaEditorResurse.Investitii Then
            If Not verificaDenumireTransport() Then Exit Sub
        End If
        If Not verificaUMTransport() Then Exit Sub

        ' If _sursaEditor matches neither case, nothing is written, but the form still closes with
        ' OK below.
        Select Case _sursaEditor
            Case enum_SursaEditorResurse.Surse
                ' Editam transportul in Surse
                Dim SqlConnection As New SqlConnection(utilDB.dataBaseConnectionString)
                SqlConnection.Open()
                ' A single transaction covers the Transport update and the category link update,
                ' so both are committed together or both are rolled back.
                Dim SqlTransaction As SqlTransaction = SqlConnection.BeginTransaction

                Try
                    Dim SqlCommandText As String = String.Empty
                    ' The SET list always starts with name, UM and code. Each optional column that
                    ' follows is appended with a leading comma.
                    SqlCommandText = "UPDATE Transport SET Denumire=@Denumire, " & _
                    " UM=@UM, codEx=@codEx"

                    If Not txtTrAlteCheltPeOra.Text.Trim = String.Empty Then
                        ' The amount is written into the SQL text through utilDB.VirgulaInPunctDec
                        ' instead of a parameter. Its currency column is set only when the amount
                        ' itself is given.
                        SqlCommandText &= ",pretAlteChelt=" & utilDB.VirgulaInPunctDec(CDec(FormatareNumar(txtTrAlteCheltPeOra.Text))) & _
                        ", pretAlteCheltMoneda=@pretAlteCheltMoneda"
                    End If

                    If Not txtPretTrManPeOra.Text.Trim = String.Empty Then
                        SqlCommandText &= ",pretManopera=" & utilDB.VirgulaInPunctDec(CDec(FormatareNumar(txtPretTrManPeOra.Text))) & _
                        ", pretManoperaMoneda=@pretManoperaMoneda "
                    End If

                    ' The consumption value goes through CLng, so a fractional value is rounded
                    ' half to even before it is written.
                    If txtConsumTr.Text.Trim <> "" Then
                        SqlCommandText &= ",ConsumCarburant=" & CLng(FormatareNumar(txtConsumTr.Text)) & " " & vbCrLf
                    End If

                    ' _codResursa must already identify the transport, either from addTransport or
                    ' from the caller that opened the editor.
                    SqlCommandText &= " WHERE codTransport = " & _codResursa

                    Using cmdTransport As New SqlCommand(SqlCommandText, SqlConnection, SqlTransaction)
                        cmdTransport.Parameters.AddWithValue("@Denumire", txtDenumireTransport.Text)
                        cmdTransport.Parameters.AddWithValue("@UM", cmbUMTransport.Text)
                        cmdTransport.Parameters.AddWithValue("@codEx", txtCodTransport.Text)
                        ' Both currency parameters are added even when their SET clauses were not
                        ' appended; in that case they are declared but never referenced in the
                        ' batch.
                        cmdTransport.Parameters.AddWithValue("@pretAlteCheltMoneda", cboMonedaTraCostDiv.Text)
                        cmdTransport.Parameters.AddWithValue("@pretManoperaMoneda", cboMonedaTrCostMan.Text)
                        cmdTransport.ExecuteNonQuery()
                    End Using

                    ' Actualizam si categoria transportului
                    SqlCommandText = "UPDATE    Link_Transport_GrupTransport" & vbCrLf & _
                            "SET              codGrupTransport = " & cboCategTra.SelectedValue.ToString & vbCrLf & _
                            "WHERE     (codTransport = " & _codResursa & ")"
                    ' The category update runs on the same connection and transaction as the
                    ' Transport update.
                    utilDB.executeNonQuery(SqlCommandText, SqlConnection, SqlTransaction)
                    SqlTransaction.Commit()

                Catch ex As Exception
                    ' After the rollback, Exit Sub skips setting DialogResult, so the form stays
                    ' open to be corrected. Finally still closes the connection.
                    SqlTransaction.Rollback()
                    MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Finally
                    SqlConnection.Close()
                End Try

            ' Edits this estimate's copy of the resource, identified by _codDeviz together with
            ' _codResursa, rather than the Transport catalog row.
            Case enum_SursaEditorResurse.Investitii
                ' Editam transportul in Investitii
                Dim invSqlConnection As New SqlConnection(utilDB.dataBaseConnectionString)
                invSqlConnection.Open()
                Dim invSqlTransaction As SqlTransaction = invSqlConnection.BeginTransaction

                Dim sqlCommandText As String
                Try
                    ' Resursa
                    sqlCommandText = "UPDATE    Resursa" & vbCrLf & _
                            "SET DenumireAlternativa = @DenumireAlternativa, " & vbCrLf & _
                            "UM=@UM, " & vbCrLf & _
                            "Simbol=@Simbol " & vbCrLf

                    ' The SET list ends at Simbol without a comma, so each optional clause below
                    ' begins with one.
                    If txtConsumTr.Text <> "" Then
                        sqlCommandText &= ",ConsumCarburant=" & CLng(FormatareNumar(txtConsumTr.Text)) & " " & vbCrLf
                    End If

                    If txtPretTrManPeOra.Text <> "" Then
                        sqlCommandText &= ", PretManopera=" & utilDB.VirgulaInPunctDec(CDec(FormatareNumar(txtPretTrManPeOra.Text))) & " " & vbCrLf
                    End If

                    If txtTrAlteCheltPeOra.Text <> "" Then
                        sqlCommandText &= ",AlteCheltuieli=" & utilDB.VirgulaInPunctDec(CDec(FormatareNumar(txtTrAlteCheltPeOra.Text))) & " " & vbCrLf
                    End If
                    ' Unlike the Surse branch, both currency columns are written here even when
                    ' their amounts are empty.
                    sqlCommandText &= ",MonedaPretManopera=@MonedaPretManopera " & vbCrLf
                    sqlCommandText &= ",MonedaAlteCheltuieli=@MonedaAlteCheltuieli " & vbCrLf

                    ' Filtering on both keys limits the change to this resource inside this
                    ' estimate.
                    sqlCommandText &= "WHERE     (codDeviz = " & _codDeviz & ") AND (codResursa = " & _codResursa & ")"
                    Using cmdResursa As New SqlCommand(sqlCommandText, invSqlConnection, invSqlTransaction)
                        cmdResursa.Parameters.AddWithValue("@DenumireAlternativa", txtDenumireTransport.Text)
                        cmdResursa.Parameters.AddWithValue("@UM", cmbUMTransport.Text)
                        cmdResursa.Parameters.AddWithValue("@Simbol", txtCodTransport.Text)
                        cmdResursa.Parameters.AddWithValue("@MonedaPretManopera", cboMonedaTrCostMan.Text)
                        cmdResursa.Parameters.AddWithValue("@MonedaAlteCheltuieli", cboMonedaTraCostDiv.Text)
                        cmdResursa.ExecuteNonQuery()
                    End Using

                    ' GrupResursa
                    sqlCommandText = "UPDATE    GrupResursa" & vbCrLf & _
                    "SET              DenumireAlternativa = @DenumireAlternativa, " & vbCrLf & _
                    "UM = @UM, " & vbCrLf & _
                    "Simbol = @Simbol" & vbCrLf & _
                    "FROM         Link_GrupResursa_Resursa INNER JOIN" & vbCrLf & _
                    "                      GrupResursa ON Link_GrupResursa_Resursa.codDeviz = GrupResursa.codDeviz AND Link_GrupResursa_Resursa.PozitieInDeviz = GrupResursa.PozitieInDeviz AND" & vbCrLf & _
                    "                       Link_GrupResursa_Resursa.codGrupResursa = GrupResursa.codGrupResursa" & vbCrLf & _
                    "WHERE     (Link_GrupResursa_Resursa.codResursa = " & _codResursa & ") AND (GrupResursa.Tip = 'D') AND (GrupResursa.codDeviz = " & _codDeviz & ")"
                    ' Copies the name, UM and symbol to the GrupResursa rows of Tip 'D' that are
                    ' linked to this resource in this estimate. The rows are matched through the
                    ' link table on codDeviz, PozitieInDeviz and codGrupResursa.
                    Using cmdGrupResursa As New SqlCommand(sqlCommandText, invSqlConnection, invSqlTransaction)
                        cmdGrupResursa.Parameters.AddWithValue("@DenumireAlternativa", txtDenumireTransport.Text)
                        cmdGrupResursa.Parameters.AddWithValue("@UM", cmbUMTransport.Text)
                        cmdGrupResursa.Parameters.AddWithValue("@Simbol", txtCodTransport.Text)
                        cmdGrupResursa.ExecuteNonQuery()
                    End Using

                    ' Commits only after both the Resursa update and the GrupResursa update have
                    ' run.
                    invSqlTransaction.Commit()
                Catch ex As Exception
                    ' After the rollback, Exit Sub keeps the form open. The message joins the
                    ' error text and the stack trace with no separator between them.
                    invSqlTransaction.Rollback()
                    MessageBox.Show(ex.Message & ex.StackTrace, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                Finally
                    invSqlConnection.Close()
                End Try
        End Select

        ' Anuntam cu succes ca resursa a fost salvata si inchidem teraifu' de wizard
        Me.DialogResult = Windows.Forms.DialogResult.OK

        ' Reached after either branch commits, or when _sursaEditor matched no case.
        Me.Close()

    End Sub

    'Adaugam pret de la o anumita data pentru transport
    Private Sub addPretTransport()
        ' These checks read the controls whose names end in 1, which belong to the price step, not
        ' to the new-transport controls.
        If Not verificaMonedaTransport(cmbMonedaTransport1) Then Exit Sub
        If Not verificaPretTransport(txtPretTransport1) Then Exit Sub
        If Not verificaDataTransport(dtpDataTransport1) Then Exit Sub

        Dim SqlCommand As SqlCommand = utilDB.createSProcCommand("addPretTransport")
        ' The new price row is attached to the transport held in _codResursa, which must be set
        ' before this method is called.
        SqlCommand.Parameters.AddWithValue("@codTransport", _codResursa)
        SqlCommand.Parameters.AddWithValue("@codPretTransport", New clsGetCod("PretTransport", "codPretTransport").getCod)
        SqlCommand.Parameters.AddWithValue("@Pret", CDec(FormatareNumar(txtPretTransport1.Text)))
        SqlCommand.Parameters.AddWithValue("@Moneda", cmbMonedaTransport1.Text)
        SqlCommand.Parameters.AddWithValue("@Data", dtpDataTransport1.Value)
        Try
            SqlCommand.Connection.Open()
            clsGetCod.SalvareCod()
            ' The first returned value becomes _codPretResursa, the row that
            ' modificaPretTransportFaraPrRef updates by key.
            _codPretResursa = SqlCommand.ExecuteScalar() ' CODUL EXISTA IN BAZA DE DATE? CA SA NU DUPLICAM PREZENTA LA SAVE
            Me.DialogResult = Windows.Forms.DialogResult.OK

            ' Inchidem wizard-ul de adaugare
            Me.Close()
        Catch ex As Exception
            ' The exception goes to the caller and the form stays open. Finally still closes the
            ' connection.
            Throw ex
        Finally
            SqlCommand.Connection.Close()
        End Try
    End Sub

    ' Modificam pretul transportului
    Private Sub modificaPretTransport()
        If Not verificaMonedaTransport(cmbMonedaTransport1) Then Exit Sub
        If Not verificaPretTransport(txtPretTransport1) Then Exit Sub
        If Not verificaDataTransport(dtpDataTransport1) Then Exit Sub

        ' An index of 0 marks a plain price row, which is also the kind of row the recalculation
        ' keeps. Any other index offers to rebuild the reference prices.
        If _indexPretReferintaTransport <> 0 Then
            If MessageBoxCheckReference.Show(SetAplVolatile.editarePretReferinta.bifat, SetAplVolatile.editarePretReferinta.rezultat,
            "NU ma mai avertiza in aceasta privinta", "Modificam si pretul de referinta?", _
            "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' Exit Sub stops the plain update below from also running after the recalculation.
                modificaPretTransportCuPrRef()
                Exit Sub
            End If
        End If
        ' Used for index 0 rows and when the user answers No to the prompt.
        modificaPretTransportFaraPrRef()
    End Sub

    ' Modifica pretul transportului si, in calcule, actualizeaza si valoarea pretului de referinta
    Private Sub modificaPretTransportCuPrRef()
        Dim invSqlConnection As New SqlConnection(utilDB.dataBaseConnectionString)
        invSqlConnection.Open()
        ' One transaction spans the currency conversion, the Pret449 update, the delete and the
        ' insert, so a failure in any step leaves the stored prices unchanged.
        Dim invSqlTransaction As SqlTransaction = invSqlConnection.BeginTransaction
        Dim Moneda As String = cmbMonedaTransport1.Text
        Dim pretNou As Decimal = FormatareNumar(txtPretTransport1.Text)
        Dim sqlCommand As String

        Try
            ' Only the currency text euro, in any letter case, is converted. The SQL multiplies
            ' the price by the rate on the latest CursEuro date and aliases the result PretRon;
            ' for example, 100 at a rate of 4.9 becomes 490. Any other currency is used as
            ' entered.
            If Moneda.ToLower = "euro" Then
                ' Convertim pretul la Euro
                sqlCommand = "SELECT     CursEuro.CursEuro * " & utilDB.VirgulaInPunctDec(pretNou) & " AS PretRon" & vbCrLf & _
                             "FROM         CursEuro INNER JOIN" & vbCrLf & _
                             "                          (SELECT     MAX(Data) AS Data" & vbCrLf & _
                             "                            FROM          CursEuro AS CursEuro_1) AS qMaxCursEuro ON CursEuro.Data = qMaxCursEuro.Data"
                pretNou = utilDB.executeScalar(sqlCommand, invSqlConnection, invSqlTransaction)
            End If


            ' Divides the new price by the index factor for CAEN code 6024 or 4941. The factor is
            ' [90-92]·[92-97]·[97-2000]·Valoare/100000000, with [00-05], [05-10] and [10-15] each
            ' divided by 100 and applied only from index 21, 70 and 130. For example, at index 5
            ' with all four values at 200 the factor is 16, so a price of 160 gives a Pret449 of
            ' 10.
            sqlCommand = "SELECT     qPretTransport.Pret / (CAEN.[90-92] * CAEN.[92-97] * CAEN.[97-2000] *                                  (CASE WHEN " & _indexPretReferintaTransport.ToString & _
                                "<21 THEN 1 ELSE (CAEN.[00-05] / 100) END) *                                  (CASE WHEN " & _indexPretReferintaTransport.ToString & _
                                "<70 THEN 1 ELSE (CAEN.[05-10] / 100) END) *                                  (CASE WHEN " & _indexPretReferintaTransport.ToString & _
                                "<130 THEN 1 ELSE (CAEN.[10-15] / 100) END) *                                  IndiceCAEN.Valoare / 100000000) AS Expr1" & vbCrLf & _
                                "FROM         IndiceCAEN INNER JOIN" & vbCrLf & _
                                "                      CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf & _
                                "                          (SELECT     " & utilDB.VirgulaInPunctDec(pretNou) & " AS Pret, " & vbCrLf & "					" & _indexPretReferintaTransport & " AS IndexPretReferinta) AS qPretTransport ON IndiceCAEN.PrefixData = qPretTransport.IndexPretReferinta" & vbCrLf & _
                                "WHERE     (CAEN.codCAEN = 6024 OR CAEN.codCAEN = 4941)"
            ' Because 100000000 equals 100 to the fourth power, this factor matches the one the
            ' insert multiplies by. The row rebuilt at the edited index therefore returns pretNou,
            ' rounded to 2 decimals from index 70 upward.
            Dim pret449 As Decimal = utilDB.executeScalar(sqlCommand, invSqlConnection, invSqlTransaction)

            ' Salvam noul pret449 la baza 
            sqlCommand = "UPDATE    Transport" & vbCrLf & _
                         "SET              Pret449 = " & utilDB.VirgulaInPunctDec(pret449) & vbCrLf & _
                         "WHERE     (codTransport = " & _codTransport & ")"
            ' The base price is saved to the row keyed by _codTransport, not _codResursa.
            utilDB.executeNonQuery(sqlCommand, invSqlConnection, invSqlTransaction)

            ' Stergem vechile preturi de referinta calculate
            sqlCommand = "DELETE FROM PretTransport" & vbCrLf & _
                         "WHERE     (codTransport = " & _codTransport & ") AND (IndexPretReferinta <> 0)"
            ' Removes all derived reference rows for this transport. Rows with index 0 are kept.
            utilDB.executeNonQuery(sqlCommand, invSqlConnection, invSqlTransaction)

            ' Adaugam noile preturi de referinta calculate
            Dim sqlFormulaGeneralaCalculIndexPretReferintaTransport As String = "( (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) *" & vbCrLf & _
            " (CASE WHEN IndiceCAEN.PrefixData<21 THEN 1 ELSE (CAEN.[00-05] / 100) END) *  (CASE WHEN IndiceCAEN.PrefixData<70 THEN 1 ELSE (CAEN.[05-10] / 100) END) *  (CASE WHEN IndiceCAEN.PrefixData<130 THEN 1 ELSE (CAEN.[10-15] / 100) END) *  (IndiceCAEN.Valoare / 100))"

            ' Rebuilds one row per IndexReferinta entry that has a matching IndiceCAEN value, all
            ' in lei. The key is index*100000000 + codTransport*SIGN(index), so index 5 with
            ' codTransport 123 gives 500000123. The period cut-offs test each row's own index, so
            ' every inserted row uses the factor set of its period. Below index 70
            ' the value is stored unrounded; from 70 up it is rounded to 2 decimals.
            sqlCommand = "		INSERT INTO PretTransport" & vbCrLf & _
                        "							  (codPretTransport, codTransport, Data, IndexPretReferinta, Moneda, Pret)" & vbCrLf & _
            "		SELECT     IndexReferinta.IndexPretReferinta * 100000000 + Transport.codTransport * SIGN(IndexReferinta.IndexPretReferinta) AS codPretTransport, Transport.codTransport, " & vbCrLf & _
            "		  	       IndexReferinta.DataPretReferinta, IndexReferinta.IndexPretReferinta, 'lei' AS Moneda,                   (CASE WHEN IndiceCAEN.PrefixData<70                         THEN Transport.Pret449 *" & sqlFormulaGeneralaCalculIndexPretReferintaTransport & _
                                  "                        ELSE ROUND(Transport.Pret449 *" & sqlFormulaGeneralaCalculIndexPretReferintaTransport & ", 2)                    END) As Pret " & _
                       "		FROM         IndiceCAEN INNER JOIN" & vbCrLf & _
            "							  CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf & _
            "							  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta CROSS JOIN" & vbCrLf & _
            "							  Transport" & vbCrLf & _
            "		WHERE     (IndiceCAEN.codCAEN = 6024 OR IndiceCAEN.codCAEN = 4941) AND (Transport.codTransport = " & _codTransport & ")"

            ' Inserts the rebuilt rows from IndexReferinta inside the same transaction as the
            ' delete, so the old rows are never lost without replacements.
            utilDB.executeNonQuery(sqlCommand, invSqlConnection, invSqlTransaction)

            invSqlTransaction.Commit()

            ' The wizard closes with OK only after the commit has succeeded.
            Me.DialogResult = Windows.Forms.DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' On failure the whole recalculation is undone and the form stays open. The connection
            ' is closed on the next line on both paths.
            invSqlTransaction.Rollback()
            MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
        invSqlConnection.Close()
    End Sub

    ' Moficiam pretul transportului si, in calcule, nu actualizam valoarea pretului de referinta ci doar
    ' adaugam o intrare la pretul special
    Private Sub modificaPretTransportFaraPrRef()
        ' Rewrites only the row _codPretResursa. Price and date are embedded in the SQL text
        ' through utilDB.VirgulaInPunctDec and Optim.DataInString, while the currency goes as a
        ' parameter. Pret449 and the derived reference rows are left unchanged.
        Dim sqlCommand As String = "UPDATE PretTransport SET Pret=" & utilDB.VirgulaInPunctDec(CDec(FormatareNumar(txtPretTransport1.Text))) & ", Moneda=@Moneda, Data=" & Optim.DataInString(dtpDataTransport1.Value) & vbCrLf & _
                                   "WHERE codPretTransport=" & _codPretResursa
        ' A single statement, so no transaction is used. Finally closes the connection, and any
        ' exception propagates to the caller before the form is closed.
        Dim sqlConnection As New SqlConnection(utilDB.dataBaseConnectionString)
        Using cmdPret As New SqlCommand(sqlCommand, sqlConnection)
            cmdPret.Parameters.AddWithValue("@Moneda", cmbMonedaTransport1.Text)
            sqlConnection.Open()
            Try
                cmdPret.ExecuteNonQuery()
            Finally
                sqlConnection.Close()
            End Try
        End Using
        ' Reached only when the update did not throw.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

#End Region


#End Region

End Class
