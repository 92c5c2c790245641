' Saves and restores the column layout of the attached-equipment grid, and saves its list of
' attached equipment to SQL Server. The checked state of the header context-menu items controls
' column visibility, and the grid supplies column widths and header height. IncarcareSetariColoane
' and SalvareSetariColoane read and write these values under one key path built from
' NumeDeBaza(_tipFereastra), and getTsmiItems gives both of them the same menu items. salvareLista
' works inside one transaction. For a single open list it deletes and reinserts every row of
' _dtEchipamenteAtasate, writes the list totals to Structura, and then recalculates or flags the
' investment; for several open lists it sends each edited row as an UPDATE matched on its original
' values, with parameter names taken from getCuvinte.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

Partial Public Class frmAtasareEchipamente
    Inherits System.Windows.Forms.Form

#Region "Variabile"


    Private Const Simbol As String = "simbol"

#End Region

#Region "Propietati"



#End Region

#Region "Metode Formular"



#End Region

#Region "Metode Specifice"

    ''' <summary>
    ''' Restores the menu check marks first, then column visibility, then widths and header height.
    ''' A check mark with no stored value defaults to True, so that item starts checked; widths and
    ''' height default to their current values, so a missing key keeps the designer layout.
    ''' Visibility goes through configurareColoaneDupaMeniu only when an item's Tag names an
    ''' existing grid column, and checkArataAscundeTot runs once all items are set.
    ''' </summary>
    Private Sub IncarcareSetariColoane()

        For Each tsmi As ToolStripMenuItem In getTsmiItems
            If tsmi.Enabled AndAlso Not IsNothing(tsmi.Tag) Then
                ' The key is "<Tag>_Bifat" under \EditorListaEchipamente\<base name>\Coloane; for
                ' example, an item tagged "Pret" reads "Pret_Bifat".
                tsmi.Checked = getBoolValue(clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\" & NumeDeBaza(_tipFereastra) & "\Coloane", tsmi.Tag.ToString & "_Bifat"), True)
                If dgvEchipamenteAtasate.Columns.Contains(tsmi.Tag.ToString) Then
                    configurareColoaneDupaMeniu(tsmi, False)
                End If
            End If
        Next
        checkArataAscundeTot()

        ' Width keys use DataPropertyName, while the check two lines above uses the column name,
        ' so each must match the name SalvareSetariColoane writes.
        For Each col As DataGridViewColumn In dgvEchipamenteAtasate.Columns
            col.Width = getLongValue(clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\" & NumeDeBaza(_tipFereastra) & "\Coloane", col.DataPropertyName & "_Latime"), col.Width)
        Next
        dgvEchipamenteAtasate.ColumnHeadersHeight = getLongValue(clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\" & NumeDeBaza(_tipFereastra) & "\Coloane", "InaltimeCapTabel"), dgvEchipamenteAtasate.ColumnHeadersHeight)
    End Sub

    ''' <summary>
    ''' Writes the same keys that IncarcareSetariColoane reads, under the same path, so the two
    ''' methods must change together.
    ''' </summary>
    Private Sub SalvareSetariColoane()
        cmsAntetEchipAtasate.Close()
        For Each tsmi As ToolStripMenuItem In getTsmiItems()
            If tsmi.Enabled AndAlso Not IsNothing(tsmi.Tag) Then
                clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\" & NumeDeBaza(_tipFereastra) & "\Coloane", tsmi.Tag.ToString & "_Bifat") = tsmi.Checked
            End If
        Next

        For Each col As DataGridViewColumn In dgvEchipamenteAtasate.Columns
            ' Only visible columns store a width. A hidden column keeps the width stored earlier
            ' and gets it back on the next load.
            If col.Visible Then
                clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\" & NumeDeBaza(_tipFereastra) & "\Coloane", col.DataPropertyName & "_Latime") = col.Width
            End If
        Next
        clsFormatareCheckBox.regKey_DevizD_Value("\EditorListaEchipamente\" & NumeDeBaza(_tipFereastra) & "\Coloane", "InaltimeCapTabel") = dgvEchipamenteAtasate.ColumnHeadersHeight
    End Sub

    ''' <summary>
    ''' Returns only ToolStripMenuItem entries, so separators and other item types in the header
    ''' menu are skipped and callers can read Checked and Tag directly. Load and save both call
    ''' this, so they visit the same items in the same order.
    ''' </summary>
    Private Function getTsmiItems() As List(Of ToolStripMenuItem)
        Dim items As New List(Of ToolStripMenuItem)
        For Each item As ToolStripItem In cmsAntetEchipAtasate.Items
            If TypeOf item Is ToolStripMenuItem Then
                items.Add(CType(item, ToolStripMenuItem))
            End If
        Next
        Return items
    End Function

    ''' <summary>
    ''' Salvam lista de echipamente
    ''' </summary>
    Private Sub salvareLista()
        Me.cmsEchipAtasate.Hide()

        ' Starts the timing that the stop call at the end of the method closes; that stop call
        ' runs after the Try block whether the save succeeded or failed.
        Call frmWinDocBase.frmCronometru_startCronometrare()

        Dim cmd As SqlCommand
        Dim connSet As SqlConnection
        Dim Sql As String = String.Empty

        ' The connection is created here but opened inside the Try block, so a failure to open
        ' reaches the Catch and the Finally below.
        connSet = New SqlConnection(dataBaseConnectionString)
        cmd = connSet.CreateCommand
        Dim myTr As SqlTransaction = Nothing

        Dim tblLegatura As String = "Link_Structura_Echipament"
        Dim tblEchipament As String = "Echipament"

        ' The decont editor writes to the EchipamentDecont table instead of Echipament.
        If _tipEditor = enum_TipEditor.Decont Then
            tblEchipament = "EchipamentDecont"
            tblLegatura = "Link_Decont_EchipamentDecont"
        End If

        Try
            connSet.Open()
            ' This one transaction is given to every command and helper below, so the deletes,
            ' inserts, totals and recalculations commit or roll back together.
            myTr = connSet.BeginTransaction("SalvareEchipamenteAtasate")
            cmd.Transaction = myTr
            If Me._listaSingura Then
                ' In this branch _coduriListeDeschise holds the code of the one open list, and it
                ' is converted straight to a Long.
                Dim codStructura As Long = CType(Me._coduriListeDeschise, Long)
                If _tipEditor = enum_TipEditor.Decont Then
                    ' Save works by delete-then-insert: every stored row for the list is removed
                    ' (for decont, only rows of _codDecont), and all current rows are reinserted
                    ' below.
                    Sql = "   DELETE FROM " & tblEchipament & _
                        "   WHERE codDecont=" & _codDecont & " AND codStructura = " & codStructura
                    Dim aaa As Long = utilDB.executeNonQuery(Sql, connSet, myTr)
                Else
                    Sql = "   DELETE FROM " & tblEchipament & _
                        "   WHERE codStructura = " & codStructura
                    Dim aaa As Long = utilDB.executeNonQuery(Sql, connSet, myTr)
                End If
                Dim da As New SqlDataAdapter
                cmd.Parameters.Clear()
                ' AcceptChanges drops rows marked Deleted and leaves the rest Unchanged. SetAdded
                ' works only on Unchanged rows, so this order is required, and afterwards
                ' da.Update treats every remaining row as Added and inserts it.
                _dtEchipamenteAtasate.AcceptChanges()
                For Each dr As DataRow In _dtEchipamenteAtasate.Select
                    dr.SetAdded()
                Next

                If _tipEditor = enum_TipEditor.Decont Then
                    ' The fourth argument binds each parameter to a source column, so the adapter
                    ' fills values from the row being inserted. A size of -1 on the NVarChar and
                    ' VarChar parameters means maximum length.
                    cmd.Parameters.Add("@codStructura", SqlDbType.BigInt, 0, "codStructura")
                    cmd.Parameters.Add("@codEchipament", SqlDbType.BigInt, 0, "codEchipament")
                    cmd.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")

                    cmd.Parameters.Add("@Simbol", SqlDbType.NVarChar, -1, "Simbol")
                    cmd.Parameters.Add("@Denumire", SqlDbType.NVarChar, -1, "Denumire")
                    cmd.Parameters.Add("@UM", SqlDbType.VarChar, -1, "UM")

                    cmd.Parameters.Add("@Cantitate", SqlDbType.Float, 0, "Cantitate")
                    cmd.Parameters.Add("@Ofertat", SqlDbType.Float, 0, "Ofertat")

                    cmd.Parameters.Add("@RenuntatAnterior", SqlDbType.Float, 0, "RenuntatAnterior")
                    cmd.Parameters.Add("@Renuntat", SqlDbType.Float, 0, "Renuntat")
                    cmd.Parameters.Add("@RealizatAnterior", SqlDbType.Float, 0, "RealizatAnterior")
                    cmd.Parameters.Add("@Realizat", SqlDbType.Float, 0, "Realizat")
                    cmd.Parameters.Add("@Adaugat", SqlDbType.Float, 0, "Adaugat")

                    cmd.Parameters.Add("@codPartener", SqlDbType.BigInt, 0, "codPartener")
                    cmd.Parameters.Add("@DataPret", SqlDbType.DateTime, 8, "DataPret")
                    cmd.Parameters.Add("@DenumirePartener", SqlDbType.VarChar, -1, "DenumirePartener")
                    cmd.Parameters.Add("@EchipamentBeneficiar", SqlDbType.Bit, 1, "EchipamentBeneficiar")
                    cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, -1, "Moneda")
                    cmd.Parameters.Add("@NotaSubsol", SqlDbType.NVarChar, -1, "NotaSubsol")
                    cmd.Parameters.Add("@Piese", SqlDbType.Float, 0, "Piese")
                    cmd.Parameters.Add("@Pret", SqlDbType.Float, 0, "Pret")
                    cmd.Parameters.Add("@TipValoarePiese", SqlDbType.VarChar, -1, "TipValoarePiese")
                    cmd.Parameters.Add("@TipValoareTransport", SqlDbType.VarChar, -1, "TipValoareTransport")
                    cmd.Parameters.Add("@Transport", SqlDbType.Float, 0, "Transport")

                    ' _codDecont is concatenated into the SQL as a literal, so every inserted row
                    ' gets the same decont code; all other values come from the bound parameters.
                    cmd.CommandText = "INSERT INTO " & tblEchipament & _
                    "               (codStructura, codDecont, codEchipament, Pozitie" & vbCrLf & _
                    "               , Simbol, Denumire" & vbCrLf & _
                    "               , UM, Cantitate, Ofertat, RenuntatAnterior, Renuntat " & vbCrLf & _
                    "               , RealizatAnterior, Realizat, Adaugat, codPartener, DataPret" & vbCrLf & _
                    "               , DenumirePartener, EchipamentBeneficiar, Moneda, NotaSubsol, Piese" & vbCrLf & _
                    "               , Pret, TipValoarePiese, TipValoareTransport, Transport)" & vbCrLf & _
                    "       VALUES " & vbCrLf & _
                    "               (@codStructura, " & _codDecont & ", @codEchipament, @Pozitie " & vbCrLf & _
                    "               , @Simbol, @Denumire " & vbCrLf & _
                    "               , @UM, @Cantitate, @Ofertat, @RenuntatAnterior, @Renuntat " & vbCrLf & _
                    "               , @RealizatAnterior, @Realizat, @Adaugat, @codPartener, @DataPret" & vbCrLf & _
                    "               , @DenumirePartener, @EchipamentBeneficiar, @Moneda, @NotaSubsol, @Piese" & vbCrLf & _
                    "               , @Pret, @TipValoarePiese, @TipValoareTransport, @Transport)"

                Else

                    ' The non-decont insert carries the descriptive text columns and the
                    ' ...Producator columns instead of the decont quantity columns.
                    cmd.Parameters.Add("@codStructura", SqlDbType.BigInt, 0, "codStructura")
                    cmd.Parameters.Add("@codEchipament", SqlDbType.BigInt, 0, "codEchipament")
                    cmd.Parameters.Add("@Pozitie", SqlDbType.BigInt, 0, "Pozitie")

                    cmd.Parameters.Add("@Alte", SqlDbType.NVarChar, -1, "Alte")
                    cmd.Parameters.Add("@AltePr", SqlDbType.NVarChar, -1, "AltePr")
                    cmd.Parameters.Add("@ConditiiG", SqlDbType.NVarChar, -1, "ConditiiG")
                    cmd.Parameters.Add("@ConditiiGPr", SqlDbType.NVarChar, -1, "ConditiiGPr")
                    cmd.Parameters.Add("@ConditiiS", SqlDbType.NVarChar, -1, "ConditiiS")
                    cmd.Parameters.Add("@ConditiiSPr", SqlDbType.NVarChar, -1, "ConditiiSPr")
                    cmd.Parameters.Add("@Simbol", SqlDbType.NVarChar, -1, "Simbol")

                    cmd.Parameters.Add("@Denumire", SqlDbType.NVarChar, -1, "Denumire")
                    cmd.Parameters.Add("@DenumireFisa", SqlDbType.NVarChar, -1, "DenumireFisa")
                    cmd.Parameters.Add("@Parametrii", SqlDbType.NVarChar, -1, "Parametrii")
                    cmd.Parameters.Add("@ParametriiPr", SqlDbType.NVarChar, -1, "ParametriiPr")
                    cmd.Parameters.Add("@Specificatii", SqlDbType.NVarChar, -1, "Specificatii")
                    cmd.Parameters.Add("@SpecificatiiPr", SqlDbType.NVarChar, -1, "SpecificatiiPr")
                    cmd.Parameters.Add("@UM", SqlDbType.VarChar, -1, "UM")

                    cmd.Parameters.Add("@Cantitate", SqlDbType.Float, 0, "Cantitate")

                    cmd.Parameters.Add("@codPartener", SqlDbType.BigInt, 0, "codPartener")
                    cmd.Parameters.Add("@DataPret", SqlDbType.DateTime, 8, "DataPret")
                    cmd.Parameters.Add("@DenumirePartener", SqlDbType.VarChar, -1, "DenumirePartener")
                    cmd.Parameters.Add("@EchipamentBeneficiar", SqlDbType.Bit, 1, "EchipamentBeneficiar")
                    cmd.Parameters.Add("@Moneda", SqlDbType.VarChar, -1, "Moneda")
                    cmd.Parameters.Add("@NotaSubsol", SqlDbType.NVarChar, -1, "NotaSubsol")
                    cmd.Parameters.Add("@Piese", SqlDbType.Float, 0, "Piese")
                    cmd.Parameters.Add("@Pret", SqlDbType.Float, 0, "Pret")
                    cmd.Parameters.Add("@TipValoarePiese", SqlDbType.VarChar, -1, "TipValoarePiese")
                    cmd.Parameters.Add("@TipValoareTransport", SqlDbType.VarChar, -1, "TipValoareTransport")
                    cmd.Parameters.Add("@Transport", SqlDbType.Float, 0, "Transport")
                    cmd.Parameters.Add("@ConditiiGProducator", SqlDbType.NVarChar, -1, "ConditiiGProducator")
                    cmd.Parameters.Add("@ConditiiSProducator", SqlDbType.NVarChar, -1, "ConditiiSProducator")
                    cmd.Parameters.Add("@ParametriiProducator", SqlDbType.NVarChar, -1, "ParametriiProducator")
                    cmd.Parameters.Add("@SpecificatiiProducator", SqlDbType.NVarChar, -1, "SpecificatiiProducator")
                    cmd.Parameters.Add("@AlteProducator", SqlDbType.NVarChar, -1, "AlteProducator")

                    cmd.CommandText = "INSERT INTO " & tblEchipament & _
                    "               (codStructura, codEchipament, Pozitie, Alte, AltePr, ConditiiG, ConditiiGPr" & vbCrLf & _
                    "               , ConditiiS, ConditiiSPr, Simbol, Denumire, DenumireFisa, Parametrii, ParametriiPr" & vbCrLf & _
                    "               , Specificatii, SpecificatiiPr, UM, Cantitate, codPartener, DataPret" & vbCrLf & _
                    "               , DenumirePartener, EchipamentBeneficiar, Moneda, NotaSubsol, Piese" & vbCrLf & _
                    "               , Pret, TipValoarePiese, TipValoareTransport, Transport" & vbCrLf & _
                    "               , ConditiiGProducator, ConditiiSProducator, ParametriiProducator" & vbCrLf & _
                    "               , SpecificatiiProducator, AlteProducator)" & vbCrLf & _
                    "       VALUES " & vbCrLf & _
                    "               (@codStructura, @codEchipament, @Pozitie, @Alte, @AltePr, @ConditiiG, @ConditiiGPr" & vbCrLf & _
                    "               , @ConditiiS, @ConditiiSPr, @Simbol, @Denumire, @DenumireFisa, @Parametrii, @ParametriiPr" & vbCrLf & _
                    "               , @Specificatii, @SpecificatiiPr, @UM, @Cantitate, @codPartener, @DataPret" & vbCrLf & _
                    "               , @DenumirePartener, @EchipamentBeneficiar, @Moneda, @NotaSubsol, @Piese" & vbCrLf & _
                    "               , @Pret, @TipValoarePiese, @TipValoareTransport, @Transport" & vbCrLf & _
                    "               , @ConditiiGProducator, @ConditiiSProducator, @ParametriiProducator" & vbCrLf & _
                    "               , @SpecificatiiProducator, @AlteProducator)"

                End If
                ' Update runs InsertCommand once for each Added row. No update or delete command
                ' is set, and none is needed here because every row was made Added.
                da.InsertCommand = cmd
                da.Update(_dtEchipamenteAtasate)

                If _tipEditor = enum_TipEditor.Decont Then
                    ' The list totals come from the form's text boxes, not from the rows, and each
                    ' value passes through getDecimalValue and VirgulaInPunctDec before it is
                    ' concatenated. Decont writes to codStructuraDecont and fills
                    ' ValoareEstimataMaterial from txtPretLei; the other branch targets
                    ' _codStructura and sets ValoareEstimata to NULL.
                    Sql = "  UPDATE Structura SET Valoare=" & _
                    VirgulaInPunctDec(getDecimalValue(txtValoareLei.Text.Trim)) & _
                    "                ,ValoareEstimataMaterial= " & VirgulaInPunctDec(getDecimalValue(txtPretLei.Text)) & _
                    "                , ValoareActuala=" & VirgulaInPunctDec(getDecimalValue(txtTransportLei.Text.Trim)) & _
                    "                , ValoareCalculata=" & VirgulaInPunctDec(getDecimalValue(txtPieseLei.Text.Trim)) & _
                    "  WHERE codStructura=" & codStructuraDecont

                Else
                    Sql = "  UPDATE Structura SET Valoare=" & _
                    VirgulaInPunctDec(getDecimalValue(txtValoareLei.Text.Trim)) & _
                    ",ValoareEstimata=NULL " & _
                    "                , ValoareActuala=" & VirgulaInPunctDec(getDecimalValue(txtTransportLei.Text.Trim)) & _
                    "                , ValoareCalculata=" & VirgulaInPunctDec(getDecimalValue(txtPieseLei.Text.Trim)) & _
                    " WHERE codStructura=" & _codStructura

                End If

                utilDB.executeNonQuery(Sql, connSet, myTr)

                If _tipEditor <> enum_TipEditor.Decont Then
                    ' With automatic calculation on for equipment lists, the investment is
                    ' recomputed now inside the transaction; otherwise it is only flagged as not
                    ' calculated.
                    If SetariFormatare.CalculAutomatInvestitie(SetariFormatare.Enum_CalculAutomatInvestitie.ListaEchipamente) Then
                        Dim cmdSet As New SqlCommand("", connSet, myTr)
                        ' The connection timeout value, in seconds, is reused as the command
                        ' timeout for the recalculation queries.
                        cmdSet.CommandTimeout = connSet.ConnectionTimeout

                        ' Two parent hops: the list's parent is codEtapa, and that row's parent is
                        ' the code passed to both calculation helpers.
                        Dim codEtapa As Long = getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & _codStructura, cmdSet))
                        Dim codInvest As Long = getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & codEtapa, cmdSet))
                        utilCalculDecontDeviz.calculareListaEchipamenteOfertat(codInvest, cmdSet)
                        utilCalculDecontDeviz.CalculareValoriStructuraInvOb(codInvest, cmdSet)
                    Else
                        ' The join walks the same two levels in SQL. LE is the list and Obiect is
                        ' its parent, so the updated Structura row is Obiect's parent: the same
                        ' grandparent that the automatic branch recalculates.
                        Sql = "UPDATE    Structura" & vbCrLf & _
                        "SET              InvestitieCalculata = 0" & vbCrLf & _
                        "FROM         Structura INNER JOIN" & vbCrLf & _
                        "                      Structura AS Obiect ON Structura.codStructura = Obiect.codParinte INNER JOIN" & vbCrLf & _
                        "                      Structura AS LE ON Obiect.codStructura = LE.codParinte" & vbCrLf & _
                        "WHERE     (LE.codStructura = " & _codStructura & ")"
                        Dim aaa As Integer = utilDB.executeNonQuery(Sql, connSet, myTr)
                    End If
                Else
                    ' aici se calculeaza pentru decontare
                    Dim cmdSet As New SqlCommand("", connSet, myTr)
                    ' The command carries the open transaction, so the helpers below read and
                    ' write uncommitted changes from this save.
                    cmdSet.CommandTimeout = connSet.ConnectionTimeout

                    ' coduriCapitole is a text list spliced into IN (...), and from it the row at
                    ' Investitie level is selected.
                    Dim coduriCapitole As String = Structura.getToateCodurileStructura(_codStructura, cmdSet)
                    Dim codEchipCap As Long = getLongValue(utilDB.executeScalar("SELECT codStructura FROM Structura WHERE codStructura IN (" & coduriCapitole & ") AND Nivel = " & enum_NivelStructuri.Investitie, cmdSet))
                    If SetariFormatare.CalculAutomatInvestitie(SetariFormatare.Enum_CalculAutomatInvestitie.ListaEchipamente) Then

                        utilCalculDecontDeviz.calculareListaEchipamenteDecontat(codEchipCap, cmdSet)

                    Else
                        ' Without automatic calculation, every Investitie-level row in that set of
                        ' codes is flagged with InvestitieCalculata = 0.
                        Sql = "UPDATE    Structura" & vbCrLf & _
                        "SET              InvestitieCalculata = 0" & vbCrLf & _
                        "WHERE     (Nivel = " & enum_NivelStructuri.Investitie & ") AND (codStructura IN (" & coduriCapitole & "))"
                        Dim aaa As Integer = utilDB.executeNonQuery(Sql, cmdSet)
                    End If


                End If

            Else
                If _tipEditor = enum_TipEditor.Decont Then
                    ' Saving several lists at once is refused in decont mode. Execution then
                    ' continues to the commit below with nothing written, and the AcceptChanges
                    ' there clears the pending row states.
                    MessageBox.Show("Nu se pot salva mai multe liste in decontare", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Else

                    'aici trebuie sa facem update.
                    Sql = "UPDATE    Echipament" & vbCrLf & _
                    "SET              Simbol = @Simbol, Denumire = @Denumire, UM = @UM, Pret = @Pret, Moneda = @Moneda, DataPret = @DataPret, DenumirePartener = @DenumirePartener, " & vbCrLf & _
                    "                      Piese = @Piese, TipValoarePiese = @TipValoarePiese, Transport = @Transport, TipValoareTransport = @TipValoareTransport, NotaSubsol = @NotaSubsol" & vbCrLf & _
                    "WHERE     codStructura IN (" & _coduriListeDeschise & ") AND (Simbol = @SimbolOriginal) AND (Denumire = @DenumireOriginal) AND (UM = @UMOriginal) AND (Pret = @PretOriginal) AND (Moneda = @MonedaOriginal) AND (DataPret = @DataPretOriginal) AND " & vbCrLf & _
                                              "                      (DenumirePartener = @DenumirePartenerOriginal) AND (Piese = @PieseOriginal) AND (TipValoarePiese = @TipValoarePieseOriginal) AND (Transport = @TransportOriginal) AND " & vbCrLf & _
                                              "                      (TipValoareTransport = @TipValoareTransportOriginal) AND (NotaSubsol = @NotaSubsolOriginal)"

                    ' The WHERE clause uses IN over all open lists plus every original value, so
                    ' one edited row updates each stored row in those lists that still holds
                    ' exactly those original values.
                    Dim oCmd As New SqlCommand(Sql, connSet, myTr)

                    ' Parameter names are taken from the SQL text itself and each starts as
                    ' DBNull, so the parameters always match the statement.
                    Dim cuvinte As List(Of String) = getCuvinte(Sql)
                    oCmd.Parameters.Clear()
                    For Each cuvant As String In cuvinte
                        oCmd.Parameters.AddWithValue(cuvant, DBNull.Value)
                    Next

                    For Each ech As dsEchipamente.EchipamenteAtasateRow In _dtEchipamenteAtasate.Rows
                        ' Only Modified rows produce an UPDATE; added and deleted rows are not
                        ' written in this branch.
                        If ech.RowState = DataRowState.Modified Then

                            For Each cuv As String In cuvinte
                                If cuv.EndsWith("Original") Then
                                    ' The column name comes from the token; for example,
                                    ' "@PretOriginal" becomes "Pret", read from the row's Original
                                    ' version.
                                    Dim valoare As Object = ech(cuv.Replace("@", "").Replace("Original", ""), DataRowVersion.Original)
                                    If Not IsDBNull(valoare) Then
                                        oCmd.Parameters(cuv).Value = valoare
                                    Else
                                        ' In SQL, "= NULL" never matches, so a null original value
                                        ' turns that test into IS NULL; for example, "(Piese =
                                        ' @PieseOriginal)" becomes "(Piese IS NULL)". The
                                        ' parameter stays in the collection but is no longer
                                        ' referenced.
                                        oCmd.CommandText = oCmd.CommandText.Replace(" = " & cuv, " IS NULL")
                                    End If

                                Else
                                    ' Tokens without "Original" are the SET targets and take the
                                    ' row's current value.
                                    oCmd.Parameters(cuv).Value = ech(cuv.Replace("@", ""))
                                End If
                            Next

                            Dim exec As Integer = oCmd.ExecuteNonQuery
                            ' Restores the template text, because the IS NULL rewrite above
                            ' changes CommandText for one row only.
                            oCmd.CommandText = Sql
                        End If
                    Next
                End If
            End If

            ' The rows are marked unchanged only after the database has accepted the commit, so a
            ' failed save leaves the pending row states for a retry.
            myTr.Commit()
            _dtEchipamenteAtasate.AcceptChanges()
            Me.SalvareEnabled = False
        Catch ex As Exception
            Dim msg As String

            ' The dialog shows the exception message and stack trace. The exception is not
            ' rethrown, so the code after the Try block still runs.
            msg = "Salvare Esuata, reincercati!" & vbCrLf & " Daca nu reusiti, " & vbCrLf & _
                " va rugam contactati serviciul de asistenta GarneTo." & vbCrLf & _
                "MESAJ: " & vbCrLf & ex.Message & vbCrLf & ex.StackTrace
            Dim msgErr As New msgErr(msg, "Eroare")
            msgErr.ShowDialog()

        Finally

            Try
                ' Rollback runs in every case. After a commit it throws because the transaction is
                ' complete, and if opening failed myTr is still Nothing; the empty Catch swallows
                ' both, so only an uncommitted transaction is actually undone.
                myTr.Rollback()
            Catch
            End Try
            ' Closing in Finally releases the connection on both success and failure.
            connSet.Close()
        End Try

        ' Runs whether the save succeeded or failed. The tree is refreshed in both cases; saving
        ' is disabled only after a successful commit.
        If Not (_editorSP Is Nothing) Then
            _editorSP.FillTree()
        End If
        ' The label passed here closes the timing started at the top of the method.
        frmWinDocBase.frmCronometru_stopCronometrare("Salvare lista de echipamente")

    End Sub

    Private Function getCuvinte(ByVal textSql As String) As List(Of String)

        Dim cuvinte As New List(Of String)
        Dim splits As String() = textSql.Split()

        For Each cuv As String In splits
            If cuv.StartsWith("@") Then
                cuv = cuv.Replace(",", "").Replace(")", "")
                cuvinte.Add(cuv)
            End If
        Next
        Return cuvinte
    End Function

#End Region

End Class
