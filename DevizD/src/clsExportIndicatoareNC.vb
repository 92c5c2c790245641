' Collects every database row that belongs to one indicator into in-memory DataTables. That covers
' its collections, chapters, articles, composite norms with their parameters and links, the
' variants those norms link, resource lists, materials, labour, equipment, transport and their
' group and classification links. It then packs the tables as one DataSet into a .isind archive
' and passes that file to clsFtpIntern. All of the work runs inside the constructor, which reports
' each stage through the BackgroundWorker it receives. The dependency chain is walked with
' physical work tables (the *Tmp names), each probed free in sys.tables and created by SELECT
' INTO, so later queries join a table instead of repeating the earlier joins. A version row, built
' at the end from the first indicator and collection rows and from getCodMax, names the package
' and its files.
Option Compare Text
Option Explicit On
Option Strict On

Imports System.Data.SqlClient
Imports GarneTo
Imports GarneTo.Utilitare
Imports GarneTo.ErrorReporting

Public Class clsExportIndicatoareNC
    ''' <summary>
    ''' The name given to each DataTable here is the name it carries inside the exported DataSet.
    ''' Two tables in one DataSet cannot share a name. DataSet.Tables.Add also throws if a table
    ''' already belongs to another DataSet, so each instance of this class can build its DataSet
    ''' only once.
    ''' </summary>
    Private _tblColectiiIndicatoare As New DataTable("ColectiiIndicatoare")
    Private _tblIndicatoare As New DataTable("Indicatoare")
    Private _tblCapitole As New DataTable("Capitole")
    Private _tblArticole As New DataTable("Articole")
    Private _tblVariante As New DataTable("Variante")
    Private _tblLinkVarianteMaterial As New DataTable("Link_Variante_Material")
    Private _tblLinkVarianteManopera As New DataTable("Link_Variante_Manopera")
    Private _tblLinkVarianteUtilaj As New DataTable("Link_Variante_Utilaj")
    Private _tblLinkVarianteTransport As New DataTable("Link_Variante_Transport")
    Private _tblLinkVarianteListaResurse As New DataTable("Link_Variante_ListaResurse")
    Private _tblListaResurse As New DataTable("ListaResurse")
    Private _tblLinkListaResurseMaterial As New DataTable("Link_ListaResurse_Material")
    Private _tblLinkListaResurseUtilaj As New DataTable("Link_ListaResurse_Utilaj")
    Private _tblLinkListaResurseManopera As New DataTable("Link_ListaResurse_Manopera")
    Private _tblLinkListaResurseTransport As New DataTable("Link_ListaResurse_Transport")
    Private _tblMaterialTehnologic As New DataTable("MaterialTehnologic")
    Private _tblManopera As New DataTable("Manopera")
    Private _tblUtilaj As New DataTable("Utilaj")
    Private _tblTransport As New DataTable("Transport")
    Private _tblLinkMaterialTehnologicCPSA As New DataTable("Link_MaterialTehnologic_CPSA")
    Private _tblLinkManoperaCOR As New DataTable("Link_Manopera_COR")
    Private _tblGrupTransport As New DataTable("GrupTransport")
    Private _tblGrupUtilaj As New DataTable("GrupUtilaj")
    Private _tblLinkGrupTransport As New DataTable("Link_Transport_GrupTransport")
    Private _tblLinkGrupUtilaj As New DataTable("Link_Utilaj_GrupUtilaj")
    ''' <summary>
    ''' Starts with no columns; the constructor adds eight untyped columns (String by default) and a
    ''' single row describing the package.
    ''' </summary>
    Private _tblVersiune As New DataTable("XmlCompatibil")

    ''' <summary>
    ''' The composite-norm tables are filled first among the dependent tables, because the variants
    ''' and the material, labour, equipment and transport rows are all reached through the norms
    ''' selected here.
    ''' </summary>
    Private _tblNormeCompuse As New DataTable("NormaCompusa")
    Private _tblParametriiNC As New DataTable("ParametriiNC")
    Private _tblLink_NormaCompusa_Variante As New DataTable("Link_NormaCompusa_Variante")
    Private _Link_NormaCompusa_Manopera As New DataTable("Link_NormaCompusa_Manopera")
    Private _Link_NormaCompusa_Material As New DataTable("Link_NormaCompusa_Material")
    Private _Link_NormaCompusa_Transport As New DataTable("Link_NormaCompusa_Transport")
    Private _Link_NormaCompusa_Utilaj As New DataTable("Link_NormaCompusa_Utilaj")

    Private versiuneInd As String = ""
    ''' <summary>
    ''' Set to codPachet only after every query succeeded, and read by UrcaPeFTP, so it must be
    ''' assigned before the upload call or the upload receives an empty name.
    ''' </summary>
    Private denPachet As String = ""

    ''' <summary>
    ''' cale is the output folder, coduriColectii a comma-separated list of integer collection
    ''' codes, codIndicator one integer code, versiunePachet the package version text. Any exception
    ''' in the queries lands in the Catch; the Finally always assembles the DataSet but writes and
    ''' uploads it only when okExport was reached.
    ''' </summary>
    Sub New(ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal cale As String, ByVal coduriColectii As String, _
            ByVal codIndicator As String, ByVal versiunePachet As String)

        Dim simbol As String = ""
        versiuneInd = versiunePachet
        Dim okExport As Boolean = False
        ' Each work table is added as soon as it is created, so the Catch drops exactly the tables
        ' that exist at the moment of failure; the list is cleared after the normal drops so a
        ' later failure does not try them again.
        Dim tabeleTemporare As New System.Collections.Generic.List(Of String)
        Dim result As clsMysqlFunctii
        Dim strSQL As String
        Dim codPachet As String
        Dim codColectie As Long
        Dim denPachetFtp As String
        Try
            ' Column order matters: the Rows.Add call near the end fills this row positionally, in
            ' exactly this order.
            _tblVersiune.Columns.Add("versiuneXmlCompatibila")
            _tblVersiune.Columns.Add("codPachet")
            _tblVersiune.Columns.Add("Data")
            _tblVersiune.Columns.Add("TipCategorie")
            _tblVersiune.Columns.Add("Tipfisier")
            _tblVersiune.Columns.Add("DenumirePachetOriginala")
            _tblVersiune.Columns.Add("codMaxPachet")
            _tblVersiune.Columns.Add("Versiune")
            ' The connection is never opened here; SqlDataAdapter.Fill opens a closed connection
            ' for the call and closes it again afterwards.
            Dim conn As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim adp As SqlDataAdapter = Nothing

            '1. tabla Colectii
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 1, "Export ColectiiIndicatoare..."))
            ' Each code is parsed with CLng and written back, so only integer text reaches the IN
            ' list, for example "012,7" becomes "12,7". An empty or non-numeric element, such as
            ' one left by a trailing comma, throws and ends the export in the Catch.
            Dim coduri As New List(Of String)
            For Each cod As String In coduriColectii.Split(","c)
                coduri.Add(CLng(cod).ToString)
            Next
            coduriColectii = String.Join(",", coduri)
            strSQL = "SELECT S.* FROM ColectiiIndicatoare As S WHERE S.codColectie IN (" & coduriColectii & ")"
            adp = New SqlDataAdapter(strSQL, conn)
            adp.Fill(_tblColectiiIndicatoare)

            '2. tabla Indicatoare
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 2, "Export Indicatoare..."))
            ' The same CLng round trip applies to the single indicator code before it is
            ' concatenated into every later WHERE clause.
            codIndicator = CLng(codIndicator).ToString
            ' Every exported indicator row carries BifaFiltru as a constant true bit alongside the
            ' selected columns.
            strSQL = "SELECT CAST(1 AS Bit) As BifaFiltru," & vbCrLf & _
                           "codColectie, " & vbCrLf & _
                           "codIndicator, " & vbCrLf & _
                           "Denumire,   " & vbCrLf & _
                           "Simbol," & vbCrLf & _
                           "codUtilizator " & vbCrLf & _
                           "FROM Indicatoare  WHERE codIndicator =" & codIndicator
            adp = New SqlDataAdapter(strSQL, conn)
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblIndicatoare)

            '3. tabla Capitole
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 3, "Export Capitole..."))
            strSQL = "SELECT S.* FROM Capitole As S WHERE S.codIndicator =" & codIndicator
            adp = New SqlDataAdapter(strSQL, conn)
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblCapitole)

            '4. tabla Articole
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 4, "Export Articole..."))
            ' Articles have no indicator column of their own, so they are reached through their
            ' chapter's codIndicator.
            strSQL = "SELECT A.* FROM Articole As A INNER JOIN Capitole As DA ON A.codCapitol=DA.codCapitol " & _
                     "WHERE DA.codIndicator =" & codIndicator
            adp = New SqlDataAdapter(strSQL, conn)
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblArticole)

            '6. NORME COMPUSE
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 5, "Export Norme Compuse"))
            ' Composite norms hang off articles, so the filter goes norm, then article, then
            ' chapter.
            strSQL = "SELECT NC.* FROM NormaCompusa AS NC " & vbCrLf & _
                           "       INNER JOIN Articole AS A " & vbCrLf & _
                           "           ON NC.codArticol=A.codArticol " & vbCrLf & _
                           "       INNER JOIN Capitole AS DA " & vbCrLf & _
                           "           ON A.codCapitol=DA.codCapitol " & vbCrLf & _
                           "   WHERE DA.codIndicator =" & codIndicator
            adp = New SqlDataAdapter(strSQL, conn)
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblNormeCompuse)
            ' Probes NormaCompusaTmp0, NormaCompusaTmp1 and so on until sys.tables reports no user
            ' table of that name. If Tmp0 and Tmp1 already exist, the loop stops at index 2 and
            ' the name becomes NormaCompusaTmp2. Nothing reserves the name between this check and
            ' the SELECT INTO below.
            Dim index As Integer = -1
            Dim nume As String = "NormaCompusaTmp"
            Do
                index += 1
                strSQL = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & nume & index.ToString & "'"
            Loop While CInt(utilDB.executeScalar(strSQL, conn)) <> 0
            nume &= index.ToString
            ' SELECT INTO creates a physical table holding the same norms as _tblNormeCompuse.
            ' Every query below that needs "the norms of this indicator" joins it by name.
            strSQL = " SELECT NC.* INTO " & nume & " FROM NormaCompusa As NC INNER JOIN Articole As DA " & _
                    "   ON NC.codArticol=DA.codArticol INNER JOIN Capitole As CA ON DA.codCapitol=CA.codCapitol " & _
                    "  WHERE CA.codIndicator =" & codIndicator
            utilDB.executeNonQuery(strSQL, conn)
            tabeleTemporare.Add(nume)
            strSQL = "SELECT P.* FROM ParametriiNC AS P INNER JOIN " & nume & " AS NC ON P.codNormaCompusa=NC.codNormaCompusa"
            utilDB.executeNonQuery(strSQL, conn)
            ' The adapter from the norm query is reused; only its CommandText changes, so it keeps
            ' the same connection.
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblParametriiNC)
            ' The norm link tables are read before the variants, because the variants are found
            ' only through Link_NormaCompusa_Variante.
            strSQL = "SELECT L.* FROM Link_NormaCompusa_Variante As L INNER JOIN " & nume & _
                    "                                         As DV ON L.codNormaCompusa=DV.codNormaCompusa"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLink_NormaCompusa_Variante)
            strSQL = "SELECT L.* FROM Link_NormaCompusa_Material As L INNER JOIN " & nume & _
                    " As DV ON L.codNormaCompusa=DV.codNormaCompusa"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_Link_NormaCompusa_Material)
            strSQL = "SELECT L.* FROM Link_NormaCompusa_Manopera As L INNER JOIN " & nume & _
                    " As DV ON L.codNormaCompusa=DV.codNormaCompusa"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_Link_NormaCompusa_Manopera)
            strSQL = "SELECT L.* FROM Link_NormaCompusa_Utilaj As L INNER JOIN " & nume & _
                    " As DV ON L.codNormaCompusa=DV.codNormaCompusa"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_Link_NormaCompusa_Utilaj)
            strSQL = "SELECT L.* FROM Link_NormaCompusa_Transport As L INNER JOIN " & nume & _
                    " As DV ON L.codNormaCompusa=DV.codNormaCompusa"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_Link_NormaCompusa_Transport)
            'legaturile NC dau variantele
            strSQL = "SELECT V.* FROM Variante AS V INNER JOIN Link_NormaCompusa_Variante AS LV ON V.codVarianta=LV.codVarianta " & vbCrLf & _
                         "                           INNER JOIN " & nume & " AS NC ON LV.codNormaCompusa=NC.codNormaCompusa " 'sa iau orice varianta
            ' A fresh adapter on the same connection replaces the earlier one from here on.
            adp = New SqlDataAdapter(strSQL, conn)
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblVariante)

            ' The index restarts at -1 so the variant work table gets its own probe from suffix 0.
            index = -1
            Dim numeD As String = "VarianteTmp"
            Do
                index += 1
                strSQL = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeD & index.ToString & "'"
            Loop While CInt(utilDB.executeScalar(strSQL, conn)) <> 0
            numeD &= index.ToString
            ' Same query as the variant fill above, stored as a table so the four link queries and
            ' the resource-list queries can join it directly.
            strSQL = " SELECT V.* INTO " & numeD & " FROM Variante As V INNER JOIN Link_NormaCompusa_Variante AS LV ON V.codVarianta=LV.codVarianta " & vbCrLf & _
                        "                           INNER JOIN " & nume & " AS NC ON LV.codNormaCompusa=NC.codNormaCompusa " 'sa iau orice varianta
            utilDB.executeNonQuery(strSQL, conn)
            tabeleTemporare.Add(numeD)

            '10. Link_Variante_Material
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 6, "Export LinkVarianteMaterial..."))
            ' Each Link_Variante_* table is limited to rows whose codVarianta appears in the
            ' variant work table.
            strSQL = "SELECT L.* FROM Link_Variante_Material As L INNER JOIN " & numeD & " As DV ON L.codVarianta=DV.codVarianta"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkVarianteMaterial)

            '11. Link_Variante_Manopera
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 7, "Export LinkVarianteManopera..."))
            strSQL = "SELECT L.* FROM Link_Variante_Manopera As L INNER JOIN " & numeD & " As DV ON L.codVarianta=DV.codVarianta"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkVarianteManopera)

            '12. Link_Variante_Utilaj
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 8, "Export LinkVarianteUtilaj..."))
            strSQL = "SELECT L.* FROM Link_Variante_Utilaj As L INNER JOIN " & numeD & " As DV ON L.codVarianta=DV.codVarianta"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkVarianteUtilaj)

            '13. Link_Variante_Transport
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 9, "Export LinkVarianteTransport..."))
            strSQL = "SELECT L.* FROM Link_Variante_Transport As L INNER JOIN " & numeD & " As DV ON L.codVarianta=DV.codVarianta"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkVarianteTransport)

            '14. Link_Variante_ListaResurse
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 10, "Export LinkVarianteListaResurse..."))
            strSQL = "SELECT L.* FROM Link_Variante_ListaResurse As L INNER JOIN " & numeD & " As DV ON L.codVarianta=DV.codVarianta"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkVarianteListaResurse)

            '15. ListaResurse
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 11, "Export ListaResurse..."))
            ' Grouping by codListaResurse with MAX on every other column yields one row per
            ' resource list. For example, list 5 linked by variants 1 and 2 joins twice, and GROUP
            ' BY folds the two identical rows into one.
            strSQL = "SELECT L.codListaResurse, MAX(L.codEx) AS codEx, MAX(L.Denumire) AS Denumire, MAX(L.Tip) AS Tip, MAX(L.UM) AS UM" & vbCrLf & _
                     "FROM ListaResurse As L INNER JOIN Link_Variante_ListaResurse As DLR  ON L.codListaResurse=DLR.codListaResurse " & vbCrLf & _
                     "INNER JOIN " & numeD & " As V ON DLR.codVarianta=V.codVarianta " & vbCrLf & _
                     "GROUP BY L.codListaResurse"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblListaResurse)
            'aducem ListaResurse din variante in numeL
            index = -1
            Dim numeL As String = "ListaResurseTmp"
            Do
                index += 1
                strSQL = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeL & index.ToString & "'"
            Loop While CInt(utilDB.executeScalar(strSQL, conn)) <> 0
            numeL &= index.ToString
            ' Same grouped query stored as a table; the four Link_ListaResurse_* queries and the
            ' material, labour, equipment and transport unions join it.
            strSQL = "SELECT L.codListaResurse, MAX(L.codEx) AS codEx, MAX(L.Denumire) AS Denumire, MAX(L.Tip) AS Tip, MAX(L.UM) AS UM" & vbCrLf & _
                     "INTO " & numeL & vbCrLf & _
                     "FROM ListaResurse As L INNER JOIN Link_Variante_ListaResurse As DLR  ON L.codListaResurse=DLR.codListaResurse" & vbCrLf & _
                     "INNER JOIN " & numeD & " As V ON DLR.codVarianta=V.codVarianta " & vbCrLf & _
                     "GROUP BY L.codListaResurse"
            utilDB.executeNonQuery(strSQL, conn)
            tabeleTemporare.Add(numeL)
            '16. Link_ListaResurse_Material
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 12, "Export LinkListaResurseMaterial..."))
            ' Each Link_ListaResurse_* table is limited to the resource lists gathered in the work
            ' table.
            strSQL = "SELECT L.* FROM Link_ListaResurse_Material As L INNER JOIN " & numeL & " As DLi ON L.codListaResurse=DLi.codListaResurse "
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkListaResurseMaterial)

            '17. Link_ListaResurse_Utilaj
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 13, "Export LinkListaResurseUtilaj..."))
            strSQL = "SELECT L.* FROM Link_ListaResurse_Utilaj As L INNER JOIN " & numeL & " As DLi ON L.codListaResurse=DLi.codListaResurse "
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkListaResurseUtilaj)

            '18. Link_ListaResurse_Manopera
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 14, "Export LinkListaResurseManopera..."))
            strSQL = "SELECT L.* FROM Link_ListaResurse_Manopera As L INNER JOIN " & numeL & " As DLi ON L.codListaResurse=DLi.codListaResurse "
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkListaResurseManopera)

            '19. Link_ListaResurse_Transport
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 15, "Export LinkListaResurseTransport..."))
            strSQL = "SELECT L.* FROM Link_ListaResurse_Transport As L INNER JOIN " & numeL & " As DLi ON L.codListaResurse=DLi.codListaResurse "
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkListaResurseTransport)

            '20. MaterialTehnologic (asociate variantelor)
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 16, "Export MaterialTehnologic..."))
            ' A material is exported if any of three paths reaches it: a variant, a resource list
            ' or a composite norm. UNION removes identical rows, and GROUP BY with MAX then leaves
            ' one row per codMaterial, keeping only the six listed columns.
            strSQL = "select MAX(M.codEx) AS codEx, M.codMaterial, MAX(M.Denumire) AS Denumire, MAX(M.Greutate) AS Greutate, MAX(M.Pret449) AS Pret449, MAX(M.UM) AS UM" & vbCrLf & _
"from" & vbCrLf & _
"(select M.*" & vbCrLf & _
"from MaterialTehnologic as M " & vbCrLf & _
"inner join Link_Variante_Material LVM on M.codMAterial = LVM.codMAterial" & vbCrLf & _
"inner join " & numeD & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
"union" & vbCrLf & _
"select M.*" & vbCrLf & _
"from MaterialTehnologic as M " & vbCrLf & _
"inner join Link_ListaResurse_Material LLM on M.codMAterial = LLM.codMAterial" & vbCrLf & _
"inner join " & numeL & " LR on LR.codListaResurse = LLM.codListaREsurse" & vbCrLf & _
"union" & vbCrLf & _
   "   select M.*" & vbCrLf & _
       "       from MaterialTehnologic as M " & vbCrLf & _
   "   inner join Link_NormaCompusa_Material LVMNC on M.codMAterial = LVMNC.codMAterial    " & vbCrLf & _
   "   inner join " & nume & " NC on NC.codNormaCompusa = LVMNC.codNormaCompusa  ) M " & vbCrLf & _
"GROUP BY M.codMaterial" & vbCrLf & vbCrLf
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblMaterialTehnologic)
            'aducem MaterialTehnologic din variante in numeMT
            index = -1
            Dim numeMT As String = "MaterialTehnologicTmp"
            Dim numeM As String = "ManoperaTmp"
            Do
                index += 1
                strSQL = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeMT & index.ToString & "'"
            Loop While CInt(utilDB.executeScalar(strSQL, conn)) <> 0
            numeMT &= index.ToString

            Do
                index += 1
                strSQL = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & numeM & index.ToString & "'"
            Loop While CInt(utilDB.executeScalar(strSQL, conn)) <> 0
            numeM &= index.ToString
            ' The same material query is stored as a table because the CPSA link query needs the
            ' material codes.
            strSQL = "SELECT MAX(M.codEx) AS codEx, M.codMaterial, MAX(M.Denumire) AS Denumire, MAX(M.Greutate) AS Greutate, MAX(M.Pret449) AS Pret449, MAX(M.UM) AS UM" & vbCrLf & _
                     "INTO " & numeMT & vbCrLf & _
"from" & vbCrLf & _
"(select M.*" & vbCrLf & _
"from MaterialTehnologic as M " & vbCrLf & _
"inner join Link_Variante_Material LVM on M.codMAterial = LVM.codMAterial" & vbCrLf & _
"inner join " & numeD & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
"union" & vbCrLf & _
"select M.*" & vbCrLf & _
"from MaterialTehnologic as M " & vbCrLf & _
"inner join Link_ListaResurse_Material LLM on M.codMAterial = LLM.codMAterial" & vbCrLf & _
"inner join " & numeL & " LR on LR.codListaResurse = LLM.codListaREsurse" & vbCrLf & _
" union " & vbCrLf & _
"   select M.*" & vbCrLf & _
"   from MaterialTehnologic as M " & vbCrLf & _
"inner join Link_NormaCompusa_Material LLMNC on M.codMAterial = LLMNC.codMAterial" & vbCrLf & _
"inner join " & nume & " LRNC on LRNC.codNormaCompusa = LLMNC.codNormaCompusa) M " & vbCrLf & _
"GROUP BY M.codMaterial"
            utilDB.executeNonQuery(strSQL, conn)
            tabeleTemporare.Add(numeMT)
            '21. Manopera (asociate variantelor)
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 17, "Export Manopera..."))
            ' Same three-path union and GROUP BY as for materials, keyed on codManopera.
            strSQL = "select MAX(M.codEx) AS codEx, M.codManopera, MAX(M.Denumire) AS Denumire, MAX(M.Pret449) AS Pret449, MAX(M.UM) AS UM" & vbCrLf & _
"from" & vbCrLf & _
"(select M.*" & vbCrLf & _
"from Manopera as M " & vbCrLf & _
"inner join Link_Variante_Manopera LVM on M.codManopera = LVM.codManopera" & vbCrLf & _
"inner join " & numeD & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
"union" & vbCrLf & _
"select M.*" & vbCrLf & _
"from Manopera as M " & vbCrLf & _
"inner join Link_ListaResurse_Manopera LLM on M.codManopera = LLM.codManopera" & vbCrLf & _
"inner join " & numeL & " LR on LR.codListaResurse = LLM.codListaREsurse " & vbCrLf & _
" union " & vbCrLf & _
"   select M.*" & vbCrLf & _
"   from Manopera as M " & vbCrLf & _
"inner join Link_NormaCompusa_Manopera LNC on M.codManopera = LNC.codManopera" & vbCrLf & _
"inner join " & nume & " NC on NC.codNormaCompusa = LNC.codNormaCompusa) M" & vbCrLf & _
"GROUP BY M.codManopera"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblManopera)
            ' Stored as a table because the COR link query joins the labour codes.
            strSQL = "select MAX(M.codEx) AS codEx, M.codManopera, MAX(M.Denumire) AS Denumire, MAX(M.Pret449) AS Pret449, MAX(M.UM) AS UM" & vbCrLf & _
                     "INTO " & numeM & vbCrLf & _
"from" & vbCrLf & _
"(select M.*" & vbCrLf & _
"from Manopera as M " & vbCrLf & _
"inner join Link_Variante_Manopera LVM on M.codManopera = LVM.codManopera" & vbCrLf & _
"inner join " & numeD & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
"union" & vbCrLf & _
"select M.*" & vbCrLf & _
"from Manopera as M " & vbCrLf & _
"inner join Link_ListaResurse_Manopera LLM on M.codManopera = LLM.codManopera" & vbCrLf & _
"inner join " & numeL & " LR on LR.codListaResurse = LLM.codListaREsurse " & vbCrLf & _
" union " & vbCrLf & _
"   select M.*" & vbCrLf & _
"   from Manopera as M " & vbCrLf & _
"inner join Link_NormaCompusa_Manopera LNC on M.codManopera = LNC.codManopera" & vbCrLf & _
"inner join " & nume & " NC on NC.codNormaCompusa = LNC.codNormaCompusa) M" & vbCrLf & _
"GROUP BY M.codManopera"
            utilDB.executeNonQuery(strSQL, conn)
            tabeleTemporare.Add(numeM)
            '22. Utilaj (asociate variantelor)
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 18, "Export Utilaj..."))
            ' Same three-path union for equipment. No work table is made, so the equipment
            ' group-link query further down repeats this union inline.
            strSQL = "select MAX(M.codEx) As codEx, M.codUtilaj, MAX(M.ConsumCarburant) As ConsumCarburant, " & vbCrLf & _
"MAX(M.Denumire) As Denumire, MAX(M.Pret449) As Pret449, " & vbCrLf & _
"MAX(M.pretAlteChelt) As pretAlteChelt, MAX(M.pretManopera) As pretManopera, " & vbCrLf & _
"MAX(M.Tip) As Tip, MAX(M.UM) As UM " & vbCrLf & _
"from" & vbCrLf & _
"(select M.*" & vbCrLf & _
"from Utilaj as M " & vbCrLf & _
"inner join Link_Variante_Utilaj LVM on M.codUtilaj = LVM.codUtilaj" & vbCrLf & _
"inner join " & numeD & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
"union" & vbCrLf & _
"select M.*" & vbCrLf & _
"from Utilaj as M " & vbCrLf & _
"inner join Link_ListaResurse_Utilaj LLM on M.codUtilaj = LLM.codUtilaj" & vbCrLf & _
"inner join " & numeL & " LR on LR.codListaResurse = LLM.codListaREsurse" & vbCrLf & _
"   union" & vbCrLf & _
"   select M.*" & vbCrLf & _
"from Utilaj as M " & vbCrLf & _
"inner join Link_NormaCompusa_Utilaj LUNC on M.codUtilaj = LUNC.codUtilaj" & vbCrLf & _
"inner join " & nume & " NC on NC.codNormaCompusa = LUNC.codNormaCompusa) M" & vbCrLf & _
"group by M.codUtilaj"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblUtilaj)

            '23. Transport (asociate variantelor)
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 19, "Export Transport..."))
            ' Same three-path union for transport; the transport group-link query repeats it
            ' inline as well.
            strSQL = "select MAX(M.codEx) As codEx, M.codTransport, MAX(M.Denumire) As Denumire, " & vbCrLf & _
"MAX(M.Pret449) As Pret449, MAX(M.UM) As UM" & vbCrLf & _
"from" & vbCrLf & _
"(select M.*" & vbCrLf & _
"from Transport as M " & vbCrLf & _
"inner join Link_Variante_Transport LVM on M.codTransport = LVM.codTransport" & vbCrLf & _
"inner join " & numeD & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
"union" & vbCrLf & _
"select M.*" & vbCrLf & _
"from Transport as M " & vbCrLf & _
"inner join Link_ListaResurse_Transport LLM on M.codTransport = LLM.codTransport" & vbCrLf & _
"inner join " & numeL & " LR on LR.codListaResurse = LLM.codListaREsurse " & vbCrLf & _
"union" & vbCrLf & _
"select M.*" & vbCrLf & _
"from Transport as M " & vbCrLf & _
"inner join Link_NormaCompusa_Transport NCT on M.codTransport = NCT.codTransport" & vbCrLf & _
"inner join " & nume & " NC on NC.codNormaCompusa = NCT.codNormaCompusa) M" & vbCrLf & _
"group by M.codTransport"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblTransport)


            '26. Link_MaterialTehnologic_CPSA
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 21, "Export LinkMaterialTehnologicCPSA..."))
            ' Only CPSA links whose codMaterial is among the exported materials are taken.
            strSQL = "SELECT L.* FROM Link_MaterialTehnologic_CPSA As L INNER JOIN " & numeMT & " As MT ON L.codMaterial=MT.codMaterial"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkMaterialTehnologicCPSA)

            '30. Link_SpecificManopera_COR
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 25, "Export LinkManoperaCOR..."))
            ' Only COR links whose codManopera is among the exported labour rows are taken.
            strSQL = "SELECT L.* FROM Link_Manopera_COR As L INNER JOIN " & numeM & " As M ON L.codManopera = M.codManopera"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkManoperaCOR)

            '31. GrupTransportTabla
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 26, "Export GrupTransport..."))
            ' GrupTransport and GrupUtilaj are exported whole, without any filter.
            strSQL = "SELECT * FROM GrupTransport"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblGrupTransport)

            '32. GrupUtilajTabla
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 26, "Export GrupUtilaj..."))
            strSQL = "SELECT * FROM GrupUtilaj"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblGrupUtilaj)

            '33. GrupTransportTransportTabla
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 26, "Export Link_Transport_GrupTransport..."))
            ' Takes every group link of a transport reached by any of the three paths. The
            ' subquery has no GROUP BY, and UNION alone removes repeated rows.
            strSQL = "SELECT     Link_Transport_GrupTransport.*" & vbCrLf & _
"FROM         Link_Transport_GrupTransport INNER JOIN" & vbCrLf & _
"                       (select M.*" & vbCrLf & _
"from Transport as M " & vbCrLf & _
"inner join Link_Variante_Transport LVM on M.codTransport = LVM.codTransport" & vbCrLf & _
"inner join " & numeD & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
"union" & vbCrLf & _
"select M.*" & vbCrLf & _
"from Transport as M " & vbCrLf & _
"inner join Link_ListaResurse_Transport LLM on M.codTransport = LLM.codTransport" & vbCrLf & _
"inner join " & numeL & " LR on LR.codListaResurse = LLM.codListaREsurse " & vbCrLf & _
"union" & vbCrLf & _
"select M.*" & vbCrLf & _
"from Transport as M " & vbCrLf & _
"inner join Link_NormaCompusa_Transport NCT on M.codTransport = NCT.codTransport" & vbCrLf & _
"inner join " & nume & " NC on NC.codNormaCompusa = NCT.codNormaCompusa) M" & vbCrLf & _
"ON Link_Transport_GrupTransport.codTransport = M.codTransport"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkGrupTransport)

            '34. GrupUtilajUtilajTabla
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 26, "Export Link_Utilaj_GrupUtilaj..."))
            ' Beside the link columns, each row carries the joined M.codUtilaj again as CodU.
            strSQL = "SELECT     Link_Utilaj_GrupUtilaj.*, M.codUtilaj as CodU" & vbCrLf & _
"FROM         Link_Utilaj_GrupUtilaj INNER JOIN" & vbCrLf & _
"(select M.*" & vbCrLf & _
"from Utilaj as M " & vbCrLf & _
"inner join Link_Variante_Utilaj LVM on M.codUtilaj = LVM.codUtilaj" & vbCrLf & _
"inner join " & numeD & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
"union" & vbCrLf & _
"select M.*" & vbCrLf & _
"from Utilaj as M " & vbCrLf & _
"inner join Link_ListaResurse_Utilaj LLM on M.codUtilaj = LLM.codUtilaj" & vbCrLf & _
"inner join " & numeL & " LR on LR.codListaResurse = LLM.codListaREsurse " & vbCrLf & _
"union" & vbCrLf & _
"select M.*" & vbCrLf & _
"from Utilaj as M " & vbCrLf & _
"inner join Link_NormaCompusa_Utilaj NCU on M.codUtilaj = NCU.codUtilaj" & vbCrLf & _
"inner join " & nume & " NC on NC.codNormaCompusa = NCU.codNormaCompusa) M " & vbCrLf & _
 "ON Link_Utilaj_GrupUtilaj.codUtilaj = M.codUtilaj"
            adp.SelectCommand.CommandText = strSQL
            adp.Fill(_tblLinkGrupUtilaj)

            ' This point is reached only when every step above succeeded. On a failure the Catch
            ' drops the *Tmp tables created so far.
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 27, "Sterg temporare..."))            'stergem tabla numeD
            ' The work tables are dropped in this order, with the norm table last. If one drop
            ' fails, the Catch walks the still uncleared list again, and drops of tables already
            ' gone fail silently there.
            strSQL = "DROP TABLE [dbo].[" & numeD & "]"
            utilDB.executeNonQuery(strSQL, conn)
            'stergem tabla numeL
            strSQL = "DROP TABLE [dbo].[" & numeL & "]"
            utilDB.executeNonQuery(strSQL, conn)
            'stergem tabla numeMT
            strSQL = "DROP TABLE [dbo].[" & numeMT & "]"
            utilDB.executeNonQuery(strSQL, conn)
            'stergem tabla numeM
            strSQL = "DROP TABLE [dbo].[" & numeM & "]"
            utilDB.executeNonQuery(strSQL, conn)
            'stergem tabla nume
            strSQL = "DROP TABLE [dbo].[" & nume & "]"
            utilDB.executeNonQuery(strSQL, conn)
            ' Cleared only after all drops succeeded, so an error in the package-naming steps
            ' below makes the Catch drop nothing.
            tabeleTemporare.Clear()
            Dim rind, row As DataRow
            ' Rows(0) throws if the indicator or the collection query returned no rows, which ends
            ' the export in the Catch. With several collection codes, the collection used is
            ' simply the first row returned.
            rind = _tblIndicatoare.Rows(0)
            row = _tblColectiiIndicatoare.Rows(0)

            Dim codColectieString As String = row.Item("codColectie").ToString

            simbol = rind.Item("Simbol").ToString

            Dim versiune As String
            versiune = versiunePachet
            ' For symbol AB, collection 12 and version text whose integer value is 3, codPachet is
            ' "IND_AB_12_V3".
            codPachet = "IND_" & simbol & "_" & codColectieString & "_V" & Optim.getIntegerValue(versiune)
            Dim codCategorie As String = "440"
            ' For that same example, with an indicator named Name and version text "3", the
            ' display name is "[AB]-Name-V3". It uses the raw version text, not its integer value.
            denPachetFtp = "[" & simbol & "]" & "-" & rind.Item("Denumire").ToString & "-V" & versiune
            ' getCodMax reads the filled tables, so it must run after every query above. Its
            ' result goes into the codMaxPachet column.
            codColectie = getCodMax()
            denPachet = codPachet
            ' Values map positionally onto the eight columns added at the start. Now and the two
            ' enum values are stored in String columns, so they are kept as text.
            _tblVersiune.Rows.Add(codCategorie, codPachet, Now, enum_tipCategorieOferteSauNorme.indicator, enum_tipContinut_fisier_arhiva.indicator, denPachetFtp, codColectie, versiune)

            ' The file name passed here is built from codPachet, while the archive written in the
            ' Finally is named after the upper-cased symbol.
            result = New clsMysqlFunctii(denPachetFtp, codPachet, codPachet & ".isind", Now, "", codColectie, Optim.getIntegerValue(versiunePachet))
            ' Set as the last step of the Try, so any exception above leaves it False and blocks
            ' the archive and upload in the Finally.
            okExport = True

        Catch ex As Exception
            ' A new connection is used for the cleanup. Each drop sits in its own Try so that one
            ' failing drop does not stop the rest.
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(1, 1, "Intrerupt..."))
            Using connSterge As New SqlConnection(utilDB.dataBaseConnectionString)
                For Each tabel As String In tabeleTemporare
                    Try
                        utilDB.executeNonQuery("DROP TABLE [dbo].[" & tabel & "]", connSterge)
                    Catch
                    End Try
                Next
            End Using
            ' The error is reported to the user and swallowed, so the constructor still returns
            ' normally and the Finally still runs.
            MessageBoxEroare.Show(Windows.Forms.MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)


        Finally
            'generam dateset indicatoare
            Dim dtsIndicatoare As New DataSet("Indicatoare")

            dtsIndicatoare.Tables.Add(_tblColectiiIndicatoare)
            dtsIndicatoare.Tables.Add(_tblIndicatoare)
            dtsIndicatoare.Tables.Add(_tblCapitole)
            dtsIndicatoare.Tables.Add(_tblArticole)
            dtsIndicatoare.Tables.Add(_tblVariante)
            dtsIndicatoare.Tables.Add(_tblLinkVarianteMaterial)
            dtsIndicatoare.Tables.Add(_tblLinkVarianteManopera)
            dtsIndicatoare.Tables.Add(_tblLinkVarianteUtilaj)
            dtsIndicatoare.Tables.Add(_tblLinkVarianteTransport)
            dtsIndicatoare.Tables.Add(_tblLinkVarianteListaResurse)
            dtsIndicatoare.Tables.Add(_tblListaResurse)
            dtsIndicatoare.Tables.Add(_tblLinkListaResurseMaterial)
            dtsIndicatoare.Tables.Add(_tblLinkListaResurseUtilaj)
            dtsIndicatoare.Tables.Add(_tblLinkListaResurseManopera)
            dtsIndicatoare.Tables.Add(_tblLinkListaResurseTransport)
            dtsIndicatoare.Tables.Add(_tblMaterialTehnologic)
            dtsIndicatoare.Tables.Add(_tblManopera)
            dtsIndicatoare.Tables.Add(_tblUtilaj)
            dtsIndicatoare.Tables.Add(_tblTransport)
            dtsIndicatoare.Tables.Add(_tblLinkMaterialTehnologicCPSA)
            dtsIndicatoare.Tables.Add(_tblLinkManoperaCOR)
            dtsIndicatoare.Tables.Add(_tblGrupTransport)
            dtsIndicatoare.Tables.Add(_tblGrupUtilaj)
            dtsIndicatoare.Tables.Add(_tblLinkGrupTransport)
            dtsIndicatoare.Tables.Add(_tblLinkGrupUtilaj)
            dtsIndicatoare.Tables.Add(_tblVersiune)
            dtsIndicatoare.Tables.Add(_tblNormeCompuse)
            dtsIndicatoare.Tables.Add(_tblParametriiNC)
            dtsIndicatoare.Tables.Add(_tblLink_NormaCompusa_Variante)
            dtsIndicatoare.Tables.Add(_Link_NormaCompusa_Material)
            dtsIndicatoare.Tables.Add(_Link_NormaCompusa_Manopera)
            dtsIndicatoare.Tables.Add(_Link_NormaCompusa_Utilaj)
            dtsIndicatoare.Tables.Add(_Link_NormaCompusa_Transport)

            ' The value of arhivaXmlOf is passed to the archive call as its password argument.
            Dim arh As New FormatareControale.clsArhiveP
            Dim parola As String = arh.arhivaXmlOf
            ' cale is joined with a backslash, so it should not end in one. The symbol is
            ' upper-cased in the file name but not in codPachet.
            ' The package is written and uploaded only when the export completed.
            If okExport Then
                Arhivare.arhiveaza(cale & "\" & simbol.ToUpper & ".isind", dtsIndicatoare, False, "", parola)
                ' The upload uses the same path as the archive just written.
                Me.UrcaPeFTP(cale & "\" & simbol.ToUpper & ".isind")
            End If

            ' Anything thrown by the archive or upload calls in this Finally is outside the Catch
            ' and leaves the constructor, so this message is skipped in that case.
            If okExport = True Then MessageBox.Show("Operatiunea de export a INDICATOARELOR s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

        End Try



    End Sub


    ''' <summary>
    ''' Returns the largest key among collections, indicators, chapters, articles and variants. For
    ''' maxima 12, 40, 310, 2045 and 1800 it returns 2045. On an empty table Compute gives DBNull,
    ''' which is passed to Optim.getLongValue. Norms and resources are not included.
    ''' </summary>
    Private Function getCodMax() As Long
        Dim _max1 As Long = Optim.getLongValue(_tblColectiiIndicatoare.Compute("MAX(codColectie)", Nothing))
        Dim _max2 As Long = Optim.getLongValue(_tblIndicatoare.Compute("MAX(codIndicator)", Nothing))
        Dim _max3 As Long = Optim.getLongValue(_tblCapitole.Compute("MAX(codCapitol)", Nothing))
        Dim _max4 As Long = Optim.getLongValue(_tblArticole.Compute("MAX(codArticol)", Nothing))
        Dim _max5 As Long = Optim.getLongValue(_tblVariante.Compute("MAX(codVarianta)", Nothing))

        Return Math.Max(Math.Max(Math.Max(Math.Max(_max1, _max2), _max3), _max4), _max5)
    End Function

    ''' <summary>
    ''' The upload is the construction of clsFtpIntern with the archive path, the package name held
    ''' in denPachet and the extension; the instance is not kept.
    ''' </summary>
    Private Sub UrcaPeFTP(ByVal numeFisierManifestZip As String)
        Dim resultFTP As New clsFtpIntern(numeFisierManifestZip, denPachet, ".isind")
    End Sub
End Class
