' Lets the user copy equipment rows from another structure onto the structure the form was opened
' for. The constructor reads the target's level, then UmpleCopac loads a tree of candidate
' structures, bolds the nodes at the StructuraInArbore level and prunes empty branches. Selecting
' a bold node that is not the target and was not already copied in this session enables OK. OK and
' Adauga run one transactional INSERT ... SELECT that duplicates the source's equipment under the
' target code, shifting positions and skipping equipment codes the target already holds. The
' editor type picks the Echipament or EchipamentDecont table set.
Option Compare Text

Imports GarneTo

Public Class frmEchipamenteExistente
    ''' <summary>
    ''' Code of the structure that receives the copied rows; it also heads the tree filter and is
    ''' the node selected after loading.
    ''' </summary>
    Private _codSelectat As Long
    ''' <summary>
    ''' Assigned only in the constructor, and only to Decont when the target's level is
    ''' DecontEchipament; Decont switches every query to the EchipamentDecont tables.
    ''' </summary>
    Private _tipEditor As Utilitare.enum_TipEditor

    Private _dtTree As New DataSourceComponents.DSDate.TreeViewSourceDataTable
    ''' <summary>
    ''' Bold font built from the tree's own family and size; SeteazaFontNod assigns it, and both
    ''' StergeNoduriNebold and AfterSelect treat a bold NodeFont as the mark of an eligible node.
    ''' Released in the Disposed handler.
    ''' </summary>
    Private fontNodCuEchipamente As Drawing.Font
    Private _codDecont As Long

    ''' <summary>
    ''' Source structure codes already copied while this form is open; AfterSelect keeps OK disabled
    ''' for them.
    ''' </summary>
    Private coduriNeacceptate As New ArrayList
    ''' <summary>
    ''' Added to every copied Pozitie, e.g. 100 turns a source row at position 3 into 103.
    ''' </summary>
    Private _incrementPozitie As Long = 0

