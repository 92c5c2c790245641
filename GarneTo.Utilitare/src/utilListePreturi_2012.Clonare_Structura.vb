' Clones a structure subtree together with its devize and deconturi, or, when cloning is off, only
' records identity mappings. A recursive pass first fills the EchivalenteCoduri table with one row
' per structure and per deviz or decont in the subtree, giving each a running increment per type.
' Only after that pass are destination codes resolved, edit records written and the bulk clone
' steps run, in the order structures, devize, deconturi, then payment-statement links. The
' equivalence table is passed by reference through every step and is also where the returned
' destination code of the root structure is read.
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.Structura
Partial Public Class utilListePreturi_2012
    Partial Public Class ClonareStructuraInBloc

        Public Const StrRepCol_8 As String = "<>Col_8<>"
        Public Const StrRepCol_9 As String = "<>Col_9<>"

        ''' <summary>
        ''' Functia este identica cu cea de clonare in bloc si clonare devize/deconturi din linia de comanda
        ''' unic exceptie parcurge structura in sus si actualizeaza toate tabelele
        ''' </summary>
        Public Shared Function Clonare_Structura(ByRef cmm As SqlCommand _
                                                 , ByVal codParinte As Long _
                                                 , ByVal codStructura As Long _
                                                 , ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable _
                                                 , ByVal tipBazaPret As enum_TipEditor _
                                                 , ByVal clonare As Boolean _
                                                 , ByVal tipDuplicare As Structura.enum_TipDuplicare _
                                                 , ByVal numeUtilizator As String) As Long

            'stabilim valoare de Increment
            'scriem functia aici pentru ca nu-i compatibilica AccessClasses
            utilListePreturi_2012.ClonareStructuraInBloc.SetareIncrementCoduri_Structura(cmm, codStructura, dtEchivalente, tipBazaPret, clonare)
            ' Without cloning, the increment pass has already mapped every code to itself, so
            ' nothing further is written to the database and only the final lookup runs.
            If clonare Then
                'stabilim coduri Referinta
                '1. structuri
                '--- codParinte
                Dim strSQL As String = "SELECT codParinte FROM Structura WHERE codStructura = " & codStructura
                ' Reads the root's current parent so that the old parent can be mapped to the new
                ' parent codParinte; this row carries increment 0 and takes no place in the
                ' increment sequence.
                Dim codParinteActual As Long = Optim.getLongValue(utilDB.executeScalar(strSQL, cmm))
                dtEchivalente.AddEchivalenteCoduriRow(1, codParinteActual, codParinte, 0)

                ' The clone rows added by the increment pass still hold 0 as destination, so this
                ' call has to run before codDestinatie is read below.
                Call SetCoduri_dtEchivalente(cmm, dtEchivalente)

                'obtinem codStructura asociat EditariStructuri -> codStructuraEditare
                Dim codStructuraEditare As Long
                ' Starts False, is handed to each clone call, and the link insert further down
                ' chooses its SQL by the value it has after those calls.
                Dim AfterInsertStructure As Boolean = False
                ' Takes the destination of the first row whose codSursa equals the root code; if
                ' no row matches, the (0) index throws.
                codStructuraEditare = Optim.getLongValue(dtEchivalente.Select(dtEchivalente.codSursaColumn.ColumnName & " = " & codStructura)(0).Item(dtEchivalente.codDestinatieColumn.ColumnName))

                'sterge inainte de insert..sa evite posibilele erori
                Call utilListePreturi_2012.Sterg_EditatBP(cmm, codStructura)

                ' Runs before the bulk clones; the second form of the link insert joins
                ' EditariStructuri and EditariStructuriEchivalenteCoduri on this codStructura and
                ' codStructuraEditare pair, so it relies on rows for that pair.
                Structura.AdaugareInregistrariEditariStructura(cmm _
                                                               , dtEchivalente _
                                                               , codStructura _
                                                               , codStructuraEditare _
                                                               , tipDuplicare _
                                                               , numeUtilizator)


                ' The returned text is later used as a SQL expression written in terms of
                ' codStructura, which is why it is passed on to the deviz and decont steps.
                Dim clonareStructuriIUpdate As String = ClonareStructuriInBloc(cmm _
                                                                              , codParinte _
                                                                              , codStructura _
                                                                              , dtEchivalente _
                                                                              , tipDuplicare _
                                                                              , numeUtilizator _
                                                                              , codStructuraEditare _
                                                                              , AfterInsertStructure)
                ' An empty result from the structure clone skips devize, deconturi and links
                ' alike.
                If clonareStructuriIUpdate <> "" Then
                    'dupa ce avem codul de baza extras stabilim codZeta, codDeviz, codDecont
                    '2. deviz
                    Dim clonareDevizeUpdate As String = ClonareDevizeInBloc(cmm _
                                                                            , clonareStructuriIUpdate _
                                                                            , dtEchivalente _
                                                                            , tipDuplicare _
                                                                            , codStructura _
                                                                            , codStructuraEditare _
                                                                            , AfterInsertStructure)
                    '3. decont
                    Dim codDecontCloneDeAInserat As String = ""
                    ' Runs after the deviz clone because it takes that step's result;
                    ' codDecontCloneDeAInserat receives the list of decont codes whose
                    ' payment-statement links are copied below.
                    Dim clonareDecont As String = _
                            ClonareDeconturiInBloc(cmm _
                                                   , clonareStructuriIUpdate _
                                                   , clonareDevizeUpdate _
                                                   , codDecontCloneDeAInserat _
                                                   , dtEchivalente _
                                                   , tipDuplicare _
                                                   , codStructura _
                                                   , codStructuraEditare _
                                                   , AfterInsertStructure)
                    ' Links are copied only when decont codes came back; the list is placed as is
                    ' into an IN clause.
                    If codDecontCloneDeAInserat.Length > 0 Then
                        Dim stsSQLLink As String
                        If AfterInsertStructure = True Then
                            ' Old codes become new ones by text substitution: each occurrence of
                            ' codStructura in the structure-clone expression is replaced by the
                            ' link column, once for the payment-statement side and once for the
                            ' decont side.
                            stsSQLLink = "	INSERT INTO  Link_SituatiiPlata_Decont " & vbCrLf & _
                                         "		( " & vbCrLf & _
                                         "			  codStructuraSituatiePlata " & vbCrLf & _
                                         "			, codStructuraDecont " & vbCrLf & _
                                         "		)" & vbCrLf & _
                                         "	SELECT " & vbCrLf & _
                                         "		  " & clonareStructuriIUpdate.Replace("codStructura", "LSPD.codStructuraSituatiePlata") & vbCrLf & _
                                         "		, " & clonareStructuriIUpdate.Replace("codStructura", "LSPD.codStructuraDecont") & vbCrLf & _
                                         "	FROM Link_SituatiiPlata_Decont LSPD " & vbCrLf & _
                                         "		INNER JOIN Decont D" & vbCrLf & _
                                         "			 ON LSPD.codStructuraDecont=D.codStructura" & vbCrLf & _
                                         "	WHERE D.codDecont IN(" & codDecontCloneDeAInserat & ")"

                        Else
                            'altfel avem nevoie sa selectam duplicarile structurilor
                            stsSQLLink = "	INSERT INTO  Link_SituatiiPlata_Decont " & vbCrLf & _
                                         "		( " & vbCrLf & _
                                         "			  codStructuraSituatiePlata " & vbCrLf & _
                                         "			, codStructuraDecont " & vbCrLf & _
                                         "		)" & vbCrLf & _
                                         "	SELECT ESECStructuraSP.codDestinatie AS codStructuraSituatiePlata, ESECStructuraDecont.codDestinatie AS codStructuraDecont" & vbCrLf & _
                                         "FROM         Link_SituatiiPlata_Decont INNER JOIN" & vbCrLf & _
                                         "                      Decont AS Decont ON Link_SituatiiPlata_Decont.codStructuraDecont = Decont.codStructura INNER JOIN" & vbCrLf & _
                                         "                      EditariStructuri INNER JOIN" & vbCrLf & _
                                         "                      EditariStructuriEchivalenteCoduri AS ESECStructuraDecont ON EditariStructuri.codStructura = ESECStructuraDecont.codStructura AND " & vbCrLf & _
                                         "                      EditariStructuri.codStructuraEditare = ESECStructuraDecont.codStructuraEditare INNER JOIN" & vbCrLf & _
                                         "                      EditariStructuriEchivalenteCoduri AS ESECStructuraSP ON EditariStructuri.codStructura = ESECStructuraSP.codStructura AND " & vbCrLf & _
                                         "                      EditariStructuri.codStructuraEditare = ESECStructuraSP.codStructuraEditare ON Link_SituatiiPlata_Decont.codStructuraSituatiePlata = ESECStructuraSP.codSursa AND " & vbCrLf & _
                                         "                      Link_SituatiiPlata_Decont.codStructuraDecont = ESECStructuraDecont.codSursa" & vbCrLf & _
                                         "WHERE     (EditariStructuri.codStructura = " & codStructura & ") AND (EditariStructuri.codStructuraEditare = " & codStructuraEditare & ") AND (EditariStructuri.TipDuplicare = " & tipDuplicare & ") AND " & vbCrLf & _
                                         "                      (ESECStructuraDecont.Tip = " & utilListePreturi_2012.tipCodDuplicat.Structura & ") AND (ESECStructuraSP.Tip = " & utilListePreturi_2012.tipCodDuplicat.Structura & ") AND (Decont.codDecont IN (" & codDecontCloneDeAInserat & "))"

                        End If
                        ' In both forms only links whose decont is in the cloned list are copied,
                        ' and both ends are translated to the new structure codes.
                        utilDB.executeNonQuery(stsSQLLink, cmm)
                    End If
                End If
            End If
            'acceptam update devin structura pentru a sti sa citim codStructuraEditare
            Return dtEchivalente.FindByTipcodSursa(utilListePreturi_2012.tipCodDuplicat.Structura, codStructura).codDestinatie
        End Function

        ''' <summary>
        ''' setam increment coduri STRUCT SUBSTRUCT ,UPDATE
        ''' </summary>
        Public Shared Sub SetareIncrementCoduri_Structura(ByRef cmm As SqlCommand, ByVal codStructura As Long, ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable, ByVal tipBazaPret As enum_TipEditor, ByVal clonare As Boolean)
            'luam valoare Max
            Dim IncrementRad As Long = _
                Optim.getLongValue(dtEchivalente.Compute("MAX(" & dtEchivalente.IncrementCodColumn.ColumnName & ")", dtEchivalente.TipColumn.ColumnName & "=" & 1)) + 1

            'stabilim si codIncrementDeviz si codIncrementDecont
            'si incrementam cu 1
            utilListePreturi_2012.ClonareStructuraInBloc.SetareIncrementCoduri_Decont_Deviz(cmm, codStructura, dtEchivalente, tipBazaPret, clonare)

            'completam dtEchivalente
            If clonare Then
                ' In clone mode the row keeps destination 0 and gets the next structure increment;
                ' increments follow depth-first visit order, e.g. on an empty table, if the MAX of
                ' no rows reads as 0, a root with children A (which has child A1) and B gets 1, A
                ' 2, A1 3, B 4.
                dtEchivalente.AddEchivalenteCoduriRow(1, codStructura, 0, IncrementRad)
            Else
                ' Without cloning the structure maps to itself with increment 0.
                dtEchivalente.AddEchivalenteCoduriRow(1, codStructura, codStructura, 0)
            End If

            'trecem prin structurile inferioare
            'stabilim ID-ul din structura parinte
            Dim dtStructuriInferioare As New DataTable
            ' The adapter takes cmm as its select command, so setting CommandText here overwrites
            ' the caller's command text.
            Dim daStructuriInferioare As New SqlClient.SqlDataAdapter(cmm)
            daStructuriInferioare.SelectCommand.CommandText = "SELECT codStructura FROM Structura WHERE codParinte=" & codStructura
            daStructuriInferioare.Fill(dtStructuriInferioare)
            Dim codCrtStructura As Long
            ' Each child is handled completely, with its own deviz or decont rows and all its
            ' descendants, before the next child, so a branch's structure increments are
            ' contiguous.
            For Each linCrtStructura As DataRow In dtStructuriInferioare.Select
                codCrtStructura = Optim.getLongValue(linCrtStructura.Item("codStructura"))
                'apel recursiv
                SetareIncrementCoduri_Structura(cmm, codCrtStructura, dtEchivalente, tipBazaPret, clonare)
            Next linCrtStructura
        End Sub

        ''' <summary>
        ''' Adds one equivalence row for each deviz or decont of a structure, choosing the table
        ''' from the editor type: the Deviz variants and BazaDePret read Deviz, while Decont reads
        ''' Decont.
        ''' </summary>
        Private Shared Sub SetareIncrementCoduri_Decont_Deviz(ByRef cmm As SqlCommand, ByVal codStructura As Long, ByRef dtEchivalente As dsLista_2012.EchivalenteCoduriDataTable, ByVal tipBazaPret As enum_TipEditor, ByVal clonare As Boolean)

            Dim codDuplicat As tipCodDuplicat
            Dim NumeTabela As String = ""
            Dim NumeColoana As String = ""
            '-- stabilim tipul de duplicare
            Select Case tipBazaPret
                Case enum_TipEditor.Deviz, enum_TipEditor.Deviz_STAS, enum_TipEditor.Deviz_STAS_incadrare, enum_TipEditor.BazaDePret
                    codDuplicat = tipCodDuplicat.Deviz
                    NumeTabela = "Deviz"
                    NumeColoana = "codDeviz"
                Case enum_TipEditor.Decont
                    codDuplicat = tipCodDuplicat.Decont
                    NumeTabela = "Decont"
                    NumeColoana = "codDecont"
            End Select

            ' Like the structure pass, this adapter reuses cmm and replaces its CommandText.
            Dim DaTab As New SqlClient.SqlDataAdapter(cmm)
            DaTab.SelectCommand.CommandText = "SELECT " & NumeColoana & " FROM " & NumeTabela & " WHERE codStructura=" & codStructura

            Dim tabDup As New DataTable
            DaTab.Fill(tabDup)

            Dim codCrtParinte As Long
            Dim codCrtDuplicare As Long
            Dim DataRowDuplicare As List(Of dsLista_2012.EchivalenteCoduriRow) = New List(Of dsLista_2012.EchivalenteCoduriRow)
            For Each linParinte As DataRow In tabDup.Select
                codCrtParinte = Optim.getLongValue(linParinte.Item(NumeColoana))
                'luam valoare Max
                '  (pana acum stabiliseram si ramane aceasi valoare de increment
                codCrtDuplicare = _
                    Optim.getLongValue(dtEchivalente.Compute("MAX(" & dtEchivalente.IncrementCodColumn.ColumnName & ")", dtEchivalente.TipColumn.ColumnName & "=" & codDuplicat)) + 1
                ' The maximum is taken again for every row and spans all structures already
                ' visited, so increments of one type form a single sequence over the subtree; e.g.
                ' after the root's two devize got 1 and 2, a child's first deviz gets 3.
                If clonare Then
                    DataRowDuplicare.Add(dtEchivalente.AddEchivalenteCoduriRow(codDuplicat, codCrtParinte, 0, codCrtDuplicare))
                Else
                    ' Without cloning the source code fills codSursa, codDestinatie and
                    ' IncrementCod alike.
                    DataRowDuplicare.Add(dtEchivalente.AddEchivalenteCoduriRow(codDuplicat, codCrtParinte, codCrtParinte, codCrtParinte))
                End If
            Next linParinte
        End Sub

    End Class

End Class
