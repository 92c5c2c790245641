' Copies a resource group from an estimate (codDecont = 0) or from a settlement (codDecont set)
' into the catalog as a compound norm (NormaCompusa) or a variant (Variante), and changes single
' fields on group and resource rows. The Modificare* functions run one parameterised UPDATE on a
' command the caller supplies and return the summed counts from utilDB.executeNonQuery.
' SalvareGrupResursa creates or reuses the catalog row and clears its link rows. It then rebuilds
' those links through SalvareResursaReteta, which uses SalvareResursa to store each resource, and
' it recurses once per child group to save it as a variant. Throughout, codDecont = 0 selects the
' plain tables, and any other value selects the *Decont tables with an extra codDecont filter.
Imports System.Data.SqlClient
Imports FormatareControale
Imports DataSourceComponents
Imports SpreadsheetGear
Imports PMClase

Partial Public Class utilEdDev

#Region "Manipulare proprietati resursa/reteta"

    ''' <summary>
    ''' Sets or clears the internal notes of one resource in Resursa or ResursaDecont. It returns
    ''' the count that utilDB.executeNonQuery reports for the single UPDATE.
    ''' </summary>
    Shared Function ModificareObservatiiInterneResursaReteta(ByRef cmm As SqlClient.SqlCommand _
                                                            , ByVal codDecont As Int64 _
                                                            , ByVal codDeviz As Int64 _
                                                            , ByVal codResursa As Int64 _
                                                            , ByVal ObservatiiInterne As String) As Int64
        Dim numeTabela As String
        Dim filtruDecont As String
        Dim sql As String
        Dim Rez As Int64 = 0

        ' Table switch used by every function here: codDecont = 0 gives Resursa with no filter,
        ' and codDecont = 7 gives ResursaDecont with " AND codDecont=7" appended to the WHERE
        ' clause.
        If codDecont = 0 Then
            numeTabela = "Resursa"
            filtruDecont = ""
        Else
            numeTabela = "ResursaDecont"
            filtruDecont = " AND codDecont=" & codDecont
        End If

        ' Text that is empty after trimming is stored as NULL, not as an empty string. Any other
        ' text is trimmed and passed through utilDB.OptimizareStrForSql with False, then wrapped
        ' in single quotes.
        sql = "   UPDATE " & numeTabela & vbCrLf & _
              "   SET ObservatiiInterne=" & IIf(ObservatiiInterne.Trim.Length = 0, _
                                                "NULL", _
                                                "'" & utilDB.OptimizareStrForSql(ObservatiiInterne.Trim, False) & "'").ToString & vbCrLf & _
              "   WHERE codDeviz=" & codDeviz & " AND codResursa=" & codResursa & filtruDecont
        Rez += utilDB.executeNonQuery(sql, cmm)

        Return Rez
    End Function

    ''' <summary>
    ''' Changes the Sursa code of one resource inside a group. The row is matched on the full key:
    ''' deviz, position in deviz, group, position in article and resource, plus the settlement when
    ''' there is one.
    ''' </summary>
    Shared Function ModificareSursaResursaReteta(ByRef cmm As SqlClient.SqlCommand _
                                                , ByVal codDecont As Int64 _
                                                , ByVal codDeviz As Int64 _
                                                , ByVal codGrupResursa As Int64 _
                                                , ByVal pozitieInDeviz As Int64 _
                                                , ByVal codResursa As Int64 _
                                                , ByVal pozitieInArticol As Int64 _
                                                , ByVal SursaNoua As String) As Int64

        Dim numeTabela As String
        Dim filtruDecont As String
        Dim sql As String
        Dim Rez As Int64 = 0

        If codDecont = 0 Then
            numeTabela = "Link_GrupResursa_Resursa"
            filtruDecont = ""
        Else
            numeTabela = "Link_GrupResursaDecont_ResursaDecont"
            filtruDecont = " AND codDecont=" & codDecont
        End If

        ' Unlike the notes update, Sursa is always written as a quoted string, even when it is
        ' empty, and the helper is called with True.
        sql = "   UPDATE " & numeTabela & vbCrLf & _
              "   SET Sursa='" & utilDB.OptimizareStrForSql(SursaNoua.Trim, True) & "'" & vbCrLf & _
              "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
              " AND codGrupResursa=" & codGrupResursa & _
              "       AND pozitieInArticol=" & pozitieInArticol & " AND codResursa=" & codResursa & _
              filtruDecont
        Rez += utilDB.executeNonQuery(sql, cmm)

        Return Rez

    End Function

    ''' <summary>
    ''' Sets the Explicitat flag of a group both in its parent-link table and in the deviz or decont
    ''' group link table. It returns the sum of both update counts.
    ''' </summary>
    Shared Function ModificareExplicitatGrupResursa(ByRef cmm As SqlClient.SqlCommand _
                                                   , ByVal codDecont As Int64 _
                                                   , ByVal codDeviz As Int64 _
                                                   , ByVal codGrupResursa As Int64 _
                                                   , ByVal pozitieInDeviz As Int64 _
                                                   , ByVal Explicitat As Boolean) As Int64

        Dim numeTabela As String
        Dim numeTabela1 As String
        Dim filtruDecont As String
        Dim sql As String
        Dim Rez As Int64 = 0

        If codDecont = 0 Then
            numeTabela = "GrupResursaParinti"
            numeTabela1 = "Link_Deviz_GrupResursa"
            filtruDecont = ""
        Else
            numeTabela = "GrupResursaParintiDecont"
            numeTabela1 = "Link_Decont_GrupResursaDecont"
            filtruDecont = " AND codDecont=" & codDecont
        End If

        ' The Boolean is written through Optim.getLongValue, so the column receives a numeric
        ' value and not the words True or False.
        sql = "   UPDATE " & numeTabela & vbCrLf & _
              "   SET Explicitat=" & Optim.getLongValue(Explicitat).ToString & vbCrLf & _
              "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
              " AND codGrupResursa=" & codGrupResursa & filtruDecont
        Rez += utilDB.executeNonQuery(sql, cmm)
        ' Reuses the same statement for the second table by swapping the table name in the SQL
        ' text. This works because the name appears only after UPDATE and in no column name, so
        ' both tables must have the same key columns.
        Rez += utilDB.executeNonQuery(sql.Replace(numeTabela, numeTabela1), cmm)

        Return Rez

    End Function

    ''' <summary>
    ''' Same two-table pattern as ModificareExplicitatGrupResursa, applied to the Expandat flag.
    ''' </summary>
    Shared Function ModificareExpandareGrupResursa(ByRef cmm As SqlClient.SqlCommand _
                                                  , ByVal codDecont As Int64 _
                                                  , ByVal codDeviz As Int64 _
                                                  , ByVal codGrupResursa As Int64 _
                                                  , ByVal pozitieInDeviz As Int64 _
                                                  , ByVal Expandat As Boolean) As Int64

        Dim numeTabela As String
        Dim numeTabela1 As String
        Dim filtruDecont As String
        Dim sql As String
        Dim Rez As Int64 = 0

        If codDecont = 0 Then
            numeTabela = "GrupResursaParinti"
            numeTabela1 = "Link_Deviz_GrupResursa"
            filtruDecont = ""
        Else
            numeTabela = "GrupResursaParintiDecont"
            numeTabela1 = "Link_Decont_GrupResursaDecont"
            filtruDecont = " AND codDecont=" & codDecont
        End If

        sql = "   UPDATE " & numeTabela & vbCrLf & _
              "   SET Expandat=" & Optim.getLongValue(Expandat).ToString & vbCrLf & _
              "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
              " AND codGrupResursa=" & codGrupResursa & filtruDecont
        Rez += utilDB.executeNonQuery(sql, cmm)
        Rez += utilDB.executeNonQuery(sql.Replace(numeTabela, numeTabela1), cmm)

        Return Rez

    End Function

    ''' <summary>
    ''' Updates PastreazaPozitia only in the deviz or decont group link table. Unlike the two flags
    ''' above, this flag has no copy in the parent-link table.
    ''' </summary>
    Shared Function ModificarePastreazaPozitiaGrupResursa(ByRef cmm As SqlClient.SqlCommand _
                                                         , ByVal codDecont As Int64 _
                                                         , ByVal codDeviz As Int64 _
                                                         , ByVal codGrupResursa As Int64 _
                                                         , ByVal pozitieInDeviz As Int64 _
                                                         , ByVal PastreazaPozitia As Boolean) As Int64

        Dim numeTabela As String
        Dim filtruDecont As String
        Dim sql As String
        Dim Rez As Int64 = 0

        If codDecont = 0 Then
            numeTabela = "Link_Deviz_GrupResursa"
            filtruDecont = ""
        Else
            numeTabela = "Link_Decont_GrupResursaDecont"
            filtruDecont = " AND codDecont=" & codDecont
        End If

        sql = "   UPDATE " & numeTabela & vbCrLf & _
              "   SET PastreazaPozitia=" & Optim.getLongValue(PastreazaPozitia).ToString & vbCrLf & _
              "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
              " AND codGrupResursa=" & codGrupResursa & filtruDecont
        Rez += utilDB.executeNonQuery(sql, cmm)

        Return Rez

    End Function

