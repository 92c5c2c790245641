' Manages dictionaries of alternative terms for resources. Each term belongs to one dictionary and
' to one of seven resource kinds, and each kind is stored in its own Termeni* table with its own
' key column. The database helpers build literal SQL strings with quotes escaped and run them
' through utilDB.executeNonQuery. Inserts and multi-row deletes share one SqlTransaction, so the
' key lookup and the writes commit or roll back together. The menu handlers read the selected tree
' node and grid row, write to the database first, and only then change the bound _dtTermeni table.
' Load only starts Timer1, whose first tick runs MySetup and afiseazaResurse.
Option Compare Text
Option Explicit On
Option Strict On
Imports GarneTo.Utilitare.dsDictionareTableAdapters
Imports GarneTo.Utilitare
Imports GarneTo.Utilitare.dsDictionare
Imports System.Data.SqlClient
Imports System.Windows.Forms
Partial Public Class frmDictionare
    Inherits System.Windows.Forms.Form

#Region "proprietati"

#End Region


#Region "Functii de baza"
    ''' <summary>
    ''' Inserts one term into the table chosen by tip and returns its new key. The key comes from
    ''' clsGetCod.getCodMax, run on the same connection and transaction as the INSERT, so both
    ''' commit together or neither does. simbol goes into the kind's symbol or external-code column
    ''' and termen goes into Denumire. The return value starts at 0, so a tip that matches none of
    ''' the seven cases inserts nothing, commits an empty transaction and returns 0. Any failure
    ''' reaches the caller after the Finally block has rolled back.
    ''' </summary>
    Private Function adaugaTermenNou(ByVal simbol As String, ByVal tip As enum_TipResursaSelectat, ByVal termen As String, _
                                 ByVal codDictionar As Long, ByVal predefinit As Boolean) As Long
        Dim connAdd As New SqlConnection(utilDB.dataBaseConnectionString)
        connAdd.Open()
        Dim tranAdd As SqlTransaction
        tranAdd = connAdd.BeginTransaction
        adaugaTermenNou = 0
        Try
            'Adaugare Termeni Te TermeniVariante
            Dim sql As String = ""
            Select Case tip
                Case enum_TipResursaSelectat.Varianta
                    adaugaTermenNou = (New clsGetCod("TermeniVariante", "codTermenVarianta", connAdd, tranAdd)).getCodMax()
                    ' Every branch builds the same INSERT shape and differs only in table and
                    ' column names. Apostrophes in simbol are doubled, so a'b becomes 'a''b' in
                    ' the literal. termen is passed through OptimizareStrForSql instead, and
                    ' predefinit is turned into SQL text by formatareTip.
                    sql = "INSERT INTO TermeniVariante(codTermenVarianta, codDictionar, SimbolVarianta, Denumire, Predefinit)" & vbCrLf & _
                        "VALUES (" & adaugaTermenNou & ", " & codDictionar & ", '" & Replace(simbol, "'", "''") & "', '" & _
                        GarneTo.Utilitare.utilDB.OptimizareStrForSql(termen, True) & "'," & utilDB.formatareTip(predefinit) & ")"
                    utilDB.executeNonQuery(sql, connAdd, tranAdd)
                Case enum_TipResursaSelectat.ListaResurse
                    adaugaTermenNou = (New clsGetCod("TermeniListaResurse", "codTermenListaResurse", connAdd, tranAdd)).getCodMax()
                    sql = "INSERT INTO TermeniListaResurse (codTermenListaResurse, codDictionar, codExListaResurse, Denumire, Predefinit) " & vbCrLf & _
                        "VALUES (" & adaugaTermenNou & ", " & codDictionar & ", '" & Replace(simbol, "'", "''") & "', '" & _
                        GarneTo.Utilitare.utilDB.OptimizareStrForSql(termen, True) & "'," & utilDB.formatareTip(predefinit) & ")"
                    utilDB.executeNonQuery(sql, connAdd, tranAdd)
                Case enum_TipResursaSelectat.NormaCompusa
                    adaugaTermenNou = (New clsGetCod("TermeniNormaCompusa", "codTermenNormaCompusa", connAdd, tranAdd)).getCodMax()
                    sql = "INSERT INTO TermeniNormacompusa (codTermenNormaCompusa, codDictionar, SimbolNormaCompusa, Denumire, Predefinit) " & vbCrLf & _
                        "VALUES (" & adaugaTermenNou & ", " & codDictionar & ", '" & Replace(simbol, "'", "''") & "', '" & _
                        GarneTo.Utilitare.utilDB.OptimizareStrForSql(termen, True) & "'," & utilDB.formatareTip(predefinit) & ")"
                    utilDB.executeNonQuery(sql, connAdd, tranAdd)
                Case enum_TipResursaSelectat.Material
                    adaugaTermenNou = (New clsGetCod("TermeniMaterial", "codTermenMaterial", connAdd, tranAdd)).getCodMax()
                    sql = "INSERT INTO TermeniMaterial (codTermenMaterial, codDictionar, codExMaterial, Denumire, Predefinit) " & vbCrLf & _
                        "VALUES (" & adaugaTermenNou & ", " & codDictionar & ", '" & Replace(simbol, "'", "''") & "', '" & _
                        GarneTo.Utilitare.utilDB.OptimizareStrForSql(termen, True) & "'," & utilDB.formatareTip(predefinit) & ")"
                    utilDB.executeNonQuery(sql, connAdd, tranAdd)
                Case enum_TipResursaSelectat.Manopera
                    adaugaTermenNou = (New clsGetCod("TermeniManopera", "codTermenManopera", connAdd, tranAdd)).getCodMax()
                    sql = "INSERT INTO TermeniManopera (codTermenManopera, codDictionar, codExManopera, Denumire, Predefinit) " & vbCrLf & _
                        "VALUES (" & adaugaTermenNou & ", " & codDictionar & ", '" & Replace(simbol, "'", "''") & "', '" & _
                        GarneTo.Utilitare.utilDB.OptimizareStrForSql(termen, True) & "'," & utilDB.formatareTip(predefinit) & ")"
                    utilDB.executeNonQuery(sql, connAdd, tranAdd)
                Case enum_TipResursaSelectat.Utilaj
                    adaugaTermenNou = (New clsGetCod("TermeniUtilaj", "codTermenUtilaj", connAdd, tranAdd)).getCodMax()
                    sql = "INSERT INTO TermeniUtilaj (codTermenUtilaj, codDictionar, codExUtilaj, Denumire, Predefinit) " & vbCrLf & _
                        "VALUES (" & adaugaTermenNou & ", " & codDictionar & ", '" & Replace(simbol, "'", "''") & "', '" & _
                        GarneTo.Utilitare.utilDB.OptimizareStrForSql(termen, True) & "'," & utilDB.formatareTip(predefinit) & ")"
                    utilDB.executeNonQuery(sql, connAdd, tranAdd)
                Case enum_TipResursaSelectat.Transport
                    adaugaTermenNou = (New clsGetCod("TermeniTransport", "codTermenTransport", connAdd, tranAdd)).getCodMax()
                    sql = "INSERT INTO TermeniTransport (codTermenTransport, codDictionar, codExTransport, Denumire, Predefinit) " & vbCrLf & _
                        "VALUES (" & adaugaTermenNou & ", " & codDictionar & ", '" & Replace(simbol, "'", "''") & "', '" & _
                        GarneTo.Utilitare.utilDB.OptimizareStrForSql(termen, True) & "'," & utilDB.formatareTip(predefinit) & ")"
                    utilDB.executeNonQuery(sql, connAdd, tranAdd)
            End Select

            ' Commit is the last step of the Try and is reached only when both the key lookup and
            ' the insert succeeded.
            tranAdd.Commit()
        Finally
            ' Rollback runs on every exit. After a failed step it undoes whatever the transaction
            ' already wrote. After a successful Commit the transaction is finished, so Rollback
            ' throws, and the empty Catch discards that exception so that the connection still
            ' gets closed.
            Try
                tranAdd.Rollback()
            Catch
            End Try
            connAdd.Close()
        End Try
    End Function

    ''' <summary>
    ''' Deletes one term by key from the table that matches tip, without a transaction. A tip
    ''' outside the seven cases leaves sql empty and runs nothing. The connection is passed to
    ''' utilDB.executeNonQuery without being opened here.
    ''' </summary>
    Private Sub stergeTermen(ByVal codTermen As Long, ByVal tip As enum_TipResursaSelectat)
        Dim connAdd As New SqlConnection(utilDB.dataBaseConnectionString)
        'Stergere Termen
        Dim sql As String = ""
        ' Each kind names its key column differently, so the WHERE column must match the table
        ' chosen in the same Case.
        Select Case tip
            Case enum_TipResursaSelectat.Varianta
                sql = "DELETE FROM TermeniVariante WHERE codTermenVarianta=" & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
            Case enum_TipResursaSelectat.ListaResurse
                sql = "DELETE FROM TermeniListaResurse WHERE codTermenListaResurse=" & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
            Case enum_TipResursaSelectat.NormaCompusa
                sql = "DELETE FROM TermeniNormacompusa WHERE codTermenNormaCompusa=" & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
            Case enum_TipResursaSelectat.Material
                sql = "DELETE FROM TermeniMaterial WHERE codTermenMaterial=" & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
            Case enum_TipResursaSelectat.Manopera
                sql = "DELETE FROM TermeniManopera WHERE codTermenManopera=" & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
            Case enum_TipResursaSelectat.Utilaj
                sql = "DELETE FROM TermeniUtilaj WHERE codTermenUtilaj=" & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
            Case enum_TipResursaSelectat.Transport
                sql = "DELETE FROM TermeniTransport WHERE codTermenTransport = " & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
        End Select
    End Sub

    ''' <summary>
    ''' Rewrites Denumire and Predefinit of one term, found by codTermen in the table for tip; the
    ''' symbol and the dictionary are left as they are. Each statement runs alone, with no
    ''' transaction, on a connection that is not opened here. Tip values outside the seven cases do
    ''' nothing.
    ''' </summary>
    Private Sub modificareTermen(ByVal codTermen As Long, ByVal tip As enum_TipResursaSelectat, ByVal denumire As String, ByVal predefinit As Boolean)
        Dim connAdd As New SqlConnection(utilDB.dataBaseConnectionString)
        'Modif termen
        Dim sql As String = ""
        Select Case tip
            Case enum_TipResursaSelectat.Varianta
                sql = "UPDATE TermeniVariante SET Denumire='" & _
                utilDB.OptimizareStrForSql(denumire, True) _
                & "', Predefinit=" & utilDB.formatareTip(predefinit) & " WHERE codTermenVarianta=" & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
            Case enum_TipResursaSelectat.ListaResurse
                sql = "UPDATE TermeniListaResurse SET Denumire='" & _
                utilDB.OptimizareStrForSql(denumire, True) _
                & "', Predefinit=" & utilDB.formatareTip(predefinit) & " WHERE codTermenListaResurse=" & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
            Case enum_TipResursaSelectat.NormaCompusa
                sql = "UPDATE TermeniNormacompusa SET Denumire='" & _
                utilDB.OptimizareStrForSql(denumire, True) _
                & "', Predefinit=" & utilDB.formatareTip(predefinit) & " WHERE codTermenNormaCompusa=" & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
            Case enum_TipResursaSelectat.Material
                sql = "UPDATE TermeniMaterial SET Denumire='" & _
                utilDB.OptimizareStrForSql(denumire, True) _
                & "', Predefinit=" & utilDB.formatareTip(predefinit) & " WHERE codTermenMaterial=" & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
            Case enum_TipResursaSelectat.Manopera
                sql = "UPDATE TermeniManopera SET Denumire='" & _
                utilDB.OptimizareStrForSql(denumire, True) _
                & "', Predefinit=" & utilDB.formatareTip(predefinit) & " WHERE codTermenManopera=" & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
            Case enum_TipResursaSelectat.Utilaj
                sql = "UPDATE TermeniUtilaj SET Denumire='" & _
                utilDB.OptimizareStrForSql(denumire, True) _
                & "', Predefinit=" & utilDB.formatareTip(predefinit) & " WHERE codTermenUtilaj=" & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
            Case enum_TipResursaSelectat.Transport
                sql = "UPDATE TermeniTransport SET Denumire='" & _
                utilDB.OptimizareStrForSql(denumire, True) _
                & "', Predefinit=" & utilDB.formatareTip(predefinit) & " WHERE codTermenTransport = " & codTermen.ToString
                utilDB.executeNonQuery(sql, connAdd)
        End Select
    End Sub

    ''' <summary>
    ''' Creates a dictionary row and returns its key, following the same pattern as adaugaTermenNou.
    ''' The key lookup and the INSERT share one transaction, and Commit ends the Try. The Finally's
    ''' Rollback then either undoes a failed step or, after Commit, throws into the empty Catch.
    ''' </summary>
    Private Function adaugaDictionar(ByVal denumire As String) As Long
        Dim connAdd As New SqlConnection(utilDB.dataBaseConnectionString)
        connAdd.Open()
        Dim tranAdd As SqlTransaction
        tranAdd = connAdd.BeginTransaction
        adaugaDictionar = 0
        Try
            adaugaDictionar = (New clsGetCod("Dictionar", "codDictionar", connAdd, tranAdd)).getCodMax()
            Dim sql As String = "INSERT INTO Dictionar (codDictionar, Denumire) " & vbCrLf & _
                "VALUES (" & adaugaDictionar & ", '" & _
                GarneTo.Utilitare.utilDB.OptimizareStrForSql(denumire, True) & "')"
            utilDB.executeNonQuery(sql, connAdd, tranAdd)
            tranAdd.Commit()
        Finally
            Try
                tranAdd.Rollback()
            Catch
            End Try
            connAdd.Close()
        End Try
    End Function

    ''' <summary>
    ''' Renames one dictionary in a single statement without a transaction. Denumire passes through
    ''' OptimizareStrForSql and the key is appended as text.
    ''' </summary>
    Private Sub modificaDictionar(ByVal denumire As String, ByVal codDictionar As Long)
        Dim connAdd As New SqlConnection(utilDB.dataBaseConnectionString)
        Dim sql As String = "UPDATE Dictionar SET Denumire='" & utilDB.OptimizareStrForSql(denumire, True) & "'" & vbCrLf & _
            "WHERE codDictionar = " & codDictionar.ToString
        utilDB.executeNonQuery(sql, connAdd)
    End Sub

    ''' <summary>
    ''' Removes the Dictionar row by key only; this statement does not touch the Termeni* rows whose
    ''' codDictionar points to it.
    ''' </summary>
    Private Sub stergeDictionar(ByVal codDictionar As Long)
        Dim sql As String = "DELETE FROM Dictionar WHERE codDictionar=" & codDictionar
        utilDB.executeNonQuery(sql, New SqlConnection(utilDB.dataBaseConnectionString))
    End Sub

    Public Sub salvareCa()

    End Sub

    Public Sub copiereDictionar(ByVal codDictionarCopiat As Long, ByVal denumireDictionarNou As String)

    End Sub


