' Copies the resources that estimates use from Access tables into the table named by _Resursa, one
' INSERT ... SELECT per kind: materials, labor, equipment, transport items and lists, tagged Tip 1
' to 5. One UPDATE, run after the material insert, fills DistantaAuto. The single method builds
' each statement as text from class fields: table names, the _PrfLkTbMainInv prefix and the
' _decont flag. It runs each statement on one OleDb connection and reports progress before and
' after. When _decont is set, each insert also carries codDecont, matches prices by decont instead
' of by estimate, and skips resources already recorded in ResursaDecont.
Option Compare Text
Option Explicit On
Option Strict On
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.utilBazeDeDate
Imports GarneTo.Utilitare

Partial Public Class clsImportToSQLServer

#Region "Import Resurse"

    ''' <summary>
    ''' Runs the steps in a fixed order: materials, distances, labor, equipment, transport, lists.
    ''' It returns Continuare once all have executed, or Cancelled the moment any progress report
    ''' answers Cancelled. tipImport is used only as the argument to setareLink_uri. The distance
    ''' update must stay after the material insert, since it works on rows that insert creates.
    ''' </summary>
    Private Function InvImportaResurse(ByRef cnnDBInvestitii As OleDbConnection, _
        ByVal tipImport As tipDestinatieResurse) As tipRaportareProgres

        ' Called before any SQL text is built, because every statement below takes its table names
        ' from fields such as _Resursa, _Link_DevizArticol, _Link_DevizMaterial and
        ' _LINK_DevizPretMaterialOferta.
        setareLink_uri(tipImport)
        ' Every step follows this pattern: a PasIntermediar_Inceput report before the statement
        ' and a PasIntermediar_Sfarsit report after it, and either one can stop the method.
        ' Nothing in this method undoes statements already executed, so cancelling after the
        ' material step leaves the material rows in place.
        If RaporteazaProgres("Import Materiale...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Material rows (Tip 1). Deviz-material pairs come from a UNION of materials reached
        ' through articles and materials linked directly, so a pair found both ways appears once.
        ' MaterialTehnologic is right-joined, but the WHERE test on MatTehn.codMaterial rejects
        ' pairs with no catalogue row, because a comparison with Null is not true. It also rejects
        ' codes 1000 through 9999. Names starting with 'Transp' are left for Tip 4. Pret is the
        ' offer price divided by LinkOfertaTehnologic.Raport, for example 50 / 2.5 = 20.
        ' IndexPretReferinta is FIX(code / 1e8), so 312345678 gives 3.
        _sqls = "INSERT INTO " & _Resursa & vbCrLf & _
           "   SELECT " & IIf(_decont, "MaterialeDeviz.codDecont, ", "").ToString & vbCrLf & _
           "           MaterialeDeviz.codDeviz, MaterialeDeviz.CodMaterial AS codResursa, " & vbCrLf & _
           "           First(MaterialeDeviz.CodMaterial) AS codSursa,                      1 AS Tip,                                                 First(MatTehn.codEx) AS Simbol, " & vbCrLf & _
           "           First(MatTehn.Denumire) as Denumire,                                First(MatTehn.UM) as UM,                                  First(MatTehn.Pret449) as Pret449, " & vbCrLf & _
           "           First(MatTehn.Greutate) as Greutate,                                First(CPSATehn.codGrup1) as codGrup1,                     First(CPSATehn.codGrup2) as codGrup2, " & vbCrLf & _
           "           First(CPSATehn.DenumireGrup1) as DenumireGrup1,                     First(CPSATehn.DenumireGrup2) as DenumireGrup2,           First(PreturiMateriale.Pret/LinkOfertaTehnologic.Raport) AS Pret, " & vbCrLf & _
           "           First(PreturiMateriale.Moneda) as Moneda,                           First(PreturiMateriale.Data) AS DataPret,                 First(PreturiMateriale.codEx) AS SimbolOferta, " & vbCrLf & _
           "           First(PreturiMateriale.Denumire) AS DenumireOferta,                 First(PreturiMateriale.UM) AS UMOferta,                   First(PreturiMateriale.codPartener) as codPartener," & vbCrLf & _
           "           First(PreturiMateriale.DenumirePartener) as DenumirePartener, " & vbCrLf & _
           "           First(PreturiMateriale.codGrup1Oferta) as codGrup1Oferta,           First(PreturiMateriale.codGrup2Oferta) as codGrup2Oferta, First(PreturiMateriale.DenumireGrup1Oferta) as DenumireGrup1Oferta, " & vbCrLf & _
           "           First(PreturiMateriale.DenumireGrup2Oferta) as DenumireGrup2Oferta, First(PreturiMateriale.PretAuto) as PretAuto,             First(PreturiMateriale.MonedaPretAuto) as MonedaPretAuto , " & vbCrLf & _
           "           First(PreturiMateriale.DataPretAuto) as DataPretAuto,               First(PreturiMateriale.DenumireAuto) as DenumireAuto,     First(PreturiMateriale.TipAuto) as TipAuto, " & vbCrLf & _
           "           First(PreturiMateriale.VitezaAuto) as VitezaAuto,                   First(FIX(PreturiMateriale.codPretMaterialOferta/1e8)) AS IndexPretReferinta, " & vbCrLf & _
           "           First(PreturiMateriale.codPretMaterialOferta) AS codPretSursa " & vbCrLf & _
           "   FROM " & vbCrLf & _
           "       " & IIf(_decont, "(", "").ToString & vbCrLf & _
           "           (" & vbCrLf & _
           "               (" & vbCrLf & _
           "                   (" & _PrfLkTbMainInv & "MaterialTehnologic AS MatTehn RIGHT JOIN " & vbCrLf & _
           "                       (" & vbCrLf & _
           "                           SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
           "                               Link_DevizArticol.codDeviz, Link_ArticolMaterial.CodMaterial" & vbCrLf & _
           "                           FROM " & _Link_DevizArticol & " AS Link_DevizArticol " & vbCrLf & _
           "                              INNER JOIN " & _PrfLkTbMainInv & "Link_ArticolMaterial AS Link_ArticolMaterial" & vbCrLf & _
           "                                    ON Link_DevizArticol.CodArticol = Link_ArticolMaterial.CodArticol" & vbCrLf & _
           "                           GROUP BY " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
           "                               Link_DevizArticol.codDeviz, Link_ArticolMaterial.CodMaterial" & vbCrLf & _
           "                         UNION" & vbCrLf & _
           "                           SELECT " & IIf(_decont, "Link_DevizMaterial.codDecont, ", "").ToString & vbCrLf & _
           "                               Link_DevizMaterial.codDeviz, Link_DevizMaterial.codMaterial" & vbCrLf & _
           "                           FROM " & _Link_DevizMaterial & " AS Link_DevizMaterial" & vbCrLf & _
           "                           GROUP BY " & IIf(_decont, "Link_DevizMaterial.codDecont, ", "").ToString & vbCrLf & _
           "                               Link_DevizMaterial.codDeviz, Link_DevizMaterial.codMaterial" & vbCrLf & _
           "                       ) AS MaterialeDeviz ON MatTehn.codMaterial = MaterialeDeviz.CodMaterial" & vbCrLf & _
           "                   ) LEFT JOIN " & vbCrLf & _
           "                       (" & vbCrLf & _
           "                           SELECT Lk_Mat_CPSA.codMaterial, Lk_Mat_CPSA.codCAEN AS codGrup1, Lk_Mat_CPSA.codCPSA AS codGrup2," & vbCrLf & _
           "                               CAEN.Denumire AS DenumireGrup1, CPSA.Denumire AS DenumireGrup2" & vbCrLf & _
           "                           FROM " & vbCrLf & _
           "                               (" & _PrfLkTbMainInv & "Link_MaterialCPSA AS Lk_Mat_CPSA " & vbCrLf & _
           "                                   INNER JOIN " & _PrfLkTbMainInv & "CPSA AS CPSA" & vbCrLf & _
           "                                        ON Lk_Mat_CPSA.codCPSA = CPSA.codCPSA" & vbCrLf & _
           "                                       AND Lk_Mat_CPSA.codCAEN = CPSA.codCAEN" & vbCrLf & _
           "                               ) INNER JOIN " & _PrfLkTbMainInv & "ClasaCAEN AS CAEN" & vbCrLf & _
           "                                      ON CPSA.codCAEN = CAEN.codClasa" & vbCrLf & _
           "                       ) AS CPSATehn" & vbCrLf & _
           "                             ON MatTehn.codMaterial = CPSATehn.codMaterial" & vbCrLf & _
           "               ) LEFT JOIN " & vbCrLf & _
           "                   (" & vbCrLf & _
           "                       SELECT Lk_Dev_PrMatOf.cod" & IIf(_decont, "Decont, ", "Deviz, ").ToString & vbCrLf & _
           "                           MatOf.codMaterialOferta, Lk_Dev_PrMatOf.CodMaterial, PrMatOf.Pret, PrMatOf.Moneda, " & vbCrLf & _
           "                           PrMatOf.Data, MatOf.codEx, MatOf.Denumire, MatOf.UM, MatOf.codPartener, Parteneri.Denumire AS DenumirePartener, " & vbCrLf & _
           "                           Link_OfertaCPSA.codCAEN AS codGrup1Oferta, Link_OfertaCPSA.codCPSA AS codGrup2Oferta, " & vbCrLf & _
           "                           CAEN.Denumire AS DenumireGrup1Oferta, CPSA.Denumire AS DenumireGrup2Oferta, PretAuto.Pret AS PretAuto, " & vbCrLf & _
           "                           PretAuto.Moneda AS MonedaPretAuto, PretAuto.Data AS DataPretAuto, ParcAuto.Denumire AS DenumireAuto, " & vbCrLf & _
           "                           ParcAuto.TipTransport AS TipAuto, ParcAuto.VitezaMedie AS VitezaAuto, PrMatOf.codPretMaterialOferta " & vbCrLf & _
           "                       FROM " & vbCrLf & _
           "                           (" & vbCrLf & _
           "                               (" & vbCrLf & _
           "                                   (" & vbCrLf & _
           "                                       (" & vbCrLf & _
           "                                           (" & vbCrLf & _
           "                                               (" & _PrfLkTbMainInv & "MaterialOferta AS MatOf " & vbCrLf & _
           "                                                   RIGHT JOIN " & vbCrLf & _
           "                                                       (" & _LINK_DevizPretMaterialOferta & " AS Lk_Dev_PrMatOf " & vbCrLf & _
           "                                                           LEFT JOIN " & _PrfLkTbMainInv & "PretMaterialOferta AS PrMatOf" & vbCrLf & _
           "                                                               ON Lk_Dev_PrMatOf.CodPretMaterialOferta = PrMatOf.codPretMaterialOferta" & vbCrLf & _
           "                                                       ) ON MatOf.codMaterialOferta = PrMatOf.codMaterialOferta" & vbCrLf & _
           "                                               ) LEFT JOIN " & _PrfLkTbMainInv & "Link_OfertaCPSA AS Link_OfertaCPSA" & vbCrLf & _
           "                                                       ON MatOf.codMaterialOferta = Link_OfertaCPSA.codMaterialOferta" & vbCrLf & _
           "                                           ) LEFT JOIN " & _PrfLkTbMainInv & "CPSA AS CPSA" & vbCrLf & _
           "                                                 ON Link_OfertaCPSA.codCPSA = CPSA.codCPSA " & vbCrLf & _
           "                                                AND Link_OfertaCPSA.codCAEN = CPSA.codCAEN" & vbCrLf & _
           "                                       ) LEFT JOIN " & _PrfLkTbMainInv & "ClasaCAEN AS CAEN" & vbCrLf & _
           "                                             ON CPSA.codCAEN = CAEN.codClasa" & vbCrLf & _
           "                                   ) LEFT JOIN " & _PrfLkTbMainInv & "PretAuto AS PretAuto" & vbCrLf & _
           "                                         ON Lk_Dev_PrMatOf.CodPretAuto = PretAuto.codPretAuto" & vbCrLf & _
           "                               ) LEFT JOIN " & _PrfLkTbMainInv & "ParcAuto AS ParcAuto" & vbCrLf & _
           "                                     ON PretAuto.codAuto = ParcAuto.codAuto" & vbCrLf & _
           "                           ) LEFT JOIN " & _PrfLkTbMainInv & "Parteneri AS Parteneri" & vbCrLf & _
           "                         ON MatOf.codPartener = Parteneri.codPartener" & vbCrLf & _
           "                   ) AS PreturiMateriale" & vbCrLf & _
           "                        ON MaterialeDeviz.Cod" & IIf(_decont, "Decont", "Deviz").ToString & " = PreturiMateriale.Cod" & IIf(_decont, "Decont", "Deviz").ToString & vbCrLf & _
           "                       AND MaterialeDeviz.CodMaterial = PreturiMateriale.CodMaterial" & vbCrLf & _
           "           ) LEFT JOIN " & _PrfLkTbMainInv & "LinkOfertaTehnologic AS LinkOfertaTehnologic " & vbCrLf & _
           "                 ON PreturiMateriale.CodMaterial = LinkOfertaTehnologic.codMaterial " & vbCrLf & _
           "                AND PreturiMateriale.codMaterialOferta = LinkOfertaTehnologic.codMaterialOferta " & vbCrLf & _
           "       " & IIf(_decont, ") LEFT JOIN " & vbCrLf & _
           "           (" & vbCrLf & _
           "               SELECT codDecont, codDeviz, codSursa, Tip " & vbCrLf & _
           "               FROM ResursaDecont " & vbCrLf & _
           "               WHERE Tip=1" & vbCrLf & _
           "           ) AS RD" & vbCrLf & _
           "                ON (MaterialeDeviz.CodMaterial = RD.codSursa)" & vbCrLf & _
           "               AND (MaterialeDeviz.codDeviz = RD.codDeviz) " & vbCrLf & _
           "               AND (MaterialeDeviz.codDecont = RD.codDecont)", "").ToString & vbCrLf & _
           "   WHERE (MatTehn.codMaterial<1000 OR MatTehn.codMaterial>9999) " & vbCrLf & _
           "       AND MatTehn.Denumire Not Like 'Transp%' " & _
           "" & IIf(_decont, vbCrLf & "       AND RD.codDecont Is Null", "").ToString & vbCrLf & _
           "   GROUP BY MaterialeDeviz.codDeviz, MaterialeDeviz.CodMaterial " & _
           "" & IIf(_decont, ", MaterialeDeviz.codDecont", "").ToString
        ' Grouping by codDeviz and CodMaterial (plus codDecont) leaves one row per pair even when
        ' several offer prices, CPSA classes or conversion links join to it. Every other column is
        ' wrapped in First, which takes the value from whichever joined row Access reads first.
        ' The chosen offer is therefore not ordered by date or price, and its price, currency,
        ' partner and vehicle columns all come from the rows First happens to pick.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        ' Closes the material step; the next check opens the distance step, which depends on the
        ' material rows just inserted.
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Of the inserts in this method, only the material insert supplies codPartener, so this
        ' update can only reach rows written by the Tip 1 step or already present in the table.
        If RaporteazaProgres("Setare Distanta pentru materielele transportate...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' The derived table links each estimate (Devize) to its object (Obiecte) and the object's
        ' investment to Distante through CodInvestitie, giving one distance per estimate and
        ' partner. A Resursa row whose codDeviz and codPartener both match gets DistantaAuto. Rows
        ' with a Null partner or no matching distance are left untouched, because the INNER JOIN
        ' drops them.
        _sqls = "UPDATE Resursa INNER JOIN " & vbCrLf & _
                                "   (" & vbCrLf & _
                                "       SELECT Devize.codDeviz, Distante.CodPartener, Distante.Distanta" & vbCrLf & _
                                "       FROM (" & _PrfLkTbMainInv & "Obiecte AS Obiecte INNER JOIN " & _PrfLkTbMainInv & "Distante " & vbCrLf & _
                                "           AS Distante ON Obiecte.CodInvestitie = Distante.CodInvestitie) " & vbCrLf & _
                                "           INNER JOIN " & _PrfLkTbMainInv & "Devize AS Devize ON Obiecte.CodObiect = Devize.CodObiect" & vbCrLf & _
                                "   ) AS Distante ON (Resursa.codDeviz = Distante.CodDeviz) AND " & vbCrLf & _
                                "       (Resursa.codPartener = Distante.CodPartener) " & vbCrLf & _
                                "   SET Resursa.DistantaAuto = Distante.Distanta"
        ' Runs the update on the same connection as the inserts, so it sees the material rows
        ' written a moment earlier.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' Opens the labor step; cancellation here skips labor, equipment, transport and lists
        ' together.
        If RaporteazaProgres("Import Manopera...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Labor rows (Tip 2) use codResursa = codManopera + 2e8, so labor 15 becomes 200000015
        ' while codSursa keeps 15. Equipment and lists use 3e8 and 5e8 the same way. Prices and
        ' COR classes are each collapsed by their own GROUP BY with FIRST before joining, so each
        ' labor pair meets at most one price row and one class row. In decont mode the price
        ' subquery is keyed by codDecont, so one decont's estimates share the same price choice
        ' per labor code.
        _sqls = "INSERT INTO " & _Resursa & vbCrLf & _
           "   SELECT " & IIf(_decont, "ManoperaDevize.codDecont, ", "").ToString & vbCrLf & _
           "           ManoperaDevize.codDeviz, ManoperaDevize.codManopera+2e8 AS codResursa, " & vbCrLf & _
           "           ManoperaDevize.codManopera AS codSursa, 2 AS Tip," & vbCrLf & _
           "           Manopera.codEx AS Simbol, Manopera.Denumire, Manopera.UM, Manopera.Pret449," & vbCrLf & _
           "           LkManCOR.codGrup1, LkManCOR.codGrup2, LkManCOR.DenumireGrup1, LkManCOR.DenumireGrup2," & vbCrLf & _
           "           LkDevPrMan.Pret,LkDevPrMan.Moneda, LkDevPrMan.Data AS DataPret, " & vbCrLf & _
           "           FIX(LkDevPrMan.codPretManopera/1e8) AS IndexPretReferinta, " & vbCrLf & _
           "           LkDevPrMan.codPretManopera AS codPretSursa " & vbCrLf & _
           "   FROM " & vbCrLf & _
           "       " & IIf(_decont, "(", "").ToString & vbCrLf & _
           "           (" & vbCrLf & _
           "               (" & _PrfLkTbMainInv & "Manopera AS Manopera RIGHT JOIN" & vbCrLf & _
           "                   (" & vbCrLf & _
           "                       SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
           "                               Link_DevizArticol.CodDeviz, Link_ArticolManopera.CodManopera" & vbCrLf & _
           "                       FROM " & _Link_DevizArticol & " AS Link_DevizArticol " & vbCrLf & _
           "                           INNER JOIN " & _PrfLkTbMainInv & "Link_ArticolManopera AS Link_ArticolManopera " & vbCrLf & _
           "                                ON Link_DevizArticol.CodArticol = Link_ArticolManopera.CodArticol" & vbCrLf & _
           "                       GROUP BY " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
           "                               Link_DevizArticol.CodDeviz, Link_ArticolManopera.CodManopera" & vbCrLf & _
           "                     UNION" & vbCrLf & _
           "                       SELECT " & IIf(_decont, "Link_DevizManopera.codDecont, ", "").ToString & vbCrLf & _
           "                               Link_DevizManopera.codDeviz, Link_DevizManopera.codManopera" & vbCrLf & _
           "                       FROM " & _Link_DevizManopera & " AS Link_DevizManopera" & vbCrLf & _
           "                       GROUP BY " & IIf(_decont, "Link_DevizManopera.codDecont, ", "").ToString & vbCrLf & _
           "                               Link_DevizManopera.codDeviz, Link_DevizManopera.codManopera" & vbCrLf & _
           "                   ) AS ManoperaDevize ON Manopera.codManopera = ManoperaDevize.CodManopera" & vbCrLf & _
           "               ) LEFT JOIN" & vbCrLf & _
           "               (" & vbCrLf & _
           "                   SELECT LINK_DevizPretManopera.Cod" & IIf(_decont, "Decont", "Deviz").ToString & ", " & vbCrLf & _
           "                       PretManopera.codManopera, FIRST(PretManopera.Data) AS Data, " & vbCrLf & _
           "                       FIRST(PretManopera.Pret) AS Pret, FIRST(PretManopera.Moneda) AS Moneda, FIRST(PretManopera.codPretManopera) AS codPretManopera " & vbCrLf & _
           "                   FROM " & _LINK_DevizPretManopera & " AS LINK_DevizPretManopera" & vbCrLf & _
           "                       INNER JOIN " & _PrfLkTbMainInv & "PretManopera AS PretManopera" & vbCrLf & _
           "                            ON LINK_DevizPretManopera.CodPretManopera = PretManopera.codPretManopera" & vbCrLf & _
           "                   GROUP BY LINK_DevizPretManopera.Cod" & IIf(_decont, "Decont", "Deviz").ToString & ", PretManopera.codManopera" & vbCrLf & _
           "               ) AS LkDevPrMan" & vbCrLf & _
           "                     ON ManoperaDevize.Cod" & IIf(_decont, "Decont", "Deviz").ToString & " = LkDevPrMan.Cod" & IIf(_decont, "Decont", "Deviz").ToString & vbCrLf & _
           "                    AND ManoperaDevize.CodManopera = LkDevPrMan.codManopera" & vbCrLf & _
           "           ) LEFT JOIN" & vbCrLf & _
           "           (" & vbCrLf & _
           "               SELECT Link_ManoperaCOR.codManopera, " & vbCrLf & _
           "                   FIRST(Link_ManoperaCOR.codCOR) AS codGrup1, " & vbCrLf & _
           "                   FIRST(Link_ManoperaCOR.codCOR2) AS codGrup2," & vbCrLf & _
           "                   FIRST(COR.Denumire) AS DenumireGrup1, " & vbCrLf & _
           "                   FIRST(COR2.Denumire) AS DenumireGrup2" & vbCrLf & _
           "               FROM " & _PrfLkTbMainInv & "Link_ManoperaCOR AS Link_ManoperaCOR " & vbCrLf & _
           "                   INNER JOIN (" & _PrfLkTbMainInv & "COR AS COR" & vbCrLf & _
           "                        INNER JOIN " & vbCrLf & _
           "                   " & _PrfLkTbMainInv & "COR2 AS COR2 ON COR.codCOR = COR2.codCOR) ON (Link_ManoperaCOR.codCOR2 = COR2.codCOR2) AND (Link_ManoperaCOR.codCOR = COR2.codCOR)" & vbCrLf & _
           "           GROUP BY codManopera" & vbCrLf & _
           "           ) AS LkManCOR ON Manopera.codManopera = LkManCOR.codManopera" & vbCrLf & _
           "       " & IIf(_decont, ") LEFT JOIN " & vbCrLf & _
           "           (" & vbCrLf & _
           "               SELECT codDecont, codDeviz, codSursa, Tip " & vbCrLf & _
           "               FROM ResursaDecont " & vbCrLf & _
           "               WHERE Tip=2" & vbCrLf & _
           "           ) AS RD" & vbCrLf & _
           "                ON (ManoperaDevize.CodManopera = RD.codSursa)" & vbCrLf & _
           "               AND (ManoperaDevize.codDeviz = RD.codDeviz) " & vbCrLf & _
           "               AND (ManoperaDevize.codDecont = RD.codDecont)", "").ToString & _
           IIf(_decont, vbCrLf & "   WHERE RD.Tip Is Null", "").ToString
        ' Outside decont mode this statement has no WHERE clause. A linked labor code with no
        ' Manopera row is therefore still inserted, with Null Simbol, Denumire and UM. In decont
        ' mode, WHERE RD.Tip Is Null keeps only the pairs that the left join to ResursaDecont
        ' (Tip=2, same deviz, decont and source code) did not match, so resources already recorded
        ' there are skipped.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' Opens the equipment step, which follows the same cancel-and-report pattern as the steps
        ' before it.
        If RaporteazaProgres("Import Utilaj...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' In every step, the optional "(" after FROM pairs with the ") LEFT JOIN" that opens the
        ' ResursaDecont block, because Access needs the earlier joins wrapped in parentheses
        ' before another join. Both depend on the same _decont test, so changing one IIf without
        ' the other breaks the SQL. Each IIf ends in .ToString because IIf returns Object and
        ' Option Strict On rejects Object operands of &. Equipment rows (Tip 3) add TipUtilaj and
        ' ConsumCarburant and send Null for Greutate.
        _sqls = "INSERT INTO " & _Resursa & vbCrLf & _
           "   SELECT " & IIf(_decont, "UtilajeDevize.codDecont, ", "").ToString & vbCrLf & _
           "           UtilajeDevize.codDeviz, UtilajeDevize.codUtilaj+3e8 AS codResursa, " & vbCrLf & _
           "           UtilajeDevize.codUtilaj AS codSursa,3 AS Tip," & vbCrLf & _
           "           Utilaj.codEx AS Simbol, Utilaj.Denumire, Utilaj.UM, Utilaj.Pret449, Null AS Greutate, Utilaj.Tip AS TipUtilaj," & vbCrLf & _
           "           Utilaj.ConsumCarburant, LkDevPrUt.Pret, LkDevPrUt.Moneda, LkDevPrUt.Data AS DataPret, FIX(LkDevPrUt.codPretUtilaj/1e8) AS IndexPretReferinta, " & vbCrLf & _
           "           LkDevPrUt.codPretUtilaj AS codPretSursa " & vbCrLf & _
           "   FROM " & vbCrLf & _
           "       " & IIf(_decont, "(", "").ToString & vbCrLf & _
           "           (" & _PrfLkTbMainInv & "Utilaj AS Utilaj RIGHT JOIN" & vbCrLf & _
           "               (" & vbCrLf & _
           "                   SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
           "                       Link_DevizArticol.CodDeviz, Link_ArticolUtilaj.CodUtilaj" & vbCrLf & _
           "                   FROM " & _Link_DevizArticol & " AS Link_DevizArticol INNER JOIN" & vbCrLf & _
           "                       " & _PrfLkTbMainInv & "Link_ArticolUtilaj AS Link_ArticolUtilaj" & vbCrLf & _
           "                       ON Link_DevizArticol.CodArticol = Link_ArticolUtilaj.CodArticol" & vbCrLf & _
           "                   GROUP BY " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
           "                       Link_DevizArticol.CodDeviz, Link_ArticolUtilaj.CodUtilaj" & vbCrLf & _
           "                 UNION" & vbCrLf & _
           "                   SELECT " & IIf(_decont, "Link_DevizUtilaj.codDecont, ", "").ToString & vbCrLf & _
           "                       Link_DevizUtilaj.codDeviz, Link_DevizUtilaj.codUtilaj" & vbCrLf & _
           "                   FROM " & _Link_DevizUtilaj & " AS Link_DevizUtilaj" & vbCrLf & _
           "                   GROUP BY " & IIf(_decont, "Link_DevizUtilaj.codDecont, ", "").ToString & vbCrLf & _
           "                       Link_DevizUtilaj.codDeviz, Link_DevizUtilaj.codUtilaj" & vbCrLf & _
           "               ) AS UtilajeDevize ON Utilaj.codUtilaj = UtilajeDevize.CodUtilaj" & vbCrLf & _
           "           ) LEFT JOIN" & vbCrLf & _
           "               (" & vbCrLf & _
           "                   SELECT LINK_DevizPretUtilaj.Cod" & IIf(_decont, "Decont", "Deviz").ToString & ", " & vbCrLf & _
           "                       PretUtilaj.codUtilaj, FIRST(PretUtilaj.Data) AS Data, " & vbCrLf & _
           "                       FIRST(PretUtilaj.Pret) AS Pret, FIRST(PretUtilaj.Moneda) AS Moneda, " & vbCrLf & _
           "                       FIRST(PretUtilaj.codPretUtilaj) AS codPretUtilaj " & vbCrLf & _
           "                   FROM " & _Link_DevizPretUtilaj & " AS LINK_DevizPretUtilaj" & vbCrLf & _
           "                       INNER JOIN " & _PrfLkTbMainInv & "PretUtilaj AS PretUtilaj" & vbCrLf & _
           "                            ON LINK_DevizPretUtilaj.CodPretUtilaj = PretUtilaj.codPretUtilaj" & vbCrLf & _
           "                   GROUP BY LINK_DevizPretUtilaj.Cod" & IIf(_decont, "Decont", "Deviz").ToString & ", PretUtilaj.codUtilaj" & vbCrLf & _
           "               ) AS LkDevPrUt" & vbCrLf & _
           "                        ON UtilajeDevize.CodUtilaj = LkDevPrUt.codUtilaj " & vbCrLf & _
           "                       AND UtilajeDevize.Cod" & IIf(_decont, "Decont", "Deviz").ToString & " = LkDevPrUt.Cod" & IIf(_decont, "Decont", "Deviz").ToString & vbCrLf & _
           "       " & IIf(_decont, ") LEFT JOIN " & vbCrLf & _
           "           (" & vbCrLf & _
           "               SELECT codDecont, codDeviz, codSursa, Tip " & vbCrLf & _
           "               FROM ResursaDecont " & vbCrLf & _
           "               WHERE Tip=3" & vbCrLf & _
           "           ) AS RD" & vbCrLf & _
           "                ON (UtilajeDevize.codUtilaj = RD.codSursa)" & vbCrLf & _
           "               AND (UtilajeDevize.codDeviz = RD.codDeviz) " & vbCrLf & _
           "               AND (UtilajeDevize.codDecont = RD.codDecont)", "").ToString & _
           IIf(_decont, vbCrLf & "   WHERE RD.Tip Is Null", "").ToString
        ' The price subquery groups by estimate (or decont) and codUtilaj with FIRST, so each
        ' equipment pair gets at most one price. Equipment with no price keeps Null Pret, Moneda
        ' and DataPret, and FIX(Null / 1e8) yields Null for IndexPretReferinta.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' Opens the transport step; it reads the same material links as the Tip 1 step but with
        ' the opposite name test.
        If RaporteazaProgres("Import Transport...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' Transport rows (Tip 4) use the same deviz-material union as Tip 1, kept only when the
        ' name starts with 'Transp'. This test also rejects pairs with no MaterialTehnologic row.
        ' Unlike Tip 1, there is no code-range test, so a 'Transp' material coded 1500 is still
        ' inserted here. Its price is taken directly from PretMaterialOferta, with no Raport
        ' division and no offer, partner or vehicle columns. codResursa stays the plain
        ' CodMaterial.
        _sqls = "INSERT INTO " & _Resursa & vbCrLf & _
           "   SELECT " & IIf(_decont, "MaterialeDeviz.codDecont, ", "").ToString & vbCrLf & _
           "           MaterialeDeviz.codDeviz,                       MaterialeDeviz.CodMaterial AS codResursa, " & vbCrLf & _
           "           First(MaterialeDeviz.CodMaterial) AS codSursa, 4 AS Tip," & vbCrLf & _
           "           First(MatTehn.codEx) AS Simbol,                First(MatTehn.Denumire) AS Denumire, First(MatTehn.UM) AS UM,        First(MatTehn.Pret449) AS Pret449, " & vbCrLf & _
           "           First(PrMatOf.Pret) AS Pret,                   First(PrMatOf.Moneda) AS Moneda,     First(PrMatOf.Data) AS DataPret, " & vbCrLf & _
           "           First(FIX(PrMatOf.codPretMaterialOferta/1e8)) AS IndexPretReferinta, " & vbCrLf & _
           "           First(PrMatOf.codPretMaterialOferta) AS codPretSursa " & vbCrLf & _
           "   FROM " & vbCrLf & _
           "       " & IIf(_decont, "(", "").ToString & vbCrLf & _
           "           (" & vbCrLf & _
           "               (" & _PrfLkTbMainInv & "MaterialTehnologic AS MatTehn RIGHT JOIN" & vbCrLf & _
           "                   (" & vbCrLf & _
           "                       SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
           "                           Link_DevizArticol.CodDeviz, Link_ArticolMaterial.CodMaterial" & vbCrLf & _
           "                       FROM " & _Link_DevizArticol & " AS Link_DevizArticol" & vbCrLf & _
           "                               INNER JOIN " & _PrfLkTbMainInv & "Link_ArticolMaterial AS Link_ArticolMaterial" & vbCrLf & _
           "                                    ON Link_DevizArticol.CodArticol = Link_ArticolMaterial.CodArticol" & vbCrLf & _
           "                       GROUP BY " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
           "                           Link_DevizArticol.CodDeviz, Link_ArticolMaterial.CodMaterial" & vbCrLf & _
           "                     UNION" & vbCrLf & _
           "                       SELECT " & IIf(_decont, "Link_DevizMaterial.codDecont, ", "").ToString & vbCrLf & _
           "                           Link_DevizMaterial.codDeviz, Link_DevizMaterial.codMaterial" & vbCrLf & _
           "                       FROM " & _Link_DevizMaterial & " AS Link_DevizMaterial" & vbCrLf & _
           "                       GROUP BY " & IIf(_decont, "Link_DevizMaterial.codDecont, ", "").ToString & vbCrLf & _
           "                           Link_DevizMaterial.codDeviz, Link_DevizMaterial.codMaterial" & vbCrLf & _
           "                   ) AS MaterialeDeviz" & vbCrLf & _
           "                        ON MatTehn.codMaterial = MaterialeDeviz.CodMaterial" & vbCrLf & _
           "               ) LEFT JOIN " & _LINK_DevizPretMaterialOferta & " AS Lk_Dev_PrMatOf" & vbCrLf & _
           "                     ON (MaterialeDeviz.CodMaterial = Lk_Dev_PrMatOf.CodMaterial)" & vbCrLf & _
           "                    AND (MaterialeDeviz.Cod" & IIf(_decont, "Decont", "Deviz").ToString & " = Lk_Dev_PrMatOf.Cod" & IIf(_decont, "Decont", "Deviz").ToString & ")" & vbCrLf & _
           "           ) LEFT JOIN " & _PrfLkTbMainInv & "PretMaterialOferta AS PrMatOf" & vbCrLf & _
           "                 ON Lk_Dev_PrMatOf.CodPretMaterialOferta = PrMatOf.codPretMaterialOferta" & vbCrLf & _
           "       " & IIf(_decont, ") LEFT JOIN " & vbCrLf & _
           "           (" & vbCrLf & _
           "               SELECT codDecont, codDeviz, codSursa, Tip " & vbCrLf & _
           "               FROM ResursaDecont " & vbCrLf & _
           "               WHERE Tip=4" & vbCrLf & _
           "           ) AS RD" & vbCrLf & _
           "                ON (MaterialeDeviz.CodMaterial = RD.codSursa)" & vbCrLf & _
           "               AND (MaterialeDeviz.codDeviz = RD.codDeviz) " & vbCrLf & _
           "               AND (MaterialeDeviz.codDecont = RD.codDecont)", "").ToString & vbCrLf & _
           "   WHERE MatTehn.Denumire Like 'Transp%'" & IIf(_decont, vbCrLf & _
           "       AND RD.Tip Is Null", "").ToString & vbCrLf & _
           "   GROUP BY MaterialeDeviz.codDeviz, MaterialeDeviz.CodMaterial " & IIf(_decont, ", MaterialeDeviz.codDecont", "").ToString
        ' As in the material step, grouping with First keeps one row per estimate and material
        ' even when several price links match, taking the first-read price.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled


        ' Opens the list step, the last insert before the method reports success.
        If RaporteazaProgres("Import Liste...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Lists (Tip 5) come only through articles (Link_ArticolMaterial.CodLista), never from a
        ' direct estimate link. A Null CodLista forms its own group, which the INNER JOIN to Lista
        ' then drops, as it does any code with no Lista row. codResursa = CodLista + 5e8, so list
        ' 7 becomes 500000007. No price table is joined: UM is an empty string, and
        ' IndexPretReferinta and codPretSursa are the literal 0.
        _sqls = "INSERT INTO " & _Resursa & vbCrLf & _
           "   SELECT " & IIf(_decont, "ListeDeviz.codDecont, ", "").ToString & vbCrLf & _
           "           ListeDeviz.codDeviz, ListeDeviz.CodLista+5e8 AS codResursa," & vbCrLf & _
           "           ListeDeviz.CodLista AS codSursa, 5 AS Tip," & vbCrLf & _
           "           Lista.Simbol AS Simbol, Lista.Denumire AS Denumire, '' AS UM, 0 AS IndexPretReferinta, 0 AS codPretSursa " & vbCrLf & _
           "   FROM " & vbCrLf & _
           "       " & IIf(_decont, "(", "").ToString & _PrfLkTbMainInv & "Lista AS Lista INNER JOIN " & vbCrLf & _
           "           (" & vbCrLf & _
           "               SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
           "                   Link_DevizArticol.CodDeviz, Link_ArticolMaterial.CodLista" & vbCrLf & _
           "               FROM " & _Link_DevizArticol & " AS Link_DevizArticol" & vbCrLf & _
           "                   INNER JOIN " & _PrfLkTbMainInv & "Link_ArticolMaterial AS Link_ArticolMaterial" & vbCrLf & _
           "                        ON Link_DevizArticol.CodArticol = Link_ArticolMaterial.CodArticol" & vbCrLf & _
           "               GROUP BY " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
           "                   Link_DevizArticol.CodDeviz, Link_ArticolMaterial.CodLista" & vbCrLf & _
           "           ) AS ListeDeviz" & vbCrLf & _
           "                ON ListeDeviz.codLista = Lista.codLista" & vbCrLf & _
           "       " & IIf(_decont, ") LEFT JOIN " & vbCrLf & _
           "           (" & vbCrLf & _
           "               SELECT codDecont, codDeviz, codSursa, Tip " & vbCrLf & _
           "               FROM ResursaDecont " & vbCrLf & _
           "               WHERE Tip=5" & vbCrLf & _
           "           ) AS RD" & vbCrLf & _
           "                ON (ListeDeviz.CodLista = RD.codSursa)" & vbCrLf & _
           "               AND (ListeDeviz.codDeviz = RD.codDeviz) " & vbCrLf & _
           "               AND (ListeDeviz.codDecont = RD.codDecont)", "").ToString & _
           IIf(_decont, vbCrLf & "   WHERE RD.Tip Is Null", "").ToString
        ' Runs the list insert; in decont mode, lists already recorded in ResursaDecont with Tip=5
        ' for the same estimate and decont are filtered out by the RD test.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled


        ' Reached only when no progress report answered Cancelled, which tells the caller to go on
        ' with its own next step.
        Return tipRaportareProgres.Continuare
    End Function

#End Region

End Class
