' Handles the context-menu commands of the payment-situation configuration grid and the database
' steps used when saving it. The menu handlers read the grid's selected cells and map each one
' back to its typed DevizeSituatiiPlataRow. They act only on rows attached to a settlement
' (AtasatDecont), changing those rows in memory. Saving collects the Deviz and ListaEchipamente
' rows and hands them to a background worker. The last two helpers run SQL on a connection and
' transaction supplied by their caller, who decides whether the work is committed. Option Compare
' Text makes string comparisons case-insensitive, including the column-name checks below.
Option Compare Text

Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.Optim
Imports GarneTo.Utilitare.UtilCalcul
Imports GarneTo.Utilitare.SetariFormatare
Imports GarneTo.PMClase
Imports GarneTo.UI
Imports GarneTo.Tools
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmInvestitii_2011
    Inherits System.Windows.Forms.Form

#Region "Declarari"

#Region "Situatii de plata"

#End Region

#End Region


#Region "Situatii de plata"

#Region "Situatii de plata"

    Private Sub Handler_tsmiConfigurareSP_SeteazaAltiParametrii_Click()
        Dim parametriiDecont As Boolean = False
        Dim dataRow As dsMeniuInvestitii.DevizeSituatiiPlataRow = Nothing
        ' The first pass stops at the first selected attached row of type 1 or 2. Because the loop
        ' variable is declared outside the loop, Exit For leaves dataRow pointing at that row, and
        ' that row is used to prefill the dialog.
        For Each dataRow In ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_ParametriiDecont.Name)
            If dataRow.AtasatDecont AndAlso (dataRow.TipDecont = 1 OrElse dataRow.TipDecont = 2) Then
                parametriiDecont = True
                Exit For
            End If
        Next
        ' If no selected row in the parameters column is attached with type 1 or 2, nothing is
        ' shown and nothing changes.
        If Not parametriiDecont Then Exit Sub

        Dim f As New frmProprietatiDecont(0, 0, utilDB.dataBaseConnectionString, True)
        ' Only the first qualifying row's values are shown, but on OK the edited values are
        ' written to every qualifying selected row.
        ConfigurareSP_setareProprietariInitiale(f, dataRow)

        If f.ShowDialog = DialogResult.OK Then
            ' The second pass writes to each attached selected row. Type 1 receives salary, energy
            ' and fuel prices, and type 2 receives the index dates, index values and the energy
            ' and transport percentages. Rows of any other type are left unchanged.
            For Each dataRow In ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_ParametriiDecont.Name)
                If dataRow.AtasatDecont AndAlso dataRow.TipDecont = 1 Then
                    dataRow("SalariuMediuDeviz") = f.txtSalariuDeviz.Valoare
                    dataRow("SalariuMediuDecont") = f.txtSalariuDecont.Valoare
                    dataRow("PretEnergieDeviz") = f.txtPretEnergieDeviz.Valoare
                    dataRow("PretEnergieDecont") = f.txtPretEnergieDecont.Valoare
                    dataRow("PretCarburantDeviz") = f.txtPretCombustibilDeviz.Valoare
                    dataRow("PretCarburantDecont") = f.txtPretCombustibilDecont.Valoare
                ElseIf dataRow.AtasatDecont AndAlso dataRow.TipDecont = 2 Then
                    dataRow("DataIndiceTotalDeviz") = f.dtpIndiceTotalOfertare.Value
                    dataRow("DataIndiceTotalDecont") = f.dtpIndiceTotalDecontare.Value
                    dataRow("ValoareIndiceTotalDeviz") = f.txtValoareIndiceTotalOfertare.Valoare
                    dataRow("ValoareIndiceTotalDecont") = f.txtValoareIndiceTotalDecontare.Valoare
                    dataRow("ValoareIndiceTotalEnergieDeviz") = f.txtValoareEnergieIndiceTotalOfertare.Valoare
                    dataRow("ValoareIndiceTotalEnergieDecont") = f.txtValoareEnergieIndiceTotalDecontare.Valoare
                    dataRow("ValoareIndiceTotalCarburantDeviz") = f.txtValoareCarburantIndiceTotalOfertare.Valoare
                    dataRow("ValoareIndiceTotalCarburantDecont") = f.txtValoareCarburantIndiceTotalDecontare.Valoare
                    dataRow("ProcentEnergieElectrica") = f.txtProcentEnergie.Valoare
                    dataRow("ProcentTransport") = f.txtProcentTransport.Valoare
                End If
            Next

            'setam proprietatile decont in grid
            ConfigurareSP_incarcareAltiParametriiDecontare()
        End If
    End Sub

    ''' <summary>
    ''' Fills the properties dialog from one grid row. All three group boxes are hidden first and
    ''' then only the one matching TipDecont is shown. A TipDecont outside the three enum cases
    ''' leaves all of them hidden.
    ''' </summary>
    Private Sub ConfigurareSP_setareProprietariInitiale(ByRef f As frmProprietatiDecont, _
                                                            ByVal linie As dsMeniuInvestitii.DevizeSituatiiPlataRow)
        f.grbEuro.Visible = False
        f.grbPolin.Visible = False
        f.grbCAEN.Visible = False

        Select Case CType(linie.TipDecont, enum_tipDecont)
            Case enum_tipDecont.euro
                f.grbEuro.Visible = True
                f.grbEuro.Enabled = True
            Case enum_tipDecont.polin
                f.grbPolin.Visible = True
                f.grbPolin.Enabled = True
            Case enum_tipDecont.caen
                f.grbCAEN.Visible = True
                f.grbCAEN.Enabled = True
        End Select

        f.lblDenumireDeviz.Text = linie.DevizeOfertate.Trim

        ' Two chained lookups: the settlement code is found from the row's CodStructuraDecont, and
        ' the estimate date is then read from the link table using that settlement code.
        Dim codDecont As Long = getLongValue(utilDB.executeScalar("SELECT codDecont FROM Decont WHERE codStructura=" & getLongValue(linie.Item("CodStructuraDecont"))))
        Dim dataDeviz As Date = getDateValue(utilDB.executeScalar("SELECT Data FROM Link_Decont_Deviz WHERE codDecont=" & codDecont))
        f.dtpDeviz.Value = dataDeviz
        f.dtpDecont.Value = getDateValue(linie.Item("Data"))

        ' Every salary, energy and fuel date picker, for both the estimate and the settlement
        ' side, is set to the row's single Data value.
        f.dtpSalariuDeviz.Value = getDateValue(linie.Item("Data"))
        ' The price and index fields are read with the two-argument form of getDecimalValue, while
        ' the two percentages below use the one-argument form.
        f.txtSalariuDeviz.Valoare = getDecimalValue(linie.Item("SalariuMediuDeviz"), 1)
        f.dtpSalariuDecont.Value = getDateValue(linie.Item("Data"))
        f.txtSalariuDecont.Valoare = getDecimalValue(linie.Item("SalariuMediuDecont"), 1)

        f.dtpPretEnergieDeviz.Value = getDateValue(linie.Item("Data"))
        f.txtPretEnergieDeviz.Valoare = getDecimalValue(linie.Item("PretEnergieDeviz"), 1)
        f.dtpPretEnergieDecont.Value = getDateValue(linie.Item("Data"))
        f.txtPretEnergieDecont.Valoare = getDecimalValue(linie.Item("PretEnergieDecont"), 1)

        f.dtpPretCombustibilDeviz.Value = getDateValue(linie.Item("Data"))
        f.txtPretCombustibilDeviz.Valoare = getDecimalValue(linie.Item("PretCarburantDeviz"), 1)
        f.dtpPretCombustibilDecont.Value = getDateValue(linie.Item("Data"))
        f.txtPretCombustibilDecont.Valoare = getDecimalValue(linie.Item("PretCarburantDecont"), 1)

        f.dtpIndiceTotalOfertare.Value = getDateValue((linie.Item("DataIndiceTotalDeviz")))
        f.txtValoareIndiceTotalOfertare.Valoare = getDecimalValue(linie.Item("ValoareIndiceTotalDeviz"), 1)
        f.txtValoareEnergieIndiceTotalOfertare.Valoare = getDecimalValue(linie.Item("ValoareIndiceTotalEnergieDeviz"), 1)
        f.txtValoareCarburantIndiceTotalOfertare.Valoare = getDecimalValue(linie.Item("ValoareIndiceTotalCarburantDeviz"), 1)

        f.dtpIndiceTotalDecontare.Value = getDateValue((linie.Item("DataIndiceTotalDecont")))
        f.txtValoareIndiceTotalDecontare.Valoare = getDecimalValue(linie.Item("ValoareIndiceTotalDecont"), 1)
        f.txtValoareEnergieIndiceTotalDecontare.Valoare = getDecimalValue(linie.Item("ValoareIndiceTotalEnergieDecont"), 1)
        f.txtValoareCarburantIndiceTotalDecontare.Valoare = getDecimalValue(linie.Item("ValoareIndiceTotalCarburantDecont"), 1)

        f.txtProcentEnergie.Valoare = getDecimalValue(linie.Item("ProcentEnergieElectrica"))
        ' The checkbox mirrors whether a percentage is present: a stored 0 or null-derived 0
        ' leaves it unchecked, and any other value checks it.
        f.chkProcentEnergie.Checked = f.txtProcentEnergie.Valoare <> 0

        f.txtProcentTransport.Valoare = getDecimalValue(linie.Item("ProcentTransport"))
        f.chkProcentTransport.Checked = f.txtProcentTransport.Valoare <> 0
    End Sub

    ''' <summary>
    ''' Reverse calculation: the user enters a target, and a new ProcentRealizatEstimat is derived
    ''' for each selected attached row. The first pass sums RestEstimat and RealizatEstimat over
    ''' selected Realizat cells whose row has a non-null Rest; null parts are skipped.
    ''' </summary>
    Private Sub Handler_tsmiConfigurareSP_CalculInvers_Click()
        Dim rest As Decimal = 0
        Dim realizatEstimat As Decimal = 0

        For Each dgCell As DataGridViewCell In dgvConfigurareSP.SelectedCells
            If dgCell.OwningColumn.Name = dgColConfigurareSP_Realizat.Name Then
                Dim dataRow As dsMeniuInvestitii.DevizeSituatiiPlataRow = DirectCast(DirectCast(dgCell.OwningRow.DataBoundItem, DataRowView).Row, dsMeniuInvestitii.DevizeSituatiiPlataRow)
                If dataRow.AtasatDecont AndAlso Not dataRow.IsRestNull Then
                    If Not dataRow.IsRestEstimatNull Then rest += dataRow.RestEstimat
                    If Not dataRow.IsRealizatEstimatNull Then realizatEstimat += dataRow.RealizatEstimat
                End If
            End If
        Next

        Dim msg As msgCnt
        ' A zero total means nothing remains to settle, so the user is stopped. For example,
        ' RestEstimat 0 plus RealizatEstimat 0 gives 0.
        If (rest + realizatEstimat) = 0 Then
            MessageBox.Show("Devizele sunt decontate complet. Nu se mai poate realiza", "Realizat Complet", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        Else
            ' The entry dialog shows the remaining value formatted with NumarZecimalePretTotal and
            ' limits input to the range 0 to that total.
            msg = New msgCnt(msgCnt.enum_motivDeschidereMsgCnt.calculInversDecont, "Pret", "Introduceti pretul la care doriti sa ajungeti" & vbNewLine & "Valoare actuala nerealizata: " & SetariFormatare.FormatareNumar((rest + realizatEstimat), NumarZecimalePretTotal), "lei")
            msg.SeteazaInterval(0, rest + realizatEstimat)
        End If

        ' The dialog starts from the currently estimated realised sum.
        msg.Suma = realizatEstimat
        If msg.ShowDialog() = DialogResult.OK Then
            ' Three modes set the percent. Rest uses (RestEstimat + RealizatEstimat) / Ofertat *
            ' 100, so 300 + 200 on an Ofertat of 1000 gives 50. Procentual takes the entered
            ' number as the percent. Valoare divides the entered amount by each row's own Ofertat,
            ' so 250 on 1000 gives 25.
            Dim tipCalculInvers As msgCnt.enum_TipCalculInversDecont = msg.TipCalculInversDecont
            Dim pret As Decimal = msg.Suma

            For Each dgCell As DataGridViewCell In dgvConfigurareSP.SelectedCells
                If dgCell.OwningColumn.Name = dgColConfigurareSP_Realizat.Name Then
                    Dim dataRow As dsMeniuInvestitii.DevizeSituatiiPlataRow = DirectCast(DirectCast(dgCell.OwningRow.DataBoundItem, DataRowView).Row, dsMeniuInvestitii.DevizeSituatiiPlataRow)
                    If dataRow.AtasatDecont AndAlso Not dataRow.IsRestNull Then
                        Select Case tipCalculInvers
                            Case msgCnt.enum_TipCalculInversDecont.Rest
                                dataRow.ProcentRealizatEstimat = (getDecimalValue(dataRow.Item("RestEstimat")) + getDecimalValue(dataRow.Item("RealizatEstimat"))) / dataRow.Ofertat * 100
                            Case msgCnt.enum_TipCalculInversDecont.Procentual
                                dataRow.ProcentRealizatEstimat = pret
                            Case msgCnt.enum_TipCalculInversDecont.Valoare
                                dataRow.ProcentRealizatEstimat = pret / dataRow.Ofertat * 100
                        End Select
                        ' The row is flagged only when it qualified and was recalculated; rows
                        ' that were skipped keep their previous flag.
                        dataRow.NecesarSetareCantitatiDecontateArticol = True

                    End If
                End If
            Next
        End If

        ' Runs whether or not the dialog was confirmed. It finds the parent structure of the
        ' current payment situation and re-indents the estimate names from level 0 with the "[ "
        ' prefix.
        Dim parinte As Long = getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & _ConfigurareSP_codSituatiePlata))
        ConfigurareSP_IndentareDenumiriDevize(parinte, "[ ", 0)
    End Sub

    Private Sub Handler_tsmiConfigurareSP_AtaseazaDeviz_Click()
        For Each dgCell As DataGridViewCell In dgvConfigurareSP.SelectedCells
            If dgCell.OwningColumn.Name = dgColConfigurareSP_AtasatDecont.Name Then
                Dim linie As dsMeniuInvestitii.DevizeSituatiiPlataRow = DirectCast(DirectCast(dgCell.OwningRow.DataBoundItem, DataRowView).Row, dsMeniuInvestitii.DevizeSituatiiPlataRow)

                ' Only Deviz-level rows are attached; other levels and rows that are already
                ' attached are left as they are.
                If linie.Nivel = enum_NivelStructuri.Deviz And Not linie.AtasatDecont Then linie.AtasatDecont = True
            End If
        Next
    End Sub

    Private Sub Handler_tsmiConfigurareSP_DetaseazaDeviz_Click()
        For Each dgCell As DataGridViewCell In dgvConfigurareSP.SelectedCells
            If dgCell.OwningColumn.Name = dgColConfigurareSP_AtasatDecont.Name Then
                Dim linie As dsMeniuInvestitii.DevizeSituatiiPlataRow = DirectCast(DirectCast(dgCell.OwningRow.DataBoundItem, DataRowView).Row, dsMeniuInvestitii.DevizeSituatiiPlataRow)

                ' Mirror of the attach handler: only attached Deviz-level rows are detached.
                If linie.Nivel = enum_NivelStructuri.Deviz And linie.AtasatDecont Then linie.AtasatDecont = False
            End If
        Next
    End Sub

    ''' <summary>
    ''' Each menu item is enabled only when the selection contains at least one cell in the column
    ''' it acts on. The euro-rate item counts cells in both the rate column and the rate-date
    ''' column.
    ''' </summary>
    Private Sub Handler_cmsConfigurareSP_Optiuni_Opening()
        tsmiConfigurareSP_AtaseazaDeviz.Enabled = ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_AtasatDecont.Name).Count <> 0
        tsmiConfigurareSP_DetaseazaDeviz.Enabled = ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_AtasatDecont.Name).Count <> 0
        tsmiConfigurareSP_ConsultaRecapitulatii.Enabled = ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_RecapitulatiaDecont.Name).Count <> 0
        tsmiConfigurareSP_ProcentTVA.Enabled = ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_TVADecont.Name).Count <> 0
        tsmiConfigurareSP_ConsultaCursEuro.Enabled = (ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_CursEuroDecont.Name).Count + ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_DataCursDecont.Name).Count) <> 0
        tsmiConfigurareSP_SeteazaTipActualizare.Enabled = ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_TipActualizare.Name).Count <> 0
        tsmiConfigurareSP_SeteazaAltiParametrii.Enabled = ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_ParametriiDecont.Name).Count <> 0
        tsmiConfigurareSP_CalculInvers.Enabled = ConfigurareSP_getSelectedRowsColoana(dgColConfigurareSP_Realizat.Name).Count <> 0
    End Sub

    ''' <summary>
    ''' The filter keeps only Deviz and ListaEchipamente rows, using the enum values as numbers in
    ''' the DataTable.Select expression. The progress bar is reset before the worker starts.
    ''' </summary>
    Private Sub ConfigurareSP_salvare()
        Dim lstDevize As New List(Of dsMeniuInvestitii.DevizeSituatiiPlataRow)

        For Each dr As dsMeniuInvestitii.DevizeSituatiiPlataRow In _dtConfigurareSP_DevizeSP.Select("Nivel=" & enum_NivelStructuri.Deviz & " OR Nivel=" & enum_NivelStructuri.ListaEchipamente)
            lstDevize.Add(dr)
        Next

        pbrConfigurareSP.Value = 0
        pbrConfigurareSP.Visible = True

        ' RunWorkerAsync raises an InvalidOperationException if the worker is already busy, so a
        ' second save cannot start while one is running.
        bgwConfigurareSP.RunWorkerAsync(lstDevize)
    End Sub

#Region "Comenzi specifice pentru situatii de plata"
    ''' <summary>
    ''' Replaces a settlement's recap and its indices inside the caller's transaction. The existing
    ''' IndiciDecont and RecapitulatieDecont rows for the settlement are deleted, and then one recap
    ''' row and the recap's indices are inserted. denumireRecapitulatieSQL is placed between single
    ''' quotes as given, so the caller must pass text already fit for a SQL literal.
    ''' </summary>
    Private Sub ConfigurareSP_AtasareRecapitulatieLaDecont(ByVal codDecont As Long, ByVal codRecapitulatie As Long, ByVal denumireRecapitulatieSQL As String, _
                                                           ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim cmdSql As String

        cmdSql = "   DELETE FROM IndiciDecont" & vbNewLine & _
                 "   WHERE codDecont=" & codDecont
        utilDB.executeNonQuery(cmdSql, cnn, tran)
        cmdSql = "   DELETE FROM RecapitulatieDecont" & vbNewLine & _
                 "   WHERE codDecont=" & codDecont
        utilDB.executeNonQuery(cmdSql, cnn, tran)

        ' The estimate code is read through the same connection and transaction, so it sees any
        ' uncommitted changes the caller has made.
        Dim codDeviz As Long = getLongValue(utilDB.executeScalar("SELECT codDeviz FROM Link_Decont_Deviz WHERE codDecont=" & codDecont, cnn, tran))

        cmdSql = "	INSERT INTO RecapitulatieDecont" & vbNewLine & _
                "		(" & vbNewLine & _
                "			  codDecont" & vbNewLine & _
                "			, codDeviz" & vbNewLine & _
                "			, codRecapitulatie" & vbNewLine & _
                "			, Denumire" & vbNewLine & _
                "		)" & vbNewLine & _
                "	VALUES" & vbNewLine & _
                "		(" & vbNewLine & _
                "			  " & codDecont & vbNewLine & _
                "			, " & codDeviz & vbNewLine & _
                "			, " & codRecapitulatie & vbNewLine & _
                "			, '" & denumireRecapitulatieSQL & "'" & vbNewLine & _
                "		)"
        utilDB.executeNonQuery(cmdSql, cnn, tran)

        'Nota: indicii trebuie inseati in ordinea care sunt afisati in recapitulatie
        cmdSql = "	INSERT INTO IndiciDecont" & vbNewLine & _
        "	(" & vbNewLine & _
        "		  codDecont" & vbNewLine & _
        "		, codDeviz" & vbNewLine & _
        "		, codRecapitulatie" & vbNewLine & _
        "		, codIndice" & vbNewLine & _
        "		, Pozitie" & vbNewLine & _
        "		, Denumire" & vbNewLine & _
        "		, Valoare" & vbNewLine & _
        "		, TipValoare" & vbNewLine & _
        "		, Nivel" & vbNewLine & _
        "		, AplicatMaterial" & vbNewLine & _
        "		, AplicatManopera" & vbNewLine & _
        "		, AplicatUtilaj" & vbNewLine & _
        "		, AplicatTransport" & vbNewLine & _
        "		, AplicatGreutateMaterial" & vbNewLine & _
        "		, AplicatOreManopera" & vbNewLine & _
        "	)" & vbNewLine & _
        "   SELECT " & vbNewLine & _
        "		  " & codDecont & " AS codDecont" & vbNewLine & _
        "		, " & codDeviz & " AS codDeviz" & vbNewLine & _
        "		, L_R_IR.CodRecapitulatie" & vbNewLine & _
        "		, L_R_IR.CodIndice" & vbNewLine & _
        "		, CAST(FLOOR(L_R_IR.Pozitie / 100) AS Varchar) + '. ' + CAST(L_R_IR.Pozitie - FLOOR(L_R_IR.Pozitie / 100) * 100 AS varchar) AS Pozitie" & vbNewLine & _
        "		, IR.Denumire" & vbNewLine & _
        "		, L_R_IR.Valoare" & vbNewLine & _
        "		, L_R_IR.TipValoare" & vbNewLine & _
        "		, CAST(FLOOR(L_R_IR.Pozitie / 100) AS Varchar) AS Nivel" & vbNewLine & _
        "		, CAST(CASE WHEN IR.Aplicat LIKE '%1%' THEN - 1 ELSE 0 END AS BIT) AS AplicatMaterial" & vbNewLine & _
        "		, CAST(CASE WHEN IR.Aplicat LIKE '%2%' THEN - 1 ELSE 0 END AS BIT) AS AplicatManopera" & vbNewLine & _
        "		, CAST(CASE WHEN IR.Aplicat LIKE '%3%' THEN - 1 ELSE 0 END AS BIT) AS AplicatUtilaj" & vbNewLine & _
        "		, CAST(CASE WHEN IR.Aplicat LIKE '%4%' THEN - 1 ELSE 0 END AS BIT) AS AplicatTransport" & vbNewLine & _
        "		, CAST(CASE WHEN IR.Aplicat LIKE '%5%' THEN - 1 ELSE 0 END AS BIT) AS AplicatGreutateMaterial" & vbNewLine & _
        "		, CAST(CASE WHEN IR.Aplicat LIKE '%6%' THEN - 1 ELSE 0 END AS BIT) AS AplicatOreManopera" & vbNewLine & _
        "   FROM  IndiciRecapitulatii AS IR INNER JOIN Link_Recapitulatii_IndiciRecapitulatii AS L_R_IR" & vbNewLine & _
        "		 ON IR.CodIndice = L_R_IR.CodIndice " & vbNewLine & _
        "   WHERE L_R_IR.codRecapitulatie=" & codRecapitulatie & vbNewLine & _
        "   ORDER BY Tip, Pozitie, Denumire"
        ' Each index row is copied from the recap's link table. Pozitie is split into hundreds and
        ' remainder, so 203 becomes "2. 3" with Nivel "2". Each Aplicat flag is set when the
        ' index's Aplicat text contains the digit 1 to 6; the CASE yields -1, and casting it to
        ' BIT gives 1.
        utilDB.executeNonQuery(cmdSql, cnn, tran)
    End Sub

    ''' <summary>
    ''' Writes realised quantities for one settlement. Percent takes priority over RealizatRest,
    ''' which takes priority over RealizatDeloc. When none of the three is set, nothing is updated.
    ''' Rows of any level other than Deviz or 1008 are ignored.
    ''' </summary>
    Private Sub ConfigurareSP_SetareCantitatiDecontate(ByVal codDecont As Long, ByRef dr As dsMeniuInvestitii.DevizeSituatiiPlataRow, _
                                                       ByRef cnn As SqlClient.SqlConnection, ByRef tran As SqlClient.SqlTransaction)
        Dim cmdSql As String
        If dr.Nivel = enum_NivelStructuri.Deviz Then
            Dim lstTabeleIerarhieDecont As New List(Of String)
            lstTabeleIerarhieDecont.Add("Link_Decont_GrupResursaDecont")
            lstTabeleIerarhieDecont.Add("GrupResursaParintiDecont")
            lstTabeleIerarhieDecont.Add("Link_GrupResursaDecont_ResursaDecont")

            Dim cmd As New SqlClient.SqlCommand("", cnn, tran)
            ' The command's timeout is set to the connection's timeout value.
            cmd.CommandTimeout = cnn.ConnectionTimeout
            ' The offered totals and remainders are recalculated on the same transaction before
            ' the updates below, so TotalOfertat and Rest are current when Realizat is derived
            ' from them.
            utilCalculDecontDeviz.CalculeazaValoriDecont_TotalOfertat_TotalAdaugat_Rest(cmd, codDecont.ToString, True)

            For Each tabelIerarhieDecont As String In lstTabeleIerarhieDecont
                ' The same choice is applied to all three hierarchy tables in turn. With a percent
                ' of 40 and a TotalOfertat of 500, Realizat becomes 200; the percent passes
                ' through utilDB.VirgulaInPunctDec before it is written into the SQL.
                If Not dr.IsProcentRealizatEstimatNull AndAlso dr.ProcentRealizatEstimat <> 0 Then
                    cmdSql = "   UPDATE " & tabelIerarhieDecont & vbNewLine & _
                             "   SET Realizat = TotalOfertat * " & utilDB.VirgulaInPunctDec(dr.ProcentRealizatEstimat) & "/100 " & vbNewLine & _
                             "   WHERE codDecont=" & codDecont
                    utilDB.executeScalar(cmdSql, cnn, tran)
                ElseIf Not dr.IsRealizatRestNull AndAlso dr.RealizatRest Then
                    ' RealizatRest adds the remainder to what is already realised, treating nulls
                    ' as 0: Rest 120 and Realizat 80 give 200.
                    cmdSql = "   UPDATE " & tabelIerarhieDecont & vbNewLine & _
                             "   SET Realizat = ISNULL(Rest,0) + ISNULL(Realizat,0) " & vbNewLine & _
                             "   WHERE codDecont=" & codDecont
                    utilDB.executeScalar(cmdSql, cnn, tran)
                ElseIf Not dr.IsRealizatDelocNull AndAlso dr.RealizatDeloc Then
                    ' RealizatDeloc clears Realizat to NULL instead of setting it to 0.
                    cmdSql = "   UPDATE " & tabelIerarhieDecont & vbNewLine & _
                             "   SET Realizat = NULL " & vbNewLine & _
                             "   WHERE codDecont=" & codDecont
                    utilDB.executeScalar(cmdSql, cnn, tran)
                End If
            Next
        ElseIf dr.Nivel = 1008 Then
            If Not dr.IsProcentRealizatEstimatNull AndAlso dr.ProcentRealizatEstimat <> 0 Then
                cmdSql = "   UPDATE EchipamentDecont" & vbNewLine & _
                         "   SET Realizat = Ofertat * " & utilDB.VirgulaInPunctDec(dr.ProcentRealizatEstimat) & "/100 " & vbNewLine & _
                         "   WHERE codDecont=" & codDecont
                utilDB.executeScalar(cmdSql, cnn, tran)
            ElseIf Not dr.IsRealizatRestNull AndAlso dr.RealizatRest Then
                cmdSql = "   UPDATE EchipamentDecont" & vbNewLine & _
                         "   SET Realizat = ISNULL(Rest,0) + ISNULL(Realizat,0) " & vbNewLine & _
                         "   WHERE codDecont=" & codDecont
                utilDB.executeScalar(cmdSql, cnn, tran)
            ElseIf Not dr.IsRealizatDelocNull AndAlso dr.RealizatDeloc Then
                cmdSql = "   UPDATE EchipamentDecont" & vbNewLine & _
                         "   SET Realizat = NULL " & vbNewLine & _
                         "   WHERE codDecont=" & codDecont
                utilDB.executeScalar(cmdSql, cnn, tran)
            End If
        End If

    End Sub
#End Region

#End Region

#End Region

End Class
