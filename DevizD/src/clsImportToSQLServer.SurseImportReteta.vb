' Copies recipe, resource-list and price data from a source database into the import target by
' running a fixed sequence of Access SQL statements through utilDBMSAccess.ExecuteNonQuery on the
' single connection cnnDBSurse. Each function builds its statement in the shared _sqls field.
' Source tables are read through the _PrfLkTbMainSurse prefix, and target tables are named without
' it. Every step is wrapped in a pair of RaporteazaProgres calls: a Cancelled answer from either
' call ends the function at once, and otherwise the function returns Continuare. In
' SurseImportPreturi the TipResursa updates must run first, because the later MaterialOferta and
' link inserts filter on the values they set. Option Compare Text makes string comparisons in this
' file's Visual Basic code ignore case, but it does not affect the SQL text.
Option Compare Text

Imports GarneTo.Utilitare
Partial Public Class clsImportToSQLServer

    ''' <summary>
    ''' Fills the variant recipe link tables for material, resource list, labour, equipment and
    ''' transport, in that fixed order, with one INSERT...SELECT each from the source article link
    ''' tables. The source CodArticol column is written as codVarianta, so each source article code
    ''' becomes a variant key.
    ''' </summary>
    Private Function SurseImportReteta(ByRef cnnDBSurse As System.Data.OleDb.OleDbConnection) As tipRaportareProgres
        ' Cancellation is checked before each statement runs and again after it. A cancel seen in
        ' the closing check returns after the rows were already inserted, and nothing here removes
        ' them.
        If RaporteazaProgres("Import reteta materiale.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' The INSERT names no target columns, so values map by position and the target must accept
        ' codVarianta, Pozitie, CodMaterial, Cantitate in that order. Only links whose material
        ' has TipResursa 1 are taken. The same link table filtered on TipResursa 4 feeds
        ' Link_Variante_Transport below, so one link row reaches at most one of these two targets.
        _sqls = "INSERT INTO Link_Variante_Material" & vbCrLf & _
            "   SELECT Link_ArticolMaterial.CodArticol AS codVarianta, Link_ArticolMaterial.Pozitie, Link_ArticolMaterial.CodMaterial, " & vbCrLf & _
            "        Link_ArticolMaterial.Cantitate" & vbCrLf & _
            "   FROM " & _PrfLkTbMainSurse & "Link_ArticolMaterial AS Link_ArticolMaterial INNER JOIN " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic ON Link_ArticolMaterial.CodMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
            "   WHERE (((MaterialTehnologic.TipResursa)=1))"
        ' The result of the call is stored in the shared _rezultatAccess field and is overwritten
        ' by the next step. The flow of this method depends only on the progress answers.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        'import Reteta liste resurse
        If RaporteazaProgres("Import reteta listeResurse.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' One row is written per (CodArticol, Pozitie, codLista) group. FIRST takes every other
        ' column from the first row Access meets in that group, so duplicates are collapsed, not
        ' summed. For example, two links keyed (A, 3, 5) with quantities 2 and 4 become one row
        ' with quantity 2 or 4, not 6. Only lists with codLista above 1 and materials with
        ' TipResursa 7 qualify.
        _sqls = "INSERT INTO Link_Variante_ListaResurse " & vbCrLf & _
            "SELECT Link_ArticolMaterial.CodArticol AS codVarianta " & vbCrLf & _
            "   , Link_ArticolMaterial.Pozitie " & vbCrLf & _
            "   , Link_ArticolMaterial.codLista AS codListaResurse " & vbCrLf & _
            "   , FIRST(Link_ArticolMaterial.Cantitate) AS Cantitate " & vbCrLf & _
            "   , FIRST(MaterialTehnologic.Denumire) AS DenumireLista " & vbCrLf & _
            "   , FIRST(Link_ArticolMaterial.FiltruUM) AS FiltruUM " & vbCrLf & _
            "   , FIRST(Link_ArticolMaterial.FiltruResurse) AS FiltruResurse " & vbCrLf & _
            "   , FIRST(Link_ArticolMaterial.PozitieImplicit) AS  PozitieImplicit " & vbCrLf & _
            " FROM " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic INNER JOIN     " & _PrfLkTbMainSurse & "Link_ArticolMaterial AS Link_ArticolMaterial ON MaterialTehnologic.codMaterial = Link_ArticolMaterial.CodMaterial " & vbCrLf & _
            "WHERE (((Link_ArticolMaterial.codLista)>1) AND ((MaterialTehnologic.TipResursa)=7))" & vbCrLf & _
            "GROUP BY Link_ArticolMaterial.CodArticol, Link_ArticolMaterial.Pozitie, Link_ArticolMaterial.codLista" & vbCrLf
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        'import Articole_Manopera
        If RaporteazaProgres("Import reteta manopera.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If


        ' Labour links are copied whole, with no join and no filter, so every source row is
        ' inserted. The target must take codVarianta, Pozitie, CodManopera, Cantitate in that
        ' positional order.
        _sqls = "INSERT INTO Link_Variante_Manopera" & vbCrLf & _
            "   SELECT Link_ArticolManopera.CodArticol AS codVarianta, Link_ArticolManopera.Pozitie, Link_ArticolManopera.CodManopera, " & vbCrLf & _
            "        Link_ArticolManopera.Cantitate" & vbCrLf & _
            "   FROM " & _PrfLkTbMainSurse & "Link_ArticolManopera AS Link_ArticolManopera"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        'import Articole_Utilaj
        If RaporteazaProgres("Import reteta utilaj.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' This is the same unfiltered positional copy as the labour step, over the equipment
        ' links. The trailing blank text does not change the statement.
        _sqls = "INSERT INTO Link_Variante_Utilaj" & vbCrLf & _
            "   SELECT Link_ArticolUtilaj.CodArticol AS codVarianta, Link_ArticolUtilaj.Pozitie, Link_ArticolUtilaj.CodUtilaj, Link_ArticolUtilaj.Cantitate" & vbCrLf & _
            "   FROM " & _PrfLkTbMainSurse & "Link_ArticolUtilaj AS Link_ArticolUtilaj" & vbCrLf & _
            "   "
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        'import Transport
        If RaporteazaProgres("Import reteta transport.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Transport entries are the material links whose MaterialTehnologic row has TipResursa 4.
        ' CodMaterial is written as codTransport, so transport codes are drawn from the material
        ' code space.
        _sqls = "INSERT INTO Link_Variante_Transport" & vbCrLf & _
            "   SELECT Link_ArticolMaterial.CodArticol AS codVarianta, Link_ArticolMaterial.Pozitie, " & vbCrLf & _
            "         Link_ArticolMaterial.CodMaterial AS codTransport, Link_ArticolMaterial.Cantitate" & vbCrLf & _
            "   FROM " & _PrfLkTbMainSurse & "Link_ArticolMaterial AS Link_ArticolMaterial INNER JOIN " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic ON Link_ArticolMaterial.CodMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
            "   WHERE (((MaterialTehnologic.TipResursa)=4))"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' This is reached only when none of the ten progress checks above reported a cancel.
        Return tipRaportareProgres.Continuare
    End Function

    ''' <summary>
    ''' Copies resource-list membership from the source LinkListaMat table into two target tables,
    ''' materials first and then equipment. The inner join with Lista drops links whose list code
    ''' has no Lista row. The join with the resource table drops links whose code has no matching
    ''' material or equipment row. Raport is written as the constant 1 for every row.
    ''' </summary>
    Private Function SurseImportListe(ByRef cnnDBSurse As System.Data.OleDb.OleDbConnection) As tipRaportareProgres
        If RaporteazaProgres("Import Liste materiale.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Material members are LinkListaMat rows with Tip 1 whose code is a MaterialTehnologic
        ' material with TipResursa 1. codMat is written as codMaterial, and the target must accept
        ' codListaResurse, codMaterial, Pozitie, Raport in that order.
        _sqls = "INSERT INTO Link_ListaResurse_Material" & vbCrLf & _
            "   SELECT LinkListaMat.codLista AS codListaResurse, LinkListaMat.codMat AS codMaterial, LinkListaMat.Pozitie, 1 AS Raport" & vbCrLf & _
            "   FROM " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic INNER JOIN (" & _PrfLkTbMainSurse & "Lista AS Liste INNER JOIN " & _PrfLkTbMainSurse & "LinkListaMat AS LinkListaMat ON Liste.codLista = LinkListaMat.codLista) ON MaterialTehnologic.codMaterial = LinkListaMat.codMat" & vbCrLf & _
            "   WHERE (((LinkListaMat.Tip)=1) AND ((MaterialTehnologic.TipResursa)=1))"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        'import Liste utilaj
        If RaporteazaProgres("Import Liste Utilaj.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Equipment members come from the same link table with Tip 3, and codMat is matched
        ' against Utilaj.codUtilaj. The codMat column therefore holds codes from different
        ' resource tables depending on Tip.
        _sqls = "INSERT INTO Link_ListaResurse_Utilaj" & vbCrLf & _
            "   SELECT LinkListaMat.codLista AS codListaResurse, LinkListaMat.codMat AS codUtilaj, LinkListaMat.Pozitie, 1 AS Raport" & vbCrLf & _
            "   FROM " & _PrfLkTbMainSurse & "Utilaj AS Utilaj INNER JOIN (" & _PrfLkTbMainSurse & "Lista AS Liste INNER JOIN " & _PrfLkTbMainSurse & "LinkListaMat AS LinkListaMat ON Liste.codLista = LinkListaMat.codLista) ON Utilaj.codUtilaj = LinkListaMat.codMat" & vbCrLf & _
            "   WHERE ((LinkListaMat.Tip)=3)"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        Return tipRaportareProgres.Continuare
    End Function

    ''' <summary>
    ''' Classifies offer materials by name, builds the reference-index table, then imports material,
    ''' labour, equipment and transport prices together with their links. The classification updates
    ''' feed the TipResursa 1 filters of the material inserts, so they must stay first. The
    ''' _doarStock flag decides which source fills PretMaterialTehnologic.
    ''' </summary>
    Private Function SurseImportPreturi(ByRef cnnDBSurse As System.Data.OleDb.OleDbConnection) As tipRaportareProgres
        'setez tipul resurselor pe material tehnologic
        If RaporteazaProgres("setez tipul resurselor pe material tehnologic.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Unlike the other statements, these three UPDATEs write to the source table through the
        ' prefix, so the import changes the source database. Every row first gets TipResursa 1,
        ' and the two narrower updates that follow overwrite it.
        _sqls = "UPDATE " & _PrfLkTbMainSurse & "MaterialOferta SET TipResursa=1"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        '----------------------
        ' Updatez la materiale transport
        '----------------------
        _sqls = "UPDATE " & _PrfLkTbMainSurse & "MaterialOferta SET TipResursa=4 WHERE Denumire LIKE 'Transp%'"
        ' This runs after the blanket update, so names beginning with Transp end with TipResursa
        ' 4. The pattern uses % as its wildcard.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        '------------------------
        ' Updatez la liste de materiale
        '------------------------
        _sqls = "UPDATE " & _PrfLkTbMainSurse & "MaterialOferta SET TipResursa=5 WHERE Denumire LIKE 'Lista:%' Or Denumire LIKE 'Lista %'"
        ' The later update wins for any row it matches. Rows left at 4 or 5 are excluded from
        ' every MaterialOferta insert below, because those inserts all require TipResursa 1.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        'imp indexPretReferinta
        If RaporteazaProgres("Inserez index referinta", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Index 0 is inserted on its own with a fixed date, so prices whose code is below 1e8 (see
        ' the FIX calculations below) still have a reference row. The next statement's WHERE
        ' Ind.IndexPretReferinta <> 0 keeps this row from being added twice.
        _sqls = "INSERT INTO IndexReferinta (IndexPretReferinta, DataPretReferinta)" & vbCrLf & _
            "VALUES (0,#01/01/2000#)"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        ' Collects the reference indexes actually used by material, labour or equipment prices in
        ' the source and pairs each with its date from _dateIndexPretReferinta. DISTINCT folds
        ' repeats across the three UNION ALL branches into one row per (index, date) pair. If that
        ' table gives one index two dates, two rows are inserted for that index.
        ' _dateIndexPretReferinta carries no source prefix, so it is resolved through the
        ' connection itself.
        _sqls = "INSERT INTO IndexReferinta (IndexPretReferinta, DataPretReferinta) " & vbCrLf & _
            "SELECT DISTINCT IndexPretReferinta, Data AS DataPretReferinta" & vbCrLf & _
            "FROM (" & vbCrLf & _
            "       SELECT DIPR.IndexPretReferinta, DIPR.Data " & vbCrLf & _
            "       FROM " & _PrfLkTbMainSurse & "PretMaterialOferta AS PMO INNER JOIN [_dateIndexPretReferinta] AS DIPR" & vbCrLf & _
            "            ON PMO.IndexPretReferinta=DIPR.IndexPretReferinta" & vbCrLf & _
            "   UNION ALL " & vbCrLf & _
            "       SELECT DIPR.IndexPretReferinta, DIPR.Data " & vbCrLf & _
            "       FROM " & _PrfLkTbMainSurse & "PretManopera AS PN INNER JOIN [_dateIndexPretReferinta] AS DIPR" & vbCrLf & _
            "            ON PN.IndexPretReferinta=DIPR.IndexPretReferinta" & vbCrLf & _
            "   UNION ALL" & vbCrLf & _
            "       SELECT DIPR.IndexPretReferinta, DIPR.Data " & vbCrLf & _
            "       FROM " & _PrfLkTbMainSurse & "PretUtilaj AS PU INNER JOIN [_dateIndexPretReferinta] AS DIPR" & vbCrLf & _
            "            ON PU.IndexPretReferinta=DIPR.IndexPretReferinta" & vbCrLf & _
            ") Ind WHERE Ind.IndexPretReferinta <> 0"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        'import Preturi Material
        If RaporteazaProgres("Import Pret Material.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Copies only the offer materials classified as 1 by the updates above, as five positional
        ' columns.
        _sqls = "INSERT INTO MaterialOferta" & vbCrLf & _
            "   SELECT MaterialOferta.codMaterialOferta, MaterialOferta.codPartener, MaterialOferta.Denumire, MaterialOferta.UM, " & vbCrLf & _
            "        MaterialOferta.codEx" & vbCrLf & _
            "   FROM " & _PrfLkTbMainSurse & "MaterialOferta AS MaterialOferta" & vbCrLf & _
            "   WHERE (((MaterialOferta.TipResursa)=1))"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        ' The reference index is derived from the price code itself, because FIX(code/1e8) keeps
        ' the digits above the eighth. For example, 312345678 / 1e8 = 3.12345678, and FIX gives 3.
        ' Any code under 100000000 gives 0, which matches the row inserted earlier. FIX truncates
        ' toward zero, so -150000000 gives -1.
        _sqls = "INSERT INTO PretMaterialOferta" & vbCrLf & _
            "   SELECT PretMaterialOferta.codPretMaterialOferta, PretMaterialOferta.codMaterialOferta, PretMaterialOferta.Data, " & vbCrLf & _
            "        PretMaterialOferta.Pret, PretMaterialOferta.Moneda, " & vbCrLf & _
            "        FIX(PretMaterialOferta.codPretMaterialOferta/1e8) AS IndexPretReferinta" & vbCrLf & _
            "   FROM " & _PrfLkTbMainSurse & "MaterialOferta AS MaterialOferta " & vbCrLf & _
            "        INNER JOIN " & _PrfLkTbMainSurse & "PretMaterialOferta AS PretMaterialOferta ON " & vbCrLf & _
            "        MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta" & vbCrLf & _
            "   WHERE (((MaterialOferta.TipResursa)=1))"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        ' When _doarStock is False, technological-material prices come from the linked offer
        ' prices. Otherwise they come from the source PretMateriale and dataCC tables, and an
        ' extra PretNew column is filled.
        If Not _doarStock Then
            ' The inner query lists, for every offer price linked to a TipResursa 1 material, the
            ' material code, the index derived as above, the price and the currency, and it
            ' excludes index 0. The outer GROUP BY keeps one row per material and index and takes
            ' price and currency through FIRST. When several offers of one material share an
            ' index, only one of their prices survives.
            _sqls = "INSERT INTO PretMaterialTehnologic (codMaterial, IndexPretReferinta, Pret, Moneda) " & VbCrLf & _
            "SELECT codMaterial, IndexPretReferinta, FIRST(Pret), FIRST(Moneda) " & VbCrLf & _
            "FROM (SELECT LinkOfertaTehnologic.codMaterial, FIX(PretMaterialOferta.codPretMaterialOferta/1e8) AS IndexPretReferinta, " & VbCrLf & _
            "   PretMaterialOferta.Pret, PretMaterialOferta.Moneda" & VbCrLf & _
            "FROM ((" & _PrfLkTbMainSurse & "MaterialOferta AS MaterialOferta  INNER JOIN " & _PrfLkTbMainSurse & "PretMaterialOferta AS PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta) " & vbCrLf & _
            "   INNER JOIN " & _PrfLkTbMainSurse & "LinkOfertaTehnologic AS LinkOfertaTehnologic ON MaterialOferta.codMaterialOferta = LinkOfertaTehnologic.codMaterialOferta)" & vbCrLf & _
            "   INNER JOIN " & _PrfLkTbMainSurse & "MaterialTehnologic AS MT ON LinkOfertaTehnologic.codMaterial = MT.codMaterial " & VbCrLf & _
            "WHERE FIX(PretMaterialOferta.codPretMaterialOferta/1e8) <>0 AND MT.TipResursa=1) " & VbCrLf & _
            "GROUP BY codMaterial, IndexPretReferinta"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Else
            'adaug un camp in tabela PretMaterialTehnologic pentru a  retine cel mai apropiat pret comparativ cu cel imprispatata data de la care se iau preturile in stoc
            _sqls = "ALTER TABLE PretMaterialTehnologic ADD PretNew Double"
            ' Adds the column to the target table. This must run before the insert below, which
            ' names PretNew and could not run without it.
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

            ' Prices are matched to dataCC rows by exact date, and indexDataCC becomes the
            ' reference index. The LEFT JOIN leaves PretNew Null for materials that have no
            ' PretNewMateriale row. GROUP BY lists every selected column, so it only removes
            ' identical rows. codMaterial receives PretMateriale.codMaterialOferta, which the join
            ' requires to equal MaterialTehnologic.codMaterial.
            _sqls = "INSERT INTO PretMaterialTehnologic ( codMaterial, IndexPretReferinta, Pret, PretNew, Moneda )" & VbCrLf & _
                    "SELECT PretMateriale.codMaterialOferta, dataCC.indexDataCC, PretMateriale.Pret, PretNewMateriale.Pret, PretMateriale.Moneda" & VbCrLf & _
                    "FROM (" & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic " & VbCrLf & _
                    vbTab & "INNER JOIN (" & _PrfLkTbMainSurse & "PretMateriale AS PretMateriale " & VbCrLf & _
                    vbTab & vbTab & "INNER JOIN " & _PrfLkTbMainSurse & "dataCC AS dataCC ON PretMateriale.Data = dataCC.dataCC) " & VbCrLf & _
                    vbTab & "ON MaterialTehnologic.codMaterial = PretMateriale.codMaterialOferta) " & VbCrLf & _
                    vbTab & "LEFT JOIN " & _PrfLkTbMainSurse & "PretNewMateriale AS PretNewMateriale ON MaterialTehnologic.codMaterial = PretNewMateriale.codMaterialOferta" & VbCrLf & _
                    "WHERE (((MaterialTehnologic.TipResursa)=1))" & VbCrLf & _
                    "GROUP BY PretMateriale.codMaterialOferta, dataCC.indexDataCC, PretMateriale.Pret, PretNewMateriale.Pret, PretMateriale.Moneda;"

            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        End If


        ' A link is kept only when both ends are classified 1: the technological material in
        ' MaterialTehnologic, and the offer material through the updates at the start of this
        ' function. Raport is copied unchanged.
        _sqls = "INSERT INTO Link_MaterialTehnologic_MaterialOferta" & vbCrLf & _
            "    SELECT LinkOfertaTehnologic.codMaterialOferta, LinkOfertaTehnologic.codMaterial, LinkOfertaTehnologic.Raport" & vbCrLf & _
            "    FROM (" & _PrfLkTbMainSurse & "LinkOfertaTehnologic AS LinkOfertaTehnologic INNER JOIN " & _PrfLkTbMainSurse & "MaterialOferta AS MaterialOferta ON " & vbCrLf & _
            "        LinkOfertaTehnologic.codMaterialOferta = MaterialOferta.codMaterialOferta) INNER JOIN " & vbCrLf & _
            "        " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic ON LinkOfertaTehnologic.codMaterial = " & vbCrLf & _
            "        MaterialTehnologic.codMaterial" & vbCrLf & _
            "    WHERE (((MaterialTehnologic.TipResursa)=1) AND ((MaterialOferta.TipResursa)=1))"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        'import Preturi Manopera
        If RaporteazaProgres("Import Pret Manopera.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Labour prices are copied whole. Their reference index is derived from the price code by
        ' the same FIX(code/1e8) rule as material prices, so they line up with the IndexReferinta
        ' rows built above.
        _sqls = "INSERT INTO PretManopera" & vbCrLf & _
            "   SELECT PretManopera.codPretManopera, PretManopera.codManopera, PretManopera.Data, PretManopera.Pret, PretManopera.Moneda, " & vbCrLf & _
            "        FIX(PretManopera.codPretManopera/1e8) AS IndexPretReferinta" & vbCrLf & _
            "   FROM " & _PrfLkTbMainSurse & "PretManopera AS PretManopera"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        'import Preturi Utilaj
        If RaporteazaProgres("Import Pret Utilaj.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' This is the same whole-table copy and index rule as for labour prices, applied to
        ' PretUtilaj.
        _sqls = "INSERT INTO PretUtilaj" & vbCrLf & _
            "   SELECT PretUtilaj.codPretUtilaj, PretUtilaj.codUtilaj, PretUtilaj.Data, PretUtilaj.Pret, PretUtilaj.Moneda, " & vbCrLf & _
            "        FIX(PretUtilaj.codPretUtilaj/1e8) AS IndexPretReferinta" & vbCrLf & _
            "   FROM " & _PrfLkTbMainSurse & "PretUtilaj AS PretUtilaj"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        'import Preturi Transport
        If RaporteazaProgres("Import Pret Transport.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Transport prices are the offer prices linked to technological materials with TipResursa
        ' 4, and MaterialOferta's own TipResursa is not checked. Grouping by the price code and
        ' its data columns gives one row per offer price. If that offer is linked to several
        ' transport materials, FIRST keeps only one of their codes as codTransport.
        _sqls = "INSERT INTO PretTransport" & vbCrLf & _
            "   SELECT FIRST(MaterialTehnologic.codMaterial) AS codTransport, PretMaterialOferta.codPretMaterialOferta AS codPretTransport, " & vbCrLf & _
            "        PretMaterialOferta.Data, PretMaterialOferta.Pret, PretMaterialOferta.Moneda, " & vbCrLf & _
            "        FIX(PretMaterialOferta.codPretMaterialOferta/1e8) AS IndexPretReferinta" & vbCrLf & _
            "   FROM " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic INNER JOIN ((" & _PrfLkTbMainSurse & "MaterialOferta AS MaterialOferta INNER JOIN " & vbCrLf & _
            "        " & _PrfLkTbMainSurse & "LinkOfertaTehnologic AS LinkOfertaTehnologic ON " & vbCrLf & _
            "        MaterialOferta.codMaterialOferta = LinkOfertaTehnologic.codMaterialOferta) INNER JOIN " & vbCrLf & _
            "        " & _PrfLkTbMainSurse & "PretMaterialOferta AS PretMaterialOferta ON MaterialOferta.codMaterialOferta = PretMaterialOferta.codMaterialOferta) " & vbCrLf & _
            "        ON MaterialTehnologic.codMaterial = LinkOfertaTehnologic.codMaterial" & vbCrLf & _
            "   WHERE (((MaterialTehnologic.TipResursa)=4))" & vbCrLf & _
            "   GROUP BY PretMaterialOferta.codPretMaterialOferta, PretMaterialOferta.Data, " & vbCrLf & _
            "        PretMaterialOferta.Pret, PretMaterialOferta.Moneda"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' This is reached only when every step of the price import finished without a cancel.
        Return tipRaportareProgres.Continuare
    End Function

End Class
