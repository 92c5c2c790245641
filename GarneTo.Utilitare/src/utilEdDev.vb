' Adds resources and resource groups to an estimate (deviz) by building dynamic T-SQL text and
' running it through the caller's SqlCommand. Every method picks its tables from codDecont: 0
' selects the plain estimate tables and the Cantitate column, while any other value selects the
' Decont tables, adds a codDecont column and writes the quantity to Adaugat.
' AdaugareResursaDirectaInDeviz runs three steps in order: it copies the resource row through
' AdaugareResursaInDeviz, inserts a group row that reads that copied row, then links the two
' through AtasareResursaLaGrupResursa. In-estimate resource codes are the dictionary code plus tip
' × 100000000. Because every statement runs on the same cmm, all of them share its connection and
' any transaction it carries.
Imports System.Data.SqlClient

''' <summary>
''' Clasa cu functii de uz general pentru editorul de devize.
''' </summary>
Partial Public Class utilEdDev

    ''' <summary>
    ''' Valoare fixa la care se incrementeaza codResursa cand se adauga o resursa direct in deviz(fara ajutorul unui articol)
    ''' </summary>
    Public Const IncrementCodResursaAdaugareInDeviz As Long = 100000000
    Public Const IncrementCodNCAdaugareInDeviz As Long = 100000000
    Public Const ValoareMinimaNivelRecapitulatie As Long = 0
    Public Const ValoareMaximaNivelRecapitulatie As Long = 5

    ''' <summary>
    ''' A SQL Server table name that starts with # is a local temporary table, visible only on the
    ''' connection that created it. This is a Shared mutable field, so one value is shared by every
    ''' caller in the process.
    ''' </summary>
    Public Shared denumireTabelTempCalculDeviz As String = "#xxxx"

#Region "ALTE PROCEDURI"

    ''' <summary>
    ''' Adds one dictionary resource to the estimate as its own group at pozitieInDeviz, at level
    ''' nivel. Returns the group code that was actually used, which can differ from the derived
    ''' resource code when that code is already taken at this position. The resource row must exist
    ''' before the group row, because the group INSERT reads its Simbol, Denumire, UM and
    ''' DenumireAlternativa from it.
    ''' </summary>
    Public Shared Function AdaugareResursaDirectaInDeviz(ByRef cmm As SqlClient.SqlCommand _
            , ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codResursa As Long _
            , ByVal tip As Long, ByVal pozitieInDeviz As Long, ByVal nivel As Long _
            , ByVal codBazaPret As Long) As Long

        Dim sqlAux As String = ""
        ' The resursaExistaDeja flag receives a literal here, so whether the resource was already
        ' present is not visible to this method. The returned value is the derived code: for
        ' example, codResursa 42 with tip 3 gives 300000042.
        Dim codGrupResursa As Long = AdaugareResursaInDeviz(cmm, codDecont, codDeviz, codResursa, tip, codBazaPret, False)
        Dim codGrupResursaValabil As Long = codGrupResursa
        Dim tabelGrupResursa As String
        Dim tabelLink_Deviz_GrupResursa As String
        Dim tabelResursa As String

        ' Chooses the table set: codDecont = 0 means the estimate tables, and any other value
        ' means the decont tables.
        If (codDecont = 0) Then
            tabelGrupResursa = "GrupResursa"
            tabelLink_Deviz_GrupResursa = "Deviz"
            tabelResursa = "Resursa"
        Else
            tabelGrupResursa = "GrupResursaDecont"
            tabelLink_Deviz_GrupResursa = "Link_Decont_Deviz"
            tabelResursa = "ResursaDecont"
        End If

        Dim cmdUnion As String = ""
        Select Case tip
            Case 1
                cmdUnion = utilDictionar.getSQLDictionarMateriale
            Case 2
                cmdUnion = utilDictionar.getSQLDictionarManopera
            Case 3
                cmdUnion = utilDictionar.getSQLDictionarUtilaj
            Case 4
                cmdUnion = utilDictionar.getSQLDictionarTransport
            Case 5
                cmdUnion = utilDictionar.getSQLDictionarListaResurse
        End Select

        ' Counts group rows that already use the derived code at this same position in this
        ' estimate (and in this decont, when codDecont is not 0).
        sqlAux = "   SELECT COUNT(codGrupResursa) FROM " & tabelGrupResursa & vbCrLf & _
                "   WHERE codGrupResursa=" & codGrupResursa & vbCrLf & _
                "       AND PozitieInDeviz=" & pozitieInDeviz & vbCrLf & _
                "       AND codDeviz=" & codDeviz & _
                IIf((codDecont = 0), "", vbCrLf & "       AND codDecont=" & codDecont).ToString

        ' On a clash, the group code becomes whatever clsGetCod.getCodMax returns for the
        ' codGrupResursa column of the group table. The resource code itself stays unchanged.
        If CInt(utilDB.executeScalar(sqlAux, cmm)) > 0 Then
                Dim objGetCod As New clsGetCod(tabelGrupResursa, "codGrupResursa", cmm)
                codGrupResursaValabil = objGetCod.getCodMax()
        End If

        ' Builds the group row from the resource row copied by AdaugareResursaInDeviz. It matches
        ' that row on the derived code codGrupResursa, not on codGrupResursaValabil, and stores
        ' the dictionary code in codSursa, 'D' in Tip and 1 in DistantaParcursa. If no resource
        ' row matches, no group row is inserted.
        sqlAux = "   INSERT INTO " & tabelGrupResursa & vbCrLf & _
            "   (" & vbCrLf & _
            "       " & IIf((codDecont = 0), "", "codDecont, ").ToString & "codDeviz" & vbCrLf & _
            "       , PozitieInDeviz, codGrupResursa, codSursa, Nivel, Simbol, Tip, Denumire, UM, DistantaParcursa, DenumireAlternativa " & vbCrLf & _
            "   )" & vbCrLf & _
            "   SELECT " & vbCrLf & _
            "       " & IIf((codDecont = 0), "", codDecont.ToString & ", ").ToString & codDeviz & vbCrLf & _
            "       , " & pozitieInDeviz & ", " & codGrupResursaValabil & ", " & codResursa & ", " & nivel & ", Res.Simbol, 'D', Res.Denumire, Res.UM, 1, Res.DenumireAlternativa" & vbCrLf & _
            "   FROM " & tabelResursa & " Res " & vbCrLf & _
            "   WHERE Res.codResursa=" & codGrupResursa & vbCrLf & _
            "          AND  codDeviz=" & codDeviz & _
        IIf((codDecont = 0), "", vbCrLf & "          AND codDecont=" & codDecont).ToString

        Dim result = utilDB.executeNonQuery(sqlAux, cmm)

        ' Links the resource under the new group with quantity 1, Sursa "R", an empty formula and
        ' codLista 0. The search for a free position starts at 1, and the position found is not
        ' returned to this method.
        AtasareResursaLaGrupResursa(cmm, codDecont, codDeviz, codGrupResursaValabil, pozitieInDeviz, codGrupResursa, 1, 1, "R", "", 0)

        Return codGrupResursaValabil
    End Function

    ''' <summary>
    '''   Adauga resursa in tabela resurse daca nu este adaugata inainte.
    '''   Adaugarea resursei in tabela resurse este necesara din cauza legaturii de cheie externa.
    ''' </summary>
    Public Shared Function AdaugareResursaInDeviz(ByRef cmm As SqlClient.SqlCommand, ByVal codDecont As Long _
            , ByVal codDeviz As Long, ByVal codResursa As Long, ByVal tip As Long, Optional ByVal codBazaPret As Long = 0 _
            , Optional ByRef resursaExistaDeja As Boolean = False) As Long

        ' The code the resource receives inside the estimate: the dictionary code offset by tip ×
        ' 100000000. For example, material (tip 1) code 7 becomes 100000007.
        ' getSqlsUnionLink_Varianta_Resursa applies the same offset, so the two sources can be
        ' joined on codResursa.
        Dim codGrupResursa As Long = codResursa + tip * IncrementCodResursaAdaugareInDeviz
        Dim result
        Dim sqlAux As String
        Dim tabelLink_Deviz_GrupResursa As String
        Dim tabelRes As String

        If (codDecont = 0) Then
            tabelRes = "Resursa"
            tabelLink_Deviz_GrupResursa = "Deviz"
        Else
            tabelRes = "ResursaDecont"
            tabelLink_Deviz_GrupResursa = "Link_Decont_Deviz"
        End If

        ' The target column list must follow the column order of the union's Res.* exactly,
        ' because columns are matched by position. The columns from DenumireAuto onward are filled
        ' with NULL, and DenumireAlternativa takes a copy of Denumire. The NOT IN filter skips a
        ' resource this estimate (or decont) already holds, so a repeated call inserts nothing.
        sqlAux = "   INSERT INTO " & tabelRes & vbCrLf & _
            "   (" & vbCrLf & _
            "       " & IIf((codDecont = 0), "", "codDecont, ").ToString & "codDeviz" & vbCrLf & _
            "       , codBazaPret, codResursa, codSursa, Tip" & vbCrLf & _
            "       , Simbol, Denumire, UM, Greutate, codGrup1, DenumireGrup1, codGrup2, DenumireGrup2, Pret449" & vbCrLf & _
            "       , ConsumCarburant, TipUtilaj" & vbCrLf & _
            "       , SimbolOferta, DenumireOferta, UMOferta, codGrup1Oferta, DenumireGrup1Oferta, codGrup2Oferta, DenumireGrup2Oferta" & vbCrLf & _
            "       , Pret, Moneda, DataPret, codPartener, DenumirePartener, DataSetarePret, SursaPret, IndexPretReferinta, codPretSursa" & vbCrLf & _
            "       , PretAuto, MonedaPretAuto" & vbCrLf & _
            "       , codGrupaMateriale, DenumireTransport, DenumireGrupaMateriale" & vbCrLf & _
            "       , SimbolGrupaMateriale, DenumireTransportArticulat, DenumireGrupaArticulat, ResursaTransportataSantier" & vbCrLf & _
            "       , DenumireAuto, DataPretAuto, DistantaAuto, TipAuto, VitezaAuto" & vbCrLf & _
            "       , MonedaCarburant, PretCarburant, DenumireAlternativa  " & vbCrLf & _
            "   )" & vbCrLf & _
            "   SELECT " & vbCrLf & _
            "       " & IIf((codDecont = 0), "", codDecont & ", ").ToString & codDeviz & " AS codDeviz" & vbCrLf & _
            "       , Res.*" & vbCrLf & _
            "       , NULL AS DenumireAuto, NULL AS DataPretAuto, NULL AS DistantaAuto, NULL AS TipAuto, NULL AS VitezaAuto" & vbCrLf & _
            "       , NULL AS MonedaCarburant, NULL AS PretCarburant, Res.Denumire AS DenumireAlternativa  " & vbCrLf & _
            "   FROM (" & getSqlsUnionResurse("", codBazaPret, CType(tip, enum_TipResursaSelectat)) & ") AS Res " & vbCrLf & _
            "   WHERE   Res.codResursa=" & codGrupResursa & vbCrLf & _
            "       AND Res.codResursa NOT IN " & vbCrLf & _
            "       (" & vbCrLf & _
            "           SELECT codResursa " & vbCrLf & _
            "           FROM " & tabelRes & vbCrLf & _
            "           WHERE codDeviz=" & codDeviz & IIf((codDecont = 0), "", " AND codDecont =" & codDecont).ToString & vbCrLf & _
            "       )"

        result = utilDB.executeNonQuery(sqlAux, cmm)
        ' Zero affected rows sets the flag. This happens both when the resource is already in the
        ' estimate and when the union has no row with that code. When a row is inserted, the flag
        ' keeps the caller's value.
        If result = 0 Then
            resursaExistaDeja = True
        End If
        Return codGrupResursa
    End Function

    ''' <summary>
    ''' Inserts one resource under a group at the first free PozitieInArticol, counting up from the
    ''' position passed in. That final position is written back to the caller through the ByRef
    ''' parameter. The quantity column is Cantitate for estimates and Adaugat for deconts.
    ''' </summary>
    Public Shared Function AtasareResursaLaGrupResursa(ByRef cmm As SqlClient.SqlCommand _
            , ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long _
            , ByVal pozitieInDeviz As Long, ByVal codResursa As Long _
            , ByRef pozitieInArticol As Long, ByVal cantitate As Decimal, ByVal sursa As String _
            , ByVal formulaCantitateNC As String, Optional ByVal codLista As Long = 0) As Long

        Dim campCantitate As String
        Dim tabelLink_GrupResursa_Resursa As String
        Dim result
        Dim sqlAux As String

        If (codDecont = 0) Then
            tabelLink_GrupResursa_Resursa = "Link_GrupResursa_Resursa"
            campCantitate = "Cantitate"
        Else
            tabelLink_GrupResursa_Resursa = "Link_GrupResursaDecont_ResursaDecont"
            campCantitate = "Adaugat"
        End If
        'Set valoarea pozitia articolului. Ma asigur ca a luat valoarea corecta.
        pozitieInArticol -= 1

        ' Probes positions upward until no link row exists for this estimate, group, group
        ' position, resource and position. For example, starting at 1 with positions 1 and 2
        ' taken, the loop stops at 3. The decrement before the loop makes the first probe use the
        ' caller's own starting value.
        Do
            pozitieInArticol += 1
            sqlAux = "   SELECT COUNT(*) " & vbCrLf & _
                    "   FROM " & tabelLink_GrupResursa_Resursa & vbCrLf & _
                    "   WHERE " & IIf((codDecont = 0), "", "codDecont=" & codDecont & "       AND " & vbCrLf).ToString & _
                    "           codDeviz=" & codDeviz & vbCrLf & _
                    "       AND codGrupResursa=" & codGrupResursa & vbCrLf & _
                    "       AND PozitieIndeviz=" & pozitieInDeviz & vbCrLf & _
                    "       AND codResursa=" & codResursa & vbCrLf & _
                    "       AND PozitieInArticol=" & pozitieInArticol
        Loop While Optim.getLongValue(utilDB.executeScalar(sqlAux, cmm)) <> 0

        ' Spor and Index values start at 0, and row heights come from the SetariFormatare
        ' defaults. The quantity passes through VirgulaInPunctDec, and the text values pass
        ' through OptimizareStrForSql before they are quoted.
        sqlAux = "   INSERT INTO " & tabelLink_GrupResursa_Resursa & vbCrLf & _
            "   (" & vbCrLf & _
            "       " & IIf((codDecont = 0), "", "codDecont, ").ToString & "codDeviz" & vbCrLf & _
            "       , PozitieIndeviz, codGrupResursa, codResursa, PozitieInArticol, " & campCantitate & ", codLista, Sursa" & vbCrLf & _
            "       , SporMaterial, SporManopera, SporUtilaj, SporTransport" & vbCrLf & _
            "       , IndexMaterial, IndexManopera, IndexUtilaj, IndexTransport, formulaCantitateNC" & vbCrLf & _
            "       , InaltimeLinie, InaltimeLinieSirCalcul " & vbCrLf & _
            "   )" & vbCrLf & _
            "   VALUES " & vbCrLf & _
            "   (" & vbCrLf & _
            "       " & IIf((codDecont = 0), "", codDecont.ToString & ", ").ToString & codDeviz & vbCrLf & _
            "       , " & pozitieInDeviz & ", " & codGrupResursa & ", " & codResursa & ", " & pozitieInArticol & _
            "       , " & utilDB.VirgulaInPunctDec(cantitate) & ", " & codLista & ", '" & utilDB.OptimizareStrForSql(sursa, True) & "'" & vbCrLf & _
            "       , 0, 0, 0, 0" & vbCrLf & _
            "       , 0, 0, 0, 0, '" & utilDB.OptimizareStrForSql(formulaCantitateNC, True) & "'" & vbCrLf & _
            "       , " & SetariFormatare.getDefaultRowHeightArtRes & ", " & SetariFormatare.getDefaultRowHeightSirCalcul & " " & vbCrLf & _
            "   )"
        result = utilDB.executeNonQuery(sqlAux, cmm)
        ' Returns the resource code that was passed in, not the position used.
        Return codResursa
    End Function

    ''' <summary>
    ''' Inserts the row that places a group under a parent group at pozitieInParinte. Unlike
    ''' AtasareResursaLaGrupResursa, it uses the given position as is and does not search for a free
    ''' one. Spor, Index and Explicitat all start at 0.
    ''' </summary>
    Public Shared Sub AtasareGrupResursalaParinti(ByRef cmm As SqlClient.SqlCommand _
            , ByVal codDecont As Long, ByVal codDeviz As Long, ByVal codGrupResursa As Long _
            , ByVal codParinte As Long, ByVal pozitieInDeviz As Long, ByVal pozitieInParinte As Long _
            , ByVal cantitate As Decimal, ByVal formulaCantitateNC As String)

        Dim result
        Dim sqlAux As String
        Dim tabelGrupResursaParinti, campCantitate As String

        If (codDecont = 0) Then
            tabelGrupResursaParinti = "GrupResursaParinti"
            campCantitate = "Cantitate"
        Else
            tabelGrupResursaParinti = "GrupResursaParintiDecont"
            campCantitate = "Adaugat"
        End If

        ' The quantity column is Cantitate for estimates and Adaugat for deconts, matching the
        ' other link tables in this class.
        sqlAux = "   INSERT INTO " & tabelGrupResursaParinti & vbCrLf & _
            "       (" & vbCrLf & _
            "           " & IIf((codDecont = 0), "", "codDecont, ").ToString & "codDeviz" & vbCrLf & _
            "           , PozitieInDeviz, codGrupResursa, codParinte, PozitieInParinte, " & campCantitate & vbCrLf & _
            "           , SporMaterial, SporManopera, SporUtilaj, SporTransport" & vbCrLf & _
            "           , IndexMaterial, IndexManopera, IndexUtilaj, IndexTransport" & vbCrLf & _
            "           , Explicitat, formulaCantitateNC " & vbCrLf & _
            "           , InaltimeLinie, InaltimeLinieSirCalcul" & vbCrLf & _
            "       )" & vbCrLf & _
            "   VALUES " & vbCrLf & _
            "       (" & vbCrLf & _
            "           " & IIf((codDecont = 0), "", codDecont.ToString & ", ").ToString & codDeviz & vbCrLf & _
            "           , " & pozitieInDeviz & ", " & codGrupResursa & ", " & codParinte & "           , " & pozitieInParinte & ", " & utilDB.VirgulaInPunctDec(cantitate) & vbCrLf & _
            "           , 0, 0, 0, 0" & vbCrLf & _
            "           , 0, 0, 0, 0" & vbCrLf & _
            "           , 0, '" & utilDB.OptimizareStrForSql(formulaCantitateNC, True) & "'" & vbCrLf & _
            "           , " & SetariFormatare.getDefaultRowHeightArtRes & ", " & SetariFormatare.getDefaultRowHeightSirCalcul & vbCrLf & _
            "       )"
        result = utilDB.executeNonQuery(sqlAux, cmm)
    End Sub

    ''' <remarks>
    ''' Primeste ca parametrii toate informatiile necesare trecerii:
    ''' grupul de resurse, devizul receptor si pozitia grupului in devizul receptor
    ''' </remarks>
    Public Shared Function atasareGrupResursaLaDeviz(ByRef cmm As SqlClient.SqlCommand _
            , ByVal codDecont As Long, ByVal codDeviz As Long, ByVal PozitieInDeviz As Long _
            , ByVal codGrupResursa As Long, ByVal Cantitate As Decimal) As Long
        Dim campCantitate As String
        Dim whereCodDecont As String
        Dim tabelGrupResursaDeviz As String
        Dim tabelLink_Deviz_GrupResursa As String

        ' Picks the link table, the quantity column and the header table to read from. In decont
        ' mode, the WHERE clause also gets a codDecont filter.
        If (codDecont = 0) Then
            tabelLink_Deviz_GrupResursa = "Link_Deviz_GrupResursa"
            campCantitate = "Cantitate"
            whereCodDecont = ""
            tabelGrupResursaDeviz = "Deviz"
        Else
            tabelLink_Deviz_GrupResursa = "Link_Decont_GrupResursaDecont"
            campCantitate = "Adaugat"
            whereCodDecont = " AND codDecont=" & codDecont
            tabelGrupResursaDeviz = "Link_Decont_Deviz"
        End If

        Dim result
        ' Uses INSERT ... SELECT from the header row, so the group link takes its spor and index
        ' values from the estimate's Spor*Articol and Index*Articol fields. One link row is added
        ' for each matching header row, which means no row is added when the header is missing. A
        ' quantity of 0 is stored as NULL, and Poz_SF is left empty.
        Dim sqlAux As String = "   INSERT INTO " & tabelLink_Deviz_GrupResursa & vbCrLf & _
            "       (" & IIf((codDecont = 0), "", "codDecont, ").ToString & vbCrLf & _
            "             codDeviz" & vbCrLf & _
            "           , PozitieInDeviz" & vbCrLf & _
            "           , Poz_SF" & vbCrLf & _
            "           , codGrupResursa, " & campCantitate & vbCrLf & _
            "           , SporMaterial" & vbCrLf & _
            "           , SporManopera" & vbCrLf & _
            "           , SporUtilaj" & vbCrLf & _
            "           , SporTransport" & vbCrLf & _
            "           , IndexMaterial" & vbCrLf & _
            "           , IndexManopera" & vbCrLf & _
            "           , IndexUtilaj" & vbCrLf & _
            "           , IndexTransport" & vbCrLf & _
            "           , Explicitat" & vbCrLf & _
            "           , InaltimeLinie" & vbCrLf & _
            "           , InaltimeLinieSirCalcul" & vbCrLf & _
            "       )" & vbCrLf & _
            "   SELECT        " & IIf((codDecont = 0), "", codDecont.ToString & " AS codDecont,").ToString() & vbCrLf & _
            "         " & codDeviz & " AS codDeviz" & vbCrLf & _
            "       , " & PozitieInDeviz & " AS PozitieInDeviz" & vbCrLf & _
            "       , '' AS Poz_SF" & vbCrLf & _
            "       , " & codGrupResursa & " AS codGrupResursa" & vbCrLf & _
            "       , " & IIf(Cantitate = 0, "NULL", utilDB.VirgulaInPunctDec(Cantitate)).ToString & " AS " & campCantitate & vbCrLf & _
            "       , SporMaterialArticol AS SporMaterial" & vbCrLf & _
            "       , SporManoperaArticol AS SporManopera" & vbCrLf & _
            "       , SporUtilajArticol AS SporUtilaj" & vbCrLf & _
            "       , SporTransportArticol AS SporTransport" & vbCrLf & _
            "       , IndexMaterialArticol AS IndexMaterial" & vbCrLf & _
            "       , IndexManoperaArticol AS IndexManopera" & vbCrLf & _
            "       , IndexUtilajArticol AS IndexUtilaj" & vbCrLf & _
            "       , IndexTransportArticol AS IndexTransport" & vbCrLf & _
            "       , 0" & vbCrLf & _
            "       , " & SetariFormatare.getDefaultRowHeightArtRes & vbCrLf & _
            "       , " & SetariFormatare.getDefaultRowHeightSirCalcul & vbCrLf & _
            "   FROM " & tabelGrupResursaDeviz & vbCrLf & _
            "   WHERE codDeviz=" & codDeviz & whereCodDecont
        result = utilDB.executeNonQuery(sqlAux, cmm)
        ' Returns the group code that was passed in, whether or not a row was inserted.
        Return codGrupResursa
    End Function


    ''' <summary>
    ''' Returns, without running it, a SELECT that pairs each variant's recipe lines with the full
    ''' resource rows of one resource kind. coduriVarianta is pasted as-is into IN(...), so it must
    ''' be a non-empty, comma-separated list of numeric codes.
    ''' </summary>
    Public Shared Function getSQLSRetetaVariante(ByVal coduriVarianta As String, ByVal codBazaPret As Long _
            , ByVal tip As enum_TipResursaSelectat) As String
        Dim sqlAux As String = ""
        ' The Replace calls only indent the nested SQL text for readability. The join on
        ' codResursa works because both sub-queries express the code with the same tip × 100000000
        ' offset.
        sqlAux = "   SELECT Res.*, Ret.Pozitie, Ret.Cantitate, Ret.codVarianta " & vbCrLf & _
                "   FROM (" & getSqlsUnionResurse(coduriVarianta, codBazaPret, tip).Replace(vbCrLf, vbCrLf & "             ") & ") AS Res INNER JOIN " & vbCrLf & _
                "       (" & getSqlsUnionLink_Varianta_Resursa(coduriVarianta, tip).Replace(vbCrLf, vbCrLf & "             ") & ") AS Ret ON Res.codResursa = Ret.codResursa" & vbCrLf & _
                "   WHERE Ret.codVarianta IN(" & coduriVarianta & ")"
        Return sqlAux
    End Function

    ''' <summary>
    ''' Builds the recipe lines of the given variants for one resource kind. The native code becomes
    ''' the in-estimate code, for example codUtilaj 15 with tip 3 gives 300000015. Every branch
    ''' returns the same columns, so the caller can treat them the same way. A tip outside 1 to 5
    ''' gives an empty string.
    ''' </summary>
    Public Shared Function getSqlsUnionLink_Varianta_Resursa(ByVal coduriVarianta As String, ByVal tip As enum_TipResursaSelectat) As String
        Dim sqlAux As String = ""
        Select Case tip
            Case 1
                ' Kinds 1 to 4 have no list attributes, so DenumireLista, FiltruUM and
                ' FiltruResurse are filled with '', and PozitieImplicit and DistantaParcursa with
                ' 0.
                sqlAux = "   SELECT codVarianta, Pozitie, codMaterial + 1*" & IncrementCodResursaAdaugareInDeviz & " AS codResursa, Cantitate" & vbCrLf & _
                         "   , '' AS DenumireLista, '' AS FiltruUM, '' AS FiltruResurse, 0 AS PozitieImplicit, 0 AS DistantaParcursa" & vbCrLf & _
                         "   FROM Link_Variante_Material" & vbCrLf & _
                         "   WHERE codVarianta IN(" & coduriVarianta & ")"     'tip 1 material
            Case 2
                sqlAux = "   SELECT codVarianta, Pozitie, codManopera + 2*" & IncrementCodResursaAdaugareInDeviz & " AS codResursa, Cantitate" & vbCrLf & _
                         "   , '' AS DenumireLista, '' AS FiltruUM, '' AS FiltruResurse, 0 AS PozitieImplicit, 0 AS DistantaParcursa" & vbCrLf & _
                         "   FROM Link_Variante_Manopera" & vbCrLf & _
                         "   WHERE codVarianta IN(" & coduriVarianta & ")"   'tip 2 
            Case 3
                sqlAux = "   SELECT codVarianta, Pozitie, codUtilaj   + 3*" & IncrementCodResursaAdaugareInDeviz & " AS codResursa, Cantitate" & vbCrLf & _
                          "   , '' AS DenumireLista, '' AS FiltruUM, '' AS FiltruResurse, 0 AS PozitieImplicit, 0 AS DistantaParcursa" & vbCrLf & _
                          "   FROM Link_Variante_Utilaj" & vbCrLf & _
                          "   WHERE codVarianta IN(" & coduriVarianta & ")"       'tip 3
            Case 4
                sqlAux = "   SELECT codVarianta, Pozitie, codTransport + 4*" & IncrementCodResursaAdaugareInDeviz & " AS codResursa, Cantitate" & vbCrLf & _
                                  "   , '' AS DenumireLista, '' AS FiltruUM, '' AS FiltruResurse, 0 AS PozitieImplicit, 0 AS DistantaParcursa" & vbCrLf & _
                                  "   FROM Link_Variante_Transport" & vbCrLf & _
                                  "   WHERE codVarianta IN(" & coduriVarianta & ")"      'tip 4 transport
            Case 5
                ' Only resource lists (kind 5) carry real DenumireLista, FiltruUM, FiltruResurse
                ' and PozitieImplicit values. DistantaParcursa is still 0.
                sqlAux = "   SELECT codVarianta, Pozitie, codListaResurse + 5*" & IncrementCodResursaAdaugareInDeviz & " AS codResursa, Cantitate" & vbCrLf & _
                                  "   , DenumireLista, FiltruUM, FiltruResurse, PozitieImplicit, 0 AS DistantaParcursa" & vbCrLf & _
                                  "   FROM Link_Variante_ListaResurse" & vbCrLf & _
                                  "   WHERE codVarianta IN(" & coduriVarianta & ")"   'tip 5
        End Select
        Return sqlAux
    End Function

#End Region

    ''' <summary>
    ''' The Tip of an estimate row: an article, or a resource of kind 1 to 4 as in
    ''' enum_TipResursaSelectat, or a resource list.
    ''' </summary>
    Public Enum tipElementDeviz
        ''' <summary>
        ''' Each member takes its value from enum_TipResursaSelectat, so casting between the two
        ''' enums keeps the same number for each kind. The value 1 to 5 is the same tip used to
        ''' offset resource codes.
        ''' </summary>
        Articol = enum_TipResursaSelectat.Articol
        Materiale = enum_TipResursaSelectat.Material
        Manopera = enum_TipResursaSelectat.Manopera
        Utilaj = enum_TipResursaSelectat.Utilaj
        Transport = enum_TipResursaSelectat.Transport
        Resurse = enum_TipResursaSelectat.ListaResurse
    End Enum

End Class
