' Code behind the structure tree of collections, indicators, chapters, variants and compound
' norms: pasting a copied branch, synchronizing two indicators, checking where a variant is used
' and printing a recipe. A paste goes through clsPasteIndicator.start, which opens one connection
' and transaction, and PasteItem then walks the branch recursively, duplicating each row under its
' new parent. Progress is reported through a BackgroundWorker at each level. Tree node codes are
' database codes plus an enum_IndexStructura offset, so handlers subtract that offset before
' querying the database. Synchronization needs both indicator codes set through the two menu
' items, then a confirmation.
Option Compare Text
Imports GarneTo.DataSourceComponents
Imports GarneTo.Utilitare
Imports System.IO
Imports System.Threading
Imports IonicZipNS = Ionic.Zip
Imports System.ComponentModel
Imports GarneTo.Utilitare.Optim
Imports GarneTo.ClipboardValues
Imports System.Collections.Generic
Imports System.Data.SqlClient
Partial Public Class frmIndicatoare
    Inherits System.Windows.Forms.Form

#Region "Tipuri publice"
    ''' <summary>
    ''' Values run from 0 to 5 in this order; verificareUtilizare compares a row's ImageIndex
    ''' against Variante (4) to tell a variant node.
    ''' </summary>
    Friend Enum enum_ImageIndex
        Top
        Colectii
        Indicatoare
        Capitole
        Variante
        NormeCompuse
    End Enum
