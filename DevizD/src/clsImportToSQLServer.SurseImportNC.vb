' Copies source tables, reached through the _PrfLkTbMainSurse name prefix, into the working tables
' on the same OLE DB connection. It covers composite norms, equipment with prices, lists and
' technical sheets, and recapitulations with their indices. Each import method runs a fixed series
' of INSERT statements, mostly INSERT ... SELECT, through utilDBMSAccess.ExecuteNonQuery. They
' share the instance fields _sqls and _rezultatAccess, so two imports must not run at once on one
' instance. Every step is wrapped by RaporteazaProgres start and end reports, and a Cancelled
' answer returns at once without undoing what the method already ran. Parent rows such as
' collections, categories, the norm chain, equipment and sheets are inserted before the rows that
' refer to them by code.
Imports GarneTo.Utilitare
Imports System.Data.OleDb

Partial Public Class clsImportToSQLServer

#Region "Import Norme Compuse"

    ''' <summary>
    ''' Imports composite norms and their variant, material, labour, machinery and transport links.
    ''' Each step is bracketed by a start and an end progress report. Cancellation is seen only at
    ''' those reports, so a statement already sent has run before Cancelled is returned.
    ''' </summary>
    Private Function SurseImportNC(ByRef cnnDBSurse As OleDbConnection) As tipRaportareProgres
        ' The three inserts build one indicator, chapter and article chain that becomes the parent
        ' of every imported composite norm. Each code is used as the key of its row and as the
        ' parent key of the next insert, so the order must stay indicator, then chapter, then
        ' article.
        Dim codIndicator As Long = getCodAccess("codIndicator", "Indicatoare", cnnDBSurse)
        ' The indicator is placed in collection 1 with a NULL symbol and BifaFiltru set to true,
        ' and it carries the fixed name 'Norme compuse' like the chapter and article below.
        _sqls = "INSERT INTO Indicatoare (codIndicator, codColectie, Simbol, Denumire, BifaFiltru) " & vbCrLf & _
                 "VALUES (" & codIndicator & ", 1, NULL, 'Norme compuse', true)"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Dim codCapitol As Long = getCodAccess("codCapitol", "Capitole", cnnDBSurse)
        ' The chapter row points back to the indicator inserted just above, so getCodAccess for
        ' Capitole can run only after that insert has gone through.
        _sqls = "INSERT INTO Capitole (codCapitol, codIndicator, Simbol, Denumire)" & vbCrLf & _
                "VALUES (" & codCapitol & ", " & codIndicator & ", NULL, 'Norme compuse')"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Dim codArticol As Long = getCodAccess("codArticol", "Articole", cnnDBSurse)
        ' The article row closes the chain. Its codArticol is the value concatenated into the
        ' NormaCompusa SELECT further down.
        _sqls = "INSERT INTO Articole (codArticol, codCapitol, Simbol, Denumire) " & vbCrLf & _
                "VALUES (" & codArticol & ", " & codCapitol & ", NULL, 'Norme compuse')"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        ' The indicator, chapter and article rows are inserted before this first progress check. A
        ' cancel here returns after they were written.
        If RaporteazaProgres("Import NC.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        ' Every norm is attached to the single codArticol created above. NC.CodNC is kept as
        ' codNormaCompusa, which lets the link inserts below reuse the source CodNC unchanged.
        ' INSERT without a column list relies on the SELECT columns following the target table's
        ' column order. The same holds for every INSERT ... SELECT in this file.
        _sqls = "INSERT INTO NormaCompusa" & vbCrLf & _
                "    SELECT NC.CodNC AS codNormaCompusa, NC.Denumire, NC.Simbol, NC.UmNC AS UM, " & _
                codArticol & " AS codArticol" & vbCrLf & _
                "    FROM " & _PrfLkTbMainSurse & "NC AS NC"
        ' Every source norm is copied with no join or filter, so a norm that has no links of any
        ' kind still gets a NormaCompusa row.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        If RaporteazaProgres("Import Variante NC.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        ' The inner joins drop link rows whose Cod matches no variant or whose CodNC matches no
        ' norm.
        _sqls = "INSERT INTO Link_NormaCompusa_Variante" & vbCrLf & _
                "    SELECT NC.CodNC AS codNormaCompusa, Link_ncArt.Pozitie, VarianteB.codVarianta, Link_ncArt.Cantitate" & vbCrLf & _
                "    FROM (" & _PrfLkTbMainSurse & "NC AS NC INNER JOIN " & _PrfLkTbMainSurse & "Link_ncArt AS Link_ncArt ON NC.CodNC = Link_ncArt.CodNC) INNER JOIN " & vbCrLf & _
                "        " & _PrfLkTbMainSurse & "VarianteB AS VarianteB ON Link_ncArt.Cod = VarianteB.codVarianta"
        ' There is no GROUP BY here, so duplicate link rows in the source are copied as
        ' duplicates, unlike the grouped equipment links later in this file.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If RaporteazaProgres("Import Materiale NC.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        ' Only TipResursa = 1 rows count as materials here. The same link table is split again by
        ' resource type in the transport step.
        _sqls = "INSERT INTO Link_NormaCompusa_Material" & vbCrLf & _
                "    SELECT NC.CodNC AS codNormaCompusa, Link_ncMat.Pozitie, MaterialTehnologic.codMaterial, Link_ncMat.Cantitate" & vbCrLf & _
                "    FROM " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic INNER JOIN (" & _PrfLkTbMainSurse & "NC AS NC INNER JOIN " & _PrfLkTbMainSurse & "Link_ncMat " & vbCrLf & _
                "        AS Link_ncMat ON NC.CodNC = Link_ncMat.CodNC) ON MaterialTehnologic.codMaterial = Link_ncMat.Cod" & vbCrLf & _
                "    WHERE (((MaterialTehnologic.TipResursa)=1))"
        ' A material link whose Cod has no MaterialTehnologic entry is dropped by the inner join,
        ' whatever its resource type would have been.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If RaporteazaProgres("Import Manopera NC.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        ' Labour links whose Cod matches no Manopera row are not imported.
        _sqls = "INSERT INTO Link_NormaCompusa_Manopera" & vbCrLf & _
                "    SELECT NC.CodNC AS codNormaCompusa, Link_ncMan.Pozitie, Manopera.codManopera, Link_ncMan.Cantitate" & vbCrLf & _
                "    FROM (" & _PrfLkTbMainSurse & "NC AS NC INNER JOIN " & _PrfLkTbMainSurse & "Link_ncMan AS Link_ncMan ON NC.CodNC = Link_ncMan.CodNC) " & vbCrLf & _
                "        INNER JOIN " & _PrfLkTbMainSurse & "Manopera AS Manopera ON Link_ncMan.Cod = Manopera.codManopera"
        ' Like the other link steps, this writes norm code, position, resource code and quantity
        ' in that order. Pozitie and Cantitate are copied without change.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If


        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If RaporteazaProgres("Import Utilaj NC.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        ' Machinery links whose Cod matches no Utilaj row are not imported.
        _sqls = "INSERT INTO Link_NormaCompusa_Utilaj" & vbCrLf & _
                "    SELECT NC.CodNC AS codNormaCompusa, Link_ncUt.Pozitie, Utilaj.codUtilaj, Link_ncUt.Cantitate" & vbCrLf & _
                "    FROM " & _PrfLkTbMainSurse & "Utilaj AS Utilaj INNER JOIN (" & _PrfLkTbMainSurse & "NC AS NC INNER JOIN " & _PrfLkTbMainSurse & "Link_ncUt AS Link_ncUt " & vbCrLf & _
                "        ON NC.CodNC = Link_ncUt.CodNC) ON Utilaj.codUtilaj = Link_ncUt.Cod"
        ' The join nesting differs from the labour step, but both are inner joins. Machinery links
        ' are kept only when both the norm and the machine exist in the source.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If


        '''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If RaporteazaProgres("Import Transport NC.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        ' This reads the same Link_ncMat rows as the materials step, but keeps only TipResursa = 4
        ' and stores codMaterial as codTransport. Material links whose resource type is neither 1
        ' nor 4 end up in neither table.
        _sqls = "INSERT INTO Link_NormaCompusa_Transport" & vbCrLf & _
                "    SELECT NC.CodNC AS codNormaCompusa, Link_ncMat.Pozitie, MaterialTehnologic.codMaterial AS codTransport, Link_ncMat.Cantitate" & vbCrLf & _
                "    FROM " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic INNER JOIN (" & _PrfLkTbMainSurse & "NC AS NC INNER JOIN " & _PrfLkTbMainSurse & "Link_ncMat " & vbCrLf & _
                "        AS Link_ncMat ON NC.CodNC = Link_ncMat.CodNC) ON MaterialTehnologic.codMaterial = Link_ncMat.Cod" & vbCrLf & _
                "    WHERE (((MaterialTehnologic.TipResursa)=4))"
        ' For a given Link_ncMat row, at most one of the materials and transport statements can
        ' pick it up, because the two WHERE filters do not overlap.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        ' Continuare is returned only after all six steps ran without a cancel.
        Return clsImportToSQLServer.tipRaportareProgres.Continuare
    End Function

#End Region


#Region "Import Deviz General"
    ''' <summary>
    ''' Runs no statement and makes no progress report. It returns Continuare at once without using
    ''' cnnDBSurse.
    ''' </summary>
    Private Function SurseImportDG(ByVal cnnDBSurse As OleDbConnection) As clsImportToSQLServer.tipRaportareProgres

        Return clsImportToSQLServer.tipRaportareProgres.Continuare
    End Function
#End Region


#Region "Import Echipamente"
    ''' <summary>
    ''' Order matters here. Equipment and prices are inserted before the list links that refer to
    ''' them, and sheets are inserted before the equipment-sheet links.
    ''' </summary>
    Private Function SurseImportaEchipamente(ByRef cnnDBSurse As OleDbConnection) As tipRaportareProgres


        If RaporteazaProgres("Import Echipamente.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If
        '   pas1:	INSERT  tb:Echipamente => Select of tb:Echipamente
        _sqls = "INSERT INTO Echipamente" & vbCrLf & _
                "    SELECT Echipamente.codEchipament, Echipamente.Denumire, Echipamente.codEx AS Simbol, Echipamente.UM" & vbCrLf & _
                "    FROM " & _PrfLkTbMainSurse & "Echipamente AS Echipamente"
        ' Every source equipment row is copied with no filter, and codEx is stored in the Simbol
        ' column.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If


        '---------------------------------------------------
        If RaporteazaProgres("Import Pret Echipamente.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If
        '   pas1:	INSERT  tb:PretEchipament => Select of tb:Echipamente
        _sqls = "INSERT INTO PretEchipament" & vbCrLf & _
                "   SELECT PretEchipament.codPretEchipament, PretEchipament.codEchipament, PretEchipament.codFurnizor AS codPartener, " & vbCrLf & _
                "       PretEchipament.Pret, PretEchipament.Moneda, PretEchipament.Data" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Echipamente AS Echipamente INNER JOIN " & vbCrLf & _
                "       " & _PrfLkTbMainSurse & "PretEchipament AS PretEchipament ON Echipamente.codEchipament = PretEchipament.codEchipament" & vbCrLf & _
                "    " & vbCrLf & _
                "    "
        ' The inner join with Echipamente drops prices whose codEchipament has no equipment row,
        ' so only prices for equipment copied in the previous step are kept. codFurnizor is stored
        ' as codPartener.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If


        '---------------------------------------------------
        If RaporteazaProgres("Import Lista Echipamente.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If
        '   pas1:	INSERT  tb:ListaEchipamente => Select of tb:ListaEchipamente
        _sqls = "INSERT INTO ListaEchipamente" & vbCrLf & _
                "    SELECT ListaEchipamente.codListaEchipament, ListaEchipamente.Denumire" & vbCrLf & _
                "    FROM " & _PrfLkTbMainSurse & "ListaEchipamente AS ListaEchipamente"
        ' Lists are copied whole, with only code and name, before the links that point to them.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If


        '---------------------------------------------------
        If RaporteazaProgres("Import Legatura ListeEchipamente-Echipemente.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If
        '   pas1:	INSERT  tb:Link_ListaEchipamente_Echipamente => Select of tb:ListaEchipamente, tb:PretEchipament, tb:LinkEchipamenteLista, tb:Echipamente
        '          GROUP BY LinkEchipamenteLista.codPretEchipament, LinkEchipamenteLista.codListaEchipament
        '----------------------------------------------------------
        _sqls = "INSERT INTO Link_ListaEchipamente_Echipamente" & vbCrLf & _
                "   SELECT LinkEchipamenteLista.codPretEchipament, LinkEchipamenteLista.codListaEchipament, " & vbCrLf & _
                "       First(LinkEchipamenteLista.Cantitate) AS Cantitate, First(LinkEchipamenteLista.Pozitie) AS Pozitie, " & vbCrLf & _
                "       First(LinkEchipamenteLista.Piese) AS Piese, First(LinkEchipamenteLista.TipValoarePiese) AS TipValoarePiese, " & vbCrLf & _
                "       First(LinkEchipamenteLista.Transport) AS Transport, First(LinkEchipamenteLista.TipValoareTransport) AS TipValoareTransport, " & vbCrLf & _
                "       First(LinkEchipamenteLista.EchipamentBeneficiar) AS EchipamentBeneficiar" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "ListaEchipamente AS ListaEchipamente INNER JOIN ((" & _PrfLkTbMainSurse & "PretEchipament AS PretEchipament INNER JOIN " & vbCrLf & _
                "       " & _PrfLkTbMainSurse & "LinkEchipamenteLista AS LinkEchipamenteLista ON PretEchipament.codPretEchipament = LinkEchipamenteLista.codPretEchipament) " & vbCrLf & _
                "       INNER JOIN " & _PrfLkTbMainSurse & "Echipamente AS Echipamente ON PretEchipament.codEchipament = Echipamente.codEchipament) " & vbCrLf & _
                "       ON ListaEchipamente.codListaEchipament = LinkEchipamenteLista.codListaEchipament" & vbCrLf & _
                "   GROUP BY LinkEchipamenteLista.codPretEchipament, LinkEchipamenteLista.codListaEchipament"
        ' List entries refer to a price code, not directly to an equipment code. Grouping by price
        ' and list code makes one row per pair. If the source holds two link rows for price 7 in
        ' list 3, only one row is inserted. Each of its other columns is taken by First from
        ' whichever row Access reads first in that group. The inner joins drop links whose price,
        ' list or equipment is absent from the source.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        '---------------------------------------------------
        If RaporteazaProgres("Import Fisa Tehnica.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If
        ' Collection 1 is hard-coded. The FisaTehnica insert below writes 1 AS codColectie, so
        ' this row must be inserted first and keep the same code.
        _sqls = "INSERT INTO ColectiiFise (codColectie, Denumire)" & vbCrLf & _
        "VALUES (1,'Fise WDD')"
        ' The collection is inserted once per run with the fixed code 1. A second run against a
        ' table that already holds code 1 would fail on this insert if the key is enforced.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        _sqls = "INSERT INTO FisaTehnica" & vbCrLf & _
                "    SELECT FisaTehnica.codFisaTehnica, 1 AS codColectie, FisaTehnica.Denumire, FisaTehnica.Parametrii, FisaTehnica.Specificatii, " & vbCrLf & _
                "        FisaTehnica.ConditiiS, FisaTehnica.ConditiiG, FisaTehnica.Alte, FisaTehnica.ParametriiPr, " & vbCrLf & _
                "        FisaTehnica.SpecificatiiPr, FisaTehnica.ConditiiSPr, FisaTehnica.ConditiiGPr, FisaTehnica.AltePr" & vbCrLf & _
                "    FROM " & _PrfLkTbMainSurse & "FisaTehnica AS FisaTehnica"
        ' Every sheet is put in collection 1 and keeps its source codFisaTehnica, which the
        ' equipment-sheet link step joins on. The Pr columns are copied alongside their plain
        ' counterparts.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        '-----------------------------------------------
        If RaporteazaProgres("Import legatura FisaTehnica-Echipament.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        '------------------------------------------------------
        '   pas1:	INSERT  tb:Link_Echipamente_FisaTehnica => Select of tb:FisaTehnica, tb:Echipamente
        '          GROUP BY Echipamente.codEchipament
        _sqls = "INSERT INTO Link_Echipamente_FisaTehnica" & vbCrLf & _
                "   SELECT Echipamente.codEchipament, First(Echipamente.codFisaTehnica) AS codFisaTehnica" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Echipamente AS Echipamente INNER JOIN " & _PrfLkTbMainSurse & "FisaTehnica AS FisaTehnica ON " & vbCrLf & _
                "       Echipamente.codFisaTehnica = FisaTehnica.codFisaTehnica" & vbCrLf & _
                "   GROUP BY Echipamente.codEchipament"
        ' Each equipment row yields at most one link, taking its own codFisaTehnica. If that code
        ' is NULL or matches no sheet, the inner join leaves that equipment without a link.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If


        ' Continuare is returned only after all six equipment steps ran without a cancel.
        Return clsImportToSQLServer.tipRaportareProgres.Continuare


    End Function
#End Region


#Region "Import Recapitulatii"
    ''' <summary>
    ''' Categories and collections are created before recapitulations and indices, which refer to
    ''' them by code.
    ''' </summary>
    Private Function SurseImportaRecap(ByRef cnnDBSurse As OleDbConnection) As clsImportToSQLServer.tipRaportareProgres


        If RaporteazaProgres("Adaugare categorii recapitulatii", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If
        '   adaugam niste categorii standard
        Dim liSql As New List(Of String)
        ' Codes 1 to 4 are the targets of Tip + 1 in the IndiciRecapitulatii step, so a source Tip
        ' of 0 to 3 lands in one of these categories. The codes here and that formula must change
        ' together.
        liSql.Add(getSqlInsertCategoriiIndici(1, "Nivel 1 – Cheltuieli directe"))
        liSql.Add(getSqlInsertCategoriiIndici(2, "Nivel 2 – Cheltuieli indirecte"))
        liSql.Add(getSqlInsertCategoriiIndici(3, "Nivel 3 – Beneficiu "))
        liSql.Add(getSqlInsertCategoriiIndici(4, "Diverse cheltueli"))
        ' The four inserts run back to back with no cancel check between them, and their results
        ' are not stored.
        For Each sql As String In liSql
            utilDBMSAccess.ExecuteNonQuery(sql, cnnDBSurse)
        Next

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Adaugare colectie implicita recapitulatie", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If
        '   adaugam colectiile implicite de recapitulatii
        _sqls = "INSERT INTO ColectiiRecapitulatii ( codColectie, Denumire )" & vbCrLf & _
        "VALUES (1, 'Exemple')"
        ' Collection 1 receives every imported recapitulation in the step below. No statement in
        ' this method fills collection 2.
        utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        _sqls = "INSERT INTO ColectiiRecapitulatii ( codColectie, Denumire )" & vbCrLf & _
        "VALUES (2, 'Recapitulatii proprii')"
        utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)


        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If


        '---------------------------------------------------
        If RaporteazaProgres("Import Recapitulatii.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If
        '   pas1:	INSERT  tb:Recapitulatii => Select of tb:Recapitulatii
        _sqls = "INSERT INTO Recapitulatii" & vbCrLf & _
                "   SELECT Recapitulatii.CodRecapitulatie, 1 AS codColectie, Recapitulatii.Tip, Recapitulatii.Denumire" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Recapitulatii AS Recapitulatii"
        ' The source CodRecapitulatie is kept as the key, because the link step joins on it and
        ' copies it unchanged.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        '---------------------------------------------------
        If RaporteazaProgres("Import IndiciRecapitulatii.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If
        '   pas1:	INSERT  tb:IndiciRecapitulatii => Select of tb:Indici
        _sqls = "INSERT INTO IndiciRecapitulatii" & vbCrLf & _
                "   SELECT Indici.CodIndice, Indici.Aplicat, Indici.Tip, Indici.Denumire, (Indici.Tip + 1) AS codCategorie" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Indici AS Indici" & vbCrLf & _
                "   " & vbCrLf & _
                "   "
        ' codCategorie is computed, not read. Tip 0 gives category 1 and Tip 2 gives category 3,
        ' matching the four standard categories added at the start of this method.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If


        '-----------------------------------------------
        If RaporteazaProgres("Import Link_Recapitulatii_IndiciRecapitulatii.....", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Inceput) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If
        '   pas1:	INSERT  tb:Link_Recapitulatii_IndiciRecapitulatii => Select of tb:Indici, tb:LinkRecapitulatiiIndici, tb:Recapitulatii
        _sqls = "INSERT INTO Link_Recapitulatii_IndiciRecapitulatii" & vbCrLf & _
                "   SELECT LinkRecapitulatiiIndici.CodRecapitulatie, LinkRecapitulatiiIndici.CodIndice, " & vbCrLf & _
                "       IIF(LinkRecapitulatiiIndici.TipValoare='%', 100.0, IIF(InStr(Indici.Aplicat,'5')<>0, 1000, 1.0)) * LinkRecapitulatiiIndici.Valoare AS Valoare, " & vbCrLf & _
                "       IIF(LinkRecapitulatiiIndici.Pozitie=0, (1+Indici.Tip)*100, LinkRecapitulatiiIndici.Pozitie) AS Pozitie, " & vbCrLf & _
                "       LinkRecapitulatiiIndici.TipValoare" & vbCrLf & _
                "   FROM (" & _PrfLkTbMainSurse & "Indici AS Indici INNER JOIN " & _PrfLkTbMainSurse & "LinkRecapitulatiiIndici AS LinkRecapitulatiiIndici ON " & vbCrLf & _
                "       Indici.CodIndice = LinkRecapitulatiiIndici.CodIndice) INNER JOIN " & _PrfLkTbMainSurse & "Recapitulatii AS Recapitulatii ON " & vbCrLf & _
                "       LinkRecapitulatiiIndici.CodRecapitulatie = Recapitulatii.CodRecapitulatie"
        ' Valoare is scaled. A '%' value is multiplied by 100.0, so 0.05 becomes 5. Otherwise, if
        ' the index's Aplicat contains the character 5, the value is multiplied by 1000, so 0.2
        ' becomes 200. Any other value is multiplied by 1.0. A zero Pozitie is replaced by (1 +
        ' Tip) * 100, so an index of Tip 2 gets position 300, while nonzero positions are kept.
        ' Links whose index or recapitulation is missing are dropped by the joins.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", clsImportToSQLServer.tipRaporteazaProgres.PasIntermediar_Sfarsit) = clsImportToSQLServer.tipRaportareProgres.Cancelled Then
            Return clsImportToSQLServer.tipRaportareProgres.Cancelled
        End If

        ' Continuare is returned only when the categories, collections, recapitulations, indices
        ' and links all passed their progress checks.
        Return clsImportToSQLServer.tipRaportareProgres.Continuare

    End Function


    ''' <summary>
    ''' Builds one CategoriiIndici insert. codCategorie is concatenated as a number. Denumire is
    ''' placed between single quotes after passing through utilDB.OptimizareStrForSql.
    ''' </summary>
    Private Function getSqlInsertCategoriiIndici(ByVal codCategorie As Long, ByVal Denumire As String) As String
        Dim ssql As String
        ' The statement is spread over three lines with vbCrLf. Only the VALUES part changes
        ' between calls: the numeric code, then the processed name inside quotes.
        ssql = "INSERT INTO CategoriiIndici" & vbCrLf & _
"                      (codCategorie, Denumire)" & vbCrLf & _
"VALUES     (" & codCategorie & ",'" & utilDB.OptimizareStrForSql(Denumire, True) & "')"
        Return ssql
    End Function

#End Region


End Class
