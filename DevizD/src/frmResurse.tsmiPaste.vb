' Pastes the resource codes held in _coduriCopy under the node selected in treeResurse, choosing
' the copy routine by the node's TipNodTree type. Material and utility-offer rows are duplicated
' by reading the source row together with its price row, then inserting a new row through a stored
' procedure. List nodes link existing codes instead of duplicating them. When eCut is set, the
' source codes whose copy succeeded are gathered into a comma list and passed to the matching
' delete routine. Each branch then reloads its data, refreshes dgvResurse and selects the new
' rows.
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents
Imports System.Data.SqlClient

Partial Public Class frmResurse
    Inherits System.Windows.Forms.Form

#Region "Proprietati"

    ''' <summary>
    ''' Handles both paste menu items. It only acts when a previous copy or cut has filled
    ''' _coduriCopy; otherwise it does nothing.
    ''' </summary>
    Private Sub tsmiPaste_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiPaste.Click, PasteToolStripMenuItem.Click
        If _coduriCopy IsNot Nothing Then
            ' The node type picks the branch below. A type that matches no Case pastes nothing,
            ' but the copied codes are still cleared at the end.
            Dim tipNod As TipNodTree = CType(treeResurse.GetTipNod, TipNodTree)
            Dim coduriNoi As New List(Of Long)
            Select Case tipNod
                Case TipNodTree.EchipamenteJudet, TipNodTree.EchipamenteParteneri
                    Dim coduriEchipamente As New ArrayList
                    ' Source codes to remove on a cut are collected as text that starts with -1,
                    ' so the list is never empty: copying 12 and 15 gives "-1, 12, 15".
                    Dim strCoduri As String = "-1"
                    Dim codJudet As Long = -1
                    For Each cod As Integer In _coduriCopy
                        ' Decodes the partner from the two node ids: group = parent id - 210000000,
                        ' partner = node id - 220000000. For example, parent 210000003 and node
                        ' 220000305 give group 3 and partner 305. The result is the same for every
                        ' pasted code.
                        Dim codGrupa As Long = CType(treeResurse.SelectedNode.Parent, DataSourceTreeNode).codNod - 210000000L
                        ' codJudet is reassigned on every pass with the same inputs. Each code in
                        ' the loop is copied under that one partner value.
                        codJudet = codFurnizorEchipamentReal(codGrupa, treeResurse.SelectedDataSourceNode.codNod)
                        Dim codNou As Long = infoEchipament(cod, codJudet)
                        coduriEchipamente.Add(codNou)
                        coduriNoi.Add(codNou)
                        ' Unlike the other branches, every source code is added here whether or
                        ' not infoEchipament produced a copy.
                        strCoduri = strCoduri & ", " & CStr(cod)
                    Next
                    ' On a cut, the originals are removed only after all copies have been made, so
                    ' a copy is never read from a deleted row.
                    If eCut Then
                        stergeEchipament(strCoduri, False)
                    End If
                    fillEchipamente()
                    ' fillEchipamente refreshes the data. The grid is rebuilt only when it has no
                    ' rows, for example on the first paste into an empty node.
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                    ' Highlights the pasted rows by matching their new codes in the codEchipament
                    ' column.
                    utilControale.selectLiniiInGrid(dgvResurse, "codEchipament", coduriNoi)

                Case TipNodTree.Materiale, TipNodTree.MaterialeCAEN, TipNodTree.MaterialeCPSA
                    Dim coduriMateriale As New ArrayList
                    Dim strCoduri As String = "-1"
                    Dim codCAENSelectat As Long
                    ' Only a CAEN node forces its own code onto the copies. The value -1 tells
                    ' infoMaterial to keep each source material's CAEN code.
                    If tipNod = TipNodTree.MaterialeCAEN Then
                        codCAENSelectat = Me.codCAENReal
                    Else
                        codCAENSelectat = -1
                    End If
                    For Each cod As Integer In _coduriCopy
                        Dim codNou As Long = infoMaterial(cod, codCAENSelectat)
                        coduriMateriale.Add(codNou)
                        coduriNoi.Add(codNou)
                        ' A copy that fails returns -1, so its source code is left out of the
                        ' delete list and survives a cut. The -1 itself still goes into coduriNoi.
                        If codNou <> -1 Then
                            strCoduri = strCoduri & ", " & CStr(cod)
                        End If
                    Next
                    If eCut Then
                        stergeMaterialTehnologic(strCoduri, False)
                    End If
                    ' Both the CAEN table and the grid are always reloaded here, unlike branches
                    ' that rebuild the grid only when it is empty.
                    filltblMaterialeCAEN()
                    fillGrid()
                    utilControale.selectLiniiInGrid(dgvResurse, "codMaterial", coduriNoi)

                ' List nodes hold links to existing materials, so no new material is created: the
                ' pasted codes are the original codes.
                Case TipNodTree.ListaMateriale
                    Dim coduriLista As New ArrayList
                    Dim strCoduri As String = "-1"
                    For Each cod As Integer In _coduriCopy
                        coduriLista.Add(cod)
                        coduriNoi.Add(CLng(cod))
                        ' Every code is selected afterwards, but only codes that
                        ' adaugaMaterialTehnologicLista accepts are removed from the source list
                        ' on a cut.
                        If adaugaMaterialTehnologicLista(CLng(cod)) Then
                            strCoduri = strCoduri & ", " & CStr(cod)
                        End If
                    Next
                    If eCut Then
                        stergeResursaDinLista(_codListaSursaCut, strCoduri)
                        ' Resetting the source list to 0 stops a later paste from removing rows
                        ' from the list that was cut earlier.
                        _codListaSursaCut = 0
                    End If
                    filltblResurseListeAnexe()
                    fillGrid()
                    utilControale.selectLiniiInGrid(dgvResurse, "codMaterial", coduriNoi)

                ' codParinte stays -1 for plain and CAEN offer nodes, and is decoded from the tree
                ' node ids only for CPSA and partner nodes.
                Case TipNodTree.MatOferta, TipNodTree.MatOfertaCAEN, TipNodTree.MatOfertaCPSA, TipNodTree.MatOfertaParteneri
                    Dim coduriMatOferta As New ArrayList
                    Dim strCoduri As String = "-1"
                    Dim codParinte As Long = -1
                    Select Case tipNod
                        Case TipNodTree.MatOfertaCPSA
                            ' CPSA group ids are offset by 1100000000, so parent node 1100000003
                            ' gives group 3.
                            Dim codGrupa As Long = CType(treeResurse.SelectedNode.Parent, DataSourceTreeNode).codNod - 1100000000L
                            ' The child node id packs the group times 100 on top of 1200000000.
                            ' With group 3, node 1200000305 gives 305 - 300 = 5.
                            codParinte = treeResurse.SelectedDataSourceNode.codNod - 1200000000L - 100L * codGrupa
                        Case TipNodTree.MatOfertaParteneri
                            ' Partner nodes are offset by 1400000000, so node 1400000042 gives
                            ' partner 42.
                            codParinte = treeResurse.SelectedDataSourceNode.codNod - 1400000000L
                    End Select
                    For Each cod As Integer In _coduriCopy
                        Dim codNou As Long = infoMaterialOferta(cod, codParinte)
                        coduriMatOferta.Add(codNou)
                        coduriNoi.Add(codNou)
                        If codNou <> -1 Then
                            strCoduri = strCoduri & ", " & CStr(cod)
                        End If
                    Next
                    If eCut Then
                        stergeMaterialOferta(strCoduri, False)
                    End If
                    filltblMatOferta()
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                    utilControale.selectLiniiInGrid(dgvResurse, "codMaterialOferta", coduriNoi)

                ' For a partner node, the copies are moved to that partner. Otherwise -1 makes
                ' infoUtilajOferta keep each source row's own partner.
                Case TipNodTree.UtOferta, TipNodTree.UtOfertaJudet, TipNodTree.UtOfertaParteneri
                    Dim coduriUtOferta As New ArrayList
                    Dim strCoduri As String = "-1"
                    Dim codPartener As Long = -1
                    If tipNod = TipNodTree.UtOfertaParteneri Then
                        ' Node 2200000017 gives partner 17.
                        codPartener = treeResurse.SelectedDataSourceNode.codNod - 2200000000L
                    End If
                    For Each cod As Integer In _coduriCopy
                        Dim codNou As Long = infoUtilajOferta(cod, codPartener)
                        coduriUtOferta.Add(codNou)
                        coduriNoi.Add(codNou)
                        If codNou <> -1 Then
                            strCoduri = strCoduri & ", " & CStr(cod)
                        End If
                    Next
                    If eCut Then
                        stergeUtilajOferta(strCoduri, False)
                    End If
                    filltblUtOfertaJudet()
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                    utilControale.selectLiniiInGrid(dgvResurse, "codUtilajOferta", coduriNoi)

                ' Labour entries are copied without any parent value taken from the tree. All
                ' three node types refresh the same COR table.
                Case TipNodTree.Manopera, TipNodTree.ManoperaCOR, TipNodTree.ManoperaCOR2
                    Dim strCoduri As String = "-1"
                    Dim coduriManopera As New ArrayList
                    For Each cod As Integer In _coduriCopy
                        Dim codNou As Long = infoManopera(cod)
                        coduriManopera.Add(codNou)
                        coduriNoi.Add(codNou)
                        If codNou <> -1 Then
                            strCoduri = strCoduri & ", " & CStr(cod)
                        End If
                    Next
                    If eCut Then
                        stergeManopera_COR(strCoduri, False)
                    End If
                    filltblManoperaCOR()
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                    utilControale.selectLiniiInGrid(dgvResurse, "codManopera", coduriNoi)

                ' Equipment copied within a group follows the same pattern: copy, optionally
                ' delete the originals, reload, then select.
                Case TipNodTree.UtilajeGrupa
                    Dim strCoduri As String = "-1"
                    Dim coduriUtilaje As New ArrayList
                    For Each cod As Integer In _coduriCopy
                        Dim codNou As Long = infoUtilaj(cod)
                        coduriUtilaje.Add(codNou)
                        coduriNoi.Add(codNou)
                        If codNou <> -1 Then
                            strCoduri = strCoduri & ", " & CStr(cod)
                        End If
                    Next
                    If eCut Then
                        stergereUtilaj(strCoduri, False)
                    End If
                    filltblUtilaje()
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                    utilControale.selectLiniiInGrid(dgvResurse, "codUtilaj", coduriNoi)

                ' Unlike the material list, only codes that adaugaUtilajLista accepts are selected
                ' and removed from the source list on a cut.
                Case TipNodTree.ListaUtilaje
                    Dim strCoduri As String = "-1"
                    Dim coduriLista As New ArrayList
                    For Each cod As Integer In _coduriCopy
                        If adaugaUtilajLista(CLng(cod)) Then
                            coduriNoi.Add(CLng(cod))
                            strCoduri = strCoduri & ", " & CStr(cod)
                        End If
                    Next
                    If eCut Then
                        stergeResursaDinLista(_codListaSursaCut, strCoduri)
                        _codListaSursaCut = 0
                    End If
                    filltblResurseListeAnexe()
                    ' The price grid is reloaded as well, so it reflects the newly linked
                    ' utilities.
                    fillgridPreturi()
                    If dgvResurse.Rows.Count = 0 Then
                        fillGrid()
                    End If
                    utilControale.selectLiniiInGrid(dgvResurse, "codUtilaj", coduriNoi)
            End Select
            ' Emptying the buffer makes each copy or cut paste only once. A second paste does
            ' nothing until another copy.
            _coduriCopy.Clear()
        End If
    End Sub

