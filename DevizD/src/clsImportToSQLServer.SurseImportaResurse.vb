' Copies resource and norm data from the source database into the local tables opened on
' cnnDBSurse, one INSERT ... SELECT per table, reaching source tables through the
' _PrfLkTbMainSurse prefix. SurseImportaResurse fills the resource-side tables, and
' SurseImportaArticole fills the ColectiiIndicatoare, Indicatoare, Capitole, Articole and Variante
' chain before prefixing child symbols with their parents'. Each step is bracketed by a start and
' an end RaporteazaProgres call. A Cancelled answer from either call returns Cancelled at once and
' leaves the rows of finished steps in place, while reaching the end returns Continuare. When
' _doarStock is set, several tables first get an indexDataUpCC column, and that column is copied
' too; statements and their results pass through the shared _sqls and _rezultatAccess fields.
Option Compare Text
Imports System.Data.Odbc
Imports System.Text.RegularExpressions
Imports System.Globalization.CultureInfo
Imports GarneTo.Utilitare
Partial Public Class clsImportToSQLServer
    ''' <summary>
    ''' Runs the resource imports in a fixed order: MaterialTehnologic, Manopera, Utilaj, Transport,
    ''' ListaResurse, ListaGeneric, the list-to-generic links and Parteneri. Only a Cancelled answer
    ''' from RaporteazaProgres stops it. The value each ExecuteNonQuery leaves in _rezultatAccess is
    ''' not read here, so the next step runs whatever the previous statement returned.
    ''' </summary>
    Private Function SurseImportaResurse(ByRef cnnDBSurse As OleDb.OleDbConnection) As tipRaportareProgres

        ' Checked before any SQL runs, so cancelling at the first prompt leaves the local tables
        ' untouched by this method.
        If RaporteazaProgres("Import Materiale.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' In _doarStock mode the local table gets an indexDataUpCC LONG column before the insert,
        ' because the SELECT that follows copies that column as well; the ALTER must come first or
        ' the insert names a column the table lacks.
        If _doarStock Then
            _sqls = "ALTER TABLE MaterialTehnologic ADD indexDataUpCC LONG"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            ' Source rows with TipResursa 1 go to MaterialTehnologic. In Access SQL the & operator
            ' treats Null as a zero-length string, so '' & codEx stores a Null codEx as text
            ' rather than Null. This branch also carries Pret449New and Index449New, which the
            ' other branch leaves out.
            _sqls = "INSERT INTO MaterialTehnologic ( codMaterial, codEx, Denumire, UM, Greutate, Pret449, Pret449New, Index449New, indexDataUpCC )" & vbCrLf & _
                "   SELECT MaterialTehnologic.codMaterial, '' & MaterialTehnologic.codEx AS codEx, MaterialTehnologic.Denumire, " & vbCrLf & _
                "       MaterialTehnologic.UM, MaterialTehnologic.Greutate, MaterialTehnologic.Pret449, MaterialTehnologic.Pret449New, MaterialTehnologic.Index449New, MaterialTehnologic.indexDataUpCC" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf & _
                "   WHERE (((MaterialTehnologic.TipResursa)=1))"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Else
            ' Same filter as the _doarStock branch, but only the six listed columns are filled, so
            ' any other local columns get their defaults or Null.
            _sqls = "INSERT INTO MaterialTehnologic ( codMaterial, codEx, Denumire, UM, Greutate, Pret449 )" & vbCrLf & _
                "   SELECT MaterialTehnologic.codMaterial, '' & MaterialTehnologic.codEx AS codEx, MaterialTehnologic.Denumire, " & vbCrLf & _
                "       MaterialTehnologic.UM, MaterialTehnologic.Greutate, MaterialTehnologic.Pret449" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf & _
                "   WHERE (((MaterialTehnologic.TipResursa)=1))"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        End If

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Import Manopera.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If _doarStock Then
            _sqls = "ALTER TABLE Manopera ADD indexDataUpCC LONG"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            ' With no column list, the selected columns and their aliases must fit the local
            ' Manopera layout, which in this mode includes the indexDataUpCC column just added and
            ' selected last.
            _sqls = "INSERT INTO Manopera" & vbCrLf & _
                "   SELECT Manopera.codManopera, '' & Manopera.codEx AS codEx, Manopera.Denumire, Manopera.UM, Manopera.Pret449, Manopera.indexDataUpCC" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Manopera AS Manopera"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Else
            _sqls = "INSERT INTO Manopera" & vbCrLf & _
                "   SELECT Manopera.codManopera, '' & Manopera.codEx AS codEx, Manopera.Denumire, Manopera.UM, Manopera.Pret449" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Manopera AS Manopera"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        End If

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Import Utilaj.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' The test is inverted compared with the other resource steps: the first branch is the
        ' normal import, copying ConsumCarburant, pretManopera and pretAlteChelt, and the Else
        ' branch is the _doarStock one.
        If Not _doarStock Then
            _sqls = "INSERT INTO Utilaj" & vbCrLf & _
                "   SELECT Utilaj.codUtilaj, '' & Utilaj.codEx AS codEx, Utilaj.Denumire, Utilaj.Tip, Utilaj.UM, Utilaj.Pret449, Utilaj.ConsumCarburant, " & vbCrLf & _
                "       Utilaj.pretManopera, Utilaj.pretAlteChelt" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Utilaj AS Utilaj"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Else
            _sqls = "ALTER TABLE Utilaj ADD indexDataUpCC Long"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            ' The _doarStock copy drops ConsumCarburant, pretManopera and pretAlteChelt and ends
            ' with indexDataUpCC, so the selected column list differs between the two modes.
            _sqls = "INSERT INTO Utilaj" & vbCrLf & _
                "   SELECT Utilaj.codUtilaj, '' & Utilaj.codEx AS codEx, Utilaj.Denumire, Utilaj.Tip, Utilaj.UM, Utilaj.Pret449, Utilaj.indexDataUpCC" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Utilaj AS Utilaj"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        End If


        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Import Transport.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If _doarStock Then
            _sqls = "ALTER TABLE Transport ADD indexDataUpCC Long"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            ' Transport has no source table of its own: rows with TipResursa 4 in
            ' MaterialTehnologic are copied, with codMaterial renamed to codTransport.
            _sqls = "INSERT INTO Transport" & vbCrLf & _
                "   SELECT MaterialTehnologic.codMaterial AS codTransport, '' & MaterialTehnologic.codEx AS codEx, " & vbCrLf & _
                "       MaterialTehnologic.Denumire, MaterialTehnologic.UM, MaterialTehnologic.Pret449, MaterialTehnologic.indexDataUpCC" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf & _
                "   WHERE(((MaterialTehnologic.TipResursa) = 4))"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Else
            _sqls = "INSERT INTO Transport" & vbCrLf & _
                "   SELECT MaterialTehnologic.codMaterial AS codTransport, '' & MaterialTehnologic.codEx AS codEx, " & vbCrLf & _
                "       MaterialTehnologic.Denumire, MaterialTehnologic.UM, MaterialTehnologic.Pret449" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf & _
                "   WHERE(((MaterialTehnologic.TipResursa) = 4))"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        End If

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        'Liste de resurse
        If RaporteazaProgres("Import ListaResurse.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If _doarStock Then
            _sqls = "ALTER TABLE ListaResurse ADD indexDataUpCC Long"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            ' Each Lista row yields one ListaResurse row. The LEFT JOIN keeps lists that have no
            ' LinkListaMat rows, GROUP BY collapses a list's many link rows, and First picks one
            ' Tip, which is Null for a list without links. Denumire gets a 'Lista: ' prefix and UM
            ' the constant 'xx', so a list named Beton becomes "Lista: Beton" with UM xx.
            _sqls = "INSERT INTO ListaResurse" & vbCrLf & _
                "   SELECT Lista.codLista AS codListaResurse, Lista.Simbol AS codEx, " & vbCrLf & _
                "       'Lista: ' & Lista.Denumire AS Denumire, 'xx' AS UM, First(LinkListaMat.Tip) AS Tip" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Lista AS Lista LEFT JOIN " & _PrfLkTbMainSurse & "LinkListaMat AS LinkListaMat ON Lista.codLista = LinkListaMat.codLista" & vbCrLf & _
                "   GROUP BY Lista.codLista, Lista.Simbol, Lista.Denumire, 'xx'"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Else
            ' The SELECT matches the _doarStock branch exactly; the only difference between modes
            ' is the indexDataUpCC column added there, which neither insert fills.
            _sqls = "INSERT INTO ListaResurse" & vbCrLf & _
                "   SELECT Lista.codLista AS codListaResurse, Lista.Simbol AS codEx, " & vbCrLf & _
                "       'Lista: ' & Lista.Denumire AS Denumire, 'xx' AS UM, First(LinkListaMat.Tip) AS Tip" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Lista AS Lista LEFT JOIN " & _PrfLkTbMainSurse & "LinkListaMat AS LinkListaMat ON Lista.codLista = LinkListaMat.codLista" & vbCrLf & _
                "   GROUP BY Lista.codLista, Lista.Simbol, Lista.Denumire, 'xx'"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        End If

        'Importa Resurse generice
        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Import Resurse generice.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Rows with TipResursa 7 in MaterialTehnologic become ListaGeneric entries keyed by
        ' codMaterial; this step is the same in both modes.
        _sqls = "INSERT INTO ListaGeneric (codListaGeneric, DenumireLista, UM)" & vbCrLf & _
                "   SELECT MaterialTehnologic.codMaterial AS codListaGeneric, " & vbCrLf & _
                "       MaterialTehnologic.Denumire AS DenumireLista, MaterialTehnologic.UM" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic" & vbCrLf & _
                "   WHERE (((MaterialTehnologic.TipResursa)=7))"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        'Leaga artificial liste de resurse de resurse generice (new)
        If RaporteazaProgres("Import Link resurse generice_Liste de resurse.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Links each list to the TipResursa 7 materials named in its Link_ArticolMaterial rows.
        ' The GROUP BY keeps one row per pair, so a list naming material 55 three times gives a
        ' single link row. The codes written here are those the ListaResurse and ListaGeneric
        ' steps above just inserted.
        _sqls = "INSERT INTO Link_ListaResurse_ListaGeneric" & vbCrLf & _
                "   SELECT Lista.codLista AS codListaResurse, Link_ArticolMaterial.CodMaterial AS codListaGeneric" & vbCrLf & _
                "   FROM (" & _PrfLkTbMainSurse & "Lista AS Lista INNER JOIN        " & _PrfLkTbMainSurse & "Link_ArticolMaterial AS Link_ArticolMaterial ON Lista.codLista = Link_ArticolMaterial.codLista) INNER JOIN " & vbCrLf & _
                "       " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic ON MaterialTehnologic.codMAterial=Link_ArticolMaterial.CodMaterial" & vbCrLf & _
                "   WHERE (((MaterialTehnologic.TipResursa)=7))" & vbCrLf & _
                "   GROUP BY Lista.codLista, Link_ArticolMaterial.CodMaterial"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)


        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If


        'Parteneri
        If RaporteazaProgres("Import Parteneri.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' SELECT * copies Parteneri column for column, so the local Parteneri table must have the
        ' source's columns.
        _sqls = "INSERT INTO Parteneri" & vbCrLf & _
                "   SELECT *" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Parteneri AS Parteneri"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Reached only when no progress call reported Cancelled; Continuare does not depend on the
        ' results of the statements run above.
        Return tipRaportareProgres.Continuare
    End Function

    ''' <summary>
    ''' Imports the norm hierarchy top-down (ColectiiIndicatoare, Indicatoare, Capitole, Articole,
    ''' Variante), so parent codes exist before the steps that join on them, then rewrites symbols
    ''' down the same chain. Like SurseImportaResurse, it stops only on a Cancelled progress answer.
    ''' </summary>
    Private Function SurseImportaArticole(ByRef cnnDBSurse As OleDb.OleDbConnection) As tipRaportareProgres

        'TBL ColectiiIndicatoare
        If RaporteazaProgres("Import ColectiiIndicatoare.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Only codColectie and Denumire come from the source; Pozitie is set by the
        ' SurseupdateColectieIndicatoare calls that follow.
        _sqls = "INSERT INTO ColectiiIndicatoare (codColectie, Denumire)" & vbCrLf & _
                "   SELECT Colectii.codColectie, Colectii.Denumire " & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Colectii AS Colectii"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Setare Colectii.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Sets the name and Pozitie for codes 1 to 7, inserting any code the source lacked. Code
        ' and position differ: code 2 gets position 1 and code 1 gets position 6, so ordering by
        ' Pozitie is not ordering by code.
        SurseupdateColectieIndicatoare(cnnDBSurse, 2, "1. Republicane editie 1981", 1)
        SurseupdateColectieIndicatoare(cnnDBSurse, 3, "2. Republicane editie 1999 (#)", 2)
        SurseupdateColectieIndicatoare(cnnDBSurse, 4, "3. Republicane editie 2006 (%)", 3)
        SurseupdateColectieIndicatoare(cnnDBSurse, 6, "4. Norme de Munca", 4)
        SurseupdateColectieIndicatoare(cnnDBSurse, 5, "5. Norme GarneTo (+)", 5)
        SurseupdateColectieIndicatoare(cnnDBSurse, 1, "6. Norme proprii", 6)
        SurseupdateColectieIndicatoare(cnnDBSurse, 7, "7. Norme diverse", 7)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Import Indicatoare.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' In _doarStock mode relColectie is copied as it is, while the Else branch checks it
        ' against Colectii.
        If _doarStock Then
            _sqls = "ALTER TABLE Indicatoare ADD indexDataUpCC Long"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            _sqls = "INSERT INTO Indicatoare" & vbCrLf & _
                    "   SELECT Indicatoare.codIndicator, Indicatoare.relColectie AS codColectie, Indicatoare.Simbol, Indicatoare.Denumire, " & vbCrLf & _
                    "       Indicatoare.BifaFiltru, Indicatoare.indexDataUpCC" & vbCrLf & _
                    "   FROM " & _PrfLkTbMainSurse & "Indicatoare AS Indicatoare"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Else
            ' The LEFT JOIN to Colectii tests whether an indicator's relColectie exists in the
            ' source; if not, IIF puts the indicator in collection 1. An indicator with
            ' relColectie 9 and no Colectii row 9 is stored with codColectie 1, which the calls
            ' above named "6. Norme proprii".
            _sqls = "   INSERT INTO Indicatoare" & vbCrLf & _
                    "   SELECT Indicatoare.codIndicator, IIF(Colectii.codColectie IS NULL, 1, Indicatoare.relColectie) AS codColectie, " & vbCrLf & _
                    "       Indicatoare.Simbol, Indicatoare.Denumire, Indicatoare.BifaFiltru" & vbCrLf & _
                    "   FROM " & _PrfLkTbMainSurse & "Indicatoare AS Indicatoare LEFT JOIN " & vbCrLf & _
                    "        " & _PrfLkTbMainSurse & "Colectii AS Colectii " & vbCrLf & _
                    "           ON Indicatoare.relColectie=Colectii.codColectie"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        End If

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Import Capitole.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' relIndicator becomes codIndicator, the key the Setare Simboluri step later uses to join
        ' Capitole to Indicatoare.
        _sqls = "INSERT INTO Capitole" & vbCrLf & _
                "   SELECT Capitole.codCapitol, Capitole.relIndicator AS codIndicator, Capitole.Simbol, Capitole.Denumire" & vbCrLf & _
                "   FROM " & _PrfLkTbMainSurse & "Capitole AS Capitole"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Import Articole.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' As with the resource tables, the _doarStock branch adds indexDataUpCC before copying it;
        ' relCapitol is stored as codCapitol, which is later used to join Articole to Capitole.
        If _doarStock Then
            _sqls = "ALTER TABLE Articole ADD indexDataUpCC Long "
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
            _sqls = "INSERT INTO Articole" & vbCrLf & _
                    "   SELECT Articole.codArticol, Articole.relCapitol AS codCapitol, Articole.Simbol, Articole.Denumire, Articole.indexDataUpCC" & vbCrLf & _
                    "   FROM " & _PrfLkTbMainSurse & "Articole AS Articole"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        Else
            _sqls = "INSERT INTO Articole" & vbCrLf & _
                    "   SELECT Articole.codArticol, Articole.relCapitol AS codCapitol, Articole.Simbol, Articole.Denumire" & vbCrLf & _
                    "   FROM " & _PrfLkTbMainSurse & "Articole AS Articole"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        End If

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Import Variante.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Neither branch adds indexDataUpCC here; the _doarStock SELECT only leaves out
        ' Personalizata. Whichever string is chosen is run by the single ExecuteNonQuery after the
        ' If.
        If _doarStock Then
            _sqls = "INSERT INTO Variante" & vbCrLf & _
                    "   SELECT VarianteB.codVarianta, VarianteB.relArticol AS codArticol, VarianteB.Simbol, VarianteB.Denumire, VarianteB.Um" & vbCrLf & _
                    "   FROM " & _PrfLkTbMainSurse & "VarianteB AS VarianteB"
        Else
            _sqls = "INSERT INTO Variante" & vbCrLf & _
                    "   SELECT VarianteB.codVarianta, VarianteB.relArticol AS codArticol, VarianteB.Simbol, VarianteB.Denumire, VarianteB.Um, VarianteB.Personalizata" & vbCrLf & _
                    "   FROM " & _PrfLkTbMainSurse & "VarianteB AS VarianteB"
        End If
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        If RaporteazaProgres("Setare Simboluri.....", tipRaporteazaProgres.PasIntermediar_Inceput) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If
        ' The three updates each push symbols down one level, and their order matters: each reads
        ' the parent value the previous update just rewrote, so a variant ends up with the whole
        ' chain. With indicator C, chapter A, article 01 and variant 2, the chapter becomes CA,
        ' the article CA01 and the variant CA012. Running them again would prepend the prefixes a
        ' second time.
        _sqls = "UPDATE Indicatoare INNER JOIN Capitole ON Indicatoare.codIndicator = Capitole.codIndicator " & vbCrLf & _
                "   SET Capitole.Simbol = Indicatoare.Simbol & Capitole.Simbol"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        ' Reads Capitole.Simbol as already prefixed by the update above, so the article receives
        ' the indicator and chapter symbols together.
        _sqls = "UPDATE Capitole" & vbCrLf & _
                "       INNER JOIN Articole ON Capitole.codCapitol = Articole.codCapitol" & vbCrLf & _
                "   SET Articole.Simbol = Capitole.Simbol & Articole.Simbol"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        ' Besides the symbol, the variant's Denumire becomes the article's name, then '...', then
        ' its own name, so article X and variant Y give X...Y. Because of the INNER JOIN, variants
        ' without a matching article are left unchanged.
        _sqls = "UPDATE Articole" & vbCrLf & _
                "       INNER JOIN Variante ON Articole.codArticol = Variante.codArticol " & vbCrLf & _
                "   SET Variante.Simbol = Articole.Simbol & Variante.Simbol, " & vbCrLf & _
                "       Variante.Denumire=Articole.Denumire & '...' & Variante.Denumire"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        If RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) = tipRaportareProgres.Cancelled Then
            Return tipRaportareProgres.Cancelled
        End If

        ' As in the resource import, this result means only that no progress call was cancelled.
        Return tipRaportareProgres.Continuare
    End Function

    ''' <summary>
    ''' Writes one ColectiiIndicatoare row by first running an UPDATE on codColectie and then
    ''' running an INSERT only if no row matched, so a code already imported is renamed and
    ''' repositioned instead of added. It shares _sqls and _rezultatAccess with the import methods,
    ''' and the row count it tests is the one left by its own UPDATE.
    ''' </summary>
    Private Sub SurseupdateColectieIndicatoare(ByRef cnnDBSurse As OleDb.OleDbConnection, codColectie As Long, Denumire As String, pozitie As Integer)
        ' Single quotes in Denumire are doubled so the name stays one SQL literal, turning d'x
        ' into 'd''x'; the numeric codColectie and pozitie are concatenated as they are.
        _sqls = "UPDATE ColectiiIndicatoare SET Denumire = '" & Replace(Denumire, "'", "''") & "', Pozitie = " & pozitie & vbCrLf & _
                "WHERE codColectie = " & codColectie
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)

        ' When the update matched no row, the collection is missing from the imported set, so it
        ' is inserted with this code, name and position.
        If Optim.getLongValue(_rezultatAccess) = 0 Then
            _sqls = "   INSERT INTO ColectiiIndicatoare (codColectie, Denumire, Pozitie)" & vbCrLf & _
                    "   VALUES (" & codColectie & ", '" & Replace(Denumire, "'", "''") & "', " & pozitie & ")"
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBSurse)
        End If

    End Sub
End Class
