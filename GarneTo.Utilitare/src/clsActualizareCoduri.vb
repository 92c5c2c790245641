' Collects, in memory, a code renumbering for database tables and then applies it inside the
' caller's transaction. Callers first register three kinds of rows. Links say which table and
' column hold a code, which parent table the codes come from, and which column scopes the rows.
' Scope conditions are registered per constraint table, and old-to-new code pairs per parent
' table. Only after that should ExecutaModificariCoduriBazaDate be called. It has the pairs placed
' in a # temporary table and, for each link and each of its scope conditions, deletes rows whose
' code has no pair and then rewrites the codes that do.
Imports System.Data.SqlClient
Imports GarneTo.utilDB

Public Class clsActualizareCoduri

    ''' <summary>
    ''' Holds the three lists fed by the Adaugare methods: Legatura, ConstrangeriCheieStraina and
    ''' ModificariNecesare. No member of the class removes rows, so repeated calls on one instance
    ''' add up and are all applied on the next execution.
    ''' </summary>
    Private _dsActualizari As dsActualizareCoduri

    Public Sub New()
        _dsActualizari = New dsActualizareCoduri
    End Sub

    ''' <summary>
    ''' TabelModificare and NumeColoanaEditare name the table and column whose codes change.
    ''' TabelParinte picks which ModificariNecesare pairs apply, and TabelConstrangere picks which
    ''' scope conditions apply. NumeColoanaConstrangere is the column compared with each condition.
    ''' All five are pasted into SQL text exactly as given.
    ''' </summary>
    Public Sub AdaugareLegatura(ByVal TabelConstrangere As String, _
                                ByVal TabelParinte As String, _
                                ByVal TabelModificare As String, _
                                ByVal NumeColoanaEditare As String, _
                                ByVal NumeColoanaConstrangere As String)

        _dsActualizari.Legatura.AddLegaturaRow(TabelConstrangere, _
                                            TabelParinte, _
                                            TabelModificare, _
                                            NumeColoanaEditare, _
                                            NumeColoanaConstrangere)

    End Sub

    ''' <summary>
    ''' ConditieCheieStraina is the text written right after "NumeColoanaConstrangere =" in the
    ''' generated statements, so it must be a complete right-hand side: 5 gives codPontaj=5. A link
    ''' runs once for each condition registered for its TabelConstrangere.
    ''' </summary>
    Public Sub AdaugareConstrangereCheieStraina(ByVal TabelConstrangere As String, ByVal ConditieCheieStraina As String)
        _dsActualizari.ConstrangeriCheieStraina.AddConstrangeriCheieStrainaRow(TabelConstrangere, ConditieCheieStraina)
    End Sub

    ''' <summary>
    ''' Old and new code for the rows of links whose TabelParinte matches. If a parent table has no
    ''' pairs, every scoped row of its links counts as unmatched, so all of them are deleted.
    ''' </summary>
    Public Sub AdaugareModificareNecesara(ByVal TabelParinte As String, ByVal ValoareVeche As Long, ByVal ValoareNoua As Long)
        _dsActualizari.ModificariNecesare.AddModificariNecesareRow(TabelParinte, ValoareVeche, ValoareNoua)
    End Sub

    ''' <summary>
    ''' Returns the sum of what executeNonQuery gives back for each statement run. Every statement
    ''' goes through cnn and tran, so the whole renumbering belongs to the caller's transaction; cnn
    ''' must already be open.
    ''' </summary>
    Public Function ExecutaModificariCoduriBazaDate(ByRef cnn As SqlConnection, ByRef tran As SqlTransaction) As Long
        Dim comenzi As New List(Of String)
        Dim totalComenzi As Long
        Dim strSql As String
        Dim strDeleteSql As String
        Dim listaCarora As String
        Dim leg As dsActualizareCoduri.LegaturaRow
        Dim mod_nec As dsActualizareCoduri.ModificariNecesareRow
        Dim constr_ch_str As dsActualizareCoduri.ConstrangeriCheieStrainaRow
        Dim tb_temp_necesara As String
        Dim tb_temp_constrcheiestrain As String

        ' The selector is the constant 2, so the temporary-table branch is the one that runs.
        Select Case 2
            Case 0 'update-uri si delete-uri multiple
                ' leg = legatura intre 2 tabele,
                ' mod_nec = valori ce trebuie modificate in tabelul cu legaturi
                ' constr_ch_str = valori si tabele in care se pastreaza modificarile
                Dim comanda_delete As String
                Dim conditieCheieStraina As String
                For Each leg In _dsActualizari.Legatura

                    'comanda de update
                    strSql = "   UPDATE " & leg.TabelModificare & vbCrLf & _
                             "   SET " & leg.NumeColoanaEditare & "=" & vbCrLf & _
                             "       CASE " & leg.NumeColoanaEditare & vbCrLf

                    listaCarora = "0"
                    'creare instructiunea de update si batch de update
                    For Each mod_nec In _dsActualizari.ModificariNecesare.Select(_dsActualizari.ModificariNecesare.TabelParinteColumn.ColumnName & "='" & leg.TabelParinte & "'")
                        strSql &= "           WHEN " & mod_nec.ValoareVeche & " THEN " & mod_nec.ValoareNoua & vbCrLf
                        listaCarora &= ", " & CStr(mod_nec.ValoareVeche)
                    Next

                    strSql &= "           ELSE CAST('asdasd' AS BIGINT)" & vbCrLf & _
                              "       END" & vbCrLf & _
                              "   WHERE " & leg.NUmeColoanaConstrangere & "="

                    ' Comanda de delete - partea nemodificata
                    comanda_delete = "DELETE FROM " & _
                           leg.TabelModificare & _
                           " WHERE (" & _
                           leg.NumeColoanaEditare & _
                           " NOT IN(" & _
                           listaCarora & _
                           ")) AND " & _
                           leg.NUmeColoanaConstrangere & _
                           "="

                    ' incerc de delete ce trebuie sters
                    For Each constr_ch_str In _dsActualizari.ConstrangeriCheieStraina.Select(_dsActualizari.ConstrangeriCheieStraina.TabelConstrangereColumn.ColumnName & "='" & leg.TabelConstrangere & "'")
                        conditieCheieStraina = constr_ch_str.ValoareConditieCheieStraina
                        totalComenzi += executeNonQuery(comanda_delete & conditieCheieStraina, cnn, tran)
                        totalComenzi += executeNonQuery(strSql & conditieCheieStraina, cnn, tran)
                    Next
                Next
            Case 1 'update-uri multiple - delete-uri simple
                ' leg = legatura intre 2 tabele,
                ' mod_nec = valori ce trebuie modificate in tabelul cu legaturi
                ' constr_ch_str = valori si tabele in care se pastreaza modificarile
                Dim comanda_delete As String
                Dim comanda_update As String
                Dim final_update As String
                Dim conditieCheieStraina As String
                Dim contor As Integer
                Dim contorBatch, contorBatchLinie As Integer
                For Each leg In _dsActualizari.Legatura

                    comenzi.Clear()

                    'comanda de update
                    comanda_update = "   UPDATE " & leg.TabelModificare & vbCrLf & _
                             "   SET " & leg.NumeColoanaEditare & "=" & vbCrLf & _
                             "       CASE " & leg.NumeColoanaEditare & vbCrLf

                    listaCarora = "0"
                    conditieCheieStraina = String.Empty
                    'creare instructiunea de update si batch de update
                    Dim vMod_nec As DataRow() = _dsActualizari.ModificariNecesare.Select(_dsActualizari.ModificariNecesare.TabelParinteColumn.ColumnName & "='" & leg.TabelParinte & "'")

                    For contorBatch = 0 To CInt(Math.Ceiling(vMod_nec.Length / 512)) - 1
                        comenzi.Add("")
                    Next

                    contorBatchLinie = 0
                    contor = 0
                    For Each mod_nec In vMod_nec
                        comenzi(contorBatchLinie) &= "           WHEN " & mod_nec.ValoareVeche & " THEN " & mod_nec.ValoareNoua & vbCrLf
                        listaCarora &= ", " & CStr(mod_nec.ValoareVeche)

                        contor += 1
                        If contor Mod 512 = 0 Then contorBatchLinie += 1
                    Next

                    final_update = "           ELSE " & leg.NUmeColoanaConstrangere & vbCrLf & _
                              "       END" & vbCrLf & _
                              "   WHERE " & leg.NUmeColoanaConstrangere & "="

                    ' Comanda de delete - partea nemodificata
                    comanda_delete = "DELETE FROM " & _
                           leg.TabelModificare & _
                           " WHERE (" & _
                           leg.NumeColoanaEditare & _
                           " NOT IN(" & _
                           listaCarora & _
                           ")) AND " & _
                           leg.NUmeColoanaConstrangere & _
                           "="

                    ' incerc de delete ce trebuie sters
                    For Each constr_ch_str In _dsActualizari.ConstrangeriCheieStraina.Select(_dsActualizari.ConstrangeriCheieStraina.TabelConstrangereColumn.ColumnName & "='" & leg.TabelConstrangere & "'")
                        conditieCheieStraina = constr_ch_str.ValoareConditieCheieStraina
                        totalComenzi += executeNonQuery(comanda_delete & conditieCheieStraina, cnn, tran)
                        For Each comanda As String In comenzi
                            totalComenzi += executeNonQuery(comanda_update & comanda & final_update & conditieCheieStraina, cnn, tran)
                        Next
                    Next
                Next
            Case 2
                ' facm mai curat - cu join-uri si aia
                Dim conditieCheieStraina As String
                'pregatirea tabelelor temporare necesare pentru joinul per total
                tb_temp_necesara = "#" & _
                   _dsActualizari.ModificariNecesare.TableName
                ' The # prefix makes these SQL Server local temporary tables, visible only to this
                ' connection's session. That is why the same cnn and tran reach every call that
                ' touches them.
                tb_temp_constrcheiestrain = "#" & _
                _dsActualizari.ConstrangeriCheieStraina.TableName
                incearcaStergereTabel(tb_temp_necesara, cnn, tran)
                incearcaStergereTabel(tb_temp_constrcheiestrain, cnn, tran)
                ' The pairs must be in tb_temp_necesara before the loop, because every UPDATE and
                ' DELETE below joins to it by name on ValoareVeche and TabelParinte.
                creareTabelInBDDinDS(_dsActualizari.ModificariNecesare, tb_temp_necesara, cnn, tran)
                creareTabelInBDDinDS(_dsActualizari.ConstrangeriCheieStraina, tb_temp_constrcheiestrain, cnn, tran)


                'refacere:
                '            --elimina codurile modificate ce nu mai sunt in baza de date
                'DELETE FROM    tblPontajuriPeZileDetaliu
                'FROM         tblPontajuriPeZileDetaliu LEFT OUTER JOIN
                '          #ModificariNecesare ON 
                'tblPontajuriPeZileDetaliu.codSalariat = #ModificariNecesare.ValoareVeche 
                'WHERE     (#ModificariNecesare.ValoareVeche IS NULL) AND codPontaj=5
                '
                '--update codurile modificate ce mai sunt in baza de date
                'UPDATE    tblPontajuriPeZileDetaliu
                'SET              codSalariat = #ModificariNecesare.ValoareNoua 
                'FROM         tblPontajuriPeZileDetaliu INNER JOIN
                '                      #ModificariNecesare ON tblPontajuriPeZileDetaliu.codSalariat = #ModificariNecesare.ValoareVeche
                For Each leg In _dsActualizari.Legatura

                    ' UPDATE with FROM and INNER JOIN. A row takes its pair's ValoareNoua when its
                    ' edited column equals a ValoareVeche of this link's parent and its constraint
                    ' column equals the condition appended later. The scope test sits in the ON
                    ' clause, and the text ends with "= " so the condition can be concatenated
                    ' straight on.
                    strSql = "UPDATE    " & leg.TabelModificare & vbCrLf & _
                    "SET              " & leg.NumeColoanaEditare & _
                    " = " & tb_temp_necesara & _
                    "." & _
                    _dsActualizari.ModificariNecesare.ValoareNouaColumn.ColumnName & vbCrLf & _
                    "FROM         " & leg.TabelModificare & " INNER JOIN" & vbCrLf & _
                    "                      " & tb_temp_necesara & " ON " & leg.TabelModificare & "." & leg.NumeColoanaEditare & _
                    " = " & tb_temp_necesara & "." & _
                    _dsActualizari.ModificariNecesare.ValoareVecheColumn.ColumnName & vbCrLf & _
                    " AND " & tb_temp_necesara & "." & _dsActualizari.ModificariNecesare.TabelParinteColumn.ColumnName & " = @TabelParinte" & _
                    " AND " & leg.NUmeColoanaConstrangere & " = "

                    ' The LEFT OUTER JOIN with an IS NULL test keeps only rows in scope whose
                    ' edited code has no pair for this parent, and those rows are deleted.
                    ' Example: with pairs 5 to 7 and 6 to 8, and scoped rows holding codes 5, 6
                    ' and 9, only the row with 9 is deleted.
                    strDeleteSql = "DELETE FROM " & leg.TabelModificare & vbCrLf & _
                    "FROM         " & leg.TabelModificare & " LEFT OUTER JOIN" & vbCrLf & _
                    "                      " & tb_temp_necesara & " ON " & leg.TabelModificare & "." & leg.NumeColoanaEditare & _
                    " = " & tb_temp_necesara & "." & _
                    _dsActualizari.ModificariNecesare.ValoareVecheColumn.ColumnName & vbCrLf & _
                    " AND " & tb_temp_necesara & "." & _dsActualizari.ModificariNecesare.TabelParinteColumn.ColumnName & " = @TabelParinte" & vbCrLf & _
                    "WHERE     (" & tb_temp_necesara & "." & _
                    _dsActualizari.ModificariNecesare.ValoareVecheColumn.ColumnName & " IS NULL)" & " AND " & leg.NUmeColoanaConstrangere & "="

                    ' One command per link carries the @TabelParinte value and the transaction for
                    ' both statements of each of its conditions. The parent name is therefore sent
                    ' as a parameter, not pasted into the text.
                    Dim cmdLeg As New SqlCommand("", cnn, tran) With {.CommandTimeout = cnn.ConnectionTimeout}
                    cmdLeg.Parameters.AddWithValue("@TabelParinte", leg.TabelParinte)
                    ' The DataTable.Select filter quotes leg.TabelConstrangere as a string
                    ' literal. A link with no matching condition runs no statements.
                    For Each constr_ch_str In _dsActualizari.ConstrangeriCheieStraina.Select(_dsActualizari.ConstrangeriCheieStraina.TabelConstrangereColumn.ColumnName & "='" & leg.TabelConstrangere & "'")
                        conditieCheieStraina = constr_ch_str.ValoareConditieCheieStraina
                        ' The DELETE has to run before the UPDATE. After the update, renumbered
                        ' rows hold ValoareNoua, which usually has no pair as ValoareVeche, so a
                        ' later delete would remove the rows just renumbered. In this order,
                        ' continuing the example, 9 is deleted first and then 5 and 6 become 7 and
                        ' 8.
                        totalComenzi += executeNonQuery(strDeleteSql & conditieCheieStraina, cmdLeg)
                        totalComenzi += executeNonQuery(strSql & conditieCheieStraina, cmdLeg)
                    Next
                Next

                'stergere tabele provizorii
                incearcaStergereTabel(tb_temp_necesara, cnn, tran)
                incearcaStergereTabel(tb_temp_constrcheiestrain, cnn, tran)
        End Select

        Return totalComenzi

    End Function

End Class
