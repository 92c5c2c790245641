' Option Compare Text makes the = and <> string comparisons in this file ignore case. The code
' drives a resource wizard form in two areas. For labour, it recomputes a reference price and
' rebuilds that labour's indexed PretManopera rows inside one transaction, and it suggests COR
' codes from the first word of a labour name. For transport vehicles, it sets up the tabs and
' controls for four modes: add vehicle, modify vehicle, add price and modify price, filling
' controls from ParcAuto, TipAuto and PretAuto through the form fields _codResursa and
' _codPretResursa, where -1 marks a record that does not exist yet. Each verifica function sets or
' clears its own ErrorProvider1 message, and paginaUrmatoareAddMijlTran chains them before it
' moves to the price tab.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class WizAdaugModifResurse
    Inherits System.Windows.Forms.Form

#Region " Manopera "

    ''' <summary>
    ''' Builds the stored base price in stages: the text in txtPretMan1, converted to lei when
    ''' needed, is divided by the IndexReferinta price and then by the CAEN factor of index
    ''' _indexPretReferintaMan. The result goes into Manopera.Pret449, and the PretManopera rows for
    ''' every index are rebuilt from it. Every statement shares tranzWizard, so on success all of
    ''' them commit together and the form closes with OK. On an exception all of them roll back and
    ''' the form stays open with a message.
    ''' </summary>
    Private Sub UpdatePretManCuPretRef()
        Dim connectionWizard As SqlClient.SqlConnection = New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)

        Dim tranzWizard As SqlClient.SqlTransaction
        Dim caleFormaPretMan, sqlStringPretMan As String
        Dim PretManFaraComponenta, PretMan, PretManoperaAdaptCAEN As Decimal

        connectionWizard.Open()

        tranzWizard = connectionWizard.BeginTransaction

        PretManFaraComponenta = CDec(Optim.FormatareNumar(txtPretMan1.Text))
        caleFormaPretMan = cboMonedaMan1.Text


        Try
            ' Only the text "euro" triggers a conversion; any other currency text leaves the
            ' entered amount unchanged.
            If caleFormaPretMan.ToLower = "euro" Then
                ' The derived table finds the latest Data in CursEuro, and the join keeps that
                ' day's rate, so 100 entered with a latest rate of 4.9 becomes 490.
                sqlStringPretMan = "SELECT     CursEuro.CursEuro * " & utilDB.VirgulaInPunctDec(PretManFaraComponenta) & " AS PretRon" & vbCrLf & _
                                    "FROM         CursEuro INNER JOIN" & vbCrLf & _
                                    "                          (SELECT     MAX(Data) AS Data" & vbCrLf & _
                                    "                            FROM          CursEuro AS CursEuro_1) AS qMaxCursEuro ON CursEuro.Data = qMaxCursEuro.Data"

                PretManFaraComponenta = utilDB.executeScalar(sqlStringPretMan, connectionWizard, tranzWizard)

            End If

            ' The amount is divided by the Pret of the IndexReferinta row whose DataPretReferinta
            ' equals utilDB.dataDeNules minus 1; for example, 490 against a Pret of 1.4 gives 350.
            PretMan = PretManFaraComponenta / utilDB.executeScalar("SELECT     Pret " & vbCrLf & _
                                        "FROM         IndexReferinta" & vbCrLf & _
                                        "WHERE     DataPretReferinta = " & utilDB.dataDeNules & " - 1 ", connectionWizard, tranzWizard)

            ' The factor multiplies the CAEN period percentages and the IndiceCAEN value, each
            ' divided by 100. The [00-05], [05-10] and [10-15] terms count only once the row's
            ' PrefixData reaches 21, 70 and 130; below those limits they are 1. For
            ' example, 110, 105, 120 and Valoare 100 with an index under 21 give 1.1 * 1.05 * 1.2
            ' * 1 = 1.386.
            Dim factorAdaptare As String = "(  (CAEN.[90-92] / 100) * (CAEN.[92-97] / 100) * (CAEN.[97-2000] / 100) *" & vbCrLf & _
                    "  (CASE WHEN IndiceCAEN.PrefixData<21 THEN 1 ELSE (CAEN.[00-05] / 100) END) *   (CASE WHEN " & _
                                        "IndiceCAEN.PrefixData<70 THEN 1 ELSE (CAEN.[05-10] / 100) END) *   (CASE WHEN IndiceCAEN.PrefixData<130 THEN 1 ELSE (CAEN.[10-15] / 100) END) *   (IndiceCAEN.Valoare / 100))"

            ' Reverses the indexing for index _indexPretReferintaMan. The one-row derived table
            ' holds PretMan and that index, and it is joined to the IndiceCAEN row of CAEN 2 with
            ' the same PrefixData, so with the factor of 1.386 from the example above, 1386
            ' becomes 1000.
            sqlStringPretMan = "SELECT     qPretManopera.Pret / (" & factorAdaptare & ") AS Expr1" & vbCrLf & _
                                "FROM         IndiceCAEN INNER JOIN" & vbCrLf & _
                                "                      CAEN ON IndiceCAEN.codCAEN = CAEN.codCAEN INNER JOIN" & vbCrLf & _
                                "                          (SELECT     " & utilDB.VirgulaInPunctDec(PretMan) & " AS Pret, " & vbCrLf & _
                                "						" & _indexPretReferintaMan & " AS IndexPretReferinta) AS qPretManopera ON IndiceCAEN.PrefixData = qPretManopera.IndexPretReferinta" & vbCrLf & _
                                "WHERE     (CAEN.codCAEN = 2)"

            ' If no IndiceCAEN row of CAEN 2 matches _indexPretReferintaMan, the query returns no
            ' row, and this assignment depends on what utilDB.executeScalar gives back in that
            ' case.
            PretManoperaAdaptCAEN = utilDB.executeScalar(sqlStringPretMan, connectionWizard, tranzWizard)

            ' This update has to run before the INSERT below, because the INSERT reads
            ' Manopera.Pret449 from the table inside the same transaction.
            sqlStringPretMan = "UPDATE    Manopera" & vbCrLf & _
                                "SET              Pret449 = " & utilDB.VirgulaInPunctDec(PretManoperaAdaptCAEN) & vbCrLf & _
                                "WHERE     (codManopera = " & _codManopera & ")"

            utilDB.executeNonQuery(sqlStringPretMan, connectionWizard, tranzWizard)


            'preturile de manopera se adauga in tabela PretManopera
            'adaugam prin INSERT INTO o inregistrare corespunzatoare prefixului
            'se sterge preturile generate anterior prin conversie si se genereaza altele noi pentru prefix
            '------   DELETE   ------
            sqlStringPretMan = "DELETE FROM PretManopera" & vbCrLf & _
                                "WHERE     (codManopera = " & _codManopera & ") AND (IndexPretReferinta <> 0)"

            ' Rows at IndexPretReferinta 0 survive, so only the generated rows are replaced, and
            ' rerunning this for the same codManopera does not leave a second set of rows for a
            ' prefix.
            utilDB.executeNonQuery(sqlStringPretMan, connectionWizard, tranzWizard)

            '------   INSERT INTO   ------
            sqlStringPretMan = "	INSERT INTO PretManopera" & vbCrLf & _
                                "						  (codManopera, codPretManopera, Data, Pret, Moneda, IndexPretReferinta)" & vbCrLf & _
                                "	SELECT     Manopera.codManopera, IndiceCAEN.PrefixData * 100000000 + Manopera.codManopera * SIGN(IndiceCAEN.PrefixData) AS codPretManopera, " & vbCrLf & _
                                "			   IndexReferinta.DataPretReferinta, " & vbCrLf & _
                                "              (CASE WHEN IndiceCAEN.PrefixData<70                     THEN Manopera.Pret449 *" & factorAdaptare & "                    ELSE ROUND(Manopera.Pret449 *" & factorAdaptare & ", 2)                END) As Pret, " & _
                                "				'lei' AS Moneda, IndexReferinta.IndexPretReferinta" & vbCrLf & _
                                "	FROM         CAEN INNER JOIN" & vbCrLf & _
                                "						  IndiceCAEN ON CAEN.codCAEN = IndiceCAEN.codCAEN INNER JOIN" & vbCrLf & _
                                "						  IndexReferinta ON IndiceCAEN.PrefixData = IndexReferinta.IndexPretReferinta CROSS JOIN" & vbCrLf & _
                                "						  Manopera" & vbCrLf & _
                                "	WHERE     (IndiceCAEN.codCAEN = 2) AND (Manopera.codManopera = " & _codManopera & ")"

            ' One price row is added for each IndiceCAEN entry of CAEN 2 that has a matching
            ' IndexReferinta. The CASE thresholds test each row's PrefixData, so every row uses the
            ' period terms of its own index. Prices are rounded to 2 decimals only where that
            ' index is 70 or more. Keys are
            ' PrefixData * 100000000 + codManopera: prefix 5 and code 123 give 500000123. SIGN
            ' makes a zero prefix give key 0, and keys stay distinct per prefix only while
            ' codManopera is below 100000000.
            utilDB.executeNonQuery(sqlStringPretMan, connectionWizard, tranzWizard)


            '-- validam sau anulam conexiunea la final --
            tranzWizard.Commit()

            Me.DialogResult = DialogResult.OK
            Me.Close()

        Catch ex As Exception
            ' Rolling back undoes the Pret449 update, the delete and the insert together, so
            ' Manopera and PretManopera cannot end up out of step.
            tranzWizard.Rollback()
            MessageBox.Show(ex.Message, "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

        ' Reached on both the success path and the error path, because the Catch shows a message
        ' instead of rethrowing.
        connectionWizard.Close()

    End Sub

#End Region

#Region " Mijloace de transport "

    ''' <summary>
    ''' Narrows the _tblCOR view to COR codes that are already linked, through Link_Manopera_COR and
    ''' COR2, to labour entries whose Denumire starts with the first word of txtDenMan. It then
    ''' narrows the _tblCOR2 view to the code selected in cboCOR1, showing a wait cursor while it
    ''' runs.
    ''' </summary>
    Private Sub sugereazaCOR()
        Dim codCOR As String
        Dim sqlStr As String
        Dim dAdap As SqlClient.SqlDataAdapter
        Dim tbl As DataTable
        Dim row As DataRow
        Dim cuvinte() As String

        Me.Cursor = Cursors.WaitCursor

        ' When the name is empty or only whitespace, the COR filter is cleared and every row
        ' shows.
        If txtDenMan.Text.Trim = String.Empty = False Then
            codCOR = ""

            ' Split with no arguments splits on whitespace, and only the first word is kept,
            ' stripped of commas and periods; for example, "Sapatura, manuala" gives "Sapatura".
            cuvinte = txtDenMan.Text.Trim.Split
            cuvinte(0) = cuvinte(0).Replace(",", "").Replace(".", "")

            ' In T-SQL, '%%' acts like a single '%', so the LIKE is a prefix match on the
            ' parameter.
            sqlStr = "SELECT     COR.codCOR" & vbCrLf & _
                    "FROM         Manopera INNER JOIN" & vbCrLf & _
                    "                      Link_Manopera_COR ON Manopera.codManopera = Link_Manopera_COR.codManopera INNER JOIN" & vbCrLf & _
                    "                      COR2 ON Link_Manopera_COR.codCOR = COR2.codCOR AND Link_Manopera_COR.codCOR2 = COR2.codCOR2 INNER JOIN" & vbCrLf & _
                    "                      COR ON COR2.codCOR = COR.codCOR" & vbCrLf & _
                    "WHERE     (Manopera.Denumire LIKE @denumire + '%%')" & vbCrLf & _
                    "GROUP BY COR.codCOR"

            ' The adapter gets only a connection string, so Fill opens and closes its own
            ' connection.
            dAdap = New SqlClient.SqlDataAdapter(sqlStr, utilDB.dataBaseConnectionString)
            dAdap.SelectCommand.Parameters.AddWithValue("@denumire", cuvinte(0))

            tbl = New DataTable

            dAdap.Fill(tbl)

            dAdap.Dispose()

            For Each row In tbl.Rows
                If (codCOR & ", ").Contains(", " & row(0).ToString & ", ") = False Then
                    If codCOR = "" Then
                        codCOR = ", " & row(0).ToString
                    Else
                        codCOR = codCOR & ", " & row(0).ToString
                    End If

                End If
            Next

            ' When nothing matches, the filter becomes "codCOR IN (0)", which stays valid syntax
            ' and shows only rows with code 0.
            If codCOR.Length = 0 Then
                codCOR = "0"
            Else
                codCOR = codCOR.Remove(0, 2)
            End If

            ' RowFilter uses DataView expression syntax; it is not SQL sent to the server.
            _tblCOR.DefaultView.RowFilter = "codCOR IN (" & codCOR & ")"

        Else
            _tblCOR.DefaultView.RowFilter = ""
        End If

        ' Runs whether or not the name was empty, and when nothing is selected in cboCOR1 the
        ' previous _tblCOR2 filter stays.
        If IsNothing(cboCOR1.SelectedValue) = False Then

            _tblCOR2.DefaultView.RowFilter = "codCOR = " & CStr(cboCOR1.SelectedValue)

        End If

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Sets up add mode: it shows the vehicle tab and the price tab, defaults the three currency
    ''' boxes to "lei", binds cboTipMijlTran to TipAuto, and then calls
    ''' FilareCboGrupeMijloaceTransport.
    ''' </summary>
    Private Sub configFormAddMijlocDeTransport()

        'se adauga informatiile in forma aceasta
        'btnOK face insert de mijloc de transport
        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabMijlocTransport)
        tabResurse.TabPages.Add(tabPretMijlocTransport)

        btnBack.Visible = False
        btnNext.Visible = False
        btnPrev.Visible = True
        btnFwd.Visible = True
        btnAdauga.Visible = True

        cboMonedaMijlTran.Text = "lei"
        cboPretManMonedaMijTran.SelectedItem = "lei"
        cboAlteCheltMonedaMijTran.SelectedItem = "lei"

        txtPretMijlTran.Text = "1" 'pretul este setat pentru a putea trece mai departe

        Dim sqlStr As String
        Dim cmd As System.Data.SqlClient.SqlCommand
        Dim dAdap As System.Data.SqlClient.SqlDataAdapter


        sqlStr = "SELECT codTipAuto, Denumire FROM TipAuto"

        ' The connection is handed over unopened; Fill opens it and closes it again.
        cmd = New System.Data.SqlClient.SqlCommand(sqlStr, New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString))

        dAdap = New System.Data.SqlClient.SqlDataAdapter(cmd)

        Try
            _tblTipAuto = New System.Data.DataTable

            dAdap.Fill(_tblTipAuto)

            ' Once bound, cboTipMijlTran shows Denumire while its SelectedValue returns
            ' codTipAuto.
            cboTipMijlTran.DataSource = _tblTipAuto
            cboTipMijlTran.DisplayMember = "Denumire"
            cboTipMijlTran.ValueMember = "codTipAuto"

            ' An exception from loading TipAuto or from this call is shown with MsgBox, and the
            ' setup stops there.
            FilareCboGrupeMijloaceTransport()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Sets up modify mode for a vehicle. The price, currency and date fields are disabled, so only
    ''' the vehicle's own data can be edited here, and the form is filled from ParcAuto joined with
    ''' TipAuto and PretAuto for _codResursa.
    ''' </summary>
    Private Sub configFormModifMijlTransport()
        'se stergtaburile si apare doar primul
        'se adauga in tabpage 1 informatiile respective
        'btnOK face update mijloc de transport
        If tabResurse.SelectedTab IsNot tabMijlocTransport Then
            tabResurse.TabPages.Clear()
            tabResurse.TabPages.Add(tabMijlocTransport)
        End If

        btnPrev.Visible = True
        btnFwd.Visible = True

        txtPretMijlTran.Enabled = False
        cboMonedaMijlTran.Enabled = False
        dtpDataMijlTran.Enabled = False

        Dim sqlStr As String = ""
        Dim cmd As New System.Data.SqlClient.SqlCommand(sqlStr, New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString))
        Try
            sqlStr = "SELECT codTipAuto, Denumire FROM TipAuto"
            Dim da As New SqlClient.SqlDataAdapter(cmd)
            cmd.CommandText = sqlStr
            _tblTipAuto = New DataTable
            da.Fill(_tblTipAuto)

            cboTipMijlTran.DataSource = _tblTipAuto
            cboTipMijlTran.DisplayMember = "Denumire"
            cboTipMijlTran.ValueMember = "codTipAuto"

            FilareCboGrupeMijloaceTransport()

            ' Because of the INNER JOIN to PretAuto, a vehicle with no price row returns nothing
            ' and leaves the fields untouched. With several prices, only the first row read is
            ' used, and the query sets no order.
            sqlStr = "SELECT     ParcAuto.Denumire, ParcAuto.Capacitatea, ParcAuto.VitezaMedie, " & vbCrLf & _
                    "		ParcAuto.Proprietatea, TipAuto.Denumire AS Tip, PretAuto.Data, PretAuto.Moneda, " & vbCrLf & _
                    "                      PretAuto.Pret," & vbCrLf & _
                    "       ParcAuto.pretAlteCheltMoneda, ParcAuto.pretManoperaMoneda, " & vbCrLf & _
                    "       ParcAuto.pretAlteChelt, ParcAuto.pretManopera, ParcAuto.ConsumCarburant " & vbCrLf & _
                    "FROM         ParcAuto INNER JOIN" & vbCrLf & _
                                  "                      TipAuto ON ParcAuto.codTipAuto = TipAuto.codTipAuto INNER JOIN" & vbCrLf & _
                                  "                      PretAuto ON ParcAuto.codAuto = PretAuto.codAuto" & vbCrLf & _
                                  "WHERE     (ParcAuto.codAuto = " & _codResursa & ")"


            cmd.CommandText = sqlStr
            ' The connection must be opened explicitly for ExecuteReader, unlike with Fill, and
            ' the outer Finally closes it.
            cmd.Connection.Open()
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

            Try
                If dr.Read Then

                    txtDenMijlTran.Text = dr.Item("Denumire").ToString
                    txtCapacitate.Text = dr.Item("Capacitatea").ToString
                    txtVitMedMijlTran.Text = dr.Item("VitezaMedie").ToString
                    ' Setting Text on the bound combo selects the item whose Denumire matches the
                    ' type name.
                    cboTipMijlTran.Text = dr.Item("Tip").ToString
                    cboProprietateMijlTran.Text = dr.Item("Proprietatea").ToString
                    txtPretMijlTran.Text = dr.Item("Pret").ToString
                    cboMonedaMijlTran.Text = dr.Item("Moneda").ToString
                    ' The date goes through a string and back, so CDate parses it under the
                    ' current culture.
                    dtpDataMijlTran.Value = CDate(dr.Item("Data").ToString)

                    txtPretManMijTran.Text = dr.Item("pretManopera").ToString
                    cboPretManMonedaMijTran.Text = dr.Item("pretManoperaMoneda").ToString
                    txtAlteCheltMijTran.Text = dr.Item("pretAlteChelt").ToString
                    cboAlteCheltMonedaMijTran.Text = dr.Item("pretAlteCheltMoneda").ToString

                    txtConsumMijTr.Text = dr.Item("ConsumCarburant").ToString
                End If
            Catch ex As Exception
                ' Sends the error to the outer handler's MsgBox, after the Finally below has
                ' closed the reader.
                Throw ex
            Finally
                dr.Close()
            End Try


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Connection.Close()
        End Try


        btnBack.Visible = False
        btnNext.Visible = False
    End Sub

    ''' <summary>
    ''' Sets up add-price mode: it shows both tabs with the price tab selected, loads the vehicle's
    ''' details as read-only, and defaults the new price's currency to "lei".
    ''' </summary>
    Private Sub configFormAdaugaPretMijlTransport()

        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabMijlocTransport)
        tabResurse.TabPages.Add(tabPretMijlocTransport)
        tabResurse.SelectedTab = tabPretMijlocTransport

        btnBack.Visible = False
        btnNext.Visible = False

        Dim sqlStr As String = ""
        Dim cmd As SqlClient.SqlCommand

        cmd = New SqlClient.SqlCommand(sqlStr, New SqlClient.SqlConnection(utilDB.dataBaseConnectionString))
        Try
            ' Leaves out the PretAuto join, so a vehicle with no prices still loads.
            sqlStr = "SELECT ParcAuto.Denumire, Capacitatea, VitezaMedie, Proprietatea, TipAuto.Denumire AS Tip " & _
                     " FROM ParcAuto INNER JOIN TipAuto ON ParcAuto.codTipAuto = TipAuto.codTipAuto " & _
                      " WHERE ParcAuto.codAuto = " & _codResursa

            cmd.CommandText = sqlStr
            cmd.Connection.Open()
            Dim dr As SqlClient.SqlDataReader = cmd.ExecuteReader

            Try
                If dr.Read Then

                    txtDenMijlTran.Text = dr.Item("Denumire").ToString
                    ' Each field is disabled right after it is filled, so in this mode only the
                    ' price data can be edited.
                    txtDenMijlTran.Enabled = False
                    txtCapacitate.Text = dr.Item("Capacitatea").ToString
                    txtCapacitate.Enabled = False
                    txtVitMedMijlTran.Text = dr.Item("VitezaMedie").ToString
                    txtVitMedMijlTran.Enabled = False
                    cboTipMijlTran.Text = dr.Item("Tip").ToString
                    cboTipMijlTran.Enabled = False
                    cboProprietateMijlTran.Text = dr.Item("Proprietatea").ToString
                    cboProprietateMijlTran.Enabled = False

                End If

            Catch ex As Exception
                Throw ex
            Finally
                dr.Close()
            End Try


        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Connection.Close()
        End Try


        ' cboMonedaMijlTran1 is the currency that verificaPretMijlocDeTransport uses in its
        ' duplicate check.
        cboMonedaMijlTran1.Text = "lei"

        btnBack.Enabled = True
        btnNext.Enabled = False
    End Sub

    ''' <summary>
    ''' Sets up modify-price mode: only the price tab is shown, and it is filled from the PretAuto
    ''' row whose codPretAuto is _codPretResursa.
    ''' </summary>
    Private Sub configFormModifPretMijlTransport()

        'se sterg taburile si apare doar ultimul

        tabResurse.TabPages.Clear()
        tabResurse.TabPages.Add(tabPretMijlocTransport)

        btnBack.Visible = False
        btnNext.Visible = False

        Dim sqlStr As String
        Dim cmd As System.Data.SqlClient.SqlCommand

        sqlStr = "SELECT Data, Moneda, Pret FROM PretAuto WHERE codPretAuto=" & _codPretResursa

        cmd = New System.Data.SqlClient.SqlCommand(sqlStr, New System.Data.SqlClient.SqlConnection(utilDB.dataBaseConnectionString))

        Try
            cmd.Connection.Open()
            Dim dr As System.Data.SqlClient.SqlDataReader = cmd.ExecuteReader

            Try
                If dr.Read Then
                    txtPretMijlTran1.Text = dr.Item("Pret").ToString
                    cboMonedaMijlTran1.Text = dr.Item("Moneda").ToString
                    ' The date is assigned through Text, so the picker parses the string it
                    ' receives.
                    dtpDataMijlTran1.Text = dr.Item("Data").ToString
                End If

            Catch ex As Exception
                Throw ex
            Finally
                dr.Close()
            End Try

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            cmd.Connection.Close()
        End Try

    End Sub


    ''' <summary>
    ''' Checks that the name is unique among ParcAuto rows. LOWER on both sides makes the match
    ''' ignore case, and an existing vehicle excludes its own codAuto from the check.
    ''' </summary>
    Private Function verificaDenumireMijlocDeTransport() As Boolean
        Dim strConditie As String
        Dim unicRet As Validare.RaspunsUnicitate

        strConditie = "LOWER(Denumire)='" & utilDB.OptimizareStrForSql(txtDenMijlTran.Text.ToLower, True) & "'"

        If _codResursa <> -1 Then
            strConditie = strConditie & " AND codAuto<>" & _codResursa
        End If

        ' Each RaspunsUnicitate outcome sets its own message, and only ValoareOK clears the error
        ' and returns True.
        unicRet = Validare.isUnic(txtDenMijlTran.Text, "ParcAuto", strConditie)

        Select Case unicRet

            Case Validare.RaspunsUnicitate.Duplicat
                ErrorProvider1.SetError(txtDenMijlTran, "Denumirea introdusa exista deja in baza de date!")
                Return False

            Case Validare.RaspunsUnicitate.ExceptieLaExecutie
                ErrorProvider1.SetError(txtDenMijlTran, "Eroare verificare denumire!")
                Return False

            Case Validare.RaspunsUnicitate.ValoareGoala
                ErrorProvider1.SetError(txtDenMijlTran, "Trebuie sa introduceti o denumire!")
                Return False

            Case Validare.RaspunsUnicitate.ValoareOK
                ErrorProvider1.SetError(txtDenMijlTran, "")
                Return True
        End Select

    End Function

    ''' <summary>
    ''' Accepts only a positive decimal; zero and negative values share one message.
    ''' </summary>
    Private Function verificaCapacitateMijlocDeTransport() As Boolean

        Dim vldNumeric As Validare.RaspunsNumeric

        vldNumeric = Validare.isDecimal(txtCapacitate.Text)

        Select Case vldNumeric
            Case Validare.RaspunsNumeric.NuEsteNumar
                ErrorProvider1.SetError(txtCapacitate, "Trebuie sa introduceti un numar real!")

                Return False
            Case Validare.RaspunsNumeric.ValoareaGoala
                ErrorProvider1.SetError(txtCapacitate, "Trebuie sa introduceti capacitatea mijlocului de transport!")

                Return False
            Case Validare.RaspunsNumeric.ValoareNegativa, Validare.RaspunsNumeric.ValoareZero
                ErrorProvider1.SetError(txtCapacitate, "Trebuie sa introduceti un numar pozitiv!")

                Return False
            Case Validare.RaspunsNumeric.ValoareOK
                ErrorProvider1.SetError(txtCapacitate, "")

                Return True
        End Select
    End Function

    ''' <summary>
    ''' Same rules as the capacity check, applied to the average speed.
    ''' </summary>
    Private Function verificaVitezaMedieMijlocDeTransport() As Boolean
        Dim vldNumeric As Validare.RaspunsNumeric

        vldNumeric = Validare.isDecimal(txtVitMedMijlTran.Text)

        Select Case vldNumeric
            Case Validare.RaspunsNumeric.ValoareaGoala
                ErrorProvider1.SetError(txtVitMedMijlTran, "Trebuie sa introduceti viteza medie a mijlocului de transport!")

                Return False
            Case Validare.RaspunsNumeric.NuEsteNumar
                ErrorProvider1.SetError(txtVitMedMijlTran, "Trebuie sa introduceti un numar real!")

                Return False
            Case Validare.RaspunsNumeric.ValoareNegativa, Validare.RaspunsNumeric.ValoareZero
                ErrorProvider1.SetError(txtVitMedMijlTran, "Trebuie sa introduceti un numar pozitiv!")

                Return False
            Case Validare.RaspunsNumeric.ValoareOK
                ErrorProvider1.SetError(txtVitMedMijlTran, "")

                Return True
        End Select
    End Function

    ''' <summary>
    ''' The parameter hides the form field of the same name, so one check serves the price boxes on
    ''' both tabs. A price is a duplicate when the same amount and currency already exist for the
    ''' vehicle; for example, 250 lei for vehicle 12 when such a row exists gives Duplicat.
    ''' </summary>
    Private Function verificaPretMijlocDeTransport(ByVal txtPretMijlTran As TextBox) As Boolean
        Dim vldNumeric As Validare.RaspunsNumeric
        Dim strSQL As String
        Dim unicRet As Validare.RaspunsUnicitate

        vldNumeric = Validare.isDecimal(txtPretMijlTran.Text)

        Select Case vldNumeric
            Case Validare.RaspunsNumeric.ValoareaGoala
                ErrorProvider1.SetError(txtPretMijlTran, "Trebuie sa introduceti pretul!")

                Return False
            Case Validare.RaspunsNumeric.NuEsteNumar
                ErrorProvider1.SetError(txtPretMijlTran, "Trebuie sa introduceti un nummar real!")

                Return False
            Case Validare.RaspunsNumeric.ValoareNegativa, Validare.RaspunsNumeric.ValoareZero
                ErrorProvider1.SetError(txtPretMijlTran, "Trebuie sa introduceti un numar pozitiv!")

                Return False
            Case Validare.RaspunsNumeric.ValoareOK
                ' The currency in the condition always comes from cboMonedaMijlTran1, whichever
                ' price box was passed in, and VirgulaInPunctDec writes the amount in a form the
                ' SQL literal accepts.
                strSQL = "Pret=" & utilDB.VirgulaInPunctDec(CDec(Optim.FormatareNumar(txtPretMijlTran.Text))) & " AND Moneda='" & utilDB.OptimizareStrForSql(cboMonedaMijlTran1.Text, True) & "' AND codAuto= " & _codResursa

                ' When an existing price row is being edited, that row is excluded, so saving it
                ' unchanged is not reported as a duplicate.
                If _codPretResursa <> -1 Then
                    strSQL &= " AND codPretAuto<>" & _codPretResursa
                End If

                unicRet = Validare.isUnic(txtPretMijlTran.Text, "PretAuto", strSQL)

                ' Any outcome not listed here ends the function without a Return, so it yields
                ' False, the default for Boolean.
                Select Case unicRet
                    Case Validare.RaspunsUnicitate.Duplicat
                        ErrorProvider1.SetError(txtPretMijlTran, "Pretul exista deja in baza de date pentru mijlocul de transport selectat!")
                        Return False
                    Case Validare.RaspunsUnicitate.ExceptieLaExecutie
                        ErrorProvider1.SetError(txtPretMijlTran, "Eroare verificare pret mijloc de transport!")
                        Return False
                    Case Validare.RaspunsUnicitate.ValoareOK
                        ErrorProvider1.SetError(txtPretMijlTran, "")
                        Return True
                End Select
        End Select
    End Function

    ''' <summary>
    ''' SelectedIndex is -1 when nothing is chosen or the typed text matches no list item, and the
    ''' parameter lets one check serve both currency combos.
    ''' </summary>
    Private Function verificaMonedaMijlocDeTransport(ByVal cboMonedaMijlTran As ComboBox) As Boolean

        If cboMonedaMijlTran.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboMonedaMijlTran, "Trebuie sa alegeti o moneda!")

            Return False
        Else
            ErrorProvider1.SetError(cboMonedaMijlTran, "")
            Return True
        End If
    End Function

    ''' <summary>
    ''' A date clashes when another price of the same vehicle falls on the same calendar day.
    ''' DATEDIFF in days ignores the time of day, and a new vehicle (_codResursa of -1) skips the
    ''' check.
    ''' </summary>
    Private Function verificaDataMijlocDeTransport(ByVal dtpDataMijlTran As DateTimePicker) As Boolean

        Dim strConditie As String
        Dim unicRet As Validare.RaspunsUnicitate

        If _codResursa <> -1 Then

            strConditie = "DATEDIFF(day,Data," & Optim.DataInString(dtpDataMijlTran.Value) & ") = 0  AND codAuto=" & _codResursa

            If _codPretResursa <> -1 Then
                strConditie = strConditie & " AND codPretAuto<>" & _codPretResursa
            End If

            unicRet = Validare.isUnic(" ", "PretAuto", strConditie)

            Select Case unicRet
                Case Validare.RaspunsUnicitate.ValoareOK

                Case Validare.RaspunsUnicitate.Duplicat
                    ErrorProvider1.SetError(dtpDataMijlTran, "Exista deja un pret pentru data aleasa!")
                    Return False

                Case Validare.RaspunsUnicitate.ExceptieLaExecutie
                    ErrorProvider1.SetError(dtpDataMijlTran, "Eroare verificare data!")
                    Return False
            End Select
        End If

        ErrorProvider1.SetError(dtpDataMijlTran, "")
        Return True

    End Function


    ''' <summary>
    ''' Fails when no type is selected in cboTipMijlTran, meaning SelectedIndex is -1.
    ''' </summary>
    Private Function verificaTipMijlocDeTransport() As Boolean

        If cboTipMijlTran.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboTipMijlTran, "Trebuie sa alegeti un tip!")

            Return False
        Else

            ErrorProvider1.SetError(cboTipMijlTran, "")
            Return True

        End If
    End Function

    ''' <summary>
    ''' Fails when no ownership is selected in cboProprietateMijlTran, meaning SelectedIndex is -1.
    ''' </summary>
    Private Function verificaProprietateaMijlocDeTransport() As Boolean
        If cboProprietateMijlTran.SelectedIndex = -1 Then
            ErrorProvider1.SetError(cboProprietateMijlTran, "Trebuie sa alegeti proprietatea!")

            Return False
        Else

            ErrorProvider1.SetError(cboProprietateMijlTran, "")
            Return True

        End If
    End Function

    ''' <summary>
    ''' Only in add mode are the fields validated before moving on, in the order name, capacity,
    ''' type, ownership, speed. The first failure stops the move, so only that field shows an error,
    ''' and in other modes the price tab opens directly.
    ''' </summary>
    Private Sub paginaUrmatoareAddMijlTran()
        If _sursa = enum_Sursa.addmijloctransport Then
            If verificaDenumireMijlocDeTransport() = False Then Exit Sub

            If verificaCapacitateMijlocDeTransport() = False Then Exit Sub

            If verificaTipMijlocDeTransport() = False Then Exit Sub

            If verificaProprietateaMijlocDeTransport() = False Then Exit Sub

            If verificaVitezaMedieMijlocDeTransport() = False Then Exit Sub
        End If

        ' After the move, Back and Finish are enabled and Next is disabled, because the price tab
        ' is the last step.
        tabResurse.SelectedTab = tabPretMijlocTransport

        btnBack.Enabled = True
        btnNext.Enabled = False
        btnOKFinish.Enabled = True

    End Sub

    ''' <summary>
    ''' Returns to the vehicle tab and reverses the button states, disabling Finish until the
    ''' vehicle data passes validation again.
    ''' </summary>
    Private Sub paginaAnterioaraAddMijlTran()

        tabResurse.SelectedTab = tabMijlocTransport

        btnBack.Enabled = False
        btnNext.Enabled = True
        btnOKFinish.Enabled = False

    End Sub

#End Region


End Class
