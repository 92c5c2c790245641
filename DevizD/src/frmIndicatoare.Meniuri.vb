' Builds the tree's context menu for this form and assembles the code lists and SQL used by the
' recipe reports. Every node code carries its level in the 10^15 digit (1 colectie, 2 indicator, 3
' capitol, 4 and 5 norma), and most rules here read that digit as Fix(code / 10^15) * 10^15. When
' the menu opens, cmnTrvInd_Opening applies the enabling rules for the open mode, then relabels
' the add and delete items through tipClicuit and fills the editor submenu. getCoduriVariante and
' getCoduriNormeCompuse walk _dtList below a node and return comma-separated codes, and
' getSQLSRaportRetetaNorme turns a list of composite-norm codes into one report query.
Option Compare Text

Imports DevizD.clsNod
Imports GarneTo.FormatareControale
Imports GarneTo.Utilitare
Imports GarneTo.DataSourceComponents

Partial Public Class frmIndicatoare
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns one T-SQL text for the recipe report of the composite norms in coduriNorme. The list
    ''' is first stripped of every character other than digits, commas, whitespace and '-', so "12,
    ''' 15" passes unchanged while quotes or letters are dropped before the list is pasted into both
    ''' IN clauses. Nothing becomes an empty list, and callers need at least one code for those IN
    ''' clauses to have content.
    ''' </summary>
    Private Function getSQLSRaportRetetaNorme(ByVal coduriNorme As String) As String
        Dim TSql As String = ""
        coduriNorme = System.Text.RegularExpressions.Regex.Replace(If(coduriNorme, ""), "[^0-9,\s\-]", "")

        ' Gives one header row per composite norm with the symbols and names of its article,
        ' chapter and indicator. The inner joins drop any norm missing one of these parents, and a
        ' missing symbol becomes a single space rather than NULL.
        Dim SqlrNorma As String = "			SELECT NC.codNormaCompusa, ISNULL(I.Simbol,' ') AS SimbolIndicator, 
				ISNULL(C.Simbol, ' ') AS SimbolCapitol,  
				ISNULL(A.Simbol, ' ') AS SimbolArticol, 
               ISNULL(NC.Simbol, ' ') AS SimbolNorma, 
				I.Denumire AS Indicator, C.Denumire AS Capitol, A.Denumire AS Articol, 
				NC.Denumire AS Norma, NC.Um AS UMArt
			FROM NormaCompusa NC INNER JOIN Articole A ON NC.codArticol = A.codArticol INNER JOIN
				Capitole C ON A.codCapitol = C.codCapitol INNER JOIN
				Indicatoare I ON C.codIndicator = I.codIndicator"

        ' Lists the resources attached directly to a composite norm. Each branch is tagged with a
        ' label and a Tip number: 1 MaterialTehnologic, 2 Manopera, 3 Utilaj, 4 Transport and 6
        ' Variante. The variant branch uses the variant's Simbol as its code.
        Dim SqlrVariante As String = "		    SELECT LNCM.codNormaCompusa, LNCM.Pozitie, MT.codEx AS cod, 
				'Mat' AS TipResursa, 1 AS Tip, MT.Denumire, LNCM.Cantitate, MT.UM
			FROM Link_NormaCompusa_Material LNCM INNER JOIN MaterialTehnologic MT ON LNCM.CodMaterial = MT.codMaterial

			UNION ALL

			SELECT LNCMan.codNormaCompusa, LNCMan.Pozitie, M.codEx AS cod, 
				'Man.' AS TipResursa, 2 AS Tip, M.Denumire, LNCMan.Cantitate, M.UM
			FROM Link_NormaCompusa_Manopera LNCMan INNER JOIN Manopera M ON LNCMan.codManopera = M.codManopera

			UNION ALL

			SELECT LNCU.codNormaCompusa, LNCU.Pozitie, U.codEx AS cod, 
				'Ut.' AS TipResursa, 3 AS Tip, U.Denumire, LNCU.Cantitate, U.UM
			FROM Link_NormaCompusa_Utilaj LNCU INNER JOIN Utilaj U ON LNCU.codUtilaj = U.codUtilaj

			UNION ALL

			SELECT LNCT.codNormaCompusa, LNCT.Pozitie, T.codEx AS cod, 
				'Transp.' AS TipResursa, 4 AS Tip, T.Denumire, LNCT.Cantitate, T.UM
			FROM Link_NormaCompusa_Transport LNCT INNER JOIN Transport T ON LNCT.codTransport = T.codTransport

			UNION ALL

			SELECT LNCV.codNormaCompusa, LNCV.Pozitie, V.Simbol AS cod, 
				'Var' AS TipResursa, 6 AS Tip, V.Denumire AS Denumire, LNCV.Cantitate, V.UM
			FROM Link_NormaCompusa_Variante LNCV INNER JOIN Variante V ON LNCV.codVarianta = V.codVarianta
			"


        ' Expands each variant linked to a norm into its own components, including ListaResurse
        ' entries as Tip 5. Each row keeps the norm link's Pozitie and gets a code of the form
        ' variant symbol + '>' + component code, for example "V1>M20". Its name is indented by
        ' three spaces.
        Dim SqlrVariante_coloana1coloana2 As String = "			SELECT LNCV.codNormaCompusa, LNCV.Pozitie ,V.Simbol + '>' + MT.codEx AS cod, 
				'Mat' AS TipResursa, 1 AS Tip, '   ' + MT.Denumire AS Denumire, LVM.Cantitate, MT.UM
			FROM Link_Variante_Material LVM INNER JOIN MaterialTehnologic MT ON LVM.CodMaterial = MT.codMaterial
				INNER JOIN Variante V ON LVM.codVarianta = V.codVarianta INNER JOIN Link_NormaCompusa_Variante LNCV
				ON V.codVarianta = LNCV.codVarianta

			UNION ALL

			SELECT LNCV.codNormaCompusa, LNCV.Pozitie, V.Simbol + '>' + M.codEx AS cod, 
				'Man.' AS TipResursa, 2 AS Tip, '   ' + M.Denumire AS Denumire, LVM.Cantitate, M.UM
			FROM Link_Variante_Manopera LVM INNER JOIN Manopera M ON LVM.codManopera = M.codManopera
				INNER JOIN Variante V ON LVM.codVarianta = V.codVarianta INNER JOIN Link_NormaCompusa_Variante LNCV
				ON V.codVarianta = LNCV.codVarianta

			UNION ALL

			SELECT LNCV.codNormaCompusa, LNCV.Pozitie, V.Simbol + '>' + U.codEx AS cod, 
				'Ut.' AS TipResursa, 3 AS Tip, '   ' + U.Denumire AS Denumire, LVU.Cantitate, U.UM
			FROM Link_Variante_Utilaj LVU INNER JOIN Utilaj U ON LVU.CodUtilaj = U.codUtilaj
				INNER JOIN Variante V ON LVU.codVarianta = V.codVarianta INNER JOIN Link_NormaCompusa_Variante LNCV
				ON V.codVarianta = LNCV.codVarianta

			UNION ALL

			SELECT LNCV.codNormaCompusa, LNCV.Pozitie, V.Simbol + '>' + T.codEx AS cod, 
				'Transp.' AS TipResursa, 4 AS Tip, '   ' + T.Denumire AS Denumire, LVT.Cantitate, T.UM
			FROM Link_Variante_Transport LVT INNER JOIN Transport T ON LVT.CodTransport = T.codTransport
				INNER JOIN Variante V ON LVT.codVarianta = V.codVarianta INNER JOIN Link_NormaCompusa_Variante LNCV
				ON V.codVarianta = LNCV.codVarianta

			UNION ALL

			SELECT LNCV.codNormaCompusa, LNCV.Pozitie, V.Simbol + '>' + LR.codEx AS cod, 
				'Lista' AS TipResursa, 5 AS Tip, '   ' + LR.Denumire AS Denumire, LVLR.Cantitate, LR.UM
			FROM Link_Variante_ListaResurse LVLR INNER JOIN ListaResurse LR ON LVLR.codListaResurse = LR.codListaResurse
				INNER JOIN Variante V ON LVLR.codVarianta = V.codVarianta INNER JOIN Link_NormaCompusa_Variante LNCV
				ON V.codVarianta = LNCV.codVarianta"

        ' Unions the direct resources with the expanded variant components, both joined to the
        ' norm headers and limited to the requested codes. Adding 5000000000000000 puts the id
        ' into the level-5 node-code range, so norm 37 comes back as codVarianta 5000000000000037.
        ' Ordering by Pozitie and then cod sorts a variant line "V1" before its components
        ' "V1>...", since a string sorts ahead of any longer string it prefixes.
        TSql = "SELECT " & 5000000000000000 & " + RN.codNormaCompusa AS codVarianta, RN.SimbolIndicator AS SimbolIndicator, 
		RN.SimbolCapitol AS SimbolCapitol, RN.SimbolArticol AS SimbolArticol, 
		RN.SimbolNorma AS SimbolVarianta, RN.Indicator AS Indicator, RN.Capitol AS Capitol, RN.Articol AS Articol, 
		RN.Norma AS Varianta, RN.UMArt AS UMArt, Rv.Pozitie AS Pozitie, Rv.cod AS cod, Rv.TipResursa AS TipResursa, 
		Rv.Denumire AS Denumire, Rv.Cantitate AS Cantitate, Rv.UM AS UM
   FROM 
		(
		
" & SqlrNorma & "

		) AS RN INNER JOIN 
		(
        
" & SqlrVariante & "
		) AS RV ON RN.codNormaCompusa=Rv.codNormaCompusa 
WHERE RN.codNormaCompusa IN (" & coduriNorme & ")

UNION ALL

SELECT " & 5000000000000000 & " + RN.codNormaCompusa AS codVarianta, RN.SimbolIndicator AS SimbolIndicator, 
		RN.SimbolCapitol AS SimbolCapitol, RN.SimbolArticol AS SimbolArticol, 
		RN.SimbolNorma AS SimbolVarianta, RN.Indicator AS Indicator, RN.Capitol AS Capitol, RN.Articol AS Articol, 
		RN.Norma AS Varianta, RN.UMArt AS UMArt, RV.Pozitie AS Pozitie, RV.cod AS cod, RV.TipResursa AS TipResursa, 
		RV.Denumire AS Denumire, cast(RV.Cantitate AS Varchar(max)) AS Cantitate, RV.UM AS UM
   FROM 
		(
		
" & SqlrNorma & "

		) AS RN INNER JOIN 
		(
" & SqlrVariante_coloana1coloana2 & "
		) AS RV ON RN.codNormaCompusa=RV.codNormaCompusa
WHERE RN.codNormaCompusa IN(" & coduriNorme & ")
   
ORDER BY RN.SimbolIndicator, RN.SimbolCapitol, RN.SimbolArticol, 
		RN.SimbolNorma, RN.Indicator, RN.Capitol, RN.Articol, 
		RN.Norma, RN.UMArt, RV.Pozitie, RV.cod,  
		RV.Denumire , RV.Cantitate, RV.UM"

        Return TSql
    End Function

    ''' <summary>
    ''' Collects, as "a, b, c", the codes that extragCoduriVariante returns for each level-4 node at
    ''' or below codNod. At levels 1–3 it recurses into every child in _dtList whose ImageIndex is
    ''' not Varianta. At level 4 it asks extragCoduriVariante about the node itself, and any other
    ''' level yields "".
    ''' </summary>
    Public Function getCoduriVariante(ByVal codNod As Int64) As String
        Dim coduriVar As String = ""

        ' Keeps only the level digit: 3000000000000042 / 10^15 = 3.000000000000042, Fix gives 3,
        ' and times 10^15 gives 3000000000000000. Any code below 10^15 gives 0 and matches no
        ' case.
        Dim tct As Int64 = Fix(codNod / 1000000000000000) * 1000000000000000
        Dim dr As DataRow

        Select Case tct
            Case 1000000000000000, 2000000000000000, 3000000000000000
                ' Each piece is appended after ", " even when the child returns nothing. For
                ' example, children returning "7, 9" and "" build ", 7, 9, ", which the cleanup
                ' below turns into "7, 9".
                For Each dr In _dtList.Select("codParinte=" & codNod & " AND ImageIndex <> " & clsNod.enumTipNod.Varianta)
                    coduriVar = coduriVar & ", " & getCoduriVariante(dr.Item("codNod"))
                Next dr
            Case 4000000000000000
                coduriVar = ", " & extragCoduriVariante(codNod.ToString)
        End Select
        ' Repeats because one Replace pass does not clear longer runs: ", , , " from several empty
        ' children becomes ", , " after one pass.
        Do Until Not coduriVar.Contains(", , ")
            coduriVar = coduriVar.Replace(", , ", ", ")
        Loop
        ' Drops the trailing separator left by an empty last child, then the leading ", " that
        ' every non-empty result starts with. A result of only ", " ends as "".
        If coduriVar.EndsWith(", ") Then coduriVar = coduriVar.Substring(0, coduriVar.Length - 2)
        If coduriVar.Length > 0 Then coduriVar = coduriVar.Substring(2)
        Return coduriVar
    End Function
    ''' <summary>
    ''' Walks the tree the same way as getCoduriVariante, but skips children whose ImageIndex is
    ''' Norma and reads codes only at level 5, through extragCoduriNormeCompuse. Level-4 nodes
    ''' contribute nothing here, and the separator cleanup works as above.
    ''' </summary>
    Public Function getCoduriNormeCompuse(ByVal codNod As Int64) As String
        Dim coduriVar As String = ""

        Dim tct As Int64 = Fix(codNod / 1000000000000000) * 1000000000000000
        Dim dr As DataRow

        Select Case tct
            Case 1000000000000000, 2000000000000000, 3000000000000000
                For Each dr In _dtList.Select("codParinte=" & codNod & " AND ImageIndex <> " & clsNod.enumTipNod.Norma)
                    coduriVar = coduriVar & ", " & getCoduriNormeCompuse(dr.Item("codNod"))
                Next dr
            Case 5000000000000000
                coduriVar = ", " & extragCoduriNormeCompuse(codNod.ToString)
        End Select
        Do Until Not coduriVar.Contains(", , ")
            coduriVar = coduriVar.Replace(", , ", ", ")
        Loop
        If coduriVar.EndsWith(", ") Then coduriVar = coduriVar.Substring(0, coduriVar.Length - 2)
        If coduriVar.Length > 0 Then coduriVar = coduriVar.Substring(2)
        Return coduriVar
    End Function


    ''' <summary>
    ''' Runs each time the tree's context menu opens. Normal mode applies the full enabling rules
    ''' and SaveAs a reduced set, while SelectVar changes nothing, so the items keep their state
    ''' from the last opening. Labels and the editor submenu are refreshed in every mode, after the
    ''' enabling step.
    ''' </summary>
    Private Sub cmnTrvInd_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cmnTrvInd.Opening
        Select Case _modDeschidere
            Case varModDeschidere.Normal
                setMeniuriActive()
            Case varModDeschidere.SaveAs
                setMeniuriActiveSaveAs()
            Case varModDeschidere.SelectVar

        End Select
        setTextMeniu()
        setSubMeniuri()
    End Sub

    ''' <summary>
    ''' Sets Enabled, and for a few items Visible, from the clicked node's level, the open
    ''' collection and user rights. Most items only get Enabled here, so their Visible state stays
    ''' as the designer or setMeniuriActiveSaveAs left it.
    ''' </summary>
    Public Sub setMeniuriActive()
        Dim codNodCont As Int64 = 0 'codul nodului primar (cel pe care se apasa)
        Dim codNodCh As Int64 = 0 'codul nodului secundar - copilul a carui stare se testeaza
        'codNodCh = 0 daca trb verificat numai nodul primar
        Select Case controlSelectat.Name
            ' In the tree, the clicked node serves as both codNodCont and codNodCh. In the grid,
            ' the clicked row gives codNodCont and the tree's selected node gives codNodCh.
            Case trvIndicatoare.Name
                codNodCont = trvIndicatoare.SelectedDataSourceNode.codNod
                codNodCh = codNodCont
            Case dgvExplorer.Name
                If IsNothing(dgvExplorer.CurrentRow) Then
                    ' The code -1 gives a level of 0, so every rule here that needs tctCont of at
                    ' least 10^15 turns off when the grid has no current row.
                    codNodCont = -1
                Else
                    codNodCont = Me(dgvExplorer.CurrentRow).codNod
                End If
                codNodCh = trvIndicatoare.SelectedDataSourceNode.codNod
        End Select
        Dim tctCont As Int64 = Fix(codNodCont / 1000000000000000) * 1000000000000000 'codul nodului facut ptr filtrare
        Dim tctCh As Int64 = Fix(codNodCh / 1000000000000000) * 1000000000000000 'codul nodului facut ptr filtrare
        ' ID_HASP is compared with fixed strings below. "934504003" lifts the collection-1
        ' requirement for add, add norm, delete and rename, and together with "2020221449" and
        ' "-1" it also governs paste and the last five items.
        Dim ID_HASP As String = clsFormatareCelulaGrid.getID_HASPString

        ' From the tree, the clicked node must have a level. From the grid, only the tree's
        ' selected node is tested, so add stays available with no current row.
        cmnAdd.Enabled = ((controlSelectat Is trvIndicatoare AndAlso tctCont >= 1000000000000000) _
                           OrElse (controlSelectat Is dgvExplorer AndAlso tctCh >= 1000000000000000)) _
                           AndAlso (CodColectieSelectata = 1 OrElse ID_HASP = "934504003")

        ' The editor submenu is enabled only for level-4 nodes.
        tsmiAddEditor.Enabled = tctCont >= 4000000000000000 And tctCont < 5000000000000000
        cmnAdaugareNorma.Enabled = tctCh >= 3000000000000000 AndAlso (CodColectieSelectata = 1 OrElse ID_HASP = "934504003")
        cmnStergere.Enabled = (tctCont >= 2000000000000000) AndAlso (Utilizatori.PermiteEditareaNormelorRepublicane OrElse CodColectieSelectata = 1 OrElse ID_HASP = "934504003")
        cmnRedenumire.Enabled = (tctCont >= 2000000000000000) AndAlso (Utilizatori.PermiteEditareaNormelorRepublicane OrElse CodColectieSelectata = 1 OrElse ID_HASP = "934504003")
        ' Cut copies the delete decision, so this line must stay after cmnStergere.Enabled is set.
        cmnCut.Enabled = cmnStergere.Enabled

        cmnCopy.Enabled = (tctCont >= 2000000000000000)
        ' Paste needs the tree node to sit one level above the first copied code. A copied code
        ' above 5000000000000000 is first lowered by 10^15, so 4000000000000123 and
        ' 5000000000000007 both give 4, minus one level, 3000000000000000, a capitol. The OrElse
        ' terms lie outside the AndAlso chain, so the two ID_HASP values enable paste on their
        ' own, and _coduriCopy(0) is read only once _EnablePaste and collection 1 both hold.
        cmnPaste.Enabled = (_EnablePaste AndAlso CodColectieSelectata = 1 AndAlso tctCh = CLng(Fix(CLng(IIf(_coduriCopy(0) > 5000000000000000, _coduriCopy(0) - 1000000000000000, _coduriCopy(0))) / 1000000000000000) - 1) * 1000000000000000) OrElse ID_HASP = "934504003" OrElse ID_HASP = "2020221449"
        tsmiInlocuire.Visible = True
        ' Replace is enabled only from the grid, with more than one cell selected, while the tree
        ' shows a node of level 1 to 3.
        tsmiInlocuire.Enabled = _controlSelectat Is dgvExplorer AndAlso dgvExplorer.SelectedCells.Count > 1 AndAlso trvIndicatoare.SelectedDataSourceNode.codNod >= 1000000000000000 AndAlso trvIndicatoare.SelectedDataSourceNode.codNod < 4000000000000000

        ' Me(...) goes through the form's default property on the current grid row. The IsNothing
        ' checks below treat a Nothing result as no row.
        Dim drVC As DSDate.TreeViewSourceRow = Me(dgvExplorer.CurrentRow)
        With cmnReteta
            ' Enabled for levels above 3 except exactly 5000000000000000, and shown only when the
            ' grid's current row has the Norma image.
            .Enabled = (tctCont > 3000000000000000 AndAlso tctCont <> 5000000000000000)
            .Visible = Not IsNothing(drVC) AndAlso drVC.ImageIndex = clsNod.enumTipNod.Norma
        End With
        With cmnRetetaNorma
            ' The first test is implied by the second, so this item is enabled only at level 5 and
            ' shown only for a Varianta row.
            .Enabled = (tctCont >= 4000000000000000 AndAlso tctCont = 5000000000000000)
            .Visible = Not IsNothing(drVC) AndAlso drVC.ImageIndex = clsNod.enumTipNod.Varianta
        End With
        cmnSpecificatii.Enabled = (tctCont >= 2000000000000000)
        cmnPrintRetete.Enabled = (tctCont > 3000000000000000)
        ' Search, cancel search and terms stay hidden and disabled in this mode, whatever the
        ' selection.
        tsmiCautare.Enabled = False
        tsmiCautare.Visible = False
        tsmiAnulareCautare.Enabled = False
        tsmiAnulareCautare.Visible = False

        tsmiTermeni.Enabled = False
        tsmiTermeni.Visible = False

        Select Case controlSelectat.Name
            Case trvIndicatoare.Name
                ' Usage is shown only at level 4. From the tree a node must be selected, and from
                ' the grid the current row must carry the Norma image.
                tsmiUtilizare.Visible = tctCont = 4000000000000000
                tsmiUtilizare.Enabled = (tctCont = 4000000000000000) AndAlso Not IsNothing(trvIndicatoare.SelectedNode)
            Case dgvExplorer.Name
                tsmiUtilizare.Visible = tctCont = 4000000000000000
                tsmiUtilizare.Enabled = (tctCont = 4000000000000000) AndAlso Not IsNothing(dgvExplorer.CurrentRow) AndAlso CType(DirectCast(dgvExplorer.CurrentRow.DataBoundItem, DataRowView).Row, DSDate.TreeViewSourceRow).ImageIndex = clsNod.enumTipNod.Norma
        End Select
        ' The five items below appear only for these ID_HASP values and only on an indicator node
        ' (level 2). Every other case hides and disables them.
        Select Case ID_HASP
            Case "934504003", "2020221449", "-1"
                If tctCont = 2000000000000000 Then
                    cmsDCGenerareCoduriHASP.Visible = True
                    cmsDCGenerareCoduriHASP.Enabled = True

                    DCGenerareCoduriHASP50milToolStripMenuItem.Visible = True
                    DCGenerareCoduriHASP50milToolStripMenuItem.Enabled = True

                    TiparireRetetaPdfPentruSiteToolStripMenuItem.Enabled = True
                    TiparireRetetaPdfPentruSiteToolStripMenuItem.Visible = True

                    tsmiSincronizareDinAltIndicator.Enabled = True
                    tsmiSincronizareDinAltIndicator.Visible = True

                    tsmiSincronizareCuAcestIndicator.Enabled = True
                    tsmiSincronizareCuAcestIndicator.Visible = True

                Else
                    cmsDCGenerareCoduriHASP.Visible = False
                    cmsDCGenerareCoduriHASP.Enabled = False

                    DCGenerareCoduriHASP50milToolStripMenuItem.Visible = False
                    DCGenerareCoduriHASP50milToolStripMenuItem.Enabled = False

                    TiparireRetetaPdfPentruSiteToolStripMenuItem.Enabled = False
                    TiparireRetetaPdfPentruSiteToolStripMenuItem.Visible = False

                    tsmiSincronizareDinAltIndicator.Enabled = False
                    tsmiSincronizareDinAltIndicator.Visible = False

                    tsmiSincronizareCuAcestIndicator.Enabled = False
                    tsmiSincronizareCuAcestIndicator.Visible = False
                End If

            Case Else

                cmsDCGenerareCoduriHASP.Visible = False
                cmsDCGenerareCoduriHASP.Enabled = False

                DCGenerareCoduriHASP50milToolStripMenuItem.Visible = False
                DCGenerareCoduriHASP50milToolStripMenuItem.Enabled = False

                TiparireRetetaPdfPentruSiteToolStripMenuItem.Enabled = False
                TiparireRetetaPdfPentruSiteToolStripMenuItem.Visible = False

                tsmiSincronizareDinAltIndicator.Enabled = False
                tsmiSincronizareDinAltIndicator.Visible = False

                tsmiSincronizareCuAcestIndicator.Enabled = False
                tsmiSincronizareCuAcestIndicator.Visible = False

        End Select
    End Sub



    ''' <summary>
    ''' With a selected tree node, users without the Editoare right lose both context menus and the
    ''' grid becomes read-only, while others get cmnTrvInd on the tree. Add and rename are then
    ''' shown by tree depth, and every other item is hidden.
    ''' </summary>
    Private Sub setMeniuriActiveSaveAs()
        If Not IsNothing(trvIndicatoare.SelectedNode) Then
            If Not clsDrepturiAplicatie.drepturiAplicatie.Editoare Then
                trvIndicatoare.ContextMenuStrip = Nothing


                dgvExplorer.ContextMenuStrip = Nothing
                dgvExplorer.ReadOnly = True
            Else
                trvIndicatoare.ContextMenuStrip = cmnTrvInd
            End If

            ' TreeNode.Level counts from 0 at a root node. Add is therefore shown on the second
            ' and third tiers, and rename, below, on the third and fourth.
            Select Case trvIndicatoare.SelectedNode.Level
                Case 1, 2
                    cmnAdd.Visible = True
                    cmnAdd.Enabled = True


                Case Else
                    cmnAdd.Visible = False
                    cmnAdd.Enabled = False
            End Select


            Select Case trvIndicatoare.SelectedNode.Level
                Case 2, 3
                    cmnRedenumire.Visible = True
                    cmnRedenumire.Enabled = True
                Case Else
                    cmnRedenumire.Visible = False
                    cmnRedenumire.Enabled = False

            End Select

            ' From here on every remaining item and separator is hidden, so in this mode the menu
            ' offers at most add and rename.
            cmnAdaugareNorma.Visible = False
            cmnAdaugareNorma.Enabled = False
            ToolStripSeparator1.Visible = False

            cmnCut.Visible = False
            cmnCut.Enabled = False

            cmnCopy.Visible = False
            cmnCopy.Enabled = False
            cmnPaste.Visible = False
            cmnPaste.Enabled = False
            ToolStripSeparator2.Visible = False

            cmnStergere.Visible = False
            cmnStergere.Enabled = False

            tsmiInlocuire.Visible = False
            tsmiInlocuire.Enabled = False
            ToolStripSeparator3.Visible = False

            cmnReteta.Visible = False
            cmnReteta.Enabled = False

            cmnRetetaNorma.Visible = False
            cmnRetetaNorma.Enabled = False

            tsmiAddEditor.Visible = False
            tsmiAddEditor.Enabled = False

            cmnSpecificatii.Visible = False
            cmnSpecificatii.Enabled = False
            cmnPrintRetete.Visible = False
            cmnPrintRetete.Enabled = False
            tsmiCautare.Visible = False
            tsmiCautare.Enabled = False
            tsmiAnulareCautare.Visible = False
            tsmiAnulareCautare.Enabled = False
            tsmiTermeni.Visible = False
            tsmiTermeni.Enabled = False

            cmsDCGenerareCoduriHASP.Visible = False
            cmsDCGenerareCoduriHASP.Enabled = False

            DCGenerareCoduriHASP50milToolStripMenuItem.Visible = False
            DCGenerareCoduriHASP50milToolStripMenuItem.Enabled = False

            TiparireRetetaPdfPentruSiteToolStripMenuItem.Visible = False
            TiparireRetetaPdfPentruSiteToolStripMenuItem.Enabled = False

            tsmiSincronizareDinAltIndicator.Visible = False
            tsmiSincronizareDinAltIndicator.Enabled = False

            tsmiSincronizareCuAcestIndicator.Visible = False
            tsmiSincronizareCuAcestIndicator.Enabled = False
        Else


            ' With no selection, no menu is attached to the tree; the grid's menu is left as it
            ' was.
            trvIndicatoare.ContextMenuStrip = Nothing


            Exit Sub
        End If

    End Sub


    ''' <summary>
    ''' Rewrites the add and delete labels with the noun for the level concerned. In the tree, add
    ''' names the child level (copiii = True) and delete names the node itself. In the grid, more
    ''' than one selected row switches both to plural, and only the add label shows a Varianta row
    ''' as plain "norma".
    ''' </summary>
    Private Sub setTextMeniu()
        Dim tabInd As Int64 = indexBazaNod
        Select Case controlSelectat.Name
            Case trvIndicatoare.Name
                cmnAdd.Text = "Adaugare " & tipClicuit(True, False, True)
                cmnStergere.Text = "Stergere " & tipClicuit(False, False, False)
            Case dgvExplorer.Name
                Dim fortat As Boolean = utilControale.randuriCuSelectie(dgvExplorer).Count > 1
                cmnAdd.Text = "Adaugare " & tipClicuit(False, fortat, True)
                cmnStergere.Text = "Stergere " & tipClicuit(False, fortat, False)
        End Select

    End Sub
    Private Sub setSubMeniuri()
        ' addItems(True, -1) runs only for an enabled editor item, so in SaveAs mode, where it is
        ' disabled, the submenu is not filled.
        If tsmiAddEditor.Enabled Then tsmiAddEditor.addItems(True, -1)
    End Sub

    ''' <summary>
    ''' Finds the level code the menu acts on and hands it to the Int64 overload. From the tree, the
    ''' base level is used, offset by enum_IndexStructura.IndexCol when copiii is True. From the
    ''' grid, the current row's code is used, or indexBazaNod + 10^15 with no row, and any other
    ''' control gives "".
    ''' </summary>
    Private Function tipClicuit(ByVal copiii As Boolean, ByVal plural As Boolean, ByVal fortatVariante As Boolean) As String 'copilul = true inseamna ca suntem pe copil (corespunzator indexului din lista) si nu relativ la nodul care este
        'copilul false => suntem pe nod
        Select Case controlSelectat.Name
            Case trvIndicatoare.Name
                ' CLng makes the argument an Int64, so the call binds to the overload that maps a
                ' level code to a noun rather than back to this one.
                Return tipClicuit(indexBazaNod + CLng(IIf(copiii, enum_IndexStructura.IndexCol, 0)), plural, fortatVariante)
            Case dgvExplorer.Name
                Dim codNod As Int64 = 0
                If IsNothing(dgvExplorer.CurrentRow) Then
                    codNod = indexBazaNod + 1000000000000000
                Else
                    codNod = CType(DirectCast(dgvExplorer.CurrentRow.DataBoundItem, DataRowView).Row, DSDate.TreeViewSourceRow).codNod
                End If
                Return tipClicuit(indexBazaNod(codNod), plural, fortatVariante)
            Case Else
                Return String.Empty
        End Select
    End Function
    ''' <summary>
    ''' Maps a level code to the noun used in the labels; for example, 3000000000000000 with plural
    ''' False gives "capitol". Levels 4 and 5 share a case and are told apart by the grid's current
    ''' row, even when the call came from the tree. With no current row they fall back to
    ''' "norma"/"norme", and codes that are not an exact level value, such as 0, give "".
    ''' </summary>
    Private Function tipClicuit(ByVal index As Int64, ByVal plural As Boolean, ByVal fortatVariante As Boolean) As String
        Select Case index
            Case 0
                Return String.Empty
            Case 1000000000000000
                If plural Then
                    Return "colectii"
                Else
                    Return "colectie"
                End If
            Case 2000000000000000
                If plural Then
                    Return "indicatoare"
                Else
                    Return "indicator"
                End If
            Case 3000000000000000
                If plural Then
                    Return "capitole"
                Else
                    Return "capitol"
                End If
            Case 4000000000000000, 5000000000000000
                If IsNothing(dgvExplorer.CurrentRow) Then
                    If plural Then
                        Return "norme"
                    Else
                        Return "norma"
                    End If
                Else
                    ' A Varianta row reads as "norma compusa" unless fortatVariante asks for plain
                    ' "norma". Any image other than Norma or Varianta gives "".
                    Select Case Me(dgvExplorer.CurrentRow).ImageIndex
                        Case clsNod.enumTipNod.Norma
                            If plural Then
                                Return "norme"
                            Else
                                Return "norma"
                            End If
                        Case clsNod.enumTipNod.Varianta
                            If fortatVariante Then
                                If plural Then
                                    Return "norme"
                                Else
                                    Return "norma"
                                End If
                            Else
                                If plural Then
                                    Return "norme compuse"
                                Else
                                    Return "norma compusa"
                                End If
                            End If
                        Case Else
                            Return String.Empty
                    End Select
                End If
            Case Else
                Return String.Empty
        End Select

    End Function

End Class
