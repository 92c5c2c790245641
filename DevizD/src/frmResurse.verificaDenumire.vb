' Handles the resources form's tree display menu, guards and styles grid cell editing, filters
' numeric key presses and checks that names and codes are unique. The display menu click keeps at
' least one label part checked and encodes the checked parts as a digit string for each resource
' kind. It then rebuilds the tree and reselects the previous node. Cell editing is guarded in
' CellBeginEdit by a key column lookup, a permission check and a redirect to price entry, while
' EditingControlShowing and CellLeave attach and detach the same key filter used by tbCur. The
' verifica functions build SQL conditions and map the answers of Validare.isUnic or isDecimal to a
' Boolean, and Option Compare Text makes = and <> string comparisons here ignore case.
Option Compare Text

Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

    'reprezinta coloana din dg la care se afiseaza moneda 

    Private Sub tsmiAfisareDen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAfisareDen.Click
        ' Each branch handles one resource kind, chosen by the selected node's type from
        ' treeResurse.GetTipNod; a node type outside every listed group changes nothing but still
        ' reaches the reselection at the end.
        If Me.treeResurse.GetTipNod = 5 OrElse Me.treeResurse.GetTipNod = 51 Then
            'utilaje
            If Me.tsmiAfisareDen.Checked = True Then
                ' Den may only be unchecked while CAEN is also checked, so at least one label part
                ' stays on and tipAfisareUtilaj below is never left empty; a checked Den with
                ' nothing else checked stays checked.
                If Me.tsmiAfisareCAEN.Checked = True Then
                    Me.tsmiAfisareDen.Checked = False
                End If
            Else
                ' Clicking an unchecked Den always turns it on.
                Me.tsmiAfisareDen.Checked = True
            End If
            ' The tree table is emptied and the tree rebuilt before the new display code is built
            ' and the child nodes are reloaded with it.
            Me._tblTreeResurse.Clear()
            Me.fillTree()
            ' The code is rebuilt from scratch each time, one digit per checked part in fixed
            ' order: CAEN and Den checked gives "12", only Den gives "2".
            Me.tipAfisareUtilaj = String.Empty
            If Me.tsmiAfisareCAEN.Checked = True Then
                Me.tipAfisareUtilaj = "1"
            End If
            If Me.tsmiAfisareDen.Checked = True Then
                Me.tipAfisareUtilaj &= "2"
            End If

            ' Children are reloaded with the current machine sort setting; this menu item does not
            ' change sorting.
            Me.addTreeCopiiUtilaje(tipSortareUtilaj)
        ElseIf Me.treeResurse.GetTipNod = 3 OrElse Me.treeResurse.GetTipNod = 31 OrElse Me.treeResurse.GetTipNod = 311 Then
            'materiale
            If Me.tsmiAfisareDen.Checked = True Then
                ' For materials, Den can be dropped if either CAEN or Cheie remains checked.
                If Me.tsmiAfisareCAEN.Checked = True OrElse Me.tsmiAfisareCheie.Checked = True Then
                    Me.tsmiAfisareDen.Checked = False
                End If
            Else
                Me.tsmiAfisareDen.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            Me.fillTree()
            ' Three parts give up to three digits in order: CAEN, Cheie and Den all checked give
            ' "123", while Cheie alone gives "2".
            Me.tipAfisareMateriale = String.Empty
            If Me.tsmiAfisareCAEN.Checked = True Then
                Me.tipAfisareMateriale = "1"
            End If
            If Me.tsmiAfisareCheie.Checked = True Then
                Me.tipAfisareMateriale &= "2"
            End If
            If Me.tsmiAfisareDen.Checked = True Then
                Me.tipAfisareMateriale &= "3"
            End If
            Me.addTreeCopiiMateriale(tipSortareMateriale)
        ElseIf Me.treeResurse.GetTipNod = 9 OrElse Me.treeResurse.GetTipNod = 91 OrElse Me.treeResurse.GetTipNod = 911 OrElse Me.treeResurse.GetTipNod = 9111 Then
            'materiale oferta - clasificare CAEN
            If Me.tsmiAfisareDen.Checked = True Then
                ' Same rule as for materials, and the code is written to the same
                ' tipAfisareMateriale field; only the child loader and its sort field differ.
                If Me.tsmiAfisareCAEN.Checked = True OrElse Me.tsmiAfisareCheie.Checked = True Then
                    Me.tsmiAfisareDen.Checked = False
                End If
            Else
                Me.tsmiAfisareDen.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            Me.fillTree()
            Me.tipAfisareMateriale = String.Empty
            If Me.tsmiAfisareCAEN.Checked = True Then
                Me.tipAfisareMateriale = "1"
            End If
            If Me.tsmiAfisareCheie.Checked = True Then
                Me.tipAfisareMateriale &= "2"
            End If
            If Me.tsmiAfisareDen.Checked = True Then
                Me.tipAfisareMateriale &= "3"
            End If
            ' Offer materials reload with tipSortareMatOferta, their own sort field.
            Me.addTreeCopiiMatOfertaCAEN(Me.tipSortareMatOferta)
        ElseIf Me.treeResurse.GetTipNod = 4 OrElse Me.treeResurse.GetTipNod = 41 OrElse Me.treeResurse.GetTipNod = 411 Then
            'manopera
            If Me.tsmiAfisareDen.Checked = True Then
                If Me.tsmiAfisareCAEN.Checked = True Then
                    Me.tsmiAfisareDen.Checked = False
                End If
            Else
                Me.tsmiAfisareDen.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            Me.fillTree()
            ' Labour uses the two-part scheme: "1" for CAEN, "2" for Den, combined as "12".
            Me.tipAfisareManopera = String.Empty
            If Me.tsmiAfisareCAEN.Checked = True Then
                Me.tipAfisareManopera = "1"
            End If
            If Me.tsmiAfisareDen.Checked = True Then
                Me.tipAfisareManopera &= "2"
            End If
            Me.addTreeCopiiManopera(tipSortareManopera)
        ElseIf Me.treeResurse.GetTipNod = 2 OrElse Me.treeResurse.GetTipNod = 21 Then
            'liste anexa materiale
            If Me.tsmiAfisareDen.Checked = True Then
                ' The annex lists for materials, machines and articles each keep their own display
                ' field but follow the same two-part CAEN/Den rule.
                If Me.tsmiAfisareCAEN.Checked = True Then
                    Me.tsmiAfisareDen.Checked = False
                End If
            Else
                Me.tsmiAfisareDen.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            Me.fillTree()
            Me.tipAfisareListaMat = String.Empty
            If Me.tsmiAfisareCAEN.Checked = True Then
                Me.tipAfisareListaMat = "1"
            End If
            If Me.tsmiAfisareDen.Checked = True Then
                Me.tipAfisareListaMat &= "2"
            End If

            Me.addTreeCopiiListeAnexeMateriale(tipSortareListeMat)
        ElseIf Me.treeResurse.GetTipNod = 8 OrElse Me.treeResurse.GetTipNod = 81 Then
            'liste anexa utilaje
            If Me.tsmiAfisareDen.Checked = True Then
                If Me.tsmiAfisareCAEN.Checked = True Then
                    Me.tsmiAfisareDen.Checked = False
                End If
            Else
                Me.tsmiAfisareDen.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            Me.fillTree()
            Me.tipAfisareListaUti = String.Empty
            If Me.tsmiAfisareCAEN.Checked = True Then
                Me.tipAfisareListaUti = "1"
            End If
            If Me.tsmiAfisareDen.Checked = True Then
                Me.tipAfisareListaUti &= "2"
            End If

            Me.addTreeCopiiListeAnexeUtilaje(tipSortareListeUti)
        ElseIf Me.treeResurse.GetTipNod = 20 OrElse Me.treeResurse.GetTipNod = 201 Then
            'liste anexa articole
            If Me.tsmiAfisareDen.Checked = True Then
                If Me.tsmiAfisareCAEN.Checked = True Then
                    Me.tsmiAfisareDen.Checked = False
                End If
            Else
                Me.tsmiAfisareDen.Checked = True
            End If
            Me._tblTreeResurse.Clear()
            Me.fillTree()
            Me.tipAfisareListaArt = String.Empty
            If Me.tsmiAfisareCAEN.Checked = True Then
                Me.tipAfisareListaArt = "1"
            End If
            If Me.tsmiAfisareDen.Checked = True Then
                Me.tipAfisareListaArt &= "2"
            End If

            Me.addTreeCopiiListeAnexeArticole(tipSortareListeArt)
        End If

        ' After the rebuild, the node stored in codNodSelectat is selected again, so the user
        ' stays at the same place in the tree.
        Me.treeResurse.selectNod(codNodSelectat, True)
    End Sub

    Private Sub dgvResurse_CellBeginEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) Handles dgvResurse.CellBeginEdit
        ' The row being edited supplies the key cell read below for the permission check.
        Dim row As DataGridViewRow = Me.dgvResurse.Rows(e.RowIndex)

        Dim colCheie As String
        ' The first key column found in this fixed order decides the resource kind; a grid showing
        ' both codMaterial and codManopera is treated as materials.
        If Me.dgvResurse.Columns.Contains("codMaterial") Then
            'materiale
            colCheie = "codMaterial"
        ElseIf Me.dgvResurse.Columns.Contains("codMaterialOferta") Then
            'materiale oferta
            colCheie = "codMaterialOferta"
        ElseIf Me.dgvResurse.Columns.Contains("codManopera") Then
            'manopera
            colCheie = "codManopera"
        ElseIf Me.dgvResurse.Columns.Contains("codUtilaj") Then
            'utilaje
            colCheie = "codUtilaj"
        ElseIf Me.dgvResurse.Columns.Contains("codUtilajOferta") Then
            'utilaje 
            colCheie = "codUtilajOferta"
        ElseIf Me.dgvResurse.Columns.Contains("codTransport") Then
            'transporturi
            colCheie = "codTransport"
        ElseIf Me.dgvResurse.Columns.Contains("codAuto") Then
            'parcurile auto
            colCheie = "codAuto"
        ElseIf Me.dgvResurse.Columns.Contains("codEchipament") Then
            'echipamente
            colCheie = "codEchipament"
        Else
            ' With no known key column, the edit fails with an exception whose message lists every
            ' column name; columns A and B build ", A, B" before the leading separator is handed
            ' to Optim.stergeVirgulaInitiala.
            Dim coloane As String = String.Empty
            For Each c As DataGridViewColumn In Me.dgvResurse.Columns
                coloane &= ", " & c.Name
            Next c
            Optim.stergeVirgulaInitiala(coloane)
            Throw New Exception("Care este cheia primara dintre urmatoarele: " & vbCrLf & coloane & "?")
        End If

        ' Users without the right to edit republican norms cannot start editing a row whose key,
        ' converted by Optim.getLongValue, is reported by esteResursaRepublicana; the edit is
        ' cancelled after the message.
        If Utilizatori.PermiteEditareaNormelorRepublicane = False Then
            If frmRetetaArticol.Resursa.esteResursaRepublicana(Optim.getLongValue(row.Cells(colCheie).Value)) Then
                MessageBox.Show("Drepturile dumneavoastra de acces nu permit editarea acestei resurse!", "Atentie", MessageBoxButtons.OK, MessageBoxIcon.Information)
                e.Cancel = True
                Exit Sub
            End If
        End If

        ' A row with an empty Data value has no price record yet, so editing Pret or the currency
        ' column is cancelled and adaugarePret runs instead; other columns of that row edit
        ' normally.
        If Me.dgvResurse.Columns.Contains("Data") Then
            If IsDBNull(Me.dgvResurse.Rows(e.RowIndex).Cells("Data").Value) Then
                Select Case Me.dgvResurse.Columns(e.ColumnIndex).Name
                    Case "Pret", _denumireColoanaMoneda
                        e.Cancel = True
                        Me.adaugarePret()
                        Exit Sub
                End Select
            End If
        End If

        ' A new style object replaces the cell's own style, so only the edited cell gets the
        ' editable background color.
        Dim dgvStil As New DataGridViewCellStyle
        dgvStil.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
        Me.dgvResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Style = dgvStil
    End Sub

    Private Sub dgvResurse_CellLeave(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvResurse.CellLeave
        'inseamna ca celula a iesit din modul de editare
        If Me.dgvResurse.EditingControl IsNot Nothing Then
            ' The filter is detached on leaving the cell; a newly built delegate removes the one
            ' added earlier because delegates to the same method on the same instance compare
            ' equal.
            RemoveHandler Me.dgvResurse.EditingControl.KeyPress, New KeyPressEventHandler(AddressOf tbCur_KeyPress)
        End If
    End Sub

    Private Sub dgvResurse_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvResurse.CellEndEdit
        'pentru pretul meu oriunde apare acelasi cod sa se updateze si denumirea

        If Me.dgvResurse.Columns(e.ColumnIndex).DataPropertyName = "Denumire" Then
            ' The copy runs only when dgvPreturi is bound and its DataTable has a Denumire column;
            ' a DataSource that is not a DataTable would make the cast throw.
            If Not IsNothing(Me.dgvPreturi.DataSource) Then
                If CType(Me.dgvPreturi.DataSource, DataTable).Columns.Contains("Denumire") Then
                    Dim denumire As String = Me.dgvResurse.Rows(e.RowIndex).Cells(e.ColumnIndex).Value.ToString
                    ' Select() without a filter returns all rows, so every price row takes the new
                    ' name typed in dgvResurse.
                    For Each r As DataRow In CType(Me.dgvPreturi.DataSource, DataTable).Select()
                        r("Denumire") = denumire
                    Next r
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The sender is cast to TextBox, so the filter fits tbCur and grid text editing controls,
    ''' which derive from TextBox.
    ''' </summary>
    Private Sub tbCur_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tbCur.KeyPress
        '12.04.2011 - Adaugat verificarile pentru pret... este gresit sa se verifice Denumire pentru pret nr. de zecimale etc


        If System.Threading.Thread.CurrentThread.CurrentCulture.Name.Equals("ro-RO") Then
            ' Control keys such as Backspace and any character Char.IsNumber accepts pass through
            ' untouched.
            If (Char.IsControl(e.KeyChar) = False AndAlso Char.IsNumber(e.KeyChar) = False) Then
                If CStr(e.KeyChar) = "," Then
                    ' The separator is allowed once: with "12,5" already in the box a second comma
                    ' is blocked, and the check looks at the whole text.
                    If CType(sender, TextBox).Text.Contains(",") Then
                        MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        e.Handled = True
                    End If
                Else
                    ' Setting Handled discards the key, so any other character never reaches the
                    ' text.
                    MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si ',')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Handled = True
                End If
            End If
        Else
            If (Char.IsControl(e.KeyChar) = False AndAlso Char.IsNumber(e.KeyChar) = False) Then
                If CStr(e.KeyChar) = "." Then
                    If CType(sender, TextBox).Text.Contains(".") Then
                        MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si '.')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                        e.Handled = True
                    End If
                Else
                    MessageBox.Show("Caracter invalid. (Caractere acceptate: 0-9 si '.')", "Atentie!", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    e.Handled = True
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' The column is read from the first selected cell, so the filter is attached only while a
    ''' Greutate cell is being edited.
    ''' </summary>
    Private Sub dgvResurse_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dgvResurse.EditingControlShowing
        'se va edita greutatea
        If CType(sender, DataGridView).Columns(CType(sender, DataGridView).SelectedCells.Item(0).ColumnIndex).Name.Equals("Greutate") Then
            ' Removing before adding keeps the handler attached once, even if this event fires
            ' again for the same editing control.
            RemoveHandler Me.dgvResurse.EditingControl.KeyPress, New KeyPressEventHandler(AddressOf tbCur_KeyPress)
            AddHandler Me.dgvResurse.EditingControl.KeyPress, New KeyPressEventHandler(AddressOf tbCur_KeyPress)
        End If

    End Sub

    Private Function verificaDenumireMaterialTehnologic(ByVal denumire As String) As Boolean
        ' Material names are compared exactly, with the value escaped by
        ' utilDB.OptimizareStrForSql, and no record is excluded, so any row already carrying the
        ' name gives False.
        Select Case Validare.isUnic(denumire, "MaterialTehnologic", "Denumire = '" & utilDB.OptimizareStrForSql(denumire, True) & "'")
            Case Validare.RaspunsUnicitate.MaiMultElemCuAceeasiValoare, _
                  Validare.RaspunsUnicitate.AltaInregistrareCuAceeasiValoare, _
                  Validare.RaspunsUnicitate.AceeasiInregistrare
                Return False
            Case Validare.RaspunsUnicitate.EroareLaInterogareaBazeiDeDate
                Return False
            ' Only NimicGasit allows the name; any answer not listed falls off the end and returns
            ' the Boolean default, False.
            Case Validare.RaspunsUnicitate.NimicGasit
                Return True
        End Select
    End Function

    Private Function verificaDenumireMatOf(ByVal denumire As String) As Boolean
        ' Same exact-match check against MaterialOferta.
        Select Case Validare.isUnic(denumire, "MaterialOferta", "Denumire = '" & utilDB.OptimizareStrForSql(denumire, True) & "'")
            Case Validare.RaspunsUnicitate.MaiMultElemCuAceeasiValoare, _
                  Validare.RaspunsUnicitate.AltaInregistrareCuAceeasiValoare, _
                  Validare.RaspunsUnicitate.AceeasiInregistrare
                Return False
            Case Validare.RaspunsUnicitate.EroareLaInterogareaBazeiDeDate
                Return False
            Case Validare.RaspunsUnicitate.NimicGasit
                Return True
        End Select
    End Function
    Private Function verificaDenumireUtOf(ByVal denumire As String) As Boolean
        ' Same exact-match check against UtilajOferta.
        Select Case Validare.isUnic(denumire, "UtilajOferta", "Denumire = '" & utilDB.OptimizareStrForSql(denumire, True) & "'")
            Case Validare.RaspunsUnicitate.MaiMultElemCuAceeasiValoare, _
                  Validare.RaspunsUnicitate.AltaInregistrareCuAceeasiValoare, _
                  Validare.RaspunsUnicitate.AceeasiInregistrare
                Return False
            Case Validare.RaspunsUnicitate.EroareLaInterogareaBazeiDeDate
                Return False
            Case Validare.RaspunsUnicitate.NimicGasit
                Return True
        End Select
    End Function

    Private Function verificaDenumireEchipament(ByVal denumire As String, ByVal _codResursa As Long) As Boolean
        ' Lowering both sides makes the match ignore case, so "Pompa" and "POMPA" collide.
        Dim conditieUnic As String = "LOWER(Denumire) = '" & _
                  utilDB.OptimizareStrForSql(denumire.ToLower(), True) & _
                  "'"

        ' A code other than -1 excludes that record, so saving record 42 under its own name adds "
        ' AND codEquipament<>42" to the condition and the record does not count itself.
        If _codResursa <> -1 Then
            conditieUnic &= " AND codEchipament<>" & _codResursa
        End If

        ' A database query error counts as a failure, as in the other name checks.
        Select Case Validare.isUnic(denumire, "Echipamente", conditieUnic)
            Case Validare.RaspunsUnicitate.NimicGasit
                Return True
            Case Validare.RaspunsUnicitate.MaiMultElemCuAceeasiValoare, _
                 Validare.RaspunsUnicitate.AltaInregistrareCuAceeasiValoare, _
                 Validare.RaspunsUnicitate.AceeasiInregistrare
                Return False
            Case Validare.RaspunsUnicitate.EroareLaInterogareaBazeiDeDate
                Return False
        End Select
    End Function

    Private Function verificaDenumireManopera(ByVal denumire As String, ByVal _codResursa As Long) As Boolean
        ' Same scheme as the equipment check, on the Manopera table keyed by codManopera.
        Dim conditieUnic As String = "LOWER(Denumire)='" & _
            utilDB.OptimizareStrForSql(denumire.ToLower(), True) & _
            "'"

        If _codResursa <> -1 Then
            conditieUnic &= " AND codManopera<>" & _codResursa
        End If

        Select Case Validare.isUnic(denumire, "Manopera", conditieUnic)
            Case Validare.RaspunsUnicitate.MaiMultElemCuAceeasiValoare, _
                  Validare.RaspunsUnicitate.AltaInregistrareCuAceeasiValoare, _
                  Validare.RaspunsUnicitate.AceeasiInregistrare
                Return False
            Case Validare.RaspunsUnicitate.EroareLaInterogareaBazeiDeDate
                Return False
            Case Validare.RaspunsUnicitate.NimicGasit
                Return True
        End Select
    End Function

    Private Function verificaDenumireTransport(ByVal denumire As String, ByVal _codResursa As Long) As Boolean
        ' Unlike the other checks that take a code, no LOWER is applied here, so case handling is
        ' left to the database comparison.
        Dim conditieUnic As String = "Denumire='" & _
                  utilDB.OptimizareStrForSql(denumire, True) & _
                  "'"

        If _codResursa <> -1 Then
            conditieUnic &= " AND codTransport <> " & _codResursa
        End If

        Select Case Validare.isUnic(denumire, "Transport", conditieUnic)
            Case Validare.RaspunsUnicitate.MaiMultElemCuAceeasiValoare, _
                  Validare.RaspunsUnicitate.AltaInregistrareCuAceeasiValoare, _
                  Validare.RaspunsUnicitate.AceeasiInregistrare
                Return False
            Case Validare.RaspunsUnicitate.EroareLaInterogareaBazeiDeDate
                Return False
            Case Validare.RaspunsUnicitate.NimicGasit
                Return True
        End Select
    End Function

    Private Function verificaDenumireMijlocDeTransport(ByVal denumire As String, ByVal _codResursa As Long) As Boolean
        Dim conditieUnic As String = "LOWER(Denumire)='" & _
                  utilDB.OptimizareStrForSql(denumire.ToLower(), True) & _
                  "'"

        If _codResursa <> -1 Then
            conditieUnic &= " AND codAuto<>" & _codResursa
        End If

        Select Case Validare.isUnic(denumire, "ParcAuto", conditieUnic)
            ' Every answer other than NimicGasit is grouped into one case here, with the same
            ' outcome as in the other checks.
            Case Validare.RaspunsUnicitate.AceeasiInregistrare, _
                   Validare.RaspunsUnicitate.MaiMultElemCuAceeasiValoare, _
                   Validare.RaspunsUnicitate.EroareLaInterogareaBazeiDeDate, _
                   Validare.RaspunsUnicitate.AltaInregistrareCuAceeasiValoare
                Return False
            Case Validare.RaspunsUnicitate.NimicGasit
                Return True
        End Select
    End Function

    Private Function verificaDenumireUtilaj(ByVal denumire As String, ByVal _codResursa As Long) As Boolean
        ' Same case-insensitive scheme on Utilaj, excluding the record by codUtilaj.
        Dim conditieUnic As String = "LOWER(Denumire)='" & _
            utilDB.OptimizareStrForSql(denumire.ToLower(), True) & _
            "'"

        If _codResursa <> -1 Then
            conditieUnic &= " AND codUtilaj<>" & _codResursa
        End If

        Select Case Validare.isUnic(denumire, "Utilaj", conditieUnic)
            Case Validare.RaspunsUnicitate.NimicGasit
                Return True
            Case Validare.RaspunsUnicitate.MaiMultElemCuAceeasiValoare, _
                  Validare.RaspunsUnicitate.AltaInregistrareCuAceeasiValoare, _
                  Validare.RaspunsUnicitate.AceeasiInregistrare
                Return False
            Case Validare.RaspunsUnicitate.EroareLaInterogareaBazeiDeDate
                Return False
        End Select
    End Function

    Private Function verificaDecimal(ByVal valoare As String, ByVal permitNull As Boolean) As Boolean
        ' An empty result from isDecimal returns permitNull, so a blank optional field passes
        ' while a blank required field fails; a blank-only string, repeated separators or repeated
        ' signs always fail.
        Select Case Validare.isDecimal(valoare)
            Case Validare.RaspunsNumeric.nimicgasit
                Return permitNull
            Case Validare.RaspunsNumeric.reusit
                Return True
            Case Validare.RaspunsNumeric.siruldeblanck
                Return False
            Case Validare.RaspunsNumeric.maimultovirguledezcimale, _
                  Validare.RaspunsNumeric.maimultsemnedezcimale
                Return False
        End Select
    End Function

    Private Function verificaCodEx(ByVal codEx As String, ByVal _codResursa As Long) As Boolean
        ' An empty code after escaping skips the query and is accepted, so codEx is optional.
        If utilDB.OptimizareStrForSql(codEx, True) <> "" Then
            Dim conditieUnic As String = "codEx='" & _
                              utilDB.OptimizareStrForSql(codEx, True) & _
                              "'"

            If _codResursa <> -1 Then
                ' The exclusion uses codManopera, which ties this check to labour rows in the
                ' Manopera table.
                conditieUnic &= " AND codManopera<>" & _codResursa
            End If

            Select Case Validare.isUnic(" ", "Manopera", conditieUnic)
                Case Validare.RaspunsUnicitate.NimicGasit
                Case Validare.RaspunsUnicitate.EroareLaInterogareaBazeiDeDate, _
                                Validare.RaspunsUnicitate.AceeasiInregistrare
                    Return False
            End Select
        End If
        Return True
    End Function

    Private Sub initializareColoaneMatEditabile()
        ' Names are added in this order; _denumireColoanaMoneda is read at call time, so it must
        ' already hold the currency column name.
        Me._coloaneMaterialEditabile.Add("codEx")
        Me._coloaneMaterialEditabile.Add("Denumire")
        Me._coloaneMaterialEditabile.Add("Greutate")
        Me._coloaneMaterialEditabile.Add("Fraht")
        Me._coloaneMaterialEditabile.Add(_denumireColoanaMoneda)
        Me._coloaneMaterialEditabile.Add("PretulMeu")
        Me._coloaneMaterialEditabile.Add("MonedaPretulMeu")
        Me._coloaneMaterialEditabile.Add("Vagonabil")
        Me._coloaneMaterialEditabile.Add("IndexPret_DC")
        Me._coloaneMaterialEditabile.Add("WebSite_DC")
        Me._coloaneMaterialEditabile.Add("Validat")
        Me._coloaneMaterialEditabile.Add("Grupa_DC")
        Me._coloaneMaterialEditabile.Add("Obs_DC")
    End Sub
End Class
