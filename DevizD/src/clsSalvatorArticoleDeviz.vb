' Copies the articles, compound norms and direct resources of every estimate under a chosen
' structure and its sub-structures into the catalogue, under a chapter the user picks. salveaza
' drives the flow: it gathers the estimate codes and asks which categories to save and how to
' match existing entries. The fill methods then load the chosen categories into the shared tables,
' and the destination chapter is asked for. The Salvare methods then write from those tables
' inside one transaction, which commits only if every write succeeds. Option Compare Text makes
' the "L" checks below case-insensitive.
Option Compare Text

Public Class clsSalvatorArticoleDeviz
    ''' <summary>
    ''' Shared tables filled by the fill methods and read by the Salvare methods within one salveaza
    ''' call; each fill clears its own tables first.
    ''' </summary>
    Private Shared _ContinutNormaCompusa As New dsNormeCompuse.ContinutNormaCompusaDataTable
    Private Shared _dtArticole As New DataTable
    Private Shared _dtContinutArticole As New DataTable
    Private Shared _dtArticoleDirecte As New DataTable
    Private Shared _dtResurseDirecte As New DataTable

    Public Shared Sub salveaza(ByVal codStructura As Long)
        Dim sepCoduri As String = ", "
        Dim strCodStruct As String = codStructura.ToString
        Dim includeFinalSub_alfa As Boolean = False
        Dim includeFinalSub_num As Boolean = False
        ' The list starts with ", " and ends with the structure's own code, so the structure
        ' itself is always included together with its sub-structures.
        Dim codStruct_new As String = sepCoduri & GarneTo.Utilitare.UtilInv.getCoduriSubStructuri(strCodStruct, includeFinalSub_alfa, includeFinalSub_num, "") & ", " & codStructura.ToString
        GarneTo.Utilitare.Optim.stergeVirgulaInitiala(codStruct_new)
        ' The comma-separated codDeviz list is what every fill method puts inside IN (...).
        Dim codDeviz As String = getCoduriDeviz(codStruct_new)

        Dim frmConfigSalvare As New frmConfigurareSalvare

        ' Cancelling the configuration dialog ends the call without reading or writing anything.
        If frmConfigSalvare.ShowDialog = DialogResult.OK Then
            Dim CriteriuEchivalare_articole As frmConfigurareSalvare.enum_CriteriuEchivalare = frmConfigSalvare.CriteriuEchivalare_articole
            Dim CriteriuEchivalare_resurse As frmConfigurareSalvare.enum_CriteriuEchivalare = frmConfigSalvare.CriteriuEchivalare_resurse
            Dim CategoriiSalvare As List(Of frmConfigurareSalvare.enum_CategoriiSalvare) = frmConfigSalvare.CategoriiSalvare

            ' Reads run before the destination dialog and before the transaction opens.
            If CategoriiSalvare.Contains(frmConfigurareSalvare.enum_CategoriiSalvare.NormeCompuse) Then fillContinutNormeCompuse(codDeviz)
            If CategoriiSalvare.Contains(frmConfigurareSalvare.enum_CategoriiSalvare.Articole) Then fillContinutArticoleDeviz(codDeviz)
            If CategoriiSalvare.Contains(frmConfigurareSalvare.enum_CategoriiSalvare.ResurseDirecte) Then fillContinutResurseDirecte(codDeviz)

            ' Long.MinValue is the sentinel for a cancelled chapter dialog, so nothing is written
            ' in that case.
            Dim codCapitolDest As Long = codCapitolDestinatie()

            If codCapitolDest <> Long.MinValue Then
                Dim cnx As New SqlClient.SqlConnection(GarneTo.Utilitare.utilDB.dataBaseConnectionString)
                cnx.Open()

                Dim cmmTrans As SqlClient.SqlTransaction = cnx.BeginTransaction
                Dim cmm As New SqlClient.SqlCommand(String.Empty, cnx, cmmTrans)
                ' The command timeout is given the connection timeout value, so long writes are
                ' not cut off at the command default.
                cmm.CommandTimeout = cnx.ConnectionTimeout

                Try
                    ' Compound norms are saved first, then articles with their recipes, then
                    ' direct resources, each only when its category is chosen.
                    If CategoriiSalvare.Contains(frmConfigurareSalvare.enum_CategoriiSalvare.NormeCompuse) Then SalvareNormeCompuse(codCapitolDest, CriteriuEchivalare_articole, CriteriuEchivalare_resurse, cmm)
                    If CategoriiSalvare.Contains(frmConfigurareSalvare.enum_CategoriiSalvare.Articole) Then SalvareArticole(codCapitolDest, CriteriuEchivalare_articole, CriteriuEchivalare_resurse, cmm)
                    ' Direct resources take no chapter code because they are saved only as
                    ' resources, not placed under articles.
                    If CategoriiSalvare.Contains(frmConfigurareSalvare.enum_CategoriiSalvare.ResurseDirecte) Then SalvareResurseDirecte(CriteriuEchivalare_resurse, cmm)

                    ' An exception from any Salvare call skips Commit, so the Finally block rolls
                    ' back every write made so far.
                    cmmTrans.Commit()
                    cnx.Close()
                    MessageBox.Show("Articolele s-au salvat cu succes!", "Informatie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Finally
                    Try
                        ' Runs after both success and failure; after a successful commit the
                        ' rollback throws, and the empty Catch ignores that.
                        cmmTrans.Rollback()
                    Catch
                    End Try

                    Try
                        cnx.Close()
                    Catch
                    End Try
                End Try
            End If
        End If
    End Sub

    ''' <summary>
    ''' Builds the comma-separated codDeviz list for the given structure codes; with no matching
    ''' estimate it returns an empty string.
    ''' </summary>
    Private Shared Function getCoduriDeviz(ByVal coduriStructuri As String) As String
        Dim strSql As String = "SELECT codDeviz FROM Deviz WHERE codStructura IN (" & coduriStructuri & ")"
        Dim dtDeviz As New DataTable

        GarneTo.Utilitare.utilDB.FillDataTable(strSql, dtDeviz)

        getCoduriDeviz = String.Empty

        For Each dr As DataRow In dtDeviz.Rows
            getCoduriDeviz &= ", " & dr("codDeviz").ToString
        Next

        GarneTo.Utilitare.Optim.stergeVirgulaInitiala(getCoduriDeviz)

        Return getCoduriDeviz
    End Function

    Private Shared Sub fillContinutNormeCompuse(ByVal coduriDeviz As String)
        _ContinutNormaCompusa.Clear()
        ' Structures with no estimates give an empty list, and IN () is not valid SQL.
        If String.IsNullOrEmpty(coduriDeviz) Then Return

        Dim dtNivele As New DataTable
        ' Gets the deepest Nivel of each estimate.
        Dim strSql As String = "SELECT codDeviz, MAX(Nivel) AS Nivel FROM GrupResursa WHERE GrupResursa.codDeviz IN (" & coduriDeviz & ") GROUP BY codDeviz"
        GarneTo.Utilitare.utilDB.FillDataTable(strSql, dtNivele)

        Dim codDevizConNivelMax2 As String
        codDevizConNivelMax2 = String.Empty
        ' Only estimates whose deepest level is exactly 2 get compound norms loaded; for example,
        ' estimate 7 at level 2 and estimate 9 at level 1 give the list "7".
        For Each dr As DataRow In dtNivele.Select("Nivel = 2")
            codDevizConNivelMax2 &= ", " & dr("codDeviz").ToString
        Next
        GarneTo.Utilitare.Optim.stergeVirgulaInitiala(codDevizConNivelMax2)

        If Not String.IsNullOrEmpty(codDevizConNivelMax2) Then
            ' The shared query for level 1 gets an extra filter that leaves out rows with tip 8.
            strSql = frmEditareNormaCompusa.getSqlsFillNormaCompusaDeviz(1, codDevizConNivelMax2) & vbCrLf & _
            "  " & vbTab & "WHERE " & vbCrLf & _
            "  " & vbTab & "        tip <> 8"
            GarneTo.Utilitare.utilDB.FillDataTable(strSql, _ContinutNormaCompusa)
        End If
    End Sub

    Private Shared Sub fillContinutArticoleDeviz(ByVal coduriDeviz As String)
        fillRetetaArticol(coduriDeviz, "A", _dtArticole, _dtContinutArticole)
    End Sub

    Private Shared Sub fillContinutResurseDirecte(ByVal coduriDeviz As String)
        fillRetetaArticol(coduriDeviz, "D", _dtArticoleDirecte, _dtResurseDirecte)
    End Sub


    ''' <summary>
    ''' Loads level-1 rows of one Tip ("A" for articles, "D" for direct resources) into
    ''' tabelArticole, then their recipe rows into tabelContinutArticole.
    ''' </summary>
    Private Shared Sub fillRetetaArticol(ByVal coduriDeviz As String, ByVal tip As String, ByVal tabelArticole As DataTable, ByVal tabelContinutArticole As DataTable)
        tabelArticole.Clear()
        tabelContinutArticole.Clear()
        If String.IsNullOrEmpty(coduriDeviz) Then Return

        ' ISNULL gives NumarPuncte 0 instead of DBNull, which lets adaugaArticolulCuTotCeContineEl
        ' receive it as a Decimal.
        Dim strSql As String = "SELECT     codDeviz, codGrupResursa, codSursa, Simbol, DenumireAlternativa AS Denumire, UM, ISNULL(NumarPuncte,0) As NumarPuncte, PozitieInDeviz" & vbCrLf & _
        "FROM         GrupResursa" & vbCrLf & _
        "WHERE     (codDeviz IN (" & coduriDeviz & ")) AND (Tip = '" & tip & "') AND (Nivel = 1)"
        GarneTo.Utilitare.utilDB.FillDataTable(strSql, tabelArticole)

        'determina coduriGrupResursa
        Dim codGrupResurse As String
        codGrupResurse = String.Empty
        Dim positiiInDeviz As String
        positiiInDeviz = String.Empty

        ' Two parallel lists are built, group codes and positions, which the recipe query receives
        ' together.
        For Each dr As DataRow In tabelArticole.Select
            codGrupResurse &= ", " & dr("codGrupResursa").ToString
            positiiInDeviz &= ", " & dr("PozitieInDeviz").ToString
        Next

        GarneTo.Utilitare.Optim.stergeVirgulaInitiala(codGrupResurse)
        GarneTo.Utilitare.Optim.stergeVirgulaInitiala(positiiInDeviz)

        ' With no level-1 rows both lists stay empty, and the recipe table is left cleared.
        If Not String.IsNullOrEmpty(codGrupResurse) AndAlso Not String.IsNullOrEmpty(positiiInDeviz) Then
            strSql = frmRetetaArticol.getSqls_RetetaDeviz(coduriDeviz, codGrupResurse, 1, positiiInDeviz)
            GarneTo.Utilitare.utilDB.FillDataTable(strSql, tabelContinutArticole)

            ' Pozitie is copied into PozitieOriginal for every recipe row whose Tip differs from
            ' valoareDefaultGreutateOre; rows of that Tip keep their PozitieOriginal.
            For Each dr As DataRow In tabelContinutArticole.Select("Tip <> " & frmRetetaArticol.valoareDefaultGreutateOre)
                dr("PozitieOriginal") = dr("Pozitie")
            Next
        End If
    End Sub


    ''' <summary>
    ''' Shows the save-as chapter picker with the symbol, name and UM panel hidden, and returns the
    ''' real node code of the chosen chapter.
    ''' </summary>
    Private Shared Function codCapitolDestinatie() As Long
        Dim _frm As frmIndicatoare = frmIndicatoare.getInstanceSaveAs(GarneTo.Utilitare.utilEdDev.TipSalvareIndicatoareCa.ARTICOLE, Nothing, 0, Nothing)
        _frm.VizibilPanSimbolDenumireUM = False

        If _frm.ShowDialog = DialogResult.OK Then
            Return frmIndicatoare.codNodReal(_frm._codCapitolTree)
        End If

        Return Long.MinValue
    End Function

    Private Shared Sub SalvareNormeCompuse(ByVal codCapitolParinte As Long, ByVal criteriuEchivalare As frmConfigurareSalvare.enum_CriteriuEchivalare, ByVal criteriuEchivalare_resurse As frmConfigurareSalvare.enum_CriteriuEchivalare, ByRef cmm As SqlClient.SqlCommand)
        ' The Sursa column check guards the Select filter; rows with any other Sursa than 'NC' are
        ' skipped.
        If _ContinutNormaCompusa.Columns.Contains("Sursa") Then
            For Each dr As dsNormeCompuse.ContinutNormaCompusaRow In _ContinutNormaCompusa.Select("Sursa = 'NC'")
                Dim _drNormaCompusaDeviz As DevizD.dsNormeCompuse.ContinutNormaCompusaRow = dr

                'Caut/Creez varianta
                Dim resAdaug As Boolean = frmEditareNormaCompusa.existaParinte(_drNormaCompusaDeviz.codSursa, dr.Simbol, dr.Denumire, dr(_ContinutNormaCompusa.UMColumn.ColumnName).ToString, GarneTo.Utilitare.enum_TipResursaSelectat.NormaCompusa, criteriuEchivalare, cmm)

                ' A compound norm is created, with its content, only when existaParinte returns
                ' False for it under the chosen matching criterion.
                If Not resAdaug Then
                    addNormaCompusa(dr, codCapitolParinte, cmm)

                    'Caut/Creez continutul variantei
                    frmEditareNormaCompusa.SalvareContinutNC(_ContinutNormaCompusa, dr.codDeviz, dr.codNormaCompusa, dr.PozitieInDeviz, dr.codSursa, criteriuEchivalare, criteriuEchivalare_resurse, cmm, frmEditareNormaCompusa.TipSursaEditorNC.Deviz)
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Creates a new article under the chapter through checkAddArticol, then a NormaCompusa row
    ''' that reuses the source code as codNormaCompusa.
    ''' </summary>
    Private Shared Sub addNormaCompusa(ByRef dr As dsNormeCompuse.ContinutNormaCompusaRow, ByVal codCapitolParinte As Long, ByRef cmm As SqlClient.SqlCommand)
        'Creaza articolul
        Dim codArt As Long = frmIndicatoare.checkAddArticol(codCapitolParinte, cmm)

        'Creaza varianta asociata articolului
        Dim strSqlInsert As String = "INSERT INTO NormaCompusa" & vbCrLf & _
                "                      (codArticol, codNormaCompusa, Denumire, Simbol, Um)" & vbCrLf & _
                                "VALUES     (" & codArt & "," & dr.codSursa & ",'" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(dr.Denumire, True) & "','" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(dr.Simbol, True) & "','" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(dr(_ContinutNormaCompusa.UMColumn.ColumnName).ToString, True) & "')"
        GarneTo.Utilitare.utilDB.executeNonQuery(strSqlInsert, cmm)
    End Sub


    ''' <summary>
    ''' For each level-1 article, saves its resources; when the article is new it is also created,
    ''' and each resource is linked to it in the recipe.
    ''' </summary>
    Private Shared Sub SalvareArticole(ByVal codCapitolParinte As Long, ByVal criteriuEchivalare As frmConfigurareSalvare.enum_CriteriuEchivalare, ByVal criteriuEchivalare_resurse As frmConfigurareSalvare.enum_CriteriuEchivalare, ByRef cmm As SqlClient.SqlCommand)
        For Each dr As DataRow In _dtArticole.Select
            Dim codSursa As Long = GarneTo.Utilitare.Optim.getLongValue(dr("codSursa"))
            Dim existaPoz As Boolean = frmEditareNormaCompusa.existaParinte(codSursa, dr("Simbol").ToString, dr("Denumire").ToString, dr("UM").ToString, GarneTo.Utilitare.enum_TipResursaSelectat.Articol, criteriuEchivalare, cmm)
            ' The normalized code is written back to the row, and the link call further down reads
            ' it from there.
            dr("codSursa") = codSursa

            If Not existaPoz Then
                adaugaArticolulCuTotCeContineEl(codCapitolParinte, codSursa, dr("Denumire").ToString, dr("Simbol").ToString, dr("UM").ToString, dr("NumarPuncte"), cmm)
                ' Recipe rows belong to an article when all three keys match; for example,
                ' codDeviz 12, codGrupResursa 40 and PozitieInDeviz 3 give "codDeviz = 12 AND
                ' codGrupResursa = 40 AND PozitieInDeviz = 3".
                Dim filtruRenglon As String = "codDeviz = " & dr("codDeviz").ToString & " AND " & vbCrLf & _
                                              "codGrupResursa = " & dr("codGrupResursa").ToString & " AND " & vbCrLf & _
                                              "PozitieInDeviz = " & dr("PozitieInDeviz").ToString

                For Each dRenglonContinut As DataRow In _dtContinutArticole.Select(filtruRenglon)
                    SalvareResursa(dRenglonContinut, criteriuEchivalare_resurse, cmm)

                    ' Rows with Sursa "L" are saved as resources but never added to the article's
                    ' recipe.
                    If dRenglonContinut("Sursa").ToString <> "L" Then
                        adaugaLinkArticolResursa(GarneTo.Utilitare.Optim.getLongValue(dr("codSursa")), dRenglonContinut, cmm)
                    End If
                Next
            Else
                ' For an article that already matches, its resources are still saved, but no
                ' recipe links are added.
                Dim filtruRenglon As String = "codDeviz = " & dr("codDeviz").ToString & " AND " & vbCrLf & _
                              "codGrupResursa = " & dr("codGrupResursa").ToString & " AND " & vbCrLf & _
                              "PozitieInDeviz = " & dr("PozitieInDeviz").ToString

                For Each dRenglonContinut As DataRow In _dtContinutArticole.Select(filtruRenglon)
                    SalvareResursa(dRenglonContinut, criteriuEchivalare_resurse, cmm)
                Next
            End If
        Next
    End Sub

    ''' <summary>
    ''' Creates the article in the chapter, then its Variante row carrying the source code as
    ''' codVarianta; NumarPuncte goes through VirgulaInPunctDec before it is put into the SQL text.
    ''' </summary>
    Private Shared Sub adaugaArticolulCuTotCeContineEl(ByVal codCapitolParinte As Long, ByVal codVarianta As Long, ByVal Denumire As String, ByVal Simbol As String, ByVal UM As String, ByVal NumarPuncte As Decimal, ByRef cmm As SqlClient.SqlCommand)
        'Creaza articolul
        Dim codArt As Long = frmIndicatoare.checkAddArticol(codCapitolParinte, cmm)

        'Creaza varianta asociata articolului
        Dim strSqlInsert As String = "INSERT INTO Variante" & vbCrLf & _
                "                      (codArticol, codVarianta, Denumire, Simbol, Um, NumarPuncte)" & vbCrLf & _
                                "VALUES     (" & codArt & "," & codVarianta & ",'" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(Denumire, True) & "','" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(Simbol, True) & "','" & GarneTo.Utilitare.utilDB.OptimizareStrForSql(UM, True) & "'," & GarneTo.Utilitare.utilDB.VirgulaInPunctDec(NumarPuncte) & ")"
        GarneTo.Utilitare.utilDB.executeNonQuery(strSqlInsert, cmm)
    End Sub

    ''' <summary>
    ''' Reads the three position keys from the recipe row, lets getInfResursa fill the Resursa
    ''' object, then writes it with adaugaResursa under the same criterion.
    ''' </summary>
    Private Shared Sub adaugaResursa(ByVal drReteta As DataRow, ByVal criteriuEchivalare As frmConfigurareSalvare.enum_CriteriuEchivalare, ByRef cmm As SqlClient.SqlCommand)
        Dim resResursa As New frmRetetaArticol.Resursa

        Dim codDeviz As Long = GarneTo.Utilitare.Optim.getLongValue(drReteta("codDeviz"))
        Dim codGrupResursa As Long = GarneTo.Utilitare.Optim.getLongValue(drReteta("codGrupResursa"))
        Dim PozitieInDeviz As Long = GarneTo.Utilitare.Optim.getLongValue(drReteta("PozitieInDeviz"))

        frmRetetaArticol.getInfResursa(resResursa, drReteta, codDeviz, codGrupResursa, PozitieInDeviz, cmm)
        frmRetetaArticol.adaugaResursa(drReteta, resResursa, codDeviz, codGrupResursa, PozitieInDeviz, criteriuEchivalare, cmm)
    End Sub

    ''' <summary>
    ''' Links the resource to the variant through InsertIntoReteta, naming "codSursa" as the column
    ''' that holds the resource code.
    ''' </summary>
    Private Shared Sub adaugaLinkArticolResursa(ByVal codVarianta As Long, ByVal drReteta As DataRow, ByRef cmm As SqlClient.SqlCommand)
        frmRetetaArticol.InsertIntoReteta(codVarianta, drReteta, "codSursa", cmm)
    End Sub

    Private Shared Sub SalvareResurseDirecte(ByVal criteriuEchivalare As frmConfigurareSalvare.enum_CriteriuEchivalare, ByRef cmm As SqlClient.SqlCommand)
        For Each dr As DataRow In _dtResurseDirecte.Select
            SalvareResursa(dr, criteriuEchivalare, cmm)
        Next
    End Sub

    ''' <summary>
    ''' Matches a resource by codEx, Denumire, UM and its Tip value, and adds it only when
    ''' existaParinte returns False.
    ''' </summary>
    Private Shared Sub SalvareResursa(ByVal dr As DataRow, ByVal criteriuEchivalare As frmConfigurareSalvare.enum_CriteriuEchivalare, ByRef cmm As SqlClient.SqlCommand)
        Dim codSursa As Long = GarneTo.Utilitare.Optim.getLongValue(dr("codSursa"))
        Dim existaPoz As Boolean = frmEditareNormaCompusa.existaParinte(codSursa, dr("codEx").ToString, dr("Denumire").ToString, dr("UM").ToString, CLng(dr("Tip")), criteriuEchivalare, cmm)
        dr("codSursa") = codSursa

        If Not existaPoz Then
            adaugaResursa(dr, criteriuEchivalare, cmm)

            ' For "L" rows, the estimate's own Resursa row, matched by codResursa and codDeviz, is
            ' then pointed at the normalized source code.
            If dr("Sursa").ToString = "L" Then
                Dim strSqlSetValori As String = " UPDATE Resursa SET codSursa=" & codSursa & " WHERE codResursa=" & dr("codResursa").ToString & " AND codDeviz=" & dr("codDeviz").ToString
                Dim lin As Integer
                lin = GarneTo.Utilitare.utilDB.executeNonQuery(strSqlSetValori, cmm)
            End If
        End If
    End Sub

End Class
