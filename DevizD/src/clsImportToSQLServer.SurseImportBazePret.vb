' Copies price-base data from a source Access database, reached through the same OleDb connection
' and named with the _PrfLkTbMainSurse prefix, into this database's price-base tables. It runs
' five INSERT...SELECT statements in a fixed order: the price bases themselves, then their links
' to materials, labour, equipment and transport. Each statement is built in the shared field _sqls
' and its result goes into _rezultatAccess, which every later step overwrites. Progress is
' reported before and after each step, and a Cancelled answer stops the sequence at once.
Option Compare Text

Partial Public Class clsImportToSQLServer

#Region " Private Fields "

#End Region

#Region " Table Import Functions "

    ''' <summary>
    ''' Returns Continuare only when all five inserts and their progress reports have gone through.
    ''' It returns Cancelled from whichever report first answers Cancelled, and the remaining
    ''' statements are then not run.
    ''' </summary>
    Private Function SurseImportBazePret(ByRef cnnDBSurse As System.Data.OleDb.OleDbConnection) As tipRaportareProgres
        ' Each step sits between a PasIntermediar_Inceput report and a PasIntermediar_Sfarsit
        ' report. A Cancelled answer from either report ends the method.
        If RaporteazaProgres("Import baza de pret.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' Price bases are copied first. The later link inserts take their codBazaPret values from
        ' this same source Bp table, through joins on codBp.
        _sqls = "INSERT INTO BazaPret" & vbCrLf & _
                "   SELECT Bp.codBp AS codBazaPret, Bp.Denumire" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Bp AS Bp" & vbCrLf
        _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled


        If RaporteazaProgres("Import baza de pret Materiale.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' A link row survives the joins only if its price belongs to a material offer tied to that
        ' same technological material through LinkOfertaTehnologic, and its price code already
        ' exists in the unprefixed local PretMaterialOferta (alias PMO). TipResursa=1 limits the
        ' rows to one resource type. GROUP BY on base and material leaves one row per pair, and
        ' First picks one price code from that group. For example, if base 3 lists material 7 with
        ' prices 10 and 11, one row for (3, 7) is inserted with either 10 or 11. NOW() stamps
        ' every row with the import time.
        _sqls = "INSERT INTO Link_BazaPret_Material" & vbCrLf & _
                "   SELECT BpLkPrMat.codBp AS codBazaPret, BpLkPrMat.codMat AS codMaterial, First(BpLkPrMat.codPrMat) AS codPretMaterialOferta, NOW() AS DataSetarePret " & vbCrLf & _
                "   FROM " & vbCrLf & _
                "        (" & vbCrLf & _
                "            (" & vbCrLf & _
                "                (" & vbCrLf & _
                "                    (" & _PrfLkTbMainSurse & "BpLkPrMat AS BpLkPrMat " & vbCrLf & _
                "                            INNER JOIN " & _PrfLkTbMainSurse & "Bp AS Bp" & vbCrLf & _
                "                                 ON BpLkPrMat.codBp = Bp.codBp" & vbCrLf & _
                "                    ) INNER JOIN " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf & _
                "                         ON BpLkPrMat.codMat = MaterialTehnologic.codMaterial" & vbCrLf & _
                "                ) INNER JOIN " & _PrfLkTbMainSurse & "PretMaterialOferta AS PretMaterialOferta" & vbCrLf & _
                "                     ON BpLkPrMat.codPrMat = PretMaterialOferta.codPretMaterialOferta" & vbCrLf & _
                "            ) INNER JOIN " & _PrfLkTbMainSurse & "LinkOfertaTehnologic AS LinkOfertaTehnologic" & vbCrLf & _
                "                 ON (PretMaterialOferta.codMaterialOferta = LinkOfertaTehnologic.codMaterialOferta)" & vbCrLf & _
                "                AND (MaterialTehnologic.codMaterial = LinkOfertaTehnologic.codMaterial)" & vbCrLf & _
                "        ) INNER JOIN PretMaterialOferta PMO" & vbCrLf & _
                "             ON PMO.codPretMaterialOferta = PretMaterialOferta.codPretMaterialOferta" & vbCrLf & _
                "   WHERE (((MaterialTehnologic.TipResursa)=1))" & vbCrLf & _
                "   GROUP BY BpLkPrMat.codBp, BpLkPrMat.codMat"
        _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled


        If RaporteazaProgres("Import baza de pret Manopera.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' There is no resource-type filter here. Rows are grouped by base and by
        ' PretManopera.codManopera, not by the price code. So two labour prices for the same
        ' labour under one base collapse into one row, and First keeps one of their codes.
        _sqls = "INSERT INTO Link_BazaPret_Manopera" & vbCrLf & _
                "   SELECT BpLkPrMan.codBp AS codBazaPret, PretManopera.codManopera, First(BpLkPrMan.codPrMan) AS codPretManopera, NOW() AS DataSetarePret " & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "PretManopera AS PretManopera INNER JOIN (" & _PrfLkTbMainSurse & "Bp AS Bp INNER JOIN " & _PrfLkTbMainSurse & "BpLkPrMan AS BpLkPrMan ON Bp.codBp = BpLkPrMan.codBp) ON PretManopera.codPretManopera = BpLkPrMan.codPrMan" & vbCrLf & _
                "   GROUP BY BpLkPrMan.codBp, PretManopera.codManopera"
        _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        If RaporteazaProgres("Import baza de pret Utilaj.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' This follows the labour pattern. Link rows are joined to Bp and the source PretUtilaj,
        ' then grouped per base and equipment, and First keeps one price code per pair.
        _sqls = "INSERT INTO Link_BazaPret_Utilaj" & vbCrLf & _
                "   SELECT BpLkPrUt.codBp AS codBazaPret, PretUtilaj.codUtilaj, First(BpLkPrUt.codPrUt) AS codPretUtilaj, NOW() AS DataSetarePret " & vbCrLf & _
                "   FROM (" & _PrfLkTbMainSurse & "Bp AS Bp INNER JOIN " & _PrfLkTbMainSurse & "BpLkPrUt AS BpLkPrUt ON Bp.codBp = BpLkPrUt.codBp) INNER JOIN " & _PrfLkTbMainSurse & "PretUtilaj AS PretUtilaj ON BpLkPrUt.codPrUt = PretUtilaj.codPretUtilaj" & vbCrLf & _
                "   GROUP BY BpLkPrUt.codBp, PretUtilaj.codUtilaj"
        _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        If RaporteazaProgres("Import baza de pret Transport.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' Transport reads the same BpLkPrMat links as materials, but keeps only TipResursa=4. It
        ' also requires a row in the unprefixed local PretTransport whose codPretTransport equals
        ' the offer price code and whose codTransport equals the material code. As a result, the
        ' material code is inserted as codTransport.
        _sqls = "INSERT INTO Link_BazaPret_Transport" & vbCrLf & _
                "   SELECT BpLkPrMat.codBp AS codBazaPret, BpLkPrMat.codMat AS codTransport, First(BpLkPrMat.codPrMat) AS codPretTransport, NOW() AS DataSetarePret " & vbCrLf & _
                "   FROM ((((" & _PrfLkTbMainSurse & "BpLkPrMat AS BpLkPrMat INNER JOIN " & _PrfLkTbMainSurse & "Bp AS Bp ON " & vbCrLf & _
                "        BpLkPrMat.codBp = Bp.codBp) INNER JOIN " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic ON " & vbCrLf & _
                "        BpLkPrMat.codMat = MaterialTehnologic.codMaterial) INNER JOIN " & vbCrLf & _
                "        " & _PrfLkTbMainSurse & "PretMaterialOferta AS PretMaterialOferta ON " & vbCrLf & _
                "        BpLkPrMat.codPrMat = PretMaterialOferta.codPretMaterialOferta) INNER JOIN " & vbCrLf & _
                "        " & _PrfLkTbMainSurse & "LinkOfertaTehnologic AS LinkOfertaTehnologic ON " & vbCrLf & _
                "        (PretMaterialOferta.codMaterialOferta = LinkOfertaTehnologic.codMaterialOferta) AND " & vbCrLf & _
                "        (MaterialTehnologic.codMaterial = LinkOfertaTehnologic.codMaterial)) " & vbCrLf & _
                "        INNER JOIN PretTransport ON (PretMaterialOferta.codPretMaterialOferta = PretTransport.codPretTransport) AND " & vbCrLf & _
                "        (MaterialTehnologic.codMaterial = PretTransport.codTransport)" & vbCrLf & _
                "   WHERE (((MaterialTehnologic.TipResursa)=4))" & vbCrLf & _
                "   GROUP BY BpLkPrMat.codBp, BpLkPrMat.codMat"
        _rezultatAccess = GarneTo.Utilitare.utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' Reached only when no progress report was cancelled.
        Return tipRaportareProgres.Continuare
    End Function


#End Region

End Class
