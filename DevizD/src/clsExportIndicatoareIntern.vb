' Exports indicators of one collection from the SQL Server database into ".isind" archives and
' uploads each archive. The constructor splits the comma-separated indicator codes and, for each
' one, resets the DataTable fields and calls exportaIndicatorul. That method fills the tables in
' dependency order: collection, indicator, chapters, articles, variants and their links, then the
' resource lists and resources those variants reach, then the group tables. Intermediate key sets
' are copied into uniquely named database tables so later queries can join on them, and those
' tables are dropped at the end or on failure. Only a fully successful export is archived into the
' target folder and passed to UrcaPeFTP, with progress reported through the given
' BackgroundWorker.
Option Compare Text

Imports GarneTo.Utilitare
Imports System.Data.SqlClient
Imports System.Collections.Generic
Imports GarneTo.ErrorReporting
Imports GarneTo.FormatareControale

Public Class clsExportIndicatoareIntern
    'Fisiere obligatorii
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
    ''' Holds one row of package metadata per export. Its columns are created in exportaIndicatorul
    ''' rather than here, so the positional Rows.Add there must follow the column order defined in
    ''' that method.
    ''' </summary>
    Private _tblVersiune As New DataTable("XmlCompatibil")
    Private _versiuneInd As String = ""

    ''' <summary>
    ''' Package name, built per indicator in exportaIndicatorul and read by UrcaPeFTP, so it must be
    ''' set before the upload in the Finally block. After the loop it holds the name from the last
    ''' indicator that got that far.
    ''' </summary>
    Private denPachet As String = ""
    ''' <summary>
    ''' Only adds "_BIS" to the package name; the archive path written to disk does not use it.
    ''' </summary>
    Private _bis As Boolean = False
    Private _versiunePachet As String = ""
    ''' <summary>
    ''' Target folder. The archive path is this value, a backslash and the upper-cased symbol
    ''' followed by ".isind", with no separator check.
    ''' </summary>
    Private _cale As String = ""
    ''' <summary>
    ''' Set by any failed indicator and never reset, so one failure among several codes suppresses
    ''' the final success message even if the other indicators were archived.
    ''' </summary>
    Private _exportEsuat As Boolean = False

    ''' <summary>
    ''' The whole export runs synchronously inside the constructor and calls bgw.ReportProgress
    ''' throughout. BackgroundWorker throws InvalidOperationException from ReportProgress when
    ''' WorkerReportsProgress is False, so the worker passed in must allow progress reports.
    ''' </summary>
    Sub New(ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal cale As String, ByVal codColectie As String, ByVal coduriIndicatoare As String, ByVal versiunePachet As String, ByVal bis As Boolean)
        _cale = cale
        _versiunePachet = versiunePachet
        _versiuneInd = versiunePachet
        Me._bis = bis

        Dim codIndicator As String
        ' Split on commas without trimming. Each piece, including a space after a comma or an
        ' empty piece from a trailing comma, becomes its own export attempt with the text exactly
        ' as it stands.
        For Each codIndicator In coduriIndicatoare.Split(","c)
            ' Fresh tables are needed on every pass: the previous pass added the old ones to a
            ' DataSet, and a DataTable can belong to only one DataSet. Fill would also append to
            ' the earlier rows, and re-adding the _tblVersiune columns would fail as duplicates.
            initializareDataTable()
            exportaIndicatorul(bgw, codColectie, codIndicator)
        Next
        If Not _exportEsuat Then MessageBox.Show("Operatiunea de export a INDICATOARELOR s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    ''' <summary>
    ''' Replaces every table field with a new, empty one of the same name. Columns come from the
    ''' Fill calls, except for _tblVersiune, whose columns exportaIndicatorul adds.
    ''' </summary>
    Private Sub initializareDataTable()
        _tblColectiiIndicatoare = New DataTable("ColectiiIndicatoare")
        _tblIndicatoare = New DataTable("Indicatoare")
        _tblCapitole = New DataTable("Capitole")
        _tblArticole = New DataTable("Articole")
        _tblVariante = New DataTable("Variante")
        _tblLinkVarianteMaterial = New DataTable("Link_Variante_Material")
        _tblLinkVarianteManopera = New DataTable("Link_Variante_Manopera")
        _tblLinkVarianteUtilaj = New DataTable("Link_Variante_Utilaj")
        _tblLinkVarianteTransport = New DataTable("Link_Variante_Transport")
        _tblLinkVarianteListaResurse = New DataTable("Link_Variante_ListaResurse")
        _tblListaResurse = New DataTable("ListaResurse")
        _tblLinkListaResurseMaterial = New DataTable("Link_ListaResurse_Material")
        _tblLinkListaResurseUtilaj = New DataTable("Link_ListaResurse_Utilaj")
        _tblLinkListaResurseManopera = New DataTable("Link_ListaResurse_Manopera")
        _tblLinkListaResurseTransport = New DataTable("Link_ListaResurse_Transport")
        _tblMaterialTehnologic = New DataTable("MaterialTehnologic")
        _tblManopera = New DataTable("Manopera")
        _tblUtilaj = New DataTable("Utilaj")
        _tblTransport = New DataTable("Transport")
        _tblLinkMaterialTehnologicCPSA = New DataTable("Link_MaterialTehnologic_CPSA")
        _tblLinkManoperaCOR = New DataTable("Link_Manopera_COR")
        _tblGrupTransport = New DataTable("GrupTransport")
        _tblGrupUtilaj = New DataTable("GrupUtilaj")
        _tblLinkGrupTransport = New DataTable("Link_Transport_GrupTransport")
        _tblLinkGrupUtilaj = New DataTable("Link_Utilaj_GrupUtilaj")
        _tblVersiune = New DataTable("XmlCompatibil")
    End Sub

    ''' <summary>
    ''' Fills the tables for one indicator, then archives and uploads them. Variants, resource
    ''' lists, materials and Manopera rows are also copied into scratch tables in the database, so
    ''' later link queries can join on them instead of repeating the joins. Progress calls pass 27
    ''' and a step number that rises as the steps advance.
    ''' </summary>
    Private Sub exportaIndicatorul(ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal codColectie As String, ByVal codIndicator As String)
        Dim simbolIndicator As String = ""
        Dim continuaExportul As Boolean = False
        ' Names of the scratch tables created so far. The Catch drops exactly these, so a name is
        ' added only after its table exists.
        Dim tabeleTemporare As New List(Of String)
        Try


            ' Columns are defined before any query so the metadata row can be added positionally
            ' near the end. Their order here fixes the value order in that Rows.Add call.
            _tblVersiune.Columns.Add("versiuneXmlCompatibila")
            _tblVersiune.Columns.Add("codPachet")
            _tblVersiune.Columns.Add("Data")
            _tblVersiune.Columns.Add("TipCategorie")
            _tblVersiune.Columns.Add("Tipfisier")
            _tblVersiune.Columns.Add("DenumirePachetOriginala")
            _tblVersiune.Columns.Add("codMaxPachet")
            _tblVersiune.Columns.Add("Versiune")
            ' All adapters and helper calls share this one connection. SqlDataAdapter.Fill opens
            ' it if it is closed and closes it again afterwards.
            Dim connStr As New SqlConnection(utilDB.dataBaseConnectionString)
            Dim daOferte As SqlDataAdapter = Nothing


            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 1, "Export ColectiiIndicatoare..."))
            Dim cmdText As String = "" & _
             "SELECT S.* " & _
             "FROM ColectiiIndicatoare As S " & _
             "WHERE S.codColectie =@codColectie"
            daOferte = New SqlDataAdapter(cmdText, connStr)
            daOferte.SelectCommand.Parameters.AddWithValue("@codColectie", codColectie)
            ' Takes every column of the collection row. getCodMax later reads its codColectie, and
            ' the Rows(0) lookup after the queries throws if no row matches.
            daOferte.Fill(_tblColectiiIndicatoare)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 2, "Export Indicatoare..."))
            ' BifaFiltru is a constant bit column set to 1 on every row, placed in front of the
            ' selected indicator columns.
            cmdText = "" & _
             "SELECT CAST(1 AS Bit) As BifaFiltru," & vbCrLf & _
             "codColectie, " & vbCrLf & _
             "codIndicator, " & vbCrLf & _
             "Denumire,   " & vbCrLf & _
             "Simbol," & vbCrLf & _
             "codUtilizator " & vbCrLf & _
             "FROM Indicatoare  " & _
             "WHERE codIndicator =@codIndicator"
            daOferte = New SqlDataAdapter(cmdText, connStr)
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.SelectCommand.Parameters.AddWithValue("@codIndicator", codIndicator)
            daOferte.Fill(_tblIndicatoare)

            ' Select()(0) needs at least one indicator row. An unknown code throws
            ' IndexOutOfRangeException here, and the Catch turns that into a failed export before
            ' any scratch table exists.
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 3, "Export Capitole..." & _tblIndicatoare.Select()(0).Item("Simbol").ToString))
            cmdText = "" & _
             "SELECT S.* " & _
             "FROM Capitole As S " & _
             "WHERE S.codIndicator =@codIndicator"
            daOferte = New SqlDataAdapter(cmdText, connStr)
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.SelectCommand.Parameters.AddWithValue("@codIndicator", codIndicator)
            daOferte.Fill(_tblCapitole)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 4, "Export Articole..." & _tblIndicatoare.Select()(0).Item("Simbol").ToString))
            ' Articles are reached only through their chapter, so an article whose codCapitol
            ' matches none of this indicator's chapters is not exported.
            cmdText = "" & _
             "SELECT A.* " & _
             "FROM Articole As A INNER JOIN Capitole As DA ON A.codCapitol=DA.codCapitol " & _
             "WHERE DA.codIndicator =@codIndicator"
            daOferte = New SqlDataAdapter(cmdText, connStr)
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.SelectCommand.Parameters.AddWithValue("@codIndicator", codIndicator)
            daOferte.Fill(_tblArticole)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 5, "Export Variante..." & _tblIndicatoare.Select()(0).Item("Simbol").ToString))
            cmdText = "" & _
             "SELECT V.* " & _
             "FROM Variante As V INNER JOIN Articole As A ON V.codArticol=A.codArticol INNER JOIN Capitole As DA ON A.codCapitol=DA.codCapitol " & _
             "WHERE DA.codIndicator =@codIndicator"
            daOferte = New SqlDataAdapter(cmdText, connStr)
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.SelectCommand.Parameters.AddWithValue("@codIndicator", codIndicator)
            daOferte.Fill(_tblVariante)

            ' Finds the first free scratch name. i starts at -1, so the first probe is
            ' VarianteTmp0; if VarianteTmp0 and VarianteTmp1 already exist in sys.tables, the loop
            ' stops at i = 2 and the name becomes VarianteTmp2. These are ordinary user tables, so
            ' they stay in the database until dropped.
            Dim i As Integer = -1
            Dim tmpName As String = "VarianteTmp"
            Do
                i += 1
                cmdText = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & tmpName & i.ToString & "'"
            Loop While CInt(utilDB.executeScalar(cmdText, connStr)) <> 0
            tmpName &= i.ToString

            ' SELECT INTO creates the table with the variant columns. It repeats the variant query
            ' so the link queries below can join on codVarianta without repeating the three-table
            ' join.
            cmdText = " SELECT V.* INTO " & tmpName & " FROM Variante As V INNER JOIN Articole As A   " & _
            " ON V.codArticol=A.codArticol INNER JOIN Capitole As C ON A.codCapitol=C.codCapitol " & _
            "WHERE C.codIndicator =@codIndicator"
            ' A SqlCommand is used because the statement needs the @codIndicator parameter. The
            ' connection is opened only if it was closed and is closed again afterwards, so its
            ' state is unchanged for the adapters that follow.
            Using cmdInto As New SqlCommand(cmdText, connStr)
                cmdInto.Parameters.AddWithValue("@codIndicator", codIndicator)
                Dim conexiuneDeschisa As Boolean = (connStr.State = ConnectionState.Open)
                If Not conexiuneDeschisa Then connStr.Open()
                cmdInto.ExecuteNonQuery()
                If Not conexiuneDeschisa Then connStr.Close()
            End Using
            ' Registered only after ExecuteNonQuery succeeded, so a failed SELECT INTO leaves
            ' nothing in the list to drop.
            tabeleTemporare.Add(tmpName)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 6, "Export LinkVarianteMaterial..."))
            cmdText = "" & _
             "SELECT L.* " & _
             "FROM Link_Variante_Material As L INNER JOIN " & tmpName & " As DV ON L.codVarianta=DV.codVarianta"
            ' From here on, the adapter created for the variants is reused with only a new
            ' CommandText. These queries filter through the scratch table and reference no
            ' parameter.
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkVarianteMaterial)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 7, "Export LinkVarianteManopera..."))
            cmdText = "" & _
             "SELECT L.* " & _
             "FROM Link_Variante_Manopera As L INNER JOIN " & tmpName & " As DV ON L.codVarianta=DV.codVarianta"
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkVarianteManopera)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 8, "Export LinkVarianteUtilaj..."))
            cmdText = "" & _
             "SELECT L.* " & _
             "FROM Link_Variante_Utilaj As L INNER JOIN " & tmpName & " As DV ON L.codVarianta=DV.codVarianta"
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkVarianteUtilaj)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 9, "Export LinkVarianteTransport..."))
            cmdText = "" & _
             "SELECT L.* " & _
             "FROM Link_Variante_Transport As L INNER JOIN " & tmpName & " As DV ON L.codVarianta=DV.codVarianta"
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkVarianteTransport)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 10, "Export LinkVarianteListaResurse..."))
            cmdText = "" & _
             "SELECT L.* " & _
             "FROM Link_Variante_ListaResurse As L INNER JOIN " & tmpName & " As DV ON L.codVarianta=DV.codVarianta"
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkVarianteListaResurse)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 11, "Export ListaResurse..."))
            ' A resource list linked by several of the indicator's variants would appear once per
            ' link. GROUP BY codListaResurse with MAX on each other column reduces this to one row
            ' per list. Example: list 7 linked by variants 3 and 9 yields a single row for 7.
            cmdText = "" & _
             "SELECT L.codListaResurse, MAX(L.codEx) AS codEx, MAX(L.Denumire) AS Denumire, MAX(L.Tip) AS Tip, MAX(L.UM) AS UM" & vbCrLf & _
             "FROM ListaResurse As L INNER JOIN Link_Variante_ListaResurse As DLR  ON L.codListaResurse=DLR.codListaResurse " & vbCrLf & _
             "INNER JOIN " & tmpName & " As V ON DLR.codVarianta=V.codVarianta " & vbCrLf & _
             "GROUP BY L.codListaResurse"
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblListaResurse)


            ' Same probing as for VarianteTmp, restarting at ListaResurseTmp0.
            i = -1
            Dim tmpName1 As String = "ListaResurseTmp"
            Do
                i += 1
                cmdText = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & tmpName1 & i.ToString & "'"
            Loop While CInt(utilDB.executeScalar(cmdText, connStr)) <> 0
            tmpName1 &= i.ToString

            ' The same grouped query as the one just filled, stored so that the
            ' Link_ListaResurse_* queries and the resource queries can join on codListaResurse.
            cmdText = "SELECT L.codListaResurse, MAX(L.codEx) AS codEx, MAX(L.Denumire) AS Denumire, MAX(L.Tip) AS Tip, MAX(L.UM) AS UM" & vbCrLf & _
            "INTO " & tmpName1 & vbCrLf & _
            "FROM ListaResurse As L INNER JOIN Link_Variante_ListaResurse As DLR  ON L.codListaResurse=DLR.codListaResurse" & vbCrLf & _
            "INNER JOIN " & tmpName & " As V ON DLR.codVarianta=V.codVarianta " & vbCrLf & _
             "GROUP BY L.codListaResurse"
            utilDB.executeNonQuery(cmdText, connStr)
            tabeleTemporare.Add(tmpName1)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 12, "Export LinkListaResurseMaterial..."))
            cmdText = "" & _
             "SELECT L.* " & _
             "FROM Link_ListaResurse_Material As L INNER JOIN " & tmpName1 & " As DLi ON L.codListaResurse=DLi.codListaResurse "
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkListaResurseMaterial)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 13, "Export LinkListaResurseUtilaj..."))
            cmdText = "" & _
             "SELECT L.* " & _
             "FROM Link_ListaResurse_Utilaj As L INNER JOIN " & tmpName1 & " As DLi ON L.codListaResurse=DLi.codListaResurse "
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkListaResurseUtilaj)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 14, "Export LinkListaResurseManopera..."))
            cmdText = "" & _
             "SELECT L.* " & _
             "FROM Link_ListaResurse_Manopera As L INNER JOIN " & tmpName1 & " As DLi ON L.codListaResurse=DLi.codListaResurse "
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkListaResurseManopera)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 15, "Export LinkListaResurseTransport..."))
            cmdText = "" & _
             "SELECT L.* " & _
             "FROM Link_ListaResurse_Transport As L INNER JOIN " & tmpName1 & " As DLi ON L.codListaResurse=DLi.codListaResurse "
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkListaResurseTransport)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 16, "Export MaterialTehnologic..."))
            ' Selects materials used either directly by a variant or through one of its resource
            ' lists. UNION removes identical rows from the two branches, and GROUP BY codMaterial
            ' with MAX keeps one row per material. Example: material 40, referenced by variant 3
            ' and by list 7, is exported once.
            cmdText = "select MAX(M.codEx) AS codEx, M.codMaterial, MAX(M.Denumire) AS Denumire, MAX(M.Greutate) AS Greutate, MAX(M.Pret449) AS Pret449, MAX(M.UM) AS UM" & vbCrLf & _
            "from" & vbCrLf & _
            "(select M.*" & vbCrLf & _
            "from MaterialTehnologic as M " & vbCrLf & _
            "inner join Link_Variante_Material LVM on M.codMAterial = LVM.codMAterial" & vbCrLf & _
            "inner join " & tmpName & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
            "union" & vbCrLf & _
            "select M.*" & vbCrLf & _
            "from MaterialTehnologic as M " & vbCrLf & _
            "inner join Link_ListaResurse_Material LLM on M.codMAterial = LLM.codMAterial" & vbCrLf & _
            "inner join " & tmpName1 & " LR on LR.codListaResurse = LLM.codListaREsurse) M" & vbCrLf & _
            "GROUP BY M.codMaterial" & vbCrLf & vbCrLf

            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblMaterialTehnologic)

            i = -1
            Dim tmpName2 As String = "MaterialTehnologicTmp"
            Dim tmpName3 As String = "ManoperaTmp"
            Do
                i += 1
                cmdText = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & tmpName2 & i.ToString & "'"
            Loop While CInt(utilDB.executeScalar(cmdText, connStr)) <> 0
            tmpName2 &= i.ToString

            ' i is not reset, so the ManoperaTmp search starts one past the index chosen for
            ' MaterialTehnologicTmp. Example: if MaterialTehnologicTmp0 was free, the first name
            ' tried here is ManoperaTmp1.
            Do
                i += 1
                cmdText = "SELECT COUNT(*) FROM sys.tables WHERE type_desc='USER_TABLE' AND Name='" & tmpName3 & i.ToString & "'"
            Loop While CInt(utilDB.executeScalar(cmdText, connStr)) <> 0
            tmpName3 &= i.ToString

            ' Stores the material set so the CPSA link query can join on codMaterial.
            cmdText = "SELECT MAX(M.codEx) AS codEx, M.codMaterial, MAX(M.Denumire) AS Denumire, MAX(M.Greutate) AS Greutate, MAX(M.Pret449) AS Pret449, MAX(M.UM) AS UM" & vbCrLf & _
            "INTO " & tmpName2 & vbCrLf & _
            "from" & vbCrLf & _
            "(select M.*" & vbCrLf & _
            "from MaterialTehnologic as M " & vbCrLf & _
            "inner join Link_Variante_Material LVM on M.codMAterial = LVM.codMAterial" & vbCrLf & _
            "inner join " & tmpName & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
            "union" & vbCrLf & _
            "select M.*" & vbCrLf & _
            "from MaterialTehnologic as M " & vbCrLf & _
            "inner join Link_ListaResurse_Material LLM on M.codMAterial = LLM.codMAterial" & vbCrLf & _
            "inner join " & tmpName1 & " LR on LR.codListaResurse = LLM.codListaREsurse) M" & vbCrLf & _
            "GROUP BY M.codMaterial"
            utilDB.executeNonQuery(cmdText, connStr)
            tabeleTemporare.Add(tmpName2)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 17, "Export Manopera..."))
            ' Uses the same two-branch union and grouping as for materials, over
            ' Link_Variante_Manopera and Link_ListaResurse_Manopera.
            cmdText = "select MAX(M.codEx) AS codEx, M.codManopera, MAX(M.Denumire) AS Denumire, MAX(M.Pret449) AS Pret449, MAX(M.UM) AS UM" & vbCrLf & _
            "from" & vbCrLf & _
            "(select M.*" & vbCrLf & _
            "from Manopera as M " & vbCrLf & _
            "inner join Link_Variante_Manopera LVM on M.codManopera = LVM.codManopera" & vbCrLf & _
            "inner join " & tmpName & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
            "union" & vbCrLf & _
            "select M.*" & vbCrLf & _
            "from Manopera as M " & vbCrLf & _
            "inner join Link_ListaResurse_Manopera LLM on M.codManopera = LLM.codManopera" & vbCrLf & _
            "inner join " & tmpName1 & " LR on LR.codListaResurse = LLM.codListaREsurse) M" & vbCrLf & _
            "GROUP BY M.codManopera"
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblManopera)

            ' Stored in tmpName3, which only the COR link query reads.
            cmdText = "select MAX(M.codEx) AS codEx, M.codManopera, MAX(M.Denumire) AS Denumire, MAX(M.Pret449) AS Pret449, MAX(M.UM) AS UM" & vbCrLf & _
            "INTO " & tmpName3 & vbCrLf & _
            "from" & vbCrLf & _
            "(select M.*" & vbCrLf & _
            "from Manopera as M " & vbCrLf & _
            "inner join Link_Variante_Manopera LVM on M.codManopera = LVM.codManopera" & vbCrLf & _
            "inner join " & tmpName & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
            "union" & vbCrLf & _
            "select M.*" & vbCrLf & _
            "from Manopera as M " & vbCrLf & _
            "inner join Link_ListaResurse_Manopera LLM on M.codManopera = LLM.codManopera" & vbCrLf & _
            "inner join " & tmpName1 & " LR on LR.codListaResurse = LLM.codListaREsurse) M" & vbCrLf & _
            "GROUP BY M.codManopera"
            utilDB.executeNonQuery(cmdText, connStr)
            tabeleTemporare.Add(tmpName3)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 18, "Export Utilaj..."))
            ' Utilaj and Transport get no scratch table. The two group link queries at the end
            ' repeat these union subqueries inline instead.
            cmdText = "select MAX(M.codEx) As codEx, M.codUtilaj, MAX(M.ConsumCarburant) As ConsumCarburant, " & vbCrLf & _
            "MAX(M.Denumire) As Denumire, MAX(M.Pret449) As Pret449, " & vbCrLf & _
            "MAX(M.pretAlteChelt) As pretAlteChelt, MAX(M.pretManopera) As pretManopera, " & vbCrLf & _
            "MAX(M.Tip) As Tip, MAX(M.UM) As UM " & vbCrLf & _
            "from" & vbCrLf & _
            "(select M.*" & vbCrLf & _
            "from Utilaj as M " & vbCrLf & _
            "inner join Link_Variante_Utilaj LVM on M.codUtilaj = LVM.codUtilaj" & vbCrLf & _
            "inner join " & tmpName & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
            "union" & vbCrLf & _
            "select M.*" & vbCrLf & _
            "from Utilaj as M " & vbCrLf & _
            "inner join Link_ListaResurse_Utilaj LLM on M.codUtilaj = LLM.codUtilaj" & vbCrLf & _
            "inner join " & tmpName1 & " LR on LR.codListaResurse = LLM.codListaREsurse) M" & vbCrLf & _
            "group by M.codUtilaj" & vbCrLf
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblUtilaj)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 19, "Export Transport..."))
            cmdText = "select MAX(M.codEx) As codEx, M.codTransport, MAX(M.Denumire) As Denumire, " & vbCrLf & _
            "MAX(M.Pret449) As Pret449, MAX(M.UM) As UM" & vbCrLf & _
            "from" & vbCrLf & _
            "(select M.*" & vbCrLf & _
            "from Transport as M " & vbCrLf & _
            "inner join Link_Variante_Transport LVM on M.codTransport = LVM.codTransport" & vbCrLf & _
            "inner join " & tmpName & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
            "union" & vbCrLf & _
            "select M.*" & vbCrLf & _
            "from Transport as M " & vbCrLf & _
            "inner join Link_ListaResurse_Transport LLM on M.codTransport = LLM.codTransport" & vbCrLf & _
            "inner join " & tmpName1 & " LR on LR.codListaResurse = LLM.codListaREsurse) M" & vbCrLf & _
            "group by M.codTransport"
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblTransport)

            ' Step numbers 20 and 22 to 24 are not used, and the next several steps all report 26.
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 21, "Export LinkMaterialTehnologicCPSA..."))
            cmdText = "" & _
            "SELECT L.* " & _
            "FROM Link_MaterialTehnologic_CPSA As L INNER JOIN " & tmpName2 & " As MT ON L.codMaterial=MT.codMaterial"
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkMaterialTehnologicCPSA)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 25, "Export LinkManoperaCOR..."))
            cmdText = "" & _
            "SELECT L.* " & _
            "FROM Link_Manopera_COR As L INNER JOIN " & tmpName3 & " As M ON L.codManopera = M.codManopera"
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkManoperaCOR)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 26, "Export GrupTransport..."))
            ' Both Grup tables are exported whole, with no filter by indicator.
            cmdText = "" & _
            "SELECT * " & _
            "FROM GrupTransport"
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblGrupTransport)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 26, "Export GrupUtilaj..."))
            cmdText = "" & _
            "SELECT * " & _
            "FROM GrupUtilaj"
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblGrupUtilaj)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 26, "Export Link_Transport_GrupTransport..."))
            ' Joins on the union of transports reached from variants or from resource lists. UNION
            ' removes duplicate transport rows, so each link row comes once per matching
            ' transport.
            cmdText = "SELECT     Link_Transport_GrupTransport.*" & vbCrLf & _
            "FROM         Link_Transport_GrupTransport INNER JOIN" & vbCrLf & _
            "                       (select M.*" & vbCrLf & _
            "from Transport as M " & vbCrLf & _
            "inner join Link_Variante_Transport LVM on M.codTransport = LVM.codTransport" & vbCrLf & _
            "inner join " & tmpName & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
            "union" & vbCrLf & _
            "select M.*" & vbCrLf & _
            "from Transport as M " & vbCrLf & _
            "inner join Link_ListaResurse_Transport LLM on M.codTransport = LLM.codTransport" & vbCrLf & _
            "inner join " & tmpName1 & " LR on LR.codListaResurse = LLM.codListaREsurse) M" & vbCrLf & _
            "ON Link_Transport_GrupTransport.codTransport = M.codTransport"
            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkGrupTransport)

            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 26, "Export Link_Utilaj_GrupUtilaj..."))
            ' Besides the link columns, this query adds the matched codUtilaj as CodU, so the
            ' exported table has one more column than Link_Utilaj_GrupUtilaj.
            cmdText = "SELECT     Link_Utilaj_GrupUtilaj.*, M.codUtilaj as CodU" & vbCrLf & _
            "FROM         Link_Utilaj_GrupUtilaj INNER JOIN" & vbCrLf & _
            "(select M.*" & vbCrLf & _
            "from Utilaj as M " & vbCrLf & _
            "inner join Link_Variante_Utilaj LVM on M.codUtilaj = LVM.codUtilaj" & vbCrLf & _
            "inner join " & tmpName & " V on V.codVarianta = LVM.codVarianta" & vbCrLf & _
            "union" & vbCrLf & _
            "select M.*" & vbCrLf & _
            "from Utilaj as M " & vbCrLf & _
            "inner join Link_ListaResurse_Utilaj LLM on M.codUtilaj = LLM.codUtilaj" & vbCrLf & _
            "inner join " & tmpName1 & " LR on LR.codListaResurse = LLM.codListaREsurse) M " & vbCrLf & _
            "ON Link_Utilaj_GrupUtilaj.codUtilaj = M.codUtilaj"

            daOferte.SelectCommand.CommandText = cmdText
            daOferte.Fill(_tblLinkGrupUtilaj)

            ' This point is reached only when every query above succeeded. On a failure the Catch
            ' drops the tables created so far.
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(27, 27, "Sterg temporare..."))
            cmdText = "DROP TABLE [dbo].[" & tmpName & "]"
            utilDB.executeNonQuery(cmdText, connStr)
            cmdText = "DROP TABLE [dbo].[" & tmpName1 & "]"
            utilDB.executeNonQuery(cmdText, connStr)
            cmdText = "DROP TABLE [dbo].[" & tmpName2 & "]"
            utilDB.executeNonQuery(cmdText, connStr)
            cmdText = "DROP TABLE [dbo].[" & tmpName3 & "]"
            utilDB.executeNonQuery(cmdText, connStr)
            ' Cleared after all drops succeed, so a failure in the remaining steps does not make
            ' the Catch try to drop tables that no longer exist.
            tabeleTemporare.Clear()

            ' Both tables need at least one row. An unknown collection code makes Rows(0) throw
            ' here, and the Catch reports this as a failed export.
            Dim rowDate As DataRow = _tblIndicatoare.Rows(0)
            Dim rowOferta As DataRow = _tblColectiiIndicatoare.Rows(0)

            simbolIndicator = rowDate.Item("Simbol").ToString

            Dim versiunePach As String = _versiunePachet

            ' Example: symbol A1, _bis True, codColectie "5" and a version for which
            ' Optim.getIntegerValue gives 3 produce "IND_A1_BIS_5_V3". IIf returns Object, hence
            ' the ToString.
            Dim denFisier As String = "IND_" & simbolIndicator & IIf(_bis, "_BIS", "").ToString & "_" & codColectie & "_V" & Optim.getIntegerValue(versiunePach)
            Dim versCorect As String = "440" 'cea mai vehhe versiune compatibila
            ' Uses the raw version text, not its integer value. Example: symbol A1, Denumire
            ' "Name" and version "3" give "[A1]-Name-V3".
            Dim denDefOriginal As String = "[" & simbolIndicator & "]-" & rowDate.Item("Denumire").ToString & "-V" & versiunePach

            ' getCodMax reads the tables filled above, so it must run after all the queries.
            Dim codMaxPachet As Long = getCodMax()
            Me.denPachet = denFisier

            ' Values follow the column order defined at the start of the method. versCorect goes
            ' into versiuneXmlCompatibila, denFisier into codPachet and Now into Data. The two
            ' enum values fill TipCategorie and Tipfisier, then come the display name,
            ' codMaxPachet and the raw version text for Versiune.
            Me._tblVersiune.Rows.Add(versCorect, denFisier, Now, enum_tipCategorieOferteSauNorme.indicator, enum_tipContinut_fisier_arhiva.indicatori, denDefOriginal, codMaxPachet, versiunePach)


            Dim cm As clsMysqlFunctii = New clsMysqlFunctii(denDefOriginal, denFisier, denFisier & ".isind", Now, "", codMaxPachet, Optim.getIntegerValue(_versiunePachet))


            ' Set last, so any exception earlier in the Try, including one in the steps after the
            ' drops, leaves it False and the Finally writes nothing.
            continuaExportul = True
        Catch ex As Exception
            ' Exit Sub does not skip the Finally block, but the package is written and uploaded
            ' only when the export completed.
            bgw.ReportProgress(1, New Class_Param_ProgressIntern(1, 1, "Intrerupt..."))
            _exportEsuat = True
            ' Cleanup uses its own connection, so it does not depend on the state connStr was left
            ' in. Each drop is wrapped separately, so one failing drop does not stop the others or
            ' the error message.
            Using connSterge As New SqlConnection(utilDB.dataBaseConnectionString)
                For Each tabel As String In tabeleTemporare
                    Try
                        utilDB.executeNonQuery("DROP TABLE [dbo].[" & tabel & "]", connSterge)
                    Catch
                    End Try
                Next
            End Using
            MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
            Exit Sub
        Finally
            ' The Finally also runs after Exit Sub in the Catch and always attaches the tables to
            ' a new DataSet. This is why initializareDataTable must replace them before the next
            ' indicator.
            Dim dsDeviz As DataSet = New DataSet("Indicatoare")

            dsDeviz.Tables.Add(_tblColectiiIndicatoare)
            dsDeviz.Tables.Add(_tblIndicatoare)
            dsDeviz.Tables.Add(_tblCapitole)
            dsDeviz.Tables.Add(_tblArticole)
            dsDeviz.Tables.Add(_tblVariante)
            dsDeviz.Tables.Add(_tblLinkVarianteMaterial)
            dsDeviz.Tables.Add(_tblLinkVarianteManopera)
            dsDeviz.Tables.Add(_tblLinkVarianteUtilaj)
            dsDeviz.Tables.Add(_tblLinkVarianteTransport)
            dsDeviz.Tables.Add(_tblLinkVarianteListaResurse)
            dsDeviz.Tables.Add(_tblListaResurse)
            dsDeviz.Tables.Add(_tblLinkListaResurseMaterial)
            dsDeviz.Tables.Add(_tblLinkListaResurseUtilaj)
            dsDeviz.Tables.Add(_tblLinkListaResurseManopera)
            dsDeviz.Tables.Add(_tblLinkListaResurseTransport)
            dsDeviz.Tables.Add(_tblMaterialTehnologic)
            dsDeviz.Tables.Add(_tblManopera)
            dsDeviz.Tables.Add(_tblUtilaj)
            dsDeviz.Tables.Add(_tblTransport)
            dsDeviz.Tables.Add(_tblLinkMaterialTehnologicCPSA)
            dsDeviz.Tables.Add(_tblLinkManoperaCOR)
            dsDeviz.Tables.Add(_tblGrupTransport)
            dsDeviz.Tables.Add(_tblGrupUtilaj)
            dsDeviz.Tables.Add(_tblLinkGrupTransport)
            dsDeviz.Tables.Add(_tblLinkGrupUtilaj)
            dsDeviz.Tables.Add(_tblVersiune)

            Dim ag As clsArhiveP = New clsArhiveP()
            Dim arhivaXmlOf As String = ag.arhivaXmlOf
            ' The file name ignores _bis and the version, so a later
            ' export of the same symbol to the same folder targets the same file.
            If continuaExportul Then
                ' The DataSet keeps the table order added above. The archive is written only when
                ' continuaExportul is True, that is, after every step of the Try completed.
                Arhivare.arhiveaza(_cale & "\" & simbolIndicator.ToUpper & ".isind", dsDeviz, False, "", arhivaXmlOf)

                ' Uploads the file just written. UrcaPeFTP also passes denPachet, which was set in
                ' the Try for this indicator.
                UrcaPeFTP(_cale & "\" & simbolIndicator.ToUpper & ".isind")
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Returns the highest key among the collection, indicator, chapters, articles and variants
    ''' exported, which becomes codMaxPachet in the metadata row. A Nothing filter makes Compute
    ''' cover all rows, and an empty table gives DBNull, which goes to Optim.getLongValue. Example:
    ''' maxima 5, 12, 40, 310 and 1200 give 1200.
    ''' </summary>
    Private Function getCodMax() As Long
        Dim codColectie As Long = Optim.getLongValue(_tblColectiiIndicatoare.Compute("MAX(codColectie)", Nothing))
        Dim codIndicator As Long = Optim.getLongValue(_tblIndicatoare.Compute("MAX(codIndicator)", Nothing))
        Dim codCapitol As Long = Optim.getLongValue(_tblCapitole.Compute("MAX(codCapitol)", Nothing))
        Dim codArticol As Long = Optim.getLongValue(_tblArticole.Compute("MAX(codArticol)", Nothing))
        Dim codVarianta As Long = Optim.getLongValue(_tblVariante.Compute("MAX(codVarianta)", Nothing))

        Return Math.Max(Math.Max(Math.Max(Math.Max(codColectie, codIndicator), codCapitol), codArticol), codVarianta)
    End Function

    ''' <summary>
    ''' The upload happens inside the clsFtpIntern constructor; the instance is not used afterwards.
    ''' </summary>
    Private Sub UrcaPeFTP(ByVal numeFisierManifestZip As String)
        ' Passes the archive path, the package name built for this indicator and the extension.
        Dim clsftp As clsFtpIntern = New clsFtpIntern(numeFisierManifestZip, denPachet, ".isind")
    End Sub
End Class