#Region "Metode publice"
    Public Sub New(ByVal codSelectat As Long, ByVal tipEditor As Utilitare.enum_TipEditor, ByVal incrementPozitie As Long)
        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.BackColor = Utilitare.SetariFormatare.CuloareFundalFereastraAplicatie

        _codSelectat = codSelectat
        _incrementPozitie = incrementPozitie
        fontNodCuEchipamente = New Drawing.Font(DSTrvInvObDev.Font.FontFamily, DSTrvInvObDev.Font.Size, Drawing.FontStyle.Bold)

        ' The target's Nivel decides the editor type; any level other than DecontEchipament leaves
        ' _tipEditor at its current value.
        Select Case CType(Utilitare.utilDB.executeScalar("SELECT Nivel FROM Structura WHERE codStructura=" & _codSelectat), Utilitare.enum_NivelStructuri)
            Case (Utilitare.enum_NivelStructuri.DecontEchipament)
                _tipEditor = Utilitare.enum_TipEditor.Decont

                _codDecont = Utilitare.Optim.getLongValue(Utilitare.utilDB.executeScalar("SELECT MAX(codDecont) FROM Decont WHERE codStructura=" & _codSelectat))
        End Select

        ' Runs last because the highlighting step inside it needs the bold font created above.
        UmpleCopac()
    End Sub

    Public Sub UmpleCopac()
        DSTrvInvObDev.AfiseazaWBS = Utilitare.SetariFormatare.Afiseaza_WBS

        Dim daTree As SqlClient.SqlDataAdapter

        Dim codSelectat As Long = _codSelectat

        DSTrvInvObDev.codParinteTop = 0
        Dim filtruCodStr As String

        Dim tipColectie = Utilitare.enum_tipuriColectii.Lucrari
        If _tipEditor = Utilitare.enum_TipEditor.Deviz Then
            tipColectie = Utilitare.enum_tipuriColectii.Lucrari
        ElseIf _tipEditor = Utilitare.enum_TipEditor.Decont Then
            tipColectie = Utilitare.enum_tipuriColectii.CentralizatorDeCosturi
        ElseIf _tipEditor = Utilitare.enum_TipEditor.Sinteza Then
            tipColectie = Utilitare.enum_tipuriColectii.Sinteza
        End If

        Dim coduri As String = "0"
        Dim tree As Boolean = False
        Dim repetaPanaLaCodTop As Boolean = True
        Dim leg As String = "Structura.tipColectie = " + CStr(Utilitare.enum_tipuriColectii.Lucrari)

        ' Gathers structure codes starting from "0", limited by the Lucrari collection condition;
        ' the result is a comma-separated list and may be empty.
        filtruCodStr = Utilitare.UtilInv.getCoduriSubStructuri(coduri, tree, repetaPanaLaCodTop, leg)

        If filtruCodStr.Length > 0 Then
            filtruCodStr = ", " + filtruCodStr
        End If

        ' The target always heads the IN list: with target 42 and a helper result of "3, 7" the
        ' filter becomes "42, 3, 7"; with an empty result it is just "42", so the IN clause is
        ' never empty.
        filtruCodStr = codSelectat.ToString + filtruCodStr

        ' Keeps only listed nodes at levels up to Agregat, plus the StructuraInArbore and Devize
        ' levels.
        Dim sql As String = "   SELECT * " + vbNewLine + _
                            "   FROM (" + Utilitare.UtilInv.getSQLSFillInvestitii(False, False, Utilitare.enum_TipFereastraInvestitii.Echipamente, True, False, "", True, False) + ") Str " + vbNewLine + _
                            "   WHERE Str.codNod IN(" + filtruCodStr + ") AND " + vbNewLine + _
                            "       (Nivel<=" + CLng(Utilitare.enum_NivelStructuri.Agregat).ToString + " OR Nivel=" + CLng(Utilitare.enum_NivelStructuri.StructuraInArbore).ToString + " OR Nivel=" + CLng(Utilitare.enum_NivelStructuri.Devize).ToString + ")"

        daTree = New SqlClient.SqlDataAdapter(sql, Utilitare.utilDB.dataBaseConnectionString)

        ' Clearing before Fill keeps a repeated call from adding rows on top of the previous load.
        _dtTree.Clear()

        daTree.Fill(_dtTree)

        _dtTree.DefaultView.Sort = "Nivel, Pozitie"

        DSTrvInvObDev.DataSource = _dtTree
        DSTrvInvObDev.ExpandAll()

        ' Puts the selection on the target node after the tree is built and expanded.
        DSTrvInvObDev.selectNod(codSelectat, True)

        ' Needs the bound, expanded node tree, so it must follow the binding above.
        EvidentieazaStructuriCuEchipamente()
    End Sub

#End Region

