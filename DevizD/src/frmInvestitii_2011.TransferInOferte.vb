' Copies an investment structure from one module window (Antemasuratori, Oferte or Contracte) into
' another by handing a clsPasteStructura to the bgwPaste background worker, then retypes the
' copied rows in the database. The transfer handlers check locks, ask for a destination node in a
' tree dialog, disable the form and start the worker. The completion handler runs any codes still
' waiting in _coduri_Copy or _coduri_Cut one at a time. Only after the last one does it re-enable
' the form, rewrite TipColectie and Nivel of the Deviz and Structura rows under _codStructuraNou,
' and refresh the destination window. The form fields _tipSursaCopiere and _tipDestinatieLipire
' carry the operation between these steps, so they must be set before transferaInOferte runs. The
' file also opens the report configuration window, collects selected grid rows and hosts two
' recalculation menu handlers.
Imports System.Reflection
Imports System.Data.SqlClient
Imports GarneTo.Utilitare.UtilInv
Imports GarneTo.Utilitare.utilDB

Imports System.Reflection.Emit

Imports GarneTo.Utilitare
Imports GarneTo.Breviar.Investitii
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports GarneTo.DataSourceComponents.DSDateGrid
Imports System.Collections.Generic
Imports GarneTo.Utilitare.UtilGrid
Imports Garneto.Diagnoza
Imports GarneTo.Utilitare.frmWinDocBase

Partial Public Class frmInvestitii_2011

    Inherits System.Windows.Forms.Form

    'Variabila de instanta pentru bgwPaste

