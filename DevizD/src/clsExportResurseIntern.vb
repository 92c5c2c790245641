' Exports resource catalogues (materials, labour, equipment, transport and resource lists) from
' the SQL Server database into password-protected archive packages, and passes each package to an
' upload routine. All the work runs inside the constructor. It prepares the version tables, then
' calls each export whose flag is set, in a fixed order, and reports progress through the supplied
' BackgroundWorker between steps. Each export opens its own connection and fills DataTables
' through the shared adapter. It then adds one version row, bundles the tables into a named
' DataSet, archives it into the target folder and calls UrcaPeFTP. The shared field denPachet
' carries the current package name from each export into UrcaPeFTP.
Option Compare Text

Imports System.Data
Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.FormatareControale

''' <summary>
''' Exposes no members beyond New, so each export run needs a new instance; the table fields are
''' filled once per instance.
''' </summary>
Public Class clsExportResurseIntern

#Region "Declarari"
    ''' <summary>
    ''' Resource-list header and its four link tables, read whole by exportListe with no code range
    ''' filter.
    ''' </summary>
    Private _tblListaResurse As New DataTable("ListaResurse")
    Private _tblLinkListaResurseMaterial As New DataTable("Link_ListaResurse_Material")
    Private _tblLinkListaResurseUtilaj As New DataTable("Link_ListaResurse_Utilaj")
    Private _tblLinkListaResurseManopera As New DataTable("Link_ListaResurse_Manopera")
    Private _tblLinkListaResurseTransport As New DataTable("Link_ListaResurse_Transport")

    ''' <summary>
    ''' Catalogue tables for the standalone materials, labour, equipment and transport packages,
    ''' filled by their exports under the code range filter.
    ''' </summary>
    Private _tblMaterialTehnologic As New DataTable("MaterialTehnologic")
    Private _tblGrupeMateriale As New DataTable("GrupeMateriale")
    Private _tblLinkMaterialTehnologicGrupeMateriale As New DataTable("Link_MaterialTehnologic_GrupeMateriale")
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
    ''' One version table per package, all named XmlCompatibil. Five instances are needed because a
    ''' DataTable can belong to only one DataSet, and each package gets its own DataSet.
    ''' </summary>
    Private _tblVersiuneMat As New DataTable("XmlCompatibil")
    Private _tblVersiuneMan As New DataTable("XmlCompatibil")
    Private _tblVersiuneUt As New DataTable("XmlCompatibil")
    Private _tblVersiuneTr As New DataTable("XmlCompatibil")
    Private _tblVersiuneLst As New DataTable("XmlCompatibil")


    ''' <summary>
    ''' Second set of catalogue tables for the list package, using the same table names as the
    ''' standalone packages. They are separate instances because the standalone tables may already
    ''' belong to another DataSet, and these hold only rows that some list references.
    ''' </summary>
    Private _tblMaterialLista As New DataTable("MaterialTehnologic")
    Private _tblGrupeMaterialeLista As New DataTable("GrupeMateriale")
    Private _tblLinkMaterialTehnologicGrupeMaterialeLista As New DataTable("Link_MaterialTehnologic_GrupeMateriale")
    Private _tblManoperaLista As New DataTable("Manopera")
    Private _tblUtilajLista As New DataTable("Utilaj")
    Private _tblTransportLista As New DataTable("Transport")
    Private _tblLink_MaterialTehnologic_CPSALista As New DataTable("Link_MaterialTehnologic_CPSA")
    Private _tblLink_Manopera_CORLista As New DataTable("Link_Manopera_COR")
    Private _tblLink_Utilaj_GrupUtilajLista As New DataTable("Link_Utilaj_GrupUtilaj")
    Private _tblLink_Transport_GrupTransportLista As New DataTable("Link_Transport_GrupTransport")
    Private _tblGrupUtilajLista As New DataTable("GrupUtilaj")
    Private _tblGrupTransportLista As New DataTable("GrupTransport")


    ''' <summary>
    ''' Reassigned by every export: each one opens a fresh connection and closes it in its Finally
    ''' block.
    ''' </summary>
    Private cnn As SqlConnection
    Private adp As SqlDataAdapter = Nothing
    ''' <summary>
    ''' cale is the output folder and versiune is the package version text. denPachet is set by the
    ''' current export and read by UrcaPeFTP.
    ''' </summary>
    Private cale, versiune, denPachet As String
    Private bgo As System.ComponentModel.BackgroundWorker