#Region "Metode private"
    Private Sub EvidentieazaStructuriCuEchipamente()
        Dim tabelEchipament = "Echipament"
        Dim tabelStructuraEchipament = "Link_Structura_Echipament"

        If _tipEditor = Utilitare.enum_TipEditor.Decont Then
            tabelEchipament = "EchipamentDecont"
            tabelStructuraEchipament = "Link_Decont_EchipamentDecont"
        End If

        ' Indexing Nodes(0) requires at least one root node. Bolding must come before pruning,
        ' because the pruning pass keeps depth-4 nodes by their bold font.
        SeteazaFontNod(CType(DSTrvInvObDev.Nodes(0), DataSourceComponents.DataSourceTreeNode), tabelEchipament, tabelStructuraEchipament)

        StergeNoduriNebold()
    End Sub

    Private Sub SalveazaModificari()
        Dim tabelEchipament = "Echipament"
        Dim tabelStructuraEchipament = "Link_Structura_Echipament"

        If _tipEditor = Utilitare.enum_TipEditor.Decont Then
            tabelEchipament = "EchipamentDecont"
            tabelStructuraEchipament = "Link_Decont_EchipamentDecont"
        End If

        ' A dedicated connection and transaction make the copy all-or-nothing.
        Dim DBConn = New SqlClient.SqlConnection(Utilitare.utilDB.dataBaseConnectionString)
        DBConn.Open()

        Dim tran = DBConn.BeginTransaction

        Try
            ' The source is the node currently selected in the tree.
            Dim codStructura = DSTrvInvObDev.GetCodNod()

            Dim querymsg As String
            If _tipEditor = Utilitare.enum_TipEditor.Decont Then
                ' Copies every equipment row of the source under the target code with Pozitie
                ' shifted. The NOT IN subquery skips equipment codes the target already has, so
                ' copying from the same source again inserts only the missing rows. The Else
                ' branch builds the same statement for the other table.
                querymsg = "INSERT INTO " + tabelEchipament + "(Alte, AltePr, codEchipament, codStructura, ConditiiG, ConditiiGPr, " + "                   ConditiiS, ConditiiSPr, Denumire, DenumireFisa, Parametrii, ParametriiPr, Specificatii, " + "                   SpecificatiiPr, UM,  Cantitate,codPartener, DataPret, DenumirePartener, EchipamentBeneficiar, " + "                   Moneda, NotaSubsol, Piese, Pozitie, Pret, TipValoarePiese, TipValoareTransport, Transport, " + "                   ConditiiGProducator, ConditiiSProducator, ParametriiProducator, SpecificatiiProducator, AlteProducator) " + _
                    "SELECT Alte, AltePr, codEchipament, " + CStr(_codSelectat) + " as codStructura , ConditiiG, ConditiiGPr, " + _
                    "       ConditiiS, ConditiiSPr, Denumire, DenumireFisa, Parametrii, ParametriiPr, Specificatii, SpecificatiiPr, UM,  Cantitate, " + _
                    "       codPartener, DataPret, DenumirePartener, EchipamentBeneficiar, Moneda, " + _
                    "       NotaSubsol, Piese, Pozitie + " + CStr(_incrementPozitie) + ", Pret, TipValoarePiese, TipValoareTransport, " + _
                    "       Transport, ConditiiGProducator, ConditiiSProducator, ParametriiProducator, SpecificatiiProducator, AlteProducator" + _
                    " FROM " + tabelEchipament + _
                    " WHERE codStructura = " + CStr(codStructura) + _
                    " and codEchipament NOT IN (SELECT codEchipament FROM " + tabelEchipament + " WHERE codStructura = " + CStr(_codSelectat) + ")"
                Utilitare.utilDB.executeNonQuery(querymsg, DBConn, tran)
            Else
                querymsg = "INSERT INTO " + tabelEchipament + "(Alte, AltePr, codEchipament, codStructura, ConditiiG, ConditiiGPr, " + "                   ConditiiS, ConditiiSPr, Denumire, DenumireFisa, Parametrii, ParametriiPr, Specificatii, " + "                   SpecificatiiPr, UM,  Cantitate,codPartener, DataPret, DenumirePartener, EchipamentBeneficiar, " + "                   Moneda, NotaSubsol, Piese, Pozitie, Pret, TipValoarePiese, TipValoareTransport, Transport, " + "                   ConditiiGProducator, ConditiiSProducator, ParametriiProducator, SpecificatiiProducator, AlteProducator)  " + _
                    "    SELECT Alte, AltePr, codEchipament, " + CStr(_codSelectat) + " as codStructura , ConditiiG, ConditiiGPr, " + _
                    "            ConditiiS, ConditiiSPr, Denumire, DenumireFisa, Parametrii, ParametriiPr, Specificatii, SpecificatiiPr, UM,  Cantitate, " + _
                    "            codPartener, DataPret, DenumirePartener, EchipamentBeneficiar, Moneda, " + _
                    "            NotaSubsol, Piese, Pozitie + " + CStr(_incrementPozitie) + ", Pret, TipValoarePiese, TipValoareTransport, " + _
                    "            Transport, ConditiiGProducator, ConditiiSProducator, ParametriiProducator, SpecificatiiProducator, AlteProducator  " + _
                    "FROM " + tabelEchipament + _
                    "     WHERE codStructura = " + CStr(codStructura) + _
                    " AND codEchipament NOT IN (SELECT codEchipament FROM " + tabelEchipament + _
                    "     WHERE codStructura = " + CStr(_codSelectat) + ")"
                Utilitare.utilDB.executeNonQuery(querymsg, DBConn, tran)
            End If

            ' Remembering the source makes AfterSelect refuse it from now on.
            If Not coduriNeacceptate.Contains(codStructura) Then
                coduriNeacceptate.Add(codStructura)
            End If

            ' OK stays off until AfterSelect sees another eligible node.
            btnOK.Enabled = False

            tran.Commit()
        Catch ex As Exception
            ' Undoes the INSERT and rethrows to the button handler, so the lines after the failing
            ' step do not run.
            tran.Rollback()

            Throw ex
        Finally
            ' Errors while closing are swallowed so they cannot replace an exception already being
            ' rethrown.
            Try
                DBConn.Close()
            Catch : End Try
        End Try
    End Sub

    Private Sub SeteazaFontNod(ByRef nod As DataSourceComponents.DataSourceTreeNode, ByRef Echipament As String, ByRef Link_Structura_Echipament As String)
        ' Visits depths 2 to 5 (roots are depth 1); roots are never bolded, and nodes deeper than
        ' depth 5 are not reached.
        For Each n1 As DataSourceComponents.DataSourceTreeNode In DSTrvInvObDev.Nodes
            For Each n2 As DataSourceComponents.DataSourceTreeNode In n1.Nodes
                If n2.DataSource.Nivel = Utilitare.enum_NivelStructuri.StructuraInArbore Then
                    n2.NodeFont = fontNodCuEchipamente
                End If

                For Each n3 As DataSourceComponents.DataSourceTreeNode In n2.Nodes
                    If n3.DataSource.Nivel = Utilitare.enum_NivelStructuri.StructuraInArbore Then
                        n3.NodeFont = fontNodCuEchipamente
                    End If

                    For Each n4 As DataSourceComponents.DataSourceTreeNode In n3.Nodes
                        If n4.DataSource.Nivel = Utilitare.enum_NivelStructuri.StructuraInArbore Then
                            n4.NodeFont = fontNodCuEchipamente
                        End If

                        For Each n5 As DataSourceComponents.DataSourceTreeNode In n4.Nodes
                            If n5.DataSource.Nivel = Utilitare.enum_NivelStructuri.StructuraInArbore Then
                                n5.NodeFont = fontNodCuEchipamente
                            End If
                        Next
                    Next
                Next
            Next
        Next
    End Sub

    ''' <summary>
    ''' Prunes the tree bottom-up in four passes (depths 4, 3, 2 and 1), so each pass sees the
    ''' removals of the deeper one and a branch left empty disappears level by level; depth-5 nodes
    ''' are never removed.
    ''' </summary>
    Private Sub StergeNoduriNebold()
        ' stergere noduri nebold
        Dim noduriDeSters As New Generic.List(Of TreeNode)

        For Each n1 As DataSourceComponents.DataSourceTreeNode In DSTrvInvObDev.Nodes
            For Each n2 As DataSourceComponents.DataSourceTreeNode In n1.Nodes
                For Each n3 As DataSourceComponents.DataSourceTreeNode In n2.Nodes
                    For Each n4 As DataSourceComponents.DataSourceTreeNode In n3.Nodes
                        ' Becomes 1 as soon as n4 has any child.
                        Dim areEchipamente As Long = 0

                        For Each n5 As DataSourceComponents.DataSourceTreeNode In n4.Nodes
                            areEchipamente = 1
                        Next

                        ' Depth-4 nodes go only when they are both not bold and childless.
                        If (n4.NodeFont Is Nothing OrElse Not n4.NodeFont.Bold) And areEchipamente = 0 Then
                            noduriDeSters.Add(n4)
                        End If
                    Next
                Next
            Next
        Next

        ' Removal waits until the walk ends, because removing nodes inside For Each would change
        ' the collection being enumerated.
        For Each nod As TreeNode In noduriDeSters
            nod.Remove()
        Next

        noduriDeSters.Clear()

        For Each n1 As DataSourceComponents.DataSourceTreeNode In DSTrvInvObDev.Nodes
            For Each n2 As DataSourceComponents.DataSourceTreeNode In n1.Nodes
                For Each n3 As DataSourceComponents.DataSourceTreeNode In n2.Nodes
                    ' A childless depth-3 node survives only if it is itself at the
                    ' StructuraInArbore level.
                    If n3.Nodes.Count = 0 And Not n3.DataSource.Nivel = Utilitare.enum_NivelStructuri.StructuraInArbore Then
                        noduriDeSters.Add(n3)
                    End If
                Next
            Next
        Next

        For Each nod As TreeNode In noduriDeSters
            nod.Remove()
        Next

        noduriDeSters.Clear()

        For Each n1 As DataSourceComponents.DataSourceTreeNode In DSTrvInvObDev.Nodes
            For Each n2 As DataSourceComponents.DataSourceTreeNode In n1.Nodes
                ' Depth-2 nodes left without children are removed whether bold or not.
                If n2.Nodes.Count = 0 Then
                    noduriDeSters.Add(n2)
                End If
            Next
        Next

        For Each nod As TreeNode In noduriDeSters
            nod.Remove()
        Next

        noduriDeSters.Clear()

        For Each n1 As DataSourceComponents.DataSourceTreeNode In DSTrvInvObDev.Nodes
            ' Finally drops roots whose whole subtree was pruned.
            If n1.Nodes.Count = 0 Then
                noduriDeSters.Add(n1)
            End If
        Next

        For Each nod As TreeNode In noduriDeSters
            nod.Remove()
        Next
    End Sub
#End Region

#Region "Actiuni form"
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' If the save throws, Dispose is not reached and the form stays open.
        SalveazaModificari()
        Me.Dispose()
    End Sub

    Private Sub btnAdauga_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdauga.Click
        ' Copies without closing, so the user can pick another source node.
        SalveazaModificari()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Closes without writing anything.
        Me.Dispose()
    End Sub

    Private Sub frmEchipamenteExistente_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        ' The form created this font, so it releases it here.
        If fontNodCuEchipamente IsNot Nothing Then
            fontNodCuEchipamente.Dispose()
            fontNodCuEchipamente = Nothing
        End If
    End Sub

    Private Sub DSTrvInvObDev_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles DSTrvInvObDev.AfterSelect
        ' OK is enabled only when a node is selected, it is not the target, it is bold, it is not
        ' in coduriNeacceptate, and its level is StructuraInArbore; any failed check disables it.
        If Not DSTrvInvObDev.SelectedNode Is Nothing AndAlso DSTrvInvObDev.GetCodNod <> _codSelectat AndAlso Not DSTrvInvObDev.SelectedNode.NodeFont Is Nothing AndAlso DSTrvInvObDev.SelectedNode.NodeFont.Bold AndAlso Not coduriNeacceptate.Contains(DSTrvInvObDev.GetCodNod) AndAlso DSTrvInvObDev.SelectedDataSourceNode.DataSource.Nivel = Utilitare.enum_NivelStructuri.StructuraInArbore Then
            btnOK.Enabled = True
        Else
            btnOK.Enabled = False
        End If
    End Sub
#End Region

End Class
