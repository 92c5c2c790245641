' Copies a chosen set of indicator chapters, with everything they reach, between the SQL Server
' database and a DataSet, in both directions. Exporta starts from the selected chapter codes and
' follows them through articles, compound norms, variants, resource lists and resources into 29
' DataTables. It keeps the intermediate key sets in physical helper tables and archives the
' DataTables only when every query succeeded. Importa bulk-loads such a DataSet into uniquely
' named staging tables and records each live-table-to-staging-table name pair in one dictionary.
' Then, in a single transaction, it prunes the staging tables to the selection, optionally
' renumbers clashing codes and inserts missing rows, parents before children. Existing rows are
' overwritten, asked about or left, depending on the chosen treatment.
Option Compare Text

Imports GarneTo.Utilitare

''' <summary>
''' Every member is Shared and the class keeps no state between calls; each export or import builds
''' its own connection, DataTables and helper tables and passes them from method to method as
''' arguments.
''' </summary>
Public Class ImportExportIndicatoare
    ''' <summary>
    ''' Step total sent with every export progress report; the last report of the export passes it
    ''' again in the step position, so the receiver sees the run as complete.
    ''' </summary>
    Private Const maxPasiExport As Integer = 32
    ''' <summary>
    ''' Everything runs on one connection that is never opened here; SqlDataAdapter.Fill opens and
    ''' closes a closed connection by itself. The archive is written from the Finally block, but
    ''' only when continua shows that every query succeeded.
    ''' </summary>
    Public Shared Sub Exporta(ByRef bgw As System.ComponentModel.BackgroundWorker, _
                       ByVal cale As String, _
                       ByVal coduriColectii As String, _
                       ByVal coduriCapitole As String)
        ' Each DataTable is named after its source table, and these names travel into the archived
        ' DataSet. On import, incarcaTabelTemporar looks tables up in the DataSet by exactly these
        ' names and uses the same text as the live table name in its SELECT INTO, so renaming one
        ' here breaks a later import of the archive.
        Dim dt As New DataTable("ColectiiIndicatoare")
        Dim ti As New DataTable("Indicatoare")
        Dim ts As New DataTable("Capitole")
        Dim artic As New DataTable("Articole")
        Dim vari As New DataTable("Variante")
        Dim nc As New DataTable("NormaCompusa")
        Dim pnc As New DataTable("ParametriiNC")
        Dim lncv As New DataTable("Link_NormaCompusa_Variante")
        Dim lncm As New DataTable("Link_NormaCompusa_Material")
        Dim lncman As New DataTable("Link_NormaCompusa_Manopera")
        Dim lncu As New DataTable("Link_NormaCompusa_Utilaj")
        Dim lnct As New DataTable("Link_NormaCompusa_Transport")
        Dim lv As New DataTable("Link_Variante_Material")
        Dim lvm As New DataTable("Link_Variante_Manopera")
        Dim lvu As New DataTable("Link_Variante_Utilaj")
        Dim lvt As New DataTable("Link_Variante_Transport")
        Dim lvlr As New DataTable("Link_Variante_ListaResurse")
        Dim lr As New DataTable("ListaResurse")
        Dim llr_m As New DataTable("Link_ListaResurse_Material")
        Dim llr_u As New DataTable("Link_ListaResurse_Utilaj")
        Dim llr_mn As New DataTable("Link_ListaResurse_Manopera")
        Dim llr_t As New DataTable("Link_ListaResurse_Transport")
        Dim mat As New DataTable("MaterialTehnologic")
        Dim mn As New DataTable("Manopera")
        Dim utl As New DataTable("Utilaj")
        Dim trn As New DataTable("Transport")
        Dim lmt As New DataTable("Link_MaterialTehnologic_CPSA")
        Dim lmc As New DataTable("Link_Manopera_COR")
        ' Filled last from the live Versiune table, so the archive carries the source database's
        ' Versiune row next to the exported data.
        Dim dtv As New DataTable("Versiune")

        ' Becomes True only as the last statement of the Try, after the helper tables are dropped.
        ' Any exception before that leaves it False, and the Finally block then skips the archive
        ' and the success message.
        Dim continua As Boolean = False
        Try
            ' A single connection serves every read and every helper-table statement; it is handed
            ' to utilDB, to getNumeTabelTMP and to the adapter, and this method never opens it
            ' itself.
            Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
            ' Starts as Nothing and is created at the ColectiiIndicatoare step. Every later
            ' FillDataTable call reuses it by swapping its CommandText, so that step must stay the
            ' first read.
            Dim da As SqlClient.SqlDataAdapter = Nothing
            ' Returns a name of the form CapitoleCoduriTmpN that is not yet in sys.tables. The
            ' SELECT INTO below creates a permanent table under that name, with no # prefix, which
            ' is why it needs a free name and an explicit drop at the end.
            Dim numeTmpCapitole As String = getNumeTabelTMP("CapitoleCoduriTmp", cnn)
            ' Copies the keys of the selected chapters into the helper table, and every selection
            ' below starts from it. coduriCapitole passes through listaCoduri first, so ' 3, 7'
            ' becomes '3,7' and a non-numeric code throws before any SQL runs. An empty string
            ' yields IN (), which SQL Server rejects, so the export ends in the Catch.
            utilDB.executeNonQuery("SELECT     codIndicator, codCapitol INTO " & numeTmpCapitole & vbCrLf & _
                                   "FROM         Capitole" & vbCrLf & _
                                   "WHERE     (codCapitol IN (" & listaCoduri(coduriCapitole) & "))", cnn)

            ' The percent argument is always 1; maxPasiExport and the step number travel in the
            ' state object instead. The steps used are 1 to 26, then 30, then maxPasiExport.
            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 1, "Export ColectiiIndicatoare..."))
            ' A collection is kept when it owns an indicator of a selected chapter, or an
            ' indicator reached by the cross-reference path. That path runs from a selected
            ' chapter to its articles, their compound norms, the variants those norms link to,
            ' those variants' articles, their chapters and finally their indicators. The
            ' indicator, chapter and article selections below walk the same path, each stopping
            ' one join earlier than the one before.
            Dim selectColectiiIndicatoare As String = _
                                "SELECT DISTINCT I.codColectie" & vbCrLf & _
                                "FROM         Indicatoare AS I INNER JOIN" & vbCrLf & _
                                "                      " & numeTmpCapitole & " AS C ON I.codIndicator = C.codIndicator" & vbCrLf & _
                                "   UNION   " & vbCrLf & _
                                "SELECT DISTINCT IV.codColectie" & vbCrLf & _
                                "FROM         " & numeTmpCapitole & " AS C INNER JOIN" & vbCrLf & _
                                "                      Articole AS ANC ON C.codCapitol = ANC.codCapitol INNER JOIN" & vbCrLf & _
                                "                      NormaCompusa AS NC ON ANC.codArticol = NC.codArticol INNER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Variante AS LNCV ON NC.codNormaCompusa = LNCV.codNormaCompusa INNER JOIN" & vbCrLf & _
                                "                      Variante AS V ON LNCV.codVarianta = V.codVarianta INNER JOIN" & vbCrLf & _
                                "                      Articole AS AV ON V.codArticol = AV.codArticol INNER JOIN" & vbCrLf & _
                                "                      Capitole AS CV ON AV.codCapitol = CV.codCapitol INNER JOIN" & vbCrLf & _
                                "                      Indicatoare AS IV ON CV.codIndicator = IV.codIndicator"

            ' Creating the adapter with this query also creates the SelectCommand that
            ' FillDataTable rewrites for every later table.
            da = New SqlClient.SqlDataAdapter("SELECT S.* FROM ColectiiIndicatoare As S WHERE S.codColectie IN (" & selectColectiiIndicatoare & ")", cnn)
            da.Fill(dt)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 2, "Export Indicatoare..."))
            Dim selectIndicatoare As String = _
                                "SELECT DISTINCT codIndicator" & vbCrLf & _
                                "FROM         " & numeTmpCapitole & " AS C" & vbCrLf & _
                                "	UNION" & vbCrLf & _
                                "SELECT DISTINCT CV.codIndicator" & vbCrLf & _
                                "FROM         " & numeTmpCapitole & " AS C INNER JOIN" & vbCrLf & _
                                "                      Articole AS ANC ON C.codCapitol = ANC.codCapitol INNER JOIN" & vbCrLf & _
                                "                      NormaCompusa AS NC ON ANC.codArticol = NC.codArticol INNER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Variante AS LNCV ON NC.codNormaCompusa = LNCV.codNormaCompusa INNER JOIN" & vbCrLf & _
                                "                      Variante AS V ON LNCV.codVarianta = V.codVarianta INNER JOIN" & vbCrLf & _
                                "                      Articole AS AV ON V.codArticol = AV.codArticol INNER JOIN" & vbCrLf & _
                                "                      Capitole AS CV ON AV.codCapitol = CV.codCapitol"

            ' Rows are appended to ti, which starts empty, so it ends up holding exactly the
            ' selected and cross-referenced indicators, each once because of the IN filter.
            FillDataTable("SELECT I.* FROM Indicatoare As I WHERE I.codIndicator IN (" & selectIndicatoare & ")", da, ti)

            'Adaug Filtrul pentru analiza de cost in indicatoarele exportate
            For Each dr As DataRow In ti.Select("BifaFiltru IS NULL")
                ' Only the in-memory copy changes: no adapter Update is ever called, so the
                ' database keeps its NULLs while the archive carries True. Indicators whose
                ' BifaFiltru is already False stay False in the archive.
                dr.Item("BifaFiltru") = True
            Next

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 3, "Export Capitole..."))
            ' Chapters to export are the selected ones plus those holding the articles of variants
            ' linked from the selected chapters' compound norms. The second branch can add
            ' chapters outside the selection, so the archive also holds the chapters of every
            ' linked variant.
            Dim selectCapitole As String = _
                                "SELECT     codCapitol" & vbCrLf & _
                                "FROM         " & numeTmpCapitole & " AS C" & vbCrLf & _
                                "	UNION" & vbCrLf & _
                                "SELECT DISTINCT AV.codCapitol" & vbCrLf & _
                                "FROM         " & numeTmpCapitole & " AS C INNER JOIN" & vbCrLf & _
                                "                      Articole AS ANC ON C.codCapitol = ANC.codCapitol INNER JOIN" & vbCrLf & _
                                "                      NormaCompusa AS NC ON ANC.codArticol = NC.codArticol INNER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Variante AS LNCV ON NC.codNormaCompusa = LNCV.codNormaCompusa INNER JOIN" & vbCrLf & _
                                "                      Variante AS V ON LNCV.codVarianta = V.codVarianta INNER JOIN" & vbCrLf & _
                                "                      Articole AS AV ON V.codArticol = AV.codArticol"

            FillDataTable("SELECT S.* FROM Capitole As S WHERE S.codCapitol IN (" & selectCapitole & ")", da, ts)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 4, "Export Articole..."))
            ' Articles are those of the selected chapters plus the articles that own variants
            ' linked from those chapters' compound norms.
            Dim selectArticole As String = _
                                "SELECT     A.codArticol" & vbCrLf & _
                                "FROM         " & numeTmpCapitole & " AS C INNER JOIN" & vbCrLf & _
                                "                      Articole AS A ON C.codCapitol = A.codCapitol" & vbCrLf & _
                                "	UNION" & vbCrLf & _
                                "SELECT DISTINCT V.codArticol" & vbCrLf & _
                                "FROM         " & numeTmpCapitole & " AS C INNER JOIN" & vbCrLf & _
                                "                      Articole AS ANC ON C.codCapitol = ANC.codCapitol INNER JOIN" & vbCrLf & _
                                "                      NormaCompusa AS NC ON ANC.codArticol = NC.codArticol INNER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Variante AS LNCV ON NC.codNormaCompusa = LNCV.codNormaCompusa INNER JOIN" & vbCrLf & _
                                "                      Variante AS V ON LNCV.codVarianta = V.codVarianta"

            FillDataTable("SELECT A.* FROM Articole AS A WHERE A.codArticol IN (" & selectArticole & ")", da, artic)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 5, "Export Variante..."))
            ' Variants are those of articles in the selected chapters plus every variant linked
            ' from those chapters' compound norms. Through the VarianteTmp helper table, this set
            ' also drives the variant link, resource list and resource steps.
            Dim selectVariante As String = _
                                "SELECT     V.codVarianta" & vbCrLf & _
                                "FROM         " & numeTmpCapitole & " AS C INNER JOIN" & vbCrLf & _
                                "                      Articole AS A ON C.codCapitol = A.codCapitol INNER JOIN" & vbCrLf & _
                                "                      Variante AS V ON A.codArticol = V.codArticol" & vbCrLf & _
                                "	UNION" & vbCrLf & _
                                "SELECT DISTINCT LNCV.codVarianta" & vbCrLf & _
                                "FROM         " & numeTmpCapitole & " AS C INNER JOIN" & vbCrLf & _
                                "                      Articole AS ANC ON C.codCapitol = ANC.codCapitol INNER JOIN" & vbCrLf & _
                                "                      NormaCompusa AS NC ON ANC.codArticol = NC.codArticol INNER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Variante AS LNCV ON NC.codNormaCompusa = LNCV.codNormaCompusa"

            ' The chosen variants are stored once in a helper table because many later queries
            ' join to them; without it each of those queries would have to repeat the whole nested
            ' selection.
            Dim numeVariante As String = getNumeTabelTMP("VarianteTmp", cnn)
            utilDB.executeNonQuery(" SELECT V.* INTO " & numeVariante & " FROM Variante As V WHERE V.codVarianta IN (" & selectVariante & ")", _
                              cnn)
            ' Reads the full variant rows back through the helper table, so vari holds exactly the
            ' rows stored in it.
            FillDataTable("SELECT V.* FROM Variante As V INNER JOIN " & numeVariante & " AS VT ON V.codVarianta = VT.codVarianta", da, vari)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 6, "Export Norme compuse..."))

            ' Helper table for the chosen compound norms; ParametriiNC, the five norm link tables
            ' and the three-source resource queries all join to it.
            Dim numeNormaCompusa As String = getNumeTabelTMP("NormaCompusaTmp", cnn)

            Dim selectNormaCompusa As String
            ' Both branches select compound norms whose article lies in a selected chapter and
            ' differ only in alias, so UNION returns that single set without duplicates. Unlike
            ' variants, norms are never pulled in from cross-referenced articles.
            selectNormaCompusa = "SELECT     NC.codNormaCompusa" & vbCrLf & _
                                  "FROM         " & numeTmpCapitole & " AS C INNER JOIN" & vbCrLf & _
                                  "                      Articole AS A ON C.codCapitol = A.codCapitol INNER JOIN" & vbCrLf & _
                                  "                      NormaCompusa AS NC ON A.codArticol = NC.codArticol" & vbCrLf & _
                                  "	UNION" & vbCrLf & _
                                  "SELECT     NC.codNormaCompusa" & vbCrLf & _
                                  "FROM         " & numeTmpCapitole & " AS C INNER JOIN" & vbCrLf & _
                                  "                      Articole AS ANC ON C.codCapitol = ANC.codCapitol INNER JOIN" & vbCrLf & _
                                  "                      NormaCompusa AS NC ON ANC.codArticol = NC.codArticol"

            utilDB.executeNonQuery("SELECT NC.* INTO " & numeNormaCompusa & " FROM NormaCompusa As NC WHERE NC.codNormaCompusa IN (" & selectNormaCompusa & ")", _
                              cnn)
            ' Norm rows are read back through the helper table, as with the variants.
            FillDataTable("SELECT NC.* FROM NormaCompusa As NC INNER JOIN " & numeNormaCompusa & " AS NCT ON NC.codNormaCompusa = NCT.codNormaCompusa", da, nc)
            ' Parameters are taken only for norms in the helper table, so they always belong to an
            ' exported norm.
            FillDataTable("SELECT     PNC.*" & vbCrLf & _
                          "FROM         " & numeNormaCompusa & " AS NC INNER JOIN" & vbCrLf & _
                          "                      ParametriiNC AS PNC ON NC.codNormaCompusa = PNC.codNormaCompusa", da, pnc)

            ' Steps 7 to 11 share one message; each of them exports one link table of the chosen
            ' norms, joined through the norm helper table.
            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 7, "Export Norme compuse..."))
            FillDataTable("SELECT     LNCV.*" & vbCrLf & _
                          "FROM         Link_NormaCompusa_Variante AS LNCV INNER JOIN" & vbCrLf & _
                          "                      " & numeNormaCompusa & " AS NC ON LNCV.codNormaCompusa = NC.codNormaCompusa", da, lncv)
            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 8, "Export Norme compuse..."))
            FillDataTable("SELECT     LNCM.*" & vbCrLf & _
                          "FROM         " & numeNormaCompusa & " AS NC INNER JOIN" & vbCrLf & _
                          "                      Link_NormaCompusa_Material AS LNCM ON NC.codNormaCompusa = LNCM.CodNormaCompusa", da, lncm)
            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 9, "Export Norme compuse..."))
            FillDataTable("SELECT     LNCM.*" & vbCrLf & _
                          "FROM         " & numeNormaCompusa & " AS NC INNER JOIN" & vbCrLf & _
                          "                      Link_NormaCompusa_Manopera AS LNCM ON NC.codNormaCompusa = LNCM.codNormaCompusa", da, lncman)
            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 10, "Export Norme compuse..."))
            FillDataTable("SELECT     LNCU.*" & vbCrLf & _
                          "FROM         " & numeNormaCompusa & " AS NC INNER JOIN" & vbCrLf & _
                          "                      Link_NormaCompusa_Utilaj AS LNCU ON NC.codNormaCompusa = LNCU.codNormaCompusa", da, lncu)
            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 11, "Export Norme compuse..."))
            FillDataTable("SELECT     LNCT.*" & vbCrLf & _
                          "FROM         " & numeNormaCompusa & " AS NC INNER JOIN" & vbCrLf & _
                          "                      Link_NormaCompusa_Transport AS LNCT ON NC.codNormaCompusa = LNCT.CodNormaCompusa", da, lnct)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 12, "Export LinkVarianteMaterial..."))
            ' The five variant link tables are filtered through the variant helper table, so they
            ' cover both the directly chosen and the cross-referenced variants.
            FillDataTable("SELECT L.* FROM Link_Variante_Material As L INNER JOIN " & numeVariante & " As DV ON L.codVarianta=DV.codVarianta", da, lv)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 13, "Export LinkVarianteManopera..."))
            FillDataTable("SELECT L.* FROM Link_Variante_Manopera As L INNER JOIN " & numeVariante & " As DV ON L.codVarianta=DV.codVarianta", da, lvm)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 14, "Export LinkVarianteUtilaj..."))
            FillDataTable("SELECT L.* FROM Link_Variante_Utilaj As L INNER JOIN " & numeVariante & " As DV ON L.codVarianta=DV.codVarianta", da, lvu)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 15, "Export LinkVarianteTransport..."))
            FillDataTable("SELECT L.* FROM Link_Variante_Transport As L INNER JOIN " & numeVariante & " As DV ON L.codVarianta=DV.codVarianta", da, lvt)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 16, "Export LinkVarianteListaResurse..."))
            FillDataTable("SELECT L.* FROM Link_Variante_ListaResurse As L INNER JOIN " & numeVariante & " As DV ON L.codVarianta=DV.codVarianta", da, lvlr)


            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 17, "Export ListaResurse..."))
            ' One row per resource list: a list linked from several chosen variants appears
            ' several times in the join, and GROUP BY with MAX collapses those copies into one
            ' row.
            FillDataTable("SELECT MAX(L.codEx), L.codListaResurse, MAX(L.Denumire), MAX(L.Tip), MAX(L.UM) " & vbCrLf & _
                                "FROM ListaResurse As L INNER JOIN Link_Variante_ListaResurse As DLR  ON L.codListaResurse=DLR.codListaResurse " & vbCrLf & _
                                "INNER JOIN " & numeVariante & " As V ON DLR.codVarianta=V.codVarianta GROUP BY L.codListaResurse", da, lr)

            ' Unlike lr, this helper table keeps every joined row, duplicates included. If list 4
            ' is linked from variants 10 and 11, it appears twice here, and each of its link rows
            ' is exported twice by the four joins below. The import's grouped inserts for those
            ' link tables then fold such repeats.
            Dim numeListaResurse As String = getNumeTabelTMP("ListaResurseTmp", cnn)
            utilDB.executeNonQuery("SELECT L.*" & vbCrLf & _
                                   "INTO " & numeListaResurse & vbCrLf & _
                                   "FROM ListaResurse As L INNER JOIN Link_Variante_ListaResurse As DLR  ON L.codListaResurse=DLR.codListaResurse" & vbCrLf & _
                                   "INNER JOIN " & numeVariante & " As V ON DLR.codVarianta=V.codVarianta", _
                                       cnn)
            ' The four list link tables are filtered through the list helper table, so they follow
            ' exactly the lists reachable from chosen variants.
            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 18, "Export LinkListaResurseMaterial..."))
            FillDataTable("SELECT L.* FROM Link_ListaResurse_Material As L INNER JOIN " & numeListaResurse & " As DLi ON L.codListaResurse=DLi.codListaResurse ", da, llr_m)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 19, "Export LinkListaResurseUtilaj..."))
            FillDataTable("SELECT L.* FROM Link_ListaResurse_Utilaj As L INNER JOIN " & numeListaResurse & " As DLi ON L.codListaResurse=DLi.codListaResurse ", da, llr_u)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 20, "Export LinkListaResurseManopera..."))
            FillDataTable("SELECT L.* FROM Link_ListaResurse_Manopera As L INNER JOIN " & numeListaResurse & " As DLi ON L.codListaResurse=DLi.codListaResurse ", da, llr_mn)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 21, "Export LinkListaResurseTransport..."))
            FillDataTable("SELECT L.* FROM Link_ListaResurse_Transport As L INNER JOIN " & numeListaResurse & " As DLi ON L.codListaResurse=DLi.codListaResurse ", da, llr_t)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 22, "Export MaterialTehnologic..."))
            ' Materials come from three sources: chosen variants, chosen lists and chosen norms.
            ' UNION drops rows that are identical in all ten inner columns, and GROUP BY
            ' codMaterial then collapses rows that still differ, taking MAX per column. Only six
            ' columns leave the subquery, so Index449New, Pret449New, Fraht and MonedaFraht are
            ' read but not exported.
            FillDataTable("SELECT     MAX(codEx) AS codEx, codMaterial, MAX(Denumire) AS Denumire, MAX(Greutate) AS Greutate, MAX(Pret449) AS Pret449, MAX(UM) AS UM" & vbCrLf & _
                          "FROM         (SELECT     M.codEx, M.codMaterial, M.Denumire, M.Greutate, M.Index449New, M.Pret449, M.Pret449New, M.UM, M.Fraht, M.MonedaFraht" & vbCrLf & _
                          "                       FROM          MaterialTehnologic AS M INNER JOIN" & vbCrLf & _
                          "                                              Link_Variante_Material AS LVM ON M.codMaterial = LVM.CodMaterial INNER JOIN" & vbCrLf & _
                          "                                              " & numeVariante & " AS V ON V.codVarianta = LVM.codVarianta" & vbCrLf & _
                          "                       UNION" & vbCrLf & _
                          "                       SELECT     M.codEx, M.codMaterial, M.Denumire, M.Greutate, M.Index449New, M.Pret449, M.Pret449New, M.UM, M.Fraht, M.MonedaFraht" & vbCrLf & _
                          "                       FROM         MaterialTehnologic AS M INNER JOIN" & vbCrLf & _
                          "                                             Link_ListaResurse_Material AS LLM ON M.codMaterial = LLM.codMaterial INNER JOIN" & vbCrLf & _
                          "                                             " & numeListaResurse & " AS LR ON LR.codListaResurse = LLM.codListaResurse" & vbCrLf & _
                          "                       UNION" & vbCrLf & _
                          "                       SELECT     M.codEx, M.codMaterial, M.Denumire, M.Greutate, M.Index449New, M.Pret449, M.Pret449New, M.UM, M.Fraht, M.MonedaFraht" & vbCrLf & _
                          "                       FROM         MaterialTehnologic AS M INNER JOIN" & vbCrLf & _
                          "                                             Link_NormaCompusa_Material AS LNCM ON M.codMaterial = LNCM.CodMaterial INNER JOIN" & vbCrLf & _
                          "                                             " & numeNormaCompusa & " AS NC ON LNCM.CodNormaCompusa = NC.codNormaCompusa) AS M" & vbCrLf & _
                          "GROUP BY codMaterial", da, mat)

            ' Holds the materials chosen by the query above, so that the CPSA links can later be
            ' limited to exported materials.
            Dim numeMaterial As String = getNumeTabelTMP("MaterialTehnologicTmp", cnn)
            ' This must stay in step with the grouped query above; if the two diverge, CPSA links
            ' are exported for materials that are not.
            utilDB.executeNonQuery("SELECT     MAX(codEx) AS codEx, codMaterial, MAX(Denumire) AS Denumire, MAX(Greutate) AS Greutate, MAX(Pret449) AS Pret449, MAX(UM) AS UM" & vbCrLf & _
                          "INTO            " & numeMaterial & vbCrLf & _
                          "FROM         (SELECT     M.codEx, M.codMaterial, M.Denumire, M.Greutate, M.Index449New, M.Pret449, M.Pret449New, M.UM, M.Fraht, M.MonedaFraht" & vbCrLf & _
                          "                       FROM          MaterialTehnologic AS M INNER JOIN" & vbCrLf & _
                          "                                              Link_Variante_Material AS LVM ON M.codMaterial = LVM.CodMaterial INNER JOIN" & vbCrLf & _
                          "                                              " & numeVariante & " AS V ON V.codVarianta = LVM.codVarianta" & vbCrLf & _
                          "                       UNION" & vbCrLf & _
                          "                       SELECT     M.codEx, M.codMaterial, M.Denumire, M.Greutate, M.Index449New, M.Pret449, M.Pret449New, M.UM, M.Fraht, M.MonedaFraht" & vbCrLf & _
                          "                       FROM         MaterialTehnologic AS M INNER JOIN" & vbCrLf & _
                          "                                             Link_ListaResurse_Material AS LLM ON M.codMaterial = LLM.codMaterial INNER JOIN" & vbCrLf & _
                          "                                             " & numeListaResurse & " AS LR ON LR.codListaResurse = LLM.codListaResurse" & vbCrLf & _
                          "                       UNION" & vbCrLf & _
                          "                       SELECT     MT.codEx, MT.codMaterial, MT.Denumire, MT.Greutate, MT.Index449New, MT.Pret449, MT.Pret449New, MT.UM, MT.Fraht, MT.MonedaFraht" & vbCrLf & _
                          "                       FROM         MaterialTehnologic AS MT INNER JOIN" & vbCrLf & _
                          "                                             Link_NormaCompusa_Material AS LNCM ON MT.codMaterial = LNCM.CodMaterial INNER JOIN" & vbCrLf & _
                          "                                             " & numeNormaCompusa & " AS NC ON LNCM.CodNormaCompusa = NC.codNormaCompusa) AS M" & vbCrLf & _
                          "GROUP BY codMaterial", cnn)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 23, "Export Manopera..."))
            ' Labour follows the material pattern: three link sources merged by UNION, grouped by
            ' code with MAX per column, and only the outer five columns exported.
            FillDataTable("SELECT     MAX(codEx) AS codEx, codManopera, MAX(Denumire) AS Denumire, MAX(Pret449) AS Pret449, MAX(UM) AS UM" & vbCrLf & _
                          "FROM         (SELECT     M.codEx, M.codManopera, M.Denumire, M.Pret449, M.UM" & vbCrLf & _
                          "                       FROM          Manopera AS M INNER JOIN" & vbCrLf & _
                          "                                              Link_Variante_Manopera AS LVM ON M.codManopera = LVM.codManopera INNER JOIN" & vbCrLf & _
                          "                                              " & numeVariante & " AS V ON V.codVarianta = LVM.codVarianta" & vbCrLf & _
                          "                       UNION" & vbCrLf & _
                          "                       SELECT     M.codEx, M.codManopera, M.Denumire, M.Pret449, M.UM" & vbCrLf & _
                          "                       FROM         Manopera AS M INNER JOIN" & vbCrLf & _
                          "                                             Link_ListaResurse_Manopera AS LLM ON M.codManopera = LLM.codManopera INNER JOIN" & vbCrLf & _
                          "                                             " & numeListaResurse & " AS LR ON LR.codListaResurse = LLM.codListaResurse" & vbCrLf & _
                          "                       UNION" & vbCrLf & _
                          "                       SELECT     M.codEx, M.codManopera, M.Denumire, M.Pret449, M.UM" & vbCrLf & _
                          "                       FROM         Manopera AS M INNER JOIN" & vbCrLf & _
                          "                                             Link_NormaCompusa_Manopera AS LNCM ON M.codManopera = LNCM.codManopera INNER JOIN" & vbCrLf & _
                          "                                             " & numeNormaCompusa & " AS NC ON LNCM.codNormaCompusa = NC.codNormaCompusa) AS M" & vbCrLf & _
                          "GROUP BY codManopera", da, mn)
            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 24, "Export Utilaj..."))
            ' Nine columns are exported per machine; pretAlteCheltMoneda and pretManoperaMoneda
            ' are read in the inner selects but not carried out.
            FillDataTable("SELECT     MAX(codEx) AS codEx, codUtilaj, MAX(ConsumCarburant) AS ConsumCarburant, MAX(Denumire) AS Denumire, MAX(Pret449) AS Pret449, MAX(pretAlteChelt) " & vbCrLf & _
                          "                      AS pretAlteChelt, MAX(pretManopera) AS pretManopera, MAX(Tip) AS Tip, MAX(UM) AS UM" & vbCrLf & _
                          "FROM         (SELECT     U.codEx, U.codUtilaj, U.ConsumCarburant, U.Denumire, U.Pret449, U.pretAlteChelt, U.pretManopera, U.Tip, U.UM, U.pretAlteCheltMoneda, " & vbCrLf & _
                          "                                              U.pretManoperaMoneda" & vbCrLf & _
                          "                       FROM          Utilaj AS U INNER JOIN" & vbCrLf & _
                          "                                              Link_Variante_Utilaj AS LVU ON U.codUtilaj = LVU.codUtilaj INNER JOIN" & vbCrLf & _
                          "                                              " & numeVariante & " AS V ON V.codVarianta = LVU.codVarianta" & vbCrLf & _
                          "                       UNION" & vbCrLf & _
                          "                       SELECT     U.codEx, U.codUtilaj, U.ConsumCarburant, U.Denumire, U.Pret449, U.pretAlteChelt, U.pretManopera, U.Tip, U.UM, U.pretAlteCheltMoneda, " & vbCrLf & _
                          "                                             U.pretManoperaMoneda" & vbCrLf & _
                          "                       FROM         Utilaj AS U INNER JOIN" & vbCrLf & _
                          "                                             Link_ListaResurse_Utilaj AS LLU ON U.codUtilaj = LLU.codUtilaj INNER JOIN" & vbCrLf & _
                          "                                             " & numeListaResurse & " AS LR ON LR.codListaResurse = LLU.codListaResurse" & vbCrLf & _
                          "                       UNION" & vbCrLf & _
                          "                       SELECT     U.codEx, U.codUtilaj, U.ConsumCarburant, U.Denumire, U.Pret449, U.pretAlteChelt, U.pretManopera, U.Tip, U.UM, U.pretAlteCheltMoneda, " & vbCrLf & _
                          "                                             U.pretManoperaMoneda" & vbCrLf & _
                          "                       FROM         Utilaj AS U INNER JOIN" & vbCrLf & _
                          "                                             Link_NormaCompusa_Utilaj AS LNCU ON U.codUtilaj = LNCU.codUtilaj INNER JOIN" & vbCrLf & _
                          "                                             " & numeNormaCompusa & " AS NC ON LNCU.codNormaCompusa = NC.codNormaCompusa) AS M" & vbCrLf & _
                          "GROUP BY codUtilaj", da, utl)
            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 25, "Export Transport..."))
            ' Only codEx, codTransport, Denumire, Pret449 and UM are exported; the currency, cost
            ' and fuel columns of the inner selects stay behind.
            FillDataTable("SELECT     MAX(codEx) AS codEx, codTransport, MAX(Denumire) AS Denumire, MAX(Pret449) AS Pret449, MAX(UM) AS UM" & vbCrLf & _
                          "FROM         (SELECT     T.codEx, T.codTransport, T.Denumire, T.Pret449, T.UM, T.pretAlteCheltMoneda, T.pretManoperaMoneda, T.pretAlteChelt, T.pretManopera, " & vbCrLf & _
                          "                                              T.ConsumCarburant" & vbCrLf & _
                          "                       FROM          Transport AS T INNER JOIN" & vbCrLf & _
                          "                                              Link_Variante_Transport AS LVT ON T.codTransport = LVT.codTransport INNER JOIN" & vbCrLf & _
                          "                                              " & numeVariante & " AS V ON V.codVarianta = LVT.codVarianta" & vbCrLf & _
                          "                       UNION" & vbCrLf & _
                          "                       SELECT     T.codEx, T.codTransport, T.Denumire, T.Pret449, T.UM, T.pretAlteCheltMoneda, T.pretManoperaMoneda, T.pretAlteChelt, T.pretManopera, " & vbCrLf & _
                          "                                             T.ConsumCarburant" & vbCrLf & _
                          "                       FROM         Transport AS T INNER JOIN" & vbCrLf & _
                          "                                             Link_ListaResurse_Transport AS LLT ON T.codTransport = LLT.codTransport INNER JOIN" & vbCrLf & _
                          "                                             " & numeListaResurse & " AS LR ON LR.codListaResurse = LLT.codListaResurse" & vbCrLf & _
                          "                       UNION" & vbCrLf & _
                          "                       SELECT     T.codEx, T.codTransport, T.Denumire, T.Pret449, T.UM, T.pretAlteCheltMoneda, T.pretManoperaMoneda, T.pretAlteChelt, T.pretManopera, " & vbCrLf & _
                          "                                             T.ConsumCarburant" & vbCrLf & _
                          "                       FROM         Transport AS T INNER JOIN" & vbCrLf & _
                          "                                             Link_NormaCompusa_Transport AS LNCT ON T.codTransport = LNCT.CodTransport INNER JOIN" & vbCrLf & _
                          "                                             " & numeNormaCompusa & " AS NC ON LNCT.CodNormaCompusa = NC.codNormaCompusa) AS M" & vbCrLf & _
                          "GROUP BY codTransport", da, trn)


            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 26, "Export LinkMaterialTehnologicCPSA..."))
            ' CPSA links are taken only for materials in the material helper table, that is, for
            ' the exported materials.
            FillDataTable("SELECT L.* FROM Link_MaterialTehnologic_CPSA As L INNER JOIN " & numeMaterial & " As MT ON L.codMaterial=MT.codMaterial", da, lmt)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, 30, "Export LinkManoperaCOR..."))
            ' This join is to the live Manopera table, not to an exported set, so every link whose
            ' labour row exists is exported, not only those of the labour exported above.
            FillDataTable("SELECT L.* FROM Link_Manopera_COR As L INNER JOIN Manopera As M ON L.codManopera = M.codManopera", da, lmc)
            ' The version row gets two constant columns, IndexCC and Tip, appended to it before it
            ' goes into the archive.
            FillDataTable("SELECT VersiuneStructura, DataPretRef, PrefixPretRef, '' AS IndexCC, 'export_indicatoare' AS Tip FROM Versiune", da, dtv)

            bgw.ReportProgress(1, New Class_Param_Progress(maxPasiExport, maxPasiExport, "Sterg temporare..."))
            ' The helper tables are permanent, so they must be dropped explicitly. None depends on
            ' another, so the order of the five drops does not matter.
            stergeTabelTemporar(numeTmpCapitole, cnn)
            stergeTabelTemporar(numeVariante, cnn)
            stergeTabelTemporar(numeNormaCompusa, cnn)
            stergeTabelTemporar(numeListaResurse, cnn)
            stergeTabelTemporar(numeMaterial, cnn)

            continua = True
        Catch ex As Exception
            ' On failure the progress state is reset to one step and the exception goes to the
            ' error dialog. It is not rethrown, so the caller sees a normal return.
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
        Finally
            ' Runs on success and on failure; the archive is written only on success.
            Dim ds As New DataSet("Indicatoare")
            ' The DataTables were created outside any DataSet, so each Add succeeds. A DataTable
            ' can belong to only one DataSet, so adding one of them a second time would throw.
            ds.Tables.Add(dt)
            ds.Tables.Add(ti)
            ds.Tables.Add(ts)
            ds.Tables.Add(artic)
            ds.Tables.Add(vari)
            ds.Tables.Add(nc)
            ds.Tables.Add(pnc)
            ds.Tables.Add(lncv)
            ds.Tables.Add(lncm)
            ds.Tables.Add(lncman)
            ds.Tables.Add(lncu)
            ds.Tables.Add(lnct)
            ds.Tables.Add(lv)
            ds.Tables.Add(lvm)
            ds.Tables.Add(lvu)
            ds.Tables.Add(lvt)
            ds.Tables.Add(lvlr)
            ds.Tables.Add(lr)
            ds.Tables.Add(llr_m)
            ds.Tables.Add(llr_u)
            ds.Tables.Add(llr_mn)
            ds.Tables.Add(llr_t)
            ds.Tables.Add(mat)
            ds.Tables.Add(mn)
            ds.Tables.Add(utl)
            ds.Tables.Add(trn)
            ds.Tables.Add(lmt)
            ds.Tables.Add(lmc)
            ds.Tables.Add(dtv)
            If continua Then
                ' This call runs inside the Finally block, so an exception it raises escapes to
                ' the caller and the success message is skipped.
                Arhivare.arhiveaza(cale, ds, False, "", "<ARCHIVE_PASSWORD>")
                MessageBox.Show("Operatiunea de export a INDICATOARELOR s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            End If
        End Try
    End Sub
    ''' <summary>
    ''' Runs the import in a fixed order: stage the tables, open the connection and begin one
    ''' transaction, call enableDisableTriggereCalculare with False, record the selected chapters,
    ''' prune staging, optionally renumber, insert and update. It then calls
    ''' enableDisableTriggereCalculare with True, recounts chapter norms, commits and drops the
    ''' staging tables. _Indicatoare, _ColectiiIndicatoare and _Capitole name staging tables that
    ''' already exist; they are dropped at the end together with the others. Errors are shown in a
    ''' dialog and not rethrown.
    ''' </summary>
    Public Shared Sub Importa(ByRef bgw As System.ComponentModel.BackgroundWorker, _
                        ByVal ds As DataSet, _
                        ByVal _Indicatoare As String, _
                        ByVal _ColectiiIndicatoare As String, _
                        ByVal _Capitole As String, _
                        ByVal coduriColectii As String, _
                        ByVal coduriCapitole As String, _
                        ByVal tratament As enum_actiuneImport, _
                        ByVal criteriuEchivalare As enum_echivalare)

        ' Step total for import progress. Pruning reports steps 1 to 20, inserting reports 21 to
        ' 49, reference prices 50 to 53, and the last report the total itself.
        Const maxPasiImport As Integer = 54
        ' Maps each live table name to the name of its staging table. Every SQL builder below
        ' looks names up here, so using a name that was never added throws KeyNotFoundException,
        ' and adding a name twice throws ArgumentException.
        Dim echivalente As New Generic.Dictionary(Of String, String)
        Dim cnn As New SqlClient.SqlConnection(utilDB.dataBaseConnectionString)
        ' The chapter helper name is reserved now, but the table itself is created later, inside
        ' the transaction, by inregistrareCapitoleCuCoduriSelectate.
        echivalente.Add("CapitoleCoduriTmp", getNumeTabelTMP("CapitoleCoduriTmp", cnn))

        echivalente.Add("ColectiiIndicatoare", _ColectiiIndicatoare)
        echivalente.Add("Indicatoare", _Indicatoare)
        echivalente.Add("Capitole", _Capitole)

        Try
            ' Staging happens before the transaction starts, while cnn is still closed, because
            ' incarcaTabelTemporar opens and closes cnn around each bulk copy. The staging tables
            ' therefore lie outside the transaction and are not removed by a rollback.
            incarcaTabeleTemporare(cnn, ds, echivalente)
            cnn.Open()
            ' From here on every statement goes through cmd, which carries trans; while a local
            ' transaction is open, SqlClient refuses a command on this connection that does not
            ' carry it.
            Dim trans As SqlClient.SqlTransaction = cnn.BeginTransaction
            Try
                Dim da As SqlClient.SqlDataAdapter = Nothing

                Dim cmd As SqlClient.SqlCommand
                Dim comanText As String = String.Empty

                cmd = cnn.CreateCommand
                ' Each statement gets 240 seconds; the reference price procedures at the end raise
                ' this to 300.
                cmd.CommandTimeout = 240
                cmd.Transaction = trans

                ' Called with False before any data change and with True only after inserareDate,
                ' so all inserts and updates run between the two calls.
                Indicatoare.enableDisableTriggereCalculare(False, cmd)


                bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 0, "Creare lista de importat..."))
                ' Must run before pruning, because every keep-set in stergereCeNuSaSelectat starts
                ' from this helper table.
                inregistrareCapitoleCuCoduriSelectate(cmd, echivalente, coduriCapitole)

                ' Pruning comes before renumbering, so that only rows that will actually be
                ' imported receive new codes.
                stergereCeNuSaSelectat(bgw, maxPasiImport, echivalente, cmd, ds)

                ' With the cod criterion the staging keys are used as they are, and no codCorectat
                ' column is ever added.
                If criteriuEchivalare <> enum_echivalare.cod Then
                    corectareCoduri(criteriuEchivalare, cmd, echivalente)
                End If

                ' Parents are written before children inside inserareDate; under the renumbering
                ' criteria, the inserts read codCorectat from the staging tables.
                inserareDate(coduriColectii, maxPasiImport, echivalente, tratament, criteriuEchivalare, bgw, cmd, da)

                Indicatoare.enableDisableTriggereCalculare(True, cmd)

                ' Receives coduriCapitole exactly as the caller gave it, without passing it
                ' through listaCoduri.
                Indicatoare.calculeazaNumarNormeCapitol(cmd, "", coduriCapitole, "")

                clsGetCod.SalvareCod()

                ' Commit makes every change permanent at once. An exception in any earlier step
                ' skips this line, and the Finally block below rolls everything back.
                trans.Commit()
                cnn.Close()

                bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, maxPasiImport, "Stergere temporare..."))
                ' Staging tables are dropped only on this success path, after the commit.
                stergeTabeleTemporare(echivalente, cnn, ds)

                MessageBox.Show("Operatiunea de import a INDICATOARELOR s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Finally
                Try
                    ' Runs on every exit. After Commit the transaction is finished, Rollback
                    ' throws InvalidOperationException and the empty Catch discards it. On failure
                    ' Rollback undoes all the transaction's work, and the original exception then
                    ' reaches the outer Catch.
                    trans.Rollback()
                Catch
                End Try
            End Try
        Catch ex As Exception
            ' As in Exporta, the exception is shown in a dialog and not rethrown, so the caller
            ' sees a normal return.
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
        Finally
            ' Dispose closes the connection if it is still open, which also ends any transaction
            ' still open on it.
            cnn.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Bulk-loads each remaining table of ds into its own staging table and records the live and
    ''' staging names in echivalente. The last argument of each call is used only in the empty-copy
    ''' filter, so any column of the table works there. The NormaCompusa group is loaded only when
    ''' ds has a NormaCompusa table; every other table named here must be present in ds.
    ''' </summary>
    Private Shared Sub incarcaTabeleTemporare(ByRef cnn As SqlClient.SqlConnection, ByRef ds As DataSet, ByRef echivalente As Generic.Dictionary(Of String, String))
        ' Holds the single table being copied; incarcaTabelTemporar adds it and removes it again
        ' on each call.
        Dim dsTemp As New DataSet
        ' One SqlBulkCopy serves every table; each call changes only its DestinationTableName. No
        ' column mappings are set, so source and destination columns are matched by position.
        Dim bulkCopy As New SqlClient.SqlBulkCopy(cnn)
        'Schema Indicatoare.
        echivalente.Add("Articole", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Articole", "ArticoleTmp", "codArticol"))
        echivalente.Add("Variante", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Variante", "VarianteTmp", "codArticol"))
        ' The NormaCompusa group is loaded here only under the same test that
        ' stergeTabeleTemporare uses to drop it, so its creations and drops stay in step.
        If ds.Tables.Contains("NormaCompusa") Then
            echivalente.Add("NormaCompusa", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "NormaCompusa", "NormaCompusaTmp", "codArticol"))
            echivalente.Add("Link_NormaCompusa_Variante", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_NormaCompusa_Variante", "Link_NormaCompusa_VarianteTmp", "codNormaCompusa"))
            echivalente.Add("Link_NormaCompusa_Material", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_NormaCompusa_Material", "Link_NormaCompusa_MaterialTmp", "codNormaCompusa"))
            echivalente.Add("Link_NormaCompusa_Manopera", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_NormaCompusa_Manopera", "Link_NormaCompusa_ManoperaTmp", "codNormaCompusa"))
            echivalente.Add("Link_NormaCompusa_Utilaj", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_NormaCompusa_Utilaj", "Link_NormaCompusa_UtilajTmp", "codNormaCompusa"))
            echivalente.Add("Link_NormaCompusa_Transport", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_NormaCompusa_Transport", "Link_NormaCompusa_TransportTmp", "codNormaCompusa"))
            echivalente.Add("ParametriiNC", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "ParametriiNC", "ParametriiNCTmp", "codNormaCompusa"))
        End If
        echivalente.Add("Link_Variante_Material", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_Variante_Material", "Link_Variante_MaterialTmp", "codVarianta"))
        echivalente.Add("Link_Variante_Manopera", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_Variante_Manopera", "Link_Variante_ManoperaTmp", "codVarianta"))
        echivalente.Add("Link_Variante_Utilaj", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_Variante_Utilaj", "Link_Variante_UtilajTmp", "codVarianta"))
        echivalente.Add("Link_Variante_Transport", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_Variante_Transport", "Link_Variante_TransportTmp", "codVarianta"))
        echivalente.Add("Link_Variante_ListaResurse", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_Variante_ListaResurse", "Link_Variante_ListaResurseTmp", "codVarianta"))
        echivalente.Add("ListaResurse", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "ListaResurse", "ListaResurseTmp", "codListaResurse"))
        echivalente.Add("Link_ListaResurse_Material", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_ListaResurse_Material", "Link_ListaResurse_MaterialTmp", "codMaterial"))
        echivalente.Add("Link_ListaResurse_Manopera", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_ListaResurse_Manopera", "Link_ListaResurse_ManoperaTmp", "codManopera"))
        echivalente.Add("Link_ListaResurse_Utilaj", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_ListaResurse_Utilaj", "Link_ListaResurse_UtilajTmp", "codUtilaj"))
        echivalente.Add("Link_ListaResurse_Transport", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_ListaResurse_Transport", "Link_ListaResurse_TransportTmp", "codTransport"))
        echivalente.Add("MaterialTehnologic", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "MaterialTehnologic", "MaterialTehnologicTmp", "codMaterial"))
        echivalente.Add("Manopera", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Manopera", "ManoperaTmp", "codManopera"))
        echivalente.Add("Utilaj", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Utilaj", "UtilajTmp", "codUtilaj"))
        echivalente.Add("Transport", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Transport", "TransportTmp", "codTransport"))
        echivalente.Add("Link_MaterialTehnologic_CPSA", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_MaterialTehnologic_CPSA", "Link_MaterialTehnologic_CPSATmp", "codMaterial"))
        echivalente.Add("Link_Manopera_COR", incarcaTabelTemporar(dsTemp, ds, bulkCopy, cnn, "Link_Manopera_COR", "Link_Manopera_CORTmp", "codManopera"))
    End Sub
    ''' <summary>
    ''' Creates an empty staging copy of live table NumeTabela under a free name, fills it from
    ''' ds.Tables(NumeTabela) by bulk copy, and returns the staging name.
    ''' </summary>
    Private Shared Function incarcaTabelTemporar(ByRef dsTemp As DataSet, _
                                          ByRef ds As DataSet, _
                                          ByRef bulkCopy As SqlClient.SqlBulkCopy, _
                                          ByRef cnn As SqlClient.SqlConnection, _
                                          ByVal NumeTabela As String, _
                                          ByVal NumeInitialTabelaTemporara As String, _
                                          ByVal NumeCheie As String) As String
        ' Copy separates the data from ds: a DataTable can sit in only one DataSet, and the rename
        ' below must not change the table inside ds. If NumeTabela is not in ds, ds.Tables returns
        ' Nothing and Copy throws.
        Dim dtTemp As DataTable = ds.Tables(NumeTabela).Copy
        dsTemp.Tables.Add(dtTemp)

        ' Chooses the same counter-suffixed kind of name as the export helpers, such as
        ' VarianteTmp0, or VarianteTmp1 if VarianteTmp0 is taken.
        Dim numeTemporar As String = getNumeTabelTMP(NumeInitialTabelaTemporara, cnn)
        Dim comanSQL As String
        ' SELECT INTO with a key filter of -1 creates the staging table with the live table's
        ' columns and column order; live rows are copied only if one has -1 in that column.
        comanSQL = " SELECT * INTO " & numeTemporar & " FROM " & NumeTabela & " WHERE " & NumeCheie & " = -1"
        utilDB.executeNonQuery(comanSQL, cnn)
        ' WriteToServer writes to DestinationTableName, not to the DataTable's name. Since columns
        ' are matched by position, the exported table's columns must come in the order of the
        ' staging table's columns.
        dtTemp.TableName = numeTemporar
        bulkCopy.DestinationTableName = numeTemporar
        'Hack temporar: sterg coloanele nefolosite
        If NumeTabela = "MaterialTehnologic" Then
            comanSQL = "ALTER TABLE " & numeTemporar & " DROP COLUMN Index449New"
            utilDB.executeNonQuery(comanSQL, cnn)
            comanSQL = "ALTER TABLE " & numeTemporar & " DROP COLUMN Pret449New"
            utilDB.executeNonQuery(comanSQL, cnn)
        End If

        ' WriteToServer needs an open connection, so cnn is opened just for the copy. It is closed
        ' again because Importa later calls cnn.Open, which throws on a connection that is already
        ' open.
        cnn.Open()
        bulkCopy.WriteToServer(dtTemp)
        cnn.Close()

        ' Removes the table just added, so the next call starts with dsTemp empty and its Add does
        ' not clash.
        dsTemp.Tables.RemoveAt(0)
        Return numeTemporar
    End Function
    ''' <summary>
    ''' Returns numeOriginal followed by the smallest counter from 0 whose name is not a user table
    ''' in sys.tables. For example, with CapitoleCoduriTmp0 and CapitoleCoduriTmp1 present, the loop
    ''' checks 0, 1 and 2 and returns CapitoleCoduriTmp2. The name is only checked, not reserved, so
    ''' a caller must create the table before asking again with the same prefix.
    ''' </summary>
    Private Shared ReadOnly Property getNumeTabelTMP(ByVal numeOriginal As String, ByVal cnn As SqlClient.SqlConnection) As String
        Get
            Dim idx As Integer = -1
            Dim numarator As String = numeOriginal
            Dim comanSQL As String
            Do
                ' idx starts at -1, so the first test is counter 0; the loop ends at the first
                ' count of zero, and that counter is then appended to the name.
                idx += 1
                comanSQL = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeOriginal & idx.ToString & "'"
            Loop While CInt(utilDB.executeScalar(comanSQL, cnn)) <> 0
            numarator &= idx.ToString

            Return numarator
        End Get
    End Property

    ''' <summary>
    ''' Copies codCapitol and codIndicator of the selected chapters from the staging Capitole into
    ''' the helper table. It runs through cmd, so the table's creation belongs to the transaction
    ''' and is undone by a rollback.
    ''' </summary>
    Private Shared Sub inregistrareCapitoleCuCoduriSelectate(ByRef cmd As SqlClient.SqlCommand, ByVal echivalente As Generic.Dictionary(Of String, String), ByVal coduriCapitole As String)
        Dim comanInsertDateIn As String
        comanInsertDateIn = "SELECT     codCapitol, codIndicator INTO " & echivalente("CapitoleCoduriTmp") & vbCrLf & _
                            "FROM         " & echivalente("Capitole") & " AS C" & vbCrLf & _
                            "WHERE     (codCapitol IN (" & listaCoduri(coduriCapitole) & "))"
        utilDB.executeNonQuery(comanInsertDateIn, cmd)
    End Sub
    ''' <summary>
    ''' Deletes from the staging tables every row the selected chapters do not need, working
    ''' top-down. Collections, indicators, chapters and articles use the same keep-sets as the
    ''' export; each child table is then pruned against its already-pruned parent; last, resources
    ''' that no link table still names are removed. Each DELETE reads tables pruned before it, so
    ''' moving a step ahead of its parent's leaves orphans that the inserts would import.
    ''' </summary>
    Private Shared Sub stergereCeNuSaSelectat(ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal maxPasiImport As Integer, ByRef echivalente As Generic.Dictionary(Of String, String), ByRef cmd As SqlClient.SqlCommand, ByRef ds As DataSet)
        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 1, "Stergere colectii in plus..."))
        ' Same keep-set as the export's collection query, run on staging tables: collections of
        ' the selected chapters' indicators plus those reached through the norm-to-variant
        ' cross-reference path.
        Dim sectiuneInserareDate As String = _
                    "SELECT DISTINCT I.codColectie" & vbCrLf & _
                    "FROM         " & echivalente("Indicatoare") & " AS I INNER JOIN" & vbCrLf & _
                    "                  " & echivalente("CapitoleCoduriTmp") & " AS C ON I.codIndicator = C.codIndicator" & vbCrLf & _
                    "   UNION   " & vbCrLf & _
                    "SELECT DISTINCT IV.codColectie" & vbCrLf & _
                    "FROM         " & echivalente("CapitoleCoduriTmp") & " AS C INNER JOIN" & vbCrLf & _
                    "                  " & echivalente("Articole") & " AS ANC ON C.codCapitol = ANC.codCapitol INNER JOIN" & vbCrLf & _
                    "                  " & echivalente("NormaCompusa") & " AS NC ON ANC.codArticol = NC.codArticol INNER JOIN" & vbCrLf & _
                    "                  " & echivalente("Link_NormaCompusa_Variante") & " AS LNCV ON NC.codNormaCompusa = LNCV.codNormaCompusa INNER JOIN" & vbCrLf & _
                    "                  " & echivalente("Variante") & " AS V ON LNCV.codVarianta = V.codVarianta INNER JOIN" & vbCrLf & _
                    "                  " & echivalente("Articole") & " AS AV ON V.codArticol = AV.codArticol INNER JOIN" & vbCrLf & _
                    "                  " & echivalente("Capitole") & " AS CV ON AV.codCapitol = CV.codCapitol INNER JOIN" & vbCrLf & _
                    "              " & echivalente("Indicatoare") & " AS IV ON CV.codIndicator = IV.codIndicator"
        ' If the subquery yields a NULL codColectie, NOT IN is unknown for every row and nothing
        ' is deleted; the same holds for each NOT IN in this method.
        Dim comanSQL As String = "DELETE FROM " & echivalente("ColectiiIndicatoare") & " WHERE " & _
                                    echivalente("ColectiiIndicatoare") & ".codColectie NOT IN (" & sectiuneInserareDate & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 2, "Stergere indicatoare in plus..."))
        ' Keeps indicators of the selected chapters and of chapters reached by the cross-reference
        ' path; the helper table CapitoleCoduriTmp itself is never pruned.
        sectiuneInserareDate = _
                    "SELECT DISTINCT codIndicator" & vbCrLf & _
                    "FROM         " & echivalente("CapitoleCoduriTmp") & " AS C" & vbCrLf & _
                    "   UNION   " & vbCrLf & _
                    "SELECT DISTINCT CV.codIndicator" & vbCrLf & _
                    "FROM         " & echivalente("CapitoleCoduriTmp") & " AS C INNER JOIN" & vbCrLf & _
                    "                      " & echivalente("Articole") & " AS ANC ON C.codCapitol = ANC.codCapitol INNER JOIN" & vbCrLf & _
                    "                      " & echivalente("NormaCompusa") & " AS NC ON ANC.codArticol = NC.codArticol INNER JOIN" & vbCrLf & _
                    "                      " & echivalente("Link_NormaCompusa_Variante") & " AS LNCV ON NC.codNormaCompusa = LNCV.codNormaCompusa INNER JOIN" & vbCrLf & _
                    "                      " & echivalente("Variante") & " AS V ON LNCV.codVarianta = V.codVarianta INNER JOIN" & vbCrLf & _
                    "                      " & echivalente("Articole") & " AS AV ON V.codArticol = AV.codArticol INNER JOIN" & vbCrLf & _
                    "                      " & echivalente("Capitole") & " AS CV ON AV.codCapitol = CV.codCapitol"
        comanSQL = "DELETE FROM " & echivalente("Indicatoare") & " WHERE " & _
                                    echivalente("Indicatoare") & ".codIndicator NOT IN (" & sectiuneInserareDate & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 3, "Stergere capitole in plus..."))
        ' Keeps the selected chapters plus the chapters of articles that own cross-referenced
        ' variants.
        sectiuneInserareDate = _
                            "SELECT codCapitol" & vbCrLf & _
                            "FROM         " & echivalente("CapitoleCoduriTmp") & " AS C" & vbCrLf & _
                            "   UNION   " & vbCrLf & _
                            "SELECT DISTINCT AV.codCapitol" & vbCrLf & _
                            "FROM         " & echivalente("CapitoleCoduriTmp") & " AS C INNER JOIN" & vbCrLf & _
                            "                      " & echivalente("Articole") & " AS ANC ON C.codCapitol = ANC.codCapitol INNER JOIN" & vbCrLf & _
                            "                      " & echivalente("NormaCompusa") & " AS NC ON ANC.codArticol = NC.codArticol INNER JOIN" & vbCrLf & _
                            "                      " & echivalente("Link_NormaCompusa_Variante") & " AS LNCV ON NC.codNormaCompusa = LNCV.codNormaCompusa INNER JOIN" & vbCrLf & _
                            "                      " & echivalente("Variante") & " AS V ON LNCV.codVarianta = V.codVarianta INNER JOIN" & vbCrLf & _
                            "                      " & echivalente("Articole") & " AS AV ON V.codArticol = AV.codArticol"

        comanSQL = "DELETE FROM " & echivalente("Capitole") & " WHERE " & _
                                    echivalente("Capitole") & ".codCapitol NOT IN (" & sectiuneInserareDate & ")"
        utilDB.executeNonQuery(comanSQL, cmd)


        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 4, "Stergere articole in plus..."))
        ' Keeps the selected chapters' articles plus the articles that own cross-referenced
        ' variants; from here on each table is pruned only against its parent.
        sectiuneInserareDate = _
                "SELECT     A.codArticol" & vbCrLf & _
                "FROM         " & echivalente("CapitoleCoduriTmp") & " AS C INNER JOIN" & vbCrLf & _
                "                      " & echivalente("Articole") & " AS A ON C.codCapitol = A.codCapitol" & vbCrLf & _
                "   UNION   " & vbCrLf & _
                "SELECT DISTINCT V.codArticol" & vbCrLf & _
                "FROM         " & echivalente("CapitoleCoduriTmp") & " AS C INNER JOIN" & vbCrLf & _
                "                      " & echivalente("Articole") & " AS ANC ON C.codCapitol = ANC.codCapitol INNER JOIN" & vbCrLf & _
                "                      " & echivalente("NormaCompusa") & " AS NC ON ANC.codArticol = NC.codArticol INNER JOIN" & vbCrLf & _
                "                      " & echivalente("Link_NormaCompusa_Variante") & " AS LNCV ON NC.codNormaCompusa = LNCV.codNormaCompusa INNER JOIN" & vbCrLf & _
                "                      " & echivalente("Variante") & " AS V ON LNCV.codVarianta = V.codVarianta"
        comanSQL = "DELETE FROM " & echivalente("Articole") & " WHERE " & _
                                    echivalente("Articole") & ".codArticol NOT IN (" & sectiuneInserareDate & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 5, "Stergere variante in plus..."))
        ' A variant stays only if its codArticol survived the article pruning; for example, every
        ' variant of article 40 is deleted once article 40 is gone.
        comanSQL = "DELETE FROM " & echivalente("Variante") & " WHERE " & _
                            echivalente("Variante") & ".codArticol" & " NOT IN (SELECT codArticol FROM " & echivalente("Articole") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 6, "Stergere norme compuse in plus..."))
        ' The norm group is pruned only when ds had a NormaCompusa table, which is exactly when
        ' its staging tables were created.
        If ds.Tables.Contains("NormaCompusa") Then
            comanSQL = "DELETE FROM " & echivalente("NormaCompusa") & " WHERE " & _
                                echivalente("NormaCompusa") & ".codArticol" & " NOT IN (SELECT codArticol FROM " & echivalente("Articole") & ")"
            utilDB.executeNonQuery(comanSQL, cmd)

            ' Parameters and the five norm link tables each keep only the rows of norms that
            ' survived.
            comanSQL = "DELETE FROM " & echivalente("ParametriiNC") & " WHERE " & _
                                echivalente("ParametriiNC") & ".codNormaCompusa" & " NOT IN (SELECT codNormaCompusa FROM " & echivalente("NormaCompusa") & ")"
            utilDB.executeNonQuery(comanSQL, cmd)

            comanSQL = "DELETE FROM " & echivalente("Link_NormaCompusa_Variante") & " WHERE " & _
                                echivalente("Link_NormaCompusa_Variante") & ".codNormaCompusa" & " NOT IN (SELECT codNormaCompusa FROM " & echivalente("NormaCompusa") & ")"
            utilDB.executeNonQuery(comanSQL, cmd)

            comanSQL = "DELETE FROM " & echivalente("Link_NormaCompusa_Material") & " WHERE " & _
                                echivalente("Link_NormaCompusa_Material") & ".codNormaCompusa" & " NOT IN (SELECT codNormaCompusa FROM " & echivalente("NormaCompusa") & ")"
            utilDB.executeNonQuery(comanSQL, cmd)

            comanSQL = "DELETE FROM " & echivalente("Link_NormaCompusa_Manopera") & " WHERE " & _
                                echivalente("Link_NormaCompusa_Manopera") & ".codNormaCompusa" & " NOT IN (SELECT codNormaCompusa FROM " & echivalente("NormaCompusa") & ")"
            utilDB.executeNonQuery(comanSQL, cmd)

            comanSQL = "DELETE FROM " & echivalente("Link_NormaCompusa_Utilaj") & " WHERE " & _
                                echivalente("Link_NormaCompusa_Utilaj") & ".codNormaCompusa" & " NOT IN (SELECT codNormaCompusa FROM " & echivalente("NormaCompusa") & ")"
            utilDB.executeNonQuery(comanSQL, cmd)

            comanSQL = "DELETE FROM " & echivalente("Link_NormaCompusa_Transport") & " WHERE " & _
                                echivalente("Link_NormaCompusa_Transport") & ".codNormaCompusa" & " NOT IN (SELECT codNormaCompusa FROM " & echivalente("NormaCompusa") & ")"
            utilDB.executeNonQuery(comanSQL, cmd)
        End If

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 7, "Stergere Link_Variante_Material in plus..."))
        ' Variant link rows are pruned before the resources they point to are tested, so the
        ' resource tests further down see only links that will be imported.
        comanSQL = "DELETE FROM " & echivalente("Link_Variante_Material") & " WHERE " & _
                            echivalente("Link_Variante_Material") & ".codVarianta" & " NOT IN (SELECT codVarianta FROM " & echivalente("Variante") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 8, "Stergere Link_Variante_ListaResurse in plus..."))
        comanSQL = "DELETE FROM " & echivalente("Link_Variante_ListaResurse") & " WHERE " & _
                            echivalente("Link_Variante_ListaResurse") & ".codVarianta" & " NOT IN (SELECT codVarianta FROM " & echivalente("Variante") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 9, "Stergere liste in plus..."))
        ' A list survives only while some remaining variant link names it, so this must follow the
        ' Link_Variante_ListaResurse pruning just above.
        comanSQL = "DELETE FROM " & echivalente("ListaResurse") & " WHERE " & _
                            echivalente("ListaResurse") & ".codListaResurse" & " NOT IN (SELECT codListaResurse FROM " & echivalente("Link_Variante_ListaResurse") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 10, "Stergere Link_ListaResurse_Transport in plus..."))
        ' The four list link tables are each pruned against the lists that survived.
        comanSQL = "DELETE FROM " & echivalente("Link_ListaResurse_Transport") & " WHERE " & _
                            echivalente("Link_ListaResurse_Transport") & ".codListaResurse" & " NOT IN (SELECT codListaResurse FROM " & echivalente("ListaResurse") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)


        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 11, "Stergere Link_ListaResurse_Utilaj in plus..."))
        comanSQL = "DELETE FROM " & echivalente("Link_ListaResurse_Utilaj") & " WHERE " & _
                            echivalente("Link_ListaResurse_Utilaj") & ".codListaResurse" & " NOT IN (SELECT codListaResurse FROM " & echivalente("ListaResurse") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 12, "Stergere Link_ListaResurse_Transport in plus..."))
        comanSQL = "DELETE FROM " & echivalente("Link_ListaResurse_Manopera") & " WHERE " & _
                            echivalente("Link_ListaResurse_Manopera") & ".codListaResurse" & " NOT IN (SELECT codListaResurse FROM " & echivalente("ListaResurse") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 13, "Stergere Link_ListaResurse_Material in plus..."))
        comanSQL = "DELETE FROM " & echivalente("Link_ListaResurse_Material") & " WHERE " & _
                            echivalente("Link_ListaResurse_Material") & ".codListaResurse" & " NOT IN (SELECT codListaResurse FROM " & echivalente("ListaResurse") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)


        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 14, "Stergere Material Tehnologic in plus..."))
        ' A material stays if any of the three material link tables still names it. All three were
        ' pruned earlier, so only links that will be imported count.
        comanSQL = "DELETE FROM " & echivalente("MaterialTehnologic") & " WHERE " & _
                            echivalente("MaterialTehnologic") & ".codMaterial" & " NOT IN (SELECT codMaterial FROM " & echivalente("Link_Variante_Material") & _
                                                                                    " UNION SELECT codMaterial FROM " & echivalente("Link_ListaResurse_Material") & _
                                                                                    " UNION SELECT codMaterial FROM " & echivalente("Link_NormaCompusa_Material") & ")"
        Dim nr As Integer = utilDB.executeNonQuery(comanSQL, cmd)

        ' T-SQL DELETE with a join: CPSA links whose material no longer exists in staging are
        ' removed, so this must follow the material pruning.
        comanSQL = "DELETE FROM " & echivalente("Link_MaterialTehnologic_CPSA") & " FROM " & echivalente("Link_MaterialTehnologic_CPSA") & " CP LEFT OUTER JOIN " & echivalente("MaterialTehnologic") & _
                        " M ON CP.codMaterial=M.codMaterial WHERE M.codMaterial IS NULL"
        nr = utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 15, "Stergere Link_Variante_Manopera in plus..."))
        ' The labour link table is pruned before the labour test below reads it.
        comanSQL = "DELETE FROM " & echivalente("Link_Variante_Manopera") & " WHERE " & _
                            echivalente("Link_Variante_Manopera") & ".codVarianta" & " NOT IN (SELECT codVarianta FROM " & echivalente("Variante") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 16, "Stergere manopera in plus..."))
        ' Labour stays if any variant, list or norm labour link still names it.
        comanSQL = "DELETE FROM " & echivalente("Manopera") & " WHERE " & _
                            echivalente("Manopera") & ".codManopera" & " NOT IN (SELECT codManopera FROM " & echivalente("Link_Variante_Manopera") & _
                                                                                " UNION SELECT codManopera FROM " & echivalente("Link_ListaResurse_Manopera") & _
                                                                                " UNION SELECT codManopera FROM " & echivalente("Link_NormaCompusa_Manopera") & ")"
        nr = utilDB.executeNonQuery(comanSQL, cmd)

        ' COR links of removed labour are dropped by the same join-based DELETE as the CPSA links.
        comanSQL = "DELETE FROM " & echivalente("Link_Manopera_COR") & " FROM " & echivalente("Link_Manopera_COR") & " LC LEFT OUTER JOIN " & echivalente("Manopera") & _
                            " M ON LC.codManopera=M.codManopera WHERE M.codManopera IS NULL"
        nr = utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 17, "Stergere Link_Variante_Utilaj in plus..."))
        comanSQL = "DELETE FROM " & echivalente("Link_Variante_Utilaj") & " WHERE " & _
                            echivalente("Link_Variante_Utilaj") & ".codVarianta" & " NOT IN (SELECT codVarianta FROM " & echivalente("Variante") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 18, "Stergere utilaje in plus..."))
        ' Machines stay if any of the three machine link tables still names them; the variant
        ' machine links were pruned just above.
        comanSQL = "DELETE FROM " & echivalente("Utilaj") & " WHERE " & _
                            echivalente("Utilaj") & ".codUtilaj" & " NOT IN (SELECT codUtilaj FROM " & echivalente("Link_Variante_Utilaj") & _
                                                                                " UNION SELECT codUtilaj FROM " & echivalente("Link_ListaResurse_Utilaj") & _
                                                                                " UNION SELECT codUtilaj FROM " & echivalente("Link_NormaCompusa_Utilaj") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 19, "Stergere Link_Variante_Transport in plus..."))
        comanSQL = "DELETE FROM " & echivalente("Link_Variante_Transport") & " WHERE " & _
                            echivalente("Link_Variante_Transport") & ".codVarianta" & " NOT IN (SELECT codVarianta FROM " & echivalente("Variante") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 20, "Stergere transport in plus..."))
        ' Transport stays if any of the three transport link tables still names it; this is the
        ' last pruning step.
        comanSQL = "DELETE FROM " & echivalente("Transport") & " WHERE " & _
                            echivalente("Transport") & ".codTransport" & " NOT IN (SELECT codTransport FROM " & echivalente("Link_Variante_Transport") & _
                                                                                " UNION SELECT codTransport FROM " & echivalente("Link_ListaResurse_Transport") & _
                                                                                " UNION SELECT codTransport FROM " & echivalente("Link_NormaCompusa_Transport") & ")"
        utilDB.executeNonQuery(comanSQL, cmd)
    End Sub

    ''' <summary>
    ''' Renumbers clashing keys in ten staging tables. The five structure tables compare Simbol,
    ''' while the five resource tables compare codEx and may also compare UM. Each call adds
    ''' codCorectat to one staging table and fills it.
    ''' </summary>
    Private Shared Sub corectareCoduri(ByVal criteriuEchivalare As enum_echivalare, ByRef cmd As SqlClient.SqlCommand, ByRef echivalente As Generic.Dictionary(Of String, String))
        corectareCod("Indicatoare", "codIndicator", "Simbol", False, criteriuEchivalare, cmd, echivalente)
        corectareCod("Capitole", "codCapitol", "Simbol", False, criteriuEchivalare, cmd, echivalente)
        corectareCod("Articole", "codArticol", "Simbol", False, criteriuEchivalare, cmd, echivalente)
        corectareCod("Variante", "codVarianta", "Simbol", False, criteriuEchivalare, cmd, echivalente)
        corectareCod("NormaCompusa", "codNormaCompusa", "Simbol", False, criteriuEchivalare, cmd, echivalente)

        ' True here lets simbolum and simboldenumireum also compare UM for these five resource
        ' tables.
        corectareCod("MaterialTehnologic", "codMaterial", "codEx", True, criteriuEchivalare, cmd, echivalente)
        corectareCod("Manopera", "codManopera", "codEx", True, criteriuEchivalare, cmd, echivalente)
        corectareCod("Utilaj", "codUtilaj", "codEx", True, criteriuEchivalare, cmd, echivalente)
        corectareCod("Transport", "codTransport", "codEx", True, criteriuEchivalare, cmd, echivalente)
        corectareCod("ListaResurse", "codListaResurse", "codEx", True, criteriuEchivalare, cmd, echivalente)
    End Sub
    ''' <summary>
    ''' For one table, finds the staging rows whose key already exists live but with different
    ''' describing fields. It gives those rows new codes after the last one used and gives every
    ''' other row its own key as codCorectat.
    ''' </summary>
    Private Shared Sub corectareCod(ByVal numeTabela As String, ByVal numeCheiePrimara As String, ByVal numeCampSimbol As String, ByVal areCampUM As Boolean, ByVal criteriuEchivalare As enum_echivalare, ByVal cmd As SqlClient.SqlCommand, ByRef echivalente As Generic.Dictionary(Of String, String))
        Select Case criteriuEchivalare
            Case enum_echivalare.cod
                Exit Sub
            Case enum_echivalare.simbol, enum_echivalare.simbolum, enum_echivalare.simboldenumireum
                ' Added to the staging table inside the transaction. getSelectColoane leaves
                ' codCorectat out, so column lists built later never see it.
                Dim cmdText As String = "ALTER TABLE " & echivalente(numeTabela) & " ADD codCorectat BIGINT NULL"
                utilDB.executeNonQuery(cmdText, cmd)

                ' A staging row counts as clashing when a live row has the same key and a
                ' different value in numeCampSimbol. ISNULL with '_' makes two NULLs compare
                ' equal, so NULL against NULL is no clash while NULL against 'A' is. ROW_NUMBER
                ' numbers the clashing rows 1, 2, 3 in key order. The helper name tmp is fixed, so
                ' that table must not exist when this runs.
                cmdText = _
                    "SELECT     " & echivalente(numeTabela) & "." & numeCheiePrimara & ", ROW_NUMBER() OVER(ORDER BY " & echivalente(numeTabela) & "." & numeCheiePrimara & _
                                   ") AS numarRand" & vbCrLf & _
                    "INTO            tmp" & vbCrLf & _
                    "FROM         " & numeTabela & " INNER JOIN" & vbCrLf & _
                    "                      " & echivalente(numeTabela) & " ON " & _
                                            numeTabela & "." & numeCheiePrimara & " = " & _
                                            echivalente(numeTabela) & "." & numeCheiePrimara & " AND ISNULL(" & numeTabela & "." & numeCampSimbol & _
                                            ",'_') <> ISNULL(" & echivalente(numeTabela) & "." & numeCampSimbol & ",'_')"
                ' The extra conditions are joined with AND, so under simbolum a resource row
                ' clashes only if its symbol field and its UM both differ. simboldenumireum
                ' additionally requires Denumire to differ, for all ten tables.
                Select Case criteriuEchivalare
                    Case enum_echivalare.simbolum, enum_echivalare.simboldenumireum
                        If areCampUM Then
                            cmdText &= " AND ISNULL(" & numeTabela & ".UM,'_') <> ISNULL(" & echivalente(numeTabela) & ".UM,'_') "
                        End If
                        If criteriuEchivalare = enum_echivalare.simboldenumireum Then
                            cmdText &= " AND ISNULL(" & numeTabela & ".Denumire,'_') <> ISNULL(" & echivalente(numeTabela) & ".Denumire,'_') "
                        End If
                End Select

                ' SELECT INTO reports how many rows it stored, which is the number of clashing
                ' rows.
                Dim careAu As Integer = utilDB.executeNonQuery(cmdText, cmd)
                ' When no row clashes, both updates are skipped and codCorectat stays NULL on
                ' every row. tmp is still created by the SELECT INTO, so the DROP below always
                ' finds a table.
                If careAu > 0 Then
                    Dim cg As New clsGetCod(numeTabela, numeCheiePrimara, cmd)
                    ' The first clashing row gets getCod itself, since numarRand 1 is added to
                    ' getCod - 1. For example, if getCod returns 501, the clashing keys 7, 12 and
                    ' 30 get 501, 502 and 503, and SalvareCod receives 503.
                    Dim ultimulCod As Long = cg.getCod - 1

                    cmdText = _
                        "UPDATE    " & echivalente(numeTabela) & vbCrLf & _
                        "SET              codCorectat = tmp.numarRand + " & ultimulCod & vbCrLf & _
                        "FROM         " & echivalente(numeTabela) & " INNER JOIN" & vbCrLf & _
                        "                      tmp ON " & echivalente(numeTabela) & "." & numeCheiePrimara & " = tmp." & numeCheiePrimara
                    utilDB.executeNonQuery(cmdText, cmd)

                    ' Rows that did not clash keep their own key as codCorectat.
                    cmdText = _
                        "UPDATE    " & echivalente(numeTabela) & vbCrLf & _
                        "SET              codCorectat = " & numeCheiePrimara & vbCrLf & _
                        "WHERE     (codCorectat IS NULL)"
                    utilDB.executeNonQuery(cmdText, cmd)

                    clsGetCod.SalvareCod(ultimulCod + careAu)
                End If
                utilDB.executeNonQuery("DROP TABLE tmp", cmd)
            Case Else
                ' Any value outside the four enum members ends the import with this exception, and
                ' Importa rolls the transaction back.
                Throw New Exception("Valoare neprevazuta: " & criteriuEchivalare.ToString)
        End Select
    End Sub
    ''' <summary>
    ''' Writes staging data into the live tables in order: collections, indicators, chapters,
    ''' articles, variants, norms, the four resource tables and lists, then the child link tables.
    ''' Each step builds an INSERT for staging rows with no live match and an UPDATE for matched
    ''' rows; parent steps also build a SELECT of the live rows that would be overwritten.
    ''' importaParinte and importaCopil decide which of these run. Under intreb, the flags returned
    ''' for variants, norms, materials, labour and lists decide whether their children are updated.
    ''' </summary>
    Private Shared Sub inserareDate(ByVal coduriColectii As String, _
                             ByVal maxPasiImport As Integer, _
                             ByVal echivalente As Generic.Dictionary(Of String, String), _
                             ByVal tratament As enum_actiuneImport, _
                             ByVal criteriuEchivalare As enum_echivalare, _
                             ByRef bgw As System.ComponentModel.BackgroundWorker, _
                             ByRef cmd As SqlClient.SqlCommand, _
                             ByRef adp As SqlClient.SqlDataAdapter)

        ' Normalised once here; every collection query below embeds the result, so an empty
        ' coduriColectii gives IN () and the SQL fails.
        coduriColectii = listaCoduri(coduriColectii)

        ' Key and ownership columns never go into an UPDATE's SET list, so matched rows keep their
        ' keys. Contains is an exact, case-sensitive match that Option Compare Text does not
        ' affect, so a column named CodMaterial is not excluded by the entry codMaterial.
        Dim listaColoaneExceptie As New List(Of String)
        listaColoaneExceptie.Add("codColectie")
        listaColoaneExceptie.Add("codIndicator")
        listaColoaneExceptie.Add("codCapitol")
        listaColoaneExceptie.Add("codArticol")
        listaColoaneExceptie.Add("codVarianta")
        listaColoaneExceptie.Add("codNormaCompusa")
        listaColoaneExceptie.Add("codParametruNC")
        listaColoaneExceptie.Add("codMaterial")
        listaColoaneExceptie.Add("codManopera")
        listaColoaneExceptie.Add("codUtilaj")
        listaColoaneExceptie.Add("codTransport")
        listaColoaneExceptie.Add("codListaResurse")
        listaColoaneExceptie.Add("codUtilizator")

        Dim comanUpdate As String
        Dim comanInsert As String

        'Import colectii indicatoare.
        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 21, "Import ColectiiIndicatoare..."))

        ' Only collections named in coduriColectii are inserted, and only when the live table
        ' lacks their codColectie. The live column list and the staging column list are paired by
        ' position, so both tables must list their columns in the same order.
        comanInsert = "INSERT INTO ColectiiIndicatoare (" & getSelectColoane("ColectiiIndicatoare", "", cmd) & _
                                    ") SELECT " & getSelectColoane(echivalente("ColectiiIndicatoare"), "C", cmd) & _
                                    " FROM " & echivalente("ColectiiIndicatoare") & _
                                    " AS C LEFT JOIN ColectiiIndicatoare AS SC ON C.codColectie = SC.codColectie" & _
                                    " WHERE SC.codColectie IS NULL AND C.codColectie IN (" & coduriColectii & ")"

        comanUpdate = "UPDATE SC SET " & getSetColoane("ColectiiIndicatoare", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("ColectiiIndicatoare") & _
                                       " AS C INNER JOIN ColectiiIndicatoare AS SC ON C.codColectie = SC.codColectie" & _
                                       " WHERE C.codColectie IN (" & coduriColectii & ")"

        ' Under intreb, the dialog shows the live names of the collections that would be
        ' overwritten.
        Dim comanSelect As String = "SELECT SC.denumire FROM " & echivalente("ColectiiIndicatoare") & _
                                       " AS C INNER JOIN ColectiiIndicatoare AS SC ON C.codColectie = SC.codColectie WHERE C.codColectie IN (" & coduriColectii & ")"
        importaParinte(comanInsert, comanUpdate, comanSelect, tratament, cmd, adp)

        Dim selectCampuri As String

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 22, "Import Indicatoare..."))
        ' Built from the staging table's columns. The symbol cases below swap I.codIndicator for
        ' I.codCorectat by text replacement, which is case-sensitive because String.Replace
        ' ignores Option Compare Text.
        selectCampuri = getSelectColoane(echivalente("Indicatoare"), "I", cmd)
        Select Case criteriuEchivalare
            Case enum_echivalare.cod
                ' Under cod, inserts match on codIndicator, but the update and the dialog match on
                ' Denumire and codColectie. A live indicator with the same name in the same
                ' collection is therefore updated even when its key differs.
                comanInsert = "INSERT INTO Indicatoare (" & getSelectColoane("Indicatoare", "", cmd) & _
                                    ") SELECT DISTINCT " & selectCampuri & _
                                    " FROM " & echivalente("Indicatoare") & _
                                    " AS I LEFT JOIN Indicatoare AS SI ON I.codIndicator = SI.codIndicator" & _
                                    " WHERE SI.codIndicator IS NULL"

                comanUpdate = "UPDATE SI SET " & getSetColoane("Indicatoare", "SI", "I", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Indicatoare") & _
                                       " AS I INNER JOIN Indicatoare AS SI ON I.Denumire = SI.Denumire AND I.codColectie=SI.codColectie "

                comanSelect = "SELECT SI.Simbol, SI.denumire FROM " & echivalente("Indicatoare") & _
                                       " AS I INNER JOIN Indicatoare AS SI ON I.Denumire = SI.Denumire AND I.codColectie=SI.codColectie  "
            Case enum_echivalare.simbol, enum_echivalare.simbolum
                ' New indicators take their codCorectat as key. A staging row counts as new when
                ' no live indicator in the same collection has its Simbol, and DISTINCT removes
                ' rows that end up identical.
                comanInsert = "INSERT INTO Indicatoare (" & getSelectColoane("Indicatoare", "", cmd) & _
                                    ") SELECT DISTINCT " & selectCampuri.Replace("I.codIndicator", "I.codCorectat") & _
                                    " FROM " & echivalente("Indicatoare") & _
                                    " AS I LEFT JOIN Indicatoare AS SI ON I.Simbol = SI.Simbol AND I.codColectie=SI.codColectie" & _
                                    " WHERE SI.codIndicator IS NULL"

                comanUpdate = "UPDATE SI SET " & getSetColoane("Indicatoare", "SI", "I", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Indicatoare") & _
                                       " AS I INNER JOIN Indicatoare AS SI ON I.Simbol = SI.Simbol AND I.codColectie=SI.codColectie "

                comanSelect = "SELECT SI.Simbol, SI.denumire FROM " & echivalente("Indicatoare") & _
                                       " AS I INNER JOIN Indicatoare AS SI ON I.Simbol = SI.Simbol AND I.codColectie=SI.codColectie  "
            Case enum_echivalare.simboldenumireum
                ' A row is new only when no live indicator in its collection shares both Simbol
                ' and Denumire; the update and the dialog match on Denumire and collection only.
                comanInsert = "INSERT INTO Indicatoare (" & getSelectColoane("Indicatoare", "", cmd) & _
                                    ") SELECT DISTINCT " & selectCampuri.Replace("I.codIndicator", "I.codCorectat") & _
                                    " FROM " & echivalente("Indicatoare") & _
                                    " AS I LEFT JOIN Indicatoare AS SI ON I.Simbol = SI.Simbol AND I.Denumire = SI.Denumire AND I.codColectie=SI.codColectie" & _
                                    " WHERE SI.codIndicator IS NULL"

                comanUpdate = "UPDATE SI SET " & getSetColoane("Indicatoare", "SI", "I", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Indicatoare") & _
                                       " AS I INNER JOIN Indicatoare AS SI ON I.Denumire = SI.Denumire AND I.codColectie=SI.codColectie "

                comanSelect = "SELECT SI.Simbol, SI.denumire FROM " & echivalente("Indicatoare") & _
                                       " AS I INNER JOIN Indicatoare AS SI ON I.Denumire = SI.Denumire AND I.codColectie=SI.codColectie  "
            Case Else
                Throw New Exception("criteriuEchivalare necunoscut indicatoare: " & criteriuEchivalare.ToString)
        End Select
        importaParinte(comanInsert, comanUpdate, comanSelect, tratament, cmd, adp)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 23, "Import Capitole..."))
        selectCampuri = getSelectColoane(echivalente("Capitole"), "C", cmd)
        Select Case criteriuEchivalare
            Case enum_echivalare.cod
                ' Under cod, chapters match on codCapitol for insert, update and the dialog alike.
                comanInsert = "INSERT INTO Capitole (" & getSelectColoane("Capitole", "", cmd) & _
                                    ") SELECT " & selectCampuri & _
                                    " FROM " & echivalente("Capitole") & _
                                    " AS C LEFT JOIN Capitole AS SC ON C.codCapitol = SC.codCapitol" & _
                                    " WHERE SC.codCapitol IS NULL"

                comanUpdate = "UPDATE SC SET " & getSetColoane("Capitole", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Capitole") & _
                                       " AS C INNER JOIN Capitole AS SC ON C.codCapitol = SC.codCapitol "

                comanSelect = "SELECT SC.Simbol, SC.denumire FROM " & echivalente("Capitole") & _
                                       " AS C INNER JOIN Capitole AS SC ON C.codCapitol = SC.codCapitol "
            Case enum_echivalare.simbol, enum_echivalare.simbolum
                ' New chapters take their own codCorectat and the codCorectat of their staging
                ' indicator, so they attach to the renumbered indicator. The live match is on
                ' Simbol across all chapters, not within one indicator.
                comanInsert = "INSERT INTO Capitole" & vbCrLf & _
                                "                      (" & getSelectColoane("Capitole", "", cmd) & ")" & vbCrLf & _
                                "SELECT     " & selectCampuri.Replace("C.codCapitol", "C.codCorectat").Replace("C.codIndicator", "I.codCorectat") & vbCrLf & _
                                "FROM         " & echivalente("Capitole") & " AS C INNER JOIN" & vbCrLf & _
                                "                      " & echivalente("Indicatoare") & " AS I ON C.codIndicator = I.codIndicator LEFT OUTER JOIN" & vbCrLf & _
                                "                      Capitole AS SC ON C.Simbol = SC.Simbol" & vbCrLf & _
                                "WHERE     (SC.codCapitol IS NULL)"

                comanUpdate = "UPDATE SC SET " & getSetColoane("Capitole", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Capitole") & _
                                       " AS C INNER JOIN Capitole AS SC ON C.Simbol = SC.Simbol "

                comanSelect = "SELECT SC.Simbol, SC.denumire FROM " & echivalente("Capitole") & _
                                       " AS C INNER JOIN Capitole AS SC ON C.Simbol = SC.Simbol "
            Case enum_echivalare.simboldenumireum
                ' Codes are not replaced here: inserted chapters keep their staging keys and
                ' indicator keys. Matching uses Simbol, or Denumire when Simbol is NULL. A staging
                ' chapter with NULL Simbol and Denumire 'X' matches a live chapter whose Simbol is
                ' 'X', or whose Simbol is NULL and Denumire is 'X'.
                comanInsert = "INSERT INTO Capitole (" & getSelectColoane("Capitole", "", cmd) & _
                                    ") SELECT " & selectCampuri & _
                                    " FROM " & echivalente("Capitole") & _
                                    " AS C LEFT JOIN Capitole AS SC ON ISNULL(C.Simbol, C.Denumire) = ISNULL(SC.Simbol, SC.Denumire) WHERE SC.codCapitol IS NULL"

                comanUpdate = "UPDATE SC SET " & getSetColoane("Capitole", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Capitole") & _
                                       " AS C INNER JOIN Capitole AS SC ON ISNULL(C.Simbol, C.Denumire) = ISNULL(SC.Simbol, SC.Denumire) "

                comanSelect = "SELECT SC.Simbol, SC.denumire FROM " & echivalente("Capitole") & _
                                       " AS C INNER JOIN Capitole AS SC ON ISNULL(C.Simbol, C.Denumire) = ISNULL(SC.Simbol, SC.Denumire) "

            Case Else
                Throw New Exception("criteriuEchivalare necunoscut capitole: " & criteriuEchivalare.ToString)
        End Select
        importaParinte(comanInsert, comanUpdate, comanSelect, tratament, cmd, adp)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 24, "Import Articole..."))
        ' The column list comes from the live Articole table under alias A, and through that alias
        ' it reads the staging table, so both must share column names.
        selectCampuri = getSelectColoane("Articole", "A", cmd)

        Select Case criteriuEchivalare
            Case enum_echivalare.cod
                comanInsert = "INSERT INTO Articole (" & getSelectColoane("Articole", "", cmd) & _
                                            ") SELECT " & selectCampuri & _
                                            " FROM " & echivalente("Articole") & _
                                            " AS A LEFT JOIN Articole AS SA ON A.codArticol = SA.codArticol" & _
                                            " WHERE SA.codArticol IS NULL"

                comanUpdate = "UPDATE SA SET " & getSetColoane("Articole", "SA", "A", listaColoaneExceptie, cmd) & _
                                               " FROM " & echivalente("Articole") & _
                                               " AS A INNER JOIN Articole AS SA ON A.codArticol = SA.codArticol "
            Case enum_echivalare.simbol, enum_echivalare.simbolum, enum_echivalare.simboldenumireum
                comanInsert = "INSERT INTO Articole (" & getSelectColoane("Articole", "", cmd) & _
                                    ") SELECT " & selectCampuri & _
                                    " FROM " & echivalente("Articole") & _
                                    " AS A LEFT JOIN Articole AS SA ON A.codArticol = SA.codArticol" & _
                                    " WHERE SA.codArticol IS NULL"

                ' New articles are those whose codArticol is not live; each takes the codCorectat
                ' of its staging chapter as codCapitol and keeps its own codArticol.
                comanInsert = "INSERT INTO Articole" & vbCrLf & _
                        "                      (" & getSelectColoane("Articole", "", cmd) & ")" & vbCrLf & _
                        "SELECT     " & selectCampuri.Replace("A.codCapitol", "C.codCorectat") & vbCrLf & _
                        "FROM         " & echivalente("Articole") & " AS A INNER JOIN" & vbCrLf & _
                        "                      " & echivalente("Capitole") & " AS C ON A.codCapitol = C.codCapitol LEFT OUTER JOIN" & vbCrLf & _
                        "                      Articole AS SA ON A.codArticol = SA.codArticol" & vbCrLf & _
                        "WHERE     (SA.codArticol IS NULL)"
                comanUpdate = "UPDATE SA SET " & getSetColoane("Articole", "SA", "A", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Articole") & _
                                       " AS A INNER JOIN Articole AS SA ON A.codArticol = SA.codArticol "
            Case Else
                Throw New Exception("criteriuEchivalare necunoscut articole: " & criteriuEchivalare.ToString)
        End Select
        ' False means that under intreb existing articles are never updated; under suprascriu they
        ' always are.
        importaCopil(comanInsert, comanUpdate, tratament, False, cmd)


        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 25, "Import Variante..."))
        ' Variants match on Simbol, or on Denumire when Simbol is NULL, whatever the criterion,
        ' and are inserted with their staging keys.
        comanInsert = "INSERT INTO Variante (" & getSelectColoane("Variante", "", cmd) & _
                                    ") SELECT " & getSelectColoane("Variante", "C", cmd) & _
                                    " FROM " & echivalente("Variante") & _
                                    " AS C LEFT JOIN Variante AS SC ON ISNULL(C.Simbol, C.Denumire) = ISNULL(SC.Simbol, SC.Denumire)" & _
                                    " WHERE SC.codVarianta IS NULL"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Variante", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Variante") & _
                                       " AS C INNER JOIN Variante AS SC ON ISNULL(C.Simbol, C.Denumire) = ISNULL(SC.Simbol, SC.Denumire) "

        comanSelect = "SELECT SC.Simbol, SC.denumire FROM " & echivalente("Variante") & _
                                       " AS C INNER JOIN Variante AS SC ON ISNULL(C.Simbol, C.Denumire) = ISNULL(SC.Simbol, SC.Denumire) "
        ' True only when the user accepted overwriting under intreb; it then lets the five variant
        ' link tables be updated too.
        Dim continuaCuVariante As Boolean = importaParinte(comanInsert, comanUpdate, comanSelect, tratament, cmd, adp)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 26, "Import Norme compuse..."))
        comanInsert = "INSERT INTO NormaCompusa (" & getSelectColoane("NormaCompusa", "", cmd) & _
                                    ") SELECT " & getSelectColoane("NormaCompusa", "C", cmd) & _
                                    " FROM " & echivalente("NormaCompusa") & _
                                    " AS C LEFT JOIN NormaCompusa AS SC ON ISNULL(C.Simbol, C.Denumire) = ISNULL(SC.Simbol, SC.Denumire)" & _
                                    " WHERE SC.codNormaCompusa IS NULL"

        comanUpdate = "UPDATE SC SET " & getSetColoane("NormaCompusa", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("NormaCompusa") & _
                                       " AS C INNER JOIN NormaCompusa AS SC ON ISNULL(C.Simbol, C.Denumire) = ISNULL(SC.Simbol, SC.Denumire) "

        comanSelect = "SELECT SC.Simbol, SC.denumire FROM " & echivalente("NormaCompusa") & _
                                       " AS C INNER JOIN NormaCompusa AS SC ON ISNULL(C.Simbol, C.Denumire) = ISNULL(SC.Simbol, SC.Denumire) "
        ' Norms match the same way as variants, and the returned flag gates updates of the
        ' parameter table and the five norm link tables.
        Dim continuaCuNormaCompusa As Boolean = importaParinte(comanInsert, comanUpdate, comanSelect, tratament, cmd, adp)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 27, "Import MaterialTehnologic..."))
        ' The staging material table lacks these two columns, which were dropped at load time.
        ' getSetColoane lists the live table's columns, so tmp must have both before the UPDATE
        ' runs. Added columns are NULL on every staging row, so an update sets the live
        ' Index449New and Pret449New to NULL for matched materials.
        comanUpdate = "ALTER TABLE " & echivalente("MaterialTehnologic") & " ADD Index449New bigint null"
        utilDB.executeNonQuery(comanUpdate, cmd)
        comanUpdate = "ALTER TABLE " & echivalente("MaterialTehnologic") & " ADD Pret449New float null"
        utilDB.executeNonQuery(comanUpdate, cmd)

        ' Only the six exported columns are inserted; the other live columns receive their
        ' defaults or NULL.
        comanInsert = "INSERT INTO MaterialTehnologic (codEx, codMaterial, Denumire, Greutate, Pret449, UM) SELECT tmp.codEx, tmp.codMaterial, tmp.Denumire, tmp.Greutate, tmp.Pret449, tmp.UM " & vbCrLf & _
                        "FROM         " & vbCrLf & _
                        echivalente("MaterialTehnologic") & " AS tmp LEFT OUTER JOIN" & vbCrLf & _
                        "MaterialTehnologic AS C ON tmp.codMaterial = C.codMaterial" & vbCrLf & _
                        "WHERE     (C.codMaterial IS NULL)"

        ' Matched on codMaterial alone, so the update overwrites every non-key column of each
        ' matched material.
        comanUpdate = "UPDATE SC SET " & getSetColoane("MaterialTehnologic", "SC", "tmp", listaColoaneExceptie, cmd) & vbCrLf & _
                        "FROM         " & vbCrLf & _
                        echivalente("MaterialTehnologic") & " AS tmp INNER JOIN" & vbCrLf & _
                        "MaterialTehnologic AS SC ON tmp.codMaterial = SC.codMaterial"

        comanSelect = "SELECT SC.codEx, SC.Denumire FROM         " & vbCrLf & _
                      echivalente("MaterialTehnologic") & " AS tmp INNER JOIN" & vbCrLf & _
                      "MaterialTehnologic AS SC ON tmp.codMaterial = SC.codMaterial"
        Dim continuaCuMaterial As Boolean = importaParinte(comanInsert, comanUpdate, comanSelect, tratament, cmd, adp)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 28, "Import Manopera..."))
        ' Labour, machinery, transport and lists each match on their own key only; each column
        ' list is the live table's, read through alias tmp or C.
        comanInsert = "INSERT INTO Manopera (" & getSelectColoane("Manopera", "", cmd) & _
                        ") SELECT " & getSelectColoane("Manopera", "tmp", cmd) & vbCrLf & _
                        "FROM         " & vbCrLf & _
                        echivalente("Manopera") & " AS tmp LEFT OUTER JOIN" & vbCrLf & _
                        "Manopera AS C ON tmp.codManopera = C.codManopera" & vbCrLf & _
                        "WHERE     (C.codManopera IS NULL)"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Manopera", "SC", "tmp", listaColoaneExceptie, cmd) & vbCrLf & _
                        "FROM         " & vbCrLf & _
                        echivalente("Manopera") & " AS tmp INNER JOIN" & vbCrLf & _
                        "Manopera AS SC ON tmp.codManopera = SC.codManopera"

        comanSelect = "SELECT SC.codEx, SC.Denumire FROM         " & vbCrLf & _
           echivalente("Manopera") & " AS tmp INNER JOIN" & vbCrLf & _
           "Manopera AS SC ON tmp.codManopera = SC.codManopera"

        Dim continuaCuManopera As Boolean = importaParinte(comanInsert, comanUpdate, comanSelect, tratament, cmd, adp)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 29, "Import Utilaj..."))
        comanInsert = "INSERT INTO Utilaj (" & getSelectColoane("Utilaj", "", cmd) & _
                        ") SELECT " & getSelectColoane("Utilaj", "tmp", cmd) & vbCrLf & _
                        "FROM         " & vbCrLf & _
                        echivalente("Utilaj") & " AS tmp LEFT OUTER JOIN" & vbCrLf & _
                        "Utilaj AS C ON tmp.codUtilaj = C.codUtilaj" & vbCrLf & _
                        "WHERE     (C.codUtilaj IS NULL)"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Utilaj", "SC", "tmp", listaColoaneExceptie, cmd) & vbCrLf & _
                        "FROM         " & vbCrLf & _
                        echivalente("Utilaj") & " AS tmp INNER JOIN" & vbCrLf & _
                        "Utilaj AS SC ON tmp.codUtilaj = SC.codUtilaj"

        comanSelect = "SELECT SC.codEx, SC.Denumire FROM         " & vbCrLf & _
           echivalente("Utilaj") & " AS tmp INNER JOIN" & vbCrLf & _
           "Utilaj AS SC ON tmp.codUtilaj = SC.codUtilaj"

        Dim continuaCuUtilaj As Boolean = importaParinte(comanInsert, comanUpdate, comanSelect, tratament, cmd, adp)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 30, "Import Transport..."))
        comanInsert = "INSERT INTO Transport (" & getSelectColoane("Transport", "", cmd) & _
                        ") SELECT " & vbCrLf & getSelectColoane("Transport", "tmp", cmd) & vbCrLf & _
                        "FROM         " & vbCrLf & _
                        echivalente("Transport") & " AS tmp LEFT OUTER JOIN" & vbCrLf & _
                        "Transport AS C ON tmp.codTransport = C.codTransport" & vbCrLf & _
                        "WHERE     (C.codTransport IS NULL)"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Transport", "SC", "tmp", listaColoaneExceptie, cmd) & vbCrLf & _
                        "FROM         " & vbCrLf & _
                        echivalente("Transport") & " AS tmp INNER JOIN" & vbCrLf & _
                        "Transport AS SC ON tmp.codTransport = SC.codTransport"

        comanSelect = "SELECT SC.codEx, SC.Denumire " & vbCrLf & _
                        "FROM         " & vbCrLf & _
                        echivalente("Transport") & " AS tmp INNER JOIN" & vbCrLf & _
                        "Transport AS SC ON tmp.codTransport = SC.codTransport"

        Dim continuaCuTransport As Boolean = importaParinte(comanInsert, comanUpdate, comanSelect, tratament, cmd, adp)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 31, "Import ListaResurse..."))
        comanInsert = "INSERT INTO ListaResurse (" & getSelectColoane("ListaResurse", "", cmd) & _
                                    ") SELECT " & getSelectColoane("ListaResurse", "C", cmd) & _
                                    " FROM " & echivalente("ListaResurse") & _
                                    " AS C LEFT JOIN ListaResurse AS SC ON C.codListaResurse = SC.codListaResurse" & _
                                    " WHERE SC.codListaResurse IS NULL"

        comanUpdate = "UPDATE SC SET " & getSetColoane("ListaResurse", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("ListaResurse") & _
                                       " AS C INNER JOIN ListaResurse AS SC ON C.codListaResurse = SC.codListaResurse "

        comanSelect = "SELECT SC.codEx, SC.Denumire FROM " & echivalente("ListaResurse") & _
                                       " AS C INNER JOIN ListaResurse AS SC ON C.codListaResurse = SC.codListaResurse "
        Dim continuaCuListaResurse As Boolean = importaParinte(comanInsert, comanUpdate, comanSelect, tratament, cmd, adp)

        'Incepem sa bagam tabelele copil.
        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, maxPasiExport, "Import Parametrii Normei compuse..."))
        ' Child tables start here. importaCopil inserts missing rows and updates existing ones
        ' under suprascriu, or under intreb when the parent step was accepted. Parameters match on
        ' codParametruNC alone.
        comanInsert = "INSERT INTO ParametriiNC (" & getSelectColoane("ParametriiNC", "", cmd) & _
                            ")" & vbCrLf & _
                            "SELECT     " & getSelectColoane("ParametriiNC", "P", cmd) & vbCrLf & _
                            "FROM         " & echivalente("ParametriiNC") & " AS P LEFT OUTER JOIN" & vbCrLf & _
                            "                      ParametriiNC AS SP ON P.codParametruNC = SP.codParametruNC" & vbCrLf & _
                            "WHERE     (SP.codParametruNC IS NULL)"

        comanUpdate = "UPDATE    SP" & vbCrLf & _
                    "SET              " & getSetColoane("ParametriiNC", "SP", "P", listaColoaneExceptie, cmd) & vbCrLf & _
                    "FROM         " & echivalente("ParametriiNC") & " AS P INNER JOIN" & vbCrLf & _
                    "                      ParametriiNC AS SP ON P.codParametruNC = SP.codParametruNC"

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuNormaCompusa, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 33, "Import Link_NormaCompusa_Variante..."))
        ' Norm link rows match on norm, variant and Pozitie together, so a link with the same norm
        ' and variant but another Pozitie is inserted as a new row.
        comanInsert = "INSERT INTO Link_NormaCompusa_Variante (" & getSelectColoane("Link_NormaCompusa_Variante", "", cmd) & _
                                ")" & vbCrLf & _
                                "SELECT     " & getSelectColoane("Link_NormaCompusa_Variante", "LNCV", cmd) & vbCrLf & _
                                "FROM         " & echivalente("Link_NormaCompusa_Variante") & " AS LNCV LEFT OUTER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Variante AS SLNCV ON LNCV.codNormaCompusa = SLNCV.codNormaCompusa AND LNCV.codVarianta = SLNCV.codVarianta AND " & vbCrLf & _
                                "                      LNCV.Pozitie = SLNCV.Pozitie" & vbCrLf & _
                        "WHERE     (SLNCV.codNormaCompusa IS NULL)"

        comanUpdate = "UPDATE    SLNCV" & vbCrLf & _
                    "SET              " & getSetColoane("Link_NormaCompusa_Variante", "SLNCV", "LNCV", listaColoaneExceptie, cmd) & vbCrLf & _
                    "FROM         " & echivalente("Link_NormaCompusa_Variante") & " AS LNCV INNER JOIN" & vbCrLf & _
                    "                      Link_NormaCompusa_Variante AS SLNCV ON LNCV.codNormaCompusa = SLNCV.codNormaCompusa AND LNCV.codVarianta = SLNCV.codVarianta AND " & vbCrLf & _
                    "                      LNCV.Pozitie = SLNCV.Pozitie"

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuNormaCompusa, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 34, "Import Link_NormaCompusa_Material..."))
        ' Material links of norms match on material, norm and Pozitie; the other three norm link
        ' tables follow the same three-part match with their own resource column.
        comanInsert = "INSERT INTO Link_NormaCompusa_Material (" & getSelectColoane("Link_NormaCompusa_Material", "", cmd) & _
                                ")" & vbCrLf & _
                                "SELECT     " & getSelectColoane("Link_NormaCompusa_Material", "LNCM", cmd) & vbCrLf & _
                                "FROM         " & echivalente("Link_NormaCompusa_Material") & " AS LNCM LEFT OUTER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Material AS SLNCM ON LNCM.CodMaterial = SLNCM.CodMaterial AND LNCM.CodNormaCompusa = SLNCM.CodNormaCompusa AND " & vbCrLf & _
                                "                      LNCM.Pozitie = SLNCM.Pozitie" & vbCrLf & _
                        "WHERE     (SLNCM.CodMaterial IS NULL)"

        comanUpdate = "UPDATE    SLNCM" & vbCrLf & _
                    "SET              " & getSetColoane("Link_NormaCompusa_Material", "SLNCM", "LNCM", listaColoaneExceptie, cmd) & vbCrLf & _
                    "FROM         " & echivalente("Link_NormaCompusa_Material") & " AS LNCM INNER JOIN" & vbCrLf & _
                    "                      Link_NormaCompusa_Material AS SLNCM ON LNCM.CodMaterial = SLNCM.CodMaterial AND LNCM.CodNormaCompusa = SLNCM.CodNormaCompusa AND " & vbCrLf & _
                    "                      LNCM.Pozitie = SLNCM.Pozitie"

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuNormaCompusa, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 35, "Import Link_NormaCompusa_Manopera..."))
        comanInsert = "INSERT INTO Link_NormaCompusa_Manopera (" & getSelectColoane("Link_NormaCompusa_Manopera", "", cmd) & _
                                ")" & vbCrLf & _
                                "SELECT     " & getSelectColoane("Link_NormaCompusa_Manopera", "LNCM", cmd) & vbCrLf & _
                                "FROM         " & echivalente("Link_NormaCompusa_Manopera") & " AS LNCM LEFT OUTER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Manopera AS SLNCM ON LNCM.codManopera = SLNCM.codManopera AND LNCM.codNormaCompusa = SLNCM.codNormaCompusa AND " & vbCrLf & _
                                "                      LNCM.Pozitie = SLNCM.Pozitie" & vbCrLf & _
                        "WHERE     (SLNCM.codNormaCompusa IS NULL)"

        comanUpdate = "UPDATE    SLNCM" & vbCrLf & _
                    "SET              " & getSetColoane("Link_NormaCompusa_Manopera", "SLNCM", "LNCM", listaColoaneExceptie, cmd) & vbCrLf & _
                    "FROM         " & echivalente("Link_NormaCompusa_Manopera") & " AS LNCM INNER JOIN" & vbCrLf & _
                    "                      Link_NormaCompusa_Manopera AS SLNCM ON LNCM.codManopera = SLNCM.codManopera AND LNCM.codNormaCompusa = SLNCM.codNormaCompusa AND " & vbCrLf & _
                    "                      LNCM.Pozitie = SLNCM.Pozitie"

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuNormaCompusa, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 36, "Import Link_NormaCompusa_Utilaj..."))
        comanInsert = "INSERT INTO Link_NormaCompusa_Utilaj (" & getSelectColoane("Link_NormaCompusa_Utilaj", "", cmd) & _
                                ")" & vbCrLf & _
                                "SELECT     " & getSelectColoane("Link_NormaCompusa_Utilaj", "LNCU", cmd) & vbCrLf & _
                                "FROM         " & echivalente("Link_NormaCompusa_Utilaj") & " AS LNCU LEFT OUTER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Utilaj AS SLNCU ON LNCU.codNormaCompusa = SLNCU.codNormaCompusa AND LNCU.codUtilaj = SLNCU.codUtilaj AND " & vbCrLf & _
                                "                      LNCU.Pozitie = SLNCU.Pozitie" & vbCrLf & _
                        "WHERE     (SLNCU.codNormaCompusa IS NULL)"

        comanUpdate = "UPDATE    SLNCU" & vbCrLf & _
                    "SET              " & getSetColoane("Link_NormaCompusa_Utilaj", "SLNCU", "LNCU", listaColoaneExceptie, cmd) & vbCrLf & _
                    "FROM         " & echivalente("Link_NormaCompusa_Utilaj") & " AS LNCU INNER JOIN" & vbCrLf & _
                    "                      Link_NormaCompusa_Utilaj AS SLNCU ON LNCU.codNormaCompusa = SLNCU.codNormaCompusa AND LNCU.codUtilaj = SLNCU.codUtilaj AND " & vbCrLf & _
                    "                      LNCU.Pozitie = SLNCU.Pozitie"

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuNormaCompusa, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 37, "Import Link_NormaCompusa_Transport..."))
        comanInsert = "INSERT INTO Link_NormaCompusa_Transport (" & getSelectColoane("Link_NormaCompusa_Transport", "", cmd) & _
                                ")" & vbCrLf & _
                                "SELECT     " & getSelectColoane("Link_NormaCompusa_Transport", "LNCT", cmd) & vbCrLf & _
                                "FROM         " & echivalente("Link_NormaCompusa_Transport") & " AS LNCT LEFT OUTER JOIN" & vbCrLf & _
                                "                      Link_NormaCompusa_Transport AS SLNCT ON LNCT.CodNormaCompusa = SLNCT.CodNormaCompusa AND LNCT.CodTransport = SLNCT.CodTransport AND " & vbCrLf & _
                                "                      LNCT.Pozitie = SLNCT.Pozitie" & vbCrLf & _
                        "WHERE     (SLNCT.CodTransport IS NULL)"

        comanUpdate = "UPDATE    SLNCT" & vbCrLf & _
                    "SET              " & getSetColoane("Link_NormaCompusa_Transport", "SLNCT", "LNCT", listaColoaneExceptie, cmd) & vbCrLf & _
                    "FROM         " & echivalente("Link_NormaCompusa_Transport") & " AS LNCT INNER JOIN" & vbCrLf & _
                    "                      Link_NormaCompusa_Transport AS SLNCT ON LNCT.CodNormaCompusa = SLNCT.CodNormaCompusa AND LNCT.CodTransport = SLNCT.CodTransport AND " & vbCrLf & _
                    "                      LNCT.Pozitie = SLNCT.Pozitie"

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuNormaCompusa, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 38, "Import Link_Variante_Material..."))
        ' Variant link rows match on variant, resource and Pozitie, and updates under intreb
        ' depend on the variant step's answer.
        comanInsert = "INSERT INTO Link_Variante_Material (" & getSelectColoane("Link_Variante_Material", "", cmd) & _
                                    ") SELECT " & getSelectColoane("Link_Variante_Material", "C", cmd) & _
                                    " FROM " & echivalente("Link_Variante_Material") & _
                                    " AS C LEFT JOIN Link_Variante_Material AS SC ON C.codVarianta = SC.codVarianta " & _
                                    " AND C.codMaterial = SC.codMaterial AND C.Pozitie = SC.Pozitie" & _
                                    " WHERE SC.codVarianta IS NULL"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Link_Variante_Material", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Link_Variante_Material") & _
                                       " AS C INNER JOIN Link_Variante_Material AS SC ON C.codVarianta = SC.codVarianta " & _
                                       " AND C.codMaterial = SC.codMaterial AND C.Pozitie = SC.Pozitie "

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuVariante, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 39, "Import Link_Variante_Manopera..."))
        comanInsert = "INSERT INTO Link_Variante_Manopera (" & getSelectColoane("Link_Variante_Manopera", "", cmd) & _
                                    ") SELECT " & getSelectColoane("Link_Variante_Manopera", "C", cmd) & _
                                    " FROM " & echivalente("Link_Variante_Manopera") & _
                                    " AS C LEFT JOIN Link_Variante_Manopera AS SC ON C.codVarianta = SC.codVarianta " & _
                                    " AND C.codManopera = SC.codManopera AND C.Pozitie = SC.Pozitie" & _
                                    " WHERE SC.codVarianta IS NULL"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Link_Variante_Manopera", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Link_Variante_Manopera") & _
                                       " AS C INNER JOIN Link_Variante_Manopera AS SC ON C.codVarianta = SC.codVarianta " & _
                                       " AND C.codManopera = SC.codManopera AND C.Pozitie = SC.Pozitie "

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuVariante, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 40, "Import Link_Variante_Utilaj..."))
        comanInsert = "INSERT INTO Link_Variante_Utilaj (" & getSelectColoane("Link_Variante_Utilaj", "", cmd) & _
                                    ") SELECT " & getSelectColoane("Link_Variante_Utilaj", "C", cmd) & _
                                    " FROM " & echivalente("Link_Variante_Utilaj") & _
                                    " AS C LEFT JOIN Link_Variante_Utilaj AS SC ON C.codVarianta = SC.codVarianta " & _
                                    " AND C.codUtilaj = SC.codUtilaj AND C.Pozitie = SC.Pozitie" & _
                                    " WHERE SC.codVarianta IS NULL"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Link_Variante_Utilaj", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Link_Variante_Utilaj") & _
                                       " AS C INNER JOIN Link_Variante_Utilaj AS SC ON C.codVarianta = SC.codVarianta " & _
                                       " AND C.codUtilaj = SC.codUtilaj AND C.Pozitie = SC.Pozitie "

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuVariante, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 41, "Import Link_Variante_Transport..."))
        comanInsert = "INSERT INTO Link_Variante_Transport (" & getSelectColoane("Link_Variante_Transport", "", cmd) & _
                                    ") SELECT " & getSelectColoane("Link_Variante_Transport", "C", cmd) & _
                                    " FROM " & echivalente("Link_Variante_Transport") & _
                                    " AS C LEFT JOIN Link_Variante_Transport AS SC ON C.codVarianta = SC.codVarianta " & _
                                    " AND C.codTransport = SC.codTransport AND C.Pozitie = SC.Pozitie" & _
                                    " WHERE SC.codVarianta IS NULL"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Link_Variante_Transport", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Link_Variante_Transport") & _
                                       " AS C INNER JOIN Link_Variante_Transport AS SC ON C.codVarianta = SC.codVarianta " & _
                                       " AND C.codTransport = SC.codTransport AND C.Pozitie = SC.Pozitie "

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuVariante, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 42, "Import Link_Variante_ListaResurse..."))
        comanInsert = "INSERT INTO Link_Variante_ListaResurse (" & getSelectColoane("Link_Variante_ListaResurse", "", cmd) & _
                                    ") SELECT " & getSelectColoane("Link_Variante_ListaResurse", "C", cmd) & _
                                    " FROM " & echivalente("Link_Variante_ListaResurse") & _
                                    " AS C LEFT JOIN Link_Variante_ListaResurse AS SC ON C.codVarianta = SC.codVarianta " & _
                                    " AND C.codListaResurse = SC.codListaResurse AND C.Pozitie = SC.Pozitie" & _
                                    " WHERE SC.codVarianta IS NULL"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Link_Variante_ListaResurse", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Link_Variante_ListaResurse") & _
                                       " AS C INNER JOIN Link_Variante_ListaResurse AS SC ON C.codVarianta = SC.codVarianta " & _
                                       " AND C.codListaResurse = SC.codListaResurse AND C.Pozitie = SC.Pozitie "

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuVariante, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 43, "Import Link_ListaResurse_Material..."))
        ' Grouped by list and material, so this inserts one row per link even when staging holds
        ' the same link several times, taking each MAX on its own column. The five expressions are paired
        ' with the column list by position, so the live table must have exactly these columns in
        ' this order.
        comanInsert = "INSERT INTO Link_ListaResurse_Material (" & getSelectColoane("Link_ListaResurse_Material", "", cmd) & _
                                    ") SELECT " & " C.codListaResurse, C.codMaterial, MAX(C.Pozitie), MAX(C.Raport), MAX(C.Tip)" & _
                                    " FROM " & echivalente("Link_ListaResurse_Material") & _
                                    " AS C LEFT JOIN Link_ListaResurse_Material AS SC ON C.codListaResurse = SC.codListaResurse " & _
                                    " AND C.codMaterial = SC.codMaterial" & _
                                    " WHERE SC.codListaResurse IS NULL" & _
                                    " GROUP BY C.codListaResurse, C.codMaterial"

        ' Matches on list and material only, so every staging row of a matched pair updates the
        ' same live row.
        comanUpdate = "UPDATE SC SET " & getSetColoane("Link_ListaResurse_Material", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Link_ListaResurse_Material") & _
                                       " AS C INNER JOIN Link_ListaResurse_Material AS SC ON C.codListaResurse = SC.codListaResurse " & _
                                       " AND C.codMaterial = SC.codMaterial "

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuListaResurse, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 44, "Import Link_ListaResurse_Utilaj..."))
        ' Grouped on codUtilaj alone, so all staging rows for one machine collapse into one
        ' insert. For example, rows (list 5, machine 9) and (list 8, machine 9) become a single
        ' row with list 8. The five expressions pair with the live column list by position.
        comanInsert = "INSERT INTO Link_ListaResurse_Utilaj (" & getSelectColoane("Link_ListaResurse_Utilaj", "", cmd) & _
                                    ") SELECT " & " MAX(C.codListaResurse), C.codUtilaj, MAX(C.Pozitie), MAX(C.Raport), MAX(C.Tip)" & _
                                    " FROM " & echivalente("Link_ListaResurse_Utilaj") & _
                                    " AS C LEFT JOIN Link_ListaResurse_Utilaj AS SC ON C.codListaResurse = SC.codListaResurse " & _
                                    " AND C.codUtilaj = SC.codUtilaj" & _
                                    " WHERE SC.codListaResurse IS NULL" & _
                                    " GROUP BY C.codUtilaj"

        ' Matches on list and machine, so each matched pair is updated on its own, unlike the
        ' grouped insert above.
        comanUpdate = "UPDATE SC SET " & getSetColoane("Link_ListaResurse_Utilaj", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Link_ListaResurse_Utilaj") & _
                                       " AS C INNER JOIN Link_ListaResurse_Utilaj AS SC ON C.codListaResurse = SC.codListaResurse " & _
                                       " AND C.codUtilaj = SC.codUtilaj "

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuListaResurse, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 45, "Import Link_ListaResurse_Manopera..."))
        ' Same grouping on the resource code alone as for machinery: one inserted row per labour
        ' code, carrying the highest list code among its missing links.
        comanInsert = "INSERT INTO Link_ListaResurse_Manopera (" & getSelectColoane("Link_ListaResurse_Manopera", "", cmd) & _
                                    ") SELECT " & " MAX(C.codListaResurse), C.codManopera, MAX(C.Pozitie), MAX(C.Raport), MAX(C.Tip)" & _
                                    " FROM " & echivalente("Link_ListaResurse_Manopera") & _
                                    " AS C LEFT JOIN Link_ListaResurse_Manopera AS SC ON C.codListaResurse = SC.codListaResurse " & _
                                    " AND C.codManopera = SC.codManopera" & _
                                    " WHERE SC.codListaResurse IS NULL" & _
                                    " GROUP BY C.codManopera"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Link_ListaResurse_Manopera", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Link_ListaResurse_Manopera") & _
                                       " AS C INNER JOIN Link_ListaResurse_Manopera AS SC ON C.codListaResurse = SC.codListaResurse " & _
                                       " AND C.codManopera = SC.codManopera "

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuListaResurse, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 46, "Import Link_ListaResurse_Transport..."))
        ' Same single-column grouping again, this time on codTransport.
        comanInsert = "INSERT INTO Link_ListaResurse_Transport (" & getSelectColoane("Link_ListaResurse_Transport", "", cmd) & _
                                    ") SELECT" & " MAX(C.codListaResurse), C.codTransport, MAX(C.Pozitie), MAX(C.Raport), MAX(C.Tip)" & _
                                    " FROM " & echivalente("Link_ListaResurse_Transport") & _
                                    " AS C LEFT JOIN Link_ListaResurse_Transport AS SC ON C.codListaResurse = SC.codListaResurse " & _
                                    " AND C.codTransport = SC.codTransport" & _
                                    " WHERE SC.codListaResurse IS NULL" & _
                                    " GROUP BY C.codTransport"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Link_ListaResurse_Transport", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Link_ListaResurse_Transport") & _
                                       " AS C INNER JOIN Link_ListaResurse_Transport AS SC ON C.codListaResurse = SC.codListaResurse " & _
                                       " AND C.codTransport = SC.codTransport "

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuListaResurse, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 47, "Import Link_MaterialTehnologic_CPSA..."))
        ' CPSA links match on codMaterial alone, and updates under intreb follow the material
        ' step's answer.
        comanInsert = "INSERT INTO Link_MaterialTehnologic_CPSA (" & getSelectColoane("Link_MaterialTehnologic_CPSA", "", cmd) & _
                                    ") SELECT " & getSelectColoane("Link_MaterialTehnologic_CPSA", "C", cmd) & _
                                    " FROM " & echivalente("Link_MaterialTehnologic_CPSA") & _
                                    " AS C LEFT JOIN Link_MaterialTehnologic_CPSA AS SC ON C.codMaterial = SC.codMaterial" & _
                                    " WHERE SC.codMaterial IS NULL"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Link_MaterialTehnologic_CPSA", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Link_MaterialTehnologic_CPSA") & _
                                       " AS C INNER JOIN Link_MaterialTehnologic_CPSA AS SC ON C.codMaterial = SC.codMaterial "

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuMaterial, cmd)


        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 48, "Import Link_Manopera_COR..."))
        ' COR links match on codManopera alone, and updates under intreb follow the labour step's
        ' answer.
        comanInsert = "INSERT INTO Link_Manopera_COR (" & getSelectColoane("Link_Manopera_COR", "", cmd) & _
                                    ") SELECT " & getSelectColoane("Link_Manopera_COR", "C", cmd) & _
                                    " FROM " & echivalente("Link_Manopera_COR") & _
                                    " AS C LEFT JOIN Link_Manopera_COR AS SC ON C.codManopera = SC.codManopera" & _
                                    " WHERE SC.codManopera IS NULL"

        comanUpdate = "UPDATE SC SET " & getSetColoane("Link_Manopera_COR", "SC", "C", listaColoaneExceptie, cmd) & _
                                       " FROM " & echivalente("Link_Manopera_COR") & _
                                       " AS C INNER JOIN Link_Manopera_COR AS SC ON C.codManopera = SC.codManopera "

        importaCopil(comanInsert, comanUpdate, tratament, continuaCuManopera, cmd)

        bgw.ReportProgress(1, New Class_Param_Progress(maxPasiImport, 49, "Creare preturi referinta..."))
        Dim comanText As String
        comanText = "SELECT DataPretRef FROM Versiune"
        ' The reference date comes from the live Versiune row; CDate of a DBNull throws
        ' InvalidCastException and ends the import.
        Dim dt As DateTime = CDate(utilDB.executeScalar(comanText))
        ' From here on cmd runs stored procedures, and it stays in that mode, with the last call's
        ' parameters, after inserareDate returns to Importa.
        cmd.CommandType = CommandType.StoredProcedure
        cmd.CommandTimeout = 300

        ' Materials pass empty parameter names, so only @Data is sent; the other three calls also
        ' send a starting code from clsGetCod and a final-code parameter set to 0.
        adaugarePreturiReferinta(maxPasiImport, 50, "Adaugare preturi referinta materiale...", _
                                 "addPreturiReferintaMateriale", _
                                 dt, "", "", "", "", _
                                 cmd, bgw)

        adaugarePreturiReferinta(maxPasiImport, 51, "Adaugare preturi referinta manopera...", _
                                 "addPreturiReferintaManopera", _
                                 dt, "@codPretManopera", "@codPretManoperaFinal", "PretManopera", "codPretManopera", _
                                 cmd, bgw)
        adaugarePreturiReferinta(maxPasiImport, 52, "Adaugare preturi referinta utilaje...", _
                                 "addPreturiReferintaUtilaj", _
                                 dt, "@codPretUtilaj", "@codPretUtilajFinal", "PretUtilaj", "codPretUtilaj", _
                                 cmd, bgw)
        adaugarePreturiReferinta(maxPasiImport, 53, "Adaugare preturi referinta transport...", _
                                 "addPreturiReferintaTransport", _
                                 dt, "@codPretTransport", "@codPretTransportFinal", "PretTransport", "codPretTransport", _
                                 cmd, bgw)

    End Sub
    Private Shared Sub adaugarePreturiReferinta(ByVal valMax As Integer, _
        ByVal valPas As Integer, _
        ByVal mesaj As String, _
        ByVal commandText As String, _
        ByVal dataref As Date, _
        ByVal numeParametruCodPret As String, _
        ByVal numeParametruCodPretFinal As String, _
        ByVal numeTabela As String, _
        ByVal numeCheiePrimara As String, _
        ByRef cmd As SqlClient.SqlCommand, _
        ByRef bgw As System.ComponentModel.BackgroundWorker)
        bgw.ReportProgress(1, New Class_Param_Progress(valMax, valPas, mesaj))
        ' Clears the parameters left by the previous procedure, since cmd is reused for all four
        ' calls.
        cmd.Parameters.Clear()
        cmd.CommandText = commandText
        cmd.Parameters.Add("@Data", SqlDbType.DateTime).Value = dataref
        If Not String.IsNullOrEmpty(numeParametruCodPret) Then
            ' A separate command on the same connection and transaction does the code lookup,
            ' leaving cmd's procedure name and parameters as they are. It must carry the
            ' transaction, like every command on this connection while the transaction is open.
            Dim cmdNou As New SqlClient.SqlCommand("", cmd.Connection, cmd.Transaction)
            ' Its timeout is the connection's ConnectionTimeout value, in seconds.
            cmdNou.CommandTimeout = cmd.Connection.ConnectionTimeout
            cmd.Parameters.Add(numeParametruCodPret, SqlDbType.BigInt).Value = New clsGetCod(numeTabela, numeCheiePrimara, cmdNou).getCod
        End If
        If Not String.IsNullOrEmpty(numeParametruCodPretFinal) Then
            cmd.Parameters.Add(numeParametruCodPretFinal, SqlDbType.BigInt).Value = 0
        End If
        ' Runs under the import's transaction, so the procedure's changes are committed or rolled
        ' back together with the imported data.
        cmd.ExecuteNonQuery()
    End Sub
    ''' <summary>
    ''' Drops every staging table named in echivalente, including the three supplied by the caller
    ''' and the chapter helper. The NormaCompusa group is dropped only when ds had it, mirroring
    ''' incarcaTabeleTemporare. A DROP TABLE on a missing table fails and stops the remaining drops.
    ''' </summary>
    Private Shared Sub stergeTabeleTemporare(ByVal echivalente As Generic.Dictionary(Of String, String), ByRef cnn As SqlClient.SqlConnection, ByRef ds As DataSet)
        stergeTabelTemporar(echivalente("CapitoleCoduriTmp"), cnn)
        stergeTabelTemporar(echivalente("Indicatoare"), cnn)
        stergeTabelTemporar(echivalente("ColectiiIndicatoare"), cnn)
        stergeTabelTemporar(echivalente("Capitole"), cnn)

        stergeTabelTemporar(echivalente("Articole"), cnn)
        stergeTabelTemporar(echivalente("Variante"), cnn)
        If ds.Tables.Contains("NormaCompusa") Then
            stergeTabelTemporar(echivalente("NormaCompusa"), cnn)

            stergeTabelTemporar(echivalente("Link_NormaCompusa_Variante"), cnn)
            stergeTabelTemporar(echivalente("Link_NormaCompusa_Material"), cnn)
            stergeTabelTemporar(echivalente("Link_NormaCompusa_Manopera"), cnn)
            stergeTabelTemporar(echivalente("Link_NormaCompusa_Utilaj"), cnn)
            stergeTabelTemporar(echivalente("Link_NormaCompusa_Transport"), cnn)
            stergeTabelTemporar(echivalente("ParametriiNC"), cnn)
        End If
        stergeTabelTemporar(echivalente("Link_Variante_Material"), cnn)
        stergeTabelTemporar(echivalente("Link_Variante_Manopera"), cnn)
        stergeTabelTemporar(echivalente("Link_Variante_Utilaj"), cnn)
        stergeTabelTemporar(echivalente("Link_Variante_Transport"), cnn)
        stergeTabelTemporar(echivalente("Link_Variante_ListaResurse"), cnn)

        stergeTabelTemporar(echivalente("ListaResurse"), cnn)
        stergeTabelTemporar(echivalente("Link_ListaResurse_Material"), cnn)
        stergeTabelTemporar(echivalente("Link_ListaResurse_Utilaj"), cnn)
        stergeTabelTemporar(echivalente("Link_ListaResurse_Manopera"), cnn)
        stergeTabelTemporar(echivalente("Link_ListaResurse_Transport"), cnn)

        stergeTabelTemporar(echivalente("MaterialTehnologic"), cnn)
        stergeTabelTemporar(echivalente("Manopera"), cnn)
        stergeTabelTemporar(echivalente("Utilaj"), cnn)
        stergeTabelTemporar(echivalente("Transport"), cnn)

        stergeTabelTemporar(echivalente("Link_MaterialTehnologic_CPSA"), cnn)
        stergeTabelTemporar(echivalente("Link_Manopera_COR"), cnn)

    End Sub
    Private Shared Sub stergeTabelTemporar(ByVal numeTabel As String, ByRef cnn As SqlClient.SqlConnection)
        ' Schema-qualified as [dbo]; the helper and staging tables are created without a schema,
        ' so they must land in dbo for this to find them.
        Dim cmd As String = "DROP TABLE [dbo].[" & numeTabel & "]"
        utilDB.executeNonQuery(cmd, cnn)
    End Sub

#Region " --- Proceduri inferioare --- "
    ''' <summary>
    ''' Turns a comma-separated code list into a normalised list of integers for SQL IN clauses.
    ''' Each item is trimmed and parsed as a Long with invariant culture, so ' 12, 007 ,-3' becomes
    ''' '12,7,-3'. An empty item as in '1,,2', a non-digit or a value beyond Long range throws, so
    ''' only digits, minus signs and commas reach the SQL.
    ''' </summary>
    Private Shared Function listaCoduri(ByVal coduri As String) As String
        ' Nothing or an empty string is returned unchanged; callers embed it as it is, which gives
        ' IN () for an empty string.
        If String.IsNullOrEmpty(coduri) Then
            Return coduri
        End If
        Dim rezultat As New List(Of String)
        For Each cod As String In coduri.Split(","c)
            ' Long.ToString with invariant culture writes only digits and an optional leading
            ' minus, whatever the user's locale.
            rezultat.Add(Long.Parse(cod.Trim, System.Globalization.NumberStyles.Integer, System.Globalization.CultureInfo.InvariantCulture).ToString(System.Globalization.CultureInfo.InvariantCulture))
        Next
        Return String.Join(",", rezultat)
    End Function
    ''' <summary>
    ''' Reuses adp by swapping its command text, so adp must already have a SelectCommand and cannot
    ''' be Nothing here. Fill appends the rows to dt.
    ''' </summary>
    Private Shared Sub FillDataTable(ByVal sql As String, ByRef adp As SqlClient.SqlDataAdapter, ByRef dt As DataTable)
        adp.SelectCommand.CommandText = sql
        adp.Fill(dt)
    End Sub
    ''' <summary>
    ''' Lists the columns of denTabela from utileAplicatie's schema table, except codCorectat,
    ''' separated by commas and optionally prefixed by an alias; the alias 'I' gives
    ''' 'I.codIndicator,I.Denumire,...'. The order is the schema table's row order, which INSERT ...
    ''' SELECT relies on to pair columns, and an unknown table gives an empty string.
    ''' </summary>
    Private Shared Function getSelectColoane(ByVal denTabela As String, ByVal aliasTabela As String, ByVal cmm As SqlClient.SqlCommand) As String
        Dim rezultat As String = String.Empty
        For Each dr As DataRow In utileAplicatie.Information__schema.columns.Selecteaza("table_name = '" & denTabela & "' and column_name <> 'codCorectat'")
            If aliasTabela.Equals(String.Empty) Then
                rezultat &= dr("column_name") & ","
            Else
                rezultat &= aliasTabela & "." & dr("column_name") & ","
            End If
        Next
        ' Strips the trailing comma; this is skipped when no column was found.
        If rezultat.Length > 0 Then
            rezultat = rezultat.Substring(0, rezultat.Length - 1)
        End If
        Return rezultat
    End Function
    ''' <summary>
    ''' Builds 'a1.col = a2.col' pairs for every column of the live table denTabela except those in
    ''' listaColoaneExceptie; a Nothing list excludes none. It reads sys.columns through cmm, so
    ''' inside the caller's transaction, and it overwrites cmm.CommandText. If the query fails, the
    ''' error is passed on.
    ''' </summary>
    Private Shared Function getSetColoane(ByVal denTabela As String, ByVal aliasTabela1 As String, ByVal aliasTabela2 As String, ByVal listaColoaneExceptie As Generic.List(Of String), ByRef cmm As SqlClient.SqlCommand) As String
        Dim sqlSelectColumns As String = String.Empty
        Dim columnName As String = String.Empty
        Dim rezultat As String = String.Empty
        Dim da As SqlClient.SqlDataAdapter = Nothing
        Dim dt As New DataTable

        ' Matches the table by name only, across all schemas. Every caller passes a live table
        ' name, so the SET list always covers the live columns, and the staging table must have
        ' each of them.
        sqlSelectColumns = "SELECT name" & vbCrLf & _
                           "FROM sys.columns" & vbCrLf & _
                           "WHERE object_id IN" & vbCrLf & _
                           "    (SELECT object_id" & vbCrLf & _
                           "     FROM sys.tables" & vbCrLf & _
                           "     WHERE name = '" & denTabela & "')"
        Try
            cmm.CommandText = sqlSelectColumns
            da = New SqlClient.SqlDataAdapter(cmm)
            da.Fill(dt)

            For Each dr As DataRow In dt.Rows
                columnName = dr("name").ToString
                ' For example, for Articole with columns codArticol, codCapitol and Denumire and
                ' aliases SA and A, only 'SA.Denumire = A.Denumire' is produced, because both keys
                ' are in the exception list.
                If IsNothing(listaColoaneExceptie) OrElse Not listaColoaneExceptie.Contains(columnName) Then
                    rezultat &= aliasTabela1 & "." & columnName & " = " & aliasTabela2 & "." & columnName & ","
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
        If rezultat.Length > 0 Then
            rezultat = rezultat.Substring(0, rezultat.Length - 1)
        End If
        Return rezultat
    End Function

    ''' <summary>
    ''' Always runs the insert, then acts on tratament. suprascriu runs the update and returns
    ''' False; intreb shows the live rows the update would change and runs it only on Yes, returning
    ''' True then. ignor, and any other value, only inserts.
    ''' </summary>
    Private Shared Function importaParinte(ByVal interogareInsert As String, _
                                    ByVal interogareUpdate As String, _
                                    ByVal interogareSelect As String, _
                                    ByVal tratament As ImportExportIndicatoare.enum_actiuneImport, _
                                    ByVal cmd As SqlClient.SqlCommand, _
                                    ByVal adp As SqlClient.SqlDataAdapter) As Boolean
        Dim continua As Boolean = False
        utilDB.executeNonQuery(interogareInsert, cmd)
        Select Case tratament
            Case enum_actiuneImport.suprascriu
                utilDB.executeNonQuery(interogareUpdate, cmd)
            Case enum_actiuneImport.intreb
                ' adp is a ByVal parameter, so the new adapter stays local to this call. Its
                ' command must carry the transaction, like every command on this connection.
                adp = New SqlClient.SqlDataAdapter(interogareSelect, cmd.Connection)
                adp.SelectCommand.Transaction = cmd.Transaction
                Dim dt As New DataTable
                dt.Clear()
                adp.Fill(dt)
                ' No live match means there is nothing to ask: no dialog, no update, and False is
                ' returned, so under intreb the children of a step with only new rows are not
                ' updated.
                If dt.Rows.Count > 0 Then
                    Dim f As New msgDifImpIndic
                    f.dgvDif.DataSource = dt
                    If f.ShowDialog() = Windows.Forms.DialogResult.Yes Then
                        utilDB.executeNonQuery(interogareUpdate, cmd)
                        continua = True
                    End If
                End If
        End Select
        Return continua
    End Function
    ''' <summary>
    ''' Always inserts. It updates under suprascriu, or under intreb only when updatatParinti is
    ''' True, meaning the user accepted the parent's overwrite; ignor never updates.
    ''' </summary>
    Private Shared Sub importaCopil(ByVal interogareInsert As String, _
                            ByVal interogareUpdate As String, _
                            ByVal tratament As ImportExportIndicatoare.enum_actiuneImport, _
                            ByVal updatatParinti As Boolean, _
                            ByVal cmd As SqlClient.SqlCommand)
        utilDB.executeNonQuery(interogareInsert, cmd)
        If tratament = enum_actiuneImport.suprascriu OrElse (tratament = enum_actiuneImport.intreb AndAlso updatatParinti) Then
            utilDB.executeNonQuery(interogareUpdate, cmd)
        End If
    End Sub

#End Region

    ''' <summary>
    ''' suprascriu updates matched rows, intreb asks for each parent table before updating, and
    ''' ignor only adds missing rows.
    ''' </summary>
    Public Enum enum_actiuneImport As Integer
        suprascriu = 0
        intreb = 1
        ignor = 2
    End Enum
    ''' <summary>
    ''' cod imports keys as they are. The other three first give clashing rows new codes through
    ''' corectareCod, and they differ in which fields define a clash and, for indicators and
    ''' chapters, in how rows are matched.
    ''' </summary>
    Public Enum enum_echivalare As Integer
        cod = 0
        simbol = 1
        simbolum = 2
        simboldenumireum = 3
    End Enum

    ''' <summary>
    ''' Holds the path and the two code lists that Exporta takes as parameters, plus tipImpExp.
    ''' </summary>
    Public Class ParametriExport
        Public cale As String
        Public coduriColectii As String
        Public coduriCapitole As String

        Public tipImpExp As frmImportExportNew2.tipuriImpExp
    End Class
    ''' <summary>
    ''' Fields correspond by name to Importa's parameters, with the DataSet in dsIndicatoare, plus
    ''' tipImpExp.
    ''' </summary>
    Public Class ParametriImport
        Public dsIndicatoare As DataSet
        Public tipImpExp As frmImportExportNew2.tipuriImpExp

        Public Indicatoare As String
        Public ColectiiIndicatoare As String
        Public Capitole As String
        Public coduriColectii As String
        Public coduriCapitole As String

        Public tratament As ImportExportIndicatoare.enum_actiuneImport
        Public criteriuEchivalare As ImportExportIndicatoare.enum_echivalare
    End Class
End Class
