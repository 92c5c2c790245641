' Copies resource records from a typed dataset into the SQL Server catalogue tables, all inside
' one transaction that commits only if every step succeeds. Creating the object runs the whole
' import: the constructor stores the caller's dataset, mode and resource kind, then ExecutaImport
' opens the shared connection, starts the shared transaction and picks a routine by kind. Most
' tables go through the same cycle: drop any leftover staging table, clone the target's columns
' into an empty staging table, bulk copy the dataset rows into it, optionally update matching
' rows, insert only the codes not yet present, then drop the staging table. The machinery and
' transport group tables instead go through typed table adapters, and the list kind runs every
' other import before writing the list-to-resource links.
Option Compare Text
Option Explicit On
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports GarneTo.Utilitare
''' <summary>
''' All private steps share the fields below and expect ExecutaImport to have already opened cnn and
''' started tran. Since cnn.Open is called only there, any step called on its own would run against
''' a closed connection.
''' </summary>
Public Class clsImportResurse
    ''' <summary>
    ''' With Actualizare, rows whose code already exists are overwritten from the file before new
    ''' codes are inserted. With any other value only new codes are inserted and existing rows stay
    ''' as they are. The material-to-group links are the exception: they are replaced in either
    ''' mode.
    ''' </summary>
    Dim tratamentul As enum_tratareDateImportFisier
    Dim bkgw As System.ComponentModel.BackgroundWorker
    ''' <summary>
    ''' Created along with the object but opened only by ExecutaImport, which also closes it
    ''' whatever the outcome. Every statement, bulk copy and adapter in this class runs on this one
    ''' connection.
    ''' </summary>
    Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
    ''' <summary>
    ''' Reused for the adapter fills in the machinery and transport steps. Its Transaction must be
    ''' set to tran before each use, because SqlClient refuses to run a command on a connection that
    ''' has a pending local transaction unless the command is enlisted in it.
    ''' </summary>
    Dim cmd As SqlCommand = cnn.CreateCommand
    ''' <summary>
    ''' Scratch text for the next statement; each step overwrites it before running it.
    ''' </summary>
    Dim sql As String = String.Empty
    ''' <summary>
    ''' The single transaction around the whole import. Every executeNonQuery, bulk copy and adapter
    ''' receives it, so a failure late in the run also undoes the staging tables and every earlier
    ''' insert or update.
    ''' </summary>
    Private tran As SqlTransaction
    ''' <summary>
    ''' After construction this points to the caller's own dataset object. The AcceptChanges,
    ''' SetModified and SetAdded calls below therefore change the row states the caller sees.
    ''' </summary>
    Private _dsResurse As New dsImportResurse
    ''' <summary>
    ''' Decides which import routine ExecutaImport runs.
    ''' </summary>
    Private m_tipResursaImport As enum_tipResursaImportata
    ''' <summary>
    ''' Do the work of the object when it is instantiated. 
    ''' </summary>
    ''' <remarks>The complicated part of 'lucru.
    ''' Data used is toata din datasetul.</remarks>
    Public Sub New(ByRef backgroundWorkerul As System.ComponentModel.BackgroundWorker, _
          ByRef datasete As dsImportResurse, ByVal tratament As enum_tratareDateImportFisier, _
          ByVal tipResursaImport As enum_tipResursaImportata)
        ' Building the object performs the import. If New returns normally the data is committed;
        ' any database error comes out of New as an exception, after the rollback.
        MyBase.New()
        m_tipResursaImport = tipResursaImport
        bkgw = backgroundWorkerul
        tratamentul = tratament

        _dsResurse.Relations.Clear()
        'preluate date
        _dsResurse = datasete
        ' Marks every row Unchanged and removes rows flagged Deleted. Each bulk copy below sends
        ' only rows in the Unchanged state, so rows still marked Added from filling the dataset
        ' would otherwise be skipped.
        _dsResurse.AcceptChanges()

        ExecutaImport()
    End Sub
    ''' <summary>
    ''' Wraps the chosen routine in one transaction. A kind that matches no Case runs no statements
    ''' and simply commits an empty transaction.
    ''' </summary>
    Private Sub ExecutaImport()
        cnn.Open()
        tran = cnn.BeginTransaction
        Try
            Select Case m_tipResursaImport
                Case enum_tipResursaImportata.Materiale
                    importMateriale()
                Case enum_tipResursaImportata.Manopera
                    importManopera()
                Case enum_tipResursaImportata.Utilaje
                    importUtilaje()
                Case enum_tipResursaImportata.Transporturi
                    importTransport()
                Case enum_tipResursaImportata.ListeResurse
                    importListe()
            End Select
            ' Reached only when the chosen routine returned normally, so the file is applied
            ' completely or not at all.
            tran.Commit()
        Catch ex As Exception
            Try
                ' Undoes the staging tables, updates and inserts made so far; the original
                ' exception is thrown afterwards so the caller learns why the import stopped.
                tran.Rollback()
            Catch ex2 As Exception
                ' If the rollback itself fails, this exception is thrown in place of the original
                ' one.
                Throw ex2
            End Try
            Throw ex
        Finally
            ' Runs on success and on failure alike, so the connection is closed before New returns
            ' or throws.
            cnn.Close()
        End Try
    End Sub
    ''' <summary>
    ''' Imports materials and three related tables in a fixed order: the materials, their CPSA link,
    ''' material groups, then the material-to-group links. Each block creates its own xxx staging
    ''' table and drops it before the next block starts.
    ''' </summary>
    Private Sub importMateriale()
        ' Repeated here because importListe also calls this routine. The bulk copies send only
        ' Unchanged rows.
        _dsResurse.AcceptChanges()

        Try
            ' The staging table may be left over from an earlier run or may not exist. Any error
            ' from this DROP is swallowed, so both cases carry on.
            sql = "DROP TABLE xxxMaterialTehnologic"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try

        ' The filter matches no row as long as no material has code -1. SELECT INTO then creates
        ' an empty staging table with exactly these eleven columns and their database types.
        sql = " SELECT codEx, codMaterial, Denumire, Greutate, Index449New, Pret449, Pret449New, UM, Fraht, MonedaFraht, Vagonabil INTO xxxMaterialTehnologic " & _
       "FROM MaterialTehnologic WHERE codMaterial=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        ' With default options and no column mappings, columns are matched by position. The
        ' dataset's MaterialTehnologic columns must therefore line up, in order, with the eleven
        ' staged columns.
        Dim bulkCopy As New SqlBulkCopy(cnn, _
            SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxMaterialTehnologic"
        ' Sends only rows whose state is Unchanged, which after the AcceptChanges above means
        ' every remaining row.
        bulkCopy.WriteToServer(_dsResurse.MaterialTehnologic, DataRowState.Unchanged)
        Dim i As Integer = 0
        If tratamentul = enum_tratareDateImportFisier.Actualizare Then
            ' Matched on codMaterial. Every listed column of an existing material is overwritten
            ' from the staged row; materials absent from the file keep their values.
            sql = "UPDATE    MaterialTehnologic " & _
                    "SET              codEx =XM.codEx, Denumire =XM.Denumire, " & _
                    "                 Greutate =XM.Greutate, Index449New =XM.Index449New, " & _
                    "                 Pret449 =XM.Pret449, Pret449New =XM.Pret449New, UM =XM.UM," & _
                    "                 Fraht=XM.Fraht, MonedaFraht=XM.MonedaFraht, " & _
                    "                 Vagonabil=XM.Vagonabil " & _
                    "FROM            xxxMaterialTehnologic AS XM " & _
                    "   INNER JOIN   MaterialTehnologic    AS MA ON XM.codMaterial = MA.codMaterial   "
            i = utilDB.executeNonQuery(sql, cnn, tran)
        End If
        ' This insert runs in both modes and adds only codes missing from MaterialTehnologic.
        ' GROUP BY with MAX folds duplicate codes into one row, with each column taking its own
        ' maximum, so values can come from different source rows. For one code, staged rows
        ' (Denumire A, Pret449 20) and (Denumire B, Pret449 10) insert (B, 20). Vagonabil takes
        ' the highest value staged for the code, so each code inserts a single row.
        sql = "INSERT INTO MaterialTehnologic " & _
                        "             ( codEx, codMaterial, Denumire, Greutate, " & _
                        "               Index449New, Pret449, Pret449New, UM, Fraht, MonedaFraht, Vagonabil)  " & _
                        " " & _
                        "   SELECT     MAX(XLR.codEx) AS codEx, XLR.codMaterial, MAX(XLR.Denumire) AS Denumire, MAX(XLR.Greutate) AS Greutate,     " & _
                        "              MAX(XLR.Index449New) AS Index449New, MAX(XLR.Pret449) AS Pret449, MAX(XLR.Pret449New) AS Pret449New, MAX(XLR.UM) AS UM,    " & _
                        "              MAX(XLR.Fraht) AS Fraht, MAX(XLR.MonedaFraht) AS MonedaFraht, " & _
                        "              (SELECT TOP 1 X2.Vagonabil FROM xxxMaterialTehnologic AS X2 WHERE X2.codMaterial = XLR.codMaterial ORDER BY X2.Vagonabil DESC) AS Vagonabil  " & _
                        "          FROM         xxxMaterialTehnologic AS XLR                      " & _
                        "                          LEFT OUTER JOIN                                " & _
                        "                      MaterialTehnologic AS LR                           " & _
                        "                      ON XLR.codMaterial = LR.codMaterial                " & _
                        " WHERE  (LR.codMaterial IS NULL)     GROUP BY  XLR.codMaterial   "
        i = 0
        i = utilDB.executeNonQuery(sql, cnn, tran)
        sql = "DROP TABLE xxxMaterialTehnologic"
        utilDB.executeNonQuery(sql, cnn, tran)

        ' Link dintre MaterialTehnologic si CPSA

        Try
            sql = "DROP TABLE xxxLink_MaterialTehnologic_CPSA"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try


        ' mm.* copies every column of the link table. The dataset's Link_MaterialTehnologic_CPSA
        ' table must follow that full column order for the positional bulk copy.
        sql = "SELECT mm.* INTO xxxLink_MaterialTehnologic_CPSA  FROM Link_MaterialTehnologic_CPSA AS mm WHERE mm.codMaterial=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        ' A new SqlBulkCopy for each staging table, all bound to the same connection and
        ' transaction.
        bulkCopy = New SqlBulkCopy(cnn, _
                   SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxLink_MaterialTehnologic_CPSA"
        bulkCopy.WriteToServer(_dsResurse.Link_MaterialTehnologic_CPSA, DataRowState.Unchanged)

        If tratamentul = enum_tratareDateImportFisier.Actualizare Then
            ' Matched on codMaterial alone, so each material is treated as having one CPSA link
            ' whose codCAEN and codCPSA are replaced.
            sql = "UPDATE    Link_MaterialTehnologic_CPSA " & _
                        "SET              codCAEN =XM.codCAEN, codCPSA =XM.codCPSA      " & _
                        "FROM         xxxLink_MaterialTehnologic_CPSA AS XM             " & _
                        "               INNER JOIN                                      " & _
                        "             Link_MaterialTehnologic_CPSA MA                   " & _
                        "                   ON XM.codMaterial = MA.codMaterial          "
            utilDB.executeNonQuery(sql, cnn, tran)
        End If
        ' Inserts one link for each material that has none yet. When several staged rows share a
        ' material, each column takes its own largest value: staged rows (10, 200) and (12, 150)
        ' insert (12, 200).
        sql = "INSERT INTO Link_MaterialTehnologic_CPSA " & _
                       "              ( codCAEN, codCPSA, codMaterial)                      " & _
                       "    SELECT      MAX(XLR.codCAEN) AS codCAEN, MAX(XLR.codCPSA) AS codCPSA, XLR.codMaterial           " & _
                       "           FROM         xxxLink_MaterialTehnologic_CPSA AS XLR      " & _
                       "                           LEFT OUTER JOIN                          " & _
                       "                       Link_MaterialTehnologic_CPSA AS LR          " & _
                       "                       ON XLR.codMaterial = LR.codMaterial         " & _
                       "           WHERE  (LR.codMaterial IS NULL)  GROUP BY  XLR.codMaterial                        "
        utilDB.executeNonQuery(sql, cnn, tran)
        sql = "DROP TABLE xxxLink_MaterialTehnologic_CPSA"
        utilDB.executeNonQuery(sql, cnn, tran)



        ' Tabela GrupeMateriale
        Try
            sql = "DROP TABLE xxxGrupeMateriale"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try
        ' Only these four columns are staged, so the dataset's GrupeMateriale table must line up
        ' with them position by position.
        sql = "SELECT mm.codGrupaMateriale,mm.codEx, mm.Denumiretransport, mm.DenumireGrupa INTO xxxGrupeMateriale " & _
                " FROM GrupeMateriale AS mm WHERE mm.codGrupaMateriale=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        bulkCopy = New SqlBulkCopy(cnn, _
                   SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxGrupeMateriale"
        bulkCopy.WriteToServer(_dsResurse.GrupeMateriale, DataRowState.Unchanged)

        ' When the file brings no groups, both the update and the insert are skipped. The staging
        ' table is still created and dropped, so the block always leaves the database as it found
        ' it.
        If tratamentul = enum_tratareDateImportFisier.Actualizare AndAlso _
            _dsResurse.GrupeMateriale.Rows.Count > 0 Then
            sql = "UPDATE    GrupeMateriale " & _
                        "SET              codEx =XM.codEx, DenumireTransport =XM.DenumireTransport, DenumireGrupa=XM.DenumireGrupa      " & _
                        "FROM         xxxGrupeMateriale AS XM             " & _
                        "               INNER JOIN                                      " & _
                        "             GrupeMateriale MA                   " & _
                        "                   ON XM.codGrupaMateriale = MA.codGrupaMateriale          "
            utilDB.executeNonQuery(sql, cnn, tran)
        End If
        If _dsResurse.GrupeMateriale.Rows.Count > 0 Then
            ' The group code is written exactly as given in the file. Codes already present are
            ' left out here and change only through the Actualizare update above.
            sql = "INSERT INTO GrupeMateriale " & _
                           "              ( codGrupaMateriale, codEx, DenumireTransport, DenumireGrupa)                      " & _
                           "    SELECT    XLR.codGrupaMateriale, MAX(XLR.codEx) AS codEx, MAX(XLR.DenumireTransport) AS DenumireTransport, MAX(XLR.DenumireGrupa) AS DenumireGrupa " & _
                           "           FROM         xxxGrupeMateriale AS XLR      " & _
                           "                           LEFT OUTER JOIN                          " & _
                           "                       GrupeMateriale AS LR          " & _
                           "                       ON XLR.codGrupaMateriale = LR.codGrupaMateriale         " & _
                           "           WHERE  (LR.codGrupaMateriale IS NULL) GROUP BY XLR.codGrupaMateriale  "
            utilDB.executeNonQuery(sql, cnn, tran)
        End If
        sql = "DROP TABLE xxxGrupeMateriale"
        utilDB.executeNonQuery(sql, cnn, tran)

        ' Link dintre MaterialTehnologic si GrupeMateriale 
        Try
            sql = "DROP TABLE xxxLink_MaterialTehnologic_GrupeMateriale"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try
        sql = "SELECT mm.* INTO xxxLink_MaterialTehnologic_GrupeMateriale  FROM Link_MaterialTehnologic_GrupeMateriale AS mm WHERE mm.codGrupaMateriale=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        bulkCopy = New SqlBulkCopy(cnn, _
                   SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxLink_MaterialTehnologic_GrupeMateriale"
        bulkCopy.WriteToServer(_dsResurse.Link_MaterialTehnologic_GrupeMateriale, DataRowState.Unchanged)

        ' Runs in either mode, so the links of each staged material are replaced, not merged.
        If _dsResurse.Link_MaterialTehnologic_GrupeMateriale.Rows.Count > 0 Then
            ' Deletes every existing group link of each material in the staging table, including
            ' links to groups the file does not mention.
            sql = "DELETE FROM L FROM Link_MaterialTehnologic_GrupeMateriale L INNER JOIN xxxLink_MaterialTehnologic_GrupeMateriale xL  " & _
                                 "   ON L.codMaterial=xL.codMaterial "
            utilDB.executeNonQuery(sql, cnn, tran)


            ' The DELETE above removed all links of these materials, so the anti-join finds no
            ' match and each staged material gets exactly one link, to its largest staged group
            ' code. Example: an existing link (material 5, group 3) and staged groups 2 and 7 for
            ' material 5 leave only (5, 7).
            sql = "INSERT INTO Link_MaterialTehnologic_GrupeMateriale " & _
                "              ( codGrupaMateriale, codMaterial)                      " & _
                "    SELECT    MAX(XLR.codGrupaMateriale) As codGrupaMateriale, XLR.codMaterial " & _
                "           FROM         xxxLink_MaterialTehnologic_GrupeMateriale AS XLR      " & _
                "                           LEFT OUTER JOIN                          " & _
                "                       Link_MaterialTehnologic_GrupeMateriale AS LR          " & _
                "                       ON XLR.codGrupaMateriale = LR.codGrupaMateriale AND XLR.codMaterial=LR.codMaterial        " & _
                "           WHERE  (LR.codGrupaMateriale IS NULL) GROUP BY XLR.codMaterial  "
            utilDB.executeNonQuery(sql, cnn, tran)
        End If
        sql = "DROP TABLE xxxLink_MaterialTehnologic_GrupeMateriale"
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub
    ''' <summary>
    ''' Imports labour entries and then their COR links, using the same stage, optional update and
    ''' insert-new cycle as the materials.
    ''' </summary>
    Private Sub importManopera()
        _dsResurse.AcceptChanges()

        Try
            sql = "DROP TABLE xxxManopera"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try
        ' SELECT * INTO clones every column of Manopera, so the dataset table's column order must
        ' match the database table for the positional bulk copy.
        sql = "SELECT * INTO xxxManopera FROM Manopera WHERE codManopera=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkCopy As New SqlBulkCopy(cnn, _
            SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxManopera"
        bulkCopy.WriteToServer(_dsResurse.Manopera, DataRowState.Unchanged)
        If tratamentul = enum_tratareDateImportFisier.Actualizare Then
            ' Matched on codManopera. Only codEx, Denumire, Pret449 and UM are refreshed; any
            ' other columns of existing entries are not touched.
            sql = "UPDATE    Manopera                                         " & _
                                "SET              codEx =XM.codEx, Denumire =XM.Denumire,   " & _
                                "                 Pret449 =XM.Pret449, UM =XM.UM            " & _
                                "FROM         xxxManopera AS XM                             " & _
                                "               INNER JOIN                                  " & _
                                "             Manopera MA                                   " & _
                                "                   ON XM.codManopera = MA.codManopera      "
            utilDB.executeNonQuery(sql, cnn, tran)
        End If
        ' Inserts only codes absent from Manopera, one row per code, each column at its largest
        ' staged value. In non-update mode this insert is the only change made to the table.
        sql = "INSERT INTO Manopera " & _
                                  "              (  codEx, codManopera, Denumire, Pret449, UM )                        " & _
                                  "    SELECT      MAX(XLR.codEx) AS codEx, XLR.codManopera, MAX(XLR.Denumire) AS Denumire, MAX(XLR.Pret449) AS Pret449, MAX(XLR.UM) AS UM       " & _
                                  "           FROM         xxxManopera AS XLR                                           " & _
                                  "                           LEFT OUTER JOIN                                           " & _
                                  "                       Manopera AS LR                                                " & _
                                  "                       ON XLR.codManopera = LR.codManopera                           " & _
                                  "    WHERE  (LR.codManopera IS NULL)  GROUP BY  XLR.codManopera                                                 "
        utilDB.executeNonQuery(sql, cnn, tran)
        sql = "DROP TABLE xxxManopera"
        utilDB.executeNonQuery(sql, cnn, tran)
        ' Tabela Link_Manopera_COR
        Try
            sql = "DROP TABLE xxxLink_Manopera_COR"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try
        sql = "SELECT * INTO xxxLink_Manopera_COR FROM Link_Manopera_COR WHERE codManopera=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        bulkCopy = New SqlBulkCopy(cnn, _
            SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxLink_Manopera_COR"
        bulkCopy.WriteToServer(_dsResurse.Link_Manopera_COR, DataRowState.Unchanged)
        If tratamentul = enum_tratareDateImportFisier.Actualizare Then
            ' Keyed by codManopera alone, so each labour entry is treated as having one COR link
            ' whose codCOR and codCOR2 are overwritten.
            sql = "UPDATE    Link_Manopera_COR                                " & _
                                "SET              codCOR =XM.codCOR, codCOR2 =XM.codCOR2    " & _
                                "FROM         xxxLink_Manopera_COR AS XM                    " & _
                                "               INNER JOIN                                  " & _
                                "             Link_Manopera_COR MA                          " & _
                                "                   ON XM.codManopera = MA.codManopera      "
            utilDB.executeNonQuery(sql, cnn, tran)
        End If
        ' New links only: entries already linked keep their COR codes unless the Actualizare
        ' update above changed them.
        sql = "INSERT INTO Link_Manopera_COR " & _
                                  "              (  codCOR, codCOR2, codManopera )                                " & _
                                  "    SELECT      MAX(XLR.codCOR) AS codCOR, MAX(XLR.codCOR2) AS codCOR2, XLR.codManopera                       " & _
                                  "           FROM         xxxLink_Manopera_COR AS XLR                                    " & _
                                  "                           LEFT OUTER JOIN                                             " & _
                                  "                       Link_Manopera_COR AS LR                                         " & _
                                  "                       ON XLR.codManopera = LR.codManopera                             " & _
                                  "    WHERE  (LR.codManopera IS NULL)  GROUP BY  XLR.codManopera                                                   "
        utilDB.executeNonQuery(sql, cnn, tran)
        sql = "DROP TABLE xxxLink_Manopera_COR"
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub
    ''' <summary>
    ''' Imports machinery through the staging cycle, then syncs GrupUtilaj and
    ''' Link_Utilaj_GrupUtilaj row by row through typed table adapters. For each row, insert or
    ''' update is chosen by checking a snapshot of the database table read inside the same
    ''' transaction.
    ''' </summary>
    Private Sub importUtilaje()
        _dsResurse.AcceptChanges()

        Try
            sql = "DROP TABLE xxxUtilaj"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try
        ' SELECT * INTO clones every Utilaj column, so the dataset's Utilaj table must follow the
        ' same column order for the positional bulk copy.
        sql = "SELECT * INTO xxxUtilaj FROM Utilaj WHERE codUtilaj=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkCopy As New SqlBulkCopy(cnn, _
            SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxUtilaj"
        bulkCopy.WriteToServer(_dsResurse.Utilaj, DataRowState.Unchanged)
        ' In update mode, machines found by codUtilaj get every listed column replaced, including
        ' both currency columns.
        If tratamentul = enum_tratareDateImportFisier.Actualizare Then
            sql = "UPDATE    Utilaj                                                                                           " & _
                                "SET              codEx =XM.codEx, ConsumCarburant =XM.ConsumCarburant,                                     " & _
                                "                 Denumire =XM.Denumire, Pret449 =XM.Pret449,                                               " & _
                                "                 pretAlteChelt =XM.pretAlteChelt, pretManopera =XM.pretManopera,                           " & _
                                "                 Tip =XM.Tip, UM =XM.UM,                                                                   " & _
                                "                 pretAlteCheltMoneda =XM.pretAlteCheltMoneda, pretManoperaMoneda =XM.pretManoperaMoneda    " & _
                                "FROM         xxxUtilaj AS XM                                                                               " & _
                                "               INNER JOIN                                                                                  " & _
                                "             Utilaj MA                                                                                     " & _
                                "                   ON XM.codUtilaj = MA.codUtilaj                                                          "
            utilDB.executeNonQuery(sql, cnn, tran)
        End If
        ' Adds one row for each machine code not yet in Utilaj; duplicate staged codes fold into
        ' one row with each column at its largest value.
        sql = "INSERT INTO Utilaj " & _
                                    "              (   codEx, codUtilaj, ConsumCarburant, Denumire, Pret449, pretAlteChelt,     " & _
                                    "                   pretManopera, Tip, UM, pretAlteCheltMoneda, pretManoperaMoneda)         " & _
                                    "    SELECT     MAX(XLR.codEx) AS codEx, XLR.codUtilaj, MAX(XLR.ConsumCarburant) AS ConsumCarburant, MAX(XLR.Denumire) AS Denumire,              " & _
                                    "               MAX(XLR.Pret449) AS Pret449, MAX(XLR.pretAlteChelt) AS pretAlteChelt, MAX(XLR.pretManopera) AS pretManopera, MAX(XLR.Tip) AS Tip, MAX(XLR.UM) AS UM,          " & _
                                    "               MAX(XLR.pretAlteCheltMoneda) AS pretAlteCheltMoneda, MAX(XLR.pretManoperaMoneda)  AS pretManoperaMoneda                           " & _
                                    "           FROM         xxxUtilaj AS XLR                                                   " & _
                                    "                           LEFT OUTER JOIN                                                 " & _
                                    "                       Utilaj AS LR                                                        " & _
                                    "                       ON XLR.codUtilaj = LR.codUtilaj                                     " & _
                                    "    WHERE  (LR.codUtilaj IS NULL) GROUP BY XLR.codUtilaj"
        utilDB.executeNonQuery(sql, cnn, tran)
        sql = "DROP TABLE xxxUtilaj"
        utilDB.executeNonQuery(sql, cnn, tran)
        ' The reused command must join the pending transaction before the adapter fill below runs
        ' it.
        cmd.Transaction = tran
        Dim dasd As DataSet = Nothing
        dasd = New DataSet
        Dim dad As New SqlDataAdapter(cmd)
        cmd.CommandText = "SELECT * FROM GrupUtilaj"
        ' Snapshot of every GrupUtilaj row as it stands inside the transaction. It is used only to
        ' tell which file rows already exist.
        dad.Fill(dasd)

        Dim adtGrupUtilaj As New dsImportResurseTableAdapters.GrupUtilajTableAdapter
        adtGrupUtilaj.Connection = cnn
        adtGrupUtilaj.Transaction = tran

        ' SetModified and SetAdded are only allowed on Unchanged rows, so all row states are reset
        ' before the loop.
        _dsResurse.AcceptChanges()
        ' Replaces the adapter's update statement so that only Denumire changes, matched by
        ' codGrupUtilaj alone. The adapter's insert statement stays as it is defined.
        adtGrupUtilaj.Adapter.UpdateCommand.CommandText = _
                        "UPDATE [GrupUtilaj] SET [Denumire] = @Denumire WHERE codGrupUtilaj = @codGrupUtilaj"
        Dim gasit As Boolean
        For Each row As dsImportResurse.GrupUtilajRow In _dsResurse.GrupUtilaj.Rows
            gasit = False
            ' A match means the code already exists in the database, so the row is flagged
            ' Modified and will go through the replaced UPDATE.
            For Each dr As DataRow In dasd.Tables(0).Select("codGrupUtilaj=" & row.codGrupUtilaj)
                row.SetModified()
                gasit = True
            Next
            If gasit = False Then
                Dim newRow As DataRow
                ' An unknown code is copied by position into the snapshot and committed there,
                ' which requires both tables to have the same column order. A later file row with
                ' the same code is then found and sent as an update instead of a second insert:
                ' two rows with code 9, absent from the database, become one insert and one
                ' update.
                newRow = dasd.Tables(0).NewRow
                For index = 0 To row.ItemArray.Length - 1
                    newRow(index) = row(index)
                Next

                dasd.Tables(0).Rows.Add(newRow)
                dasd.Tables(0).AcceptChanges()
                ' Flagged Added so the adapter sends it through its insert command.
                row.SetAdded()
            End If
        Next
        ' Sends every flagged group row in this one call, inside tran.
        adtGrupUtilaj.Update(_dsResurse.GrupUtilaj)


        dasd = Nothing
        ' A fresh snapshot, this time of the machinery-to-group links, checked the same way as the
        ' groups.
        dasd = New DataSet
        dad = New SqlDataAdapter(cmd)
        cmd.CommandText = "SELECT * FROM Link_Utilaj_GrupUtilaj"
        dad.Fill(dasd)

        Dim adtLink_Utilaj_GrupUtilaj As New dsImportResurseTableAdapters.Link_Utilaj_GrupUtilajTableAdapter
        adtLink_Utilaj_GrupUtilaj.Connection = cnn
        adtLink_Utilaj_GrupUtilaj.Transaction = tran

        _dsResurse.AcceptChanges()
        ' The update rewrites codGrupUtilaj of the link found by codUtilaj, so each machine is
        ' treated as having a single group.
        adtLink_Utilaj_GrupUtilaj.Adapter.UpdateCommand.CommandText = _
                        "UPDATE [Link_Utilaj_GrupUtilaj] SET [codGrupUtilaj] = @codGrupUtilaj WHERE codUtilaj = @codUtilaj"

        For Each row As dsImportResurse.Link_Utilaj_GrupUtilajRow In _dsResurse.Link_Utilaj_GrupUtilaj.Rows
            gasit = False
            ' Existing links are looked up by codUtilaj only. A machine already linked to any
            ' group is moved to the file's group instead of gaining a second link.
            For Each dr As DataRow In dasd.Tables(0).Select("codUtilaj=" & row.codUtilaj)
                row.SetModified()
                gasit = True
            Next
            If gasit = False Then
                Dim newRow As DataRow
                newRow = dasd.Tables(0).NewRow
                For index = 0 To row.ItemArray.Length - 1
                    newRow(index) = row(index)
                Next

                dasd.Tables(0).Rows.Add(newRow)
                dasd.Tables(0).AcceptChanges()
                row.SetAdded()
            End If
        Next
        ' Runs after the GrupUtilaj update above, so group rows added by this import already exist
        ' when the links are written.
        adtLink_Utilaj_GrupUtilaj.Update(_dsResurse.Link_Utilaj_GrupUtilaj)

    End Sub
    ''' <summary>
    ''' Does for transport what importUtilaje does for machinery: the staging cycle for Transport,
    ''' then adapter-based insert-or-update for GrupTransport and Link_Transport_GrupTransport.
    ''' </summary>
    Private Sub importTransport()
        _dsResurse.AcceptChanges()

        Try
            sql = "DROP TABLE xxxTransport"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try
        ' Cloned with SELECT *, so the dataset's Transport columns must follow the database
        ' table's order for the positional bulk copy.
        sql = "SELECT * INTO xxxTransport FROM Transport WHERE codTransport=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkCopy As New SqlBulkCopy(cnn, _
            SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxTransport"
        bulkCopy.WriteToServer(_dsResurse.Transport, DataRowState.Unchanged)
        ' In update mode, transports found by codTransport get every listed cost, currency and
        ' consumption column replaced.
        If tratamentul = enum_tratareDateImportFisier.Actualizare Then
            sql = "UPDATE    Transport                                                                                        " & _
                                "SET              codEx =XM.codEx, Denumire =XM.Denumire,                                                   " & _
                                "                 Pret449 =XM.Pret449, UM =XM.UM,                                                           " & _
                                "                 pretAlteCheltMoneda =XM.pretAlteCheltMoneda, pretManoperaMoneda =XM.pretManoperaMoneda,   " & _
                                "                 pretAlteChelt =XM.pretAlteChelt, pretManopera =XM.pretManopera,                           " & _
                                "                 ConsumCarburant =XM.ConsumCarburant                                                       " & _
                                "FROM         xxxTransport AS XM                                                                            " & _
                                "               INNER JOIN                                                                                  " & _
                                "             Transport MA                                                                                  " & _
                                "                   ON XM.codTransport = MA.codTransport                                                    "
            utilDB.executeNonQuery(sql, cnn, tran)
        End If

        ' Adds one row for each transport code not yet in Transport, with each column at its
        ' largest staged value.
        sql = "INSERT INTO Transport " & _
                                        "              (   codEx, codTransport, Denumire, Pret449, UM, pretAlteCheltMoneda,             " & _
                               "                   pretManoperaMoneda, pretAlteChelt, pretManopera, ConsumCarburant)           " & _
                               "    SELECT      MAX(XLR.codEx) AS codEx, XLR.codTransport, MAX(XLR.Denumire) AS Denumire, MAX(XLR.Pret449) AS Pret449,                        " & _
                               "               MAX(XLR.UM) AS UM, MAX(XLR.pretAlteCheltMoneda) AS pretAlteCheltMoneda, MAX(XLR.pretManoperaMoneda) AS pretManoperaMoneda, MAX(XLR.pretAlteChelt) AS pretAlteChelt,     " & _
                               "               MAX(XLR.pretManopera) AS pretManopera, MAX(XLR.ConsumCarburant) AS ConsumCarburant                                           " & _
                               "           FROM         xxxTransport AS XLR                                                    " & _
                               "                           LEFT OUTER JOIN                                                     " & _
                               "                       Transport AS LR                                                         " & _
                               "                       ON XLR.codTransport = LR.codTransport                                   " & _
                               "    WHERE  (LR.codTransport IS NULL) GROUP BY XLR.codTransport                                                          "
        utilDB.executeNonQuery(sql, cnn, tran)
        sql = "DROP TABLE xxxTransport"
        utilDB.executeNonQuery(sql, cnn, tran)

        ' Enlists the reused command in the pending transaction before the fill.
        cmd.Transaction = tran
        Dim dad As New SqlDataAdapter(cmd)
        Dim dasd As DataSet = Nothing
        dasd = New DataSet
        cmd.CommandText = "SELECT * FROM GrupTransport"
        dad.Fill(dasd)
        Dim adtGrupTransport As New dsImportResurseTableAdapters.GrupTransportTableAdapter
        adtGrupTransport.Connection = cnn
        adtGrupTransport.Transaction = tran
        ' Resets row states so that SetModified and SetAdded are allowed in the loop below.
        _dsResurse.AcceptChanges()
        ' Only Denumire is updated, matched by codGrupTransport.
        adtGrupTransport.Adapter.UpdateCommand.CommandText = _
                        "UPDATE [GrupTransport] SET  [Denumire] = @Denumire WHERE codGrupTransport = @codGrupTransport"
        Dim gasit As Boolean

        For Each row As dsImportResurse.GrupTransportRow In _dsResurse.GrupTransport.Rows
            gasit = False
            ' A found code becomes an update. An unknown code is copied by position into the
            ' snapshot and flagged Added, so repeats of that code within the file become updates.
            For Each dr As DataRow In dasd.Tables(0).Select("codGrupTransport=" & row.codGrupTransport)
                row.SetModified()
                gasit = True
            Next
            If gasit = False Then
                Dim newRow As DataRow
                newRow = dasd.Tables(0).NewRow
                For index = 0 To row.ItemArray.Length - 1
                    newRow(index) = row(index)
                Next

                dasd.Tables(0).Rows.Add(newRow)
                dasd.Tables(0).AcceptChanges()
                row.SetAdded()
            End If
        Next
        ' Writes all flagged group rows in one adapter call, inside tran.
        adtGrupTransport.Update(_dsResurse.GrupTransport)

        dasd = Nothing
        dasd = New DataSet
        dad = New SqlDataAdapter(cmd)
        cmd.CommandText = "SELECT * FROM Link_Transport_GrupTransport"
        dad.Fill(dasd)

        Dim adtLink_Transport_GrupTransport As New dsImportResurseTableAdapters.Link_Transport_GrupTransportTableAdapter
        adtLink_Transport_GrupTransport.Connection = cnn
        adtLink_Transport_GrupTransport.Transaction = tran

        _dsResurse.AcceptChanges()
        adtLink_Transport_GrupTransport.Adapter.UpdateCommand.CommandText = _
                        "UPDATE [Link_Transport_GrupTransport] SET [codGrupTransport] = @codGrupTransport WHERE codTransport = @codTransport"

        For Each row As dsImportResurse.Link_Transport_GrupTransportRow In _dsResurse.Link_Transport_GrupTransport.Rows
            gasit = False
            ' Matched by codTransport only, so each transport keeps a single group link, which the
            ' file can point to another group.
            For Each dr As DataRow In dasd.Tables(0).Select("codTransport=" & row.codTransport)
                row.SetModified()
                gasit = True
            Next
            If gasit = False Then
                Dim newRow As DataRow
                newRow = dasd.Tables(0).NewRow
                For index = 0 To row.ItemArray.Length - 1
                    newRow(index) = row(index)
                Next

                dasd.Tables(0).Rows.Add(newRow)
                dasd.Tables(0).AcceptChanges()
                row.SetAdded()
            End If
        Next
        ' Runs after the groups are saved, so the links can refer to groups added by this same
        ' import.
        adtLink_Transport_GrupTransport.Update(_dsResurse.Link_Transport_GrupTransport)
    End Sub
    ''' <summary>
    ''' Imports the resource lists, then every resource kind with its groups, then the links between
    ''' lists and resources. Everything runs in the transaction opened by ExecutaImport, so a
    ''' failure in any chained routine undoes the lists too.
    ''' </summary>
    Private Sub importListe()
        cmd.Transaction = tran

        Try
            sql = "DROP TABLE xxxListaResurse"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try
        ' Empty clone of ListaResurse, provided no list has code -1; the dataset table's columns
        ' must match it by position.
        sql = "SELECT * INTO xxxListaResurse FROM ListaResurse WHERE codListaResurse=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkCopy As New SqlBulkCopy(cnn, _
            SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxListaResurse"
        ' This routine does not call AcceptChanges itself; the constructor already did, and only
        ' Unchanged rows are sent.
        bulkCopy.WriteToServer(_dsResurse.ListaResurse, DataRowState.Unchanged)
        If tratamentul = enum_tratareDateImportFisier.Actualizare Then
            ' In update mode, lists found by codListaResurse get codEx, Denumire, Tip and UM
            ' replaced.
            sql = "UPDATE    ListaResurse                                         " & _
                                "SET              codEx =XM.codEx, Denumire =XM.Denumire,       " & _
                                "                 Tip =XM.Tip, UM =XM.UM                        " & _
                                "FROM         xxxListaResurse AS XM                             " & _
                                "               INNER JOIN                                      " & _
                                "             ListaResurse MA                                   " & _
                                "                   ON XM.codListaResurse = MA.codListaResurse  "
            utilDB.executeNonQuery(sql, cnn, tran)
        End If
        ' Adds only list codes that are missing, each column at its largest staged value.
        sql = "INSERT INTO ListaResurse " & _
                                  "              (codEx, codListaResurse, Denumire, Tip, UM)                        " & _
                                  "    SELECT     MAX(XLR.codEx) AS codEx, XLR.codListaResurse, MAX(XLR.Denumire) AS Denumire, MAX(XLR.Tip) AS Tip, MAX(XLR.UM) AS UM    " & _
                                  "           FROM         xxxListaResurse AS XLR                                 " & _
                                  "                           LEFT OUTER JOIN                                     " & _
                                  "                       ListaResurse AS LR                                      " & _
                                  "                       ON XLR.codListaResurse = LR.codListaResurse             " & _
                                  "    WHERE  (LR.codListaResurse IS NULL) GROUP BY XLR.codListaResurse"
        utilDB.executeNonQuery(sql, cnn, tran)
        sql = "DROP TABLE xxxListaResurse"
        utilDB.executeNonQuery(sql, cnn, tran)

        ' Group tables

        importMateriale()
        ' Together with importMateriale just above, these run the full import for each resource
        ' kind in the same mode, so every resource table and the lists are written before any list
        ' link is inserted.
        importManopera()
        importUtilaje()
        importTransport()
        ' links within lista resurse
        ProcesareLinkListeResurseMaterial()
        ' The four link routines only insert pairs that are missing, in either mode; existing
        ' pairs are never changed.
        ProcesareLinkListeManopera()
        ProcesareLinkListeUtilaje()
        ProcesareLinkListeTransport()
    End Sub
    ''' <summary>
    ''' Adds list-to-material links from the file, keyed by the pair codListaResurse, codMaterial.
    ''' Duplicate staged pairs fold into one row with the largest Pozitie, Raport and Tip: staged
    ''' Pozitie 1 and 4 for list 3 and material 8 insert Pozitie 4.
    ''' </summary>
    Private Sub ProcesareLinkListeResurseMaterial()
        _dsResurse.AcceptChanges()

        Try
            sql = "DROP TABLE xxxLink_ListaResurse_Material"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try
        ' Empty clone of the link table, provided no link has material code -1; the dataset's link
        ' table must match its column order.
        sql = "SELECT * INTO xxxLink_ListaResurse_Material FROM Link_ListaResurse_Material WHERE codMaterial=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkCopy As New SqlBulkCopy(cnn, _
            SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxLink_ListaResurse_Material"
        bulkCopy.WriteToServer(_dsResurse.Link_ListaResurse_Material, DataRowState.Unchanged)
        sql = "INSERT INTO Link_ListaResurse_Material " & _
                                  "              ( codListaResurse, codMaterial, Pozitie, Raport, Tip)" & _
                                  "    SELECT     XLR.codListaResurse, XLR.codMaterial, MAX(XLR.Pozitie) AS Pozitie, MAX(XLR.Raport) AS Raport, MAX(XLR.Tip) AS Tip   " & _
                                  "           FROM         xxxLink_ListaResurse_Material AS XLR                                 " & _
                                  "                           LEFT OUTER JOIN                                     " & _
                                  "                 Link_ListaResurse_Material AS LR                                      " & _
                                  "            ON XLR.codMaterial = LR.codMaterial  AND XLR.codListaResurse=LR.codListaResurse " & _
                                  "    WHERE  (LR.codMaterial IS NULL) GROUP BY XLR.codListaResurse, XLR.codMaterial"
        utilDB.executeNonQuery(sql, cnn, tran)
        sql = "DROP TABLE xxxLink_ListaResurse_Material"
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub
    ''' <summary>
    ''' Same insert-only rule as the material links, keyed by list and labour code.
    ''' </summary>
    Private Sub ProcesareLinkListeManopera()
        _dsResurse.AcceptChanges()

        Try
            sql = "DROP TABLE xxxLink_ListaResurse_Manopera"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try
        ' Empty clone of the labour link table; positional bulk copy again requires matching
        ' column order.
        sql = "SELECT * INTO xxxLink_ListaResurse_Manopera FROM Link_ListaResurse_Manopera WHERE codManopera=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkCopy As New SqlBulkCopy(cnn, _
            SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxLink_ListaResurse_Manopera"
        bulkCopy.WriteToServer(_dsResurse.Link_ListaResurse_Manopera, DataRowState.Unchanged)
        sql = "INSERT INTO Link_ListaResurse_Manopera " & _
                                  "              ( codListaResurse, codManopera, Pozitie, Raport, Tip)" & _
                                  "    SELECT     XLR.codListaResurse, XLR.codManopera, MAX(XLR.Pozitie) AS Pozitie, MAX(XLR.Raport) AS Raport, MAX(XLR.Tip) AS Tip   " & _
                                  "           FROM         xxxLink_ListaResurse_Manopera AS XLR                                 " & _
                                  "                           LEFT OUTER JOIN                                     " & _
                                  "                 Link_ListaResurse_Manopera AS LR                                      " & _
                                  "            ON XLR.codManopera = LR.codManopera  AND XLR.codListaResurse=LR.codListaResurse " & _
                                  "    WHERE  (LR.codManopera IS NULL) GROUP BY XLR.codListaResurse, XLR.codManopera"
        utilDB.executeNonQuery(sql, cnn, tran)
        sql = "DROP TABLE xxxLink_ListaResurse_Manopera"
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub
    ''' <summary>
    ''' Same insert-only rule, keyed by list and machine code.
    ''' </summary>
    Private Sub ProcesareLinkListeUtilaje()
        _dsResurse.AcceptChanges()

        Try
            sql = "DROP TABLE xxxLink_ListaResurse_Utilaj"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try
        ' Empty clone of the machinery link table for positional bulk copy.
        sql = "SELECT * INTO xxxLink_ListaResurse_Utilaj FROM Link_ListaResurse_Utilaj WHERE codUtilaj=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkCopy As New SqlBulkCopy(cnn, _
            SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxLink_ListaResurse_Utilaj"
        bulkCopy.WriteToServer(_dsResurse.Link_ListaResurse_Utilaj, DataRowState.Unchanged)
        sql = "INSERT INTO Link_ListaResurse_Utilaj " & _
                                  "              ( codListaResurse, codUtilaj, Pozitie, Raport, Tip)" & _
                                  "    SELECT     XLR.codListaResurse, XLR.codUtilaj, MAX(XLR.Pozitie) AS Pozitie, MAX(XLR.Raport) AS Raport, MAX(XLR.Tip) AS Tip   " & _
                                  "           FROM         xxxLink_ListaResurse_Utilaj AS XLR                                 " & _
                                  "                           LEFT OUTER JOIN                                     " & _
                                  "                 Link_ListaResurse_Utilaj AS LR                                      " & _
                                  "            ON XLR.codUtilaj = LR.codUtilaj  AND XLR.codListaResurse=LR.codListaResurse " & _
                                  "    WHERE  (LR.codUtilaj IS NULL) GROUP BY XLR.codListaResurse, XLR.codUtilaj"
        utilDB.executeNonQuery(sql, cnn, tran)
        sql = "DROP TABLE xxxLink_ListaResurse_Utilaj"
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub
    ''' <summary>
    ''' Same insert-only rule, keyed by list and transport code.
    ''' </summary>
    Private Sub ProcesareLinkListeTransport()
        _dsResurse.AcceptChanges()

        Try
            sql = "DROP TABLE xxxLink_ListaResurse_Transport"
            utilDB.executeNonQuery(sql, cnn, tran)
        Catch ex As Exception

        End Try
        ' Empty clone of the transport link table for positional bulk copy.
        sql = "SELECT * INTO xxxLink_ListaResurse_Transport FROM Link_ListaResurse_Transport WHERE codTransport=-1"
        utilDB.executeNonQuery(sql, cnn, tran)
        Dim bulkCopy As New SqlBulkCopy(cnn, _
            SqlBulkCopyOptions.Default, tran)
        bulkCopy.DestinationTableName = "xxxLink_ListaResurse_Transport"
        bulkCopy.WriteToServer(_dsResurse.Link_ListaResurse_Transport, DataRowState.Unchanged)
        sql = "INSERT INTO Link_ListaResurse_Transport " & _
                                  "              ( codListaResurse, codTransport, Pozitie, Raport, Tip)" & _
                                  "    SELECT     XLR.codListaResurse, XLR.codTransport, MAX(XLR.Pozitie) AS Pozitie, MAX(XLR.Raport) AS Raport, MAX(XLR.Tip) AS Tip   " & _
                                  "           FROM         xxxLink_ListaResurse_Transport AS XLR                                 " & _
                                  "                           LEFT OUTER JOIN                                     " & _
                                  "                 Link_ListaResurse_Transport AS LR                                      " & _
                                  "            ON XLR.codTransport = LR.codTransport  AND XLR.codListaResurse=LR.codListaResurse " & _
                                  "    WHERE  (LR.codTransport IS NULL) GROUP BY XLR.codListaResurse, XLR.codTransport"
        utilDB.executeNonQuery(sql, cnn, tran)
        ' Last staging table of the list import; after this, importListe returns and ExecutaImport
        ' commits.
        sql = "DROP TABLE xxxLink_ListaResurse_Transport"
        utilDB.executeNonQuery(sql, cnn, tran)
    End Sub
End Class
