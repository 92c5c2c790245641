' Copies Devize data between tables in an Access database over an OleDb connection. Each step
' builds Jet SQL into the shared _sqls field, runs it through utilDBMSAccess and keeps the result
' in _rezultatAccess. One routine offsets resource codes by type. A second copies the
' Recapitulatii and Indici used by the Devize rows, then rolls index values up into per-recap
' totals for three levels. A third copies Deviz component tables into their decont counterparts
' once per linked decont. A RaporteazaProgres call opens and closes each step, and a Cancelled
' answer returns Cancelled at once, keeping statements already run.
Option Compare Text

Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.Data.SqlDbType
Imports GarneTo.Utilitare
Imports ConstanteCustom
Imports ClipboardValues

Partial Public Class clsImportToSQLServer

#Region "Variabile"

#End Region

    ''' <summary>
    ''' Both routines taking tipImport call setareLink_uri first, and only then read table-name
    ''' fields such as _Resursa, _Recapitulatie, _Indici, _Devize and the _PrfLkTbMainInv prefix.
    ''' </summary>
    Private Function InvModificCodResursa(ByRef cnnDBInvestitii As OleDbConnection, _
                                ByVal tipImport As tipDestinatieResurse) As tipRaportareProgres
        setareLink_uri(tipImport)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Modific codresursa pentru materiale, liste si transporturi...", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
        ' Adds Tip*1e8 to each code still below 1e8, so codResursa 42 with Tip 2 becomes
        ' 200000042. Because of the WHERE limit, a row already shifted by a Tip of 1 or more is
        ' not shifted again if the statement runs twice.
        _sqls = "UPDATE " & _Resursa & " SET codResursa=codResursa+Tip*1e8 WHERE codResursa<1e8"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled
    End Function

    ''' <summary>
    ''' Fills _Recapitulatie and _Indici from the linked tables, then sums index values into
    ''' per-level totals on each _Recapitulatie row. The three roll-up passes read _Indici, so both
    ''' INSERT statements must run before them. Returns Continuare when every step finishes.
    ''' </summary>
    Private Function InvImportaRecap(ByRef cnnDBInvestitii As OleDbConnection, ByVal tipImport As tipDestinatieResurse) As tipRaportareProgres
        setareLink_uri(tipImport)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import recapitulatii utilizate la devize...", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
        ' The INSERT has no column list, so the target's columns must follow the SELECT order:
        ' codDecont first (only for tipImport Adaugat), then codDeviz, CodRecapitulatie and
        ' Denumire. The inner join drops Devize rows whose CodRecapitulatie has no match, and each
        ' matching Devize row yields its own row.
        _sqls = "" & _
                "   INSERT INTO " & _Recapitulatie & _
                "" & vbCrLf & _
                "   SELECT " & IIf(tipImport = tipDestinatieResurse.Adaugat, "Devize.codDecont, ", "").ToString & _
                "" & vbCrLf & _
                "       Devize.codDeviz, Recapitulatii.CodRecapitulatie, Recapitulatii.Denumire" & vbCrLf & _
                "   FROM " & _Devize & " AS Devize " & vbCrLf & _
                "       INNER JOIN " & _PrfLkTbMainInv & "Recapitulatii AS Recapitulatii " & vbCrLf & _
                "            ON Devize.CodRecapitulatie = Recapitulatii.CodRecapitulatie"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Indici recapitulatii utilizate la devize...", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
        ' One row per Devize row, recap-index link and index, again inserted by position. Nivel is
        ' Indici.Tip+1, and only Nivel 0, 1 and 2 are summed later. Pozitie becomes text: a link
        ' Pozitie of 305 gives '3. 5' (hundreds, then remainder), while 0 gives (1+Tip) & '. 0',
        ' so '2. 0' for Tip 1.
        _sqls = "" & _
                         "   INSERT INTO " & _Indici & _
                         "   SELECT " & IIf(tipImport = tipDestinatieResurse.Adaugat, "Devize.codDecont, ", "").ToString & _
                         "" & vbCrLf & _
                         "       Devize.codDeviz, Recapitulatii.CodRecapitulatie, LinkRecapitulatiiIndici.CodIndice, Indici.Tip+1 AS Nivel," & vbCrLf & _
                         "       '' &  IIF(LinkRecapitulatiiIndici.Pozitie=0, (1+Indici.Tip) & '. 0', INT(LinkRecapitulatiiIndici.Pozitie/100) & '. ' & (LinkRecapitulatiiIndici.Pozitie- INT(LinkRecapitulatiiIndici.Pozitie/100)*100)) AS Pozitie, Indici.Denumire," & vbCrLf & _
                         "       IIF(LinkRecapitulatiiIndici.TipValoare='%', 100.0, IIF(InStr(Indici.Aplicat,'5')<>0, 1000, 1.0)) * LinkRecapitulatiiIndici.Valoare AS Valoare," & vbCrLf & _
                         "       LinkRecapitulatiiIndici.TipValoare," & vbCrLf & _
                         "       InStr(Indici.Aplicat,'1')<>0 AS AplicatMaterial," & vbCrLf & _
                         "       InStr(Indici.Aplicat,'2')<>0 AS AplicatManopera," & vbCrLf & _
                         "       InStr(Indici.Aplicat,'3')<>0 AS AplicatUtilaj," & vbCrLf & _
                         "       InStr(Indici.Aplicat,'4')<>0 AS AplicatTransport," & vbCrLf & _
                         "       InStr(Indici.Aplicat,'5')<>0 AS AplicatGreutateMaterial," & vbCrLf & _
                         "       InStr(Indici.Aplicat,'6')<>0 AS AplicatOreManopera" & vbCrLf & _
                         "   FROM " & vbCrLf & _
                         "       (" & vbCrLf & _
                         "           (" & _Devize & " AS Devize " & vbCrLf & _
                         "                   INNER JOIN " & _PrfLkTbMainInv & "Recapitulatii AS Recapitulatii" & vbCrLf & _
                         "                        ON Devize.CodRecapitulatie = Recapitulatii.CodRecapitulatie" & vbCrLf & _
                         "           ) INNER JOIN " & _PrfLkTbMainInv & "LinkRecapitulatiiIndici AS LinkRecapitulatiiIndici" & vbCrLf & _
                         "                  ON Recapitulatii.CodRecapitulatie = LinkRecapitulatiiIndici.CodRecapitulatie" & vbCrLf & _
                         "       ) INNER JOIN " & _PrfLkTbMainInv & "Indici AS Indici" & vbCrLf & _
                         "              ON LinkRecapitulatiiIndici.CodIndice = Indici.CodIndice"
        ' Valoare is multiplied by 100 when TipValoare is '%' (0.15 becomes 15), by 1000 when
        ' Aplicat contains '5', and otherwise left as is. Each Aplicat* column is true when
        ' Aplicat contains its digit, so Aplicat '13' sets AplicatMaterial and AplicatUtilaj and
        ' the index counts toward both totals.
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

        'Setare Pozitie indici
        _sqls = "   UPDATE " & _Indici & "   SET Pozitie="
        ' Chooses a scratch table name. Starting from six x's, another x is added while
        ' MSysObjects lists a local table (Type=1) with that name, so the SELECT ... INTO
        ' statements below never hit an existing table. All three level passes reuse this one
        ' name.
        Dim tabIND0 As String = "xxxxxx"
        While CInt(utilDBMSAccess.ExecuteScalar("SELECT COUNT(*) FROM MSysObjects WHERE Type=1 AND Name='" & tabIND0 & "'", cnnDBInvestitii)) > 0
            tabIND0 += "x"
        End While

        'ind0
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Setare valoare indici directi pe recapitulatie...", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
        ' Level 0 pass: sums Valoare of Nivel 0 rows per codDeviz and codRecapitulatie (plus
        ' codDecont for Adaugat), once per Aplicat flag. For example, rows with Valoare 10
        ' (Aplicat '1') and 5 (Aplicat '12') give TotalIndiciMaterial_0 15 and
        ' TotalIndiciManopera_0 5.
        _sqls = "" & _
                                   "   SELECT " & IIf(tipImport = tipDestinatieResurse.Adaugat, "Indici.codDecont, ", "").ToString & _
                                   "" & vbCrLf & _
                                   "       Indici.codDeviz, Indici.codRecapitulatie," & vbCrLf & _
                                   "       Sum(IIf(Indici.AplicatMaterial,         Indici.Valoare, 0)) AS TotalIndiciMaterial_0," & vbCrLf & _
                                   "       Sum(IIF(Indici.AplicatManopera,         Indici.Valoare, 0)) AS TotalIndiciManopera_0," & vbCrLf & _
                                   "       Sum(IIF(Indici.AplicatUtilaj,           Indici.Valoare, 0)) AS TotalIndiciUtilaj_0," & vbCrLf & _
                                   "       Sum(IIF(Indici.AplicatTransport,        Indici.Valoare, 0)) AS TotalIndiciTransport_0," & vbCrLf & _
                                   "       Sum(IIF(Indici.AplicatGreutateMaterial, Indici.Valoare, 0)) AS TotalIndiciGreutateMaterial_0," & vbCrLf & _
                                   "       Sum(IIF(Indici.AplicatOreManopera,      Indici.Valoare, 0)) AS TotalIndiciOreManopera_0" & vbCrLf & _
                                   "   INTO " & tabIND0 & vbCrLf & _
                                   "   FROM " & _Indici & " AS Indici " & vbCrLf & _
                                   "   WHERE Indici.Nivel=0" & vbCrLf & _
                                   "   GROUP BY " & IIf(tipImport = tipDestinatieResurse.Adaugat, "Indici.codDecont, ", "").ToString & _
                                   "" & vbCrLf & _
                                   "       Indici.codDeviz, Indici.codRecapitulatie"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        ' Copies the sums onto matching _Recapitulatie rows. A recap with no Nivel 0 index has no
        ' scratch row and keeps its existing _0 totals. The codDecont join term is added when
        ' _decont is set. It binds only when the scratch table has a codDecont column, which it
        ' has only when tipImport is Adaugat.
        _sqls = "" & _
          "   UPDATE " & _Recapitulatie & " AS Recapitulatie INNER JOIN " & tabIND0 & " AS SumaIndici" & vbCrLf & _
          "        ON (Recapitulatie.codRecapitulatie = SumaIndici.codRecapitulatie) " & vbCrLf & _
          "       AND (Recapitulatie.codDeviz = SumaIndici.codDeviz)" & IIf(_decont, vbCrLf & "       AND (Recapitulatie.codDecont = SumaIndici.codDecont)", "").ToString & _
          "" & vbCrLf & _
          "   SET Recapitulatie.TotalIndiciMaterial_0=SumaIndici.TotalIndiciMaterial_0," & vbCrLf & _
          "       Recapitulatie.TotalIndiciManopera_0=SumaIndici.TotalIndiciManopera_0," & vbCrLf & _
          "       Recapitulatie.TotalIndiciUtilaj_0=SumaIndici.TotalIndiciUtilaj_0," & vbCrLf & _
          "       Recapitulatie.TotalIndiciTransport_0=SumaIndici.TotalIndiciTransport_0," & vbCrLf & _
          "       Recapitulatie.TotalIndiciGreutateMaterial_0=SumaIndici.TotalIndiciGreutateMaterial_0," & vbCrLf & _
          "       Recapitulatie.TotalIndiciOreManopera_0=SumaIndici.TotalIndiciOreManopera_0"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        ' The drop must come before the next pass, because SELECT ... INTO creates its table and
        ' fails if the name is taken. It also runs before the cancellation check, so cancelling
        ' here leaves no scratch table behind.
        _sqls = "DROP TABLE " & tabIND0
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

        'ind1
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Setare valoare indici indirecti pe recapitulatie...", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
        ' Level 1 pass, built like level 0 but over Nivel=1 rows and producing the _1 sums. The
        ' key columns come out in a different order, which does not matter because the UPDATE
        ' joins them by name.
        _sqls = "" & _
          "   SELECT " & IIf(tipImport = tipDestinatieResurse.Adaugat, "Indici.codDecont, ", "").ToString & _
          "" & vbCrLf & _
          "       Indici.codRecapitulatie, Indici.codDeviz," & _
          "       Sum(IIf(Indici.AplicatMaterial,         Indici.Valoare, 0)) AS TotalIndiciMaterial_1," & vbCrLf & _
          "       Sum(IIF(Indici.AplicatManopera,         Indici.Valoare, 0)) AS TotalIndiciManopera_1," & vbCrLf & _
          "       Sum(IIF(Indici.AplicatUtilaj,           Indici.Valoare, 0)) AS TotalIndiciUtilaj_1," & vbCrLf & _
          "       Sum(IIF(Indici.AplicatTransport,        Indici.Valoare, 0)) AS TotalIndiciTransport_1," & vbCrLf & _
          "       Sum(IIF(Indici.AplicatGreutateMaterial, Indici.Valoare, 0)) AS TotalIndiciGreutateMaterial_1," & vbCrLf & _
          "       Sum(IIF(Indici.AplicatOreManopera,      Indici.Valoare, 0)) AS TotalIndiciOreManopera_1" & vbCrLf & _
          "   INTO " & tabIND0 & vbCrLf & _
          "   FROM " & _Indici & " AS Indici " & vbCrLf & _
          "   WHERE Indici.Nivel=1" & vbCrLf & _
          "   GROUP BY " & IIf(tipImport = tipDestinatieResurse.Adaugat, "Indici.codDecont, ", "").ToString & _
          "" & vbCrLf & _
          "       Indici.codRecapitulatie, Indici.codDeviz"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        ' Same join rule as the level 0 update. Recaps without Nivel 1 indices keep their _1
        ' totals.
        _sqls = "" & _
          "  UPDATE " & _Recapitulatie & " AS Recapitulatie INNER JOIN " & tabIND0 & " AS SumaIndici" & vbCrLf & _
          "        ON (Recapitulatie.codRecapitulatie = SumaIndici.codRecapitulatie) " & vbCrLf & _
          "       AND (Recapitulatie.codDeviz = SumaIndici.codDeviz)" & IIf(_decont, vbCrLf & "       AND (Recapitulatie.codDecont = SumaIndici.codDecont)", "").ToString & _
          "" & vbCrLf & _
          "   SET Recapitulatie.TotalIndiciMaterial_1=SumaIndici.TotalIndiciMaterial_1," & vbCrLf & _
          "       Recapitulatie.TotalIndiciManopera_1=SumaIndici.TotalIndiciManopera_1," & vbCrLf & _
          "       Recapitulatie.TotalIndiciUtilaj_1=SumaIndici.TotalIndiciUtilaj_1," & vbCrLf & _
          "       Recapitulatie.TotalIndiciTransport_1=SumaIndici.TotalIndiciTransport_1," & vbCrLf & _
          "       Recapitulatie.TotalIndiciGreutateMaterial_1=SumaIndici.TotalIndiciGreutateMaterial_1," & vbCrLf & _
          "       Recapitulatie.TotalIndiciOreManopera_1=SumaIndici.TotalIndiciOreManopera_1"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        ' Frees the scratch name so the level 2 SELECT ... INTO can create it again.
        _sqls = "DROP TABLE " & tabIND0
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled

        'ind2
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Setare valoare indici profit pe recapitulatie...", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled
        ' Level 2 pass over Nivel=2 rows, producing the _2 sums in the same way as the two passes
        ' before.
        _sqls = "" & _
          "   SELECT " & IIf(tipImport = tipDestinatieResurse.Adaugat, "Indici.codDecont, ", "").ToString & _
          "" & vbCrLf & _
          "       Indici.codRecapitulatie, Indici.codDeviz," & _
          "       Sum(IIf(Indici.AplicatMaterial,         Indici.Valoare, 0)) AS TotalIndiciMaterial_2," & vbCrLf & _
          "       Sum(IIF(Indici.AplicatManopera,         Indici.Valoare, 0)) AS TotalIndiciManopera_2," & vbCrLf & _
          "       Sum(IIF(Indici.AplicatUtilaj,           Indici.Valoare, 0)) AS TotalIndiciUtilaj_2," & vbCrLf & _
          "       Sum(IIF(Indici.AplicatTransport,        Indici.Valoare, 0)) AS TotalIndiciTransport_2," & vbCrLf & _
          "       Sum(IIF(Indici.AplicatGreutateMaterial, Indici.Valoare, 0)) AS TotalIndiciGreutateMaterial_2," & vbCrLf & _
          "       Sum(IIF(Indici.AplicatOreManopera,      Indici.Valoare, 0)) AS TotalIndiciOreManopera_2" & vbCrLf & _
          "   INTO " & tabIND0 & vbCrLf & _
          "   FROM " & _Indici & " AS Indici " & vbCrLf & _
          "   WHERE Indici.Nivel=2" & vbCrLf & _
          "   GROUP BY " & IIf(tipImport = tipDestinatieResurse.Adaugat, "Indici.codDecont, ", "").ToString & _
          "" & vbCrLf & _
          "       Indici.codRecapitulatie, Indici.codDeviz"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        ' Same join rule as the earlier updates. Recaps without Nivel 2 indices keep their _2
        ' totals.
        _sqls = "" & _
          "   UPDATE " & _Recapitulatie & " AS Recapitulatie INNER JOIN " & tabIND0 & " AS SumaIndici" & vbCrLf & _
          "        ON (Recapitulatie.codRecapitulatie = SumaIndici.codRecapitulatie) " & vbCrLf & _
          "       AND (Recapitulatie.codDeviz = SumaIndici.codDeviz)" & IIf(_decont, vbCrLf & "       AND (Recapitulatie.codDecont = SumaIndici.codDecont)", "").ToString & _
          "" & vbCrLf & _
          "   SET Recapitulatie.TotalIndiciMaterial_2=SumaIndici.TotalIndiciMaterial_2," & vbCrLf & _
          "       Recapitulatie.TotalIndiciManopera_2=SumaIndici.TotalIndiciManopera_2," & vbCrLf & _
          "       Recapitulatie.TotalIndiciUtilaj_2=SumaIndici.TotalIndiciUtilaj_2," & vbCrLf & _
          "       Recapitulatie.TotalIndiciTransport_2=SumaIndici.TotalIndiciTransport_2," & vbCrLf & _
          "       Recapitulatie.TotalIndiciGreutateMaterial_2=SumaIndici.TotalIndiciGreutateMaterial_2," & vbCrLf & _
          "       Recapitulatie.TotalIndiciOreManopera_2=SumaIndici.TotalIndiciOreManopera_2"
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        ' Last use of the scratch name. Dropping it here means no scratch table remains once the
        ' method returns normally.
        _sqls = "DROP TABLE " & tabIND0
        _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled
        Return tipRaportareProgres.Continuare
    End Function


    ''' <summary>
    ''' For each source and target pair, copies the source rows into the target once per codDecont.
    ''' That codDecont is found by following the row's codDeviz through LinkRaportExecutieDeviz to
    ''' LinkRaportExecutieDecont rows with the same codRaportExecutie. Columns are read from the
    ''' source at run time, so the target must hold codDecont plus every source column except
    ''' codstructura. Cancellation is checked only before and after the whole loop.
    ''' </summary>
    Private Function InvImportaComponenteDecont(ByRef cnnDBInvestitii As OleDbConnection) As tipRaportareProgres
        If tipRaportareProgres.Cancelled = RaporteazaProgres("Import Componente decont...", tipRaporteazaProgres.PasIntermediar_Inceput) Then Return tipRaportareProgres.Cancelled

        ' Each entry is a source table name and a target table name separated by one space and
        ' split apart below, so neither name may contain a space.
        Dim lstTabeleDeviz As New ArrayList
        lstTabeleDeviz.Add("Deviz Link_Decont_Deviz")
        lstTabeleDeviz.Add("Resursa ResursaDecont")
        lstTabeleDeviz.Add("GrupResursa GrupResursaDecont")
        lstTabeleDeviz.Add("Link_Deviz_GrupResursa Link_Decont_GrupResursaDecont")
        lstTabeleDeviz.Add("Link_GrupResursa_Resursa Link_GrupResursaDecont_ResursaDecont")
        lstTabeleDeviz.Add("GrupResursaParinti GrupResursaParintiDecont")

        ' One adapter reads the columns of every source table; only its command text changes from
        ' table to table.
        Dim daMain As New OleDbDataAdapter("", cnnDBInvestitii)
        For Each itemTblDeviz As String In lstTabeleDeviz
            Dim tbls() As String = itemTblDeviz.Split(" "c)
            Dim numTblSrc As String = tbls(0)
            Dim numTblTrg As String = tbls(1)

            Dim sqlCols As String = "codDecont"

            ' codDeviz=0 AND codDeviz<>0 is never true, so Fill returns no rows but still creates
            ' the source's columns in dtInfoCols. That gives the column list without reading any
            ' data.
            _sqls = "" & _
              "   SELECT * " & vbCrLf & _
              "   FROM  " & numTblSrc.ToLower & vbCrLf & _
              "   WHERE codDeviz=0 AND codDeviz<>0"
            daMain.SelectCommand.CommandText = _sqls
            Dim dtInfoCols As New DataTable
            daMain.Fill(dtInfoCols)
            ' codstructura is not copied. Cantitate gets a placeholder, resolved one way for the
            ' INSERT list and another for the SELECT list. Every other column is qualified with
            ' the TabelSursa alias.
            For Each colInfo As DataColumn In dtInfoCols.Columns
                Dim colName As String = colInfo.ColumnName.ToLower
                If colName = "codstructura" Then
                ElseIf colName = "cantitate" Then
                    sqlCols &= ", " & "<coloana_cantitate>"
                Else
                    sqlCols &= ", " & "TabelSursa." & colInfo.ColumnName
                End If
            Next colInfo

            ' Example: a Resursa source with columns codDeviz, Cantitate and codStructura yields
            ' INSERT INTO ResursaDecont(codDecont, codDeviz, Ofertat) SELECT
            ' LinkRaportExecutieDecont.codDecont AS codDecont, TabelSursa.codDeviz, Cantitate.
            ' Only the Deviz source keeps Cantitate as the target column. Every source table needs
            ' a codDeviz column for the join, and rows without a link chain to a decont are not
            ' copied.
            _sqls = "" & _
              "   INSERT INTO " & numTblTrg & "(" & _
              sqlCols.Replace("TabelSursa.", "").Replace("<coloana_cantitate>", IIf(numTblSrc = "Deviz", "Cantitate", "Ofertat").ToString) & ")" & vbCrLf & _
              "   SELECT LinkRaportExecutieDecont.codDecont AS " & sqlCols.Replace("<coloana_cantitate>", "Cantitate") & vbCrLf & _
              "   FROM  (" & numTblSrc & " AS TabelSursa INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDeviz AS LinkRaportExecutieDeviz" & vbCrLf & _
              "                   ON TabelSursa.codDeviz = LinkRaportExecutieDeviz.codDeviz) " & vbCrLf & _
              "       INNER JOIN " & _PrfLkTbMainInv & "LinkRaportExecutieDecont AS LinkRaportExecutieDecont" & vbCrLf & _
              "            ON LinkRaportExecutieDeviz.codRaportExecutie = LinkRaportExecutieDecont.codRaportExecutie " & vbCrLf
            _rezultatAccess = utilDBMSAccess.ExecuteNonQuery(_sqls, cnnDBInvestitii)
        Next itemTblDeviz

        If tipRaportareProgres.Cancelled = RaporteazaProgres("Done", tipRaporteazaProgres.PasIntermediar_Sfarsit) Then Return tipRaportareProgres.Cancelled
        ' Reached only after all six tables in the list have been copied.
        Return tipRaportareProgres.Continuare
    End Function

End Class
