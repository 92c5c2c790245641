' Copies data from 23 temporary SQL Server tables, whose names the caller supplies, into main
' tables of the same layout, all within one transaction on one connection. The constructor does
' the whole job. It normalizes the code lists and brackets the temporary names, then runs one
' section per main table. Each section inserts rows whose keys are missing and, depending on
' tratament, overwrites matching rows either at once or after a Yes in a dialog; a few groups run
' only when their switch is set. Flags set when the user agrees in a parent section let dependent
' sections overwrite without asking, and later sections join temporary tables that earlier ones
' filled or pruned, so the order of sections matters. After four reference-price stored procedures
' it commits, drops every temporary table and reports 28 progress steps through the
' BackgroundWorker, while two catalog helpers build the column lists, so each temporary table must
' match its main table in column names and order.
Option Compare Text
Imports System.Data.SqlClient
Imports System.Globalization
Imports GarneTo.Utilitare

''' <summary>
''' Has no fields: all work happens inside New, so constructing an instance runs the full import
''' synchronously and the object has no further use. Exceptions raised after the connection object
''' is created are caught and shown inside the constructor, not passed to the caller.
''' </summary>
Public Class ImportResurse

    ''' <summary>
    ''' Each underscored string names the temporary source table for the main table of the same
    ''' name. toateMat drops the code filter for CAEN, CPSA, Link_MaterialTehnologic_CPSA,
    ''' Link_Manopera_COR, MaterialTehnologic and Manopera; toateMan for COR and COR2; toateListe
    ''' for ListaResurse and its four link tables; toateTra1 for Transport; toateUtil for Utilaj.
    ''' toateEchip enables the Echipamente group and toateTra the ParcAuto group, both skipped when
    ''' false. The coduri strings are comma-separated numeric codes; tratament is "suprascriu",
    ''' "intreb", or anything else for insert only.
    ''' </summary>
    Public Sub New(ByVal bgw As System.ComponentModel.BackgroundWorker, ByVal ds As DataSet, _
                   ByVal _CAEN As String, _
           ByVal _CPSA As String, ByVal _LinkMaterialTehnologicCPSA As String, _
           ByVal _ListaResurse As String, _
           ByVal _COR As String, ByVal _COR2 As String, ByVal _LinkManoperaCOR As String, _
           ByVal _Echipamente As String, ByVal _Link_Echipamente_FisaTehnica As String, ByVal _FisaTehnica As String, ByVal _PretEchipament As String, ByVal _Parteneri As String, _
           ByVal _MaterialTehnologic As String, _
           ByVal _Link_ListaResurse_Material As String, _
           ByVal _Link_ListaResurse_Manopera As String, _
           ByVal _Link_ListaResurse_Utilaj As String, _
           ByVal _Link_ListaResurse_Transport As String, _
           ByVal _Manopera As String, _
           ByVal _Utilaj As String, _
           ByVal _ParcAuto As String, _
           ByVal _PretAuto As String, _
           ByVal _TipAuto As String, _
           ByVal _Transport As String, _
           ByVal toateEchip As Boolean, _
           ByVal toateListe As Boolean, _
           ByVal toateMat As Boolean, _
           ByVal toateMan As Boolean, _
           ByVal toateUtil As Boolean, _
           ByVal toateTra As Boolean, _
           ByVal toateTra1 As Boolean, _
           ByVal coduriListe As String, _
           ByVal coduriCAEN As String, _
           ByVal coduriCPSA As String, _
           ByVal coduriCOR As String, _
           ByVal coduriCOR2 As String, _
           ByVal tratament As String _
       )

        ' cm is used only for the stored-procedure calls near the end, but it receives the
        ' transaction as soon as the transaction begins. getSelectColoane and getSetColoane open
        ' connections of their own, so their catalog reads are not part of this transaction.
        Dim cn As SqlConnection = New SqlConnection(utilDB.dataBaseConnectionString)
        Dim cm As SqlCommand = cn.CreateCommand
        Dim query As String = String.Empty
        Dim tran As SqlTransaction
        Try
            ' Each code list is rebuilt as plain invariant-culture integers before the connection
            ' opens, so " 7, +12,-3" becomes "7,12,-3". The lists are later pasted straight into
            ' IN clauses, so only digits, commas and minus signs can reach the SQL text. A
            ' malformed entry such as "abc" or "1,,2" throws here, and the outer Catch reports the
            ' failure before any table is touched.
            coduriListe = listaCoduri(coduriListe)
            coduriCAEN = listaCoduri(coduriCAEN)
            coduriCPSA = listaCoduri(coduriCPSA)
            coduriCOR = listaCoduri(coduriCOR)
            coduriCOR2 = listaCoduri(coduriCOR2)

            ' Every temporary name is wrapped in brackets with any "]" doubled. Each can then be
            ' concatenated as a single identifier into FROM, JOIN, DELETE and DROP statements and
            ' passed to getSelectColoane. The main table names in the queries are literal and stay
            ' unbracketed, because getSetColoane compares them with sys.tables.name as plain text.
            _CAEN = numeTabela(_CAEN)
            _CPSA = numeTabela(_CPSA)
            _LinkMaterialTehnologicCPSA = numeTabela(_LinkMaterialTehnologicCPSA)
            _ListaResurse = numeTabela(_ListaResurse)
            _COR = numeTabela(_COR)
            _COR2 = numeTabela(_COR2)
            _LinkManoperaCOR = numeTabela(_LinkManoperaCOR)
            _Echipamente = numeTabela(_Echipamente)
            _Link_Echipamente_FisaTehnica = numeTabela(_Link_Echipamente_FisaTehnica)
            _FisaTehnica = numeTabela(_FisaTehnica)
            _PretEchipament = numeTabela(_PretEchipament)
            _Parteneri = numeTabela(_Parteneri)
            _MaterialTehnologic = numeTabela(_MaterialTehnologic)
            _Link_ListaResurse_Material = numeTabela(_Link_ListaResurse_Material)
            _Link_ListaResurse_Manopera = numeTabela(_Link_ListaResurse_Manopera)
            _Link_ListaResurse_Utilaj = numeTabela(_Link_ListaResurse_Utilaj)
            _Link_ListaResurse_Transport = numeTabela(_Link_ListaResurse_Transport)
            _Manopera = numeTabela(_Manopera)
            _Utilaj = numeTabela(_Utilaj)
            _ParcAuto = numeTabela(_ParcAuto)
            _PretAuto = numeTabela(_PretAuto)
            _TipAuto = numeTabela(_TipAuto)
            _Transport = numeTabela(_Transport)

            ' Opening the connection, starting the transaction and attaching it to cm must happen
            ' in this order. While a local transaction is pending, SqlClient rejects any command
            ' on this connection whose Transaction is not set. That is why every statement below
            ' passes tran or assigns it to the adapter's SelectCommand.
            cn.Open()
            tran = cn.BeginTransaction
            cm.Transaction = tran

            Try
                ' One table and one adapter serve every "intreb" comparison. Each section clears
                ' the rows before filling, so its dialog lists only that section's matches.
                Dim dt As New DataTable
                Dim da As SqlClient.SqlDataAdapter = Nothing

                '******************************** IMPORT CAEN ***********************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 1, "Import CAEN..."))
                ' filtru1 selects the temporary rows that the UPDATE and the comparison query act
                ' on. filtru2 adds the "SC key IS NULL" test, which turns the LEFT JOIN of the
                ' INSERT into "rows missing from the main table". Both are reassigned at the start
                ' of each filtered section and name that section's own aliases (C, CP), so a query
                ' moved to another section needs its filter rewritten too.
                Dim filtru1 As String = ""
                Dim filtru2 As String = ""
                Dim sterge As Boolean = False

                'ASIGNARE_1
                If toateMat = True Then
                    ' With toateMat set there is no code filter: every CAEN row of the temporary
                    ' table is inserted if missing, and every row present in both tables is
                    ' eligible for overwrite.
                    filtru1 = ""
                    filtru2 = "WHERE SC.codCAEN IS NULL"
                Else
                    ' The leading -1 keeps the IN list valid when no codes were chosen. With
                    ' coduriCAEN = "12,7" the filter is "WHERE C.codCAEN IN (-1 ,12,7)"; with an
                    ' empty list it is "IN (-1 )", which matches only a row whose code is -1. IIf
                    ' adds the comma only when codes exist, so no empty element appears. Every
                    ' code filter below is built the same way.
                    filtru1 = "WHERE C.codCAEN IN (-1 " & IIf(coduriCAEN.Equals(String.Empty), "", "," & coduriCAEN).ToString & ")"
                    filtru2 = "WHERE SC.codCAEN IS NULL AND C.codCAEN IN (-1 " & IIf(coduriCAEN.Equals(String.Empty), "", "," & coduriCAEN).ToString & ")"
                End If
                ' Inserts only the temporary rows that have no main-table match, because the LEFT
                ' JOIN leaves the SC columns null where codCAEN is absent. If the temporary table
                ' holds codes 1, 2 and 3 and the main table already has 2, rows 1 and 3 are
                ' inserted and row 2 is left to the overwrite logic. The INSERT list comes from
                ' the main table and the SELECT list from the temporary table, and they are paired
                ' by position only.
                query = "INSERT INTO CAEN (" & getSelectColoane("CAEN") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_CAEN, "C") & _
                        " FROM " & _CAEN & " AS C LEFT JOIN CAEN AS SC ON C.codCAEN = SC.codCAEN " & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    ' Overwrites every column of the main rows whose key appears in the temporary
                    ' table within filtru1. This runs after the INSERT, so rows inserted a moment
                    ' ago also match and are rewritten with the same values. tratament is tested
                    ' with String.Equals, which stays ordinal and case-sensitive despite Option
                    ' Compare Text. A value such as "Suprascriu" therefore takes neither branch,
                    ' and the section only inserts.
                    query = "UPDATE SC SET " & _
                            getSetColoane("CAEN", "SC", "C") & _
                            " FROM " & vbCrLf & _
                            _CAEN & " AS C INNER JOIN CAEN AS SC ON C.codCAEN = SC.codCAEN " & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                If tratament.Equals("intreb") Then
                    ' Lists the current main-table names of the rows a Yes would overwrite. The
                    ' query runs after the INSERT in the same transaction, so the list holds the
                    ' codes just inserted as well as those that already existed.
                    query = "SELECT SC.denumire FROM " & vbCrLf & _
                            _CAEN & " AS C INNER JOIN CAEN AS SC ON C.codCAEN = SC.codCAEN " & filtru1
                    da = New SqlDataAdapter(query, cn)
                    ' The adapter's command must carry the pending transaction. Without it, Fill
                    ' is rejected on this connection and the whole import fails and rolls back.
                    da.SelectCommand.Transaction = tran
                    dt.Clear()
                    da.Fill(dt)
                    Dim frm As New msgDifImpIndic
                    frm.dgvDif.DataSource = dt
                    ' The dialog opens only when at least one row matched. Any result other than
                    ' Yes leaves the matching rows unchanged, and either way the import continues
                    ' with the next section.
                    If dt.Rows.Count > 0 Then
                        If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            query = "UPDATE SC SET " & _
                                    getSetColoane("CAEN", "SC", "C") & _
                                    " FROM " & vbCrLf & _
                                    _CAEN & " AS C INNER JOIN CAEN AS SC ON C.codCAEN = SC.codCAEN " & filtru1
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                '************************************* IMPORT COR ********************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 2, "Import COR..."))

                'ASIGNARE_2
                If toateMan = True Then
                    ' COR, like COR2 below, takes its all-codes switch from toateMan rather than
                    ' toateMat, and its codes from coduriCOR; rows are matched on codCOR alone.
                    filtru1 = ""
                    filtru2 = "WHERE SC.codCOR IS NULL"
                Else

                    filtru1 = "WHERE C.codCOR IN (-1 " & IIf(coduriCOR.Equals(String.Empty), "", "," & coduriCOR).ToString & ")"
                    filtru2 = "WHERE SC.codCOR IS NULL AND C.codCOR IN (-1 " & IIf(coduriCOR.Equals(String.Empty), "", "," & coduriCOR).ToString & ")"
                End If
                query = "INSERT INTO COR (" & getSelectColoane("COR") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_COR, "C") & _
                        " FROM " & _COR & " AS C LEFT JOIN COR AS SC ON C.codCOR = SC.codCOR " & _
                        filtru2

                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & _
                            getSetColoane("COR", "SC", "C") & _
                            " FROM " & vbCrLf & _
                            _COR & " AS C INNER JOIN COR AS SC ON C.codCOR = SC.codCOR " & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                If tratament.Equals("intreb") Then
                    query = "SELECT SC.denumire FROM " & vbCrLf & _
                            _COR & " AS C INNER JOIN COR AS SC ON C.codCOR = SC.codCOR " & filtru1
                    da = New SqlDataAdapter(query, cn)
                    da.SelectCommand.Transaction = tran
                    dt.Clear()
                    da.Fill(dt)

                    Dim frm As New msgDifImpIndic
                    frm.dgvDif.DataSource = dt
                    If dt.Rows.Count > 0 Then
                        If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            query = "UPDATE SC SET " & _
                                    getSetColoane("COR", "SC", "C") & _
                                    " FROM " & vbCrLf & _
                                    _COR & " AS C INNER JOIN COR AS SC ON C.codCOR = SC.codCOR " & filtru1
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                '************************************* IMPORT COR2 ********************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 3, "Import COR2..."))

                'ASIGNARE_3
                If toateMan = True Then
                    filtru1 = ""
                    filtru2 = "WHERE SC.codCOR2 IS NULL"
                Else

                    ' COR2 codes are filtered by coduriCOR2 only. The codCOR of a selected COR2
                    ' row is not checked against coduriCOR here.
                    filtru1 = "WHERE C.codCOR2 IN (-1 " & IIf(coduriCOR2.Equals(String.Empty), "", "," & coduriCOR2).ToString & ")"
                    filtru2 = "WHERE SC.codCOR2 IS NULL AND C.codCOR2 IN (-1 " & IIf(coduriCOR2.Equals(String.Empty), "", "," & coduriCOR2).ToString & ")"
                End If
                ' COR2 rows are identified by the pair (codCOR2, codCOR), so the same codCOR2
                ' under another codCOR counts as a different row. With main row (5, 1) and
                ' temporary rows (5, 1) and (5, 2), only (5, 2) is inserted. The UPDATE and
                ' comparison queries below join on the same pair.
                query = "INSERT INTO COR2 (" & getSelectColoane("COR2") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_COR2, "C") & _
                        " FROM " & _COR2 & " AS C LEFT JOIN COR2 AS SC ON C.codCOR2 = SC.codCOR2 AND C.codCOR = SC.codCOR " & _
                        filtru2

                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & _
                            getSetColoane("COR2", "SC", "C") & _
                            " FROM " & vbCrLf & _
                            _COR2 & " AS C INNER JOIN COR2 AS SC ON C.codCOR2 = SC.codCOR2 AND C.codCOR = SC.codCOR " & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                Dim ImportCor2 As Boolean = False
                If tratament.Equals("intreb") Then
                    query = "SELECT SC.denumire FROM " & vbCrLf & _
                            _COR2 & " AS C INNER JOIN COR2 AS SC ON C.codCOR2 = SC.codCOR2 AND C.codCOR = SC.codCOR " & filtru1
                    da = New SqlDataAdapter(query, cn)
                    da.SelectCommand.Transaction = tran
                    dt.Clear()
                    da.Fill(dt)
                    Dim frm As New msgDifImpIndic
                    frm.dgvDif.DataSource = dt
                    If dt.Rows.Count > 0 Then
                        ' The flag is set only when the user agrees. The Link_Manopera_COR section
                        ' below then overwrites its matching rows on this flag alone, without asking.
                        If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            ImportCor2 = True
                            query = "UPDATE SC SET " & _
                                    getSetColoane("COR2", "SC", "C") & _
                                    " FROM " & vbCrLf & _
                                    _COR2 & " AS C INNER JOIN COR2 AS SC ON C.codCOR2 = SC.codCOR2 AND C.codCOR = SC.codCOR " & filtru1
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                '****************************** IMPORT CPSA *************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 4, "Import CPSA..."))

                'ASIGNARE_4
                If toateMat = True Then
                    filtru1 = ""
                    filtru2 = "WHERE SC.codCPSA IS NULL"
                Else
                    ' CPSA is keyed by (codCAEN, codCPSA) but filtered by codCPSA alone. A chosen
                    ' codCPSA is therefore taken under every CAEN code that carries it in the
                    ' temporary table. Like CAEN, this section follows toateMat.
                    filtru1 = "WHERE C.codCPSA IN (-1 " & IIf(coduriCPSA.Equals(String.Empty), "", "," & coduriCPSA).ToString & ")"
                    filtru2 = "WHERE SC.codCPSA IS NULL AND C.codCPSA IN (-1 " & IIf(coduriCPSA.Equals(String.Empty), "", "," & coduriCPSA).ToString & ")"
                End If

                query = "INSERT INTO CPSA (" & getSelectColoane("CPSA") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_CPSA, "C") & _
                        " FROM " & _CPSA & " AS C LEFT JOIN CPSA AS SC ON C.codCAEN = SC.codCAEN AND C.codCPSA = SC.codCPSA " & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    ' The overwrite joins on both key columns, so a temporary row updates only the
                    ' main row with the same CAEN and CPSA pair.
                    query = "UPDATE SC SET " & _
                            getSetColoane("CPSA", "SC", "C") & _
                            " FROM " & vbCrLf & _
                            _CPSA & " AS C INNER JOIN CPSA AS SC ON C.codCAEN = SC.codCAEN AND C.codCPSA = SC.codCPSA " & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                Dim ImportCPSA As Boolean = False
                If tratament.Equals("intreb") Then
                    query = "SELECT SC.denumire FROM " & vbCrLf & _
                            _CPSA & " AS C INNER JOIN CPSA AS SC ON C.codCAEN = SC.codCAEN AND C.codCPSA = SC.codCPSA " & filtru1
                    da = New SqlDataAdapter(query, cn)
                    da.SelectCommand.Transaction = tran
                    dt.Clear()
                    da.Fill(dt)
                    Dim frm As New msgDifImpIndic
                    frm.dgvDif.DataSource = dt
                    If dt.Rows.Count > 0 Then
                        ' The flag is set only when the user agrees. The Link_MaterialTehnologic_CPSA
                        ' section then overwrites its matching rows without asking.
                        If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            ImportCPSA = True
                            query = "UPDATE SC SET " & _
                                    getSetColoane("CPSA", "SC", "C") & _
                                    " FROM " & vbCrLf & _
                                    _CPSA & " AS C INNER JOIN CPSA AS SC ON C.codCAEN = SC.codCAEN AND C.codCPSA = SC.codCPSA " & vbCrLf & _
                                    filtru1
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                '************************************* IMPORT Link_MaterialTehnologic_CPSA ********************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 5, "Import Link_MaterialTehnologic_CPSA..."))

                'ASIGNARE_5
                If toateMat = True Then
                    filtru1 = ""
                    filtru2 = "WHERE SC.codMaterial IS NULL"
                Else
                    ' The link section filters through CP, the temporary CPSA table, so the chosen
                    ' CPSA codes decide which material links are considered.
                    filtru1 = "WHERE CP.codCPSA IN (-1 " & IIf(coduriCPSA.Equals(String.Empty), "", "," & coduriCPSA).ToString & ")"
                    filtru2 = "WHERE SC.codMaterial IS NULL AND CP.codCPSA IN (-1 " & IIf(coduriCPSA.Equals(String.Empty), "", "," & coduriCPSA).ToString & ")"
                End If

                ' Link rows are matched to the main link table by codMaterial alone, so a material
                ' that is already linked gets no second link from the file. The INNER JOIN with
                ' the temporary CPSA keeps only link rows whose (codCAEN, codCPSA) pair exists
                ' there, and filtru2 then limits that codCPSA to the chosen list. A link pointing
                ' to a CPSA absent from the temporary table is never inserted.
                query = "INSERT INTO Link_MaterialTehnologic_CPSA (" & getSelectColoane("Link_MaterialTehnologic_CPSA") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_LinkMaterialTehnologicCPSA, "C") & _
                        " FROM " & vbCrLf & _
                        _LinkMaterialTehnologicCPSA & " AS C LEFT JOIN Link_MaterialTehnologic_CPSA AS SC ON C.codMaterial = SC.codMaterial " & vbCrLf & _
                        " INNER JOIN " & _CPSA & " AS CP ON CP.codCAEN = C.codCAEN AND CP.codCPSA = C.codCPSA " & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    ' The overwrite goes through the same join to the temporary CPSA. Even with
                    ' toateMat set, only links whose CPSA pair came in the file are rewritten.
                    query = "UPDATE SC SET " & _
                            getSetColoane("Link_MaterialTehnologic_CPSA", "SC", "C") & _
                            " FROM " & vbCrLf & _
                            _LinkMaterialTehnologicCPSA & " AS C INNER JOIN Link_MaterialTehnologic_CPSA AS SC ON C.codMaterial = SC.codMaterial " & vbCrLf & _
                            " INNER JOIN " & _CPSA & " AS CP ON CP.codCAEN = C.codCAEN AND CP.codCPSA = C.codCPSA " & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'DACA AU FOST IMPORTATE CPSA_uri DIFERITE ATUNCI VOM IMPORTA TOATE CODURILE MATERIALE NECESARE PE PRODUSELE CPSA de importat
                'IMPORT DIFERENTE
                If tratament.Equals("intreb") Then
                    If ImportCPSA Then
                        'DACA AU APARUT CPSA_uri NOI ATUNCI VOM IMPORTA TOATE NOMENCLATOARELE CPSA
                        query = "UPDATE SC SET " & _
                                getSetColoane("Link_MaterialTehnologic_CPSA", "SC", "C") & _
                                " FROM " & vbCrLf & _
                                _LinkMaterialTehnologicCPSA & " AS C INNER JOIN Link_MaterialTehnologic_CPSA AS SC ON C.codMaterial = SC.codMaterial " & vbCrLf & _
                                " INNER JOIN " & _CPSA & " AS CP ON CP.codCAEN = C.codCAEN AND CP.codCPSA = C.codCPSA " & _
                                filtru1
                        utilDB.executeNonQuery(query, cn, tran)
                    End If
                End If

                'stergerile in cascada
                query = "DELETE FROM " & _LinkMaterialTehnologicCPSA & " WHERE " & _LinkMaterialTehnologicCPSA & ".codMaterial NOT IN (SELECT codMaterial FROM " & vbCrLf & _
                        _LinkMaterialTehnologicCPSA & " AS C1 INNER JOIN CPSA AS CP ON C1.codCAEN = CP.codCAEN AND C1.codCPSA = CP.codCPSA " & filtru1 & ")"
                ' The statement just built deletes from the temporary link table, not the main
                ' one. It removes every row whose codMaterial is not linked to a CPSA now present
                ' in the main CPSA table within filtru1. MaterialTehnologic later joins this
                ' pruned table. Example: temporary links (m1, CPSA 10) and (m2, CPSA 20) with only
                ' 10 chosen leave m1 alone. With toateMat set, only links to pairs missing from
                ' the main CPSA are removed.
                utilDB.executeNonQuery(query, cn, tran)

                '********************************** IMPORT Link_Manopera_COR **********************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 6, "Import Link_Manopera_COR..."))

                'ASIGNARE_6
                If toateMat = True Then
                    filtru1 = ""
                    filtru2 = "WHERE SC.codManopera IS NULL"
                Else
                    ' Link_Manopera_COR follows toateMat. With codes limited, a row must satisfy
                    ' both lists: codCOR in coduriCOR and codCOR2 in coduriCOR2. With coduriCOR =
                    ' "3" and coduriCOR2 empty, the second test becomes "IN (-1 )" and no link row
                    ' qualifies.
                    filtru1 = "WHERE C.codCOR IN (-1 " & IIf(coduriCOR.Equals(String.Empty), "", "," & coduriCOR).ToString & ") AND C.codCOR2 IN (-1 " & IIf(coduriCOR2.Equals(String.Empty), "", "," & coduriCOR2).ToString & ")"
                    filtru2 = "WHERE SC.codManopera IS NULL AND C.codCOR IN (-1 " & IIf(coduriCOR.Equals(String.Empty), "", "," & coduriCOR).ToString & ") AND C.codCOR2 IN (-1 " & IIf(coduriCOR2.Equals(String.Empty), "", "," & coduriCOR2).ToString & ")"
                End If

                ' Rows are matched on codManopera alone, so a Manopera that already has a link row
                ' keeps it and the file's row is not added. No join to the COR tables is made at
                ' this step.
                query = "INSERT INTO Link_Manopera_COR (" & getSelectColoane("Link_Manopera_COR") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_LinkManoperaCOR, "C") & _
                        " FROM " & vbCrLf & _
                        _LinkManoperaCOR & " AS C LEFT JOIN Link_Manopera_COR AS SC ON C.codManopera = SC.codManopera " & vbCrLf & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & _
                            getSetColoane("Link_Manopera_COR", "SC", "C") & _
                            " FROM " & vbCrLf & _
                            _LinkManoperaCOR & " AS C INNER JOIN Link_Manopera_COR AS SC ON C.codManopera = SC.codManopera " & vbCrLf & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                If tratament.Equals("intreb") Then
                    'VOM VERIFICA DACA AU FOST IMPORTATE COR_uri DIFERITE
                    If ImportCor2 Then
                        query = "UPDATE SC SET " & _
                                getSetColoane("Link_Manopera_COR", "SC", "C") & _
                                " FROM " & vbCrLf & _
                                _LinkManoperaCOR & " AS C INNER JOIN Link_Manopera_COR AS SC ON C.codManopera = SC.codManopera " & vbCrLf & _
                                filtru1
                        utilDB.executeNonQuery(query, cn, tran)
                    End If
                End If

                'stergerile in cascada
                query = "DELETE FROM " & _LinkManoperaCOR & " WHERE " & _LinkManoperaCOR & ".codManopera NOT IN (SELECT codManopera FROM " & vbCrLf & _
                        _LinkManoperaCOR & " AS C1 INNER JOIN " & _COR2 & " AS C ON C1.codCOR = C.codCOR AND C1.codCOR2 = C.codCOR2 " & filtru1 & ")"
                ' Prunes the temporary Manopera-COR link table. Only codManopera values whose
                ' (codCOR, codCOR2) pair occurs in the temporary COR2 table within filtru1 are
                ' kept. Unlike the material pruning above, this subquery joins the temporary COR2,
                ' not the main one, and names it C so that filtru1's C.codCOR and C.codCOR2 refer
                ' to it. Manopera later joins this pruned table.
                utilDB.executeNonQuery(query, cn, tran)

                '****************************************** IMPORT ListaResurse *******************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 7, "Import ListaResurse..."))

                'ASIGNARE_7
                If toateListe = True Then
                    filtru1 = ""
                    filtru2 = "WHERE SC.codListaResurse IS NULL"
                Else
                    ' The ListaResurse filter uses coduriListe. The same list also drives the four
                    ' link sections and the Transport, Utilaj, MaterialTehnologic and Manopera
                    ' sections below, through the codListaResurse of the link tables.
                    filtru1 = "WHERE C.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                    filtru2 = "WHERE SC.codListaResurse IS NULL AND C.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                End If

                query = "INSERT INTO ListaResurse (" & getSelectColoane("ListaResurse") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_ListaResurse, "C") & _
                        " FROM " & _ListaResurse & " AS C LEFT JOIN ListaResurse AS SC ON C.codListaResurse = SC.codListaResurse " & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    ' Overwrites whole ListaResurse rows, codEx and denumire included, for each
                    ' list code found in both tables among the chosen codes.
                    query = "UPDATE SC SET " & _
                            getSetColoane("ListaResurse", "SC", "C") & _
                            " FROM " & _ListaResurse & " AS C INNER JOIN ListaResurse AS SC ON C.codListaResurse = SC.codListaResurse " & vbCrLf & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                Dim ImportListaResurse As Boolean = False
                If tratament.Equals("intreb") Then
                    query = "SELECT SC.codEx, SC.denumire FROM " & _ListaResurse & " AS C INNER JOIN ListaResurse AS SC ON C.codListaResurse = SC.codListaResurse " & vbCrLf & _
                            filtru1
                    da = New SqlDataAdapter(query, cn)
                    da.SelectCommand.Transaction = tran
                    dt.Clear()
                    da.Fill(dt)
                    Dim frm As New msgDifImpIndic
                    frm.dgvDif.DataSource = dt
                    If dt.Rows.Count > 0 Then
                        ' The flag is set only when the user agrees. All four Link_ListaResurse_*
                        ' sections below then overwrite their matching rows on this flag without a
                        ' dialog of their own.
                        If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            ImportListaResurse = True
                            query = "UPDATE SC SET " & _
                                    getSetColoane("ListaResurse", "SC", "C") & _
                                    " FROM " & _ListaResurse & " AS C INNER JOIN ListaResurse AS SC ON C.codListaResurse = SC.codListaResurse " & vbCrLf & _
                                    filtru1
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If

                End If


                '*********************************** IMPORT Link_ListaResurse_Material *******************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 8, "Import Link_ListaResurse_Material..."))

                'ASIGNARE_8
                If toateListe = True Then
                    ' The four link sections repeat the ListaResurse filter, so a link row is
                    ' taken only for a list code the ListaResurse section was allowed to import.
                    ' The linked Material, Manopera, Utilaj or Transport row itself is handled in
                    ' later sections.
                    filtru1 = ""
                    filtru2 = "WHERE SC.codListaResurse IS NULL"
                Else
                    filtru1 = "WHERE C.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                    filtru2 = "WHERE SC.codListaResurse IS NULL AND C.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                End If

                ' Link rows are keyed by (codListaResurse, codMaterial). A list that already holds
                ' material 4 gains material 9 from the file, while its row for 4 goes to the
                ' overwrite logic. Main link rows that the file lacks are left in place.
                query = "INSERT INTO Link_ListaResurse_Material (" & getSelectColoane("Link_ListaResurse_Material") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_Link_ListaResurse_Material, "C") & _
                        " FROM " & _Link_ListaResurse_Material & " AS C LEFT JOIN Link_ListaResurse_Material AS SC ON C.codListaResurse = SC.codListaResurse AND C.codMaterial = SC.codMaterial " & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & _
                            getSetColoane("Link_ListaResurse_Material", "SC", "C") & _
                            " FROM " & _Link_ListaResurse_Material & " AS C INNER JOIN Link_ListaResurse_Material AS SC ON C.codListaResurse = SC.codListaResurse AND C.codMaterial = SC.codMaterial " & vbCrLf & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                If tratament.Equals("intreb") Then
                    If ImportListaResurse Then
                        query = "UPDATE SC SET " & _
                                getSetColoane("Link_ListaResurse_Material", "SC", "C") & _
                                " FROM " & _Link_ListaResurse_Material & " AS C INNER JOIN Link_ListaResurse_Material AS SC ON C.codListaResurse = SC.codListaResurse AND C.codMaterial = SC.codMaterial " & vbCrLf & _
                                filtru1
                        utilDB.executeNonQuery(query, cn, tran)
                    End If
                End If

                '*********************************** IMPORT Link_ListaResurse_Manopera *******************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 9, "Import Link_ListaResurse_Manopera..."))

                'ASIGNARE_9
                If toateListe = True Then
                    filtru1 = ""
                    filtru2 = "WHERE SC.codListaResurse IS NULL"
                Else
                    filtru1 = "WHERE C.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                    filtru2 = "WHERE SC.codListaResurse IS NULL AND C.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                End If

                ' Rows are keyed by (codListaResurse, codManopera); a pair already in the main
                ' table is only updated, never inserted twice.
                query = "INSERT INTO Link_ListaResurse_Manopera (" & getSelectColoane("Link_ListaResurse_Manopera") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_Link_ListaResurse_Manopera, "C") & _
                        " FROM " & _Link_ListaResurse_Manopera & " AS C LEFT JOIN Link_ListaResurse_Manopera AS SC ON C.codListaResurse = SC.codListaResurse AND C.codManopera = SC.codManopera " & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & _
                            getSetColoane("Link_ListaResurse_Manopera", "SC", "C") & _
                            " FROM " & _Link_ListaResurse_Manopera & " AS C INNER JOIN Link_ListaResurse_Manopera AS SC ON C.codListaResurse = SC.codListaResurse AND C.codManopera = SC.codManopera " & vbCrLf & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                If tratament.Equals("intreb") Then
                    If ImportListaResurse Then
                        query = "UPDATE SC SET " & _
                                getSetColoane("Link_ListaResurse_Manopera", "SC", "C") & _
                                " FROM " & _Link_ListaResurse_Manopera & " AS C INNER JOIN Link_ListaResurse_Manopera AS SC ON C.codListaResurse = SC.codListaResurse AND C.codManopera = SC.codManopera " & vbCrLf & _
                                filtru1
                        utilDB.executeNonQuery(query, cn, tran)
                    End If
                End If

                '*********************************** IMPORT Link_ListaResurse_Utilaj *******************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 10, "Import Link_ListaResurse_Utilaj..."))

                'ASIGNARE_10
                If toateListe = True Then
                    filtru1 = ""
                    filtru2 = "WHERE SC.codListaResurse IS NULL"
                Else
                    filtru1 = "WHERE C.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                    filtru2 = "WHERE SC.codListaResurse IS NULL AND C.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                End If

                ' Rows are keyed by (codListaResurse, codUtilaj), with the same insert-missing and
                ' overwrite rules as the other list links.
                query = "INSERT INTO Link_ListaResurse_Utilaj (" & getSelectColoane("Link_ListaResurse_Utilaj") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_Link_ListaResurse_Utilaj, "C") & _
                        " FROM " & _Link_ListaResurse_Utilaj & " AS C LEFT JOIN Link_ListaResurse_Utilaj AS SC ON C.codListaResurse = SC.codListaResurse AND C.codUtilaj = SC.codUtilaj " & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & _
                            getSetColoane("Link_ListaResurse_Utilaj", "SC", "C") & _
                            " FROM " & _Link_ListaResurse_Utilaj & " AS C INNER JOIN Link_ListaResurse_Utilaj AS SC ON C.codListaResurse = SC.codListaResurse AND C.codUtilaj = SC.codUtilaj " & vbCrLf & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                If tratament.Equals("intreb") Then
                    If ImportListaResurse Then
                        query = "UPDATE SC SET " & _
                                getSetColoane("Link_ListaResurse_Utilaj", "SC", "C") & _
                                " FROM " & _Link_ListaResurse_Utilaj & " AS C INNER JOIN Link_ListaResurse_Utilaj AS SC ON C.codListaResurse = SC.codListaResurse AND C.codUtilaj = SC.codUtilaj " & vbCrLf & _
                                filtru1
                        utilDB.executeNonQuery(query, cn, tran)
                    End If
                End If

                '*********************************** IMPORT Link_ListaResurse_Transport *******************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 11, "Import Link_ListaResurse_Transport..."))

                'ASIGNARE_11
                If toateListe = True Then
                    filtru1 = ""
                    filtru2 = "WHERE SC.codListaResurse IS NULL"
                Else
                    filtru1 = "WHERE C.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                    filtru2 = "WHERE SC.codListaResurse IS NULL AND C.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                End If

                ' Rows are keyed by (codListaResurse, codTransport). This temporary table is also
                ' what the Transport section joins to choose its rows.
                query = "INSERT INTO Link_ListaResurse_Transport (" & getSelectColoane("Link_ListaResurse_Transport") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_Link_ListaResurse_Transport, "C") & _
                        " FROM " & _Link_ListaResurse_Transport & " AS C LEFT JOIN Link_ListaResurse_Transport AS SC ON C.codListaResurse = SC.codListaResurse AND C.codTransport = SC.codTransport " & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & _
                            getSetColoane("Link_ListaResurse_Transport", "SC", "C") & _
                            " FROM " & _Link_ListaResurse_Transport & " AS C INNER JOIN Link_ListaResurse_Transport AS SC ON C.codListaResurse = SC.codListaResurse AND C.codTransport = SC.codTransport " & vbCrLf & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                If tratament.Equals("intreb") Then
                    If ImportListaResurse Then
                        query = "UPDATE SC SET " & _
                                getSetColoane("Link_ListaResurse_Transport", "SC", "C") & _
                                " FROM " & _Link_ListaResurse_Transport & " AS C INNER JOIN Link_ListaResurse_Transport AS SC ON C.codListaResurse = SC.codListaResurse AND C.codTransport = SC.codTransport " & vbCrLf & _
                                filtru1
                        utilDB.executeNonQuery(query, cn, tran)
                    End If
                End If

                '************************************ IMPORT Transport ***********************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 12, "Import Transport..."))

                'ASIGNARE_12
                If toateTra1 = True Then
                    ' Transport follows its own switch, toateTra1. With it cleared, the filter
                    ' uses the ListaResurse codes through CP, the temporary list-to-Transport
                    ' link, not a list of Transport codes.
                    filtru1 = ""
                    filtru2 = "WHERE SC.codTransport IS NULL"
                Else
                    filtru1 = "WHERE CP.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                    filtru2 = "WHERE SC.codTransport IS NULL AND CP.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                End If

                ' The INNER JOIN with the temporary list-to-Transport link means a Transport row
                ' is imported only if some link row in that table refers to it, even when
                ' toateTra1 is set. With toateTra1 cleared and coduriListe = "8", only Transport
                ' rows linked to list 8 qualify.
                query = "INSERT INTO Transport (" & getSelectColoane("Transport") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_Transport, "C") & _
                        " FROM " & vbCrLf & _
                        _Transport & " AS C LEFT JOIN Transport AS SC ON C.codTransport = SC.codTransport " & vbCrLf & _
                        "INNER JOIN " & _Link_ListaResurse_Transport & " AS CP ON CP.codTransport = C.codTransport " & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    ' The overwrite uses the same link join and filter, so only Transport rows
                    ' reachable from a chosen list are rewritten.
                    query = "UPDATE SC SET " & _
                            getSetColoane("Transport", "SC", "C") & _
                            " FROM " & _Transport & " AS C INNER JOIN Transport AS SC ON C.codTransport = SC.codTransport " & vbCrLf & _
                            "INNER JOIN " & _Link_ListaResurse_Transport & " AS CP ON CP.codTransport = C.codTransport " & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                If tratament.Equals("intreb") Then
                    ' The comparison goes through the same link join and filter as the UPDATE it
                    ' precedes. The dialog therefore shows the Transport rows that a Yes would
                    ' rewrite.
                    query = "SELECT SC.codEx, SC.denumire FROM " & _Transport & " AS C INNER JOIN Transport AS SC ON C.codTransport = SC.codTransport " & vbCrLf & _
                            "INNER JOIN " & _Link_ListaResurse_Transport & " AS CP ON CP.codTransport = C.codTransport " & _
                            filtru1
                    da = New SqlDataAdapter(query, cn)
                    da.SelectCommand.Transaction = tran
                    dt.Clear()
                    da.Fill(dt)
                    Dim frm As New msgDifImpIndic
                    frm.dgvDif.DataSource = dt
                    If dt.Rows.Count > 0 Then
                        If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            query = "UPDATE SC SET " & _
                                    getSetColoane("Transport", "SC", "C") & _
                                    " FROM " & _Transport & " AS C INNER JOIN Transport AS SC ON C.codTransport = SC.codTransport " & vbCrLf & _
                                    "INNER JOIN " & _Link_ListaResurse_Transport & " AS CP ON CP.codTransport = C.codTransport " & _
                                    filtru1
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                '************************************ IMPORT Utilaj ***********************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 13, "Import Utilaj..."))

                'ASIGNARE_13
                If toateUtil = True Then
                    ' Utilaj follows toateUtil. When that is cleared, it is filtered like
                    ' Transport, through the temporary list-to-Utilaj link.
                    filtru1 = ""
                    filtru2 = "WHERE SC.codUtilaj IS NULL"
                Else
                    filtru1 = "WHERE CP.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                    filtru2 = "WHERE SC.codUtilaj IS NULL AND CP.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                End If

                ' As with Transport, only Utilaj rows referred to from the temporary list link are
                ' considered, whatever toateUtil says about codes.
                query = "INSERT INTO Utilaj (" & getSelectColoane("Utilaj") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_Utilaj, "C") & _
                        " FROM " & vbCrLf & _
                        _Utilaj & " AS C LEFT JOIN Utilaj AS SC ON C.codUtilaj = SC.codUtilaj " & vbCrLf & _
                        "INNER JOIN " & _Link_ListaResurse_Utilaj & " AS CP ON CP.codUtilaj = C.codUtilaj " & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & _
                            getSetColoane("Utilaj", "SC", "C") & _
                            " FROM " & _Utilaj & " AS C INNER JOIN Utilaj AS SC ON C.codUtilaj = SC.codUtilaj " & vbCrLf & _
                            "INNER JOIN " & _Link_ListaResurse_Utilaj & " AS CP ON CP.codUtilaj = C.codUtilaj " & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                If tratament.Equals("intreb") Then
                    query = "SELECT SC.codEx, SC.denumire FROM " & _Utilaj & " AS C INNER JOIN Utilaj AS SC ON C.codUtilaj = SC.codUtilaj " & vbCrLf & _
                            "INNER JOIN " & _Link_ListaResurse_Utilaj & " AS CP ON CP.codUtilaj = C.codUtilaj " & _
                            filtru1
                    da = New SqlDataAdapter(query, cn)
                    da.SelectCommand.Transaction = tran
                    dt.Clear()
                    da.Fill(dt)
                    Dim frm As New msgDifImpIndic
                    frm.dgvDif.DataSource = dt
                    If dt.Rows.Count > 0 Then
                        ImportCPSA = True
                        If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            query = "UPDATE SC SET " & _
                                    getSetColoane("Utilaj", "SC", "C") & _
                                    " FROM " & _Utilaj & " AS C INNER JOIN Utilaj AS SC ON C.codUtilaj = SC.codUtilaj " & vbCrLf & _
                                    "INNER JOIN " & _Link_ListaResurse_Utilaj & " AS CP ON CP.codUtilaj = C.codUtilaj " & _
                                    filtru1
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                'IMPORT MaterialTehnologic 
                bgw.ReportProgress(1, New Class_Param_Progress(28, 14, "Import MaterialTehnologic..."))

                'ASIGNARE_14
                If toateMat = True Then
                    ' MaterialTehnologic follows toateMat, and its code filter again uses the
                    ' ListaResurse codes via CP.
                    filtru1 = ""
                    filtru2 = "WHERE SC.codMaterial IS NULL"
                Else
                    filtru1 = "WHERE CP.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                    filtru2 = "WHERE SC.codMaterial IS NULL AND CP.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                End If

                ' A material must pass two joins. It must still be in the temporary material-CPSA
                ' link, which was pruned after the CPSA section, and it must appear in the
                ' temporary list-to-material link. Example: material m1 linked to list 8 but
                ' removed from the CPSA link by that pruning is not imported, even with list 8
                ' chosen. The same two joins also govern the UPDATE and the comparison below.
                query = "INSERT INTO MaterialTehnologic (" & getSelectColoane("MaterialTehnologic") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_MaterialTehnologic, "C") & _
                        " FROM " & vbCrLf & _
                        _MaterialTehnologic & " AS C LEFT JOIN MaterialTehnologic AS SC ON C.codMaterial = SC.codMaterial " & vbCrLf & _
                        " INNER JOIN " & _LinkMaterialTehnologicCPSA & " AS L ON L.codMaterial = C.codMaterial " & vbCrLf & _
                        " INNER JOIN " & _Link_ListaResurse_Material & " CP ON C.codMaterial = CP.codMaterial " & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & _
                            getSetColoane("MaterialTehnologic", "SC", "C") & _
                            " FROM " & _MaterialTehnologic & " AS C INNER JOIN MaterialTehnologic AS SC ON C.codMaterial = SC.codMaterial " & vbCrLf & _
                            " INNER JOIN " & _LinkMaterialTehnologicCPSA & " AS L ON L.codMaterial = C.codMaterial " & vbCrLf & _
                            " INNER JOIN " & _Link_ListaResurse_Material & " CP ON C.codMaterial = CP.codMaterial " & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                If tratament.Equals("intreb") Then
                    query = "SELECT SC.codEx, SC.denumire FROM " & _MaterialTehnologic & " AS C INNER JOIN MaterialTehnologic AS SC ON C.codMaterial = SC.codMaterial " & vbCrLf & _
                            " INNER JOIN " & _LinkMaterialTehnologicCPSA & " AS L ON L.codMaterial = C.codMaterial " & vbCrLf & _
                            " INNER JOIN " & _Link_ListaResurse_Material & " CP ON C.codMaterial = CP.codMaterial " & _
                            filtru1
                    da = New SqlDataAdapter(query, cn)
                    da.SelectCommand.Transaction = tran
                    dt.Clear()
                    da.Fill(dt)
                    Dim frm As New msgDifImpIndic
                    frm.dgvDif.DataSource = dt
                    If dt.Rows.Count > 0 Then
                        If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            query = "UPDATE SC SET " & _
                                    getSetColoane("MaterialTehnologic", "SC", "C") & _
                                    " FROM " & _MaterialTehnologic & " AS C INNER JOIN MaterialTehnologic AS SC ON C.codMaterial = SC.codMaterial " & vbCrLf & _
                                    " INNER JOIN " & _LinkMaterialTehnologicCPSA & " AS L ON L.codMaterial = C.codMaterial " & vbCrLf & _
                                    " INNER JOIN " & _Link_ListaResurse_Material & " CP ON C.codMaterial = CP.codMaterial " & _
                                    filtru1
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                '**************************************** IMPORT Manopera ***************************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 15, "Import Manopera..."))

                'ASIGNARE__15
                If toateMat = True Then
                    filtru1 = ""
                    filtru2 = "WHERE SC.codManopera IS NULL"
                Else
                    ' Manopera also follows toateMat, not toateMan, and is filtered by the
                    ' ListaResurse codes through CP.
                    filtru1 = "WHERE CP.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                    filtru2 = "WHERE SC.codManopera IS NULL AND CP.codListaResurse IN (-1 " & IIf(coduriListe.Equals(String.Empty), "", "," & coduriListe).ToString & ")"
                End If

                ' A Manopera row needs an entry in the pruned temporary Manopera-COR link and in
                ' the temporary list-to-Manopera link. A row missing from either is neither
                ' inserted nor overwritten.
                query = "INSERT INTO Manopera (" & getSelectColoane("Manopera") & ") " & _
                        "SELECT " & vbCrLf & _
                        getSelectColoane(_Manopera, "C") & _
                        " FROM " & vbCrLf & _
                        _Manopera & " AS C LEFT JOIN Manopera AS SC ON C.codManopera = SC.codManopera " & vbCrLf & _
                        " INNER JOIN " & _LinkManoperaCOR & " AS L ON L.codManopera = C.codManopera " & vbCrLf & _
                        " INNER JOIN " & _Link_ListaResurse_Manopera & " CP ON C.codManopera = CP.codManopera " & _
                        filtru2
                utilDB.executeNonQuery(query, cn, tran)

                'IMPORT IN CAZ DE SUPRASCRIERE
                If tratament.Equals("suprascriu") Then
                    query = "UPDATE SC SET " & _
                            getSetColoane("Manopera", "SC", "C") & _
                            " FROM " & _Manopera & " AS C INNER JOIN Manopera AS SC ON C.codManopera = SC.codManopera " & vbCrLf & _
                            " INNER JOIN " & _LinkManoperaCOR & " AS L ON L.codManopera = C.codManopera " & vbCrLf & _
                            " INNER JOIN " & _Link_ListaResurse_Manopera & " CP ON C.codManopera = CP.codManopera " & _
                            filtru1
                    utilDB.executeNonQuery(query, cn, tran)
                End If

                'IMPORT DIFERENTE
                If tratament.Equals("intreb") Then
                    query = "SELECT SC.codEx, SC.denumire FROM " & _Manopera & " AS C INNER JOIN Manopera AS SC ON C.codManopera = SC.codManopera " & vbCrLf & _
                            " INNER JOIN " & _LinkManoperaCOR & " AS L ON L.codManopera = C.codManopera " & vbCrLf & _
                            " INNER JOIN " & _Link_ListaResurse_Manopera & " CP ON C.codManopera = CP.codManopera " & _
                            filtru1
                    da = New SqlDataAdapter(query, cn)
                    da.SelectCommand.Transaction = tran
                    dt.Clear()
                    da.Fill(dt)
                    Dim frm As New msgDifImpIndic
                    frm.dgvDif.DataSource = dt
                    If dt.Rows.Count > 0 Then
                        If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                            query = "UPDATE SC SET " & _
                                    getSetColoane("Manopera", "SC", "C") & _
                                    " FROM " & _Manopera & " AS C INNER JOIN Manopera AS SC ON C.codManopera = SC.codManopera " & vbCrLf & _
                                    " INNER JOIN " & _LinkManoperaCOR & " AS L ON L.codManopera = C.codManopera " & vbCrLf & _
                                    " INNER JOIN " & _Link_ListaResurse_Manopera & " CP ON C.codManopera = CP.codManopera " & _
                                    filtru1
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                '************************************** IMPORT Echipamente **************************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 16, "Import Echipamente..."))
                ' Stays False whenever toateEchip is cleared or tratament is not "intreb"; only
                ' the Echipamente dialog can set it.
                Dim ImportEchipamente As Boolean = False

                'ASIGNARE_16
                If toateEchip = True Then
                    ' The Echipamente group ignores the code lists. With toateEchip set, every
                    ' missing Echipamente row of the temporary table is inserted; with it cleared,
                    ' this section and the four after it only report progress.
                    query = "INSERT INTO Echipamente (" & getSelectColoane("Echipamente") & ") SELECT " & vbCrLf & _
                            getSelectColoane(_Echipamente, "C") & _
                            " FROM " & _Echipamente & " AS C LEFT JOIN Echipamente AS SC ON C.codEchipament = SC.codEchipament " & _
                            "WHERE SC.codEchipament IS NULL"
                    utilDB.executeNonQuery(query, cn, tran)

                    'IMPORT IN CAZ DE SUPRASCRIERE
                    If tratament.Equals("suprascriu") Then
                        ' With no filter, every Echipamente row present in both tables is
                        ' rewritten from the file.
                        query = "UPDATE SC SET " & _
                                getSetColoane("Echipamente", "SC", "C") & _
                                " FROM " & vbCrLf & _
                                _Echipamente & " AS C INNER JOIN Echipamente AS SC ON C.codEchipament = SC.codEchipament "
                        utilDB.executeNonQuery(query, cn, tran)
                    End If

                    'IMPORT DIFERENTE
                    If tratament.Equals("intreb") Then
                        ' The comparison spans all Echipamente rows present in both tables, since
                        ' this group has no code selection.
                        query = "SELECT SC.denumire FROM " & vbCrLf & _
                                _Echipamente & " AS C INNER JOIN Echipamente AS SC ON C.codEchipament = SC.codEchipament "
                        da = New SqlDataAdapter(query, cn)
                        da.SelectCommand.Transaction = tran
                        dt.Clear()
                        da.Fill(dt)
                        Dim frm As New msgDifImpIndic
                        frm.dgvDif.DataSource = dt
                        If dt.Rows.Count > 0 Then
                            ' The flag is set only when the user agrees. Link_Echipamente_FisaTehnica,
                            ' PretEchipament, FisaTehnica and Parteneri below are then overwritten on it
                            ' without asking.
                            If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                                ImportEchipamente = True
                                query = "UPDATE SC SET " & _
                                        getSetColoane("Echipamente", "SC", "C") & _
                                        " FROM " & vbCrLf & _
                                        _Echipamente & " AS C INNER JOIN Echipamente AS SC ON C.codEchipament = SC.codEchipament "
                                utilDB.executeNonQuery(query, cn, tran)
                            End If
                        End If
                    End If
                End If

                '************************************** IMPORT Link_Echipamente_FisaTehnica **************************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 17, "Import Link_Echipamente_FisaTehnica..."))

                'ASIGNARE_17
                If toateEchip = True Then
                    ' Rows are matched on codEchipament alone, so an Echipamente row that already
                    ' has any Link_Echipamente_FisaTehnica row gets none from the file. The INNER
                    ' JOIN with the temporary Echipamente limits links to codes present there.
                    query = "INSERT INTO Link_Echipamente_FisaTehnica (" & getSelectColoane("Link_Echipamente_FisaTehnica") & ") SELECT " & vbCrLf & _
                            getSelectColoane(_Link_Echipamente_FisaTehnica, "C") & _
                            " FROM " & vbCrLf & _
                            _Link_Echipamente_FisaTehnica & " AS C LEFT JOIN Link_Echipamente_FisaTehnica AS SC ON C.codEchipament = SC.codEchipament " & vbCrLf & _
                            " INNER JOIN " & _Echipamente & " AS CP ON CP.codEchipament = C.codEchipament " & _
                            "WHERE SC.codEchipament IS NULL"
                    utilDB.executeNonQuery(query, cn, tran)

                    'IMPORT IN CAZ DE SUPRASCRIERE
                    If tratament.Equals("suprascriu") Then
                        query = "UPDATE SC SET " & _
                                getSetColoane("Link_Echipamente_FisaTehnica", "SC", "C") & _
                                " FROM " & vbCrLf & _
                                _Link_Echipamente_FisaTehnica & " AS C INNER JOIN Link_Echipamente_FisaTehnica AS SC ON C.codEchipament = SC.codEchipament " & vbCrLf & _
                                " INNER JOIN " & _Echipamente & " AS CP ON CP.codEchipament = C.codEchipament"
                        utilDB.executeNonQuery(query, cn, tran)
                    End If

                    'IMPORT DIFERENTE
                    If tratament.Equals("intreb") Then
                        If ImportEchipamente Then
                            query = "UPDATE SC SET " & _
                                    getSetColoane("Link_Echipamente_FisaTehnica", "SC", "C") & _
                                    " FROM " & vbCrLf & _
                                    _Link_Echipamente_FisaTehnica & " AS C INNER JOIN Link_Echipamente_FisaTehnica AS SC ON C.codEchipament = SC.codEchipament " & vbCrLf & _
                                    " INNER JOIN " & _Echipamente & " AS CP ON CP.codEchipament = C.codEchipament"
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                '************************************** IMPORT PretEchipament **************************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 18, "Import PretEchipament..."))

                'ASIGNARE_18
                If toateEchip = True Then
                    ' PretEchipament rows are also matched on codEchipament alone. Once a code has
                    ' any PretEchipament row in the main table, no further row for it is added
                    ' from the file.
                    query = "INSERT INTO PretEchipament (" & getSelectColoane("PretEchipament") & ") SELECT " & vbCrLf & _
                            getSelectColoane(_PretEchipament, "C") & _
                            " FROM " & vbCrLf & _
                            _PretEchipament & " AS C LEFT JOIN PretEchipament AS SC ON C.codEchipament = SC.codEchipament " & vbCrLf & _
                            " INNER JOIN " & _Echipamente & " AS CP ON CP.codEchipament = C.codEchipament WHERE SC.codEchipament IS NULL"
                    utilDB.executeNonQuery(query, cn, tran)

                    'IMPORT IN CAZ DE SUPRASCRIERE
                    If tratament.Equals("suprascriu") Then
                        query = "UPDATE SC SET " & _
                                getSetColoane("PretEchipament", "SC", "C") & _
                                " FROM " & vbCrLf & _
                                _PretEchipament & " AS C INNER JOIN PretEchipament AS SC ON C.codEchipament = SC.codEchipament " & vbCrLf & _
                                " INNER JOIN " & _Echipamente & " AS CP ON CP.codEchipament = C.codEchipament"
                        utilDB.executeNonQuery(query, cn, tran)
                    End If

                    'IMPORT DIFERENTE
                    If tratament.Equals("intreb") Then
                        If ImportEchipamente Then
                            query = "UPDATE SC SET " & _
                                    getSetColoane("PretEchipament", "SC", "C") & _
                                    " FROM " & vbCrLf & _
                                    _PretEchipament & " AS C INNER JOIN PretEchipament AS SC ON C.codEchipament = SC.codEchipament " & vbCrLf & _
                                    " INNER JOIN " & _Echipamente & " AS CP ON CP.codEchipament = C.codEchipament"
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                '************************************* IMPORT FisaTehnica **********************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 19, "Import FisaTehnica..."))

                'ASIGNARE_19
                If toateEchip = True Then
                    ' FisaTehnica rows come in only when some row of the temporary
                    ' Link_Echipamente_FisaTehnica refers to them by codFisaTehnica.
                    query = "INSERT INTO FisaTehnica (" & getSelectColoane("FisaTehnica") & ") SELECT " & vbCrLf & _
                            getSelectColoane(_FisaTehnica, "C") & _
                            " FROM " & vbCrLf & _
                            _FisaTehnica & " AS C LEFT JOIN FisaTehnica AS SC ON C.codFisaTehnica = SC.codFisaTehnica " & vbCrLf & _
                            " INNER JOIN " & _Link_Echipamente_FisaTehnica & " AS CP ON CP.codFisaTehnica = C.codFisaTehnica WHERE SC.codFisaTehnica IS NULL"
                    utilDB.executeNonQuery(query, cn, tran)

                    'IMPORT IN CAZ DE SUPRASCRIERE
                    If tratament.Equals("suprascriu") Then
                        query = "UPDATE SC SET " & _
                                getSetColoane("FisaTehnica", "SC", "C") & _
                                " FROM " & vbCrLf & _
                                _FisaTehnica & " AS C INNER JOIN FisaTehnica AS SC ON C.codFisaTehnica = SC.codFisaTehnica " & vbCrLf & _
                                " INNER JOIN " & _Link_Echipamente_FisaTehnica & " AS CP ON CP.codFisaTehnica = C.codFisaTehnica"
                        utilDB.executeNonQuery(query, cn, tran)
                    End If

                    'IMPORT DIFERENTE
                    If tratament.Equals("intreb") Then
                        If ImportEchipamente Then
                            query = "UPDATE SC SET " & _
                                    getSetColoane("FisaTehnica", "SC", "C") & _
                                    " FROM " & vbCrLf & _
                                    _FisaTehnica & " AS C INNER JOIN FisaTehnica AS SC ON C.codFisaTehnica = SC.codFisaTehnica " & vbCrLf & _
                                    " INNER JOIN " & _Link_Echipamente_FisaTehnica & " AS CP ON CP.codFisaTehnica = C.codFisaTehnica"
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                '************************************* IMPORT Parteneri **********************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 20, "Import Parteneri..."))

                'ASIGNARE_20
                If toateEchip = True Then
                    ' Parteneri rows are imported only when some row of the temporary
                    ' PretEchipament refers to them through codPartener. Parteneri that no such
                    ' row mentions are left out.
                    query = "INSERT INTO Parteneri (" & getSelectColoane("Parteneri") & ") SELECT " & vbCrLf & _
                            getSelectColoane(_Parteneri, "C") & _
                            " FROM " & vbCrLf & _
                            _Parteneri & " AS C LEFT JOIN Parteneri AS SC ON C.codPartener = SC.codPartener " & vbCrLf & _
                            " INNER JOIN " & _PretEchipament & " AS CP ON CP.codPartener = C.codPartener WHERE SC.codPartener IS NULL"
                    utilDB.executeNonQuery(query, cn, tran)

                    'IMPORT IN CAZ DE SUPRASCRIERE
                    If tratament.Equals("suprascriu") Then
                        query = "UPDATE SC SET " & _
                                getSetColoane("Parteneri", "SC", "C") & _
                                " FROM " & vbCrLf & _
                                _Parteneri & " AS C INNER JOIN Parteneri AS SC ON C.codPartener = SC.codPartener " & vbCrLf & _
                                " INNER JOIN " & _PretEchipament & " AS CP ON CP.codPartener = C.codPartener "
                        utilDB.executeNonQuery(query, cn, tran)
                    End If

                    'IMPORT DIFERENTE
                    If tratament.Equals("intreb") Then
                        If ImportEchipamente Then
                            query = "UPDATE SC SET " & _
                                    getSetColoane("Parteneri", "SC", "C") & _
                                    " FROM " & vbCrLf & _
                                    _Parteneri & " AS C INNER JOIN Parteneri AS SC ON C.codPartener = SC.codPartener " & vbCrLf & _
                                    " INNER JOIN " & _PretEchipament & " AS CP ON CP.codPartener = C.codPartener "
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                '****************************************** IMPORT ParcAuto ***********************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 21, "Import ParcAuto..."))
                Dim ImportParcAuto As Boolean = False

                'ASIGNARE_21
                If toateTra = True Then
                    ' The ParcAuto group, like the Echipamente group, has no code filter and runs
                    ' only with toateTra. ParcAuto rows match on codAuto.
                    query = "INSERT INTO ParcAuto (" & getSelectColoane("ParcAuto") & ") SELECT " & vbCrLf & _
                            getSelectColoane(_ParcAuto, "C") & _
                            " FROM " & _ParcAuto & " AS C LEFT JOIN ParcAuto AS SC ON C.codAuto = SC.codAuto WHERE SC.codAuto IS NULL"
                    utilDB.executeNonQuery(query, cn, tran)

                    'IMPORT IN CAZ DE SUPRASCRIERE
                    If tratament.Equals("suprascriu") Then
                        ' Every ParcAuto row present in both tables is rewritten, since there is
                        ' no code selection for this group.
                        query = "UPDATE SC SET " & _
                                getSetColoane("ParcAuto", "SC", "C") & _
                                " FROM " & vbCrLf & _
                                _ParcAuto & " AS C INNER JOIN ParcAuto AS SC ON C.codAuto = SC.codAuto "
                        utilDB.executeNonQuery(query, cn, tran)
                    End If

                    'IMPORT DIFERENTE
                    If tratament.Equals("intreb") Then
                        query = "SELECT SC.denumire FROM " & vbCrLf & _
                                _ParcAuto & " AS C INNER JOIN ParcAuto AS SC ON C.codAuto = SC.codAuto "
                        da = New SqlDataAdapter(query, cn)
                        da.SelectCommand.Transaction = tran
                        dt.Clear()
                        da.Fill(dt)
                        Dim frm As New msgDifImpIndic
                        frm.dgvDif.DataSource = dt
                        If dt.Rows.Count > 0 Then
                            ' The flag is set only when the user agrees. TipAuto and PretAuto below are
                            ' then overwritten on it without asking.
                            If frm.ShowDialog = Windows.Forms.DialogResult.Yes Then
                                ImportParcAuto = True
                                query = "UPDATE SC SET " & _
                                        getSetColoane("ParcAuto", "SC", "C") & _
                                        " FROM " & vbCrLf & _
                                        _ParcAuto & " AS C INNER JOIN ParcAuto AS SC ON C.codAuto = SC.codAuto "
                                utilDB.executeNonQuery(query, cn, tran)
                            End If
                        End If
                    End If
                End If

                '****************************************** IMPORT TipAuto ***********************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 22, "Import TipAuto..."))

                'ASIGNARE_22
                If toateTra = True Then
                    ' Every missing TipAuto row is inserted, whether or not a ParcAuto row refers
                    ' to it. Only the "intreb" overwrite below joins to ParcAuto.
                    query = "INSERT INTO TipAuto (" & getSelectColoane("TipAuto") & ") SELECT " & vbCrLf & _
                            getSelectColoane(_TipAuto, "C") & _
                            " FROM " & _TipAuto & " AS C LEFT JOIN TipAuto AS SC ON C.codTipAuto = SC.codTipAuto WHERE SC.codTipAuto IS NULL"
                    utilDB.executeNonQuery(query, cn, tran)

                    'IMPORT IN CAZ DE SUPRASCRIERE
                    If tratament.Equals("suprascriu") Then
                        query = "UPDATE SC SET " & _
                                getSetColoane("TipAuto", "SC", "C") & _
                                " FROM " & vbCrLf & _
                                _TipAuto & " AS C INNER JOIN TipAuto AS SC ON C.codTipAuto = SC.codTipAuto "
                        utilDB.executeNonQuery(query, cn, tran)
                    End If

                    'IMPORT DIFERENTE
                    If tratament.Equals("intreb") Then
                        If ImportParcAuto Then
                            ' Unlike the "suprascriu" update, this one joins the temporary
                            ' ParcAuto on codTipAuto. Only types used by some ParcAuto row in the
                            ' file are rewritten once the ParcAuto differences were accepted.
                            query = "UPDATE SC SET " & _
                                    getSetColoane("TipAuto", "SC", "C") & _
                                    " FROM " & vbCrLf & _
                                    _TipAuto & " AS C INNER JOIN TipAuto AS SC ON C.codTipAuto = SC.codTipAuto " & vbCrLf & _
                                    " INNER JOIN " & _ParcAuto & " AS CP ON CP.codTipAuto = C.codTipAuto "
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If
                End If

                '****************************************** IMPORT PretAuto ***********************************************
                bgw.ReportProgress(1, New Class_Param_Progress(28, 23, "Import PretAuto..."))

                'ASIGNARE_23
                If toateTra = True Then
                    query = "INSERT INTO PretAuto (" & getSelectColoane("PretAuto") & ") SELECT " & vbCrLf & _
                            getSelectColoane(_PretAuto, "C") & _
                            " FROM " & _PretAuto & " AS C LEFT JOIN PretAuto AS SC ON C.codPretAuto = SC.codPretAuto WHERE SC.codPretAuto IS NULL"
                    utilDB.executeNonQuery(query, cn, tran)

                    'IMPORT IN CAZ DE SUPRASCRIERE
                    If tratament.Equals("suprascriu") Then
                        query = "UPDATE SC SET " & _
                                getSetColoane("PretAuto", "SC", "C") & _
                                " FROM " & vbCrLf & _
                                _PretAuto & " AS C INNER JOIN PretAuto AS SC ON C.codPretAuto = SC.codPretAuto "
                        utilDB.executeNonQuery(query, cn, tran)
                    End If

                    'IMPORT DIFERENTE
                    If tratament.Equals("intreb") Then
                        If ImportParcAuto Then
                            ' Restricted through codAuto to PretAuto rows whose vehicle code
                            ' occurs in the temporary ParcAuto. The "suprascriu" update above has
                            ' no such join.
                            query = "UPDATE SC SET " & _
                                    getSetColoane("PretAuto", "SC", "C") & _
                                    " FROM " & vbCrLf & _
                                    _PretAuto & " AS C INNER JOIN PretAuto AS SC ON C.codPretAuto = SC.codPretAuto " & vbCrLf & _
                                    " INNER JOIN " & _ParcAuto & " AS CP ON CP.codAuto = C.codAuto "
                            utilDB.executeNonQuery(query, cn, tran)
                        End If
                    End If

                End If

                '******************** ADAUGARE PRETURI REFERINTA DACA AU FOST IMPORTATE PRETURI NOI ********************

                Dim queryData As String = "SELECT DataPretRef FROM Versiune"
                ' Starts at the default DateTime value, and keeps it if reading the date below
                ' fails for any reason, because the Catch is empty.
                Dim dataCurenta As New DateTime
                Try
                    ' The reference date comes from the single-value query on Versiune, through a
                    ' call that is given neither the import connection nor its transaction.
                    Dim data As DateTime = GarneTo.Utilitare.Optim.getDateValue(utilDB.executeScalar(queryData))
                    dataCurenta = data

                Catch ex As Exception

                End Try

                ' From here cm runs stored procedures. It still carries the transaction attached
                ' after BeginTransaction, so the procedures' work is committed or undone together
                ' with the imports. The timeout is raised to 300 seconds from the SqlCommand
                ' default of 30.
                cm.CommandType = CommandType.StoredProcedure
                cm.CommandTimeout = 300

                ' Progress steps 24 to 27 cover the four procedures. Every progress call in the
                ' import passes 28 as the first value and the step number as the second, running
                ' from 1 to 28 in order.
                bgw.ReportProgress(1, New Class_Param_Progress(28, 24, "Adaugare preturi referinta materiale..."))
                ' The date is passed without its time of day, so any time of day is dropped before it
                ' reaches the DateTime parameter.
                cm.Parameters.Add("@Data", SqlDbType.DateTime).Value = dataCurenta.Date
                cm.CommandText = "addPreturiReferintaMateriale"
                cm.ExecuteNonQuery()

                bgw.ReportProgress(1, New Class_Param_Progress(28, 25, "Adaugare preturi referinta manopera..."))
                ' The same command object is reused, so its previous parameters must be cleared
                ' first. Otherwise @Data would be added a second time and the call would fail.
                cm.Parameters.Clear()
                cm.Parameters.Add("@Data", SqlDbType.DateTime).Value = dataCurenta.Date
                ' @codPretManopera receives a value from clsGetCod, built for table PretManopera
                ' and column codPretManopera on this connection and transaction, and
                ' @codPretManoperaFinal is sent as 0. The Utilaj and Transport calls below follow
                ' the same pattern with their own table and column names.
                cm.Parameters.Add("@codPretManopera", SqlDbType.BigInt).Value = New clsGetCod("PretManopera", "codPretManopera", cn, tran).getCod
                cm.Parameters.Add("@codPretManoperaFinal", SqlDbType.BigInt).Value = 0
                cm.CommandText = "addPreturiReferintaManopera"
                cm.ExecuteNonQuery()

                bgw.ReportProgress(1, New Class_Param_Progress(28, 26, "Adaugare preturi referinta utilaje..."))
                cm.Parameters.Clear()
                cm.Parameters.Add("@Data", SqlDbType.DateTime).Value = dataCurenta.Date
                cm.Parameters.Add("@codPretUtilaj", SqlDbType.BigInt).Value = New clsGetCod("PretUtilaj", "codPretUtilaj", cn, tran).getCod
                cm.Parameters.Add("@codPretUtilajFinal", SqlDbType.BigInt).Value = 0
                cm.CommandText = "addPreturiReferintaUtilaj"
                cm.ExecuteNonQuery()

                bgw.ReportProgress(1, New Class_Param_Progress(28, 27, "Adaugare preturi referinta transport..."))
                cm.Parameters.Clear()
                cm.Parameters.Add("@Data", SqlDbType.DateTime).Value = dataCurenta.Date
                cm.Parameters.Add("@codPretTransport", SqlDbType.BigInt).Value = New clsGetCod("PretTransport", "codPretTransport", cn, tran).getCod
                cm.Parameters.Add("@codPretTransportFinal", SqlDbType.BigInt).Value = 0
                cm.CommandText = "addPreturiReferintaTransport"
                cm.ExecuteNonQuery()

                ' Called after all three clsGetCod values have been taken and before Commit, while
                ' the transaction is still open.
                clsGetCod.SalvareCod()
                ' Commit makes every insert, update and stored-procedure change permanent at once;
                ' nothing before this line is visible as final.
                tran.Commit()
                cn.Close()

                'STERGERE TEMPORARE
                bgw.ReportProgress(1, New Class_Param_Progress(28, 28, "Stergere temporare..."))
                ' The drops run after Commit, outside the transaction, and each of the 23
                ' bracketed temporary names gets the [dbo] schema in front, giving "[dbo].[name]".
                ' If one drop throws, the remaining temporary tables stay, and the outer Catch
                ' reports a failed import although the data is already committed.
                query = "DROP TABLE [dbo]." & _CAEN
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _CPSA
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _LinkMaterialTehnologicCPSA
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _ListaResurse
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _COR
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _COR2
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _LinkManoperaCOR
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _Echipamente
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _Link_Echipamente_FisaTehnica
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _FisaTehnica
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _PretEchipament
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _Parteneri
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _MaterialTehnologic
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _Link_ListaResurse_Manopera
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _Link_ListaResurse_Transport
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _Manopera
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _Utilaj
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _Transport
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _Link_ListaResurse_Material
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _Link_ListaResurse_Utilaj
                utilDB.executeNonQuery(query, cn)

                query = "DROP TABLE [dbo]." & _ParcAuto
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _PretAuto
                utilDB.executeNonQuery(query, cn)
                query = "DROP TABLE [dbo]." & _TipAuto
                utilDB.executeNonQuery(query, cn)

                ' The success message appears only after every drop has run.
                MessageBox.Show("Operatiunea de import a RESURSELOR s-a incheiat cu succes !", "Info", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Finally
                Try
                    ' Runs on every exit from the inner block. After a failure it undoes all
                    ' inserts, updates and procedure calls made so far, leaving the main tables as
                    ' they were and the temporary tables in place. After a successful Commit the
                    ' Rollback throws, and the empty Catch ignores it.
                    tran.Rollback()
                Catch

                End Try
            End Try
        Catch ex As Exception
            ' Any exception from normalizing codes, opening the connection or any section lands
            ' here, after the rollback when a transaction existed. Progress switches to a one-step
            ' "interrupted" state, and the error dialog receives the exception.
            bgw.ReportProgress(1, New Class_Param_Progress(1, 1, "Intrerupt..."))
            GarneTo.ErrorReporting.MessageBoxEroare.Show(MessageBoxButtons.OK, True, True, "Import esuat!", "Import esuat! Luati legatura cu serviciul tehnic GarneTo!", ex)
        Finally
            ' Disposes the connection on success and failure alike.
            cn.Dispose()
        End Try
    End Sub


    Private Shared Function numeTabela(ByVal denumire As String) As String
        ' Example: "tmp]1" becomes "[tmp]]1]", which SQL Server reads as the single identifier
        ' tmp]1.
        Return "[" & denumire.Replace("]", "]]") & "]"
    End Function

    Private Shared Function listaCoduri(ByVal coduri As String) As String
        ' A null or empty list is returned unchanged and nothing is parsed. The caller's empty
        ' check then produces the "IN (-1 )" filter.
        If coduri Is Nothing OrElse coduri.Equals(String.Empty) Then Return coduri
        Dim parti As String() = coduri.Split(","c)
        For i As Integer = 0 To parti.Length - 1
            ' Each element is trimmed, parsed as a 64-bit integer with only a leading sign
            ' allowed, and printed back with the invariant culture, so "+12" becomes "12" and
            ' "007" becomes "7". An empty element, a decimal point, a letter or a value beyond the
            ' Long range throws FormatException or OverflowException to the caller.
            parti(i) = Long.Parse(parti(i).Trim(), NumberStyles.AllowLeadingSign, CultureInfo.InvariantCulture).ToString(CultureInfo.InvariantCulture)
        Next
        ' Rejoined with bare commas, so the result can follow "-1 ," directly in an IN list.
        Return String.Join(",", parti)
    End Function

    ''' <summary>
    ''' Builds a comma-separated column list for INSERT and SELECT. With alias C and columns
    ''' codCAEN, denumire it gives "C.[codCAEN],C.[denumire]"; with no alias it gives
    ''' "[codCAEN],[denumire]". OBJECT_ID accepts bracketed or schema-qualified names, which is why
    ''' the bracketed temporary names work here. An unknown table yields an empty string, so the
    ''' statement built from it fails when executed, not here; a failed read is passed on.
    ''' </summary>
    Private Function getSelectColoane(ByVal denTabela As String, Optional ByVal aliasTabela As String = "") As String
        Dim query As String = String.Empty
        Dim coloane As String = String.Empty
        ' Uses a connection of its own, which Fill opens and closes by itself, so the catalog read
        ' does not depend on the import connection or its transaction.
        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim da As SqlDataAdapter = Nothing
        Dim dt As New DataTable

        ' Going through sys.tables means a view or any other non-table object yields no columns.
        ' ORDER BY column_id is what makes the main table's INSERT list and the temporary table's
        ' SELECT list line up by position.
        query = "SELECT name" & Chr(13) & Chr(10) & _
          "FROM sys.columns" & Chr(13) & Chr(10) & _
          "WHERE object_id IN" & Chr(13) & Chr(10) & _
          "    (SELECT object_id" & Chr(13) & Chr(10) & _
          "     FROM sys.tables" & Chr(13) & Chr(10) & _
          "     WHERE object_id = OBJECT_ID(@denTabela))" & Chr(13) & Chr(10) & _
          "ORDER BY column_id"
        Try
            da = New SqlDataAdapter(query, cn)
            ' The table name travels as a parameter, so the bracketed temporary names never become
            ' part of this query text.
            da.SelectCommand.Parameters.AddWithValue("@denTabela", denTabela)
            da.Fill(dt)
            For Each dr As DataRow In dt.Rows
                ' An empty alias gives bare bracketed names for the INSERT target list; any other
                ' alias prefixes each name, as the SELECT side needs.
                If aliasTabela.Equals(String.Empty) Then
                    coloane = coloane & "[" & CType(dr("name"), String) & "],"
                Else
                    coloane = coloane & aliasTabela & ".[" & CType(dr("name"), String) & "],"
                End If
            Next
        Catch ex As Exception
            Throw
        End Try
        ' Drops the trailing comma, so "[a],[b]," becomes "[a],[b]"; an empty result is returned
        ' unchanged.
        If coloane.Length > 0 Then coloane = coloane.Substring(0, coloane.Length - 1)
        Return coloane
    End Function

    ''' <summary>
    ''' Builds the SET list of an UPDATE from every column of the main table, keys included. With
    ''' aliases SC and C and columns codCAEN, denumire it gives "SC.[codCAEN] =
    ''' C.[codCAEN],SC.[denumire] = C.[denumire]". Every such column must also exist in the
    ''' temporary table. Errors are passed on, just as in getSelectColoane.
    ''' </summary>
    Private Function getSetColoane(ByVal denTabela As String, ByVal aliasTabela1 As String, ByVal aliasTabela2 As String) As String
        Dim query As String = String.Empty
        Dim coloane As String = String.Empty
        Dim cn As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim da As SqlDataAdapter = Nothing
        Dim dt As New DataTable

        ' Matches sys.tables.name exactly, so only a plain name such as "CAEN" works here. That is
        ' why every caller passes a main table name and never a bracketed temporary one. There is
        ' no ORDER BY, because each SET item pairs a column with its namesake, so the order of the
        ' items does not matter.
        query = "SELECT name" & Chr(13) & Chr(10) & _
          "FROM sys.columns" & Chr(13) & Chr(10) & _
          "WHERE object_id IN" & Chr(13) & Chr(10) & _
          "    (SELECT object_id" & Chr(13) & Chr(10) & _
          "     FROM sys.tables" & Chr(13) & Chr(10) & _
          "     WHERE name = @denTabela)"
        Try
            da = New SqlDataAdapter(query, cn)
            da.SelectCommand.Parameters.AddWithValue("@denTabela", denTabela)
            da.Fill(dt)
            For Each dr As DataRow In dt.Rows
                coloane = coloane & aliasTabela1 & ".[" & CType(dr("name"), String) & "] = " & aliasTabela2 & ".[" & CType(dr("name"), String) & "],"
            Next
        Catch ex As Exception
            Throw
        End Try
        ' Trims the final comma. For a table name that is not found, the empty result makes the
        ' UPDATE invalid when it is executed, not here.
        If coloane.Length > 0 Then coloane = coloane.Substring(0, coloane.Length - 1)
        Return coloane
    End Function
End Class