#End Region

#Region "Utile salvare cantitati elemente dispersie"

    'salveaza grupul de resurse
    Shared Function SalvareGrupResursa(ByRef cnn As SqlClient.SqlConnection _
                                       , ByVal tip As TipSalvareIndicatoareCa _
                                       , ByVal codDecont As Int64 _
                                       , ByVal codDeviz As Int64 _
                                       , ByVal pozitieInDeviz As Int64 _
                                       , ByVal codGrupResursa As Int64 _
                                       , ByVal codArticol As Int64 _
                                       , ByVal tipSalvare As tipSalvare _
                                       , ByVal salvareresDinListaNC As Boolean _
                                       , ByVal codNC As Int64 _
                                       , ByVal pozInNC As Int64 _
                                       , ByVal SalvareParametrii As Boolean) As Int64

        ' Returns the catalog code of the saved norm or variant. The result is 0 when tip is
        ' neither value handled below or when no group row matches the key.
        Dim numeTabelIndicator As String
        Dim numeTabel As String
        Dim numeTabelParinti As String
        Dim tipVariante As String
        Dim filtruDecont As String
        Dim sql As String
        Dim da As SqlClient.SqlDataAdapter
        Dim rez As Object
        Dim codResursa As Int64 = 0
        Dim dtGRR As DataTable
        Dim dtResurse As DataTable
        Dim rezltPVariante As String
        Dim dtParinti As DataTable
        Dim codParinte As Int64
        Dim dtParametrii As DataTable
        Dim codParametruNC As Int64
        Dim numeTabParametrii As String
        Dim numeTabelaResurseLink As String

        ' Only the decont tables add the codDecont filter. The indicator and catalog link tables
        ' written later are the same for both branches.
        If codDecont = 0 Then
            numeTabel = "GrupResursa"
            numeTabelParinti = "GrupResursaParinti"
            filtruDecont = ""
            numeTabParametrii = "ParametriiNC_GrupResursa"
            numeTabelaResurseLink = "Link_GrupResursa_Resursa"
        Else
            numeTabel = "GrupResursaDecont"
            numeTabelParinti = "GrupResursaParintiDecont"
            filtruDecont = " AND codDecont=" & codDecont
            numeTabelaResurseLink = "Link_GrupResursaDecont_ResursaDecont"
            numeTabParametrii = "ParametriiNC_GrupResursaDecont"

        End If

        'setari pt tabela de indicatoari
        Select Case tip

            ' tipVariante is the key column of the indicator table. It is used both to count
            ' existing rows and as the target column of the insert.
            Case TipSalvareIndicatoareCa.NormaCompusa

                numeTabelIndicator = "NormaCompusa"
                tipVariante = "codNormaCompusa"

            Case TipSalvareIndicatoareCa.Varianta

                numeTabelIndicator = "Variante"
                tipVariante = "codVarianta"

            Case Else

                ' Any other save kind does nothing and reports code 0.
                Return 0

        End Select

        ' Normally matches one group row. The loop below runs once for each matching row, and
        ' codResursa keeps the value from the last row.
        sql = "   SELECT * FROM " & numeTabel & "   WHERE codDeviz=" & codDeviz & _
              " AND PozitieInDeviz=" & pozitieInDeviz & " AND codGrupResursa=" & codGrupResursa & filtruDecont

        ' The adapter is created once and reused for later reads by changing its command text.
        ' Fill opens and closes a closed connection by itself, so reading needs no explicit Open.
        da = New SqlClient.SqlDataAdapter(sql, cnn)
        dtGRR = New DataTable
        da.Fill(dtGRR)

        For Each drGRR As DataRow In dtGRR.Select

            ' codSursa is the catalog code that a previous save stored on the group. It becomes
            ' the target code unless a new catalog row is created below.
            codResursa = Optim.getLongValue(drGRR.Item("codSursa"))

            'vezi daca exista deja grupul de resurse
            sql = "   SELECT COUNT(" & tipVariante & ") AS NrResurse " & vbCrLf & _
                  "   FROM " & numeTabelIndicator & vbCrLf & _
                  "   WHERE " & tipVariante & "=" & drGRR.Item("codSursa").ToString

            ' A new catalog row is created in two cases: when the caller asks for salvareCa, or
            ' when the stored code no longer exists in the indicator table. OrElse skips the
            ' existence query entirely for salvareCa.
            If tipSalvare = tipSalvare.salvareCa OrElse Optim.getLongValue(utilDB.executeScalar(sql, cnn)) = 0 Then
                'daca nu exista il insereaza in tabelul de indicatoare
                cnn.Open()
                Dim tranz As SqlClient.SqlTransaction = cnn.BeginTransaction
                ' The new code is obtained under the same transaction as the insert.
                ' clsGetCod.SalvareCod is called before Commit, so the code and the new row are
                ' committed together.
                Dim getCod As New clsGetCod(numeTabelIndicator, tipVariante, cnn, tranz)
                codResursa = getCod.getCod

                ' Copies Denumire, Simbol and UM from the group row into the new catalog row and
                ' attaches the new row to codArticol.
                sql = "   INSERT INTO " & numeTabelIndicator & vbCrLf & _
                      "       (" & tipVariante & ", codArticol, Denumire, Simbol, Um)" & vbCrLf & _
                      "   SELECT " & codResursa & " AS " & tipVariante & ", " & codArticol & " AS codArticol" & _
                      ", Denumire, Simbol, UM" & vbCrLf & _
                      "   FROM " & numeTabel & vbCrLf & _
                      "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
                      " AND codGrupResursa=" & codGrupResursa & filtruDecont

                rez = utilDB.executeNonQuery(sql, cnn, tranz)
                clsGetCod.SalvareCod()
                tranz.Commit()
                ' The connection is closed after the commit so that the following statements and
                ' fills can manage it the same way as the reads above.
                cnn.Close()

                ' Stores the new code back on the group. A later save without salvareCa then finds
                ' it in the existence check and overwrites the same catalog row instead of
                ' creating another one.
                sql = "   UPDATE " & numeTabel & vbCrLf & _
                          "   SET codSursa=" & codResursa & vbCrLf & _
                          "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
                          " AND codGrupResursa=" & codGrupResursa & filtruDecont

                rez = utilDB.executeNonQuery(sql, cnn)

            End If

            ' Loads the resources that belong to this group. They are read before the catalog
            ' links are cleared, and the clearing does not touch these source rows.
            sql = "   SELECT * " & vbCrLf & _
                  "   FROM " & numeTabelaResurseLink & vbCrLf & _
                  "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
                  " AND codGrupResursa=" & codGrupResursa & filtruDecont
            da.SelectCommand.CommandText = sql

            dtResurse = New DataTable
            da.Fill(dtResurse)

            ' The catalog links are rebuilt from scratch. All link rows of the target code are
            ' deleted for each resource type before the current resources are inserted again, so
            ' repeated saves do not duplicate lines.
            sql = "DELETE FROM Link_" & numeTabelIndicator & "_Material  " & vbCrLf & _
                      "   WHERE " & tipVariante & "=" & codResursa
            rez = utilDB.executeNonQuery(sql, cnn)

            sql = "DELETE FROM Link_" & numeTabelIndicator & "_Manopera  " & vbCrLf & _
                      "   WHERE " & tipVariante & "=" & codResursa
            rez = utilDB.executeNonQuery(sql, cnn)
            sql = "DELETE FROM Link_" & numeTabelIndicator & "_Utilaj  " & vbCrLf & _
                      "   WHERE " & tipVariante & "=" & codResursa
            rez = utilDB.executeNonQuery(sql, cnn)
            sql = "DELETE FROM Link_" & numeTabelIndicator & "_Transport  " & vbCrLf & _
                      "   WHERE " & tipVariante & "=" & codResursa

            rez = utilDB.executeNonQuery(sql, cnn)

            ' Only variants have a resource-list link table to clear here.
            If tip = TipSalvareIndicatoareCa.Varianta Then
                sql = "DELETE FROM Link_" & numeTabelIndicator & "_ListaResurse  " & vbCrLf & _
                          "   WHERE " & tipVariante & "=" & codResursa

                rez = utilDB.executeNonQuery(sql, cnn)

            End If

            ' Each resource row is saved as a catalog resource and linked to the norm or variant
            ' whose code is in codResursa.
            For Each drResurse As DataRow In dtResurse.Select

                ' Rows whose Sursa is "L" are not linked to the variant itself. They are saved
                ' only in the recursive variant pass, and otherwise they are skipped.
                If drResurse.Item("Sursa").ToString = "L" Then

                    ' In a child variant pass, codNC is the parent norm's code and pozInNC is the
                    ' child's position in the parent. Such a row is therefore linked to the parent
                    ' compound norm, not to the variant.
                    If salvareresDinListaNC = True Then
                        If tip = TipSalvareIndicatoareCa.Varianta Then

                            ' The position is overwritten in the in-memory row only, so that
                            ' SalvareResursaReteta writes the link at the child's position within
                            ' the parent norm.
                            drResurse.BeginEdit()
                            drResurse.Item("PozitieInarticol") = pozInNC
                            drResurse.EndEdit()
                            SalvareResursaReteta(drResurse, cnn, TipSalvareIndicatoareCa.NormaCompusa, tipSalvare.salvare, codNC, codDecont, codDeviz, Optim.getLongValue(drResurse.Item("codResursa")), SalvareParametrii)

                        End If
                    End If
                Else
                    ' Ordinary resources are linked to the indicator being saved, using the same
                    ' save kind as the group.
                    SalvareResursaReteta(drResurse, cnn, tip, tipSalvare.salvare, codResursa, codDecont, codDeviz, Optim.getLongValue(drResurse.Item("codResursa")), SalvareParametrii)
                End If
            Next

            dtParinti = New DataTable

            ' For a compound norm, the child groups, whose codParinte is this group, are saved as
            ' variants and linked to the norm.
            If tip = TipSalvareIndicatoareCa.NormaCompusa Then

                'sterge tot ce e in legatura pentru noua norma compusa
                sql = "   DELETE FROM Link_NormaCompusa_Variante WHERE codNormaCompusa=" & codResursa
                ' Clears the old norm-to-variant links first, so that the inserts below form the
                ' complete list.
                rez = utilDB.executeNonQuery(sql, cnn)

                'salveaza indicatoarele copil (cu link copil-parinte la grup)

                sql = "   SELECT * " & vbCrLf & _
                      "   FROM " & numeTabelParinti & vbCrLf & _
                      "   WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
                      " AND codParinte=" & codGrupResursa & filtruDecont

                da.SelectCommand.CommandText = sql

                da.Fill(dtParinti)
                For Each drParinti As DataRow In dtParinti.Select
                    ' Recursive call with salvareresDinListaNC = True, codNC = this norm's code
                    ' and pozInNC = the child's PozitieInParinte. It returns the variant's catalog
                    ' code, which is used as codVarianta in the link.
                    codParinte = SalvareGrupResursa(cnn, TipSalvareIndicatoareCa.Varianta, codDecont, codDeviz, pozitieInDeviz, _
                                                    Optim.getLongValue(drParinti.Item("codGrupResursa")), codArticol, _
                                                    tipSalvare, True, codResursa, drParinti.Item("PozitieInParinte"), SalvareParametrii)

                    ' The default quantity is the child's decimal Cantitate, formatted through
                    ' utilDB.VirgulaInPunctDec and wrapped in quotes.
                    rezltPVariante = "'" & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(drParinti.Item("Cantitate"))) & "'"

                    ' When parameters are saved and the child has a formula, the formula text
                    ' replaces the number. Its single quotes are doubled, so a formula such as a'b
                    ' is written as 'a''b'.
                    If Not IsDBNull(drParinti.Item("FormulaCantitateNC")) Then
                        If SalvareParametrii Then
                            rezltPVariante = "'" & drParinti.Item("FormulaCantitateNC").ToString.Replace("'", "''") & "'"
                        End If
                    End If

                    ' Pozitie takes the child's PozitieInParinte, the same value that was passed
                    ' as pozInNC to the recursive call.
                    sql = "   INSERT INTO Link_NormaCompusa_Variante " & vbCrLf & _
                          "       (Cantitate, codNormaCompusa, codVarianta,Pozitie)" & vbCrLf & _
                          "   VALUES" & vbCrLf & _
                          "       (" & rezltPVariante & "               , " & codResursa & "" & _
                          ", " & codParinte & ", " & drParinti.Item("PozitieInParinte").ToString & ")"


                    rez = utilDB.executeNonQuery(sql, cnn)

                Next

            End If

            ' Parameters belong only to compound norms and are copied only when SalvareParametrii
            ' is set.
            If tip = TipSalvareIndicatoareCa.NormaCompusa Then

                'salveaza parametrii
                If SalvareParametrii Then

                    sql = "SELECT * FROM " & numeTabParametrii & vbCrLf & _
                                "WHERE codDeviz=" & codDeviz & " AND PozitieInDeviz=" & pozitieInDeviz & _
                          " AND codGrupResursa=" & codGrupResursa & filtruDecont

                    dtParametrii = New DataTable
                    da.SelectCommand.CommandText = sql
                    da.Fill(dtParametrii)

                    ' The norm's old parameters are deleted before the copies are inserted, so
                    ' each save leaves exactly the group's current parameter set.
                    sql = "DELETE FROM ParametriiNC WHERE codNormaCompusa=" & codResursa
                    rez = utilDB.executeNonQuery(sql, cnn)

                    For Each drParametrii As DataRow In dtParametrii.Select
                        ' A new clsGetCod without a transaction is created for each parameter, and
                        ' getCodMax supplies the codParametruNC of each inserted row.
                        Dim getCod As New clsGetCod("ParametriiNC", "codParametruNC", cnn)
                        codParametruNC = getCod.getCodMax
                        sql = "INSERT INTO ParametriiNC (codNormaCompusa, codParametruNC, Denumire, Simbol, Formula) " & vbCrLf & _
                        "VALUES (" & codResursa.ToString & ", " & codParametruNC.ToString & ", '" _
                        & utilDB.OptimizareStrForSql(drParametrii.Item("Denumire").ToString, True) & "', '" _
                        & utilDB.OptimizareStrForSql(drParametrii.Item("Simbol").ToString, True) & "'," & vbCrLf & _
                        "'" & utilDB.OptimizareStrForSql(drParametrii.Item("Formula").ToString, True) & "')"

                        rez = utilDB.executeNonQuery(sql, cnn)
                    Next

                End If

            End If

        Next

        ' When several group rows match, this is the code from the last iteration. Callers such as
        ' the recursion use it as the saved catalog code.
        Return codResursa

    End Function

    ''' <summary>
    ''' Saves one resource row of a group as a catalog resource and inserts one link line from the
    ''' norm or variant codParinte to it. tipSalvare is received but not used, because
    ''' SalvareResursa is always called with tipSalvare.salvare.
    ''' </summary>
    Private Shared Sub SalvareResursaReteta(ByVal linieLGRR As DataRow _
                                            , ByRef cnn As SqlClient.SqlConnection _
                                            , ByVal tip As TipSalvareIndicatoareCa _
                                            , ByVal tipSalvare As tipSalvare _
                                            , ByVal codParinte As Int64 _
                                            , ByVal codDecont As Int64 _
                                            , ByVal codDeviz As Int64 _
                                            , ByVal codResursa As Int64 _
                                            , ByVal SalvareParametrii As Boolean)

        Dim numeTabelFiltre As String
        Dim numeTabelIndicator As String
        Dim rez As Int64
        Dim CampTipId As String
        Dim CampId As String
        Dim sql As String
        Dim randuriAfectate As Object
        Dim cantitate As String
        Dim filtruDecont As String
        Dim delim As String

        ' The resource type is looked up in Resursa or ResursaDecont, using the same codDecont
        ' switch as the rest of the file.
        If codDecont = 0 Then
            numeTabelFiltre = "Resursa"
            filtruDecont = ""
        Else
            numeTabelFiltre = "ResursaDecont"
            filtruDecont = " AND codDecont=" & codDecont
        End If

        Dim tipSelectat As enum_TipResursaSelectat

        'setari pt tabela de indicatoari
        Select Case tip

            Case TipSalvareIndicatoareCa.NormaCompusa

                numeTabelIndicator = "NormaCompusa"
                CampTipId = "codNormaCompusa"
                CampId = "Cantitate"
                ' For a compound norm the quantity is quoted, because the same Cantitate column
                ' may receive formula text below. For a variant it is written as a bare number.
                delim = "'"

            Case TipSalvareIndicatoareCa.Varianta

                numeTabelIndicator = "Variante"
                CampTipId = "codVarianta"
                CampId = "Cantitate"
                delim = ""

            Case Else

                Return

        End Select

        Dim numeTabResLink As String
        Dim numeCampResSel As String

        Dim sqlTipRes As String = "   SELECT Tip " & vbCrLf & _
                                  "   FROM " & numeTabelFiltre & vbCrLf & _
                                  "   WHERE codDeviz=" & codDeviz & " AND codResursa=" & codResursa & _
                                  filtruDecont

        ' Reads the resource's Tip and casts it to enum_TipResursaSelectat. This value chooses
        ' both the catalog save and the link table.
        tipSelectat = CType(utilDB.executeScalar(sqlTipRes, cnn), enum_TipResursaSelectat)

        ' The catalog resource is saved before the type check below. A type without a link table
        ' is therefore still saved, but it gets no link line.
        rez = SalvareResursa(cnn, tipSelectat, codDecont, codDeviz, Optim.getLongValue(linieLGRR.Item("codResursa")), tipSalvare.salvare)

        ' Maps the type to the link table suffix and the resource key column. Material, for
        ' example, gives Link_NormaCompusa_Material with column codMaterial when the target is a
        ' compound norm.
        Select Case tipSelectat

            Case enum_TipResursaSelectat.Material

                numeTabResLink = "Material"
                numeCampResSel = "codMaterial"

            Case enum_TipResursaSelectat.Manopera

                numeTabResLink = "Manopera"
                numeCampResSel = "codManopera"

            Case enum_TipResursaSelectat.Utilaj

                numeTabResLink = "Utilaj"
                numeCampResSel = "codUtilaj"

            Case enum_TipResursaSelectat.Transport

                numeTabResLink = "Transport"
                numeCampResSel = "codTransport"

            Case enum_TipResursaSelectat.ListaResurse

                numeTabResLink = "ListaResurse"
                numeCampResSel = "codListaResurse"

            Case Else

                ' Types not listed insert no link.
                Return

        End Select

        ' Builds the default quantity from the row's Cantitate: '<value>' for a norm and <value>
        ' for a variant.
        cantitate = delim & utilDB.VirgulaInPunctDec(Optim.getDecimalValue(linieLGRR.Item(CampId))) & delim

        ' The formula override applies only to compound norms with SalvareParametrii set and a
        ' non-null FormulaCantitateNC.
        If tip = TipSalvareIndicatoareCa.NormaCompusa Then
            If Not IsDBNull(linieLGRR.Item("FormulaCantitateNC")) Then
                If SalvareParametrii Then
                    ' A numeric formula is converted with CDec and formatted like a plain
                    ' quantity, but still quoted.
                    If IsNumeric(linieLGRR.Item("FormulaCantitateNC")) Then
                        cantitate = "'" & utilDB.VirgulaInPunctDec(CDec(linieLGRR.Item("FormulaCantitateNC").ToString)) & "'"
                    Else
                        ' Any other formula is stored as text, with single quotes doubled for the
                        ' SQL literal.
                        cantitate = "'" & linieLGRR.Item("FormulaCantitateNC").ToString.Replace("'", "''") & "'"
                    End If
                End If
            End If
        End If


        ' Pozitie comes from PozitieInArticol, which SalvareGrupResursa may have replaced with the
        ' child's position in the parent norm. The resource column receives the code returned by
        ' SalvareResursa.
        sql = "   INSERT INTO Link_" & numeTabelIndicator & "_" & numeTabResLink & vbCrLf & _
              "       (Cantitate, Pozitie, " & CampTipId & ", " & numeCampResSel & ")" & vbCrLf & _
              "   VALUES " & vbCrLf & _
              "       (" & cantitate & ",        " & linieLGRR.Item("PozitieInArticol").ToString & _
              ", " & codParinte & ", " & rez & ")"

        randuriAfectate = utilDB.executeNonQuery(sql, cnn)


    End Sub


    'salveaza resursa (pozitionata pe reteta - deviz sau norma compusa sau variantele)
    Shared Function SalvareResursa(ByRef cnn As SqlClient.SqlConnection _
                                   , ByVal tipResursa As enum_TipResursaSelectat _
                                   , ByVal codDecont As Int64 _
                                   , ByVal codDeviz As Int64 _
                                   , ByVal codResursa As Int64 _
                                   , ByVal tipSalvare As tipSalvare) As Int64

        Dim rez As Int64
        ' Dispatches to the save routine for each resource type. Every routine receives the same
        ' connection, settlement, deviz, resource code and save kind.
        Select Case tipResursa

            Case enum_TipResursaSelectat.Material

                rez = SalvareMaterial(cnn, codDecont, codDeviz, codResursa, tipSalvare)

            Case enum_TipResursaSelectat.Manopera

                rez = SalvareManopera(cnn, codDecont, codDeviz, codResursa, tipSalvare)
            Case enum_TipResursaSelectat.Utilaj
                rez = SalvareUtilaj(cnn, codDecont, codDeviz, codResursa, tipSalvare)
            Case enum_TipResursaSelectat.Transport

                rez = SalvareTransport(cnn, codDecont, codDeviz, codResursa, tipSalvare)

            Case enum_TipResursaSelectat.ListaResurse

                rez = SalvareLista(cnn, codDecont, codDeviz, codResursa, tipSalvare)

        End Select

        ' An unmatched type leaves rez at its default 0, so callers receive 0 as the resource
        ' code.
        Return rez
    End Function
#End Region


End Class