#Region "Handlers bgwPaste"
    'Handler pentru terminarea pentru bgwPaste
    Private Sub Handler_bgwPaste_RunWorkerCompleted(ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs)
        ' Runs on the UI thread after each background paste; e.Result is the clsPasteStructura the
        ' worker returned, or Nothing, in which case only the UI restore and the retyping below
        ' run.
        Dim pasteArgs As clsPasteStructura = e.Result

        If pasteArgs IsNot Nothing Then
            ' Pasted codes are processed one per worker run; the finished code is removed before
            ' Count is checked, which is what ends the chain.
            If _coduri_Copy.Contains(pasteArgs.CodCopy) Then
                _coduri_Copy.Remove(pasteArgs.CodCopy)
                ' Value recalculation is skipped for contract destinations and for base-price
                ' copies; any exception is swallowed, e.g. when the new parent is not in
                ' _dtGridStructura, FindBycodNod gives Nothing and reading Nivel throws.
                If _tipDestinatieLipire <> enum_TipFereastraInvestitii.Contracte AndAlso Not _SaCopiatBazeDePret Then
                    'Calculare valoare investitie
                    Try
                        ' Every branch makes the same call, so the recalculation covers Colectie,
                        ' levels above Colectie and below 1000, Obiect and Obiect_Decontari; any
                        ' other parent level gets none.
                        If _dtGridStructura.FindBycodNod(pasteArgs.CodParinte_Nou).Nivel = enum_NivelStructuri.Colectie Then
                            setCalculareInvestitie(_dtGridStructura.FindBycodNod(pasteArgs.CodParinte_Nou).codNod, False, 1)
                        ElseIf _dtGridStructura.FindBycodNod(pasteArgs.CodParinte_Nou).Nivel > enum_NivelStructuri.Colectie AndAlso
                            _dtGridStructura.FindBycodNod(pasteArgs.CodParinte_Nou).Nivel < 1000 Then
                            setCalculareInvestitie(_dtGridStructura.FindBycodNod(pasteArgs.CodParinte_Nou).codNod, False, 1)
                        ElseIf _dtGridStructura.FindBycodNod(pasteArgs.CodParinte_Nou).Nivel = enum_NivelStructuri.Obiect Then
                            setCalculareInvestitie(_dtGridStructura.FindBycodNod(pasteArgs.CodParinte_Nou).codNod, False, 1)
                        ElseIf _dtGridStructura.FindBycodNod(pasteArgs.CodParinte_Nou).Nivel = enum_NivelStructuri.Obiect_Decontari Then
                            setCalculareInvestitie(_dtGridStructura.FindBycodNod(pasteArgs.CodParinte_Nou).codNod, False, 1)
                        End If
                    Catch ex As Exception
                    End Try
                End If

                If Not _SaCopiatBazeDePret Then
                    ' For a cross-module paste the node goes into the destination window's tree
                    ' only if that window is already open; within one module it goes into this
                    ' tree and the current node is reloaded to show resources and operations.
                    If _tipSursaCopiere <> _tipDestinatieLipire Then
                        If isInstanced(_tipDestinatieLipire) Then
                            Dim f As frmInvestitii_2011 = getInstance(_tipDestinatieLipire)
                            f.AddStructuraNouaTree(pasteArgs.CodStructura_Nou, True)
                        End If
                    Else
                        AddStructuraNouaTree(pasteArgs.CodStructura_Nou, True)

                        'adaugare resurse si operatii
                        reincarcareNodCurentTree()
                    End If
                End If


                'global de la coduri nevidat, se reapeleza handlerul pentru urmatorul cod
                If _coduri_Copy.Count > 0 Then
                    ' Starts the paste of the next waiting code and returns, so the UI restore and
                    ' database retyping below run only once, after the last code.
                    ExecutaPasteLaCopyCut(_coduri_Copy(0))
                    Exit Sub
                End If
            End If

            ' Cut codes are chained the same way as copied ones.
            If _coduri_Cut.Contains(pasteArgs.CodCopy) Then
                _coduri_Cut.Remove(pasteArgs.CodCopy)

                If _coduri_Cut.Count > 0 Then
                    ExecutaPasteLaCopyCut(_coduri_Cut.Item(0))
                    Exit Sub
                End If
            End If
        End If

        ' Reverses the progress bar and the control disabling done in transferaInOferte before the
        ' worker started.
        mpbInvestitii.Visible = False
        For Each c As Control In Me.Controls
            c.Enabled = True
        Next

        ' Retypes the copied estimates and their structures to the destination module; the values
        ' written depend only on _tipDestinatieLipire.
        Select Case _tipDestinatieLipire
            Case enum_TipFereastraInvestitii.Antemasuratori
                ' getCoduriDeviz supplies the text placed inside the SQL IN lists; when it is
                ' empty, no Deviz or Structura row is retyped.
                Dim strCoduri As String = getCoduriDeviz(_codStructuraNou.ToString)
                If Not String.IsNullOrEmpty(strCoduri) Then
                    Dim sqlUpdate As String = _
                        "   UPDATE Deviz " & vbCrLf & _
                        "   SET TipColectie = " & _
                        enum_TipFereastraInvestitii.Antemasuratori & vbCrLf & _
                        "   WHERE codDeviz IN (" & strCoduri & ")"
                    executeNonQuery(sqlUpdate)

                    ' Structures are retyped only through their join to Deviz, so a structure with
                    ' no deviz keeps its old TipColectie and Nivel. The structure joined to Deviz is the
                    ' estimate's own node: it keeps the estimate's level (Obiect_Antemasuratori here,
                    ' Deviz in offers and contracts).
                    sqlUpdate = _
                        "   UPDATE Structura " & vbCrLf & _
                        "   SET TipColectie = " & enum_TipFereastraInvestitii.Antemasuratori & vbCrLf & _
                        "       , Nivel = " & enum_NivelStructuri.Obiect_Antemasuratori & vbCrLf & _
                        "   FROM Structura INNER JOIN Deviz ON Structura.codStructura = Deviz.codStructura " & vbCrLf & _
                        "   WHERE Deviz.codDeviz IN (" + strCoduri & ")"
                    executeNonQuery(sqlUpdate)
                End If

                ' Reporting dossiers on the new structure are deleted whenever the copy came from
                ' a module other than Antemasuratori.
                If _tipSursaCopiere <> enum_TipFereastraInvestitii.Antemasuratori Then
                    'Nu face sens sa avem elemente de raportare in antemasuratori
                    Dim sqlDelete = "DELETE FROM DosarRaportare WHERE codStructura=" & _codStructuraNou
                    executeNonQuery(sqlDelete)
                End If

                ' An already open Antemasuratori window is reinitialised only for a cross-module
                ' paste, so it reloads the new data.
                If m_InstanceAntemasuratoare IsNot Nothing Then
                    If _tipSursaCopiere <> _tipDestinatieLipire Then
                        m_InstanceAntemasuratoare = getInstance(enum_TipFereastraInvestitii.Antemasuratori)
                        m_InstanceAntemasuratoare.Init()
                    End If
                End If

            Case enum_TipFereastraInvestitii.Oferte
                Dim strCoduri As String = getCoduriDeviz(_codStructuraNou.ToString)
                If Not String.IsNullOrEmpty(strCoduri) Then
                    Dim sqlUpdate As String = _
                        "   UPDATE Deviz " & vbCrLf & _
                        "   SET TipColectie = " & _
                        enum_TipFereastraInvestitii.Oferte & vbCrLf & _
                        "   WHERE codDeviz IN (" & strCoduri & ")"
                    executeNonQuery(sqlUpdate)

                    ' In offers the estimate's own structure gets level Deviz.
                    sqlUpdate = _
                        "   UPDATE Structura " & vbCrLf & _
                        "   SET TipColectie = " & _
                        enum_TipFereastraInvestitii.Oferte & vbCrLf & _
                        "       , Nivel = " & enum_NivelStructuri.Deviz & vbCrLf & _
                        "   FROM Structura INNER JOIN Deviz ON Structura.codStructura = Deviz.codStructura " & vbCrLf & _
                        "   WHERE Deviz.codDeviz IN (" + strCoduri & ")"
                    executeNonQuery(sqlUpdate)

                    'stergere sir calcul
                    sqlUpdate = _
                        "   UPDATE GrupResursa " & vbCrLf & _
                        "   SET sirCalcul='' " & vbCrLf & _
                        "   WHERE codDeviz IN (" & strCoduri & ")"
                    executeNonQuery(sqlUpdate)

                End If

                ' In offers, reporting dossiers are removed only when the source was
                ' Antemasuratori; copies from contracts keep theirs.
                If _tipSursaCopiere = enum_TipFereastraInvestitii.Antemasuratori Then
                    'Nu face sens sa avem elemente de raportare in ofertare
                    Dim sqlDelete = "DELETE FROM DosarRaportare WHERE codStructura=" & _codStructuraNou
                    executeNonQuery(sqlDelete)
                End If

                ' Refreshes an open Oferte window only when the structure came from another
                ' module.
                If m_InstanceOferte IsNot Nothing Then
                    If _tipSursaCopiere <> _tipDestinatieLipire Then
                        m_InstanceOferte = getInstance(enum_TipFereastraInvestitii.Oferte)
                        m_InstanceOferte.Init()
                    End If
                End If

            Case enum_TipFereastraInvestitii.Contracte
                Dim strCoduri As String = getCoduriDeviz(_codStructuraNou.ToString)
                If Not String.IsNullOrEmpty(strCoduri) Then
                    Dim sqlUpdate As String = _
                        "   UPDATE Deviz " & vbCrLf & _
                        "   SET TipColectie = " & _
                        enum_TipFereastraInvestitii.Contracte & vbCrLf & _
                        "   WHERE codDeviz IN (" & strCoduri & ")"
                    executeNonQuery(sqlUpdate)

                    ' As in offers, the joined structure is retyped to Contracte with level Deviz.
                    sqlUpdate = _
                        "   UPDATE Structura " & vbCrLf & _
                        "   SET TipColectie = " & _
                        enum_TipFereastraInvestitii.Contracte & vbCrLf & _
                        "       , Nivel = " & enum_NivelStructuri.Deviz & vbCrLf & _
                        "   FROM Structura INNER JOIN Deviz ON Structura.codStructura = Deviz.codStructura " & vbCrLf & _
                        "   WHERE Deviz.codDeviz IN (" + strCoduri & ")"
                    executeNonQuery(sqlUpdate)

                    'stergere sir calcul
                    sqlUpdate = _
                        "   UPDATE GrupResursa " & vbCrLf & _
                        "   SET sirCalcul='' " & vbCrLf & _
                        "   WHERE codDeviz IN (" & strCoduri & ")"
                    executeNonQuery(sqlUpdate)
                End If

                ' Reporting dossiers are removed only for structures coming from Antemasuratori.
                If _tipSursaCopiere = enum_TipFereastraInvestitii.Antemasuratori Then
                    'Nu face sens sa avem elemente de raportare in contractare
                    Dim sqlDelete = "DELETE FROM DosarRaportare WHERE codStructura=" & _codStructuraNou
                    executeNonQuery(sqlDelete)
                End If

                ' Euro rate and date are rewritten only for structures coming from another module
                ' and only when the paste arguments ask for it; transferaInOferte leaves both
                ' flags False, so transfers it starts skip this block.
                If _tipSursaCopiere <> enum_TipFereastraInvestitii.Contracte Then
                    If pasteArgs.ModificaCurs OrElse pasteArgs.ModificaData Then
                        If Not String.IsNullOrEmpty(strCoduri) Then
                            Dim sqlUpdate As String
                            If pasteArgs.ModificaCurs Then
                                ' The rate goes through VirgulaInPunctDec before being put into
                                ' the SQL text, and is written to both the Deviz rows and their
                                ' joined Structura rows so the two tables agree.
                                sqlUpdate = _
                                    "   UPDATE Deviz" & vbCrLf & _
                                    "   SET CursEuro = " & VirgulaInPunctDec(pasteArgs.CursEuro) & vbCrLf & _
                                    "   WHERE codDeviz IN (" & strCoduri & ")"
                                executeNonQuery(sqlUpdate)

                                sqlUpdate = _
                                    "   UPDATE Structura " & vbCrLf & _
                                    "   SET CursEuro = " & VirgulaInPunctDec(pasteArgs.CursEuro) & vbCrLf & _
                                    "   FROM Structura INNER JOIN Deviz ON Structura.codStructura = Deviz.codStructura " & vbCrLf & _
                                    "   WHERE Deviz.codDeviz IN (" + strCoduri & ")"
                                executeNonQuery(sqlUpdate)

                            End If
                            If pasteArgs.ModificaData Then
                                ' The date is built into the SQL text by Optim.DataInString and,
                                ' like the rate, written to Deviz and then to the joined Structura
                                ' rows.
                                sqlUpdate = _
                                    "   UPDATE Deviz " & vbCrLf & _
                                    "   SET Data = " & Optim.DataInString(pasteArgs.Data) & vbCrLf & _
                                    "   WHERE codDeviz IN (" + strCoduri & ")"
                                executeNonQuery(sqlUpdate)

                                sqlUpdate = _
                                    "   UPDATE Structura " & vbCrLf & _
                                    "   SET Data = " & Optim.DataInString(pasteArgs.Data) & vbCrLf & _
                                    "   FROM Structura INNER JOIN Deviz ON Structura.codStructura = Deviz.codStructura " & vbCrLf & _
                                    "   WHERE Deviz.codDeviz IN (" + strCoduri & ")"
                                executeNonQuery(sqlUpdate)

                            End If

                        End If
                    End If
                End If

                ' Refreshes an open Contracte window only for a cross-module paste.
                If m_InstanceContracte IsNot Nothing Then
                    If _tipSursaCopiere <> _tipDestinatieLipire Then
                        m_InstanceContracte = getInstance(enum_TipFereastraInvestitii.Contracte)
                        m_InstanceContracte.Init()
                    End If
                End If

        End Select

        ' Stops the "Paste Investitie" timing; the tree then takes focus.
        frmCronometru_stopCronometrare("Paste Investitie")
        trvInvestitii.Focus()
        Try
            ' After a base-price copy the flag is reset and the first _dtTree row with TipColectie
            ' BazeDePret is selected; if there is none, the index error is swallowed by the Try.
            If _SaCopiatBazeDePret Then
                _SaCopiatBazeDePret = False
                trvInvestitii.selectNod(
                    Optim.getLongValue(_dtTree.Select("TipColectie=" & enum_TipFereastraInvestitii.BazeDePret & "")(0).Item("codNod")), False)
            ElseIf _tipSursaCopiere <> _tipDestinatieLipire Then
                ' After a cross-module transfer the tree selects the new structure and shows it
                ' collapsed; failures here are ignored.
                trvInvestitii.selectNod(_codStructuraNou, False)
                trvInvestitii.SelectedNode.Collapse()
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns each grid row that has at least one selected cell, once, in the order its first cell
    ''' is met; e.g. selected cells in rows 3, 3 and 1 give rows 3 and 1.
    ''' </summary>
    Private Function getSelectedRowsOf_dgvInvestitiiStructura() As List(Of DataGridViewRow)
        Dim rez As New List(Of DataGridViewRow)
        For Each c As DataGridViewCell In dgvInvestitiiStructura.SelectedCells
            Dim r As DataGridViewRow = dgvInvestitiiStructura.Rows(c.RowIndex)
            ' IndexOf is a linear search, so duplicates are dropped while the first-seen order is
            ' kept.
            If rez.IndexOf(r) = -1 Then
                rez.Add(r)
            End If
        Next
        Return rez
    End Function