#End Region

    ''' <summary>
    ''' Runs the chosen exports synchronously in the order materials, labour, equipment, transport,
    ''' lists. Progress reaches 20, 30, 35 and 45 whether or not a step ran, and exportListe carries
    ''' on from 50 to 100. ReportProgress throws InvalidOperationException unless the worker has
    ''' WorkerReportsProgress set. An exception from any export leaves New and skips the exports
    ''' after it.
    ''' </summary>
    Public Sub New(ByVal exportMat As Boolean, ByVal exportMan As Boolean, _
                    ByVal exportUtil As Boolean, ByVal exportTran As Boolean, ByVal exportLis As Boolean, _
                        ByRef bgw As System.ComponentModel.BackgroundWorker, ByVal calea As String, ByVal versiunePachet As String)


        cale = calea : versiune = versiunePachet : bgo = bgw


        ' Must come before any export, since every version row is an eight-value array that needs
        ' these eight columns to exist.
        addColoaneVersiune()

        If exportMat Then
            exportMateriale()
        End If

        bgo.ReportProgress(20)

        If exportMan Then
            exportManopera()
        End If

        bgo.ReportProgress(30)

        If exportUtil Then
            exportUtilaj()
        End If

        bgo.ReportProgress(35)

        If exportTran Then
            exportTransport()
        End If

        bgo.ReportProgress(45)

        If exportLis Then
            exportListe()
        End If

    End Sub

    ''' <summary>
    ''' Gives all five version tables the same eight columns, in the order the version rows supply
    ''' their values. Columns.Add with only a name creates String columns, so the date, enum values
    ''' and numbers are stored in text columns.
    ''' </summary>
    Private Sub addColoaneVersiune()
        _tblVersiuneMat.Columns.Add("versiuneXmlCompatibila") : _tblVersiuneMat.Columns.Add("codPachet")
        _tblVersiuneMat.Columns.Add("Data") : _tblVersiuneMat.Columns.Add("TipCategorie")
        _tblVersiuneMat.Columns.Add("Tipfisier") : _tblVersiuneMat.Columns.Add("DenumirePachetOriginala")
        _tblVersiuneMat.Columns.Add("codMaxPachet") : _tblVersiuneMat.Columns.Add("Versiune")

        _tblVersiuneMan.Columns.Add("versiuneXmlCompatibila") : _tblVersiuneMan.Columns.Add("codPachet")
        _tblVersiuneMan.Columns.Add("Data") : _tblVersiuneMan.Columns.Add("TipCategorie")
        _tblVersiuneMan.Columns.Add("Tipfisier") : _tblVersiuneMan.Columns.Add("DenumirePachetOriginala")
        _tblVersiuneMan.Columns.Add("codMaxPachet") : _tblVersiuneMan.Columns.Add("Versiune")

        _tblVersiuneUt.Columns.Add("versiuneXmlCompatibila") : _tblVersiuneUt.Columns.Add("codPachet")
        _tblVersiuneUt.Columns.Add("Data") : _tblVersiuneUt.Columns.Add("TipCategorie")
        _tblVersiuneUt.Columns.Add("Tipfisier") : _tblVersiuneUt.Columns.Add("DenumirePachetOriginala")
        _tblVersiuneUt.Columns.Add("codMaxPachet") : _tblVersiuneUt.Columns.Add("Versiune")

        _tblVersiuneTr.Columns.Add("versiuneXmlCompatibila") : _tblVersiuneTr.Columns.Add("codPachet")
        _tblVersiuneTr.Columns.Add("Data") : _tblVersiuneTr.Columns.Add("TipCategorie")
        _tblVersiuneTr.Columns.Add("Tipfisier") : _tblVersiuneTr.Columns.Add("DenumirePachetOriginala")
        _tblVersiuneTr.Columns.Add("codMaxPachet") : _tblVersiuneTr.Columns.Add("Versiune")

        _tblVersiuneLst.Columns.Add("versiuneXmlCompatibila") : _tblVersiuneLst.Columns.Add("codPachet")
        _tblVersiuneLst.Columns.Add("Data") : _tblVersiuneLst.Columns.Add("TipCategorie")
        _tblVersiuneLst.Columns.Add("Tipfisier") : _tblVersiuneLst.Columns.Add("DenumirePachetOriginala")
        _tblVersiuneLst.Columns.Add("codMaxPachet") : _tblVersiuneLst.Columns.Add("Versiune")
    End Sub
    Private Sub exportMateriale()

        Dim fMateriale As Boolean = False

        cnn = New SqlConnection(utilDB.dataBaseConnectionString)
        ' Opened before Try, so a failure here reaches the caller as the original exception,
        ' without the rewrapping below and without the Finally close.
        cnn.Open()

        Try

            Dim selectStr As String
            ' The range filter drops codes from 50000000 to 100000000 inclusive. For example,
            ' 49999999 and 100000001 are exported, while 50000000 and 100000000 are not. The
            ' ISNULL expression is aliased as "Vagonabil".
            selectStr = "SELECT codEx, codMaterial, Denumire, Greutate, Index449New, Pret449, Pret449New, UM, Fraht, MonedaFraht, ISNULL(Vagonabil,1) AS Vagonabil " & vbCrLf & _
                         "FROM MaterialTehnologic WHERE codMaterial<50000000 OR codMaterial>100000000"
            ' The adapter starts with empty command text, and each query is set on SelectCommand
            ' before its Fill. Because the connection is already open, Fill uses it and leaves it
            ' open for the next query.
            adp = New SqlDataAdapter("", cnn)
            adp.SelectCommand.CommandText = selectStr

            adp.Fill(_tblMaterialTehnologic)

            selectStr = "SELECT codCAEN, codCPSA, codMaterial FROM Link_MaterialTehnologic_CPSA WHERE codMaterial<50000000 OR codMaterial>100000000"
            adp.SelectCommand.CommandText = selectStr

            adp.Fill(_tblLinkMaterialTehnologicCPSA)

            ' Material groups are read with no code filter, so the package carries every group
            ' even when its materials were filtered out.
            selectStr = "SELECT codGrupaMateriale, codEx, DenumireTransport, DenumireGrupa FROM GrupeMateriale"
            adp.SelectCommand.CommandText = selectStr

            adp.Fill(_tblGrupeMateriale)

            selectStr = "SELECT codMaterial, codGrupaMateriale FROM Link_MaterialTehnologic_GrupeMateriale WHERE codMaterial<50000000 OR codMaterial>100000000"
            adp.SelectCommand.CommandText = selectStr

            adp.Fill(_tblLinkMaterialTehnologicGrupeMateriale)


            ' With versiune "12", denPachet becomes materiale_v_12 and codPachet becomes
            ' MAT_Materiale_V12; both go into the version row.
            Dim versiuneXmlCompatibila As String = "328"
            denPachet = "materiale_v_" & versiune
            Dim codPachet As String = "MAT_Materiale_V" & versiune

            _tblVersiuneMat.Rows.Clear()
            ' Cleared first so the version table holds exactly one row. The values follow the
            ' column order from addColoaneVersiune, with 0 for codMaxPachet.
            _tblVersiuneMat.Rows.Add(New Object() _
                    {versiuneXmlCompatibila, codPachet, Now, enum_tipCategorieOferteSauNorme.Necunoscut, enum_tipContinut_fisier_arhiva.materiale, denPachet, 0, versiune})

            ' The file name given here is built from denPachet, while the archive written below is
            ' named from codPachet. The version text is turned into an integer by
            ' Optim.getIntegerValue.
            Dim mFunctii As clsMysqlFunctii = New clsMysqlFunctii(denPachet, codPachet, denPachet & ".ismt", Now, "", _
                                                        0, Optim.getIntegerValue(versiune))

            ' Tables.Add attaches each table to this DataSet; adding a table that already belongs
            ' to another DataSet throws, which is why every package has its own table instances.
            Dim setDate As New DataSet("ResurseMateriale")
            setDate.Tables.Add(_tblMaterialTehnologic)
            setDate.Tables.Add(_tblLinkMaterialTehnologicCPSA)
            setDate.Tables.Add(_tblGrupeMateriale)
            setDate.Tables.Add(_tblLinkMaterialTehnologicGrupeMateriale)
            setDate.Tables.Add(_tblVersiuneMat)

            Dim z As New clsArhiveP
            ' The archive password comes from clsArhiveP.arhivaXmlOf.
            Dim strPass As String = z.arhivaXmlOf
            ' Writes the archive into cale; for versiune 12 the file is MAT_Materiale_V12.ismt.
            Arhivare.arhiveaza(cale & "\" & codPachet & ".ismt", setDate, False, "", strPass)

            ' Upload runs only after the archive exists on disk, and depends on denPachet having
            ' been set above.
            UrcaPeFTP(cale & "\" & codPachet & ".ismt", ".ismt")

        Catch ex As Exception
            ' Rethrown as a plain Exception carrying only the message, so callers see the text but
            ' not the original exception type.
            Throw New Exception(ex.Message)
        Finally
            ' Runs on success and on failure, so the connection opened above is always closed once
            ' Try is entered.
            cnn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Follows the same steps as exportMateriale for labour: labour rows and their COR links under
    ''' the same code range filter, packaged as MAN_Manopera_V plus the version, with extension
    ''' .ismn.
    ''' </summary>
    Private Sub exportManopera()

        Dim fManopera As Boolean = False

        cnn = New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()

        ' Here the adapter is created before Try, immediately after the connection opens.
        adp = New SqlDataAdapter("", cnn)

        Try

            Dim selectStr As String
            selectStr = "SELECT codEx, codManopera, Denumire, Pret449, UM FROM Manopera WHERE codManopera<50000000 OR codManopera>100000000"
            
            adp.SelectCommand.CommandText = selectStr

            adp.Fill(_tblManopera)

            selectStr = "SELECT codCOR, codCOR2, codManopera FROM Link_Manopera_COR WHERE codManopera<50000000 OR codManopera>100000000"
            adp.SelectCommand.CommandText = selectStr

            adp.Fill(_tblLinkManoperaCOR)

            Dim versiuneXmlCompatibila As String = "328"
            denPachet = "manopera_v_" & versiune
            Dim codPachet As String = "MAN_Manopera_V" & versiune

            _tblVersiuneMan.Rows.Clear()
            _tblVersiuneMan.Rows.Add(New Object() _
                    {versiuneXmlCompatibila, codPachet, Now, enum_tipCategorieOferteSauNorme.Necunoscut, enum_tipContinut_fisier_arhiva.manopera, denPachet, 0, versiune})


            Dim mFunctii As clsMysqlFunctii = New clsMysqlFunctii(denPachet, codPachet, denPachet & ".ismn", Now, "", _
                                                        0, Optim.getIntegerValue(versiune))

            Dim setDate As New DataSet("ResurseManopera")
            setDate.Tables.Add(_tblManopera)
            setDate.Tables.Add(_tblLinkManoperaCOR)
            setDate.Tables.Add(_tblVersiuneMan)

            Dim z As New clsArhiveP
            Dim strPass As String = z.arhivaXmlOf
            Arhivare.arhiveaza(cale & "\" & codPachet & ".ismn", setDate, False, "", strPass)

            UrcaPeFTP(cale & "\" & codPachet & ".ismn", ".ismn")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the equipment package (.isut): equipment rows and their group links under the code
    ''' range filter, plus every equipment group, so that each group code in the links has its group
    ''' row.
    ''' </summary>
    Private Sub exportUtilaj()

        Dim fUtilaj As Boolean = False

        cnn = New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()

        adp = New SqlDataAdapter("", cnn)

        Try

            Dim selectStr As String
            selectStr = "SELECT codEx, codUtilaj, ConsumCarburant, Denumire, Pret449, pretAlteChelt, pretManopera, Tip, UM, pretAlteCheltMoneda, pretManoperaMoneda" & vbCrLf & _
                         " FROM utilaj WHERE codUtilaj<50000000 OR codUtilaj>100000000"
            adp.SelectCommand.CommandText = selectStr

            adp.Fill(_tblUtilaj)

            ' Groups are read without any filter, unlike the equipment rows and links.
            selectStr = "SELECT codGrupUtilaj, Denumire FROM GrupUtilaj"
            adp.SelectCommand.CommandText = selectStr

            adp.Fill(_tblGrupUtilaj)

            selectStr = "SELECT codGrupUtilaj, codUtilaj FROM Link_Utilaj_GrupUtilaj WHERE codUtilaj<50000000 OR codUtilaj>100000000"
            adp.SelectCommand.CommandText = selectStr

            adp.Fill(_tblLinkGrupUtilaj)

            Dim versiuneXmlCompatibila As String = "328"
            denPachet = "utilaj_v_" & versiune
            Dim codPachet As String = "UTI_Utilaj_V" & versiune


            _tblVersiuneUt.Rows.Clear()
            _tblVersiuneUt.Rows.Add(New Object() _
                    {versiuneXmlCompatibila, codPachet, Now, enum_tipCategorieOferteSauNorme.Necunoscut, enum_tipContinut_fisier_arhiva.utilaj, denPachet, 0, versiune})


            Dim mFunctii As clsMysqlFunctii = New clsMysqlFunctii(denPachet, codPachet, denPachet & ".isut", Now, "", _
                                                        0, Optim.getIntegerValue(versiune))

            Dim setDate As New DataSet("ResurseUtilaj")
            setDate.Tables.Add(_tblUtilaj)
            setDate.Tables.Add(_tblGrupUtilaj)
            setDate.Tables.Add(_tblLinkGrupUtilaj)
            setDate.Tables.Add(_tblVersiuneUt)

            Dim z As New clsArhiveP
            Dim strPass As String = z.arhivaXmlOf
            Arhivare.arhiveaza(cale & "\" & codPachet & ".isut", setDate, False, "", strPass)

            UrcaPeFTP(cale & "\" & codPachet & ".isut", ".isut")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the transport package (.istr) the same way as equipment: filtered transport rows and
    ''' group links, plus every transport group.
    ''' </summary>
    Private Sub exportTransport()

        Dim fTransport As Boolean = False

        cnn = New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()

        adp = New SqlDataAdapter("", cnn)
        Try

            Dim selectStr As String
            selectStr = "SELECT codEx, codTransport, Denumire, Pret449, UM, pretAlteCheltMoneda, pretManoperaMoneda, pretAlteChelt, pretManopera, ConsumCarburant" & vbCrLf & _
                         " FROM transport WHERE codTransport<50000000 OR codTransport>100000000"
            adp.SelectCommand.CommandText = selectStr

            adp.Fill(_tblTransport)

            ' Transport groups are read whole, like the equipment groups.
            selectStr = "SELECT  codGrupTransport, Denumire FROM GrupTransport"
            adp.SelectCommand.CommandText = selectStr

            adp.Fill(_tblGrupTransport)

            selectStr = "SELECT  codGrupTransport, codTransport FROM Link_Transport_GrupTransport WHERE codTransport<50000000 OR codTransport>100000000"
            adp.SelectCommand.CommandText = selectStr

            adp.Fill(_tblLinkGrupTransport)

            Dim versiuneXmlCompatibila As String = "328"
            denPachet = "transport_v_" & versiune
            Dim codPachet As String = "TRA_Transport_V" & versiune

            _tblVersiuneTr.Rows.Clear()
            _tblVersiuneTr.Rows.Add(New Object() _
                    {versiuneXmlCompatibila, codPachet, Now, enum_tipCategorieOferteSauNorme.Necunoscut, enum_tipContinut_fisier_arhiva.transport, denPachet, 0, versiune})

            Dim mFunctii As clsMysqlFunctii = New clsMysqlFunctii(denPachet, codPachet, denPachet & ".istr", Now, "", _
                                                        0, Optim.getIntegerValue(versiune))

            Dim setDate As New DataSet("ResurseTransport")
            setDate.Tables.Add(_tblTransport)
            setDate.Tables.Add(_tblGrupTransport)
            setDate.Tables.Add(_tblLinkGrupTransport)
            setDate.Tables.Add(_tblVersiuneTr)

            Dim z As New clsArhiveP
            Dim strPass As String = z.arhivaXmlOf
            Arhivare.arhiveaza(cale & "\" & codPachet & ".istr", setDate, False, "", strPass)

            UrcaPeFTP(cale & "\" & codPachet & ".istr", ".istr")

        Catch ex As Exception
            Throw New Exception(ex.Message)
        Finally
            cnn.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Builds the resource-list package (.isls) from all lists and their four link tables, with no
    ''' code range filter. It adds only the catalogue rows and catalogue links that some list
    ''' references, plus every material, equipment and transport group. Progress runs 50, 60, 70,
    ''' 80, 90, 95, 100, and is set back to 0 on failure.
    ''' </summary>
    Private Sub exportListe()

        cnn = New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()

        adp = New SqlDataAdapter("", cnn)

        Try

            Dim interogare As String
            interogare = "SELECT  codEx, codListaResurse, Denumire, Tip, UM FROM ListaResurse"
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblListaResurse)

            ' Progress is reported between queries so the worker's listener sees movement during
            ' the longer list export.
            bgo.ReportProgress(50)

            interogare = "SELECT  codListaResurse, codMaterial, Pozitie, Raport, Tip FROM Link_ListaResurse_Material"
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblLinkListaResurseMaterial)

            bgo.ReportProgress(60)

            interogare = "SELECT codListaResurse, codManopera, Pozitie, Raport, Tip  FROM Link_ListaResurse_Manopera"
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblLinkListaResurseManopera)

            interogare = "SELECT codListaResurse, codUtilaj, Pozitie, Raport, Tip FROM Link_ListaResurse_Utilaj"
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblLinkListaResurseUtilaj)

            interogare = "SELECT codListaResurse, codTransport, Pozitie, Raport, Tip  FROM Link_ListaResurse_Transport"
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblLinkListaResurseTransport)

            bgo.ReportProgress(70)

            ' The join gives one row per list entry, so a material used in two lists would appear
            ' twice; grouping collapses those rows, and MAX picks one value for each other column.
            ' Vagonabil is in GROUP BY because the select uses it outside an aggregate, which SQL
            ' Server requires.
            interogare = "SELECT MAX(M.codEx) AS codEx, M.codMaterial, MAX(M.Denumire) AS Denumire, MAX(M.Greutate) AS Greutate, MAX(M.Index449New) AS Index449New, " & vbCrLf & _
            "       MAX(M.Pret449) AS Pret449, MAX(M.Pret449New) AS Pret449New, MAX(M.UM) AS UM, MAX(M.Fraht) AS Fraht, MAX(M.MonedaFraht) AS MonedaFraht, " & vbCrLf & _
            "       ISNULL(M.Vagonabil,1) AS Vagonabil " & vbCrLf & _
            "FROM MaterialTehnologic AS M INNER JOIN Link_ListaResurse_Material L ON L.codMaterial=M.codMaterial GROUP BY M.codMaterial, M.Vagonabil "

            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblMaterialLista)


            interogare = "SELECT codGrupaMateriale, codEx, DenumireTransport, DenumireGrupa FROM GrupeMateriale"
            adp.SelectCommand.CommandText = interogare

            adp.Fill(_tblGrupeMaterialeLista)

            ' Keeps only the group links of materials that appear in at least one resource list.
            interogare = "SELECT LM.codMaterial, LM.codGrupaMateriale FROM Link_MaterialTehnologic_GrupeMateriale LM INNER JOIN Link_ListaResurse_Material L ON L.codMaterial=LM.codMaterial"
            adp.SelectCommand.CommandText = interogare

            adp.Fill(_tblLinkMaterialTehnologicGrupeMaterialeLista)

            'insert la manopera
            interogare = "SELECT DISTINCT M.codEx, M.codManopera, M.Denumire, M.Pret449, M.UM FROM Manopera AS M INNER JOIN Link_ListaResurse_Manopera L ON L.codManopera=M.codManopera"
            ' DISTINCT over all selected columns removes the repeats the join creates when a
            ' labour item is in several lists.
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblManoperaLista)

            'insert la utilaj 
            interogare = "SELECT MAX(M.codEx) AS codEx, M.codUtilaj, MAX(M.ConsumCarburant) AS ConsumCarburant, MAX(M.Denumire) AS Denumire, MAX(M.Pret449) AS Pret449, MAX(M.pretAlteChelt) AS pretAlteChelt, MAX(M.pretManopera) AS pretManopera, MAX(M.Tip) AS Tip, MAX(M.UM) AS UM, MAX(M.pretAlteCheltMoneda) AS pretAlteCheltMoneda, MAX(M.pretManoperaMoneda) AS pretManoperaMoneda" & vbCrLf & _
                        " FROM Utilaj AS M INNER JOIN Link_ListaResurse_Utilaj L ON L.codUtilaj=M.codUtilaj GROUP BY M.codUtilaj"
            ' Same MAX and GROUP BY approach as for materials, giving one row per codUtilaj.
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblUtilajLista)

            'insert la transport
            interogare = "SELECT DISTINCT M.codEx, M.codTransport, M.Denumire, M.Pret449, M.UM, M.pretAlteCheltMoneda, M.pretManoperaMoneda, M.pretAlteChelt, M.pretManopera, M.ConsumCarburant " & vbCrLf & _
                        " FROM Transport AS M INNER JOIN Link_ListaResurse_Transport L ON L.codTransport=M.codTransport"
            ' DISTINCT removes the repeats that come from a transport item appearing in several
            ' lists.
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblTransportLista)

            bgo.ReportProgress(80)

            ' One CPSA link row per material: MAX takes codCAEN and codCPSA each on its own, so a
            ' material with several links keeps the largest value of each column.
            interogare = "SELECT MAX(M.codCAEN) AS codCAEN, MAX(M.codCPSA) AS codCPSA, M.codMaterial FROM Link_MaterialTehnologic_CPSA AS M INNER JOIN Link_ListaResurse_Material L ON L.codMaterial=M.codMaterial GROUP BY M.codMaterial"
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblLink_MaterialTehnologic_CPSALista)


            ' Collapses labour COR links to one row per codManopera, with MAX taken separately on
            ' codCOR and codCOR2.
            interogare = "SELECT MAX(M.codCOR) AS codCOR, MAX(M.codCOR2) AS codCOR2, M.codManopera FROM Link_Manopera_COR AS M INNER JOIN Link_ListaResurse_Manopera L ON L.codManopera=M.codManopera GROUP BY M.codManopera"
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblLink_Manopera_CORLista)

            ' One group link per equipment item, keeping the largest codGrupUtilaj when there are
            ' several.
            interogare = "SELECT MAX(M.codGrupUtilaj) AS codGrupUtilaj, M.codUtilaj FROM Link_Utilaj_GrupUtilaj AS M INNER JOIN Link_ListaResurse_Utilaj L ON L.codUtilaj=M.codUtilaj GROUP BY M.codUtilaj"
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblLink_Utilaj_GrupUtilajLista)

            ' One group link per transport item, keeping the largest codGrupTransport when there
            ' are several.
            interogare = "SELECT MAX(M.codGrupTransport) AS codGrupTransport, M.codTransport FROM Link_Transport_GrupTransport AS M INNER JOIN Link_ListaResurse_Transport L ON L.codTransport=M.codTransport GROUP BY M.codTransport"
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblLink_Transport_GrupTransportLista)

            bgo.ReportProgress(90)

            'incărcam grupuri utilaj
            interogare = "SELECT codGrupUtilaj, Denumire FROM GrupUtilaj"
            adp.SelectCommand.CommandText = interogare
            ' Filled into the Lista copy, because the standalone group table may already belong to
            ' the equipment package's DataSet.
            adp.Fill(_tblGrupUtilajLista)

            'incărcam grupuri transport
            interogare = "SELECT codGrupTransport, Denumire FROM GrupTransport"
            adp.SelectCommand.CommandText = interogare
            adp.Fill(_tblGrupTransportLista)

            ' For versiune 12 this gives listaresurse_v_12 and a file named
            ' LST_ListaResurse_V12.isls.
            Dim versiuneXmlCompatibila As String = "328"
            denPachet = "listaresurse_v_" & versiune
            Dim codPachet As String = "LST_ListaResurse_V" & versiune


            _tblVersiuneLst.Rows.Clear()
            _tblVersiuneLst.Rows.Add(New Object() _
                    {versiuneXmlCompatibila, codPachet, Now, enum_tipCategorieOferteSauNorme.Necunoscut, enum_tipContinut_fisier_arhiva.lista_resurse, denPachet, 0, versiune})

            Dim mFunctii As clsMysqlFunctii = New clsMysqlFunctii(denPachet, codPachet, denPachet & ".isls", Now, "", _
                                                        0, Optim.getIntegerValue(versiune))

            bgo.ReportProgress(95)

            ' Seventeen tables plus the version row, each with a distinct name, as a DataSet
            ' requires.
            Dim setDate As New DataSet("ListaResurse")
            setDate.Tables.Add(_tblListaResurse)
            setDate.Tables.Add(_tblLinkListaResurseMaterial)
            setDate.Tables.Add(_tblLinkListaResurseManopera)
            setDate.Tables.Add(_tblLinkListaResurseUtilaj)
            setDate.Tables.Add(_tblLinkListaResurseTransport)
            setDate.Tables.Add(_tblMaterialLista)
            setDate.Tables.Add(_tblGrupeMaterialeLista)
            setDate.Tables.Add(_tblLinkMaterialTehnologicGrupeMaterialeLista)
            setDate.Tables.Add(_tblManoperaLista)
            setDate.Tables.Add(_tblUtilajLista)
            setDate.Tables.Add(_tblTransportLista)
            setDate.Tables.Add(_tblLink_MaterialTehnologic_CPSALista)
            setDate.Tables.Add(_tblLink_Manopera_CORLista)
            setDate.Tables.Add(_tblLink_Utilaj_GrupUtilajLista)
            setDate.Tables.Add(_tblLink_Transport_GrupTransportLista)
            setDate.Tables.Add(_tblGrupUtilajLista)
            setDate.Tables.Add(_tblGrupTransportLista)
            setDate.Tables.Add(_tblVersiuneLst)

            Dim z As New clsArhiveP
            Dim strPass As String = z.arhivaXmlOf
            Arhivare.arhiveaza(cale & "\" & codPachet & ".isls", setDate, False, "", strPass)

            UrcaPeFTP(cale & "\" & codPachet & ".isls", ".isls")

            bgo.ReportProgress(100)

        Catch ex As Exception

            ' Resets the progress display before the error goes on to the caller.
            bgo.ReportProgress(0)

            Throw New Exception(ex.Message)

        Finally

            ' Closes the connection whether the list export finished or failed.
            cnn.Close()

        End Try

    End Sub

    ''' <summary>
    ''' Passes the written file path, the current denPachet and the extension to a new clsFtpIntern.
    ''' The instance is not kept, so any effect comes from that constructor, and the calling export
    ''' must have set denPachet beforehand.
    ''' </summary>
    Private Sub UrcaPeFTP(ByVal numeFisierManifestZip As String, ByVal ext As String)
        Dim m As clsFtpIntern = New clsFtpIntern(numeFisierManifestZip, denPachet, ext)
    End Sub
End Class
