' Builds the C6 materials report into _DSRap.Tabel_C6 from SQL text composed out of the report
' options. It reads the estimate (deviz) tables or, when _coduriDecont holds codes, their
' settlement counterparts. fill_C6 loads ordinary materials, then adds percentage-based lines
' priced from resource group totals for each quantity column, all inside one transaction that is
' rolled back at the end. It then subtracts beneficiary quantities, fills header data and
' optionally reorders rows by total value. setPretMediuPonderat_Mat merges duplicate material rows
' into weighted-average rows. Option Compare Text makes the =, <> and Select Case string tests
' case-insensitive, but String.Contains and Replace stay case-sensitive.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class utilsRapoarte

#Region "LAT"

#Region "------ FIELDS ------"

#End Region

    ''' <summary>
    ''' Fills Tabel_C6 for the given options row and also writes into that row: TVA,
    ''' Data_intocmirii, Subtotal_Afisare and possibly Materiale_beneficiar_inclus_Afisare are
    ''' changed, and the caller sees those changes afterwards. All SQL text is built before the
    ''' connection is opened.
    ''' </summary>
    Public Sub fill_C6(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow)
        Dim Connection As SqlClient.SqlConnection = New SqlClient.SqlConnection(_DataBaseConnectionString)
        Dim codDeviz As String = getCoduriDeviz()

        ' Subquery aliased CD in both selects; it supplies the per-resource rows (Tip, codResursa,
        ' codDeviz, codGrupResursa, Poz_0, quantity and spor columns) that the joins and
        ' expressions below rely on.
        Dim subSelCantitateDeviz As String = utilEdDev.getSQLSCorpDeviz(codDeviz, _coduriDecont, "NULL", "")

        Dim expresieCantitate, expresieSelectPretUnitar, expresieSelectPretUnitarSporDeviz, expresieSelectPretUnitarCuSporRecap As String
        Dim expresieSelectPretUnitar_UMGreutate As String

        Dim AdaugSporPret, AdaugSporConsum, AdaugGreutateAlternativa, useRecapitulatieDistribuita As Boolean
        ' The spor flags are forced on whenever _DezactiveazaOptiuneIncludeSporuriArticol is set,
        ' whatever the display options say.
        AdaugSporConsum = _DezactiveazaOptiuneIncludeSporuriArticol Or linieOptiuni.Spor_consum_Afisare
        AdaugSporPret = _DezactiveazaOptiuneIncludeSporuriArticol Or linieOptiuni.Spor_pret_Afisare
        ' Both flags come from the same test, so they are always equal.
        useRecapitulatieDistribuita = (linieOptiuni.Recapitulatie_Tip = "Distribuita")
        AdaugGreutateAlternativa = (linieOptiuni.Recapitulatie_Tip = "Distribuita")

        If _coduriDecont.Length > 0 Then
            ' With settlement codes, VAT is the largest across all selected settlements, and the
            ' drafting date is the latest date among the structures that own them. Without
            ' settlement codes, the date comes from the current structure only.
            linieOptiuni.TVA = Optim.getDecimalValue(utilDB.executeScalar("SELECT MAX(Tva) FROM Link_Decont_Deviz WHERE codDecont IN(" & _coduriDecont & ")", Connection), 24)
            linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT MAX(Data) FROM Structura WHERE codStructura IN(SELECT codStructura FROM Decont WHERE codDecont IN(" & _coduriDecont & "))", Connection))
        Else
            linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _codStructura, Connection))
        End If
        linieOptiuni.Subtotal_Afisare = False ' Raportul C6 nu permite subtotal

        Dim sqlSelect, sqlSelectArt As String
        Dim denumireDeviz, denumireRecapitulatie, denumireGrupResursa As String

        Dim expresieSum_Cantitate_Beneficiar_Decontat, expresieCantitateBeneficiar_Neintegrat, expresieCantitate_xSporConsum, strLogString, DenumireMaterial, denumireResursa As String

        ' Despite its name this is a unit price. It takes the resource price (Decontare-prefixed
        ' columns with settlements) and raises it by IdxDB1 percent when AdaugSporPret. It then
        ' converts it: factor 1 when the resource currency equals the report currency, times
        ' cursEuro for a lei report, otherwise divided by cursEuro. Example: 10 in EUR, report in
        ' lei, cursEuro 4.9, IdxDB1 2 gives 10*1.02*4.9 = 49.98.
        expresieCantitate_xSporConsum = "(ISNULL(R." & IIf(_coduriDecont.Length > 0, "Decontare", "").ToString & "Pret, 0)*(1+" & IIf(AdaugSporPret, "ISNULL(CD.IdxDB1,0)", 0).ToString & "/100)*(CASE WHEN R." & IIf(_coduriDecont.Length > 0, "Decontare", "").ToString & "Moneda='" & linieOptiuni.Moneda_Tip.Replace("'", "''") & "' THEN 1 ELSE " & IIf(linieOptiuni.Moneda_Tip.ToLower = "lei", "", "1/").ToString & "ISNULL(D.cursEuro, 1) END))"
        ' Adds the estimate's SporMat as a percentage, e.g. 49.98 with SporMat 10 gives 54.978.
        expresieSelectPretUnitar = expresieCantitate_xSporConsum & "*(1+ISNULL(D.SporMat,0)/100)"
        expresieSelectPretUnitar_UMGreutate = expresieSelectPretUnitar
        ' Wraps the price in six nested recapitulation steps, i from 0 to 5. Each step multiplies
        ' by (1+TotalIndiciMaterial_i/100) and adds Greutate/1000 times
        ' TotalIndiciGreutateMaterial_i. Example for one step: price 100, index 10, Greutate 2000
        ' and weight index 5 give 100*1.1 + 2*5 = 120, and the next step starts from 120. Missing
        ' RC rows give zero indices and leave the price unchanged.
        For i As Long = 0 To 5
            expresieSelectPretUnitar_UMGreutate = "(" & _
                expresieSelectPretUnitar_UMGreutate & "*(1+ISNULL(RC.TotalIndiciMaterial_" & i & ",0)/100)" & _
                "+ISNULL(R.Greutate,0)/1000*ISNULL(RC.TotalIndiciGreutateMaterial_" & i & ",0))"
        Next  'I
        ' Because both flags are equal, a distributed recapitulation ends with the
        ' weight-inclusive price as the grouping price. Otherwise this stays the price before
        ' SporMat.
        If useRecapitulatieDistribuita Then expresieCantitate_xSporConsum = expresieSelectPretUnitar
        If AdaugGreutateAlternativa Then expresieCantitate_xSporConsum = expresieSelectPretUnitar_UMGreutate

        ' The default quantity is the plain CD.Cantitate. With settlements it is replaced by a sum
        ' over the quantity columns chosen for the report.
        expresieSum_Cantitate_Beneficiar_Decontat = "ISNULL(CD.Cantitate,0)"
        denumireResursa = "Resursa"
        denumireDeviz = "Deviz"
        denumireRecapitulatie = "Recapitulatie"
        denumireGrupResursa = "GrupResursa"

        If _coduriDecont.Length > 0 Then
            'Se va obtine expresiile la recapitulare numai pentru coloanele care au bifat decontat la decontul respectiv
            expresieSum_Cantitate_Beneficiar_Decontat = ""
            ' This overload of getColoaneCantitati runs without a connection. Inside the
            ' transaction, an overload taking the open connection and transaction is used instead.
            For Each codCol As utilCalculDecontDeviz.tipCantitateCalculDecont In getColoaneCantitati(linieOptiuni, _codStructura)
                If expresieSum_Cantitate_Beneficiar_Decontat.Length > 0 Then expresieSum_Cantitate_Beneficiar_Decontat &= "+"
                ' The CASE turns a null column into 0, and the terms are joined with + into one
                ' quantity sum.
                expresieSum_Cantitate_Beneficiar_Decontat &= "CASE WHEN CD." & codCol.ToString & " IS NULL THEN 0 ELSE CD." & codCol.ToString & " END"
            Next

            ' Settlement mode switches every joined table to its settlement variant, and the joins
            ' below then also match on codDecont.
            denumireResursa = "ResursaDecont"
            denumireDeviz = "Link_Decont_Deviz"
            denumireRecapitulatie = "RecapitulatieDecont"
            denumireGrupResursa = "GrupResursaDecont"
        End If

        ' AutoNr gives each loaded row a distinct number; setPretMediuPonderat_Mat uses it to keep
        ' a row out of its own duplicate search. The column is added only if missing, because
        ' adding a second column with the same name would throw.
        If Not _DSRap.Tabel_C6.Columns.Contains("AutoNr") Then
            Dim col As New DataColumn("AutoNr")
            col.AutoIncrement = True
            col.AutoIncrementSeed = 0
            col.AutoIncrementStep = 1
            _DSRap.Tabel_C6.Columns.Add(col)
        End If

        expresieCantitateBeneficiar_Neintegrat = "0"
        Dim regenereazaMaterialeBeneficiar As Boolean = False
        ' When beneficiary materials are excluded, the option is switched on for the rest of the
        ' run. regenereazaMaterialeBeneficiar records that their quantities must later be
        ' subtracted in memory from the loaded rows.
        If Not linieOptiuni.Materiale_beneficiar_inclus_Afisare Then
            regenereazaMaterialeBeneficiar = True
            'Elimina materialele beneficiar
            linieOptiuni.Materiale_beneficiar_inclus_Afisare = Not linieOptiuni.Materiale_beneficiar_inclus_Afisare
        End If
        If _coduriDecont.Length = 0 And Not linieOptiuni.Materiale_beneficiar_inclus_Afisare Then expresieCantitateBeneficiar_Neintegrat = "ISNULL(R.CantitateBeneficiar,0)"

        ' Applies the consumption spor to the quantity. With no settlement codes and
        ' AdaugSporConsum set, it multiplies by (1+SporDB1/100); with settlements the spor is 0.
        ' Example: quantity 10 and SporDB1 5 give 10.5.
        expresieCantitate = "(ISNULL(" & expresieSum_Cantitate_Beneficiar_Decontat & ",0))*(1+" & IIf(AdaugSporConsum = True, "ISNULL(" & IIf(_coduriDecont.Length = 0, "CD.SporDB1", "0").ToString & ",0)", 0).ToString & "/100)"
        'Nowadays DenumiriAlternativa is the resurce name displayed
        Dim DenumireResursa_Afisare As String = "DenumireAlternativa"
        ' Quantity-weighted average price per group, SUM(price*qty)/SUM(qty), dividing by 1 when
        ' the total quantity is 0. Example: 10 at 5 and 30 at 7 give 260/40 = 6.5.
        expresieSelectPretUnitarSporDeviz = "SUM(" & expresieSelectPretUnitar & "*" & expresieCantitate & ")/CASE WHEN SUM(" & expresieCantitate & ")=0 THEN 1 ELSE SUM(" & expresieCantitate & ") END"
        expresieSelectPretUnitarCuSporRecap = expresieCantitate_xSporConsum

        ' Builds the ORDER BY text. 'Valoare totala' gets the weighted average with no direction;
        ' the real order by PretTotal is applied after loading.
        Select Case linieOptiuni.Sortare_resurse_Camp
            Case "Cod"
                DenumireResursa_Afisare = "R.Simbol" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
            Case "Pret unitar"
                DenumireResursa_Afisare = expresieSelectPretUnitarCuSporRecap & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
            Case "Valoare totala"
                DenumireResursa_Afisare = expresieSelectPretUnitarSporDeviz
            Case Else
                DenumireResursa_Afisare = "R.DenumireAlternativa" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
        End Select

        'DenumireMaterial
        'pentru afisarea denumirilor din oferta 
        'si corectarea Denumirii alternative
        DenumireMaterial = "R.DenumireAlternativa"
        ' Offer names replace alternative names in the selected columns and, by plain text
        ' replacement, in the sort expression.
        If linieOptiuni.Denumiri_din_oferta_Afisare = True Then
            DenumireMaterial = "R.DenumireOferta"
            'denumire alternativa
            If DenumireResursa_Afisare.Contains("DenumireAlternativa") = True Then
                DenumireResursa_Afisare = DenumireResursa_Afisare.Replace("DenumireAlternativa", "DenumireOferta")
            End If
        End If

        ' Selects ordinary materials (Tip 1, unit not '%'). Grouping includes the unit price
        ' expression, so one symbol at different prices gives separate rows. DenumireTehnologic,
        ' DenumireOferta and Termen all carry the chosen name column. RC is a left join, so
        ' estimates without a recapitulation still appear. PretUnitarCuRecap averages the
        ' weight-inclusive price over the quantity net of the beneficiary expression.
        sqlSelectArt = _
            "   SELECT MAX(R.codResursa) AS codResursa, R.Simbol, " & ControlChars.NewLine & _
            "       SUM(" & expresieCantitate & ") - MAX(" & expresieCantitateBeneficiar_Neintegrat & ") AS Cantitate, " & ControlChars.NewLine & _
            "       " & expresieSelectPretUnitarCuSporRecap & " AS PretUnitar, " & ControlChars.NewLine & _
            "       " & expresieSelectPretUnitarSporDeviz & " AS PretUnitarCuSporDeviz, " & ControlChars.NewLine & _
            "       SUM(    " & expresieSelectPretUnitar_UMGreutate & "*(" & expresieCantitate & "-" & expresieCantitateBeneficiar_Neintegrat & "))/CASE WHEN SUM(" & expresieCantitate & ")- SUM(" & expresieCantitateBeneficiar_Neintegrat & ")=0 THEN 1 ELSE SUM(" & expresieCantitate & ") - SUM(" & expresieCantitateBeneficiar_Neintegrat & ") END AS PretUnitarCuRecap  , " & ControlChars.NewLine & _
            "       MAX(R.codGrup1) As codGrup1, " & ControlChars.NewLine & _
            "       MAX(R.codGrup2) As codGrup2, " & ControlChars.NewLine & _
            "       " & DenumireMaterial & " AS DenumireTehnologic, " & ControlChars.NewLine & _
            "       " & DenumireMaterial & " AS DenumireOferta, " & ControlChars.NewLine & _
            "       R.DenumirePartener AS Furnizor, " & ControlChars.NewLine & _
            "       " & DenumireMaterial & " AS Termen, " & ControlChars.NewLine & _
            "       MAX(R.Greutate) As Greutate, " & ControlChars.NewLine & _
            "       R.UM AS UMTehnologic, " & ControlChars.NewLine & _
            "       R.Moneda" & ControlChars.NewLine & _
            "   FROM (" & subSelCantitateDeviz & ") AS CD" & ControlChars.NewLine & _
            "	    INNER JOIN " & denumireResursa & " R" & ControlChars.NewLine & _
            "	         ON CD.Tip=R.Tip" & ControlChars.NewLine & _
            "	        AND CD.codResursa=R.codResursa " & ControlChars.NewLine & _
            "	        AND CD.codDeviz=R.codDeviz " & IIf(_coduriDecont.Length > 0, ControlChars.NewLine & "	        AND CD.codDecont=R.codDecont ", "").ToString & ControlChars.NewLine & _
            "       INNER JOIN " & denumireDeviz & " D" & ControlChars.NewLine & _
            "	         ON R.codDeviz=D.codDeviz" & IIf(_coduriDecont.Length > 0, ControlChars.NewLine & "	        AND R.codDecont=D.codDecont ", "").ToString & ControlChars.NewLine & _
            "       LEFT JOIN " & denumireRecapitulatie & " RC" & ControlChars.NewLine & _
            "	         ON RC.codDeviz=CD.codDeviz" & IIf(_coduriDecont.Length > 0, ControlChars.NewLine & "	        AND RC.codDecont=CD.codDecont ", "").ToString & ControlChars.NewLine & _
            "   WHERE CD.Tip=1 AND R.UM<>'%'" & getConditieSuplimentaraArticol() & ControlChars.NewLine & _
            "   GROUP BY R.Simbol, " & ControlChars.NewLine & _
            "       " & expresieCantitate_xSporConsum & ", " & ControlChars.NewLine & _
            "       " & DenumireMaterial & ", " & ControlChars.NewLine & _
            "       R.DenumirePartener, " & ControlChars.NewLine & _
            "       R.UM, " & ControlChars.NewLine & _
            "       R.Moneda" & ControlChars.NewLine & _
            "   ORDER BY " & DenumireResursa_Afisare

        ' Empties the table so rows from an earlier run do not mix with this one.
        _DSRap.Tabel_C6.Clear()
        Connection.Open()
        ' All reads, and the calls into SetareArticoleBP and CalculareDeconturi, share this
        ' transaction, which is never committed. Whatever those calls change through it is visible
        ' to the selects here and is undone by the rollback in Finally.
        Dim Transaction As SqlClient.SqlTransaction = Connection.BeginTransaction()
        Dim cmd As SqlClient.SqlCommand, da As SqlClient.SqlDataAdapter
        cmd = New SqlClient.SqlCommand("", Connection, Transaction)
        ' Sets a 600-second timeout per command instead of the ADO.NET default of 30 seconds.
        cmd.CommandTimeout = 600
        Try
            'Fill -rec
            SetareArticoleBP(linieOptiuni, _coduriDecont, codDeviz, Connection, Transaction) 'Articole BP
            ' One adapter is reused for every select; only its command text changes.
            da = New SqlClient.SqlDataAdapter(cmd)
            da.SelectCommand.CommandText = sqlSelectArt
            _DSRap.Tabel_C6.Clear()
            da.Fill(_DSRap.Tabel_C6)
            ' Runs the settlement calculation with estimate prices inside the same transaction,
            ' before the percentage selects that follow.
            utilCalculDecontDeviz.CalculareDeconturi(Connection, Transaction, _coduriDecont, utilCalculDecontDeviz.tipPreturiCalculDecont.PreturiDeviz, True)
            ' Tracks rows whose quantity was already reduced. The beneficiary step repeats on
            ' every column pass, and this list keeps each row from being reduced twice.
            Dim randuriScazute As New System.Collections.Generic.List(Of DataRow)
            'Fill rec
            For Each codCol As utilCalculDecontDeviz.tipCantitateCalculDecont In getColoaneCantitati(Connection, Transaction, linieOptiuni, _codStructura)
                strLogString = "CD." & codCol.ToString
                If _coduriDecont.Length > 0 Then strLogString = "CASE WHEN ISNULL(" & strLogString & ",0)=0 THEN 0 ELSE ISNULL(" & strLogString & ",0) END"

                ' A percentage line is worth the column's percentage of the group's material
                ' total. Without settlements the group's PretUnitarMateriale is used. With
                ' settlements, the GR column name is the enum name (TotalCalculMateriale or
                ' PretTotalMateriale) followed by PretTotalMateriale. Example: 5 on a group total
                ' of 2000 gives 100.
                expresieCantitate_xSporConsum = "ISNULL(" & strLogString & ",0) / 100 *  " &
                                            IIf(_coduriDecont.Length > 0, "GR." & IIf(codCol = utilCalculDecontDeviz.tipCantitateCalculDecont.TotalCalculMateriale, codCol.ToString, utilCalculDecontDeviz.tipCantitateCalculDecont.PretTotalMateriale.ToString).ToString & "PretTotalMateriale", "GR.PretUnitarMateriale").ToString

                ' Converts to a non-lei report currency by dividing by the estimate's rate. NULLIF
                ' turns a zero rate into a division by 1.
                If linieOptiuni.Moneda_Tip <> "lei" AndAlso linieOptiuni.CursEuro <> 0 Then expresieCantitate_xSporConsum = expresieCantitate_xSporConsum & "/ISNULL(NULLIF(D.CursEuro,0),1)"

                ' Applies the same SporMat and six-step recapitulation wrapping as for ordinary
                ' materials, this time to the percentage value.
                expresieSelectPretUnitar = expresieCantitate_xSporConsum & "*(1+ISNULL(D.SporMat,0)/100)"              'Pret unitar
                expresieSelectPretUnitar_UMGreutate = expresieSelectPretUnitar
                For i As Long = 0 To 5
                    expresieSelectPretUnitar_UMGreutate = "(" & _
                        expresieSelectPretUnitar_UMGreutate & "*(1+ISNULL(RC.TotalIndiciMaterial_" & i & ",0)/100)" & _
                        "+ISNULL(R.Greutate,0)/1000*ISNULL(RC.TotalIndiciGreutateMaterial_" & i & ",0))"
                Next  'I
                If useRecapitulatieDistribuita Then expresieCantitate_xSporConsum = expresieSelectPretUnitar
                If AdaugGreutateAlternativa Then expresieCantitate_xSporConsum = expresieSelectPretUnitar_UMGreutate

                ' Uses sums rather than averages: Cantitate is fixed at 1 below, so each price
                ' column holds the line's whole value.
                expresieSelectPretUnitarSporDeviz = "SUM(" & expresieSelectPretUnitar & ")"             'Pret unitar cu spor deviz
                expresieSelectPretUnitarCuSporRecap = "SUM(" & expresieCantitate_xSporConsum & ")"     'Pret unitar total
                Select Case linieOptiuni.Sortare_resurse_Camp
                    Case "Cod"
                        DenumireResursa_Afisare = "R.Simbol" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                    Case "Pret unitar"
                        DenumireResursa_Afisare = expresieSelectPretUnitarCuSporRecap & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                    Case "Valoare totala"
                        DenumireResursa_Afisare = expresieSelectPretUnitarSporDeviz
                    Case Else
                        DenumireResursa_Afisare = "R.DenumireAlternativa" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
                End Select
                ' Selects percentage materials (unit '%'), joined to their resource group by group
                ' code, position in the estimate, estimate and, in settlement mode, settlement.
                sqlSelect = _
                    "   SELECT MAX(R.codResursa) AS codResursa, R.Simbol, " & ControlChars.NewLine & _
                    "       1 AS Cantitate, " & ControlChars.NewLine & _
                    "       " & expresieSelectPretUnitarCuSporRecap & " AS PretUnitar, " & ControlChars.NewLine & _
                    "       " & expresieSelectPretUnitarSporDeviz & " AS PretUnitarCuSporDeviz, " & ControlChars.NewLine & _
                    "       SUM(" & expresieSelectPretUnitar_UMGreutate & ") AS PretUnitarCuRecap, " & ControlChars.NewLine & _
                    "       MAX(R.codGrup1) As codGrup1, " & ControlChars.NewLine & _
                    "       MAX(R.codGrup2) As codGrup2, " & ControlChars.NewLine & _
                    "       R.DenumireAlternativa AS DenumireTehnologic, " & ControlChars.NewLine & _
                    "       R.DenumireOferta, " & ControlChars.NewLine & _
                    "       R.DenumirePartener AS Furnizor, " & ControlChars.NewLine & _
                    "       R.DenumireAlternativa AS Termen, " & ControlChars.NewLine & _
                    "       MAX(R.Greutate) AS Greutate, " & ControlChars.NewLine & _
                    "       R.UM AS UMTehnologic, " & ControlChars.NewLine & _
                    "       R.Moneda" & ControlChars.NewLine & _
                    "   FROM (" & subSelCantitateDeviz & ") AS CD " & ControlChars.NewLine & _
                    "	    INNER JOIN " & denumireResursa & " R" & ControlChars.NewLine & _
                    "	         ON CD.Tip        = R.Tip" & ControlChars.NewLine & _
                    "	        AND CD.codResursa = R.codResursa " & ControlChars.NewLine & _
                    "	        AND CD.codDeviz   = R.codDeviz" & IIf(_coduriDecont.Length > 0, ControlChars.NewLine & "	        AND CD.codDecont  = R.codDecont ", "").ToString & ControlChars.NewLine & _
                    "       INNER JOIN " & denumireDeviz & " D" & ControlChars.NewLine & _
                    "	         ON R.codDeviz  = D.codDeviz" & IIf(_coduriDecont.Length > 0, ControlChars.NewLine & "	        AND R.codDecont = D.codDecont ", "").ToString & ControlChars.NewLine & _
                    "       INNER JOIN " & denumireGrupResursa & " GR" & ControlChars.NewLine & _
                    "	         ON GR.codGrupResursa = CD.codGrupResursa" & ControlChars.NewLine & _
                    "	        AND GR.PozitieInDeviz = CD.Poz_0" & ControlChars.NewLine & _
                    "	        AND GR.codDeviz       = CD.codDeviz" & IIf(_coduriDecont.Length > 0, ControlChars.NewLine & "	        AND GR.codDecont      = CD.codDecont ", "").ToString & ControlChars.NewLine & _
                    "       LEFT JOIN " & denumireRecapitulatie & " RC" & ControlChars.NewLine & _
                    "	         ON RC.codDeviz  = CD.codDeviz" & IIf(_coduriDecont.Length > 0, ControlChars.NewLine & "	        AND RC.codDecont = CD.codDecont ", "").ToString & ControlChars.NewLine & _
                    "   WHERE CD.Tip=1 AND R.UM='%'" & getConditieSuplimentaraArticol() & ControlChars.NewLine & _
                    "   GROUP BY R.Simbol, " & ControlChars.NewLine & _
                    "       R.Denumire, " & ControlChars.NewLine & _
                    "       R.DenumireOferta, " & ControlChars.NewLine & _
                    "       R.DenumirePartener, " & ControlChars.NewLine & _
                    "       R.DenumireAlternativa, " & ControlChars.NewLine & _
                    "       R.UM, " & ControlChars.NewLine & _
                    "       R.Moneda" & ControlChars.NewLine & _
                    "   ORDER BY " & DenumireResursa_Afisare

                ' Fill adds these rows after the ordinary materials already in the table.
                da.SelectCommand.CommandText = sqlSelect
                da.Fill(_DSRap.Tabel_C6)

                'Retine materialele beneficiar
                If _DSRap.Tabel_C6.Rows.Count > 0 Then
                    ' Beneficiary subtraction runs only when the option was switched on earlier
                    ' and there are no settlement codes. fill_C6beneficiar loads the beneficiary
                    ' quantities into a separate table of the same type.
                    If regenereazaMaterialeBeneficiar AndAlso _coduriDecont.Length = 0 Then
                        Dim tableBeneficiar As New DSRapoarte.Tabel_C6DataTable
                        fill_C6beneficiar(linieOptiuni, tableBeneficiar)
                        If tableBeneficiar.Rows.Count > 0 Then

                            ' Rows are matched on symbol, the displayed name column, unit, and a
                            ' unit price within ±0.000001 of this row's price rounded to 6
                            ' decimals; e.g. 12.3456789 matches 12.345678 to 12.345680. Only the
                            ' first match's quantity is subtracted.
                            For Each electroDenumiti As DSRapoarte.Tabel_C6Row In _DSRap.Tabel_C6.Select("NOT Simbol Is NULL")
                                Dim lineRes As DataRow() = tableBeneficiar.Select( _
                                    "     Simbol='" & _
                                    Optim.getStringValue(electroDenumiti("Simbol")).Replace("'", "''") & "'" & "  AND " & _
                                    IIf(linieOptiuni.Denumiri_din_oferta_Afisare, "DenumireOferta='" & _
                                            Optim.getStringValue(electroDenumiti("DenumireOferta")).Replace("'", "''") & _
                                            "'", "DenumireTehnologic='" & _
                                            Optim.getStringValue(electroDenumiti("DenumireTehnologic")).Replace("'", "''") & _
                                            "'").ToString & _
                                    " AND UMTehnologic='" & _
                                            Optim.getStringValue(electroDenumiti("UMTehnologic")).Replace("'", "''") & _
                                            "' AND PretUnitar>=" & _
                                    utilDB.VirgulaInPunctDec(Math.Round(Optim.getDecimalValue(electroDenumiti("PretUnitar")), 6, MidpointRounding.AwayFromZero) - 0.000001D) & _
                                    " AND PretUnitar<=" & _
                                    utilDB.VirgulaInPunctDec(Math.Round(Optim.getDecimalValue(electroDenumiti("PretUnitar")), 6, MidpointRounding.AwayFromZero) + 0.000001D))
                                If lineRes.Length > 0 AndAlso Not randuriScazute.Contains(electroDenumiti) Then
                                    electroDenumiti.Cantitate -= Optim.getDecimalValue(lineRes(0)("Cantitate"))
                                    randuriScazute.Add(electroDenumiti)
                                End If
                            Next

                            ' Rows without a symbol need their own pass, since an equality test
                            ' against a null Simbol never matches in a DataTable filter.
                            For Each electroNedenumiti As DSRapoarte.Tabel_C6Row In _DSRap.Tabel_C6.Select("Simbol Is NULL")
                                Dim lineRes As DataRow() = tableBeneficiar.Select( _
                                     "     Simbol Is NULL  AND " & _
                                     IIf(linieOptiuni.Denumiri_din_oferta_Afisare, "DenumireOferta='" & _
                                            Optim.getStringValue(electroNedenumiti("DenumireOferta")).Replace("'", "''") & _
                                            "'", "DenumireTehnologic='" & _
                                            Optim.getStringValue(electroNedenumiti("DenumireTehnologic")).Replace("'", "''") & _
                                            "'").ToString & _
                                    " AND UMTehnologic='" & _
                                            Optim.getStringValue(electroNedenumiti("UMTehnologic")).Replace("'", "''") & _
                                            "' AND PretUnitar>=" & _
                                    utilDB.VirgulaInPunctDec(Math.Round(Optim.getDecimalValue(electroNedenumiti("PretUnitar")), 6, MidpointRounding.AwayFromZero) - 0.000001D) & _
                                    " AND PretUnitar<=" & _
                                    utilDB.VirgulaInPunctDec(Math.Round(Optim.getDecimalValue(electroNedenumiti("PretUnitar")), 6, MidpointRounding.AwayFromZero) + 0.000001D))
                                If lineRes.Length > 0 AndAlso Not randuriScazute.Contains(electroNedenumiti) Then
                                    electroNedenumiti.Cantitate -= Optim.getDecimalValue(lineRes(0)("Cantitate"))
                                    randuriScazute.Add(electroNedenumiti)
                                End If
                            Next
                        End If
                    End If
                End If
            Next

        Finally
            Try
                ' Transaction.Connection is Nothing once the transaction has been committed or
                ' rolled back, so the rollback is tried only while it is pending. The inner
                ' Finally closes the connection even if the rollback throws.
                If Transaction.Connection IsNot Nothing Then Transaction.Rollback()
            Finally
                Connection.Close()
            End Try
        End Try

        ' These steps run after the connection is closed. SetareAlteMateriale receives the
        ' cumulation option and its weight threshold after the expressions are set.
        Fill_AntetRaport(cmd, linieOptiuni)
        Fill_ElementeAntet(cmd, linieOptiuni)
        setExpressions_Tabel_C6(False, linieOptiuni)
        SetareAlteMateriale(linieOptiuni.Cumulare_articole_resurse_cu_pondere_mica_Afiseaza, linieOptiuni.Cumulare_articole_resurse_cu_pondere_mica_Ponder)

        ' Percentage rows end with zero quantity when their report-currency price is missing or
        ' zero. This check runs after the expression setup and the cumulation step.
        For Each linie As DSRapoarte.Tabel_C6Row In _DSRap.Tabel_C6.Select(_DSRap.Tabel_C6.UMTehnologicColumn.ColumnName & " = '%'")
            If linie.IsPretMonedaRaportNull OrElse linie.PretMonedaRaport = 0 Then linie.Cantitate = 0
        Next

        'sortare dupa valoare totala
        If linieOptiuni.Sortare_resurse_Camp = "Valoare totala" Then
            ' Reorders by PretTotal by copying the table, emptying it, and re-importing the rows
            ' in sorted order. AcceptChanges after Clear drops the removed rows before the import,
            ' and ImportRow keeps each row's values, including AutoNr.
            Dim tablesort As DSRapoarte.Tabel_C6DataTable = CType(_DSRap.Tabel_C6.Copy, DSRapoarte.Tabel_C6DataTable)
            _DSRap.Tabel_C6.Clear()
            _DSRap.Tabel_C6.AcceptChanges()

            For Each rand As DSRapoarte.Tabel_C6Row In tablesort.Select("", "PretTotal" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString)
                _DSRap.Tabel_C6.ImportRow(rand)
            Next
        End If
    End Sub

    ''' <summary>
    ''' Merges rows that share symbol, technological name and unit into the first one met in name
    ''' order, for every unit except '%'. The surviving row takes the summed quantity, and its unit
    ''' prices become summed totals divided by that quantity. Example: 10 at 5 (total 50) and 30 at
    ''' 7 (total 210) become 40 at 6.5. The merged rows are deleted.
    ''' </summary>
    Private Sub setPretMediuPonderat_Mat()
        Dim linie, linieAlterat As DSRapoarte.Tabel_C6Row
        Dim pretTotal, cantitateTotal, pretTotalSporDeviz, pretTotalCuSporRecap As Decimal
        Dim stergeLinie As Boolean
        For Each linie In _DSRap.Tabel_C6.Select(_DSRap.Tabel_C6.UMTehnologicColumn.ColumnName & " <> '%'", "DenumireTehnologic")
            ' The outer Select result is a fixed array, so rows deleted by an earlier merge still
            ' appear in it and are skipped here.
            If linie.RowState <> DataRowState.Deleted Then
                pretTotal = linie.PretTotal
                pretTotalSporDeviz = linie.Cantitate * linie.PretUnitarCuSporDeviz
                pretTotalCuSporRecap = linie.Cantitate * linie.PretUnitarCuRecap
                cantitateTotal = linie.Cantitate
                stergeLinie = False
                ' The inner Select returns only current rows, so deleted rows are not merged
                ' again, and the AutoNr test keeps the row itself out.
                For Each linieAlterat In _DSRap.Tabel_C6.Select("Simbol='" & _
                        Optim.getStringValue(linie("Simbol")).Replace("'", "''") & "'" & _
                        "  AND DenumireTehnologic='" & linie.DenumireTehnologic.Replace("'", "''") & "'" & _
                        "  AND UMTehnologic = '" & linie.UMTehnologic.Replace("'", "''") & "'" & _
                        "  AND AutoNr <> " & Optim.getIntegerValue(linie("AutoNr")))

                    pretTotal += linieAlterat.PretTotal
                    pretTotalSporDeviz += (linieAlterat.Cantitate * linieAlterat.PretUnitarCuSporDeviz)
                    pretTotalCuSporRecap += (linieAlterat.Cantitate * linieAlterat.PretUnitarCuRecap)
                    cantitateTotal += (linieAlterat.Cantitate)

                    linieAlterat.Delete()
                    stergeLinie = True
                Next

                If stergeLinie Then
                    'propagare cantitate
                    linie.Cantitate = cantitateTotal
                    ' A zero total quantity divides by 1 instead of 0.
                    If cantitateTotal = 0 Then cantitateTotal = 1
                    ' PretUnitar comes from the summed PretTotal column; the other two prices come
                    ' from summed quantity times their own unit price.
                    linie("PretUnitar") = pretTotal / cantitateTotal
                    linie("PretUnitarCuSporDeviz") = pretTotalSporDeviz / cantitateTotal
                    linie("PretUnitarCuRecap") = pretTotalCuSporRecap / cantitateTotal
                End If
            End If
        Next
        ' Commits the deletions so the merged rows leave the table.
        _DSRap.Tabel_C6.AcceptChanges()
    End Sub

#End Region

End Class