#Region "Pret"

    ''' <summary>
    ''' Inserts a new technological material through addMaterialTehnologicNouLista and returns the
    ''' first value of the procedure's result. Any failure is shown in a message box and gives -1.
    ''' </summary>
    Private Function adaugaMaterial(ByVal denumire As String, ByVal pret As String, ByVal moneda As String, ByVal greutate As String, ByVal fraht As Object, ByVal monedaFraht As Object, _
                                    ByVal codCAEN As String, ByVal codCPSA As String, ByVal codEx As String, ByVal UM As String, ByVal vagonabil As Boolean) As Int64
        Dim codResursaRet As Long = -1
        ' The command's connection is opened here and closed in Finally, so it is released on both
        ' success and failure.
        Dim comm As SqlCommand = utilDB.createSProcCommand("addMaterialTehnologicNouLista")
        Try
            comm.Parameters.Clear()
            ' The new material's key comes from clsGetCod for the MaterialTehnologic table and
            ' codMaterial column. It is not generated by the procedure.
            Dim codRes As New clsGetCod("MaterialTehnologic", "codMaterial")
            comm.Parameters.Add("@codMaterial", SqlDbType.BigInt).Value = codRes.getCod()
            comm.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = denumire
            ' CDbl keeps double precision for the Float column, so 1234567.89 is stored as
            ' 1234567.89.
            comm.Parameters.Add("@Pret", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(pret))
            comm.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = moneda
            ' The weight passes through Single before reaching the Float parameter, so it keeps
            ' about seven significant digits: 1234567.89 arrives as 1234567.875.
            comm.Parameters.Add("@Greutate", SqlDbType.Float).Value = CSng(Optim.FormatareNumar(greutate))
            comm.Parameters.Add("@Fraht", SqlDbType.Float).Value = fraht
            comm.Parameters.Add("@MonedaFraht", SqlDbType.VarChar, 255).Value = monedaFraht
            ' The CAEN and CPSA text must be numeric. An empty string, such as a null CAEN read by
            ' infoMaterial, makes CInt throw, and the method returns -1.
            comm.Parameters.Add("@codCAEN", SqlDbType.Int).Value = CInt(codCAEN)
            comm.Parameters.Add("@codCPSA", SqlDbType.Int).Value = CInt(codCPSA)
            comm.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = codEx
            comm.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = UM
            ' Converts the flag to the 1 or 0 expected by the Bit parameter.
            comm.Parameters.Add("@Vagonabil", SqlDbType.Bit).Value = IIf(vagonabil, 1, 0)
            comm.Connection.Open()
            ' clsGetCod.SalvareCod runs after the connection opens and before the insert executes.
            clsGetCod.SalvareCod()
            ' The scalar result is converted implicitly to Long. If that conversion throws, the
            ' Catch leaves codResursaRet at -1.
            codResursaRet = comm.ExecuteScalar()

        Catch ex As Exception
            ' Errors are reported here rather than rethrown, so callers see only the -1 result.
            MsgBox(ex.Message)
        Finally
            comm.Connection.Close()
        End Try

        Return codResursaRet
    End Function

    ''' <summary>
    ''' Inserts a utility offer and its price row through addUtilajOferta and returns the
    ''' procedure's scalar result. On any error it shows a message and returns -1, the same way
    ''' adaugaMaterial does.
    ''' </summary>
    Private Function adaugaUtilajOferta(ByVal denumire As Object, ByVal pret As Object, ByVal moneda As Object, ByVal ConsumCarburant As Object, ByVal codEx As Object, ByVal UM As Object, ByVal codPartener As Object, ByVal data As Object, ByVal tip As Object, ByVal pretAlteCheltMoneda As Object, ByVal pretAlteChelt As Object, ByVal pretManoperaMoneda As Object, ByVal pretManopera As Object) As Long
        Dim codUtilajOferta As Long = -1
        Dim comm As SqlCommand = utilDB.createSProcCommand("addUtilajOferta")
        Try
            comm.Parameters.Clear()
            ' Two keys are drawn: one for the offer row and one for its price row.
            Dim codRes As New clsGetCod("UtilajOferta", "codUtilajOferta")
            comm.Parameters.Add("@codUtilajOferta", SqlDbType.BigInt).Value = codRes.getCod()
            codRes = New clsGetCod("PretUtilajOferta", "codPretUtilajOferta")
            comm.Parameters.Add("@codPretUtilajOferta", SqlDbType.BigInt).Value = codRes.getCod()
            comm.Parameters.Add("@Denumire", SqlDbType.VarChar, 255).Value = denumire
            ' Numeric inputs arrive as raw database objects. They go through Optim.getDoubleValue
            ' and FormatareNumar before conversion, and fuel consumption is narrowed to Single.
            comm.Parameters.Add("@Pret", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(Optim.getDoubleValue(pret)))
            comm.Parameters.Add("@Moneda", SqlDbType.VarChar, 255).Value = moneda
            comm.Parameters.Add("@ConsumCarburant", SqlDbType.Float).Value = CSng(Optim.FormatareNumar(Optim.getDoubleValue(ConsumCarburant)))
            comm.Parameters.Add("@pretAlteCheltMoneda", SqlDbType.VarChar, 255).Value = pretAlteCheltMoneda
            comm.Parameters.Add("@pretAlteChelt", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(Optim.getDoubleValue(pretAlteChelt)))
            comm.Parameters.Add("@pretManoperaMoneda", SqlDbType.VarChar, 255).Value = pretManoperaMoneda
            comm.Parameters.Add("@pretManopera", SqlDbType.Float).Value = CDbl(Optim.FormatareNumar(Optim.getDoubleValue(pretManopera)))
            comm.Parameters.Add("@codEx", SqlDbType.VarChar, 255).Value = codEx
            comm.Parameters.Add("@UM", SqlDbType.VarChar, 255).Value = UM
            comm.Parameters.Add("@codPartener", SqlDbType.VarChar, 255).Value = codPartener
            comm.Parameters.Add("@data", SqlDbType.DateTime, 255).Value = data
            comm.Parameters.Add("@Tip", SqlDbType.VarChar, 255).Value = tip
            comm.Connection.Open()
            clsGetCod.SalvareCod()
            codUtilajOferta = comm.ExecuteScalar()

        Catch ex As Exception
            MsgBox(ex.Message)
        Finally
            comm.Connection.Close()
        End Try

        Return codUtilajOferta
    End Function

    ''' <summary>
    ''' Copies one material: it reads the source row with its CPSA link and price, then inserts a
    ''' copy through adaugaMaterial. A codCaen of -1 keeps the source CAEN code.
    ''' </summary>
    Private Function infoMaterial(ByVal codMaterial As Integer, ByVal codCaen As Int64) As Int64
        Dim codSursa As String
        Dim strCodCAEN As String = String.Empty
        Dim cmdMat As String = String.Empty
        Dim Denumire As String = String.Empty
        Dim codEx As String
        Dim Greutate As String = String.Empty
        Dim Fraht As Object = DBNull.Value
        Dim monedaFraht As Object = DBNull.Value
        Dim Pret As String
        Dim UM As String
        Dim valuta As String
        Dim vagonabil As Boolean = True
        Dim lnq As Long

        ' Both joins are inner joins, so a material without a CPSA link or a price row yields no
        ' row. The descending IndexPretReferinta order makes the first row the one with the
        ' highest index.
        cmdMat = "SELECT     MaterialTehnologic.Denumire, MaterialTehnologic.UM, MaterialTehnologic.Greutate, MaterialTehnologic.Fraht, MaterialTehnologic.MonedaFraht, MaterialTehnologic.codEx, MaterialTehnologic.Vagonabil, " & vbCrLf & _
            "                      Link_MaterialTehnologic_CPSA.codCAEN, Link_MaterialTehnologic_CPSA.codCPSA , " & vbCrLf & _
            "				PretMaterialTehnologic.Moneda, PretMaterialTehnologic.Pret, " & vbCrLf & _
            "                      PretMaterialTehnologic.IndexPretReferinta" & vbCrLf & _
            "FROM         MaterialTehnologic INNER JOIN" & vbCrLf & _
            "                      Link_MaterialTehnologic_CPSA ON MaterialTehnologic.codMaterial = Link_MaterialTehnologic_CPSA.codMaterial INNER JOIN" & vbCrLf & _
            "                      PretMaterialTehnologic ON MaterialTehnologic.codMaterial = PretMaterialTehnologic.codMaterial" & vbCrLf & _
            "WHERE     (MaterialTehnologic.codMaterial = @codMaterial) order by IndexPretReferinta desc"
        ' The command owns a new connection, which is opened inside the Try and closed in the
        ' outer Finally.
        Dim sqlcmd As New SqlCommand(cmdMat, New SqlConnection(utilDB.dataBaseConnectionString))
        sqlcmd.Parameters.Add("@codMaterial", SqlDbType.Int).Value = codMaterial
        Try
            sqlcmd.Connection.Open()
            Dim reader As SqlDataReader = sqlcmd.ExecuteReader()
            Try
                ' Only the first row is used. If no row exists, nothing is inserted and the method
                ' returns 0, the default value of lnq.
                If reader.Read() Then
                    If codCaen = -1 Then
                        strCodCAEN = reader.Item("codCAEN").ToString()
                    Else
                        strCodCAEN = CStr(codCaen)
                    End If
                    ' Every copy is stored with CPSA code 0, whatever the source's CPSA link was.
                    codSursa = "0"
                    Denumire = reader.Item("Denumire").ToString()
                    codEx = reader.Item("codEx").ToString()
                    Greutate = reader.Item("Greutate").ToString()
                    Fraht = reader.Item("Fraht")
                    monedaFraht = reader.Item("MonedaFraht")
                    UM = reader.Item("UM").ToString()
                    Pret = reader.Item("Pret").ToString()
                    valuta = reader.Item("Moneda").ToString()
                    vagonabil = Optim.getBoolValue(reader.Item("Vagonabil"))

                    ' A failed insert returns -1 instead of throwing, so the paste records -1 for
                    ' this code and keeps the original on a cut.
                    lnq = adaugaMaterial(Denumire, Pret, valuta, Greutate, Fraht, monedaFraht, strCodCAEN, codSursa, codEx, UM, vagonabil)
                End If
            Catch oex As Exception
                ' Errors from reading or inserting reach the caller. The reader is closed first,
                ' then the connection.
                Throw oex
            Finally
                reader.Close()
            End Try
        Catch ex As Exception
            Throw ex
        Finally
            sqlcmd.Connection.Close()
        End Try
        Return lnq
    End Function

    ''' <summary>
    ''' Copies one utility offer under the name "Copie a " plus the source name, using the price row
    ''' with the highest IndexPretReferinta. When codPartenerReal is given, it replaces the source
    ''' partner.
    ''' </summary>
    Private Function infoUtilajOferta(ByVal codUtilaj As Integer, Optional ByVal codPartenerReal As Long = -1) As Long
        Dim strCodUtilaj As Object
        Dim lnq As Long
        Dim Data, tip As Object
        Dim ConsumCarburant As Object = Nothing
        Dim codEx As Object = Nothing
        Dim UM As Object = Nothing
        Dim Pret, codPartener, moneda As Object
        Dim pretAlteCheltMoneda, pretAlteChelt, pretManoperaMoneda, pretManopera As Object
        Dim reader As SqlDataReader

        Dim strCmd As String = String.Empty
        pretAlteCheltMoneda = Nothing
        pretAlteChelt = Nothing
        pretManoperaMoneda = Nothing
        pretManopera = Nothing

        ' The inner join means an offer without a price row yields no row. In that case nothing is
        ' inserted and the method returns 0.
        strCmd = "SELECT     UtilajOferta.Denumire, UtilajOferta.UM, UtilajOferta.codEx, UtilajOferta.codPartener, " & vbCrLf & _
            "                      PretUtilajOferta.Data, UtilajOferta.ConsumCarburant, UtilajOferta.Tip, " & vbCrLf & _
            "				PretUtilajOferta.Moneda, PretUtilajOferta.Pret, UtilajOferta.pretAlteCheltMoneda, " & vbCrLf & _
            "				UtilajOferta.pretAlteChelt, UtilajOferta.pretManoperaMoneda, UtilajOferta.pretManopera, " & vbCrLf & _
            "                      PretUtilajOferta.IndexPretReferinta" & vbCrLf & _
            "FROM         UtilajOferta INNER JOIN" & vbCrLf & _
            "                      PretUtilajOferta ON UtilajOferta.codUtilajOferta = PretUtilajOferta.codUtilajOferta" & vbCrLf & _
            "WHERE     (UtilajOferta.codUtilajOferta = @codUtilajOferta) order by IndexPretReferinta desc"
        Dim sqlcmd As New SqlCommand(strCmd, New SqlConnection(utilDB.dataBaseConnectionString))
        sqlcmd.Parameters.Add("@codUtilajOferta", SqlDbType.Int).Value = codUtilaj
        Try
            sqlcmd.Connection.Open()
            reader = sqlcmd.ExecuteReader()
            Try
                If reader.Read() Then
                    ' A source named "Macara" is copied as "Copie a Macara".
                    strCodUtilaj = "Copie a " & reader.Item("Denumire").ToString()
                    codEx = reader.Item("codEx")
                    UM = reader.Item("UM")
                    ConsumCarburant = reader.Item("ConsumCarburant")
                    Pret = reader.Item("Pret")
                    moneda = reader.Item("Moneda")
                    If codPartenerReal = -1 Then
                        codPartener = reader.Item("codPartener")
                    Else
                        codPartener = codPartenerReal
                    End If
                    ' The price date and all the cost fields are carried over unchanged as raw
                    ' column values, including DBNull.
                    Data = reader.Item("data")
                    tip = reader.Item("tip")
                    pretAlteCheltMoneda = reader.Item("pretAlteCheltMoneda")
                    pretAlteChelt = reader.Item("pretAlteChelt")
                    pretManoperaMoneda = reader.Item("pretManoperaMoneda")
                    pretManopera = reader.Item("pretManopera")

                    lnq = adaugaUtilajOferta(strCodUtilaj, Pret, moneda, ConsumCarburant, codEx, UM, codPartener, Data, tip, pretAlteCheltMoneda, pretAlteChelt, pretManoperaMoneda, pretManopera)
                End If
            Catch oex As Exception
                Throw oex
            Finally
                reader.Close()
            End Try
        Catch ex As Exception
            Throw ex
        Finally
            sqlcmd.Connection.Close()
        End Try
        ' Returns the code produced by adaugaUtilajOferta, which is -1 when that insert failed.
        Return lnq
    End Function

#End Region

#End Region

End Class
