' Builds and loads the payment-statement window for one statement node of the Structura table, and
' works out which decont report folders belong to a statement. getInstance keeps one form per
' statement code. After Load, a one-shot timer calls FillTree, which fills the works tree and the
' equipment tree with the investment, its objects, its devize and only the deconts linked to this
' statement. It then fills the two grids from the codes of those trees, so the trees must be
' loaded first. getCoduriCopii walks the structure from the investment down to the deconts linked
' to a given statement and collects codes of their children.
Imports GarneTo.Utilitare
Imports Microsoft.Office.Interop
Imports CarlosAg.ExcelXmlWriter
Imports GarneTo.DataSourceComponents
Imports GarneTo.DataSourceComponents.DSDate
Imports System.Data.SqlClient
Imports PMClase.Clase

Partial Public Class frmSituatiiPlata
    Inherits System.Windows.Forms.Form

#Region " Variabile private "
    ''' <summary>
    ''' Depth-first walk from codStructura that appends ", code" to rezultat for every node found at
    ''' nivelCautat. When it reaches a decont node, it does not descend further. Instead, it adds
    ''' that decont's child at nivelCautat, but only when the decont is linked to statement
    ''' codStructuraSP. Any other node has all its children searched. nivelParinteCautat must be
    ''' DecontDeviz or DecontEchipament; any other value throws once a decont node is reached.
    ''' </summary>
    Private Shared Sub getCoduriCopii(ByRef rezultat As String, _
                                 ByVal codStructura As Long, ByVal codStructuraSP As Long, _
                                 ByVal nivelCautat As enum_NivelStructuri, ByVal nivelParinteCautat As enum_NivelStructuri)

        ' One query per visited node; the level decides whether to collect, check the decont link,
        ' or recurse.
        Dim nivelStructura As Long = getLongValue(executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codStructura))
        If nivelStructura = nivelCautat Then
            ' A matching node is collected and its subtree is not searched, so nested nodes at the
            ' same level are not added twice.
            rezultat += ", " & codStructura
        Else
            Select Case nivelStructura
                Case enum_NivelStructuri.DecontDeviz, enum_NivelStructuri.DecontEchipament

                    ' The deviz level the decont must sit under is taken from the kind of decont
                    ' searched for (works or equipment), not from the decont actually reached.
                    Dim nivelDeviz As enum_NivelStructuri = enum_NivelStructuri.DevizLucrari
                    Select Case nivelParinteCautat
                        Case enum_NivelStructuri.DecontEchipament
                            nivelDeviz = enum_NivelStructuri.DevizEchipamente
                        Case enum_NivelStructuri.DecontDeviz
                            nivelDeviz = enum_NivelStructuri.DevizLucrari
                        Case Else
                            Throw New Exception("1234567890")
                    End Select

                    ' Counts the chains that run from an investment to an object (levels above
                    ' Investitie up to ObiectFunctionalDeviz), then to a deviz of nivelDeviz, then
                    ' to this decont at level nivelParinteCautat. The investment must also have a
                    ' statement child at DecontInvestitie linked to this decont and equal to
                    ' codStructuraSP. A decont of the other kind fails the SDec.Nivel test and
                    ' counts 0.
                    Dim esteSP As Long = getLongValue(executeScalar("SELECT count(SDec.codStructura) " & vbCrLf & _
                                                  "FROM Structura AS SInv " & vbCrLf & _
                                                        "INNER JOIN Structura AS SOb  " & vbCrLf & _
                                                               " ON SOb.codParinte = SInv.codStructura " & vbCrLf & _
                                                        "INNER JOIN Structura AS SDev " & vbCrLf & _
                                                               " ON SDev.codParinte = SOb.codStructura" & vbCrLf & _
                                                        "INNER JOIN Structura AS SDec" & vbCrLf & _
                                                               " ON SDec.codParinte = SDev.codStructura " & vbCrLf & _
                                                        "INNER JOIN Structura AS SSp" & vbCrLf & _
                                                 " ON SInv.codStructura = SSp.codParinte" & vbCrLf & _
                                                        "INNER JOIN Link_SituatiiPlata_Decont AS LSPD" & vbCrLf & _
                                                 " ON LSPD.codStructuraSituatiePlata = SSp.codStructura" & vbCrLf & _
                                                 " AND LSPD.codStructuraDecont = SDec.codStructura" & vbCrLf & _
                                                 "WHERE  (SInv.Nivel = " & enum_NivelStructuri.Investitie & "      ) " & vbCrLf & _
                                                        "AND ( SOb.Nivel > " & enum_NivelStructuri.Investitie & _
                                                        "        AND  SOb.Nivel <= " & enum_NivelStructuri.ObiectFunctionalDeviz & ") " & vbCrLf & _
                                                        "AND (SDev.Nivel = " & nivelDeviz & _
                                                                              "                    ) " & vbCrLf & _
                                                        "AND (SDec.Nivel = " & nivelParinteCautat & _
                                                                        "                  ) " & vbCrLf & _
                                                        "AND ( SSP.Nivel = " & enum_NivelStructuri.DecontInvestitie & ") " & vbCrLf & _
                                                 "       AND LSPD.codStructuraDecont=" & codStructura & vbCrLf & _
                                                 "       AND LSPD.codStructuraSituatiePlata=" & codStructuraSP))
                    ' A linked decont contributes at most one code: the child found by the scalar
                    ' query at nivelCautat.
                    If esteSP > 0 Then
                        rezultat += ", " & getLongValue(executeScalar("SELECT codStructura FROM Structura WHERE codParinte=" & codStructura & " AND Nivel=" & CLng(nivelCautat).ToString))
                    End If

                ' Any level other than a match or a decont is an intermediate node, and the search
                ' goes on into all of its children.
                Case Else

                    ' Children are loaded into a DataTable before recursing, so the adapter's
                    ' reads are finished before each recursive call issues its own queries.
                    Dim dtCopii As New DataTable
                    Dim dataAdapter As New SqlClient.SqlDataAdapter("SELECT codStructura FROM Structura WHERE codParinte=" & codStructura, dataBaseConnectionString)
                    dataAdapter.Fill(dtCopii)

                    For Each drCopil As DataRow In dtCopii.Select
                        getCoduriCopii(rezultat, getLongValue(drCopil("codStructura")), codStructuraSP, nivelCautat, nivelParinteCautat)
                    Next
            End Select
        End If
    End Sub

    ''' <summary>
    ''' On a statement (DecontInvestitie): the codes, comma separated, of the decont nodes linked to it.
    ''' On one of its report folders (Defalcat 1401-1405 or Cumulat 1451-1455, two levels under the
    ''' statement): the report folder of the same kind under each decont linked to the statement, found
    ''' by getCoduriCopii from the investment; of the equipment deconts when nivelFolder is the equipment
    ''' level (DevizEchipamente or DecontEchipament_FolderRapoarteMinim), else of the works deconts.
    ''' Empty when there is none.
    ''' </summary>
    Public Shared Function getCoduriSubFolderDecont(ByVal codStructura As Long, ByVal nivelFolder As enum_NivelStructuri, ByVal nivelSubFolder As enum_NivelStructuri) As String
        ' Starts empty, so a node with no linked deconts or no matching folders returns an empty
        ' string.
        Dim rezultat As String = ""
        Dim nivel As Long = getLongValue(executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & codStructura))
        ' On the statement itself, the answer comes straight from the link table, without walking
        ' the structure.
        If nivel = enum_NivelStructuri.DecontInvestitie Then
            Dim dtDeconturi As New DataTable
            Using dataAdapter As New SqlClient.SqlDataAdapter("SELECT codStructuraDecont FROM Link_SituatiiPlata_Decont WHERE codStructuraSituatiePlata=@codStructura", dataBaseConnectionString)
                dataAdapter.SelectCommand.Parameters.AddWithValue("@codStructura", codStructura)
                dataAdapter.Fill(dtDeconturi)
            End Using
            For Each drDecont As DataRow In dtDeconturi.Rows
                rezultat += ", " & getLongValue(drDecont("codStructuraDecont"))
            Next
        Else
            ' 1 Realizare ... 5 Rest de realizat, in the same order under the statement and under a decont.
            Dim tipRaport As Long = (nivel - enum_NivelStructuri.DecontInvestitie_FolderRapoarteMinim_Defalcat) Mod _
                                    (enum_NivelStructuri.DecontInvestitie_FolderRapoarteMinim_Cumulat - enum_NivelStructuri.DecontInvestitie_FolderRapoarteMinim_Defalcat)
            ' The folder sits two levels under the statement, so its grandparent is the statement,
            ' and the statement's parent is the investment passed to getCoduriCopii below.
            Dim codSituatiePlata As Long = Structura.getCodParinte(Structura.getCodParinte(codStructura))
            ' Works deconts are the default; only the two equipment levels tested below switch the
            ' search to equipment deconts and their report folder.
            Dim nivelDecont As enum_NivelStructuri = enum_NivelStructuri.DecontDeviz
            Dim nivelRapoarteMinim As enum_NivelStructuri = enum_NivelStructuri.DecontDeviz_FolderRapoarteMinim
            If nivelFolder = enum_NivelStructuri.DevizEchipamente OrElse nivelFolder = enum_NivelStructuri.DecontEchipament_FolderRapoarteMinim Then
                nivelDecont = enum_NivelStructuri.DecontEchipament
                nivelRapoarteMinim = enum_NivelStructuri.DecontEchipament_FolderRapoarteMinim
            End If
            ' The searched level is the decont report-folder level plus the report offset. As an
            ' example, assume Defalcat and Cumulat are the bases 1400 and 1450 of the ranges in
            ' the summary. A Cumulat folder at 1453 then gives (1453 - 1400) Mod 50 = 3, the same
            ' offset as the Defalcat folder 1403, so both look for the third report folder under
            ' each linked decont.
            getCoduriCopii(rezultat, Structura.getCodParinte(codSituatiePlata), codSituatiePlata, nivelRapoarteMinim + tipRaport, nivelDecont)
        End If
        ' rezultat is built as ", a, b" both here and in getCoduriCopii, so the leading separator
        ' is dropped before returning.
        Optim.stergeVirgulaInitiala(rezultat)
        Return rezultat
    End Function

    ''' <summary>
    ''' Private, so forms are only made through getInstance, which registers them. The constructor
    ''' only sets up controls and bindings; data is loaded later by Timer1_Tick.
    ''' </summary>
    Private Sub New(ByVal codStructura As Long)
        MyBase.New()

        ' This call is required by the Windows Form Designer.
        Me.InitializeComponent()

        tsSituatiePlata.Visible = True
        SetariFormatare.FormateazaToolStrip(tsSituatiePlata)

        ' The statement code is stored here, and every later load query uses it: FillTree, the
        ' grids and the instance lookup in getInstance.
        _codStructura = codStructura

        FormatareControl()

        ' The grids are bound to their DataViews once here; FillGridDevize and FillGridEchipamente
        ' later swap the views' tables and bind again.
        dgvCorpDeviz.DataSource = Me.dvwCorpDecont
        dgvCorpDeviz.AutoGenerateColumns = False

        dgvEchipamenteAtasate.DataSource = Me.dvwEchipamenteDecont
        dgvEchipamenteAtasate.AutoGenerateColumns = False

        formatComponenteNumberFormat()

        tsb___MoveUp.Text = "Muta" & vbNewLine & "sus"
        tsb___MoveDown.Text = "Muta" & vbNewLine & "jos"
        tsbtnListaResurse.Text = "Baza" & vbNewLine & "pret"

        ' The WBS column shown by both trees is the one FillTree overwrites on decont rows with
        ' their flag list.
        trvInvestitiiDeviz.AfiseazaWBS = True
        trvInvestitiiEchip.AfiseazaWBS = True
    End Sub

    ''' <summary>
    ''' Sets colours and captions only; nothing here reads data.
    ''' </summary>
    Private Sub FormatareControl()
        SetariFormatare.FormateazaDataGridViewExport(dgvCorpDeviz)

        'seteaza culoare fundal la tree-view  
        splInvestitiiDeviz.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        trvInvestitiiDeviz.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly

        splitterTotaluriDeviz.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        panTotaluriDeviz.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        'seteaza culoare fundal totaluri
        SetariFormatare.FormateazaDataGridViewExport(dgvTotaluriDeviz)

        'grid-ul echipamente
        SetariFormatare.FormateazaDataGridViewExport(dgvEchipamenteAtasate)

        Splitter1.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie
        pnlSumare.BackColor = SetariFormatare.CuloareFundalFereastraAplicatie

        txtValoareLei.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        txtPieseLei.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        txtTransportLei.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        txtPretLei.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        txtPieseEuro.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        txtValoareEuro.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        txtTransportEuro.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly
        txtPretEuro.BackColor = SetariFormatare.CuloareFundalTabeleReadOnly

        ' The captions do not follow the control names: the Piese, Transport and Total labels here
        ' show the renounced, realised and supplemented amounts.
        lblValoareLei.Text = "Total ofertat"
        lblPieseLei.Text = "Renuntat (lei)"
        lblTransportLei.Text = "Realizat (lei)"
        lblTotalLei.Text = "Suplimentat (lei)"
    End Sub

    ''' <summary>
    ''' Returns the open form for this statement, or creates and registers a new one. A form that is
    ''' still listed but was disposed is dropped and replaced, so callers never get a disposed form.
    ''' </summary>
    Public Shared Function getInstance(ByVal codStructura As Long) As frmSituatiiPlata
        Dim frmTemp As frmSituatiiPlata = Nothing
        For Each Fereastra As frmSituatiiPlata In _mInstances
            If Fereastra._codStructura = codStructura Then
                frmTemp = Fereastra
                Exit For
            End If
        Next
        If frmTemp Is Nothing Then
            frmTemp = New frmSituatiiPlata(codStructura)
            _mInstances.Add(frmTemp)
        ElseIf frmTemp.IsDisposed Then
            _mInstances.Remove(frmTemp)
            frmTemp = New frmSituatiiPlata(codStructura)
            _mInstances.Add(frmTemp)
        End If
        Return frmTemp
    End Function
#End Region

#Region " Evenimente Form-specific "

    ''' <summary>
    ''' Child deviz and equipment-attachment windows opened from this form are closed first. Then
    ''' column layout and the equipment list are saved. The statement is recalculated last, only if
    ''' it was not already calculated and automatic recalculation on statement change is switched
    ''' on.
    ''' </summary>
    Private Sub frmSituatiiPlata_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim frmDev As frmDeviz
        For Each frmDev In frmDeviz.getInstances(Me)
            frmDev.Close()
        Next

        Dim frmAtasD As frmAtasareEchipamente
        For Each frmAtasD In frmAtasareEchipamente.getInstances(Me)
            frmAtasD.Close()
        Next

        'salveaza coloanele
        salveazaSetariColoane()
        salvareListaEchipamente()

        If Not _calculatSituatiePlata AndAlso SetariFormatare.CalculAutomatInvestitie(SetariFormatare.Enum_CalculAutomatInvestitie.Decont_Obiect_Deviz_La_Schimbare_SP) Then
            calculareSituatiePlata()
        End If
    End Sub

    ''' <summary>
    ''' Removes the form from the registry so getInstance will build a new one next time, then
    ''' disposes it and forces a collection.
    ''' </summary>
    Private Sub frmSituatiiPlata_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        _mInstances.Remove(Me)
        Me.Dispose()
        GC.Collect(GC.GetGeneration(Me))
        GC.Collect()
    End Sub

    ''' <summary>
    ''' Loading is deferred to the timer, so the form can appear before the database work starts.
    ''' </summary>
    Private Sub frmSituatiiPlata_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer1.Enabled = True
    End Sub

    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Disabled first, so the load runs only once per form.
        Timer1.Enabled = False
        ' Column settings are loaded before the grids are filled and bound.
        incarcaSetariColoane()
        FillTree()
        ' Called with no sender or arguments to apply the state of the currently selected tab
        ' after loading.
        tcDevize_SelectedIndexChanged(Nothing, Nothing)
    End Sub
#End Region

#Region " Fillare controale "

    ''' <summary>
    ''' Reloads everything in order: statement date and investment, both trees, window title, then
    ''' both grids. The grids take their codes from the trees, so this order is required.
    ''' </summary>
    Public Sub FillTree()
        Me.Cursor = Cursors.WaitCursor
        frmWinDocBase.frmCronometru_startCronometrare()

        frmWinDocBase.frmCronometru_timpIntermediar("eliminare datasource trvinvestitii")

        ' The statement date is kept in _dataSP and becomes the display name of every decont row
        ' in the trees.
        _dataSP = getDateValue(utilDB.executeScalar("SELECT Data FROM Structura WHERE codStructura=" & _codStructura))
        ' The statement's parent is the investment that roots both trees.
        Dim codInvestitie As Long = getLongValue(utilDB.executeScalar("SELECT codParinte FROM Structura WHERE codStructura=" & _codStructura))

        FillTree(_dtTreeDeviz, trvInvestitiiDeviz, _dataSP, codInvestitie, _codStructura, enum_NivelStructuri.DevizLucrari, enum_NivelStructuri.DecontDeviz)
        FillTree(_dtTreeEchip, trvInvestitiiEchip, _dataSP, codInvestitie, _codStructura, enum_NivelStructuri.DevizEchipamente, enum_NivelStructuri.DecontEchipament)
        Me.Text = utilDB.executeScalar("SELECT Denumire FROM Structura WHERE codStructura=" & _codStructura).ToString

        frmWinDocBase.frmCronometru_timpIntermediar("setare alte proprietati formular")

        'Tree-view-ul s-a incarcat cu datiile necesare

        FillGridDevize()
        FillGridEchipamente()

        frmWinDocBase.frmCronometru_stopCronometrare("fill grid")

        Me.Cursor = Cursors.Default
    End Sub

    ''' <summary>
    ''' Loads one tree for one decont kind. The tree is unbound first, then dtTree is cleared and
    ''' refilled, the decont rows are relabelled, and the table is bound again with the investment
    ''' selected. nivelParinte is the deviz level kept in this tree, and nivelDecont is the decont
    ''' level shown for this statement.
    ''' </summary>
    Private Shared Sub FillTree(ByRef dtTree As TreeViewSourceDataTable, ByRef trv As Investitii_DataSourceTreeview, ByVal dataSP As Date, ByVal codInvestitie As Long, ByVal codSituatiePlata As Long, ByVal nivelParinte As enum_NivelStructuri, ByVal nivelDecont As enum_NivelStructuri)
        trv.DataSource = Nothing
        Dim txt As String = codInvestitie.ToString
        Dim afiseazaFoldereLibere As Boolean = False
        Dim includeRezDec As Boolean = False

        Dim strCodStrucData As String = ""

        ' The returned sub-structure list is then prefixed with the investment's own code. For
        ' example, "12, 13" becomes "5, 12, 13" for investment 5, and an empty list becomes "5".
        Dim strCoduri As String = UtilInv.getCoduriSubStructuri(txt, afiseazaFoldereLibere, includeRezDec, strCodStrucData)
        If strCoduri.Length > 0 Then
            strCoduri = ", " & strCoduri
        End If
        strCoduri = codInvestitie & strCoduri

        ' From the investment's subtree, this keeps only the investment, the levels between
        ' Investitie and ObiectFunctionalDeviz (both excluded), the devize of nivelParinte, and
        ' the deconts of nivelDecont linked to this statement. Deconts of other statements are
        ' left out of the tree.
        Dim sqlCom As String = "   SELECT * " & vbCrLf & _
                               "   FROM (" & UtilInv.getSQLSFillInvestitii(False, True, enum_TipFereastraInvestitii.OrganizareProiect, True, False, "", True, False) & ") AS XXX " & vbCrLf & _
                               "   WHERE codNod IN(" & strCoduri & ") " & vbCrLf & _
                               "       AND (" & vbCrLf & _
                               "               Nivel=" & enum_NivelStructuri.Investitie & vbCrLf & _
                               "            OR Nivel=" & nivelParinte & vbCrLf & _
                               "            OR (Nivel=" & nivelDecont & " AND codNod IN (SELECT codStructuraDecont FROM Link_SituatiiPlata_Decont WHERE codStructuraSituatiePlata=" & codSituatiePlata & "))" & vbCrLf & _
                               "            OR (Nivel>" & enum_NivelStructuri.Investitie & " AND Nivel<" & enum_NivelStructuri.ObiectFunctionalDeviz & ")" & vbCrLf & _
                               "           )"

        Dim dtAdapter As New SqlClient.SqlDataAdapter(sqlCom, dataBaseConnectionString)
        ' Cleared before Fill so a reload does not merge into the rows of the previous load.
        dtTree.Clear()
        dtAdapter.Fill(dtTree)
        frmWinDocBase.frmCronometru_timpIntermediar("fill tree")

        'schimbarea denumirilor deconturilor
        For Each drRow As TreeViewSourceRow In dtTree.Select("Nivel=" & nivelDecont)
            ' Every decont is shown by the statement date, e.g. "Decont: [05.03.2021]", because
            ' the tree only holds this statement's deconts.
            drRow.Denumire = "Decont: [" & Format(dataSP, "dd.MM.yyyy") & "]"
            drRow.WBS = ""
            If getBoolValue(drRow("Flag_Renuntat"), False) Then
                ' Flags are appended as " , X" and the first three characters are cut below. For
                ' example, Renuntat plus NCS gives " , NR , NCS", which becomes "NR , NCS". With
                ' no flags, WBS stays empty.
                drRow.WBS += " , NR"
            End If
            If getBoolValue(drRow("Flag_Realizat"), False) Then
                drRow.WBS += " , R"
            End If
            If getBoolValue(drRow("Flag_NCS"), False) Then
                drRow.WBS += " , NCS"
            End If
            If drRow.WBS.Length > 0 Then
                drRow.WBS = drRow.WBS.Substring(3)
            End If
        Next
        ' The relabelling is accepted so these display edits do not leave rows marked as modified.
        dtTree.AcceptChanges()
        frmWinDocBase.frmCronometru_timpIntermediar("inlocuire devize cu deconturi")

        ' FindBycodNod needs the investment row in the result, which its code in the list and the
        ' Nivel=Investitie condition give. The tree's top parent is then set to the investment's
        ' parent, so the investment shows as the root.
        trv.codParinteTop = dtTree.FindBycodNod(codInvestitie).codParinte
        trv.DataSource = dtTree
        frmWinDocBase.frmCronometru_timpIntermediar("setare datasource tree")

        trv.ExpandAll()
        trv.SelectedNode = trv.TopNode
        ' After expanding all nodes, the investment node is selected.
        trv.selectNod(codInvestitie, True)
    End Sub

    ''' <summary>
    ''' Fills the works grid with the body rows of the deconts and devize in the works tree. Each
    ''' row's position is prefixed with its investment, object and deviz positions. The rows are
    ''' then sorted and filtered.
    ''' </summary>
    Private Sub FillGridDevize()
        ' The view is detached before its table is cleared and refilled.
        dvwCorpDecont.Table = Nothing

        dgvCD_col_Adaugat.DataPropertyName = "Adaugat"
        utilEdDev.resetExpressionsTabel(_dtGridDeviz)

        Dim strCoduriDecont As String = ""
        Dim strCoduriDeviz As String = ""
        ' Takes the first works-tree row at level 100; the lookup throws if the tree has no such
        ' row. SeteazaCoduriDecontDeviz returns the decont and deviz code lists through its ByRef
        ' arguments.
        SeteazaCoduriDecontDeviz(CType(CType(trvInvestitiiDeviz.DataSource, TreeViewSourceDataTable).Select("Nivel = 100")(0), TreeViewSourceRow).codNod, strCoduriDecont, strCoduriDeviz)
        Console.WriteLine("coduriDecont : " & strCoduriDecont.ToString & " coduriDeviz : " & strCoduriDeviz.ToString)

        Dim _dAdapter As SqlClient.SqlDataAdapter
        Dim strSQL As String = utilEdDev.getSQLSCorpDeviz(strCoduriDeviz, strCoduriDecont, "NULL", "")

        _dAdapter = New SqlClient.SqlDataAdapter("", dataBaseConnectionString)

        ' The deviz body query is wrapped so that each row gets the positions of its deviz, object
        ' and investment through Deviz and three Structura joins.
        _dAdapter.SelectCommand.CommandText = _
                "	SELECT SI.Pozitie AS PozInv, SO.Pozitie AS PozOb, SD.Pozitie AS PozDev, CD.*" & vbCrLf & _
                "	FROM (" & strSQL & ") AS CD" & vbCrLf & _
                "		INNER JOIN Deviz AS D " & vbCrLf & _
                "			 ON CD.codDeviz = D.codDeviz" & vbCrLf & _
                "		INNER JOIN Structura AS SD" & vbCrLf & _
                "    		 ON D.codStructura = SD.codStructura" & vbCrLf & _
                "		INNER JOIN Structura AS SO" & vbCrLf & _
                "			 ON SD.codParinte = SO.codStructura" & vbCrLf & _
                "		INNER JOIN Structura AS SI" & vbCrLf & _
                "			 ON SO.codParinte = SI.codStructura"

        _dtGridDeviz.Clear()
        _dAdapter.Fill(_dtGridDeviz)

        'expression
        Dim lstTCant As New List(Of utilCalculDecontDeviz.tipCantitateCalculDecont)
        lstTCant.Add(utilCalculDecontDeviz.tipCantitateCalculDecont.Ofertat)
        utilEdDev.SetExpressionsCorpDeviz(True, _dtGridDeviz, "lei", 1, "NULL", False, False, True, lstTCant, False, False, True, 0, 0, 0)
        ' Must come after SetExpressionsCorpDeviz, because it wraps the position expression that
        ' call set. For example, positions 1, 2, 3 and row position 4 display as "[1.2.3] > 4".
        _dtGridDeviz.PozitieColumn.Expression = "'['+PozInv+'.'+PozOb+'.'+PozDev+'] > ' + " & _dtGridDeviz.PozitieColumn.Expression

        ' determinare nivel maxim
        strSQL = "   SELECT MAX(Nivel) " & vbCrLf & _
                 "   FROM GrupResursaDecont " & vbCrLf & _
                 "   WHERE codDeviz IN (" & strCoduriDeviz & ")" & vbCrLf & _
                 "       AND codDecont IN (" & strCoduriDecont & ")"

        ' The deepest resource-group level among these devize and deconts decides how many
        ' grouping columns the sort below uses.
        Dim nivelMaxim As Long = CType(getDecimalValue(utilDB.executeScalar(strSQL)), Long)

        dvwCorpDecont.Table = _dtGridDeviz
        dvwCorpDecont.Sort = utilEdDev.getCorpDevizOrderByColumns("", nivelMaxim)
        ' Set anew: Mono links the grid's columns to the view's fields only as its DataSource is set.
        dgvCorpDeviz.DataSource = Nothing
        dgvCorpDeviz.DataSource = dvwCorpDecont

        ' The row filter is applied only after the sorted view is bound again.
        setRowFilterDeviz()
    End Sub

    ''' <summary>
    ''' Fills the equipment grid with the equipment of the deconts in the equipment tree. It adds
    ''' positions from the structure chain and a computed remainder column, then colours editable
    ''' columns and applies the row filter.
    ''' </summary>
    Private Sub FillGridEchipamente()
        dvwEchipamenteDecont.Table = Nothing

        Dim strCoduriDecont As String = ""
        Dim strCoduriStructuri As String = ""
        ' The codes come from the first root node of the equipment tree, which FillTree selects as
        ' the investment.
        SeteazaCoduriDecontEchipament(CType(trvInvestitiiEchip.Nodes(0), DataSourceTreeNode).codNod, strCoduriDecont, strCoduriStructuri)

        ' Zero quantities are returned as NULL so those cells show empty. Ofertat repeats
        ' Cantitate, while Valoare is computed from the raw Cantitate.
        Dim strSQL As String = "   SELECT DISTINCT " & vbCrLf & _
                               "       codDecont, codStructura, codEchipament, Pozitie, Simbol, Denumire, " & vbCrLf & _
                               "       CASE WHEN Cantitate=0 THEN NULL ELSE Cantitate END AS Cantitate, " & vbCrLf & _
                               "       CASE WHEN Cantitate=0 THEN NULL ELSE Cantitate END AS Ofertat, " & vbCrLf & _
                               "       CASE WHEN RealizatAnterior=0 THEN NULL ELSE RealizatAnterior END AS RealizatAnterior, " & vbCrLf & _
                               "       CASE WHEN Realizat=0 THEN NULL ELSE Realizat END AS Realizat, " & vbCrLf & _
                               "       CASE WHEN RenuntatAnterior=0 THEN NULL ELSE RenuntatAnterior END AS RenuntatAnterior, " & vbCrLf & _
                               "       CASE WHEN Renuntat=0 THEN NULL ELSE Renuntat END AS Renuntat, " & vbCrLf & _
                               "       CASE WHEN Adaugat=0 THEN NULL ELSE Adaugat END AS Adaugat, " & vbCrLf & _
                               "       UM, Pret, " & vbCrLf & _
                               "       Moneda, DataPret, codPartener, " & vbCrLf & _
                               "       DenumirePartener, Piese, TipValoarePiese, " & vbCrLf & _
                               "       Transport, TipValoareTransport, NotaSubsol, " & vbCrLf & _
                               "       EchipamentBeneficiar, Cantitate * Pret Valoare, " & vbCrLf & _
                               "       EchipamentDecont.DenumireFisa, " & vbCrLf & _
                               "       EchipamentDecont.Alte        , EchipamentDecont.AltePr        , EchipamentDecont.AlteProducator        , " & vbCrLf & _
                               "       EchipamentDecont.ConditiiG   , EchipamentDecont.ConditiiGPr   , EchipamentDecont.ConditiiGProducator   , " & vbCrLf & _
                               "       EchipamentDecont.ConditiiS   , EchipamentDecont.ConditiiSPr   , EchipamentDecont.ConditiiSProducator   , " & vbCrLf & _
                               "       EchipamentDecont.Parametrii  , EchipamentDecont.ParametriiPr  , EchipamentDecont.ParametriiProducator  , " & vbCrLf & _
                               "       EchipamentDecont.Specificatii, EchipamentDecont.SpecificatiiPr, EchipamentDecont.SpecificatiiProducator  " & vbCrLf & _
                               "   FROM EchipamentDecont " & vbCrLf & _
                               "   WHERE       codStructura IN(" & strCoduriStructuri & ") " & vbCrLf & _
                               "           AND codDecont IN (" & strCoduriDecont & ")"

        ' Adds the positions of the equipment's structure node, its parent and its grandparent,
        ' used by the sort below.
        Dim dtAdapter As New SqlClient.SqlDataAdapter("", dataBaseConnectionString)
        dtAdapter.SelectCommand.CommandText = _
                                    "	SELECT SI.Pozitie AS PozInv, SO.Pozitie AS PozOb, SD.Pozitie AS PozDev, CD.*" & vbCrLf & _
                                    "	FROM (" & strSQL & ") AS CD" & vbCrLf & _
                                    "		INNER JOIN Structura AS SD" & vbCrLf & _
                                    "    		 ON CD.codStructura = SD.codStructura" & vbCrLf & _
                                    "		INNER JOIN Structura AS SO" & vbCrLf & _
                                    "			 ON SD.codParinte = SO.codStructura" & vbCrLf & _
                                    "		INNER JOIN Structura AS SI" & vbCrLf & _
                                    "			 ON SO.codParinte = SI.codStructura"

        _dtEchipamenteAtasate.Clear()
        dtAdapter.Fill(_dtEchipamenteAtasate)

        dvwEchipamenteDecont.Table = _dtEchipamenteAtasate

        dvwEchipamenteDecont.Sort = "PozInv, PozOb, PozDev, Pozitie, Denumire"
        ' Set anew: Mono links the grid's columns to the view's fields only as its DataSource is set.
        dgvEchipamenteAtasate.DataSource = Nothing
        dgvEchipamenteAtasate.DataSource = dvwEchipamenteDecont

        ' Each missing amount counts as 0. For example, Ofertat 10, RealizatAnterior 4, Realizat 3
        ' and Renuntat 3 give 0, shown as NULL; without the Renuntat value the result is 3.
        Dim strRest As String = "IIF(Ofertat IS NULL, 0, Ofertat)-IIF(RealizatAnterior IS NULL, 0, RealizatAnterior)-IIF(Realizat IS NULL, 0, Realizat)-IIF(RenuntatAnterior IS NULL, 0, RenuntatAnterior)-IIF(Renuntat IS NULL, 0, Renuntat)"
        _dtEchipamenteAtasate.RestColumn.Expression = "IIF(" & strRest & "=0, NULL, " & strRest & ")"

        ' Run after binding so the grid's columns exist; only columns that are not read-only get
        ' the editable background.
        For Each dgvcol As DataGridViewColumn In dgvEchipamenteAtasate.Columns
            If Not dgvcol.ReadOnly Then
                dgvcol.DefaultCellStyle.BackColor = SetariFormatare.CuloareFundalTabeleEditabil
            End If
        Next

        setRowFilterEchip()
    End Sub

#End Region

#Region " Data Connection. "
    ' Date Conexiune.
    Private _dtTreeDeviz As New TreeViewSourceDataTable
    ''' <summary>
    ''' Each tree keeps its own table for the form's lifetime; FillTree clears and refills it in
    ''' place on every reload.
    ''' </summary>
    Private _dtTreeEchip As New TreeViewSourceDataTable
#End Region

    'Se ataseaza si se stabileste comportament valori in celule pe rowstate

    Private _modificareDinColumnChanged As Boolean = False
    Private _modificareAlteLiniiCorpDeviz As Boolean = False
    ''' <summary>
    ''' When already set at closing, the automatic statement recalculation in FormClosing is
    ''' skipped.
    ''' </summary>
    Private _calculatSituatiePlata As Boolean = False


#Region " Variabile "
    Private _ControlActiv As Control = trvInvestitiiDeviz
#End Region

#Region " Sumarizare "
    Private _dtSumareDeviz As New dsDeviz.TotaluriDecontDataTable()
    Private _linieModificataDinColumnChanging As Boolean = False
    Private _realizatCompletParinte As Boolean = False
    Private _setareExternaCalculatSP As Boolean = False
#End Region

#Region " Variabile populare dataGridView "
    Private _externalCode As Boolean = False
    Private _externalDataError As Boolean = False

#End Region

End Class
