' Copies a Structura subtree, rooted at the node given as codCopy, under a new parent node inside
' one SQL transaction, together with each node's Deviz, Decont, SablonDevizGeneral, report-folder
' and link rows. The start method builds the column list used to copy plain Structura columns,
' opens the connection and transaction, and calls the recursive PasteItem, which creates each new
' node, duplicates its dependent rows and then recurses into its children ordered by Pozitie.
' Every old-to-new code pair goes into a CoduriPaste table, which start reads afterwards to
' repoint payment-situation links and equipment rows that may refer to nodes copied later in the
' traversal. Flags chosen in the constructor skip groups of dependent tables, and progress goes to
' a BackgroundWorker as two bars: bar 2 counts nodes and bar 1 counts steps within the current
' node.
Imports System.ComponentModel
Imports System.Data.SqlClient

''' <summary>
''' Callers construct the object and then call start; CodStructura_Nou holds a meaningful value only
''' after start has returned.
''' </summary>
Public Class clsPasteStructura
    ''' <summary>
    ''' Root of the source subtree; start passes it to PasteItem and to the sub-structure code
    ''' lookup that sizes bar 2.
    ''' </summary>
    Private _codCopy As Long
    ''' <summary>
    ''' Parent that receives the copied root. Its TipColectie, not the source's, is used for the
    ''' whole paste.
    ''' </summary>
    Private _codParinteNou As Long
    ''' <summary>
    ''' Code of the new root as returned by the top-level PasteItem call. It is 0 when the root's
    ''' level is skipped or when TipColectie is 6.
    ''' </summary>
    Private _codNouStructura As Long
    Private _index As Long
    ''' <summary>
    ''' Running count of nodes processed, reported as the current value of bar 2. It grows by one
    ''' for each node that is actually created.
    ''' </summary>
    Private _indexStrCurenta As Long = 0
    Public Data As DateTime
    Public ModificaData As Boolean
    Public CursEuro As Decimal
    Public ModificaCurs As Boolean
    Private _tabeleExclusePaste As New tabeleExclusePaste
    ''' <summary>
    ''' SET clause of "StrDestinatie.col = StrSursa.col" pairs, built in start and used by every
    ''' PasteItem call. PasteItem therefore depends on start having filled it first.
    ''' </summary>
    Private _SQLcoloaneStructuraUpdate As String = ""
    ''' <summary>
    ''' Collects the link definitions, the old-to-new Structura codes and the foreign-key entries
    ''' gathered while pasting; start applies them only when _necesarActualizareCoduri is True.
    ''' </summary>
    Private _actualizareCoduriPaste As clsActualizareCoduri
    Private _necesarActualizareCoduri As Boolean

    Public Property CodCopy() As Long
        Get
            Return _codCopy
        End Get
        Set(ByVal value As Long)
            _codCopy = value
        End Set
    End Property

    ''' <summary>
    ''' Registers three link tables on a fresh code-update object, each tied to Structura. Later
    ''' PasteItem calls add Structura code pairs and new RaportPartial, DosarRaportare and
    ''' DevizGeneralStructura codes to this same object.
    ''' </summary>
    Private Sub InitActualizareCoduriPaste()
        _actualizareCoduriPaste = New clsActualizareCoduri
        _actualizareCoduriPaste.AdaugareLegatura("DevizGeneralStructura", "Structura", "Link_DevizGeneralStructura_Structura", "codStructura_Deviz", "codStructura")
        _actualizareCoduriPaste.AdaugareLegatura("DosarRaportare", "Structura", "Link_DosarRaportare_Structura", "codStructura", "codDosarRaportare")
        _actualizareCoduriPaste.AdaugareLegatura("RaportPartial", "Structura", "Link_RaportPartial_Structura", "codStructura", "codRaportPartial")
    End Sub

    ''' <summary>
    ''' Stores the source, the destination and the update flag, and translates the paste type into
    ''' exclusion flags. The code-update object must exist before start, because PasteItem writes to
    ''' it.
    ''' </summary>
    Public Sub New(ByVal index As Long, ByVal codCopy As Long, ByVal codParinteNou As Long, ByVal tipLipire As tipPaste, ByVal necesarActualizareCoduri As Boolean)
        _codCopy = codCopy
        _codParinteNou = codParinteNou
        _necesarActualizareCoduri = necesarActualizareCoduri
        InitActualizareCoduriPaste()
        ' Copy, Creare, paste and SIMPLU share the value of Complet, so they all land in the first
        ' case, which leaves every exclusion flag False.
        Select Case tipLipire
            Case tipPaste.Complet
            ' This paste type copies only the Structura rows and the always-copied links. It drops
            ' Deviz content tables, Decont content, equipment, users and groups, the Deviz general
            ' tables and templates, partners and report folders.
            Case tipPaste.FaraContinut_Devize_ListeEchipamente_DevizGeneral_Parteneri_DosarRaportare
                _tabeleExclusePaste.Devize = True
                _tabeleExclusePaste.Deconturi = True
                _tabeleExclusePaste.ListeEchipamente = True
                _tabeleExclusePaste.SecuritateUtilizatoriGrupuri = True
                _tabeleExclusePaste.DevizGeneral = True
                _tabeleExclusePaste.Parteneri = True
                _tabeleExclusePaste.DosarRaportare = True
        End Select
    End Sub

    ''' <summary>
    ''' Pastes the subtree and returns the new root's code. Every write runs on one connection and
    ''' transaction. The transaction is committed only if the traversal, the link fix-ups and the
    ''' optional code update all succeed; any exception leaves the Finally block to roll everything
    ''' back.
    ''' </summary>
    Public Function start(ByRef backW As BackgroundWorker) As Long
        Dim cnn As SqlConnection
        Dim tran As SqlTransaction
        Dim rowColoana As DataRow
        Dim coduriSubStructuri() As String
        Dim strCoduri As String
        Dim dtPaste As dsDeviz.CoduriPasteDataTable
        Dim rezultat As Object
        Dim strSQL As String
        Dim tipColectie, codStructuraSituatiePlataNou, codStructuraSituatiePlata As Long
        Dim rowPaste As dsDeviz.CoduriPasteRow
        Dim codDecont, codParinte As Long
        Dim numeColoana As String

        ' Lists every column of Structura from the cached schema and keeps the ones not set by
        ' AddStructuraNoua or tied to the node's place in the tree. The kept columns become the
        ' SET clause that copies plain values from source to destination.
        For Each rowColoana In utileAplicatie.Information__schema.columns.Selecteaza("table_name='Structura'")
            numeColoana = rowColoana("column_name").ToString.ToLower
            ' Names are compared lowercased on both sides, so a column matches its excluded name
            ' whatever its case in the schema.
            Select Case numeColoana
                Case "codParinte".ToLower, "codStructura".ToLower, "codUtilizator".ToLower, "Denumire".ToLower, "Nivel".ToLower, "Pozitie".ToLower, "ReadOnly".ToLower, "Simbol".ToLower, "TIP_WBS".ToLower, "TipColectie".ToLower, "WBS".ToLower, "WBS_Deviz".ToLower, "WBS_Obiect".ToLower, "coduriUseriCuDreptConcatenati".ToLower
                Case Else
                    ' The first kept column gets only indentation and each later one a leading
                    ' comma. For example, columns A and B give "StrDestinatie.A = StrSursa.A" and
                    ' then ", StrDestinatie.B = StrSursa.B", each on its own line.
                    If _SQLcoloaneStructuraUpdate = "" Then
                        _SQLcoloaneStructuraUpdate &= "            "
                    Else
                        _SQLcoloaneStructuraUpdate &= "           , "
                    End If
                    Me._SQLcoloaneStructuraUpdate &= "StrDestinatie." & rowColoana("column_name").ToString & " = StrSursa." & rowColoana("column_name").ToString & vbCrLf
            End Select
        Next

        cnn = New SqlConnection(utilDB.dataBaseConnectionString)
        cnn.Open()
        tran = cnn.BeginTransaction
        Try
            ' Gets the source subtree's codes as a comma-separated string to size bar 2. For
            ' "5,7,9" the upper bound is 2, so the maximum is 4, one more than the node count.
            strCoduri = UtilInv.getCoduriSubStructuri(_codCopy.ToString, False, False, "")
            coduriSubStructuri = strCoduri.Split(","c)
            raporteazaProgres(2, "ValoareMaxima", coduriSubStructuri.GetUpperBound(0) + 2, backW)
            ' The destination parent's TipColectie is passed to every recursive call. It decides
            ' the Deviz lookup, which levels are skipped, level conversion and whether nodes are
            ' created at all.
            tipColectie = Optim.getLongValue(utilDB.executeScalar("SELECT TipColectie FROM Structura WHERE codStructura=" & _codParinteNou))
            dtPaste = New dsDeviz.CoduriPasteDataTable
            ' One traversal fills dtPaste with every code created. The fix-ups below need that
            ' complete map, because a settlement node can point to a payment-situation node that
            ' is copied after it.
            _codNouStructura = PasteItem(dtPaste, tipColectie, _index, _codCopy, _codParinteNou, cnn, tran, backW)

            strSQL = ""
            ' DecontDeviz and DecontEchipament rows reach dtPaste only when TipColectie is 4,
            ' since PasteItem returns before creating nodes at these levels for any other
            ' collection.
            For Each rowPaste In dtPaste.Select("denumireColoana='codStructura' AND (Nivel=" & enum_NivelStructuri.DecontDeviz & " OR Nivel=" & enum_NivelStructuri.DecontEchipament & ")")
                ' The Link_SituatiiPlata_Decont row was copied in PasteItem with its new
                ' codStructuraDecont, but its codStructuraSituatiePlata still holds the source
                ' code until this update.
                strSQL = "   SELECT codStructuraSituatiePlata    FROM Link_SituatiiPlata_Decont    WHERE codStructuraDecont=" & rowPaste.codNou
                codStructuraSituatiePlata = Optim.getLongValue(utilDB.executeScalar(strSQL, cnn, tran))
                ' A node with no payment-situation link is left as it is. A linked payment-situation
                ' node must be part of this paste, since dtPaste holds only codes created during it.
                If codStructuraSituatiePlata <> 0 Then
                    ' If the old code is missing from dtPaste, the lookup yields no row, reading
                    ' codNou throws, and the Finally block rolls back the whole paste.
                    codStructuraSituatiePlataNou = dtPaste.FindBydenumireColoanacodVechi("codStructura", codStructuraSituatiePlata).codNou
                    strSQL = "   UPDATE Link_SituatiiPlata_Decont    SET codStructuraSituatiePlata=" & codStructuraSituatiePlataNou & "   WHERE codStructuraDecont=" & rowPaste.codNou
                    rezultat = utilDB.executeNonQuery(strSQL, cnn, tran)
                End If
                ' Equipment settlement nodes get their EchipamentDecont rows moved to the new
                ' node's parent. Only the Decont with the highest code under the new node is
                ' updated.
                If rowPaste.Nivel = enum_NivelStructuri.DecontEchipament Then
                    strSQL = "   SELECT MAX(codDecont)    FROM Decont    WHERE codStructura=" & rowPaste.codNou
                    codDecont = Optim.getLongValue(utilDB.executeScalar(strSQL, cnn, tran))
                    strSQL = "   SELECT MAX(codParinte)    FROM Structura    WHERE codStructura=" & rowPaste.codNou
                    codParinte = Optim.getLongValue(utilDB.executeScalar(strSQL, cnn, tran))
                    strSQL = "   UPDATE EchipamentDecont    SET codStructura=" & codParinte & "   WHERE codDecont=" & codDecont
                    rezultat = utilDB.executeNonQuery(strSQL, cnn, tran)
                End If
            Next

            ' Runs the collected code changes on the same transaction, so they commit or roll back
            ' with the copy.
            If _necesarActualizareCoduri Then
                _actualizareCoduriPaste.ExecutaModificariCoduriBazaDate(cnn, tran)
            End If
            ' Called before the commit, so if it throws, the transaction is still open and gets
            ' rolled back.
            clsGetCod.SalvareCod()
            tran.Commit()
        Finally
            ' After a successful commit, the rollback call throws because the transaction is
            ' complete, and the empty Catch swallows it. When an exception occurs before the
            ' commit, this same call undoes every change. The connection is closed in both cases.
            Try
                tran.Rollback()
            Catch ex As Exception
            End Try
            cnn.Close()
        End Try

        Return _codNouStructura
    End Function

    ''' <summary>
    ''' Copies one source node under codParinteNou, duplicates its dependent rows, recurses into its
    ''' children, and returns the new node's code. It returns 0 for skipped levels and when
    ''' TipColectie is 6. Each call records its new codes in dtPaste and in _actualizareCoduriPaste.
    ''' Those records must exist before later nodes look them up, so the call order matters.
    ''' </summary>
    Private Function PasteItem(ByRef dtPaste As dsDeviz.CoduriPasteDataTable, ByVal tipColectie As Long, ByVal index As Long, ByVal codStructura As Long, ByVal codParinteNou As Long, ByRef cnn As SqlConnection, ByRef tran As SqlTransaction, ByRef backW As BackgroundWorker) As Long
        Dim codNou As Long
        Dim daDecont, daDeviz, daSablonDG, daCopii As SqlDataAdapter
        Dim cmdDenumire, cmdDecont, cmdDeviz, cmdCopii As SqlCommand
        Dim coloanaCod, coloanaLegatura, coloanaParinte, denumire As String
        Dim dtDecont, dtDeviz, dtSablonDG, dtCopii As DataTable
        Dim pas, nivel As Long
        Dim strSQL As String = ""
        Dim strSQLNivel As String
        Dim numeTabela As String = ""
        Dim numeTabelaLegatura As String = ""

        coloanaCod = ""
        coloanaParinte = ""
        coloanaLegatura = ""
        pas = 0
        numeTabela = "Structura"
        coloanaCod = "codStructura"
        coloanaParinte = "codParinte"

        ' For TipColectie 6 the Structura code is the Deviz code offset by 1000000000000000. For
        ' example, 1000000000000042 selects codDeviz 42.
        If tipColectie = 6 Then
            strSQL = "SELECT codDeviz, Denumire FROM Deviz WHERE coddeviz=" & (codStructura - 1000000000000000L)
        Else
            strSQL = "SELECT codDeviz, Denumire FROM Deviz WHERE codStructura=" & codStructura
        End If
        dtDeviz = New DataTable
        cmdDeviz = New SqlCommand(strSQL, cnn, tran)
        cmdDeviz.CommandTimeout = cnn.ConnectionTimeout
        daDeviz = New SqlDataAdapter(cmdDeviz)
        daDeviz.Fill(dtDeviz)

        ' Both conditions can never hold together, so TipColectie 6 gets an empty Decont table
        ' with the correct columns and the Decont loop does nothing.
        If tipColectie = 6 Then
            strSQL = "SELECT codDecont, Denumire FROM Decont WHERE codStructura=0 AND codStructura=1"
        Else
            strSQL = "SELECT codDecont, Denumire FROM Decont WHERE codStructura=" & codStructura
        End If
        dtDecont = New DataTable
        cmdDecont = New SqlCommand(strSQL, cnn, tran)
        cmdDecont.CommandTimeout = cnn.ConnectionTimeout
        daDecont = New SqlDataAdapter(cmdDecont)
        daDecont.Fill(dtDecont)

        ' Null wbs and Pozitie become '' and 0, so children with no Pozitie sort first when
        ' recursed.
        strSQL = "SELECT codStructura, ISNULL(wbs,'') AS wbs, ISNULL(Pozitie, 0) AS Pozitie FROM Structura WHERE codParinte=" & codStructura
        dtCopii = New DataTable
        cmdCopii = New SqlCommand(strSQL, cnn, tran)
        cmdCopii.CommandTimeout = cnn.ConnectionTimeout
        daCopii = New SqlDataAdapter(cmdCopii)
        daCopii.Fill(dtCopii)

        dtSablonDG = New DataTable
        daSablonDG = New SqlDataAdapter
        daSablonDG.SelectCommand = New SqlCommand("", cnn, tran)
        daSablonDG.SelectCommand.CommandTimeout = cnn.ConnectionTimeout
        daSablonDG.SelectCommand.CommandText = "SELECT codSablonDevizGeneral, Denumire FROM SablondevizGeneral WHERE codStructura = " & codStructura
        daSablonDG.Fill(dtSablonDG)

        ' Maximum of bar 1 for this node: 9 fixed steps, 11 per Deviz and 11 per Decont, and 1 per
        ' template. Two Deviz rows, one Decont and no template give 9 + 22 + 11 = 42.
        raporteazaProgres(1, "ValoareMaxima", 9 + dtDeviz.Rows.Count * 11 + dtDecont.Rows.Count * 11 + dtSablonDG.Rows.Count, backW)

        cmdDenumire = Nothing
        strSQLNivel = "SELECT Nivel FROM Structura WHERE codStructura=" & codStructura
        nivel = CLng(utilDB.executeScalar(strSQLNivel, cnn, tran))

        ' Outside TipColectie 4, Decont-type nodes and their folder-report ranges are not copied.
        ' Returning here also skips their whole subtree, because the recursion into children
        ' happens later.
        If tipColectie <> 4 Then
            Select Case nivel
                Case enum_NivelStructuri.DecontInvestitie, enum_NivelStructuri.DecontInvestitie_FolderRapoarteMinim To enum_NivelStructuri.DecontInvestitie_FolderRapoarteMaxim, enum_NivelStructuri.DecontDeviz, enum_NivelStructuri.DecontDeviz_FolderRapoarteMinim To enum_NivelStructuri.DecontDeviz_FolderRapoarteMaxim, enum_NivelStructuri.DecontEchipament, enum_NivelStructuri.DecontEchipament_FolderRapoarteMinim To enum_NivelStructuri.DecontEchipament_FolderRapoarteMaxim
                    Return 0
            End Select
        End If
        ' Levels in this range are skipped for every collection, together with their subtrees.
        If nivel >= 1399 And nivel <= 1476 Then
            Return 0
        End If

        Dim pozitie, codRaportPartialNou, codRaportPartialVechi As Long
        Dim daDosar As SqlDataAdapter
        Dim cmdDosar As SqlCommand
        Dim dtDosar As DataTable
        Dim codDosarNou As Long
        Dim rowDosar As DataRow
        Dim areDevize As Boolean
        Dim nrLinii As Integer
        Dim codDevizVechi, codDevizNou As Long
        Dim rowDeviz As DataRow
        Dim codStructuraDeviz, codDecontVechi, codDecontNou As Long
        Dim rowDecont As DataRow
        Dim codDevizDecont, codDevizDecontNou As Long
        Dim daStructuraSablon As SqlDataAdapter
        Dim codSablonNou As Long
        Dim dtStructuraSablon As DataTable
        Dim rowSablon As DataRow
        Dim daParinti As SqlDataAdapter
        Dim coduriDG As Dictionary(Of Long, Long)
        Dim dtParinti As DataTable
        Dim daCampuri As SqlDataAdapter
        Dim codDevizGeneralNou As Long
        Dim dtCampuri As DataTable
        Dim rowStructuraSablon As DataRow
        Dim codCampNou As Long
        Dim rowCamp As DataRow
        Dim codParinteNouDG As Long
        Dim rowParinte, rowCopil As DataRow

        ' With TipColectie 6 no Structura row is created, so codNou stays 0 for the rest of the
        ' call.
        If tipColectie <> 6 Then
            strSQL = "SELECT Denumire FROM Structura WHERE codStructura=" & codStructura
            pozitie = Optim.getLongValue(utilDB.executeScalar("select Max(pozitie) from structura where codParinte = " & codParinteNou & " and Nivel in (select Nivel from Structura where codStructura = " & codStructura & ") and tipColectie in (select tipColectie from Structura where codStructura = " & codStructura & ")", cnn, tran)) + 1
            ' The level follows the destination collection. A node at the Antemasurator level
            ' pasted into collection 1 becomes Deviz, and a Deviz pasted into collection 8 becomes
            ' Antemasurator. The converted level is the one stored and recorded in dtPaste.
            If nivel = enum_NivelStructuri.Antemasurator AndAlso tipColectie = 1 Then
                nivel = enum_NivelStructuri.Deviz
            ElseIf nivel = enum_NivelStructuri.Deviz AndAlso tipColectie = 8 Then
                nivel = enum_NivelStructuri.Antemasurator
            ElseIf nivel = enum_NivelStructuri.RaportPartial Then
                pozitie = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(Pozitie) FROM Structura WHERE codParinte=" & codParinteNou & " and Nivel=" & enum_NivelStructuri.RaportPartial, cnn, tran))
                If pozitie < 501 Then
                    pozitie = 501
                Else
                    pozitie += 1
                End If
            ElseIf nivel = enum_NivelStructuri.ListaEchipamente Then
                pozitie = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(Pozitie) FROM Structura WHERE codParinte=" & codParinteNou & " and Nivel=" & enum_NivelStructuri.ListaEchipamente, cnn, tran))
                If pozitie < 501 Then
                    pozitie = 501
                Else
                    pozitie += 1
                End If
            End If
            ' Shows the source node's name on bar 2 and advances the node counter. That maximum
            ' was set in start from the subtree size.
            cmdDenumire = New SqlCommand(strSQL, cnn, tran)
            cmdDenumire.CommandTimeout = cnn.ConnectionTimeout
            raporteazaProgres(2, "Label", CStr(cmdDenumire.ExecuteScalar), backW)
            _indexStrCurenta += 1
            raporteazaProgres(2, "ValoareActuala", _indexStrCurenta, backW)
        End If

        If tipColectie <> 6 Then
            denumire = utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & codStructura, cnn, tran).ToString
            ' The new node gets its tree columns from AddStructuraNoua. It is registered with both
            ' the code-update object and dtPaste before any dependent row is copied.
            codNou = UtilInv.AddStructuraNoua(codParinteNou, nivel, denumire, False, cnn, tran, tipColectie, True, Today)
            _actualizareCoduriPaste.AdaugareModificareNecesara("Structura", codStructura, codNou)
            dtPaste.AddCoduriPasteRow("codStructura", codStructura, codNou, nivel)

            ' The cross join pairs exactly one destination row with one source row, because both
            ' are filtered by code. This copies every non-excluded column in a single UPDATE, and
            ' it must run after the new row exists.
            strSQL = "   UPDATE StrDestinatie " & vbCrLf & "   SET " & vbCrLf & _SQLcoloaneStructuraUpdate & vbCrLf & "   FROM Structura StrDestinatie CROSS JOIN Structura StrSursa" & vbCrLf & "   WHERE StrDestinatie.codStructura=" & codNou & " AND StrSursa.codStructura=" & codStructura
            utilDB.executeNonQuery(strSQL, cnn, tran)

            raporteazaProgres(1, "Label", "Parteneri", backW)
            pas += 1
            raporteazaProgres(1, "ValoareActuala", pas, backW)
            ' Each DuplicareLiniiTabel call names the table, the key column, the old and new key
            ' values, and optionally a second column with the value to set. An empty name and 0
            ' are passed when there is no second column.
            Optim.DuplicareLiniiTabel(cnn, tran, "Link_OptiuniRaportare_Structura", "codStructura", codStructura, codNou, "", 0)
            Optim.DuplicareLiniiTabel(cnn, tran, "StructuraC1", "codStructura", codStructura, codNou, "", 0)

            If Not _tabeleExclusePaste.ListeEchipamente Then
                raporteazaProgres(1, "Label", "Echipament", backW)
                pas += 1
                raporteazaProgres(1, "ValoareActuala", pas, backW)
                Optim.DuplicareLiniiTabel(cnn, tran, "Echipament", "codStructura", codStructura, codNou, "", 0)
            End If

            If Not _tabeleExclusePaste.SecuritateUtilizatoriGrupuri Then
                raporteazaProgres(1, "Label", "Utilizatori", backW)
                pas += 1
                raporteazaProgres(1, "ValoareActuala", pas, backW)
                Optim.DuplicareLiniiTabel(cnn, tran, "Link_Structura_Utilizatori", "codStructura", codStructura, codNou, "", 0)
                raporteazaProgres(1, "Label", "Grupuri", backW)
                pas += 1
                raporteazaProgres(1, "ValoareActuala", pas, backW)
                Optim.DuplicareLiniiTabel(cnn, tran, "Link_Structura_GrupuriSecuritate", "codStructura", codStructura, codNou, "", 0)
            End If

            If Not _tabeleExclusePaste.Parteneri Then
                raporteazaProgres(1, "Label", "Parteneri", backW)
                pas += 1
                raporteazaProgres(1, "ValoareActuala", pas, backW)
                ' Removes any partner rows already on the new node before copying the source's, so
                ' the new node ends up with exactly the source's partners.
                utilDB.executeNonQuery("Delete FROM ParteneriStructura WHERE codStructura=" & codNou, cnn, tran)
                Optim.DuplicareLiniiTabel(cnn, tran, "ParteneriStructura", "codStructura", codStructura, codNou, "", 0)
            End If

            If nivel = enum_NivelStructuri.RaportPartial Then
                ' The new RaportPartial code is the current maximum plus one, read inside the
                ' transaction. The copied row is pointed at the new node, and its link rows follow
                ' the new code.
                codRaportPartialNou = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(codRaportPartial) FROM RaportPartial ", cnn, tran)) + 1
                codRaportPartialVechi = CLng(utilDB.executeScalar("SELECT codRaportPartial FROM RaportPartial WHERE codStructura=" & codStructura, cnn, tran))
                Optim.DuplicareLiniiTabel(cnn, tran, "RaportPartial", "codRaportPartial", codRaportPartialVechi, codRaportPartialNou, "codStructura", codNou)
                Optim.DuplicareLiniiTabel(cnn, tran, "Link_RaportPartial_Structura", "codRaportPartial", codRaportPartialVechi, codRaportPartialNou, "", 0)
                _actualizareCoduriPaste.AdaugareConstrangereCheieStraina("RaportPartial", codRaportPartialNou.ToString)
            End If

            If Not _tabeleExclusePaste.DosarRaportare Then
                cmdDosar = New SqlCommand("", cnn, tran)
                cmdDosar.CommandTimeout = cnn.ConnectionTimeout
                ' The adapter is built on cmdDenumire, which exists here because this whole block
                ' runs only when TipColectie is not 6. Its command text is then replaced with the
                ' DosarRaportare query.
                daDosar = New SqlDataAdapter(cmdDenumire)
                daDosar.SelectCommand.CommandText = "SELECT * FROM DosarRaportare WHERE codStructura=" & codStructura
                dtDosar = New DataTable
                daDosar.Fill(dtDosar)
                For Each rowDosar In dtDosar.Select()
                    ' Each report folder is created afresh under the new node, and its link rows
                    ' are copied to the new folder code.
                    codDosarNou = UtilInv.addDosarRaportareFisier(codNou, rowDosar("Denumire").ToString, cnn, tran)
                    Optim.DuplicareLiniiTabel(cnn, tran, "Link_DosarRaportare_Structura", "codDosarRaportare", CLng(rowDosar("codDosarRaportare")), codDosarNou, "", 0)
                    _actualizareCoduriPaste.AdaugareConstrangereCheieStraina("DosarRaportare", codDosarNou.ToString)
                Next
            End If

            raporteazaProgres(1, "Label", "Link_SituatiiPlata_Decont", backW)
            pas += 1
            raporteazaProgres(1, "ValoareActuala", pas, backW)
            ' Copied with codStructuraDecont pointing to the new node. start remaps
            ' codStructuraSituatiePlata after the whole tree has been pasted.
            Optim.DuplicareLiniiTabel(cnn, tran, "Link_SituatiiPlata_Decont", "codStructuraDecont", codStructura, codNou, "", 0)

            If Not _tabeleExclusePaste.DevizGeneral Then
                raporteazaProgres(1, "Label", "Deviz general", backW)
                pas += 1
                raporteazaProgres(1, "ValoareActuala", pas, backW)
                Optim.DuplicareLiniiTabel(cnn, tran, "DevizGeneralStructura", "codStructura", codStructura, codNou, "", 0)
                Optim.DuplicareLiniiTabel(cnn, tran, "CampuriDGStructura", "codStructura", codStructura, codNou, "", 0)
                Optim.DuplicareLiniiTabel(cnn, tran, "Link_DevizGeneralStructura_Structura", "codStructura", codStructura, codNou, "", 0)
                Optim.DuplicareLiniiTabel(cnn, tran, "ParametriDevizGeneralStructura", "codStructura", codStructura, codNou, "", 0)

                ' Counts the source node's Deviz general children before any child is pasted,
                ' because the new node has none yet at this point.
                strSQL = "SELECT     COUNT(codStructura) AS numar" & vbCrLf & "FROM         Structura" & vbCrLf & "WHERE     (codParinte = " & codStructura & ") AND (Nivel IN (" & enum_NivelStructuri.DevizGeneral & ", " & enum_NivelStructuri.DevizGeneralPrintare & "))"
                areDevize = CInt(utilDB.executeScalar(strSQL, cnn, tran)) > 0
                If areDevize Then
                    ' Adds links from the new node to fixed file codes whose visibility range
                    ' includes level 100. The LEFT JOIN with the null test skips links that
                    ' already exist, so running it again adds no duplicates.
                    strSQL = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & vbTab & "SELECT S.codStructura, FV.codFisier" & vbCrLf & vbTab & "FROM FisierVizivbilitate FV INNER JOIN" & vbCrLf & vbTab & vbTab & "    Structura S ON FV.TipColectie = S.TipColectie " & vbCrLf & "       LEFT JOIN Link_Structura_Fisier LSF ON S.codStructura = LSF.codStructura AND LSF.codFisier= FV.codFisier  " & vbCrLf & vbTab & "WHERE S.codStructura = " & codNou & " AND " & 100L & " BETWEEN FV.NivelStructuraMinim AND FV.NivelStructuraMaxim AND " & vbCrLf & "       (LSF.codStructura is NULL OR LSF.codFisier is NULL)  AND FV.codFisier IN(1, 2, 12, 13, 31, 36)"
                    nrLinii = utilDB.executeNonQuery(strSQL, cnn, tran)
                End If
                _actualizareCoduriPaste.AdaugareConstrangereCheieStraina("DevizGeneralStructura", codNou.ToString)
            End If
        End If

        ' The Deviz rows are copied before the Decont rows because the Decont loop looks up Deviz
        ' codes in dtPaste. A Decont linked to a Deviz that has not been pasted yet fails that
        ' lookup.
        If dtDeviz.Rows.Count > 0 Then
            For Each rowDeviz In dtDeviz.Rows
                codDevizVechi = CLng(rowDeviz("codDeviz"))
                Dim getCodDeviz As New clsGetCod("Deviz", "codDeviz", cnn, tran)
                codDevizNou = getCodDeviz.getCodMax
                ' Each Deviz advances bar 1 by 11 steps: 1 here and 10 for its dependent tables.
                ' This matches the 11 per Deviz counted in the maximum.
                dtPaste.AddCoduriPasteRow("codDeviz", codDevizVechi, codDevizNou, 1002)
                raporteazaProgres(1, "Label", rowDeviz("Denumire"), backW)
                pas += 1
                raporteazaProgres(1, "ValoareActuala", pas, backW)
                ' With TipColectie 6 there is no new node, so the copy is attached to the
                ' Structura row with the highest code at level 1501.
                If tipColectie = 6 Then
                    codStructuraDeviz = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(codStructura) FROM Structura WHERE Nivel=" & CLng(1501).ToString, cnn, tran))
                    Optim.DuplicareLiniiTabel(cnn, tran, "Deviz", "codDeviz", codDevizVechi, codDevizNou, "codStructura", codStructuraDeviz)
                Else
                    Optim.DuplicareLiniiTabel(cnn, tran, "Deviz", "codDeviz", codDevizVechi, codDevizNou, "codStructura", codNou)
                End If

                ' The dependent tables are keyed by codDeviz, so each copy only changes codDeviz
                ' to the new value.
                If Not _tabeleExclusePaste.Devize Then
                    raporteazaProgres(1, "Label", rowDeviz("Denumire").ToString & " Resursa", backW)
                    pas += 1
                    raporteazaProgres(1, "ValoareActuala", pas, backW)
                    Optim.DuplicareLiniiTabel(cnn, tran, "Resursa", "codDeviz", codDevizVechi, codDevizNou, "", 0)

                    raporteazaProgres(1, "Label", rowDeviz("Denumire").ToString & " GrupResursa", backW)
                    pas += 1
                    raporteazaProgres(1, "ValoareActuala", pas, backW)
                    Optim.DuplicareLiniiTabel(cnn, tran, "GrupResursa", "codDeviz", codDevizVechi, codDevizNou, "", 0)

                    ' The label repeats "GrupResursa" while the table copied is
                    ' sirCalculCantitate, so the progress text does not name this step.
                    raporteazaProgres(1, "Label", rowDeviz("Denumire").ToString & " GrupResursa", backW)
                    pas += 1
                    raporteazaProgres(1, "ValoareActuala", pas, backW)
                    Optim.DuplicareLiniiTabel(cnn, tran, "sirCalculCantitate", "codDeviz", codDevizVechi, codDevizNou, "", 0)

                    raporteazaProgres(1, "Label", rowDeviz("Denumire").ToString & " Link_GrupResursa_Resursa", backW)
                    pas += 1
                    raporteazaProgres(1, "ValoareActuala", pas, backW)
                    Optim.DuplicareLiniiTabel(cnn, tran, "Link_GrupResursa_Resursa", "codDeviz", codDevizVechi, codDevizNou, "", 0)

                    raporteazaProgres(1, "Label", rowDeviz("Denumire").ToString & " Link_Deviz_GrupResursa", backW)
                    pas += 1
                    raporteazaProgres(1, "ValoareActuala", pas, backW)
                    Optim.DuplicareLiniiTabel(cnn, tran, "Link_Deviz_GrupResursa", "codDeviz", codDevizVechi, codDevizNou, "", 0)

                    raporteazaProgres(1, "Label", rowDeviz("Denumire").ToString & " GrupResursaParinti", backW)
                    pas += 1
                    raporteazaProgres(1, "ValoareActuala", pas, backW)
                    Optim.DuplicareLiniiTabel(cnn, tran, "GrupResursaParinti", "codDeviz", codDevizVechi, codDevizNou, "", 0)

                    raporteazaProgres(1, "Label", rowDeviz("Denumire").ToString & " ParametriNC_GrupResursa", backW)
                    pas += 1
                    raporteazaProgres(1, "ValoareActuala", pas, backW)
                    Optim.DuplicareLiniiTabel(cnn, tran, "ParametriiNC_GrupResursa", "codDeviz", codDevizVechi, codDevizNou, "", 0)

                    raporteazaProgres(1, "Label", rowDeviz("Denumire").ToString & " Valori_ParametriNC", backW)
                    pas += 1
                    raporteazaProgres(1, "ValoareActuala", pas, backW)
                    Optim.DuplicareLiniiTabel(cnn, tran, "Valori_ParametriNC", "codDeviz", codDevizVechi, codDevizNou, "", 0)

                    raporteazaProgres(1, "Label", rowDeviz("Denumire").ToString & " Recapitulatie", backW)
                    pas += 1
                    raporteazaProgres(1, "ValoareActuala", pas, backW)
                    Optim.DuplicareLiniiTabel(cnn, tran, "Recapitulatie", "codDeviz", codDevizVechi, codDevizNou, "", 0)

                    raporteazaProgres(1, "Label", rowDeviz("Denumire").ToString & " Indici", backW)
                    pas += 1
                    raporteazaProgres(1, "ValoareActuala", pas, backW)
                    Optim.DuplicareLiniiTabel(cnn, tran, "Indici", "codDeviz", codDevizVechi, codDevizNou, "", 0)
                End If
            Next
        End If

        If dtDecont.Rows.Count > 0 Then
            For Each rowDecont In dtDecont.Rows
                codDecontVechi = CLng(rowDecont("codDecont"))
                ' Each new code comes from a fresh code generator created on the same transaction.
                ' The pair is recorded with the level value used for Decont entries.
                Dim getCodDecont As New clsGetCod("Decont", "codDecont", cnn, tran)
                codDecontNou = getCodDecont.getCodMax
                dtPaste.AddCoduriPasteRow("codDecont", codDecontVechi, codDecontNou, 1001)
                raporteazaProgres(1, "Label", rowDecont("Denumire"), backW)
                pas += 1
                raporteazaProgres(1, "ValoareActuala", pas, backW)
                ' The Decont row itself is always copied, attached to the new node. Only its
                ' dependent tables depend on the Deconturi flag.
                Optim.DuplicareLiniiTabel(cnn, tran, "Decont", "codDecont", codDecontVechi, codDecontNou, "codStructura", codNou)

                If Not _tabeleExclusePaste.Deconturi Then
                    ' Only the highest-coded Deviz linked to the old Decont is followed. If there
                    ' is none, the Deviz-linked tables are skipped, but EchipamentDecont is still
                    ' copied.
                    codDevizDecont = Optim.getLongValue(utilDB.executeScalar("SELECT MAX(codDeviz) FROM Link_Decont_Deviz WHERE codDecont=" & codDecontVechi, cnn, tran))
                    If codDevizDecont <> 0 Then
                        codDevizDecontNou = dtPaste.FindBydenumireColoanacodVechi("codDeviz", codDevizDecont).codNou

                        raporteazaProgres(1, "Label", rowDecont("Denumire").ToString & " Link_Decont_Deviz", backW)
                        pas += 1
                        raporteazaProgres(1, "ValoareActuala", pas, backW)
                        ' Every table in this group is rewritten with both the new codDecont and
                        ' the new codDeviz, so copies point at the pasted Deviz rather than the
                        ' source one.
                        Optim.DuplicareLiniiTabel(cnn, tran, "Link_Decont_Deviz", "codDecont", codDecontVechi, codDecontNou, "codDeviz", codDevizDecontNou)

                        raporteazaProgres(1, "Label", rowDecont("Denumire").ToString & " ResursaDecont", backW)
                        pas += 1
                        raporteazaProgres(1, "ValoareActuala", pas, backW)
                        Optim.DuplicareLiniiTabel(cnn, tran, "ResursaDecont", "codDecont", codDecontVechi, codDecontNou, "codDeviz", codDevizDecontNou)

                        raporteazaProgres(1, "Label", rowDecont("Denumire").ToString & " GrupResursaDecont", backW)
                        pas += 1
                        raporteazaProgres(1, "ValoareActuala", pas, backW)
                        Optim.DuplicareLiniiTabel(cnn, tran, "GrupResursaDecont", "codDecont", codDecontVechi, codDecontNou, "codDeviz", codDevizDecontNou)

                        raporteazaProgres(1, "Label", rowDecont("Denumire").ToString & " Link_GrupResursa_Resursa", backW)
                        pas += 1
                        raporteazaProgres(1, "ValoareActuala", pas, backW)
                        Optim.DuplicareLiniiTabel(cnn, tran, "Link_GrupResursaDecont_ResursaDecont", "codDecont", codDecontVechi, codDecontNou, "codDeviz", codDevizDecontNou)

                        raporteazaProgres(1, "Label", rowDecont("Denumire").ToString & " Link_Deviz_GrupResursa", backW)
                        pas += 1
                        raporteazaProgres(1, "ValoareActuala", pas, backW)
                        Optim.DuplicareLiniiTabel(cnn, tran, "Link_Decont_GrupResursaDecont", "codDecont", codDecontVechi, codDecontNou, "codDeviz", codDevizDecontNou)

                        raporteazaProgres(1, "Label", rowDecont("Denumire").ToString & " GrupResursaParinti", backW)
                        pas += 1
                        raporteazaProgres(1, "ValoareActuala", pas, backW)
                        Optim.DuplicareLiniiTabel(cnn, tran, "GrupResursaParintiDecont", "codDecont", codDecontVechi, codDecontNou, "codDeviz", codDevizDecontNou)

                        raporteazaProgres(1, "Label", rowDecont("Denumire").ToString & " ParametriiNC_GrupResursaDecont", backW)
                        pas += 1
                        raporteazaProgres(1, "ValoareActuala", pas, backW)
                        Optim.DuplicareLiniiTabel(cnn, tran, "ParametriiNC_GrupResursaDecont", "codDecont", codDecontVechi, codDecontNou, "codDeviz", codDevizDecontNou)

                        raporteazaProgres(1, "Label", rowDecont("Denumire").ToString & " Valori_ParametriNC_Decont", backW)
                        pas += 1
                        raporteazaProgres(1, "ValoareActuala", pas, backW)
                        Optim.DuplicareLiniiTabel(cnn, tran, "Valori_ParametriNC_Decont", "codDecont", codDecontVechi, codDecontNou, "codDeviz", codDevizDecontNou)

                        raporteazaProgres(1, "Label", rowDecont("Denumire").ToString & " Recapitulatie", backW)
                        pas += 1
                        raporteazaProgres(1, "ValoareActuala", pas, backW)
                        Optim.DuplicareLiniiTabel(cnn, tran, "RecapitulatieDecont", "codDecont", codDecontVechi, codDecontNou, "codDeviz", codDevizDecontNou)

                        raporteazaProgres(1, "Label", rowDecont("Denumire").ToString & " Indici", backW)
                        pas += 1
                        raporteazaProgres(1, "ValoareActuala", pas, backW)
                        Optim.DuplicareLiniiTabel(cnn, tran, "IndiciDecont", "codDecont", codDecontVechi, codDecontNou, "codDeviz", codDevizDecontNou)
                    End If

                    ' The copied EchipamentDecont rows keep their source codStructura until start
                    ' repoints them for equipment settlement nodes.
                    raporteazaProgres(1, "Label", rowDecont("Denumire").ToString & " EchipamentDecont", backW)
                    pas += 1
                    raporteazaProgres(1, "ValoareActuala", pas, backW)
                    Optim.DuplicareLiniiTabel(cnn, tran, "EchipamentDecont", "codDecont", codDecontVechi, codDecontNou, "", 0)
                End If
            Next
        End If

        ' Each template is copied under the new node together with its structure rows, their
        ' fields and its parameters. Parent links inside a template are fixed only after all its
        ' structure rows have new codes.
        If Not _tabeleExclusePaste.DevizGeneral AndAlso dtSablonDG.Rows.Count > 0 Then
            For Each rowSablon In dtSablonDG.Select()
                Dim getCodSablon As New clsGetCod("SablonDevizGeneral", "codSablonDevizGeneral", cnn, tran)
                codSablonNou = getCodSablon.getCodMax
                raporteazaProgres(1, "Label", rowSablon("Denumire").ToString & " Sablon deviz general", backW)
                pas += 1
                raporteazaProgres(1, "ValoareActuala", pas, backW)
                Optim.DuplicareLiniiTabel(cnn, tran, "SablonDevizGeneral", "codSablondevizGeneral", CLng(rowSablon("codSablonDevizGeneral")), codSablonNou, "codStructura", codNou)

                dtStructuraSablon = New DataTable
                daStructuraSablon = New SqlDataAdapter
                daStructuraSablon.SelectCommand = New SqlCommand("SELECT codDevizGeneral, Denumire FROM StructuraSablonDevizGeneral WHERE codSablonDevizGeneral = " & rowSablon("codSablonDevizGeneral").ToString, cnn, tran)
                daStructuraSablon.SelectCommand.CommandTimeout = cnn.ConnectionTimeout
                daStructuraSablon.Fill(dtStructuraSablon)

                If dtStructuraSablon.Select().Length > 0 Then
                    ' Maps each old codDevizGeneral of this template to its new code. A duplicate
                    ' source code would make Add throw.
                    coduriDG = New Dictionary(Of Long, Long)
                    For Each rowStructuraSablon In dtStructuraSablon.Select()
                        Dim getCodDG As New clsGetCod("StructuraSablondevizGeneral", "codDevizGeneral", cnn, tran)
                        codDevizGeneralNou = getCodDG.getCodMax
                        coduriDG.Add(CLng(rowStructuraSablon("codDevizGeneral")), codDevizGeneralNou)
                        Optim.DuplicareLiniiTabel(cnn, tran, "StructuraSablondevizGeneral", "codDevizGeneral", CLng(rowStructuraSablon("codDevizGeneral")), codDevizGeneralNou, "codSablondevizGeneral", codSablonNou)

                        ' Fields are loaded by the old codDevizGeneral and copied under the new
                        ' one.
                        dtCampuri = New DataTable
                        daCampuri = New SqlDataAdapter
                        daCampuri.SelectCommand = New SqlCommand("SELECT codCampDevizGeneral, Denumire FROM CampuriDG WHERE codDevizGeneral= " & rowStructuraSablon("codDevizGeneral").ToString, cnn, tran)
                        daCampuri.SelectCommand.CommandTimeout = cnn.ConnectionTimeout
                        daCampuri.Fill(dtCampuri)

                        If dtCampuri.Select().Length > 0 Then
                            For Each rowCamp In dtCampuri.Select()
                                Dim getCodCamp As New clsGetCod("CampuriDG", "codCampDevizGeneral", cnn, tran)
                                codCampNou = getCodCamp.getCodMax
                                Optim.DuplicareLiniiTabel(cnn, tran, "CampuriDG", "codCampDevizGeneral", CLng(rowCamp("codCampDevizGeneral")), codCampNou, "codDevizGeneral", codDevizGeneralNou)
                            Next
                        End If
                    Next

                    ' Reads the copied rows of the new template, whose codParinte values still
                    ' hold old codes.
                    dtParinti = New DataTable
                    daParinti = New SqlDataAdapter
                    daParinti.SelectCommand = New SqlCommand("SELECT codDevizGeneral, codParinte FROM StructuraSablonDevizGeneral WHERE codSablonDevizGeneral = " & codSablonNou.ToString, cnn, tran)
                    daParinti.SelectCommand.CommandTimeout = cnn.ConnectionTimeout
                    daParinti.Fill(dtParinti)

                    For Each rowParinte In dtParinti.Select()
                        ' Parents 0 and -99 are left as they are. Any other parent must belong to
                        ' the same template, or the dictionary lookup throws and the paste rolls
                        ' back.
                        If CLng(rowParinte("codParinte")) <> 0 AndAlso CLng(rowParinte("codParinte")) <> -99 Then
                            codParinteNouDG = coduriDG(CLng(rowParinte("codParinte")))
                            strSQL = "UPDATE StructuraSablonDevizGeneral SET codParinte = " & codParinteNouDG.ToString & " WHERE codDevizGeneral = " & rowParinte("codDevizGeneral").ToString
                            utilDB.executeNonQuery(strSQL, cnn, tran)
                        End If
                    Next
                End If

                Optim.DuplicareLiniiTabel(cnn, tran, "ParametriSablonDevizGeneral", "codSablonDevizGeneral", CLng(rowSablon("codSablonDevizGeneral")), codSablonNou, "", 0)
            Next
        End If

        ' Bar 1 is reset before the children, because each child call sets its own maximum and
        ' counts from 1.
        raporteazaProgres(1, "ValoareActuala", 0, backW)

        If dtCopii.Rows.Count > 0 Then
            ' Children are pasted in Pozitie order under the new node, and their return values are
            ' not used. For TipColectie 6 the parent passed down is 0.
            For Each rowCopil In dtCopii.Select("", "Pozitie")
                PasteItem(dtPaste, tipColectie, index, CLng(rowCopil("codStructura")), codNou, cnn, tran, backW)
            Next
        End If

        ' Runs after the recursion so the new children exist. It links each child to fixed file
        ' codes whose visibility range covers the child's level, and skips links already present.
        strSQL = "   INSERT INTO Link_Structura_Fisier (codStructura,codFisier)" & vbTab & "SELECT S.codStructura, FV.codFisier" & vbCrLf & vbTab & "FROM FisierVizivbilitate FV INNER JOIN" & vbCrLf & vbTab & vbTab & "    Structura S ON FV.TipColectie = S.TipColectie " & vbCrLf & "       LEFT JOIN Link_Structura_Fisier LSF ON S.codStructura = LSF.codStructura AND LSF.codFisier= FV.codFisier " & vbCrLf & vbTab & "WHERE S.codParinte = " & codNou & " AND S.Nivel BETWEEN FV.NivelStructuraMinim AND FV.NivelStructuraMaxim AND " & vbCrLf & "       (LSF.codStructura is NULL OR LSF.codFisier is NULL)  AND FV.codFisier IN(3,12,32)"
        utilDB.executeNonQuery(strSQL, cnn, tran)

        Return codNou
    End Function

    ''' <summary>
    ''' Sends one update to a progress bar. The percentage argument is always 1; the payload names
    ''' the bar, the field to set ("ValoareMaxima", "Label" or "ValoareActuala") and its value.
    ''' WorkerReportsProgress is set first because ReportProgress throws when it is False.
    ''' </summary>
    Private Sub raporteazaProgres(ByVal index As Long, ByVal coloana As String, ByVal valoare As Object, ByRef backW As BackgroundWorker)
        backW.WorkerReportsProgress = True
        backW.ReportProgress(1, New clsMultiProgressBarValue(index, coloana, valoare))
    End Sub

    Public ReadOnly Property CodStructura_Nou() As Long
        Get
            Return _codNouStructura
        End Get
    End Property

    ''' <summary>
    ''' Returns the destination parent given to the constructor, unchanged by the paste.
    ''' </summary>
    Public ReadOnly Property CodParinte_Nou() As Long
        Get
            Return _codParinteNou
        End Get
    End Property

    ''' <summary>
    ''' Exclusion flags, all False by default. The constructor sets them for the restricted paste
    ''' type, and PasteItem checks them before each group of tables.
    ''' </summary>
    Private Class tabeleExclusePaste
        Public Devize As Boolean = False
        Public Deconturi As Boolean = False
        Public ListeEchipamente As Boolean = False
        Public DevizGeneral As Boolean = False
        Public Parteneri As Boolean = False
        Public DosarRaportare As Boolean = False
        Public ComparativInvestii As Boolean = False
        Public SecuritateUtilizatoriGrupuri As Boolean = False
    End Class

    ''' <summary>
    ''' Payload sent with each ReportProgress call: the bar index, the field to set and the value
    ''' for it.
    ''' </summary>
    Public Class clsMultiProgressBarValue
        Public index As Long
        Public coloana As String
        Public valoare As Object

        Public Sub New(ByVal index As Long, ByVal coloana As String, ByVal valoare As Object)
            Me.index = index
            Me.coloana = coloana
            Me.valoare = valoare
        End Sub
    End Class

    ''' <summary>
    ''' Backed by Long. Four aliases share Complet's value 0, and only the value 12345 gives a
    ''' distinct case in the constructor.
    ''' </summary>
    Public Enum tipPaste As Long
        Complet = 0
        FaraContinut_Devize_ListeEchipamente_DevizGeneral_Parteneri_DosarRaportare = 12345
        Copy = Complet
        Creare = Complet
        paste = Complet
        SIMPLU = Complet
    End Enum
End Class
