' Copies deviz articles and their resource recipes, read through the Access connection
' cnnDBInvestitii, into the destination group, link and recipe tables, one Access SQL statement at
' a time. InvImportaArticole first writes article rows into the group table and links them to
' their deviz with a quantity. It then adds the material, labour, equipment and list recipes.
' Direct deviz resources then either become standalone 'D' groups, when no article holds their
' position, or are attached to the article that does. Some statements read rows written by earlier
' ones, such as the deviz link built from the article groups, so the step order matters. Table
' names, the catalog table prefix, the quantity column name and the _decont switch come from class
' fields shared across clsImportToSQLServer, and Option Compare Text makes VB string comparisons
' in the file case-insensitive.
Option Compare Text

Imports GarneTo.Utilitare

Partial Public Class clsImportToSQLServer
#Region "Invest 2010 perf17"
    ''' <summary>
    ''' Runs every import step in a fixed order and returns Cancelled as soon as any progress report
    ''' comes back Cancelled, or Continuare after the last step. Each step is bracketed by a start
    ''' report and an end report, so a cancel is noticed only between statements. Rows written by
    ''' steps that already ran are not removed by this method. The connection is passed ByRef but is
    ''' only handed to utilDBMSAccess.ExecuteNonQuery and is never reassigned here.
    ''' </summary>
    Private Function InvImportaArticole(ByRef cnnDBInvestitii As OleDb.OleDbConnection, ByVal tipImport As tipDestinatieResurse) As tipRaportareProgres
        ' Called before any SQL is built, so whatever it sets from tipImport is in place when the
        ' statements below read fields such as _GrupResursa and _Link_DevizArticol.
        setareLink_uri(tipImport)
        ' Checked before the first statement, so a cancel at this point leaves every destination
        ' table untouched by this method.
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Articole...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        '-------------------------------------------------------------------------------------------
        ' Import Articole 
        _sqls = "   INSERT INTO " & _GrupResursa & vbCrLf & _
                "   SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
                "       Link_DevizArticol.codDeviz, Link_DevizArticol.codGrupResursa AS codGrupResursa," & vbCrLf & _
                "       Link_DevizArticol.CodArticol AS codSursa, Link_DevizArticol.Pozitie AS PozitieInDeviz," & vbCrLf & _
                "       Indicatoare.Simbol & Capitole.Simbol & Articole.Simbol & VarianteB.Simbol AS Simbol, 'A' AS Tip," & vbCrLf & _
                "       Articole.Denumire & '...' & VarianteB.Denumire AS Denumire, Link_DevizArticol.DenumireAlternativa, VarianteB.Um, 1 AS Nivel" & _
                IIf(_decont, "", ", Link_DevizArticol.NotaSubsol").ToString & vbCrLf & _
                "   FROM " & _Link_DevizArticol & " AS Link_DevizArticol INNER JOIN " & vbCrLf & _
                "       (" & _PrfLkTbMainInv & "Indicatoare AS Indicatoare INNER JOIN " & vbCrLf & _
                "           (" & _PrfLkTbMainInv & "Capitole AS Capitole INNER JOIN " & vbCrLf & _
                "               (" & _PrfLkTbMainInv & "VarianteB AS VarianteB INNER JOIN " & vbCrLf & _
                "                   " & _PrfLkTbMainInv & "Articole AS Articole ON VarianteB.relArticol = Articole.codArticol" & vbCrLf & _
                "               ) ON Capitole.codCapitol = Articole.relCapitol" & vbCrLf & _
                "           ) ON Indicatoare.codIndicator = Capitole.relIndicator" & vbCrLf & _
                "       ) ON Link_DevizArticol.CodArticol = VarianteB.codVarianta" & vbCrLf & _
                vbCrLf & _
                "   WHERE Link_DevizArticol.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC)" & _
                " OR Link_DevizArticol.CodNC IS NULL"
        ' Writes one level-1 group of type 'A' for each Link_DevizArticol row whose CodArticol
        ' matches a VarianteB.codVarianta whose article, chapter and indicator all join. The inner
        ' joins drop rows that lack any link in that chain. Simbol chains the four catalog
        ' symbols, and Denumire is the article name, '...', then the variant name. The WHERE keeps
        ' rows whose CodNC is null or absent from the NC table, and the recipe and direct-resource
        ' statements below reuse that filter. Each call's result overwrites _rezultatAccess.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If
        '-------------------------------------------------------------------------------------------
        ' Import Legatura Deviz - Articol 
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Legatura Deviz-Articol", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Links each level-1 'A' group to its deviz with quantity 0, all four spor values 0, and
        ' Explicitat TRUE. NOT EXISTS skips a group already linked under the same deviz, group and
        ' position (and decont when _decont is on), so rows present before this run are not linked
        ' twice. GROUP BY folds identical group rows into a single link. The query reads all of
        ' _GrupResursa, not only the rows added just above.
        _sqls = "INSERT INTO " & _Link_Deviz_GrupResursa & vbCrLf & _
                "   SELECT " & IIf(_decont, "GR.codDecont, ", "").ToString & vbCrLf & _
                "       GR.codDeviz, GR.codGrupResursa," & vbCrLf & _
                "       GR.PozitieInDeviz, 0 AS " & _coloanaCantitate & ", " & vbCrLf & _
                "       0 AS SporMaterial, 0 AS SporManopera, 0 AS SporUtilaj, 0 AS SporTransport, TRUE AS Explicitat" & vbCrLf & _
                "   FROM " & _GrupResursa & " As GR    " & _
                "WHERE GR.Nivel=1 AND GR.Tip='A' AND NOT EXISTS " & _
                "(SELECT L.codDeviz FROM " & _Link_Deviz_GrupResursa & " L                                         " & _
                "WHERE " & IIf(_decont, "L.codDecont=GR.codDecont AND ", "").ToString & _
                "L.codDeviz=GR.codDeviz AND L.codGrupResursa=GR.codGrupResursa AND L.PozitieInDeviz= GR.PozitieInDeviz)    " & _
                "GROUP BY " & IIf(_decont, "GR.codDecont, ", "").ToString & _
                "GR.codDeviz, GR.codGrupResursa, GR.PozitieInDeviz"
        ' The quantities written here are still 0; the work-table statements that follow fill them
        ' in.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        '-------------------------------------------------------------------------------------------
        ' PachetDev  : GrupResursa.Nivel=1, GrupResursa.Tip="A", GrupResursa.Manopera=Cantitate
        ' PachetMO  :   GrupResursa.Nivel=1, GrupResursa.Tip="A", GrupResursa.Manopera=0
        '  ex. : CRVD0703 , CRVD0709 are articole duble cu pozitie in deviz identica, dar diferita in articol 
        '   -  se updateaza o singura coloana Cantitate pt fiecare articol cu max(Cantitate)
        ' selecteaza 1 cantitate pt fiecare articol
        '-------------------------------------------------------------------------------------------
        _sqls = " SELECT " & IIf(_decont, "codDecont, ", "").ToString & "codDeviz, codGrupResursa, Pozitie, MAX(Cantitate) As CantitateArt INTO _xxx_cantitateArt" & vbCrLf & _
                " FROM " & _Link_DevizArticol & vbCrLf & _
                " GROUP BY " & IIf(_decont, "codDecont, ", "").ToString & vbCrLf & _
                "            codDeviz, codGrupResursa, Pozitie"
        ' Builds the work table _xxx_cantitateArt with the largest Cantitate for each deviz, group
        ' and position of Link_DevizArticol (plus decont when _decont is on). For example, an
        ' article listed twice at position 12 of one deviz with quantities 5 and 8 yields one row
        ' with CantitateArt 8. SELECT INTO creates the table, so it must not already exist when
        ' this runs. No NC filter applies here, so a row for an excluded article simply finds no
        ' link to update.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        ' Copies CantitateArt into the quantity column of link rows matched on deviz, position and
        ' group (and decont). Only rows whose quantity is null or 0 are changed, so the zeros
        ' inserted above get the maximum while links that already carried a quantity keep it. The
        ' maxima come from a stored table rather than a GROUP BY subquery because Jet rejects an
        ' update through a join that contains an aggregate query.
        _sqls = "UPDATE " & _Link_Deviz_GrupResursa & " As LDGR INNER JOIN " & vbCrLf & _
                "   ( SELECT " & IIf(_decont, "codDecont, ", "").ToString & "codDeviz, codGrupResursa, Pozitie, CantitateArt " & vbCrLf & _
                "     FROM  _xxx_cantitateArt " & vbCrLf & _
                "    ) As LDA" & vbCrLf & _
                "    ON " & IIf(_decont, "LDGR.codDecont=LDA.codDecont AND ", "").ToString & _
                    "LDGR.codDeviz=LDA.codDeviz AND LDGR.PozitieInDeviz=LDA.Pozitie AND LDGR.codGrupResursa=LDA.codGrupResursa " & vbCrLf & _
                "   SET LDGR." & _coloanaCantitate & "=LDA.CantitateArt " & vbCrLf & _
                "   WHERE LDGR." & _coloanaCantitate & " IS NULL OR LDGR." & _coloanaCantitate & "=0"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        ' Drops the work table so the next run's SELECT INTO can create it again. No cancellation
        ' check sits between creating and dropping it, so a cancel cannot leave it behind.
        _sqls = "DROP TABLE _xxx_cantitateArt"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        '-------------------------------------------------------------------------------------------
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If
        ' A cancel here leaves the article groups and their quantified deviz links in place, but
        ' no recipe rows.
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Reteta Materiale+Transport...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        '-------------------------------------------------------------------------------------------
        ' Import Reteta Materiale 
        _sqls = "  INSERT INTO " & _Link_GrupResursa_Resursa & vbCrLf & _
                "   SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
                "       Link_DevizArticol.codDeviz, Link_DevizArticol.codGrupResursa AS codGrupResursa," & vbCrLf & _
                "       Link_DevizArticol.Pozitie AS PozitieInDeviz, Link_ArticolMaterial.CodMaterial AS codResursa," & vbCrLf & _
                "       Link_ArticolMaterial.Pozitie AS PozitieInArticol, Link_ArticolMaterial.Cantitate AS " & _coloanaCantitate & ", " & vbCrLf & _
                "       Link_ArticolMaterial.FiltruUM, Link_ArticolMaterial.FiltruResurse, Link_ArticolMaterial.PozitieImplicit, " & vbCrLf & _
                "       Link_DevizArticol.SporMat AS SporMaterial, NULL AS SporManopera, " & vbCrLf & _
                "       NULL AS SporUtilaj, Link_DevizArticol.SporMat AS SporTransport" & vbCrLf & _
                "   FROM " & _Link_DevizArticol & " AS Link_DevizArticol INNER JOIN" & vbCrLf & _
                "       " & _PrfLkTbMainInv & "Link_ArticolMaterial AS Link_ArticolMaterial" & vbCrLf & _
                "       ON Link_DevizArticol.CodArticol = Link_ArticolMaterial.CodArticol" & vbCrLf & _
                "   WHERE (Link_ArticolMaterial.codMaterial<1000 OR Link_ArticolMaterial.codMaterial>9999) " & vbCrLf & _
                "      AND (Link_DevizArticol.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & _
                       "NC) OR Link_DevizArticol.CodNC IS NULL)"
        ' Adds each material line of every article's recipe as a resource of that article's group,
        ' keyed by deviz, group and the article's position, with the catalog Pozitie as
        ' PozitieInArticol and the catalog Cantitate. Material codes from 1000 through 9999 are
        ' skipped: 999 and 10000 pass, while 1000 and 9999 do not. The direct-material statements
        ' that create 'D' groups apply the same range. codResursa stays the raw CodMaterial,
        ' SporMat feeds both SporMaterial and SporTransport, and the labour and equipment spor are
        ' NULL.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Reteta Manopera...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' The labour recipe is built like the material one, but codResursa is codManopera plus
        ' 2e8, so labour code 15 is stored as 200000015 and stays apart from raw material codes
        ' below 2e8. Only SporManopera takes the article's SporMan; the other spor values are
        ' NULL. No filter columns are copied and no code range is applied.
        _sqls = "  INSERT INTO " & _Link_GrupResursa_Resursa & vbCrLf & _
                "   SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
                "       Link_DevizArticol.codDeviz, Link_DevizArticol.codGrupResursa AS codGrupResursa," & vbCrLf & _
                "       Link_DevizArticol.Pozitie AS PozitieInDeviz, Link_ArticolManopera.codManopera+2e8 AS codResursa," & vbCrLf & _
                "       Link_ArticolManopera.Pozitie AS PozitieInArticol, Link_ArticolManopera.Cantitate AS " & _coloanaCantitate & ", " & vbCrLf & _
                "       NULL AS SporMaterial, Link_DevizArticol.SporMan AS SporManopera, " & vbCrLf & _
                "       NULL AS SporUtilaj, NULL AS SporTransport" & vbCrLf & _
                "   FROM " & _Link_DevizArticol & " AS Link_DevizArticol INNER JOIN" & vbCrLf & _
                "       " & _PrfLkTbMainInv & "Link_ArticolManopera AS Link_ArticolManopera ON" & vbCrLf & _
                "       Link_DevizArticol.CodArticol = Link_ArticolManopera.CodArticol" & vbCrLf & _
                vbCrLf & _
                "   WHERE Link_DevizArticol.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC)" & _
                    " OR Link_DevizArticol.CodNC IS NULL"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Reteta Utilaj...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' The equipment recipe is built the same way with codUtilaj plus 3e8, so code 7 becomes
        ' 300000007, and the article's SporUti goes into SporUtilaj only.
        _sqls = "  INSERT INTO " & _Link_GrupResursa_Resursa & vbCrLf & _
                "   SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
                "       Link_DevizArticol.codDeviz, Link_DevizArticol.codGrupResursa AS codGrupResursa," & vbCrLf & _
                "       Link_DevizArticol.Pozitie AS PozitieInDeviz, Link_ArticolUtilaj.codUtilaj+3e8 AS codResursa," & vbCrLf & _
                "       Link_ArticolUtilaj.Pozitie AS PozitieInArticol, Link_ArticolUtilaj.Cantitate AS " & _coloanaCantitate & ", " & vbCrLf & _
                "       NULL AS SporMaterial, NULL AS SporManopera, " & vbCrLf & _
                "       Link_DevizArticol.SporUti AS SporUtilaj, NULL AS SporTransport" & vbCrLf & _
                "   FROM " & _Link_DevizArticol & " AS Link_DevizArticol INNER JOIN " & vbCrLf & _
                "        " & _PrfLkTbMainInv & "Link_ArticolUtilaj AS Link_ArticolUtilaj" & vbCrLf & _
                "       ON Link_DevizArticol.CodArticol = Link_ArticolUtilaj.CodArticol" & vbCrLf & _
                vbCrLf & _
                "   WHERE Link_DevizArticol.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC)" & _
                    " OR Link_DevizArticol.CodNC IS NULL"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Reteta Liste...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Adds one resource per list that an article's material recipe points to, with codResursa
        ' set to codLista plus 5e8. Several recipe lines of one article may name the same list at
        ' the same PozitieInArticol. GROUP BY folds them into one row, and FIRST takes quantity,
        ' filters and default position from the first of those lines Jet reads, an order the query
        ' does not fix. No spor columns are written, and no material code range is applied.
        _sqls = "  INSERT INTO " & _Link_GrupResursa_Resursa & vbCrLf & _
                "   SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
                "       Link_DevizArticol.codDeviz, " & vbCrLf & _
                "       Link_DevizArticol.Pozitie AS PozitieInDeviz, " & vbCrLf & _
                "       Link_DevizArticol.codGrupResursa AS codGrupResursa, " & vbCrLf & _
                "       Lista.codLista+5e8 AS codResursa, " & vbCrLf & _
                "       Link_ArticolMaterial.Pozitie AS PozitieInArticol, " & vbCrLf & _
                "       FIRST(Link_ArticolMaterial.Cantitate) AS " & _coloanaCantitate & ", " & vbCrLf & _
                "       FIRST(Link_ArticolMaterial.FiltruUM) AS FiltruUM, " & vbCrLf & _
                "       FIRST(Link_ArticolMaterial.FiltruResurse) AS FiltruResurse, " & vbCrLf & _
                "       FIRST(Link_ArticolMaterial.PozitieImplicit) AS PozitieImplicit" & vbCrLf & _
                "   FROM " & _Link_DevizArticol & " AS Link_DevizArticol INNER JOIN " & vbCrLf & _
                "       (" & _PrfLkTbMainInv & "Link_ArticolMaterial AS Link_ArticolMaterial INNER JOIN " & vbCrLf & _
                "           " & _PrfLkTbMainInv & "Lista AS Lista ON Lista.codLista=Link_ArticolMaterial.codLista" & vbCrLf & _
                "       ) ON Link_DevizArticol.CodArticol = Link_ArticolMaterial.CodArticol" & vbCrLf & _
                "   WHERE Link_DevizArticol.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC)" & _
                    " OR Link_DevizArticol.CodNC IS NULL" & vbCrLf & _
                "   GROUP BY " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
                "       Link_DevizArticol.codDeviz, " & vbCrLf & _
                "       Link_DevizArticol.Pozitie, " & vbCrLf & _
                "       Link_DevizArticol.codGrupResursa, " & vbCrLf & _
                "       Lista.codLista, " & vbCrLf & _
                "       Link_ArticolMaterial.Pozitie"

        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' From here the statements read the direct deviz resources in Link_DevizMaterial,
        ' Link_DevizManopera and Link_DevizUtilaj instead of article recipes.
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Resurse Directe ca articole de deviz...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Se aloca pozitie si cod GrupResursa la Resurse Directe ce nu exista in articole.
        ' Vor aparea ca articole in deviz.
        ' aici nu se tine cont de aditional
        _sqls = "INSERT INTO " & _GrupResursa & vbCrLf & _
                "   SELECT " & IIf(_decont, "ResurseDirecte.codDecont, ", "").ToString & vbCrLf & _
                "           ResurseDirecte.codDeviz, ResurseDirecte.codResursa AS codGrupResursa," & vbCrLf & _
                "       ResurseDirecte.codResursa AS codSursa, ResurseDirecte.Pozitie AS PozitieInDeviz, ResurseDirecte.Simbol, " & vbCrLf & _
                "       1 AS Nivel, 'D' AS Tip, ResurseDirecte.Denumire, ResurseDirecte.DenumireAlternativa, ResurseDirecte.UM" & vbCrLf & _
                "   FROM" & vbCrLf & _
                "   (" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizMaterial.codDecont, ", "").ToString & vbCrLf & _
                "           Link_DevizMaterial.CodDeviz, Link_DevizMaterial.Pozitie, Link_DevizMaterial.CodMaterial+1e8 AS codResursa," & vbCrLf & _
                "           MaterialTehnologic.codEx AS Simbol, MaterialTehnologic.Denumire, Link_DevizMaterial.DenumireAlternativa, MaterialTehnologic.UM" & vbCrLf & _
                "       FROM " & _Link_DevizMaterial & " AS Link_DevizMaterial INNER JOIN " & _PrfLkTbMainInv & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf & _
                "           ON Link_DevizMaterial.CodMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
                vbCrLf & _
                "       WHERE (Link_DevizMaterial.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizMaterial.CodNC IS NULL)" & vbCrLf & _
                "            AND (Link_DevizMaterial.CodMaterial >=10000 OR Link_DevizMaterial.CodMaterial<1000)" & vbCrLf & _
                "       UNION" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizManopera.codDecont, ", "").ToString & vbCrLf & _
                "           Link_DevizManopera.CodDeviz, Link_DevizManopera.Pozitie, Link_DevizManopera.CodManopera+2e8 AS codResursa," & vbCrLf & _
                "           Manopera.codEx AS Simbol, Manopera.Denumire, Link_DevizManopera.DenumireAlternativa, Manopera.UM" & vbCrLf & _
                "       FROM " & _Link_DevizManopera & " AS Link_DevizManopera INNER JOIN " & _PrfLkTbMainInv & "Manopera AS Manopera ON" & vbCrLf & _
                "           Link_DevizManopera.CodManopera = Manopera.codManopera" & vbCrLf & _
                vbCrLf & _
                "       WHERE Link_DevizManopera.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizManopera.CodNC IS NULL" & vbCrLf & _
                "       UNION" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizUtilaj.codDecont, ", "").ToString & vbCrLf & _
                "           Link_DevizUtilaj.CodDeviz, Link_DevizUtilaj.Pozitie, Link_DevizUtilaj.CodUtilaj+3e8 AS codResursa," & vbCrLf & _
                "           Utilaj.codEx AS Simbol, Utilaj.Denumire, Link_DevizUtilaj.DenumireAlternativa, Utilaj.UM" & vbCrLf & _
                "       FROM " & _Link_DevizUtilaj & " AS Link_DevizUtilaj INNER JOIN " & _PrfLkTbMainInv & "Utilaj AS Utilaj ON" & vbCrLf & _
                "           Link_DevizUtilaj.CodUtilaj = Utilaj.codUtilaj" & vbCrLf & _
                vbCrLf & _
                "       WHERE Link_DevizUtilaj.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizUtilaj.CodNC IS NULL" & vbCrLf & _
                "   ) AS ResurseDirecte LEFT JOIN " & _Link_DevizArticol & " AS Link_DevizArticol " & vbCrLf & _
                "       ON (ResurseDirecte.Pozitie = Link_DevizArticol.Pozitie) " & vbCrLf & _
                "      AND (ResurseDirecte.CodDeviz = Link_DevizArticol.CodDeviz)" & _
                IIf(_decont, vbCrLf & "      AND (ResurseDirecte.CodDecont = Link_DevizArticol.CodDecont)", "").ToString & _
                vbCrLf & _
                "   WHERE Link_DevizArticol.CodArticol Is Null"
        ' Turns direct resources into level-1 groups of type 'D' when no Link_DevizArticol row
        ' holds the same deviz position (and decont), which is the LEFT JOIN plus CodArticol Is
        ' Null test. The UNION gathers materials (plus 1e8, with the same 1000-9999 exclusion),
        ' labour (plus 2e8) and equipment (plus 3e8) with catalog symbol, name and UM. For
        ' example, material 12345 at position 7 of deviz 3 with no article there becomes group
        ' 100012345 with codSursa 100012345. UNION drops exact duplicate rows.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' The next three statements repeat the same UNION and LEFT JOIN, so that recipe and link
        ' rows land on exactly the 'D' groups just created.
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Setez reteta Resurse Directe - articole de deviz...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        '--------------------------------------------------------------------------------------------------------------------
        ' Se aloca resursele la Resursele Directe ce nu exista in articole.
        ' Vor aparea ca articole in deviz.

        _sqls = "INSERT INTO " & _Link_GrupResursa_Resursa & vbCrLf & _
                "   SELECT " & IIf(_decont, "ResurseDirecte.codDecont, ", "").ToString & vbCrLf & _
                "       ResurseDirecte.codDeviz, ResurseDirecte.codGrupResursa, ResurseDirecte.codResursa," & vbCrLf & _
                "       ResurseDirecte.Pozitie AS PozitieInDeviz, 1 AS PozitieInArticol, 1 AS " & _coloanaCantitate & ", " & vbCrLf & _
                "       ResurseDirecte.SporMaterial, ResurseDirecte.SporManopera, " & vbCrLf & _
                "       ResurseDirecte.SporUtilaj, ResurseDirecte.SporTransport" & vbCrLf & _
                "   FROM" & vbCrLf & _
                "   (" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizMaterial.codDecont, ", "").ToString & vbCrLf & _
                "               Link_DevizMaterial.CodDeviz, Link_DevizMaterial.Pozitie, Link_DevizMaterial.CodMaterial AS codResursa," & vbCrLf & _
                "               Link_DevizMaterial.CodMaterial+1e8 AS codGrupResursa, MaterialTehnologic.codEx AS Simbol," & vbCrLf & _
                "               MaterialTehnologic.Denumire, MaterialTehnologic.UM, " & vbCrLf & _
                "               Link_DevizMaterial.Spor AS SporMaterial, 0 AS SporManopera, " & vbCrLf & _
                "               0 AS SporUtilaj, Link_DevizMaterial.Spor AS SporTransport" & vbCrLf & _
                "       FROM " & _Link_DevizMaterial & " AS Link_DevizMaterial INNER JOIN " & _PrfLkTbMainInv & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf & _
                "           ON Link_DevizMaterial.CodMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
                "       WHERE (Link_DevizMaterial.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizMaterial.CodNC IS NULL)" & vbCrLf & _
                "            AND (Link_DevizMaterial.CodMaterial >=10000 OR Link_DevizMaterial.CodMaterial<1000)" & vbCrLf & _
                "   UNION" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizManopera.codDecont, ", "").ToString & vbCrLf & _
                "               Link_DevizManopera.CodDeviz, Link_DevizManopera.Pozitie, Link_DevizManopera.CodManopera+2e8 AS codResursa," & vbCrLf & _
                "               Link_DevizManopera.CodManopera+2e8 AS codGrupResursa, Manopera.codEx AS Simbol," & vbCrLf & _
                "               Manopera.Denumire, Manopera.UM, " & vbCrLf & _
                "               0 AS SporMaterial, Link_DevizManopera.Spor AS SporManopera, " & vbCrLf & _
                "               0 AS SporUtilaj, 0 AS SporTransport" & vbCrLf & _
                "       FROM " & _Link_DevizManopera & " AS Link_DevizManopera INNER JOIN " & _PrfLkTbMainInv & "Manopera AS Manopera" & vbCrLf & _
                "           ON Link_DevizManopera.CodManopera = Manopera.codManopera" & vbCrLf & _
                "       WHERE Link_DevizManopera.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizManopera.CodNC IS NULL" & vbCrLf & _
                "   UNION" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizUtilaj.codDecont, ", "").ToString & vbCrLf & _
                "               Link_DevizUtilaj.CodDeviz, Link_DevizUtilaj.Pozitie, Link_DevizUtilaj.CodUtilaj+3e8 AS codResursa," & vbCrLf & _
                "               Link_DevizUtilaj.CodUtilaj+3e8 AS codGrupResursa, " & vbCrLf & _
                "               Utilaj.codEx AS Simbol, Utilaj.Denumire, Utilaj.UM, " & vbCrLf & _
                "               0 AS SporMaterial, 0 AS SporManopera, " & vbCrLf & _
                "               Link_DevizUtilaj.Spor AS SporUtilaj, 0 AS SporTransport" & vbCrLf & _
                "       FROM " & _Link_DevizUtilaj & " AS Link_DevizUtilaj INNER JOIN " & _PrfLkTbMainInv & "Utilaj AS Utilaj" & vbCrLf & _
                "           ON Link_DevizUtilaj.CodUtilaj = Utilaj.codUtilaj" & vbCrLf & _
                "       WHERE Link_DevizUtilaj.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizUtilaj.CodNC IS NULL" & vbCrLf & _
                "   ) AS ResurseDirecte LEFT JOIN " & _Link_DevizArticol & " AS Link_DevizArticol" & vbCrLf & _
                "        ON (ResurseDirecte.Pozitie = Link_DevizArticol.Pozitie) " & vbCrLf & _
                "       AND (ResurseDirecte.CodDeviz = Link_DevizArticol.CodDeviz)" & _
                IIf(_decont, vbCrLf & "       AND (ResurseDirecte.CodDecont = Link_DevizArticol.CodDecont)", "").ToString & _
                vbCrLf & _
                "   WHERE Link_DevizArticol.CodArticol Is Null"
        ' Gives each 'D' group one resource line with PozitieInArticol 1 and quantity 1, while the
        ' deviz link written next carries the resource's own Cantitate. The group code repeats the
        ' previous offsets so the rows meet those groups. For materials codResursa stays the raw
        ' CodMaterial, while labour and equipment use the shifted code for both columns. Each
        ' branch puts Spor in its own spor column (material Spor also in SporTransport) and 0 in
        ' the rest. Simbol, Denumire and UM are selected inside but not written.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        '--------------------------------------------------------------------------------------------------------------------
        ' Se leagea la Resursele Directe ce nu exista in articole.
        ' Vor aparea ca articole in deviz.
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Atasez resurse directe la deviz...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        ' insert resurse directe ca grupresursa la deviz
        _sqls = "INSERT INTO " & _Link_Deviz_GrupResursa & vbCrLf & _
                "   SELECT " & IIf(_decont, "ResurseDirecte.codDecont, ", "").ToString & vbCrLf & _
                "           ResurseDirecte.codDeviz, ResurseDirecte.codResursa AS codGrupResursa," & vbCrLf & _
                "           ResurseDirecte.Pozitie AS PozitieInDeviz, ResurseDirecte.Cantitate AS " & _coloanaCantitate & ", ResurseDirecte.SporMaterial," & vbCrLf & _
                "           ResurseDirecte.SporManopera, ResurseDirecte.SporUtilaj, ResurseDirecte.SporTransport, FALSE AS Explicitat" & vbCrLf & _
                "   FROM " & vbCrLf & _
                "   (" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizMaterial.codDecont, ", "").ToString & vbCrLf & _
                "               Link_DevizMaterial.CodDeviz, Link_DevizMaterial.CodMaterial+1e8 AS codResursa, Link_DevizMaterial.Pozitie, Link_DevizMaterial.Cantitate," & vbCrLf & _
                "               Link_DevizMaterial.Spor AS SporMaterial, 0 AS SporManopera, 0 AS SporUtilaj, Link_DevizMaterial.Spor AS SporTransport" & vbCrLf & _
                "       FROM " & _Link_DevizMaterial & " AS Link_DevizMaterial INNER JOIN " & _PrfLkTbMainInv & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf & _
                "             ON Link_DevizMaterial.codMaterial=MaterialTehnologic.codMaterial" & vbCrLf & _
                "       WHERE (Link_DevizMaterial.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizMaterial.CodNC IS NULL) " & vbCrLf & _
                "            AND (Link_DevizMaterial.CodMaterial >=10000 OR Link_DevizMaterial.CodMaterial<1000)" & vbCrLf & _
                "   UNION" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizManopera.codDecont, ", "").ToString & vbCrLf & _
                "               Link_DevizManopera.CodDeviz, Link_DevizManopera.CodManopera+2e8 AS codGrupResursa, Link_DevizManopera.Pozitie, Link_DevizManopera.Cantitate," & vbCrLf & _
                "               0 AS SporMaterial,Link_DevizManopera.Spor AS SporManopera, 0 AS SporUtilaj, 0 AS SporTransport" & vbCrLf & _
                "       FROM " & _Link_DevizManopera & " AS Link_DevizManopera INNER JOIN " & _PrfLkTbMainInv & "Manopera AS Manopera" & vbCrLf & _
                "             ON Link_DevizManopera.codManopera=Manopera.codManopera " & vbCrLf & _
                "       WHERE Link_DevizManopera.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizManopera.CodNC IS NULL" & vbCrLf & _
                "   UNION" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizUtilaj.codDecont, ", "").ToString & vbCrLf & _
                "               Link_DevizUtilaj.CodDeviz, Link_DevizUtilaj.CodUtilaj+3e8 AS codGrupResursa, Link_DevizUtilaj.Pozitie, Link_DevizUtilaj.Cantitate," & vbCrLf & _
                "               0 AS SporMaterial, 0 AS SporManopera, Link_DevizUtilaj.Spor AS SporUtilaj, 0 AS SporTransport" & vbCrLf & _
                "        FROM " & _Link_DevizUtilaj & " AS Link_DevizUtilaj INNER JOIN " & _PrfLkTbMainInv & "Utilaj AS Utilaj" & vbCrLf & _
                "             ON Link_DevizUtilaj.codUtilaj=Utilaj.codUtilaj " & vbCrLf & _
                "       WHERE Link_DevizUtilaj.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizUtilaj.CodNC IS NULL" & vbCrLf & _
                "   ) AS ResurseDirecte LEFT JOIN " & _Link_DevizArticol & " AS Link_DevizArticol" & vbCrLf & _
                "        ON (ResurseDirecte.Pozitie = Link_DevizArticol.Pozitie)" & vbCrLf & _
                "       AND (ResurseDirecte.CodDeviz = Link_DevizArticol.CodDeviz)" & _
                IIf(_decont, vbCrLf & "       AND (ResurseDirecte.CodDecont = Link_DevizArticol.CodDecont)", "").ToString & _
                vbCrLf & _
                "   WHERE Link_DevizArticol.CodArticol Is Null"
        ' Links the 'D' groups to their deviz with the direct resource's Cantitate and spor values
        ' and Explicitat FALSE, where article links got TRUE. The material branch names its code
        ' codResursa and the other two name theirs codGrupResursa. UNION takes column names from
        ' its first SELECT, so ResurseDirecte.codResursa outside reads all three. The codes use
        ' the same offsets as the group rows, which ties each link to its group.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If
        '-----------------------------------------------------------------------------------------------------------

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Atasez resurse din lista la articole...", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        'Articol : preiau cantitate = centralizator articole + liste(centralizator), nu fac corelare pe Articole* calculeazaza avand in vedere articolele duble
        _sqls = "INSERT INTO " & _Link_GrupResursa_Resursa & vbCrLf & _
                "   SELECT " & IIf(_decont, "ResurseDirecte.codDecont, ", "").ToString & vbCrLf & _
                "           ResurseDirecte.codDeviz, ResurseDirecte.Pozitie AS PozitieInDeviz," & vbCrLf & _
                "           Link_DevizArticol.codGrupResursa AS codGrupResursa, ResurseDirecte.codResursa, ResurseDirecte.codResursa AS PozitieInArticol," & vbCrLf & _
                "           ResurseDirecte.Cantitate/IIF(Link_DevizArticol.Cantitate=0 OR Link_DevizArticol.Cantitate IS NULL, 1, Link_DevizArticol.Cantitate) AS " & _coloanaCantitate & ", 'L' AS Sursa, " & vbCrLf & _
                "           ResurseDirecte.SporMaterial, ResurseDirecte.SporManopera, " & vbCrLf & _
                "           ResurseDirecte.SporUtilaj, ResurseDirecte.SporTransport" & vbCrLf & _
                "   FROM" & vbCrLf & _
                "   (" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizMaterial.codDecont, ", "").ToString & vbCrLf & _
                "           Link_DevizMaterial.CodDeviz, Link_DevizMaterial.CodMaterial AS codResursa, Link_DevizMaterial.Pozitie," & vbCrLf & _
                "           Link_DevizMaterial.Cantitate," & vbCrLf & _
                "           Link_DevizMaterial.Spor AS SporMaterial, 0 AS SporManopera, 0 AS SporUtilaj, Link_DevizMaterial.Spor AS SporTransport" & vbCrLf & _
                "       FROM " & _Link_DevizMaterial & " AS Link_DevizMaterial INNER JOIN " & vbCrLf & _
                "           " & _PrfLkTbMainInv & "MaterialTehnologic AS MaterialTehnologic " & vbCrLf & _
                "           ON MaterialTehnologic.codMaterial = Link_DevizMaterial.CodMaterial" & vbCrLf & _
                "       WHERE (MaterialTehnologic.TipResursa<>7)" & _
                " AND ((Link_DevizMaterial.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizMaterial.CodNC IS NULL))" & vbCrLf & _
                "   UNION" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizManopera.codDecont, ", "").ToString & vbCrLf & _
                "           Link_DevizManopera.CodDeviz, Link_DevizManopera.CodManopera+2e8 AS codGrupResursa, Link_DevizManopera.Pozitie," & vbCrLf & _
                "           Link_DevizManopera.Cantitate," & vbCrLf & _
                "           0 AS SporMaterial,Link_DevizManopera.Spor AS SporManopera, 0 AS SporUtilaj, 0 AS SporTransport" & vbCrLf & _
                "       FROM " & _Link_DevizManopera & " AS Link_DevizManopera INNER JOIN " & vbCrLf & _
                "           " & _PrfLkTbMainInv & "Manopera AS Manopera " & vbCrLf & _
                "           ON Manopera.CodManopera=Link_DevizManopera.CodManopera" & vbCrLf & _
                "       WHERE Link_DevizManopera.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizManopera.CodNC IS NULL" & vbCrLf & _
                "   UNION" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizUtilaj.codDecont, ", "").ToString & vbCrLf & _
                "           Link_DevizUtilaj.CodDeviz, Link_DevizUtilaj.CodUtilaj+3e8 AS codGrupResursa, Link_DevizUtilaj.Pozitie, " & vbCrLf & _
                "           Link_DevizUtilaj.Cantitate," & vbCrLf & _
                "           0 AS SporMaterial, 0 AS SporManopera, Link_DevizUtilaj.Spor AS SporUtilaj, 0 AS SporTransport" & vbCrLf & _
                "       FROM " & _Link_DevizUtilaj & " AS Link_DevizUtilaj INNER JOIN " & vbCrLf & _
                "           " & _PrfLkTbMainInv & "Utilaj AS Utilaj " & vbCrLf & _
                "           ON Utilaj.CodUtilaj=Link_DevizUtilaj.CodUtilaj" & vbCrLf & _
                "       WHERE Link_DevizUtilaj.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizUtilaj.CodNC IS NULL" & vbCrLf & _
                "   ) AS ResurseDirecte LEFT JOIN " & vbCrLf & _
                "           " & _Link_DevizArticol & " AS Link_DevizArticol" & vbCrLf & _
                "            ON (ResurseDirecte.Pozitie = Link_DevizArticol.Pozitie) " & vbCrLf & _
                "           AND (ResurseDirecte.CodDeviz = Link_DevizArticol.CodDeviz)" & _
                IIf(_decont, vbCrLf & "           AND (ResurseDirecte.CodDecont = Link_DevizArticol.CodDecont)", "").ToString & _
                vbCrLf & _
                "   WHERE Link_DevizArticol.CodArticol Is Not Null" & vbCrLf & _
                "       AND (Link_DevizArticol.CodNC NOT IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC) OR Link_DevizArticol.CodNC IS NULL)"

        ' Handles the opposite case to the three statements before it: direct resources at a
        ' position held by an article that passes the NC filter are added to that article's group,
        ' tagged Sursa 'L'. The quantity becomes per article unit, so 12 units at a position whose
        ' article quantity is 4 gives 3. An article quantity of 0 or null uses divisor 1, which
        ' keeps 12. Materials are filtered on TipResursa<>7 instead of the code range and keep
        ' their raw code. PozitieInArticol repeats the resource code. Each article row sharing the
        ' position yields its own row.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Reached only when no progress report returned Cancelled.
        Return tipRaportareProgres.Continuare
    End Function

#End Region

End Class