#Region "Transfer intre module"
    ''' <summary>
    ''' Transfers the selected Antemasuratori node into Oferte; the source and destination types are
    ''' set first because the dialog and the completion handler read them.
    ''' </summary>
    Private Sub Handler_tsmiTransferInOfertare_Click()
        Dim currentNode As DataSourceTreeNode = trvInvestitii.SelectedDataSourceNode

        _tipSursaCopiere = enum_TipFereastraInvestitii.Antemasuratori
        _tipDestinatieLipire = enum_TipFereastraInvestitii.Oferte

        ' Nothing is copied when another user is working in any element of the structure.
        If Structura.AreElementeBlocateDeAltii(currentNode.codNod, False) Then
            MessageBox.Show("Structura contine elemente in care lucreaza alti utilizatori")
            Exit Sub
        End If
        ' The label passed depends on the node level: Colectie, levels strictly between Colectie
        ' and Obiect, Obiect_Antemasuratori or Obiect_Decontari; a node at any other level starts
        ' no transfer.
        If (currentNode.DataSource.Nivel = enum_NivelStructuri.Colectie) Then
            transferaInOferte(currentNode, "Colectie")
        ElseIf (currentNode.DataSource.Nivel > enum_NivelStructuri.Colectie) AndAlso (currentNode.DataSource.Nivel < enum_NivelStructuri.Obiect) Then
            transferaInOferte(currentNode, "Investitie")
        ElseIf currentNode.DataSource.Nivel = enum_NivelStructuri.Obiect_Antemasuratori Then
            transferaInOferte(currentNode, "Obiect")
        ElseIf currentNode.DataSource.Nivel = enum_NivelStructuri.Obiect_Decontari Then
            transferaInOferte(currentNode, "Obiect")
        End If
    End Sub

    ''' <summary>
    ''' Transfers the selected offer into Contracte, but only after the Decontari validation passes.
    ''' </summary>
    Private Sub Handler_tsmiTransferInDecontare_Click()
        Dim initialNode As DataSourceTreeNode = trvInvestitii.SelectedDataSourceNode

        'pentru modificarile preturilor unitare si proportii in resurse
        diagnostician = New DiagnozaInvestitie(enum_DomeniuValidare.vInvestitii_Decontari, trvInvestitii.GetCodNod)

        ' Analizare may change the tree selection, so the node chosen by the user is kept in
        ' initialNode and restored, with its expanded state, before transferring.
        If diagnostician.Analizare(True) Then
            'pentru controlul paste-ului doar in colectie
            Dim currentNode As DataSourceTreeNode = trvInvestitii.SelectedDataSourceNode

            'pentru ca in variabila currentNode e NODUL CURENT!   (lucreaza treeView.SelectedNode)
            If initialNode.codNod <> currentNode.codNod Then
                trvInvestitii.selectNod(initialNode.codNod, initialNode.IsExpanded)
                currentNode = trvInvestitii.SelectedDataSourceNode
            End If

            'seteaza tipurile operatiei
            _tipSursaCopiere = enum_TipFereastraInvestitii.Oferte
            _tipDestinatieLipire = enum_TipFereastraInvestitii.Contracte

            ' Same lock check as the offer transfer, made after validation.
            If Structura.AreElementeBlocateDeAltii(currentNode.codNod, False) Then
                MessageBox.Show("Structura contine elemente in care lucreaza alti utilizatori")
                Exit Sub
            End If

            ' Same level dispatch as the offer transfer, except that plain Obiect is accepted
            ' instead of Obiect_Antemasuratori.
            If (currentNode.DataSource.Nivel = enum_NivelStructuri.Colectie) Then
                transferaInOferte(currentNode, "Colectie")
            ElseIf (currentNode.DataSource.Nivel > enum_NivelStructuri.Colectie) AndAlso (currentNode.DataSource.Nivel < enum_NivelStructuri.Obiect) Then
                transferaInOferte(currentNode, "Investitie")
            ElseIf currentNode.DataSource.Nivel = enum_NivelStructuri.Obiect Then
                transferaInOferte(currentNode, "Obiect")
            ElseIf currentNode.DataSource.Nivel = enum_NivelStructuri.Obiect_Decontari Then
                transferaInOferte(currentNode, "Obiect")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Prepares a single-node copy and starts bgwPaste; the result is handled in
    ''' Handler_bgwPaste_RunWorkerCompleted.
    ''' </summary>
    Private Sub transferaInOferte(nod As DataSourceTreeNode, tipSelectat As String)
        Dim pasteArgs As clsPasteStructura
        Dim sirCoduriDeviz As String
        Dim codParinte As Int64
        Dim modificaCurs As Boolean
        Dim cursEuro As Decimal
        Dim modificaData As Boolean
        Dim data As Date

        ' Clearing both lists ensures the completion handler's chaining stops after this one node.
        _coduri_Copy.Clear()
        _coduri_Cut.Clear()

        ' The code comes from the tree's current selection rather than from nod, so the node to
        ' transfer must be selected when this is called; the Decontari handler restores the
        ' selection for that reason.
        _coduri_Copy.Add(trvInvestitii.SelectedDataSourceNode.codNod)

        If _coduri_Copy.Count = 0 Then
            Exit Sub
        End If
        sirCoduriDeviz = ""

        For Each codStruct As Long In _coduri_Copy
            sirCoduriDeviz = sirCoduriDeviz & ", " & getCoduriDeviz(codStruct.ToString)
        Next
        ' Defaults: no rate or date change, so the Contracte block in the completion handler
        ' leaves CursEuro and Data untouched.
        cursEuro = 0
        modificaCurs = False
        data = Today()
        modificaData = False

        ' Long.MinValue means the dialog was cancelled or the destination type is not supported.
        codParinte = getStructuraDestinatieSelectata(_tipDestinatieLipire)
        If codParinte = Long.MinValue Then
            Exit Sub
        End If
        _codStructura_ParinteNou = codParinte
        ' A structure cannot be pasted under one of its own descendants.
        If UtilInv.relatieCirculara(_coduri_Copy(0), _codStructura_ParinteNou) Then
            MessageBox.Show("Nu puteti da paste intr-un descendent!", "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End If

        ' The paste is always a Copy of _coduri_Copy(0) under the chosen parent; the source
        ' structure stays where it is.
        pasteArgs = New clsPasteStructura(0, _coduri_Copy(0), _codStructura_ParinteNou, clsPasteStructura.tipPaste.Copy, True)
        pasteArgs.ModificaCurs = modificaCurs
        pasteArgs.CursEuro = cursEuro
        pasteArgs.ModificaData = modificaData
        pasteArgs.Data = data

        'Preia valoarea progresului pentru detaliile paste-ului
        _dtProgress = New DSDate.ProgressBarSourceDataTable
        ' Two progress rows, Deviz and Structura, both ranging from 0 to 100, are shown while the
        ' worker runs.
        _dtProgress.AddProgressBarSourceRow(1, 20, "Deviz", 170, 0, 0, 100, "Green", "Silver")
        _dtProgress.AddProgressBarSourceRow(2, 20, "Structura", 170, 0, 0, 100, "Green", "Silver")

        mpbInvestitii.dataSource = _dtProgress

        mpbInvestitii.Visible = True
        ' Every control on the form is disabled until the completion handler re-enables them,
        ' which prevents a second paste from starting meanwhile.
        For Each c As Control In Me.Controls
            c.Enabled = False
        Next

        bgwPaste.RunWorkerAsync(pasteArgs)

    End Sub

    ''' <summary>
    ''' Shows a tree dialog for choosing the new parent and returns its codNod, or Long.MinValue on
    ''' cancel or for a destination other than Oferte and Contracte.
    ''' </summary>
    Private Function getStructuraDestinatieSelectata(tipDestinatie As enum_TipFereastraInvestitii) As Long
        Dim codStructuraParinte As Int64
        Dim forceazaColectie As Boolean

        Select Case tipDestinatie
            Case enum_TipFereastraInvestitii.Oferte, enum_TipFereastraInvestitii.Contracte
                Dim nivelCurent As enum_NivelStructuri
                ' Reads the level of the node in _coduri_Copy(0), so that list must be filled
                ' before this is called.
                nivelCurent = CType(trvInvestitii.getNod(_coduri_Copy(0)).DataSource.Nivel, enum_NivelStructuri)
                forceazaColectie = True
                ' forceazaColectie stays True unless the level is above 1001, between Colectie and
                ' 1000, or Obiect; e.g. a node at level 1005 is treated as Obiect and is not
                ' forced into a collection.
                If nivelCurent > 1001 Then
                    nivelCurent = enum_NivelStructuri.Obiect
                    forceazaColectie = False
                ElseIf nivelCurent > enum_NivelStructuri.Colectie AndAlso nivelCurent < 1000 Then
                    forceazaColectie = False
                ElseIf nivelCurent = enum_NivelStructuri.Obiect Then
                    forceazaColectie = False
                End If
                Dim frmTreeAux As New frmTreeCuCheck(frmTreeCuCheck.enum_SursaTree.Investitii, forceazaColectie)
                frmTreeAux._TipFereastraInvestitii = tipDestinatie

                ' The destination may be at most one level above the copied node, e.g. Obiect - 1
                ' for the level 1005 case.
                frmTreeAux._nivelMaximSelectie = nivelCurent - 1
                ' The level of the copied node's current parent is passed to the dialog, so the
                ' node must have a parent in the tree.
                frmTreeAux._nivelPermisSelectie = CType(trvInvestitii.getNod(_coduri_Copy(0)).Parent, DataSourceTreeNode).DataSource.Nivel
                frmTreeAux.chkCuResurse.Visible = False
                frmTreeAux.Text = "Investitii"
                frmTreeAux.Label1.Text = "Alegeti destinatia"

                ' The code is read from the dialog's own tree selection when it closes with OK.
                If frmTreeAux.ShowDialog() = DialogResult.OK Then
                    codStructuraParinte = frmTreeAux.trvInvestitii.SelectedDataSourceNode.codNod
                Else
                    codStructuraParinte = Long.MinValue
                End If
            ' Any other destination gets a message and the cancel value.
            Case Else
                MessageBox.Show("Nu se poate transfera in " & tipDestinatie.ToString)
                codStructuraParinte = Long.MinValue
        End Select
        Return codStructuraParinte
    End Function

#End Region

    ''' <summary>
    ''' Opens the report configuration window for the investment that contains the selected node.
    ''' </summary>
    Private Sub Handler_tsmiConfigurareRapoarte_Click()
        Dim codInvestitie As Int64
        Dim codStructura As Int64
        Dim drStructura As DataRow
        Dim nivelInvestitie As enum_NivelStructuri

        ' drStructura is the row of the investment that getCodInvestitie finds for the selected
        ' node; the reported structure is derived from its level.
        drStructura = _dtTree.FindBycodNod(getCodInvestitie(trvInvestitii.SelectedDataSourceNode.codNod))

        'Codul obiectului raportat
        codInvestitie = Optim.getLongValue(drStructura("codNod"))
        nivelInvestitie = Optim.getLongValue(drStructura("Nivel"))

        ' Level 100 reports on itself; levels 101 to 999 report on their parent, e.g. level 250
        ' with codParinte 12 gives codStructura 12.
        If nivelInvestitie = 100 Then
            codStructura = codInvestitie
        ElseIf (nivelInvestitie > 100) AndAlso (nivelInvestitie < 1000) Then
            codStructura = Optim.getLongValue(drStructura("codParinte"))
        ElseIf ((nivelInvestitie = enum_NivelStructuri.Obiect) OrElse
                (nivelInvestitie = enum_NivelStructuri.Obiect_Antemasuratori)) Then
            ' For an Obiect or Obiect_Antemasuratori whose parent level is at most 0 or at least
            ' 100, the report goes to the grandparent; otherwise the object reports on itself.
            If _dtTree.FindBycodNod(Optim.getLongValue(drStructura("codParinte"))).Nivel <= 0 OrElse
                _dtTree.FindBycodNod(Optim.getLongValue(drStructura("codParinte"))).Nivel >= 100 Then

                Dim drInvestitie As DSDate.TreeViewSourceRow

                drInvestitie = _dtTree.FindBycodNod(Optim.getLongValue(drStructura("codParinte")))
                codStructura = drInvestitie.codParinte
            Else
                'raporteaza in codul actual - considerat "obiect"
                codStructura = codInvestitie
            End If
        Else
            ' Any other level opens nothing; only the cursor is reset.
            Me.Cursor = Cursors.Default
            Exit Sub
        End If

        ' getInstance receives the reported structure, the investment and this window's type, and
        ' opens on the reporting options tab.
        Dim frmConfigurariCascadeNew = frmConfigurareInvestitie2.getInstance(codStructura,
                                                                             codInvestitie, _
                                                                             Me.TipFereastra, _
                                                                             frmConfigurareInvestitie2.tabPageInitial.OptiuniRaportare)

        ' The window joins this form's MDI parent and is brought to front, restored if it was
        ' minimized.
        frmConfigurariCascadeNew.MdiParent = Me.MdiParent
        frmConfigurariCascadeNew.Show()
        frmConfigurariCascadeNew.BringToFront()
        If frmConfigurariCascadeNew.WindowState = FormWindowState.Minimized Then
            frmConfigurariCascadeNew.WindowState = FormWindowState.Normal
        End If
    End Sub

    ''' <summary>
    ''' Menu handler; all the work, including what True controls, is in
    ''' recalculareValoareStructuraOfertat.
    ''' </summary>
    Private Sub Handler_tsmiRecalculareValoareDevize_Click()
        recalculareValoareStructuraOfertat(True)
    End Sub

    ''' <summary>
    ''' Menu handler for settled values; all the work is in recalculareValoareStructuraDecontat.
    ''' </summary>
    Private Sub Handler_tsmiRecalculareValoareDeconturi_Click()
        recalculareValoareStructuraDecontat(True)
    End Sub


#End Region

End Class
