' Copies the composite norms (NC) attached to estimates from an Access database into the
' group-resource tables as a two-level tree. Each NC becomes a level-1 group coded 9e8 plus its
' code, and each article under it becomes a level-2 group. One method runs a fixed sequence of Jet
' SQL statements over a single OleDb connection: NC groups and their deviz links, NC quantities
' carried over through a temporary table, articles, article-to-NC parent links, article recipes,
' then resources attached directly to an NC or to an article. Materials keep their own codes,
' while labour, equipment and lists are offset by 2e8, 3e8 and 5e8. When _decont is set, codDecont
' becomes a leading column and key in every query, and Option Compare Text makes VB string
' comparisons here case-insensitive.
Option Compare Text

Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports GarneTo.Utilitare
Imports TalvoVia.Utilitare
Imports Ionic.Zip
Imports System.Management

Partial Public Class clsImportToSQLServer

#Region "Import: Inv: NormaCompusa: pozitie + PozitieGrup"
    ''' <summary>
    ''' Runs every stage in order and returns tipRaportareProgres.Cancelled as soon as a progress
    ''' report answers Cancelled. The first stages must keep their order. The insert into
    ''' _Link_Deviz_GrupResursa selects from the NC rows just added to _GrupResursa. The quantity
    ''' update then needs both those links and the temporary table built just before it. The
    ''' connection is used as received and is neither opened nor closed here.
    ''' </summary>
    Private Function InvImportaNormeCompuse(ByRef cnnDBInvestitii As OleDbConnection, ByVal tipImport As tipDestinatieResurse) As tipRaportareProgres
        ' Called before any statement is built, so the table-name fields read below are used only
        ' after this call has run with the given destination type.
        setareLink_uri(tipImport)

        'insereaza norma compusa la deviz
        If RaporteazaProgres("Import Norme Compuse Deviz", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            ' Each stage first reports its start, and a Cancelled answer ends the method here,
            ' before that stage's SQL is built or executed.
            Return tipRaportareProgres.Cancelled
        End If


        ' Builds one level-1 group row per NC per deviz position. The UNION merges codNC
        ' references from the four deviz link tables, the inner join keeps only codes found in the
        ' NC table, and GROUP BY collapses repeated rows. For example, codNC 42 used at Pozitie 3
        ' by both an article and a material gives one row with codGrupResursa 900000042. IIf
        ' returns Object, hence the .ToString. When _decont is False the fragment is empty, so
        ' codDecont vanishes from both the select list and the GROUP BY.
        _sqls = "INSERT INTO " & _GrupResursa & vbCrLf & _
                   "   SELECT " & IIf(_decont, "NCAtasateDeviz.codDecont, ", "").ToString & vbCrLf & _
                   "           NCAtasateDeviz.codDeviz, 9e8+NC.codNC AS codGrupResursa," & vbCrLf & _
                   "           NC.codNC AS codSursa, NCAtasateDeviz.Pozitie AS PozitieInDeviz," & vbCrLf & _
                   "           NC.Simbol, 'NC' AS Tip," & vbCrLf & _
                   "           NC.Denumire, NC.UmNC AS UM, 1 AS Nivel" & vbCrLf & _
                   vbCrLf & _
                   "   FROM " & _PrfLkTbMainInv & "NC AS NC INNER JOIN " & vbCrLf & _
                   "       (" & vbCrLf & _
                   "           SELECT " & IIf(_decont, "codDecont, ", "").ToString & "codDeviz, Pozitie, codNC FROM " & _Link_DevizArticol & vbCrLf & _
                   "         UNION" & vbCrLf & _
                   "           SELECT " & IIf(_decont, "codDecont, ", "").ToString & "codDeviz, Pozitie, codNC FROM " & _Link_DevizMaterial & vbCrLf & _
                   "         UNION" & vbCrLf & _
                   "           SELECT " & IIf(_decont, "codDecont, ", "").ToString & "codDeviz, Pozitie, codNC FROM " & _Link_DevizManopera & vbCrLf & _
                   "         UNION" & vbCrLf & _
                   "           SELECT " & IIf(_decont, "codDecont, ", "").ToString & "codDeviz, Pozitie, codNC FROM " & _Link_DevizUtilaj & vbCrLf & _
                   "       )AS NCAtasateDeviz" & vbCrLf & _
                   "        ON NCAtasateDeviz.codNC=NC.codNC" & vbCrLf & _
                   "   GROUP BY " & IIf(_decont, "NCAtasateDeviz.codDecont, ", "").ToString & vbCrLf & _
                   "           NCAtasateDeviz.codDeviz, NC.codNC, NCAtasateDeviz.Pozitie, NC.Simbol, NC.Denumire, NC.UmNC"
        ' _sqls and _rezultatAccess are class fields reused by every stage, so each assignment
        ' replaces the value left by the previous statement.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            ' From this point on, a cancel leaves the rows written by earlier statements in the
            ' database, because this method does not remove them.
            Return tipRaportareProgres.Cancelled
        End If


        'atasez norma compusa la deviz
        If RaporteazaProgres("Atasez Norme Compuse la Deviz ", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Links each NC group to its deviz with zero quantity, zero surcharges and Explicitat set
        ' to TRUE, writing the quantity under the column named by _coloanaCantitate. NOT EXISTS
        ' skips any deviz, group and position that is already linked, so existing links keep their
        ' values. GROUP BY yields one row per key even if _GrupResursa holds that key more than
        ' once.
        _sqls = "INSERT INTO " & _Link_Deviz_GrupResursa & vbCrLf & _
                   "   SELECT " & IIf(_decont, "GR.codDecont, ", "").ToString & vbCrLf & _
                   "       GR.codDeviz, GR.codGrupResursa," & vbCrLf & _
                   "       GR.PozitieInDeviz, 0 AS " & _coloanaCantitate & ", " & vbCrLf & _
                   "       0 AS SporMaterial, 0 AS SporManopera, 0 AS SporUtilaj, 0 AS SporTransport, TRUE AS Explicitat" & vbCrLf & _
                   "   FROM " & _GrupResursa & " As GR" & _
                   "    WHERE GR.Nivel=1 AND GR.Tip='NC' AND NOT EXISTS (SELECT L.codDeviz FROM " & _Link_Deviz_GrupResursa & " L " & _
                   "                                        WHERE " & IIf(_decont, "L.codDecont=GR.codDecont AND ", "").ToString & "L.codDeviz=GR.codDeviz AND L.codGrupResursa=GR.codGrupResursa AND L.PozitieInDeviz= GR.PozitieInDeviz)" & _
                   "    GROUP BY " & IIf(_decont, "GR.codDecont, ", "").ToString & "GR.codDeviz, GR.codGrupResursa, GR.PozitieInDeviz"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        'Compatibilitate cu DevizE: unele NC-uri compuse nu au cantitat in Link_Deviz_GrupResursa (adica explicitarea normelor compuse in deviz nu e inteofrma care sa reflecte modificarile in cantitate te normei compusa la Export devize vecgi).
        '   In DevizD normele compuse nu au cantitate de reflectat in deviz, avand o explicitare relativa la normele care compun NC si o cantitate pt fiecare norma
        '   la care NC participa.
        'Scop: In tabela temporara vor fi culesi valorile cantitatii din (Link_Deviz_GrupResursa) din deviz care dataorita REF are vor fi mentinute cand se reia istoria de suprascriere,
        '   chiar daca tab tempiraraa va fi stearsa.
        _sqls = " SELECT " & IIf(_decont, "codDecont, ", "").ToString & _
                "codDeviz, codNC, Pozitie, MAX(CantitateNC) As Cantitate INTO _xxx_cantitateNC" & vbCrLf & _
                " FROM (" & vbCrLf & _
                "           SELECT " & IIf(_decont, "codDecont, ", "").ToString & "codDeviz, Pozitie, codNC, CantitateNC FROM " & _Link_DevizArticol & vbCrLf & _
                "         UNION" & vbCrLf & _
                "           SELECT " & IIf(_decont, "codDecont, ", "").ToString & "codDeviz, Pozitie, codNC, CantitateNC FROM " & _Link_DevizMaterial & vbCrLf & _
                "         UNION" & vbCrLf & _
                "           SELECT " & IIf(_decont, "codDecont, ", "").ToString & "codDeviz, Pozitie, codNC, CantitateNC FROM " & _Link_DevizManopera & vbCrLf & _
                "         UNION" & vbCrLf & _
                "           SELECT " & IIf(_decont, "codDecont, ", "").ToString & "codDeviz, Pozitie, codNC, CantitateNC FROM " & _Link_DevizUtilaj & vbCrLf & _
                "      ) as cNC GROUP BY " & IIf(_decont, "cNC.codDecont, ", "").ToString & vbCrLf & _
                "            cNC.codDeviz, cNC.codNC, cNC.Pozitie"
        ' SELECT ... INTO creates _xxx_cantitateNC, so the table must not exist when this runs.
        ' MAX chooses a single CantitateNC when link rows for the same NC and position disagree.
        ' Because the UNION keeps rows that differ in CantitateNC, values 5 and 8 for codNC 42 at
        ' Pozitie 3 end up as one stored value of 8.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        ' Writes a quantity only where the current one is Null or 0. Links inserted above with 0
        ' therefore take the stored NC quantity, while a nonzero quantity already present is kept.
        ' The join rebuilds the group code the same way the first insert did: Cantitate 8 for
        ' codNC 42 at Pozitie 3 lands on the row with codGrupResursa 900000042 and PozitieInDeviz
        ' 3.
        _sqls = "UPDATE " & _Link_Deviz_GrupResursa & " As LDGR INNER JOIN " & vbCrLf & _
                "   ( SELECT " & IIf(_decont, "codDecont, ", "").ToString & "codDeviz, codNC, Pozitie, Cantitate " & vbCrLf & _
                "     FROM  _xxx_cantitateNC " & vbCrLf & _
                "    ) As LDA" & vbCrLf & _
                "    ON " & IIf(_decont, "LDGR.codDecont=LDA.codDecont AND ", "").ToString & "LDGR.codDeviz=LDA.codDeviz AND LDGR.PozitieInDeviz=LDA.Pozitie AND LDGR.codGrupResursa=(9e8+LDA.codNC) " & vbCrLf & _
                "   SET LDGR." & _coloanaCantitate & "=LDA.Cantitate " & vbCrLf & _
                "   WHERE LDGR." & _coloanaCantitate & " IS NULL OR LDGR." & _coloanaCantitate & "=0"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        ' Dropped only after the update has read it, so a later run can create it again with
        ' SELECT INTO.
        _sqls = "DROP TABLE _xxx_cantitateNC"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            ' A cancel here comes after the drop, so it never leaves _xxx_cantitateNC behind.
            Return tipRaportareProgres.Cancelled
        End If

        'salvez articolele
        If RaporteazaProgres("Import Articole...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Adds level-2 group rows for articles that belong to an NC. The inner join with NC drops
        ' articles whose codNC is not in the NC table. The VarianteB, Articole, Capitole and
        ' Indicatoare chain drops those whose variant, article, chapter or indicator is missing.
        ' Simbol is the four symbols joined with the Access & operator, so 'A', 'B', 'C', 'D' give
        ' 'ABCD', and Denumire puts '...' between the article and variant names. NotaSubsol is
        ' selected only when _decont is False.
        _sqls = _
        "   INSERT INTO " & _GrupResursa & vbCrLf & _
        "   SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
        "       Link_DevizArticol.codDeviz, Link_DevizArticol.codGrupResursa AS codGrupResursa," & vbCrLf & _
        "       Link_DevizArticol.CodArticol AS codSursa, Link_DevizArticol.Pozitie AS PozitieInDeviz," & vbCrLf & _
        "       Indicatoare.Simbol & Capitole.Simbol & Articole.Simbol & VarianteB.Simbol AS Simbol, 'A' AS Tip," & vbCrLf & _
        "       Articole.Denumire & '...' & VarianteB.Denumire AS Denumire, Link_DevizArticol.DenumireAlternativa, " & vbCrLf & _
        "       VarianteB.Um, 2 AS Nivel" & IIf(_decont, "", ", Link_DevizArticol.NotaSubsol").ToString & vbCrLf & _
        "   FROM " & _PrfLkTbMainInv & "NC AS NC INNER JOIN " & vbCrLf & _
        "       (" & _Link_DevizArticol & " AS Link_DevizArticol INNER JOIN " & vbCrLf & _
        "           (" & _PrfLkTbMainInv & "Indicatoare AS Indicatoare INNER JOIN " & vbCrLf & _
        "               (" & _PrfLkTbMainInv & "Capitole AS Capitole INNER JOIN " & vbCrLf & _
        "                   (" & _PrfLkTbMainInv & "VarianteB AS VarianteB INNER JOIN " & vbCrLf & _
        "                       " & _PrfLkTbMainInv & "Articole AS Articole ON VarianteB.relArticol = Articole.codArticol" & vbCrLf & _
        "                   ) ON Capitole.codCapitol = Articole.relCapitol" & vbCrLf & _
        "               ) ON Indicatoare.codIndicator = Capitole.relIndicator" & vbCrLf & _
        "           ) ON Link_DevizArticol.CodArticol = VarianteB.codVarianta" & vbCrLf & _
        "       ) ON NC.codNC = Link_DevizArticol.codNC"
        ' The article groups reuse Link_DevizArticol.codGrupResursa as their code, the same value
        ' the parent-link and recipe stages below write for each article.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If


        'Legatura NormaCompusa-Articol
        If RaporteazaProgres("Import Legatura NormaCompusa-Articol...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Records each article's parent NC. codParinte is codNC+9e8, matching the NC group codes
        ' created first, and PozitieInParinte comes from PozitieGrup. The quantity is per unit of
        ' NC: Cantitate 30 with CantitateNC 10 stores 3. A zero CantitateNC divides by 1, and a
        ' Null one makes the IIF condition Null, which also picks 1. SporTransport is filled from
        ' SporMat, the same source as SporMaterial. Articles whose variant is absent from
        ' VarianteB are left out.
        _sqls = "INSERT INTO " & _GrupResursaParinti & vbCrLf & _
                "   SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
                "       Link_DevizArticol.codDeviz, " & vbCrLf & _
                "       Link_DevizArticol.codGrupResursa AS codGrupResursa," & vbCrLf & _
                "       Link_DevizArticol.Pozitie AS PozitieInDeviz, " & vbCrLf & _
                "       Link_DevizArticol.codNC+9e8 AS codParinte," & vbCrLf & _
                "       Link_DevizArticol.PozitieGrup AS PozitieInParinte, " & vbCrLf & _
                "       Link_DevizArticol.Cantitate/IIF(Link_DevizArticol.CantitateNC<>0,Link_DevizArticol.CantitateNC,1) AS " & _coloanaCantitate & ", " & vbCrLf & _
                "       Link_DevizArticol.SporMat AS SporMaterial, Link_DevizArticol.SporMan AS SporManopera," & vbCrLf & _
                "       Link_DevizArticol.SporUti AS SporUtilaj, Link_DevizArticol.SporMat AS SporTransport," & vbCrLf & _
                "       Link_DevizArticol.Explicitat" & vbCrLf & _
                "   FROM (" & _PrfLkTbMainInv & "NC AS NC " & vbCrLf & _
                "       INNER JOIN " & _Link_DevizArticol & " AS Link_DevizArticol " & vbCrLf & _
                "           ON NC.codNC=Link_DevizArticol.codNC)" & vbCrLf & _
                "       INNER JOIN " & _PrfLkTbMainInv & "VarianteB AS VarianteB " & vbCrLf & _
                "           ON VarianteB.codVarianta=Link_DevizArticol.codArticol "
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If


        If RaporteazaProgres("Import Reteta ArticoleNC Materiale+Transport...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            ' The four recipe stages that follow each copy one part of the article recipes. They
            ' use the article's codGrupResursa and deviz position as the group key, and they cover
            ' only articles whose codNC exists in the NC table.
            Return tipRaportareProgres.Cancelled
        End If

        ' Adds the material lines of each NC article's recipe from Link_ArticolMaterial, with
        ' material codes kept unchanged. The WHERE keeps only codes below 1000 or above 9999, so
        ' 500 and 12000 pass and 1500 does not. Filter and default-position columns are copied as
        ' they are. Material and transport surcharges both take the article's SporMat, while
        ' labour and equipment surcharges stay Null.
        _sqls = "  INSERT INTO " & _Link_GrupResursa_Resursa & vbCrLf & _
                   "   SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
                   "       Link_DevizArticol.codDeviz, Link_DevizArticol.codGrupResursa AS codGrupResursa," & vbCrLf & _
                   "       Link_DevizArticol.Pozitie AS PozitieInDeviz, Link_ArticolMaterial.CodMaterial AS codResursa," & vbCrLf & _
                   "       Link_ArticolMaterial.Pozitie AS PozitieInArticol, Link_ArticolMaterial.Cantitate AS " & _coloanaCantitate & ", " & vbCrLf & _
                   "       Link_ArticolMaterial.FiltruUM, Link_ArticolMaterial.FiltruResurse, Link_ArticolMaterial.PozitieImplicit," & vbCrLf & _
                   "       Link_DevizArticol.SporMat AS SporMaterial, NULL AS SporManopera," & vbCrLf & _
                   "       NULL AS SporUtilaj, Link_DevizArticol.SporMat AS SporTransport" & vbCrLf & _
                   "   FROM " & vbCrLf & _
                   "       (" & _PrfLkTbMainInv & "NC AS NC INNER JOIN " & _Link_DevizArticol & " AS Link_DevizArticol " & vbCrLf & _
                   "               ON NC.codNC=Link_DevizArticol.codNC" & vbCrLf & _
                   "       ) INNER JOIN " & _PrfLkTbMainInv & "Link_ArticolMaterial AS Link_ArticolMaterial" & vbCrLf & _
                   "              ON Link_DevizArticol.CodArticol = Link_ArticolMaterial.CodArticol" & vbCrLf & _
                   "   WHERE (Link_ArticolMaterial.codMaterial<1000 OR Link_ArticolMaterial.codMaterial>9999) "
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If


        If RaporteazaProgres("Import Reteta ArticoleNC Manopera...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Adds the labour lines of the recipe. codManopera+2e8 moves them into their own code
        ' range, so 15 becomes 200000015. Only SporManopera is set, taken from the article's
        ' SporMan, and the other surcharges are Null.
        _sqls = "  INSERT INTO " & _Link_GrupResursa_Resursa & vbCrLf & _
                   "   SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
                   "       Link_DevizArticol.codDeviz, Link_DevizArticol.codGrupResursa AS codGrupResursa," & vbCrLf & _
                   "       Link_DevizArticol.Pozitie AS PozitieInDeviz, Link_ArticolManopera.codManopera+2e8 AS codResursa," & vbCrLf & _
                   "       Link_ArticolManopera.Pozitie AS PozitieInArticol, Link_ArticolManopera.Cantitate AS " & _coloanaCantitate & ", " & vbCrLf & _
                   "       NULL AS SporMaterial, Link_DevizArticol.SporMan AS SporManopera," & vbCrLf & _
                   "       NULL AS SporUtilaj, NULL AS SporTransport" & vbCrLf & _
                   "   FROM " & vbCrLf & _
                   "       (" & _PrfLkTbMainInv & "NC AS NC INNER JOIN " & _Link_DevizArticol & " AS Link_DevizArticol " & vbCrLf & _
                   "               ON NC.codNC=Link_DevizArticol.codNC" & vbCrLf & _
                   "       ) INNER JOIN " & _PrfLkTbMainInv & "Link_ArticolManopera AS Link_ArticolManopera" & vbCrLf & _
                   "              ON Link_DevizArticol.CodArticol = Link_ArticolManopera.CodArticol"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Import Reteta ArticoleNC Utilaj...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Adds the equipment lines, offset by 3e8 so 7 becomes 300000007. Only SporUtilaj is set,
        ' taken from SporUti, and every other surcharge is Null.
        _sqls = "  INSERT INTO " & _Link_GrupResursa_Resursa & vbCrLf & _
                   "   SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
                   "       Link_DevizArticol.codDeviz, Link_DevizArticol.codGrupResursa AS codGrupResursa," & vbCrLf & _
                   "       Link_DevizArticol.Pozitie AS PozitieInDeviz, Link_ArticolUtilaj.codUtilaj+3e8 AS codResursa," & vbCrLf & _
                   "       Link_ArticolUtilaj.Pozitie AS PozitieInArticol, Link_ArticolUtilaj.Cantitate AS " & _coloanaCantitate & ", " & vbCrLf & _
                   "       NULL AS SporMaterial, NULL AS SporManopera," & vbCrLf & _
                   "       Link_DevizArticol.SporUti AS SporUtilaj, NULL AS SporTransport" & vbCrLf & _
                   "   FROM (" & _PrfLkTbMainInv & "NC AS NC INNER JOIN " & _Link_DevizArticol & " AS Link_DevizArticol " & vbCrLf & _
                   "       ON NC.codNC=Link_DevizArticol.codNC) INNER JOIN " & _PrfLkTbMainInv & "Link_ArticolUtilaj AS Link_ArticolUtilaj" & vbCrLf & _
                   "       ON Link_DevizArticol.CodArticol = Link_ArticolUtilaj.CodArticol"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Import Reteta ArticoleNC Liste...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Adds list lines: Link_ArticolMaterial rows whose codLista exists in Lista become one
        ' resource per list, coded codLista+5e8. GROUP BY on deviz, position, group, list and
        ' position in article merges repeated rows, and MAX picks one quantity and one filter
        ' value for each merged row, so quantities 2 and 3 for the same key store 3. The IN
        ' subquery stands in for the NC join used in the other stages.
        _sqls = "  INSERT INTO " & _Link_GrupResursa_Resursa & vbCrLf & _
                   "   SELECT " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
                   "       Link_DevizArticol.codDeviz, Link_DevizArticol.Pozitie AS PozitieInDeviz, " & vbCrLf & _
                   "       Link_DevizArticol.codGrupResursa AS codGrupResursa, Lista.codLista+5e8 AS codResursa, " & vbCrLf & _
                   "       Link_ArticolMaterial.Pozitie AS PozitieInArticol, MAX(Link_ArticolMaterial.Cantitate) AS " & _coloanaCantitate & ", " & vbCrLf & _
                   "       MAX(Link_ArticolMaterial.FiltruUM) As FiltruUM, MAX(Link_ArticolMaterial.FiltruResurse) As FiltruResurse, " & vbCrLf & _
                   "       MAX(Link_ArticolMaterial.PozitieImplicit) As PozitieImplicit " & vbCrLf & _
                   "   FROM " & _Link_DevizArticol & " AS Link_DevizArticol INNER JOIN " & vbCrLf & _
                   "       (" & _PrfLkTbMainInv & "Link_ArticolMaterial AS Link_ArticolMaterial INNER JOIN " & vbCrLf & _
                   "           " & _PrfLkTbMainInv & "Lista AS Lista ON Lista.codLista=Link_ArticolMaterial.codLista" & vbCrLf & _
                   "       ) ON Link_DevizArticol.CodArticol = Link_ArticolMaterial.CodArticol" & vbCrLf & _
                   "   WHERE Link_DevizArticol.CodNC IN (SELECT codNC FROM " & _PrfLkTbMainInv & "NC)" & vbCrLf & _
                   "   GROUP BY " & IIf(_decont, "Link_DevizArticol.codDecont, ", "").ToString & vbCrLf & _
                   "       Link_DevizArticol.codDeviz, Link_DevizArticol.Pozitie , " & vbCrLf & _
                   "       Link_DevizArticol.codGrupResursa , Lista.codLista+5e8 , " & vbCrLf & _
                   "       Link_ArticolMaterial.Pozitie "
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Direct resources are the deviz material, labour and equipment rows of an NC that match
        ' no article row on Pozitie, PozitieGrup, codNC and CodDeviz, plus codDecont when _decont
        ' is set. The LEFT JOIN combined with the Is Null test keeps exactly those rows.
        If RaporteazaProgres("Atasez Resurse directe la Norma compusa...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Direct resources hang on the NC group itself (codNC+9e8) with Sursa 'R', and
        ' PozitieInArticol is taken from PozitieGrup. The quantity is per NC unit: Cantitate 6
        ' with CantitateNC 2 stores 3, and a 0 or Null CantitateNC divides by 1. Each branch's
        ' inner join drops codes missing from MaterialTehnologic, Manopera or Utilaj. UNION then
        ' removes rows that are identical across branches.
        _sqls = "INSERT INTO " & _Link_GrupResursa_Resursa & vbCrLf & _
                "   SELECT " & IIf(_decont, "ResurseDirecte.codDecont, ", "").ToString & vbCrLf & _
                "       ResurseDirecte.codDeviz, " & vbCrLf & _
                "       ResurseDirecte.codNC+9e8 AS codGrupResursa, ResurseDirecte.codResursa, " & vbCrLf & _
                "       ResurseDirecte.Pozitie AS PozitieInDeviz, ResurseDirecte.PozitieGrup AS PozitieInArticol, " & vbCrLf & _
                "       ResurseDirecte.Cantitate/IIF(ResurseDirecte.CantitateNC=0 OR ResurseDirecte.CantitateNC IS NULL, 1, ResurseDirecte.CantitateNC) AS " & _coloanaCantitate & ", " & vbCrLf & _
                "       'R' AS Sursa, ResurseDirecte.SporMaterial, ResurseDirecte.SporManopera, " & vbCrLf & _
                "       ResurseDirecte.SporUtilaj, ResurseDirecte.SporTransport" & vbCrLf & _
                "   FROM" & vbCrLf & _
                "   (" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizMaterial.codDecont, ", "").ToString & vbCrLf & _
                "           Link_DevizMaterial.CodDeviz, " & vbCrLf & _
                "           Link_DevizMaterial.CodNC, Link_DevizMaterial.CodMaterial AS codResursa," & vbCrLf & _
                "           Link_DevizMaterial.Pozitie, Link_DevizMaterial.PozitieGrup," & vbCrLf & _
                "           Link_DevizMaterial.Cantitate AS Cantitate, Link_DevizMaterial.CantitateNC AS CantitateNC," & vbCrLf & _
                "           Link_DevizMaterial.Spor AS SporMaterial, 0 AS SporManopera," & vbCrLf & _
                "           0 AS SporUtilaj, Link_DevizMaterial.Spor AS SporTransport" & vbCrLf & _
                "       FROM (" & _PrfLkTbMainInv & "NC AS NC INNER JOIN " & _Link_DevizMaterial & " AS Link_DevizMaterial " & vbCrLf & _
                "           ON NC.codNC=Link_DevizMaterial.codNC) INNER JOIN " & _PrfLkTbMainInv & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf & _
                "           ON Link_DevizMaterial.CodMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
                "   UNION" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizManopera.codDecont, ", "").ToString & vbCrLf & _
                "           Link_DevizManopera.CodDeviz, " & vbCrLf & _
                "           Link_DevizManopera.CodNC, Link_DevizManopera.CodManopera+2e8 AS codResursa," & vbCrLf & _
                "           Link_DevizManopera.Pozitie, Link_DevizManopera.PozitieGrup," & vbCrLf & _
                "           Link_DevizManopera.Cantitate, Link_DevizManopera.CantitateNC," & vbCrLf & _
                "           0 AS SporMaterial, Link_DevizManopera.Spor AS SporManopera," & vbCrLf & _
                "           0 AS SporUtilaj, 0 AS SporTransport" & vbCrLf & _
                "       FROM (" & _PrfLkTbMainInv & "NC AS NC INNER JOIN " & _Link_DevizManopera & " AS Link_DevizManopera " & vbCrLf & _
                "           ON NC.codNC=Link_DevizManopera.codNC) INNER JOIN " & _PrfLkTbMainInv & "Manopera AS Manopera" & vbCrLf & _
                "           ON Link_DevizManopera.CodManopera = Manopera.codManopera" & vbCrLf & _
                "   UNION" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizUtilaj.codDecont, ", "").ToString & vbCrLf & _
                "           Link_DevizUtilaj.CodDeviz, " & vbCrLf & _
                "           Link_DevizUtilaj.CodNC, Link_DevizUtilaj.CodUtilaj+3e8 AS codResursa," & vbCrLf & _
                "           Link_DevizUtilaj.Pozitie, Link_DevizUtilaj.PozitieGrup," & vbCrLf & _
                "           Link_DevizUtilaj.Cantitate, Link_DevizUtilaj.CantitateNC," & vbCrLf & _
                "           0 AS SporMaterial, 0 AS SporManopera," & vbCrLf & _
                "           Link_DevizUtilaj.Spor AS SporUtilaj, 0 AS SporTransport" & vbCrLf & _
                "       FROM (" & _PrfLkTbMainInv & "NC AS NC INNER JOIN " & _Link_DevizUtilaj & " AS Link_DevizUtilaj " & vbCrLf & _
                "           ON NC.codNC=Link_DevizUtilaj.codNC) INNER JOIN " & _PrfLkTbMainInv & "Utilaj AS Utilaj" & vbCrLf & _
                "           ON Link_DevizUtilaj.CodUtilaj = Utilaj.codUtilaj" & vbCrLf & _
                "   ) AS ResurseDirecte LEFT JOIN " & _Link_DevizArticol & " AS Link_DevizArticol" & vbCrLf & _
                "        ON (ResurseDirecte.Pozitie = Link_DevizArticol.Pozitie)" & vbCrLf & _
                "       AND (ResurseDirecte.PozitieGrup = Link_DevizArticol.PozitieGrup)" & vbCrLf & _
                "       AND (ResurseDirecte.codNC = Link_DevizArticol.codNC)" & vbCrLf & _
                "       AND (ResurseDirecte.CodDeviz = Link_DevizArticol.CodDeviz)" & _
                IIf(_decont, vbCrLf & "       AND (ResurseDirecte.codDecont = Link_DevizArticol.codDecont)", "").ToString & vbCrLf & _
                "   WHERE Link_DevizArticol.CodArticol Is Null"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

        ' Resources that do share an article's Pozitie, PozitieGrup, codNC and CodDeviz are
        ' attached to that article's group instead, using an INNER JOIN on the same keys as the
        ' LEFT JOIN above.
        If RaporteazaProgres("Atasez resurse din lista la articole...", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled
        ' Rows are tagged Sursa 'L', and PozitieInArticol is filled with codResursa. The quantity
        ' is relative to the article: a material Cantitate of 12 with an article Cantitate of 4
        ' stores 3, and a 0 or Null article quantity divides by 1. Only in this stage, materials
        ' with TipResursa 7 are excluded from the material branch. Labour and equipment get the
        ' same offsets as in the recipe stages.
        _sqls = "INSERT INTO " & _Link_GrupResursa_Resursa & vbCrLf & _
                "   SELECT " & IIf(_decont, "ResurseDirecte.codDecont, ", "").ToString & vbCrLf & _
                "       ResurseDirecte.codDeviz, " & vbCrLf & _
                "       Link_DevizArticol.codGrupResursa AS codGrupResursa, ResurseDirecte.codResursa, " & vbCrLf & _
                "       ResurseDirecte.Pozitie AS PozitieInDeviz, ResurseDirecte.codResursa AS PozitieInArticol, " & vbCrLf & _
                "       ResurseDirecte.Cantitate/IIF(Link_DevizArticol.Cantitate=0 OR Link_DevizArticol.Cantitate IS NULL, 1, Link_DevizArticol.Cantitate) AS " & _coloanaCantitate & ", " & vbCrLf & _
                "       'L' AS Sursa, ResurseDirecte.SporMaterial, ResurseDirecte.SporManopera, " & vbCrLf & _
                "       ResurseDirecte.SporUtilaj, ResurseDirecte.SporTransport" & vbCrLf & _
                "   FROM" & vbCrLf & _
                "   (" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizMaterial.codDecont, ", "").ToString & vbCrLf & _
                "           Link_DevizMaterial.CodDeviz, " & vbCrLf & _
                "           Link_DevizMaterial.CodNC, Link_DevizMaterial.CodMaterial AS codResursa," & vbCrLf & _
                "           Link_DevizMaterial.Pozitie, Link_DevizMaterial.PozitieGrup," & vbCrLf & _
                "           Link_DevizMaterial.Cantitate, Link_DevizMaterial.CantitateNC," & vbCrLf & _
                "           Link_DevizMaterial.Spor AS SporMaterial, 0 AS SporManopera," & vbCrLf & _
                "           0 AS SporUtilaj, Link_DevizMaterial.Spor AS SporTransport" & vbCrLf & _
                "       FROM (" & _PrfLkTbMainInv & "NC AS NC INNER JOIN " & _Link_DevizMaterial & " AS Link_DevizMaterial " & vbCrLf & _
                "           ON NC.codNC=Link_DevizMaterial.codNC) INNER JOIN " & _PrfLkTbMainInv & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf & _
                "           ON Link_DevizMaterial.CodMaterial = MaterialTehnologic.codMaterial" & vbCrLf & _
                "       WHERE (MaterialTehnologic.TipResursa<>7)" & vbCrLf & _
                "   UNION" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizManopera.codDecont, ", "").ToString & vbCrLf & _
                "           Link_DevizManopera.CodDeviz, " & vbCrLf & _
                "           Link_DevizManopera.CodNC, Link_DevizManopera.CodManopera+2e8 AS codResursa," & vbCrLf & _
                "           Link_DevizManopera.Pozitie, Link_DevizManopera.PozitieGrup," & vbCrLf & _
                "           Link_DevizManopera.Cantitate,Link_DevizManopera.CantitateNC," & vbCrLf & _
                "           0 AS SporMaterial, Link_DevizManopera.Spor AS SporManopera," & vbCrLf & _
                "           0 AS SporUtilaj, 0 AS SporTransport" & vbCrLf & _
                "       FROM (" & _PrfLkTbMainInv & "NC AS NC INNER JOIN " & _Link_DevizManopera & " AS Link_DevizManopera " & vbCrLf & _
                "           ON NC.codNC=Link_DevizManopera.codNC) INNER JOIN " & _PrfLkTbMainInv & "Manopera AS Manopera" & vbCrLf & _
                "           ON Link_DevizManopera.CodManopera = Manopera.codManopera" & vbCrLf & _
                "   UNION" & vbCrLf & _
                "       SELECT " & IIf(_decont, "Link_DevizUtilaj.codDecont, ", "").ToString & vbCrLf & _
                "           Link_DevizUtilaj.CodDeviz, " & vbCrLf & _
                "           Link_DevizUtilaj.CodNC, Link_DevizUtilaj.CodUtilaj+3e8 AS codResursa," & vbCrLf & _
                "           Link_DevizUtilaj.Pozitie, Link_DevizUtilaj.PozitieGrup," & vbCrLf & _
                "           Link_DevizUtilaj.Cantitate, Link_DevizUtilaj.CantitateNC," & vbCrLf & _
                "           0 AS SporMaterial, 0 AS SporManopera," & vbCrLf & _
                "           Link_DevizUtilaj.Spor AS SporUtilaj, 0 AS SporTransport" & vbCrLf & _
                "       FROM (" & _PrfLkTbMainInv & "NC AS NC INNER JOIN " & _Link_DevizUtilaj & " AS Link_DevizUtilaj " & vbCrLf & _
                "           ON NC.codNC=Link_DevizUtilaj.codNC) INNER JOIN " & _PrfLkTbMainInv & "Utilaj AS Utilaj" & vbCrLf & _
                "           ON Link_DevizUtilaj.CodUtilaj = Utilaj.codUtilaj" & vbCrLf & _
                "   ) AS ResurseDirecte INNER JOIN " & _Link_DevizArticol & " AS Link_DevizArticol" & vbCrLf & _
                "        ON (ResurseDirecte.Pozitie = Link_DevizArticol.Pozitie)" & vbCrLf & _
                "       AND (ResurseDirecte.PozitieGrup = Link_DevizArticol.PozitieGrup)" & vbCrLf & _
                "       AND (ResurseDirecte.codNC = Link_DevizArticol.codNC)" & vbCrLf & _
                "       AND (ResurseDirecte.CodDeviz = Link_DevizArticol.CodDeviz)" & _
                IIf(_decont, vbCrLf & "       AND (ResurseDirecte.codDecont = Link_DevizArticol.codDecont)", "").ToString
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        ' This last stage uses the same cancellation check as every stage before it.
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then Return tipRaportareProgres.Cancelled

    End Function
#End Region
End Class
