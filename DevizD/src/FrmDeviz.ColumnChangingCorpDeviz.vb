' Turns each edit of a corpDeviz line into the matching database update, then copies the new value
' into the related lines of the same in-memory table. The handler runs before a value is stored
' and works in three steps. It first picks a branch by column name. It then splits by the line's
' Tip into group calls (Tip 0, sometimes 8) or recipe calls, which take the parent code and
' position from the level columns. Writes to other rows raise the same event again, so the flags
' _modificareAlteLiniiCorpDeviz, _linieModificataDinColumnChanging and
' _modificareExternaAlteLiniiSporIndex tell the nested calls how to behave. Unless
' _ColumnChanging_dtCorpDeviz_modificareExternaGrid is set, every branch calls
' SetCurrentRowLiniiSelectateGridPunctUndo before the change and addUndoPoint after it. Option
' Compare Text makes every string comparison and Select Case on Sursa ignore case.
Option Compare Text
Option Strict Off

Imports System.Data.SqlClient
Imports GarneTo.Utilitare
Imports GarneTo.CommonControlsSharp

Partial Public Class frmDeviz
    Inherits System.Windows.Forms.Form

#Region "Evenimente DataTables"

    ''' <summary>
    ''' Runs once for every cell assignment on _dtCorpDeviz, before the DataRow stores the value, so
    ''' e.ProposedValue can still be replaced or reset. Option Strict Off lets the Object in
    ''' e.ProposedValue flow into the typed utilEdDev parameters and lets DataRow values be assigned
    ''' to corpDevizRow variables without casts.
    ''' </summary>
    Private Sub _dt_ColumnChanging(ByVal sender As Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles _dtCorpDeviz.ColumnChanging
        ' Code below sets this flag to True only around writes to other rows. The nested event
        ' raised by such a write then skips the whole body, so only the outer edit reaches the
        ' database and the undo history.
        If Not _modificareAlteLiniiCorpDeviz Then
            ' When _modificareDinColumnChanged is set, the value is stored without any database
            ' write, save flag or undo point from this handler.
            If _modificareDinColumnChanged Then Exit Sub
            ' Is compares object references, not values. The early exit therefore happens only
            ' when the very object already held by the cell is proposed again. An equal number in
            ' a new box still goes through.
            If e.Row(e.Column.ColumnName) Is e.ProposedValue Then Exit Sub

            ' LinieSelectata edits return before a connection is opened, so they never reach the
            ' database or the undo history.
            Select Case e.Column.ColumnName
                Case "LinieSelectata"
                    Exit Sub
            End Select

            ' Each handled edit opens its own connection here, outside the Try. A failure to open
            ' propagates straight to the code that assigned the cell.
            Dim connDeviz As SqlConnection
            connDeviz = New SqlConnection(_EdDevizDataBaseConnectionString)
            connDeviz.Open()
            Dim cmDeviz As SqlCommand
            cmDeviz = New SqlCommand("", connDeviz)
            ' The command starts with empty text and uses the connection timeout in seconds. The
            ' same command object and open connection are handed to each utilEdDev call in the
            ' branches below.
            cmDeviz.CommandTimeout = connDeviz.ConnectionTimeout

            Try
                Dim linieModificata As dsDeviz.corpDevizRow 'row-ul modificat din grid
                ' The cast holds because the handler is attached only to _dtCorpDeviz, whose rows
                ' are corpDevizRow.
                linieModificata = CType(e.Row, dsDeviz.corpDevizRow)
                Dim sqlSelectLinie As String
                ' Builds the default filter for the lines grouped under this one at the parent
                ' level. For example, Nivel 1, codResursa 57, Poz_0 3 and _codDeviz 12 give
                ' "CR_0=57 AND codDeviz=12 AND Poz_0=3 AND Sursa<>'SCC'". Several branches below
                ' reuse it, and some overwrite it with their own filter.
                sqlSelectLinie = "CR_" & CStr(linieModificata.Nivel - 1) & "=" & linieModificata.codResursa & " AND codDeviz=" & _codDeviz & " AND Poz_0=" & CStr(linieModificata.Poz_0) & " AND Sursa<>'SCC'"

                Select Case e.Column.ColumnName
                    Case ""

                    ' Sursa edits reach the database only for lines whose Tip is neither 0 nor 8.
                    ' The save flag and the undo point are set for every Tip.
                    Case _dtCorpDeviz.SursaColumn.ColumnName
                        ' SetCurrentRowLiniiSelectateGridPunctUndo runs before any data changes,
                        ' and addUndoPoint runs after the database call. With the external-grid
                        ' flag set, neither runs and this handler records no undo point for the
                        ' edit.
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()


                        Select Case linieModificata.Tip
                            Case 0, 8

                            Case Else
                                ' The recipe calls find the parent line through the level columns.
                                ' For Nivel 2 they read CR_0 for the parent code and Poz_1 for the
                                ' parent position.
                                utilEdDev.ModificareSursaResursaReteta(cmDeviz, _codDecont, _codDeviz, CType(linieModificata("CR_" & CStr(linieModificata.Nivel - 2)), Long), linieModificata.Poz_0, linieModificata.codResursa, CType(linieModificata("Poz_" & CStr(linieModificata.Nivel - 1)), Long), e.ProposedValue.ToString)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare cantitate resursa in tabel")

                    ' Quantity edit. A null value, or a line with Sursa SCC or SF (any letter
                    ' case), is forced to 0 before any write.
                    Case _dtCorpDeviz.cntDBColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        If IsDBNull(e.ProposedValue) Or linieModificata.Sursa = "SCC" Or linieModificata.Sursa = "SF" Then e.ProposedValue = 0

                        Select Case linieModificata.Tip
                            ' For Tip 0 and 8, every line matched by the default filter gets the
                            ' quantity in its Cnt column for the parent level (Cnt_0 when Nivel is
                            ' 1). Each write is wrapped in the guard flag so the nested events do
                            ' nothing.
                            Case 0, 8
                                Dim _linii() As DataRow
                                _linii = _dtCorpDeviz.Select(sqlSelectLinie)
                                For i As Integer = 0 To _linii.Length - 1
                                    Dim rtw As dsDeviz.corpDevizRow = _linii(i)
                                    _modificareAlteLiniiCorpDeviz = True
                                    Try
                                        rtw("Cnt_" & CStr(linieModificata.Nivel - 1)) = CDec(e.ProposedValue)
                                    Finally
                                        _modificareAlteLiniiCorpDeviz = False
                                    End Try
                                Next
                                ' The group call receives the value as an Object. Like the
                                ' line-height, point-count, transport-index and point-value calls,
                                ' it passes 0 as the decont code.
                                utilEdDev.ModificareCantitateGrupResursa(cmDeviz, 0, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue, "Cantitate")
                            Case Else
                                utilEdDev.ModificareCantitateResursaReteta(cmDeviz, 0, _codDeviz, CType(linieModificata("CR_" & CStr(linieModificata.Nivel - 2)), Long), linieModificata.Poz_0, linieModificata.codResursa, CType(linieModificata("Poz_" & CStr(linieModificata.Nivel - 1)), Long), e.ProposedValue, "Cantitate")
                                ' Writing Cnt_<Nivel-1> on the edited row raises a nested event
                                ' that is not guarded. That column has no case of its own, so the
                                ' nested call opens a connection, reaches Case Else and returns
                                ' without writing anything.
                                linieModificata("Cnt_" & CStr(linieModificata.Nivel - 1)) = CDec(e.ProposedValue)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare cantitate resursa in tabel")

                    ' Line-height edit. Only a null value is reset to 0; SCC and SF lines keep the
                    ' proposed value. Tip 0 writes the field "InaltimeLinie", Tip 8 writes
                    ' "InaltimeLinieSirCalcul", and other lines use the recipe call.
                    Case _dtCorpDeviz.InaltimeLinieColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        If IsDBNull(e.ProposedValue) Then e.ProposedValue = 0

                        Select Case linieModificata.Tip
                            Case 0
                                utilEdDev.ModificareInaltimeLinieGrupResursa(cmDeviz, 0, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue, "InaltimeLinie")
                            Case 8
                                utilEdDev.ModificareInaltimeLinieGrupResursa(cmDeviz, 0, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue, "InaltimeLinieSirCalcul")
                            Case Else
                                utilEdDev.ModificareInaltimeLinieResursaReteta(cmDeviz, 0, _codDeviz, CType(linieModificata("CR_" & CStr(linieModificata.Nivel - 2)), Long), linieModificata.Poz_0, linieModificata.codResursa, CType(linieModificata("Poz_" & CStr(linieModificata.Nivel - 1)), Long), e.ProposedValue, "InaltimeLinie")
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare inaltime linie in tabel")

                    ' The six quantity-per-operation columns share one path. The DB suffix is
                    ' removed to get the short name, and that name picks the operation text passed
                    ' to the helpers.
                    Case _dtCorpDeviz.RtDBColumn.ColumnName, _
                         _dtCorpDeviz.RzDBColumn.ColumnName, _
                         _dtCorpDeviz.AdDBColumn.ColumnName, _
                         _dtCorpDeviz.OfeDBColumn.ColumnName, _
                         _dtCorpDeviz.RtAntDBColumn.ColumnName, _
                         _dtCorpDeviz.RzAntDBColumn.ColumnName

                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        If IsDBNull(e.ProposedValue) Or linieModificata.Sursa = "SCC" Or linieModificata.Sursa = "SF" Then e.ProposedValue = 0

                        ' Replace drops every "DB" in the name, so "RtAntDB" becomes "RtAnt" and
                        ' "OfeDB" becomes "Ofe". The short name is also the prefix of the
                        ' per-level column written further down, for example "Rz_1".
                        Dim colName As String = e.Column.ColumnName.Replace("DB", "")
                        Dim tipOperatieDeviz As String
                        Select Case colName
                            Case "Ofe"
                                tipOperatieDeviz = "Ofertat"
                            Case "RtAnt"
                                tipOperatieDeviz = "RenuntatAnterior"
                            Case "Rt"
                                tipOperatieDeviz = "Renuntat"
                            Case "RzAnt"
                                tipOperatieDeviz = "RealizatAnterior"
                            Case "Rz"
                                tipOperatieDeviz = "Realizat"
                            Case "Ad"
                                tipOperatieDeviz = "Adaugat"
                            Case Else
                                tipOperatieDeviz = "?????????????????????"
                        End Select

                        ' For Renuntat, a value above the current RtDB plus Rest only brings up a
                        ' warning that can be turned off. The proposed value is kept either way.
                        ' For example, RtDB 5, Rest 3 and a proposal of 10 warn, because 8 < 10.
                        If e.Column.ColumnName = _dtCorpDeviz.RtDBColumn.ColumnName Then
                            If (Optim.getDecimalValue(linieModificata("RtDB")) + Optim.getDecimalValue(linieModificata("Rest"))) < Optim.getDecimalValue(e.ProposedValue) Then
                                'ACUM SE LASA DEPASIRE (AVERTIZARE SI POSIBILITATE DE ADAUGARE NOTA)
                                MessageBoxCheckReference.Show(SetAplVolatile.EdDevRenuntatDepasit.bifat, SetAplVolatile.EdDevRenuntatDepasit.rezultat, "NU ma mai avertiza in aceasta privinta", "Cantitatea ofertata a fost depasita!!! Este recomandat sa nu se depaseasca cantitatea ofertata.")
                            End If
                        End If

                        If e.Column.ColumnName = _dtCorpDeviz.RzDBColumn.ColumnName Then
                            ' The last argument is False while a group edit spreads values to its
                            ' children, so those nested calls tell the dialog that the change did
                            ' not come from a direct edit.
                            Select Case msgTipDepasire.Show(msgTipDepasire.enum_tipApelant.EditorDecontDeviz, linieModificata("Simbol").ToString, linieModificata("Denumire").ToString, Optim.getDecimalValue(linieModificata("TotalOfertat")), Optim.getDecimalValue(linieModificata("RzDB")), Optim.getDecimalValue(linieModificata("Rest")), Optim.getDecimalValue(e.ProposedValue), Not _linieModificataDinColumnChanging)
                                Case msgTipDepasire.RezultatDepasire.Ingor, msgTipDepasire.RezultatDepasire.Cancel
                                    ' Ingor and Cancel put the current cell value back and leave
                                    ' at once. The Finally block still closes the connection, but
                                    ' the EndEdit at the end of the handler is skipped and no
                                    ' database write, save flag or undo point happens.
                                    e.ProposedValue = e.Row(e.Column.ColumnName)
                                    Exit Sub
                                Case msgTipDepasire.RezultatDepasire.Complet
                                    ' Complet caps the value at RzDB + Rest. With RzDB 4 and Rest
                                    ' 6, any proposal becomes 10. Depasire keeps the proposal
                                    ' unchanged.
                                    e.ProposedValue = Optim.getDecimalValue(linieModificata("RzDB")) + Optim.getDecimalValue(linieModificata("Rest"))
                                Case msgTipDepasire.RezultatDepasire.Depasire

                                Case msgTipDepasire.RezultatDepasire.Adaugare
                                    ' Adaugare splits the proposal. For example, RzDB 4, Rest 6
                                    ' and a proposal of 15 give depasire 5 and a cell value of 10.
                                    ' The excess goes to AdaugareNotaAdaugareDinRealizat, and the
                                    ' id it returns is used as the Poz_0 filter for fillCorpDeviz.
                                    Dim depasire As Decimal = Optim.getDecimalValue(e.ProposedValue) - Optim.getDecimalValue(linieModificata("RzDB")) - Optim.getDecimalValue(linieModificata("Rest"))
                                    e.ProposedValue = Optim.getDecimalValue(linieModificata("RzDB")) + Optim.getDecimalValue(linieModificata("Rest"))
                                    Dim idCorp As Long = AdaugareNotaAdaugareDinRealizat(_EdDevizDataBaseConnectionString, linieModificata, depasire)
                                    fillCorpDeviz(False, "Poz_0=" & idCorp.ToString)
                            End Select

                        End If

                        ' Only Tip 0 spreads the value to child lines. Tip 8 lines fall through to
                        ' the recipe call in Case Else.
                        Select Case linieModificata.Tip
                            Case 0
                                ' Replaces the default filter with children one level down that
                                ' have a non-zero code, limited to this deviz and decont. For
                                ' Nivel 1, codResursa 57 and Poz_0 3 it reads "CR_0 = 57 AND
                                ' CR_1<>0 AND Poz_0 = 3 AND codDeviz = 12 AND codDecont = 4".
                                ' Unlike the default filter, it does not exclude SCC lines.
                                sqlSelectLinie = "     CR_" & CStr(linieModificata.Nivel - 1) & " = " & linieModificata.codResursa & " AND CR_" & CStr(linieModificata.Nivel) & "<>0 AND Poz_0 = " & CStr(linieModificata.Poz_0) & " AND codDeviz = " & CStr(_codDeviz) & " AND codDecont = " & CStr(_codDecont)

                                Dim _linii() As DataRow
                                _linii = _dtCorpDeviz.Select(sqlSelectLinie)
                                For i As Integer = 0 To _linii.Length - 1
                                    Dim rtw As dsDeviz.corpDevizRow = _linii(i)
                                    If Not IsDBNull(rtw("Ofertat")) Then
                                        ' This write to the child is not wrapped in
                                        ' _modificareAlteLiniiCorpDeviz. The child therefore runs
                                        ' this whole branch on its own, including its database
                                        ' write, the Rz dialog and undo steps. The flag only
                                        ' changes the dialog argument.
                                        _linieModificataDinColumnChanging = True
                                        Try
                                            ' The group value is spread in proportion to offered
                                            ' totals. For example, group TotalOfertat 100, child
                                            ' TotalOfertat 40 and proposed 25 give the child 25 *
                                            ' 40 / 100 = 10. A zero proposal or a zero group
                                            ' TotalOfertat sets 0.
                                            rtw(e.Column.ColumnName) = If(CDec(e.ProposedValue) = 0 OrElse Optim.getDecimalValue(linieModificata("TotalOfertat")) = 0, 0D, (CDec(e.ProposedValue) * Optim.getDecimalValue(rtw("TotalOfertat"))) / Optim.getDecimalValue(linieModificata("TotalOfertat")))
                                        Finally
                                            _linieModificataDinColumnChanging = False
                                        End Try
                                    Else
                                        ' Children without an Ofertat value receive only Adaugat
                                        ' edits, copied unchanged into Ad_<Nivel-1> under the
                                        ' guard flag. All other operations leave such children
                                        ' untouched.
                                        If e.Column.ColumnName = _dtCorpDeviz.AdDBColumn.ColumnName Then
                                            _modificareAlteLiniiCorpDeviz = True
                                            Try
                                                rtw("Ad_" & CStr(linieModificata.Nivel - 1)) = CDec(e.ProposedValue)
                                            Finally
                                                _modificareAlteLiniiCorpDeviz = False
                                            End Try
                                        End If
                                    End If
                                Next

                                ' The group row also keeps the value in its own column for the
                                ' edited operation at this level.
                                linieModificata(colName & "_" & CStr(linieModificata.Nivel - 1)) = CDec(e.ProposedValue)
                                ' The database is updated for the group only after all in-memory
                                ' children have been written.
                                utilEdDev.ModificareCantitateGrupResursa(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue, tipOperatieDeviz)

                            Case Else
                                ' Non-group lines are written with the operation text, through the
                                ' parent code and position read from the level columns.
                                utilEdDev.ModificareCantitateResursaReteta(cmDeviz, _codDecont, _codDeviz, CType(linieModificata("CR_" & CStr(linieModificata.Nivel - 2)), Long), linieModificata.Poz_0, linieModificata.codResursa, CType(linieModificata("Poz_" & CStr(linieModificata.Nivel - 1)), Long), e.ProposedValue, tipOperatieDeviz)

                                ' The per-level copy on the edited row itself, for example "Rz_1"
                                ' for Nivel 2, raises an unguarded nested event. That event falls
                                ' into Case Else.
                                linieModificata(colName & "_" & CStr(linieModificata.Nivel - 1)) = CDec(e.ProposedValue)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare cantitate realizata in tabel")

                    ' Index and surcharge columns 1 to 4. The digit at the end of the column name
                    ' selects which one of the four is written.
                    Case _dtCorpDeviz.IdxDB1Column.ColumnName, _
                         _dtCorpDeviz.IdxDB2Column.ColumnName, _
                         _dtCorpDeviz.IdxDB3Column.ColumnName, _
                         _dtCorpDeviz.IdxDB4Column.ColumnName, _
                         _dtCorpDeviz.SporDB1Column.ColumnName, _
                         _dtCorpDeviz.SporDB2Column.ColumnName, _
                         _dtCorpDeviz.SporDB3Column.ColumnName, _
                         _dtCorpDeviz.SporDB4Column.ColumnName

                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        ' The last character is converted to a number, so "SporDB3" gives 3 and
                        ' "IdxDB4" gives 4.
                        Dim nrCol As Long = CType(e.Column.ColumnName.Substring(e.Column.ColumnName.Length - 1), Long)
                        ' valoare is read before the cell may be reset below. Both the other rows
                        ' and the helpers receive this number, not the DBNull the cell may end up
                        ' holding.
                        Dim valoare As Decimal = Optim.getDecimalValue(e.ProposedValue)
                        'reset valori daca val introdusa =0
                        If valoare = 0 Or linieModificata.Sursa = "SCC" Or linieModificata.Sursa = "SF" Then e.ProposedValue = DBNull.Value

                        Select Case linieModificata.Tip
                            Case 0
                                Dim tipModificare As String
                                ' The first three letters of the IdxDB1 name, "idx", decide the
                                ' kind. "IdxDB2" yields "Idx", which later becomes "Index", and
                                ' "SporDB2" yields "Spor".
                                tipModificare = IIf(e.Column.ColumnName.ToLower.Contains(_dtCorpDeviz.IdxDB1Column.ColumnName.ToLower.Substring(0, 3)), "Idx", "Spor").ToString

                                ' When _modificareExternaAlteLiniiSporIndex is set, the value is
                                ' sent to the database for the group but not copied to the other
                                ' lines in memory.
                                If Not _modificareExternaAlteLiniiSporIndex Then
                                    Dim _linii() As DataRow
                                    _linii = _dtCorpDeviz.Select(sqlSelectLinie)
                                    ' Lines from the default filter, other than the edited one,
                                    ' get the value only in these cases: their Tip equals the
                                    ' column digit, their Tip is 0, or the value is 0, so a reset
                                    ' reaches them all. A Tip 2 line ignores a surcharge of 5 in
                                    ' column 3 but is cleared by a 0. L lines join only when
                                    ' _SetareSporResurseDinLista is True, since And binds tighter
                                    ' than Or.
                                    For i As Integer = 0 To _linii.Length - 1
                                        Dim rtw As dsDeviz.corpDevizRow = _linii(i)
                                        'am bagat resursele cu sursa L (itemi lista)
                                        If rtw IsNot e.Row AndAlso (rtw.Tip = nrCol Or rtw.Tip = 0 Or valoare = 0) AndAlso (Not rtw.Sursa = "L" Or rtw.Sursa = "L" And _SetareSporResurseDinLista) Then
                                            ' These writes are not guarded, so each line runs this
                                            ' handler itself. A copied 0 arrives as a proposal
                                            ' that the nested call turns into DBNull.
                                            rtw(e.Column.ColumnName) = valoare
                                        End If
                                    Next
                                End If

                                ' Both calls map "Idx" to "Index" and pass the column digit along
                                ' with valoare.
                                utilEdDev.ModificareSporIndexGrupResursa(cmDeviz, tipModificare.Replace("Idx", "Index"), nrCol, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, valoare)
                            Case Else
                                Dim tipModificare As String
                                tipModificare = IIf(e.Column.ColumnName.ToLower.Contains(_dtCorpDeviz.IdxDB1Column.ColumnName.ToLower.Substring(0, 3)), "Idx", "Spor").ToString
                                utilEdDev.ModificareSporIndexResursaReteta(cmDeviz, tipModificare.Replace("Idx", "Index"), nrCol, _codDecont, _codDeviz, CType(linieModificata("CR_" & CStr(linieModificata.Nivel - 2)), Long), linieModificata.Poz_0, linieModificata.codResursa, CType(linieModificata("Poz_" & CStr(linieModificata.Nivel - 1)), Long), valoare)

                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare spor in tabel")

                    ' Alternative-name edit. Group lines update only their own group record. Other
                    ' lines change every line in the table that has the same codResursa.
                    Case _dtCorpDeviz.DenumireAlternativaColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        ' IsNothing does not catch DBNull. A DBNull value passes on, and its
                        ' ToString gives an empty string.
                        If IsNothing(e.ProposedValue) Then e.ProposedValue = ""

                        Select Case linieModificata.Tip
                            Case 0
                                utilEdDev.ModificareDenumireAlternativaGrupResursa(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue.ToString)

                                ' For a group line whose Sursa is D, the matching line found by
                                ' getConditieSelect_Resursa_Din_ArticolDirect gets the text after
                                ' OptimizareStrForSql. Only the first match is changed, and only
                                ' if its text differs; because of Option Compare Text, a change of
                                ' letter case alone is not copied. That write is unguarded and
                                ' runs this handler for that line.
                                If linieModificata.Sursa = "D" Then
                                    ' acces articol direct de la resursa
                                    Dim _linii() As DataRow
                                    sqlSelectLinie = getConditieSelect_Resursa_Din_ArticolDirect(linieModificata)
                                    _linii = _dtCorpDeviz.Select(sqlSelectLinie)
                                    If _linii.Length > 0 Then
                                        Dim rtw As dsDeviz.corpDevizRow = _linii(0)
                                        If rtw.DenumireAlternativa <> utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True) Then rtw.DenumireAlternativa = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    End If
                                End If

                            Case Else
                                Dim _linii() As DataRow
                                ' This filter matches every non-group line with the resource code
                                ' across the whole table, with no deviz or Poz_0 condition. The
                                ' edited line itself is one of the matches.
                                _linii = _dtCorpDeviz.Select("Tip<>0 AND codResursa=" & CStr(linieModificata.codResursa))
                                For i As Integer = 0 To _linii.Length - 1
                                    Dim rtw As dsDeviz.corpDevizRow = _linii(i)
                                    _modificareAlteLiniiCorpDeviz = True
                                    Try
                                        rtw.DenumireAlternativa = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    Finally
                                        _modificareAlteLiniiCorpDeviz = False
                                    End Try
                                    ' acces articol direct de la resursa
                                    sqlSelectLinie = getConditieSelect_ArticolDirect_Din_Resursa(rtw)
                                    Dim _liniiArticolDirect() As DataRow
                                    _liniiArticolDirect = _dtCorpDeviz.Select(sqlSelectLinie)
                                    If _liniiArticolDirect.Length > 0 Then
                                        Dim rtwArticolDirect As dsDeviz.corpDevizRow = _liniiArticolDirect(0)
                                        If rtwArticolDirect.DenumireAlternativa <> utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True) Then rtwArticolDirect.DenumireAlternativa = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    End If
                                Next

                                ' The recipe call takes only the resource code, with no parent, so
                                ' the stored alternative name changes for the resource as a whole.
                                utilEdDev.ModificareDenumireAlternativaResursaReteta(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, e.ProposedValue.ToString)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare denumire resursa in tabel")

                    ' Explicitat edits on lines with Sursa D, R, L, empty, G, SCC or SF are forced
                    ' to False with no database write. Other lines send the value as a Boolean.
                    ' The save flag and the undo point are set in both cases.
                    Case _dtCorpDeviz.ExplicitatColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        Select Case linieModificata.Sursa
                            Case "D", "R", "L", "", "G", "SCC", "SF"
                                e.ProposedValue = False
                            Case Else
                                utilEdDev.ModificareExplicitatGrupResursa(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, Optim.getBoolValue(e.ProposedValue))
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare explicitare norma in tabel")

                    ' For the same list of Sursa values, XpnDB is forced to False. Otherwise
                    ' Xpn_<Nivel-1> is set on the lines from the default filter under the guard
                    ' flag, and the expand call runs whatever the Tip.
                    Case _dtCorpDeviz.XpnDBColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        Select Case linieModificata.Sursa
                            Case "D", "R", "L", "", "G", "SCC", "SF"
                                e.ProposedValue = False
                            Case Else
                                Dim _linii() As DataRow
                                _linii = _dtCorpDeviz.Select(sqlSelectLinie)
                                For i As Integer = 0 To _linii.Length - 1
                                    Dim rtw As dsDeviz.corpDevizRow = _linii(i)
                                    _modificareAlteLiniiCorpDeviz = True
                                    Try
                                        rtw("Xpn_" & CStr(linieModificata.Nivel - 1)) = Optim.getBoolValue(e.ProposedValue)
                                    Finally
                                        _modificareAlteLiniiCorpDeviz = False
                                    End Try
                                Next
                                utilEdDev.ModificareExpandareGrupResursa(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, Optim.getBoolValue(e.ProposedValue))
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare afisare reteta in tabel")

                    ' Footnote edits follow the alternative-name pattern, without the
                    ' direct-article copy. SCC and SF lines are reset to an empty string.
                    Case _dtCorpDeviz.NotaSubsolColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        If IsNothing(e.ProposedValue) Or linieModificata.Sursa = "SCC" Or linieModificata.Sursa = "SF" Then e.ProposedValue = ""

                        Select Case linieModificata.Tip
                            Case 0
                                utilEdDev.ModificareNotaSubsolGrupResursa(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue.ToString)
                            Case Else
                                Dim _linii() As DataRow
                                _linii = _dtCorpDeviz.Select("Tip<>0 AND codResursa=" & CStr(linieModificata.codResursa))
                                For i As Integer = 0 To _linii.Length - 1
                                    Dim rtw As dsDeviz.corpDevizRow = _linii(i)
                                    _modificareAlteLiniiCorpDeviz = True
                                    Try
                                        rtw.NotaSubsol = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    Finally
                                        _modificareAlteLiniiCorpDeviz = False
                                    End Try
                                Next
                                utilEdDev.ModificareNotaSubsolResursaReteta(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, e.ProposedValue.ToString)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare nota de subsol in tabel")

                    ' Internal-remark edits work the same way as footnotes: the group record for
                    ' Tip 0, or every non-group line with the resource code.
                    Case _dtCorpDeviz.ObservatiiInterneColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        If IsNothing(e.ProposedValue) Or linieModificata.Sursa = "SCC" Or linieModificata.Sursa = "SF" Then e.ProposedValue = ""

                        Select Case linieModificata.Tip
                            Case 0
                                utilEdDev.ModificareObservatiiInterneGrupResursa(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue.ToString)
                            Case Else
                                Dim _linii() As DataRow
                                _linii = _dtCorpDeviz.Select("Tip<>0 AND codResursa=" & CStr(linieModificata.codResursa))
                                For i As Integer = 0 To _linii.Length - 1
                                    Dim rtw As dsDeviz.corpDevizRow = _linii(i)
                                    _modificareAlteLiniiCorpDeviz = True
                                    Try
                                        rtw.ObservatiiInterne = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    Finally
                                        _modificareAlteLiniiCorpDeviz = False
                                    End Try
                                Next
                                utilEdDev.ModificareObservatiiInterneResursaReteta(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, e.ProposedValue.ToString)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare observatii interne in tabel")

                    ' Symbol edits follow the alternative-name pattern, including the
                    ' direct-article copy. SCC and SF lines are reset to an empty string.
                    Case _dtCorpDeviz.SimbolColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        If IsNothing(e.ProposedValue) Or linieModificata.Sursa = "SCC" Or linieModificata.Sursa = "SF" Then e.ProposedValue = ""

                        Select Case linieModificata.Tip
                            Case 0
                                utilEdDev.ModificareSimbolGrupResursa(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue.ToString)

                                If linieModificata.Sursa = "D" Then
                                    ' acces articol direct de la resursa
                                    Dim _linii() As DataRow
                                    sqlSelectLinie = getConditieSelect_Resursa_Din_ArticolDirect(linieModificata)
                                    _linii = _dtCorpDeviz.Select(sqlSelectLinie)
                                    If _linii.Length > 0 Then
                                        Dim rtw As dsDeviz.corpDevizRow = _linii(0)
                                        If rtw.Simbol <> utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True) Then rtw.Simbol = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    End If
                                End If
                            Case Else
                                Dim _linii() As DataRow
                                _linii = _dtCorpDeviz.Select("TIp<>0 AND codResursa=" & CStr(linieModificata.codResursa))
                                For i As Integer = 0 To _linii.Length - 1
                                    Dim rtw As dsDeviz.corpDevizRow = _linii(i)
                                    _modificareAlteLiniiCorpDeviz = True
                                    Try
                                        rtw.Simbol = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    Finally
                                        _modificareAlteLiniiCorpDeviz = False
                                    End Try
                                    ' acces articol direct de la resursa
                                    sqlSelectLinie = getConditieSelect_ArticolDirect_Din_Resursa(rtw)
                                    Dim _liniiArticolDirect() As DataRow
                                    _liniiArticolDirect = _dtCorpDeviz.Select(sqlSelectLinie)
                                    If _liniiArticolDirect.Length > 0 Then
                                        Dim rtwArticolDirect As dsDeviz.corpDevizRow = _liniiArticolDirect(0)
                                        If rtwArticolDirect.Simbol <> utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True) Then rtwArticolDirect.Simbol = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    End If
                                Next

                                utilEdDev.ModificareSimbolResursaReteta(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, e.ProposedValue.ToString)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare simbol resursa in tabel")

                    ' Name edits follow the same pattern. Only Nothing is reset; the SCC and SF
                    ' lines keep the proposed name.
                    Case _dtCorpDeviz.DenumireColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        If IsNothing(e.ProposedValue) Then e.ProposedValue = ""

                        Select Case linieModificata.Tip
                            Case 0
                                utilEdDev.ModificareDenumireGrupResursa(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue.ToString)

                                If linieModificata.Sursa = "D" Then
                                    ' acces articol direct de la resursa
                                    Dim _linii() As DataRow
                                    sqlSelectLinie = getConditieSelect_Resursa_Din_ArticolDirect(linieModificata)
                                    _linii = _dtCorpDeviz.Select(sqlSelectLinie)
                                    If _linii.Length > 0 Then
                                        Dim rtw As dsDeviz.corpDevizRow = _linii(0)
                                        If rtw.Denumire <> utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True) Then rtw.Denumire = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    End If
                                End If
                            Case Else
                                Dim _linii() As DataRow
                                _linii = _dtCorpDeviz.Select("TIp<>0 AND codResursa=" & CStr(linieModificata.codResursa))
                                For i As Integer = 0 To _linii.Length - 1
                                    Dim rtw As dsDeviz.corpDevizRow = _linii(i)
                                    _modificareAlteLiniiCorpDeviz = True
                                    Try
                                        rtw.Denumire = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    Finally
                                        _modificareAlteLiniiCorpDeviz = False
                                    End Try
                                    ' acces articol direct de la resursa
                                    sqlSelectLinie = getConditieSelect_ArticolDirect_Din_Resursa(rtw)
                                    Dim _liniiArticolDirect() As DataRow
                                    _liniiArticolDirect = _dtCorpDeviz.Select(sqlSelectLinie)
                                    If _liniiArticolDirect.Length > 0 Then
                                        Dim rtwArticolDirect As dsDeviz.corpDevizRow = _liniiArticolDirect(0)
                                        If rtwArticolDirect.Denumire <> utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True) Then rtwArticolDirect.Denumire = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    End If
                                Next
                                utilEdDev.ModificareDenumireResursaReteta(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, e.ProposedValue.ToString)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare denumire resursa in tabel")

                    ' Unit-of-measure edits follow the symbol pattern, including the reset for SCC
                    ' and SF and the direct-article copy.
                    Case _dtCorpDeviz.UMColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        If IsNothing(e.ProposedValue) Or linieModificata.Sursa = "SCC" Or linieModificata.Sursa = "SF" Then e.ProposedValue = ""

                        Select Case linieModificata.Tip
                            Case 0
                                utilEdDev.ModificareUMGrupResursa(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue.ToString)

                                If linieModificata.Sursa = "D" Then
                                    ' acces articol direct de la resursa
                                    Dim _linii() As DataRow
                                    sqlSelectLinie = getConditieSelect_Resursa_Din_ArticolDirect(linieModificata)
                                    _linii = _dtCorpDeviz.Select(sqlSelectLinie)
                                    If _linii.Length > 0 Then
                                        Dim rtw As dsDeviz.corpDevizRow = _linii(0)
                                        If rtw.UM <> utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True) Then rtw.UM = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    End If
                                End If

                            Case Else
                                Dim _linii() As DataRow
                                _linii = _dtCorpDeviz.Select("TIp<>0 AND codResursa=" & CStr(linieModificata.codResursa))
                                For i As Integer = 0 To _linii.Length - 1
                                    Dim rtw As dsDeviz.corpDevizRow = _linii(i)
                                    _modificareAlteLiniiCorpDeviz = True
                                    Try
                                        rtw.UM = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    Finally
                                        _modificareAlteLiniiCorpDeviz = False
                                    End Try

                                    ' acces articol direct de la resursa
                                    sqlSelectLinie = getConditieSelect_ArticolDirect_Din_Resursa(rtw)
                                    Dim _liniiArticolDirect() As DataRow
                                    _liniiArticolDirect = _dtCorpDeviz.Select(sqlSelectLinie)
                                    If _liniiArticolDirect.Length > 0 Then
                                        Dim rtwArticolDirect As dsDeviz.corpDevizRow = _liniiArticolDirect(0)
                                        If rtwArticolDirect.UM <> utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True) Then rtwArticolDirect.UM = utilDB.OptimizareStrForSql(e.ProposedValue.ToString, True)
                                    End If
                                Next
                                utilEdDev.ModificareUMResursaReteta(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, e.ProposedValue.ToString)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare unitate de masura resursa in tabel")

                    ' The position is written only for first-level lines, and only when the text
                    ' actually changes. It is copied, under the guard flag, to every line whose
                    ' CR_0 is this code with the same deviz and Poz_0, SCC lines included. The
                    ' save flag and the undo point are set even when nothing was written.
                    Case _dtCorpDeviz.Poz_SFColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        If IsNothing(e.ProposedValue) Then e.ProposedValue = ""
                        If linieModificata.Nivel = 1 AndAlso linieModificata("Poz_SF").ToString <> e.ProposedValue.ToString Then
                            utilEdDev.ModificarePoz_SF_GrupResursa(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue.ToString)
                            sqlSelectLinie = "CR_0=" & CStr(linieModificata.codResursa) & " AND codDeviz=" & _codDeviz & " AND Poz_0=" & CStr(linieModificata.Poz_0)
                            Dim _linii() As DataRow
                            _linii = _dtCorpDeviz.Select(sqlSelectLinie)
                            For i As Integer = 0 To _linii.Length - 1
                                Dim rtw As dsDeviz.corpDevizRow = _linii(i)
                                _modificareAlteLiniiCorpDeviz = True
                                Try
                                    rtw.Poz_SF = e.ProposedValue.ToString
                                Finally
                                    _modificareAlteLiniiCorpDeviz = False
                                End Try
                            Next
                        End If
                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare pozitie resursa in tabel")

                    Case _dtCorpDeviz.PastreazaPozitiaColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        ' PastreazaPozitia reaches the database only for Nivel 1 lines, yet the
                        ' save flag is set for every level.
                        If linieModificata.Nivel = 1 Then utilEdDev.ModificarePastreazaPozitiaGrupResursa(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, Optim.getBoolValue(e.ProposedValue))
                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare aceeasi pozitie in tabel")

                    ' Point count, transport price, transport index (IdxDB7) and point value are
                    ' written only for Tip 0. Other lines still mark the document as needing a
                    ' save.
                    Case _dtCorpDeviz.NumarPuncteColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        If IsDBNull(e.ProposedValue) Or linieModificata.Sursa = "SCC" Or linieModificata.Sursa = "SF" Then e.ProposedValue = 0

                        Select Case linieModificata.Tip
                            Case 0
                                utilEdDev.ModificareNumarPuncteGrupResursa(cmDeviz, 0, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare numar puncte in tabel")

                    Case _dtCorpDeviz.PretUnitarTransportSantierGrupResursaColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        If IsDBNull(e.ProposedValue) Or linieModificata.Sursa = "SCC" Or linieModificata.Sursa = "SF" Then e.ProposedValue = 0

                        Select Case linieModificata.Tip
                            Case 0
                                ' Of these four group calls, only the transport price passes
                                ' _codDecont; the other three pass 0.
                                utilEdDev.ModificarePretTransportSantierGrupResursa(cmDeviz, _codDecont, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare pret transport santier in tabel")

                    ' IdxDB7 is not part of the index 1 to 4 group above. Its null, SCC and SF
                    ' values become 0 instead of DBNull, and nothing is copied to other lines.
                    Case _dtCorpDeviz.IdxDB7Column.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        If IsDBNull(e.ProposedValue) Or linieModificata.Sursa = "SCC" Or linieModificata.Sursa = "SF" Then e.ProposedValue = 0

                        Select Case linieModificata.Tip
                            Case 0
                                utilEdDev.ModificareIndexTransportSantierGrupResursa(cmDeviz, 0, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare pret transport santier in tabel")

                    Case _dtCorpDeviz.ValoarePunctColumn.ColumnName
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then SetCurrentRowLiniiSelectateGridPunctUndo()

                        ' No null check runs here, so e.ProposedValue goes to the helper exactly
                        ' as proposed.
                        Select Case linieModificata.Tip
                            Case 0
                                utilEdDev.ModificareValoarePunctGrupResursa(cmDeviz, 0, _codDeviz, linieModificata.codResursa, linieModificata.Poz_0, e.ProposedValue)
                        End Select

                        SetSaveRequired = True
                        If Not _ColumnChanging_dtCorpDeviz_modificareExternaGrid Then addUndoPoint("Editare valoare punct in tabel")

                    ' Every column without a case of its own ends here, including the per-level
                    ' columns written by the branches above. The edit is ended and the handler
                    ' returns without a database write, save flag or undo point.
                    Case Else
                        e.Row.EndEdit()
                        connDeviz.Close()
                        Exit Sub
                End Select
            Finally
                ' The connection is closed on every path, including the early return after a
                ' cancelled realized quantity. An exception from a helper still propagates to the
                ' code that set the cell.
                connDeviz.Close()
            End Try

            ' Reached only after a handled column finishes. The cancel branch and Case Else return
            ' before this point.
            e.Row.EndEdit()
        End If
    End Sub

#End Region

End Class