#End Region

    Public Delegate Sub AdaugareSolicitataEventHandler()

    ''' <summary>
    ''' Pushes the node and then each ancestor up to the root, so the root's code ends on top of the
    ''' stack and pops first. The recursion is as deep as the tree.
    ''' </summary>
    Private Sub addParintii(ByVal nod As DataSourceTreeNode, ByRef stiva As Generic.Stack(Of Int64))
        stiva.Push(nod.codNod)
        If Not IsNothing(nod.Parent) Then
            Me.addParintii(nod.Parent, stiva)
        End If
    End Sub

    ''' <summary>
    ''' Takes the parent of the first current variant code and passes only that parent's children to
    ''' Structura.getSimbolDenumire, along with the typed symbol and name. Then it sets the unit
    ''' from cmbUM. The first code must exist in _dtList, or reading codParinte fails.
    ''' </summary>
    Friend ReadOnly Property DetaliiNormaAdaugare() As Structura.StructuraInfo
        Get
            Dim dv As New DataView(_dtList)
            Dim codParinte = _dtList.FindBycodNod(_codVarianteArtCurent(0)).codParinte
            ' The numeric parent code is placed straight into the filter, so the view keeps
            ' exactly the siblings sharing that parent.
            dv.RowFilter = "codParinte = " & codParinte
            Dim dt As DataTable = dv.ToTable()
            Dim simbolDenumireVarianta = Structura.getSimbolDenumire(dt, "Simbol", Me.txtSimbol.Text, "ToolTip", Me.txtDenumire.Text)
            simbolDenumireVarianta.UM = Me.cmbUM.Text
            Return simbolDenumireVarianta
        End Get
    End Property

    ''' <summary>
    ''' Both HASP handlers pass the selected node code, or 0 when it cannot be read as ULong, and
    ''' the same starting value. They differ only in the final Boolean.
    ''' </summary>
    Private Sub cmsDCGenerareCoduriHASP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmsDCGenerareCoduriHASP.Click
        Dim val As ULong = 17000000000
        Dim u As New clsUpdateCodIndicatorExport( _
                    Optim.getULongValue(Me.trvIndicatoare.SelectedDataSourceNode.codNod, 0), _
                    val, True)
    End Sub

    Private Sub DCGenerareCoduriHASP50milToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DCGenerareCoduriHASP50milToolStripMenuItem.Click
        Dim val As ULong = 17000000000
        Dim u As New clsUpdateCodIndicatorExport( _
                    Optim.getULongValue(Me.trvIndicatoare.SelectedDataSourceNode.codNod, 0), _
                    val, False)
    End Sub

    ''' <summary>
    ''' Offsets are spaced 1E+15 apart, so IndexInd = 2E+15 and IndexNorme = 5E+15. A tree code such
    ''' as 4000000000000123 is a variant whose database code is 123. The type is Long because these
    ''' values exceed Int32.
    ''' </summary>
    Friend Enum enum_IndexStructura As Long
        IndexCol = 1E+15
        IndexInd = 2 * IndexCol
        IndexCap = 3 * IndexCol
        IndexVar = 4 * IndexCol
        IndexNorme = 5 * IndexCol
    End Enum

    ''' <summary>
    ''' Standalone overload: runs the command overload inside its own connection and transaction and
    ''' commits. On an exception it rolls back and shows the message. Execution then falls off the
    ''' end of the function, so the caller receives 0.
    ''' </summary>
    Friend Shared Function checkAddArticol(ByVal codCapitolParinte As Int64) As Int64
        Dim cmm As New SqlCommand
        cmm.Connection = New SqlConnection(utilDB.dataBaseConnectionString)
        cmm.CommandTimeout = cmm.Connection.ConnectionTimeout

        cmm.Connection.Open()
        cmm.Transaction = cmm.Connection.BeginTransaction()
        Try
            Dim codArticol As Int64 = checkAddArticol(codCapitolParinte, cmm)
            cmm.Transaction.Commit()
            Return codArticol
        Catch ex As Exception
            cmm.Transaction.Rollback()
            MessageBox.Show(ex.Message & vbCrLf & ex.StackTrace, _
                            "Eroare", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            cmm.Connection.Close()
        End Try
    End Function

    ''' <summary>
    ''' Returns an article of the given chapter, or creates an empty one (blank Denumire and Simbol)
    ''' with a code from clsGetCod. Whatever connection and transaction the command carries are
    ''' used, so PasteItem's inserts stay in its transaction. When several articles exist, TOP 1
    ''' without ORDER BY does not fix which one comes back.
    ''' </summary>
    Friend Shared Function checkAddArticol(ByVal codCapitolParinte As Int64, ByRef cmm As SqlCommand) As Int64
        Dim strSQL As String = _
            "SELECT TOP 1 codArticol FROM Articole WHERE codCapitol = " & codCapitolParinte
        Dim codArticolExistent = utilDB.executeScalar(strSQL, cmm)
        ' Nothing means no row matched, and DBNull means a row with a null code. Both lead to
        ' creating a new article.
        If IsNothing(codArticolExistent) OrElse IsDBNull(codArticolExistent) Then
            Dim cod As Int64 = New clsGetCod("Articole", "codArticol", cmm).getCod
            strSQL = "INSERT INTO Articole" & vbCrLf & _
                     "                      (codArticol, codCapitol, Denumire, Simbol)" & vbCrLf & _
                     "VALUES     (" & cod & "," & codCapitolParinte & ",'','')"
            utilDB.executeNonQuery(strSQL, cmm)
            Return cod
        Else
            Return Optim.getLongValue(codArticolExistent)
        End If
    End Function


    ''' <summary>
    ''' Holds the arguments of one paste: the level offset, the source code and the new parent code.
    ''' After start it also holds the code of the new top row.
    ''' </summary>
    Private Class clsPasteIndicator
        Private _codNouResursa As Long
        Private _index As Long
        Private _codCopy As Long
        Private _codParinteNou As Long

        Public Sub New(ByVal index As Long, ByVal codCopy As Long, ByVal codParinteNou As Long)
            _index = index
            _codCopy = codCopy
            _codParinteNou = codParinteNou
        End Sub

        ''' <summary>
        ''' Runs the whole recursive paste on one transaction, so a failure anywhere rolls back
        ''' every copied row. clsGetCod.SalvareCod runs before the commit. The exception is rethrown
        ''' after the rollback, so the caller still sees the failure.
        ''' </summary>
        Public Function start(ByRef backW As System.ComponentModel.BackgroundWorker) As Long
            ' The connection opened here is closed when the paste ends.
            Dim cnn As New SqlConnection(utilDB.dataBaseConnectionString)
            cnn.Open()
            Dim tran As SqlTransaction = cnn.BeginTransaction
            Try
                _codNouResursa = PasteItem(_index, _
                                           _codCopy, _
                                           _codParinteNou, cnn, tran, backW)
                clsGetCod.SalvareCod()
                tran.Commit()
            Catch ex As Exception
                tran.Rollback()
                Throw ex
            Finally
                cnn.Close()
            End Try

            Return _codNouResursa
        End Function

        ''' <summary>
        ''' Copies one row at the level given by index under codParinteNou and gives it a fresh
        ''' code. It then either recurses into child levels or copies the row's link tables. On Cut
        ''' it deletes the source. Returns the new row's code.
        ''' </summary>
        Private Function PasteItem(ByVal index As Int64, _
                                   ByVal codCopy As Int64, _
                                   ByVal codParinteNou As Int64, _
                                   ByRef cnn As SqlConnection, _
                                   ByRef tran As SqlTransaction, _
                                   ByRef backW As System.ComponentModel.BackgroundWorker) As Int64

            Dim utilTab As String = ""
            Dim utilCodTab As String = ""
            Dim codTab As String = ""
            Dim utilCodParinteTab As String = ""
            Dim codParinteTab As String = ""

            Dim lstNodDependenti As New Dictionary(Of String, String)

            ' Each level names its table, its key column, the column pointing to its parent, and
            ' the child tables to walk. An indicator has chapters as children. A chapter has
            ' variants and compound norms as children.
            Select Case index
                Case enum_IndexStructura.IndexInd
                    utilTab = "Indicatoare"
                    utilCodTab = "codIndicator"
                    codTab = "codColectie"
                    lstNodDependenti.Add("Capitole", "codCapitol")
                    codParinteTab = "Capitole"
                    utilCodParinteTab = "codCapitol"
                Case enum_IndexStructura.IndexCap
                    utilTab = "Capitole"
                    utilCodTab = "codCapitol"
                    codTab = "codIndicator"
                    lstNodDependenti.Add("Variante", "codVarianta")
                    lstNodDependenti.Add("NormaCompusa", "codNormaCompusa")
                    codParinteTab = "Variante"
                    utilCodParinteTab = "codVarianta"
                ' Variants and compound norms belong to an article, not a chapter. The new parent
                ' chapter code is therefore swapped for an article code, which is created if
                ' missing, on this same transaction.
                Case enum_IndexStructura.IndexVar, enum_IndexStructura.IndexNorme
                    Dim cmm As New SqlCommand()
                    cmm.Connection = cnn
                    cmm.CommandTimeout = cnn.ConnectionTimeout
                    cmm.Transaction = tran
                    codParinteNou = checkAddArticol(codParinteNou, cmm)

                    Select Case index
                        Case enum_IndexStructura.IndexVar
                            utilTab = "Variante"
                            utilCodTab = "codVarianta"
                            codTab = "codArticol"
                        Case enum_IndexStructura.IndexNorme
                            utilTab = "NormaCompusa"
                            utilCodTab = "codNormaCompusa"
                            codTab = "codArticol"

                    End Select
            End Select

            ' The new key is reserved on the same connection and transaction as the inserts that
            ' use it.
            Dim clsGet As New clsGetCod(utilTab, utilCodTab, cnn, tran)
            Dim codNou = clsGet.getCod

            DuplicareLiniiTabel(cnn, tran, utilTab, utilCodTab, codCopy, codNou, codTab, codParinteNou)

            Dim Simbol As String = String.Empty
            Dim Denumire As String = String.Empty

            ' Reads the source row's symbol and name. Matching on its own key, the loop sees at
            ' most one row; with no row both stay empty.
            Dim strSql = "SELECT Simbol, Denumire FROM " & utilTab & " WHERE " & utilCodTab & " = " & codCopy

            Dim cmd As New SqlCommand(strSql, cnn, tran)
            cmd.CommandTimeout = cnn.ConnectionTimeout
            Dim dr As SqlDataReader = cmd.ExecuteReader
            Do While dr.Read
                Simbol = dr("Simbol").ToString
                Denumire = dr("Denumire").ToString
            Loop
            dr.Close()
            ' New names are computed only when the source has a symbol or name.
            ' Structura.getSimbolDenumire gets the new parent and new code so it can judge them
            ' against the new siblings. A Nothing result is written as an empty string.
            If Not String.IsNullOrEmpty(Simbol) OrElse Not String.IsNullOrEmpty(Denumire) Then
                Dim simbolDenumireNou = Structura.getSimbolDenumire(utilTab, codTab, codParinteNou, utilCodTab, codNou, _
                    "Simbol", Simbol, "Denumire", Denumire, _
                    cnn, tran)
                strSql = "UPDATE " & utilTab & " SET Simbol = @Simbol, Denumire = @Denumire" & _
                        " WHERE " & utilCodTab & " = " & codNou

                Dim cmdUpdate As New SqlCommand(strSql, cnn, tran)
                cmdUpdate.CommandTimeout = cnn.ConnectionTimeout
                cmdUpdate.Parameters.AddWithValue("@Simbol", If(simbolDenumireNou.Simbol, String.Empty))
                cmdUpdate.Parameters.AddWithValue("@Denumire", If(simbolDenumireNou.Denumire, String.Empty))
                cmdUpdate.ExecuteNonQuery()
            End If

            ' Resets this level's bar before its children or link tables are counted.
            raporteazaProgres(index, "ValoareActuala", 0, backW)


            If lstNodDependenti.Count > 0 Then


                For Each entry As KeyValuePair(Of String, String) In lstNodDependenti
                    Dim tabel As String = entry.Key
                    Dim tabCodNodParent As String = entry.Value
                    Dim tabelSQL As String
                    Select Case tabel
                        Case "Variante", "NormaCompusa"
                            ' Variants and compound norms reach their chapter through Articole, so
                            ' the WHERE on the chapter key column resolves through the join. For
                            ' chapters the filter is directly on codIndicator.
                            tabelSQL = entry.Key & " INNER JOIN Articole ON " & entry.Key & ".codArticol = Articole.codArticol"
                        Case Else
                            tabelSQL = entry.Key
                    End Select
                    ' The multiplier turns the parent offset into the child offset. IndexCap 3E+15
                    ' plus 1E+15 gives IndexVar 4E+15, and plus 2E+15 gives IndexNorme 5E+15. From
                    ' IndexInd 2E+15, adding 1E+15 gives IndexCap.
                    Dim multiplier As Integer = 1
                    If entry.Key = "NormaCompusa" Then
                        multiplier = 2
                    End If
                    strSql = "SELECT " & entry.Key & "." & tabCodNodParent & ", " & entry.Key & ".Simbol FROM " & tabelSQL & " WHERE " & utilCodTab & "=" & codCopy.ToString
                    Dim cmdSel = New SqlCommand(strSql, cnn, tran)
                    cmdSel.CommandTimeout = cnn.ConnectionTimeout
                    Dim da = New SqlDataAdapter(cmdSel)
                    Dim tb = New DataTable()
                    da.Fill(tb)

                    ' The bar's maximum is the number of child rows, and each pasted child
                    ' advances it by one.
                    raporteazaProgres(index, "ValoareMaxima", tb.Select.Length, backW)
                    Dim contor As Long = 0
                    For Each row As DataRow In tb.Select
                        contor += 1
                        raporteazaProgres(index, "Label", row("Simbol").ToString, backW)
                        ' The new row becomes the parent of the pasted child. The child's own
                        ' progress goes to its own level, so each level keeps a separate bar.
                        PasteItem(index + multiplier * 1000000000000000L, CLng(row(tabCodNodParent)), codNou, cnn, tran, backW)
                        raporteazaProgres(index, "ValoareActuala", contor, backW)
                    Next
                Next
            Else
                ' Leaf levels (variants and compound norms) have no child rows to count. Progress
                ' instead advances once per copied link table, up to 5.
                raporteazaProgres(index, "ValoareMaxima", 5, backW)


                Select Case utilTab
                    Case "Variante"
                        raporteazaProgres(index, "Label", "Material", backW)
                        ' No parent column or value is passed here; the link rows of the source
                        ' variant are duplicated for codNou.
                        DuplicareLiniiTabel(cnn, tran, "Link_Variante_Material", utilCodTab, codCopy, codNou, "", 0)
                        raporteazaProgres(index, "ValoareActuala", 1, backW)
                        raporteazaProgres(index, "Label", "Manopera", backW)
                        DuplicareLiniiTabel(cnn, tran, "Link_Variante_Manopera", utilCodTab, codCopy, codNou, "", 0)
                        raporteazaProgres(index, "ValoareActuala", 2, backW)
                        raporteazaProgres(index, "Label", "Utilaj", backW)
                        DuplicareLiniiTabel(cnn, tran, "Link_Variante_Utilaj", utilCodTab, codCopy, codNou, "", 0)
                        raporteazaProgres(index, "ValoareActuala", 3, backW)
                        raporteazaProgres(index, "Label", "Transport", backW)
                        DuplicareLiniiTabel(cnn, tran, "Link_Variante_Transport", utilCodTab, codCopy, codNou, "", 0)
                        raporteazaProgres(index, "ValoareActuala", 4, backW)
                        raporteazaProgres(index, "Label", "Liste", backW)
                        DuplicareLiniiTabel(cnn, tran, "Link_Variante_ListaResurse", utilCodTab, codCopy, codNou, "", 0)
                        raporteazaProgres(index, "ValoareActuala", 5, backW)

                    Case "NormaCompusa"
                        raporteazaProgres(index, "Label", "Material", backW)
                        ' Compound norms copy six tables, the last two both reporting 5, the bar's
                        ' maximum.
                        DuplicareLiniiTabel(cnn, tran, "Link_NormaCompusa_Material", utilCodTab, codCopy, codNou, "", 0)
                        raporteazaProgres(index, "ValoareActuala", 1, backW)
                        raporteazaProgres(index, "Label", "Manopera", backW)
                        DuplicareLiniiTabel(cnn, tran, "Link_NormaCompusa_Manopera", utilCodTab, codCopy, codNou, "", 0)
                        raporteazaProgres(index, "ValoareActuala", 2, backW)
                        raporteazaProgres(index, "Label", "Utilaj", backW)
                        DuplicareLiniiTabel(cnn, tran, "Link_NormaCompusa_Utilaj", utilCodTab, codCopy, codNou, "", 0)
                        raporteazaProgres(index, "ValoareActuala", 3, backW)
                        raporteazaProgres(index, "Label", "Transport", backW)
                        DuplicareLiniiTabel(cnn, tran, "Link_NormaCompusa_Transport", utilCodTab, codCopy, codNou, "", 0)
                        raporteazaProgres(index, "ValoareActuala", 4, backW)
                        raporteazaProgres(index, "Label", "Variante", backW)
                        DuplicareLiniiTabel(cnn, tran, "Link_NormaCompusa_Variante", utilCodTab, codCopy, codNou, "", 0)
                        raporteazaProgres(index, "ValoareActuala", 5, backW)
                        raporteazaProgres(index, "Label", "Parametri", backW)
                        DuplicareLiniiTabel(cnn, tran, "ParametriiNC", utilCodTab, codCopy, codNou, "", 0)
                        raporteazaProgres(index, "ValoareActuala", 5, backW)

                End Select
            End If

            ' The clipboard decides between copy and move. The check runs after the recursion, so
            ' on Cut each child's source row is deleted before its parent's.
            Dim cbdatele = ClipboardComponents.getClipboard

            If cbdatele.TipCopiere = ConstanteClipboardValues.TipCopiere.Cut Then
                'daca este Clipboard cu cut, stergem si cursul

                strSql = "DELETE FROM " & utilTab & " WHERE " & utilCodTab & " = " & codCopy
                utilDB.executeNonQuery(strSql, cnn, tran)

            End If

            Return codNou
        End Function

        ''' <summary>
        ''' WorkerReportsProgress is set before every report because ReportProgress throws when it
        ''' is False. The percentage is fixed at 1. The level, the target column and the value
        ''' travel in the user state.
        ''' </summary>
        Private Sub raporteazaProgres(ByVal index As Long, ByVal coloana As String, ByVal valoare As Object, ByRef backW As System.ComponentModel.BackgroundWorker)
            backW.WorkerReportsProgress = True
            backW.ReportProgress(1, New clsPasteStructura.clsMultiProgressBarValue(index, coloana, valoare))

        End Sub

        Public ReadOnly Property codNouResursa() As Long
            Get
                Return _codNouResursa
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A WebBrowser that also keeps the code of the node it displays.
    ''' </summary>
    Private Class WebBrowserSpecificatii
        Inherits System.Windows.Forms.WebBrowser
        Public codNod As Long
    End Class

    Public Enum varModDeschidere
        Normal
        SaveAs
        SelectVar
    End Enum


    ''' <summary>
    ''' Sets only the target indicator. The other menu item sets the source, and the sync starts
    ''' once both are positive.
    ''' </summary>
    Private Sub tsmiSincronizareDinAltIndicator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSincronizareDinAltIndicator.Click
        Me.sincronizator.codIndicatorCurent = Me.codNodReal
        IncepeSincronizarea()
    End Sub

    Private Sub SincronizareCuAcestIndicatorToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSincronizareCuAcestIndicator.Click
        sincronizator.codIndicatorSursa = Me.codNodReal
        IncepeSincronizarea()
    End Sub

    ''' <summary>
    ''' Runs synchronously on the UI thread, with the wait cursor shown for its duration.
    ''' </summary>
    Private Sub IncepeSincronizarea()
        If sePoateSincroniza() Then
            Me.Cursor = Cursors.WaitCursor
            sincronizator.Sincronizeaza()
            Me.Cursor = Cursors.Default
        End If
    End Sub

    ''' <summary>
    ''' Both codes must be positive. Their tree nodes are found, and the confirmation quotes each
    ''' indicator with its parent collection. Returns True only when the user answers Yes.
    ''' </summary>
    Private Function sePoateSincroniza() As Boolean
        If sincronizator.codIndicatorCurent > 0 And sincronizator.codIndicatorSursa > 0 Then
            Dim IndicatorCurent, indicatorSursa As String
            Dim ColectieCurenta, ColectieSursa As String


            ' codIndicatorInTree maps a database code to its tree code. The found node's Parent is
            ' read directly, so the indicator is expected to sit under a collection.
            Dim nodInd1 = Me.trvIndicatoare.getNod(codIndicatorInTree(sincronizator.codIndicatorCurent))
            IndicatorCurent = nodInd1.Text
            ColectieCurenta = nodInd1.Parent.Text
            Dim nodInd2 = Me.trvIndicatoare.getNod(codIndicatorInTree(sincronizator.codIndicatorSursa))

            indicatorSursa = nodInd2.Text
            ColectieSursa = nodInd2.Parent.Text

            Return MessageBox.Show("Sincronizam indicatorul " & IndicatorCurent & " din colectia " & ColectieCurenta & " cu indicatorul " & indicatorSursa & " din colectia " & ColectieSursa & "?", "Atentie", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes
        End If
        Return False
    End Function

    ''' <summary>
    ''' Having a DataError handler, even an empty one, stops DataGridView from showing its default
    ''' error dialog.
    ''' </summary>
    Private Sub dgvExplorer_DataError(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewDataErrorEventArgs) Handles dgvExplorer.DataError

    End Sub

    Private Sub dgvExplorer_SelectionChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles dgvExplorer.SelectionChanged
        ' Only starts the timer, so the status refresh runs in its Tick handler rather than inside
        ' each selection change.
        tmrSumare.Start()
    End Sub

    Private Sub tmrSumare_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrSumare.Tick
        ' Stopping first makes each start produce a single refresh.
        tmrSumare.Stop()
        ' The main window's status, as Timer1_Tick reaches it: the SaveAs and SelectVar dialogs have no MdiParent.
        frmWinDoc.getUniqueInstance().afiseazaFunctieStatus()
    End Sub

    ''' <summary>
    ''' Counts selected rows when there are any, giving "3 &lt;type&gt; selectate" for three.
    ''' Otherwise it counts every grid row, without the suffix.
    ''' </summary>
    Public ReadOnly Property TextTotalLinii() As String
        Get
            Dim nr As Integer = dgvExplorer.SelectedRows.Count
            If nr > 0 Then Return nr.ToString & " " & Me.tipClicuit(False, True, False) & " selectate"
            nr = dgvExplorer.RowCount
            Return nr.ToString & " " & Me.tipClicuit(False, True, False)
        End Get
    End Property

    Private Sub tsbRecalculare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbRecalculare.Click
        ' The button stays disabled until CalculareTerminata re-enables it, which prevents
        ' starting a second recalculation while one runs.
        _calculatorVariante.CalculareValoareEstimataNorme(String.Empty, False, True)
        tsbRecalculare.Enabled = False
    End Sub

    Private Sub _calculatorVariante_CalculareTerminata() Handles _calculatorVariante.CalculareTerminata
        ' Reloads the view so the recalculated values appear before the confirmation message.
        Me.reimprospatare()
        tsbRecalculare.Enabled = True
        MessageBox.Show("Recalculare terminata cu succes", "Recalculare", MessageBoxButtons.OK, MessageBoxIcon.Asterisk)
    End Sub

    ''' <summary>
    ''' One usage window is reused and recreated only after it has been disposed. WithEvents lets
    ''' its previous and next events drive navigation here.
    ''' </summary>
    Private WithEvents _frmUtilizare As frmUtilizareResurse
    Private Sub tsmiUtilizare_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiUtilizare.Click
        verificareUtilizare()
    End Sub

    ''' <summary>
    ''' Takes the row from whichever control is selected. Only variant rows are loaded, and their
    ''' code is reduced by IndexVar, so 4000000000000123 is loaded as 123.
    ''' </summary>
    Private Sub verificareUtilizare()
        Dim dSrow As DSDate.TreeViewSourceRow
        Select Case controlSelectat.Name
            Case trvIndicatoare.Name
                dSrow = trvIndicatoare.SelectedDataSourceNode.DataSource
            Case dgvExplorer.Name
                dSrow = CType(dgvExplorer.CurrentRow.DataBoundItem, Data.DataRowView).Row
            Case Else
                dSrow = Nothing
        End Select


        If Not IsNothing(dSrow) AndAlso dSrow.ImageIndex = enum_ImageIndex.Variante Then
            If IsNothing(_frmUtilizare) OrElse _frmUtilizare.IsDisposed Then
                _frmUtilizare = New frmUtilizareResurse()
            End If
            ' The usage window is shown and brought to front each time, so it follows the
            ' selection when already open.
            _frmUtilizare.Incarca(enum_TipResursaSelectat.Articol, dSrow.codNod - enum_IndexStructura.IndexVar, dSrow.Simbol, dSrow.Denumire, Optim.getStringValue(dSrow.Item("UM")))
            _frmUtilizare.Show()
            _frmUtilizare.BringToFront()
        End If

    End Sub

    ''' <summary>
    ''' Moves one step back in the active control, then reloads the usage window for the new row.
    ''' </summary>
    Private Sub _frmUtilizare_RandulAnterior() Handles _frmUtilizare.RandulAnterior
        Select Case controlSelectat.Name
            Case trvIndicatoare.Name
                mutaPozitieTree(-1)
            Case dgvExplorer.Name
                mutaPozitieGridResurse(-1)
        End Select
        verificareUtilizare()
    End Sub

    ''' <summary>
    ''' Moves one step forward in the active control, then reloads the usage window for the new row.
    ''' </summary>
    Private Sub _frmUtilizare_RandulUrmator() Handles _frmUtilizare.RandulUrmator
        Select Case controlSelectat.Name
            Case trvIndicatoare.Name
                mutaPozitieTree(1)
            Case dgvExplorer.Name
                mutaPozitieGridResurse(1)
        End Select
        verificareUtilizare()
    End Sub

    ''' <summary>
    ''' The direction value is added to the node's index, and the move stays among its siblings. At
    ''' the first or last sibling nothing changes, so the same row is reloaded.
    ''' </summary>
    Private Sub mutaPozitieTree(ByVal sens As enum_MutarePozitie)
        If Not IsNothing(trvIndicatoare.SelectedNode) Then
            Dim newindex As Integer = trvIndicatoare.SelectedNode.Index + sens
            If newindex >= 0 AndAlso newindex < trvIndicatoare.SelectedNode.Parent.Nodes.Count Then
                trvIndicatoare.SelectedNode = trvIndicatoare.SelectedNode.Parent.Nodes(newindex)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same bounds rule for the grid: a move past the first or last row is ignored.
    ''' </summary>
    Private Sub mutaPozitieGridResurse(ByVal sens As enum_MutarePozitie)
        If Not IsNothing(dgvExplorer.CurrentRow) Then
            Dim newIndex As Integer = dgvExplorer.CurrentRow.Index + sens
            If newIndex >= 0 AndAlso newIndex < dgvExplorer.RowCount Then
                utilControale.selectLinieInGrid(dgvExplorer, newIndex)
            End If
        End If
    End Sub

#Region " After Form Close Solution O2 "

#End Region

    ''' <summary>
    ''' The specification file name is the selected collection code joined to the indicator symbol
    ''' plus ".htm". The user is asked about attaching it only when that file exists in the
    ''' specifications folder.
    ''' </summary>
    Private Sub TiparireRetetaPdfPentruSiteToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TiparireRetetaPdfPentruSiteToolStripMenuItem.Click
        Dim cale = getCaleFolderSpecificatii
        Dim numeFisier = CodColectieSelectata & SimbolIndicatorSelectat & ".htm"
        ' The flag is set before printing in both branches, so either print call sees it.
        raportRetetePdfIntern = True
        If File.Exists(cale & numeFisier) AndAlso _
           MessageBox.Show("Atasati si specificatiile tehnice?", "Intrebare", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
            mainPrintReteta(True)
        Else
            mainPrintReteta(False)
        End If

    End Sub
End Class
