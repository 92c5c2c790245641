' Copies vehicle and classification reference data from a source database into destination tables,
' using one INSERT ... SELECT per table and sending each statement through ExecuteNonQuery on the
' given OLE DB connection. Every step is wrapped in a start and end call to RaporteazaProgres; if
' either call returns Cancelled, the function returns Cancelled at once and the later tables are
' not imported, otherwise it ends with Continuare. Every source table name is prefixed with
' _PrfLkTbMainSurse, and each step overwrites the shared _sqls and _rezultatAccess fields. Parent
' tables are filled before child tables, and each child query inner-joins its source parents, so
' only rows that have a matching parent are copied.
Option Compare Text
Option Strict Off
Option Explicit On

Imports DevizD.clsImportToSQLServer.tipRaportareProgres
Imports System.Data.SqlClient
Imports System.Text.RegularExpressions
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.Utilitare.utilMySQLConnections
Imports GarneTo.Utilitare.utilDBMSAccess
Imports GarneTo.Utilitare
Imports System.Data.OleDb
Partial Public Class clsImportToSQLServer

#Region "Import Sql Server Surse"

    Private Function SurseImportAuto(ByRef cnnDBSurse As OleDbConnection) As tipRaportareProgres
        ' The cancel check runs before the SQL, so a cancel request stops the import before this
        ' table is touched; any result other than Cancelled lets the step go ahead.
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import TipAuto.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        '-----------TipAuto
        _sqls = "INSERT INTO TipAuto" & vbNewLine & _
                "   SELECT TipTransport.codTipTransport AS codTipAuto, TipTransport.Denumire" & vbNewLine & _
                "   FROM " & _PrfLkTbMainSurse & "TipTransport AS TipTransport"
        ' No destination column list is given, so the destination TipAuto columns must be in the
        ' same order as the SELECT list; codTipTransport is copied as codTipAuto.
        _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If
        '-----------ParcAuto
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import ParcAuto.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' The source ParcAuto stores the vehicle type by name, and the join on
        ' TipTransport.Denumire turns that name into its code. A vehicle whose type name has no
        ' match in TipTransport is dropped: a misspelled type name means that vehicle row is not
        ' copied.
        _sqls = "INSERT INTO ParcAuto" & vbNewLine & _
                    "   SELECT ParcAuto.codAuto, TipTransport.codTipTransport AS codTipAuto, ParcAuto.Denumire, ParcAuto.Capacitatea, " & vbNewLine & _
                    "       ParcAuto.VitezaMedie, ParcAuto.Proprietatea" & vbNewLine & _
                    "   FROM " & _PrfLkTbMainSurse & "ParcAuto AS ParcAuto INNER JOIN " & _PrfLkTbMainSurse & "TipTransport AS TipTransport ON " & vbNewLine & _
                    "       ParcAuto.TipTransport = TipTransport.Denumire"
        _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If
        '-----------PretAuto
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import PretAuto.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' This step repeats the ParcAuto–TipTransport join, so only prices of vehicles that the
        ' previous step could copy are inserted, and every copied codAuto in PretAuto refers to a
        ' copied ParcAuto row.
        _sqls = "INSERT INTO PretAuto" & vbNewLine & _
                                        "   SELECT PretAuto.codPretAuto, PretAuto.codAuto, PretAuto.Data, PretAuto.Pret, PretAuto.Moneda" & vbNewLine & _
                                        "   FROM (" & _PrfLkTbMainSurse & "ParcAuto AS ParcAuto INNER JOIN " & _PrfLkTbMainSurse & "TipTransport AS TipTransport ON ParcAuto.TipTransport = TipTransport.Denumire) " & _
                                                    "INNER JOIN " & _PrfLkTbMainSurse & "PretAuto AS PretAuto ON ParcAuto.codAuto = PretAuto.codAuto"
        _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Reached only when none of the six progress reports returned Cancelled.
        Return tipRaportareProgres.Continuare
    End Function
    ''' <summary>
    ''' Imports CAEN classes, CAEN indices, CPSA, the material-to-CPSA and offer-to-CPSA links, COR,
    ''' COR2 and the labour-to-COR links, in that order, so each child table is inserted after the
    ''' parents it references.
    ''' </summary>
    Private Function SurseImportCAENCPSA(ByRef cnnDBSurse As OleDbConnection) As tipRaportareProgres
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import ClaseCAEN.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        '----------ClasaCAEN
        _sqls = "INSERT INTO CAEN" & vbNewLine & _
                "   SELECT ClasaCAEN.codClasa AS codCAEN, ClasaCAEN.Denumire, ClasaCAEN.[90-92], ClasaCAEN.[92-97], ClasaCAEN.[97-2000], ClasaCAEN.Denumire AS CuvantCheie" & vbNewLine & _
                "   FROM " & _PrfLkTbMainSurse & "ClasaCAEN AS ClasaCAEN"
        ' The columns [90-92], [92-97] and [97-2000] need brackets because their names contain
        ' hyphens. Denumire is selected twice, so the class name also fills CuvantCheie.
        _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If
        '---------------IndiceCAEN
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import IndiciCAEN.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        ' The inner join on ClasaCAEN keeps only indices whose codClasa exists as a source class,
        ' and codClasa is renamed codCAEN for the destination.
        _sqls = "INSERT INTO IndiceCAEN" & vbNewLine & _
                "   SELECT IndiceCAEN.codIndice, IndiceCAEN.codClasa AS codCAEN, IndiceCAEN.Data, IndiceCAEN.Valoare, IndiceCAEN.PrefixData" & vbNewLine & _
                "   FROM " & _PrfLkTbMainSurse & "ClasaCAEN AS ClasaCAEN INNER JOIN " & _PrfLkTbMainSurse & "IndiceCAEN AS IndiceCAEN ON ClasaCAEN.codClasa = IndiceCAEN.codClasa"
        _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If
        '--------------------CPSA
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import CPSA.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        ' When _doarStock is set, the destination CPSA first gets an extra TreeOf bit column. The
        ' insert then names its columns explicitly so TreeOf is filled from the source. The other
        ' branch gives no column list, so the destination order must be codCAEN, codCPSA,
        ' Denumire.
        If _doarStock Then
            _sqls = "ALTER TABLE CPSA Add TreeOf Bit"
            _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)

            _sqls = "INSERT INTO CPSA(codCAEN, codCPSA, Denumire, TreeOf)" & vbNewLine & _
                    "   SELECT CPSA.codCAEN, CPSA.codCPSA, CPSA.Denumire, CPSA.TreeOf" & vbNewLine & _
                    "   FROM " & _PrfLkTbMainSurse & "ClasaCAEN AS ClasaCAEN INNER JOIN " & _PrfLkTbMainSurse & "CPSA AS CPSA ON ClasaCAEN.codClasa = CPSA.codCAEN"
            _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)
        Else
            _sqls = "INSERT INTO CPSA" & vbNewLine & _
                "   SELECT CPSA.codCAEN, CPSA.codCPSA, CPSA.Denumire" & vbNewLine & _
                "   FROM " & _PrfLkTbMainSurse & "ClasaCAEN AS ClasaCAEN INNER JOIN " & _PrfLkTbMainSurse & "CPSA AS CPSA ON ClasaCAEN.codClasa = CPSA.codCAEN"
            _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)
        End If
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If
        '------------Link_MaterialTehnologic_CPSA
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Link_MaterialTehnologic_CPSA.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' The GROUP BY on codMaterial together with FIRST keeps one CPSA link per material. For
        ' example, if material 7 is linked to two CPSA codes in the source, only the pair FIRST
        ' picks is inserted. A link counts only if it matches both codCPSA and codCAEN of an
        ' existing CPSA row and its material has TipResursa = 1.
        _sqls = "INSERT INTO Link_MaterialTehnologic_CPSA" & vbNewLine & _
                    "   SELECT Link_MaterialCPSA.codMaterial, FIRST(Link_MaterialCPSA.codCAEN) AS codCAEN, FIRST(Link_MaterialCPSA.codCPSA) AS codCPSA" & vbNewLine & _
                    "   FROM ((" & _PrfLkTbMainSurse & "ClasaCAEN AS ClasaCAEN INNER JOIN " & _PrfLkTbMainSurse & "CPSA AS CPSA ON ClasaCAEN.codClasa = CPSA.codCAEN) " & vbNewLine & _
                    "       INNER JOIN " & _PrfLkTbMainSurse & "Link_MaterialCPSA AS Link_MaterialCPSA ON (Link_MaterialCPSA.codCPSA = CPSA.codCPSA) AND " & vbNewLine & _
                    "       (CPSA.codCAEN = Link_MaterialCPSA.codCAEN)) INNER JOIN " & _PrfLkTbMainSurse & "MaterialTehnologic AS MaterialTehnologic ON " & vbNewLine & _
                    "       Link_MaterialCPSA.codMaterial = MaterialTehnologic.codMaterial" & vbNewLine & _
                    "   WHERE (((MaterialTehnologic.TipResursa)=1))" & vbNewLine & _
                    "   GROUP BY Link_MaterialCPSA.codMaterial"
        _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If
        '---------------Link_MaterialOferta_CPSA
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Link_MaterialOferta_CPSA.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Unlike the material step, this grouping covers all three columns. An offer material
        ' therefore keeps every distinct CPSA link it has, and only exact duplicate rows are
        ' merged. Only offer materials with TipResursa = 1 are included.
        _sqls = "INSERT INTO Link_MaterialOferta_CPSA" & vbNewLine & _
                "   SELECT Link_OfertaCPSA.codMaterialOferta, Link_OfertaCPSA.codCAEN, Link_OfertaCPSA.codCPSA" & vbNewLine & _
                "   FROM (" & _PrfLkTbMainSurse & "MaterialOferta AS MaterialOferta INNER JOIN " & vbNewLine & _
                "       ((" & _PrfLkTbMainSurse & "ClasaCAEN AS ClasaCAEN INNER JOIN " & _PrfLkTbMainSurse & "CPSA AS CPSA " & vbNewLine & _
                "       ON ClasaCAEN.codClasa = CPSA.codCAEN) INNER JOIN " & _PrfLkTbMainSurse & "Link_OfertaCPSA AS Link_OfertaCPSA " & vbNewLine & _
                "       ON (CPSA.codCPSA = Link_OfertaCPSA.codCPSA) AND (CPSA.codCAEN = Link_OfertaCPSA.codCAEN)) " & vbNewLine & _
                "       ON MaterialOferta.codMaterialOferta = Link_OfertaCPSA.codMaterialOferta)" & vbNewLine & _
                "   WHERE (((MaterialOferta.TipResursa)=1))" & vbNewLine & _
                "   GROUP BY Link_OfertaCPSA.codMaterialOferta, Link_OfertaCPSA.codCAEN, Link_OfertaCPSA.codCPSA"

        _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        '-------------------COR
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import COR.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        ' COR is the root of the occupation tables, so it is copied whole, with no join or filter.
        _sqls = "INSERT INTO COR" & vbNewLine & _
                "   SELECT COR.codCOR, COR.Denumire" & vbNewLine & _
                "   FROM " & _PrfLkTbMainSurse & "COR AS COR"
        _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If
        '-------------------COR2
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import COR2.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        ' The inner join on COR keeps only COR2 rows whose parent codCOR exists, so
        ' Link_Manopera_COR below can match them.
        _sqls = "INSERT INTO COR2" & vbNewLine & _
                "   SELECT COR2.codCOR, COR2.codCOR2, COR2.Denumire" & vbNewLine & _
                "   FROM " & _PrfLkTbMainSurse & "COR AS COR INNER JOIN " & _PrfLkTbMainSurse & "COR2 AS COR2 ON COR.codCOR = COR2.codCOR"
        _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If
        '-------------------Link_Manopera_COR
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Link_Manopera_COR.....", tipRaporteazaProgres.PasIntermediar_Inceput) Then
            Return tipRaportareProgres.Cancelled
        End If
        ' Grouping on codManopera with FIRST keeps a single COR/COR2 pair for each labour item. A
        ' link is copied only if it matches a COR2 row with the same codCOR and codCOR2 and its
        ' codManopera exists in the source Manopera table. The SELECT order is codCOR, codCOR2,
        ' codManopera, and the destination columns must follow it.
        _sqls = "INSERT INTO Link_Manopera_COR" & vbNewLine & _
                "   SELECT FIRST(Link_ManoperaCOR.codCOR) AS codCOR, FIRST(Link_ManoperaCOR.codCOR2) AS codCOR2, Link_ManoperaCOR.codManopera" & vbNewLine & _
                "   FROM (" & _PrfLkTbMainSurse & "Link_ManoperaCOR AS Link_ManoperaCOR INNER JOIN (" & vbNewLine & _
                "       " & _PrfLkTbMainSurse & "COR AS COR INNER JOIN " & _PrfLkTbMainSurse & "COR2 AS COR2 ON " & vbNewLine & _
                "       COR.codCOR = COR2.codCOR) ON (COR2.codCOR2 = Link_ManoperaCOR.codCOR2) AND (Link_ManoperaCOR.codCOR = COR2.codCOR)) " & vbNewLine & _
                "       INNER JOIN " & _PrfLkTbMainSurse & "Manopera AS Manopera ON Link_ManoperaCOR.codManopera = Manopera.codManopera" & vbNewLine & _
                "   GROUP BY Link_ManoperaCOR.codManopera"
        _rezultatAccess = ExecuteNonQuery(_sqls, cnnDBSurse)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then
            Return tipRaportareProgres.Cancelled
        End If

        ' Reached only after all seven tables have run without a Cancelled result from the
        ' progress callback.
        Return tipRaportareProgres.Continuare
    End Function

#End Region
End Class