#End Region

#Region "Aux"
    ''' <summary>
    ''' Turns the grid's cell selection into a list of distinct rows, because a user can select
    ''' several cells in the same row. For example, selecting two cells in row 3 and one cell in row
    ''' 5 yields two rows. The order follows the enumeration of SelectedCells, and an empty
    ''' selection returns an empty list, not Nothing.
    ''' </summary>
    Private Function getRanduriSelectate() As List(Of DataGridViewRow)
        Dim listaRanduri As New List(Of DataGridViewRow)
        If Me.dgvAliasuri.SelectedCells.Count > 0 Then
            For Each celula As DataGridViewCell In Me.dgvAliasuri.SelectedCells
                ' IndexOf compares row references, so a row is added only the first time one of
                ' its cells is seen.
                If listaRanduri.IndexOf(Me.dgvAliasuri.Rows(celula.RowIndex)) = -1 Then
                    listaRanduri.Add(Me.dgvAliasuri.Rows(celula.RowIndex))
                End If
            Next
        End If
        Return listaRanduri
    End Function
#End Region

#Region "Forms Stuff"

    ''' <summary>
    ''' The form takes itself out of aaa as it closes, whatever the close reason.
    ''' </summary>
    Private Sub frmDictionare_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        aaa.Remove(Me)
    End Sub

    ''' <summary>
    ''' Adds a term to a dictionary and shows it in the grid. The dictionary comes from the tree
    ''' selection or from a picker dialog. The resource data comes from the current grid row when
    ''' there is one, otherwise from the resource search dialog. The term is saved to the database
    ''' first, and then a matching row is placed in _dtTermeni and made current for editing.
    ''' </summary>
    Private Sub tsmiAdaugareTermen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAdaugatermen.Click
        ' Level 0 is rejected outright. Level 1 nodes carry the dictionary code in Tag, and level
        ' 2 nodes take it from their parent.
        If Me.trvDictionare.SelectedNode Is Nothing OrElse Me.trvDictionare.SelectedNode.Level = 0 Then
            MessageBox.Show("Trebuie sa alegeti un dictionar!")
            Exit Sub
        End If
        'daca s-a selectat un nod pe care se gaseste o resursa(nivel 2), nodul parinte preia codul dictionarului si 
        'denumirea dictionarului
        Dim codDict As Long = -1
        Dim denDic As String = ""
        Select Case Me.trvDictionare.SelectedNode.Level
            Case 1
                codDict = CLng(Me.trvDictionare.SelectedNode.Tag)
                denDic = Me.trvDictionare.SelectedNode.Text
            Case 2
                codDict = CLng(Me.trvDictionare.SelectedNode.Parent.Tag)
                denDic = Me.trvDictionare.SelectedNode.Parent.Text
        End Select
        ' codDict is still -1 only when the selected node is deeper than level 2; the user then
        ' picks a dictionary from a list of all Dictionar rows.
        If codDict = -1 Then
            'trebuie ales dictionarul
            Dim fsfl As New frmSelectFromList("SELECT codDictionar, Denumire FROM Dictionar", "Alegeti un dictionar", "Denumire", "codDictionar")
            If fsfl.ShowDialog = Windows.Forms.DialogResult.OK Then
                codDict = Optim.getLongValue(fsfl.SelectedValueMember)
                denDic = fsfl.SelectedDisplayMember.ToString
            Else
                MessageBox.Show("Trebuie sa alegeti un dictionar in care sa se adauge noul termen!")
                Exit Sub
            End If

        End If
        'adaugare termen nou
        Dim tipResCrt As enum_TipResursaSelectat = _tipResursa
        Dim codResCrt As Long = _codResursa
        ' tipResCrt starts as the form's _tipResursa and the text fields start empty. If the
        ' search dialog returns without a current result row, these defaults are what gets saved.
        Dim denResCrt As String = ""
        Dim simbolResCrt As String = ""
        Dim denTermenCrt As String = ""

        ' With no current grid row the resource is chosen through frmAddArtNew, and Cancel aborts
        ' before anything is written.
        If Me.dgvAliasuri.CurrentRow Is Nothing Then
            Dim fatn As frmAddArtNew = frmAddArtNew.getInstance(enum_TipAdaugareResursa.resursa, 0, True, False)

            If fatn.ShowDialog = Windows.Forms.DialogResult.Cancel Then
                Exit Sub
            End If
            If fatn.dtgvRezultatAdaugare.CurrentRow IsNot Nothing Then
                ' The search result row supplies the kind, the symbol and the name; its Denumire
                ' is used both as the term text and as the resource name.
                Dim rezAdaug As dsDeviz.CautareResurseRow = CType(CType(fatn.dtgvRezultatAdaugare.CurrentRow.DataBoundItem, DataRowView).Row, dsDeviz.CautareResurseRow)
                codResCrt = rezAdaug.codResursa
                tipResCrt = CType(rezAdaug.TipResursa, enum_TipResursaSelectat)
                denResCrt = rezAdaug.Denumire
                simbolResCrt = rezAdaug.Simbol
                denTermenCrt = rezAdaug.Denumire

            End If

        Else
            'copiaza rand selectat
            Dim drwTermen As dsDictionare.TermeniRow = CType(CType(Me.dgvAliasuri.CurrentRow.DataBoundItem, DataRowView).Row, dsDictionare.TermeniRow)
            ' Copying a row reuses its kind, term text, symbol and resource name. The copy is
            ' saved into the dictionary chosen above, which can differ from the original's
            ' dictionary.
            tipResCrt = CType(drwTermen.Tip, enum_TipResursaSelectat)
            denResCrt = drwTermen.Denumire
            simbolResCrt = drwTermen.SimbolResursa
            denTermenCrt = drwTermen.Resursa
        End If
        ' New terms are always saved with Predefinit False, which matches the local row built
        ' below.
        Dim codNou As Long = adaugaTermenNou(simbolResCrt, tipResCrt, denResCrt, codDict, False)

        ' The change handlers are detached while the new row is filled and added, so this row,
        ' which is already in the database, does not pass through _dtTermeni_ColumnChanging or
        ' _dtTermeni_ColumnChanged. RemoveHandler works with a fresh delegate because delegates
        ' compare by target and method.
        RemoveHandler Me._dtTermeni.ColumnChanging, New DataColumnChangeEventHandler(AddressOf Me._dtTermeni_ColumnChanging)
        RemoveHandler Me._dtTermeni.ColumnChanged, New DataColumnChangeEventHandler(AddressOf Me._dtTermeni_ColumnChanged)
        Dim drw As dsDictionare.TermeniRow = Me._dtTermeni.NewTermeniRow()

        drw.codTermen = codNou
        drw.Tip = CInt(tipResCrt)
        drw.codDictionar = codDict
        drw.Dictionar = denDic
        drw.Denumire = denResCrt
        drw.Resursa = denTermenCrt
        drw.SimbolResursa = simbolResCrt
        drw.TipStr = ""
        drw.Predefinit = False

        ' A copy is placed right after its source row in the table, so a source at index 4 puts
        ' the new row at index 5. Otherwise the new row goes at the end.
        If Me.dgvAliasuri.CurrentRow Is Nothing Then
            Me._dtTermeni.Rows.Add(drw)
        Else
            'se copiaza randul selectat
            Dim drwCopie As dsDictionare.TermeniRow = CType(CType(Me.dgvAliasuri.CurrentRow.DataBoundItem, DataRowView).Row, dsDictionare.TermeniRow)
            Me._dtTermeni.Rows.InsertAt(drw, Me._dtTermeni.Rows.IndexOf(drwCopie) + 1)
        End If


        ' The handlers are reattached only after the row is in the table, as the same pair that
        ' was removed above.
        AddHandler Me._dtTermeni.ColumnChanging, New DataColumnChangeEventHandler(AddressOf Me._dtTermeni_ColumnChanging)
        AddHandler Me._dtTermeni.ColumnChanged, New DataColumnChangeEventHandler(AddressOf Me._dtTermeni_ColumnChanged)
        Me.dgvAliasuri.Refresh()
        ' Scans every grid row for the new key and makes its Denumire cell current. The loop does
        ' not stop at the first hit, so if rows of different kinds share the same codTermen, the
        ' last matching row ends up current.
        For Each dgvr As DataGridViewRow In Me.dgvAliasuri.Rows
            If CLng(dgvr.Cells(Me.dgvtbc_codTermen.Name).Value) = codNou Then
                Me.dgvAliasuri.CurrentCell = dgvr.Cells(Me.dgvtbc_Denumire.Name)
                Me.dgvAliasuri.CurrentCell.Selected = True
            End If
        Next
    End Sub

    ''' <summary>
    ''' Deletes every row that has a selected cell, in one transaction across all seven term tables,
    ''' and then marks the same rows deleted in _dtTermeni. If any DELETE fails, the exception
    ''' leaves the loop and the Finally rolls back the earlier deletes of this batch, so no local
    ''' row is touched.
    ''' </summary>
    Private Sub tsmiStergeTermen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStergeTermen.Click
        If Me.dgvAliasuri.SelectedCells.Count = 0 Then
            MessageBox.Show("Trebuie sa selectati unul sau mai multi termeni!")
            Exit Sub
        End If
        Dim connAdd As New SqlConnection(utilDB.dataBaseConnectionString)
        connAdd.Open()
        Dim tranAdd As SqlTransaction
        tranAdd = connAdd.BeginTransaction
        Try
            Dim sql As String = ""
            Dim dgvr As DataGridViewRow
            Dim randuriSterse As New List(Of dsDictionare.TermeniRow)
            ' getRanduriSelectate is evaluated once, so the list being walked is fixed before any
            ' row changes.
            For Each dgvr In Me.getRanduriSelectate
                Dim drw As dsDictionare.TermeniRow = CType(CType(dgvr.DataBoundItem, DataRowView).Row, dsDictionare.TermeniRow)
                Dim tipR As enum_TipResursaSelectat = CType(drw.Tip, enum_TipResursaSelectat)
                ' A row whose Tip matches no case runs no SQL, but it is still added to
                ' randuriSterse and removed locally.
                Select Case tipR
                    Case enum_TipResursaSelectat.Varianta
                        sql = "DELETE FROM TermeniVariante WHERE codTermenVarianta = " & drw.codTermen
                        utilDB.executeNonQuery(sql, connAdd, tranAdd)
                    Case enum_TipResursaSelectat.ListaResurse
                        sql = "DELETE FROM TermeniListaResurse WHERE codTermenListaResurse = " & drw.codTermen
                        utilDB.executeNonQuery(sql, connAdd, tranAdd)
                    Case enum_TipResursaSelectat.Manopera
                        sql = "DELETE FROM TermeniManopera WHERE codTermenManopera = " & drw.codTermen
                        utilDB.executeNonQuery(sql, connAdd, tranAdd)
                    Case enum_TipResursaSelectat.Material
                        sql = "DELETE FROM TermeniMaterial WHERE codTermenMaterial = " & drw.codTermen
                        utilDB.executeNonQuery(sql, connAdd, tranAdd)
                    Case enum_TipResursaSelectat.NormaCompusa
                        sql = "DELETE FROM TermeniNormaCompusa WHERE codTermenNormaCompusa = " & drw.codTermen
                        utilDB.executeNonQuery(sql, connAdd, tranAdd)
                    Case enum_TipResursaSelectat.Transport
                        sql = "DELETE FROM TermeniTransport WHERE codTermenTransport = " & drw.codTermen
                        utilDB.executeNonQuery(sql, connAdd, tranAdd)
                    Case enum_TipResursaSelectat.Utilaj
                        sql = "DELETE FROM TermeniUtilaj WHERE codTermenUtilaj = " & drw.codTermen
                        utilDB.executeNonQuery(sql, connAdd, tranAdd)
                End Select
                randuriSterse.Add(drw)
            Next

            ' Local rows are marked deleted only after Commit, so the grid changes only once the
            ' database deletions have succeeded. Deleting during the loop would also change the
            ' bound grid rows while they are still being read.
            tranAdd.Commit()
            ' This marks the bound rows deleted in the local table. It does not send anything
            ' to the database.
            For Each drwSters As dsDictionare.TermeniRow In randuriSterse
                drwSters.Delete()
            Next
        Finally
            ' This is the same cleanup as in adaugaTermenNou: Rollback undoes a failed batch, and
            ' after Commit it throws into the empty Catch.
            Try
                tranAdd.Rollback()
            Catch
            End Try
            connAdd.Close()
        End Try

    End Sub

    ''' <summary>
    ''' Accepts the dialog only when a term row is current. Setting DialogResult on a form shown
    ''' with ShowDialog closes it and returns OK to the caller.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        If dgvAliasuri.CurrentRow Is Nothing Then
            MessageBox.Show("Alegeti un termen!")
            Exit Sub
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
    End Sub

    ''' <summary>
    ''' Timer1 is switched off on its first tick so that setup runs once. MySetup runs before
    ''' afiseazaResurse is called with _tipResursa.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        MySetup()
        afiseazaResurse(Me._tipResursa)
    End Sub

#End Region


    ''' <summary>
    ''' Load only starts Timer1. A Windows Forms timer tick arrives through the message loop, so
    ''' MySetup runs after this handler has returned.
    ''' </summary>
    Private Sub frmDictionare_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Timer1.Enabled = True
    End Sub
End Class
