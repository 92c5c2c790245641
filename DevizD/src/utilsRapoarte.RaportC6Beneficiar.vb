' Builds the data for the beneficiary materials report (C6) and the C7 report document.
' fill_C6beneficiar assembles SQL price and quantity expressions from the report options. It then
' runs a chain of SELECT INTO scratch tables inside one transaction: grouped materials, rows per
' unit price, and quantity-weighted prices. The first table takes the weighted price, is read into
' a DataTable, and the transaction is rolled back. getC7 fills Tabel_C7 through fill_C7, then
' picks and formats one of two Crystal Reports documents bound to the shared _DSRap dataset.
' Option Compare Text makes the string comparisons on option values case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Data
Imports System.Data.OleDb

Imports GarneTo.Utilitare
Imports GarneTo.ConstructiiSA.utilCamin
Imports OfficeExcel = Microsoft.Office.Interop.Excel
Imports CarlosAg.ExcelXmlWriter
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports GarneTo.Office
Imports GarneTo.NumberToWord
Imports GarneTo.PlxSpreadsheetGear.Utilitare
Imports GarneTo.Formatare
Imports Microsoft.Office.Interop.Word
Imports SpreadsheetGear


Partial Public Class utilsRapoarte


    ''' <summary>
    ''' Fills the beneficiary materials table. With dtC6_Ben given, only rows go into it and the
    ''' method returns before any header or column expression is set; with Nothing, _DSRap.Tabel_C6
    ''' is cleared and refilled. A non-empty _coduriDecont switches every source table to its decont
    ''' counterpart and the quantity to summed decont columns. linieOptiuni is changed in place
    ''' (TVA, Data_intocmirii, Subtotal_Afisare, the cumulation flag).
    ''' </summary>
    Private Sub fill_C6beneficiar(ByRef linieOptiuni As DSRapoarte.OptiuniRaportareRow, ByRef dtC6_Ben As DSRapoarte.Tabel_C6DataTable)
        Dim conn As New SqlConnection(_DataBaseConnectionString)
        Dim coduriDeviz As String = getCoduriDeviz()
        Dim sqlSCorp As String = utilEdDev.getSQLSCorpDeviz(coduriDeviz, _coduriDecont, "NULL", "")

        ' When the article-spor option is disabled globally, spor factors are always included;
        ' otherwise the per-report display flags decide.
        Dim includereSporuriBeneficiar As Boolean = _DezactiveazaOptiuneIncludeSporuriArticol Or linieOptiuni.Spor_consum_Afisare
        Dim includereSporuriPret As Boolean = _DezactiveazaOptiuneIncludeSporuriArticol Or linieOptiuni.Spor_pret_Afisare
        ' Both flags test the same value, so for "Distribuita" the recapitulation expression,
        ' assigned last below, is the one that ends in SqlPretUnitar.
        Dim recapitulatieSporDeviz As Boolean = linieOptiuni.Recapitulatie_Tip = "Distribuita"
        Dim recapitulatieDistribuita As Boolean = linieOptiuni.Recapitulatie_Tip = "Distribuita"

        ' With deconts, TVA is the largest Tva over the linked devizes and the preparation date is
        ' the latest Structura date among the deconts' structures; otherwise the current
        ' structure's date is used.
        If _coduriDecont.Length > 0 Then
            linieOptiuni.TVA = Optim.getDecimalValue(utilDB.executeScalar("SELECT MAX(Tva) FROM Link_Decont_Deviz WHERE codDecont IN(" & _coduriDecont & ")", conn), 24)
            linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT MAX(Data) FROM Structura WHERE codStructura IN(SELECT codStructura FROM Decont WHERE codDecont IN(" & _coduriDecont & "))", conn))

        Else
            linieOptiuni.Data_intocmirii = Optim.getDateValue(utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _codStructura, conn))
        End If
        linieOptiuni.Subtotal_Afisare = False


        ' The unit price in report currency is the stored price (DecontarePret/DecontareMoneda for
        ' deconts), times (1+IdxDB1/100) when price spor is included, else (1+0/100). That is then
        ' multiplied by a currency factor: 1 when the resource currency equals Moneda_Tip,
        ' cursEuro for a lei report, 1/cursEuro otherwise. Example: a price of 10 in another
        ' currency, a lei report, cursEuro 5 and no spor give 50. Quotes in Moneda_Tip are doubled
        ' to keep the literal intact.
        Dim SqlPretUnitar As String = "(ISNULL(R." & IIf(_coduriDecont.Length > 0, "Decontare", "").ToString & "Pret, 0)*(1+" & IIf(includereSporuriPret, "ISNULL(CD.IdxDB1,0)", 0).ToString & "/100)*(CASE WHEN R." & IIf(_coduriDecont.Length > 0, "Decontare", "").ToString & "Moneda='" & linieOptiuni.Moneda_Tip.Replace("'", "''") & "' THEN 1 ELSE " & IIf(linieOptiuni.Moneda_Tip.ToLower = "lei", "", "1/").ToString & "ISNULL(D.cursEuro, 1) END))"

        Dim SqlPretUnitarCuSporDeviz As String = SqlPretUnitar & "*(1+ISNULL(D.SporMat,0)/100)"
        Dim SqlPretUnitarCuRecapitulatie As String = SqlPretUnitarCuSporDeviz
        Dim i As Int64

        ' Wraps the price six times, once per recapitulation level 0 to 5, so levels compound in
        ' order. Each level multiplies the previous result by (1+TotalIndiciMaterial_i/100) and
        ' adds Greutate/1000 times TotalIndiciGreutateMaterial_i. Example: with only level 0 set
        ' to 10 and 3, price P and weight 2000 become P*(1+10/100)+2000/1000*3.
        For i = 0 To 5
            SqlPretUnitarCuRecapitulatie = "(" & SqlPretUnitarCuRecapitulatie & "*(1+ISNULL(RC.TotalIndiciMaterial_" & CStr(i) & ",0)/100)+ISNULL(R.Greutate,0)/1000*ISNULL(RC.TotalIndiciGreutateMaterial_" & CStr(i) & ",0))"
        Next i


        If recapitulatieSporDeviz Then
            SqlPretUnitar = SqlPretUnitarCuSporDeviz
        End If
        If recapitulatieDistribuita Then
            SqlPretUnitar = SqlPretUnitarCuRecapitulatie
        End If

        Dim sqlCantitate As String = "ISNULL(CD.Cantitate,0)"
        Dim tabelResursa As String = "Resursa"
        Dim tabelDeviz As String = "Deviz"
        Dim tabelRecapitulatie As String = "Recapitulatie"
        Dim tabelGrupResurse As String = "GrupResursa"
        ' For deconts the quantity is the columns chosen by getColoaneCantitati, each NULL counted
        ' as 0, joined with "+".
        If _coduriDecont.Length > 0 Then
            sqlCantitate = ""
            For Each coloana As utilCalculDecontDeviz.tipCantitateCalculDecont In getColoaneCantitati(linieOptiuni, _codStructura)
                If sqlCantitate.Length > 0 Then
                    sqlCantitate &= "+"
                End If
                sqlCantitate = sqlCantitate & "CASE WHEN CD." & coloana.ToString & " IS NULL THEN 0 ELSE CD." & coloana.ToString & " END"
            Next
            tabelResursa = "ResursaDecont"
            tabelDeviz = "Link_Decont_Deviz"
            tabelRecapitulatie = "RecapitulatieDecont"
            tabelGrupResurse = "GrupResursaDecont"
        End If

        ' The beneficiary quantity is multiplied by (1+SporDB1/100) only for non-decont reports
        ' with consumption spor included. For deconts the term becomes ISNULL(0,0), so the factor
        ' is 1.
        Dim sqlCantitateBeneficiar As String = "(ISNULL(" & sqlCantitate & ",0))*(1+" & IIf(includereSporuriBeneficiar, "ISNULL(" & IIf(_coduriDecont.Length = 0, "CD.SporDB1", "0").ToString & ",0)", 0).ToString & "/100)"
        Dim SqlSporDenumire As String = "DenumireAlternativa"
        ' Quantity-weighted average of the price with deviz spor; a zero summed quantity divides
        ' by 1 instead of raising a division error.
        Dim SqlPretUnitarSporDeviz As String = "SUM(" & SqlPretUnitarCuSporDeviz & "*" & sqlCantitateBeneficiar & ")/CASE WHEN SUM(" & sqlCantitateBeneficiar & ")=0 THEN 1 ELSE SUM(" & sqlCantitateBeneficiar & ") END"
        ' Taken after the recapitulation choice, so the PretUnitar column matches the
        ' SqlPretUnitar expression in the second query's GROUP BY.
        Dim SqlPretUnitarCuSporDevizSubtotal As String = SqlPretUnitar

        Dim DenumireColoana As String
        ' ORDER BY for the final read against xxxMaterialBeneficiar columns; any other field sorts
        ' by name, and "Descrescator" appends DESC.
        Select Case linieOptiuni.Sortare_resurse_Camp
            Case "Cod"
                DenumireColoana = "R.Simbol" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
            Case "Pret unitar"
                DenumireColoana = "R.PretUnitar" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString
            Case "Valoare totala"
                DenumireColoana = "R.PretTotal" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString

            Case Else
                DenumireColoana = "R.DenumireAlternativa" & IIf(linieOptiuni.Sortare_resurse_Orientare = "Descrescator", " DESC", "").ToString

        End Select


        conn.Open()
        Dim tran As SqlTransaction = conn.BeginTransaction
        Dim comm As New SqlCommand("", conn, tran)
        ' The connection timeout, in seconds, is reused as the execution timeout of every command
        ' here.
        comm.CommandTimeout = conn.ConnectionTimeout
        Dim s As String
        Try
        ' Drops a scratch table left by an earlier run through utilDB, not through comm; any
        ' failure, such as a missing table, is swallowed.
        Try
            s = "DROP TABLE xxxMaterialBeneficiar"
            utilDB.executeNonQuery(s)
        Catch ePot As Exception
        End Try


        Dim iNline As Integer

        ' First scratch table, one row per Simbol, names, supplier, UM and currency. CD is reduced
        ' to distinct deviz/resource/type, so a resource repeated in a deviz counts once. R takes
        ' each deviz's largest CantitateBeneficiar, which is then summed across devizes.
        ' PretUnitar and PretTotal hold MAX(Pret) only until the UPDATE below.
        s = "   SELECT MAX(R.codResursa) AS codResursa, R.Simbol, " & vbCrLf & _
        "       SUM(R.CantitateBeneficiar) AS Cantitate, " & vbCrLf & _
        "       MAX(ISNULL(R.Pret,0)) AS PretUnitar, " & vbCrLf & _
        "       MAX(ISNULL(R.Pret,0)) AS PretTotal, " & vbCrLf & _
        "       R.DenumireAlternativa , " & vbCrLf & _
        "       R.DenumireAlternativa AS DenumireTehnologic, " & vbCrLf & _
        "       R.DenumireOferta, " & vbCrLf & _
        "       R.DenumirePartener AS Furnizor, " & vbCrLf & _
        "       MAX(R.Greutate) as Greutate, " & vbCrLf & _
        "       R.UM AS UMTehnologic, " & vbCrLf & _
        "       R.Moneda " & vbCrLf & _
        "   INTO xxxMaterialBeneficiar " & vbCrLf & _
        "   FROM (SELECT codDeviz, codResursa, Tip FROM (" & sqlSCorp & ") AS XXX GROUP BY codDeviz, codResursa, Tip) AS CD" & vbCrLf & _
        vbTab & "    INNER JOIN (SELECT codDeviz, MAX(codResursa) as codResursa, " & vbCrLf & _
        "                          Simbol,DenumireAlternativa, DenumirePartener, DenumireOferta, " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & "           UM, Moneda, Tip, " & vbCrLf & _
        "                          MAX(CantitateBeneficiar) CantitateBeneficiar," & vbCrLf & _
        "                          MAX(Pret) as Pret, MAX(Greutate) as Greutate " & vbCrLf & _
        "                   FROM " & tabelResursa & vbCrLf & _
        "                   WHERE (Tip = 1 And CantitateBeneficiar > 0)" & vbCrLf & _
        vbTab & vbTab & vbTab & "        GROUP BY   codDeviz," & vbCrLf & _
        vbTab & vbTab & vbTab & "                   Simbol, " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "           DenumireAlternativa, " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "           DenumirePartener, " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "           DenumireOferta, " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "           UM, " & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "           Moneda ," & vbCrLf & _
        vbTab & vbTab & vbTab & vbTab & vbTab & "           Tip) R" & vbCrLf & _
        vbTab & "         ON CD.Tip=R.Tip" & vbCrLf & _
        vbTab & "        AND CD.codResursa=R.codResursa " & vbCrLf & _
        vbTab & "        AND CD.codDeviz=R.codDeviz " & vbCrLf & _
        "       INNER JOIN " & tabelDeviz & " D" & vbCrLf & _
        vbTab & "         ON R.codDeviz=D.codDeviz" & vbCrLf & _
        "   WHERE CD.Tip=1 AND R.CantitateBeneficiar>0 " & vbCrLf & _
        "   GROUP BY R.Simbol, " & vbCrLf & _
        "       R.DenumireAlternativa, " & vbCrLf & _
        "       R.DenumirePartener, " & vbCrLf & _
        "       R.DenumireOferta, " & vbCrLf & _
        "       R.UM, " & vbCrLf & _
        "       R.Moneda "

        comm.CommandText = s
        iNline = comm.ExecuteNonQuery


        Try
            s = "DROP TABLE xxxResursaMaterial"
            utilDB.executeNonQuery(s)
        Catch ePot As Exception
        End Try


        ' Second scratch table, with the same grouping plus the chosen unit price. A material at
        ' two prices yields two rows, each with its spor-adjusted quantity and weighted prices
        ' with deviz spor and with recapitulation. The LEFT JOIN keeps devizes without a
        ' recapitulation row, whose NULL indices become 0 and leave the price unchanged.
        s = "   SELECT MAX(R.codResursa) AS codResursa, R.Simbol, " & vbCrLf & _
        "       SUM(" & sqlCantitateBeneficiar & ") AS Cantitate, " & vbCrLf & _
        "       " & SqlPretUnitarCuSporDevizSubtotal & " AS PretUnitar, " & vbCrLf & _
        "       " & SqlPretUnitarSporDeviz & " AS PretUnitarCuSporDeviz, " & vbCrLf & _
        "       SUM(    " & SqlPretUnitarCuRecapitulatie & "*" & sqlCantitateBeneficiar & ")/CASE WHEN SUM(" & sqlCantitateBeneficiar & ")=0 THEN 1 ELSE SUM(" & sqlCantitateBeneficiar & ") END AS PretUnitarCuRecap  , " & vbCrLf & _
        "       R.DenumireAlternativa AS DenumireTehnologic, " & vbCrLf & _
        "       R.DenumireOferta, " & vbCrLf & _
        "       R.DenumirePartener AS Furnizor, " & vbCrLf & _
        "       R.DenumireAlternativa AS Termen, " & vbCrLf & _
        "       MAX(R.Greutate) AS Greutate, " & vbCrLf & _
        "       R.UM AS UMTehnologic, " & vbCrLf & _
        "       R.Moneda " & vbCrLf & _
        "   INTO xxxResursaMaterial " & vbCrLf & _
        "   FROM (" & sqlSCorp & ") AS CD" & vbCrLf & _
        vbTab & "    INNER JOIN " & tabelResursa & " R" & vbCrLf & _
        vbTab & "         ON CD.Tip=R.Tip" & vbCrLf & _
        vbTab & "        AND CD.codResursa=R.codResursa " & vbCrLf & _
        vbTab & "        AND CD.codDeviz=R.codDeviz " & vbCrLf & _
        "       INNER JOIN " & tabelDeviz & " D" & vbCrLf & _
        vbTab & "         ON R.codDeviz=D.codDeviz" & vbCrLf & _
        "       LEFT JOIN " & tabelRecapitulatie & " RC" & vbCrLf & _
        vbTab & "         ON RC.codDeviz=CD.codDeviz" & vbCrLf & _
        "   WHERE CD.Tip=1 AND R.CantitateBeneficiar>0 " & vbCrLf & _
        "   GROUP BY R.Simbol, " & vbCrLf & _
        "       " & SqlPretUnitar & ", " & vbCrLf & _
        "       R.DenumireAlternativa, " & vbCrLf & _
        "       R.DenumirePartener, " & vbCrLf & _
        "       R.DenumireOferta, " & vbCrLf & _
        "       R.UM, " & vbCrLf & _
        "       R.Moneda "

        comm.CommandText = s
        iNline = comm.ExecuteNonQuery


        Try
            s = "DROP TABLE xxxResursaMaterialPretPonderat"
            utilDB.executeNonQuery(s)
        Catch ePot As Exception
        End Try


        ' Folds the per-price rows back into one row per material with a quantity-weighted price.
        ' Example: 3 units at 10 and 1 at 20 give (30+20)/4 = 12.5; a zero total quantity divides
        ' by 1.
        s = "   SELECT MAX(CD.codResursa) As codResursa, CD.Simbol, " & vbCrLf & _
        "       SUM(ISNULL(CD.Cantitate,0)) AS Cantitate, " & vbCrLf & _
        "       SUM(ISNULL(CD.PretUnitar,0)*ISNULL(CD.Cantitate,0)) / CASE WHEN SUM(CD.Cantitate)=0 THEN 1 ELSE SUM(CD.Cantitate) END  As  PretUnitarPonderat " & vbCrLf & _
        "   INTO xxxResursaMaterialPretPonderat " & vbCrLf & _
        "   FROM xxxResursaMaterial AS CD " & vbCrLf & _
        "   GROUP BY CD.Simbol, " & vbCrLf & _
        "       CD.DenumireTehnologic, " & vbCrLf & _
        "       CD.Furnizor, " & vbCrLf & _
        "       CD.DenumireOferta, " & vbCrLf & _
        "       CD.UMTehnologic, " & vbCrLf & _
        "       CD.Moneda "

        comm.CommandText = s
        iNline = comm.ExecuteNonQuery

        ' Replaces the placeholder prices. Rows match on the MAX(codResursa) each table picked,
        ' and unmatched rows keep MAX(Pret). PretTotal uses the first table's summed quantity; for
        ' example, 4 at 12.5 gives 50.
        s = "UPDATE MB SET MB.PretUnitar=PP.PretUnitarPonderat, MB.PretTotal=MB.Cantitate * PP.PretUnitarPonderat" & vbCrLf + _
            "FROM xxxMaterialBeneficiar MB INNER JOIN xxxResursaMaterialPretPonderat PP  " & vbCrLf + _
            "   ON  MB.codResursa=PP.codResursa "
        comm.CommandText = s
        iNline = comm.ExecuteNonQuery


        s = "   SELECT R.codResursa, " & vbCrLf & _
        "       R.Simbol, " & vbCrLf & _
        "       R.Cantitate, " & vbCrLf & _
        "       R.PretUnitar, " & vbCrLf & _
        "       R.PretTotal, " & vbCrLf & _
        "       R.DenumireTehnologic, " & vbCrLf & _
        "       R.DenumireOferta, " & vbCrLf & _
        "       R.Furnizor, " & vbCrLf & _
        "       R.Greutate, " & vbCrLf & _
        "       R.UMTehnologic, " & vbCrLf & _
        "       R.Moneda " & vbCrLf & _
        "   FROM xxxMaterialBeneficiar R" & vbCrLf & _
        "   ORDER BY " & DenumireColoana

            Dim daExecutie As New SqlDataAdapter(comm)
            daExecutie.SelectCommand.CommandText = s
            ' A caller-supplied table is filled without clearing; the report's own Tabel_C6 is
            ' cleared first so rows do not pile up between runs.
            If Not IsNothing(dtC6_Ben) Then
                daExecutie.Fill(dtC6_Ben)
            Else
                _DSRap.Tabel_C6.Clear()
                daExecutie.Fill(_DSRap.Tabel_C6)
            End If

        Finally
            ' The rollback undoes the scratch tables created and updated in this transaction, so
            ' results live only in the filled DataTable. A failed rollback is ignored so the
            ' connection still closes.
            Try
                tran.Rollback()
            Catch

            End Try
            conn.Close()
        End Try

        ' Callers passing their own table get rows only; the header, column expressions and option
        ' change below concern the report's Tabel_C6.
        If Not IsNothing(dtC6_Ben) Then Exit Sub

        Fill_AntetRaport(comm, linieOptiuni)
        Fill_ElementeAntet(comm, linieOptiuni)


        ' With the expression "FALSE", no row counts as other materials. Cumulation of low-weight
        ' resources is then switched off in the options row.
        setExpressions_Tabel_C6(True, linieOptiuni)
        _DSRap.Tabel_C6.AlteMaterialeColumn.Expression = "FALSE"

        linieOptiuni.Cumulare_articole_resurse_cu_pondere_mica_Afiseaza = False

    End Sub

    ''' <summary>
    ''' Builds the C7 document from the first OptiuniRaportare row; Select()(0) throws if that table
    ''' is empty. Returns Nothing when Tabel_C7 stays empty and the option to print header and
    ''' signatures without resources is off. Otherwise returns crr7, or crr7_rot when
    ''' _CalculRotunjitExtrase is set.
    ''' </summary>
    Private ReadOnly Property getC7() As Object
        Get
            Dim LinieOptiuni As DSRapoarte.OptiuniRaportareRow = _DSRap.OptiuniRaportare.Select()(0)
            fill_C7(LinieOptiuni)


            If _DSRap.Tabel_C7.Count > 0 OrElse LinieOptiuni.Extras_fara_resurse_cu_antet_si_semnaturi_Afisare Then
                ' With no data but that option on, one row with an empty Denumire is added so the
                ' report still renders its sections.
                If _DSRap.Tabel_C7.Count = 0 Then
                    Dim Rand As DataRow = _DSRap.Tabel_C7.NewRow

                    Rand.Item("Denumire") = ""

                    _DSRap.Tabel_C7.Rows.Add(Rand)
                End If
                If Not _CalculRotunjitExtrase Then
                    Dim rptDoc As New crr7

                    formatareIdentificatorAntet("Portret", "", "C7", LinieOptiuni, rptDoc)
                    formatareIdentificatorFooter("Portret", "", "C7", LinieOptiuni, rptDoc)
                    incarcaPozeImaginiInRapoarte(False, LinieOptiuni, rptDoc.sectiunePozaStampilaTrial.ReportObjects(0), rptDoc.spatiuStampila)

                    formatareCuloareLiniiRaport(rptDoc.ReportDefinition.Sections, rptDoc.Subreports, LinieOptiuni.Culoare_linii_tabel)

                    formatareCuloareLiniiSubraport(rptDoc.Subreports("_IdentificatorPortret.rpt"), LinieOptiuni.Culoare_linii_identificator, LinieOptiuni)
                    formatareCuloareLiniiSubraport(rptDoc.Subreports("_IdentificatorPortretSubsol.rpt"), LinieOptiuni.Culoare_linii_identificator, LinieOptiuni)
                    ' The title suffix goes after CR LF. For deconts it is the report title;
                    ' otherwise "cumulat pe obiect" if RaportDeschis contains "co", else "cumulat
                    ' pe proiect" for "cp", else nothing. "co" is tested first, so a name
                    ' containing both gets the object suffix.
                    If _coduriDecont.Length > 0 Then
                        setTitluRaport(7, Chr(13) + Chr(10) + LinieOptiuni.TitluRaport, LinieOptiuni)
                    Else
                        If LinieOptiuni.RaportDeschis.ToLower.IndexOf("co") > -1 Then
                            setTitluRaport(7, Chr(13) + Chr(10) + "cumulat pe obiect", LinieOptiuni)
                        Else
                            If LinieOptiuni.RaportDeschis.ToLower.IndexOf("cp") > -1 Then
                                setTitluRaport(7, Chr(13) + Chr(10) + "cumulat pe proiect", LinieOptiuni)
                            Else
                                setTitluRaport(7, "", LinieOptiuni)

                            End If
                        End If
                    End If
                    formatareFontTextObject(rptDoc.ReportDefinition.Sections, rptDoc.Subreports, LinieOptiuni.Font_Tip, LinieOptiuni.Font_Size, _exportRaptDinDosRap, LinieOptiuni)
                    ' When codes are hidden, the symbol is removed from Section25 and Section1;
                    ' the rounded variant below skips this step.
                    If Not LinieOptiuni.Coduri_afisare Then
                        formatareC7faraSimbol(rptDoc.ReportDefinition.Sections.Item("Section25"))
                        formatareC7faraSimbol(rptDoc.ReportDefinition.Sections.Item("Section1"))

                    End If

                    ' The data source is bound only after all formatting, and it is the whole
                    ' shared dataset.
                    rptDoc.SetDataSource(_DSRap)
                    Return rptDoc
                ElseIf _CalculRotunjitExtrase Then
                    ' Rounded variant, with the same header, footer, colour, stamp, title and font
                    ' steps as crr7.
                    Dim rptDoc As New crr7_rot

                    formatareIdentificatorAntet("Portret", "", "C7", LinieOptiuni, rptDoc)
                    formatareIdentificatorFooter("Portret", "", "C7", LinieOptiuni, rptDoc)
                    incarcaPozeImaginiInRapoarte(False, LinieOptiuni, rptDoc.sectiunePozaStampilaTrial.ReportObjects(0), rptDoc.spatiuStampila)

                    formatareCuloareLiniiRaport(rptDoc.ReportDefinition.Sections, rptDoc.Subreports, LinieOptiuni.Culoare_linii_tabel)

                    formatareCuloareLiniiSubraport(rptDoc.Subreports("_IdentificatorPortret.rpt"), LinieOptiuni.Culoare_linii_identificator, LinieOptiuni)
                    formatareCuloareLiniiSubraport(rptDoc.Subreports("_IdentificatorPortretSubsol.rpt"), LinieOptiuni.Culoare_linii_identificator, LinieOptiuni)
                    If _coduriDecont.Length > 0 Then
                        setTitluRaport(7, Chr(13) + Chr(10) + LinieOptiuni.TitluRaport, LinieOptiuni)

                    Else
                        If LinieOptiuni.RaportDeschis.ToLower.IndexOf("co") > -1 Then
                            setTitluRaport(7, Chr(13) + Chr(10) + "cumulat pe obiect", LinieOptiuni)
                        Else
                            If LinieOptiuni.RaportDeschis.ToLower.IndexOf("cp") > -1 Then
                                setTitluRaport(7, Chr(13) + Chr(10) + "cumulat pe proiect", LinieOptiuni)
                            Else
                                setTitluRaport(7, "", LinieOptiuni)

                            End If
                        End If
                    End If
                    formatareFontTextObject(rptDoc.ReportDefinition.Sections, rptDoc.Subreports, LinieOptiuni.Font_Tip, LinieOptiuni.Font_Size, _exportRaptDinDosRap, LinieOptiuni)

                    rptDoc.SetDataSource(_DSRap)
                    Return rptDoc


                End If
            End If
            Return Nothing
        End Get
    End Property

End Class
